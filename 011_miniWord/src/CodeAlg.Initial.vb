Partial Module CodeAlg

    ''' <summary>
    ''' Builds the editor's window (its main menu, tool panel, rich document, dialogs and memory
    ''' objects), the About window and the _Useful objects form, in this order: register, add,
    ''' set properties, Load, collect, clear the flag, raise the create events.
    ''' </summary>
    Sub Initial()
        ' Every Click, MouseUp, DropDownOpening and TextChanged handler in this module returns at
        ' its first line while this flag is True. So nothing built below can run a menu action,
        ' toggle formatting or mark the document as changed before setup ends. The flag stays True
        ' through registration, property setting and every Load call, and is cleared only after
        ' RunProj.GetAllObjects. A new setup step that must not set off handlers belongs before
        ' that point.
        RunProj.isINITIALIZATED = True
        ' iPath is made from pPath by plain string concatenation, and no separator is added. With
        ' a pPath of "base\" the result is "base\Pictures", but a pPath of "base" would give
        ' "basePictures". iPathShort keeps the bare folder name next to the full path, and both
        ' are set before any object exists.
        RunProj.iPathShort = "Pictures"
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The progress form goes up before any object is built and is hidden only as the last step
        ' of this method, after every create event, so its "Load..." text covers the whole setup.
        ' Application.DoEvents on the next line processes the pending window messages, which lets
        ' the progress form paint before the long run of statements below starts on the same
        ' thread.
        ProgressForm.Label1.Text = "Load..."
        ProgressForm.Show()
        Application.DoEvents()

        ' Every object below is set up by the same five steps: construct its wrapper, share proj,
        ' point obj back at the field itself, store the field's identifier in VBname, and attach
        ' the wrapper to a form. VBname holds the code identifier, such as "Window10Window10", and
        ' is not the Name set later ("Window1") that the handlers use in their lookups. A form is
        ' attached to itself, so the main window is the first object written into its own MyObjs.
        Window10Window10.MyObj = New Forms(True, False, True, False)
        Window10Window10.MyObj.proj = proj
        Window10Window10.MyObj.obj = Window10Window10
        Window10Window10.MyObj.VBname = "Window10Window10"
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' Only the three Forms blocks touch RunProj.f: this one, Window2's and the _Useful objects
        ' form's. Each calls ReDims on it and then writes into its last slot, so the forms are
        ' handled in that code order. Dialogs, menus, memory objects and controls never go into f,
        ' only into their form's MyObjs.
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj
        ' Each object is written into the last slot of its form's MyObjs right after ReDimsO is
        ' applied to that array. Every block in this method repeats this pair, with only the field
        ' name changed.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj

        ' From here down to the rich document, every object is attached to the main window's
        ' wrapper, so it joins Window1's MyObjs. The Print and Preview menu handlers share this
        ' one print dialog. Both reach it as "Window1.Print dialog1" and both reassign
        ' Printdocument before showing it.
        Window10Print_dialog10.MyObj = New PrintDialog(True, True, False)
        Window10Print_dialog10.MyObj.proj = proj
        Window10Print_dialog10.MyObj.obj = Window10Print_dialog10
        Window10Print_dialog10.MyObj.VBname = "Window10Print_dialog10"
        Window10Print_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Print_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Print_dialog10.MyObj.MyForm.MyObjs(Window10Print_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Print_dialog10.MyObj

        ' The open dialog is built with the same constructor flags as the other four dialogs
        ' (True, True, False). Its rich-text filter is set further down, in the property section.
        Window10Open_dialog10.MyObj = New OpenDialog(True, True, False)
        Window10Open_dialog10.MyObj.proj = proj
        Window10Open_dialog10.MyObj.obj = Window10Open_dialog10
        Window10Open_dialog10.MyObj.VBname = "Window10Open_dialog10"
        Window10Open_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Open_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Open_dialog10.MyObj.MyForm.MyObjs(Window10Open_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Open_dialog10.MyObj

        ' After Showdialog returns, the Save As handler reads this dialog's Wascancel and then its
        ' Filename. The same wrapper therefore carries both the user's choice and the chosen path
        ' from the dialog back to the handler. Its Name must stay "Save dialog1", because the
        ' handler looks it up four times by that name.
        Window10Save_dialog10.MyObj = New SaveDialog(True, True, False)
        Window10Save_dialog10.MyObj.proj = proj
        Window10Save_dialog10.MyObj.obj = Window10Save_dialog10
        Window10Save_dialog10.MyObj.VBname = "Window10Save_dialog10"
        Window10Save_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Save_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Save_dialog10.MyObj.MyForm.MyObjs(Window10Save_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Save_dialog10.MyObj

        ' One colour dialog serves both the text colour handler and the highlight colour handler.
        ' Before showing it, each handler copies the current colour from the document into
        ' Dialogcolor. The colour left over from the other handler's last use therefore never
        ' becomes the starting colour.
        Window10Color_dialog10.MyObj = New ColorDialog(True, True, False)
        Window10Color_dialog10.MyObj.proj = proj
        Window10Color_dialog10.MyObj.obj = Window10Color_dialog10
        Window10Color_dialog10.MyObj.VBname = "Window10Color_dialog10"
        Window10Color_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Color_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Color_dialog10.MyObj.MyForm.MyObjs(Window10Color_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Color_dialog10.MyObj

        ' The font dialog is built exactly like the colour dialog and joins Window1's MyObjs in
        ' the same way. Once its Name is set below, its unique name is "Window1.Font dialog1".
        Window10Font_dialog10.MyObj = New FontDialog(True, True, False)
        Window10Font_dialog10.MyObj.proj = proj
        Window10Font_dialog10.MyObj.obj = Window10Font_dialog10
        Window10Font_dialog10.MyObj.VBname = "Window10Font_dialog10"
        Window10Font_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Font_dialog10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Font_dialog10.MyObj.MyForm.MyObjs(Window10Font_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Font_dialog10.MyObj

        ' MemoryCurrentFile and MemoryFileChanged are Memory objects that keep their state in
        ' Value. Neither is added to any control collection. The Save As handler writes the chosen
        ' path into this one, and the TextChanged handler writes "Yes" into the other. Both
        ' handlers reach them by "Window1." followed by their Name.
        Window10MemoryCurrentFile0.MyObj = New Memory(True, True, False)
        Window10MemoryCurrentFile0.MyObj.proj = proj
        Window10MemoryCurrentFile0.MyObj.obj = Window10MemoryCurrentFile0
        Window10MemoryCurrentFile0.MyObj.VBname = "Window10MemoryCurrentFile0"
        Window10MemoryCurrentFile0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryCurrentFile0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryCurrentFile0.MyObj.MyForm.MyObjs(Window10MemoryCurrentFile0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryCurrentFile0.MyObj

        ' MemoryFileChanged is the changed-document flag. It is built and registered like
        ' MemoryCurrentFile, and only its Name and starting Value set below tell the two apart.
        Window10MemoryFileChanged0.MyObj = New Memory(True, True, False)
        Window10MemoryFileChanged0.MyObj.proj = proj
        Window10MemoryFileChanged0.MyObj.obj = Window10MemoryFileChanged0
        Window10MemoryFileChanged0.MyObj.VBname = "Window10MemoryFileChanged0"
        Window10MemoryFileChanged0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MemoryFileChanged0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MemoryFileChanged0.MyObj.MyForm.MyObjs(Window10MemoryFileChanged0.MyObj.MyForm.MyObjs.Length - 1) = Window10MemoryFileChanged0.MyObj

        ' Menu1 is the MMenu bar. Everything under it, the splitter lines included, is an MMenus
        ' item built with the four-flag constructor (True, True, False, False). The bar itself
        ' goes into the window's Controls later, but its items are joined to it only through
        ' addMMenuItem.
        Window10Menu10.MyObj = New MMenu(True, True, False)
        Window10Menu10.MyObj.proj = proj
        Window10Menu10.MyObj.obj = Window10Menu10
        Window10Menu10.MyObj.VBname = "Window10Menu10"
        Window10Menu10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Menu10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Menu10.MyObj.MyForm.MyObjs(Window10Menu10.MyObj.MyForm.MyObjs.Length - 1) = Window10Menu10.MyObj

        ' The File heading is an MMenus item of the same type as the entries beneath it. Whether
        ' an item acts as a heading or as an entry is decided only by the addMMenuItem calls
        ' further down, not by its type or constructor flags.
        Window10MenuFile0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFile0.MyObj.proj = proj
        Window10MenuFile0.MyObj.obj = Window10MenuFile0
        Window10MenuFile0.MyObj.VBname = "Window10MenuFile0"
        Window10MenuFile0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFile0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFile0.MyObj.MyForm.MyObjs(Window10MenuFile0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFile0.MyObj

        Window10MenuFileCreate0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileCreate0.MyObj.proj = proj
        Window10MenuFileCreate0.MyObj.obj = Window10MenuFileCreate0
        Window10MenuFileCreate0.MyObj.VBname = "Window10MenuFileCreate0"
        Window10MenuFileCreate0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileCreate0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileCreate0.MyObj.MyForm.MyObjs(Window10MenuFileCreate0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileCreate0.MyObj

        Window10MenuFileOpen0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileOpen0.MyObj.proj = proj
        Window10MenuFileOpen0.MyObj.obj = Window10MenuFileOpen0
        Window10MenuFileOpen0.MyObj.VBname = "Window10MenuFileOpen0"
        Window10MenuFileOpen0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileOpen0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileOpen0.MyObj.MyForm.MyObjs(Window10MenuFileOpen0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileOpen0.MyObj

        Window10MenuFileSave0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileSave0.MyObj.proj = proj
        Window10MenuFileSave0.MyObj.obj = Window10MenuFileSave0
        Window10MenuFileSave0.MyObj.VBname = "Window10MenuFileSave0"
        Window10MenuFileSave0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileSave0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileSave0.MyObj.MyForm.MyObjs(Window10MenuFileSave0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileSave0.MyObj

        Window10MenuFileSaveAs0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileSaveAs0.MyObj.proj = proj
        Window10MenuFileSaveAs0.MyObj.obj = Window10MenuFileSaveAs0
        Window10MenuFileSaveAs0.MyObj.VBname = "Window10MenuFileSaveAs0"
        Window10MenuFileSaveAs0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileSaveAs0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileSaveAs0.MyObj.MyForm.MyObjs(Window10MenuFileSaveAs0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileSaveAs0.MyObj

        ' A splitter is an ordinary MMenus object, built like a clickable entry. Only its
        ' properties further down set it apart: Text "-" and Enabled "No".
        Window10MenuFileSplitter10.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileSplitter10.MyObj.proj = proj
        Window10MenuFileSplitter10.MyObj.obj = Window10MenuFileSplitter10
        Window10MenuFileSplitter10.MyObj.VBname = "Window10MenuFileSplitter10"
        Window10MenuFileSplitter10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileSplitter10.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileSplitter10.MyObj.MyForm.MyObjs(Window10MenuFileSplitter10.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileSplitter10.MyObj

        Window10MenuFilePrint0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFilePrint0.MyObj.proj = proj
        Window10MenuFilePrint0.MyObj.obj = Window10MenuFilePrint0
        Window10MenuFilePrint0.MyObj.VBname = "Window10MenuFilePrint0"
        Window10MenuFilePrint0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFilePrint0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFilePrint0.MyObj.MyForm.MyObjs(Window10MenuFilePrint0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFilePrint0.MyObj

        Window10MenuFilePreview0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFilePreview0.MyObj.proj = proj
        Window10MenuFilePreview0.MyObj.obj = Window10MenuFilePreview0
        Window10MenuFilePreview0.MyObj.VBname = "Window10MenuFilePreview0"
        Window10MenuFilePreview0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFilePreview0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFilePreview0.MyObj.MyForm.MyObjs(Window10MenuFilePreview0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFilePreview0.MyObj

        Window10MenuFileSplitter20.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileSplitter20.MyObj.proj = proj
        Window10MenuFileSplitter20.MyObj.obj = Window10MenuFileSplitter20
        Window10MenuFileSplitter20.MyObj.VBname = "Window10MenuFileSplitter20"
        Window10MenuFileSplitter20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileSplitter20.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileSplitter20.MyObj.MyForm.MyObjs(Window10MenuFileSplitter20.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileSplitter20.MyObj

        ' Exit is the last entry attached to the File menu. Its handler leaves the program with
        ' the VB End statement, without reading MemoryFileChanged or MemoryCurrentFile.
        Window10MenuFileExit0.MyObj = New MMenus(True, True, False, False)
        Window10MenuFileExit0.MyObj.proj = proj
        Window10MenuFileExit0.MyObj.obj = Window10MenuFileExit0
        Window10MenuFileExit0.MyObj.VBname = "Window10MenuFileExit0"
        Window10MenuFileExit0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuFileExit0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuFileExit0.MyObj.MyForm.MyObjs(Window10MenuFileExit0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuFileExit0.MyObj

        Window10MenuEdit0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEdit0.MyObj.proj = proj
        Window10MenuEdit0.MyObj.obj = Window10MenuEdit0
        Window10MenuEdit0.MyObj.VBname = "Window10MenuEdit0"
        Window10MenuEdit0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEdit0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEdit0.MyObj.MyForm.MyObjs(Window10MenuEdit0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEdit0.MyObj

        ' The Undo, Redo, Copy, Cut and Paste handlers each call the method of the same name on
        ' the rich document. Delete works differently: it assigns an empty Selectedtext instead of
        ' calling a method.
        Window10MenuEditUndo0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditUndo0.MyObj.proj = proj
        Window10MenuEditUndo0.MyObj.obj = Window10MenuEditUndo0
        Window10MenuEditUndo0.MyObj.VBname = "Window10MenuEditUndo0"
        Window10MenuEditUndo0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditUndo0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditUndo0.MyObj.MyForm.MyObjs(Window10MenuEditUndo0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditUndo0.MyObj

        Window10MenuEditRedo0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditRedo0.MyObj.proj = proj
        Window10MenuEditRedo0.MyObj.obj = Window10MenuEditRedo0
        Window10MenuEditRedo0.MyObj.VBname = "Window10MenuEditRedo0"
        Window10MenuEditRedo0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditRedo0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditRedo0.MyObj.MyForm.MyObjs(Window10MenuEditRedo0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditRedo0.MyObj

        Window10MenuEditSplitter10.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditSplitter10.MyObj.proj = proj
        Window10MenuEditSplitter10.MyObj.obj = Window10MenuEditSplitter10
        Window10MenuEditSplitter10.MyObj.VBname = "Window10MenuEditSplitter10"
        Window10MenuEditSplitter10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditSplitter10.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditSplitter10.MyObj.MyForm.MyObjs(Window10MenuEditSplitter10.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditSplitter10.MyObj

        Window10MenuEditCopy0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditCopy0.MyObj.proj = proj
        Window10MenuEditCopy0.MyObj.obj = Window10MenuEditCopy0
        Window10MenuEditCopy0.MyObj.VBname = "Window10MenuEditCopy0"
        Window10MenuEditCopy0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditCopy0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditCopy0.MyObj.MyForm.MyObjs(Window10MenuEditCopy0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditCopy0.MyObj

        Window10MenuEditCut0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditCut0.MyObj.proj = proj
        Window10MenuEditCut0.MyObj.obj = Window10MenuEditCut0
        Window10MenuEditCut0.MyObj.VBname = "Window10MenuEditCut0"
        Window10MenuEditCut0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditCut0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditCut0.MyObj.MyForm.MyObjs(Window10MenuEditCut0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditCut0.MyObj

        Window10MenuEditPaste0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditPaste0.MyObj.proj = proj
        Window10MenuEditPaste0.MyObj.obj = Window10MenuEditPaste0
        Window10MenuEditPaste0.MyObj.VBname = "Window10MenuEditPaste0"
        Window10MenuEditPaste0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditPaste0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditPaste0.MyObj.MyForm.MyObjs(Window10MenuEditPaste0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditPaste0.MyObj

        Window10MenuEditDelete0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditDelete0.MyObj.proj = proj
        Window10MenuEditDelete0.MyObj.obj = Window10MenuEditDelete0
        Window10MenuEditDelete0.MyObj.VBname = "Window10MenuEditDelete0"
        Window10MenuEditDelete0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditDelete0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditDelete0.MyObj.MyForm.MyObjs(Window10MenuEditDelete0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditDelete0.MyObj

        Window10MenuEditSplitter20.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditSplitter20.MyObj.proj = proj
        Window10MenuEditSplitter20.MyObj.obj = Window10MenuEditSplitter20
        Window10MenuEditSplitter20.MyObj.VBname = "Window10MenuEditSplitter20"
        Window10MenuEditSplitter20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditSplitter20.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditSplitter20.MyObj.MyForm.MyObjs(Window10MenuEditSplitter20.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditSplitter20.MyObj

        ' The two Edit colour entries drive the shared colour dialog. An accepted colour is
        ' written both into the document's selection and into the BackColor of the matching tool
        ' button, ToolColorText or ToolColorSelection.
        Window10MenuEditColorText0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditColorText0.MyObj.proj = proj
        Window10MenuEditColorText0.MyObj.obj = Window10MenuEditColorText0
        Window10MenuEditColorText0.MyObj.VBname = "Window10MenuEditColorText0"
        Window10MenuEditColorText0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditColorText0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditColorText0.MyObj.MyForm.MyObjs(Window10MenuEditColorText0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditColorText0.MyObj

        Window10MenuEditColorSelection0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditColorSelection0.MyObj.proj = proj
        Window10MenuEditColorSelection0.MyObj.obj = Window10MenuEditColorSelection0
        Window10MenuEditColorSelection0.MyObj.VBname = "Window10MenuEditColorSelection0"
        Window10MenuEditColorSelection0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditColorSelection0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditColorSelection0.MyObj.MyForm.MyObjs(Window10MenuEditColorSelection0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditColorSelection0.MyObj

        Window10MenuEditFont0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditFont0.MyObj.proj = proj
        Window10MenuEditFont0.MyObj.obj = Window10MenuEditFont0
        Window10MenuEditFont0.MyObj.VBname = "Window10MenuEditFont0"
        Window10MenuEditFont0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditFont0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditFont0.MyObj.MyForm.MyObjs(Window10MenuEditFont0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditFont0.MyObj

        Window10MenuEditSplitter30.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditSplitter30.MyObj.proj = proj
        Window10MenuEditSplitter30.MyObj.obj = Window10MenuEditSplitter30
        Window10MenuEditSplitter30.MyObj.VBname = "Window10MenuEditSplitter30"
        Window10MenuEditSplitter30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditSplitter30.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditSplitter30.MyObj.MyForm.MyObjs(Window10MenuEditSplitter30.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditSplitter30.MyObj

        Window10MenuEditSelectAll0.MyObj = New MMenus(True, True, False, False)
        Window10MenuEditSelectAll0.MyObj.proj = proj
        Window10MenuEditSelectAll0.MyObj.obj = Window10MenuEditSelectAll0
        Window10MenuEditSelectAll0.MyObj.VBname = "Window10MenuEditSelectAll0"
        Window10MenuEditSelectAll0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuEditSelectAll0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuEditSelectAll0.MyObj.MyForm.MyObjs(Window10MenuEditSelectAll0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuEditSelectAll0.MyObj

        Window10MenuHelp0.MyObj = New MMenus(True, True, False, False)
        Window10MenuHelp0.MyObj.proj = proj
        Window10MenuHelp0.MyObj.obj = Window10MenuHelp0
        Window10MenuHelp0.MyObj.VBname = "Window10MenuHelp0"
        Window10MenuHelp0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuHelp0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuHelp0.MyObj.MyForm.MyObjs(Window10MenuHelp0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuHelp0.MyObj

        Window10MenuHelpAbout0.MyObj = New MMenus(True, True, False, False)
        Window10MenuHelpAbout0.MyObj.proj = proj
        Window10MenuHelpAbout0.MyObj.obj = Window10MenuHelpAbout0
        Window10MenuHelpAbout0.MyObj.VBname = "Window10MenuHelpAbout0"
        Window10MenuHelpAbout0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10MenuHelpAbout0.MyObj.MyForm.MyObjs, 0, 0)
        Window10MenuHelpAbout0.MyObj.MyForm.MyObjs(Window10MenuHelpAbout0.MyObj.MyForm.MyObjs.Length - 1) = Window10MenuHelpAbout0.MyObj

        ' The tool panel is the only TPanel here. Its buttons, splitters and drop-down entries are
        ' all MMenus items, like the menu entries, and are attached with the same addMMenuItem
        ' call the menu bar uses.
        Window10Tool_panel10.MyObj = New TPanel(True, True, False)
        Window10Tool_panel10.MyObj.proj = proj
        Window10Tool_panel10.MyObj.obj = Window10Tool_panel10
        Window10Tool_panel10.MyObj.VBname = "Window10Tool_panel10"
        Window10Tool_panel10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Tool_panel10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Tool_panel10.MyObj.MyForm.MyObjs(Window10Tool_panel10.MyObj.MyForm.MyObjs.Length - 1) = Window10Tool_panel10.MyObj

        ' The tool buttons New, Open, Save, Undo and Redo are separate objects from the menu
        ' entries with the same captions. Each has its own field and its own Name, such as
        ' ToolCreate. A VB Handles clause names the event of one field only, so the Edit menu's
        ' Undo handler does not run when ToolUndo is clicked.
        Window10ToolCreate0.MyObj = New MMenus(True, True, False, False)
        Window10ToolCreate0.MyObj.proj = proj
        Window10ToolCreate0.MyObj.obj = Window10ToolCreate0
        Window10ToolCreate0.MyObj.VBname = "Window10ToolCreate0"
        Window10ToolCreate0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolCreate0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolCreate0.MyObj.MyForm.MyObjs(Window10ToolCreate0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolCreate0.MyObj

        Window10ToolOpen0.MyObj = New MMenus(True, True, False, False)
        Window10ToolOpen0.MyObj.proj = proj
        Window10ToolOpen0.MyObj.obj = Window10ToolOpen0
        Window10ToolOpen0.MyObj.VBname = "Window10ToolOpen0"
        Window10ToolOpen0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolOpen0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolOpen0.MyObj.MyForm.MyObjs(Window10ToolOpen0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolOpen0.MyObj

        Window10ToolSave0.MyObj = New MMenus(True, True, False, False)
        Window10ToolSave0.MyObj.proj = proj
        Window10ToolSave0.MyObj.obj = Window10ToolSave0
        Window10ToolSave0.MyObj.VBname = "Window10ToolSave0"
        Window10ToolSave0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSave0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSave0.MyObj.MyForm.MyObjs(Window10ToolSave0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSave0.MyObj

        Window10ToolSplit10.MyObj = New MMenus(True, True, False, False)
        Window10ToolSplit10.MyObj.proj = proj
        Window10ToolSplit10.MyObj.obj = Window10ToolSplit10
        Window10ToolSplit10.MyObj.VBname = "Window10ToolSplit10"
        Window10ToolSplit10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSplit10.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSplit10.MyObj.MyForm.MyObjs(Window10ToolSplit10.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSplit10.MyObj

        Window10ToolUndo0.MyObj = New MMenus(True, True, False, False)
        Window10ToolUndo0.MyObj.proj = proj
        Window10ToolUndo0.MyObj.obj = Window10ToolUndo0
        Window10ToolUndo0.MyObj.VBname = "Window10ToolUndo0"
        Window10ToolUndo0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolUndo0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolUndo0.MyObj.MyForm.MyObjs(Window10ToolUndo0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolUndo0.MyObj

        Window10ToolRedo0.MyObj = New MMenus(True, True, False, False)
        Window10ToolRedo0.MyObj.proj = proj
        Window10ToolRedo0.MyObj.obj = Window10ToolRedo0
        Window10ToolRedo0.MyObj.VBname = "Window10ToolRedo0"
        Window10ToolRedo0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolRedo0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolRedo0.MyObj.MyForm.MyObjs(Window10ToolRedo0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolRedo0.MyObj

        Window10ToolSplit20.MyObj = New MMenus(True, True, False, False)
        Window10ToolSplit20.MyObj.proj = proj
        Window10ToolSplit20.MyObj.obj = Window10ToolSplit20
        Window10ToolSplit20.MyObj.VBname = "Window10ToolSplit20"
        Window10ToolSplit20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSplit20.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSplit20.MyObj.MyForm.MyObjs(Window10ToolSplit20.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSplit20.MyObj

        ' ToolColorText is both a button on the panel and the parent of ToolColorText2. Each time
        ' the Edit menu's text colour handler accepts a colour, it repaints this button's
        ' background, so the button shows the last colour accepted through that menu.
        Window10ToolColorText0.MyObj = New MMenus(True, True, False, False)
        Window10ToolColorText0.MyObj.proj = proj
        Window10ToolColorText0.MyObj.obj = Window10ToolColorText0
        Window10ToolColorText0.MyObj.VBname = "Window10ToolColorText0"
        Window10ToolColorText0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolColorText0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolColorText0.MyObj.MyForm.MyObjs(Window10ToolColorText0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolColorText0.MyObj

        ' ToolColorText2 hangs under ToolColorText rather than on the panel itself. Its Visible is
        ' set to "No" below, so it starts hidden.
        Window10ToolColorText20.MyObj = New MMenus(True, True, False, False)
        Window10ToolColorText20.MyObj.proj = proj
        Window10ToolColorText20.MyObj.obj = Window10ToolColorText20
        Window10ToolColorText20.MyObj.VBname = "Window10ToolColorText20"
        Window10ToolColorText20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolColorText20.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolColorText20.MyObj.MyForm.MyObjs(Window10ToolColorText20.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolColorText20.MyObj

        Window10ToolColorSelection0.MyObj = New MMenus(True, True, False, False)
        Window10ToolColorSelection0.MyObj.proj = proj
        Window10ToolColorSelection0.MyObj.obj = Window10ToolColorSelection0
        Window10ToolColorSelection0.MyObj.VBname = "Window10ToolColorSelection0"
        Window10ToolColorSelection0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolColorSelection0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolColorSelection0.MyObj.MyForm.MyObjs(Window10ToolColorSelection0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolColorSelection0.MyObj

        Window10ToolColorSelection20.MyObj = New MMenus(True, True, False, False)
        Window10ToolColorSelection20.MyObj.proj = proj
        Window10ToolColorSelection20.MyObj.obj = Window10ToolColorSelection20
        Window10ToolColorSelection20.MyObj.VBname = "Window10ToolColorSelection20"
        Window10ToolColorSelection20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolColorSelection20.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolColorSelection20.MyObj.MyForm.MyObjs(Window10ToolColorSelection20.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolColorSelection20.MyObj

        Window10ToolSplit30.MyObj = New MMenus(True, True, False, False)
        Window10ToolSplit30.MyObj.proj = proj
        Window10ToolSplit30.MyObj.obj = Window10ToolSplit30
        Window10ToolSplit30.MyObj.VBname = "Window10ToolSplit30"
        Window10ToolSplit30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSplit30.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSplit30.MyObj.MyForm.MyObjs(Window10ToolSplit30.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSplit30.MyObj

        Window10ToolBold0.MyObj = New MMenus(True, True, False, False)
        Window10ToolBold0.MyObj.proj = proj
        Window10ToolBold0.MyObj.obj = Window10ToolBold0
        Window10ToolBold0.MyObj.VBname = "Window10ToolBold0"
        Window10ToolBold0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolBold0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolBold0.MyObj.MyForm.MyObjs(Window10ToolBold0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolBold0.MyObj

        Window10ToolItalic0.MyObj = New MMenus(True, True, False, False)
        Window10ToolItalic0.MyObj.proj = proj
        Window10ToolItalic0.MyObj.obj = Window10ToolItalic0
        Window10ToolItalic0.MyObj.VBname = "Window10ToolItalic0"
        Window10ToolItalic0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolItalic0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolItalic0.MyObj.MyForm.MyObjs(Window10ToolItalic0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolItalic0.MyObj

        Window10ToolUnderline0.MyObj = New MMenus(True, True, False, False)
        Window10ToolUnderline0.MyObj.proj = proj
        Window10ToolUnderline0.MyObj.obj = Window10ToolUnderline0
        Window10ToolUnderline0.MyObj.VBname = "Window10ToolUnderline0"
        Window10ToolUnderline0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolUnderline0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolUnderline0.MyObj.MyForm.MyObjs(Window10ToolUnderline0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolUnderline0.MyObj

        ' ToolSize is the size button and the parent of the nine ToolSizes items. Its Text is the
        ' slot shared by both halves: a size item writes its own Text there and then calls
        ' ToolSize's Click handler, which copies that Text into Selectionfontsize.
        Window10ToolSize0.MyObj = New MMenus(True, True, False, False)
        Window10ToolSize0.MyObj.proj = proj
        Window10ToolSize0.MyObj.obj = Window10ToolSize0
        Window10ToolSize0.MyObj.VBname = "Window10ToolSize0"
        Window10ToolSize0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSize0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSize0.MyObj.MyForm.MyObjs(Window10ToolSize0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSize0.MyObj

        ' The size items' handlers reach the clicked item through Sobytie.MyObj.obj, which is the
        ' field assigned on this block's obj line. That back-reference is what lets a handler read
        ' the item's own Text. The nine blocks differ only in their digit, and the same digit
        ' becomes each item's Index further down.
        Window10ToolSizes1.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes1.MyObj.proj = proj
        Window10ToolSizes1.MyObj.obj = Window10ToolSizes1
        Window10ToolSizes1.MyObj.VBname = "Window10ToolSizes1"
        Window10ToolSizes1.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes1.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes1.MyObj.MyForm.MyObjs(Window10ToolSizes1.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes1.MyObj

        Window10ToolSizes2.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes2.MyObj.proj = proj
        Window10ToolSizes2.MyObj.obj = Window10ToolSizes2
        Window10ToolSizes2.MyObj.VBname = "Window10ToolSizes2"
        Window10ToolSizes2.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes2.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes2.MyObj.MyForm.MyObjs(Window10ToolSizes2.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes2.MyObj

        Window10ToolSizes3.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes3.MyObj.proj = proj
        Window10ToolSizes3.MyObj.obj = Window10ToolSizes3
        Window10ToolSizes3.MyObj.VBname = "Window10ToolSizes3"
        Window10ToolSizes3.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes3.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes3.MyObj.MyForm.MyObjs(Window10ToolSizes3.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes3.MyObj

        Window10ToolSizes4.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes4.MyObj.proj = proj
        Window10ToolSizes4.MyObj.obj = Window10ToolSizes4
        Window10ToolSizes4.MyObj.VBname = "Window10ToolSizes4"
        Window10ToolSizes4.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes4.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes4.MyObj.MyForm.MyObjs(Window10ToolSizes4.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes4.MyObj

        Window10ToolSizes5.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes5.MyObj.proj = proj
        Window10ToolSizes5.MyObj.obj = Window10ToolSizes5
        Window10ToolSizes5.MyObj.VBname = "Window10ToolSizes5"
        Window10ToolSizes5.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes5.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes5.MyObj.MyForm.MyObjs(Window10ToolSizes5.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes5.MyObj

        Window10ToolSizes6.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes6.MyObj.proj = proj
        Window10ToolSizes6.MyObj.obj = Window10ToolSizes6
        Window10ToolSizes6.MyObj.VBname = "Window10ToolSizes6"
        Window10ToolSizes6.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes6.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes6.MyObj.MyForm.MyObjs(Window10ToolSizes6.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes6.MyObj

        Window10ToolSizes7.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes7.MyObj.proj = proj
        Window10ToolSizes7.MyObj.obj = Window10ToolSizes7
        Window10ToolSizes7.MyObj.VBname = "Window10ToolSizes7"
        Window10ToolSizes7.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes7.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes7.MyObj.MyForm.MyObjs(Window10ToolSizes7.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes7.MyObj

        Window10ToolSizes8.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes8.MyObj.proj = proj
        Window10ToolSizes8.MyObj.obj = Window10ToolSizes8
        Window10ToolSizes8.MyObj.VBname = "Window10ToolSizes8"
        Window10ToolSizes8.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes8.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes8.MyObj.MyForm.MyObjs(Window10ToolSizes8.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes8.MyObj

        ' There are nine size items, numbered 1 to 9. A tenth would need its own field, a block
        ' like this one, an addMMenuItem call under ToolSize, properties with Index 10 and Name
        ' "ToolSizes", Load and RaiseCreate calls, and a Click handler of the same shape as the
        ' others.
        Window10ToolSizes9.MyObj = New MMenus(True, True, False, False)
        Window10ToolSizes9.MyObj.proj = proj
        Window10ToolSizes9.MyObj.obj = Window10ToolSizes9
        Window10ToolSizes9.MyObj.VBname = "Window10ToolSizes9"
        Window10ToolSizes9.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSizes9.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSizes9.MyObj.MyForm.MyObjs(Window10ToolSizes9.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSizes9.MyObj

        Window10ToolSplit40.MyObj = New MMenus(True, True, False, False)
        Window10ToolSplit40.MyObj.proj = proj
        Window10ToolSplit40.MyObj.obj = Window10ToolSplit40
        Window10ToolSplit40.MyObj.VBname = "Window10ToolSplit40"
        Window10ToolSplit40.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSplit40.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSplit40.MyObj.MyForm.MyObjs(Window10ToolSplit40.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSplit40.MyObj

        ' ToolRight's handler adds 5 to SelectionIndent and ToolLeft's subtracts 5, so an indent
        ' of 10 becomes 15 or 5. Alignment is handled by the three ToolText items below, not by
        ' these two.
        Window10ToolRight0.MyObj = New MMenus(True, True, False, False)
        Window10ToolRight0.MyObj.proj = proj
        Window10ToolRight0.MyObj.obj = Window10ToolRight0
        Window10ToolRight0.MyObj.VBname = "Window10ToolRight0"
        Window10ToolRight0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolRight0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolRight0.MyObj.MyForm.MyObjs(Window10ToolRight0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolRight0.MyObj

        Window10ToolLeft0.MyObj = New MMenus(True, True, False, False)
        Window10ToolLeft0.MyObj.proj = proj
        Window10ToolLeft0.MyObj.obj = Window10ToolLeft0
        Window10ToolLeft0.MyObj.VBname = "Window10ToolLeft0"
        Window10ToolLeft0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolLeft0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolLeft0.MyObj.MyForm.MyObjs(Window10ToolLeft0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolLeft0.MyObj

        Window10ToolSplit50.MyObj = New MMenus(True, True, False, False)
        Window10ToolSplit50.MyObj.proj = proj
        Window10ToolSplit50.MyObj.obj = Window10ToolSplit50
        Window10ToolSplit50.MyObj.VBname = "Window10ToolSplit50"
        Window10ToolSplit50.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolSplit50.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolSplit50.MyObj.MyForm.MyObjs(Window10ToolSplit50.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolSplit50.MyObj

        Window10ToolTextLeft0.MyObj = New MMenus(True, True, False, False)
        Window10ToolTextLeft0.MyObj.proj = proj
        Window10ToolTextLeft0.MyObj.obj = Window10ToolTextLeft0
        Window10ToolTextLeft0.MyObj.VBname = "Window10ToolTextLeft0"
        Window10ToolTextLeft0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolTextLeft0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolTextLeft0.MyObj.MyForm.MyObjs(Window10ToolTextLeft0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolTextLeft0.MyObj

        Window10ToolTextCenter0.MyObj = New MMenus(True, True, False, False)
        Window10ToolTextCenter0.MyObj.proj = proj
        Window10ToolTextCenter0.MyObj.obj = Window10ToolTextCenter0
        Window10ToolTextCenter0.MyObj.VBname = "Window10ToolTextCenter0"
        Window10ToolTextCenter0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolTextCenter0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolTextCenter0.MyObj.MyForm.MyObjs(Window10ToolTextCenter0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolTextCenter0.MyObj

        Window10ToolTextRight0.MyObj = New MMenus(True, True, False, False)
        Window10ToolTextRight0.MyObj.proj = proj
        Window10ToolTextRight0.MyObj.obj = Window10ToolTextRight0
        Window10ToolTextRight0.MyObj.VBname = "Window10ToolTextRight0"
        Window10ToolTextRight0.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10ToolTextRight0.MyObj.MyForm.MyObjs, 0, 0)
        Window10ToolTextRight0.MyObj.MyForm.MyObjs(Window10ToolTextRight0.MyObj.MyForm.MyObjs.Length - 1) = Window10ToolTextRight0.MyObj

        ' The rich document is the last object attached to Window1, and every editing, colour,
        ' size and alignment handler works on it. They look it up as "Window1.Rich document1" on
        ' each access, so its Name set below must stay "Rich document1".
        Window10Rich_document10.MyObj = New RichText(True, True, False)
        Window10Rich_document10.MyObj.proj = proj
        Window10Rich_document10.MyObj.obj = Window10Rich_document10
        Window10Rich_document10.MyObj.VBname = "Window10Rich_document10"
        Window10Rich_document10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Rich_document10.MyObj.MyForm.MyObjs, 0, 0)
        Window10Rich_document10.MyObj.MyForm.MyObjs(Window10Rich_document10.MyObj.MyForm.MyObjs.Length - 1) = Window10Rich_document10.MyObj

        ' Window2 repeats the main window's form block. It goes into RunProj.f and is attached to
        ' itself. The label, image and button that follow are attached to Window2 rather than
        ' Window1, so they join Window2's MyObjs.
        Window20Window20.MyObj = New Forms(True, False, True, False)
        Window20Window20.MyObj.proj = proj
        Window20Window20.MyObj.obj = Window20Window20
        Window20Window20.MyObj.VBname = "Window20Window20"
        Window20Window20.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = Window20Window20.MyObj
        ReDimsO(Window20Window20.MyObj.MyForm.MyObjs, 0, 0)
        Window20Window20.MyObj.MyForm.MyObjs(Window20Window20.MyObj.MyForm.MyObjs.Length - 1) = Window20Window20.MyObj

        ' The About window's three objects each use a different wrapper: Label, PictureBoks and
        ' Button. All three take the same constructor flags (True, True, False).
        Window20Label10.MyObj = New Label(True, True, False)
        Window20Label10.MyObj.proj = proj
        Window20Label10.MyObj.obj = Window20Label10
        Window20Label10.MyObj.VBname = "Window20Label10"
        Window20Label10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Label10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Label10.MyObj.MyForm.MyObjs(Window20Label10.MyObj.MyForm.MyObjs.Length - 1) = Window20Label10.MyObj

        Window20Image10.MyObj = New PictureBoks(True, True, False)
        Window20Image10.MyObj.proj = proj
        Window20Image10.MyObj.obj = Window20Image10
        Window20Image10.MyObj.VBname = "Window20Image10"
        Window20Image10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Image10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Image10.MyObj.MyForm.MyObjs(Window20Image10.MyObj.MyForm.MyObjs.Length - 1) = Window20Image10.MyObj

        ' The OK button's Click handler finds the window as "Window2.Window2", which is the form's
        ' Name joined to itself with a dot. That lookup works because the form block above
        ' attached Window2 to its own form.
        Window20Button10.MyObj = New Button(True, True, False)
        Window20Button10.MyObj.proj = proj
        Window20Button10.MyObj.obj = Window20Button10
        Window20Button10.MyObj.VBname = "Window20Button10"
        Window20Button10.MyObj.MyObj.MyForm = Window20Window20.MyObj
        ReDimsO(Window20Button10.MyObj.MyForm.MyObjs, 0, 0)
        Window20Button10.MyObj.MyForm.MyObjs(Window20Button10.MyObj.MyForm.MyObjs.Length - 1) = Window20Button10.MyObj

        ' The third form holds the _Useful objects, ten Poleznie wrappers. Like the other two
        ' forms it goes into RunProj.f, but no control is ever added to it. Neither it nor its
        ' objects get a Load or RaiseCreate call in this method: they are only built, registered
        ' and named.
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        _Useful_objects0_Useful_objects0.MyObj.proj = proj
        _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
        _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDims(RunProj.f, 0, 0)
        RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
        _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj

        ' The string passed to Poleznie equals the Name assigned to this object near the end of
        ' the method, "_Screen" here. The two strings are equal in all ten Poleznie blocks.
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

        ' The dialogs and memory objects are no controls. The items hang on the menu and the tool
        ' panel; the sizes and the colour entries hang in the drop-downs of ToolSize and the colour
        ' buttons.
        Window10Window10.Controls.Add(Window10Menu10)
        ' Only three controls go into Window1's Controls. Their final stacking, which decides
        ' docking, comes from the BringToFront calls further down rather than from the order in
        ' which they are added here.
        Window10Window10.Controls.Add(Window10Tool_panel10)
        Window10Window10.Controls.Add(Window10Rich_document10)
        ' addMMenuItem attaches an item to its parent. The File menu receives nine entries in this
        ' sequence, two of them splitters. Edit receives thirteen, three of them splitters, and
        ' Help receives one.
        Window10Menu10.MyObj.addMMenuItem(Window10MenuFile0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileCreate0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileOpen0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileSave0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileSaveAs0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileSplitter10.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFilePrint0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFilePreview0.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileSplitter20.MyObj)
        Window10MenuFile0.MyObj.addMMenuItem(Window10MenuFileExit0.MyObj)
        ' The Edit heading is attached to the bar after all the File entries, and Help after all
        ' the Edit entries. The bar therefore gets its three headings in the order File, Edit,
        ' Help.
        Window10Menu10.MyObj.addMMenuItem(Window10MenuEdit0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditUndo0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditRedo0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditSplitter10.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditCopy0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditCut0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditPaste0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditDelete0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditSplitter20.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditColorText0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditColorSelection0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditFont0.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditSplitter30.MyObj)
        Window10MenuEdit0.MyObj.addMMenuItem(Window10MenuEditSelectAll0.MyObj)
        Window10Menu10.MyObj.addMMenuItem(Window10MenuHelp0.MyObj)
        Window10MenuHelp0.MyObj.addMMenuItem(Window10MenuHelpAbout0.MyObj)
        ' The tool panel receives 21 items in this sequence, five of them splitters. Each colour
        ' button and ToolSize is attached to the panel first, and its own child items are attached
        ' right after it.
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolCreate0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolOpen0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSave0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSplit10.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolUndo0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolRedo0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSplit20.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolColorText0.MyObj)
        Window10ToolColorText0.MyObj.addMMenuItem(Window10ToolColorText20.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolColorSelection0.MyObj)
        Window10ToolColorSelection0.MyObj.addMMenuItem(Window10ToolColorSelection20.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSplit30.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolBold0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolItalic0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolUnderline0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSize0.MyObj)
        ' The size items are attached to ToolSize in Index order, 1 to 9. With the Text values set
        ' below, the drop-down lists 8, 9, 10, 11, 12, 14, 16, 20 and 24 in that order.
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes1.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes2.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes3.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes4.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes5.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes6.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes7.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes8.MyObj)
        Window10ToolSize0.MyObj.addMMenuItem(Window10ToolSizes9.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSplit40.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolRight0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolLeft0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolSplit50.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolTextLeft0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolTextCenter0.MyObj)
        Window10Tool_panel10.MyObj.addMMenuItem(Window10ToolTextRight0.MyObj)
        ' Window2's three controls are added to its Controls without any Dock. They are placed by
        ' the X, Y, Width and Height values set further down.
        Window20Window20.Controls.Add(Window20Label10)
        Window20Window20.Controls.Add(Window20Image10)
        Window20Window20.Controls.Add(Window20Button10)

        ' The menu docks above the tool panel, the document fills the rest.
        Window10Menu10.BringToFront()
        ' Windows Forms lays out docked controls from the back of the z-order to the front.
        ' Bringing the menu, then the panel, then the document to the front leaves the document
        ' frontmost. The menu is then docked first at the top, the panel next below it, and the
        ' Fill document takes what is left. A different order here would change which Top control
        ' sits higher.
        Window10Tool_panel10.BringToFront()
        Window10Rich_document10.BringToFront()
        ' Using the numbers set below, the label runs across from 72 to 72 + 216 = 288. The button
        ' runs from 213 to 213 + 75 = 288, but sits lower, from 84 to 109. So these three calls
        ' only fix a stacking order between areas that the given positions keep apart.
        Window20Label10.BringToFront()
        Window20Image10.BringToFront()
        Window20Button10.BringToFront()

        ' The main window: closing it ends the program.
        Window10Window10.Props.CancelClose = perevesti("No", True)
        ' Index is "0" for every object except the nine ToolSizes items, which share one Name and
        ' carry 1 to 9. Every value in these blocks is given as text and passed through perevesti
        ' with True, numbers such as Height and Width included.
        Window10Window10.Props.Index = perevesti("0", True)
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        ' "Menu1" refers to the menu bar by the Name given to it further down. This assignment
        ' runs before that Name is set, so renaming the bar means changing both strings.
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Menu1", True)
        ' "Window1" is the prefix of every lookup in the menu and tool handlers. It is joined to
        ' an object's Name with a dot, so "Window1" and "Save dialog1" give "Window1.Save
        ' dialog1".
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.StartPosition = perevesti("Center screen", True)
        Window10Window10.Props.Text = perevesti("mini-Word", True)
        ' Height "400" and Width "1000" are strings, like every other number in this property
        ' section.
        Window10Window10.Props.Height = perevesti("400", True)
        Window10Window10.Props.Width = perevesti("1000", True)
        ' The main window is set visible here. Window2, by contrast, starts with Visible "No".
        Window10Window10.Props.Visible = perevesti("Yes", True)

        Window10Print_dialog10.Props.Index = perevesti("0", True)
        ' The Print and Preview handlers look this dialog up as "Window1.Print dialog1". Before
        ' showing it, they set its Printdocument to "Rich document1", which is the document's Name
        ' without the window prefix.
        Window10Print_dialog10.Props.Name = perevesti("Print dialog1", True)

        ' Openfile and Savefile read and write rich text.
        Window10Open_dialog10.Props.Filter = perevesti("Rich text (*.rtf)|*.rtf", True)
        ' The Filter assigned just above pairs one description with one pattern, separated by "|".
        ' With only one pair, the open dialog lists .rtf files and offers no other file type.
        Window10Open_dialog10.Props.Index = perevesti("0", True)
        Window10Open_dialog10.Props.Name = perevesti("Open dialog1", True)

        ' DefaultExt "rtf" goes with the rich-text filter. The Save As handler passes the dialog's
        ' Filename straight to Savefile, so whatever extension the dialog leaves on that name is
        ' the one the file gets.
        Window10Save_dialog10.Props.DefaultExt = perevesti("rtf", True)
        ' The save filter is the same text as the open filter, so both dialogs offer the same
        ' single file type.
        Window10Save_dialog10.Props.Filter = perevesti("Rich text (*.rtf)|*.rtf", True)
        Window10Save_dialog10.Props.Index = perevesti("0", True)
        ' The Save As handler looks this dialog up as "Window1.Save dialog1", so the Name here and
        ' that string must match exactly.
        Window10Save_dialog10.Props.Name = perevesti("Save dialog1", True)

        Window10Color_dialog10.Props.Index = perevesti("0", True)
        ' The text colour and highlight colour handlers both find this dialog as "Window1.Color
        ' dialog1". Each reads Wascancel after Showdialog and acts only when it equals "No",
        ' ignoring letter case.
        Window10Color_dialog10.Props.Name = perevesti("Color dialog1", True)

        Window10Font_dialog10.Props.Index = perevesti("0", True)
        ' The font dialog's Name gives it the unique name "Window1.Font dialog1", built the same
        ' way as the other dialogs' names.
        Window10Font_dialog10.Props.Name = perevesti("Font dialog1", True)

        ' No file yet: the first Save asks for one. Nothing is changed yet: New and Open ask nothing.
        Window10MemoryCurrentFile0.Props.Index = perevesti("0", True)
        ' The Save As handler stores the chosen path in this object's Value, but only after
        ' Savefile has been called with that path. A cancelled dialog leaves Value as it was.
        Window10MemoryCurrentFile0.Props.Name = perevesti("MemoryCurrentFile", True)
        Window10MemoryCurrentFile0.Props.Value = perevesti("", True)

        Window10MemoryFileChanged0.Props.Index = perevesti("0", True)
        ' MemoryFileChanged is set to "Yes" by the rich document's TextChanged handler and to "No"
        ' by Save As after a save.
        Window10MemoryFileChanged0.Props.Name = perevesti("MemoryFileChanged", True)
        ' The starting "No" is assigned while isINITIALIZATED is still True. A TextChanged event
        ' during setup therefore cannot change it, because its handler returns before writing
        ' "Yes".
        Window10MemoryFileChanged0.Props.Value = perevesti("No", True)

        ' The bar docks at the top. Together with the stacking fixed by BringToFront above, this
        ' places it above the tool panel, which is also docked at the top.
        Window10Menu10.Props.Dock = perevesti("Top", True)
        Window10Menu10.Props.Index = perevesti("0", True)
        ' This Name must stay "Menu1", because the main window's MainMenuStrip property names the
        ' bar by this string.
        Window10Menu10.Props.Name = perevesti("Menu1", True)
        Window10Menu10.Props.Visible = perevesti("Yes", True)

        Window10MenuFile0.Props.Index = perevesti("0", True)
        Window10MenuFile0.Props.Name = perevesti("MenuFile", True)
        ' Text is only the caption an entry shows, while Name is part of the unique name the
        ' handlers look up. An entry can therefore be relabelled without breaking any lookup.
        Window10MenuFile0.Props.Text = perevesti("File", True)
        Window10MenuFile0.Props.Visible = perevesti("Yes", True)

        Window10MenuFileCreate0.Props.Index = perevesti("0", True)
        Window10MenuFileCreate0.Props.Name = perevesti("MenuFileCreate", True)
        Window10MenuFileCreate0.Props.Text = perevesti("New", True)
        Window10MenuFileCreate0.Props.Visible = perevesti("Yes", True)

        Window10MenuFileOpen0.Props.Index = perevesti("0", True)
        Window10MenuFileOpen0.Props.Name = perevesti("MenuFileOpen", True)
        Window10MenuFileOpen0.Props.Text = perevesti("Open...", True)
        Window10MenuFileOpen0.Props.Visible = perevesti("Yes", True)

        Window10MenuFileSave0.Props.Index = perevesti("0", True)
        Window10MenuFileSave0.Props.Name = perevesti("MenuFileSave", True)
        Window10MenuFileSave0.Props.Text = perevesti("Save", True)
        Window10MenuFileSave0.Props.Visible = perevesti("Yes", True)

        Window10MenuFileSaveAs0.Props.Index = perevesti("0", True)
        Window10MenuFileSaveAs0.Props.Name = perevesti("MenuFileSaveAs", True)
        Window10MenuFileSaveAs0.Props.Text = perevesti("Save as...", True)
        Window10MenuFileSaveAs0.Props.Visible = perevesti("Yes", True)

        ' Every splitter, in both menus and on the tool panel, is given the same two values:
        ' Enabled "No" and Text "-". Nothing else in this method sets splitters apart from
        ' clickable items.
        Window10MenuFileSplitter10.Props.Enabled = perevesti("No", True)
        Window10MenuFileSplitter10.Props.Index = perevesti("0", True)
        Window10MenuFileSplitter10.Props.Name = perevesti("MenuFileSplitter1", True)
        Window10MenuFileSplitter10.Props.Text = perevesti("-", True)
        Window10MenuFileSplitter10.Props.Visible = perevesti("Yes", True)

        Window10MenuFilePrint0.Props.Index = perevesti("0", True)
        Window10MenuFilePrint0.Props.Name = perevesti("MenuFilePrint", True)
        Window10MenuFilePrint0.Props.Text = perevesti("Print...", True)
        Window10MenuFilePrint0.Props.Visible = perevesti("Yes", True)

        Window10MenuFilePreview0.Props.Index = perevesti("0", True)
        Window10MenuFilePreview0.Props.Name = perevesti("MenuFilePreview", True)
        Window10MenuFilePreview0.Props.Text = perevesti("Preview", True)
        Window10MenuFilePreview0.Props.Visible = perevesti("Yes", True)

        Window10MenuFileSplitter20.Props.Enabled = perevesti("No", True)
        Window10MenuFileSplitter20.Props.Index = perevesti("0", True)
        Window10MenuFileSplitter20.Props.Name = perevesti("MenuFileSplitter2", True)
        Window10MenuFileSplitter20.Props.Text = perevesti("-", True)
        Window10MenuFileSplitter20.Props.Visible = perevesti("Yes", True)

        ' Exit is the only File entry whose handler stops the program. It does this with the VB
        ' End statement, which ends the process at once.
        Window10MenuFileExit0.Props.Index = perevesti("0", True)
        Window10MenuFileExit0.Props.Name = perevesti("MenuFileExit", True)
        Window10MenuFileExit0.Props.Text = perevesti("Exit", True)
        Window10MenuFileExit0.Props.Visible = perevesti("Yes", True)

        Window10MenuEdit0.Props.Index = perevesti("0", True)
        Window10MenuEdit0.Props.Name = perevesti("MenuEdit", True)
        Window10MenuEdit0.Props.Text = perevesti("Edit", True)
        Window10MenuEdit0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditUndo0.Props.Index = perevesti("0", True)
        Window10MenuEditUndo0.Props.Name = perevesti("MenuEditUndo", True)
        Window10MenuEditUndo0.Props.Text = perevesti("Undo", True)
        Window10MenuEditUndo0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditRedo0.Props.Index = perevesti("0", True)
        Window10MenuEditRedo0.Props.Name = perevesti("MenuEditRedo", True)
        Window10MenuEditRedo0.Props.Text = perevesti("Redo", True)
        Window10MenuEditRedo0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditSplitter10.Props.Enabled = perevesti("No", True)
        Window10MenuEditSplitter10.Props.Index = perevesti("0", True)
        Window10MenuEditSplitter10.Props.Name = perevesti("MenuEditSplitter1", True)
        Window10MenuEditSplitter10.Props.Text = perevesti("-", True)
        Window10MenuEditSplitter10.Props.Visible = perevesti("Yes", True)

        Window10MenuEditCopy0.Props.Index = perevesti("0", True)
        Window10MenuEditCopy0.Props.Name = perevesti("MenuEditCopy", True)
        Window10MenuEditCopy0.Props.Text = perevesti("Copy", True)
        Window10MenuEditCopy0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditCut0.Props.Index = perevesti("0", True)
        Window10MenuEditCut0.Props.Name = perevesti("MenuEditCut", True)
        Window10MenuEditCut0.Props.Text = perevesti("Cut", True)
        Window10MenuEditCut0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditPaste0.Props.Index = perevesti("0", True)
        Window10MenuEditPaste0.Props.Name = perevesti("MenuEditPaste", True)
        Window10MenuEditPaste0.Props.Text = perevesti("Paste", True)
        Window10MenuEditPaste0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditDelete0.Props.Index = perevesti("0", True)
        Window10MenuEditDelete0.Props.Name = perevesti("MenuEditDelete", True)
        Window10MenuEditDelete0.Props.Text = perevesti("Delete", True)
        Window10MenuEditDelete0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditSplitter20.Props.Enabled = perevesti("No", True)
        Window10MenuEditSplitter20.Props.Index = perevesti("0", True)
        Window10MenuEditSplitter20.Props.Name = perevesti("MenuEditSplitter2", True)
        Window10MenuEditSplitter20.Props.Text = perevesti("-", True)
        Window10MenuEditSplitter20.Props.Visible = perevesti("Yes", True)

        Window10MenuEditColorText0.Props.Index = perevesti("0", True)
        Window10MenuEditColorText0.Props.Name = perevesti("MenuEditColorText", True)
        ' This entry's handler preloads the colour dialog with the selection's current colour. On
        ' acceptance it applies the chosen colour to the selection and repaints ToolColorText with
        ' it.
        Window10MenuEditColorText0.Props.Text = perevesti("Text colour...", True)
        Window10MenuEditColorText0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditColorSelection0.Props.Index = perevesti("0", True)
        Window10MenuEditColorSelection0.Props.Name = perevesti("MenuEditColorSelection", True)
        ' This entry works like Text colour, but on Selectionbackcolor. It repaints
        ' ToolColorSelection, not ToolColorText.
        Window10MenuEditColorSelection0.Props.Text = perevesti("Highlight colour...", True)
        Window10MenuEditColorSelection0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditFont0.Props.Index = perevesti("0", True)
        Window10MenuEditFont0.Props.Name = perevesti("MenuEditFont", True)
        Window10MenuEditFont0.Props.Text = perevesti("Font...", True)
        Window10MenuEditFont0.Props.Visible = perevesti("Yes", True)

        Window10MenuEditSplitter30.Props.Enabled = perevesti("No", True)
        Window10MenuEditSplitter30.Props.Index = perevesti("0", True)
        Window10MenuEditSplitter30.Props.Name = perevesti("MenuEditSplitter3", True)
        Window10MenuEditSplitter30.Props.Text = perevesti("-", True)
        Window10MenuEditSplitter30.Props.Visible = perevesti("Yes", True)

        Window10MenuEditSelectAll0.Props.Index = perevesti("0", True)
        Window10MenuEditSelectAll0.Props.Name = perevesti("MenuEditSelectAll", True)
        Window10MenuEditSelectAll0.Props.Text = perevesti("Select all", True)
        Window10MenuEditSelectAll0.Props.Visible = perevesti("Yes", True)

        Window10MenuHelp0.Props.Index = perevesti("0", True)
        Window10MenuHelp0.Props.Name = perevesti("MenuHelp", True)
        Window10MenuHelp0.Props.Text = perevesti("Help", True)
        Window10MenuHelp0.Props.Visible = perevesti("Yes", True)

        Window10MenuHelpAbout0.Props.Index = perevesti("0", True)
        Window10MenuHelpAbout0.Props.Name = perevesti("MenuHelpAbout", True)
        Window10MenuHelpAbout0.Props.Text = perevesti("About", True)
        Window10MenuHelpAbout0.Props.Visible = perevesti("Yes", True)

        ' The tool panel also docks at the top. Because BringToFront was called on it after the
        ' menu, it is laid out below the bar, and the rich document fills the space that remains.
        Window10Tool_panel10.Props.Dock = perevesti("Top", True)
        Window10Tool_panel10.Props.Index = perevesti("0", True)
        Window10Tool_panel10.Props.Name = perevesti("Tool panel1", True)
        Window10Tool_panel10.Props.Visible = perevesti("Yes", True)

        Window10ToolCreate0.Props.Index = perevesti("0", True)
        ' The tool button's Name is ToolCreate, not MenuFileCreate, so its lookup name is
        ' "Window1.ToolCreate" even though both show the caption "New".
        Window10ToolCreate0.Props.Name = perevesti("ToolCreate", True)
        Window10ToolCreate0.Props.Text = perevesti("New", True)
        Window10ToolCreate0.Props.Visible = perevesti("Yes", True)

        Window10ToolOpen0.Props.Index = perevesti("0", True)
        Window10ToolOpen0.Props.Name = perevesti("ToolOpen", True)
        Window10ToolOpen0.Props.Text = perevesti("Open", True)
        Window10ToolOpen0.Props.Visible = perevesti("Yes", True)

        Window10ToolSave0.Props.Index = perevesti("0", True)
        Window10ToolSave0.Props.Name = perevesti("ToolSave", True)
        Window10ToolSave0.Props.Text = perevesti("Save", True)
        Window10ToolSave0.Props.Visible = perevesti("Yes", True)

        Window10ToolSplit10.Props.Enabled = perevesti("No", True)
        Window10ToolSplit10.Props.Index = perevesti("0", True)
        Window10ToolSplit10.Props.Name = perevesti("ToolSplit1", True)
        Window10ToolSplit10.Props.Text = perevesti("-", True)
        Window10ToolSplit10.Props.Visible = perevesti("Yes", True)

        Window10ToolUndo0.Props.Index = perevesti("0", True)
        Window10ToolUndo0.Props.Name = perevesti("ToolUndo", True)
        Window10ToolUndo0.Props.Text = perevesti("Undo", True)
        Window10ToolUndo0.Props.Visible = perevesti("Yes", True)

        Window10ToolRedo0.Props.Index = perevesti("0", True)
        Window10ToolRedo0.Props.Name = perevesti("ToolRedo", True)
        Window10ToolRedo0.Props.Text = perevesti("Redo", True)
        Window10ToolRedo0.Props.Visible = perevesti("Yes", True)

        Window10ToolSplit20.Props.Enabled = perevesti("No", True)
        Window10ToolSplit20.Props.Index = perevesti("0", True)
        Window10ToolSplit20.Props.Name = perevesti("ToolSplit2", True)
        Window10ToolSplit20.Props.Text = perevesti("-", True)
        Window10ToolSplit20.Props.Visible = perevesti("Yes", True)

        ' The colour buttons apply their own colour; their drop-down entry picks another.
        Window10ToolColorText0.Props.BackColor = perevesti("255; 0; 0;", True)
        Window10ToolColorText0.Props.Index = perevesti("0", True)
        Window10ToolColorText0.Props.Name = perevesti("ToolColorText", True)
        ' The button shows the caption "A". The text colour handler later assigns Backcolor on
        ' this object; VB names are case-insensitive, so that is the same BackColor set just
        ' above, and it replaces this starting value.
        Window10ToolColorText0.Props.Text = perevesti("A", True)
        Window10ToolColorText0.Props.Visible = perevesti("Yes", True)

        Window10ToolColorText20.Props.Index = perevesti("0", True)
        Window10ToolColorText20.Props.Name = perevesti("ToolColorText2", True)
        Window10ToolColorText20.Props.Text = perevesti("Other colour...", True)
        ' The "Other colour..." entry starts hidden, like the size items. Its parent button stays
        ' visible.
        Window10ToolColorText20.Props.Visible = perevesti("No", True)

        ' The colour is written as three numbers, each followed by ";", in the same form as the
        ' value set on ToolColorText. The highlight colour handler later overwrites it with the
        ' dialog's Dialogcolor.
        Window10ToolColorSelection0.Props.BackColor = perevesti("255; 255; 0;", True)
        Window10ToolColorSelection0.Props.Index = perevesti("0", True)
        Window10ToolColorSelection0.Props.Name = perevesti("ToolColorSelection", True)
        Window10ToolColorSelection0.Props.Text = perevesti("ab", True)
        Window10ToolColorSelection0.Props.Visible = perevesti("Yes", True)

        Window10ToolColorSelection20.Props.Index = perevesti("0", True)
        Window10ToolColorSelection20.Props.Name = perevesti("ToolColorSelection2", True)
        Window10ToolColorSelection20.Props.Text = perevesti("Other colour...", True)
        Window10ToolColorSelection20.Props.Visible = perevesti("No", True)

        Window10ToolSplit30.Props.Enabled = perevesti("No", True)
        Window10ToolSplit30.Props.Index = perevesti("0", True)
        Window10ToolSplit30.Props.Name = perevesti("ToolSplit3", True)
        Window10ToolSplit30.Props.Text = perevesti("-", True)
        Window10ToolSplit30.Props.Visible = perevesti("Yes", True)

        Window10ToolBold0.Props.Index = perevesti("0", True)
        Window10ToolBold0.Props.Name = perevesti("ToolBold", True)
        Window10ToolBold0.Props.Text = perevesti("B", True)
        Window10ToolBold0.Props.Visible = perevesti("Yes", True)

        Window10ToolItalic0.Props.Index = perevesti("0", True)
        Window10ToolItalic0.Props.Name = perevesti("ToolItalic", True)
        Window10ToolItalic0.Props.Text = perevesti("I", True)
        Window10ToolItalic0.Props.Visible = perevesti("Yes", True)

        Window10ToolUnderline0.Props.Index = perevesti("0", True)
        Window10ToolUnderline0.Props.Name = perevesti("ToolUnderline", True)
        Window10ToolUnderline0.Props.Text = perevesti("U", True)
        Window10ToolUnderline0.Props.Visible = perevesti("Yes", True)

        ' ToolSize applies the size it shows; its drop-down lists the sizes to pick from.
        Window10ToolSize0.Props.Index = perevesti("0", True)
        ' Each size item handler writes its own Text into the object named "Window1.ToolSize", so
        ' this Name has to stay "ToolSize".
        Window10ToolSize0.Props.Name = perevesti("ToolSize", True)
        ' "10" is the size shown at start. Clicking ToolSize before any item has been picked
        ' assigns "10" to Selectionfontsize, which is the same value as ToolSizes3's Text.
        Window10ToolSize0.Props.Text = perevesti("10", True)
        Window10ToolSize0.Props.Visible = perevesti("Yes", True)

        ' The nine size items share the Name "ToolSizes" and differ only by Index. This is what
        ' lets the DropDownOpening and MouseUp handlers show or hide all nine at once through the
        ' name "Window1.ToolSizes[All]".
        Window10ToolSizes1.Props.Index = perevesti("1", True)
        Window10ToolSizes1.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes1.Props.Text = perevesti("8", True)
        ' Every size item starts hidden. Opening ToolSize's drop-down sets all nine to visible,
        ' and a mouse-up on ToolSize sets them hidden again.
        Window10ToolSizes1.Props.Visible = perevesti("No", True)

        Window10ToolSizes2.Props.Index = perevesti("2", True)
        Window10ToolSizes2.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes2.Props.Text = perevesti("9", True)
        Window10ToolSizes2.Props.Visible = perevesti("No", True)

        Window10ToolSizes3.Props.Index = perevesti("3", True)
        Window10ToolSizes3.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes3.Props.Text = perevesti("10", True)
        Window10ToolSizes3.Props.Visible = perevesti("No", True)

        Window10ToolSizes4.Props.Index = perevesti("4", True)
        Window10ToolSizes4.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes4.Props.Text = perevesti("11", True)
        Window10ToolSizes4.Props.Visible = perevesti("No", True)

        Window10ToolSizes5.Props.Index = perevesti("5", True)
        Window10ToolSizes5.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes5.Props.Text = perevesti("12", True)
        Window10ToolSizes5.Props.Visible = perevesti("No", True)

        Window10ToolSizes6.Props.Index = perevesti("6", True)
        Window10ToolSizes6.Props.Name = perevesti("ToolSizes", True)
        ' Worked example: clicking this item copies "14" into ToolSize's Text. The handler then
        ' calls ToolSize's Click handler, which assigns "14" to the document's Selectionfontsize.
        Window10ToolSizes6.Props.Text = perevesti("14", True)
        Window10ToolSizes6.Props.Visible = perevesti("No", True)

        Window10ToolSizes7.Props.Index = perevesti("7", True)
        Window10ToolSizes7.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes7.Props.Text = perevesti("16", True)
        Window10ToolSizes7.Props.Visible = perevesti("No", True)

        Window10ToolSizes8.Props.Index = perevesti("8", True)
        Window10ToolSizes8.Props.Name = perevesti("ToolSizes", True)
        Window10ToolSizes8.Props.Text = perevesti("20", True)
        Window10ToolSizes8.Props.Visible = perevesti("No", True)

        Window10ToolSizes9.Props.Index = perevesti("9", True)
        Window10ToolSizes9.Props.Name = perevesti("ToolSizes", True)
        ' "24" is the largest size offered. The handlers add no range check of their own, so the
        ' size applied is whatever text ToolSize holds.
        Window10ToolSizes9.Props.Text = perevesti("24", True)
        Window10ToolSizes9.Props.Visible = perevesti("No", True)

        Window10ToolSplit40.Props.Enabled = perevesti("No", True)
        Window10ToolSplit40.Props.Index = perevesti("0", True)
        Window10ToolSplit40.Props.Name = perevesti("ToolSplit4", True)
        Window10ToolSplit40.Props.Text = perevesti("-", True)
        Window10ToolSplit40.Props.Visible = perevesti("Yes", True)

        Window10ToolRight0.Props.Index = perevesti("0", True)
        Window10ToolRight0.Props.Name = perevesti("ToolRight", True)
        Window10ToolRight0.Props.Text = perevesti("Indent+", True)
        Window10ToolRight0.Props.Visible = perevesti("Yes", True)

        Window10ToolLeft0.Props.Index = perevesti("0", True)
        Window10ToolLeft0.Props.Name = perevesti("ToolLeft", True)
        Window10ToolLeft0.Props.Text = perevesti("Indent-", True)
        ' ToolLeft is captioned "Indent-" and subtracts 5 on each click. Nothing stops it at zero,
        ' so 3 becomes -2.
        Window10ToolLeft0.Props.Visible = perevesti("Yes", True)

        Window10ToolSplit50.Props.Enabled = perevesti("No", True)
        Window10ToolSplit50.Props.Index = perevesti("0", True)
        Window10ToolSplit50.Props.Name = perevesti("ToolSplit5", True)
        Window10ToolSplit50.Props.Text = perevesti("-", True)
        Window10ToolSplit50.Props.Visible = perevesti("Yes", True)

        Window10ToolTextLeft0.Props.Index = perevesti("0", True)
        Window10ToolTextLeft0.Props.Name = perevesti("ToolTextLeft", True)
        ' The caption "Left" is only display text. The handler assigns the separate string "on
        ' left" to Selectionalignment, so changing this caption does not change the alignment
        ' value.
        Window10ToolTextLeft0.Props.Text = perevesti("Left", True)
        Window10ToolTextLeft0.Props.Visible = perevesti("Yes", True)

        Window10ToolTextCenter0.Props.Index = perevesti("0", True)
        Window10ToolTextCenter0.Props.Name = perevesti("ToolTextCenter", True)
        Window10ToolTextCenter0.Props.Text = perevesti("Center", True)
        Window10ToolTextCenter0.Props.Visible = perevesti("Yes", True)

        Window10ToolTextRight0.Props.Index = perevesti("0", True)
        Window10ToolTextRight0.Props.Name = perevesti("ToolTextRight", True)
        Window10ToolTextRight0.Props.Text = perevesti("Right", True)
        Window10ToolTextRight0.Props.Visible = perevesti("Yes", True)

        ' Links in the text open in the browser.
        Window10Rich_document10.Props.Dock = perevesti("Fill", True)
        ' The document fills the window's remaining area. It takes what is left only because it is
        ' frontmost after the BringToFront calls above, so the menu bar and tool panel keep their
        ' strips at the top.
        Window10Rich_document10.Props.Index = perevesti("0", True)
        Window10Rich_document10.Props.InternetLink = perevesti("Yes", True)
        ' This Name serves two purposes. The handlers find the document as "Window1.Rich
        ' document1", and the Print and Preview handlers pass the bare "Rich document1" as the
        ' print document.
        Window10Rich_document10.Props.Name = perevesti("Rich document1", True)
        Window10Rich_document10.Props.Visible = perevesti("Yes", True)

        ' The About window: shown by Help, About; closing it only hides it.
        Window20Window20.Props.CancelClose = perevesti("No", True)
        ' Maximize and minimize are both turned off, and the border is fixed, so the About window
        ' keeps the 300 by 120 size set below.
        Window20Window20.Props.ForbidMaximize = perevesti("Yes", True)
        Window20Window20.Props.ForbidMinimize = perevesti("Yes", True)
        Window20Window20.Props.FormBorderStyle = perevesti("Fixed dialog", True)
        Window20Window20.Props.Index = perevesti("0", True)
        ' Window1 is the form marked MainForm "Yes", and Window2 is marked "No". Only one of the
        ' three forms in RunProj.f is given that property as "Yes".
        Window20Window20.Props.MainForm = perevesti("No", True)
        ' With this Name, Window2 is the prefix of its own unique name. The OK button's handler
        ' therefore hides it through "Window2.Window2".
        Window20Window20.Props.Name = perevesti("Window2", True)
        Window20Window20.Props.StartPosition = perevesti("Center screen", True)
        Window20Window20.Props.Text = perevesti("About mini-Word", True)
        Window20Window20.Props.Height = perevesti("120", True)
        Window20Window20.Props.Width = perevesti("300", True)
        ' Window2 starts hidden, and the OK button's handler hides it again with Hide, so the same
        ' form object is reused every time it is shown.
        Window20Window20.Props.Visible = perevesti("No", True)

        Window20Image10.Props.Index = perevesti("0", True)
        Window20Image10.Props.Name = perevesti("Image1", True)
        ' The image sits at 12, 12 and is 48 wide. Its right edge is at 60, which leaves a 12-unit
        ' gap before the label at 72.
        Window20Image10.Props.X = perevesti("12", True)
        Window20Image10.Props.Y = perevesti("12", True)
        Window20Image10.Props.Height = perevesti("48", True)
        Window20Image10.Props.Width = perevesti("48", True)
        Window20Image10.Props.Visible = perevesti("Yes", True)

        Window20Label10.Props.Index = perevesti("0", True)
        Window20Label10.Props.Name = perevesti("Label1", True)
        Window20Label10.Props.Text = perevesti("mini-Word, a small rich-text editor", True)
        Window20Label10.Props.X = perevesti("72", True)
        Window20Label10.Props.Y = perevesti("12", True)
        Window20Label10.Props.Height = perevesti("48", True)
        ' The label's width of 216 brings its right edge to 288, which is 12 short of Window2's
        ' width of 300. The OK button below ends at the same 288.
        Window20Label10.Props.Width = perevesti("216", True)
        Window20Label10.Props.Visible = perevesti("Yes", True)

        Window20Button10.Props.Index = perevesti("0", True)
        Window20Button10.Props.Name = perevesti("Button1", True)
        Window20Button10.Props.Text = perevesti("OK", True)
        ' The button is 75 wide starting at 213, so it also ends at 288. Its top at 84 plus its
        ' height of 25 puts its bottom edge at 109.
        Window20Button10.Props.X = perevesti("213", True)
        Window20Button10.Props.Y = perevesti("84", True)
        Window20Button10.Props.Height = perevesti("25", True)
        Window20Button10.Props.Width = perevesti("75", True)
        Window20Button10.Props.Visible = perevesti("Yes", True)

        ' The _Useful objects names are assigned as plain strings, without the perevesti call used
        ' for every Window1 and Window2 property. Each one equals the string passed to that
        ' object's constructor.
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

        ' Load runs only after every object is built, attached and given its properties. It starts
        ' with Window1's form and follows the registration order through Window1's objects, then
        ' Window2's form and its three controls.
        Window10Window10.Load()
        Window10Print_dialog10.Load()
        Window10Open_dialog10.Load()
        Window10Save_dialog10.Load()
        Window10Color_dialog10.Load()
        Window10Font_dialog10.Load()
        Window10MemoryCurrentFile0.Load()
        Window10MemoryFileChanged0.Load()
        Window10Menu10.Load()
        Window10MenuFile0.Load()
        Window10MenuFileCreate0.Load()
        Window10MenuFileOpen0.Load()
        Window10MenuFileSave0.Load()
        Window10MenuFileSaveAs0.Load()
        Window10MenuFileSplitter10.Load()
        Window10MenuFilePrint0.Load()
        Window10MenuFilePreview0.Load()
        Window10MenuFileSplitter20.Load()
        Window10MenuFileExit0.Load()
        Window10MenuEdit0.Load()
        Window10MenuEditUndo0.Load()
        Window10MenuEditRedo0.Load()
        Window10MenuEditSplitter10.Load()
        Window10MenuEditCopy0.Load()
        Window10MenuEditCut0.Load()
        Window10MenuEditPaste0.Load()
        Window10MenuEditDelete0.Load()
        Window10MenuEditSplitter20.Load()
        Window10MenuEditColorText0.Load()
        Window10MenuEditColorSelection0.Load()
        Window10MenuEditFont0.Load()
        Window10MenuEditSplitter30.Load()
        Window10MenuEditSelectAll0.Load()
        Window10MenuHelp0.Load()
        Window10MenuHelpAbout0.Load()
        Window10Tool_panel10.Load()
        Window10ToolCreate0.Load()
        Window10ToolOpen0.Load()
        Window10ToolSave0.Load()
        Window10ToolSplit10.Load()
        Window10ToolUndo0.Load()
        Window10ToolRedo0.Load()
        Window10ToolSplit20.Load()
        Window10ToolColorText0.Load()
        Window10ToolColorText20.Load()
        Window10ToolColorSelection0.Load()
        Window10ToolColorSelection20.Load()
        Window10ToolSplit30.Load()
        Window10ToolBold0.Load()
        Window10ToolItalic0.Load()
        Window10ToolUnderline0.Load()
        Window10ToolSize0.Load()
        Window10ToolSizes1.Load()
        Window10ToolSizes2.Load()
        Window10ToolSizes3.Load()
        Window10ToolSizes4.Load()
        Window10ToolSizes5.Load()
        Window10ToolSizes6.Load()
        Window10ToolSizes7.Load()
        Window10ToolSizes8.Load()
        Window10ToolSizes9.Load()
        Window10ToolSplit40.Load()
        Window10ToolRight0.Load()
        Window10ToolLeft0.Load()
        Window10ToolSplit50.Load()
        Window10ToolTextLeft0.Load()
        Window10ToolTextCenter0.Load()
        Window10ToolTextRight0.Load()
        ' The rich document is loaded last among Window1's objects, after the menu and tool items
        ' it sits behind in the stacking order.
        Window10Rich_document10.Load()
        ' Window2 is loaded after all of Window1's objects, and its form comes before its own
        ' controls, just as Window1's form came first.
        Window20Window20.Load()
        Window20Label10.Load()
        Window20Image10.Load()
        Window20Button10.Load()

        ' GetAllObjects runs after every Load call and while isINITIALIZATED is still True. Any
        ' handler it might set off therefore still returns at its first line.
        RunProj.GetAllObjects()
        ' From this statement on, the handlers run normally. The RaiseCreate calls must stay below
        ' it: handlers built on the same guard would return without acting if the flag were still
        ' True when they fire.
        RunProj.isINITIALIZATED = False

        ' Create events run in registration order for Window1's objects, starting with the print
        ' dialog. Window1's own form is not first here, unlike in the Load sequence.
        Window10Print_dialog10.RaiseCreate()
        Window10Open_dialog10.RaiseCreate()
        Window10Save_dialog10.RaiseCreate()
        Window10Color_dialog10.RaiseCreate()
        Window10Font_dialog10.RaiseCreate()
        Window10MemoryCurrentFile0.RaiseCreate()
        Window10MemoryFileChanged0.RaiseCreate()
        Window10Menu10.RaiseCreate()
        Window10MenuFile0.RaiseCreate()
        Window10MenuFileCreate0.RaiseCreate()
        Window10MenuFileOpen0.RaiseCreate()
        Window10MenuFileSave0.RaiseCreate()
        Window10MenuFileSaveAs0.RaiseCreate()
        Window10MenuFileSplitter10.RaiseCreate()
        Window10MenuFilePrint0.RaiseCreate()
        Window10MenuFilePreview0.RaiseCreate()
        Window10MenuFileSplitter20.RaiseCreate()
        Window10MenuFileExit0.RaiseCreate()
        Window10MenuEdit0.RaiseCreate()
        Window10MenuEditUndo0.RaiseCreate()
        Window10MenuEditRedo0.RaiseCreate()
        Window10MenuEditSplitter10.RaiseCreate()
        Window10MenuEditCopy0.RaiseCreate()
        Window10MenuEditCut0.RaiseCreate()
        Window10MenuEditPaste0.RaiseCreate()
        Window10MenuEditDelete0.RaiseCreate()
        Window10MenuEditSplitter20.RaiseCreate()
        Window10MenuEditColorText0.RaiseCreate()
        Window10MenuEditColorSelection0.RaiseCreate()
        Window10MenuEditFont0.RaiseCreate()
        Window10MenuEditSplitter30.RaiseCreate()
        Window10MenuEditSelectAll0.RaiseCreate()
        Window10MenuHelp0.RaiseCreate()
        Window10MenuHelpAbout0.RaiseCreate()
        Window10Tool_panel10.RaiseCreate()
        Window10ToolCreate0.RaiseCreate()
        Window10ToolOpen0.RaiseCreate()
        Window10ToolSave0.RaiseCreate()
        Window10ToolSplit10.RaiseCreate()
        Window10ToolUndo0.RaiseCreate()
        Window10ToolRedo0.RaiseCreate()
        Window10ToolSplit20.RaiseCreate()
        Window10ToolColorText0.RaiseCreate()
        Window10ToolColorText20.RaiseCreate()
        Window10ToolColorSelection0.RaiseCreate()
        Window10ToolColorSelection20.RaiseCreate()
        Window10ToolSplit30.RaiseCreate()
        Window10ToolBold0.RaiseCreate()
        Window10ToolItalic0.RaiseCreate()
        Window10ToolUnderline0.RaiseCreate()
        Window10ToolSize0.RaiseCreate()
        Window10ToolSizes1.RaiseCreate()
        Window10ToolSizes2.RaiseCreate()
        Window10ToolSizes3.RaiseCreate()
        Window10ToolSizes4.RaiseCreate()
        Window10ToolSizes5.RaiseCreate()
        Window10ToolSizes6.RaiseCreate()
        Window10ToolSizes7.RaiseCreate()
        Window10ToolSizes8.RaiseCreate()
        Window10ToolSizes9.RaiseCreate()
        Window10ToolSplit40.RaiseCreate()
        Window10ToolRight0.RaiseCreate()
        Window10ToolLeft0.RaiseCreate()
        Window10ToolSplit50.RaiseCreate()
        Window10ToolTextLeft0.RaiseCreate()
        Window10ToolTextCenter0.RaiseCreate()
        Window10ToolTextRight0.RaiseCreate()
        ' The rich document raises its create event last among Window1's objects. Window2's label,
        ' image and button follow it.
        Window10Rich_document10.RaiseCreate()
        Window20Label10.RaiseCreate()
        Window20Image10.RaiseCreate()
        Window20Button10.RaiseCreate()
        ' Window2's form raises its create event only after its three controls have raised theirs.
        Window20Window20.RaiseCreate()
        ' The main window raises its create event last of all, so by then every object shown in
        ' this method that gets a RaiseCreate call has already raised its own.
        Window10Window10.RaiseCreate()
        ' The progress form is hidden only after every create event has been raised, so the
        ' "Load..." text stays up while any create handlers run.
        ProgressForm.Hide()
    End Sub

End Module
