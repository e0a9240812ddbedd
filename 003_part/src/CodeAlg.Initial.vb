Partial Module CodeAlg

    ''' <summary>
    ''' Builds the player window Window1 (borderless: its caption label, edge and corner panels,
    ''' the tool panel, the buttons, the track with its marker, the open dialog, the stopwatch and
    ''' the memory objects), Window2 holding Media1, and the _Useful objects form, in this order:
    ''' register, add, set properties, Load, collect, clear the flag, raise the create events.
    ''' </summary>
    Sub Initial()
        ' While this flag is True, the event handlers in CodeAlg return before doing anything. Any
        ' event raised as objects are created, sized, shown and loaded below therefore runs none
        ' of the program's logic. The flag stays set until just after GetAllObjects near the end,
        ' so the create events raised after that are the first to reach their handlers.
        RunProj.isINITIALIZATED = True
        ' The & operator joins the two strings with nothing between them. iPath is therefore pPath
        ' followed directly by Pictures, and pPath must end in a path separator for iPath to name
        ' a folder inside it. iPathShort keeps the bare folder name next to the full path.
        RunProj.iPathShort = "Pictures"
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        ' Main calls Initial before Application.Run starts the message loop, so nothing else would
        ' repaint the progress form during the long build below. DoEvents handles the messages
        ' already queued, which lets the form and its Load... text appear before the first object
        ' is made. The form stays up until the very last step.
        Application.DoEvents()

        ' Window1's own registration. Its MyObj gets the project, a link back to the form object,
        ' and the form's field name as VBname, and its MyForm points at itself. The form is then
        ' written into the last slot of RunProj.f after ReDims, and into the last slot of its own
        ' MyObjs after ReDimsO, so it is listed among its own objects before any control.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' RunProj.f goes through ReDims while the per-window MyObjs lists go through ReDimsO. In
        ' both cases the new entry is written at index Length - 1 straight after the call.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window10Window10.MyObj, Forms)
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' Every control block has the same shape: create the wrapper; give it proj, the back-link
        ' obj and a VBname equal to its field's name; point MyForm at the window that holds it;
        ' then write it into the last slot of that window's MyObjs after ReDimsO. A new object
        ' also needs lines in the later add, property, Load and RaiseCreate sections, as its
        ' neighbours of the same kind have.
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj

        ' The eleven Panel blocks from here to PanelSouth40 build the edge pieces of the
        ' borderless window. Their coordinates further down tile its border exactly.
        Window10PanelNW0.MyObj = New Panel(True, True, False)
        Window10PanelNW0.MyObj.proj = proj
        Window10PanelNW0.MyObj.obj = Window10PanelNW0
        Window10PanelNW0.MyObj.VBname = "Window10PanelNW0"
        Window10PanelNW0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelNW0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelNW0.MyObj.MyForm.MyObjs(Window10PanelNW0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelNW0.MyObj

        Window10PanelNord0.MyObj = New Panel(True, True, False)
        Window10PanelNord0.MyObj.proj = proj
        Window10PanelNord0.MyObj.obj = Window10PanelNord0
        Window10PanelNord0.MyObj.VBname = "Window10PanelNord0"
        Window10PanelNord0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelNord0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelNord0.MyObj.MyForm.MyObjs(Window10PanelNord0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelNord0.MyObj

        Window10PanelNE0.MyObj = New Panel(True, True, False)
        Window10PanelNE0.MyObj.proj = proj
        Window10PanelNE0.MyObj.obj = Window10PanelNE0
        Window10PanelNE0.MyObj.VBname = "Window10PanelNE0"
        Window10PanelNE0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelNE0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelNE0.MyObj.MyForm.MyObjs(Window10PanelNE0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelNE0.MyObj

        Window10PanelEast0.MyObj = New Panel(True, True, False)
        Window10PanelEast0.MyObj.proj = proj
        Window10PanelEast0.MyObj.obj = Window10PanelEast0
        Window10PanelEast0.MyObj.VBname = "Window10PanelEast0"
        Window10PanelEast0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelEast0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelEast0.MyObj.MyForm.MyObjs(Window10PanelEast0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelEast0.MyObj

        ' PanelSE is made like the other edge panels, but its properties later make it larger,
        ' lighter and give it its own cursor.
        Window10PanelSE0.MyObj = New Panel(True, True, False)
        Window10PanelSE0.MyObj.proj = proj
        Window10PanelSE0.MyObj.obj = Window10PanelSE0
        Window10PanelSE0.MyObj.VBname = "Window10PanelSE0"
        Window10PanelSE0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSE0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSE0.MyObj.MyForm.MyObjs(Window10PanelSE0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSE0.MyObj

        Window10PanelSouth30.MyObj = New Panel(True, True, False)
        Window10PanelSouth30.MyObj.proj = proj
        Window10PanelSouth30.MyObj.obj = Window10PanelSouth30
        Window10PanelSouth30.MyObj.VBname = "Window10PanelSouth30"
        Window10PanelSouth30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSouth30.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSouth30.MyObj.MyForm.MyObjs(Window10PanelSouth30.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSouth30.MyObj

        Window10PanelSouth20.MyObj = New Panel(True, True, False)
        Window10PanelSouth20.MyObj.proj = proj
        Window10PanelSouth20.MyObj.obj = Window10PanelSouth20
        Window10PanelSouth20.MyObj.VBname = "Window10PanelSouth20"
        Window10PanelSouth20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSouth20.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSouth20.MyObj.MyForm.MyObjs(Window10PanelSouth20.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSouth20.MyObj

        Window10PanelSouth10.MyObj = New Panel(True, True, False)
        Window10PanelSouth10.MyObj.proj = proj
        Window10PanelSouth10.MyObj.obj = Window10PanelSouth10
        Window10PanelSouth10.MyObj.VBname = "Window10PanelSouth10"
        Window10PanelSouth10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSouth10.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSouth10.MyObj.MyForm.MyObjs(Window10PanelSouth10.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSouth10.MyObj

        Window10PanelSW0.MyObj = New Panel(True, True, False)
        Window10PanelSW0.MyObj.proj = proj
        Window10PanelSW0.MyObj.obj = Window10PanelSW0
        Window10PanelSW0.MyObj.VBname = "Window10PanelSW0"
        Window10PanelSW0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSW0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSW0.MyObj.MyForm.MyObjs(Window10PanelSW0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSW0.MyObj

        Window10PanelWest0.MyObj = New Panel(True, True, False)
        Window10PanelWest0.MyObj.proj = proj
        Window10PanelWest0.MyObj.obj = Window10PanelWest0
        Window10PanelWest0.MyObj.VBname = "Window10PanelWest0"
        Window10PanelWest0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelWest0.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelWest0.MyObj.MyForm.MyObjs(Window10PanelWest0.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelWest0.MyObj

        Window10PanelSouth40.MyObj = New Panel(True, True, False)
        Window10PanelSouth40.MyObj.proj = proj
        Window10PanelSouth40.MyObj.obj = Window10PanelSouth40
        Window10PanelSouth40.MyObj.VBname = "Window10PanelSouth40"
        Window10PanelSouth40.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10PanelSouth40.MyObj.MyForm.MyObjs, 0, 0)
        Window10PanelSouth40.MyObj.MyForm.MyObjs(Window10PanelSouth40.MyObj.MyForm.MyObjs.Length - 1) = Window10PanelSouth40.MyObj

        ' The tool panel is a TPanel and its four entries are MMenus objects. The entries are
        ' attached later through addMMenuItem rather than Controls.Add, and they get no X, Y or
        ' size of their own.
        Window10Tool_panel10.MyObj = New TPanel(True, True, False)
        Window10Tool_panel10.MyObj.proj = proj
        Window10Tool_panel10.MyObj.obj = Window10Tool_panel10
        Window10Tool_panel10.MyObj.VBname = "Window10Tool_panel10"
        Window10Tool_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Tool_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Tool_panel10.MyObj.MyForm.MyObjs(Window10Tool_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Tool_panel10.MyObj

        ' The four tool entries are created in the order Stop, Play, Left, Right, and the same
        ' order is kept when they are attached, loaded and raised.
        Window10ToolStop0.MyObj = New MMenus(True, True, False)
        Window10ToolStop0.MyObj.proj = proj
        Window10ToolStop0.MyObj.obj = Window10ToolStop0
        Window10ToolStop0.MyObj.VBname = "Window10ToolStop0"
        Window10ToolStop0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolStop0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolStop0.MyObj.MyForm.MyObjs(Window10ToolStop0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolStop0.MyObj

        Window10ToolPlay0.MyObj = New MMenus(True, True, False)
        Window10ToolPlay0.MyObj.proj = proj
        Window10ToolPlay0.MyObj.obj = Window10ToolPlay0
        Window10ToolPlay0.MyObj.VBname = "Window10ToolPlay0"
        Window10ToolPlay0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolPlay0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolPlay0.MyObj.MyForm.MyObjs(Window10ToolPlay0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolPlay0.MyObj

        Window10ToolLeft0.MyObj = New MMenus(True, True, False)
        Window10ToolLeft0.MyObj.proj = proj
        Window10ToolLeft0.MyObj.obj = Window10ToolLeft0
        Window10ToolLeft0.MyObj.VBname = "Window10ToolLeft0"
        Window10ToolLeft0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolLeft0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolLeft0.MyObj.MyForm.MyObjs(Window10ToolLeft0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolLeft0.MyObj

        Window10ToolRight0.MyObj = New MMenus(True, True, False)
        Window10ToolRight0.MyObj.proj = proj
        Window10ToolRight0.MyObj.obj = Window10ToolRight0
        Window10ToolRight0.MyObj.VBname = "Window10ToolRight0"
        Window10ToolRight0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolRight0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolRight0.MyObj.MyForm.MyObjs(Window10ToolRight0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolRight0.MyObj

        ' Memory objects carry string values that the handlers share through Props.Value. They are
        ' registered with Window1 like controls, and the handlers reach them as
        ' Window1.MemoryMove, Window1.MemoryKey and so on, but none is ever added to a Controls
        ' collection.
        Window10MemoryMove0.MyObj = New Memory(True, True, False)
        Window10MemoryMove0.MyObj.proj = proj
        Window10MemoryMove0.MyObj.obj = Window10MemoryMove0
        Window10MemoryMove0.MyObj.VBname = "Window10MemoryMove0"
        Window10MemoryMove0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryMove0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryMove0.MyObj.MyForm.MyObjs(Window10MemoryMove0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryMove0.MyObj

        Window10MemoryMoveX0.MyObj = New Memory(True, True, False)
        Window10MemoryMoveX0.MyObj.proj = proj
        Window10MemoryMoveX0.MyObj.obj = Window10MemoryMoveX0
        Window10MemoryMoveX0.MyObj.VBname = "Window10MemoryMoveX0"
        Window10MemoryMoveX0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryMoveX0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryMoveX0.MyObj.MyForm.MyObjs(Window10MemoryMoveX0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryMoveX0.MyObj

        Window10MemoryMoveY0.MyObj = New Memory(True, True, False)
        Window10MemoryMoveY0.MyObj.proj = proj
        Window10MemoryMoveY0.MyObj.obj = Window10MemoryMoveY0
        Window10MemoryMoveY0.MyObj.VBname = "Window10MemoryMoveY0"
        Window10MemoryMoveY0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryMoveY0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryMoveY0.MyObj.MyForm.MyObjs(Window10MemoryMoveY0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryMoveY0.MyObj

        ' Six buttons follow: File, Vol - and Vol + on the bottom row, then minimize, maximize and
        ' exit on the caption row.
        Window10ButtonFile0.MyObj = New Button(True, True, False)
        Window10ButtonFile0.MyObj.proj = proj
        Window10ButtonFile0.MyObj.obj = Window10ButtonFile0
        Window10ButtonFile0.MyObj.VBname = "Window10ButtonFile0"
        Window10ButtonFile0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonFile0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonFile0.MyObj.MyForm.MyObjs(Window10ButtonFile0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonFile0.MyObj

        Window10ButtonSilent0.MyObj = New Button(True, True, False)
        Window10ButtonSilent0.MyObj.proj = proj
        Window10ButtonSilent0.MyObj.obj = Window10ButtonSilent0
        Window10ButtonSilent0.MyObj.VBname = "Window10ButtonSilent0"
        Window10ButtonSilent0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonSilent0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonSilent0.MyObj.MyForm.MyObjs(Window10ButtonSilent0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonSilent0.MyObj

        Window10ButtonLoud0.MyObj = New Button(True, True, False)
        Window10ButtonLoud0.MyObj.proj = proj
        Window10ButtonLoud0.MyObj.obj = Window10ButtonLoud0
        Window10ButtonLoud0.MyObj.VBname = "Window10ButtonLoud0"
        Window10ButtonLoud0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonLoud0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonLoud0.MyObj.MyForm.MyObjs(Window10ButtonLoud0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonLoud0.MyObj

        Window10ButtonMinimize0.MyObj = New Button(True, True, False)
        Window10ButtonMinimize0.MyObj.proj = proj
        Window10ButtonMinimize0.MyObj.obj = Window10ButtonMinimize0
        Window10ButtonMinimize0.MyObj.VBname = "Window10ButtonMinimize0"
        Window10ButtonMinimize0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonMinimize0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonMinimize0.MyObj.MyForm.MyObjs(Window10ButtonMinimize0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonMinimize0.MyObj

        Window10ButtonMaximize0.MyObj = New Button(True, True, False)
        Window10ButtonMaximize0.MyObj.proj = proj
        Window10ButtonMaximize0.MyObj.obj = Window10ButtonMaximize0
        Window10ButtonMaximize0.MyObj.VBname = "Window10ButtonMaximize0"
        Window10ButtonMaximize0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonMaximize0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonMaximize0.MyObj.MyForm.MyObjs(Window10ButtonMaximize0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonMaximize0.MyObj

        Window10ButtonExit0.MyObj = New Button(True, True, False)
        Window10ButtonExit0.MyObj.proj = proj
        Window10ButtonExit0.MyObj.obj = Window10ButtonExit0
        Window10ButtonExit0.MyObj.VBname = "Window10ButtonExit0"
        Window10ButtonExit0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonExit0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonExit0.MyObj.MyForm.MyObjs(Window10ButtonExit0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonExit0.MyObj

        Window10Panel_for_splitter0.MyObj = New Panel(True, True, False)
        Window10Panel_for_splitter0.MyObj.proj = proj
        Window10Panel_for_splitter0.MyObj.obj = Window10Panel_for_splitter0
        Window10Panel_for_splitter0.MyObj.VBname = "Window10Panel_for_splitter0"
        Window10Panel_for_splitter0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Panel_for_splitter0.MyObj.MyForm.MyObjs, 0, 0)
        Window10Panel_for_splitter0.MyObj.MyForm.MyObjs(Window10Panel_for_splitter0.MyObj.MyForm.MyObjs.Length - 1) = Window10Panel_for_splitter0.MyObj

        ' The open dialog is registered with Window1 like a control. Like the memory objects and
        ' the stopwatch, it is never placed in a Controls collection.
        Window10Open_dialog10.MyObj = New OpenDialog(True, True, False)
        Window10Open_dialog10.MyObj.proj = proj
        Window10Open_dialog10.MyObj.obj = Window10Open_dialog10
        Window10Open_dialog10.MyObj.VBname = "Window10Open_dialog10"
        Window10Open_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Open_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Open_dialog10.MyObj.MyForm.MyObjs(Window10Open_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Open_dialog10.MyObj

        Window10Panel_20.MyObj = New Panel(True, True, False)
        Window10Panel_20.MyObj.proj = proj
        Window10Panel_20.MyObj.obj = Window10Panel_20
        Window10Panel_20.MyObj.VBname = "Window10Panel_20"
        Window10Panel_20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Panel_20.MyObj.MyForm.MyObjs, 0, 0)
        Window10Panel_20.MyObj.MyForm.MyObjs(Window10Panel_20.MyObj.MyForm.MyObjs.Length - 1) = Window10Panel_20.MyObj

        ' The stopwatch's tick handler drives the key check, the time label and the marker. The
        ' splitter's mouse-up handler starts it again through the unique name Window1.Stopwatch1.
        Window10Stopwatch10.MyObj = New Stopwatch(True, True, False)
        Window10Stopwatch10.MyObj.proj = proj
        Window10Stopwatch10.MyObj.obj = Window10Stopwatch10
        Window10Stopwatch10.MyObj.VBname = "Window10Stopwatch10"
        Window10Stopwatch10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Stopwatch10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Stopwatch10.MyObj.MyForm.MyObjs(Window10Stopwatch10.MyObj.MyForm.MyObjs.Length - 1) = Window10Stopwatch10.MyObj

        Window10MemoryKey0.MyObj = New Memory(True, True, False)
        Window10MemoryKey0.MyObj.proj = proj
        Window10MemoryKey0.MyObj.obj = Window10MemoryKey0
        Window10MemoryKey0.MyObj.VBname = "Window10MemoryKey0"
        Window10MemoryKey0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryKey0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryKey0.MyObj.MyForm.MyObjs(Window10MemoryKey0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryKey0.MyObj

        Window10LabelTime0.MyObj = New Label(True, True, False)
        Window10LabelTime0.MyObj.proj = proj
        Window10LabelTime0.MyObj.obj = Window10LabelTime0
        Window10LabelTime0.MyObj.VBname = "Window10LabelTime0"
        Window10LabelTime0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelTime0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelTime0.MyObj.MyForm.MyObjs(Window10LabelTime0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelTime0.MyObj

        Window10LabelTrack0.MyObj = New Label(True, True, False)
        Window10LabelTrack0.MyObj.proj = proj
        Window10LabelTrack0.MyObj.obj = Window10LabelTrack0
        Window10LabelTrack0.MyObj.VBname = "Window10LabelTrack0"
        Window10LabelTrack0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelTrack0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelTrack0.MyObj.MyForm.MyObjs(Window10LabelTrack0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelTrack0.MyObj

        Window10LabelSplitter0.MyObj = New Label(True, True, False)
        Window10LabelSplitter0.MyObj.proj = proj
        Window10LabelSplitter0.MyObj.obj = Window10LabelSplitter0
        Window10LabelSplitter0.MyObj.VBname = "Window10LabelSplitter0"
        Window10LabelSplitter0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelSplitter0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelSplitter0.MyObj.MyForm.MyObjs(Window10LabelSplitter0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelSplitter0.MyObj

        Window10MemorySplitter0.MyObj = New Memory(True, True, False)
        Window10MemorySplitter0.MyObj.proj = proj
        Window10MemorySplitter0.MyObj.obj = Window10MemorySplitter0
        Window10MemorySplitter0.MyObj.VBname = "Window10MemorySplitter0"
        Window10MemorySplitter0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemorySplitter0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemorySplitter0.MyObj.MyForm.MyObjs(Window10MemorySplitter0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemorySplitter0.MyObj

        ' Window2 gets a full form registration of its own, with its own slot in RunProj.f. Media1
        ' below is therefore listed in Window2's MyObjs, not Window1's.
        Window20Window20.MyObj = New Forms(True, False, True, False)
        Window20Window20.MyObj.proj = proj
        Window20Window20.MyObj.obj = Window20Window20
        Window20Window20.MyObj.VBname = "Window20Window20"
        Window20Window20.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window20Window20.MyObj, Forms)
        ReDimsO(Window20Window20.MyObj.MyForm.MyObjs, 0, 0)
        Window20Window20.MyObj.MyForm.MyObjs(Window20Window20.MyObj.MyForm.MyObjs.Length - 1) = Window20Window20.MyObj

        ' Media1 is the only object owned by Window2. Every volume, position, total position and
        ' play time that the Window1 handlers read or set comes from it through the unique name
        ' Window2.Media1.
        Window20Media10.MyObj = New Media(True, True, False)
        Window20Media10.MyObj.proj = proj
        Window20Media10.MyObj.obj = Window20Media10
        Window20Media10.MyObj.VBname = "Window20Media10"
        Window20Media10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Media10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Media10.MyObj.MyForm.MyObjs(Window20Media10.MyObj.MyForm.MyObjs.Length - 1) = Window20Media10.MyObj

        ' A third form, _Useful objects, holds the helper entries built below. Each entry is a
        ' Poleznie made from the same string that later becomes its Name, so the constructor
        ' argument and the Name line must be changed together.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(_Useful_objects0_Useful_objects0.MyObj, Forms)
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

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

        ' The stopwatch tick reads the current key from _Useful objects._System through its
        ' Keyboardkey property. This entry's string and Name must therefore stay _System for that
        ' lookup to find it.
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

        ' _Text is the entry on which string helpers such as Charslength and Substring are called,
        ' through the unique name _Useful objects._Text.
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

        ' The track and its marker lie on the splitter's panel, the tool items on the tool panel;
        ' the memory objects, the dialog and the stopwatch are no controls.
        Window10Window10.Controls.Add(Window10Label10)
        ' Every object later receives a BringToFront call in the next section, so the final
        ' stacking comes from that pass rather than from the order of these Add calls.
        Window10Window10.Controls.Add(Window10PanelNW0)
        Window10Window10.Controls.Add(Window10PanelNord0)
        Window10Window10.Controls.Add(Window10PanelNE0)
        Window10Window10.Controls.Add(Window10PanelEast0)
        Window10Window10.Controls.Add(Window10PanelSE0)
        Window10Window10.Controls.Add(Window10PanelSouth30)
        Window10Window10.Controls.Add(Window10PanelSouth20)
        Window10Window10.Controls.Add(Window10PanelSouth10)
        Window10Window10.Controls.Add(Window10PanelSW0)
        Window10Window10.Controls.Add(Window10PanelWest0)
        Window10Window10.Controls.Add(Window10PanelSouth40)
        Window10Window10.Controls.Add(Window10Tool_panel10)
        Window10Window10.Controls.Add(Window10ButtonFile0)
        Window10Window10.Controls.Add(Window10ButtonSilent0)
        Window10Window10.Controls.Add(Window10ButtonLoud0)
        Window10Window10.Controls.Add(Window10ButtonMinimize0)
        Window10Window10.Controls.Add(Window10ButtonMaximize0)
        Window10Window10.Controls.Add(Window10ButtonExit0)
        Window10Window10.Controls.Add(Window10Panel_for_splitter0)
        Window10Window10.Controls.Add(Window10Panel_20)
        Window10Window10.Controls.Add(Window10LabelTime0)
        ' LabelTrack and LabelSplitter share Panel for splitter as their parent, so their X values
        ' count from the same corner. This is why the stopwatch can add an offset to LabelTrack's
        ' X and assign the result straight to LabelSplitter's X.
        Window10Panel_for_splitter0.Controls.Add(Window10LabelTrack0)
        Window10Panel_for_splitter0.Controls.Add(Window10LabelSplitter0)
        ' The entries are handed to the tool panel through its own addMMenuItem method, in the
        ' order Stop, Play, Left, Right.
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolStop0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolPlay0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolLeft0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolRight0.MyObj)
        ' Media1 is the only control placed on Window2.
        Window20Window20.Controls.Add(Window20Media10)

        ' Each BringToFront lifts its control above those raised before it in the same container,
        ' so the last one called ends on top. In Panel for splitter, LabelSplitter is raised after
        ' LabelTrack, which keeps the marker drawn over the track.
        Window10Label10.BringToFront()
        Window10PanelNW0.BringToFront()
        Window10PanelNord0.BringToFront()
        Window10PanelNE0.BringToFront()
        Window10PanelEast0.BringToFront()
        Window10PanelSE0.BringToFront()
        Window10PanelSouth30.BringToFront()
        Window10PanelSouth20.BringToFront()
        Window10PanelSouth10.BringToFront()
        Window10PanelSW0.BringToFront()
        Window10PanelWest0.BringToFront()
        Window10PanelSouth40.BringToFront()
        Window10Tool_panel10.BringToFront()
        Window10ToolStop0.BringToFront()
        Window10ToolPlay0.BringToFront()
        Window10ToolLeft0.BringToFront()
        Window10ToolRight0.BringToFront()
        Window10MemoryMove0.BringToFront()
        Window10MemoryMoveX0.BringToFront()
        Window10MemoryMoveY0.BringToFront()
        Window10ButtonFile0.BringToFront()
        Window10ButtonSilent0.BringToFront()
        Window10ButtonLoud0.BringToFront()
        Window10ButtonMinimize0.BringToFront()
        Window10ButtonMaximize0.BringToFront()
        Window10ButtonExit0.BringToFront()
        Window10Panel_for_splitter0.BringToFront()
        Window10Open_dialog10.BringToFront()
        Window10Panel_20.BringToFront()
        Window10Stopwatch10.BringToFront()
        Window10MemoryKey0.BringToFront()
        Window10LabelTime0.BringToFront()
        ' LabelTrack must come before LabelSplitter here. Reversing the two lines would put the
        ' track above the marker.
        Window10LabelTrack0.BringToFront()
        Window10LabelSplitter0.BringToFront()
        Window10MemorySplitter0.BringToFront()
        Window20Media10.BringToFront()

        ' Colors are given as text, either three numbers separated by semicolons or a color name
        ' such as White, Black or Orange. Every property value here passes through perevesti with
        ' True before it is assigned.
        Window10Window10.Props.BackColor = perevesti("64; 64; 64;", True)
        Window10Window10.Props.CancelClose = perevesti("No", True)
        ' Borderless: the caption label moves it and the corner panel PanelSE resizes it.
        Window10Window10.Props.FormBorderStyle = perevesti("Nothing", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' The main window: closing it ends the program.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        ' Numeric properties wrap perevesti's result in CInt, so its result for strings such as
        ' 160 must convert to an Integer. The minimum of 240 by 160 is half of the 480 by 320
        ' starting size set below.
        Window10Window10.Props.MinimumHeight = CInt(perevesti("160", True))
        Window10Window10.Props.MinimumWidth = CInt(perevesti("240", True))
        ' These Name strings are what the handlers look up. A unique name is the form's Name, a
        ' dot, then the object's Name, as in Window1.LabelTrack, and the window itself is
        ' Window1.Window1. Renaming any of them without changing the matching strings in the
        ' handlers makes those lookups miss.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)
        Window10Window10.Props.Text = perevesti("Media player", True)
        Window10Window10.StatusTemp = "Normal"
        ' Because StartPosition is set to specified coordinates, X 100 and Y 100 place the window
        ' on screen. Window2's coordinates further down are worked out from these two numbers.
        Window10Window10.Props.X = CInt(perevesti("100", True))
        Window10Window10.Props.Y = CInt(perevesti("100", True))
        Window10Window10.Props.Height = CInt(perevesti("320", True))
        Window10Window10.Props.Width = CInt(perevesti("480", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        ' Height and Width are written again after Visible, so the size given here is the one left
        ' in place even if showing the object changed it. Every object that gets a size here
        ' repeats the pair in the same way.
        Window10Window10.Props.Height = CInt(perevesti("320", True))
        Window10Window10.Props.Width = CInt(perevesti("480", True))

        ' Anchor strings such as Right_letf_top are passed exactly as written, so they must stay
        ' exactly as they are.
        Window10Label10.Props.Anchor = perevesti("Right_letf_top", True)
        Window10Label10.Props.BackColor = perevesti("32; 32; 32;", True)
        Window10Label10.Props.FontBold = perevesti("Yes", True)
        Window10Label10.Props.ForeColor = perevesti("White", True)
        Window10Label10.Props.Index = perevesti("0", True)
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.Text = perevesti("Media player", True)
        Window10Label10.Props.TextAlign = perevesti("On left", True)
        ' The caption label covers X 4 to 404 and Y 4 to 28. It ends exactly where ButtonMinimize
        ' starts at X 404, so the caption and the three title buttons share the top strip without
        ' overlapping.
        Window10Label10.Props.X = CInt(perevesti("4", True))
        Window10Label10.Props.Y = CInt(perevesti("4", True))
        Window10Label10.Props.Height = CInt(perevesti("24", True))
        Window10Label10.Props.Width = CInt(perevesti("400", True))
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = CInt(perevesti("24", True))
        Window10Label10.Props.Width = CInt(perevesti("400", True))

        ' Around the 480 by 320 window: PanelNW 0 to 4, PanelNord 4 to 476 and PanelNE 476 to 480
        ' along the top. PanelEast runs from Y 4 to 304, and PanelSE covers 464 to 480 by 304 to
        ' 320. Along the bottom, PanelSW, PanelSouth1, PanelSouth2, PanelSouth3 and PanelSouth4
        ' cover 0 to 4, 4 to 120, 120 to 360, 360 to 420 and 420 to 464. PanelWest closes the left
        ' side from Y 4 to 316.
        Window10PanelNW0.Props.Anchor = perevesti("Left_top", True)
        Window10PanelNW0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelNW0.Props.Index = perevesti("0", True)
        Window10PanelNW0.Props.Name = perevesti("PanelNW", True)
        Window10PanelNW0.Props.X = CInt(perevesti("0", True))
        Window10PanelNW0.Props.Y = CInt(perevesti("0", True))
        Window10PanelNW0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNW0.Props.Width = CInt(perevesti("4", True))
        Window10PanelNW0.Props.Visible = perevesti("Yes", True)
        Window10PanelNW0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNW0.Props.Width = CInt(perevesti("4", True))

        ' PanelNord is 472 wide, which is the window's 480 minus the two 4-pixel corner pieces. A
        ' change to its width means PanelNE's X of 476 has to move with it.
        Window10PanelNord0.Props.Anchor = perevesti("Right_letf_top", True)
        Window10PanelNord0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelNord0.Props.Index = perevesti("0", True)
        Window10PanelNord0.Props.Name = perevesti("PanelNord", True)
        Window10PanelNord0.Props.X = CInt(perevesti("4", True))
        Window10PanelNord0.Props.Y = CInt(perevesti("0", True))
        Window10PanelNord0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNord0.Props.Width = CInt(perevesti("472", True))
        Window10PanelNord0.Props.Visible = perevesti("Yes", True)
        Window10PanelNord0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNord0.Props.Width = CInt(perevesti("472", True))

        Window10PanelNE0.Props.Anchor = perevesti("Right_top", True)
        Window10PanelNE0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelNE0.Props.Index = perevesti("0", True)
        Window10PanelNE0.Props.Name = perevesti("PanelNE", True)
        Window10PanelNE0.Props.X = CInt(perevesti("476", True))
        Window10PanelNE0.Props.Y = CInt(perevesti("0", True))
        Window10PanelNE0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNE0.Props.Width = CInt(perevesti("4", True))
        Window10PanelNE0.Props.Visible = perevesti("Yes", True)
        Window10PanelNE0.Props.Height = CInt(perevesti("4", True))
        Window10PanelNE0.Props.Width = CInt(perevesti("4", True))

        ' PanelEast is 300 high from Y 4, so it ends at 304, where PanelSE begins. The two must
        ' still meet there if either one is moved or resized.
        Window10PanelEast0.Props.Anchor = perevesti("Right_top_bottom", True)
        Window10PanelEast0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelEast0.Props.Index = perevesti("0", True)
        Window10PanelEast0.Props.Name = perevesti("PanelEast", True)
        Window10PanelEast0.Props.X = CInt(perevesti("476", True))
        Window10PanelEast0.Props.Y = CInt(perevesti("4", True))
        Window10PanelEast0.Props.Height = CInt(perevesti("300", True))
        Window10PanelEast0.Props.Width = CInt(perevesti("4", True))
        Window10PanelEast0.Props.Visible = perevesti("Yes", True)
        Window10PanelEast0.Props.Height = CInt(perevesti("300", True))
        Window10PanelEast0.Props.Width = CInt(perevesti("4", True))

        ' The resize grip: anchored to the corner, it moves with the corner it drags.
        Window10PanelSE0.Props.Anchor = perevesti("Right_bottom", True)
        Window10PanelSE0.Props.BackColor = perevesti("160; 160; 160;", True)
        Window10PanelSE0.Props.Cursor = perevesti("Size NWSE", True)
        Window10PanelSE0.Props.Index = perevesti("0", True)
        Window10PanelSE0.Props.Name = perevesti("PanelSE", True)
        ' PanelSE is 16 by 16 at X 464 and Y 304, so it ends at 480 by 320, the bottom right
        ' corner of the starting window.
        Window10PanelSE0.Props.X = CInt(perevesti("464", True))
        Window10PanelSE0.Props.Y = CInt(perevesti("304", True))
        Window10PanelSE0.Props.Height = CInt(perevesti("16", True))
        Window10PanelSE0.Props.Width = CInt(perevesti("16", True))
        Window10PanelSE0.Props.Visible = perevesti("Yes", True)
        Window10PanelSE0.Props.Height = CInt(perevesti("16", True))
        Window10PanelSE0.Props.Width = CInt(perevesti("16", True))

        ' PanelSouth3, 60 wide from X 360, fills the gap between PanelSouth2's end at 360 and
        ' PanelSouth4's start at 420.
        Window10PanelSouth30.Props.Anchor = perevesti("Right_bottom", True)
        Window10PanelSouth30.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelSouth30.Props.Index = perevesti("0", True)
        Window10PanelSouth30.Props.Name = perevesti("PanelSouth3", True)
        Window10PanelSouth30.Props.X = CInt(perevesti("360", True))
        Window10PanelSouth30.Props.Y = CInt(perevesti("316", True))
        Window10PanelSouth30.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth30.Props.Width = CInt(perevesti("60", True))
        Window10PanelSouth30.Props.Visible = perevesti("Yes", True)
        Window10PanelSouth30.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth30.Props.Width = CInt(perevesti("60", True))

        ' PanelSouth2 is the only bottom piece whose anchor string names both right and left.
        ' Going by those anchor names, it is the piece that follows a change of width while the
        ' pieces on either side keep their size.
        Window10PanelSouth20.Props.Anchor = perevesti("Right_letf_bottom", True)
        Window10PanelSouth20.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelSouth20.Props.Index = perevesti("0", True)
        Window10PanelSouth20.Props.Name = perevesti("PanelSouth2", True)
        Window10PanelSouth20.Props.X = CInt(perevesti("120", True))
        Window10PanelSouth20.Props.Y = CInt(perevesti("316", True))
        Window10PanelSouth20.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth20.Props.Width = CInt(perevesti("240", True))
        Window10PanelSouth20.Props.Visible = perevesti("Yes", True)
        Window10PanelSouth20.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth20.Props.Width = CInt(perevesti("240", True))

        ' PanelSouth1 runs from X 4 to 120. It starts right after PanelSW and ends where
        ' PanelSouth2 begins.
        Window10PanelSouth10.Props.Anchor = perevesti("Left_bottom", True)
        Window10PanelSouth10.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelSouth10.Props.Index = perevesti("0", True)
        Window10PanelSouth10.Props.Name = perevesti("PanelSouth1", True)
        Window10PanelSouth10.Props.X = CInt(perevesti("4", True))
        Window10PanelSouth10.Props.Y = CInt(perevesti("316", True))
        Window10PanelSouth10.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth10.Props.Width = CInt(perevesti("116", True))
        Window10PanelSouth10.Props.Visible = perevesti("Yes", True)
        Window10PanelSouth10.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth10.Props.Width = CInt(perevesti("116", True))

        Window10PanelSW0.Props.Anchor = perevesti("Left_bottom", True)
        Window10PanelSW0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelSW0.Props.Index = perevesti("0", True)
        Window10PanelSW0.Props.Name = perevesti("PanelSW", True)
        Window10PanelSW0.Props.X = CInt(perevesti("0", True))
        Window10PanelSW0.Props.Y = CInt(perevesti("316", True))
        Window10PanelSW0.Props.Height = CInt(perevesti("4", True))
        Window10PanelSW0.Props.Width = CInt(perevesti("4", True))
        Window10PanelSW0.Props.Visible = perevesti("Yes", True)
        Window10PanelSW0.Props.Height = CInt(perevesti("4", True))
        Window10PanelSW0.Props.Width = CInt(perevesti("4", True))

        ' PanelWest is 312 high from Y 4 and meets PanelSW at Y 316. The right side has the taller
        ' corner piece instead, so PanelEast is 12 shorter at 300, which is the difference between
        ' PanelSE's 16 and PanelSW's 4.
        Window10PanelWest0.Props.Anchor = perevesti("Left_top_bottom", True)
        Window10PanelWest0.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelWest0.Props.Index = perevesti("0", True)
        Window10PanelWest0.Props.Name = perevesti("PanelWest", True)
        Window10PanelWest0.Props.X = CInt(perevesti("0", True))
        Window10PanelWest0.Props.Y = CInt(perevesti("4", True))
        Window10PanelWest0.Props.Height = CInt(perevesti("312", True))
        Window10PanelWest0.Props.Width = CInt(perevesti("4", True))
        Window10PanelWest0.Props.Visible = perevesti("Yes", True)
        Window10PanelWest0.Props.Height = CInt(perevesti("312", True))
        Window10PanelWest0.Props.Width = CInt(perevesti("4", True))

        ' PanelSouth4, 44 wide from X 420, ends at 464, the left edge of PanelSE.
        Window10PanelSouth40.Props.Anchor = perevesti("Right_bottom", True)
        Window10PanelSouth40.Props.BackColor = perevesti("96; 96; 96;", True)
        Window10PanelSouth40.Props.Index = perevesti("0", True)
        Window10PanelSouth40.Props.Name = perevesti("PanelSouth4", True)
        Window10PanelSouth40.Props.X = CInt(perevesti("420", True))
        Window10PanelSouth40.Props.Y = CInt(perevesti("316", True))
        Window10PanelSouth40.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth40.Props.Width = CInt(perevesti("44", True))
        Window10PanelSouth40.Props.Visible = perevesti("Yes", True)
        Window10PanelSouth40.Props.Height = CInt(perevesti("4", True))
        Window10PanelSouth40.Props.Width = CInt(perevesti("44", True))

        ' The tool panel sits at X 8 to 220 and Y 280 to 308 on the bottom row, to the left of
        ' LabelTime at 228.
        Window10Tool_panel10.Props.Anchor = perevesti("Left_bottom", True)
        Window10Tool_panel10.Props.Dock = perevesti("Nothing", True)
        Window10Tool_panel10.Props.Index = perevesti("0", True)
        Window10Tool_panel10.Props.Name = perevesti("Tool panel1", True)
        Window10Tool_panel10.Props.X = CInt(perevesti("8", True))
        Window10Tool_panel10.Props.Y = CInt(perevesti("280", True))
        Window10Tool_panel10.Props.Height = CInt(perevesti("28", True))
        Window10Tool_panel10.Props.Width = CInt(perevesti("212", True))
        Window10Tool_panel10.Props.Visible = perevesti("Yes", True)
        Window10Tool_panel10.Props.Height = CInt(perevesti("28", True))
        Window10Tool_panel10.Props.Width = CInt(perevesti("212", True))

        ' ToolStop, ToolLeft and ToolRight carry no picture, only the texts Stop, << and >>. The
        ' stopwatch tick clicks ToolRight for the Right key, ToolLeft for Left and ToolPlay for
        ' space, so those entries also serve as keyboard actions.
        Window10ToolStop0.Props.DisplayStyle = perevesti("Image and text", True)
        Window10ToolStop0.Props.Image = perevesti("Nothing", True)
        Window10ToolStop0.Props.Index = perevesti("0", True)
        Window10ToolStop0.Props.Name = perevesti("ToolStop", True)
        Window10ToolStop0.Props.Text = perevesti("Stop", True)

        Window10ToolPlay0.Props.DisplayStyle = perevesti("Image and text", True)
        ' The picture holds the play state: with Play.png the next click plays.
        Window10ToolPlay0.Props.Image = perevesti("Media\Play.png", True)
        Window10ToolPlay0.Props.Index = perevesti("0", True)
        Window10ToolPlay0.Props.Name = perevesti("ToolPlay", True)
        Window10ToolPlay0.Props.Text = perevesti("Play", True)

        Window10ToolLeft0.Props.DisplayStyle = perevesti("Image and text", True)
        Window10ToolLeft0.Props.Image = perevesti("Nothing", True)
        Window10ToolLeft0.Props.Index = perevesti("0", True)
        Window10ToolLeft0.Props.Name = perevesti("ToolLeft", True)
        Window10ToolLeft0.Props.Text = perevesti("<<", True)

        Window10ToolRight0.Props.DisplayStyle = perevesti("Image and text", True)
        Window10ToolRight0.Props.Image = perevesti("Nothing", True)
        Window10ToolRight0.Props.Index = perevesti("0", True)
        Window10ToolRight0.Props.Name = perevesti("ToolRight", True)
        Window10ToolRight0.Props.Text = perevesti(">>", True)

        ' MemoryMove starts empty, and the marker's mouse-enter and mouse-up handlers empty it
        ' again. MemoryMoveX and MemoryMoveY start as the text 0.
        Window10MemoryMove0.Props.Index = perevesti("0", True)
        Window10MemoryMove0.Props.Name = perevesti("MemoryMove", True)
        Window10MemoryMove0.Props.Value = perevesti("", True)

        Window10MemoryMoveX0.Props.Index = perevesti("0", True)
        Window10MemoryMoveX0.Props.Name = perevesti("MemoryMoveX", True)
        Window10MemoryMoveX0.Props.Value = perevesti("0", True)

        Window10MemoryMoveY0.Props.Index = perevesti("0", True)
        Window10MemoryMoveY0.Props.Name = perevesti("MemoryMoveY", True)
        Window10MemoryMoveY0.Props.Value = perevesti("0", True)

        ' Bottom row from left to right: tool panel 8 to 220, LabelTime 228 to 288, ButtonFile 304
        ' to 368, Vol - 372 to 420 and Vol + 424 to 472. All of it lies within the span from 8 to
        ' 472 that Panel for splitter and Panel 2 also use.
        Window10ButtonFile0.Props.Anchor = perevesti("Right_bottom", True)
        Window10ButtonFile0.Props.ForeColor = perevesti("White", True)
        Window10ButtonFile0.Props.Index = perevesti("0", True)
        ' The Vol +, minimize and maximize mouse-down handlers all end by focusing
        ' Window1.ButtonFile. This Name is therefore part of three lookups.
        Window10ButtonFile0.Props.Name = perevesti("ButtonFile", True)
        Window10ButtonFile0.Props.Text = perevesti("File", True)
        Window10ButtonFile0.Props.X = CInt(perevesti("304", True))
        Window10ButtonFile0.Props.Y = CInt(perevesti("282", True))
        Window10ButtonFile0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonFile0.Props.Width = CInt(perevesti("64", True))
        Window10ButtonFile0.Props.Visible = perevesti("Yes", True)
        Window10ButtonFile0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonFile0.Props.Width = CInt(perevesti("64", True))

        Window10ButtonSilent0.Props.Anchor = perevesti("Right_bottom", True)
        Window10ButtonSilent0.Props.ForeColor = perevesti("White", True)
        Window10ButtonSilent0.Props.Index = perevesti("0", True)
        Window10ButtonSilent0.Props.Name = perevesti("ButtonSilent", True)
        Window10ButtonSilent0.Props.Text = perevesti("Vol -", True)
        Window10ButtonSilent0.Props.X = CInt(perevesti("372", True))
        Window10ButtonSilent0.Props.Y = CInt(perevesti("282", True))
        Window10ButtonSilent0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonSilent0.Props.Width = CInt(perevesti("48", True))
        Window10ButtonSilent0.Props.Visible = perevesti("Yes", True)
        Window10ButtonSilent0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonSilent0.Props.Width = CInt(perevesti("48", True))

        ' Vol + starts from Media1's Volume of 500, set further down. Its handler raises the
        ' volume in steps of 100 with a cap, so presses give 600, 700, 800, 900 and then 1000,
        ' where it stays.
        Window10ButtonLoud0.Props.Anchor = perevesti("Right_bottom", True)
        Window10ButtonLoud0.Props.ForeColor = perevesti("White", True)
        Window10ButtonLoud0.Props.Index = perevesti("0", True)
        Window10ButtonLoud0.Props.Name = perevesti("ButtonLoud", True)
        Window10ButtonLoud0.Props.Text = perevesti("Vol +", True)
        Window10ButtonLoud0.Props.X = CInt(perevesti("424", True))
        Window10ButtonLoud0.Props.Y = CInt(perevesti("282", True))
        Window10ButtonLoud0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonLoud0.Props.Width = CInt(perevesti("48", True))
        Window10ButtonLoud0.Props.Visible = perevesti("Yes", True)
        Window10ButtonLoud0.Props.Height = CInt(perevesti("26", True))
        Window10ButtonLoud0.Props.Width = CInt(perevesti("48", True))

        ' Minimize covers 404 to 428, Maximize 428 to 452 and Exit 452 to 476, side by side. The
        ' last one ends where PanelNE and PanelEast begin at X 476. All three are anchored by the
        ' name Right_top.
        Window10ButtonMinimize0.Props.Anchor = perevesti("Right_top", True)
        Window10ButtonMinimize0.Props.ForeColor = perevesti("White", True)
        Window10ButtonMinimize0.Props.Index = perevesti("0", True)
        Window10ButtonMinimize0.Props.Name = perevesti("ButtonMinimize", True)
        Window10ButtonMinimize0.Props.Text = perevesti("_", True)
        Window10ButtonMinimize0.Props.X = CInt(perevesti("404", True))
        Window10ButtonMinimize0.Props.Y = CInt(perevesti("4", True))
        Window10ButtonMinimize0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonMinimize0.Props.Width = CInt(perevesti("24", True))
        Window10ButtonMinimize0.Props.Visible = perevesti("Yes", True)
        Window10ButtonMinimize0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonMinimize0.Props.Width = CInt(perevesti("24", True))

        Window10ButtonMaximize0.Props.Anchor = perevesti("Right_top", True)
        Window10ButtonMaximize0.Props.ForeColor = perevesti("White", True)
        Window10ButtonMaximize0.Props.Index = perevesti("0", True)
        Window10ButtonMaximize0.Props.Name = perevesti("ButtonMaximize", True)
        Window10ButtonMaximize0.Props.Text = perevesti("[ ]", True)
        Window10ButtonMaximize0.Props.X = CInt(perevesti("428", True))
        Window10ButtonMaximize0.Props.Y = CInt(perevesti("4", True))
        Window10ButtonMaximize0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonMaximize0.Props.Width = CInt(perevesti("24", True))
        Window10ButtonMaximize0.Props.Visible = perevesti("Yes", True)
        Window10ButtonMaximize0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonMaximize0.Props.Width = CInt(perevesti("24", True))

        ' Exit's mouse-down handler calls End, which stops the program at that point without
        ' closing the windows one by one.
        Window10ButtonExit0.Props.Anchor = perevesti("Right_top", True)
        Window10ButtonExit0.Props.ForeColor = perevesti("White", True)
        Window10ButtonExit0.Props.Index = perevesti("0", True)
        Window10ButtonExit0.Props.Name = perevesti("ButtonExit", True)
        Window10ButtonExit0.Props.Text = perevesti("X", True)
        Window10ButtonExit0.Props.X = CInt(perevesti("452", True))
        Window10ButtonExit0.Props.Y = CInt(perevesti("4", True))
        Window10ButtonExit0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonExit0.Props.Width = CInt(perevesti("24", True))
        Window10ButtonExit0.Props.Visible = perevesti("Yes", True)
        Window10ButtonExit0.Props.Height = CInt(perevesti("24", True))
        Window10ButtonExit0.Props.Width = CInt(perevesti("24", True))

        ' Panel for splitter covers X 8 to 472 and Y 252 to 272, just below Panel 2, which ends at
        ' Y 248.
        Window10Panel_for_splitter0.Props.Anchor = perevesti("Right_letf_bottom", True)
        Window10Panel_for_splitter0.Props.BackColor = perevesti("32; 32; 32;", True)
        Window10Panel_for_splitter0.Props.Index = perevesti("0", True)
        Window10Panel_for_splitter0.Props.Name = perevesti("Panel for splitter", True)
        Window10Panel_for_splitter0.Props.X = CInt(perevesti("8", True))
        Window10Panel_for_splitter0.Props.Y = CInt(perevesti("252", True))
        Window10Panel_for_splitter0.Props.Height = CInt(perevesti("20", True))
        Window10Panel_for_splitter0.Props.Width = CInt(perevesti("464", True))
        Window10Panel_for_splitter0.Props.Visible = perevesti("Yes", True)
        Window10Panel_for_splitter0.Props.Height = CInt(perevesti("20", True))
        Window10Panel_for_splitter0.Props.Width = CInt(perevesti("464", True))

        ' The dialog starts with an empty Filename.
        Window10Open_dialog10.Props.Filename = perevesti("", True)
        Window10Open_dialog10.Props.Index = perevesti("0", True)
        Window10Open_dialog10.Props.Name = perevesti("Open dialog1", True)

        ' Window2 lies over this panel.
        Window10Panel_20.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window10Panel_20.Props.BackColor = perevesti("Black", True)
        Window10Panel_20.Props.Index = perevesti("0", True)
        Window10Panel_20.Props.Name = perevesti("Panel 2", True)
        ' Panel 2 covers X 8 to 472 and Y 32 to 248. It sits between the caption row, which ends
        ' at 28, and the track panel, which starts at 252.
        Window10Panel_20.Props.X = CInt(perevesti("8", True))
        Window10Panel_20.Props.Y = CInt(perevesti("32", True))
        Window10Panel_20.Props.Height = CInt(perevesti("216", True))
        Window10Panel_20.Props.Width = CInt(perevesti("464", True))
        Window10Panel_20.Props.Visible = perevesti("Yes", True)
        Window10Panel_20.Props.Height = CInt(perevesti("216", True))
        Window10Panel_20.Props.Width = CInt(perevesti("464", True))

        ' It runs from the start: it reads the keys and moves the time and the marker.
        Window10Stopwatch10.Props.Enabled = perevesti("Yes", True)
        Window10Stopwatch10.Props.Index = perevesti("0", True)
        ' Interval 100 sets the gap between ticks, and with it how often the key check, LabelTime
        ' and the marker position are refreshed.
        Window10Stopwatch10.Props.Interval = CInt(perevesti("100", True))
        Window10Stopwatch10.Props.Name = perevesti("Stopwatch1", True)

        ' MemoryKey is overwritten with the current key at the start of every tick, so its empty
        ' starting value matters only before the first tick.
        Window10MemoryKey0.Props.Index = perevesti("0", True)
        Window10MemoryKey0.Props.Name = perevesti("MemoryKey", True)
        Window10MemoryKey0.Props.Value = perevesti("", True)

        Window10LabelTime0.Props.Anchor = perevesti("Left_bottom", True)
        Window10LabelTime0.Props.ForeColor = perevesti("White", True)
        Window10LabelTime0.Props.Index = perevesti("0", True)
        Window10LabelTime0.Props.Name = perevesti("LabelTime", True)
        ' LabelTime shows 00:00 until the first tick copies Media1's Playtime into it.
        Window10LabelTime0.Props.Text = perevesti("00:00", True)
        Window10LabelTime0.Props.X = CInt(perevesti("228", True))
        Window10LabelTime0.Props.Y = CInt(perevesti("286", True))
        Window10LabelTime0.Props.Height = CInt(perevesti("20", True))
        Window10LabelTime0.Props.Width = CInt(perevesti("60", True))
        Window10LabelTime0.Props.Visible = perevesti("Yes", True)
        Window10LabelTime0.Props.Height = CInt(perevesti("20", True))
        Window10LabelTime0.Props.Width = CInt(perevesti("60", True))

        Window10LabelTrack0.Props.Anchor = perevesti("Right_letf_top", True)
        Window10LabelTrack0.Props.BackColor = perevesti("128; 128; 128;", True)
        Window10LabelTrack0.Props.Index = perevesti("0", True)
        Window10LabelTrack0.Props.Name = perevesti("LabelTrack", True)
        Window10LabelTrack0.Props.Text = perevesti("", True)
        ' The track runs from X 7 for 450 pixels inside a panel 464 wide. The tick sets the
        ' marker's X to 7 + Round(Playposition * 450 / Totalposition) - 7. Position 0 gives X 0,
        ' 60 of 120 gives 225, and the end gives 450, where the 14-wide marker spans 450 to 464,
        ' the panel's right edge.
        Window10LabelTrack0.Props.X = CInt(perevesti("7", True))
        Window10LabelTrack0.Props.Y = CInt(perevesti("8", True))
        Window10LabelTrack0.Props.Height = CInt(perevesti("4", True))
        Window10LabelTrack0.Props.Width = CInt(perevesti("450", True))
        Window10LabelTrack0.Props.Visible = perevesti("Yes", True)
        Window10LabelTrack0.Props.Height = CInt(perevesti("4", True))
        Window10LabelTrack0.Props.Width = CInt(perevesti("450", True))

        ' The position marker, 14 wide: the stopwatch puts its middle at the position on the track.
        Window10LabelSplitter0.Props.BackColor = perevesti("Orange", True)
        Window10LabelSplitter0.Props.Cursor = perevesti("Hand", True)
        Window10LabelSplitter0.Props.Index = perevesti("0", True)
        Window10LabelSplitter0.Props.Name = perevesti("LabelSplitter", True)
        Window10LabelSplitter0.Props.Text = perevesti("", True)
        ' The marker starts at X 0, the value the tick computes for position 0. Its Y of 2 and
        ' height of 16 give a centre at 10, the same as the track's 4-high band from Y 8 to 12.
        Window10LabelSplitter0.Props.X = CInt(perevesti("0", True))
        Window10LabelSplitter0.Props.Y = CInt(perevesti("2", True))
        Window10LabelSplitter0.Props.Height = CInt(perevesti("16", True))
        Window10LabelSplitter0.Props.Width = CInt(perevesti("14", True))
        Window10LabelSplitter0.Props.Visible = perevesti("Yes", True)
        Window10LabelSplitter0.Props.Height = CInt(perevesti("16", True))
        Window10LabelSplitter0.Props.Width = CInt(perevesti("14", True))

        ' MemorySplitter starts as the text 0.
        Window10MemorySplitter0.Props.Index = perevesti("0", True)
        Window10MemorySplitter0.Props.Name = perevesti("MemorySplitter", True)
        Window10MemorySplitter0.Props.Value = perevesti("0", True)

        ' Window2 has no border, is not the main form and, from the next lines, stays out of the
        ' taskbar. It is shown alongside Window1 rather than as a window of its own.
        Window20Window20.Props.BackColor = perevesti("Black", True)
        Window20Window20.Props.CancelClose = perevesti("No", True)
        Window20Window20.Props.FormBorderStyle = perevesti("Nothing", True)
        Window20Window20.Props.Index = perevesti("0", True)
        Window20Window20.Props.MainForm = perevesti("No", True)
        Window20Window20.Props.Name = perevesti("Window2", True)
        Window20Window20.Props.ShowInTaskbar = perevesti("No", True)
        Window20Window20.Props.StartPosition = perevesti("Specified coordinates", True)
        Window20Window20.Props.Text = perevesti("Media1", True)
        Window20Window20.StatusTemp = "Normal"
        ' X 108 is Window1's X of 100 plus Panel 2's X of 8, and Y 132 is Window1's Y of 100 plus
        ' Panel 2's Y of 32. With the same 464 by 216 size, Window2 starts exactly over Panel 2.
        ' These are fixed numbers, so moving Window1's start or Panel 2 means changing them too.
        Window20Window20.Props.X = CInt(perevesti("108", True))
        Window20Window20.Props.Y = CInt(perevesti("132", True))
        Window20Window20.Props.Height = CInt(perevesti("216", True))
        Window20Window20.Props.Width = CInt(perevesti("464", True))
        Window20Window20.Props.Visible = perevesti("Yes", True)
        Window20Window20.Props.Height = CInt(perevesti("216", True))
        Window20Window20.Props.Width = CInt(perevesti("464", True))

        ' Media1 fills Window2 from 0, 0 at the same 464 by 216 size, and its anchor string names
        ' all four sides.
        Window20Media10.Props.Anchor = perevesti("Right_letf_top_bottom", True)
        Window20Media10.Props.BackColor = perevesti("Black", True)
        Window20Media10.Props.Index = perevesti("0", True)
        Window20Media10.Props.Name = perevesti("Media1", True)
        ' 500 is the midpoint of the 0 to 1000 range that the Vol + handler keeps the volume
        ' within.
        Window20Media10.Props.Volume = perevesti("500", True)
        Window20Media10.Props.X = CInt(perevesti("0", True))
        Window20Media10.Props.Y = CInt(perevesti("0", True))
        Window20Media10.Props.Height = CInt(perevesti("216", True))
        Window20Media10.Props.Width = CInt(perevesti("464", True))
        Window20Media10.Props.Visible = perevesti("Yes", True)
        Window20Media10.Props.Height = CInt(perevesti("216", True))
        Window20Media10.Props.Width = CInt(perevesti("464", True))

        ' The helper entries get only a Name. They receive no Controls.Add, Load or RaiseCreate in
        ' this method. The form's Name _Useful objects plus an entry Name gives lookups such as
        ' _Useful objects._System.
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

        ' Load runs for each window first and then for its objects in the order they were created.
        ' All of these calls happen while the flag is still True, so any event a Load raises is
        ' ignored by the handlers.
        Window10Window10.Load()
        Window10Label10.Load()
        Window10PanelNW0.Load()
        Window10PanelNord0.Load()
        Window10PanelNE0.Load()
        Window10PanelEast0.Load()
        Window10PanelSE0.Load()
        Window10PanelSouth30.Load()
        Window10PanelSouth20.Load()
        Window10PanelSouth10.Load()
        Window10PanelSW0.Load()
        Window10PanelWest0.Load()
        Window10PanelSouth40.Load()
        Window10Tool_panel10.Load()
        Window10ToolStop0.Load()
        Window10ToolPlay0.Load()
        Window10ToolLeft0.Load()
        Window10ToolRight0.Load()
        Window10MemoryMove0.Load()
        Window10MemoryMoveX0.Load()
        Window10MemoryMoveY0.Load()
        Window10ButtonFile0.Load()
        Window10ButtonSilent0.Load()
        Window10ButtonLoud0.Load()
        Window10ButtonMinimize0.Load()
        Window10ButtonMaximize0.Load()
        Window10ButtonExit0.Load()
        Window10Panel_for_splitter0.Load()
        Window10Open_dialog10.Load()
        Window10Panel_20.Load()
        Window10Stopwatch10.Load()
        Window10MemoryKey0.Load()
        Window10LabelTime0.Load()
        Window10LabelTrack0.Load()
        Window10LabelSplitter0.Load()
        Window10MemorySplitter0.Load()
        ' Window2 is loaded only after every Window1 object, and Media1 right after its window.
        Window20Window20.Load()
        Window20Media10.Load()

        ' Every handler finds its objects by unique name. GetAllObjects therefore runs after the
        ' last Load and before the flag is cleared, so the create events below, the first to get
        ' through the flag, come after it.
        RunProj.GetAllObjects()
        RunProj.isINITIALIZATED = False

        ' The order of RaiseCreate differs from that of Load. Window1's objects come first and
        ' Window1 itself after them, then Media1, and Window2 last. Each window's create handler
        ' therefore runs after the create events of its objects.
        Window10Label10.RaiseCreate()
        Window10PanelNW0.RaiseCreate()
        Window10PanelNord0.RaiseCreate()
        Window10PanelNE0.RaiseCreate()
        Window10PanelEast0.RaiseCreate()
        Window10PanelSE0.RaiseCreate()
        Window10PanelSouth30.RaiseCreate()
        Window10PanelSouth20.RaiseCreate()
        Window10PanelSouth10.RaiseCreate()
        Window10PanelSW0.RaiseCreate()
        Window10PanelWest0.RaiseCreate()
        Window10PanelSouth40.RaiseCreate()
        Window10Tool_panel10.RaiseCreate()
        Window10ToolStop0.RaiseCreate()
        Window10ToolPlay0.RaiseCreate()
        Window10ToolLeft0.RaiseCreate()
        Window10ToolRight0.RaiseCreate()
        Window10MemoryMove0.RaiseCreate()
        Window10MemoryMoveX0.RaiseCreate()
        Window10MemoryMoveY0.RaiseCreate()
        Window10ButtonFile0.RaiseCreate()
        Window10ButtonSilent0.RaiseCreate()
        Window10ButtonLoud0.RaiseCreate()
        Window10ButtonMinimize0.RaiseCreate()
        Window10ButtonMaximize0.RaiseCreate()
        Window10ButtonExit0.RaiseCreate()
        Window10Panel_for_splitter0.RaiseCreate()
        Window10Open_dialog10.RaiseCreate()
        Window10Panel_20.RaiseCreate()
        Window10Stopwatch10.RaiseCreate()
        Window10MemoryKey0.RaiseCreate()
        Window10LabelTime0.RaiseCreate()
        Window10LabelTrack0.RaiseCreate()
        Window10LabelSplitter0.RaiseCreate()
        Window10MemorySplitter0.RaiseCreate()
        ' Window1's create event is raised only after those of all its controls and memory
        ' objects.
        Window10Window10.RaiseCreate()
        Window20Media10.RaiseCreate()
        ' Window2's create event is the last one raised here. The maximize handler later calls the
        ' same handler directly after changing Window1's window state.
        Window20Window20.RaiseCreate()
        ' The progress form is hidden only after every create handler has returned, so it stays
        ' visible through all of the startup work above.
        ProgressForm.Hide()
    End Sub
End Module
