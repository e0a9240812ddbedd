''' <summary>
''' Builds a small two-window program at start-up and wires up its event handlers. Initial runs once
''' and follows a fixed order: it creates wrapper objects and links each to its owning form,
''' registers them, assigns their properties from designer-style strings, and loads the visible
''' objects. Only after that does it clear RunProj.isINITIALIZATED and raise the Create events.
''' Every event handler exits early while that flag is set, so events raised during loading do no
''' work. The window's handlers move it between the taskbar and the tray, and the close handlers
''' decide whether closing exits the program or only hides the window.
''' </summary>
Module CodeAlg
    ''' <summary>
    ''' Main window wrapper. Initial attaches a Forms object to it, registers it in RunProj.f, and
    ''' makes it the owner of the context menu and its three items.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF
    Public WithEvents Window10Context_menu10 As New runCM
    ''' <summary>
    ''' Module fields are initialised in declaration order, so Window10Context_menu10 above already
    ''' exists when its CnMn is read here. Moving this line above that field would make the read run
    ''' against Nothing.
    ''' </summary>
    Public WithEvents Window10Context_menu10CnMn As ContextMenuStrip = Window10Context_menu10.CnMn
    ''' <summary>
    ''' Each of the three item wrappers is later added to the context menu by addMMenuItem, in the
    ''' order Open, Split, Exit.
    ''' </summary>
    Public WithEvents Window10Context_menu1ItemOpen0 As New runMMs
    Public WithEvents Window10Context_menu1ItemSplit0 As New runMMs
    Public WithEvents Window10Context_menu1ItemExit0 As New runMMs
    ''' <summary>
    ''' Second form; it only owns the helper components below. Initial gives it nothing but a Name
    ''' and never calls its Load.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    ''' <summary>
    ''' The string passed here matches the one given to its Poleznie wrapper and the Props.Name set
    ''' near the end of Initial, so all three must be changed together.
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
    ''' Runs the set-up in phases: create and register wrappers, add items to the menu, order them,
    ''' set properties, call Load, then raise Create. Later phases use links made by earlier ones,
    ''' such as owner forms and menu membership, so the phases cannot be reordered.
    ''' </summary>
    Public Sub Initial()
        ' Kept True until all objects are built and loaded. Each handler below checks it and
        ' returns, so nothing reacts to the property changes made during set-up.
        RunProj.isINITIALIZATED = True
        ' iPath is built by plain concatenation with no separator added, so the result depends on
        ' how pPath ends.
        RunProj.iPathShort = "Pictures" : RunProj.iPath = RunProj.pPath + RunProj.iPathShort

        ' The progress window is shown before the long build. DoEvents lets it paint before the UI
        ' thread is blocked by the steps below.
        ProgressForm.Label1.Text = "Load..." : ProgressForm.Show()

        Application.DoEvents()

        ProgressForm.ProgressBarValue = 1

        ' The bar then moves upward in fixed steps through the phases, reaching 96 before the
        ' progress window is hidden.
        ProgressForm.ProgressBar1.Value = 0


        ' Every wrapper is set up the same way: proj, a back reference to the event-raising field
        ' in obj, a VBname string identical to the field's own name, and an owner form. Renaming a
        ' field means changing its VBname string too.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' The window is its own owner, so the MyForm lookups in the registration below reach this
        ' same Forms object.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj


        ' The form goes into the last slot of RunProj.f. This relies on ReDims just before it
        ' leaving that slot free; otherwise the entry already there would be overwritten.
        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj

        ' The window adds itself to its owner's MyObjs list, which it heads, using the same
        ' last-slot pattern as RunProj.f.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' The context menu is owned by the main window, so its entry goes into the window's MyObjs
        ' after the window's own entry.
        Window10Context_menu10.MyObj = New CMenu(True, True, False)
        Window10Context_menu10.MyObj.proj = proj
        Window10Context_menu10.MyObj.obj = Window10Context_menu10
        Window10Context_menu10.MyObj.VBname = "Window10Context_menu10"
        ' Sets the owner before the registration lines that follow, which go through MyForm to
        ' find the list to add to.
        Window10Context_menu10.MyObj.MyObj.MyForm = Window10Window10.MyObj


        ReDimsO(Window10Context_menu10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Context_menu10.MyObj.MyForm.MyObjs(Window10Context_menu10.MyObj.MyForm.MyObjs.Length - 1) = Window10Context_menu10.MyObj

        ' The three menu items use the same set-up and owner. Their MyObjs entries follow in order
        ' Open, Split, Exit.
        Window10Context_menu1ItemOpen0.MyObj = New MMenus(True, True, False, False)
        Window10Context_menu1ItemOpen0.MyObj.proj = proj
        Window10Context_menu1ItemOpen0.MyObj.obj = Window10Context_menu1ItemOpen0
        Window10Context_menu1ItemOpen0.MyObj.VBname = "Window10Context_menu1ItemOpen0"
        Window10Context_menu1ItemOpen0.MyObj.MyObj.MyForm = Window10Window10.MyObj


        ReDimsO(Window10Context_menu1ItemOpen0.MyObj.MyForm.MyObjs, 0, 0)
        Window10Context_menu1ItemOpen0.MyObj.MyForm.MyObjs(Window10Context_menu1ItemOpen0.MyObj.MyForm.MyObjs.Length - 1) = Window10Context_menu1ItemOpen0.MyObj

        Window10Context_menu1ItemSplit0.MyObj = New MMenus(True, True, False, False)
        Window10Context_menu1ItemSplit0.MyObj.proj = proj
        Window10Context_menu1ItemSplit0.MyObj.obj = Window10Context_menu1ItemSplit0
        Window10Context_menu1ItemSplit0.MyObj.VBname = "Window10Context_menu1ItemSplit0"
        Window10Context_menu1ItemSplit0.MyObj.MyObj.MyForm = Window10Window10.MyObj


        ReDimsO(Window10Context_menu1ItemSplit0.MyObj.MyForm.MyObjs, 0, 0)
        Window10Context_menu1ItemSplit0.MyObj.MyForm.MyObjs(Window10Context_menu1ItemSplit0.MyObj.MyForm.MyObjs.Length - 1) = Window10Context_menu1ItemSplit0.MyObj

        Window10Context_menu1ItemExit0.MyObj = New MMenus(True, True, False, False)
        Window10Context_menu1ItemExit0.MyObj.proj = proj
        Window10Context_menu1ItemExit0.MyObj.obj = Window10Context_menu1ItemExit0
        Window10Context_menu1ItemExit0.MyObj.VBname = "Window10Context_menu1ItemExit0"
        Window10Context_menu1ItemExit0.MyObj.MyObj.MyForm = Window10Window10.MyObj


        ReDimsO(Window10Context_menu1ItemExit0.MyObj.MyForm.MyObjs, 0, 0)
        Window10Context_menu1ItemExit0.MyObj.MyForm.MyObjs(Window10Context_menu1ItemExit0.MyObj.MyForm.MyObjs.Length - 1) = Window10Context_menu1ItemExit0.MyObj

        ProgressForm.ProgressBar1.Value = 7

        ' The helper form is set up like the main window and is its own owner. It takes the next
        ' slot of RunProj.f after the window.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj


        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' Each helper wrapper is owned by the helper form rather than the main window, so its
        ' entry goes into that form's MyObjs.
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

        ProgressForm.ProgressBar1.Value = 15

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

        _Useful_objects0_Date0.MyObj = New Poleznie("_Date")
        _Useful_objects0_Date0.MyObj.proj = proj
        _Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0
        _Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
        _Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj


        ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj

        ProgressForm.ProgressBar1.Value = 23

        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj


        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj

        ProgressForm.ProgressBar1.Value = 25

        ' Menu membership is added in the same order as the Position values 0, 1 and 2 assigned to
        ' the items later.
        Window10Context_menu10.MyObj.addMMenuItem(Window10Context_menu1ItemOpen0.MyObj)
        Window10Context_menu10.MyObj.addMMenuItem(Window10Context_menu1ItemSplit0.MyObj)
        Window10Context_menu10.MyObj.addMMenuItem(Window10Context_menu1ItemExit0.MyObj)

        ProgressForm.ProgressBar1.Value = 28

        ProgressForm.ProgressBar1.Value = 31

        ProgressForm.ProgressBar1.Value = 34

        ProgressForm.ProgressBar1.Value = 35

        ' Calls run in reverse of menu order and end with the menu itself, so Open is brought
        ' forward after Split and Exit, and the menu after all three.
        Window10Context_menu1ItemExit0.BringToFront()

        Window10Context_menu1ItemSplit0.BringToFront()

        Window10Context_menu1ItemOpen0.BringToFront()

        Window10Context_menu10.BringToFront()

        ProgressForm.ProgressBar1.Value = 38

        ProgressForm.ProgressBar1.Value = 41

        ProgressForm.ProgressBar1.Value = 44

        ProgressForm.ProgressBar1.Value = 45

        ' Each property is set from the string the designer stored, passed through perevesti with
        ' True. Yes/No strings stand for flags and "Nothing" stands for no value.
        Window10Window10.Props.AutoScrollMinSizeHeight = perevesti("0", True)

        Window10Window10.Props.AutoScrollMinSizeWidth = perevesti("0", True)

        Window10Window10.Props.AutoScrollPositionX = perevesti("0", True)

        Window10Window10.Props.AutoScrollPositionY = perevesti("0", True)

        ' The colour is written as three numbers separated by semicolons, in the same string form
        ' the designer saves.
        Window10Window10.Props.BackColor = perevesti("240; 240; 240;", True)

        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)

        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)

        Window10Window10.Props.CancelClose = perevesti("No", True)

        ' The window refers to its menu by name. This string must match the Name given to
        ' Window10Context_menu10 further down.
        Window10Window10.Props.ContextMenuStrip = perevesti("Context menu1", True)

        Window10Window10.Props.ControlBox = perevesti("Yes", True)

        Window10Window10.Props.Cursor = perevesti("Default", True)

        Window10Window10.Props.Enabled = perevesti("Yes", True)

        Window10Window10.Props.ForeColor = perevesti("Black", True)

        Window10Window10.Props.FormBorderStyle = perevesti("Normal", True)

        ' The path is relative and starts with the same "Pictures" folder name stored in
        ' RunProj.iPathShort.
        Window10Window10.Props.Icon = perevesti("Pictures\Picture1.ico", True)

        Window10Window10.Props.Index = perevesti("0", True)

        ' MainForm being Yes is what makes closing or disposing this window end the program in the
        ' handlers below.
        Window10Window10.Props.MainForm = perevesti("Yes", True)

        Window10Window10.Props.MainMenuStrip = perevesti("Nothing", True)

        Window10Window10.Props.MaximumHeight = perevesti("0", True)

        Window10Window10.Props.MaximumWidth = perevesti("0", True)

        Window10Window10.Props.MinimumHeight = perevesti("0", True)

        Window10Window10.Props.MinimumWidth = perevesti("0", True)

        ' The handlers below look this window up as "Window1.Window1", so renaming it means
        ' changing those lookups as well.
        Window10Window10.Props.Name = perevesti("Window1", True)

        Window10Window10.Props.Opacity = perevesti("100", True)

        Window10Window10.Props.Scroll = perevesti("No", True)

        Window10Window10.Props.ShowIcon = perevesti("Yes", True)

        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)

        Window10Window10.Props.ShowInTray = perevesti("No", True)

        ' With this start position, the window is placed at the X and Y values set after it, both
        ' 0.
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)

        Window10Window10.Props.TabIndex = perevesti("0", True)

        Window10Window10.Props.TabStop = perevesti("Yes", True)

        Window10Window10.Props.Tag = perevesti("", True)

        Window10Window10.Props.Text = perevesti("Окно1", True)

        Window10Window10.Props.TopMost = perevesti("No", True)

        Window10Window10.Props.TransparentcyKey = perevesti("Nothing", True)

        ' StatusTemp is assigned directly rather than through perevesti, and it is set before the
        ' coordinates, size and visibility.
        Window10Window10.StatusTemp = "Normal"

        Window10Window10.Props.X = perevesti("0", True)

        Window10Window10.Props.Y = perevesti("0", True)

        Window10Window10.Props.Height = perevesti("320", True)

        Window10Window10.Props.Width = perevesti("500", True)

        ' Visibility is set after position and size. The size is then assigned again with the same
        ' 320 by 500 values.
        Window10Window10.Props.Visible = perevesti("Yes", True)

        Window10Window10.Props.Height = perevesti("320", True)

        Window10Window10.Props.Width = perevesti("500", True)

        ProgressForm.ProgressBar1.Value = 48

        ' Only index, name, owner and an 8, 8 position are set for the menu. It is tied to the
        ' window through the ContextMenuStrip name above.
        Window10Context_menu10.Props.Index = perevesti("0", True)

        Window10Context_menu10.Props.Name = perevesti("Context menu1", True)

        Window10Context_menu10.Props.OwnerObject = perevesti("Nothing", True)

        Window10Context_menu10.Props.X = perevesti("8", True)

        Window10Context_menu10.Props.Y = perevesti("8", True)

        ProgressForm.ProgressBar1.Value = 51

        ' The three items get the same set of properties. They differ only in Name, Text and
        ' Position, and Position follows the order of the addMMenuItem calls.
        Window10Context_menu1ItemOpen0.Props.Alignment = perevesti("Yes", True)

        Window10Context_menu1ItemOpen0.Props.AutoToolTip = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.BackColor = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.BackgroundImage = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.BackgroundImageLayout = perevesti("Tile", True)

        Window10Context_menu1ItemOpen0.Props.CheckOnClick = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.Checked = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.DisplayStyle = perevesti("Image and text", True)

        Window10Context_menu1ItemOpen0.Props.DropDown = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.Enabled = perevesti("Yes", True)

        Window10Context_menu1ItemOpen0.Props.FontBold = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)

        Window10Context_menu1ItemOpen0.Props.FontItalic = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.FontSize = perevesti("9", True)

        Window10Context_menu1ItemOpen0.Props.FontStrikeout = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.FontUnderline = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.ForeColor = perevesti("Black", True)

        Window10Context_menu1ItemOpen0.Props.Image = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.ImageAlign = perevesti("Center", True)

        Window10Context_menu1ItemOpen0.Props.ImageScaling = perevesti("No", True)

        Window10Context_menu1ItemOpen0.Props.ImageTransparentColor = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.Index = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.Name = perevesti("Context menu1ItemOpen", True)

        Window10Context_menu1ItemOpen0.Props.PaddingBottom = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.PaddingLeft = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.PaddingRight = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.PaddingTop = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.Position = perevesti("0", True)

        Window10Context_menu1ItemOpen0.Props.ShortcutKeys = perevesti("Nothing", True)

        Window10Context_menu1ItemOpen0.Props.ShowShortcutKeys = perevesti("Yes", True)

        Window10Context_menu1ItemOpen0.Props.Tag = perevesti("", True)

        Window10Context_menu1ItemOpen0.Props.Text = perevesti("Открыть программу", True)

        Window10Context_menu1ItemOpen0.Props.TextDirection = perevesti("Horizontal0", True)

        Window10Context_menu1ItemOpen0.Props.TextImageRelation = perevesti("Overlay", True)

        Window10Context_menu1ItemOpen0.Props.ToolTipText = perevesti("", True)

        Window10Context_menu1ItemOpen0.Props.Visible = perevesti("Yes", True)

        ProgressForm.ProgressBar1.Value = 55

        Window10Context_menu1ItemSplit0.Props.Alignment = perevesti("Yes", True)

        Window10Context_menu1ItemSplit0.Props.AutoToolTip = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.BackColor = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.BackgroundImage = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.BackgroundImageLayout = perevesti("Tile", True)

        Window10Context_menu1ItemSplit0.Props.CheckOnClick = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.Checked = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.DisplayStyle = perevesti("Image and text", True)

        Window10Context_menu1ItemSplit0.Props.DropDown = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.Enabled = perevesti("Yes", True)

        Window10Context_menu1ItemSplit0.Props.FontBold = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)

        Window10Context_menu1ItemSplit0.Props.FontItalic = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.FontSize = perevesti("9", True)

        Window10Context_menu1ItemSplit0.Props.FontStrikeout = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.FontUnderline = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.ForeColor = perevesti("Black", True)

        Window10Context_menu1ItemSplit0.Props.Image = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.ImageAlign = perevesti("Center", True)

        Window10Context_menu1ItemSplit0.Props.ImageScaling = perevesti("No", True)

        Window10Context_menu1ItemSplit0.Props.ImageTransparentColor = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.Index = perevesti("0", True)

        Window10Context_menu1ItemSplit0.Props.Name = perevesti("Context menu1ItemSplit", True)

        Window10Context_menu1ItemSplit0.Props.PaddingBottom = perevesti("0", True)

        Window10Context_menu1ItemSplit0.Props.PaddingLeft = perevesti("0", True)

        Window10Context_menu1ItemSplit0.Props.PaddingRight = perevesti("0", True)

        Window10Context_menu1ItemSplit0.Props.PaddingTop = perevesti("0", True)

        ' Position 1 puts this item between Open at 0 and Exit at 2.
        Window10Context_menu1ItemSplit0.Props.Position = perevesti("1", True)

        Window10Context_menu1ItemSplit0.Props.ShortcutKeys = perevesti("Nothing", True)

        Window10Context_menu1ItemSplit0.Props.ShowShortcutKeys = perevesti("Yes", True)

        Window10Context_menu1ItemSplit0.Props.Tag = perevesti("", True)

        ' The text of this item is the single character "-", unlike the other two items.
        Window10Context_menu1ItemSplit0.Props.Text = perevesti("-", True)

        Window10Context_menu1ItemSplit0.Props.TextDirection = perevesti("Horizontal0", True)

        Window10Context_menu1ItemSplit0.Props.TextImageRelation = perevesti("Overlay", True)

        Window10Context_menu1ItemSplit0.Props.ToolTipText = perevesti("", True)

        Window10Context_menu1ItemSplit0.Props.Visible = perevesti("Yes", True)

        ProgressForm.ProgressBar1.Value = 58

        Window10Context_menu1ItemExit0.Props.Alignment = perevesti("Yes", True)

        Window10Context_menu1ItemExit0.Props.AutoToolTip = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.BackColor = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.BackgroundImage = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.BackgroundImageLayout = perevesti("Tile", True)

        Window10Context_menu1ItemExit0.Props.CheckOnClick = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.Checked = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.DisplayStyle = perevesti("Image and text", True)

        Window10Context_menu1ItemExit0.Props.DropDown = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.Enabled = perevesti("Yes", True)

        Window10Context_menu1ItemExit0.Props.FontBold = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)

        Window10Context_menu1ItemExit0.Props.FontItalic = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.FontSize = perevesti("9", True)

        Window10Context_menu1ItemExit0.Props.FontStrikeout = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.FontUnderline = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.ForeColor = perevesti("Black", True)

        Window10Context_menu1ItemExit0.Props.Image = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.ImageAlign = perevesti("Center", True)

        Window10Context_menu1ItemExit0.Props.ImageScaling = perevesti("No", True)

        Window10Context_menu1ItemExit0.Props.ImageTransparentColor = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.Index = perevesti("0", True)

        Window10Context_menu1ItemExit0.Props.Name = perevesti("Context menu1ItemExit", True)

        Window10Context_menu1ItemExit0.Props.PaddingBottom = perevesti("0", True)

        Window10Context_menu1ItemExit0.Props.PaddingLeft = perevesti("0", True)

        Window10Context_menu1ItemExit0.Props.PaddingRight = perevesti("0", True)

        Window10Context_menu1ItemExit0.Props.PaddingTop = perevesti("0", True)

        Window10Context_menu1ItemExit0.Props.Position = perevesti("2", True)

        Window10Context_menu1ItemExit0.Props.ShortcutKeys = perevesti("Nothing", True)

        Window10Context_menu1ItemExit0.Props.ShowShortcutKeys = perevesti("Yes", True)

        Window10Context_menu1ItemExit0.Props.Tag = perevesti("", True)

        Window10Context_menu1ItemExit0.Props.Text = perevesti("Выход", True)

        Window10Context_menu1ItemExit0.Props.TextDirection = perevesti("Horizontal0", True)

        Window10Context_menu1ItemExit0.Props.TextImageRelation = perevesti("Overlay", True)

        Window10Context_menu1ItemExit0.Props.ToolTipText = perevesti("", True)

        Window10Context_menu1ItemExit0.Props.Visible = perevesti("Yes", True)

        ProgressForm.ProgressBar1.Value = 62

        ' The helper form and its components only get their names, assigned as plain strings
        ' without perevesti. Each name equals the string given to its constructor.
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"

        ProgressForm.ProgressBar1.Value = 65

        _Useful_objects0_Screen0.Props.Name = "_Screen"

        ProgressForm.ProgressBar1.Value = 69

        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"

        ProgressForm.ProgressBar1.Value = 72

        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"

        ProgressForm.ProgressBar1.Value = 75

        _Useful_objects0_System0.Props.Name = "_System"

        ProgressForm.ProgressBar1.Value = 79

        _Useful_objects0_Registry0.Props.Name = "_Registry"

        ProgressForm.ProgressBar1.Value = 82

        _Useful_objects0_Call_event0.Props.Name = "_Call event"

        ProgressForm.ProgressBar1.Value = 86

        _Useful_objects0_Text0.Props.Name = "_Text"

        ProgressForm.ProgressBar1.Value = 89

        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"

        ProgressForm.ProgressBar1.Value = 93

        _Useful_objects0_Date0.Props.Name = "_Date"

        ProgressForm.ProgressBar1.Value = 96

        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"

        ' Load is called only for the main window, its menu and the items, while the
        ' initialisation flag is still True. The helper form and its components are not loaded
        ' here.
        Window10Window10.Load()
        Window10Context_menu10.Load()
        Window10Context_menu1ItemOpen0.Load()
        Window10Context_menu1ItemSplit0.Load()
        Window10Context_menu1ItemExit0.Load()

        ' GetAllObjects runs before the flag is cleared. Clearing it is what lets the handlers
        ' below respond, starting with the Create events raised next.
        RunProj.GetAllObjects() : RunProj.isINITIALIZATED = False

        ' Create is raised for the menu and items first and for the window last.
        Window10Context_menu10.RaiseCreate()
        Window10Context_menu1ItemOpen0.RaiseCreate()
        Window10Context_menu1ItemSplit0.RaiseCreate()
        Window10Context_menu1ItemExit0.RaiseCreate()
        Window10Window10.RaiseCreate()

        ProgressForm.Hide()

    End Sub

    ''' <summary>
    ''' When a form marked as main is disposed, isCLOSING is set before exiting, so any FormClosing
    ''' handler that runs during shutdown takes its exit branch instead of cancelling.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(sender As Object, e As EventArgs) Handles Window10Window10.Disposed
        If DaOrNet(Window10Window10.Props.MainForm) Then
            proj.isCLOSING = True : Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' CancelClose is checked first and wins over everything else: the close is cancelled and the
    ''' window stays as it is.
    ''' </summary>
    Public Sub Window10Window10_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing
        If DaOrNet(Window10Window10.Props.CancelClose) Then
            e.Cancel = True : Exit Sub
        End If

        ' The main-form test compares upper-cased text against the translated word, so any letter
        ' case matches. isCLOSING forces this branch once shutdown has begun.
        If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            Window10Window10.Hide() : Application.Exit()

        Else


            ' A form that is not main is not closed: the close is cancelled and the window is only
            ' hidden, so the same object can be shown again.
            e.Cancel = True : Window10Window10.Hide()

        End If

    End Sub

    ''' <summary>
    ''' Same rule as for the main window. Because Initial sets only a Name for this form, the
    ''' outcome depends on the MainForm value the wrapper holds otherwise.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As Object, e As EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True : Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Same close logic as the main window: CancelClose first, then exit for a main form or during
    ''' shutdown, otherwise cancel and hide.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
            e.Cancel = True : Exit Sub
        End If

        If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide() : Application.Exit()

        Else


            e.Cancel = True : _Useful_objects0_Useful_objects0.Hide()

        End If

    End Sub

    ''' <summary>
    ''' On minimise, the window is taken out of the taskbar and shown in the tray. Double-clicking
    ''' the tray icon or choosing Open brings it back.
    ''' </summary>
    Public Sub Window10Window10_Minimize(sender As Object, e As EventArgs) Handles Window10Window10.Minimize
        If RunProj.isINITIALIZATED Then Exit Sub

        ' Each handler builds a PropertysSobyt for the object and event name before its action and
        ' calls Zavershit after it.
        Dim Sob As New PropertysSobyt(Window10Window10.MyObj, e, Nothing, "Minimize")

        ' VB member names ignore case, so Showintaskbar and Showintray are the same properties set
        ' as ShowInTaskbar and ShowInTray in Initial. The window is found by the name string
        ' "Window1.Window1", not through the field.
        RunProj.GetObjFromUniqName("Window1.Window1").Props.Showintaskbar = "No"

        RunProj.GetObjFromUniqName("Window1.Window1").Props.Showintray = "Yes"


        Sob.Zavershit()

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon calls Maximizefromtray on the window looked up by name, the
    ''' same action as the Open menu item.
    ''' </summary>
    Public Sub Window10Window10_Doubleclicktray(sender As Object, e As EventArgs) Handles Window10Window10.DoubleClickTray
        If RunProj.isINITIALIZATED Then Exit Sub

        Dim Sob As New PropertysSobyt(Window10Window10.MyObj, e, Nothing, "Double click tray")

        RunProj.GetObjFromUniqName("Window1.Window1").Props.Maximizefromtray()


        Sob.Zavershit()

    End Sub

    ''' <summary>
    ''' A click on the window itself sends it to the tray through Minimizetotray.
    ''' </summary>
    Public Sub Window10Window10_Click(sender As Object, e As EventArgs) Handles Window10Window10.Click
        If RunProj.isINITIALIZATED Then Exit Sub

        Dim Sob As New PropertysSobyt(Window10Window10.MyObj, e, Nothing, "Click")

        RunProj.GetObjFromUniqName("Window1.Window1").Props.Minimizetotray()


        Sob.Zavershit()

    End Sub

    ''' <summary>
    ''' The Open item does the same restore as a double-click on the tray icon. The Split item has
    ''' no click handler here.
    ''' </summary>
    Public Sub Window10Context_menu1ItemOpen0_Click(sender As Object, e As EventArgs) Handles Window10Context_menu1ItemOpen0.Click
        If RunProj.isINITIALIZATED Then Exit Sub

        Dim Sob As New PropertysSobyt(Window10Context_menu1ItemOpen0.MyObj, e, Nothing, "Click")

        RunProj.GetObjFromUniqName("Window1.Window1").Props.Maximizefromtray()


        Sob.Zavershit()

    End Sub

    ''' <summary>
    ''' Exit uses End, which stops the program at once instead of going through the window's
    ''' FormClosing path with its CancelClose and MainForm checks.
    ''' </summary>
    Public Sub Window10Context_menu1ItemExit0_Click(sender As Object, e As EventArgs) Handles Window10Context_menu1ItemExit0.Click
        If RunProj.isINITIALIZATED Then Exit Sub

        Dim Sob As New PropertysSobyt(Window10Context_menu1ItemExit0.MyObj, e, Nothing, "Click")

        End


        Sob.Zavershit()

    End Sub

End Module
