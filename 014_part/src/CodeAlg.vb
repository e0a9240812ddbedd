Partial Module CodeAlg

    ''' <summary>
    ''' Builds the main postcard window and the helper-objects form, wires every wrapper to its
    ''' owner, parents the controls, applies stored properties, and loads and raises Create for each
    ''' object, with a progress form shown throughout. Every step depends on the ones before it:
    ''' registration, then parenting, then z-order, then properties, then Load, then GetAllObjects,
    ''' then Create.
    ''' </summary>
    Public Sub Initial()
        ' Set first, before the progress form is shown or any object exists. It stays True through
        ' all wrapper creation, parenting, property assignment and Load calls, until it is cleared
        ' just before the Create events.
        RunProj.isINITIALIZATED = True
        ' The short folder name is kept apart from the full path built on the next line. The
        ' picture's stored Image value further down, "Pictures\Picture1.jpg", begins with this
        ' same folder name. Renaming the folder here alone leaves that literal string holding the
        ' old name.
        RunProj.iPathShort = "Pictures"
        ' This is plain string concatenation with no separator added. pPath must already end in a
        ' path separator, or the result runs the two names together. With a base ending in "\",
        ' the result is that base plus "Pictures".
        RunProj.iPath = RunProj.pPath + RunProj.iPathShort
        ' Set before Show, so the first paint of the progress form already carries this text.
        ProgressForm.Label1.Text = "Load..."
        ' Show opens the progress form without blocking. Control comes straight back here, and the
        ' rest of Initial runs while the form is on screen. The matching Hide is the last
        ' statement of this method.
        ProgressForm.Show()
        ' Initial runs on the UI thread without returning until the end. This lets the progress
        ' form process its pending paint messages once, so the label and bar are visible before
        ' the long synchronous work begins.
        Application.DoEvents()
        ' This sets ProgressBarValue on the form, a separate member from ProgressBar1.Value on the
        ' next line. Keep them distinct.
        ProgressForm.ProgressBarValue = 1
        ' From here the bar only moves up: 0, then 5, 10, 14 and so on, up to 98 at the last
        ' helper Name. No later line lowers it, and it never reaches 100 before the form is
        ' hidden.
        ProgressForm.ProgressBar1.Value = 0
        ' Each object is set up by the same steps: a new wrapper, proj, a back reference in obj, a
        ' VBname equal to the field name, the owning form, and then an append to that form's
        ' MyObjs. Forms use the constructor flags (True, False, True, False). Controls use (True,
        ' True, False).
        Window10Window10.MyObj = New Forms(True, False, True, False)
        ' All 26 wrappers created in this method get this same proj reference: the fifteen for the
        ' main window and its children, and the eleven for the helper form and its members.
        Window10Window10.MyObj.proj = proj
        ' After this line and the MyObj assignment above it, the control and its wrapper reach
        ' each other in both directions. The control reaches the wrapper through MyObj, and the
        ' wrapper reaches the control through obj.
        Window10Window10.MyObj.obj = Window10Window10
        ' VBname repeats the field name character for character. Every object below keeps that
        ' same rule.
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' For a form, the owner is the form's own wrapper. Right after this, the form is appended
        ' to its own MyObjs before any of its controls.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' RunProj.f receives form wrappers only. In this method it is grown twice, once for this
        ' window and once for the helper form. No control wrapper is put into it.
        ReDims(RunProj.f, 0, 0)
        ' The target slot is found as f.Length - 1 right after ReDims. The new entry therefore
        ' goes to the last position of f rather than to a fixed index, and the window ends up
        ' ahead of the helper form in f.
        RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        ' MyForm here is the window's own wrapper, so the window is written into the last slot of
        ' its own MyObjs. Its fourteen children are appended after it, so its entry precedes all
        ' of theirs in that list.
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj
        ' Label10 becomes the bold title caption set up in the property block. It is the first
        ' child appended to the window's MyObjs, so its slot comes directly after the window's
        ' own.
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        ' The owner is set before the append below. The append reaches MyObjs through MyForm, so
        ' the entry lands in Window10Window10's list.
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' ReDimsO grows each owner's MyObjs list, while ReDims grows RunProj.f. Each append pairs
        ' one grow call with one write to Length - 1. Keep the two together, in that order, when
        ' adding or moving an object.
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj
        ' Label20 becomes the "Postcard:" caption above the white panel. Like Label10, it is
        ' appended to Window10Window10's MyObjs, directly after Label10.
        Window10Label20.MyObj = New Label(True, True, False)
        Window10Label20.MyObj.proj = proj
        Window10Label20.MyObj.obj = Window10Label20
        Window10Label20.MyObj.VBname = "Window10Label20"
        Window10Label20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label20.MyObj.MyForm.MyObjs(Window10Label20.MyObj.MyForm.MyObjs.Length - 1) = Window10Label20.MyObj
        ' PanelPostcard0 later becomes the visual container of the wish-lines box and the double
        ' panel. In MyObjs, though, it is just another entry of the window, listed before both of
        ' them.
        Window10PanelPostcard0.MyObj = New Panel(True, True, False)
        Window10PanelPostcard0.MyObj.proj = proj
        Window10PanelPostcard0.MyObj.obj = Window10PanelPostcard0
        Window10PanelPostcard0.MyObj.VBname = "Window10PanelPostcard0"
        Window10PanelPostcard0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelPostcard0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelPostcard0.MyObj.MyForm.MyObjs(Window10PanelPostcard0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelPostcard0.MyObj
        ' The wish-lines box registers with the window as owner even though it is later placed
        ' inside PanelPostcard0. MyForm names the top-level form here, not the control the box
        ' will sit in.
        Window10TextWishes0.MyObj = New TextBoks(True, True, False)
        Window10TextWishes0.MyObj.proj = proj
        Window10TextWishes0.MyObj.obj = Window10TextWishes0
        Window10TextWishes0.MyObj.VBname = "Window10TextWishes0"
        Window10TextWishes0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10TextWishes0.MyObj.MyForm.MyObjs, 0, 0)
        Window10TextWishes0.MyObj.MyForm.MyObjs(Window10TextWishes0.MyObj.MyForm.MyObjs.Length - 1) = Window10TextWishes0.MyObj
        ' The bar values are fixed numbers written between the steps: 5 here after five children
        ' are registered, then 10, 14 and so on. They are not computed from a count of objects, so
        ' adding objects does not move them.
        ProgressForm.ProgressBar1.Value = 5
        ' The double panel is created before the picture and the wish controls that are later
        ' placed into its Panel1 and Panel2.
        Window10Double_panel10.MyObj = New DPanel(True, True, False)
        Window10Double_panel10.MyObj.proj = proj
        Window10Double_panel10.MyObj.obj = Window10Double_panel10
        Window10Double_panel10.MyObj.VBname = "Window10Double_panel10"
        ' Double_panel10 is owned by the window like the rest. It will sit inside PanelPostcard0,
        ' and its two halves will in turn hold three more controls.
        Window10Double_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Double_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Double_panel10.MyObj.MyForm.MyObjs(Window10Double_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Double_panel10.MyObj
        ' Registered with the window like a control, but it gets no Controls.Add below. Its X and
        ' Y (4, 4) are set as properties only.
        Window10Print_dialog10.MyObj = New PrintDialog(True, True, False)
        Window10Print_dialog10.MyObj.proj = proj
        Window10Print_dialog10.MyObj.obj = Window10Print_dialog10
        Window10Print_dialog10.MyObj.VBname = "Window10Print_dialog10"
        Window10Print_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Print_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Print_dialog10.MyObj.MyForm.MyObjs(Window10Print_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Print_dialog10.MyObj
        ' Label30 becomes the "Copies:" caption at the left of the bottom row. It sits just left
        ' of the copies box registered next.
        Window10Label30.MyObj = New Label(True, True, False)
        Window10Label30.MyObj.proj = proj
        Window10Label30.MyObj.obj = Window10Label30
        Window10Label30.MyObj.VBname = "Window10Label30"
        Window10Label30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label30.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label30.MyObj.MyForm.MyObjs(Window10Label30.MyObj.MyForm.MyObjs.Length - 1) = Window10Label30.MyObj
        ' The copies box is created like the two wish boxes, with TextBoks and the same flags. Its
        ' digit-only input setting and its starting Text of "1" come only from its property block
        ' further down.
        Window10TextCopies0.MyObj = New TextBoks(True, True, False)
        Window10TextCopies0.MyObj.proj = proj
        Window10TextCopies0.MyObj.obj = Window10TextCopies0
        Window10TextCopies0.MyObj.VBname = "Window10TextCopies0"
        Window10TextCopies0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10TextCopies0.MyObj.MyForm.MyObjs, 0, 0)
        Window10TextCopies0.MyObj.MyForm.MyObjs(Window10TextCopies0.MyObj.MyForm.MyObjs.Length - 1) = Window10TextCopies0.MyObj
        ' Each control field name is "Window10", then its stored Name with spaces turned into
        ' underscores, then "0". Name "ButtonPringSettings" gives Window10ButtonPringSettings0,
        ' and Name "Double panel1" gives Window10Double_panel10.
        Window10ButtonPringSettings0.MyObj = New Button(True, True, False)
        Window10ButtonPringSettings0.MyObj.proj = proj
        Window10ButtonPringSettings0.MyObj.obj = Window10ButtonPringSettings0
        Window10ButtonPringSettings0.MyObj.VBname = "Window10ButtonPringSettings0"
        Window10ButtonPringSettings0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonPringSettings0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonPringSettings0.MyObj.MyForm.MyObjs(Window10ButtonPringSettings0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPringSettings0.MyObj
        ProgressForm.ProgressBar1.Value = 10
        ' The preview button belongs to the bottom row, after the settings button. It registers
        ' before the Print button, which sits alone on the line below.
        Window10ButtonPreview0.MyObj = New Button(True, True, False)
        Window10ButtonPreview0.MyObj.proj = proj
        Window10ButtonPreview0.MyObj.obj = Window10ButtonPreview0
        Window10ButtonPreview0.MyObj.VBname = "Window10ButtonPreview0"
        Window10ButtonPreview0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonPreview0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonPreview0.MyObj.MyForm.MyObjs(Window10ButtonPreview0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPreview0.MyObj
        ' Registered after the preview button and before the wish text. This keeps the same order
        ' as the Load and RaiseCreate lists below.
        Window10ButtonPrint0.MyObj = New Button(True, True, False)
        Window10ButtonPrint0.MyObj.proj = proj
        Window10ButtonPrint0.MyObj.obj = Window10ButtonPrint0
        Window10ButtonPrint0.MyObj.VBname = "Window10ButtonPrint0"
        Window10ButtonPrint0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonPrint0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonPrint0.MyObj.MyForm.MyObjs(Window10ButtonPrint0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPrint0.MyObj
        ' TextWish0 is registered after all the window-level buttons, although it ends up inside
        ' Double_panel10.Panel2. Registration order follows this list, not the nesting of the
        ' controls.
        Window10TextWish0.MyObj = New TextBoks(True, True, False)
        Window10TextWish0.MyObj.proj = proj
        Window10TextWish0.MyObj.obj = Window10TextWish0
        Window10TextWish0.MyObj.VBname = "Window10TextWish0"
        Window10TextWish0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10TextWish0.MyObj.MyForm.MyObjs, 0, 0)
        Window10TextWish0.MyObj.MyForm.MyObjs(Window10TextWish0.MyObj.MyForm.MyObjs.Length - 1) = Window10TextWish0.MyObj
        ' The picture box is created after TextWish0 but goes into the other half, Panel1, of the
        ' same double panel. PictureBoks is used for this object alone in this method.
        Window10PicturePostcard0.MyObj = New PictureBoks(True, True, False)
        Window10PicturePostcard0.MyObj.proj = proj
        Window10PicturePostcard0.MyObj.obj = Window10PicturePostcard0
        Window10PicturePostcard0.MyObj.VBname = "Window10PicturePostcard0"
        Window10PicturePostcard0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PicturePostcard0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PicturePostcard0.MyObj.MyForm.MyObjs(Window10PicturePostcard0.MyObj.MyForm.MyObjs.Length - 1) = Window10PicturePostcard0.MyObj
        ' LabelWish0 is the last main-window object registered. It is the last of the fifteen
        ' entries this method appends to Window10Window10's MyObjs.
        Window10LabelWish0.MyObj = New Label(True, True, False)
        Window10LabelWish0.MyObj.proj = proj
        Window10LabelWish0.MyObj.obj = Window10LabelWish0
        Window10LabelWish0.MyObj.VBname = "Window10LabelWish0"
        Window10LabelWish0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelWish0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelWish0.MyObj.MyForm.MyObjs(Window10LabelWish0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelWish0.MyObj
        ProgressForm.ProgressBar1.Value = 14
        ' From here on, every object names _Useful_objects0_Useful_objects0 as its owner. Nothing
        ' created after this line is appended to the main window's MyObjs.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ' Second entry in RunProj.f, added after Window10Window10, so the two forms keep this
        ' relative order in f.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ' Poleznie wrappers take one string instead of the boolean flags. The VBname is built from
        ' that string: the form prefix "_Useful_objects0", then the string with spaces turned into
        ' underscores, then "0". So "_Screen" gives "_Useful_objects0_Screen0".
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        ' Helper objects belong to the _Useful_objects0_Useful_objects0 form, not to the main
        ' window.
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj
        ' A worked case of the same rule. "_Files and paths" becomes "_Files_and_paths", and with
        ' the prefix and the trailing 0 it gives "_Useful_objects0_Files_and_paths0", the field
        ' used on this line.
        _Useful_objects0_Files_and_paths0.MyObj = New Poleznie("_Files and paths")
        _Useful_objects0_Files_and_paths0.MyObj.proj = proj
        _Useful_objects0_Files_and_paths0.MyObj.obj = _Useful_objects0_Files_and_paths0
        _Useful_objects0_Files_and_paths0.MyObj.VBname = "_Useful_objects0_Files_and_paths0"
        ' The owner is set before the append, as for the main window's controls. The ReDimsO call
        ' and the Length - 1 write on the next two lines therefore act on the helper form's
        ' MyObjs.
        _Useful_objects0_Files_and_paths0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Files_and_paths0.MyObj
        _Useful_objects0_Interrupts0.MyObj = New Poleznie("_Interrupts")
        _Useful_objects0_Interrupts0.MyObj.proj = proj
        _Useful_objects0_Interrupts0.MyObj.obj = _Useful_objects0_Interrupts0
        _Useful_objects0_Interrupts0.MyObj.VBname = "_Useful_objects0_Interrupts0"
        _Useful_objects0_Interrupts0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Interrupts0.MyObj
        _Useful_objects0_System0.MyObj = New Poleznie("_System")
        _Useful_objects0_System0.MyObj.proj = proj
        _Useful_objects0_System0.MyObj.obj = _Useful_objects0_System0
        _Useful_objects0_System0.MyObj.VBname = "_Useful_objects0_System0"
        _Useful_objects0_System0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_System0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_System0.MyObj.MyForm.MyObjs(_Useful_objects0_System0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_System0.MyObj
        ProgressForm.ProgressBar1.Value = 19
        _Useful_objects0_Registry0.MyObj = New Poleznie("_Registry")
        _Useful_objects0_Registry0.MyObj.proj = proj
        _Useful_objects0_Registry0.MyObj.obj = _Useful_objects0_Registry0
        _Useful_objects0_Registry0.MyObj.VBname = "_Useful_objects0_Registry0"
        _Useful_objects0_Registry0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Registry0.MyObj.MyForm.MyObjs(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Registry0.MyObj
        _Useful_objects0_Call_event0.MyObj = New Poleznie("_Call event")
        _Useful_objects0_Call_event0.MyObj.proj = proj
        _Useful_objects0_Call_event0.MyObj.obj = _Useful_objects0_Call_event0
        _Useful_objects0_Call_event0.MyObj.VBname = "_Useful_objects0_Call_event0"
        _Useful_objects0_Call_event0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Call_event0.MyObj.MyForm.MyObjs(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Call_event0.MyObj
        _Useful_objects0_Text0.MyObj = New Poleznie("_Text")
        _Useful_objects0_Text0.MyObj.proj = proj
        _Useful_objects0_Text0.MyObj.obj = _Useful_objects0_Text0
        _Useful_objects0_Text0.MyObj.VBname = "_Useful_objects0_Text0"
        _Useful_objects0_Text0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Text0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Text0.MyObj.MyForm.MyObjs(_Useful_objects0_Text0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Text0.MyObj
        ' "_Show messange" is passed exactly as written. The same text is assigned to Props.Name
        ' near the end, and the VBname on the following lines is built from it by the rule above.
        _Useful_objects0_Show_messange0.MyObj = New Poleznie("_Show messange")
        _Useful_objects0_Show_messange0.MyObj.proj = proj
        _Useful_objects0_Show_messange0.MyObj.obj = _Useful_objects0_Show_messange0
        _Useful_objects0_Show_messange0.MyObj.VBname = "_Useful_objects0_Show_messange0"
        _Useful_objects0_Show_messange0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Show_messange0.MyObj
        _Useful_objects0_Date0.MyObj = New Poleznie("_Date")
        _Useful_objects0_Date0.MyObj.proj = proj
        _Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0
        _Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
        _Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj
        ProgressForm.ProgressBar1.Value = 24
        ' _Advanced tools is the last helper registered, the tenth after the helper form itself.
        ' The helper form's MyObjs therefore receives eleven entries in this method, counting the
        ' form.
        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj
        ' At 25, all 26 wrappers exist: fifteen for the main window and its children, and eleven
        ' for the helper form and its members. No control has a parent yet.
        ProgressForm.ProgressBar1.Value = 25
        ' Parenting happens after every object is registered and before any property is applied. X
        ' and Y set later are therefore measured inside the final parent.
        Window10Window10.Controls.Add(Window10Label10)
        Window10Window10.Controls.Add(Window10Label20)
        ' Controls.Add makes each control a child of the collection's owner. Label10, Label20 and
        ' PanelPostcard0 are placed directly on the window, so their X and Y are window
        ' coordinates.
        Window10Window10.Controls.Add(Window10PanelPostcard0)
        ' The wish-lines box and the double panel sit inside PanelPostcard, not on the window.
        ' Their X and Y are offsets within the panel. For example, the box's Y 158 lies 158 below
        ' the panel's own top at Y 60.
        Window10PanelPostcard0.Controls.Add(Window10TextWishes0)
        ProgressForm.ProgressBar1.Value = 27
        ' The double panel goes into PanelPostcard0 before its own halves get children. Its later
        ' X 16 and Y 12 are offsets inside the panel, which itself sits at X 15 and Y 60 on the
        ' window.
        Window10PanelPostcard0.Controls.Add(Window10Double_panel10)
        ' The bottom-row controls go straight onto the window, not into the panel. Their X and Y,
        ' such as Y 286 for the row, are therefore window coordinates.
        Window10Window10.Controls.Add(Window10Label30)
        Window10Window10.Controls.Add(Window10TextCopies0)
        Window10Window10.Controls.Add(Window10ButtonPringSettings0)
        ProgressForm.ProgressBar1.Value = 29
        Window10Window10.Controls.Add(Window10ButtonPreview0)
        Window10Window10.Controls.Add(Window10ButtonPrint0)
        ' The two wish controls go into the right-hand half (Panel2). The picture goes into
        ' Panel1.
        Window10Double_panel10.Panel2.Controls.Add(Window10TextWish0)
        ' In this method Panel1 holds only the picture, so the picture has no sibling there that
        ' could overlap it.
        Window10Double_panel10.Panel1.Controls.Add(Window10PicturePostcard0)
        Window10Double_panel10.Panel2.Controls.Add(Window10LabelWish0)
        ' Three values are written in a row with no work between them. The bar only ends at 35.
        ProgressForm.ProgressBar1.Value = 31
        ProgressForm.ProgressBar1.Value = 33
        ProgressForm.ProgressBar1.Value = 35
        ProgressForm.ProgressBar1.Value = 35
        ' BringToFront puts a control on top of its siblings within its own parent. Among controls
        ' sharing a parent, the one called later ends up on top. Here Double_panel10 is above
        ' TextWishes0, and TextWish0 is above LabelWish0.
        Window10PanelPostcard0.BringToFront()
        ' Among the window's direct children, PanelPostcard0 is brought forward first. The labels,
        ' the copies box and the three buttons are brought forward after it, so each ends above it
        ' in the window's z-order.
        Window10Label10.BringToFront()
        Window10Label20.BringToFront()
        Window10Label30.BringToFront()
        Window10TextCopies0.BringToFront()
        Window10ButtonPringSettings0.BringToFront()
        Window10ButtonPreview0.BringToFront()
        Window10ButtonPrint0.BringToFront()
        ' TextWishes0 and Double_panel10 share PanelPostcard0 as parent. Their calls run after all
        ' the window-level ones, but each call only reorders within one parent, so the two groups
        ' do not affect each other.
        Window10TextWishes0.BringToFront()
        Window10Double_panel10.BringToFront()
        ' The picture is alone in Panel1, so this call has no sibling to pass. It is still made in
        ' the same pass as the others.
        Window10PicturePostcard0.BringToFront()
        Window10LabelWish0.BringToFront()
        Window10TextWish0.BringToFront()
        ' The print dialog is never added to any Controls collection above. It only takes part in
        ' this ordering call.
        Window10Print_dialog10.BringToFront()
        ' Six bar values follow with no work between them. The repeated 45 on the last of them
        ' leaves the bar where it already was.
        ProgressForm.ProgressBar1.Value = 37
        ProgressForm.ProgressBar1.Value = 39
        ProgressForm.ProgressBar1.Value = 41
        ProgressForm.ProgressBar1.Value = 43
        ProgressForm.ProgressBar1.Value = 45
        ProgressForm.ProgressBar1.Value = 45
        ' All property values are passed as text through perevesti with True as the second
        ' argument. "Yes"/"No" stand for flags and "Nothing" for an empty value.
        Window10Window10.Props.AllowRunCopies = perevesti("Yes", True)
        Window10Window10.Props.AssociateWithExtensions = perevesti("", True)
        Window10Window10.Props.AutoScrollMinSizeHeight = perevesti("0", True)
        Window10Window10.Props.AutoScrollMinSizeWidth = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionX = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionY = perevesti("0", True)
        ' Flags such as AutoRun, ControlBox and the Forbid ones are passed as the words "Yes" and
        ' "No". The flag properties throughout this method take these two words rather than True
        ' or False.
        Window10Window10.Props.AutoRun = perevesti("No", True)
        Window10Window10.Props.BackColor = perevesti("Sys", True)
        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)
        ' BackgroundImageLayout is stored as "Tile" even though BackgroundImage is "Nothing" on
        ' the line above. The same pairing appears on each control here that has both properties.
        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)
        ' Indexed with True, unlike the named properties around it. The same form is used for
        ' every object below.
        Window10Window10.Props(True) = perevesti("Nothing", True)
        Window10Window10.Props.ControlBox = perevesti("Yes", True)
        Window10Window10.Props.Cursor = perevesti("Default", True)
        Window10Window10.Props.Enabled = perevesti("Yes", True)
        Window10Window10.Props.ForbidClose = perevesti("No", True)
        Window10Window10.Props.ForbidMaximize = perevesti("No", True)
        Window10Window10.Props.ForbidMinimize = perevesti("No", True)
        Window10Window10.Props.ForeColor = perevesti("Black", True)
        Window10Window10.Props.FormBorderStyle = perevesti("Normal", True)
        Window10Window10.Props.Icon = perevesti("Nothing", True)
        ' Every main-window object in this method gets Index "0". The same 0 appears in brackets
        ' in the print dialog's PrintObject text, "Window1.PanelPostcard[0]".
        Window10Window10.Props.Index = perevesti("0", True)
        ' Only Window10Window10 is marked MainForm here. The helper form receives a Name and
        ' nothing else, so this method gives it no MainForm value.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        ' MainMenuStrip is indexed with True, like the Props(True) line above. Both are set to
        ' "Nothing" for this window.
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Nothing", True)
        Window10Window10.Props.MaximumHeight = perevesti("0", True)
        Window10Window10.Props.MaximumWidth = perevesti("0", True)
        Window10Window10.Props.MinimumHeight = perevesti("0", True)
        Window10Window10.Props.MinimumWidth = perevesti("0", True)
        ' The stored Name "Window1" differs from the VBname "Window10Window10". The print dialog's
        ' PrintObject refers to this window as "Window1", so that text repeats the Name, not the
        ' field name.
        Window10Window10.Props.Name = perevesti("Window1", True)
        ' Opacity is given as the whole number "100", not as a fraction.
        Window10Window10.Props.Opacity = perevesti("100", True)
        Window10Window10.Props.Scroll = perevesti("No", True)
        Window10Window10.Props.ShowIcon = perevesti("Yes", True)
        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)
        Window10Window10.Props.ShowInTray = perevesti("No", True)
        ' The coordinates stored for the window are the X and Y of "0" set a few lines below,
        ' after the remaining flags and texts.
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)
        Window10Window10.Props.TabIndex = perevesti("0", True)
        Window10Window10.Props.TabStop = perevesti("Yes", True)
        Window10Window10.Props.Tag = perevesti("", True)
        ' The window's title text is stored like any other property. Label10's longer caption
        ' inside the window is set separately in its own block.
        Window10Window10.Props.Text = perevesti("Print postcards", True)
        Window10Window10.Props.ToolTip = perevesti("", True)
        Window10Window10.Props.TopMost = perevesti("No", True)
        Window10Window10.Props.TransparentcyKey = perevesti("Nothing", True)
        ' Assigned directly rather than through perevesti.
        Window10Window10.StatusTemp = "Normal"
        ' X and Y come before Height and Width. Every sized object in this method uses the order
        ' X, Y, Height, Width, Visible, then Height and Width again. The print dialog gets only X
        ' and Y.
        Window10Window10.Props.X = perevesti("0", True)
        Window10Window10.Props.Y = perevesti("0", True)
        ' With Height 349, the lowest control, the Print button at Y 318 with Height 25, ends at
        ' 343. That is six below this value.
        Window10Window10.Props.Height = perevesti("349", True)
        ' The window is 500 wide. PanelPostcard spans X 15 to 485 and the print row spans X 51 to
        ' 461, so both fit inside it.
        Window10Window10.Props.Width = perevesti("500", True)
        Window10Window10.Props.Visible = perevesti("Yes", True)
        ' Height and Width are assigned a second time after Visible, with the same values as
        ' before it. Every control here does this, so keep both pairs equal when resizing.
        Window10Window10.Props.Height = perevesti("349", True)
        Window10Window10.Props.Width = perevesti("500", True)
        ProgressForm.ProgressBar1.Value = 47
        ' Label10's anchor names right, left and top. Label20's names only left and top.
        Window10Label10.Props.Anchor = perevesti("Right_left_top", True)
        Window10Label10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label10.Props.BackColor = perevesti("Sys", True)
        Window10Label10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label10.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label10.Props(True) = perevesti("Nothing", True)
        Window10Label10.Props.Cursor = perevesti("Default", True)
        Window10Label10.Props.Dock = perevesti("Nothing", True)
        Window10Label10.Props.Enabled = perevesti("Yes", True)
        ' Label10 is the only label here with FontBold "Yes" and FontSize "10". The other labels
        ' use size 8, or 16 for LabelWish0.
        Window10Label10.Props.FontBold = perevesti("Yes", True)
        Window10Label10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label10.Props.FontItalic = perevesti("No", True)
        Window10Label10.Props.FontSize = perevesti("10", True)
        Window10Label10.Props.FontStrikeout = perevesti("No", True)
        Window10Label10.Props.FontUnderline = perevesti("No", True)
        Window10Label10.Props.ForeColor = perevesti("Black", True)
        Window10Label10.Props.Image = perevesti("Nothing", True)
        Window10Label10.Props.ImageAlign = perevesti("Center", True)
        Window10Label10.Props.Index = perevesti("0", True)
        Window10Label10.Props.MaximumHeight = perevesti("0", True)
        Window10Label10.Props.MaximumWidth = perevesti("0", True)
        Window10Label10.Props.MinimumHeight = perevesti("0", True)
        Window10Label10.Props.MinimumWidth = perevesti("0", True)
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.PaddingBottom = perevesti("0", True)
        Window10Label10.Props.PaddingLeft = perevesti("0", True)
        Window10Label10.Props.PaddingRight = perevesti("0", True)
        Window10Label10.Props.PaddingTop = perevesti("0", True)
        Window10Label10.Props.TabIndex = perevesti("0", True)
        Window10Label10.Props.TabStop = perevesti("Yes", True)
        Window10Label10.Props.Tag = perevesti("", True)
        Window10Label10.Props.Text = perevesti("The program for a mass print of postcards!", True)
        ' Values keep the casing they are written with: TextAlign here is "center", while
        ' ImageAlign above is "Center". Copy each string exactly when editing.
        Window10Label10.Props.TextAlign = perevesti("center", True)
        Window10Label10.Props.ToolTip = perevesti("", True)
        ' X 32 plus Width 398 puts the right edge at 430, inside the 500-wide window. Y 11 plus
        ' Height 18 ends at 29, above Label20 at Y 42.
        Window10Label10.Props.X = perevesti("32", True)
        Window10Label10.Props.Y = perevesti("11", True)
        Window10Label10.Props.Height = perevesti("18", True)
        Window10Label10.Props.Width = perevesti("398", True)
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = perevesti("18", True)
        Window10Label10.Props.Width = perevesti("398", True)
        ProgressForm.ProgressBar1.Value = 49
        Window10Label20.Props.Anchor = perevesti("Left_top", True)
        Window10Label20.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label20.Props.BackColor = perevesti("Sys", True)
        Window10Label20.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label20.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label20.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label20.Props(True) = perevesti("Nothing", True)
        Window10Label20.Props.Cursor = perevesti("Default", True)
        Window10Label20.Props.Dock = perevesti("Nothing", True)
        Window10Label20.Props.Enabled = perevesti("Yes", True)
        Window10Label20.Props.FontBold = perevesti("No", True)
        Window10Label20.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label20.Props.FontItalic = perevesti("No", True)
        Window10Label20.Props.FontSize = perevesti("8", True)
        Window10Label20.Props.FontStrikeout = perevesti("No", True)
        Window10Label20.Props.FontUnderline = perevesti("No", True)
        Window10Label20.Props.ForeColor = perevesti("Black", True)
        Window10Label20.Props.Image = perevesti("Nothing", True)
        Window10Label20.Props.ImageAlign = perevesti("Center", True)
        Window10Label20.Props.Index = perevesti("0", True)
        Window10Label20.Props.MaximumHeight = perevesti("0", True)
        Window10Label20.Props.MaximumWidth = perevesti("0", True)
        Window10Label20.Props.MinimumHeight = perevesti("0", True)
        Window10Label20.Props.MinimumWidth = perevesti("0", True)
        Window10Label20.Props.Name = perevesti("Label2", True)
        Window10Label20.Props.PaddingBottom = perevesti("0", True)
        Window10Label20.Props.PaddingLeft = perevesti("0", True)
        Window10Label20.Props.PaddingRight = perevesti("0", True)
        Window10Label20.Props.PaddingTop = perevesti("0", True)
        Window10Label20.Props.TabIndex = perevesti("0", True)
        Window10Label20.Props.TabStop = perevesti("Yes", True)
        Window10Label20.Props.Tag = perevesti("", True)
        Window10Label20.Props.Text = perevesti("Postcard:", True)
        Window10Label20.Props.TextAlign = perevesti("on left", True)
        Window10Label20.Props.ToolTip = perevesti("", True)
        ' Label20 spans Y 42 to 55, ending five above PanelPostcard0 at Y 60. It spans X 16 to 91,
        ' starting one to the right of the panel's left edge at X 15.
        Window10Label20.Props.X = perevesti("16", True)
        Window10Label20.Props.Y = perevesti("42", True)
        Window10Label20.Props.Height = perevesti("13", True)
        Window10Label20.Props.Width = perevesti("75", True)
        Window10Label20.Props.Visible = perevesti("Yes", True)
        Window10Label20.Props.Height = perevesti("13", True)
        Window10Label20.Props.Width = perevesti("75", True)
        ProgressForm.ProgressBar1.Value = 51
        ' Anchored on all four sides, so the panel grows and shrinks with the window. Its children
        ' are placed in its own coordinates.
        Window10PanelPostcard0.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window10PanelPostcard0.Props.AutoScrollMinSizeHeight = perevesti("0", True)
        Window10PanelPostcard0.Props.AutoScrollMinSizeWidth = perevesti("0", True)
        Window10PanelPostcard0.Props.AutoScrollPositionX = perevesti("0", True)
        Window10PanelPostcard0.Props.AutoScrollPositionY = perevesti("0", True)
        ' The panel, the double panel with both halves, the picture and both wish boxes are all
        ' given BackColor "White".
        Window10PanelPostcard0.Props.BackColor = perevesti("White", True)
        Window10PanelPostcard0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10PanelPostcard0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10PanelPostcard0.Props.BorderStyle = perevesti("Nothing", True)
        Window10PanelPostcard0.Props(True) = perevesti("Nothing", True)
        Window10PanelPostcard0.Props.Cursor = perevesti("Default", True)
        Window10PanelPostcard0.Props.Dock = perevesti("Nothing", True)
        Window10PanelPostcard0.Props.Enabled = perevesti("Yes", True)
        Window10PanelPostcard0.Props.Index = perevesti("0", True)
        Window10PanelPostcard0.Props.MaximumHeight = perevesti("0", True)
        Window10PanelPostcard0.Props.MaximumWidth = perevesti("0", True)
        Window10PanelPostcard0.Props.MinimumHeight = perevesti("0", True)
        Window10PanelPostcard0.Props.MinimumWidth = perevesti("0", True)
        ' "PanelPostcard" is the Name that the print dialog's PrintObject text repeats, so
        ' renaming the panel here also means editing that string.
        Window10PanelPostcard0.Props.Name = perevesti("PanelPostcard", True)
        Window10PanelPostcard0.Props.Scroll = perevesti("No", True)
        Window10PanelPostcard0.Props.TabIndex = perevesti("0", True)
        Window10PanelPostcard0.Props.TabStop = perevesti("Yes", True)
        Window10PanelPostcard0.Props.Tag = perevesti("", True)
        Window10PanelPostcard0.Props.ToolTip = perevesti("", True)
        ' X 15 plus Width 470 ends at 485. Y 60 plus Height 215 ends at 275, which is eleven above
        ' the bottom row at Y 286.
        Window10PanelPostcard0.Props.X = perevesti("15", True)
        Window10PanelPostcard0.Props.Y = perevesti("60", True)
        Window10PanelPostcard0.Props.Height = perevesti("215", True)
        Window10PanelPostcard0.Props.Width = perevesti("470", True)
        Window10PanelPostcard0.Props.Visible = perevesti("Yes", True)
        Window10PanelPostcard0.Props.Height = perevesti("215", True)
        Window10PanelPostcard0.Props.Width = perevesti("470", True)
        ProgressForm.ProgressBar1.Value = 53
        ' "All" here and "Only digits" on the copies box are the two AllowInput values used in
        ' this method. Both wish boxes take "All".
        Window10TextWishes0.Props.AllowInput = perevesti("All", True)
        ' This anchor is kept relative to PanelPostcard0, the box's parent, not to the window. Its
        ' reference edges are the panel's.
        Window10TextWishes0.Props.Anchor = perevesti("Right_left_bottom", True)
        Window10TextWishes0.Props.BackColor = perevesti("White", True)
        Window10TextWishes0.Props.BorderStyle = perevesti("Nothing", True)
        Window10TextWishes0.Props(True) = perevesti("Nothing", True)
        Window10TextWishes0.Props.Dock = perevesti("Nothing", True)
        Window10TextWishes0.Props.Enabled = perevesti("Yes", True)
        Window10TextWishes0.Props.FontBold = perevesti("No", True)
        Window10TextWishes0.Props.FontFamily = perevesti("times new roman", True)
        Window10TextWishes0.Props.FontItalic = perevesti("No", True)
        Window10TextWishes0.Props.FontSize = perevesti("12", True)
        Window10TextWishes0.Props.FontStrikeout = perevesti("No", True)
        Window10TextWishes0.Props.FontUnderline = perevesti("No", True)
        ' The wish lines and LabelWish0 use ForeColor "Blue", while TextWish0 uses "Red". The
        ' labels and buttons outside the card use "Black".
        Window10TextWishes0.Props.ForeColor = perevesti("Blue", True)
        Window10TextWishes0.Props.HideSelection = perevesti("No", True)
        Window10TextWishes0.Props.Index = perevesti("0", True)
        Window10TextWishes0.Props.MaximumHeight = perevesti("0", True)
        ' All three text boxes get MaximumLength "32767".
        Window10TextWishes0.Props.MaximumLength = perevesti("32767", True)
        Window10TextWishes0.Props.MaximumWidth = perevesti("0", True)
        Window10TextWishes0.Props.MinimumHeight = perevesti("0", True)
        Window10TextWishes0.Props.MinimumWidth = perevesti("0", True)
        ' TextWishes0 and TextWish0 are multi-line, while the copies box has MultiLine "No".
        Window10TextWishes0.Props.MultiLine = perevesti("Yes", True)
        Window10TextWishes0.Props.Name = perevesti("TextWishes", True)
        Window10TextWishes0.Props.PasswordChar = perevesti("", True)
        Window10TextWishes0.Props.ReadOnly = perevesti("No", True)
        Window10TextWishes0.Props.ScrollBars = perevesti("No", True)
        Window10TextWishes0.Props.SelectedText = perevesti("", True)
        Window10TextWishes0.Props.SelectionLength = perevesti("0", True)
        ' The caret position is kept as a stored property, like the text itself.
        Window10TextWishes0.Props.SelectionStart = perevesti("38", True)
        ' TabIndex is "0" on every control here, so this method gives the controls no distinct tab
        ' positions.
        Window10TextWishes0.Props.TabIndex = perevesti("0", True)
        Window10TextWishes0.Props.TabStop = perevesti("Yes", True)
        Window10TextWishes0.Props.Tag = perevesti("", True)
        Window10TextWishes0.Props.Text = perevesti("Wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish, wish", True)
        Window10TextWishes0.Props.TextPosition = perevesti("Center", True)
        Window10TextWishes0.Props.ToolTip = perevesti("", True)
        Window10TextWishes0.Props.WordWrap = perevesti("Yes", True)
        ' In panel coordinates the box runs from X 20 to 450 and from Y 158 to 203, inside the
        ' panel's 470 by 215.
        Window10TextWishes0.Props.X = perevesti("20", True)
        Window10TextWishes0.Props.Y = perevesti("158", True)
        Window10TextWishes0.Props.Height = perevesti("45", True)
        Window10TextWishes0.Props.Width = perevesti("430", True)
        Window10TextWishes0.Props.Visible = perevesti("Yes", True)
        Window10TextWishes0.Props.Height = perevesti("45", True)
        Window10TextWishes0.Props.Width = perevesti("430", True)
        ProgressForm.ProgressBar1.Value = 56
        ' The double panel's anchor string is the same one PanelPostcard0 uses.
        Window10Double_panel10.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window10Double_panel10.Props.BackColor = perevesti("White", True)
        ' BackColor1 and BackColor2 are stored separately from BackColor. Images, layouts,
        ' cursors, context menus and scroll flags follow the same 1 and 2 split, with one value
        ' for each half.
        Window10Double_panel10.Props.BackColor1 = perevesti("White", True)
        Window10Double_panel10.Props.BackColor2 = perevesti("White", True)
        Window10Double_panel10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Double_panel10.Props.BackgroundImageLayout1 = perevesti("Tile", True)
        Window10Double_panel10.Props.BackgroundImageLayout2 = perevesti("Tile", True)
        Window10Double_panel10.Props.BackgroundImage1 = perevesti("Nothing", True)
        Window10Double_panel10.Props.BackgroundImage2 = perevesti("Nothing", True)
        Window10Double_panel10.Props.BorderStyle = perevesti("Nothing", True)
        Window10Double_panel10.Props(True) = perevesti("Nothing", True)
        ' ContextMenu1 and ContextMenu2 are indexed with False, unlike the Props(True) line above
        ' them.
        Window10Double_panel10.Props.ContextMenu1(False) = perevesti("Nothing", True)
        Window10Double_panel10.Props.ContextMenu2(False) = perevesti("Nothing", True)
        Window10Double_panel10.Props.Cursor = perevesti("Default", True)
        Window10Double_panel10.Props.Cursor1 = perevesti("Default", True)
        Window10Double_panel10.Props.Cursor2 = perevesti("Default", True)
        Window10Double_panel10.Props.Dock = perevesti("Nothing", True)
        Window10Double_panel10.Props.Enabled = perevesti("Yes", True)
        Window10Double_panel10.Props.FixedPanel = perevesti("Nothing", True)
        Window10Double_panel10.Props.FixedSplitter = perevesti("No", True)
        Window10Double_panel10.Props.Index = perevesti("0", True)
        Window10Double_panel10.Props.MaximumHeight = perevesti("0", True)
        Window10Double_panel10.Props.MaximumWidth = perevesti("0", True)
        Window10Double_panel10.Props.MinimumHeight = perevesti("0", True)
        Window10Double_panel10.Props.MinimumWidth = perevesti("0", True)
        ' The stored Name "Double panel1" contains a space, while the field and VBname carry an
        ' underscore in its place.
        Window10Double_panel10.Props.Name = perevesti("Double panel1", True)
        Window10Double_panel10.Props.Orientation = perevesti("Vertical", True)
        Window10Double_panel10.Props.Panel1Collapsed = perevesti("No", True)
        Window10Double_panel10.Props.Panel1MinSize = perevesti("25", True)
        Window10Double_panel10.Props.Panel2Collapsed = perevesti("No", True)
        Window10Double_panel10.Props.Panel2MinSize = perevesti("25", True)
        Window10Double_panel10.Props.Scroll1 = perevesti("No", True)
        Window10Double_panel10.Props.Scroll2 = perevesti("No", True)
        Window10Double_panel10.Props.SplitterIncrement = perevesti("1", True)
        ' With SplitterDistance 221 and SplitterWidth 4 out of Width 442, 442 − 221 − 4 = 217
        ' remains. Both wish controls placed in Panel2 end at X 213.
        Window10Double_panel10.Props.SplitterWidth = perevesti("4", True)
        Window10Double_panel10.Props.TabIndex = perevesti("0", True)
        Window10Double_panel10.Props.TabStop = perevesti("Yes", True)
        Window10Double_panel10.Props.Tag = perevesti("", True)
        Window10Double_panel10.Props.ToolTip = perevesti("", True)
        ' In PanelPostcard0 coordinates the double panel runs from X 16 to 458 and from Y 12 to
        ' 151. That leaves a gap of 7 before TextWishes0 at Y 158.
        Window10Double_panel10.Props.X = perevesti("16", True)
        Window10Double_panel10.Props.Y = perevesti("12", True)
        Window10Double_panel10.Props.Height = perevesti("139", True)
        Window10Double_panel10.Props.Width = perevesti("442", True)
        Window10Double_panel10.Props.Visible = perevesti("Yes", True)
        Window10Double_panel10.Props.Height = perevesti("139", True)
        Window10Double_panel10.Props.Width = perevesti("442", True)
        ' SplitterDistance comes after the second Height and Width, so it is set on a panel
        ' already stored as 442 wide. 221 is exactly half of that width.
        Window10Double_panel10.Props.SplitterDistance = perevesti("221", True)
        ProgressForm.ProgressBar1.Value = 58
        ' Copies "1" matches the starting Text "1" of the copies box further down.
        Window10Print_dialog10.Props.Copies = perevesti("1", True)
        Window10Print_dialog10.Props.DialogColor = perevesti("0; 0; 0;", True)
        Window10Print_dialog10.Props.FontBold = perevesti("No", True)
        Window10Print_dialog10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Print_dialog10.Props.FontItalic = perevesti("No", True)
        Window10Print_dialog10.Props.FontSize = perevesti("8", True)
        Window10Print_dialog10.Props.FontStrikeout = perevesti("No", True)
        Window10Print_dialog10.Props.FontUnderline = perevesti("No", True)
        Window10Print_dialog10.Props.FromPage = perevesti("1", True)
        Window10Print_dialog10.Props.Index = perevesti("0", True)
        ' As with the double panel, the Name "Print dialog1" has a space where the field name has
        ' an underscore.
        Window10Print_dialog10.Props.Name = perevesti("Print dialog1", True)
        Window10Print_dialog10.Props.PaddingBottom = perevesti("10", True)
        ' PaddingLeft is 30, while the other three sides are 10.
        Window10Print_dialog10.Props.PaddingLeft = perevesti("30", True)
        Window10Print_dialog10.Props.PaddingRight = perevesti("10", True)
        Window10Print_dialog10.Props.PaddingTop = perevesti("10", True)
        Window10Print_dialog10.Props.PrintDocument = perevesti("", True)
        ' The text is made of the window's Name "Window1", the panel's Name "PanelPostcard" and
        ' the panel's Index 0 in brackets. Renaming either object leaves this string holding the
        ' old names unless it is edited too.
        Window10Print_dialog10.Props.PrintObject = perevesti("Window1.PanelPostcard[0]", True)
        Window10Print_dialog10.Props.PrintPicture = perevesti("Nothing", True)
        Window10Print_dialog10.Props.PrintTable = perevesti("", True)
        Window10Print_dialog10.Props.PrintText = perevesti("", True)
        Window10Print_dialog10.Props.TableOnCenter = perevesti("Yes", True)
        Window10Print_dialog10.Props.Tag = perevesti("", True)
        ' The page range starts as 1 to 999.
        Window10Print_dialog10.Props.ToPage = perevesti("999", True)
        Window10Print_dialog10.Props.X = perevesti("4", True)
        Window10Print_dialog10.Props.Y = perevesti("4", True)
        ProgressForm.ProgressBar1.Value = 60
        ' The bottom row (this label, the copies box and the three buttons) is anchored to the
        ' bottom. That row keeps its place under the growing PanelPostcard.
        Window10Label30.Props.Anchor = perevesti("On bottom", True)
        Window10Label30.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label30.Props.BackColor = perevesti("Sys", True)
        Window10Label30.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label30.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label30.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label30.Props(True) = perevesti("Nothing", True)
        Window10Label30.Props.Cursor = perevesti("Default", True)
        Window10Label30.Props.Dock = perevesti("Nothing", True)
        Window10Label30.Props.Enabled = perevesti("Yes", True)
        Window10Label30.Props.FontBold = perevesti("No", True)
        Window10Label30.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label30.Props.FontItalic = perevesti("No", True)
        Window10Label30.Props.FontSize = perevesti("8", True)
        Window10Label30.Props.FontStrikeout = perevesti("No", True)
        Window10Label30.Props.FontUnderline = perevesti("No", True)
        Window10Label30.Props.ForeColor = perevesti("Black", True)
        Window10Label30.Props.Image = perevesti("Nothing", True)
        Window10Label30.Props.ImageAlign = perevesti("Center", True)
        Window10Label30.Props.Index = perevesti("0", True)
        Window10Label30.Props.MaximumHeight = perevesti("0", True)
        Window10Label30.Props.MaximumWidth = perevesti("0", True)
        Window10Label30.Props.MinimumHeight = perevesti("0", True)
        Window10Label30.Props.MinimumWidth = perevesti("0", True)
        Window10Label30.Props.Name = perevesti("Label3", True)
        Window10Label30.Props.PaddingBottom = perevesti("0", True)
        Window10Label30.Props.PaddingLeft = perevesti("0", True)
        Window10Label30.Props.PaddingRight = perevesti("0", True)
        Window10Label30.Props.PaddingTop = perevesti("0", True)
        Window10Label30.Props.TabIndex = perevesti("0", True)
        Window10Label30.Props.TabStop = perevesti("Yes", True)
        Window10Label30.Props.Tag = perevesti("", True)
        Window10Label30.Props.Text = perevesti("Copies:", True)
        Window10Label30.Props.TextAlign = perevesti("center", True)
        Window10Label30.Props.ToolTip = perevesti("", True)
        ' The bottom row reads left to right: Label30 at X 48 to 123, TextCopies0 at 131 to 169,
        ' ButtonPringSettings0 at 176 to 293, and ButtonPreview0 at 296 to 459.
        Window10Label30.Props.X = perevesti("48", True)
        Window10Label30.Props.Y = perevesti("286", True)
        Window10Label30.Props.Height = perevesti("21", True)
        Window10Label30.Props.Width = perevesti("75", True)
        Window10Label30.Props.Visible = perevesti("Yes", True)
        Window10Label30.Props.Height = perevesti("21", True)
        Window10Label30.Props.Width = perevesti("75", True)
        ProgressForm.ProgressBar1.Value = 62
        ' "Only digits" is this box's stored input setting, unlike the "All" of the two wish
        ' boxes.
        Window10TextCopies0.Props.AllowInput = perevesti("Only digits", True)
        Window10TextCopies0.Props.Anchor = perevesti("On bottom", True)
        Window10TextCopies0.Props.BackColor = perevesti("White", True)
        ' This is the only text box here with BorderStyle "3D". Both wish boxes use "Nothing".
        Window10TextCopies0.Props.BorderStyle = perevesti("3D", True)
        Window10TextCopies0.Props(True) = perevesti("Nothing", True)
        Window10TextCopies0.Props.Dock = perevesti("Nothing", True)
        Window10TextCopies0.Props.Enabled = perevesti("Yes", True)
        Window10TextCopies0.Props.FontBold = perevesti("No", True)
        Window10TextCopies0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10TextCopies0.Props.FontItalic = perevesti("No", True)
        Window10TextCopies0.Props.FontSize = perevesti("8", True)
        Window10TextCopies0.Props.FontStrikeout = perevesti("No", True)
        Window10TextCopies0.Props.FontUnderline = perevesti("No", True)
        Window10TextCopies0.Props.ForeColor = perevesti("Black", True)
        Window10TextCopies0.Props.HideSelection = perevesti("No", True)
        Window10TextCopies0.Props.Index = perevesti("0", True)
        Window10TextCopies0.Props.MaximumHeight = perevesti("0", True)
        Window10TextCopies0.Props.MaximumLength = perevesti("32767", True)
        Window10TextCopies0.Props.MaximumWidth = perevesti("0", True)
        Window10TextCopies0.Props.MinimumHeight = perevesti("0", True)
        Window10TextCopies0.Props.MinimumWidth = perevesti("0", True)
        Window10TextCopies0.Props.MultiLine = perevesti("No", True)
        Window10TextCopies0.Props.Name = perevesti("TextCopies", True)
        Window10TextCopies0.Props.PasswordChar = perevesti("", True)
        Window10TextCopies0.Props.ReadOnly = perevesti("No", True)
        Window10TextCopies0.Props.ScrollBars = perevesti("No", True)
        Window10TextCopies0.Props.SelectedText = perevesti("", True)
        Window10TextCopies0.Props.SelectionLength = perevesti("0", True)
        ' Equals the length of the starting Text "1", so the caret starts after it.
        Window10TextCopies0.Props.SelectionStart = perevesti("1", True)
        Window10TextCopies0.Props.TabIndex = perevesti("0", True)
        Window10TextCopies0.Props.TabStop = perevesti("Yes", True)
        Window10TextCopies0.Props.Tag = perevesti("", True)
        Window10TextCopies0.Props.Text = perevesti("1", True)
        Window10TextCopies0.Props.TextPosition = perevesti("On left", True)
        Window10TextCopies0.Props.ToolTip = perevesti("", True)
        Window10TextCopies0.Props.WordWrap = perevesti("Yes", True)
        Window10TextCopies0.Props.X = perevesti("131", True)
        ' Y 288 with Height 20 ends at 308. Label30 runs from 286 to 307, so the box starts two
        ' below the caption's top.
        Window10TextCopies0.Props.Y = perevesti("288", True)
        Window10TextCopies0.Props.Height = perevesti("20", True)
        Window10TextCopies0.Props.Width = perevesti("38", True)
        Window10TextCopies0.Props.Visible = perevesti("Yes", True)
        Window10TextCopies0.Props.Height = perevesti("20", True)
        Window10TextCopies0.Props.Width = perevesti("38", True)
        ProgressForm.ProgressBar1.Value = 64
        Window10ButtonPringSettings0.Props.Anchor = perevesti("On bottom", True)
        Window10ButtonPringSettings0.Props.AutoEllipsis = perevesti("Yes", True)
        ' The buttons use BackColor "Nothing", where the labels outside the card use "Sys" and the
        ' card's controls use "White".
        Window10ButtonPringSettings0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonPringSettings0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonPringSettings0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonPringSettings0.Props(True) = perevesti("Nothing", True)
        Window10ButtonPringSettings0.Props.Cursor = perevesti("Default", True)
        Window10ButtonPringSettings0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonPringSettings0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonPringSettings0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonPringSettings0.Props.FontBold = perevesti("No", True)
        Window10ButtonPringSettings0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonPringSettings0.Props.FontItalic = perevesti("No", True)
        Window10ButtonPringSettings0.Props.FontSize = perevesti("8", True)
        Window10ButtonPringSettings0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonPringSettings0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonPringSettings0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonPringSettings0.Props.Image = perevesti("Nothing", True)
        Window10ButtonPringSettings0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonPringSettings0.Props.Index = perevesti("0", True)
        Window10ButtonPringSettings0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonPringSettings0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonPringSettings0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonPringSettings0.Props.MinimumWidth = perevesti("0", True)
        Window10ButtonPringSettings0.Props.Name = perevesti("ButtonPringSettings", True)
        Window10ButtonPringSettings0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonPringSettings0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonPringSettings0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonPringSettings0.Props.PaddingTop = perevesti("0", True)
        Window10ButtonPringSettings0.Props.TabIndex = perevesti("0", True)
        Window10ButtonPringSettings0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonPringSettings0.Props.Tag = perevesti("", True)
        Window10ButtonPringSettings0.Props.Text = perevesti("Print settings", True)
        Window10ButtonPringSettings0.Props.TextAlign = perevesti("center", True)
        ' TextImageRelation "Overlay" is set on all three buttons, although each button's Image is
        ' "Nothing".
        Window10ButtonPringSettings0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonPringSettings0.Props.ToolTip = perevesti("", True)
        ' X 176 plus Width 117 ends at 293, three before the preview button at 296.
        Window10ButtonPringSettings0.Props.X = perevesti("176", True)
        Window10ButtonPringSettings0.Props.Y = perevesti("286", True)
        Window10ButtonPringSettings0.Props.Height = perevesti("25", True)
        Window10ButtonPringSettings0.Props.Width = perevesti("117", True)
        Window10ButtonPringSettings0.Props.Visible = perevesti("Yes", True)
        Window10ButtonPringSettings0.Props.Height = perevesti("25", True)
        Window10ButtonPringSettings0.Props.Width = perevesti("117", True)
        ProgressForm.ProgressBar1.Value = 66
        Window10ButtonPreview0.Props.Anchor = perevesti("On bottom", True)
        Window10ButtonPreview0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonPreview0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonPreview0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonPreview0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonPreview0.Props(True) = perevesti("Nothing", True)
        Window10ButtonPreview0.Props.Cursor = perevesti("Default", True)
        Window10ButtonPreview0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonPreview0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonPreview0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonPreview0.Props.FontBold = perevesti("No", True)
        Window10ButtonPreview0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonPreview0.Props.FontItalic = perevesti("No", True)
        Window10ButtonPreview0.Props.FontSize = perevesti("8", True)
        Window10ButtonPreview0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonPreview0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonPreview0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonPreview0.Props.Image = perevesti("Nothing", True)
        Window10ButtonPreview0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonPreview0.Props.Index = perevesti("0", True)
        Window10ButtonPreview0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonPreview0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonPreview0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonPreview0.Props.MinimumWidth = perevesti("0", True)
        Window10ButtonPreview0.Props.Name = perevesti("ButtonPreview", True)
        Window10ButtonPreview0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonPreview0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonPreview0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonPreview0.Props.PaddingTop = perevesti("0", True)
        Window10ButtonPreview0.Props.TabIndex = perevesti("0", True)
        Window10ButtonPreview0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonPreview0.Props.Tag = perevesti("", True)
        Window10ButtonPreview0.Props.Text = perevesti("Preview", True)
        Window10ButtonPreview0.Props.TextAlign = perevesti("center", True)
        Window10ButtonPreview0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonPreview0.Props.ToolTip = perevesti("", True)
        ' X 296 plus Width 163 ends at 459, two short of the Print button's right edge at 461 on
        ' the line below.
        Window10ButtonPreview0.Props.X = perevesti("296", True)
        Window10ButtonPreview0.Props.Y = perevesti("286", True)
        Window10ButtonPreview0.Props.Height = perevesti("25", True)
        Window10ButtonPreview0.Props.Width = perevesti("163", True)
        Window10ButtonPreview0.Props.Visible = perevesti("Yes", True)
        Window10ButtonPreview0.Props.Height = perevesti("25", True)
        Window10ButtonPreview0.Props.Width = perevesti("163", True)
        ProgressForm.ProgressBar1.Value = 68
        Window10ButtonPrint0.Props.Anchor = perevesti("On bottom", True)
        Window10ButtonPrint0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonPrint0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonPrint0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonPrint0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonPrint0.Props(True) = perevesti("Nothing", True)
        Window10ButtonPrint0.Props.Cursor = perevesti("Default", True)
        Window10ButtonPrint0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonPrint0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonPrint0.Props.FlatStyle = perevesti("Default", True)
        ' The Print button is the only one of the three buttons with FontBold "Yes".
        Window10ButtonPrint0.Props.FontBold = perevesti("Yes", True)
        Window10ButtonPrint0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonPrint0.Props.FontItalic = perevesti("No", True)
        Window10ButtonPrint0.Props.FontSize = perevesti("8", True)
        Window10ButtonPrint0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonPrint0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonPrint0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonPrint0.Props.Image = perevesti("Nothing", True)
        Window10ButtonPrint0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonPrint0.Props.Index = perevesti("0", True)
        Window10ButtonPrint0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonPrint0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonPrint0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonPrint0.Props.MinimumWidth = perevesti("0", True)
        Window10ButtonPrint0.Props.Name = perevesti("ButtonPrint", True)
        Window10ButtonPrint0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonPrint0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonPrint0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonPrint0.Props.PaddingTop = perevesti("0", True)
        Window10ButtonPrint0.Props.TabIndex = perevesti("0", True)
        Window10ButtonPrint0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonPrint0.Props.Tag = perevesti("", True)
        Window10ButtonPrint0.Props.Text = perevesti("Print!", True)
        Window10ButtonPrint0.Props.TextAlign = perevesti("center", True)
        Window10ButtonPrint0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonPrint0.Props.ToolTip = perevesti("", True)
        ' The Print button spans almost the full row: it starts at X 51, is 410 wide and ends at
        ' 461. It sits on its own line at Y 318, below the row at Y 286.
        Window10ButtonPrint0.Props.X = perevesti("51", True)
        Window10ButtonPrint0.Props.Y = perevesti("318", True)
        Window10ButtonPrint0.Props.Height = perevesti("25", True)
        Window10ButtonPrint0.Props.Width = perevesti("410", True)
        Window10ButtonPrint0.Props.Visible = perevesti("Yes", True)
        Window10ButtonPrint0.Props.Height = perevesti("25", True)
        Window10ButtonPrint0.Props.Width = perevesti("410", True)
        ProgressForm.ProgressBar1.Value = 70
        Window10TextWish0.Props.AllowInput = perevesti("All", True)
        ' The anchor "Right_left", with no top or bottom, is the same one LabelWish0 uses in
        ' Panel2.
        Window10TextWish0.Props.Anchor = perevesti("Right_left", True)
        Window10TextWish0.Props.BackColor = perevesti("White", True)
        Window10TextWish0.Props.BorderStyle = perevesti("Nothing", True)
        Window10TextWish0.Props(True) = perevesti("Nothing", True)
        Window10TextWish0.Props.Dock = perevesti("Nothing", True)
        Window10TextWish0.Props.Enabled = perevesti("Yes", True)
        Window10TextWish0.Props.FontBold = perevesti("No", True)
        Window10TextWish0.Props.FontFamily = perevesti("times new roman", True)
        Window10TextWish0.Props.FontItalic = perevesti("No", True)
        ' FontSize 24 is the largest in this method. LabelWish0, above it in Panel2, uses 16.
        Window10TextWish0.Props.FontSize = perevesti("24", True)
        Window10TextWish0.Props.FontStrikeout = perevesti("No", True)
        Window10TextWish0.Props.FontUnderline = perevesti("No", True)
        Window10TextWish0.Props.ForeColor = perevesti("Red", True)
        Window10TextWish0.Props.HideSelection = perevesti("No", True)
        Window10TextWish0.Props.Index = perevesti("0", True)
        Window10TextWish0.Props.MaximumHeight = perevesti("0", True)
        Window10TextWish0.Props.MaximumLength = perevesti("32767", True)
        Window10TextWish0.Props.MaximumWidth = perevesti("0", True)
        Window10TextWish0.Props.MinimumHeight = perevesti("0", True)
        Window10TextWish0.Props.MinimumWidth = perevesti("0", True)
        Window10TextWish0.Props.MultiLine = perevesti("Yes", True)
        Window10TextWish0.Props.Name = perevesti("TextWish", True)
        Window10TextWish0.Props.PasswordChar = perevesti("", True)
        Window10TextWish0.Props.ReadOnly = perevesti("No", True)
        Window10TextWish0.Props.ScrollBars = perevesti("No", True)
        Window10TextWish0.Props.SelectedText = perevesti("", True)
        Window10TextWish0.Props.SelectionLength = perevesti("0", True)
        ' This is stored before the Text it indexes, "Happy birthday!", which has 15 characters.
        ' Position 10 lies inside that text, after "Happy birt".
        Window10TextWish0.Props.SelectionStart = perevesti("10", True)
        Window10TextWish0.Props.TabIndex = perevesti("0", True)
        Window10TextWish0.Props.TabStop = perevesti("Yes", True)
        Window10TextWish0.Props.Tag = perevesti("", True)
        Window10TextWish0.Props.Text = perevesti("Happy birthday!", True)
        Window10TextWish0.Props.TextPosition = perevesti("Center", True)
        Window10TextWish0.Props.ToolTip = perevesti("", True)
        Window10TextWish0.Props.WordWrap = perevesti("Yes", True)
        ' The negative X places the left edge of the box 9 pixels left of Panel2's own left edge.
        Window10TextWish0.Props.X = perevesti("-9", True)
        ' Y 52 plus Height 83 ends at 135, inside the double panel's height of 139. It is also
        ' below LabelWish0, which ends at 30.
        Window10TextWish0.Props.Y = perevesti("52", True)
        Window10TextWish0.Props.Height = perevesti("83", True)
        Window10TextWish0.Props.Width = perevesti("222", True)
        Window10TextWish0.Props.Visible = perevesti("Yes", True)
        Window10TextWish0.Props.Height = perevesti("83", True)
        Window10TextWish0.Props.Width = perevesti("222", True)
        ProgressForm.ProgressBar1.Value = 73
        ' Anchor "Left_top" is stored alongside Dock "Fill", set a few lines below.
        Window10PicturePostcard0.Props.Anchor = perevesti("Left_top", True)
        Window10PicturePostcard0.Props.BackColor = perevesti("White", True)
        Window10PicturePostcard0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10PicturePostcard0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10PicturePostcard0.Props.BorderStyle = perevesti("Nothing", True)
        Window10PicturePostcard0.Props(True) = perevesti("Nothing", True)
        Window10PicturePostcard0.Props.Cursor = perevesti("Default", True)
        Window10PicturePostcard0.Props.Dock = perevesti("Fill", True)
        Window10PicturePostcard0.Props.Enabled = perevesti("Yes", True)
        ' The path is relative and starts with the folder name held in RunProj.iPathShort.
        ' RunProj.iPath holds that same folder joined to pPath.
        Window10PicturePostcard0.Props.Image = perevesti("Pictures\Picture1.jpg", True)
        Window10PicturePostcard0.Props.Index = perevesti("0", True)
        Window10PicturePostcard0.Props.MaximumHeight = perevesti("0", True)
        Window10PicturePostcard0.Props.MaximumWidth = perevesti("0", True)
        Window10PicturePostcard0.Props.MinimumHeight = perevesti("0", True)
        Window10PicturePostcard0.Props.MinimumWidth = perevesti("0", True)
        Window10PicturePostcard0.Props.Name = perevesti("PicturePostcard", True)
        ' Docked with Fill inside Panel1. The X, Y, Height and Width below mirror the panel half:
        ' 0, 0, 139 (the double panel's height) and 221 (the SplitterDistance).
        Window10PicturePostcard0.Props.SizeMode = perevesti("zoom", True)
        Window10PicturePostcard0.Props.TabIndex = perevesti("0", True)
        Window10PicturePostcard0.Props.TabStop = perevesti("Yes", True)
        Window10PicturePostcard0.Props.Tag = perevesti("", True)
        Window10PicturePostcard0.Props.ToolTip = perevesti("", True)
        Window10PicturePostcard0.Props.X = perevesti("0", True)
        Window10PicturePostcard0.Props.Y = perevesti("0", True)
        Window10PicturePostcard0.Props.Height = perevesti("139", True)
        Window10PicturePostcard0.Props.Width = perevesti("221", True)
        Window10PicturePostcard0.Props.Visible = perevesti("Yes", True)
        Window10PicturePostcard0.Props.Height = perevesti("139", True)
        Window10PicturePostcard0.Props.Width = perevesti("221", True)
        ProgressForm.ProgressBar1.Value = 75
        ' LabelWish0 and TextWish0 share Panel2 and both use the anchor "Right_left".
        Window10LabelWish0.Props.Anchor = perevesti("Right_left", True)
        Window10LabelWish0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10LabelWish0.Props.BackColor = perevesti("White", True)
        Window10LabelWish0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10LabelWish0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10LabelWish0.Props.BorderStyle = perevesti("Nothing", True)
        Window10LabelWish0.Props(True) = perevesti("Nothing", True)
        Window10LabelWish0.Props.Cursor = perevesti("Default", True)
        Window10LabelWish0.Props.Dock = perevesti("Nothing", True)
        Window10LabelWish0.Props.Enabled = perevesti("Yes", True)
        Window10LabelWish0.Props.FontBold = perevesti("No", True)
        Window10LabelWish0.Props.FontFamily = perevesti("times new roman", True)
        ' This is the only italic font set in this method.
        Window10LabelWish0.Props.FontItalic = perevesti("Yes", True)
        Window10LabelWish0.Props.FontSize = perevesti("16", True)
        Window10LabelWish0.Props.FontStrikeout = perevesti("No", True)
        Window10LabelWish0.Props.FontUnderline = perevesti("No", True)
        Window10LabelWish0.Props.ForeColor = perevesti("Blue", True)
        Window10LabelWish0.Props.Image = perevesti("Nothing", True)
        Window10LabelWish0.Props.ImageAlign = perevesti("Center", True)
        Window10LabelWish0.Props.Index = perevesti("0", True)
        Window10LabelWish0.Props.MaximumHeight = perevesti("0", True)
        Window10LabelWish0.Props.MaximumWidth = perevesti("0", True)
        Window10LabelWish0.Props.MinimumHeight = perevesti("0", True)
        Window10LabelWish0.Props.MinimumWidth = perevesti("0", True)
        Window10LabelWish0.Props.Name = perevesti("LabelWish", True)
        Window10LabelWish0.Props.PaddingBottom = perevesti("0", True)
        Window10LabelWish0.Props.PaddingLeft = perevesti("0", True)
        Window10LabelWish0.Props.PaddingRight = perevesti("0", True)
        Window10LabelWish0.Props.PaddingTop = perevesti("0", True)
        Window10LabelWish0.Props.TabIndex = perevesti("0", True)
        Window10LabelWish0.Props.TabStop = perevesti("Yes", True)
        Window10LabelWish0.Props.Tag = perevesti("", True)
        Window10LabelWish0.Props.Text = perevesti("Wish", True)
        Window10LabelWish0.Props.TextAlign = perevesti("center", True)
        Window10LabelWish0.Props.ToolTip = perevesti("", True)
        ' X -5 with Width 218 ends at 213, the same right edge as TextWish0 (−9 plus 222). The two
        ' left edges differ by 4.
        Window10LabelWish0.Props.X = perevesti("-5", True)
        Window10LabelWish0.Props.Y = perevesti("8", True)
        Window10LabelWish0.Props.Height = perevesti("22", True)
        Window10LabelWish0.Props.Width = perevesti("218", True)
        Window10LabelWish0.Props.Visible = perevesti("Yes", True)
        Window10LabelWish0.Props.Height = perevesti("22", True)
        Window10LabelWish0.Props.Width = perevesti("218", True)
        ProgressForm.ProgressBar1.Value = 77
        ' The helper-form objects get only a Name here, and no other property. The text equals the
        ' string passed to their constructor.
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
        ' Each helper Name is followed by one bar step, from 77 up to 98. The steps are 2, except
        ' 89 to 92. No step follows the last Name.
        ProgressForm.ProgressBar1.Value = 79
        _Useful_objects0_Screen0.Props.Name = "_Screen"
        ProgressForm.ProgressBar1.Value = 81
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
        ProgressForm.ProgressBar1.Value = 83
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
        ProgressForm.ProgressBar1.Value = 85
        _Useful_objects0_System0.Props.Name = "_System"
        ProgressForm.ProgressBar1.Value = 87
        _Useful_objects0_Registry0.Props.Name = "_Registry"
        ProgressForm.ProgressBar1.Value = 89
        _Useful_objects0_Call_event0.Props.Name = "_Call event"
        ProgressForm.ProgressBar1.Value = 92
        _Useful_objects0_Text0.Props.Name = "_Text"
        ProgressForm.ProgressBar1.Value = 94
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"
        ProgressForm.ProgressBar1.Value = 96
        _Useful_objects0_Date0.Props.Name = "_Date"
        ProgressForm.ProgressBar1.Value = 98
        ' After this Name the bar stays at 98 through Load, GetAllObjects and every Create until
        ' the form is hidden.
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"
        ' Load runs only after every property of every object has been assigned. The window is
        ' loaded before its controls, and the controls follow the creation order above.
        Window10Window10.Load()
        ' Load is called only on the main window and its fourteen children. None of the eleven
        ' helper-form objects is loaded in this method.
        Window10Label10.Load()
        Window10Label20.Load()
        Window10PanelPostcard0.Load()
        Window10TextWishes0.Load()
        Window10Double_panel10.Load()
        ' The print dialog is loaded in the position where it was created, between Double_panel10
        ' and Label30, although it has no parent control.
        Window10Print_dialog10.Load()
        Window10Label30.Load()
        Window10TextCopies0.Load()
        Window10ButtonPringSettings0.Load()
        Window10ButtonPreview0.Load()
        Window10ButtonPrint0.Load()
        Window10TextWish0.Load()
        Window10PicturePostcard0.Load()
        Window10LabelWish0.Load()
        ' Runs once, after all fifteen Load calls and before the flag is cleared. An object
        ' registered or loaded after this point would come after it.
        RunProj.GetAllObjects()
        ' The flag is cleared only here, after every Load call and after GetAllObjects, and before
        ' the first RaiseCreate. Everything above runs with it set, and every Create handler runs
        ' with it cleared. A new assignment or Load moved below this line would run with the flag
        ' off.
        RunProj.isINITIALIZATED = False
        ' Create is raised for the fourteen children in the same order as Load, with the window
        ' moved from first to last. The helper form and its members get no RaiseCreate here.
        Window10Label10.RaiseCreate()
        Window10Label20.RaiseCreate()
        Window10PanelPostcard0.RaiseCreate()
        Window10TextWishes0.RaiseCreate()
        Window10Double_panel10.RaiseCreate()
        Window10Print_dialog10.RaiseCreate()
        Window10Label30.RaiseCreate()
        Window10TextCopies0.RaiseCreate()
        Window10ButtonPringSettings0.RaiseCreate()
        Window10ButtonPreview0.RaiseCreate()
        Window10ButtonPrint0.RaiseCreate()
        Window10TextWish0.RaiseCreate()
        Window10PicturePostcard0.RaiseCreate()
        Window10LabelWish0.RaiseCreate()
        ' The window's Create is raised only after all of its children have raised theirs.
        Window10Window10.RaiseCreate()
        ' Hidden only after the window's Create has been raised, so the progress form stays up
        ' through every Create handler.
        ProgressForm.Hide()
    End Sub

End Module
