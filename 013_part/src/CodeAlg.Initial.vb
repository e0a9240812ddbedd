Partial Module CodeAlg

    ''' <summary>
    ''' Builds the network game window, its controls and the _Useful objects form, then loads them
    ''' and raises their create events. The steps run in a fixed order: wrap and register every
    ''' object, add the controls to the window, set the stacking order, assign properties, call
    ''' Load, collect objects, clear the initialisation flag, and only then raise the create events.
    ''' Nothing here catches exceptions. A throw part way leaves ProgressForm on screen and
    ''' RunProj.isINITIALIZATED still True.
    ''' </summary>
    Sub Initial()

        ' The flag stays True through construction, property assignment, every Load call and
        ' RunProj.GetAllObjects. It is cleared just before the first RaiseCreate, so all create
        ' handlers run with it False.
        RunProj.isINITIALIZATED = True

        ' iPathShort is set before the next line reads it. If the two lines were swapped, iPath
        ' would be built from whatever value iPathShort held before this routine ran, and from
        ' then on it would point at the wrong folder.
        RunProj.iPathShort = "Pictures"

        ' Plain concatenation adds no separator, so pPath must already end with one. For example,
        ' a pPath of "C:\Game\" gives "C:\Game\Pictures", while "C:\Game" would give
        ' "C:\GamePictures".
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort

        ' The label text is assigned before Show. It is therefore in place when the window first
        ' appears and when the DoEvents call below lets that window paint.
        ProgressForm.Label1.Text = "Load..."
        ' ProgressForm is shown before any object is built, so it stays visible for the whole
        ' routine.
        ProgressForm.Show()

        ' Lets the progress window handle its pending messages and paint before the long run of
        ' blocking work below. Without it the window can stay blank until the routine returns.
        Application.DoEvents()

        ' ProgressBarValue is a separate member of ProgressForm from ProgressBar1.Value. It is set
        ' to 1 once here and no later line in this routine touches it. Every progress step after
        ' this one writes ProgressBar1.Value directly.
        ProgressForm.ProgressBarValue = 1
        ' The bar values assigned after this point only rise, from 0 here to 98 at the last step.
        ' A ProgressBar throws when Value is set outside Minimum..Maximum, so any added step must
        ' stay inside the bar's range and keep the rising order.
        ProgressForm.ProgressBar1.Value = 0

        ' Every wrapped object follows the same pattern: construct the wrapper, give it proj,
        ' point obj back at the control, set VBname, and set its MyForm. Each VBname string spells
        ' the control's own variable name exactly, so renaming a control means changing its string
        ' too.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        ' Each wrapper built in this routine is given the same proj reference, so the window, its
        ' children and the _Useful objects all hold one shared project object rather than one
        ' each.
        Window10Window10.MyObj.proj = proj
        ' obj points from the wrapper back to its control, while the control's MyObj points to the
        ' wrapper. With both links set, code that holds either the control or the wrapper can
        ' reach the other. Every later block sets both links before anything else uses the
        ' wrapper.
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' The window is its own MyForm. So the MyObjs list reached through MyForm on the next
        ' lines is the window's own list, and every Window10 child below registers into that same
        ' list.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj

        ' The store on the next line writes index Length - 1, so it depends on RunProj.f having at
        ' least one element after ReDims. On an empty array that index is -1, and the assignment
        ' throws IndexOutOfRangeException. RunProj.f is written twice in this routine: this window
        ' first, then _Useful objects.
        ReDims(RunProj.f, 0, 0)
        ' The window's wrapper is written at the last index RunProj.f has after ReDims. This
        ' happens before the _Useful objects form is written the same way further down, so the
        ' window is the first of the two forms stored by this routine.
        RunProj.f(RunProj.f.Length - 1) = CType(Window10Window10.MyObj, Forms)

        ' The window's MyForm is its own wrapper, so this call grows the window's own MyObjs list.
        ' That is the same list each Window10 child grows in its own block below.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)

        ' The window puts its own wrapper into its own MyObjs. That list therefore holds the
        ' form's wrapper as well as those of its children, and a loop over it meets the form too.
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj


        ' Forms is built with four Boolean arguments. The ClientServer, Button, Label, Memory and
        ' TextBoks wrappers get three, and in this routine those three are True, True, False each
        ' time. The arguments are positional, so the meaning of each one lies in those
        ' constructors and not here.
        Window10ClientServer10.MyObj = New ClientServer(True, True, False)
        Window10ClientServer10.MyObj.proj = proj
        Window10ClientServer10.MyObj.obj = Window10ClientServer10
        Window10ClientServer10.MyObj.VBname = "Window10ClientServer10"
        ' MyForm is assigned before the ReDimsO call and the store below, because both read
        ' MyForm.MyObjs. Moving this line below them would dereference a MyForm that is not yet
        ' set. Every child block keeps this order.
        Window10ClientServer10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' By this point MyForm has been set to the window, so ReDimsO and the store below act on
        ' the list the window registered itself into. The client-server wrapper goes into the last
        ' slot of that list.
        ReDimsO(Window10ClientServer10.MyObj.MyForm.MyObjs, 0, 0)

        ' Each child block does its store at Length - 1 straight after its own ReDimsO call. Each
        ' new wrapper therefore lands in whatever is the last slot of the window's list at that
        ' moment, and no child writes to a slot another child has filled in its own block.
        Window10ClientServer10.MyObj.MyForm.MyObjs(Window10ClientServer10.MyObj.MyForm.MyObjs.Length - 1) = Window10ClientServer10.MyObj

        ' The Button block differs from the ClientServer block above only in the wrapper type and
        ' the three names. proj, obj, VBname, MyForm, ReDimsO and the store follow in the same
        ' order.
        Window10ButtonBones0.MyObj = New Button(True, True, False)
        Window10ButtonBones0.MyObj.proj = proj
        Window10ButtonBones0.MyObj.obj = Window10ButtonBones0
        Window10ButtonBones0.MyObj.VBname = "Window10ButtonBones0"
        Window10ButtonBones0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonBones0.MyObj.MyForm.MyObjs, 0, 0)

        Window10ButtonBones0.MyObj.MyForm.MyObjs(Window10ButtonBones0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonBones0.MyObj

        ' This routine builds eight Label wrappers: LabelBones0, Label10, Label20,
        ' LabelYourScores0, LabelOpponentScores0, Label30, Label40 and Label50. Each is
        ' constructed with the same True, True, False arguments, so only their properties further
        ' down tell them apart.
        Window10LabelBones0.MyObj = New Label(True, True, False)
        Window10LabelBones0.MyObj.proj = proj
        Window10LabelBones0.MyObj.obj = Window10LabelBones0
        Window10LabelBones0.MyObj.VBname = "Window10LabelBones0"
        Window10LabelBones0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelBones0.MyObj.MyForm.MyObjs, 0, 0)

        Window10LabelBones0.MyObj.MyForm.MyObjs(Window10LabelBones0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelBones0.MyObj

        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)

        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj
        ' The bar reaches 5 once the window and its first four children, ending with
        ' Window10Label10, are wrapped and registered. The remaining construction steps are 9, 14,
        ' 19, 23 and 25.
        ProgressForm.ProgressBar1.Value = 5

        Window10Label20.MyObj = New Label(True, True, False)
        Window10Label20.MyObj.proj = proj
        Window10Label20.MyObj.obj = Window10Label20
        Window10Label20.MyObj.VBname = "Window10Label20"
        Window10Label20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label20.MyObj.MyForm.MyObjs, 0, 0)

        Window10Label20.MyObj.MyForm.MyObjs(Window10Label20.MyObj.MyForm.MyObjs.Length - 1) = Window10Label20.MyObj

        Window10LabelYourScores0.MyObj = New Label(True, True, False)
        Window10LabelYourScores0.MyObj.proj = proj
        Window10LabelYourScores0.MyObj.obj = Window10LabelYourScores0
        Window10LabelYourScores0.MyObj.VBname = "Window10LabelYourScores0"
        Window10LabelYourScores0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelYourScores0.MyObj.MyForm.MyObjs, 0, 0)

        Window10LabelYourScores0.MyObj.MyForm.MyObjs(Window10LabelYourScores0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelYourScores0.MyObj

        Window10LabelOpponentScores0.MyObj = New Label(True, True, False)
        Window10LabelOpponentScores0.MyObj.proj = proj
        Window10LabelOpponentScores0.MyObj.obj = Window10LabelOpponentScores0
        Window10LabelOpponentScores0.MyObj.VBname = "Window10LabelOpponentScores0"
        Window10LabelOpponentScores0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelOpponentScores0.MyObj.MyForm.MyObjs, 0, 0)

        Window10LabelOpponentScores0.MyObj.MyForm.MyObjs(Window10LabelOpponentScores0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelOpponentScores0.MyObj

        ' CheckWinner and NewGame are Memory objects. They are registered in MyObjs, loaded and
        ' raised like the rest, and given BringToFront calls. They are not added to
        ' Window10Window10.Controls.
        Window10CheckWinner0.MyObj = New Memory(True, True, False)
        Window10CheckWinner0.MyObj.proj = proj
        Window10CheckWinner0.MyObj.obj = Window10CheckWinner0
        Window10CheckWinner0.MyObj.VBname = "Window10CheckWinner0"
        Window10CheckWinner0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10CheckWinner0.MyObj.MyForm.MyObjs, 0, 0)

        ' The two Memory wrappers go into the window's MyObjs even though they are not added to
        ' Window10Window10.Controls. The two collections therefore differ. This routine puts
        ' sixteen wrappers into MyObjs: the window, thirteen on-screen children and these two.
        ' Only the thirteen are added to Controls.
        Window10CheckWinner0.MyObj.MyForm.MyObjs(Window10CheckWinner0.MyObj.MyForm.MyObjs.Length - 1) = Window10CheckWinner0.MyObj

        Window10NewGame0.MyObj = New Memory(True, True, False)
        Window10NewGame0.MyObj.proj = proj
        Window10NewGame0.MyObj.obj = Window10NewGame0
        Window10NewGame0.MyObj.VBname = "Window10NewGame0"
        Window10NewGame0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10NewGame0.MyObj.MyForm.MyObjs, 0, 0)

        Window10NewGame0.MyObj.MyForm.MyObjs(Window10NewGame0.MyObj.MyForm.MyObjs.Length - 1) = Window10NewGame0.MyObj
        ' 9 is set once both Memory objects are registered, part way through the window's
        ' children.
        ProgressForm.ProgressBar1.Value = 9

        Window10Label30.MyObj = New Label(True, True, False)
        Window10Label30.MyObj.proj = proj
        Window10Label30.MyObj.obj = Window10Label30
        Window10Label30.MyObj.VBname = "Window10Label30"
        Window10Label30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label30.MyObj.MyForm.MyObjs, 0, 0)

        Window10Label30.MyObj.MyForm.MyObjs(Window10Label30.MyObj.MyForm.MyObjs.Length - 1) = Window10Label30.MyObj

        Window10Label40.MyObj = New Label(True, True, False)
        Window10Label40.MyObj.proj = proj
        Window10Label40.MyObj.obj = Window10Label40
        Window10Label40.MyObj.VBname = "Window10Label40"
        Window10Label40.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label40.MyObj.MyForm.MyObjs, 0, 0)

        Window10Label40.MyObj.MyForm.MyObjs(Window10Label40.MyObj.MyForm.MyObjs.Length - 1) = Window10Label40.MyObj

        ' Window10Text10 and Window10Text20 are the only TextBoks wrappers here. They are built
        ' with the same three arguments as the labels and buttons, and only their property blocks
        ' further down make them input boxes.
        Window10Text10.MyObj = New TextBoks(True, True, False)
        Window10Text10.MyObj.proj = proj
        Window10Text10.MyObj.obj = Window10Text10
        Window10Text10.MyObj.VBname = "Window10Text10"
        Window10Text10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Text10.MyObj.MyForm.MyObjs, 0, 0)

        Window10Text10.MyObj.MyForm.MyObjs(Window10Text10.MyObj.MyForm.MyObjs.Length - 1) = Window10Text10.MyObj

        Window10Label50.MyObj = New Label(True, True, False)
        Window10Label50.MyObj.proj = proj
        Window10Label50.MyObj.obj = Window10Label50
        Window10Label50.MyObj.VBname = "Window10Label50"
        Window10Label50.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label50.MyObj.MyForm.MyObjs, 0, 0)

        Window10Label50.MyObj.MyForm.MyObjs(Window10Label50.MyObj.MyForm.MyObjs.Length - 1) = Window10Label50.MyObj

        Window10Text20.MyObj = New TextBoks(True, True, False)
        Window10Text20.MyObj.proj = proj
        Window10Text20.MyObj.obj = Window10Text20
        Window10Text20.MyObj.VBname = "Window10Text20"
        Window10Text20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Text20.MyObj.MyForm.MyObjs, 0, 0)

        Window10Text20.MyObj.MyForm.MyObjs(Window10Text20.MyObj.MyForm.MyObjs.Length - 1) = Window10Text20.MyObj
        ' 14 is set after the second text box. ButtonApply0 is the only Window10 child still to be
        ' built at this point.
        ProgressForm.ProgressBar1.Value = 14

        ' ButtonApply0 is the last Window10 child constructed. Every object built after it belongs
        ' to the _Useful objects form and registers into that form's list, not the window's.
        Window10ButtonApply0.MyObj = New Button(True, True, False)
        Window10ButtonApply0.MyObj.proj = proj
        Window10ButtonApply0.MyObj.obj = Window10ButtonApply0
        Window10ButtonApply0.MyObj.VBname = "Window10ButtonApply0"
        Window10ButtonApply0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonApply0.MyObj.MyForm.MyObjs, 0, 0)

        Window10ButtonApply0.MyObj.MyForm.MyObjs(Window10ButtonApply0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonApply0.MyObj

        ' The second form is built the same way as the window. It is its own MyForm, it is stored
        ' into RunProj.f, and it is the MyForm of every Poleznie object that follows.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        ' Like the window, this form points MyForm at its own wrapper. From here on, MyForm.MyObjs
        ' refers to the _Useful form's list, which is separate from the window's list filled
        ' above.
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj

        ' This is the second write into RunProj.f. It runs after every Window10 wrapper exists,
        ' and the value stored at the last index is the _Useful form's wrapper.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(_Useful_objects0_Useful_objects0.MyObj, Forms)

        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)

        ' The _Useful form enters its own list first, in the same way the window did. The ten
        ' Poleznie objects built below, from _Screen to _Advanced tools, all go into this same
        ' list.
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' Each Poleznie takes its display name in the constructor, and the same string is assigned
        ' again to Props.Name near the end of the routine. The two must change together. These
        ' objects get no Load or RaiseCreate calls here.
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        ' A Poleznie is constructed from its display name alone, without the Boolean arguments the
        ' window's children receive. After that, proj, obj, VBname and MyForm are set in the same
        ' order as for those children.
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        ' Each Poleznie points MyForm at the _Useful form and not at the window. None of the ten
        ' therefore appears in the window's MyObjs, and none is touched by the window's Load or
        ' RaiseCreate sequence.
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)

        _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj

        ' The display name keeps its space, as in "_Files and paths". VBname instead uses
        ' underscores so that it matches the variable name. "_Call event", "_Show messange" and
        ' "_Advanced tools" follow the same split, so each of them has two different strings to
        ' keep in step.
        _Useful_objects0_Files_and_paths0.MyObj = New Poleznie("_Files and paths")
        _Useful_objects0_Files_and_paths0.MyObj.proj = proj
        _Useful_objects0_Files_and_paths0.MyObj.obj = _Useful_objects0_Files_and_paths0
        _Useful_objects0_Files_and_paths0.MyObj.VBname = "_Useful_objects0_Files_and_paths0"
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
        ' 19 is set after the third Poleznie, _Interrupts.
        ProgressForm.ProgressBar1.Value = 19

        _Useful_objects0_System0.MyObj = New Poleznie("_System")
        _Useful_objects0_System0.MyObj.proj = proj
        _Useful_objects0_System0.MyObj.obj = _Useful_objects0_System0
        _Useful_objects0_System0.MyObj.VBname = "_Useful_objects0_System0"
        _Useful_objects0_System0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_System0.MyObj.MyForm.MyObjs, 0, 0)

        _Useful_objects0_System0.MyObj.MyForm.MyObjs(_Useful_objects0_System0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_System0.MyObj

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

        _Useful_objects0_Show_messange0.MyObj = New Poleznie("_Show messange")
        _Useful_objects0_Show_messange0.MyObj.proj = proj
        _Useful_objects0_Show_messange0.MyObj.obj = _Useful_objects0_Show_messange0
        _Useful_objects0_Show_messange0.MyObj.VBname = "_Useful_objects0_Show_messange0"
        _Useful_objects0_Show_messange0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs, 0, 0)

        _Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Show_messange0.MyObj
        ' 23 is set after the eighth Poleznie, _Show messange. _Date and _Advanced tools are still
        ' to come before the step to 25.
        ProgressForm.ProgressBar1.Value = 23

        _Useful_objects0_Date0.MyObj = New Poleznie("_Date")
        _Useful_objects0_Date0.MyObj.proj = proj
        _Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0
        _Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
        _Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0)

        _Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj

        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)

        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj
        ' 25 is set after the tenth and last Poleznie. At this point every wrapper is built and
        ' registered, but nothing has yet been placed into any Controls collection.
        ProgressForm.ProgressBar1.Value = 25

        ' Only Window10 objects are added here, in the order they were built, leaving out the two
        ' Memory objects. None of the _Useful objects are added to any Controls collection.
        Window10Window10.Controls.Add(Window10ClientServer10)
        ' In Windows Forms, a control added to a Controls collection takes the last index, which
        ' is the bottom of the z-order. Until the BringToFront calls run, each control added here
        ' therefore sits beneath the ones added before it.
        Window10Window10.Controls.Add(Window10ButtonBones0)
        Window10Window10.Controls.Add(Window10LabelBones0)
        Window10Window10.Controls.Add(Window10Label10)
        ' 27 is set after the first four children are in the window's Controls.
        ProgressForm.ProgressBar1.Value = 27

        Window10Window10.Controls.Add(Window10Label20)
        Window10Window10.Controls.Add(Window10LabelYourScores0)
        Window10Window10.Controls.Add(Window10LabelOpponentScores0)
        ' 29 is set after both score labels are in. This batch holds Window10Label20,
        ' LabelYourScores0 and LabelOpponentScores0.
        ProgressForm.ProgressBar1.Value = 29

        Window10Window10.Controls.Add(Window10Label30)
        Window10Window10.Controls.Add(Window10Label40)
        Window10Window10.Controls.Add(Window10Text10)
        Window10Window10.Controls.Add(Window10Label50)
        Window10Window10.Controls.Add(Window10Text20)
        ' 31 is set after the five top-row and caption controls from Label30 to Text20 are added.
        ProgressForm.ProgressBar1.Value = 31

        ' ButtonApply0 is added on its own and is the thirteenth and last control placed into
        ' Window10Window10.Controls.
        Window10Window10.Controls.Add(Window10ButtonApply0)
        ' The bar moves through 32, 34 and 35 with no other work between these lines. Each value
        ' is still higher than the one before.
        ProgressForm.ProgressBar1.Value = 32
        ProgressForm.ProgressBar1.Value = 34
        ProgressForm.ProgressBar1.Value = 35

        ' In Windows Forms each BringToFront places its control above all others. The order of
        ' these calls, not the Controls.Add order, therefore sets the final stacking, and
        ' Window10Text20 ends topmost. This matters where controls overlap in the coordinates
        ' assigned below. Window10Label40 spans X 44 to 114 and Window10Text10 starts at X 108.
        ' Window10Label50 spans X 196 to 237 and Window10Text20 starts at X 236. Each text box is
        ' raised after its label, so the box is drawn over the shared strip.
        Window10ClientServer10.BringToFront()
        ' Label10 is raised straight after ClientServer10, but the two do not overlap.
        ' ClientServer10 covers Y 32 to 77 and Label10 covers Y 288 to 301, so swapping these two
        ' calls changes nothing on screen with the current coordinates.
        Window10Label10.BringToFront()
        Window10Label20.BringToFront()
        Window10LabelYourScores0.BringToFront()
        Window10LabelOpponentScores0.BringToFront()
        ' CheckWinner0 and NewGame0 are placed at X 8 and X 72 on Y 8, the same row as Label40 and
        ' Text10. They are given no Width or Height in this routine, so whether they overlap that
        ' row cannot be worked out from the values set here.
        Window10CheckWinner0.BringToFront()
        Window10NewGame0.BringToFront()
        ' ButtonBones0 covers Y 229 to 266 and LabelBones0 covers Y 80 to 226. They are raised one
        ' after the other but leave a 3-pixel vertical gap, so their relative order has no visible
        ' effect with the current sizes.
        Window10ButtonBones0.BringToFront()
        Window10LabelBones0.BringToFront()
        ' Label30 spans X 211 to 389 and Y 296 to 317. The score labels end at X 210, so Label30
        ' touches neither of them and its place in this list can change freely.
        Window10Label30.BringToFront()
        Window10Label40.BringToFront()
        Window10Label50.BringToFront()
        ' Text10 is raised after Label40. Moving it before Label40 would put the label on top of
        ' the 6-pixel strip from X 108 to 114, where both controls share the Y 8 row.
        Window10Text10.BringToFront()
        Window10ButtonApply0.BringToFront()
        ' ButtonApply0 is raised before Text20, but the two do not touch. Text20 ends at X 236 +
        ' 38 = 274 and the button starts at X 284, which leaves a 10-pixel gap.
        Window10Text20.BringToFront()

        ' The six steps from 37 to 45 run back to back with no other work between them. Each one
        ' still rises above the last, as the bar requires.
        ProgressForm.ProgressBar1.Value = 37
        ProgressForm.ProgressBar1.Value = 39
        ProgressForm.ProgressBar1.Value = 41
        ProgressForm.ProgressBar1.Value = 42

        ProgressForm.ProgressBar1.Value = 44

        ProgressForm.ProgressBar1.Value = 45


        ' Every Window10 property value passes through perevesti before assignment. Numeric ones
        ' are wrapped in CInt, which throws InvalidCastException when the returned string is not
        ' numeric. Those calls therefore depend on perevesti handing back numeric text.
        Window10Window10.Props.AllowRunCopies = perevesti("Yes", True)
        ' AssociateWithExtensions is given the result of perevesti on an empty string. Tag,
        ' ToolTip and the other empty text values in this routine are passed through perevesti in
        ' the same way, instead of being assigned directly.
        Window10Window10.Props.AssociateWithExtensions = perevesti("", True)
        ' The four AutoScroll values are all 0. Each is passed through perevesti as text and
        ' converted with CInt, like the other size and position numbers.
        Window10Window10.Props.AutoScrollMinSizeHeight = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollMinSizeWidth = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollPositionX = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollPositionY = CInt(perevesti("0", True))
        Window10Window10.Props.AutoRun = perevesti("No", True)
        ' The window and each of its labels use BackColor "Sys". The two text boxes use "White",
        ' and the two buttons and ClientServer10 use "Nothing".
        Window10Window10.Props.BackColor = perevesti("Sys", True)
        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)
        ' Props is also written through an indexer with the argument True. The same call, with
        ' perevesti("Nothing", True), appears once in each Label, Button and TextBoks block below.
        ' ClientServer10 and the two Memory objects do not get it.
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
        ' Index is given perevesti's result without CInt, unlike TabIndex and the size values
        ' nearby. Each Index assignment in this routine, including those of the Memory objects, is
        ' written this way.
        Window10Window10.Props.Index = perevesti("0", True)
        ' MainForm is set to "Yes" on the window only. The _Useful objects form gets no MainForm
        ' here, because the only property this routine sets on it is Name.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Nothing", True)
        ' The Maximum and Minimum height and width are 0 for the window and for each child block
        ' that sets them. This holds for each such control in the routine.
        Window10Window10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Window10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Window10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Window10.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Window10.Props.Name = perevesti("Window1", True)
        ' Opacity is given as the text "100" and passed through CInt, so it arrives as the integer
        ' 100 rather than as a fraction.
        Window10Window10.Props.Opacity = CInt(perevesti("100", True))
        Window10Window10.Props.Scroll = perevesti("No", True)
        Window10Window10.Props.ShowIcon = perevesti("Yes", True)
        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)
        Window10Window10.Props.ShowInTray = perevesti("No", True)
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)
        Window10Window10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Window10.Props.TabStop = perevesti("Yes", True)
        Window10Window10.Props.Tag = perevesti("", True)
        Window10Window10.Props.Text = perevesti("Network game", True)
        Window10Window10.Props.ToolTip = perevesti("", True)
        Window10Window10.Props.TopMost = perevesti("No", True)
        Window10Window10.Props.TransparentcyKey = perevesti("Nothing", True)
        ' StatusTemp is a plain assignment that bypasses perevesti, unlike the Props values around
        ' it.
        Window10Window10.StatusTemp = "Normal"
        Window10Window10.Props.X = CInt(perevesti("0", True))
        Window10Window10.Props.Y = CInt(perevesti("0", True))
        ' Height and Width are assigned both before and after Visible with the same numbers, here
        ' 341 and 413. Keep both pairs equal when changing the size. Every control block below
        ' repeats this pattern.
        Window10Window10.Props.Height = CInt(perevesti("341", True))
        ' The window's width is 413. ClientServer10 starts at X 8 and is 398 wide, so it ends at X
        ' 406, 7 short of that width. LabelBones0 ends at X 11 + 387 = 398.
        Window10Window10.Props.Width = CInt(perevesti("413", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        Window10Window10.Props.Height = CInt(perevesti("341", True))
        Window10Window10.Props.Width = CInt(perevesti("413", True))
        ' 47 is set once the window's own properties are in place. After this, each child's
        ' property block ends with its own step of 2 or 3.
        ProgressForm.ProgressBar1.Value = 47

        ' ClientServer10's anchor names the right, left and top sides, and LabelBones0 below also
        ' names the bottom. The other controls use "On top" or "On bottom" depending on the row
        ' they sit in.
        Window10ClientServer10.Props.Anchor = perevesti("Right_left_top", True)
        Window10ClientServer10.Props.BackColor = perevesti("Nothing", True)
        Window10ClientServer10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ClientServer10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ClientServer10.Props.BorderStyle = perevesti("Nothing", True)
        ' ClientServerType is "Server". It is set here alongside RemoteHost, RemotePort and
        ' CommandSymbol below, all as text through perevesti.
        Window10ClientServer10.Props.ClientServerType = perevesti("Server", True)
        Window10ClientServer10.Props.CommandSymbol = perevesti("~~", True)
        Window10ClientServer10.Props.Dock = perevesti("Nothing", True)
        Window10ClientServer10.Props.Enabled = perevesti("Yes", True)
        Window10ClientServer10.Props.FileIsSent = perevesti("No", True)
        Window10ClientServer10.Props.HideComboBox = perevesti("No", True)
        Window10ClientServer10.Props.HideSendingFiles = perevesti("No", True)
        Window10ClientServer10.Props.HideSendingText = perevesti("No", True)
        Window10ClientServer10.Props.Index = perevesti("0", True)
        Window10ClientServer10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10ClientServer10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10ClientServer10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10ClientServer10.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10ClientServer10.Props.Name = perevesti("ClientServer1", True)
        ' NameInNetwork, PathForDownloads and each Received and Sent value start as empty text.
        ' The only network values given content here are the server type, the command symbol, the
        ' host and the port.
        Window10ClientServer10.Props.NameInNetwork = perevesti("", True)
        Window10ClientServer10.Props.PathForDownloads = perevesti("", True)
        Window10ClientServer10.Props.ReceivedCommand = perevesti("", True)
        Window10ClientServer10.Props.ReceivedFile = perevesti("", True)
        Window10ClientServer10.Props.ReceivedText = perevesti("", True)
        ' RemoteHost and RemotePort are set once here. Text10 and Text20 show the same two values,
        ' and nothing in this routine copies the contents of those boxes back into these
        ' properties.
        Window10ClientServer10.Props.RemoteHost = perevesti("127.0.0.1", True)
        ' RemotePort is assigned without CInt, unlike the X, Y and size values, so it goes in as
        ' whatever perevesti returns for "8080".
        Window10ClientServer10.Props.RemotePort = perevesti("8080", True)
        Window10ClientServer10.Props.SentCommand = perevesti("", True)
        Window10ClientServer10.Props.SentFile = perevesti("", True)
        Window10ClientServer10.Props.SentText = perevesti("", True)
        ' TabIndex is 0 for the window and for each control that sets it. These values therefore
        ' put no ordering among the controls.
        Window10ClientServer10.Props.TabIndex = CInt(perevesti("0", True))
        Window10ClientServer10.Props.TabStop = perevesti("Yes", True)
        Window10ClientServer10.Props.Tag = perevesti("", True)
        Window10ClientServer10.Props.TextBoxLog = perevesti("", True)
        Window10ClientServer10.Props.TextBoxString = perevesti("", True)
        Window10ClientServer10.Props.ToolTip = perevesti("", True)
        ' ClientServer10 starts at Y 32, just below the top row at Y 8. The tallest items in that
        ' row, Label40 and Label50, are 23 high, so they end at Y 31, and the gap is 1 pixel.
        Window10ClientServer10.Props.X = CInt(perevesti("8", True))
        Window10ClientServer10.Props.Y = CInt(perevesti("32", True))
        Window10ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window10ClientServer10.Props.Width = CInt(perevesti("398", True))
        Window10ClientServer10.Props.Visible = perevesti("Yes", True)
        Window10ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window10ClientServer10.Props.Width = CInt(perevesti("398", True))
        ProgressForm.ProgressBar1.Value = 49

        ' ButtonBones0 is anchored "On bottom", like Label30 and the two score rows beneath it.
        ' The whole lower part of the window shares this anchor.
        Window10ButtonBones0.Props.Anchor = perevesti("On bottom", True)
        Window10ButtonBones0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonBones0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonBones0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonBones0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonBones0.Props(True) = perevesti("Nothing", True)
        Window10ButtonBones0.Props.Cursor = perevesti("Default", True)
        Window10ButtonBones0.Props.Dock = perevesti("Nothing", True)
        ' The dice button starts disabled, with the caption "Wait players..." below. Nothing in
        ' this routine enables it.
        Window10ButtonBones0.Props.Enabled = perevesti("No", True)
        Window10ButtonBones0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonBones0.Props.FontBold = perevesti("No", True)
        Window10ButtonBones0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonBones0.Props.FontItalic = perevesti("No", True)
        ' The dice button uses font size 18. That sits between the 8 of the small captions and
        ' text boxes and the 72 of LabelBones0.
        Window10ButtonBones0.Props.FontSize = CInt(perevesti("18", True))
        Window10ButtonBones0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonBones0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonBones0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonBones0.Props.Image = perevesti("Nothing", True)
        Window10ButtonBones0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonBones0.Props.Index = perevesti("0", True)
        Window10ButtonBones0.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.Name = perevesti("ButtonBones", True)
        Window10ButtonBones0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.PaddingTop = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.TabIndex = CInt(perevesti("0", True))
        Window10ButtonBones0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonBones0.Props.Tag = perevesti("", True)
        ' "Wait players..." is the button's starting caption. This routine does not change it
        ' again; it only assigns the caption and leaves the button disabled.
        Window10ButtonBones0.Props.Text = perevesti("Wait players...", True)
        Window10ButtonBones0.Props.TextAlign = perevesti("center", True)
        Window10ButtonBones0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonBones0.Props.ToolTip = perevesti("", True)
        ' The button starts at X 84 and is 245 wide, so it spans X 84 to 329. That keeps it inside
        ' the X 11 to 398 span of LabelBones0, which sits just above it.
        Window10ButtonBones0.Props.X = CInt(perevesti("84", True))
        Window10ButtonBones0.Props.Y = CInt(perevesti("229", True))
        Window10ButtonBones0.Props.Height = CInt(perevesti("37", True))
        Window10ButtonBones0.Props.Width = CInt(perevesti("245", True))
        Window10ButtonBones0.Props.Visible = perevesti("Yes", True)
        Window10ButtonBones0.Props.Height = CInt(perevesti("37", True))
        Window10ButtonBones0.Props.Width = CInt(perevesti("245", True))
        ProgressForm.ProgressBar1.Value = 51

        ' LabelBones0 is the only control whose anchor names all four sides, so it is the only one
        ' set to follow the window on every edge.
        Window10LabelBones0.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window10LabelBones0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10LabelBones0.Props.BackColor = perevesti("Sys", True)
        Window10LabelBones0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10LabelBones0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10LabelBones0.Props.BorderStyle = perevesti("Nothing", True)
        Window10LabelBones0.Props(True) = perevesti("Nothing", True)
        Window10LabelBones0.Props.Cursor = perevesti("Default", True)
        Window10LabelBones0.Props.Dock = perevesti("Nothing", True)
        Window10LabelBones0.Props.Enabled = perevesti("Yes", True)
        Window10LabelBones0.Props.FontBold = perevesti("No", True)
        Window10LabelBones0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10LabelBones0.Props.FontItalic = perevesti("No", True)
        ' The die value is drawn at font size 72 in a 387 by 146 area, far larger than the size 8
        ' used by every other text control here.
        Window10LabelBones0.Props.FontSize = CInt(perevesti("72", True))
        Window10LabelBones0.Props.FontStrikeout = perevesti("No", True)
        Window10LabelBones0.Props.FontUnderline = perevesti("No", True)
        Window10LabelBones0.Props.ForeColor = perevesti("Black", True)
        Window10LabelBones0.Props.Image = perevesti("Nothing", True)
        Window10LabelBones0.Props.ImageAlign = perevesti("Center", True)
        Window10LabelBones0.Props.Index = perevesti("0", True)
        Window10LabelBones0.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10LabelBones0.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10LabelBones0.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10LabelBones0.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10LabelBones0.Props.Name = perevesti("LabelBones", True)
        Window10LabelBones0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10LabelBones0.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10LabelBones0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10LabelBones0.Props.PaddingTop = CInt(perevesti("0", True))
        Window10LabelBones0.Props.TabIndex = CInt(perevesti("0", True))
        Window10LabelBones0.Props.TabStop = perevesti("Yes", True)
        Window10LabelBones0.Props.Tag = perevesti("", True)
        ' LabelBones, LabelYourScores and LabelOpponentScores all start with the text "0".
        Window10LabelBones0.Props.Text = perevesti("0", True)
        Window10LabelBones0.Props.TextAlign = perevesti("center", True)
        Window10LabelBones0.Props.ToolTip = perevesti("", True)
        ' LabelBones0 starts at Y 80 and is 146 high, so it ends at Y 226. That places it between
        ' ClientServer10 above, whose bottom is at Y 77, and ButtonBones0 below, whose top is at Y
        ' 229. There are 3 pixels free on each side.
        Window10LabelBones0.Props.X = CInt(perevesti("11", True))
        Window10LabelBones0.Props.Y = CInt(perevesti("80", True))
        Window10LabelBones0.Props.Height = CInt(perevesti("146", True))
        Window10LabelBones0.Props.Width = CInt(perevesti("387", True))
        Window10LabelBones0.Props.Visible = perevesti("Yes", True)
        Window10LabelBones0.Props.Height = CInt(perevesti("146", True))
        Window10LabelBones0.Props.Width = CInt(perevesti("387", True))
        ProgressForm.ProgressBar1.Value = 53

        ' Label10 is anchored "On bottom". So are the other caption and score labels on the two
        ' bottom rows and Label30 beside them.
        Window10Label10.Props.Anchor = perevesti("On bottom", True)
        Window10Label10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label10.Props.BackColor = perevesti("Sys", True)
        Window10Label10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label10.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label10.Props(True) = perevesti("Nothing", True)
        Window10Label10.Props.Cursor = perevesti("Default", True)
        Window10Label10.Props.Dock = perevesti("Nothing", True)
        Window10Label10.Props.Enabled = perevesti("Yes", True)
        Window10Label10.Props.FontBold = perevesti("No", True)
        Window10Label10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label10.Props.FontItalic = perevesti("No", True)
        Window10Label10.Props.FontSize = CInt(perevesti("8", True))
        Window10Label10.Props.FontStrikeout = perevesti("No", True)
        Window10Label10.Props.FontUnderline = perevesti("No", True)
        Window10Label10.Props.ForeColor = perevesti("Black", True)
        Window10Label10.Props.Image = perevesti("Nothing", True)
        Window10Label10.Props.ImageAlign = perevesti("Center", True)
        Window10Label10.Props.Index = perevesti("0", True)
        Window10Label10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Label10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Label10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Label10.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label10.Props.TabStop = perevesti("Yes", True)
        Window10Label10.Props.Tag = perevesti("", True)
        Window10Label10.Props.Text = perevesti("Summ of our scores:", True)
        ' Right alignment puts the caption's text against its right edge at X 173, next to the
        ' left-aligned score that starts at X 176. Caption and number then read as one line.
        Window10Label10.Props.TextAlign = perevesti("on right", True)
        Window10Label10.Props.ToolTip = perevesti("", True)
        ' Window10Label10 and Window10Label20 start at X 32 and are 141 wide, so they end at X
        ' 173. The score labels start at X 176, leaving a 3-pixel gap. The two rows sit at Y 288
        ' and 312, 24 apart, with 13-pixel-high labels.
        Window10Label10.Props.X = CInt(perevesti("32", True))
        Window10Label10.Props.Y = CInt(perevesti("288", True))
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("141", True))
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("141", True))
        ProgressForm.ProgressBar1.Value = 55

        Window10Label20.Props.Anchor = perevesti("On bottom", True)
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
        Window10Label20.Props.FontSize = CInt(perevesti("8", True))
        Window10Label20.Props.FontStrikeout = perevesti("No", True)
        Window10Label20.Props.FontUnderline = perevesti("No", True)
        Window10Label20.Props.ForeColor = perevesti("Black", True)
        Window10Label20.Props.Image = perevesti("Nothing", True)
        Window10Label20.Props.ImageAlign = perevesti("Center", True)
        Window10Label20.Props.Index = perevesti("0", True)
        Window10Label20.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Label20.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Label20.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Label20.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Label20.Props.Name = perevesti("Label2", True)
        Window10Label20.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label20.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label20.Props.TabStop = perevesti("Yes", True)
        Window10Label20.Props.Tag = perevesti("", True)
        Window10Label20.Props.Text = perevesti("Summ of opponent's scores:", True)
        Window10Label20.Props.TextAlign = perevesti("on right", True)
        Window10Label20.Props.ToolTip = perevesti("", True)
        ' Label20 repeats Label10's layout one row lower. It has the same X 32, width 141 and
        ' height 13, but sits at Y 312 instead of 288.
        Window10Label20.Props.X = CInt(perevesti("32", True))
        Window10Label20.Props.Y = CInt(perevesti("312", True))
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("141", True))
        Window10Label20.Props.Visible = perevesti("Yes", True)
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("141", True))
        ProgressForm.ProgressBar1.Value = 57

        Window10LabelYourScores0.Props.Anchor = perevesti("On bottom", True)
        Window10LabelYourScores0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10LabelYourScores0.Props.BackColor = perevesti("Sys", True)
        Window10LabelYourScores0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10LabelYourScores0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10LabelYourScores0.Props.BorderStyle = perevesti("Nothing", True)
        Window10LabelYourScores0.Props(True) = perevesti("Nothing", True)
        Window10LabelYourScores0.Props.Cursor = perevesti("Default", True)
        Window10LabelYourScores0.Props.Dock = perevesti("Nothing", True)
        Window10LabelYourScores0.Props.Enabled = perevesti("Yes", True)
        ' The two score labels are bold and their captions are not. That is the only font
        ' difference between a caption and its number.
        Window10LabelYourScores0.Props.FontBold = perevesti("Yes", True)
        Window10LabelYourScores0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10LabelYourScores0.Props.FontItalic = perevesti("No", True)
        Window10LabelYourScores0.Props.FontSize = CInt(perevesti("8", True))
        Window10LabelYourScores0.Props.FontStrikeout = perevesti("No", True)
        Window10LabelYourScores0.Props.FontUnderline = perevesti("No", True)
        Window10LabelYourScores0.Props.ForeColor = perevesti("Black", True)
        Window10LabelYourScores0.Props.Image = perevesti("Nothing", True)
        Window10LabelYourScores0.Props.ImageAlign = perevesti("Center", True)
        Window10LabelYourScores0.Props.Index = perevesti("0", True)
        Window10LabelYourScores0.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.Name = perevesti("LabelYourScores", True)
        Window10LabelYourScores0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.PaddingTop = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.TabIndex = CInt(perevesti("0", True))
        Window10LabelYourScores0.Props.TabStop = perevesti("Yes", True)
        Window10LabelYourScores0.Props.Tag = perevesti("", True)
        Window10LabelYourScores0.Props.Text = perevesti("0", True)
        ' Left alignment keeps the number against its own left edge at X 176, three pixels from
        ' where the caption's right-aligned text ends.
        Window10LabelYourScores0.Props.TextAlign = perevesti("on left", True)
        Window10LabelYourScores0.Props.ToolTip = perevesti("", True)
        Window10LabelYourScores0.Props.X = CInt(perevesti("176", True))
        Window10LabelYourScores0.Props.Y = CInt(perevesti("288", True))
        Window10LabelYourScores0.Props.Height = CInt(perevesti("13", True))
        ' The label starts at X 176 and is 34 wide, so the number ends at X 210. That is one pixel
        ' before Label30 begins at X 211.
        Window10LabelYourScores0.Props.Width = CInt(perevesti("34", True))
        Window10LabelYourScores0.Props.Visible = perevesti("Yes", True)
        Window10LabelYourScores0.Props.Height = CInt(perevesti("13", True))
        Window10LabelYourScores0.Props.Width = CInt(perevesti("34", True))
        ProgressForm.ProgressBar1.Value = 59

        Window10LabelOpponentScores0.Props.Anchor = perevesti("On bottom", True)
        Window10LabelOpponentScores0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10LabelOpponentScores0.Props.BackColor = perevesti("Sys", True)
        Window10LabelOpponentScores0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10LabelOpponentScores0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10LabelOpponentScores0.Props.BorderStyle = perevesti("Nothing", True)
        Window10LabelOpponentScores0.Props(True) = perevesti("Nothing", True)
        Window10LabelOpponentScores0.Props.Cursor = perevesti("Default", True)
        Window10LabelOpponentScores0.Props.Dock = perevesti("Nothing", True)
        Window10LabelOpponentScores0.Props.Enabled = perevesti("Yes", True)
        Window10LabelOpponentScores0.Props.FontBold = perevesti("Yes", True)
        Window10LabelOpponentScores0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10LabelOpponentScores0.Props.FontItalic = perevesti("No", True)
        Window10LabelOpponentScores0.Props.FontSize = CInt(perevesti("8", True))
        Window10LabelOpponentScores0.Props.FontStrikeout = perevesti("No", True)
        Window10LabelOpponentScores0.Props.FontUnderline = perevesti("No", True)
        Window10LabelOpponentScores0.Props.ForeColor = perevesti("Black", True)
        Window10LabelOpponentScores0.Props.Image = perevesti("Nothing", True)
        Window10LabelOpponentScores0.Props.ImageAlign = perevesti("Center", True)
        Window10LabelOpponentScores0.Props.Index = perevesti("0", True)
        Window10LabelOpponentScores0.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.Name = perevesti("LabelOpponentScores", True)
        Window10LabelOpponentScores0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.PaddingTop = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.TabIndex = CInt(perevesti("0", True))
        Window10LabelOpponentScores0.Props.TabStop = perevesti("Yes", True)
        Window10LabelOpponentScores0.Props.Tag = perevesti("", True)
        Window10LabelOpponentScores0.Props.Text = perevesti("0", True)
        Window10LabelOpponentScores0.Props.TextAlign = perevesti("on left", True)
        Window10LabelOpponentScores0.Props.ToolTip = perevesti("", True)
        ' This label has the same X 176 and width 34 as LabelYourScores0, one row lower at Y 312.
        ' The two scores therefore line up in a single column.
        Window10LabelOpponentScores0.Props.X = CInt(perevesti("176", True))
        Window10LabelOpponentScores0.Props.Y = CInt(perevesti("312", True))
        Window10LabelOpponentScores0.Props.Height = CInt(perevesti("13", True))
        Window10LabelOpponentScores0.Props.Width = CInt(perevesti("34", True))
        Window10LabelOpponentScores0.Props.Visible = perevesti("Yes", True)
        Window10LabelOpponentScores0.Props.Height = CInt(perevesti("13", True))
        Window10LabelOpponentScores0.Props.Width = CInt(perevesti("34", True))
        ProgressForm.ProgressBar1.Value = 61

        ' CheckWinner and NewGame get a position and an empty Value but no size, anchor or text.
        Window10CheckWinner0.Props.Enabled = perevesti("Yes", True)
        Window10CheckWinner0.Props.Index = perevesti("0", True)
        Window10CheckWinner0.Props.Name = perevesti("CheckWinner", True)
        Window10CheckWinner0.Props.Tag = perevesti("", True)
        ' CheckWinner0 at (8, 8) and NewGame0 at (72, 8) are 64 pixels apart on X. They are the
        ' only objects here that get a position but no size.
        Window10CheckWinner0.Props.X = CInt(perevesti("8", True))
        Window10CheckWinner0.Props.Y = CInt(perevesti("8", True))
        ' Value starts as perevesti of an empty string for both Memory objects. Besides Enabled,
        ' Index, Name, Tag and position, it is the only property they receive.
        Window10CheckWinner0.Props.Value = perevesti("", True)
        ProgressForm.ProgressBar1.Value = 63

        Window10NewGame0.Props.Enabled = perevesti("Yes", True)
        Window10NewGame0.Props.Index = perevesti("0", True)
        Window10NewGame0.Props.Name = perevesti("NewGame", True)
        Window10NewGame0.Props.Tag = perevesti("", True)
        Window10NewGame0.Props.X = CInt(perevesti("72", True))
        Window10NewGame0.Props.Y = CInt(perevesti("8", True))
        Window10NewGame0.Props.Value = perevesti("", True)
        ProgressForm.ProgressBar1.Value = 65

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
        Window10Label30.Props.FontSize = CInt(perevesti("8", True))
        Window10Label30.Props.FontStrikeout = perevesti("No", True)
        ' Label30 is the only control in this routine with FontUnderline set to "Yes".
        Window10Label30.Props.FontUnderline = perevesti("Yes", True)
        Window10Label30.Props.ForeColor = perevesti("Black", True)
        Window10Label30.Props.Image = perevesti("Nothing", True)
        Window10Label30.Props.ImageAlign = perevesti("Center", True)
        Window10Label30.Props.Index = perevesti("0", True)
        Window10Label30.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Label30.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Label30.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Label30.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Label30.Props.Name = perevesti("Label3", True)
        Window10Label30.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label30.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label30.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label30.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label30.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label30.Props.TabStop = perevesti("Yes", True)
        Window10Label30.Props.Tag = perevesti("", True)
        ' This is caption text only. Nothing in this routine checks the 33-point target, so the
        ' caption and whatever enforces the target must be changed together.
        Window10Label30.Props.Text = perevesti("Game goes to 33 scores", True)
        Window10Label30.Props.TextAlign = perevesti("center", True)
        Window10Label30.Props.ToolTip = perevesti("", True)
        ' Label30 spans Y 296 to 317, which centres it on the two score rows. Those rows run from
        ' Y 288 to 325, and both ranges have their midpoint at 306.5.
        Window10Label30.Props.X = CInt(perevesti("211", True))
        Window10Label30.Props.Y = CInt(perevesti("296", True))
        Window10Label30.Props.Height = CInt(perevesti("21", True))
        ' The label starts at X 211 and is 178 wide, so it ends at X 389, inside the window's
        ' width of 413.
        Window10Label30.Props.Width = CInt(perevesti("178", True))
        Window10Label30.Props.Visible = perevesti("Yes", True)
        Window10Label30.Props.Height = CInt(perevesti("21", True))
        Window10Label30.Props.Width = CInt(perevesti("178", True))
        ProgressForm.ProgressBar1.Value = 67

        ' Label40 is anchored "On top". So are Text10, Label50, Text20 and ButtonApply0, which
        ' covers the whole Y 8 row apart from the two Memory objects.
        Window10Label40.Props.Anchor = perevesti("On top", True)
        Window10Label40.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label40.Props.BackColor = perevesti("Sys", True)
        Window10Label40.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label40.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label40.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label40.Props(True) = perevesti("Nothing", True)
        Window10Label40.Props.Cursor = perevesti("Default", True)
        Window10Label40.Props.Dock = perevesti("Nothing", True)
        Window10Label40.Props.Enabled = perevesti("Yes", True)
        Window10Label40.Props.FontBold = perevesti("No", True)
        Window10Label40.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label40.Props.FontItalic = perevesti("No", True)
        Window10Label40.Props.FontSize = CInt(perevesti("8", True))
        Window10Label40.Props.FontStrikeout = perevesti("No", True)
        Window10Label40.Props.FontUnderline = perevesti("No", True)
        Window10Label40.Props.ForeColor = perevesti("Black", True)
        Window10Label40.Props.Image = perevesti("Nothing", True)
        Window10Label40.Props.ImageAlign = perevesti("Center", True)
        Window10Label40.Props.Index = perevesti("0", True)
        Window10Label40.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Label40.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Label40.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Label40.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Label40.Props.Name = perevesti("Label4", True)
        Window10Label40.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label40.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label40.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label40.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label40.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label40.Props.TabStop = perevesti("Yes", True)
        Window10Label40.Props.Tag = perevesti("", True)
        ' "Server Ip:" is the caption to the left of Text10, which starts with the host value
        ' 127.0.0.1.
        Window10Label40.Props.Text = perevesti("Server Ip:", True)
        Window10Label40.Props.TextAlign = perevesti("center", True)
        Window10Label40.Props.ToolTip = perevesti("", True)
        Window10Label40.Props.X = CInt(perevesti("44", True))
        Window10Label40.Props.Y = CInt(perevesti("8", True))
        Window10Label40.Props.Height = CInt(perevesti("23", True))
        ' The label starts at X 44 and is 70 wide, so it ends at X 114. This is what makes Label40
        ' and Text10 share the strip from X 108 to 114.
        Window10Label40.Props.Width = CInt(perevesti("70", True))
        Window10Label40.Props.Visible = perevesti("Yes", True)
        Window10Label40.Props.Height = CInt(perevesti("23", True))
        Window10Label40.Props.Width = CInt(perevesti("70", True))
        ProgressForm.ProgressBar1.Value = 69

        ' AllowInput is "All" for both text boxes. No other value in their blocks limits what can
        ' be typed into them.
        Window10Text10.Props.AllowInput = perevesti("All", True)
        Window10Text10.Props.Anchor = perevesti("On top", True)
        Window10Text10.Props.BackColor = perevesti("White", True)
        Window10Text10.Props.BorderStyle = perevesti("3D", True)
        Window10Text10.Props(True) = perevesti("Nothing", True)
        Window10Text10.Props.Dock = perevesti("Nothing", True)
        Window10Text10.Props.Enabled = perevesti("Yes", True)
        Window10Text10.Props.FontBold = perevesti("No", True)
        Window10Text10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Text10.Props.FontItalic = perevesti("No", True)
        Window10Text10.Props.FontSize = CInt(perevesti("8", True))
        Window10Text10.Props.FontStrikeout = perevesti("No", True)
        Window10Text10.Props.FontUnderline = perevesti("No", True)
        Window10Text10.Props.ForeColor = perevesti("Black", True)
        Window10Text10.Props.HideSelection = perevesti("No", True)
        Window10Text10.Props.Index = perevesti("0", True)
        Window10Text10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Text10.Props.MaximumLength = CInt(perevesti("32767", True))
        Window10Text10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Text10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Text10.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Text10.Props.MultiLine = perevesti("No", True)
        Window10Text10.Props.Name = perevesti("Text1", True)
        Window10Text10.Props.PasswordChar = perevesti("", True)
        Window10Text10.Props.ReadOnly = perevesti("No", True)
        Window10Text10.Props.ScrollBars = perevesti("No", True)
        Window10Text10.Props.SelectedText = perevesti("", True)
        ' SelectionLength and SelectionStart go in as "0" and "1" without CInt. The same pair is
        ' repeated in Text20's block.
        Window10Text10.Props.SelectionLength = perevesti("0", True)
        Window10Text10.Props.SelectionStart = perevesti("1", True)
        Window10Text10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Text10.Props.TabStop = perevesti("Yes", True)
        Window10Text10.Props.Tag = perevesti("", True)
        ' Same value as RemoteHost on Window10ClientServer10.
        Window10Text10.Props.Text = perevesti("127.0.0.1", True)
        Window10Text10.Props.TextPosition = perevesti("On left", True)
        Window10Text10.Props.ToolTip = perevesti("", True)
        Window10Text10.Props.WordWrap = perevesti("Yes", True)
        ' Text10 starts at X 108 and is 85 wide, so it ends at X 193. That leaves 3 pixels before
        ' Label50 begins at X 196.
        Window10Text10.Props.X = CInt(perevesti("108", True))
        Window10Text10.Props.Y = CInt(perevesti("8", True))
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("85", True))
        Window10Text10.Props.Visible = perevesti("Yes", True)
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("85", True))
        ProgressForm.ProgressBar1.Value = 71

        Window10Label50.Props.Anchor = perevesti("On top", True)
        Window10Label50.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label50.Props.BackColor = perevesti("Sys", True)
        Window10Label50.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label50.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label50.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label50.Props(True) = perevesti("Nothing", True)
        Window10Label50.Props.Cursor = perevesti("Default", True)
        Window10Label50.Props.Dock = perevesti("Nothing", True)
        Window10Label50.Props.Enabled = perevesti("Yes", True)
        Window10Label50.Props.FontBold = perevesti("No", True)
        Window10Label50.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label50.Props.FontItalic = perevesti("No", True)
        Window10Label50.Props.FontSize = CInt(perevesti("8", True))
        Window10Label50.Props.FontStrikeout = perevesti("No", True)
        Window10Label50.Props.FontUnderline = perevesti("No", True)
        Window10Label50.Props.ForeColor = perevesti("Black", True)
        Window10Label50.Props.Image = perevesti("Nothing", True)
        Window10Label50.Props.ImageAlign = perevesti("Center", True)
        Window10Label50.Props.Index = perevesti("0", True)
        Window10Label50.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Label50.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Label50.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Label50.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Label50.Props.Name = perevesti("Label5", True)
        Window10Label50.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label50.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label50.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label50.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label50.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label50.Props.TabStop = perevesti("Yes", True)
        Window10Label50.Props.Tag = perevesti("", True)
        Window10Label50.Props.Text = perevesti("Port:", True)
        Window10Label50.Props.TextAlign = perevesti("center", True)
        Window10Label50.Props.ToolTip = perevesti("", True)
        ' Label50 starts at X 196 and is 41 wide, so it ends at X 237. Text20 starts one pixel
        ' before that edge.
        Window10Label50.Props.X = CInt(perevesti("196", True))
        Window10Label50.Props.Y = CInt(perevesti("8", True))
        Window10Label50.Props.Height = CInt(perevesti("23", True))
        Window10Label50.Props.Width = CInt(perevesti("41", True))
        Window10Label50.Props.Visible = perevesti("Yes", True)
        Window10Label50.Props.Height = CInt(perevesti("23", True))
        Window10Label50.Props.Width = CInt(perevesti("41", True))
        ProgressForm.ProgressBar1.Value = 74

        Window10Text20.Props.AllowInput = perevesti("All", True)
        Window10Text20.Props.Anchor = perevesti("On top", True)
        Window10Text20.Props.BackColor = perevesti("White", True)
        Window10Text20.Props.BorderStyle = perevesti("3D", True)
        Window10Text20.Props(True) = perevesti("Nothing", True)
        Window10Text20.Props.Dock = perevesti("Nothing", True)
        Window10Text20.Props.Enabled = perevesti("Yes", True)
        Window10Text20.Props.FontBold = perevesti("No", True)
        Window10Text20.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Text20.Props.FontItalic = perevesti("No", True)
        Window10Text20.Props.FontSize = CInt(perevesti("8", True))
        Window10Text20.Props.FontStrikeout = perevesti("No", True)
        Window10Text20.Props.FontUnderline = perevesti("No", True)
        Window10Text20.Props.ForeColor = perevesti("Black", True)
        Window10Text20.Props.HideSelection = perevesti("No", True)
        Window10Text20.Props.Index = perevesti("0", True)
        Window10Text20.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Text20.Props.MaximumLength = CInt(perevesti("32767", True))
        Window10Text20.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Text20.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Text20.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Text20.Props.MultiLine = perevesti("No", True)
        Window10Text20.Props.Name = perevesti("Text2", True)
        Window10Text20.Props.PasswordChar = perevesti("", True)
        Window10Text20.Props.ReadOnly = perevesti("No", True)
        Window10Text20.Props.ScrollBars = perevesti("No", True)
        Window10Text20.Props.SelectedText = perevesti("", True)
        Window10Text20.Props.SelectionLength = perevesti("0", True)
        Window10Text20.Props.SelectionStart = perevesti("1", True)
        Window10Text20.Props.TabIndex = CInt(perevesti("0", True))
        Window10Text20.Props.TabStop = perevesti("Yes", True)
        Window10Text20.Props.Tag = perevesti("", True)
        ' Same value as RemotePort on Window10ClientServer10.
        Window10Text20.Props.Text = perevesti("8080", True)
        Window10Text20.Props.TextPosition = perevesti("On left", True)
        Window10Text20.Props.ToolTip = perevesti("", True)
        Window10Text20.Props.WordWrap = perevesti("Yes", True)
        ' Text20 starts at X 236 and is 38 wide, so it ends at X 274. Its height of 20 matches
        ' Text10, and its Y 8 matches the rest of the row.
        Window10Text20.Props.X = CInt(perevesti("236", True))
        Window10Text20.Props.Y = CInt(perevesti("8", True))
        Window10Text20.Props.Height = CInt(perevesti("20", True))
        ' At 38 pixels, Text20 is less than half as wide as Text10's 85. It holds the
        ' four-character port rather than the host address.
        Window10Text20.Props.Width = CInt(perevesti("38", True))
        Window10Text20.Props.Visible = perevesti("Yes", True)
        Window10Text20.Props.Height = CInt(perevesti("20", True))
        Window10Text20.Props.Width = CInt(perevesti("38", True))
        ProgressForm.ProgressBar1.Value = 76

        ' ButtonApply0 is anchored "On top", like the rest of the row it closes.
        Window10ButtonApply0.Props.Anchor = perevesti("On top", True)
        Window10ButtonApply0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonApply0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonApply0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonApply0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonApply0.Props(True) = perevesti("Nothing", True)
        Window10ButtonApply0.Props.Cursor = perevesti("Default", True)
        Window10ButtonApply0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonApply0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonApply0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonApply0.Props.FontBold = perevesti("No", True)
        Window10ButtonApply0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonApply0.Props.FontItalic = perevesti("No", True)
        Window10ButtonApply0.Props.FontSize = CInt(perevesti("8", True))
        Window10ButtonApply0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonApply0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonApply0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonApply0.Props.Image = perevesti("Nothing", True)
        Window10ButtonApply0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonApply0.Props.Index = perevesti("0", True)
        Window10ButtonApply0.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.Name = perevesti("ButtonApply", True)
        Window10ButtonApply0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.PaddingTop = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.TabIndex = CInt(perevesti("0", True))
        Window10ButtonApply0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonApply0.Props.Tag = perevesti("", True)
        ' "Apply" is only the button's caption. Nothing in this routine links the button to
        ' ClientServer10 or to the two text boxes.
        Window10ButtonApply0.Props.Text = perevesti("Apply", True)
        Window10ButtonApply0.Props.TextAlign = perevesti("center", True)
        Window10ButtonApply0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonApply0.Props.ToolTip = perevesti("", True)
        ' The button starts at X 284 and is 94 wide, so it ends at X 378. That is the rightmost
        ' edge of any control in the top row, 35 short of the window's width of 413.
        Window10ButtonApply0.Props.X = CInt(perevesti("284", True))
        Window10ButtonApply0.Props.Y = CInt(perevesti("8", True))
        Window10ButtonApply0.Props.Height = CInt(perevesti("21", True))
        Window10ButtonApply0.Props.Width = CInt(perevesti("94", True))
        Window10ButtonApply0.Props.Visible = perevesti("Yes", True)
        Window10ButtonApply0.Props.Height = CInt(perevesti("21", True))
        Window10ButtonApply0.Props.Width = CInt(perevesti("94", True))

        ProgressForm.ProgressBar1.Value = 78
        ' These names are plain assignments without perevesti and repeat the constructor strings
        ' exactly. The progress step set before each one advances the bar from 78 to 98 across
        ' this block.
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
        ProgressForm.ProgressBar1.Value = 80
        _Useful_objects0_Screen0.Props.Name = "_Screen"
        ProgressForm.ProgressBar1.Value = 82
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
        ProgressForm.ProgressBar1.Value = 84
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
        ProgressForm.ProgressBar1.Value = 86
        _Useful_objects0_System0.Props.Name = "_System"
        ProgressForm.ProgressBar1.Value = 88
        _Useful_objects0_Registry0.Props.Name = "_Registry"
        ProgressForm.ProgressBar1.Value = 90
        _Useful_objects0_Call_event0.Props.Name = "_Call event"
        ProgressForm.ProgressBar1.Value = 92
        _Useful_objects0_Text0.Props.Name = "_Text"
        ProgressForm.ProgressBar1.Value = 94
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"
        ProgressForm.ProgressBar1.Value = 96
        _Useful_objects0_Date0.Props.Name = "_Date"
        ' 98 is the last value this routine gives the bar. It never reaches a higher value, and
        ' the form is hidden at the end instead.
        ProgressForm.ProgressBar1.Value = 98
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"


        ' Load runs for the window first, then for every Window10 child in construction order,
        ' before any create event is raised.
        Window10Window10.Load()
        ' ClientServer10 loads right after the window. The window's own Load has therefore
        ' returned before any child's Load starts.
        Window10ClientServer10.Load()
        Window10ButtonBones0.Load()
        Window10LabelBones0.Load()
        Window10Label10.Load()
        Window10Label20.Load()
        Window10LabelYourScores0.Load()
        Window10LabelOpponentScores0.Load()
        ' The Memory objects load in the same sequence as the visible controls, between
        ' LabelOpponentScores0 and Label30, which matches their construction order.
        Window10CheckWinner0.Load()
        Window10NewGame0.Load()
        Window10Label30.Load()
        Window10Label40.Load()
        Window10Text10.Load()
        Window10Label50.Load()
        Window10Text20.Load()
        ' ButtonApply0 is the last Load call. The _Useful form and its ten Poleznie objects get no
        ' Load call in this routine.
        Window10ButtonApply0.Load()

        ' Runs after every Load and while RunProj.isINITIALIZATED is still True.
        RunProj.GetAllObjects()

        ' Clearing the flag must stay after GetAllObjects and before the first RaiseCreate. Moving
        ' it earlier would let Load or GetAllObjects run with it False. Moving it later would let
        ' create handlers run with it True.
        RunProj.isINITIALIZATED = False

        ' Children raise their create events first and the window raises its own last. The
        ' window's create handler therefore runs after every child has raised its event.
        Window10ClientServer10.RaiseCreate()
        ' Apart from the window moving to the end, the RaiseCreate order is the same as the Load
        ' order above.
        Window10ButtonBones0.RaiseCreate()
        Window10LabelBones0.RaiseCreate()
        Window10Label10.RaiseCreate()
        Window10Label20.RaiseCreate()
        Window10LabelYourScores0.RaiseCreate()
        Window10LabelOpponentScores0.RaiseCreate()
        ' CheckWinner0 and NewGame0 raise their create events between the score labels and
        ' Label30, in the same position they had in the Load order.
        Window10CheckWinner0.RaiseCreate()
        Window10NewGame0.RaiseCreate()
        Window10Label30.RaiseCreate()
        Window10Label40.RaiseCreate()
        Window10Text10.RaiseCreate()
        Window10Label50.RaiseCreate()
        Window10Text20.RaiseCreate()
        ' ButtonApply0 is the last child to raise its create event. The _Useful form and its
        ' Poleznie objects raise none here.
        Window10ButtonApply0.RaiseCreate()

        ' The window raises its create event last. This runs with RunProj.isINITIALIZATED already
        ' False, and after each child's Load and RaiseCreate has returned.
        Window10Window10.RaiseCreate()

        ' This is reached only when nothing above threw. ProgressForm is hidden after every create
        ' event, including the window's, has run.
        ProgressForm.Hide()
    End Sub

End Module
