Partial Module CodeAlg

    ''' <summary>
    ''' Builds the trial window and its objects, then the _Useful objects form: wrap and register
    ''' every object, add the controls, set the properties, Load, collect the objects, clear the
    ''' initialisation flag, and only then raise the create events.
    ''' </summary>
    Sub Initial()
        ' Set before any object exists and cleared only after every Load and GetAllObjects.
        ' Handlers in CodeAlg test this flag and return at once while it is set, so any handler
        ' reached during the setup below does none of its work.
        RunProj.isINITIALIZATED = True
        ' iPath is pPath with iPathShort appended directly and no separator added between them;
        ' for example a pPath of C:\App\ gives C:\App\Pictures, so any separator has to come from
        ' pPath itself.
        RunProj.iPathShort = "Pictures" : RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The progress form goes up before the long build and is hidden only as the very last
        ' step, after every Created handler has returned.
        ProgressForm.Label1.Text = "Load..." : ProgressForm.Show()
        ' DoEvents lets the progress form paint now; otherwise it might stay undrawn until the
        ' build ends and the message loop starts.
        Application.DoEvents()

        ' Every object below is set up in the same steps: a new MyObj wrapper, proj, a
        ' back-reference to the object in obj, a VBname equal to the field's own name, its owning
        ' form through MyForm, and then a write into the last slot of that form's MyObjs list
        ' right after ReDimsO.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' A form's MyForm points back at its own wrapper, so the window is the first entry written
        ' to its own MyObjs list; each child instead points at the wrapper of the form it belongs
        ' to.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' RunProj.f receives the form wrappers, this window's here and the _Useful objects wrapper
        ' later, each written into the last slot just after ReDims.
        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' From here each block differs only in its wrapper class and field name. When copying a
        ' block for a new object, every reference must be renamed, including the VBname string,
        ' which is not derived from the field.
        Window10Trial10.MyObj = New Trial(True, True, False)
        Window10Trial10.MyObj.proj = proj
        Window10Trial10.MyObj.obj = Window10Trial10
        Window10Trial10.MyObj.VBname = "Window10Trial10"
        Window10Trial10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Trial10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Trial10.MyObj.MyForm.MyObjs(Window10Trial10.MyObj.MyForm.MyObjs.Length - 1) = Window10Trial10.MyObj

        ' The three buttons are built in the order Start, Cancel, Refresh with the same Button
        ' arguments, and they are written to the window's MyObjs list in that order.
        Window10ButtonStart0.MyObj = New Button(True, True, False)
        Window10ButtonStart0.MyObj.proj = proj
        Window10ButtonStart0.MyObj.obj = Window10ButtonStart0
        Window10ButtonStart0.MyObj.VBname = "Window10ButtonStart0"
        Window10ButtonStart0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonStart0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonStart0.MyObj.MyForm.MyObjs(Window10ButtonStart0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonStart0.MyObj

        Window10ButtonCancel0.MyObj = New Button(True, True, False)
        Window10ButtonCancel0.MyObj.proj = proj
        Window10ButtonCancel0.MyObj.obj = Window10ButtonCancel0
        Window10ButtonCancel0.MyObj.VBname = "Window10ButtonCancel0"
        Window10ButtonCancel0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonCancel0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonCancel0.MyObj.MyForm.MyObjs(Window10ButtonCancel0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonCancel0.MyObj

        Window10ButtonRefresh0.MyObj = New Button(True, True, False)
        Window10ButtonRefresh0.MyObj.proj = proj
        Window10ButtonRefresh0.MyObj.obj = Window10ButtonRefresh0
        Window10ButtonRefresh0.MyObj.VBname = "Window10ButtonRefresh0"
        Window10ButtonRefresh0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonRefresh0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonRefresh0.MyObj.MyForm.MyObjs(Window10ButtonRefresh0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonRefresh0.MyObj

        ' Labels come in caption and value pairs, each caption built just before its partner:
        ' Label1 with LabelStart, Label2 with LabelDays, Label3 with LabelRegistr, and Label4 with
        ' the TextID box.
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj

        Window10LabelStart0.MyObj = New Label(True, True, False)
        Window10LabelStart0.MyObj.proj = proj
        Window10LabelStart0.MyObj.obj = Window10LabelStart0
        Window10LabelStart0.MyObj.VBname = "Window10LabelStart0"
        Window10LabelStart0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelStart0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelStart0.MyObj.MyForm.MyObjs(Window10LabelStart0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelStart0.MyObj

        Window10Label20.MyObj = New Label(True, True, False)
        Window10Label20.MyObj.proj = proj
        Window10Label20.MyObj.obj = Window10Label20
        Window10Label20.MyObj.VBname = "Window10Label20"
        Window10Label20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label20.MyObj.MyForm.MyObjs(Window10Label20.MyObj.MyForm.MyObjs.Length - 1) = Window10Label20.MyObj

        Window10LabelDays0.MyObj = New Label(True, True, False)
        Window10LabelDays0.MyObj.proj = proj
        Window10LabelDays0.MyObj.obj = Window10LabelDays0
        Window10LabelDays0.MyObj.VBname = "Window10LabelDays0"
        Window10LabelDays0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelDays0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelDays0.MyObj.MyForm.MyObjs(Window10LabelDays0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelDays0.MyObj

        Window10Label30.MyObj = New Label(True, True, False)
        Window10Label30.MyObj.proj = proj
        Window10Label30.MyObj.obj = Window10Label30
        Window10Label30.MyObj.VBname = "Window10Label30"
        Window10Label30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label30.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label30.MyObj.MyForm.MyObjs(Window10Label30.MyObj.MyForm.MyObjs.Length - 1) = Window10Label30.MyObj

        Window10LabelRegistr0.MyObj = New Label(True, True, False)
        Window10LabelRegistr0.MyObj.proj = proj
        Window10LabelRegistr0.MyObj.obj = Window10LabelRegistr0
        Window10LabelRegistr0.MyObj.VBname = "Window10LabelRegistr0"
        Window10LabelRegistr0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelRegistr0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelRegistr0.MyObj.MyForm.MyObjs(Window10LabelRegistr0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelRegistr0.MyObj

        Window10Label40.MyObj = New Label(True, True, False)
        Window10Label40.MyObj.proj = proj
        Window10Label40.MyObj.obj = Window10Label40
        Window10Label40.MyObj.VBname = "Window10Label40"
        Window10Label40.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label40.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label40.MyObj.MyForm.MyObjs(Window10Label40.MyObj.MyForm.MyObjs.Length - 1) = Window10Label40.MyObj

        ' TextID is the only TextBoks in the window; every other visible child is a Button or a
        ' Label.
        Window10TextID0.MyObj = New TextBoks(True, True, False)
        Window10TextID0.MyObj.proj = proj
        Window10TextID0.MyObj.obj = Window10TextID0
        Window10TextID0.MyObj.VBname = "Window10TextID0"
        Window10TextID0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10TextID0.MyObj.MyForm.MyObjs, 0, 0)
        Window10TextID0.MyObj.MyForm.MyObjs(Window10TextID0.MyObj.MyForm.MyObjs.Length - 1) = Window10TextID0.MyObj

        ' LabelRemark has no caption partner and is the last child built for the window.
        Window10LabelRemark0.MyObj = New Label(True, True, False)
        Window10LabelRemark0.MyObj.proj = proj
        Window10LabelRemark0.MyObj.obj = Window10LabelRemark0
        Window10LabelRemark0.MyObj.VBname = "Window10LabelRemark0"
        Window10LabelRemark0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10LabelRemark0.MyObj.MyForm.MyObjs, 0, 0)
        Window10LabelRemark0.MyObj.MyForm.MyObjs(Window10LabelRemark0.MyObj.MyForm.MyObjs.Length - 1) = Window10LabelRemark0.MyObj


        ' The second form, _Useful objects, takes the same Forms arguments as the trial window and
        ' is also stored in RunProj.f. It is never added to Controls, loaded or raised here; it
        ' and its objects are only wrapped, registered and named.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' Each Poleznie gets a name string that matches the Name set on it further down, _Screen
        ' here with _Screen there.
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj

        ' _Files and paths, like _Text, is reached by the handlers in CodeAlg through strings such
        ' as _Useful objects._Files and paths, the form's Name and this object's Name joined with
        ' a dot.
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


        ' Trial1 is no control: it is registered, loaded and raised, but not added to Controls.
        Window10Window10.Controls.Add(Window10ButtonStart0)
        Window10Window10.Controls.Add(Window10ButtonCancel0)
        Window10Window10.Controls.Add(Window10ButtonRefresh0)
        Window10Window10.Controls.Add(Window10Label10)
        Window10Window10.Controls.Add(Window10LabelStart0)
        Window10Window10.Controls.Add(Window10Label20)
        Window10Window10.Controls.Add(Window10LabelDays0)
        Window10Window10.Controls.Add(Window10Label30)
        Window10Window10.Controls.Add(Window10LabelRegistr0)
        Window10Window10.Controls.Add(Window10Label40)
        Window10Window10.Controls.Add(Window10TextID0)
        Window10Window10.Controls.Add(Window10LabelRemark0)
        ' Each BringToFront puts that control above those brought forward before it, so after this
        ' run the z-order follows the build order and LabelRemark ends on top.
        Window10Trial10.BringToFront()
        Window10ButtonStart0.BringToFront()
        Window10ButtonCancel0.BringToFront()
        Window10ButtonRefresh0.BringToFront()
        Window10Label10.BringToFront()
        Window10LabelStart0.BringToFront()
        Window10Label20.BringToFront()
        Window10LabelDays0.BringToFront()
        Window10Label30.BringToFront()
        Window10LabelRegistr0.BringToFront()
        Window10Label40.BringToFront()
        Window10TextID0.BringToFront()
        Window10LabelRemark0.BringToFront()

        ' Every window property goes through perevesti with True. Numeric ones are then passed to
        ' CInt, so whatever perevesti returns for strings such as 187 has to convert to an
        ' integer, or CInt throws.
        Window10Window10.Props.CancelClose = perevesti("No", True)
        Window10Window10.Props.FormBorderStyle = perevesti("Fixed single", True)
        Window10Window10.Props.Index = perevesti("0", True)
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Text = perevesti("Trial period", True)
        ' The window is 187 high and 330 wide, and the controls below span X 12 to 318. That
        ' leaves 12 on the left and the same distance from the 330 width on the right.
        Window10Window10.Props.Height = CInt(perevesti("187", True))
        Window10Window10.Props.Width = CInt(perevesti("330", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        ' Height and Width are assigned again after Visible with the same 187 and 330, so these
        ' are the values in place when Load runs. Each child below repeats this pattern of size,
        ' Visible, size.
        Window10Window10.Props.Height = CInt(perevesti("187", True))
        Window10Window10.Props.Width = CInt(perevesti("330", True))

        ' The trial period lasts Trialdays days from the day ButtonStart starts it.
        Window10Trial10.Props.Index = perevesti("0", True)
        Window10Trial10.Props.Name = perevesti("Trial1", True)
        Window10Trial10.Props.Trialdays = perevesti("30", True)

        ' The buttons share Y 152 and height 23 and sit side by side with 6-pixel gaps: Start
        ' spans 12 to 107, Cancel 113 to 223, and Refresh 229 to 318.
        Window10ButtonStart0.Props.Index = perevesti("0", True)
        Window10ButtonStart0.Props.Name = perevesti("ButtonStart", True)
        Window10ButtonStart0.Props.Text = perevesti("Start trial", True)
        Window10ButtonStart0.Props.X = CInt(perevesti("12", True))
        Window10ButtonStart0.Props.Y = CInt(perevesti("152", True))
        Window10ButtonStart0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonStart0.Props.Width = CInt(perevesti("95", True))
        Window10ButtonStart0.Props.Visible = perevesti("Yes", True)
        Window10ButtonStart0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonStart0.Props.Width = CInt(perevesti("95", True))

        Window10ButtonCancel0.Props.Index = perevesti("0", True)
        Window10ButtonCancel0.Props.Name = perevesti("ButtonCancel", True)
        Window10ButtonCancel0.Props.Text = perevesti("Cancel activation", True)
        ' Cancel starts 6 past Start's right edge at 107. Widening any button means shifting every
        ' button to its right by the same amount to keep Refresh ending at 318.
        Window10ButtonCancel0.Props.X = CInt(perevesti("113", True))
        Window10ButtonCancel0.Props.Y = CInt(perevesti("152", True))
        Window10ButtonCancel0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonCancel0.Props.Width = CInt(perevesti("110", True))
        Window10ButtonCancel0.Props.Visible = perevesti("Yes", True)
        Window10ButtonCancel0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonCancel0.Props.Width = CInt(perevesti("110", True))

        Window10ButtonRefresh0.Props.Index = perevesti("0", True)
        Window10ButtonRefresh0.Props.Name = perevesti("ButtonRefresh", True)
        Window10ButtonRefresh0.Props.Text = perevesti("Refresh", True)
        Window10ButtonRefresh0.Props.X = CInt(perevesti("229", True))
        Window10ButtonRefresh0.Props.Y = CInt(perevesti("152", True))
        Window10ButtonRefresh0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonRefresh0.Props.Width = CInt(perevesti("89", True))
        Window10ButtonRefresh0.Props.Visible = perevesti("Yes", True)
        Window10ButtonRefresh0.Props.Height = CInt(perevesti("23", True))
        Window10ButtonRefresh0.Props.Width = CInt(perevesti("89", True))

        ' Each caption label stands left of the label or box that Refresh fills; a label's text of
        ' size 8 fits its height of 13.
        Window10Label10.Props.Index = perevesti("0", True)
        ' Captions are right-aligned within X 12 to 112 and values left-aligned from X 118, so
        ' each caption's text ends next to its value across a 6-pixel gap.
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.FontSize = CInt(perevesti("8", True))
        Window10Label10.Props.Text = perevesti("Trial started:", True)
        Window10Label10.Props.TextAlign = perevesti("on right", True)
        Window10Label10.Props.X = CInt(perevesti("12", True))
        Window10Label10.Props.Y = CInt(perevesti("12", True))
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("100", True))
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = CInt(perevesti("13", True))
        Window10Label10.Props.Width = CInt(perevesti("100", True))

        Window10LabelStart0.Props.Index = perevesti("0", True)
        Window10LabelStart0.Props.Name = perevesti("LabelStart", True)
        Window10LabelStart0.Props.FontSize = CInt(perevesti("8", True))
        ' An empty Text leaves this value label blank until a handler assigns it.
        Window10LabelStart0.Props.Text = perevesti("", True)
        Window10LabelStart0.Props.TextAlign = perevesti("on left", True)
        Window10LabelStart0.Props.X = CInt(perevesti("118", True))
        Window10LabelStart0.Props.Y = CInt(perevesti("12", True))
        Window10LabelStart0.Props.Height = CInt(perevesti("13", True))
        Window10LabelStart0.Props.Width = CInt(perevesti("200", True))
        Window10LabelStart0.Props.Visible = perevesti("Yes", True)
        Window10LabelStart0.Props.Height = CInt(perevesti("13", True))
        Window10LabelStart0.Props.Width = CInt(perevesti("200", True))

        ' Rows step by 24: captions and values sit at Y 12, 36 and 60, each 13 high, leaving 11
        ' pixels between one row and the next.
        Window10Label20.Props.Index = perevesti("0", True)
        Window10Label20.Props.Name = perevesti("Label2", True)
        Window10Label20.Props.FontSize = CInt(perevesti("8", True))
        Window10Label20.Props.Text = perevesti("Days left:", True)
        Window10Label20.Props.TextAlign = perevesti("on right", True)
        Window10Label20.Props.X = CInt(perevesti("12", True))
        Window10Label20.Props.Y = CInt(perevesti("36", True))
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("100", True))
        Window10Label20.Props.Visible = perevesti("Yes", True)
        Window10Label20.Props.Height = CInt(perevesti("13", True))
        Window10Label20.Props.Width = CInt(perevesti("100", True))

        Window10LabelDays0.Props.Index = perevesti("0", True)
        Window10LabelDays0.Props.Name = perevesti("LabelDays", True)
        Window10LabelDays0.Props.FontSize = CInt(perevesti("8", True))
        ' Starts blank like LabelStart; its caption Label2 sits on the same Y 36.
        Window10LabelDays0.Props.Text = perevesti("", True)
        Window10LabelDays0.Props.TextAlign = perevesti("on left", True)
        Window10LabelDays0.Props.X = CInt(perevesti("118", True))
        Window10LabelDays0.Props.Y = CInt(perevesti("36", True))
        Window10LabelDays0.Props.Height = CInt(perevesti("13", True))
        Window10LabelDays0.Props.Width = CInt(perevesti("200", True))
        Window10LabelDays0.Props.Visible = perevesti("Yes", True)
        Window10LabelDays0.Props.Height = CInt(perevesti("13", True))
        Window10LabelDays0.Props.Width = CInt(perevesti("200", True))

        Window10Label30.Props.Index = perevesti("0", True)
        Window10Label30.Props.Name = perevesti("Label3", True)
        Window10Label30.Props.FontSize = CInt(perevesti("8", True))
        Window10Label30.Props.Text = perevesti("Activated:", True)
        Window10Label30.Props.TextAlign = perevesti("on right", True)
        Window10Label30.Props.X = CInt(perevesti("12", True))
        Window10Label30.Props.Y = CInt(perevesti("60", True))
        Window10Label30.Props.Height = CInt(perevesti("13", True))
        Window10Label30.Props.Width = CInt(perevesti("100", True))
        Window10Label30.Props.Visible = perevesti("Yes", True)
        Window10Label30.Props.Height = CInt(perevesti("13", True))
        Window10Label30.Props.Width = CInt(perevesti("100", True))

        Window10LabelRegistr0.Props.Index = perevesti("0", True)
        Window10LabelRegistr0.Props.Name = perevesti("LabelRegistr", True)
        Window10LabelRegistr0.Props.FontSize = CInt(perevesti("8", True))
        ' Starts blank; its caption Label3 shares Y 60, the last of the three 24-pixel steps.
        Window10LabelRegistr0.Props.Text = perevesti("", True)
        Window10LabelRegistr0.Props.TextAlign = perevesti("on left", True)
        Window10LabelRegistr0.Props.X = CInt(perevesti("118", True))
        Window10LabelRegistr0.Props.Y = CInt(perevesti("60", True))
        Window10LabelRegistr0.Props.Height = CInt(perevesti("13", True))
        Window10LabelRegistr0.Props.Width = CInt(perevesti("200", True))
        Window10LabelRegistr0.Props.Visible = perevesti("Yes", True)
        Window10LabelRegistr0.Props.Height = CInt(perevesti("13", True))
        Window10LabelRegistr0.Props.Width = CInt(perevesti("200", True))

        Window10Label40.Props.Index = perevesti("0", True)
        Window10Label40.Props.Name = perevesti("Label4", True)
        Window10Label40.Props.FontSize = CInt(perevesti("8", True))
        Window10Label40.Props.Text = perevesti("Your ID:", True)
        Window10Label40.Props.TextAlign = perevesti("on right", True)
        Window10Label40.Props.X = CInt(perevesti("12", True))
        ' Label4 sits at Y 86 rather than the next step of 84, because its partner is a 20-high
        ' box at Y 83. The label's span of 86 to 99 falls inside the box's 83 to 103, centred to
        ' within a pixel.
        Window10Label40.Props.Y = CInt(perevesti("86", True))
        Window10Label40.Props.Height = CInt(perevesti("13", True))
        Window10Label40.Props.Width = CInt(perevesti("100", True))
        Window10Label40.Props.Visible = perevesti("Yes", True)
        Window10Label40.Props.Height = CInt(perevesti("13", True))
        Window10Label40.Props.Width = CInt(perevesti("100", True))

        ' Read-only: the user copies the ID from it; Refresh fills it.
        Window10TextID0.Props.Index = perevesti("0", True)
        Window10TextID0.Props.Name = perevesti("TextID", True)
        Window10TextID0.Props.ReadOnly = perevesti("Yes", True)
        Window10TextID0.Props.Text = perevesti("", True)
        Window10TextID0.Props.X = CInt(perevesti("118", True))
        ' Y 83 puts the box 10 pixels below the Label3 row's bottom at 73. The box shares X 118
        ' and width 200 with the value labels, so its right edge is also at 318.
        Window10TextID0.Props.Y = CInt(perevesti("83", True))
        Window10TextID0.Props.Height = CInt(perevesti("20", True))
        Window10TextID0.Props.Width = CInt(perevesti("200", True))
        Window10TextID0.Props.Visible = perevesti("Yes", True)
        Window10TextID0.Props.Height = CInt(perevesti("20", True))
        Window10TextID0.Props.Width = CInt(perevesti("200", True))

        Window10LabelRemark0.Props.Index = perevesti("0", True)
        Window10LabelRemark0.Props.Name = perevesti("LabelRemark", True)
        Window10LabelRemark0.Props.FontSize = CInt(perevesti("8", True))
        Window10LabelRemark0.Props.Text = perevesti("", True)
        Window10LabelRemark0.Props.TextAlign = perevesti("on left", True)
        ' LabelRemark spans the full inner width, 306 from X 12 to 318, at twice a caption's
        ' height. It ends at Y 138, 14 above the buttons at 152.
        Window10LabelRemark0.Props.X = CInt(perevesti("12", True))
        Window10LabelRemark0.Props.Y = CInt(perevesti("112", True))
        Window10LabelRemark0.Props.Height = CInt(perevesti("26", True))
        Window10LabelRemark0.Props.Width = CInt(perevesti("306", True))
        Window10LabelRemark0.Props.Visible = perevesti("Yes", True)
        Window10LabelRemark0.Props.Height = CInt(perevesti("26", True))
        Window10LabelRemark0.Props.Width = CInt(perevesti("306", True))

        ' These names are plain strings, not passed through perevesti as the window's are. Each
        ' one equals the string given to its Poleznie constructor, and lookups elsewhere join the
        ' form name and object name with a dot, as in _Useful objects._Text.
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

        ' Load runs for the window first, then each child in build order, while isINITIALIZATED is
        ' still set. Only the trial window's objects are loaded here; nothing on the _Useful
        ' objects form gets a Load.
        Window10Window10.Load()
        Window10Trial10.Load()
        Window10ButtonStart0.Load()
        Window10ButtonCancel0.Load()
        Window10ButtonRefresh0.Load()
        Window10Label10.Load()
        Window10LabelStart0.Load()
        Window10Label20.Load()
        Window10LabelDays0.Load()
        Window10Label30.Load()
        Window10LabelRegistr0.Load()
        Window10Label40.Load()
        Window10TextID0.Load()
        Window10LabelRemark0.Load()
        ' GetAllObjects is called once every Load has returned and before the flag is cleared, so
        ' it has completed before any Created handler below runs.
        RunProj.GetAllObjects()
        ' Clearing the flag must precede RaiseCreate. A handler that tests it would otherwise
        ' return at once and skip its Created work.
        RunProj.isINITIALIZATED = False
        ' The objects raise Created first and the window last, whose handler fills the labels.
        Window10Trial10.RaiseCreate()
        ' Raised in build order after Trial1, so by the time the window's own Created runs last,
        ' every child has already had its Created raised.
        Window10ButtonStart0.RaiseCreate()
        Window10ButtonCancel0.RaiseCreate()
        Window10ButtonRefresh0.RaiseCreate()
        Window10Label10.RaiseCreate()
        Window10LabelStart0.RaiseCreate()
        Window10Label20.RaiseCreate()
        Window10LabelDays0.RaiseCreate()
        Window10Label30.RaiseCreate()
        Window10LabelRegistr0.RaiseCreate()
        Window10Label40.RaiseCreate()
        Window10TextID0.RaiseCreate()
        Window10LabelRemark0.RaiseCreate()
        Window10Window10.RaiseCreate()
        ' Hidden only after the window's Created handler has returned, so the progress form stays
        ' up through all the Created work.
        ProgressForm.Hide()
    End Sub
End Module
