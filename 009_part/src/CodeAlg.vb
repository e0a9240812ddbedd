''' <summary>
''' Builds and drives one download window. Initial creates the window with its buttons, labels,
''' progress bar, save dialog and internet object, plus a second form that holds ten helper objects.
''' It registers each object with its owning form, applies the designer property values, loads the
''' objects and raises their create events, while a splash form shows progress. After that, the
''' click and internet handlers reach objects through RunProj.GetObjFromUniqName, using "Form.Name"
''' strings built from the Props.Name values set in Initial, so those names and the lookup strings
''' have to stay in step. RunProj.isINITIALIZATED stays True from the start of Initial until after
''' GetAllObjects, and each click and internet handler returns at once while it is set. A download
''' starts from the Download button, the save dialog supplies the target name, progress events drive
''' the label and bar, and the received-response event moves the result to the chosen file.
''' </summary>
Module CodeAlg
    ''' <summary>
    ''' Top-level window. WithEvents lets the Disposed and FormClosing handlers below bind to it
    ''' through Handles. The field only creates the wrapper; its MyObj and properties are filled in
    ''' later by Initial.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF

    ''' <summary>
    ''' The three bottom-row buttons. Their Click handlers start, pause or resume, and cancel the
    ''' download through the internet object. The Pause button's Text doubles as the record of the
    ''' paused state.
    ''' </summary>
    Public WithEvents Window10ButtonDownload0 As New runB
    Public WithEvents Window10ButtonPause0 As New runB
    Public WithEvents Window10ButtonCancel0 As New runB

    ''' <summary>
    ''' Shows the download percent as text such as "42%". Receiveprogress updates it and
    ''' Downloadcancelled sets it back to "0%".
    ''' </summary>
    Public WithEvents Window10LabelProgress0 As New runLb

    ''' <summary>
    ''' Bar whose Value follows the same percent as the label. Initial gives it a 0 to 100 range so
    ''' that a percent can be assigned directly.
    ''' </summary>
    Public WithEvents Window10Progress_bar10 As New runPrB

    ''' <summary>
    ''' Title label spanning the top of the window. No handler touches it after Initial.
    ''' </summary>
    Public WithEvents Window10Label10 As New runLb

    ''' <summary>
    ''' Save dialog. Unlike the other window children, it is never passed to Controls.Add. Its
    ''' Filename is written by the Download handler and read again by Receivedresponse.
    ''' </summary>
    Public WithEvents Window10Save_dialog10 As New runSD

    ''' <summary>
    ''' Internet object. Its ReceivedResponse, ReceiveProgress and DownloadCancelled events are
    ''' handled at the end of this module.
    ''' </summary>
    Public WithEvents Window10Internet10 As New runI

    ''' <summary>
    ''' Second form, of the same runF type as the window. It owns the ten helper objects below and
    ''' gets its own entry in RunProj.f during Initial.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF

    ''' <summary>
    ''' Each helper object is built from a name string. Initial passes the same string again to New
    ''' Poleznie and to Props.Name, and the three uses must agree.
    ''' </summary>
    Public WithEvents _Useful_objects0_Screen0 As New PoleznieObj("_Screen")

    ''' <summary>
    ''' The only helper the handlers use. They call its Getfilename, Move and Opendirectory under
    ''' the key "_Useful objects._Files and paths".
    ''' </summary>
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
    ''' Sets up every object in a fixed order: create and register the wrappers, add the window
    ''' children to Controls, bring them to front, assign properties, Load, GetAllObjects, clear the
    ''' initialising flag, and finally RaiseCreate. Create handlers therefore run only after all
    ''' properties are in place and after lookups by name have been prepared.
    ''' </summary>
    Public Sub Initial()
        ' Stays True until after GetAllObjects. While it is set, each click and internet handler
        ' below exits on its first line, so events fired by the property assignments run no user
        ' logic.
        RunProj.isINITIALIZATED = True
        RunProj.iPathShort = "Pictures"
        ' Plain string concatenation. A pPath that ends in a path separator yields that folder
        ' followed by Pictures; without the trailing separator the two names run together.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The splash form is shown first, and DoEvents lets it paint before the long,
        ' uninterrupted setup below blocks the message loop.
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        Application.DoEvents()
        ProgressForm.ProgressBarValue = 1
        ' From here ProgressBar1 climbs through fixed values, from 0 up to 97, at group
        ' boundaries. It is cosmetic, and a step can be added or removed without affecting the
        ' objects.
        ProgressForm.ProgressBar1.Value = 0
        ' Registration pattern repeated for every object: the wrapper gets its MyObj, shares proj,
        ' points back to itself through obj, and records its own field name in VBname. The window
        ' is made its own MyForm.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj
        ' The form places itself into its own MyObjs array before any child does, using the same
        ' ReDimsO-then-last-index step that every child repeats.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' Each window child sets its MyForm to the window's MyObj and is then stored at the last
        ' index of that form's MyObjs. The eight window children and the window itself all end up
        ' in one array.
        Window10ButtonDownload0.MyObj = New Button(True, True, False)
        Window10ButtonDownload0.MyObj.proj = proj
        Window10ButtonDownload0.MyObj.obj = Window10ButtonDownload0
        Window10ButtonDownload0.MyObj.VBname = "Window10ButtonDownload0"
        Window10ButtonDownload0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonDownload0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonDownload0.MyObj.MyForm.MyObjs(Window10ButtonDownload0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonDownload0.MyObj

        Window10ButtonPause0.MyObj = New Button(True, True, False)
        Window10ButtonPause0.MyObj.proj = proj
        Window10ButtonPause0.MyObj.obj = Window10ButtonPause0
        Window10ButtonPause0.MyObj.VBname = "Window10ButtonPause0"
        Window10ButtonPause0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonPause0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonPause0.MyObj.MyForm.MyObjs(Window10ButtonPause0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPause0.MyObj

        Window10ButtonCancel0.MyObj = New Button(True, True, False)
        Window10ButtonCancel0.MyObj.proj = proj
        Window10ButtonCancel0.MyObj.obj = Window10ButtonCancel0
        Window10ButtonCancel0.MyObj.VBname = "Window10ButtonCancel0"
        Window10ButtonCancel0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonCancel0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonCancel0.MyObj.MyForm.MyObjs(Window10ButtonCancel0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonCancel0.MyObj

        Window10LabelProgress0.MyObj = New Label(True, True, False)
        Window10LabelProgress0.MyObj.proj = proj
        Window10LabelProgress0.MyObj.obj = Window10LabelProgress0
        Window10LabelProgress0.MyObj.VBname = "Window10LabelProgress0"
        Window10LabelProgress0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelProgress0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelProgress0.MyObj.MyForm.MyObjs(Window10LabelProgress0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelProgress0.MyObj

        ProgressForm.ProgressBar1.Value = 6

        Window10Progress_bar10.MyObj = New ProgressBar(True, True, False)
        Window10Progress_bar10.MyObj.proj = proj
        Window10Progress_bar10.MyObj.obj = Window10Progress_bar10
        Window10Progress_bar10.MyObj.VBname = "Window10Progress_bar10"
        Window10Progress_bar10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Progress_bar10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Progress_bar10.MyObj.MyForm.MyObjs(Window10Progress_bar10.MyObj.MyForm.MyObjs.Length - 1) = Window10Progress_bar10.MyObj

        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj

        ' The save dialog is registered in the window's MyObjs exactly like the visible controls,
        ' even though it is left out of Controls.Add later.
        Window10Save_dialog10.MyObj = New SaveDialog(True, True, False)
        Window10Save_dialog10.MyObj.proj = proj
        Window10Save_dialog10.MyObj.obj = Window10Save_dialog10
        Window10Save_dialog10.MyObj.VBname = "Window10Save_dialog10"
        Window10Save_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Save_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Save_dialog10.MyObj.MyForm.MyObjs(Window10Save_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Save_dialog10.MyObj

        Window10Internet10.MyObj = New Internet(True, True, False)
        Window10Internet10.MyObj.proj = proj
        Window10Internet10.MyObj.obj = Window10Internet10
        Window10Internet10.MyObj.VBname = "Window10Internet10"
        Window10Internet10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Internet10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Internet10.MyObj.MyForm.MyObjs(Window10Internet10.MyObj.MyForm.MyObjs.Length - 1) = Window10Internet10.MyObj

        ' The helper form repeats the window's pattern. It is its own MyForm, gets a slot in
        ' RunProj.f, and heads its own MyObjs array.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ProgressForm.ProgressBar1.Value = 12

        ' The ten helpers set MyForm to the helper form, not to the window, so they sit in the
        ' helper form's MyObjs. Their lookup keys therefore start with "_Useful objects".
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj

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

        ProgressForm.ProgressBar1.Value = 19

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

        ProgressForm.ProgressBar1.Value = 25
        ' Only the seven window children other than the save dialog are added to the window's
        ' Controls. The helper objects are added to no Controls collection at all.
        Window10Window10.Controls.Add(Window10ButtonDownload0)
        Window10Window10.Controls.Add(Window10ButtonPause0)
        Window10Window10.Controls.Add(Window10ButtonCancel0)
        Window10Window10.Controls.Add(Window10LabelProgress0)
        ProgressForm.ProgressBar1.Value = 27
        Window10Window10.Controls.Add(Window10Progress_bar10)
        Window10Window10.Controls.Add(Window10Label10)
        Window10Window10.Controls.Add(Window10Internet10)

        ProgressForm.ProgressBar1.Value = 30

        ProgressForm.ProgressBar1.Value = 33

        ProgressForm.ProgressBar1.Value = 35

        ' BringToFront is called in declaration order. This includes the save dialog, which was
        ' never added to Controls.
        Window10ButtonDownload0.BringToFront()
        Window10ButtonPause0.BringToFront()
        Window10ButtonCancel0.BringToFront()
        Window10LabelProgress0.BringToFront()
        Window10Progress_bar10.BringToFront()
        Window10Label10.BringToFront()
        Window10Save_dialog10.BringToFront()
        Window10Internet10.BringToFront()

        ProgressForm.ProgressBar1.Value = 37

        ProgressForm.ProgressBar1.Value = 40

        ProgressForm.ProgressBar1.Value = 43

        ProgressForm.ProgressBar1.Value = 45
        ' Every designer value for the window and its children passes through perevesti with True
        ' before assignment. Booleans are written as "Yes"/"No", and an absent value as "Nothing".
        Window10Window10.Props.AllowRunCopies = perevesti("Yes", True)
        Window10Window10.Props.AssociateWithExtensions = perevesti("", True)
        Window10Window10.Props.AutoScrollMinSizeHeight = perevesti("0", True)
        Window10Window10.Props.AutoScrollMinSizeWidth = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionX = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionY = perevesti("0", True)
        Window10Window10.Props.AutoRun = perevesti("No", True)
        ' Colours are written as three semicolon-separated components. The window and both labels
        ' use the same value, so the label backgrounds match the window.
        Window10Window10.Props.BackColor = perevesti("240; 240; 240;", True)
        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Window10.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10Window10.Props.ControlBox = perevesti("Yes", True)
        Window10Window10.Props.Cursor = perevesti("Default", True)
        Window10Window10.Props.Enabled = perevesti("Yes", True)
        Window10Window10.Props.ForbidClose = perevesti("No", True)
        Window10Window10.Props.ForbidMaximize = perevesti("No", True)
        Window10Window10.Props.ForbidMinimize = perevesti("No", True)
        Window10Window10.Props.ForeColor = perevesti("Black", True)
        Window10Window10.Props.FormBorderStyle = perevesti("Normal", True)
        Window10Window10.Props.Icon = perevesti("Nothing", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' MainForm "Yes" makes both the Disposed handler and the FormClosing handler end the whole
        ' application when this window goes away.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Nothing", True)
        Window10Window10.Props.MaximumHeight = perevesti("0", True)
        Window10Window10.Props.MaximumWidth = perevesti("0", True)
        Window10Window10.Props.MinimumHeight = perevesti("0", True)
        Window10Window10.Props.MinimumWidth = perevesti("0", True)
        ' "Window1" is the form part of every lookup key the handlers use, such as
        ' "Window1.Internet1". Renaming it here breaks all of those lookups.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Opacity = perevesti("100", True)
        Window10Window10.Props.Scroll = perevesti("No", True)
        Window10Window10.Props.ShowIcon = perevesti("Yes", True)
        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)
        Window10Window10.Props.ShowInTray = perevesti("No", True)
        Window10Window10.Props.StartPosition = perevesti("Center screen", True)
        Window10Window10.Props.TabIndex = perevesti("0", True)
        Window10Window10.Props.TabStop = perevesti("Yes", True)
        Window10Window10.Props.Tag = perevesti("", True)
        Window10Window10.Props.Text = perevesti("Download master", True)
        Window10Window10.Props.ToolTip = perevesti("", True)
        Window10Window10.Props.TopMost = perevesti("No", True)
        Window10Window10.Props.TransparentcyKey = perevesti("Nothing", True)
        ' Assigned directly, not through perevesti, unlike the surrounding window properties.
        Window10Window10.StatusTemp = "Normal"
        Window10Window10.Props.X = perevesti("0", True)
        Window10Window10.Props.Y = perevesti("0", True)
        ' The window is 453 by 93. The title label (width 447 at X 3) and the bottom row of
        ' controls (ending at X 442) are laid out to fit inside these numbers.
        Window10Window10.Props.Height = perevesti("93", True)
        Window10Window10.Props.Width = perevesti("453", True)
        Window10Window10.Props.Visible = perevesti("Yes", True)
        ' Height and Width are applied a second time after Visible, with the same values, so the
        ' size in force afterwards is still 93 by 453. The same repeat appears for every visual
        ' child.
        Window10Window10.Props.Height = perevesti("93", True)
        Window10Window10.Props.Width = perevesti("453", True)

        ProgressForm.ProgressBar1.Value = 48
        ' Each button is 82 wide and 23 high on the row at Y 56. Download spans X 8 to 90, Pause
        ' 272 to 354, and Cancel 360 to 442.
        Window10ButtonDownload0.Props.Anchor = perevesti("Left_top", True)
        Window10ButtonDownload0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonDownload0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonDownload0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonDownload0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonDownload0.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10ButtonDownload0.Props.Cursor = perevesti("Default", True)
        Window10ButtonDownload0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonDownload0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonDownload0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonDownload0.Props.FontBold = perevesti("No", True)
        Window10ButtonDownload0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonDownload0.Props.FontItalic = perevesti("No", True)
        Window10ButtonDownload0.Props.FontSize = perevesti("8", True)
        Window10ButtonDownload0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonDownload0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonDownload0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonDownload0.Props.Image = perevesti("Nothing", True)
        Window10ButtonDownload0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonDownload0.Props.Index = perevesti("0", True)
        Window10ButtonDownload0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonDownload0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonDownload0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonDownload0.Props.MinimumWidth = perevesti("0", True)
        ' The Download handler refers to its own wrapper field directly, so nothing looks this
        ' name up.
        Window10ButtonDownload0.Props.Name = perevesti("ButtonDownload", True)
        Window10ButtonDownload0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonDownload0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonDownload0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonDownload0.Props.PaddingTop = perevesti("0", True)
        ' Every control in this window has TabIndex 0, so the tab order comes from whatever rule
        ' breaks ties, not from these values.
        Window10ButtonDownload0.Props.TabIndex = perevesti("0", True)
        Window10ButtonDownload0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonDownload0.Props.Tag = perevesti("", True)
        Window10ButtonDownload0.Props.Text = perevesti("Download", True)
        Window10ButtonDownload0.Props.TextAlign = perevesti("center", True)
        Window10ButtonDownload0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonDownload0.Props.ToolTip = perevesti("", True)
        Window10ButtonDownload0.Props.X = perevesti("8", True)
        Window10ButtonDownload0.Props.Y = perevesti("56", True)
        Window10ButtonDownload0.Props.Height = perevesti("23", True)
        Window10ButtonDownload0.Props.Width = perevesti("82", True)
        Window10ButtonDownload0.Props.Visible = perevesti("Yes", True)
        Window10ButtonDownload0.Props.Height = perevesti("23", True)
        Window10ButtonDownload0.Props.Width = perevesti("82", True)

        ProgressForm.ProgressBar1.Value = 51
        Window10ButtonPause0.Props.Anchor = perevesti("Left_top", True)
        Window10ButtonPause0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonPause0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonPause0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonPause0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonPause0.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10ButtonPause0.Props.Cursor = perevesti("Default", True)
        Window10ButtonPause0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonPause0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonPause0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonPause0.Props.FontBold = perevesti("No", True)
        Window10ButtonPause0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonPause0.Props.FontItalic = perevesti("No", True)
        Window10ButtonPause0.Props.FontSize = perevesti("8", True)
        Window10ButtonPause0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonPause0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonPause0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonPause0.Props.Image = perevesti("Nothing", True)
        Window10ButtonPause0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonPause0.Props.Index = perevesti("0", True)
        Window10ButtonPause0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonPause0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonPause0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonPause0.Props.MinimumWidth = perevesti("0", True)
        ' Looked up by the Pause handler as "Window1.ButtonPause", so the handler must change if
        ' this name changes.
        Window10ButtonPause0.Props.Name = perevesti("ButtonPause", True)
        Window10ButtonPause0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonPause0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonPause0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonPause0.Props.PaddingTop = perevesti("0", True)
        Window10ButtonPause0.Props.TabIndex = perevesti("0", True)
        Window10ButtonPause0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonPause0.Props.Tag = perevesti("", True)
        ' Initial text "Pause". The Pause handler compares against this exact word, ignoring case,
        ' to decide which way to toggle.
        Window10ButtonPause0.Props.Text = perevesti("Pause", True)
        Window10ButtonPause0.Props.TextAlign = perevesti("center", True)
        Window10ButtonPause0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonPause0.Props.ToolTip = perevesti("", True)
        Window10ButtonPause0.Props.X = perevesti("272", True)
        Window10ButtonPause0.Props.Y = perevesti("56", True)
        Window10ButtonPause0.Props.Height = perevesti("23", True)
        Window10ButtonPause0.Props.Width = perevesti("82", True)
        Window10ButtonPause0.Props.Visible = perevesti("Yes", True)
        Window10ButtonPause0.Props.Height = perevesti("23", True)
        Window10ButtonPause0.Props.Width = perevesti("82", True)

        ProgressForm.ProgressBar1.Value = 53
        Window10ButtonCancel0.Props.Anchor = perevesti("Left_top", True)
        Window10ButtonCancel0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10ButtonCancel0.Props.BackColor = perevesti("Nothing", True)
        Window10ButtonCancel0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10ButtonCancel0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10ButtonCancel0.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10ButtonCancel0.Props.Cursor = perevesti("Default", True)
        Window10ButtonCancel0.Props.Dock = perevesti("Nothing", True)
        Window10ButtonCancel0.Props.Enabled = perevesti("Yes", True)
        Window10ButtonCancel0.Props.FlatStyle = perevesti("Default", True)
        Window10ButtonCancel0.Props.FontBold = perevesti("No", True)
        Window10ButtonCancel0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10ButtonCancel0.Props.FontItalic = perevesti("No", True)
        Window10ButtonCancel0.Props.FontSize = perevesti("8", True)
        Window10ButtonCancel0.Props.FontStrikeout = perevesti("No", True)
        Window10ButtonCancel0.Props.FontUnderline = perevesti("No", True)
        Window10ButtonCancel0.Props.ForeColor = perevesti("Black", True)
        Window10ButtonCancel0.Props.Image = perevesti("Nothing", True)
        Window10ButtonCancel0.Props.ImageAlign = perevesti("Center", True)
        Window10ButtonCancel0.Props.Index = perevesti("0", True)
        Window10ButtonCancel0.Props.MaximumHeight = perevesti("0", True)
        Window10ButtonCancel0.Props.MaximumWidth = perevesti("0", True)
        Window10ButtonCancel0.Props.MinimumHeight = perevesti("0", True)
        Window10ButtonCancel0.Props.MinimumWidth = perevesti("0", True)
        Window10ButtonCancel0.Props.Name = perevesti("ButtonCancel", True)
        Window10ButtonCancel0.Props.PaddingBottom = perevesti("0", True)
        Window10ButtonCancel0.Props.PaddingLeft = perevesti("0", True)
        Window10ButtonCancel0.Props.PaddingRight = perevesti("0", True)
        Window10ButtonCancel0.Props.PaddingTop = perevesti("0", True)
        Window10ButtonCancel0.Props.TabIndex = perevesti("0", True)
        Window10ButtonCancel0.Props.TabStop = perevesti("Yes", True)
        Window10ButtonCancel0.Props.Tag = perevesti("", True)
        Window10ButtonCancel0.Props.Text = perevesti("Cancel", True)
        Window10ButtonCancel0.Props.TextAlign = perevesti("center", True)
        Window10ButtonCancel0.Props.TextImageRelation = perevesti("Overlay", True)
        Window10ButtonCancel0.Props.ToolTip = perevesti("", True)
        Window10ButtonCancel0.Props.X = perevesti("360", True)
        Window10ButtonCancel0.Props.Y = perevesti("56", True)
        Window10ButtonCancel0.Props.Height = perevesti("23", True)
        Window10ButtonCancel0.Props.Width = perevesti("82", True)
        Window10ButtonCancel0.Props.Visible = perevesti("Yes", True)
        Window10ButtonCancel0.Props.Height = perevesti("23", True)
        Window10ButtonCancel0.Props.Width = perevesti("82", True)

        ProgressForm.ProgressBar1.Value = 56
        Window10LabelProgress0.Props.Anchor = perevesti("Left_top", True)
        Window10LabelProgress0.Props.AutoEllipsis = perevesti("Yes", True)
        Window10LabelProgress0.Props.BackColor = perevesti("240; 240; 240;", True)
        Window10LabelProgress0.Props.BackgroundImage = perevesti("Nothing", True)
        Window10LabelProgress0.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10LabelProgress0.Props.BorderStyle = perevesti("Nothing", True)
        Window10LabelProgress0.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10LabelProgress0.Props.Cursor = perevesti("Default", True)
        Window10LabelProgress0.Props.Dock = perevesti("Nothing", True)
        Window10LabelProgress0.Props.Enabled = perevesti("Yes", True)
        Window10LabelProgress0.Props.FontBold = perevesti("No", True)
        Window10LabelProgress0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10LabelProgress0.Props.FontItalic = perevesti("No", True)
        Window10LabelProgress0.Props.FontSize = perevesti("8", True)
        Window10LabelProgress0.Props.FontStrikeout = perevesti("No", True)
        Window10LabelProgress0.Props.FontUnderline = perevesti("No", True)
        Window10LabelProgress0.Props.ForeColor = perevesti("Black", True)
        Window10LabelProgress0.Props.Image = perevesti("Nothing", True)
        Window10LabelProgress0.Props.ImageAlign = perevesti("Center", True)
        Window10LabelProgress0.Props.Index = perevesti("0", True)
        Window10LabelProgress0.Props.MaximumHeight = perevesti("0", True)
        Window10LabelProgress0.Props.MaximumWidth = perevesti("0", True)
        Window10LabelProgress0.Props.MinimumHeight = perevesti("0", True)
        Window10LabelProgress0.Props.MinimumWidth = perevesti("0", True)
        ' Looked up as "Window1.LabelProgress" by both the progress handler and the cancel
        ' handler.
        Window10LabelProgress0.Props.Name = perevesti("LabelProgress", True)
        Window10LabelProgress0.Props.PaddingBottom = perevesti("0", True)
        Window10LabelProgress0.Props.PaddingLeft = perevesti("0", True)
        Window10LabelProgress0.Props.PaddingRight = perevesti("0", True)
        Window10LabelProgress0.Props.PaddingTop = perevesti("0", True)
        Window10LabelProgress0.Props.TabIndex = perevesti("0", True)
        Window10LabelProgress0.Props.TabStop = perevesti("Yes", True)
        Window10LabelProgress0.Props.Tag = perevesti("", True)
        ' Starts at "0%", the same text Downloadcancelled writes back, so a cancelled download
        ' returns the label to its first state.
        Window10LabelProgress0.Props.Text = perevesti("0%", True)
        Window10LabelProgress0.Props.TextAlign = perevesti("center", True)
        Window10LabelProgress0.Props.ToolTip = perevesti("", True)
        ' The label spans X 211 to 269 on Y 56 to 77, between the progress bar and the Pause
        ' button (which starts at 272).
        Window10LabelProgress0.Props.X = perevesti("211", True)
        Window10LabelProgress0.Props.Y = perevesti("56", True)
        Window10LabelProgress0.Props.Height = perevesti("21", True)
        Window10LabelProgress0.Props.Width = perevesti("58", True)
        Window10LabelProgress0.Props.Visible = perevesti("Yes", True)
        Window10LabelProgress0.Props.Height = perevesti("21", True)
        Window10LabelProgress0.Props.Width = perevesti("58", True)

        ProgressForm.ProgressBar1.Value = 59
        Window10Progress_bar10.Props.Anchor = perevesti("Left_top", True)
        Window10Progress_bar10.Props.BackColor = perevesti("Sys", True)
        Window10Progress_bar10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Progress_bar10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Progress_bar10.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10Progress_bar10.Props.Cursor = perevesti("Default", True)
        Window10Progress_bar10.Props.Dock = perevesti("Nothing", True)
        Window10Progress_bar10.Props.Enabled = perevesti("Yes", True)
        Window10Progress_bar10.Props.Index = perevesti("0", True)
        Window10Progress_bar10.Props.MarqueeAnimationSpeed = perevesti("100", True)
        ' Maximum 100 with Minimum 0 lets Receiveprogress write the received percent straight into
        ' Value without scaling.
        Window10Progress_bar10.Props.Maximum = perevesti("100", True)
        Window10Progress_bar10.Props.MaximumHeight = perevesti("0", True)
        Window10Progress_bar10.Props.MaximumWidth = perevesti("0", True)
        Window10Progress_bar10.Props.Minimum = perevesti("0", True)
        Window10Progress_bar10.Props.MinimumHeight = perevesti("0", True)
        Window10Progress_bar10.Props.MinimumWidth = perevesti("0", True)
        ' The space in this name is part of the key "Window1.Progress bar1" used by the handlers.
        Window10Progress_bar10.Props.Name = perevesti("Progress bar1", True)
        Window10Progress_bar10.Props.RightToLeftLayout = perevesti("No", True)
        Window10Progress_bar10.Props.StepProgress = perevesti("10", True)
        Window10Progress_bar10.Props.StyleProgress = perevesti("blocks", True)
        Window10Progress_bar10.Props.TabIndex = perevesti("0", True)
        Window10Progress_bar10.Props.TabStop = perevesti("Yes", True)
        Window10Progress_bar10.Props.Tag = perevesti("", True)
        Window10Progress_bar10.Props.ToolTip = perevesti("", True)
        ' The bar spans X 96 to 213 and Y 59 to 77. Its last two pixels of width overlap the
        ' LabelProgress, which starts at X 211.
        Window10Progress_bar10.Props.X = perevesti("96", True)
        Window10Progress_bar10.Props.Y = perevesti("59", True)
        Window10Progress_bar10.Props.Height = perevesti("18", True)
        Window10Progress_bar10.Props.Width = perevesti("117", True)
        Window10Progress_bar10.Props.Visible = perevesti("Yes", True)
        Window10Progress_bar10.Props.Height = perevesti("18", True)
        Window10Progress_bar10.Props.Width = perevesti("117", True)
        ' Value is set last, after Minimum and Maximum have been assigned, and "0" matches the
        ' value Downloadcancelled resets to.
        Window10Progress_bar10.Props.Value = perevesti("0", True)

        ProgressForm.ProgressBar1.Value = 61
        Window10Label10.Props.Anchor = perevesti("Left_top", True)
        Window10Label10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label10.Props.BackColor = perevesti("240; 240; 240;", True)
        Window10Label10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label10.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label10.Props.BackSizeMode(True) = perevesti("Nothing", True)
        Window10Label10.Props.Cursor = perevesti("Default", True)
        Window10Label10.Props.Dock = perevesti("Nothing", True)
        Window10Label10.Props.Enabled = perevesti("Yes", True)
        Window10Label10.Props.FontBold = perevesti("Yes", True)
        Window10Label10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Window10Label10.Props.FontItalic = perevesti("No", True)
        Window10Label10.Props.FontSize = perevesti("16", True)
        Window10Label10.Props.FontStrikeout = perevesti("No", True)
        Window10Label10.Props.FontUnderline = perevesti("No", True)
        Window10Label10.Props.ForeColor = perevesti("82; 130; 254;", True)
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
        ' Title text shown at bold 16 in a colour set as three components, unlike the black 8-size
        ' text of the other controls.
        Window10Label10.Props.Text = perevesti("Algorithm download ", True)
        Window10Label10.Props.TextAlign = perevesti("center", True)
        Window10Label10.Props.ToolTip = perevesti("", True)
        Window10Label10.Props.X = perevesti("3", True)
        Window10Label10.Props.Y = perevesti("8", True)
        ' The title spans X 3 to 450 and Y 8 to 45, above the bottom row that starts at Y 56.
        Window10Label10.Props.Height = perevesti("37", True)
        Window10Label10.Props.Width = perevesti("447", True)
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = perevesti("37", True)
        Window10Label10.Props.Width = perevesti("447", True)

        ProgressForm.ProgressBar1.Value = 64
        ' CheckFileExists "No" with CheckPathExists "Yes" lets the user name a file that does not
        ' exist yet in an existing folder.
        Window10Save_dialog10.Props.CheckFileExists = perevesti("No", True)
        Window10Save_dialog10.Props.CheckPathExists = perevesti("Yes", True)
        Window10Save_dialog10.Props.DefaultExt = perevesti("", True)
        ' Empty here; the Download handler fills it from Getfilename before showing the dialog.
        Window10Save_dialog10.Props.FileName = perevesti("", True)
        ' Two description and pattern pairs separated by bars: the first matches *.exe and the
        ' second *.*. FilterIndex 1 picks the first pair.
        Window10Save_dialog10.Props.Filter = perevesti("Программы|*.exe|Все файлы|*.*", True)
        Window10Save_dialog10.Props.FilterIndex = perevesti("1", True)
        Window10Save_dialog10.Props.Index = perevesti("0", True)
        Window10Save_dialog10.Props.InitialDirectory = perevesti("", True)
        Window10Save_dialog10.Props.Name = perevesti("Save dialog1", True)
        Window10Save_dialog10.Props.Tag = perevesti("", True)
        Window10Save_dialog10.Props.Title = perevesti("", True)
        Window10Save_dialog10.Props.X = perevesti("8", True)
        Window10Save_dialog10.Props.Y = perevesti("8", True)

        ProgressForm.ProgressBar1.Value = 67
        Window10Internet10.Props.Accept = perevesti("image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, application/x-shockwave-flash, application/vnd.ms-excel, application/vnd.ms-powerpoint, application/msword, */*", True)
        Window10Internet10.Props.AllowAutoRedirect = perevesti("No", True)
        Window10Internet10.Props.Anchor = perevesti("Left_top", True)
        Window10Internet10.Props.BackColor = perevesti("Nothing", True)
        Window10Internet10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Internet10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Internet10.Props.BorderStyle = perevesti("Nothing", True)
        ' BufferSize, TimeOut and TimeDelay are plain numbers whose units are defined by the
        ' internet object, not here.
        Window10Internet10.Props.BufferSize = perevesti("5000", True)
        Window10Internet10.Props.ContentQuery = perevesti("", True)
        Window10Internet10.Props.ContentType = perevesti("application/x-www-form-urlencoded", True)
        Window10Internet10.Props.CookiesQueries = perevesti("", True)
        Window10Internet10.Props.Dock = perevesti("Nothing", True)
        ' Starts unpaused, which agrees with the Pause button's initial text "Pause". The Pause
        ' handler keeps the two in step by switching them together.
        Window10Internet10.Props.DownloadPause = perevesti("No", True)
        Window10Internet10.Props.Enabled = perevesti("Yes", True)
        Window10Internet10.Props.EncodingPage = perevesti("windows-1251", True)
        Window10Internet10.Props.FileDownloading = perevesti("No", True)
        ' Request settings: POST with a form-urlencoded content type, no automatic redirects and
        ' no keep-alive.
        Window10Internet10.Props.HttpMethod = perevesti("POST", True)
        Window10Internet10.Props.Index = perevesti("0", True)
        Window10Internet10.Props.KeepAlive = perevesti("No", True)
        Window10Internet10.Props.LanguagePage = perevesti("", True)
        Window10Internet10.Props.MaximumHeight = perevesti("0", True)
        Window10Internet10.Props.MaximumWidth = perevesti("0", True)
        Window10Internet10.Props.MinimumHeight = perevesti("0", True)
        Window10Internet10.Props.MinimumWidth = perevesti("0", True)
        Window10Internet10.Props.Name = perevesti("Internet1", True)
        ' Empty PathForDownloads. The received result is moved to the save dialog's file name in
        ' Receivedresponse.
        Window10Internet10.Props.PathForDownloads = perevesti("", True)
        Window10Internet10.Props.ProxyIp = perevesti("", True)
        Window10Internet10.Props.ProxyPort = perevesti("0", True)
        Window10Internet10.Props.ResultQuery = perevesti("", True)
        Window10Internet10.Props.TabIndex = perevesti("0", True)
        Window10Internet10.Props.TabStop = perevesti("Yes", True)
        Window10Internet10.Props.Tag = perevesti("", True)
        Window10Internet10.Props.TimeDelay = perevesti("0", True)
        Window10Internet10.Props.TimeOut = perevesti("10000", True)
        Window10Internet10.Props.ToolTip = perevesti("", True)
        Window10Internet10.Props.UrlRedirect = perevesti("", True)
        Window10Internet10.Props.UrlReferer = perevesti("", True)
        ' The Download handler reads Urltogo, not the address it passes to Downloadfile, when
        ' building the suggested file name.
        Window10Internet10.Props.UrlToGo = perevesti("http://www.product.example", True)
        Window10Internet10.Props.UserAgent = perevesti("Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; SV1; MyIE2;", True)
        ' A 10 by 15 control at X 431, Y 6. It falls inside the title label's area, which spans X
        ' 3 to 450 and Y 8 to 45.
        Window10Internet10.Props.X = perevesti("431", True)
        Window10Internet10.Props.Y = perevesti("6", True)
        Window10Internet10.Props.Height = perevesti("15", True)
        Window10Internet10.Props.Width = perevesti("10", True)
        Window10Internet10.Props.Visible = perevesti("Yes", True)
        Window10Internet10.Props.Height = perevesti("15", True)
        Window10Internet10.Props.Width = perevesti("10", True)

        ProgressForm.ProgressBar1.Value = 70
        ' Helper names are assigned as plain strings without perevesti. They must match the second
        ' part of keys such as "_Useful objects._Files and paths".
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"

        ProgressForm.ProgressBar1.Value = 73
        _Useful_objects0_Screen0.Props.Name = "_Screen"

        ProgressForm.ProgressBar1.Value = 75
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"

        ProgressForm.ProgressBar1.Value = 78
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"

        ProgressForm.ProgressBar1.Value = 81
        _Useful_objects0_System0.Props.Name = "_System"

        ProgressForm.ProgressBar1.Value = 83
        _Useful_objects0_Registry0.Props.Name = "_Registry"

        ProgressForm.ProgressBar1.Value = 86
        _Useful_objects0_Call_event0.Props.Name = "_Call event"

        ProgressForm.ProgressBar1.Value = 89
        _Useful_objects0_Text0.Props.Name = "_Text"

        ProgressForm.ProgressBar1.Value = 92
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"

        ProgressForm.ProgressBar1.Value = 95
        _Useful_objects0_Date0.Props.Name = "_Date"

        ProgressForm.ProgressBar1.Value = 97
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"
        ' Load is called for the window and its eight children only. The helper form and its
        ' helpers are not loaded here.
        Window10Window10.Load()
        Window10ButtonDownload0.Load()
        Window10ButtonPause0.Load()
        Window10ButtonCancel0.Load()
        Window10LabelProgress0.Load()
        Window10Progress_bar10.Load()
        Window10Label10.Load()
        Window10Save_dialog10.Load()
        Window10Internet10.Load()
        ' Runs after every Props.Name has been assigned and before the flag is cleared, so it sees
        ' the final names the handlers look up.
        RunProj.GetAllObjects()
        ' From this point, the click and internet handlers run their bodies.
        RunProj.isINITIALIZATED = False
        ' Create events fire for the children first and for the window last, all after the flag is
        ' cleared, so create handlers can reach any object by name.
        Window10ButtonDownload0.RaiseCreate()
        Window10ButtonPause0.RaiseCreate()
        Window10ButtonCancel0.RaiseCreate()
        Window10LabelProgress0.RaiseCreate()
        Window10Progress_bar10.RaiseCreate()
        Window10Label10.RaiseCreate()
        Window10Save_dialog10.RaiseCreate()
        Window10Internet10.RaiseCreate()
        Window10Window10.RaiseCreate()
        ' The splash form is hidden only after every create event has returned.
        ProgressForm.Hide()
    End Sub

    ''' <summary>
    ''' When a form whose MainForm is "Yes" is disposed, proj.isCLOSING is set before
    ''' Application.Exit. The FormClosing handlers then take their exit branch instead of cancelling
    ''' and hiding.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed
        If DaOrNet(Window10Window10.Props.MainForm) = True Then proj.isCLOSING = True : Application.Exit()
    End Sub
    Public Sub Window10Window10_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing

        ' ForbidClose is checked first, so a form that forbids closing cancels the close even
        ' while proj.isCLOSING is set.
        If DaOrNet(Window10Window10.Props.ForbidClose) Then
            e.Cancel = True
        ElseIf UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            ' A main form, or any form closing while the application is already shutting down,
            ' hides itself and ends the application.
            Window10Window10.Hide() : Application.Exit()
        Else
            ' Any other form cancels the close and only hides, so its object and state survive and
            ' it can be shown again.
            e.Cancel = True
            Window10Window10.Hide()
        End If

    End Sub
    ''' <summary>
    ''' Initial assigns only Name for the helper form, so the MainForm and ForbidClose values read
    ''' by this pair of handlers are whatever its Props holds by default.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) = True Then proj.isCLOSING = True : Application.Exit()
    End Sub
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing

        ' Same three-way rule as the window: a forbidden close is cancelled, a main or
        ' shutting-down form exits, and anything else hides.
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose) Then
            e.Cancel = True
        ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide() : Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If

    End Sub
    Public Sub Window10ButtonDownload0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonDownload0.Click
        ' Returns at once while Initial is still running.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Every handler creates its event record first and calls Zavershit last, bracketing its
        ' body.
        Dim Esobyt As New PropertysSobyt(Window10ButtonDownload0.MyObj, e, Nothing, "Click")

        ' The download starts before the save dialog is shown, so data may already be arriving
        ' while the user chooses a path.
        RunProj.GetObjFromUniqName("Window1.Internet1").Props.Downloadfile("https://product.example/download/ProductEngLast.exe", "No")
        ' The suggested file name comes from the Files and paths helper's Getfilename applied to
        ' Internet1's Urltogo, read after Downloadfile has been called.
        RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Filename = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfilename(RunProj.GetObjFromUniqName("Window1.Internet1").Props.Urltogo)
        RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Showdialog()
        ' If the dialog reports Wascancel "Yes" (compared ignoring case), the Cancel handler is
        ' called directly with Nothing as its event arguments, which cancels the download that was
        ' already started.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Wascancel) = UCase("Yes")) Then Call Window10ButtonCancel0_Click(Window10ButtonCancel0, Nothing)

        Esobyt.Zavershit()
    End Sub
    Public Sub Window10ButtonPause0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonPause0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Esobyt As New PropertysSobyt(Window10ButtonPause0.MyObj, e, Nothing, "Click")

        ' The button text is the only paused/running state kept here. With text "Pause" the
        ' download is paused and the text becomes "Resume"; the next click sees "Resume", which
        ' differs from "PAUSE", and takes the Else branch.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.ButtonPause").Props.Text) = UCase("Pause")) Then
            RunProj.GetObjFromUniqName("Window1.Internet1").Props.Downloadpause = "Yes"
            RunProj.GetObjFromUniqName("Window1.ButtonPause").Props.Text = "Resume"
        Else
            ' Resuming sets Downloadpause back to "No" and restores the text "Pause", so the next
            ' click pauses again.
            RunProj.GetObjFromUniqName("Window1.Internet1").Props.Downloadpause = "No"
            RunProj.GetObjFromUniqName("Window1.ButtonPause").Props.Text = "Pause"
        End If

        Esobyt.Zavershit()
    End Sub
    Public Sub Window10ButtonCancel0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10ButtonCancel0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Esobyt As New PropertysSobyt(Window10ButtonCancel0.MyObj, e, Nothing, "Click")

        ' This call only cancels the transfer. The label and bar are reset in
        ' Window10Internet10_Downloadcancelled, not here.
        RunProj.GetObjFromUniqName("Window1.Internet1").Props.Downloadcancel()

        Esobyt.Zavershit()
    End Sub
    ''' <summary>
    ''' Runs when the internet object reports its response. It relies on the save dialog's Filename
    ''' already holding the chosen target.
    ''' </summary>
    Public Sub Window10Internet10_Receivedresponse(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10Internet10.ReceivedResponse
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Esobyt As New PropertysSobyt(Window10Internet10.MyObj, e, Nothing, "Received response")
        ' Moves whatever Resultquery names to the save dialog's Filename, then opens the folder
        ' for that same file name.
        RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Move(RunProj.GetObjFromUniqName("Window1.Internet1").Props.Resultquery, RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Filename)
        RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Opendirectory(RunProj.GetObjFromUniqName("Window1.Save dialog1").Props.Filename)

        Esobyt.Zavershit()
    End Sub
    Public Sub Window10Internet10_Receiveprogress(ByVal sender As System.Object, ByVal e As WinsockReceiveProgressEventArgs) Handles Window10Internet10.ReceiveProgress
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim Esobyt As New PropertysSobyt(Window10Internet10.MyObj, e, Nothing, "Receive progress")
        ' The percent is read from the event record's ParamyUp under MyZnak followed by "RECEIVED
        ' PERCENT". For a value of 42, the label becomes "42%" and the bar's Value becomes 42,
        ' which lies inside the 0 to 100 range set in Initial.
        RunProj.GetObjFromUniqName("Window1.LabelProgress").Props.Text = Esobyt.ParamyUp.Item(MyZnak & "RECEIVED PERCENT") & "%"
        RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Value = Esobyt.ParamyUp.Item(MyZnak & "RECEIVED PERCENT")

        Esobyt.Zavershit()
    End Sub
    Public Sub Window10Internet10_Downloadcancelled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Window10Internet10.DownloadCancelled
        If RunProj.isINITIALIZATED Then Exit Sub
        ' Puts both progress displays back to their Initial values: "0%" on the label and "0" on
        ' the bar.
        Dim Esobyt As New PropertysSobyt(Window10Internet10.MyObj, e, Nothing, "Download cancelled")
        RunProj.GetObjFromUniqName("Window1.LabelProgress").Props.Text = "0%"
        RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Value = "0"

        Esobyt.Zavershit()
    End Sub
End Module
