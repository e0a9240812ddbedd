Partial Module CodeAlg

    ''' <summary>
    ''' Builds the calculator window (the display Label1, the digit, operator, equals and
    ''' backspace buttons, three memory objects) and the _Useful objects form, in this order:
    ''' register, add, set properties, Load, collect, clear the flag, raise the create events.
    ''' </summary>
    Sub Initial()
        ' Raising the flag first makes every click handler that tests it skip its work, such as
        ' the Buttons6 to Buttons10 handlers. The property assignments and Load calls below
        ' therefore cannot change the display half-way through setup. The flag stays True until
        ' after RunProj.GetAllObjects.
        RunProj.isINITIALIZATED = True
        RunProj.iPathShort = "Pictures"
        ' The path is a plain concatenation with no separator added, so it names a Pictures
        ' subfolder only if pPath already ends with one.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' ProgressForm is shown before any object is built and hidden only as the very last step
        ' of Initial.
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        ' Application.DoEvents processes pending window messages, so the "Load..." text is painted
        ' before the long run of setup below keeps the message loop busy.
        Application.DoEvents()

        ' Every object below is wired in the same steps: create its wrapper, give it the project,
        ' point the wrapper back at the object through obj, store the variable's own name as
        ' VBname, set the form it belongs to, then append the wrapper to a MyObjs list. Adding an
        ' object means repeating these steps, plus its Controls.Add, property, Load and
        ' RaiseCreate lines further down.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' The form wrapper is given itself as its form, while each object further down is given
        ' this window's wrapper instead; the _Useful objects form repeats the same self-link.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' Forms are registered in RunProj.f by writing the wrapper to the last slot, index Length
        ' - 1, straight after the ReDims call. The _Useful objects form is registered the same way
        ' at its own turn.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window10Window10.MyObj, Forms)
        ' The form's own wrapper goes into MyObjs before any of its objects, with the same
        ' write-to-last-slot pattern as RunProj.f. Each object below repeats this pair of lines
        ' through ReDimsO.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' The display label is wired first after the window. Controls.Add, BringToFront, Load and
        ' RaiseCreate further down all keep this creation order: label, ten digit buttons, four
        ' operators, equals, backspace.
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj
        Window10Label10.MyObj.obj = Window10Label10
        Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj

        ' Buttons1 to Buttons10 are the digit keys. Their wiring steps differ only in the variable
        ' and in the VBname text, which is the variable's name as a string, for example
        ' "Window10Buttons1" for Window10Buttons1.
        Window10Buttons1.MyObj = New Button(True, True, False)
        Window10Buttons1.MyObj.proj = proj
        Window10Buttons1.MyObj.obj = Window10Buttons1
        Window10Buttons1.MyObj.VBname = "Window10Buttons1"
        Window10Buttons1.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons1.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons1.MyObj.MyForm.MyObjs(Window10Buttons1.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons1.MyObj

        Window10Buttons2.MyObj = New Button(True, True, False)
        Window10Buttons2.MyObj.proj = proj
        Window10Buttons2.MyObj.obj = Window10Buttons2
        Window10Buttons2.MyObj.VBname = "Window10Buttons2"
        Window10Buttons2.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons2.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons2.MyObj.MyForm.MyObjs(Window10Buttons2.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons2.MyObj

        Window10Buttons3.MyObj = New Button(True, True, False)
        Window10Buttons3.MyObj.proj = proj
        Window10Buttons3.MyObj.obj = Window10Buttons3
        Window10Buttons3.MyObj.VBname = "Window10Buttons3"
        Window10Buttons3.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons3.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons3.MyObj.MyForm.MyObjs(Window10Buttons3.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons3.MyObj

        Window10Buttons4.MyObj = New Button(True, True, False)
        Window10Buttons4.MyObj.proj = proj
        Window10Buttons4.MyObj.obj = Window10Buttons4
        Window10Buttons4.MyObj.VBname = "Window10Buttons4"
        Window10Buttons4.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons4.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons4.MyObj.MyForm.MyObjs(Window10Buttons4.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons4.MyObj

        Window10Buttons5.MyObj = New Button(True, True, False)
        Window10Buttons5.MyObj.proj = proj
        Window10Buttons5.MyObj.obj = Window10Buttons5
        Window10Buttons5.MyObj.VBname = "Window10Buttons5"
        Window10Buttons5.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons5.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons5.MyObj.MyForm.MyObjs(Window10Buttons5.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons5.MyObj

        ' The Buttons6 click handler passes this wrapper to PropertysSobyt, so the wrapper must
        ' exist before any click is handled. The isINITIALIZATED flag keeps clicks idle until it
        ' does.
        Window10Buttons6.MyObj = New Button(True, True, False)
        Window10Buttons6.MyObj.proj = proj
        Window10Buttons6.MyObj.obj = Window10Buttons6
        Window10Buttons6.MyObj.VBname = "Window10Buttons6"
        Window10Buttons6.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons6.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons6.MyObj.MyForm.MyObjs(Window10Buttons6.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons6.MyObj

        Window10Buttons7.MyObj = New Button(True, True, False)
        Window10Buttons7.MyObj.proj = proj
        Window10Buttons7.MyObj.obj = Window10Buttons7
        Window10Buttons7.MyObj.VBname = "Window10Buttons7"
        Window10Buttons7.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons7.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons7.MyObj.MyForm.MyObjs(Window10Buttons7.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons7.MyObj

        Window10Buttons8.MyObj = New Button(True, True, False)
        Window10Buttons8.MyObj.proj = proj
        Window10Buttons8.MyObj.obj = Window10Buttons8
        Window10Buttons8.MyObj.VBname = "Window10Buttons8"
        Window10Buttons8.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons8.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons8.MyObj.MyForm.MyObjs(Window10Buttons8.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons8.MyObj

        Window10Buttons9.MyObj = New Button(True, True, False)
        Window10Buttons9.MyObj.proj = proj
        Window10Buttons9.MyObj.obj = Window10Buttons9
        Window10Buttons9.MyObj.VBname = "Window10Buttons9"
        Window10Buttons9.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons9.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons9.MyObj.MyForm.MyObjs(Window10Buttons9.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons9.MyObj

        ' Buttons10 carries Index 10, but its caption, set further down, is 0. Its click handler
        ' therefore appends "0" to the display.
        Window10Buttons10.MyObj = New Button(True, True, False)
        Window10Buttons10.MyObj.proj = proj
        Window10Buttons10.MyObj.obj = Window10Buttons10
        Window10Buttons10.MyObj.VBname = "Window10Buttons10"
        Window10Buttons10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Buttons10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Buttons10.MyObj.MyForm.MyObjs(Window10Buttons10.MyObj.MyForm.MyObjs.Length - 1) = Window10Buttons10.MyObj

        ' ButtonOperations1 to ButtonOperations4 are the +, -, * and / keys. Like every button,
        ' they hang off the calculator window and not off the _Useful objects form.
        Window10ButtonOperations1.MyObj = New Button(True, True, False)
        Window10ButtonOperations1.MyObj.proj = proj
        Window10ButtonOperations1.MyObj.obj = Window10ButtonOperations1
        Window10ButtonOperations1.MyObj.VBname = "Window10ButtonOperations1"
        Window10ButtonOperations1.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonOperations1.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonOperations1.MyObj.MyForm.MyObjs(Window10ButtonOperations1.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonOperations1.MyObj

        Window10ButtonOperations2.MyObj = New Button(True, True, False)
        Window10ButtonOperations2.MyObj.proj = proj
        Window10ButtonOperations2.MyObj.obj = Window10ButtonOperations2
        Window10ButtonOperations2.MyObj.VBname = "Window10ButtonOperations2"
        Window10ButtonOperations2.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonOperations2.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonOperations2.MyObj.MyForm.MyObjs(Window10ButtonOperations2.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonOperations2.MyObj

        Window10ButtonOperations3.MyObj = New Button(True, True, False)
        Window10ButtonOperations3.MyObj.proj = proj
        Window10ButtonOperations3.MyObj.obj = Window10ButtonOperations3
        Window10ButtonOperations3.MyObj.VBname = "Window10ButtonOperations3"
        Window10ButtonOperations3.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonOperations3.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonOperations3.MyObj.MyForm.MyObjs(Window10ButtonOperations3.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonOperations3.MyObj

        Window10ButtonOperations4.MyObj = New Button(True, True, False)
        Window10ButtonOperations4.MyObj.proj = proj
        Window10ButtonOperations4.MyObj.obj = Window10ButtonOperations4
        Window10ButtonOperations4.MyObj.VBname = "Window10ButtonOperations4"
        Window10ButtonOperations4.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonOperations4.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonOperations4.MyObj.MyForm.MyObjs(Window10ButtonOperations4.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonOperations4.MyObj

        ' The equals and backspace buttons close the list of window controls, and each is wired
        ' exactly like the digit keys.
        Window10ButtonEqual0.MyObj = New Button(True, True, False)
        Window10ButtonEqual0.MyObj.proj = proj
        Window10ButtonEqual0.MyObj.obj = Window10ButtonEqual0
        Window10ButtonEqual0.MyObj.VBname = "Window10ButtonEqual0"
        Window10ButtonEqual0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonEqual0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonEqual0.MyObj.MyForm.MyObjs(Window10ButtonEqual0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonEqual0.MyObj

        Window10ButtonBackspace0.MyObj = New Button(True, True, False)
        Window10ButtonBackspace0.MyObj.proj = proj
        Window10ButtonBackspace0.MyObj.obj = Window10ButtonBackspace0
        Window10ButtonBackspace0.MyObj.VBname = "Window10ButtonBackspace0"
        Window10ButtonBackspace0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ButtonBackspace0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ButtonBackspace0.MyObj.MyForm.MyObjs(Window10ButtonBackspace0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonBackspace0.MyObj

        ' Memory wrappers are built like the controls and joined to the window's objects, but they
        ' get no Controls.Add below. MemoryCleaning is the marker whose Value the digit handlers
        ' compare with "It is necessary to clear the screen".
        Window10MemoryCleaning0.MyObj = New Memory(True, True, False)
        Window10MemoryCleaning0.MyObj.proj = proj
        Window10MemoryCleaning0.MyObj.obj = Window10MemoryCleaning0
        Window10MemoryCleaning0.MyObj.VBname = "Window10MemoryCleaning0"
        Window10MemoryCleaning0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryCleaning0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryCleaning0.MyObj.MyForm.MyObjs(Window10MemoryCleaning0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryCleaning0.MyObj

        Window10MemoryOperation0.MyObj = New Memory(True, True, False)
        Window10MemoryOperation0.MyObj.proj = proj
        Window10MemoryOperation0.MyObj.obj = Window10MemoryOperation0
        Window10MemoryOperation0.MyObj.VBname = "Window10MemoryOperation0"
        Window10MemoryOperation0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryOperation0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryOperation0.MyObj.MyForm.MyObjs(Window10MemoryOperation0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryOperation0.MyObj

        ' The handlers look objects up by strings such as "Window1.MemoryCleaning", which match
        ' the Props.Name values and not VBname. Here VBname ends in 10, while the Name set further
        ' down is MemoryNumber1.
        Window10MemoryNumber10.MyObj = New Memory(True, True, False)
        Window10MemoryNumber10.MyObj.proj = proj
        Window10MemoryNumber10.MyObj.obj = Window10MemoryNumber10
        Window10MemoryNumber10.MyObj.VBname = "Window10MemoryNumber10"
        Window10MemoryNumber10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryNumber10.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryNumber10.MyObj.MyForm.MyObjs(Window10MemoryNumber10.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryNumber10.MyObj

        ' The second form, _Useful objects, is wired like the calculator window: its wrapper is
        ' its own form, and it heads its own MyObjs list.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ' The _Useful objects form is registered in RunProj.f the same way as the window, written
        ' to the last slot right after ReDims.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(_Useful_objects0_Useful_objects0.MyObj, Forms)
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' Each _Useful object is a Poleznie built from its name with a leading underscore; the
        ' same text is assigned again to Props.Name further down.
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        ' These ten objects belong to the _Useful objects form, so their form is that form's
        ' wrapper and not the calculator window's.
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

        ' Advanced tools is the last wrapper created; the rest of Initial only adds, sets up,
        ' loads and raises objects that already exist.
        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj

        ' The memory objects are no controls; the _Useful objects form holds no controls.
        Window10Window10.Controls.Add(Window10Label10)
        ' Controls.Add gives the label and the sixteen buttons to the window in creation order.
        ' The memory objects and the _Useful objects are not added.
        Window10Window10.Controls.Add(Window10Buttons1)
        Window10Window10.Controls.Add(Window10Buttons2)
        Window10Window10.Controls.Add(Window10Buttons3)
        Window10Window10.Controls.Add(Window10Buttons4)
        Window10Window10.Controls.Add(Window10Buttons5)
        Window10Window10.Controls.Add(Window10Buttons6)
        Window10Window10.Controls.Add(Window10Buttons7)
        Window10Window10.Controls.Add(Window10Buttons8)
        Window10Window10.Controls.Add(Window10Buttons9)
        Window10Window10.Controls.Add(Window10Buttons10)
        Window10Window10.Controls.Add(Window10ButtonOperations1)
        Window10Window10.Controls.Add(Window10ButtonOperations2)
        Window10Window10.Controls.Add(Window10ButtonOperations3)
        Window10Window10.Controls.Add(Window10ButtonOperations4)
        Window10Window10.Controls.Add(Window10ButtonEqual0)
        Window10Window10.Controls.Add(Window10ButtonBackspace0)

        ' BringToFront is called in creation order, so each call lifts its object above the ones
        ' before it. The position and size values set below give rectangles that do not overlap
        ' one another.
        Window10Label10.BringToFront()
        Window10Buttons1.BringToFront()
        Window10Buttons2.BringToFront()
        Window10Buttons3.BringToFront()
        Window10Buttons4.BringToFront()
        Window10Buttons5.BringToFront()
        Window10Buttons6.BringToFront()
        Window10Buttons7.BringToFront()
        Window10Buttons8.BringToFront()
        Window10Buttons9.BringToFront()
        Window10Buttons10.BringToFront()
        Window10ButtonOperations1.BringToFront()
        Window10ButtonOperations2.BringToFront()
        Window10ButtonOperations3.BringToFront()
        Window10ButtonOperations4.BringToFront()
        Window10ButtonEqual0.BringToFront()
        Window10ButtonBackspace0.BringToFront()
        Window10MemoryCleaning0.BringToFront()
        Window10MemoryOperation0.BringToFront()
        Window10MemoryNumber10.BringToFront()

        ' Every property value passes through perevesti with True before it is assigned, numbers
        ' included, and numbers are then converted by CInt. If perevesti returned text that is not
        ' a number, CInt would throw InvalidCastException and stop Initial before the flag is
        ' cleared.
        Window10Window10.Props.CancelClose = perevesti("No", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' The main window: closing it ends the program.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        ' Window1 is the first part of the lookup strings the digit handlers use, "Window1.Label1"
        ' and "Window1.MemoryCleaning", so this Name has to stay in step with them.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Text = perevesti("Calculator", True)
        ' Height 280 and Width 228 leave room for the whole grid below. The equals key ends at Y
        ' 272 (232 + 40), and the operator column ends at X 220 (172 + 48).
        Window10Window10.Props.Height = CInt(perevesti("280", True))
        Window10Window10.Props.Width = CInt(perevesti("228", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)
        Window10Window10.Props.Height = CInt(perevesti("280", True))
        Window10Window10.Props.Width = CInt(perevesti("228", True))

        Window10Label10.Props.BorderStyle = perevesti("Fixed single", True)
        Window10Label10.Props.FontSize = CInt(perevesti("14", True))
        Window10Label10.Props.Index = perevesti("0", True)
        ' Label1 is the display that the digit handlers read and extend, and its Name has to match
        ' the "Window1.Label1" lookup string.
        Window10Label10.Props.Name = perevesti("Label1", True)
        ' The display starts empty: the first digit is the whole number.
        Window10Label10.Props.Text = perevesti("", True)
        ' With right alignment, the newest appended digit stays at the right edge: pressing 4 and
        ' then 2 shows "4" and then "42", flush right.
        Window10Label10.Props.TextAlign = perevesti("on right", True)
        ' The label spans X 8 to 220 (8 + 212) and Y 8 to 48 (8 + 40), above the first button row,
        ' which starts at Y 56.
        Window10Label10.Props.X = CInt(perevesti("8", True))
        Window10Label10.Props.Y = CInt(perevesti("8", True))
        Window10Label10.Props.Height = CInt(perevesti("40", True))
        Window10Label10.Props.Width = CInt(perevesti("212", True))
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = CInt(perevesti("40", True))
        Window10Label10.Props.Width = CInt(perevesti("212", True))

        ' Every digit button shares the Name "Buttons" and differs only in Index. Index equals the
        ' caption for 1 to 9, while Index 10 carries the caption 0.
        Window10Buttons1.Props.Index = perevesti("1", True)
        Window10Buttons1.Props.Name = perevesti("Buttons", True)
        ' A digit button appends its caption; an operator button keeps its caption, which
        ' the equals button compares with + - * /.
        Window10Buttons1.Props.Text = perevesti("1", True)
        ' The keys form a grid of 48 by 40 cells with 4-pixel gaps. Columns sit at X 8, 60 and 112
        ' (each 48 + 4 further right), and rows at Y 56, 100, 144 and 188 (each 40 + 4 lower).
        ' Digits 1 to 3 are in the row at 144, 4 to 6 at 100 and 7 to 9 at 56, so 7 sits top left.
        Window10Buttons1.Props.X = CInt(perevesti("8", True))
        Window10Buttons1.Props.Y = CInt(perevesti("144", True))
        Window10Buttons1.Props.Height = CInt(perevesti("40", True))
        Window10Buttons1.Props.Width = CInt(perevesti("48", True))
        Window10Buttons1.Props.Visible = perevesti("Yes", True)
        Window10Buttons1.Props.Height = CInt(perevesti("40", True))
        Window10Buttons1.Props.Width = CInt(perevesti("48", True))

        Window10Buttons2.Props.Index = perevesti("2", True)
        Window10Buttons2.Props.Name = perevesti("Buttons", True)
        Window10Buttons2.Props.Text = perevesti("2", True)
        Window10Buttons2.Props.X = CInt(perevesti("60", True))
        Window10Buttons2.Props.Y = CInt(perevesti("144", True))
        Window10Buttons2.Props.Height = CInt(perevesti("40", True))
        Window10Buttons2.Props.Width = CInt(perevesti("48", True))
        Window10Buttons2.Props.Visible = perevesti("Yes", True)
        Window10Buttons2.Props.Height = CInt(perevesti("40", True))
        Window10Buttons2.Props.Width = CInt(perevesti("48", True))

        Window10Buttons3.Props.Index = perevesti("3", True)
        Window10Buttons3.Props.Name = perevesti("Buttons", True)
        Window10Buttons3.Props.Text = perevesti("3", True)
        Window10Buttons3.Props.X = CInt(perevesti("112", True))
        Window10Buttons3.Props.Y = CInt(perevesti("144", True))
        Window10Buttons3.Props.Height = CInt(perevesti("40", True))
        Window10Buttons3.Props.Width = CInt(perevesti("48", True))
        Window10Buttons3.Props.Visible = perevesti("Yes", True)
        Window10Buttons3.Props.Height = CInt(perevesti("40", True))
        Window10Buttons3.Props.Width = CInt(perevesti("48", True))

        Window10Buttons4.Props.Index = perevesti("4", True)
        Window10Buttons4.Props.Name = perevesti("Buttons", True)
        Window10Buttons4.Props.Text = perevesti("4", True)
        Window10Buttons4.Props.X = CInt(perevesti("8", True))
        Window10Buttons4.Props.Y = CInt(perevesti("100", True))
        Window10Buttons4.Props.Height = CInt(perevesti("40", True))
        Window10Buttons4.Props.Width = CInt(perevesti("48", True))
        Window10Buttons4.Props.Visible = perevesti("Yes", True)
        Window10Buttons4.Props.Height = CInt(perevesti("40", True))
        Window10Buttons4.Props.Width = CInt(perevesti("48", True))

        Window10Buttons5.Props.Index = perevesti("5", True)
        Window10Buttons5.Props.Name = perevesti("Buttons", True)
        Window10Buttons5.Props.Text = perevesti("5", True)
        Window10Buttons5.Props.X = CInt(perevesti("60", True))
        Window10Buttons5.Props.Y = CInt(perevesti("100", True))
        Window10Buttons5.Props.Height = CInt(perevesti("40", True))
        Window10Buttons5.Props.Width = CInt(perevesti("48", True))
        Window10Buttons5.Props.Visible = perevesti("Yes", True)
        Window10Buttons5.Props.Height = CInt(perevesti("40", True))
        Window10Buttons5.Props.Width = CInt(perevesti("48", True))

        ' The click handlers append exactly this Text, so the caption "6" adds the character 6 to
        ' whatever Label1 already shows.
        Window10Buttons6.Props.Index = perevesti("6", True)
        Window10Buttons6.Props.Name = perevesti("Buttons", True)
        Window10Buttons6.Props.Text = perevesti("6", True)
        Window10Buttons6.Props.X = CInt(perevesti("112", True))
        Window10Buttons6.Props.Y = CInt(perevesti("100", True))
        Window10Buttons6.Props.Height = CInt(perevesti("40", True))
        Window10Buttons6.Props.Width = CInt(perevesti("48", True))
        Window10Buttons6.Props.Visible = perevesti("Yes", True)
        Window10Buttons6.Props.Height = CInt(perevesti("40", True))
        Window10Buttons6.Props.Width = CInt(perevesti("48", True))

        Window10Buttons7.Props.Index = perevesti("7", True)
        Window10Buttons7.Props.Name = perevesti("Buttons", True)
        Window10Buttons7.Props.Text = perevesti("7", True)
        Window10Buttons7.Props.X = CInt(perevesti("8", True))
        Window10Buttons7.Props.Y = CInt(perevesti("56", True))
        Window10Buttons7.Props.Height = CInt(perevesti("40", True))
        Window10Buttons7.Props.Width = CInt(perevesti("48", True))
        Window10Buttons7.Props.Visible = perevesti("Yes", True)
        Window10Buttons7.Props.Height = CInt(perevesti("40", True))
        Window10Buttons7.Props.Width = CInt(perevesti("48", True))

        Window10Buttons8.Props.Index = perevesti("8", True)
        Window10Buttons8.Props.Name = perevesti("Buttons", True)
        Window10Buttons8.Props.Text = perevesti("8", True)
        Window10Buttons8.Props.X = CInt(perevesti("60", True))
        Window10Buttons8.Props.Y = CInt(perevesti("56", True))
        Window10Buttons8.Props.Height = CInt(perevesti("40", True))
        Window10Buttons8.Props.Width = CInt(perevesti("48", True))
        Window10Buttons8.Props.Visible = perevesti("Yes", True)
        Window10Buttons8.Props.Height = CInt(perevesti("40", True))
        Window10Buttons8.Props.Width = CInt(perevesti("48", True))

        Window10Buttons9.Props.Index = perevesti("9", True)
        Window10Buttons9.Props.Name = perevesti("Buttons", True)
        Window10Buttons9.Props.Text = perevesti("9", True)
        Window10Buttons9.Props.X = CInt(perevesti("112", True))
        Window10Buttons9.Props.Y = CInt(perevesti("56", True))
        Window10Buttons9.Props.Height = CInt(perevesti("40", True))
        Window10Buttons9.Props.Width = CInt(perevesti("48", True))
        Window10Buttons9.Props.Visible = perevesti("Yes", True)
        Window10Buttons9.Props.Height = CInt(perevesti("40", True))
        Window10Buttons9.Props.Width = CInt(perevesti("48", True))

        ' With Index 10 and caption "0", a press on an empty display shows "0", and a press after
        ' "5" shows "50".
        Window10Buttons10.Props.Index = perevesti("10", True)
        Window10Buttons10.Props.Name = perevesti("Buttons", True)
        Window10Buttons10.Props.Text = perevesti("0", True)
        ' The 0 key sits in the fourth row at Y 188, under the 1 key in the column at X 8.
        Window10Buttons10.Props.X = CInt(perevesti("8", True))
        Window10Buttons10.Props.Y = CInt(perevesti("188", True))
        Window10Buttons10.Props.Height = CInt(perevesti("40", True))
        Window10Buttons10.Props.Width = CInt(perevesti("48", True))
        Window10Buttons10.Props.Visible = perevesti("Yes", True)
        Window10Buttons10.Props.Height = CInt(perevesti("40", True))
        Window10Buttons10.Props.Width = CInt(perevesti("48", True))

        ' The operator keys fill a separate column at X 172. It leaves a 12-pixel gap after the
        ' third digit column, which ends at 160 (112 + 48). The Y values 56, 100, 144 and 188
        ' match the four key rows.
        Window10ButtonOperations1.Props.Index = perevesti("1", True)
        Window10ButtonOperations1.Props.Name = perevesti("ButtonOperations", True)
        Window10ButtonOperations1.Props.Text = perevesti("+", True)
        Window10ButtonOperations1.Props.X = CInt(perevesti("172", True))
        Window10ButtonOperations1.Props.Y = CInt(perevesti("56", True))
        Window10ButtonOperations1.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations1.Props.Width = CInt(perevesti("48", True))
        Window10ButtonOperations1.Props.Visible = perevesti("Yes", True)
        Window10ButtonOperations1.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations1.Props.Width = CInt(perevesti("48", True))

        Window10ButtonOperations2.Props.Index = perevesti("2", True)
        Window10ButtonOperations2.Props.Name = perevesti("ButtonOperations", True)
        Window10ButtonOperations2.Props.Text = perevesti("-", True)
        Window10ButtonOperations2.Props.X = CInt(perevesti("172", True))
        Window10ButtonOperations2.Props.Y = CInt(perevesti("100", True))
        Window10ButtonOperations2.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations2.Props.Width = CInt(perevesti("48", True))
        Window10ButtonOperations2.Props.Visible = perevesti("Yes", True)
        Window10ButtonOperations2.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations2.Props.Width = CInt(perevesti("48", True))

        Window10ButtonOperations3.Props.Index = perevesti("3", True)
        Window10ButtonOperations3.Props.Name = perevesti("ButtonOperations", True)
        Window10ButtonOperations3.Props.Text = perevesti("*", True)
        Window10ButtonOperations3.Props.X = CInt(perevesti("172", True))
        Window10ButtonOperations3.Props.Y = CInt(perevesti("144", True))
        Window10ButtonOperations3.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations3.Props.Width = CInt(perevesti("48", True))
        Window10ButtonOperations3.Props.Visible = perevesti("Yes", True)
        Window10ButtonOperations3.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations3.Props.Width = CInt(perevesti("48", True))

        Window10ButtonOperations4.Props.Index = perevesti("4", True)
        Window10ButtonOperations4.Props.Name = perevesti("ButtonOperations", True)
        Window10ButtonOperations4.Props.Text = perevesti("/", True)
        Window10ButtonOperations4.Props.X = CInt(perevesti("172", True))
        Window10ButtonOperations4.Props.Y = CInt(perevesti("188", True))
        Window10ButtonOperations4.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations4.Props.Width = CInt(perevesti("48", True))
        Window10ButtonOperations4.Props.Visible = perevesti("Yes", True)
        Window10ButtonOperations4.Props.Height = CInt(perevesti("40", True))
        Window10ButtonOperations4.Props.Width = CInt(perevesti("48", True))

        Window10ButtonEqual0.Props.Index = perevesti("0", True)
        Window10ButtonEqual0.Props.Name = perevesti("ButtonEqual", True)
        ' The equals key spans the full width 212 from X 8, like the label, in a last row at Y 232
        ' (188 + 40 + 4).
        Window10ButtonEqual0.Props.Text = perevesti("=", True)
        Window10ButtonEqual0.Props.X = CInt(perevesti("8", True))
        Window10ButtonEqual0.Props.Y = CInt(perevesti("232", True))
        Window10ButtonEqual0.Props.Height = CInt(perevesti("40", True))
        Window10ButtonEqual0.Props.Width = CInt(perevesti("212", True))
        Window10ButtonEqual0.Props.Visible = perevesti("Yes", True)
        Window10ButtonEqual0.Props.Height = CInt(perevesti("40", True))
        Window10ButtonEqual0.Props.Width = CInt(perevesti("212", True))

        Window10ButtonBackspace0.Props.Index = perevesti("0", True)
        Window10ButtonBackspace0.Props.Name = perevesti("ButtonBackspace", True)
        Window10ButtonBackspace0.Props.Text = perevesti("Backspace", True)
        ' Backspace starts at X 60 with width 100 and ends at 160. It covers the second and third
        ' digit columns (60 to 108, a 4-pixel gap, then 112 to 160) in the row beside the 0 key.
        Window10ButtonBackspace0.Props.X = CInt(perevesti("60", True))
        Window10ButtonBackspace0.Props.Y = CInt(perevesti("188", True))
        Window10ButtonBackspace0.Props.Height = CInt(perevesti("40", True))
        Window10ButtonBackspace0.Props.Width = CInt(perevesti("100", True))
        Window10ButtonBackspace0.Props.Visible = perevesti("Yes", True)
        Window10ButtonBackspace0.Props.Height = CInt(perevesti("40", True))
        Window10ButtonBackspace0.Props.Width = CInt(perevesti("100", True))

        ' MemoryCleaning starts with an empty Value, which does not equal the clear-screen marker.
        ' The first digit press therefore appends to the empty display instead of clearing it:
        ' nothing followed by "7" gives "7".
        Window10MemoryCleaning0.Props.Index = perevesti("0", True)
        ' MemoryCleaning is the Name the digit handlers look up as "Window1.MemoryCleaning".
        Window10MemoryCleaning0.Props.Name = perevesti("MemoryCleaning", True)
        Window10MemoryCleaning0.Props.Value = perevesti("", True)

        ' MemoryOperation and MemoryNumber1 also start empty; the memory objects receive only
        ' Index, Name and Value, with no position or size.
        Window10MemoryOperation0.Props.Index = perevesti("0", True)
        Window10MemoryOperation0.Props.Name = perevesti("MemoryOperation", True)
        Window10MemoryOperation0.Props.Value = perevesti("", True)

        Window10MemoryNumber10.Props.Index = perevesti("0", True)
        Window10MemoryNumber10.Props.Name = perevesti("MemoryNumber1", True)
        Window10MemoryNumber10.Props.Value = perevesti("", True)

        ' The _Useful names are assigned directly instead of through perevesti, and the _Useful
        ' objects get no Load or RaiseCreate call below.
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

        ' Load runs only after every property above is set, in creation order, so the window is
        ' loaded before its label and buttons.
        Window10Window10.Load()
        Window10Label10.Load()
        Window10Buttons1.Load()
        Window10Buttons2.Load()
        Window10Buttons3.Load()
        Window10Buttons4.Load()
        Window10Buttons5.Load()
        Window10Buttons6.Load()
        Window10Buttons7.Load()
        Window10Buttons8.Load()
        Window10Buttons9.Load()
        Window10Buttons10.Load()
        Window10ButtonOperations1.Load()
        Window10ButtonOperations2.Load()
        Window10ButtonOperations3.Load()
        Window10ButtonOperations4.Load()
        Window10ButtonEqual0.Load()
        Window10ButtonBackspace0.Load()
        ' The memory objects are loaded last among the window's objects, after the backspace
        ' button.
        Window10MemoryCleaning0.Load()
        Window10MemoryOperation0.Load()
        Window10MemoryNumber10.Load()

        ' GetAllObjects runs after every Load and while isINITIALIZATED is still True, so the
        ' digit click handlers stay idle during it.
        RunProj.GetAllObjects()
        ' From here on, clicks reach the handler bodies, and the Buttons6 to Buttons10 handlers
        ' start reading and changing Label1 and the MemoryCleaning marker.
        RunProj.isINITIALIZATED = False

        ' Create events are raised only after the flag is cleared. Any click handler run from them
        ' therefore does its full work. The label comes first and the window last, after all
        ' twenty of its objects.
        Window10Label10.RaiseCreate()
        Window10Buttons1.RaiseCreate()
        Window10Buttons2.RaiseCreate()
        Window10Buttons3.RaiseCreate()
        Window10Buttons4.RaiseCreate()
        Window10Buttons5.RaiseCreate()
        Window10Buttons6.RaiseCreate()
        Window10Buttons7.RaiseCreate()
        Window10Buttons8.RaiseCreate()
        Window10Buttons9.RaiseCreate()
        Window10Buttons10.RaiseCreate()
        Window10ButtonOperations1.RaiseCreate()
        Window10ButtonOperations2.RaiseCreate()
        Window10ButtonOperations3.RaiseCreate()
        Window10ButtonOperations4.RaiseCreate()
        Window10ButtonEqual0.RaiseCreate()
        Window10ButtonBackspace0.RaiseCreate()
        Window10MemoryCleaning0.RaiseCreate()
        Window10MemoryOperation0.RaiseCreate()
        Window10MemoryNumber10.RaiseCreate()
        ' The window's create event fires only once each of its twenty objects has had its own.
        Window10Window10.RaiseCreate()
        ' The progress form stays up through every step above and is hidden only here, after the
        ' last create event.
        ProgressForm.Hide()
    End Sub
End Module
