''' <summary>
''' Builds and runs a web browser window. Initial wraps each WithEvents object, lists it in its
''' owning form's MyObjs (forms also go into RunProj.f), sets every property, loads the window and
''' raises Created, which navigates to the text box's address. While Initial runs,
''' RunProj.isINITIALIZATED makes the guarded handlers return. Afterwards the handlers reach
''' controls by unique names made of "Window1." and a control's Name: Go and Enter navigate, the
''' toolbar items go back, forward, refresh and home, and browser changes update Label2 and the Back
''' and Forward items. The close and dispose handlers end the application for a form marked as the
''' main form.
''' </summary>
Module CodeAlg

    #Region" Window "

    ''' <summary>
    ''' These fields are WithEvents so the Handles clauses at the bottom of the module attach to
    ''' them. They exist as soon as the module is used but stay unconfigured until Initial runs.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF
    ''' <summary>
    ''' Each field name here is repeated as a string in Initial, where it is assigned to VBname.
    ''' Renaming a field means changing that string too, or the two no longer match.
    ''' </summary>
    Public WithEvents Window10Label10 As New runLb
    ''' <summary>
    ''' Initial refers to the browser as "Web browser1", and every navigation handler finds it by
    ''' that name rather than through this field.
    ''' </summary>
    Public WithEvents Window10Web_browser10 As New runW
    Public WithEvents Window10Text10 As New runT
    ''' <summary>
    ''' This button is the only control whose Created handler does real work. It calls the Click
    ''' handler, and that click is what loads the first page.
    ''' </summary>
    Public WithEvents Window10Button10 As New runB
    Public WithEvents Window10Label20 As New runLb
    ''' <summary>
    ''' The panel is added to the window with Controls.Add. The four runMMs fields below are
    ''' attached to the panel instead, through addMMenuItem.
    ''' </summary>
    Public WithEvents Window10Tool_panel10 As New runTPl
    ''' <summary>
    ''' The four toolbar items share the runMMs type. Initial's Position values 0 to 3 order them as
    ''' Back, Forward, the Cyrillic-named item, and Home.
    ''' </summary>
    Public WithEvents Window10ItemBack0 As New runMMs
    Public WithEvents Window10ItemForward0 As New runMMs
    Public WithEvents Window10ИнструментОбновить0 As New runMMs
    Public WithEvents Window10ItemHome0 As New runMMs


    ''' <summary>
    ''' A second form that only holds the helper objects below. Each is constructed with the name
    ''' that Initial later writes into its Props.Name, so the two strings match.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    ''' <summary>
    ''' The string given to each PoleznieObj is passed again to the Poleznie built in Initial, and
    ''' written once more into Props.Name near the end of Initial. All three copies must stay equal.
    ''' </summary>
    Public WithEvents _Useful_objects0_Screen0 As New PoleznieObj("_Screen")
    Public WithEvents _Useful_objects0_Files_and_paths0 As New PoleznieObj("_Files and paths")
    Public WithEvents _Useful_objects0_Interrupts0 As New PoleznieObj("_Interrupts")
    Public WithEvents _Useful_objects0_System0 As New PoleznieObj("_System")
    Public WithEvents _Useful_objects0_Registry0 As New PoleznieObj("_Registry")
    Public WithEvents _Useful_objects0_Call_event0 As New PoleznieObj("_Call event")
    Public WithEvents _Useful_objects0_Text0 As New PoleznieObj("_Text")
    Public WithEvents _Useful_objects0_Show_messange0 As New PoleznieObj("_Show messange")
    Public WithEvents _Useful_objects0_Date0 As New PoleznieObj("_Date")
    Public WithEvents _Useful_objects0_Advanced_tools0 As New PoleznieObj("_Advanced tools")

    ''' <summary>
    ''' Builds both forms in a fixed order: wrap each object, register it with its form, add the
    ''' controls to the window, apply properties, Load, then RaiseCreate. RunProj.isINITIALIZATED
    ''' stays True from the top of this method until after GetAllObjects. Every handler guarded by
    ''' it returns at once, so the property writes here (Url, Text, Enabled) raise no user events.
    ''' </summary>
    Public Sub Initial()
        'Проверка готовности сборки проекта
        RunProj.isINITIALIZATED = True
        'Задание начальных путей
        RunProj.iPathShort = "\Pictures"
        ' iPath is pPath with "\Pictures" appended. The icon and toolbar images below name files
        ' under Pictures.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort

        'Задание текста, процентов ожидания
        ProgressForm.Label1.Text = "Load..."
        ' DoEvents lets the progress form paint before the long setup below blocks the UI thread.
        ProgressForm.Show()
        Application.DoEvents()
        ' The bar then climbs in fixed steps up to 97 and never reaches 100; the form is hidden at
        ' the end instead.
        ProgressForm.ProgressBarValue = 1
        ' ProgressBarValue and ProgressBar1.Value are written separately. The bar itself is reset
        ' to 0 here and then only moves through the literal values set between stages.
        ProgressForm.ProgressBar1.Value = 0


        ' Each object goes through the same steps: wrap it, link proj, back-link obj, set VBname
        ' to the field's own name, and set its owning form.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        ' proj is linked before obj and VBname, and the same four-step order is repeated for every
        ' object below, so a new object should copy this sequence.
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' The window is its own owning form. This runs before the lines below that reach
        ' MyForm.MyObjs.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDims(RunProj.f, 0, 0)
        ' The form is stored in the last slot of RunProj.f right after ReDims. The helper form
        ' does the same later, so the window comes first in RunProj.f.
        RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj
        '-------
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        ' The form is also listed in its own MyObjs, ahead of its controls.
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj
        ' Label, WBrowser, TextBoks, Button and TPanel all take three flags (True, True, False).
        ' The two forms take four flags (True, False, True, False).
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        ' Every control on the window names Window10Window10 as its owning form, so each one lands
        ' in the window's MyObjs in the order of these blocks.
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        ' This assignment writes to index Length - 1. It therefore depends on the ReDimsO call
        ' just above having made room. Without that call, it would overwrite the form's previous
        ' last entry, and on an empty array it would index -1.
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj
        Window10Web_browser10.MyObj = New WBrowser(True, True, False)
        Window10Web_browser10.MyObj.proj = proj
        Window10Web_browser10.MyObj.obj = Window10Web_browser10
        Window10Web_browser10.MyObj.VBname = "Window10Web_browser10"
        Window10Web_browser10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Web_browser10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Web_browser10.MyObj.MyForm.MyObjs(Window10Web_browser10.MyObj.MyForm.MyObjs.Length - 1) = Window10Web_browser10.MyObj
        ' The text box is wrapped before the button. That order carries through to MyObjs, to
        ' Controls.Add, to Load and to RaiseCreate.
        Window10Text10.MyObj = New TextBoks(True, True, False)
        Window10Text10.MyObj.proj = proj
        Window10Text10.MyObj.obj = Window10Text10
        Window10Text10.MyObj.VBname = "Window10Text10"
        Window10Text10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Text10.MyObj.MyForm.MyObjs(Window10Text10.MyObj.MyForm.MyObjs.Length - 1) = Window10Text10.MyObj
        Window10Button10.MyObj = New Button(True, True, False)
        Window10Button10.MyObj.proj = proj
        Window10Button10.MyObj.obj = Window10Button10
        Window10Button10.MyObj.VBname = "Window10Button10"
        Window10Button10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Button10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Button10.MyObj.MyForm.MyObjs(Window10Button10.MyObj.MyForm.MyObjs.Length - 1) = Window10Button10.MyObj
        ' Progress values are spread through the wrapping stage in small fixed jumps: 5 after the
        ' button, 11 after the third toolbar item, then 17, 22 and 25.
        ProgressForm.ProgressBar1.Value = 5
        Window10Label20.MyObj = New Label(True, True, False)
        Window10Label20.MyObj.proj = proj
        Window10Label20.MyObj.obj = Window10Label20
        Window10Label20.MyObj.VBname = "Window10Label20"
        Window10Label20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label20.MyObj.MyForm.MyObjs(Window10Label20.MyObj.MyForm.MyObjs.Length - 1) = Window10Label20.MyObj
        ' The tool panel is wrapped before its items, so the panel object exists when addMMenuItem
        ' later receives them.
        Window10Tool_panel10.MyObj = New TPanel(True, True, False)
        Window10Tool_panel10.MyObj.proj = proj
        Window10Tool_panel10.MyObj.obj = Window10Tool_panel10
        Window10Tool_panel10.MyObj.VBname = "Window10Tool_panel10"
        Window10Tool_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10Tool_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Tool_panel10.MyObj.MyForm.MyObjs(Window10Tool_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Tool_panel10.MyObj
        ' The four toolbar items use MMenus with four flags, unlike the controls above. They reach
        ' the window through the tool panel, not through Controls.Add.
        Window10ItemBack0.MyObj = New MMenus(True, True, False, False)
        Window10ItemBack0.MyObj.proj = proj
        Window10ItemBack0.MyObj.obj = Window10ItemBack0
        Window10ItemBack0.MyObj.VBname = "Window10ItemBack0"
        Window10ItemBack0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10ItemBack0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ItemBack0.MyObj.MyForm.MyObjs(Window10ItemBack0.MyObj.MyForm.MyObjs.Length - 1) = Window10ItemBack0.MyObj
        ' Forward is built exactly like Back. Only its VBname and, later, its Name, Image and
        ' Position differ.
        Window10ItemForward0.MyObj = New MMenus(True, True, False, False)
        Window10ItemForward0.MyObj.proj = proj
        Window10ItemForward0.MyObj.obj = Window10ItemForward0
        Window10ItemForward0.MyObj.VBname = "Window10ItemForward0"
        Window10ItemForward0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10ItemForward0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ItemForward0.MyObj.MyForm.MyObjs(Window10ItemForward0.MyObj.MyForm.MyObjs.Length - 1) = Window10ItemForward0.MyObj
        Window10ИнструментОбновить0.MyObj = New MMenus(True, True, False, False)
        Window10ИнструментОбновить0.MyObj.proj = proj
        Window10ИнструментОбновить0.MyObj.obj = Window10ИнструментОбновить0
        Window10ИнструментОбновить0.MyObj.VBname = "Window10ИнструментОбновить0"
        Window10ИнструментОбновить0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10ИнструментОбновить0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ИнструментОбновить0.MyObj.MyForm.MyObjs(Window10ИнструментОбновить0.MyObj.MyForm.MyObjs.Length - 1) = Window10ИнструментОбновить0.MyObj
        ProgressForm.ProgressBar1.Value = 11
        Window10ItemHome0.MyObj = New MMenus(True, True, False, False)
        Window10ItemHome0.MyObj.proj = proj
        Window10ItemHome0.MyObj.obj = Window10ItemHome0
        Window10ItemHome0.MyObj.VBname = "Window10ItemHome0"
        Window10ItemHome0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        '------------------
        ReDimsO(Window10ItemHome0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ItemHome0.MyObj.MyForm.MyObjs(Window10ItemHome0.MyObj.MyForm.MyObjs.Length - 1) = Window10ItemHome0.MyObj
        ' The helper form is built with the same Forms flags as the window. It gets its own MyObjs
        ' list, so its helper objects never appear in the window's list.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        ' The helper form owns itself, like the window. The helper objects below point here, not
        ' at the window.
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDims(RunProj.f, 0, 0)
        ' After both ReDims calls the two forms sit in adjacent slots. If RunProj.f were empty
        ' before Initial, the window would be f(0) and the helper form f(1).
        RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        '-------
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        ' Each form lists itself first. Initial appends 11 entries to each form's MyObjs: the
        ' window plus its 6 controls and 4 items, and the helper form plus its 10 helper objects.
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ' Helper objects are built with Poleznie using the same name string that was passed to
        ' their PoleznieObj field.
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj
        _Useful_objects0_Files_and_paths0.MyObj = New Poleznie("_Files and paths")
        _Useful_objects0_Files_and_paths0.MyObj.proj = proj
        _Useful_objects0_Files_and_paths0.MyObj.obj = _Useful_objects0_Files_and_paths0
        _Useful_objects0_Files_and_paths0.MyObj.VBname = "_Useful_objects0_Files_and_paths0"
        _Useful_objects0_Files_and_paths0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Files_and_paths0.MyObj
        _Useful_objects0_Interrupts0.MyObj = New Poleznie("_Interrupts")
        _Useful_objects0_Interrupts0.MyObj.proj = proj
        _Useful_objects0_Interrupts0.MyObj.obj = _Useful_objects0_Interrupts0
        _Useful_objects0_Interrupts0.MyObj.VBname = "_Useful_objects0_Interrupts0"
        _Useful_objects0_Interrupts0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Interrupts0.MyObj
        ' The bar reaches 17 partway through the helper objects and 22 after "_Show messange".
        ' Placement is fixed, not tied to how much work remains.
        ProgressForm.ProgressBar1.Value = 17
        _Useful_objects0_System0.MyObj = New Poleznie("_System")
        _Useful_objects0_System0.MyObj.proj = proj
        _Useful_objects0_System0.MyObj.obj = _Useful_objects0_System0
        _Useful_objects0_System0.MyObj.VBname = "_Useful_objects0_System0"
        _Useful_objects0_System0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_System0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_System0.MyObj.MyForm.MyObjs(_Useful_objects0_System0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_System0.MyObj
        _Useful_objects0_Registry0.MyObj = New Poleznie("_Registry")
        _Useful_objects0_Registry0.MyObj.proj = proj
        _Useful_objects0_Registry0.MyObj.obj = _Useful_objects0_Registry0
        _Useful_objects0_Registry0.MyObj.VBname = "_Useful_objects0_Registry0"
        _Useful_objects0_Registry0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Registry0.MyObj.MyForm.MyObjs(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Registry0.MyObj
        _Useful_objects0_Call_event0.MyObj = New Poleznie("_Call event")
        _Useful_objects0_Call_event0.MyObj.proj = proj
        _Useful_objects0_Call_event0.MyObj.obj = _Useful_objects0_Call_event0
        _Useful_objects0_Call_event0.MyObj.VBname = "_Useful_objects0_Call_event0"
        _Useful_objects0_Call_event0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Call_event0.MyObj.MyForm.MyObjs(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Call_event0.MyObj
        _Useful_objects0_Text0.MyObj = New Poleznie("_Text")
        _Useful_objects0_Text0.MyObj.proj = proj
        _Useful_objects0_Text0.MyObj.obj = _Useful_objects0_Text0
        _Useful_objects0_Text0.MyObj.VBname = "_Useful_objects0_Text0"
        _Useful_objects0_Text0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Text0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Text0.MyObj.MyForm.MyObjs(_Useful_objects0_Text0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Text0.MyObj
        _Useful_objects0_Show_messange0.MyObj = New Poleznie("_Show messange")
        _Useful_objects0_Show_messange0.MyObj.proj = proj
        _Useful_objects0_Show_messange0.MyObj.obj = _Useful_objects0_Show_messange0
        _Useful_objects0_Show_messange0.MyObj.VBname = "_Useful_objects0_Show_messange0"
        _Useful_objects0_Show_messange0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Show_messange0.MyObj
        ProgressForm.ProgressBar1.Value = 22
        _Useful_objects0_Date0.MyObj = New Poleznie("_Date")
        _Useful_objects0_Date0.MyObj.proj = proj
        _Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0
        _Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
        _Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj
        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        '------------------
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj
        ' 25 marks the end of wrapping and registration. From here on, Initial places controls and
        ' sets properties.
        ProgressForm.ProgressBar1.Value = 25
        ' Only these six are placed on the window with Controls.Add; the toolbar items are
        ' attached to the panel below.
        Window10Window10.Controls.Add(Window10Label10)
        Window10Window10.Controls.Add(Window10Web_browser10)
        Window10Window10.Controls.Add(Window10Text10)
        Window10Window10.Controls.Add(Window10Button10)
        ProgressForm.ProgressBar1.Value = 27
        Window10Window10.Controls.Add(Window10Label20)
        Window10Window10.Controls.Add(Window10Tool_panel10)
        ' The add order Back, Forward, Refresh, Home matches the Position values 0 to 3 set later.
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ItemBack0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ItemForward0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ИнструментОбновить0.MyObj)
        ProgressForm.ProgressBar1.Value = 29
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ItemHome0.MyObj)
        ProgressForm.ProgressBar1.Value = 31
        ' 29, 31, 34 and 35 are set back to back with no work between them, so the bar jumps
        ' straight to 35.
        ProgressForm.ProgressBar1.Value = 34
        ProgressForm.ProgressBar1.Value = 35
        ' Each BringToFront moves its control to the front, so the last call wins. Text1 ends up
        ' frontmost, with the tool panel just behind it. Text1 starts at X 171, while Label1 runs
        ' from 123 to 173, so they overlap by two pixels; this order keeps the address box on top.
        Window10ItemHome0.BringToFront()
        ' The browser is brought forward early in this sequence, so every control called after it
        ' ends up in front of it.
        Window10Web_browser10.BringToFront()
        Window10Label10.BringToFront()
        Window10Button10.BringToFront()
        Window10Label20.BringToFront()
        Window10ИнструментОбновить0.BringToFront()
        Window10ItemForward0.BringToFront()
        Window10ItemBack0.BringToFront()
        ' The tool panel is brought forward next to last, so only Text1 is in front of it. The
        ' panel's right edge at 123 meets Label1's left edge at 123.
        Window10Tool_panel10.BringToFront()
        Window10Text10.BringToFront()
        ProgressForm.ProgressBar1.Value = 37
        ProgressForm.ProgressBar1.Value = 39
        ProgressForm.ProgressBar1.Value = 41
        ProgressForm.ProgressBar1.Value = 44
        ProgressForm.ProgressBar1.Value = 45
        'Window10Window10
        Window10Window10.Props.AutoScrollMinSizeHeight = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollMinSizeWidth = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollPositionX = CInt(perevesti("0", True))
        Window10Window10.Props.AutoScrollPositionY = CInt(perevesti("0", True))
        Window10Window10.Props.BackColor = perevesti("Sys", True)
        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)
        ' CancelClose is No here. The window's FormClosing handler therefore takes the MainForm
        ' branch rather than cancelling the close.
        Window10Window10.Props.CancelClose = perevesti("No", True)
        Window10Window10.Props(True) = perevesti("Nothing", True)
        Window10Window10.Props.ControlBox = perevesti("Yes", True)
        Window10Window10.Props.Cursor = perevesti("Default", True)
        Window10Window10.Props.Enabled = perevesti("Yes", True)
        Window10Window10.Props.ForeColor = perevesti("Black", True)
        Window10Window10.Props.FormBorderStyle = perevesti("Normal", True)
        ' Image paths are given as Pictures\ plus a file name: the icon here, and Pictures1.png to
        ' Pictures4.png for the four toolbar items.
        Window10Window10.Props.Icon = perevesti("Pictures\Pictures1.ico", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' MainForm set to Yes makes closing or disposing this window end the application, per the
        ' handlers at the bottom of the module.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Nothing", True)
        Window10Window10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Window10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Window10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Window10.Props.MinimumWidth = CInt(perevesti("0", True))
        ' "Window1" is the prefix of every unique name the handlers look up, such as
        ' "Window1.Text1". Changing it breaks all of those lookups.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Opacity = CInt(perevesti("100", True))
        Window10Window10.Props.Scroll = perevesti("No", True)
        Window10Window10.Props.ShowIcon = perevesti("Yes", True)
        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)
        Window10Window10.Props.ShowInTray = perevesti("No", True)
        ' With specified coordinates, the window opens at the X 0, Y 0 set below.
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)
        Window10Window10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Window10.Props.TabStop = perevesti("Yes", True)
        Window10Window10.Props.Tag = perevesti("", True)
        ' The window title is written with the same perevesti call as every other property. Only
        ' StatusTemp below is assigned directly.
        Window10Window10.Props.Text = perevesti("Интернет-браузер", True)
        Window10Window10.Props.TopMost = perevesti("No", True)
        Window10Window10.Props.TransparentcyKey = perevesti("Nothing", True)

        'TEMP PROPERTY
        Window10Window10.StatusTemp = "Normal"

        'Window10Window10
        Window10Window10.Props.X = CInt(perevesti("0", True))
        Window10Window10.Props.Y = CInt(perevesti("0", True))
        ' The window is 365 by 301. The child positions below are laid out against these numbers.
        Window10Window10.Props.Height = CInt(perevesti("301", True))
        Window10Window10.Props.Width = CInt(perevesti("365", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        'Window10Window10
        Window10Window10.Props.Height = CInt(perevesti("301", True))
        Window10Window10.Props.Width = CInt(perevesti("365", True))
        ProgressForm.ProgressBar1.Value = 47
        'Window10Label10
        Window10Label10.Props.Anchor = perevesti("Left_top", True)
        Window10Label10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label10.Props.BackColor = perevesti("Nothing", True)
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
        ' "Label1" is this control's Name. No handler in the module looks it up, so it is only the
        ' static "Address:" caption.
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label10.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label10.Props.TabStop = perevesti("Yes", True)
        Window10Label10.Props.Tag = perevesti("", True)
        Window10Label10.Props.Text = perevesti("Address:", True)
        ' The caption is aligned to the right inside its 50-pixel width, which puts the text next
        ' to the address box.
        Window10Label10.Props.TextAlign = perevesti("on right", True)

        'Window10Label10
        Window10Label10.Props.X = CInt(perevesti("123", True))
        Window10Label10.Props.Y = CInt(perevesti("8", True))
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("50", True))
        Window10Label10.Props.Visible = perevesti("Yes", True)
        'Window10Label10
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("50", True))
        ProgressForm.ProgressBar1.Value = 50
        'Window10Web_browser10
        Window10Web_browser10.Props.AllowNavigation = perevesti("Yes", True)
        Window10Web_browser10.Props.AllowWebBrowserDrop = perevesti("Yes", True)
        ' Anchored on all four sides so the page area follows window resizes.
        Window10Web_browser10.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window10Web_browser10.Props(True) = perevesti("Nothing", True)
        Window10Web_browser10.Props.Cookie = perevesti("", True)
        Window10Web_browser10.Props.Dock = perevesti("Nothing", True)
        Window10Web_browser10.Props.DocumentEncoding = perevesti("unicode utf-8", True)
        Window10Web_browser10.Props.DocumentText = perevesti("", True)
        Window10Web_browser10.Props.Enabled = perevesti("Yes", True)
        Window10Web_browser10.Props.Index = perevesti("0", True)
        Window10Web_browser10.Props.isWebBrowserContextMunuEnabled = perevesti("Yes", True)
        Window10Web_browser10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Web_browser10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Web_browser10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Web_browser10.Props.MinimumWidth = CInt(perevesti("0", True))
        ' "Web browser1" is the Name in "Window1.Web browser1". Every navigation, status and
        ' history handler uses that name to reach the browser.
        Window10Web_browser10.Props.Name = perevesti("Web browser1", True)
        ' With InCurrentBrowser, pages that ask for a new window stay in this browser. The
        ' NewWindow handler at the bottom of the module is also attached to the browser.
        Window10Web_browser10.Props.OpenNewWindowLink = perevesti("InCurrentBrowser", True)
        Window10Web_browser10.Props.ScriptErrorsSuppressed = perevesti("No", True)
        Window10Web_browser10.Props.ScrollBarsEnabled = perevesti("Yes", True)
        Window10Web_browser10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Web_browser10.Props.TabStop = perevesti("Yes", True)
        Window10Web_browser10.Props.Tag = perevesti("", True)
        Window10Web_browser10.Props.WebBrowserShortcutsEnabled = perevesti("Yes", True)

        'Window10Web_browser10
        Window10Web_browser10.Props.X = CInt(perevesti("0", True))
        ' The browser starts at Y 30, just under the 30-pixel tool panel. It is 253 high, so it
        ' ends at 283, three pixels above Label2 at Y 286.
        Window10Web_browser10.Props.Y = CInt(perevesti("30", True))
        Window10Web_browser10.Props.Height = CInt(perevesti("253", True))
        Window10Web_browser10.Props.Width = CInt(perevesti("365", True))
        Window10Web_browser10.Props.Visible = perevesti("Yes", True)
        'Window10Web_browser10
        Window10Web_browser10.Props.Height = CInt(perevesti("253", True))
        Window10Web_browser10.Props.Width = CInt(perevesti("365", True))
        'Window10Web_browser10
        Window10Web_browser10.Props.Url = perevesti("Nothing", True)
        ProgressForm.ProgressBar1.Value = 52
        'Window10Text10
        Window10Text10.Props.Anchor = perevesti("Right_left_top", True)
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
        ' 32767 caps the length of the address text.
        Window10Text10.Props.MaximumLength = CInt(perevesti("32767", True))
        Window10Text10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Text10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Text10.Props.MinimumWidth = CInt(perevesti("0", True))
        Window10Text10.Props.MultiLine = perevesti("No", True)
        ' "Text1" is the name the Click handler reads, through "Window1.Text1", to get the address
        ' to open.
        Window10Text10.Props.Name = perevesti("Text1", True)
        Window10Text10.Props.PasswordChar = perevesti("", True)
        Window10Text10.Props.ReadOnly = perevesti("No", True)
        Window10Text10.Props.ScrollBars = perevesti("No", True)
        Window10Text10.Props.SelectedText = perevesti("", True)
        Window10Text10.Props.SelectionLength = perevesti("0", True)
        ' SelectionStart is 1 and SelectionLength is 0, which places the caret without selecting
        ' any text.
        Window10Text10.Props.SelectionStart = perevesti("1", True)
        Window10Text10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Text10.Props.TabStop = perevesti("Yes", True)
        Window10Text10.Props.Tag = perevesti("", True)
        ' This text is the start page: Button1's Created handler navigates to whatever Text1 holds
        ' at that moment.
        Window10Text10.Props.Text = perevesti("start-page.example", True)
        Window10Text10.Props.TextPosition = perevesti("On left", True)
        Window10Text10.Props.WordWrap = perevesti("Yes", True)

        'Window10Text10
        Window10Text10.Props.X = CInt(perevesti("171", True))
        Window10Text10.Props.Y = CInt(perevesti("5", True))
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("154", True))
        Window10Text10.Props.Visible = perevesti("Yes", True)
        'Window10Text10
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("154", True))
        ProgressForm.ProgressBar1.Value = 55
        'Window10Button10
        Window10Button10.Props.Anchor = perevesti("Right_top", True)
        Window10Button10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Button10.Props.BackColor = perevesti("Nothing", True)
        Window10Button10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Button10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Button10.Props(True) = perevesti("Nothing", True)
        Window10Button10.Props.Cursor = perevesti("Default", True)
        Window10Button10.Props.Dock = perevesti("Nothing", True)
        Window10Button10.Props.Enabled = perevesti("Yes", True)
        Window10Button10.Props.FlatStyle = perevesti("Default", True)
        Window10Button10.Props.FontBold = perevesti("No", True)
        Window10Button10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Button10.Props.FontItalic = perevesti("No", True)
        Window10Button10.Props.FontSize = CInt(perevesti("8", True))
        Window10Button10.Props.FontStrikeout = perevesti("No", True)
        Window10Button10.Props.FontUnderline = perevesti("No", True)
        Window10Button10.Props.ForeColor = perevesti("Black", True)
        Window10Button10.Props.Image = perevesti("Nothing", True)
        Window10Button10.Props.ImageAlign = perevesti("Center", True)
        Window10Button10.Props.Index = perevesti("0", True)
        Window10Button10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Button10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Button10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Button10.Props.MinimumWidth = CInt(perevesti("0", True))
        ' "Button1" matters only here and in its own Handles clauses. The handlers call
        ' Window10Button10_Click directly rather than looking the button up by name.
        Window10Button10.Props.Name = perevesti("Button1", True)
        Window10Button10.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Button10.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Button10.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Button10.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Button10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Button10.Props.TabStop = perevesti("Yes", True)
        Window10Button10.Props.Tag = perevesti("", True)
        Window10Button10.Props.Text = perevesti("Go", True)
        Window10Button10.Props.TextAlign = perevesti("center", True)
        Window10Button10.Props.TextImageRelation = perevesti("Overlay", True)

        'Window10Button10
        Window10Button10.Props.X = CInt(perevesti("331", True))
        Window10Button10.Props.Y = CInt(perevesti("4", True))
        Window10Button10.Props.Height = CInt(perevesti("23", True))
        Window10Button10.Props.Width = CInt(perevesti("29", True))
        Window10Button10.Props.Visible = perevesti("Yes", True)
        'Window10Button10
        Window10Button10.Props.Height = CInt(perevesti("23", True))
        Window10Button10.Props.Width = CInt(perevesti("29", True))
        ProgressForm.ProgressBar1.Value = 57
        'Window10Label20
        Window10Label20.Props.Anchor = perevesti("Right_left_bottom", True)
        Window10Label20.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label20.Props.BackColor = perevesti("Nothing", True)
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
        ' "Label2" is the name the status text handler writes to, through "Window1.Label2".
        Window10Label20.Props.Name = perevesti("Label2", True)
        Window10Label20.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingLeft = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingRight = CInt(perevesti("0", True))
        Window10Label20.Props.PaddingTop = CInt(perevesti("0", True))
        Window10Label20.Props.TabIndex = CInt(perevesti("0", True))
        Window10Label20.Props.TabStop = perevesti("Yes", True)
        Window10Label20.Props.Tag = perevesti("", True)
        ' "Label2" is only the starting text; the status text handler overwrites it on the first
        ' status change after setup.
        Window10Label20.Props.Text = perevesti("Label2", True)
        Window10Label20.Props.TextAlign = perevesti("center", True)

        'Window10Label20
        Window10Label20.Props.X = CInt(perevesti("3", True))
        Window10Label20.Props.Y = CInt(perevesti("286", True))
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("354", True))
        Window10Label20.Props.Visible = perevesti("Yes", True)
        'Window10Label20
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("354", True))
        ProgressForm.ProgressBar1.Value = 60
        'Window10Tool_panel10
        Window10Tool_panel10.Props.Anchor = perevesti("Left_top", True)
        Window10Tool_panel10.Props.BackColor = perevesti("Sys", True)
        Window10Tool_panel10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Tool_panel10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Tool_panel10.Props(True) = perevesti("Nothing", True)
        Window10Tool_panel10.Props.Cursor = perevesti("Default", True)
        Window10Tool_panel10.Props.Dock = perevesti("Nothing", True)
        Window10Tool_panel10.Props.Enabled = perevesti("Yes", True)
        Window10Tool_panel10.Props.Index = perevesti("0", True)
        Window10Tool_panel10.Props.MaximumHeight = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.MaximumWidth = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.MinimumHeight = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.MinimumWidth = CInt(perevesti("0", True))
        ' The panel's Name is "Tool panel1". No handler looks it up; its items are reached through
        ' their own names.
        Window10Tool_panel10.Props.Name = perevesti("Tool panel1", True)
        Window10Tool_panel10.Props.OrientationTools = perevesti("Horizontal", True)
        Window10Tool_panel10.Props.TabIndex = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.TabStop = perevesti("Yes", True)
        Window10Tool_panel10.Props.Tag = perevesti("", True)

        'Window10Tool_panel10
        Window10Tool_panel10.Props.X = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.Y = CInt(perevesti("0", True))
        Window10Tool_panel10.Props.Height = CInt(perevesti("30", True))
        Window10Tool_panel10.Props.Width = CInt(perevesti("123", True))
        Window10Tool_panel10.Props.Visible = perevesti("Yes", True)
        'Window10Tool_panel10
        Window10Tool_panel10.Props.Height = CInt(perevesti("30", True))
        Window10Tool_panel10.Props.Width = CInt(perevesti("123", True))
        ProgressForm.ProgressBar1.Value = 62
        'Window10ItemBack0
        Window10ItemBack0.Props.Alignment = perevesti("Yes", True)
        Window10ItemBack0.Props.AutoToolTip = perevesti("No", True)
        Window10ItemBack0.Props.BackColor = perevesti("Nothing", True)
        Window10ItemBack0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ItemBack0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ItemBack0.Props.CheckOnClick = perevesti("No", True)
        Window10ItemBack0.Props.Checked = perevesti("No", True)
        Window10ItemBack0.Props.DisplayStyle = perevesti("Image", True)
        Window10ItemBack0.Props(True) = perevesti("Nothing", True)
        ' Back starts disabled. Only the can-go-back handler turns it on.
        Window10ItemBack0.Props.Enabled = perevesti("No", True)
        Window10ItemBack0.Props.FontBold = perevesti("No", True)
        Window10ItemBack0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ItemBack0.Props.FontItalic = perevesti("No", True)
        Window10ItemBack0.Props.FontSize = CInt(perevesti("8", True))
        Window10ItemBack0.Props.FontStrikeout = perevesti("No", True)
        Window10ItemBack0.Props.FontUnderline = perevesti("No", True)
        Window10ItemBack0.Props.ForeColor = perevesti("Black", True)
        ' Back shows Pictures1.png. Forward, the Cyrillic-named item and Home use Pictures2.png to
        ' Pictures4.png, in that order.
        Window10ItemBack0.Props.Image = perevesti("Pictures\Pictures1.png", True)
        Window10ItemBack0.Props.ImageAlign = perevesti("Center", True)
        Window10ItemBack0.Props.ImageScaling = perevesti("No", True)
        Window10ItemBack0.Props.ImageTransparentColor = perevesti("Nothing", True)
        Window10ItemBack0.Props.Index = perevesti("0", True)
        ' "ItemBack" is the name the can-go-back handler uses, through "Window1.ItemBack", to
        ' switch this item on and off.
        Window10ItemBack0.Props.Name = perevesti("ItemBack", True)
        Window10ItemBack0.Props.PaddingBottom = CInt(perevesti("0", True))
        ' Each item has a left padding of 10, which spaces the four images apart inside the panel.
        Window10ItemBack0.Props.PaddingLeft = CInt(perevesti("10", True))
        Window10ItemBack0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ItemBack0.Props.PaddingTop = CInt(perevesti("0", True))
        ' Position 0 puts Back first, matching its first place in the addMMenuItem calls.
        Window10ItemBack0.Props.Position = CInt(perevesti("0", True))
        Window10ItemBack0.Props.ShortcutKeys = perevesti("Nothing", True)
        Window10ItemBack0.Props.ShowShortcutKeys = perevesti("Yes", True)
        Window10ItemBack0.Props.Tag = perevesti("", True)
        ' DisplayStyle is Image, so this placeholder text is not what the toolbar shows.
        Window10ItemBack0.Props.Text = perevesti("Панель инструментов1 Пункт1", True)
        Window10ItemBack0.Props.TextDirection = perevesti("Horizontal0", True)
        Window10ItemBack0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ItemBack0.Props.ToolTipText = perevesti("", True)
        Window10ItemBack0.Props.Visible = perevesti("Yes", True)
        ProgressForm.ProgressBar1.Value = 65
        'Window10ItemForward0
        Window10ItemForward0.Props.Alignment = perevesti("Yes", True)
        Window10ItemForward0.Props.AutoToolTip = perevesti("No", True)
        Window10ItemForward0.Props.BackColor = perevesti("Nothing", True)
        Window10ItemForward0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ItemForward0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ItemForward0.Props.CheckOnClick = perevesti("No", True)
        Window10ItemForward0.Props.Checked = perevesti("No", True)
        Window10ItemForward0.Props.DisplayStyle = perevesti("Image", True)
        Window10ItemForward0.Props(True) = perevesti("Nothing", True)
        ' Forward starts disabled as well. The can-go-forward handler changes it.
        Window10ItemForward0.Props.Enabled = perevesti("No", True)
        Window10ItemForward0.Props.FontBold = perevesti("No", True)
        Window10ItemForward0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ItemForward0.Props.FontItalic = perevesti("No", True)
        Window10ItemForward0.Props.FontSize = CInt(perevesti("8", True))
        Window10ItemForward0.Props.FontStrikeout = perevesti("No", True)
        Window10ItemForward0.Props.FontUnderline = perevesti("No", True)
        Window10ItemForward0.Props.ForeColor = perevesti("Black", True)
        Window10ItemForward0.Props.Image = perevesti("Pictures\Pictures2.png", True)
        Window10ItemForward0.Props.ImageAlign = perevesti("Center", True)
        Window10ItemForward0.Props.ImageScaling = perevesti("No", True)
        Window10ItemForward0.Props.ImageTransparentColor = perevesti("Nothing", True)
        Window10ItemForward0.Props.Index = perevesti("0", True)
        ' "ItemForward" is the name the can-go-forward handler uses, through
        ' "Window1.ItemForward".
        Window10ItemForward0.Props.Name = perevesti("ItemForward", True)
        Window10ItemForward0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10ItemForward0.Props.PaddingLeft = CInt(perevesti("10", True))
        Window10ItemForward0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ItemForward0.Props.PaddingTop = CInt(perevesti("0", True))
        ' Position 1 puts Forward second.
        Window10ItemForward0.Props.Position = CInt(perevesti("1", True))
        Window10ItemForward0.Props.ShortcutKeys = perevesti("Nothing", True)
        Window10ItemForward0.Props.ShowShortcutKeys = perevesti("Yes", True)
        Window10ItemForward0.Props.Tag = perevesti("", True)
        Window10ItemForward0.Props.Text = perevesti("Панель инструментов1 Пункт2", True)
        Window10ItemForward0.Props.TextDirection = perevesti("Horizontal0", True)
        Window10ItemForward0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ItemForward0.Props.ToolTipText = perevesti("", True)
        Window10ItemForward0.Props.Visible = perevesti("Yes", True)
        ProgressForm.ProgressBar1.Value = 67
        'Window10ИнструментОбновить0
        Window10ИнструментОбновить0.Props.Alignment = perevesti("Yes", True)
        Window10ИнструментОбновить0.Props.AutoToolTip = perevesti("No", True)
        Window10ИнструментОбновить0.Props.BackColor = perevesti("Nothing", True)
        Window10ИнструментОбновить0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ИнструментОбновить0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ИнструментОбновить0.Props.CheckOnClick = perevesti("No", True)
        Window10ИнструментОбновить0.Props.Checked = perevesti("No", True)
        Window10ИнструментОбновить0.Props.DisplayStyle = perevesti("Image", True)
        Window10ИнструментОбновить0.Props(True) = perevesti("Nothing", True)
        ' Unlike Back and Forward, this item starts enabled, and no handler in the module ever
        ' changes its Enabled value.
        Window10ИнструментОбновить0.Props.Enabled = perevesti("Yes", True)
        Window10ИнструментОбновить0.Props.FontBold = perevesti("No", True)
        Window10ИнструментОбновить0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ИнструментОбновить0.Props.FontItalic = perevesti("No", True)
        Window10ИнструментОбновить0.Props.FontSize = CInt(perevesti("8", True))
        Window10ИнструментОбновить0.Props.FontStrikeout = perevesti("No", True)
        Window10ИнструментОбновить0.Props.FontUnderline = perevesti("No", True)
        Window10ИнструментОбновить0.Props.ForeColor = perevesti("Black", True)
        Window10ИнструментОбновить0.Props.Image = perevesti("Pictures\Pictures3.png", True)
        Window10ИнструментОбновить0.Props.ImageAlign = perevesti("Center", True)
        Window10ИнструментОбновить0.Props.ImageScaling = perevesti("No", True)
        Window10ИнструментОбновить0.Props.ImageTransparentColor = perevesti("Nothing", True)
        Window10ИнструментОбновить0.Props.Index = perevesti("0", True)
        ' This Cyrillic Name is the one shown in the code; the item's Click handler is attached
        ' through its field, not looked up by this name.
        Window10ИнструментОбновить0.Props.Name = perevesti("ИнструментОбновить", True)
        Window10ИнструментОбновить0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10ИнструментОбновить0.Props.PaddingLeft = CInt(perevesti("10", True))
        Window10ИнструментОбновить0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ИнструментОбновить0.Props.PaddingTop = CInt(perevesti("0", True))
        ' Position 2 puts this item third, between Forward and Home.
        Window10ИнструментОбновить0.Props.Position = CInt(perevesti("2", True))
        Window10ИнструментОбновить0.Props.ShortcutKeys = perevesti("Nothing", True)
        Window10ИнструментОбновить0.Props.ShowShortcutKeys = perevesti("Yes", True)
        Window10ИнструментОбновить0.Props.Tag = perevesti("", True)
        Window10ИнструментОбновить0.Props.Text = perevesti("Панель инструментов1 Пункт3", True)
        Window10ИнструментОбновить0.Props.TextDirection = perevesti("Horizontal0", True)
        Window10ИнструментОбновить0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ИнструментОбновить0.Props.ToolTipText = perevesti("", True)
        Window10ИнструментОбновить0.Props.Visible = perevesti("Yes", True)
        ProgressForm.ProgressBar1.Value = 70
        'Window10ItemHome0
        Window10ItemHome0.Props.Alignment = perevesti("Yes", True)
        Window10ItemHome0.Props.AutoToolTip = perevesti("No", True)
        Window10ItemHome0.Props.BackColor = perevesti("Nothing", True)
        Window10ItemHome0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ItemHome0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ItemHome0.Props.CheckOnClick = perevesti("No", True)
        Window10ItemHome0.Props.Checked = perevesti("No", True)
        Window10ItemHome0.Props.DisplayStyle = perevesti("Image", True)
        Window10ItemHome0.Props(True) = perevesti("Nothing", True)
        ' Home starts enabled, and no handler in the module changes its Enabled value.
        Window10ItemHome0.Props.Enabled = perevesti("Yes", True)
        Window10ItemHome0.Props.FontBold = perevesti("No", True)
        Window10ItemHome0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ItemHome0.Props.FontItalic = perevesti("No", True)
        Window10ItemHome0.Props.FontSize = CInt(perevesti("8", True))
        Window10ItemHome0.Props.FontStrikeout = perevesti("No", True)
        Window10ItemHome0.Props.FontUnderline = perevesti("No", True)
        Window10ItemHome0.Props.ForeColor = perevesti("Black", True)
        Window10ItemHome0.Props.Image = perevesti("Pictures\Pictures4.png", True)
        Window10ItemHome0.Props.ImageAlign = perevesti("Center", True)
        Window10ItemHome0.Props.ImageScaling = perevesti("No", True)
        Window10ItemHome0.Props.ImageTransparentColor = perevesti("Nothing", True)
        Window10ItemHome0.Props.Index = perevesti("0", True)
        Window10ItemHome0.Props.Name = perevesti("ItemHome", True)
        Window10ItemHome0.Props.PaddingBottom = CInt(perevesti("0", True))
        Window10ItemHome0.Props.PaddingLeft = CInt(perevesti("10", True))
        Window10ItemHome0.Props.PaddingRight = CInt(perevesti("0", True))
        Window10ItemHome0.Props.PaddingTop = CInt(perevesti("0", True))
        ' Position 3 puts Home last, matching its last place in the addMMenuItem calls.
        Window10ItemHome0.Props.Position = CInt(perevesti("3", True))
        Window10ItemHome0.Props.ShortcutKeys = perevesti("Nothing", True)
        Window10ItemHome0.Props.ShowShortcutKeys = perevesti("Yes", True)
        Window10ItemHome0.Props.Tag = perevesti("", True)
        Window10ItemHome0.Props.Text = perevesti("Панель инструментов1 Пункт4", True)
        Window10ItemHome0.Props.TextDirection = perevesti("Horizontal0", True)
        Window10ItemHome0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ItemHome0.Props.ToolTipText = perevesti("", True)
        Window10ItemHome0.Props.Visible = perevesti("Yes", True)
        ProgressForm.ProgressBar1.Value = 72
        '_Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
        ProgressForm.ProgressBar1.Value = 75
        '_Useful_objects0_Screen0
        _Useful_objects0_Screen0.Props.Name = "_Screen"
        ProgressForm.ProgressBar1.Value = 77
        '_Useful_objects0_Files_and_paths0
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
        ProgressForm.ProgressBar1.Value = 80
        '_Useful_objects0_Interrupts0
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
        ProgressForm.ProgressBar1.Value = 82
        '_Useful_objects0_System0
        _Useful_objects0_System0.Props.Name = "_System"
        ProgressForm.ProgressBar1.Value = 85
        '_Useful_objects0_Registry0
        _Useful_objects0_Registry0.Props.Name = "_Registry"
        ProgressForm.ProgressBar1.Value = 87
        '_Useful_objects0_Call_event0
        _Useful_objects0_Call_event0.Props.Name = "_Call event"
        ProgressForm.ProgressBar1.Value = 90
        '_Useful_objects0_Text0
        _Useful_objects0_Text0.Props.Name = "_Text"
        ProgressForm.ProgressBar1.Value = 92
        '_Useful_objects0_Show_messange0
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"
        ProgressForm.ProgressBar1.Value = 95
        '_Useful_objects0_Date0
        _Useful_objects0_Date0.Props.Name = "_Date"
        ' 97 is the last value the bar receives. The form is hidden at the end of Initial rather
        ' than being filled to 100.
        ProgressForm.ProgressBar1.Value = 97
        '_Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"
        'Static
        Window10Window10.Load()
        ' Only the window and its controls are loaded; the helper form and its objects are not.
        Window10Label10.Load()
        ' Controls load in the same order in which they were wrapped: Label1, browser, Text1,
        ' Button1, Label2, the tool panel, then the four items.
        Window10Web_browser10.Load()
        Window10Text10.Load()
        Window10Button10.Load()
        Window10Label20.Load()
        Window10Tool_panel10.Load()
        Window10ItemBack0.Load()
        Window10ItemForward0.Load()
        Window10ИнструментОбновить0.Load()
        Window10ItemHome0.Load()

        'Add obj into list
        RunProj.GetAllObjects()
        'Proverka okoncheniya sborki
        RunProj.isINITIALIZATED = False

        ' By now isINITIALIZATED is False, so Created handlers run. Button1's Created handler
        ' fires here and navigates to the start page. Controls raise Created before the window
        ' does.
        Window10Label10.RaiseCreate()
        ' RaiseCreate follows the Load order. Label1 and the browser raise Created before Button1,
        ' so both exist as loaded objects before the first navigation.
        Window10Web_browser10.RaiseCreate()
        Window10Text10.RaiseCreate()
        ' Here Button1's Created handler calls Click, which sets the browser's Url to Text1's
        ' text. Label2, the tool panel and the items have not raised Created yet at this moment.
        Window10Button10.RaiseCreate()
        Window10Label20.RaiseCreate()
        Window10Tool_panel10.RaiseCreate()
        Window10ItemBack0.RaiseCreate()
        Window10ItemForward0.RaiseCreate()
        Window10ИнструментОбновить0.RaiseCreate()
        ' Home raises Created last among the items; the window's own Created follows, once every
        ' child has raised its own.
        Window10ItemHome0.RaiseCreate()

        ' The window's Created comes last, after every control has raised its own.
        Window10Window10.RaiseCreate()


        'Hide progress form
        ProgressForm.Hide()
    End Sub
    #Region" Window "

    ''' <summary>
    ''' Acts only when MainForm reads as yes. It marks the project as closing so that FormClosing
    ''' lets the exit through instead of cancelling it.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed
        ' The Disposed handler has no isINITIALIZATED guard, so it acts whenever the window is
        ' disposed, even during setup.
        If (DaOrNet(Window10Window10.Props.MainForm)) Then
            ' isCLOSING is set before Application.Exit. When Exit raises FormClosing, the handlers
            ' then see the flag and let the close through.
            proj.isCLOSING = True
            ' Initial sets MainForm to Yes on the window, so disposing the window always reaches
            ' this line.
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Three outcomes. If CancelClose reads yes, the window stays. If this is the main form, or
    ''' proj.isCLOSING is already set, the window hides and the application exits. For any other
    ''' form, the close is cancelled and the form is only hidden, so it can be shown again.
    ''' </summary>
    Public Sub Window10Window10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing
        ' CancelClose is read through DaOrNet, but MainForm on the next branch is compared as
        ' text. The two properties are tested in different ways, so a new value must suit both
        ' checks.
        If (DaOrNet(Window10Window10.Props.CancelClose) = True) Then
            ' When the close is cancelled this way, the window stays visible and the application
            ' keeps running.
            e.Cancel = True
        ElseIf (UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False))) Or proj.isCLOSING Then
            ' The window is hidden before Application.Exit, so it disappears at once, even while
            ' other forms are still handling their own close.
            Window10Window10.Hide()
            Application.Exit()
        Else
            ' For a non-main form, the close is cancelled and the form is only hidden. The form
            ' object stays alive, so Show can bring it back with its state intact.
            e.Cancel = True
            Window10Window10.Hide()
        End If
    End Sub

    ''' <summary>
    ''' This handler has no isINITIALIZATED check, so it also fires during setup. lastLink changes
    ''' only for a non-empty status text that is a well-formed relative or absolute URI; any other
    ''' text leaves the previous link in place. sender is late-bound here.
    ''' </summary>
    Public Sub Window10Web_browser10_StatusTextChangedNado(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Web_browser10.StatusTextChanged
        ' The Nado handler and the Statustextchanged handler below both react to this event. This
        ' one carries no isINITIALIZATED guard.
        If sender.StatusText <> "" Then
            ' Text with a space, such as "Loading page", is not well formed. In that case lastLink
            ' keeps the last link that passed this test.
            If Uri.IsWellFormedUriString(sender.StatusText, UriKind.RelativeOrAbsolute) = True Then
                ' lastLink is written on sender through late binding. If sender had no such
                ' member, the call would fail at runtime with a MissingMemberException.
                sender.lastLink = sender.StatusText
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links that would open a new window go through WebBrowser_NewWindowNado. OpenNewWindowLink on
    ''' the browser is set to InCurrentBrowser.
    ''' </summary>
    Public Sub Window10Web_browser10_NewWindowNado(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Window10Web_browser10.NewWindow
        ' The sender and the cancel arguments are passed on unchanged. Whether the new window is
        ' blocked depends on what WebBrowser_NewWindowNado does with e.
        WebBrowser_NewWindowNado(sender, e)
    End Sub

    ''' <summary>
    ''' Same shutdown rule as the window, applied to the helper form.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        ' Initial never sets MainForm on the helper form, so this check reads whatever value the
        ' form's Props held by default.
        If (DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm)) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Same three-way close rule as the window, applied to the helper form.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        ' The helper form's CancelClose is never set in Initial either, so which branch runs
        ' depends on the default values in Props.
        If (DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) = True) Then
            e.Cancel = True
        ElseIf (UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False))) Or proj.isCLOSING Then
            ' This branch mirrors the window's: hide first, then exit. proj.isCLOSING, when
            ' already set by a Disposed handler, also leads here.
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            ' Cancelling and hiding keeps the helper form alive, so the objects listed in its
            ' MyObjs stay reachable.
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If
    End Sub

    ''' <summary>
    ''' A second handler on the same event. This one copies the browser's status text into Label2,
    ''' which makes Label2 the status line.
    ''' </summary>
    Public Sub Window10Web_browser10_Statustextchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Web_browser10.StatusTextChanged
        ' Unlike the Nado handler on the same event, this one returns while Initial runs. Label2
        ' therefore keeps its "Label2" text until a status change happens after setup.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Web_browser10.MyObj, e, Nothing, "Status text changed")
        ' Lookups use "Window1." plus the Name values set in Initial. Renaming a Name there means
        ' changing these strings too.
        RunProj.GetObjFromUniqName("Window1.Label2").Props.Text = RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Statustext
        ' Every guarded handler brackets its work between creating a PropertysSobyt and calling
        ' Zavershit. New work belongs between the two.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Only an exact Yes or No, in any case, changes Forward. Any other value leaves its Enabled
    ''' state as it was.
    ''' </summary>
    Public Sub Window10Web_browser10_Cangoforwardchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Web_browser10.CanGoForwardChanged
        ' The guard means changes to history during Initial are ignored. Back and Forward keep the
        ' No that Initial gave them until after setup.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Web_browser10.MyObj, e, Nothing, "Can go forward changed")
        ' Both sides are upper-cased, so "yes", "Yes" and "YES" all match. A value such as "True"
        ' matches neither branch.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Cangoforward) = UCase("Yes")) Then
            RunProj.GetObjFromUniqName("Window1.ItemForward").Props.Enabled = "Yes"
        Else
            ' The No test is separate rather than a plain Else, so any value other than Yes or No
            ' leaves Forward as it was.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Cangoforward) = UCase("No")) Then
                RunProj.GetObjFromUniqName("Window1.ItemForward").Props.Enabled = "No"
            End If
        End If
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Same rule for Back: Yes enables, No disables, and anything else leaves it unchanged.
    ''' </summary>
    Public Sub Window10Web_browser10_Cangobackchanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Web_browser10.CanGoBackChanged
        ' As with Forward, the guard keeps Back disabled through setup, whatever the browser
        ' reports during Initial.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Web_browser10.MyObj, e, Nothing, "Can go back changed")
        ' "Window1.ItemBack" must match the Name set for the Back item in Initial. The browser
        ' lookup is repeated in the No branch below.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Cangoback) = UCase("Yes")) Then
            RunProj.GetObjFromUniqName("Window1.ItemBack").Props.Enabled = "Yes"
        Else
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Cangoback) = UCase("No")) Then
                ' Back is disabled only on an explicit No. Any other value leaves its Enabled
                ' state unchanged.
                RunProj.GetObjFromUniqName("Window1.ItemBack").Props.Enabled = "No"
            End If
        End If
        ' Zavershit closes the event begun at the top of the handler, after the Enabled update.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Enter in the address box acts as Go. The reported key name is compared case-insensitively
    ''' against "enter"; any other key does nothing here.
    ''' </summary>
    Public Sub Window10Text10_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Window10Text10.KeyDown
        ' The guard also covers key presses during setup, so Enter cannot trigger a navigation
        ' before Initial ends.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Text10.MyObj, e, Nothing, "Key down")
        ' The key name comes from Sobyt.ParamyUp with the MyZnak prefix, not from e.KeyCode. Both
        ' sides are upper-cased, so the match ignores case.
        If returnBoolean(UCase(Sobyt.ParamyUp(MyZnak & "KEY PRESSED")) = UCase("enter")) Then
            ' Calls the Click handler directly with e as Nothing, so the click's event object is
            ' built without arguments. isINITIALIZATED is already False when this runs, so the
            ' navigation goes ahead.
            Window10Button10_Click(Window10Button10, Nothing)
        End If
        ' The Click handler's own event is opened and closed while this Key down event is still
        ' open, so its Zavershit runs before this one.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Runs once from RaiseCreate at the end of Initial. This is what opens the start page at
    ''' launch, by reusing the Go button's Click handler.
    ''' </summary>
    Public Sub Window10Button10_Created(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Button10.Created
        ' isINITIALIZATED is already False when RaiseCreate runs, so this guard lets the launch
        ' navigation through.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Button10.MyObj, e, Nothing, "Created")
        ' The handler passes Window10Button10 as sender, matching what a real click would send. e
        ' is Nothing, as in the Enter path.
        Window10Button10_Click(Window10Button10, Nothing)
        ' Zavershit closes the Created event after the nested Click event has finished.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Reads Text1 at the moment of the click, so Go, Enter and the launch navigation all use the
    ''' current address text.
    ''' </summary>
    Public Sub Window10Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Button10.Click
        ' The same guard applies whether this handler runs from a real click, from Enter, or from
        ' Created, so all three paths obey isINITIALIZATED.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10Button10.MyObj, e, Nothing, "Click")
        ' Whatever Text1 holds is used as the Url as it stands. The text is not checked or changed
        ' here, so an empty box gives the browser an empty Url.
        RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Url = RunProj.GetObjFromUniqName("Window1.Text1").Props.Text
        ' Zavershit runs after the Url is set. Because nothing waits for the page, the event ends
        ' before loading finishes.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Back calls Goback on the browser. The item is enabled only when the can-go-back handler has
    ''' seen Yes, so a click normally means there is history to go back to.
    ''' </summary>
    Public Sub Window10ItemBack0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ItemBack0.Click
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10ItemBack0.MyObj, e, Nothing, "Click")
        ' The browser is found by its unique name, not through the Window10Web_browser10 field,
        ' like every other handler in the module.
        RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Goback()
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Forward mirrors Back. It is enabled only after the can-go-forward handler has seen Yes.
    ''' </summary>
    Public Sub Window10ItemForward0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ItemForward0.Click
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10ItemForward0.MyObj, e, Nothing, "Click")
        ' Goforward is called on the browser object that the lookup returns, the same object the
        ' can-go-forward handler reads.
        RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Goforward()
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' This item stays enabled at all times, so Refreshpage can be called even when no page has
    ''' been loaded.
    ''' </summary>
    Public Sub Window10ИнструментОбновить0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ИнструментОбновить0.Click
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10ИнструментОбновить0.MyObj, e, Nothing, "Click")
        ' "completely" is passed as the refresh mode.
        RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Refreshpage("completely")
        ' Zavershit runs as soon as Refreshpage returns.
        Sobyt.Zavershit()
    End Sub

    ''' <summary>
    ''' Home is always enabled, and like the other toolbar items it acts only after Initial has
    ''' cleared isINITIALIZATED.
    ''' </summary>
    Public Sub Window10ItemHome0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ItemHome0.Click
        If RunProj.isINITIALIZATED = True Then Exit Sub
        'Sobytiye
        Dim Sobyt As New PropertysSobyt(Window10ItemHome0.MyObj, e, Nothing, "Click")
        ' Home calls Gohome on the browser and does not read Text1.
        RunProj.GetObjFromUniqName("Window1.Web browser1").Props.Gohome()
        ' Zavershit closes the click event once Gohome returns. Which page opens is decided by the
        ' browser object, not by the start page text set in Initial.
        Sobyt.Zavershit()
    End Sub

    #End Region

#End Region


End Module
