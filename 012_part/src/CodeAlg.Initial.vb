Partial Friend Module CodeAlg

    ''' <summary>
    ''' Builds the chat server's window, the three client windows and the _Useful objects form,
    ''' then loads them and raises their create events.
    ''' </summary>
    Sub Initial()
        ' The isINITIALIZATED flag stays True for the whole build phase: wrapper creation,
        ' Controls.Add, every Props assignment and every Load call below. It is cleared only after
        ' RunProj.GetAllObjects, so all the RaiseCreate calls at the end run with it False.
        ' Nothing in this sub catches exceptions, so a failure partway through returns with the
        ' flag still True and ProgressForm still shown.
        RunProj.isINITIALIZATED = True
        ' iPathShort holds only the folder name, and the next line builds iPath from it, so this
        ' assignment has to come first.
        RunProj.iPathShort = "Pictures"
        ' This is plain string concatenation with no separator added. With a pPath of "C:\App\"
        ' the result is "C:\App\Pictures". If pPath lacked its trailing separator, the two parts
        ' would run together into one folder name.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The label text is set before Show, so the form appears with its message already in place
        ' rather than blank.
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        ' DoEvents lets pending window messages run once, so ProgressForm can paint. After this,
        ' the sub does not return to the message loop until Hide at the very end.
        Application.DoEvents()

        ' Every object below is set up by the same block. It creates the wrapper in MyObj, gives
        ' it proj, links obj back to the control, records VBname, sets the owning form, and
        ' appends the wrapper to that form's MyObjs. Window blocks also store the form in
        ' RunProj.f. Constructor arguments differ by kind: windows take four Booleans, visual
        ' controls take three, and useful objects take a name string.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        ' Every wrapper in this sub receives the same proj reference, so all of them share one
        ' project object.
        Window10Window10.MyObj.proj = proj
        ' obj and MyObj make a two-way link. The control reaches its wrapper through MyObj, and
        ' the wrapper reaches the control through obj.
        Window10Window10.MyObj.obj = Window10Window10
        ' VBname repeats the variable's own identifier, window prefix included, so it differs for
        ' every object here. Props.Name, set later, does not: each client window reuses "Text1",
        ' "Button1", "TextIp" and so on.
        Window10Window10.MyObj.VBname = "Window10Window10"
        ' A window owns itself: MyForm is pointed at this same wrapper. That is why the lines
        ' below append the window into its own MyObjs list ahead of any of its controls.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' ReDims is called on RunProj.f before the write, so the slot at Length - 1 exists to
        ' receive this form. The same pair of lines recurs once for each of the four windows and
        ' once for the useful-objects form.
        ReDims(RunProj.f, 0, 0)
        ' The form is written into the last slot of RunProj.f. CType adds no conversion here,
        ' because MyObj was created as a Forms object just above.
        RunProj.f(RunProj.f.Length - 1) = CType(Window10Window10.MyObj, Forms)
        ' ReDimsO prepares the owning form's MyObjs array in the same way ReDims prepares
        ' RunProj.f, so the next line can write at Length - 1.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        ' Here the owning form is the window itself, so the window's wrapper is stored in its own
        ' MyObjs list. Each control block that follows appends to this same list.
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' On the server window, the ClientServer wrapper is built directly after the form and
        ' before the double panel. On each client window it comes after the list box. Controls.Add
        ' and Load keep the same difference.
        Window10ClientServer10.MyObj = New ClientServer(True, True, False)
        Window10ClientServer10.MyObj.proj = proj
        Window10ClientServer10.MyObj.obj = Window10ClientServer10
        Window10ClientServer10.MyObj.VBname = "Window10ClientServer10"
        ' A control's owner is its window's wrapper, created in the window block above. For that
        ' reason every window block must run before the blocks for its controls.
        Window10ClientServer10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' This appends to the server window's MyObjs list, the list that already holds the window
        ' itself.
        ReDimsO(Window10ClientServer10.MyObj.MyForm.MyObjs, 0, 0)
        Window10ClientServer10.MyObj.MyForm.MyObjs(Window10ClientServer10.MyObj.MyForm.MyObjs.Length - 1) = Window10ClientServer10.MyObj

        ' The double panel is created before the text and list box because, further down, those
        ' two are placed into its Panel1 and Panel2 instead of directly onto the window.
        Window10Double_panel10.MyObj = New DPanel(True, True, False)
        Window10Double_panel10.MyObj.proj = proj
        Window10Double_panel10.MyObj.obj = Window10Double_panel10
        Window10Double_panel10.MyObj.VBname = "Window10Double_panel10"
        Window10Double_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Double_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Double_panel10.MyObj.MyForm.MyObjs(Window10Double_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Double_panel10.MyObj

        ' This text box goes into Panel1 of the double panel and is later set read-only,
        ' multi-line and filled to its panel.
        Window10Text10.MyObj = New TextBoks(True, True, False)
        Window10Text10.MyObj.proj = proj
        Window10Text10.MyObj.obj = Window10Text10
        Window10Text10.MyObj.VBname = "Window10Text10"
        Window10Text10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Text10.MyObj.MyForm.MyObjs(Window10Text10.MyObj.MyForm.MyObjs.Length - 1) = Window10Text10.MyObj

        ' The list box is the last control of the server window. It goes into Panel2 of the double
        ' panel.
        Window10List_box10.MyObj = New ListBoks(True, True, False)
        Window10List_box10.MyObj.proj = proj
        Window10List_box10.MyObj.obj = Window10List_box10
        Window10List_box10.MyObj.VBname = "Window10List_box10"
        Window10List_box10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10List_box10.MyObj.MyForm.MyObjs, 0, 0)
        ' After this line, the server window's MyObjs list holds five wrappers: the window, the
        ' ClientServer, the double panel, the text box and the list box.
        Window10List_box10.MyObj.MyForm.MyObjs(Window10List_box10.MyObj.MyForm.MyObjs.Length - 1) = Window10List_box10.MyObj

        ' The first client window repeats the window block, including the RunProj.f step, so
        ' RunProj.f receives its second form here.
        Window20Window20.MyObj = New Forms(True, False, True, False)
        Window20Window20.MyObj.proj = proj
        Window20Window20.MyObj.obj = Window20Window20
        Window20Window20.MyObj.VBname = "Window20Window20"
        ' As with the server window, the client form is its own owner. Every control block for
        ' this window points MyForm at this wrapper.
        Window20Window20.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window20Window20.MyObj, Forms)
        ReDimsO(Window20Window20.MyObj.MyForm.MyObjs, 0, 0)
        Window20Window20.MyObj.MyForm.MyObjs(Window20Window20.MyObj.MyForm.MyObjs.Length - 1) = Window20Window20.MyObj

        ' In client windows the double panel is built first among the controls, ahead of the
        ' ClientServer, unlike in the server window.
        Window20Double_panel10.MyObj = New DPanel(True, True, False)
        Window20Double_panel10.MyObj.proj = proj
        Window20Double_panel10.MyObj.obj = Window20Double_panel10
        Window20Double_panel10.MyObj.VBname = "Window20Double_panel10"
        Window20Double_panel10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Double_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Double_panel10.MyObj.MyForm.MyObjs(Window20Double_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window20Double_panel10.MyObj

        Window20Text10.MyObj = New TextBoks(True, True, False)
        Window20Text10.MyObj.proj = proj
        Window20Text10.MyObj.obj = Window20Text10
        Window20Text10.MyObj.VBname = "Window20Text10"
        Window20Text10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Text10.MyObj.MyForm.MyObjs(Window20Text10.MyObj.MyForm.MyObjs.Length - 1) = Window20Text10.MyObj

        ' The list box fills Panel2 of this window's double panel, just as on the server window.
        Window20List_box10.MyObj = New ListBoks(True, True, False)
        Window20List_box10.MyObj.proj = proj
        Window20List_box10.MyObj.obj = Window20List_box10
        Window20List_box10.MyObj.VBname = "Window20List_box10"
        Window20List_box10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20List_box10.MyObj.MyForm.MyObjs, 0, 0)
        Window20List_box10.MyObj.MyForm.MyObjs(Window20List_box10.MyObj.MyForm.MyObjs.Length - 1) = Window20List_box10.MyObj

        ' This ClientServer is later set to the Client type and given this window's network name
        ' and its own download folder.
        Window20ClientServer10.MyObj = New ClientServer(True, True, False)
        Window20ClientServer10.MyObj.proj = proj
        Window20ClientServer10.MyObj.obj = Window20ClientServer10
        Window20ClientServer10.MyObj.VBname = "Window20ClientServer10"
        Window20ClientServer10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20ClientServer10.MyObj.MyForm.MyObjs, 0, 0)
        Window20ClientServer10.MyObj.MyForm.MyObjs(Window20ClientServer10.MyObj.MyForm.MyObjs.Length - 1) = Window20ClientServer10.MyObj

        ' Label1 through Label3 are the captions of the top row ("IP:", "Port:" and "Name:"). Each
        ' is built right before the text box it labels.
        Window20Label10.MyObj = New Label(True, True, False)
        Window20Label10.MyObj.proj = proj
        Window20Label10.MyObj.obj = Window20Label10
        Window20Label10.MyObj.VBname = "Window20Label10"
        Window20Label10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Label10.MyObj.MyForm.MyObjs(Window20Label10.MyObj.MyForm.MyObjs.Length - 1) = Window20Label10.MyObj

        ' TextIp holds the host text. Its default, set later, repeats the RemoteHost string given
        ' to every ClientServer.
        Window20TextIp0.MyObj = New TextBoks(True, True, False)
        Window20TextIp0.MyObj.proj = proj
        Window20TextIp0.MyObj.obj = Window20TextIp0
        Window20TextIp0.MyObj.VBname = "Window20TextIp0"
        Window20TextIp0.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20TextIp0.MyObj.MyForm.MyObjs, 0, 0)
        Window20TextIp0.MyObj.MyForm.MyObjs(Window20TextIp0.MyObj.MyForm.MyObjs.Length - 1) = Window20TextIp0.MyObj

        Window20Label20.MyObj = New Label(True, True, False)
        Window20Label20.MyObj.proj = proj
        Window20Label20.MyObj.obj = Window20Label20
        Window20Label20.MyObj.VBname = "Window20Label20"
        Window20Label20.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window20Label20.MyObj.MyForm.MyObjs(Window20Label20.MyObj.MyForm.MyObjs.Length - 1) = Window20Label20.MyObj

        ' TextPort is the one text-box kind restricted to "Only digits" input, and its default
        ' repeats the RemotePort string.
        Window20TextPort0.MyObj = New TextBoks(True, True, False)
        Window20TextPort0.MyObj.proj = proj
        Window20TextPort0.MyObj.obj = Window20TextPort0
        Window20TextPort0.MyObj.VBname = "Window20TextPort0"
        Window20TextPort0.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20TextPort0.MyObj.MyForm.MyObjs, 0, 0)
        Window20TextPort0.MyObj.MyForm.MyObjs(Window20TextPort0.MyObj.MyForm.MyObjs.Length - 1) = Window20TextPort0.MyObj

        Window20Label30.MyObj = New Label(True, True, False)
        Window20Label30.MyObj.proj = proj
        Window20Label30.MyObj.obj = Window20Label30
        Window20Label30.MyObj.VBname = "Window20Label30"
        Window20Label30.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Label30.MyObj.MyForm.MyObjs, 0, 0)
        Window20Label30.MyObj.MyForm.MyObjs(Window20Label30.MyObj.MyForm.MyObjs.Length - 1) = Window20Label30.MyObj

        ' TextName defaults to the same string this window's ClientServer uses as NameInNetwork.
        Window20TextName0.MyObj = New TextBoks(True, True, False)
        Window20TextName0.MyObj.proj = proj
        Window20TextName0.MyObj.obj = Window20TextName0
        Window20TextName0.MyObj.VBname = "Window20TextName0"
        Window20TextName0.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20TextName0.MyObj.MyForm.MyObjs, 0, 0)
        Window20TextName0.MyObj.MyForm.MyObjs(Window20TextName0.MyObj.MyForm.MyObjs.Length - 1) = Window20TextName0.MyObj

        ' The Button completes the client window's top row. After it, this window's MyObjs list
        ' holds twelve wrappers.
        Window20Button10.MyObj = New Button(True, True, False)
        Window20Button10.MyObj.proj = proj
        Window20Button10.MyObj.obj = Window20Button10
        Window20Button10.MyObj.VBname = "Window20Button10"
        Window20Button10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Button10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Button10.MyObj.MyForm.MyObjs(Window20Button10.MyObj.MyForm.MyObjs.Length - 1) = Window20Button10.MyObj

        ' The second client window is built exactly like the first, apart from identifiers. It is
        ' the third form stored through RunProj.f.
        Window30Window30.MyObj = New Forms(True, False, True, False)
        Window30Window30.MyObj.proj = proj
        Window30Window30.MyObj.obj = Window30Window30
        Window30Window30.MyObj.VBname = "Window30Window30"
        Window30Window30.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window30Window30.MyObj, Forms)
        ReDimsO(Window30Window30.MyObj.MyForm.MyObjs, 0, 0)
        Window30Window30.MyObj.MyForm.MyObjs(Window30Window30.MyObj.MyForm.MyObjs.Length - 1) = Window30Window30.MyObj

        ' This is the same double panel setup as in the other client windows. Text and list box go
        ' into its two halves later.
        Window30Double_panel10.MyObj = New DPanel(True, True, False)
        Window30Double_panel10.MyObj.proj = proj
        Window30Double_panel10.MyObj.obj = Window30Double_panel10
        Window30Double_panel10.MyObj.VBname = "Window30Double_panel10"
        Window30Double_panel10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Double_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window30Double_panel10.MyObj.MyForm.MyObjs(Window30Double_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window30Double_panel10.MyObj

        Window30Text10.MyObj = New TextBoks(True, True, False)
        Window30Text10.MyObj.proj = proj
        Window30Text10.MyObj.obj = Window30Text10
        Window30Text10.MyObj.VBname = "Window30Text10"
        Window30Text10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window30Text10.MyObj.MyForm.MyObjs(Window30Text10.MyObj.MyForm.MyObjs.Length - 1) = Window30Text10.MyObj

        Window30List_box10.MyObj = New ListBoks(True, True, False)
        Window30List_box10.MyObj.proj = proj
        Window30List_box10.MyObj.obj = Window30List_box10
        Window30List_box10.MyObj.VBname = "Window30List_box10"
        Window30List_box10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30List_box10.MyObj.MyForm.MyObjs, 0, 0)
        Window30List_box10.MyObj.MyForm.MyObjs(Window30List_box10.MyObj.MyForm.MyObjs.Length - 1) = Window30List_box10.MyObj

        ' This ClientServer is built after the list box, matching the other client windows.
        Window30ClientServer10.MyObj = New ClientServer(True, True, False)
        Window30ClientServer10.MyObj.proj = proj
        Window30ClientServer10.MyObj.obj = Window30ClientServer10
        Window30ClientServer10.MyObj.VBname = "Window30ClientServer10"
        Window30ClientServer10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30ClientServer10.MyObj.MyForm.MyObjs, 0, 0)
        Window30ClientServer10.MyObj.MyForm.MyObjs(Window30ClientServer10.MyObj.MyForm.MyObjs.Length - 1) = Window30ClientServer10.MyObj

        Window30Label10.MyObj = New Label(True, True, False)
        Window30Label10.MyObj.proj = proj
        Window30Label10.MyObj.obj = Window30Label10
        Window30Label10.MyObj.VBname = "Window30Label10"
        Window30Label10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window30Label10.MyObj.MyForm.MyObjs(Window30Label10.MyObj.MyForm.MyObjs.Length - 1) = Window30Label10.MyObj

        Window30TextIp0.MyObj = New TextBoks(True, True, False)
        Window30TextIp0.MyObj.proj = proj
        Window30TextIp0.MyObj.obj = Window30TextIp0
        Window30TextIp0.MyObj.VBname = "Window30TextIp0"
        Window30TextIp0.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30TextIp0.MyObj.MyForm.MyObjs, 0, 0)
        Window30TextIp0.MyObj.MyForm.MyObjs(Window30TextIp0.MyObj.MyForm.MyObjs.Length - 1) = Window30TextIp0.MyObj

        Window30Label20.MyObj = New Label(True, True, False)
        Window30Label20.MyObj.proj = proj
        Window30Label20.MyObj.obj = Window30Label20
        Window30Label20.MyObj.VBname = "Window30Label20"
        Window30Label20.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window30Label20.MyObj.MyForm.MyObjs(Window30Label20.MyObj.MyForm.MyObjs.Length - 1) = Window30Label20.MyObj

        Window30TextPort0.MyObj = New TextBoks(True, True, False)
        Window30TextPort0.MyObj.proj = proj
        Window30TextPort0.MyObj.obj = Window30TextPort0
        Window30TextPort0.MyObj.VBname = "Window30TextPort0"
        Window30TextPort0.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30TextPort0.MyObj.MyForm.MyObjs, 0, 0)
        Window30TextPort0.MyObj.MyForm.MyObjs(Window30TextPort0.MyObj.MyForm.MyObjs.Length - 1) = Window30TextPort0.MyObj

        Window30Label30.MyObj = New Label(True, True, False)
        Window30Label30.MyObj.proj = proj
        Window30Label30.MyObj.obj = Window30Label30
        Window30Label30.MyObj.VBname = "Window30Label30"
        Window30Label30.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Label30.MyObj.MyForm.MyObjs, 0, 0)
        Window30Label30.MyObj.MyForm.MyObjs(Window30Label30.MyObj.MyForm.MyObjs.Length - 1) = Window30Label30.MyObj

        Window30TextName0.MyObj = New TextBoks(True, True, False)
        Window30TextName0.MyObj.proj = proj
        Window30TextName0.MyObj.obj = Window30TextName0
        Window30TextName0.MyObj.VBname = "Window30TextName0"
        Window30TextName0.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30TextName0.MyObj.MyForm.MyObjs, 0, 0)
        Window30TextName0.MyObj.MyForm.MyObjs(Window30TextName0.MyObj.MyForm.MyObjs.Length - 1) = Window30TextName0.MyObj

        ' This Button is the last wrapper of the second client window, whose MyObjs list now also
        ' holds twelve entries.
        Window30Button10.MyObj = New Button(True, True, False)
        Window30Button10.MyObj.proj = proj
        Window30Button10.MyObj.obj = Window30Button10
        Window30Button10.MyObj.VBname = "Window30Button10"
        Window30Button10.MyObj.MyObj.MyForm = Window30Window30.MyObj
        ReDimsO(Window30Button10.MyObj.MyForm.MyObjs, 0, 0)
        Window30Button10.MyObj.MyForm.MyObjs(Window30Button10.MyObj.MyForm.MyObjs.Length - 1) = Window30Button10.MyObj

        ' The third client window follows the same pattern and is the fourth form stored through
        ' RunProj.f.
        Window40Window40.MyObj = New Forms(True, False, True, False)
        Window40Window40.MyObj.proj = proj
        Window40Window40.MyObj.obj = Window40Window40
        Window40Window40.MyObj.VBname = "Window40Window40"
        Window40Window40.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(Window40Window40.MyObj, Forms)
        ReDimsO(Window40Window40.MyObj.MyForm.MyObjs, 0, 0)
        Window40Window40.MyObj.MyForm.MyObjs(Window40Window40.MyObj.MyForm.MyObjs.Length - 1) = Window40Window40.MyObj

        Window40Double_panel10.MyObj = New DPanel(True, True, False)
        Window40Double_panel10.MyObj.proj = proj
        Window40Double_panel10.MyObj.obj = Window40Double_panel10
        Window40Double_panel10.MyObj.VBname = "Window40Double_panel10"
        Window40Double_panel10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Double_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window40Double_panel10.MyObj.MyForm.MyObjs(Window40Double_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window40Double_panel10.MyObj

        Window40Text10.MyObj = New TextBoks(True, True, False)
        Window40Text10.MyObj.proj = proj
        Window40Text10.MyObj.obj = Window40Text10
        Window40Text10.MyObj.VBname = "Window40Text10"
        Window40Text10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Text10.MyObj.MyForm.MyObjs, 0, 0)
        Window40Text10.MyObj.MyForm.MyObjs(Window40Text10.MyObj.MyForm.MyObjs.Length - 1) = Window40Text10.MyObj

        Window40List_box10.MyObj = New ListBoks(True, True, False)
        Window40List_box10.MyObj.proj = proj
        Window40List_box10.MyObj.obj = Window40List_box10
        Window40List_box10.MyObj.VBname = "Window40List_box10"
        Window40List_box10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40List_box10.MyObj.MyForm.MyObjs, 0, 0)
        Window40List_box10.MyObj.MyForm.MyObjs(Window40List_box10.MyObj.MyForm.MyObjs.Length - 1) = Window40List_box10.MyObj

        ' This ClientServer, like those of the other clients, shares the host and port strings of
        ' the server's ClientServer.
        Window40ClientServer10.MyObj = New ClientServer(True, True, False)
        Window40ClientServer10.MyObj.proj = proj
        Window40ClientServer10.MyObj.obj = Window40ClientServer10
        Window40ClientServer10.MyObj.VBname = "Window40ClientServer10"
        Window40ClientServer10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40ClientServer10.MyObj.MyForm.MyObjs, 0, 0)
        Window40ClientServer10.MyObj.MyForm.MyObjs(Window40ClientServer10.MyObj.MyForm.MyObjs.Length - 1) = Window40ClientServer10.MyObj

        Window40Label10.MyObj = New Label(True, True, False)
        Window40Label10.MyObj.proj = proj
        Window40Label10.MyObj.obj = Window40Label10
        Window40Label10.MyObj.VBname = "Window40Label10"
        Window40Label10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window40Label10.MyObj.MyForm.MyObjs(Window40Label10.MyObj.MyForm.MyObjs.Length - 1) = Window40Label10.MyObj

        Window40TextIp0.MyObj = New TextBoks(True, True, False)
        Window40TextIp0.MyObj.proj = proj
        Window40TextIp0.MyObj.obj = Window40TextIp0
        Window40TextIp0.MyObj.VBname = "Window40TextIp0"
        Window40TextIp0.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40TextIp0.MyObj.MyForm.MyObjs, 0, 0)
        Window40TextIp0.MyObj.MyForm.MyObjs(Window40TextIp0.MyObj.MyForm.MyObjs.Length - 1) = Window40TextIp0.MyObj

        Window40Label20.MyObj = New Label(True, True, False)
        Window40Label20.MyObj.proj = proj
        Window40Label20.MyObj.obj = Window40Label20
        Window40Label20.MyObj.VBname = "Window40Label20"
        Window40Label20.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Label20.MyObj.MyForm.MyObjs, 0, 0)
        Window40Label20.MyObj.MyForm.MyObjs(Window40Label20.MyObj.MyForm.MyObjs.Length - 1) = Window40Label20.MyObj

        Window40TextPort0.MyObj = New TextBoks(True, True, False)
        Window40TextPort0.MyObj.proj = proj
        Window40TextPort0.MyObj.obj = Window40TextPort0
        Window40TextPort0.MyObj.VBname = "Window40TextPort0"
        Window40TextPort0.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40TextPort0.MyObj.MyForm.MyObjs, 0, 0)
        Window40TextPort0.MyObj.MyForm.MyObjs(Window40TextPort0.MyObj.MyForm.MyObjs.Length - 1) = Window40TextPort0.MyObj

        Window40Label30.MyObj = New Label(True, True, False)
        Window40Label30.MyObj.proj = proj
        Window40Label30.MyObj.obj = Window40Label30
        Window40Label30.MyObj.VBname = "Window40Label30"
        Window40Label30.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Label30.MyObj.MyForm.MyObjs, 0, 0)
        Window40Label30.MyObj.MyForm.MyObjs(Window40Label30.MyObj.MyForm.MyObjs.Length - 1) = Window40Label30.MyObj

        Window40TextName0.MyObj = New TextBoks(True, True, False)
        Window40TextName0.MyObj.proj = proj
        Window40TextName0.MyObj.obj = Window40TextName0
        Window40TextName0.MyObj.VBname = "Window40TextName0"
        Window40TextName0.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40TextName0.MyObj.MyForm.MyObjs, 0, 0)
        Window40TextName0.MyObj.MyForm.MyObjs(Window40TextName0.MyObj.MyForm.MyObjs.Length - 1) = Window40TextName0.MyObj

        ' This Button is the last visual control created in this sub. Everything after it belongs
        ' to the useful-objects form.
        Window40Button10.MyObj = New Button(True, True, False)
        Window40Button10.MyObj.proj = proj
        Window40Button10.MyObj.obj = Window40Button10
        Window40Button10.MyObj.VBname = "Window40Button10"
        Window40Button10.MyObj.MyObj.MyForm = Window40Window40.MyObj
        ReDimsO(Window40Button10.MyObj.MyForm.MyObjs, 0, 0)
        Window40Button10.MyObj.MyForm.MyObjs(Window40Button10.MyObj.MyForm.MyObjs.Length - 1) = Window40Button10.MyObj

        ' The useful-objects form is built and registered in RunProj.f like a window. Unlike the
        ' windows, it is never added to any Controls collection, and it is neither loaded nor sent
        ' a create event in this sub.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = CType(_Useful_objects0_Useful_objects0.MyObj, Forms)
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' A Poleznie object takes its display name as its constructor argument. The same string is
        ' assigned again to Props.Name further down.
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj
        _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
        _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        ' Each useful object is owned by the useful-objects form, so all ten end up in that form's
        ' MyObjs list after the form itself.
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

        ' This follows the same block as the other useful objects. Only the name string differs.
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

        ' This is the tenth and last useful object. The ten are Screen, Files and paths,
        ' Interrupts, System, Registry, Call event, Text, Show messange, Date and Advanced tools.
        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj
        _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
        _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj

        ' Controls.Add runs only after every wrapper exists and before any Props are assigned. As
        ' a result, Dock, Anchor and position values below are applied to controls that already
        ' sit inside their parent.
        Window10Window10.Controls.Add(Window10ClientServer10)
        Window10Window10.Controls.Add(Window10Double_panel10)
        ' The text box and list box are parented to the double panel's two halves, not to the
        ' window. Their Dock value of "Fill" therefore fills a panel half rather than the whole
        ' window.
        Window10Double_panel10.Panel1.Controls.Add(Window10Text10)
        Window10Double_panel10.Panel2.Controls.Add(Window10List_box10)

        ' In client windows the double panel is added first, and then its two halves are filled,
        ' before the ClientServer and the top row are added.
        Window20Window20.Controls.Add(Window20Double_panel10)
        Window20Double_panel10.Panel1.Controls.Add(Window20Text10)
        Window20Double_panel10.Panel2.Controls.Add(Window20List_box10)
        Window20Window20.Controls.Add(Window20ClientServer10)
        ' The three labels, three text boxes and the button of the top row go straight onto the
        ' window, in left-to-right order.
        Window20Window20.Controls.Add(Window20Label10)
        Window20Window20.Controls.Add(Window20TextIp0)
        Window20Window20.Controls.Add(Window20Label20)
        Window20Window20.Controls.Add(Window20TextPort0)
        Window20Window20.Controls.Add(Window20Label30)
        Window20Window20.Controls.Add(Window20TextName0)
        Window20Window20.Controls.Add(Window20Button10)

        ' The second client window gets exactly the same control tree as the first.
        Window30Window30.Controls.Add(Window30Double_panel10)
        Window30Double_panel10.Panel1.Controls.Add(Window30Text10)
        Window30Double_panel10.Panel2.Controls.Add(Window30List_box10)
        Window30Window30.Controls.Add(Window30ClientServer10)
        Window30Window30.Controls.Add(Window30Label10)
        Window30Window30.Controls.Add(Window30TextIp0)
        Window30Window30.Controls.Add(Window30Label20)
        Window30Window30.Controls.Add(Window30TextPort0)
        Window30Window30.Controls.Add(Window30Label30)
        Window30Window30.Controls.Add(Window30TextName0)
        Window30Window30.Controls.Add(Window30Button10)

        ' The third client window gets the same tree again. All three client windows hold
        ' identical sets of eleven child controls.
        Window40Window40.Controls.Add(Window40Double_panel10)
        Window40Double_panel10.Panel1.Controls.Add(Window40Text10)
        Window40Double_panel10.Panel2.Controls.Add(Window40List_box10)
        Window40Window40.Controls.Add(Window40ClientServer10)
        Window40Window40.Controls.Add(Window40Label10)
        Window40Window40.Controls.Add(Window40TextIp0)
        Window40Window40.Controls.Add(Window40Label20)
        Window40Window40.Controls.Add(Window40TextPort0)
        Window40Window40.Controls.Add(Window40Label30)
        Window40Window40.Controls.Add(Window40TextName0)
        Window40Window40.Controls.Add(Window40Button10)

        ' Every property value in this section passes through perevesti with True, including
        ' numbers and fixed words such as "Yes", "Vertical" and "Fill". Numeric values are
        ' converted with CInt afterwards, which throws InvalidCastException if the returned string
        ' is not a valid number.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Text = perevesti("Chat server", True)
        ' MainForm is "Yes" only for the server window. All three client windows set it to "No".
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.ForbidClose = perevesti("No", True)
        ' The start position uses the given coordinates, which is why X and Y follow. The four
        ' windows sit at (0,0), (420,0), (0,380) and (420,380); at 400 wide each, this leaves a
        ' 20-pixel gap between the columns.
        Window10Window10.Props.StartPosition = perevesti("Specified coordinates", True)
        Window10Window10.Props.X = CInt(perevesti("0", True))
        Window10Window10.Props.Y = CInt(perevesti("0", True))
        ' The server window is 300 high, while client windows are 330. In the clients, both the
        ' ClientServer and the double panel sit 30 pixels lower (38 versus 8, and 90 versus 60) to
        ' make room for the IP/port/name row, and the extra 30 in height covers that shift.
        Window10Window10.Props.Height = CInt(perevesti("300", True))
        Window10Window10.Props.Width = CInt(perevesti("400", True))
        Window10Window10.Props.Visible = perevesti("Yes", True)

        Window10ClientServer10.Props.Name = perevesti("ClientServer1", True)
        ' The anchor string names left, right and top but not bottom. The double panel's anchor
        ' string, by contrast, names all four edges.
        Window10ClientServer10.Props.Anchor = perevesti("Right_left_top", True)
        ' "Server" appears only here. The other three ClientServer objects are set to "Client",
        ' and all four share the same RemoteHost and RemotePort strings.
        Window10ClientServer10.Props.ClientServerType = perevesti("Server", True)
        Window10ClientServer10.Props.HideComboBox = perevesti("Yes", True)
        Window10ClientServer10.Props.HideSendingFiles = perevesti("No", True)
        Window10ClientServer10.Props.HideSendingText = perevesti("No", True)
        Window10ClientServer10.Props.NameInNetwork = perevesti("Server", True)
        ' Each ClientServer gets its own subfolder under Downloads, named after its network name.
        ' Files received by different windows therefore go to different folders.
        Window10ClientServer10.Props.PathForDownloads = perevesti("Downloads\Server", True)
        Window10ClientServer10.Props.RemoteHost = perevesti("127.0.0.1", True)
        Window10ClientServer10.Props.RemotePort = perevesti("8081", True)
        ' The ClientServer spans x = 8 to 8 + 384 = 392 in a 400-wide window. The double panel
        ' below uses the same 8 and 384, so the two line up.
        Window10ClientServer10.Props.X = CInt(perevesti("8", True))
        Window10ClientServer10.Props.Y = CInt(perevesti("8", True))
        Window10ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window10ClientServer10.Props.Width = CInt(perevesti("384", True))
        Window10ClientServer10.Props.Visible = perevesti("Yes", True)

        Window10Double_panel10.Props.Name = perevesti("Double panel1", True)
        Window10Double_panel10.Props.Anchor = perevesti("Right_left_top_bottom", True)
        ' In the vertical orientation with a splitter distance of 260, Panel1 (holding the text
        ' box) gets the first 260 of the panel's 384 width. Panel2 (holding the list box) gets
        ' what remains after the splitter.
        Window10Double_panel10.Props.Orientation = perevesti("Vertical", True)
        Window10Double_panel10.Props.X = CInt(perevesti("8", True))
        ' With y = 60 and height 232, the panel ends at 292, inside the server window's height of
        ' 300.
        Window10Double_panel10.Props.Y = CInt(perevesti("60", True))
        Window10Double_panel10.Props.Height = CInt(perevesti("232", True))
        Window10Double_panel10.Props.Width = CInt(perevesti("384", True))
        Window10Double_panel10.Props.Visible = perevesti("Yes", True)
        Window10Double_panel10.Props.SplitterDistance = CInt(perevesti("260", True))

        Window10Text10.Props.Name = perevesti("Text1", True)
        Window10Text10.Props.AllowInput = perevesti("All", True)
        Window10Text10.Props.Dock = perevesti("Fill", True)
        ' The text box is multi-line and read-only with vertical scrollbars. All four windows set
        ' up their chat text box with these same values.
        Window10Text10.Props.MultiLine = perevesti("Yes", True)
        Window10Text10.Props.ReadOnly = perevesti("Yes", True)
        Window10Text10.Props.ScrollBars = perevesti("Vertical", True)
        Window10Text10.Props.Text = perevesti("", True)
        Window10Text10.Props.Visible = perevesti("Yes", True)

        Window10List_box10.Props.Name = perevesti("List box1", True)
        ' Dock "Fill" makes the list box fill Panel2, the half it was added to above.
        Window10List_box10.Props.Dock = perevesti("Fill", True)
        Window10List_box10.Props.Visible = perevesti("Yes", True)

        Window20Window20.Props.Name = perevesti("Window2", True)
        Window20Window20.Props.Text = perevesti("Chat client Ann", True)
        Window20Window20.Props.MainForm = perevesti("No", True)
        Window20Window20.Props.ForbidClose = perevesti("No", True)
        Window20Window20.Props.StartPosition = perevesti("Specified coordinates", True)
        ' At x = 420, this window starts just to the right of the 400-wide server window.
        Window20Window20.Props.X = CInt(perevesti("420", True))
        Window20Window20.Props.Y = CInt(perevesti("0", True))
        Window20Window20.Props.Height = CInt(perevesti("330", True))
        Window20Window20.Props.Width = CInt(perevesti("400", True))
        Window20Window20.Props.Visible = perevesti("Yes", True)

        Window20Double_panel10.Props.Name = perevesti("Double panel1", True)
        Window20Double_panel10.Props.Anchor = perevesti("Right_left_top_bottom", True)
        Window20Double_panel10.Props.Orientation = perevesti("Vertical", True)
        Window20Double_panel10.Props.X = CInt(perevesti("8", True))
        ' Here y = 90 and height 232 give a bottom edge of 322, inside the client window's height
        ' of 330.
        Window20Double_panel10.Props.Y = CInt(perevesti("90", True))
        Window20Double_panel10.Props.Height = CInt(perevesti("232", True))
        Window20Double_panel10.Props.Width = CInt(perevesti("384", True))
        Window20Double_panel10.Props.Visible = perevesti("Yes", True)
        Window20Double_panel10.Props.SplitterDistance = CInt(perevesti("260", True))

        Window20Text10.Props.Name = perevesti("Text1", True)
        Window20Text10.Props.AllowInput = perevesti("All", True)
        Window20Text10.Props.Dock = perevesti("Fill", True)
        Window20Text10.Props.MultiLine = perevesti("Yes", True)
        Window20Text10.Props.ReadOnly = perevesti("Yes", True)
        Window20Text10.Props.ScrollBars = perevesti("Vertical", True)
        Window20Text10.Props.Text = perevesti("", True)
        Window20Text10.Props.Visible = perevesti("Yes", True)

        Window20List_box10.Props.Name = perevesti("List box1", True)
        Window20List_box10.Props.Dock = perevesti("Fill", True)
        Window20List_box10.Props.Visible = perevesti("Yes", True)

        Window20ClientServer10.Props.Name = perevesti("ClientServer1", True)
        Window20ClientServer10.Props.Anchor = perevesti("Right_left_top", True)
        ' This is the first of the three ClientServer objects set to "Client".
        Window20ClientServer10.Props.ClientServerType = perevesti("Client", True)
        Window20ClientServer10.Props.HideComboBox = perevesti("Yes", True)
        Window20ClientServer10.Props.HideSendingFiles = perevesti("No", True)
        Window20ClientServer10.Props.HideSendingText = perevesti("No", True)
        ' NameInNetwork matches the default text of this window's TextName box and the name used
        ' in its download folder.
        Window20ClientServer10.Props.NameInNetwork = perevesti("Ann", True)
        Window20ClientServer10.Props.PathForDownloads = perevesti("Downloads\Ann", True)
        Window20ClientServer10.Props.RemoteHost = perevesti("127.0.0.1", True)
        Window20ClientServer10.Props.RemotePort = perevesti("8081", True)
        Window20ClientServer10.Props.X = CInt(perevesti("8", True))
        ' The ClientServer runs from y = 38 to 38 + 45 = 83, leaving a 7-pixel gap above the
        ' double panel at y = 90.
        Window20ClientServer10.Props.Y = CInt(perevesti("38", True))
        Window20ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window20ClientServer10.Props.Width = CInt(perevesti("384", True))
        Window20ClientServer10.Props.Visible = perevesti("Yes", True)

        Window20Label10.Props.Name = perevesti("Label1", True)
        Window20Label10.Props.Text = perevesti("IP:", True)
        Window20Label10.Props.X = CInt(perevesti("8", True))
        ' The labels sit at y = 11, 3 pixels below the text boxes at y = 8, while the button sits
        ' at y = 7 with height 23.
        Window20Label10.Props.Y = CInt(perevesti("11", True))
        Window20Label10.Props.Height = CInt(perevesti("20", True))
        Window20Label10.Props.Width = CInt(perevesti("26", True))
        Window20Label10.Props.Visible = perevesti("Yes", True)

        Window20TextIp0.Props.Name = perevesti("TextIp", True)
        Window20TextIp0.Props.AllowInput = perevesti("All", True)
        Window20TextIp0.Props.Text = perevesti("127.0.0.1", True)
        ' The top row spans the window left to right: IP label 8–34, TextIp 36–126, Port label
        ' 132–166, TextPort 168–216, Name label 222–262, TextName 264–324, button 330–392. It ends
        ' at the same right edge, 392, as the controls below it.
        Window20TextIp0.Props.X = CInt(perevesti("36", True))
        Window20TextIp0.Props.Y = CInt(perevesti("8", True))
        Window20TextIp0.Props.Height = CInt(perevesti("20", True))
        Window20TextIp0.Props.Width = CInt(perevesti("90", True))
        Window20TextIp0.Props.Visible = perevesti("Yes", True)

        Window20Label20.Props.Name = perevesti("Label2", True)
        Window20Label20.Props.Text = perevesti("Port:", True)
        Window20Label20.Props.X = CInt(perevesti("132", True))
        Window20Label20.Props.Y = CInt(perevesti("11", True))
        Window20Label20.Props.Height = CInt(perevesti("20", True))
        Window20Label20.Props.Width = CInt(perevesti("34", True))
        Window20Label20.Props.Visible = perevesti("Yes", True)

        Window20TextPort0.Props.Name = perevesti("TextPort", True)
        ' "Only digits" is used only on the TextPort boxes. Every other text box here uses "All".
        Window20TextPort0.Props.AllowInput = perevesti("Only digits", True)
        Window20TextPort0.Props.Text = perevesti("8081", True)
        Window20TextPort0.Props.X = CInt(perevesti("168", True))
        Window20TextPort0.Props.Y = CInt(perevesti("8", True))
        Window20TextPort0.Props.Height = CInt(perevesti("20", True))
        Window20TextPort0.Props.Width = CInt(perevesti("48", True))
        Window20TextPort0.Props.Visible = perevesti("Yes", True)

        Window20Label30.Props.Name = perevesti("Label3", True)
        Window20Label30.Props.Text = perevesti("Name:", True)
        Window20Label30.Props.X = CInt(perevesti("222", True))
        Window20Label30.Props.Y = CInt(perevesti("11", True))
        Window20Label30.Props.Height = CInt(perevesti("20", True))
        Window20Label30.Props.Width = CInt(perevesti("40", True))
        Window20Label30.Props.Visible = perevesti("Yes", True)

        Window20TextName0.Props.Name = perevesti("TextName", True)
        Window20TextName0.Props.AllowInput = perevesti("All", True)
        Window20TextName0.Props.Text = perevesti("Ann", True)
        Window20TextName0.Props.X = CInt(perevesti("264", True))
        Window20TextName0.Props.Y = CInt(perevesti("8", True))
        Window20TextName0.Props.Height = CInt(perevesti("20", True))
        Window20TextName0.Props.Width = CInt(perevesti("60", True))
        Window20TextName0.Props.Visible = perevesti("Yes", True)

        Window20Button10.Props.Name = perevesti("Button1", True)
        ' All three client buttons share the caption "Connect" and the same position and size.
        Window20Button10.Props.Text = perevesti("Connect", True)
        Window20Button10.Props.X = CInt(perevesti("330", True))
        Window20Button10.Props.Y = CInt(perevesti("7", True))
        Window20Button10.Props.Height = CInt(perevesti("23", True))
        Window20Button10.Props.Width = CInt(perevesti("62", True))
        Window20Button10.Props.Visible = perevesti("Yes", True)

        ' The second client window repeats the first client's values except for Name, Text, X and
        ' Y.
        Window30Window30.Props.Name = perevesti("Window3", True)
        Window30Window30.Props.Text = perevesti("Chat client Bob", True)
        Window30Window30.Props.MainForm = perevesti("No", True)
        Window30Window30.Props.ForbidClose = perevesti("No", True)
        Window30Window30.Props.StartPosition = perevesti("Specified coordinates", True)
        Window30Window30.Props.X = CInt(perevesti("0", True))
        ' At y = 380, this window sits below the server window, which ends at y = 300.
        Window30Window30.Props.Y = CInt(perevesti("380", True))
        Window30Window30.Props.Height = CInt(perevesti("330", True))
        Window30Window30.Props.Width = CInt(perevesti("400", True))
        Window30Window30.Props.Visible = perevesti("Yes", True)

        Window30Double_panel10.Props.Name = perevesti("Double panel1", True)
        Window30Double_panel10.Props.Anchor = perevesti("Right_left_top_bottom", True)
        Window30Double_panel10.Props.Orientation = perevesti("Vertical", True)
        Window30Double_panel10.Props.X = CInt(perevesti("8", True))
        Window30Double_panel10.Props.Y = CInt(perevesti("90", True))
        Window30Double_panel10.Props.Height = CInt(perevesti("232", True))
        Window30Double_panel10.Props.Width = CInt(perevesti("384", True))
        Window30Double_panel10.Props.Visible = perevesti("Yes", True)
        Window30Double_panel10.Props.SplitterDistance = CInt(perevesti("260", True))

        Window30Text10.Props.Name = perevesti("Text1", True)
        Window30Text10.Props.AllowInput = perevesti("All", True)
        Window30Text10.Props.Dock = perevesti("Fill", True)
        Window30Text10.Props.MultiLine = perevesti("Yes", True)
        Window30Text10.Props.ReadOnly = perevesti("Yes", True)
        Window30Text10.Props.ScrollBars = perevesti("Vertical", True)
        Window30Text10.Props.Text = perevesti("", True)
        Window30Text10.Props.Visible = perevesti("Yes", True)

        Window30List_box10.Props.Name = perevesti("List box1", True)
        Window30List_box10.Props.Dock = perevesti("Fill", True)
        Window30List_box10.Props.Visible = perevesti("Yes", True)

        Window30ClientServer10.Props.Name = perevesti("ClientServer1", True)
        Window30ClientServer10.Props.Anchor = perevesti("Right_left_top", True)
        Window30ClientServer10.Props.ClientServerType = perevesti("Client", True)
        Window30ClientServer10.Props.HideComboBox = perevesti("Yes", True)
        Window30ClientServer10.Props.HideSendingFiles = perevesti("No", True)
        Window30ClientServer10.Props.HideSendingText = perevesti("No", True)
        ' This network name again matches this window's TextName default and its download
        ' subfolder.
        Window30ClientServer10.Props.NameInNetwork = perevesti("Bob", True)
        Window30ClientServer10.Props.PathForDownloads = perevesti("Downloads\Bob", True)
        Window30ClientServer10.Props.RemoteHost = perevesti("127.0.0.1", True)
        Window30ClientServer10.Props.RemotePort = perevesti("8081", True)
        Window30ClientServer10.Props.X = CInt(perevesti("8", True))
        Window30ClientServer10.Props.Y = CInt(perevesti("38", True))
        Window30ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window30ClientServer10.Props.Width = CInt(perevesti("384", True))
        Window30ClientServer10.Props.Visible = perevesti("Yes", True)

        Window30Label10.Props.Name = perevesti("Label1", True)
        Window30Label10.Props.Text = perevesti("IP:", True)
        Window30Label10.Props.X = CInt(perevesti("8", True))
        Window30Label10.Props.Y = CInt(perevesti("11", True))
        Window30Label10.Props.Height = CInt(perevesti("20", True))
        Window30Label10.Props.Width = CInt(perevesti("26", True))
        Window30Label10.Props.Visible = perevesti("Yes", True)

        Window30TextIp0.Props.Name = perevesti("TextIp", True)
        Window30TextIp0.Props.AllowInput = perevesti("All", True)
        Window30TextIp0.Props.Text = perevesti("127.0.0.1", True)
        Window30TextIp0.Props.X = CInt(perevesti("36", True))
        Window30TextIp0.Props.Y = CInt(perevesti("8", True))
        Window30TextIp0.Props.Height = CInt(perevesti("20", True))
        Window30TextIp0.Props.Width = CInt(perevesti("90", True))
        Window30TextIp0.Props.Visible = perevesti("Yes", True)

        Window30Label20.Props.Name = perevesti("Label2", True)
        Window30Label20.Props.Text = perevesti("Port:", True)
        Window30Label20.Props.X = CInt(perevesti("132", True))
        Window30Label20.Props.Y = CInt(perevesti("11", True))
        Window30Label20.Props.Height = CInt(perevesti("20", True))
        Window30Label20.Props.Width = CInt(perevesti("34", True))
        Window30Label20.Props.Visible = perevesti("Yes", True)

        Window30TextPort0.Props.Name = perevesti("TextPort", True)
        Window30TextPort0.Props.AllowInput = perevesti("Only digits", True)
        Window30TextPort0.Props.Text = perevesti("8081", True)
        Window30TextPort0.Props.X = CInt(perevesti("168", True))
        Window30TextPort0.Props.Y = CInt(perevesti("8", True))
        Window30TextPort0.Props.Height = CInt(perevesti("20", True))
        Window30TextPort0.Props.Width = CInt(perevesti("48", True))
        Window30TextPort0.Props.Visible = perevesti("Yes", True)

        Window30Label30.Props.Name = perevesti("Label3", True)
        Window30Label30.Props.Text = perevesti("Name:", True)
        Window30Label30.Props.X = CInt(perevesti("222", True))
        Window30Label30.Props.Y = CInt(perevesti("11", True))
        Window30Label30.Props.Height = CInt(perevesti("20", True))
        Window30Label30.Props.Width = CInt(perevesti("40", True))
        Window30Label30.Props.Visible = perevesti("Yes", True)

        Window30TextName0.Props.Name = perevesti("TextName", True)
        Window30TextName0.Props.AllowInput = perevesti("All", True)
        ' The TextName default here equals this window's NameInNetwork, just as in the other
        ' client windows.
        Window30TextName0.Props.Text = perevesti("Bob", True)
        Window30TextName0.Props.X = CInt(perevesti("264", True))
        Window30TextName0.Props.Y = CInt(perevesti("8", True))
        Window30TextName0.Props.Height = CInt(perevesti("20", True))
        Window30TextName0.Props.Width = CInt(perevesti("60", True))
        Window30TextName0.Props.Visible = perevesti("Yes", True)

        Window30Button10.Props.Name = perevesti("Button1", True)
        Window30Button10.Props.Text = perevesti("Connect", True)
        Window30Button10.Props.X = CInt(perevesti("330", True))
        Window30Button10.Props.Y = CInt(perevesti("7", True))
        Window30Button10.Props.Height = CInt(perevesti("23", True))
        Window30Button10.Props.Width = CInt(perevesti("62", True))
        Window30Button10.Props.Visible = perevesti("Yes", True)

        ' The third client window takes the last grid position, to the right of the second client
        ' window and below the first.
        Window40Window40.Props.Name = perevesti("Window4", True)
        Window40Window40.Props.Text = perevesti("Chat client Eve", True)
        Window40Window40.Props.MainForm = perevesti("No", True)
        Window40Window40.Props.ForbidClose = perevesti("No", True)
        Window40Window40.Props.StartPosition = perevesti("Specified coordinates", True)
        Window40Window40.Props.X = CInt(perevesti("420", True))
        Window40Window40.Props.Y = CInt(perevesti("380", True))
        Window40Window40.Props.Height = CInt(perevesti("330", True))
        Window40Window40.Props.Width = CInt(perevesti("400", True))
        Window40Window40.Props.Visible = perevesti("Yes", True)

        Window40Double_panel10.Props.Name = perevesti("Double panel1", True)
        Window40Double_panel10.Props.Anchor = perevesti("Right_left_top_bottom", True)
        Window40Double_panel10.Props.Orientation = perevesti("Vertical", True)
        Window40Double_panel10.Props.X = CInt(perevesti("8", True))
        Window40Double_panel10.Props.Y = CInt(perevesti("90", True))
        Window40Double_panel10.Props.Height = CInt(perevesti("232", True))
        Window40Double_panel10.Props.Width = CInt(perevesti("384", True))
        Window40Double_panel10.Props.Visible = perevesti("Yes", True)
        Window40Double_panel10.Props.SplitterDistance = CInt(perevesti("260", True))

        Window40Text10.Props.Name = perevesti("Text1", True)
        Window40Text10.Props.AllowInput = perevesti("All", True)
        Window40Text10.Props.Dock = perevesti("Fill", True)
        Window40Text10.Props.MultiLine = perevesti("Yes", True)
        Window40Text10.Props.ReadOnly = perevesti("Yes", True)
        Window40Text10.Props.ScrollBars = perevesti("Vertical", True)
        Window40Text10.Props.Text = perevesti("", True)
        Window40Text10.Props.Visible = perevesti("Yes", True)

        Window40List_box10.Props.Name = perevesti("List box1", True)
        Window40List_box10.Props.Dock = perevesti("Fill", True)
        Window40List_box10.Props.Visible = perevesti("Yes", True)

        Window40ClientServer10.Props.Name = perevesti("ClientServer1", True)
        Window40ClientServer10.Props.Anchor = perevesti("Right_left_top", True)
        Window40ClientServer10.Props.ClientServerType = perevesti("Client", True)
        Window40ClientServer10.Props.HideComboBox = perevesti("Yes", True)
        Window40ClientServer10.Props.HideSendingFiles = perevesti("No", True)
        Window40ClientServer10.Props.HideSendingText = perevesti("No", True)
        ' This is the third and last client network name. Each of the four ClientServer objects
        ' has a different NameInNetwork.
        Window40ClientServer10.Props.NameInNetwork = perevesti("Eve", True)
        Window40ClientServer10.Props.PathForDownloads = perevesti("Downloads\Eve", True)
        Window40ClientServer10.Props.RemoteHost = perevesti("127.0.0.1", True)
        Window40ClientServer10.Props.RemotePort = perevesti("8081", True)
        Window40ClientServer10.Props.X = CInt(perevesti("8", True))
        Window40ClientServer10.Props.Y = CInt(perevesti("38", True))
        Window40ClientServer10.Props.Height = CInt(perevesti("45", True))
        Window40ClientServer10.Props.Width = CInt(perevesti("384", True))
        Window40ClientServer10.Props.Visible = perevesti("Yes", True)

        Window40Label10.Props.Name = perevesti("Label1", True)
        Window40Label10.Props.Text = perevesti("IP:", True)
        Window40Label10.Props.X = CInt(perevesti("8", True))
        Window40Label10.Props.Y = CInt(perevesti("11", True))
        Window40Label10.Props.Height = CInt(perevesti("20", True))
        Window40Label10.Props.Width = CInt(perevesti("26", True))
        Window40Label10.Props.Visible = perevesti("Yes", True)

        Window40TextIp0.Props.Name = perevesti("TextIp", True)
        Window40TextIp0.Props.AllowInput = perevesti("All", True)
        Window40TextIp0.Props.Text = perevesti("127.0.0.1", True)
        Window40TextIp0.Props.X = CInt(perevesti("36", True))
        Window40TextIp0.Props.Y = CInt(perevesti("8", True))
        Window40TextIp0.Props.Height = CInt(perevesti("20", True))
        Window40TextIp0.Props.Width = CInt(perevesti("90", True))
        Window40TextIp0.Props.Visible = perevesti("Yes", True)

        Window40Label20.Props.Name = perevesti("Label2", True)
        Window40Label20.Props.Text = perevesti("Port:", True)
        Window40Label20.Props.X = CInt(perevesti("132", True))
        Window40Label20.Props.Y = CInt(perevesti("11", True))
        Window40Label20.Props.Height = CInt(perevesti("20", True))
        Window40Label20.Props.Width = CInt(perevesti("34", True))
        Window40Label20.Props.Visible = perevesti("Yes", True)

        Window40TextPort0.Props.Name = perevesti("TextPort", True)
        Window40TextPort0.Props.AllowInput = perevesti("Only digits", True)
        Window40TextPort0.Props.Text = perevesti("8081", True)
        Window40TextPort0.Props.X = CInt(perevesti("168", True))
        Window40TextPort0.Props.Y = CInt(perevesti("8", True))
        Window40TextPort0.Props.Height = CInt(perevesti("20", True))
        Window40TextPort0.Props.Width = CInt(perevesti("48", True))
        Window40TextPort0.Props.Visible = perevesti("Yes", True)

        Window40Label30.Props.Name = perevesti("Label3", True)
        Window40Label30.Props.Text = perevesti("Name:", True)
        Window40Label30.Props.X = CInt(perevesti("222", True))
        Window40Label30.Props.Y = CInt(perevesti("11", True))
        Window40Label30.Props.Height = CInt(perevesti("20", True))
        Window40Label30.Props.Width = CInt(perevesti("40", True))
        Window40Label30.Props.Visible = perevesti("Yes", True)

        Window40TextName0.Props.Name = perevesti("TextName", True)
        Window40TextName0.Props.AllowInput = perevesti("All", True)
        ' This default again equals this window's NameInNetwork.
        Window40TextName0.Props.Text = perevesti("Eve", True)
        Window40TextName0.Props.X = CInt(perevesti("264", True))
        Window40TextName0.Props.Y = CInt(perevesti("8", True))
        Window40TextName0.Props.Height = CInt(perevesti("20", True))
        Window40TextName0.Props.Width = CInt(perevesti("60", True))
        Window40TextName0.Props.Visible = perevesti("Yes", True)

        Window40Button10.Props.Name = perevesti("Button1", True)
        Window40Button10.Props.Text = perevesti("Connect", True)
        Window40Button10.Props.X = CInt(perevesti("330", True))
        Window40Button10.Props.Y = CInt(perevesti("7", True))
        Window40Button10.Props.Height = CInt(perevesti("23", True))
        Window40Button10.Props.Width = CInt(perevesti("62", True))
        Window40Button10.Props.Visible = perevesti("Yes", True)

        ' The useful objects' names are assigned directly and not passed through perevesti, unlike
        ' every window and control property above. Each repeats the string given to its
        ' constructor.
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

        ' The server's window loads first, so that it listens before the clients connect.
        Window10Window10.Load()
        ' In the server window the ClientServer loads right after the form and before the panel,
        ' text box and list box, following the order in which they were created.
        Window10ClientServer10.Load()
        Window10Double_panel10.Load()
        Window10Text10.Load()
        Window10List_box10.Load()
        ' Each client window loads its form first and then its controls. Here the ClientServer
        ' loads after the panel, text box and list box, in creation order.
        Window20Window20.Load()
        Window20Double_panel10.Load()
        Window20Text10.Load()
        Window20List_box10.Load()
        Window20ClientServer10.Load()
        Window20Label10.Load()
        Window20TextIp0.Load()
        Window20Label20.Load()
        Window20TextPort0.Load()
        Window20Label30.Load()
        Window20TextName0.Load()
        Window20Button10.Load()
        ' The second client window loads in the same order as the first.
        Window30Window30.Load()
        Window30Double_panel10.Load()
        Window30Text10.Load()
        Window30List_box10.Load()
        Window30ClientServer10.Load()
        Window30Label10.Load()
        Window30TextIp0.Load()
        Window30Label20.Load()
        Window30TextPort0.Load()
        Window30Label30.Load()
        Window30TextName0.Load()
        Window30Button10.Load()
        ' The third client window loads last. That makes 41 Load calls in total: 5 for the server
        ' window and 12 for each client window. None are made for the useful objects.
        Window40Window40.Load()
        Window40Double_panel10.Load()
        Window40Text10.Load()
        Window40List_box10.Load()
        Window40ClientServer10.Load()
        Window40Label10.Load()
        Window40TextIp0.Load()
        Window40Label20.Load()
        Window40TextPort0.Load()
        Window40Label30.Load()
        Window40TextName0.Load()
        Window40Button10.Load()

        ' GetAllObjects runs once, after every Load has finished and before any create event. The
        ' create handlers therefore run only after it returns.
        RunProj.GetAllObjects()
        ' The flag is cleared here, so every RaiseCreate call below runs with isINITIALIZATED set
        ' to False.
        RunProj.isINITIALIZATED = False

        ' Create events go control by control, with each window's own event last. A form's create
        ' handler therefore runs only after all of its controls have had theirs. This is the
        ' reverse of Load, where the form comes first.
        Window10ClientServer10.RaiseCreate()
        Window10Double_panel10.RaiseCreate()
        Window10Text10.RaiseCreate()
        Window10List_box10.RaiseCreate()
        ' The server window's create event is raised before any client window or client control
        ' receives one.
        Window10Window10.RaiseCreate()
        Window20Double_panel10.RaiseCreate()
        Window20Text10.RaiseCreate()
        Window20List_box10.RaiseCreate()
        Window20ClientServer10.RaiseCreate()
        Window20Label10.RaiseCreate()
        Window20TextIp0.RaiseCreate()
        Window20Label20.RaiseCreate()
        Window20TextPort0.RaiseCreate()
        Window20Label30.RaiseCreate()
        Window20TextName0.RaiseCreate()
        Window20Button10.RaiseCreate()
        ' The first client window receives its create event after all eleven of its controls.
        Window20Window20.RaiseCreate()
        Window30Double_panel10.RaiseCreate()
        Window30Text10.RaiseCreate()
        Window30List_box10.RaiseCreate()
        Window30ClientServer10.RaiseCreate()
        Window30Label10.RaiseCreate()
        Window30TextIp0.RaiseCreate()
        Window30Label20.RaiseCreate()
        Window30TextPort0.RaiseCreate()
        Window30Label30.RaiseCreate()
        Window30TextName0.RaiseCreate()
        Window30Button10.RaiseCreate()
        ' The second client window follows the same rule: its controls first, then the form.
        Window30Window30.RaiseCreate()
        Window40Double_panel10.RaiseCreate()
        Window40Text10.RaiseCreate()
        Window40List_box10.RaiseCreate()
        Window40ClientServer10.RaiseCreate()
        Window40Label10.RaiseCreate()
        Window40TextIp0.RaiseCreate()
        Window40Label20.RaiseCreate()
        Window40TextPort0.RaiseCreate()
        Window40Label30.RaiseCreate()
        Window40TextName0.RaiseCreate()
        Window40Button10.RaiseCreate()
        ' This is the last create event. The useful-objects form and its ten objects are not
        ' raised here.
        Window40Window40.RaiseCreate()

        ' Hide pairs with the Show at the top of the sub and is reached only when every step above
        ' completes without throwing.
        ProgressForm.Hide()
    End Sub


End Module
