Partial Module CodeAlg
    ' The objects that the handlers name and that no other file declares.
    Public Window10LabelLoad0 As New runLb
    ''' <summary>
    ''' The tool panel that runs along the top of Window1. Initial builds it right after the window
    ''' and before any of its seven items, and it is the first control added to the window.
    ''' </summary>
    Public Window10Tool_panel10 As New runTPl
    ''' <summary>
    ''' Holds the ';'-separated list of paths while the Delete item runs. The handler copies
    ''' MemoryFile into it, then takes one part of it per step, so "a;b" gives two deletions.
    ''' </summary>
    Public Window10MemoryFiles0 As New runM
    ''' <summary>
    ''' The number of parts in MemoryFiles, counted by Splitcount before the delete loop starts. The
    ''' loop runs while the counter is at most this value, and both are compared as numbers.
    ''' </summary>
    Public Window10MemoryQuantityFiles0 As New runM
    ''' <summary>
    ''' The position in MemoryFiles during the delete loop, starting at 1. It is set to 1 before the
    ''' loop and raised by one after each Delete call. For three paths the loop ends when it reaches
    ''' 4.
    ''' </summary>
    Public Window10MemoryCounter0 As New runM
    ''' <summary>
    ''' The current path. The Delete and double-click handlers read it right after they call
    ''' Window10MemoryToCreatePath0_Changingvalue. Inside the delete loop it is overwritten with one
    ''' part of MemoryFiles at a time.
    ''' </summary>
    Public Window10MemoryFile0 As New runM
    Public Window10MemoryExtention0 As New runM
    Public Window10MemorySize0 As New runM
    ''' <summary>
    ''' Receives Table1's Selectedrows in the Delete handler and its Linenumber in the double-click
    ''' handler. In both cases this happens just before Window10MemoryToCreatePath0_Changingvalue is
    ''' called.
    ''' </summary>
    Public Window10MemoryRowNumber0 As New runM
    Public Window10MemoryCopy0 As New runM
    Public Window10MemoryCut0 As New runM
    Public Window10MemoryNewName0 As New runM
    ''' <summary>
    ''' Each member of the _Useful objects form is created with the same name string that Initial
    ''' later passes to Poleznie and writes to Props.Name. The handlers reach these members by keys
    ''' such as "_Useful objects._Text".
    ''' </summary>
    Public _Useful_objects0_Screen0 As New PoleznieObj("_Screen")
    ''' <summary>
    ''' Provides Delete, Existpath and Existfile to the handlers. Double-click tests Existpath
    ''' before Existfile, so a path that passes both checks opens in the list instead of being
    ''' launched.
    ''' </summary>
    Public _Useful_objects0_Files_and_paths0 As New PoleznieObj("_Files and paths")
    Public _Useful_objects0_Interrupts0 As New PoleznieObj("_Interrupts")
    ''' <summary>
    ''' Its Run launches a file from the double-click handler, with an empty second argument.
    ''' </summary>
    Public _Useful_objects0_System0 As New PoleznieObj("_System")
    Public _Useful_objects0_Registry0 As New PoleznieObj("_Registry")
    Public _Useful_objects0_Call_event0 As New PoleznieObj("_Call event")
    ''' <summary>
    ''' Provides Splitcount and Split, which the Delete handler uses to count the ';'-separated
    ''' parts and to pick one part by its 1-based position.
    ''' </summary>
    Public _Useful_objects0_Text0 As New PoleznieObj("_Text")
    ''' <summary>
    ''' Shows the "does not exist" message that the double-click handler raises when a path passes
    ''' neither the folder check nor the file check.
    ''' </summary>
    Public _Useful_objects0_Show_messange0 As New PoleznieObj("_Show messange")
    Public _Useful_objects0_Date0 As New PoleznieObj("_Date")
    Public _Useful_objects0_Advanced_tools0 As New PoleznieObj("_Advanced tools")

    ''' <summary>
    ''' Builds the file manager's window (the tool panel with its items, the path box Text1, Go,
    ''' the table of folders and files, the percentage label, the memory objects) and the _Useful
    ''' objects form, in this order: register, add, set properties, Load, collect, clear the
    ''' flag, raise the create events.
    ''' </summary>
    Sub Initial()
        ' Set before any object is built. Every handler exits at once while this flag is True, so
        ' events raised while controls are created, added, sized and named are ignored. The flag
        ' stays True until after GetAllObjects near the end of this method.
        RunProj.isINITIALIZATED = True
        RunProj.iPathShort = "Pictures"
        ' iPath is pPath followed directly by "Pictures"; no separator is inserted here.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The progress form shows "Load..." for the whole build. It is hidden only after the last
        ' RaiseCreate call at the end of Initial.
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        ' Lets the progress form paint before the long run of construction below, which does not
        ' return to the message loop.
        Application.DoEvents()

        ' The main window's wrapper is built first, because every object below on this form sets
        ' its MyForm to Window10Window10.MyObj.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' A form is its own form: MyForm points back at itself here. The children below point
        ' theirs at this window's MyObj.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' ReDims resizes RunProj.f, and the next line writes into index f.Length - 1, which is the
        ' last slot after that call. The two lines therefore stay together and in this order.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window10Window10.MyObj, Forms)
        ' The form is also put into its own MyObjs list, the same way as each child: ReDimsO
        ' first, then a store into the last index.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' Every child repeats the same steps: create the wrapper, link proj, point obj back at the
        ' control, set VBname, set MyForm to the window, then append to MyObjs. A new object has
        ' to repeat all of them; leaving out the last two keeps it out of MyObjs.
        Window10Tool_panel10.MyObj = New TPanel(True, True, False)
        Window10Tool_panel10.MyObj.proj = proj
        Window10Tool_panel10.MyObj.obj = Window10Tool_panel10
        ' VBname is the field's own name as text, "Window10Tool_panel10". It differs from the Name
        ' "Tool panel1" set further down.
        Window10Tool_panel10.MyObj.VBname = "Window10Tool_panel10"
        Window10Tool_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Tool_panel10.MyObj.MyForm.MyObjs, 0, 0)
        ' The store reads MyObjs.Length - 1 after ReDimsO has run, so the object lands in the slot
        ' that call leaves last.
        Window10Tool_panel10.MyObj.MyForm.MyObjs(Window10Tool_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Tool_panel10.MyObj

        ' The seven tool items are MMenus wrappers built with the same constructor arguments. They
        ' are attached to the panel only later, through addMMenuItem.
        Window10ToolUp0.MyObj = New MMenus(True, True, False, False)
        Window10ToolUp0.MyObj.proj = proj
        Window10ToolUp0.MyObj.obj = Window10ToolUp0
        Window10ToolUp0.MyObj.VBname = "Window10ToolUp0"
        Window10ToolUp0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolUp0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolUp0.MyObj.MyForm.MyObjs(Window10ToolUp0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolUp0.MyObj

        Window10ToolRefresh0.MyObj = New MMenus(True, True, False, False)
        Window10ToolRefresh0.MyObj.proj = proj
        Window10ToolRefresh0.MyObj.obj = Window10ToolRefresh0
        Window10ToolRefresh0.MyObj.VBname = "Window10ToolRefresh0"
        Window10ToolRefresh0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolRefresh0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolRefresh0.MyObj.MyForm.MyObjs(Window10ToolRefresh0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolRefresh0.MyObj

        Window10ToolStop0.MyObj = New MMenus(True, True, False, False)
        Window10ToolStop0.MyObj.proj = proj
        Window10ToolStop0.MyObj.obj = Window10ToolStop0
        Window10ToolStop0.MyObj.VBname = "Window10ToolStop0"
        Window10ToolStop0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolStop0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolStop0.MyObj.MyForm.MyObjs(Window10ToolStop0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolStop0.MyObj

        Window10ToolCopy0.MyObj = New MMenus(True, True, False, False)
        Window10ToolCopy0.MyObj.proj = proj
        Window10ToolCopy0.MyObj.obj = Window10ToolCopy0
        Window10ToolCopy0.MyObj.VBname = "Window10ToolCopy0"
        Window10ToolCopy0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolCopy0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolCopy0.MyObj.MyForm.MyObjs(Window10ToolCopy0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolCopy0.MyObj

        Window10ToolCut0.MyObj = New MMenus(True, True, False, False)
        Window10ToolCut0.MyObj.proj = proj
        Window10ToolCut0.MyObj.obj = Window10ToolCut0
        Window10ToolCut0.MyObj.VBname = "Window10ToolCut0"
        Window10ToolCut0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolCut0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolCut0.MyObj.MyForm.MyObjs(Window10ToolCut0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolCut0.MyObj

        Window10ToolPaste0.MyObj = New MMenus(True, True, False, False)
        Window10ToolPaste0.MyObj.proj = proj
        Window10ToolPaste0.MyObj.obj = Window10ToolPaste0
        Window10ToolPaste0.MyObj.VBname = "Window10ToolPaste0"
        Window10ToolPaste0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolPaste0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolPaste0.MyObj.MyForm.MyObjs(Window10ToolPaste0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolPaste0.MyObj

        ' The Delete item. Its Click, raised on the field declared WithEvents, runs
        ' Window10ToolDelete0_Click, which deletes the paths of the selected rows and then calls
        ' the Go handler.
        Window10ToolDelete0.MyObj = New MMenus(True, True, False, False)
        Window10ToolDelete0.MyObj.proj = proj
        Window10ToolDelete0.MyObj.obj = Window10ToolDelete0
        Window10ToolDelete0.MyObj.VBname = "Window10ToolDelete0"
        Window10ToolDelete0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolDelete0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolDelete0.MyObj.MyForm.MyObjs(Window10ToolDelete0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolDelete0.MyObj

        Window10Text10.MyObj = New TextBoks(True, True, False)
        Window10Text10.MyObj.proj = proj
        Window10Text10.MyObj.obj = Window10Text10
        Window10Text10.MyObj.VBname = "Window10Text10"
        Window10Text10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Text10.MyObj.MyForm.MyObjs(Window10Text10.MyObj.MyForm.MyObjs.Length - 1) = Window10Text10.MyObj

        ' The Go button. Besides its own clicks, the Delete and double-click handlers call its
        ' handler directly, and in those calls the handler receives Nothing as e.
        Window10ButtonGo0.MyObj = New Button(True, True, False)
        Window10ButtonGo0.MyObj.proj = proj
        Window10ButtonGo0.MyObj.obj = Window10ButtonGo0
        Window10ButtonGo0.MyObj.VBname = "Window10ButtonGo0"
        Window10ButtonGo0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonGo0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonGo0.MyObj.MyForm.MyObjs(Window10ButtonGo0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonGo0.MyObj

        ' The table wrapper. The Size changed and Cell double click handlers are attached to
        ' Window10Table10.
        Window10Table10.MyObj = New Table(True, True, False)
        Window10Table10.MyObj.proj = proj
        Window10Table10.MyObj.obj = Window10Table10
        Window10Table10.MyObj.VBname = "Window10Table10"
        Window10Table10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Table10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Table10.MyObj.MyForm.MyObjs(Window10Table10.MyObj.MyForm.MyObjs.Length - 1) = Window10Table10.MyObj

        Window10LabelLoad0.MyObj = New Label(True, True, False)
        Window10LabelLoad0.MyObj.proj = proj
        Window10LabelLoad0.MyObj.obj = Window10LabelLoad0
        Window10LabelLoad0.MyObj.VBname = "Window10LabelLoad0"
        Window10LabelLoad0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelLoad0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelLoad0.MyObj.MyForm.MyObjs(Window10LabelLoad0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelLoad0.MyObj

        ' Its handler, Window10MemoryToCreatePath0_Changingvalue, is called directly with Nothing
        ' by both the Delete and double-click handlers, after each of them has stored a row in
        ' MemoryRowNumber.
        Window10MemoryToCreatePath0.MyObj = New Memory(True, True, False)
        Window10MemoryToCreatePath0.MyObj.proj = proj
        Window10MemoryToCreatePath0.MyObj.obj = Window10MemoryToCreatePath0
        Window10MemoryToCreatePath0.MyObj.VBname = "Window10MemoryToCreatePath0"
        Window10MemoryToCreatePath0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryToCreatePath0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryToCreatePath0.MyObj.MyForm.MyObjs(Window10MemoryToCreatePath0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryToCreatePath0.MyObj

        Window10MemoryFiles0.MyObj = New Memory(True, True, False)
        Window10MemoryFiles0.MyObj.proj = proj
        Window10MemoryFiles0.MyObj.obj = Window10MemoryFiles0
        Window10MemoryFiles0.MyObj.VBname = "Window10MemoryFiles0"
        Window10MemoryFiles0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryFiles0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryFiles0.MyObj.MyForm.MyObjs(Window10MemoryFiles0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryFiles0.MyObj

        Window10MemoryQuantityFiles0.MyObj = New Memory(True, True, False)
        Window10MemoryQuantityFiles0.MyObj.proj = proj
        Window10MemoryQuantityFiles0.MyObj.obj = Window10MemoryQuantityFiles0
        Window10MemoryQuantityFiles0.MyObj.VBname = "Window10MemoryQuantityFiles0"
        Window10MemoryQuantityFiles0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryQuantityFiles0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryQuantityFiles0.MyObj.MyForm.MyObjs(Window10MemoryQuantityFiles0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryQuantityFiles0.MyObj

        Window10MemoryCounter0.MyObj = New Memory(True, True, False)
        Window10MemoryCounter0.MyObj.proj = proj
        Window10MemoryCounter0.MyObj.obj = Window10MemoryCounter0
        Window10MemoryCounter0.MyObj.VBname = "Window10MemoryCounter0"
        Window10MemoryCounter0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryCounter0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryCounter0.MyObj.MyForm.MyObjs(Window10MemoryCounter0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryCounter0.MyObj

        Window10MemoryFile0.MyObj = New Memory(True, True, False)
        Window10MemoryFile0.MyObj.proj = proj
        Window10MemoryFile0.MyObj.obj = Window10MemoryFile0
        Window10MemoryFile0.MyObj.VBname = "Window10MemoryFile0"
        Window10MemoryFile0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryFile0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryFile0.MyObj.MyForm.MyObjs(Window10MemoryFile0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryFile0.MyObj

        Window10MemoryExtention0.MyObj = New Memory(True, True, False)
        Window10MemoryExtention0.MyObj.proj = proj
        Window10MemoryExtention0.MyObj.obj = Window10MemoryExtention0
        Window10MemoryExtention0.MyObj.VBname = "Window10MemoryExtention0"
        Window10MemoryExtention0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryExtention0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryExtention0.MyObj.MyForm.MyObjs(Window10MemoryExtention0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryExtention0.MyObj

        Window10MemorySize0.MyObj = New Memory(True, True, False)
        Window10MemorySize0.MyObj.proj = proj
        Window10MemorySize0.MyObj.obj = Window10MemorySize0
        Window10MemorySize0.MyObj.VBname = "Window10MemorySize0"
        Window10MemorySize0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemorySize0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemorySize0.MyObj.MyForm.MyObjs(Window10MemorySize0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemorySize0.MyObj

        Window10MemoryRowNumber0.MyObj = New Memory(True, True, False)
        Window10MemoryRowNumber0.MyObj.proj = proj
        Window10MemoryRowNumber0.MyObj.obj = Window10MemoryRowNumber0
        Window10MemoryRowNumber0.MyObj.VBname = "Window10MemoryRowNumber0"
        Window10MemoryRowNumber0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryRowNumber0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryRowNumber0.MyObj.MyForm.MyObjs(Window10MemoryRowNumber0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryRowNumber0.MyObj

        Window10MemoryCopy0.MyObj = New Memory(True, True, False)
        Window10MemoryCopy0.MyObj.proj = proj
        Window10MemoryCopy0.MyObj.obj = Window10MemoryCopy0
        Window10MemoryCopy0.MyObj.VBname = "Window10MemoryCopy0"
        Window10MemoryCopy0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryCopy0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryCopy0.MyObj.MyForm.MyObjs(Window10MemoryCopy0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryCopy0.MyObj

        Window10MemoryCut0.MyObj = New Memory(True, True, False)
        Window10MemoryCut0.MyObj.proj = proj
        Window10MemoryCut0.MyObj.obj = Window10MemoryCut0
        Window10MemoryCut0.MyObj.VBname = "Window10MemoryCut0"
        Window10MemoryCut0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryCut0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryCut0.MyObj.MyForm.MyObjs(Window10MemoryCut0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryCut0.MyObj

        Window10MemoryNewName0.MyObj = New Memory(True, True, False)
        Window10MemoryNewName0.MyObj.proj = proj
        Window10MemoryNewName0.MyObj.obj = Window10MemoryNewName0
        Window10MemoryNewName0.MyObj.VBname = "Window10MemoryNewName0"
        Window10MemoryNewName0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryNewName0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryNewName0.MyObj.MyForm.MyObjs(Window10MemoryNewName0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryNewName0.MyObj

        ' The second form, _Useful objects, is put into RunProj.f the same way, after Window1. Its
        ' members below point MyForm at this form instead of at the main window.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(_Useful_objects0_Useful_objects0.MyObj, Forms)
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' Each Poleznie gets the same name string as its PoleznieObj field and its later
        ' Props.Name. Here, for example, all three are "_Screen".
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

        ' The memory objects are no controls; the tool panel holds its items.
        Window10Window10.Controls.Add(Window10Tool_panel10)
        ' Controls are added in build order. These five are the only objects added to the window's
        ' Controls here.
        Window10Window10.Controls.Add(Window10Text10)
        Window10Window10.Controls.Add(Window10ButtonGo0)
        Window10Window10.Controls.Add(Window10Table10)
        Window10Window10.Controls.Add(Window10LabelLoad0)
        ' Each item is passed as its MyObj wrapper, which exists only from the assignments above,
        ' so these calls must follow them.
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolUp0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolRefresh0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolStop0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolCopy0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolCut0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolPaste0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolDelete0.MyObj)

        ' For controls in one container, each BringToFront places that control above all earlier
        ' ones, so the last call ends topmost. Among the window's controls, LabelLoad ends above
        ' Table1, and Table1 ends above Go and Text1.
        Window10Tool_panel10.BringToFront()
        Window10ToolUp0.BringToFront()
        Window10ToolRefresh0.BringToFront()
        Window10ToolStop0.BringToFront()
        Window10ToolCopy0.BringToFront()
        Window10ToolCut0.BringToFront()
        Window10ToolPaste0.BringToFront()
        Window10ToolDelete0.BringToFront()
        Window10Text10.BringToFront()
        Window10ButtonGo0.BringToFront()
        Window10Table10.BringToFront()
        Window10LabelLoad0.BringToFront()
        Window10MemoryToCreatePath0.BringToFront()
        Window10MemoryFiles0.BringToFront()
        Window10MemoryQuantityFiles0.BringToFront()
        Window10MemoryCounter0.BringToFront()
        Window10MemoryFile0.BringToFront()
        Window10MemoryExtention0.BringToFront()
        Window10MemorySize0.BringToFront()
        Window10MemoryRowNumber0.BringToFront()
        Window10MemoryCopy0.BringToFront()
        Window10MemoryCut0.BringToFront()
        Window10MemoryNewName0.BringToFront()

        ' Properties are set only after every object is built, added and attached, while the flag
        ' is still True.
        Window10Window10.Props.CancelClose = perevesti("No", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' The main window: closing it ends the program.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        ' "Window1" is the first part of every key the handlers pass to GetObjFromUniqName, such
        ' as "Window1.Table1" or "Window1.MemoryFile". A new name here would have to be matched in
        ' those strings.
        Window10Window10.Props.Name = perevesti("Window1", True)
        ' The same caption, "File manadger", is used for the message box that the double-click
        ' handler shows for a missing path.
        Window10Window10.Props.Text = perevesti("File manadger", True)
        ' Height and Width are written before Visible and again after it, with the same values 400
        ' and 500. A size change has to be made in both pairs.
        Window10Window10.Props.Height = CInt(perevesti("400", True))
        Window10Window10.Props.Width = CInt(perevesti("500", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        Window10Window10.Props.Height = CInt(perevesti("400", True))
        Window10Window10.Props.Width = CInt(perevesti("500", True))

        ' Docked to the top, the panel spans the window's width along its upper edge.
        Window10Tool_panel10.Props.Dock = perevesti("Top", True)
        Window10Tool_panel10.Props.Index = perevesti("0", True)
        Window10Tool_panel10.Props.Name = perevesti("Tool panel1", True)
        Window10Tool_panel10.Props.Visible = perevesti("Yes", True)

        ' With DisplayStyle "Text", each item shows the word in its Text, such as "Up" or
        ' "Delete".
        Window10ToolUp0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolUp0.Props.Index = perevesti("0", True)
        Window10ToolUp0.Props.Name = perevesti("ToolUp", True)
        Window10ToolUp0.Props.Text = perevesti("Up", True)
        Window10ToolUp0.Props.Visible = perevesti("Yes", True)

        Window10ToolRefresh0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolRefresh0.Props.Index = perevesti("0", True)
        Window10ToolRefresh0.Props.Name = perevesti("ToolRefresh", True)
        Window10ToolRefresh0.Props.Text = perevesti("Refresh", True)
        Window10ToolRefresh0.Props.Visible = perevesti("Yes", True)

        Window10ToolStop0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolStop0.Props.Index = perevesti("0", True)
        Window10ToolStop0.Props.Name = perevesti("ToolStop", True)
        Window10ToolStop0.Props.Text = perevesti("Stop", True)
        Window10ToolStop0.Props.Visible = perevesti("Yes", True)

        Window10ToolCopy0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolCopy0.Props.Index = perevesti("0", True)
        Window10ToolCopy0.Props.Name = perevesti("ToolCopy", True)
        Window10ToolCopy0.Props.Text = perevesti("Copy", True)
        Window10ToolCopy0.Props.Visible = perevesti("Yes", True)

        Window10ToolCut0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolCut0.Props.Index = perevesti("0", True)
        Window10ToolCut0.Props.Name = perevesti("ToolCut", True)
        Window10ToolCut0.Props.Text = perevesti("Cut", True)
        Window10ToolCut0.Props.Visible = perevesti("Yes", True)

        Window10ToolPaste0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolPaste0.Props.Index = perevesti("0", True)
        Window10ToolPaste0.Props.Name = perevesti("ToolPaste", True)
        Window10ToolPaste0.Props.Text = perevesti("Paste", True)
        Window10ToolPaste0.Props.Visible = perevesti("Yes", True)

        Window10ToolDelete0.Props.DisplayStyle = perevesti("Text", True)
        Window10ToolDelete0.Props.Index = perevesti("0", True)
        Window10ToolDelete0.Props.Name = perevesti("ToolDelete", True)
        Window10ToolDelete0.Props.Text = perevesti("Delete", True)
        Window10ToolDelete0.Props.Visible = perevesti("Yes", True)

        ' The box widens with the window, while Go, anchored "Right_top", moves with the right
        ' edge. This keeps the 8-pixel gap between the box's end at 408 (8 + 400) and Go at 416.
        Window10Text10.Props.Anchor = perevesti("Right_letf_top", True)
        Window10Text10.Props.Index = perevesti("0", True)
        ' Text1 is the key under which the double-click handler writes a folder path before it
        ' calls Go, so Go lists that folder.
        Window10Text10.Props.Name = perevesti("Text1", True)
        ' Empty: Go lists the drives.
        Window10Text10.Props.Text = perevesti("", True)
        Window10Text10.Props.X = CInt(perevesti("8", True))
        ' The box spans Y 34 to 54 and Go spans Y 32 to 56. Both centres fall at 44, so the button
        ' is centred on the box.
        Window10Text10.Props.Y = CInt(perevesti("34", True))
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("400", True))
        Window10Text10.Props.Visible = perevesti("Yes", True)
        ' As with the window, the size is written again after Visible, and both pairs hold 20 and
        ' 400.
        Window10Text10.Props.Height = CInt(perevesti("20", True))
        Window10Text10.Props.Width = CInt(perevesti("400", True))

        Window10ButtonGo0.Props.Anchor = perevesti("Right_top", True)
        Window10ButtonGo0.Props.Index = perevesti("0", True)
        Window10ButtonGo0.Props.Name = perevesti("ButtonGo", True)
        Window10ButtonGo0.Props.Text = perevesti("Go", True)
        Window10ButtonGo0.Props.X = CInt(perevesti("416", True))
        Window10ButtonGo0.Props.Y = CInt(perevesti("32", True))
        Window10ButtonGo0.Props.Height = CInt(perevesti("24", True))
        ' Go's right edge is 416 + 76 = 492, the same as the table's 8 + 484 below. Both stop 8
        ' short of the window width of 500 set above.
        Window10ButtonGo0.Props.Width = CInt(perevesti("76", True))
        Window10ButtonGo0.Props.Visible = perevesti("Yes", True)
        Window10ButtonGo0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonGo0.Props.Width = CInt(perevesti("76", True))

        ' With no add row and read-only cells, users can neither add nor edit rows; the rows come
        ' only from the listing code.
        Window10Table10.Props.AllowUserToAddRows = perevesti("No", True)
        Window10Table10.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        ' Name, then the extension or "< Folder >" or "< Drive >", then the size.
        Window10Table10.Props.Columns = perevesti("""Name"", ""Type"", ""Size""", True)
        Window10Table10.Props.Index = perevesti("0", True)
        ' Multi-select with whole-row selection lets the Delete handler take several rows at once
        ' through Selectedrows. Double-click uses the single Linenumber instead.
        Window10Table10.Props.MultiSelect = perevesti("Yes", True)
        Window10Table10.Props.Name = perevesti("Table1", True)
        Window10Table10.Props.ReadOnlyTable = perevesti("Yes", True)
        Window10Table10.Props.RowHeadersVisible = perevesti("No", True)
        Window10Table10.Props.SelectionMode = perevesti("Rows", True)
        Window10Table10.Props.X = CInt(perevesti("8", True))
        ' The table starts 6 pixels below Go's bottom edge (32 + 24 = 56, and 62 - 56 = 6). It
        ' ends at 62 + 310 = 372.
        Window10Table10.Props.Y = CInt(perevesti("62", True))
        Window10Table10.Props.Height = CInt(perevesti("310", True))
        ' The Size changed handler splits this width into 50, 25 and 20 percent. At 484 that gives
        ' 242, 121 and about 97.
        Window10Table10.Props.Width = CInt(perevesti("484", True))
        Window10Table10.Props.Visible = perevesti("Yes", True)
        Window10Table10.Props.Height = CInt(perevesti("310", True))
        Window10Table10.Props.Width = CInt(perevesti("484", True))

        ' The label keeps its place at the lower left of the window. At the start it spans Y 378
        ' to 394, which is 6 pixels below the table's end at 372.
        Window10LabelLoad0.Props.Anchor = perevesti("Left_bottom", True)
        Window10LabelLoad0.Props.Index = perevesti("0", True)
        ' Its Text starts empty, and nothing in Initial writes it again.
        Window10LabelLoad0.Props.Name = perevesti("LabelLoad", True)
        Window10LabelLoad0.Props.Text = perevesti("", True)
        Window10LabelLoad0.Props.X = CInt(perevesti("8", True))
        Window10LabelLoad0.Props.Y = CInt(perevesti("378", True))
        Window10LabelLoad0.Props.Height = CInt(perevesti("16", True))
        Window10LabelLoad0.Props.Width = CInt(perevesti("100", True))
        Window10LabelLoad0.Props.Visible = perevesti("Yes", True)
        Window10LabelLoad0.Props.Height = CInt(perevesti("16", True))
        Window10LabelLoad0.Props.Width = CInt(perevesti("100", True))

        Window10MemoryToCreatePath0.Props.Index = perevesti("0", True)
        Window10MemoryToCreatePath0.Props.Name = perevesti("MemoryToCreatePath", True)
        Window10MemoryToCreatePath0.Props.Value = perevesti("", True)

        Window10MemoryFiles0.Props.Index = perevesti("0", True)
        ' In the Delete handler, MemoryFiles receives MemoryFile's whole value and is then split
        ' on ';'.
        Window10MemoryFiles0.Props.Name = perevesti("MemoryFiles", True)
        Window10MemoryFiles0.Props.Value = perevesti("", True)

        Window10MemoryQuantityFiles0.Props.Index = perevesti("0", True)
        Window10MemoryQuantityFiles0.Props.Name = perevesti("MemoryQuantityFiles", True)
        Window10MemoryQuantityFiles0.Props.Value = perevesti("", True)

        Window10MemoryCounter0.Props.Index = perevesti("0", True)
        ' The counter starts as "". The Delete handler sets it to 1 before its loop compares it,
        ' so the empty start value is never converted there.
        Window10MemoryCounter0.Props.Name = perevesti("MemoryCounter", True)
        Window10MemoryCounter0.Props.Value = perevesti("", True)

        Window10MemoryFile0.Props.Index = perevesti("0", True)
        Window10MemoryFile0.Props.Name = perevesti("MemoryFile", True)
        Window10MemoryFile0.Props.Value = perevesti("", True)

        Window10MemoryExtention0.Props.Index = perevesti("0", True)
        Window10MemoryExtention0.Props.Name = perevesti("MemoryExtention", True)
        Window10MemoryExtention0.Props.Value = perevesti("", True)

        Window10MemorySize0.Props.Index = perevesti("0", True)
        Window10MemorySize0.Props.Name = perevesti("MemorySize", True)
        Window10MemorySize0.Props.Value = perevesti("", True)

        Window10MemoryRowNumber0.Props.Index = perevesti("0", True)
        Window10MemoryRowNumber0.Props.Name = perevesti("MemoryRowNumber", True)
        Window10MemoryRowNumber0.Props.Value = perevesti("", True)

        Window10MemoryCopy0.Props.Index = perevesti("0", True)
        Window10MemoryCopy0.Props.Name = perevesti("MemoryCopy", True)
        Window10MemoryCopy0.Props.Value = perevesti("", True)

        Window10MemoryCut0.Props.Index = perevesti("0", True)
        Window10MemoryCut0.Props.Name = perevesti("MemoryCut", True)
        ' Paste moves only after Cut has set it to "Yes".
        Window10MemoryCut0.Props.Value = perevesti("No", True)

        Window10MemoryNewName0.Props.Index = perevesti("0", True)
        Window10MemoryNewName0.Props.Name = perevesti("MemoryNewName", True)
        Window10MemoryNewName0.Props.Value = perevesti("", True)

        ' These names are plain strings, while Window1's names pass through perevesti. Keys such
        ' as "_Useful objects._Text" join this form name and the member name with a dot.
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
        _Useful_objects0_Screen0.Props.Name = "_Screen"
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
        _Useful_objects0_System0.Props.Name = "_System"
        _Useful_objects0_Registry0.Props.Name = "_Registry"
        _Useful_objects0_Call_event0.Props.Name = "_Call event"
        _Useful_objects0_Text0.Props.Name = "_Text"
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"
        _Useful_objects0_Date0.Props.Name = "_Date"
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"

        ' Load is called only after every property write: the form first, then its children in
        ' build order. The _Useful objects form and its members get neither Load nor RaiseCreate
        ' in this method.
        Window10Window10.Load()
        Window10Tool_panel10.Load()
        Window10ToolUp0.Load()
        Window10ToolRefresh0.Load()
        Window10ToolStop0.Load()
        Window10ToolCopy0.Load()
        Window10ToolCut0.Load()
        Window10ToolPaste0.Load()
        Window10ToolDelete0.Load()
        Window10Text10.Load()
        Window10ButtonGo0.Load()
        Window10Table10.Load()
        Window10LabelLoad0.Load()
        Window10MemoryToCreatePath0.Load()
        Window10MemoryFiles0.Load()
        Window10MemoryQuantityFiles0.Load()
        Window10MemoryCounter0.Load()
        Window10MemoryFile0.Load()
        Window10MemoryExtention0.Load()
        Window10MemorySize0.Load()
        Window10MemoryRowNumber0.Load()
        Window10MemoryCopy0.Load()
        Window10MemoryCut0.Load()
        Window10MemoryNewName0.Load()

        ' Called once, after all objects are built, named and loaded, and while the flag is still
        ' True.
        RunProj.GetAllObjects()
        ' From here on the handlers do their work. The RaiseCreate calls below are the first
        ' events that get past the flag check at the top of the handlers.
        RunProj.isINITIALIZATED = False

        ' The window raises Created last: its handler sizes the columns and lists the drives.
        Window10Tool_panel10.RaiseCreate()
        Window10ToolUp0.RaiseCreate()
        Window10ToolRefresh0.RaiseCreate()
        Window10ToolStop0.RaiseCreate()
        Window10ToolCopy0.RaiseCreate()
        Window10ToolCut0.RaiseCreate()
        Window10ToolPaste0.RaiseCreate()
        Window10ToolDelete0.RaiseCreate()
        Window10Text10.RaiseCreate()
        Window10ButtonGo0.RaiseCreate()
        Window10Table10.RaiseCreate()
        Window10LabelLoad0.RaiseCreate()
        Window10MemoryToCreatePath0.RaiseCreate()
        Window10MemoryFiles0.RaiseCreate()
        Window10MemoryQuantityFiles0.RaiseCreate()
        Window10MemoryCounter0.RaiseCreate()
        Window10MemoryFile0.RaiseCreate()
        Window10MemoryExtention0.RaiseCreate()
        Window10MemorySize0.RaiseCreate()
        Window10MemoryRowNumber0.RaiseCreate()
        Window10MemoryCopy0.RaiseCreate()
        Window10MemoryCut0.RaiseCreate()
        Window10MemoryNewName0.RaiseCreate()
        Window10Window10.RaiseCreate()
        ' Hidden only after the window's RaiseCreate call has returned.
        ProgressForm.Hide()
    End Sub
End Module
