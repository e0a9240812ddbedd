''' <summary>
''' Builds a runtime window holding a table, four buttons and a print dialog, plus a second form
''' that owns ten named helper objects, and wires the window's events to load, save, preview and
''' print the table's data. Initial must run before anything else: for every object it creates
''' MyObj, links it to its owning form, applies design-time property strings through perevesti, adds
''' the visible controls, calls Load and finally raises Created. While RunProj.isINITIALIZATED is
''' True the Created and Click handlers return at once, so events fired during setup are ignored;
''' the flag is cleared just before the RaiseCreate calls. Handlers reach other controls by unique
''' names such as "Window1.Table1" through RunProj.GetObjFromUniqName rather than through these
''' fields. Each handler body is bracketed by a PropertysSobyt built first and closed with
''' Zavershit.
''' </summary>
Module CodeAlg
''' <summary>
''' WithEvents is what lets the Handles clauses further down bind to these fields; Initial later
''' fills in each field's MyObj and its design-time Props.
''' </summary>
Public WithEvents Window10Window10 As New runF
Public WithEvents Window10Table10 As New runTl
Public WithEvents Window10ButtonOpen0 As New runB
Public WithEvents Window10ButtonSave0 As New runB
Public WithEvents Window10ButtonPreveiw0 As New runB
Public WithEvents Window10ButtonPrint0 As New runB
''' <summary>
''' Registered with the window like the other children, but Initial never passes it to Controls.Add.
''' </summary>
Public WithEvents Window10Print_dialog10 As New runPrD
''' <summary>
''' Second form; the ten PoleznieObj fields that follow are registered under it. Each is constructed
''' with the same name string that Initial later gives to its Poleznie object and to its Props.Name.
''' </summary>
Public WithEvents _Useful_objects0_Useful_objects0 As New runF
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
''' The order is fixed: create and register every object, add controls, set Props, Load,
''' GetAllObjects, clear the init flag, then RaiseCreate. Reordering can let handlers run against
''' objects that are not yet set up.
''' </summary>
Public Sub Initial()
' Stays True until after GetAllObjects, so any Created or Click event raised during setup hits the
' early Exit Sub in its handler.
peremens.RunProj.isINITIALIZATED = True
peremens.RunProj.iPathShort = "Рисунки"
' Plain concatenation with no separator added, so pPath must already end with one; otherwise the
' folder name runs straight onto the last path segment.
peremens.RunProj.iPath = peremens.RunProj.pPath & peremens.RunProj.iPathShort
peremens2.ProgressForm.Label1.Text = "Load..."
peremens2.ProgressForm.Show
' DoEvents lets the progress form paint before the long synchronous setup, since nothing else
' yields to the message loop until Hide at the end.
Application.DoEvents
peremens2.ProgressForm.ProgressBarValue = 1
' From here the bar climbs through hard-coded steps (6, 13, 20, 25 ... 96). When objects are
' added, keep the values rising and inside the bar's range.
peremens2.ProgressForm.ProgressBar1.Value = 0
' Registration pattern repeated for every object: create MyObj, point proj at the shared project,
' point obj back at the wrapper field, store the field's identifier as text in VBname, and set the
' nested MyObj.MyForm to the owning form's MyObj. The window is its own owner.
Window10Window10.MyObj = New Forms(True,False,True,False)
Window10Window10.MyObj.proj = peremens2.proj
Window10Window10.MyObj.obj = Window10Window10
Window10Window10.MyObj.VBname = "Window10Window10"
Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
' Only the two forms are also written into RunProj.f, each into the slot at Length - 1 after
' ReDims.
peremens.ReDims(peremens.RunProj.f, 0, 0)
peremens.RunProj.f(peremens.RunProj.f.Length - 1) = Window10Window10.MyObj
' The form's own MyObj goes into its MyObjs first. The table, four buttons and print dialog then
' follow, each written into the slot at Length - 1 after a ReDimsO call, so they are stored in the
' order they are created.
peremens.ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0)
Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj
Window10Table10.MyObj = New Table(True,True,False)
Window10Table10.MyObj.proj = peremens2.proj
Window10Table10.MyObj.obj = Window10Table10
Window10Table10.MyObj.VBname = "Window10Table10"
' Pointing MyForm at the window's MyObj is what makes the next two steps store the table in the
' window's MyObjs rather than in another form's list.
Window10Table10.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10Table10.MyObj.MyForm.MyObjs, 0, 0)
Window10Table10.MyObj.MyForm.MyObjs(Window10Table10.MyObj.MyForm.MyObjs.Length - 1) = Window10Table10.MyObj
Window10ButtonOpen0.MyObj = New Button(True,True,False)
Window10ButtonOpen0.MyObj.proj = peremens2.proj
Window10ButtonOpen0.MyObj.obj = Window10ButtonOpen0
Window10ButtonOpen0.MyObj.VBname = "Window10ButtonOpen0"
Window10ButtonOpen0.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10ButtonOpen0.MyObj.MyForm.MyObjs, 0, 0)
Window10ButtonOpen0.MyObj.MyForm.MyObjs(Window10ButtonOpen0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonOpen0.MyObj
Window10ButtonSave0.MyObj = New Button(True,True,False)
Window10ButtonSave0.MyObj.proj = peremens2.proj
Window10ButtonSave0.MyObj.obj = Window10ButtonSave0
Window10ButtonSave0.MyObj.VBname = "Window10ButtonSave0"
Window10ButtonSave0.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10ButtonSave0.MyObj.MyForm.MyObjs, 0, 0)
Window10ButtonSave0.MyObj.MyForm.MyObjs(Window10ButtonSave0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonSave0.MyObj
Window10ButtonPreveiw0.MyObj = New Button(True,True,False)
Window10ButtonPreveiw0.MyObj.proj = peremens2.proj
Window10ButtonPreveiw0.MyObj.obj = Window10ButtonPreveiw0
Window10ButtonPreveiw0.MyObj.VBname = "Window10ButtonPreveiw0"
Window10ButtonPreveiw0.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10ButtonPreveiw0.MyObj.MyForm.MyObjs, 0, 0)
Window10ButtonPreveiw0.MyObj.MyForm.MyObjs(Window10ButtonPreveiw0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPreveiw0.MyObj
peremens2.ProgressForm.ProgressBar1.Value = 6
Window10ButtonPrint0.MyObj = New Button(True,True,False)
Window10ButtonPrint0.MyObj.proj = peremens2.proj
Window10ButtonPrint0.MyObj.obj = Window10ButtonPrint0
Window10ButtonPrint0.MyObj.VBname = "Window10ButtonPrint0"
Window10ButtonPrint0.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10ButtonPrint0.MyObj.MyForm.MyObjs, 0, 0)
Window10ButtonPrint0.MyObj.MyForm.MyObjs(Window10ButtonPrint0.MyObj.MyForm.MyObjs.Length - 1) = Window10ButtonPrint0.MyObj
Window10Print_dialog10.MyObj = New PrintDialog(True,True,False)
Window10Print_dialog10.MyObj.proj = peremens2.proj
Window10Print_dialog10.MyObj.obj = Window10Print_dialog10
Window10Print_dialog10.MyObj.VBname = "Window10Print_dialog10"
Window10Print_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
peremens.ReDimsO(Window10Print_dialog10.MyObj.MyForm.MyObjs, 0, 0)
Window10Print_dialog10.MyObj.MyForm.MyObjs(Window10Print_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Print_dialog10.MyObj
' Same form registration as the window: written into RunProj.f and made its own MyForm, so the
' helper objects that follow are collected in this form's MyObjs.
_Useful_objects0_Useful_objects0.MyObj = New Forms(True,False,True,False)
_Useful_objects0_Useful_objects0.MyObj.proj = peremens2.proj
_Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0
_Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
_Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDims(peremens.RunProj.f, 0, 0)
peremens.RunProj.f(peremens.RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
' The same literal appears three times for each helper: in the field's PoleznieObj constructor,
' here in Poleznie, and later in Props.Name. Renaming one means renaming all three.
_Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
_Useful_objects0_Screen0.MyObj.proj = peremens2.proj
_Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0
_Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
_Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj
_Useful_objects0_Files_and_paths0.MyObj = New Poleznie("_Files and paths")
_Useful_objects0_Files_and_paths0.MyObj.proj = peremens2.proj
_Useful_objects0_Files_and_paths0.MyObj.obj = _Useful_objects0_Files_and_paths0
_Useful_objects0_Files_and_paths0.MyObj.VBname = "_Useful_objects0_Files_and_paths0"
_Useful_objects0_Files_and_paths0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Files_and_paths0.MyObj
peremens2.ProgressForm.ProgressBar1.Value = 13
_Useful_objects0_Interrupts0.MyObj = New Poleznie("_Interrupts")
_Useful_objects0_Interrupts0.MyObj.proj = peremens2.proj
_Useful_objects0_Interrupts0.MyObj.obj = _Useful_objects0_Interrupts0
_Useful_objects0_Interrupts0.MyObj.VBname = "_Useful_objects0_Interrupts0"
_Useful_objects0_Interrupts0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Interrupts0.MyObj
_Useful_objects0_System0.MyObj = New Poleznie("_System")
_Useful_objects0_System0.MyObj.proj = peremens2.proj
_Useful_objects0_System0.MyObj.obj = _Useful_objects0_System0
_Useful_objects0_System0.MyObj.VBname = "_Useful_objects0_System0"
_Useful_objects0_System0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_System0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_System0.MyObj.MyForm.MyObjs(_Useful_objects0_System0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_System0.MyObj
_Useful_objects0_Registry0.MyObj = New Poleznie("_Registry")
_Useful_objects0_Registry0.MyObj.proj = peremens2.proj
_Useful_objects0_Registry0.MyObj.obj = _Useful_objects0_Registry0
_Useful_objects0_Registry0.MyObj.VBname = "_Useful_objects0_Registry0"
_Useful_objects0_Registry0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Registry0.MyObj.MyForm.MyObjs(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Registry0.MyObj
_Useful_objects0_Call_event0.MyObj = New Poleznie("_Call event")
_Useful_objects0_Call_event0.MyObj.proj = peremens2.proj
_Useful_objects0_Call_event0.MyObj.obj = _Useful_objects0_Call_event0
_Useful_objects0_Call_event0.MyObj.VBname = "_Useful_objects0_Call_event0"
_Useful_objects0_Call_event0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Call_event0.MyObj
_Useful_objects0_Text0.MyObj = New Poleznie("_Text")
_Useful_objects0_Text0.MyObj.proj = peremens2.proj
_Useful_objects0_Text0.MyObj.obj = _Useful_objects0_Text0
_Useful_objects0_Text0.MyObj.VBname = "_Useful_objects0_Text0"
_Useful_objects0_Text0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Text0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Text0.MyObj.MyForm.MyObjs(_Useful_objects0_Text0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Text0.MyObj
peremens2.ProgressForm.ProgressBar1.Value = 20
_Useful_objects0_Show_messange0.MyObj = New Poleznie("_Show messange")
_Useful_objects0_Show_messange0.MyObj.proj = peremens2.proj
_Useful_objects0_Show_messange0.MyObj.obj = _Useful_objects0_Show_messange0
_Useful_objects0_Show_messange0.MyObj.VBname = "_Useful_objects0_Show_messange0"
_Useful_objects0_Show_messange0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Show_messange0.MyObj
_Useful_objects0_Date0.MyObj = New Poleznie("_Date")
_Useful_objects0_Date0.MyObj.proj = peremens2.proj
_Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0
_Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
_Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj
_Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
_Useful_objects0_Advanced_tools0.MyObj.proj = peremens2.proj
_Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0
_Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
_Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
peremens.ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0)
_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj
peremens2.ProgressForm.ProgressBar1.Value = 25
' Only the table and the four buttons become child controls of the window. The print dialog and
' the helper objects are registered but are not added here.
Window10Window10.Controls.Add(Window10Table10)
Window10Window10.Controls.Add(Window10ButtonOpen0)
Window10Window10.Controls.Add(Window10ButtonSave0)
Window10Window10.Controls.Add(Window10ButtonPreveiw0)
peremens2.ProgressForm.ProgressBar1.Value = 27
Window10Window10.Controls.Add(Window10ButtonPrint0)
peremens2.ProgressForm.ProgressBar1.Value = 30
peremens2.ProgressForm.ProgressBar1.Value = 33
peremens2.ProgressForm.ProgressBar1.Value = 35
' Each BringToFront moves that control ahead of the ones called before it, so the last call ends
' up frontmost. By the coordinates set further down, the table (bottom edge 285) and the button
' row (top edge 291) do not overlap.
Window10Table10.BringToFront
Window10ButtonOpen0.BringToFront
Window10ButtonSave0.BringToFront
Window10ButtonPreveiw0.BringToFront
Window10ButtonPrint0.BringToFront
Window10Print_dialog10.BringToFront
peremens2.ProgressForm.ProgressBar1.Value = 37
peremens2.ProgressForm.ProgressBar1.Value = 40
peremens2.ProgressForm.ProgressBar1.Value = 43
peremens2.ProgressForm.ProgressBar1.Value = 45
' Every design value passes through perevesti as a string with True: numbers as text, "Yes"/"No"
' switches, "Nothing" for unset values, and colours as semicolon-separated triplets. Keep the same
' text forms when editing a value.
Window10Window10.Props.AutoScrollMinSizeHeight = peremens.perevesti("0", True)
Window10Window10.Props.AutoScrollMinSizeWidth = peremens.perevesti("0", True)
Window10Window10.Props.AutoScrollPositionX = peremens.perevesti("0", True)
Window10Window10.Props.AutoScrollPositionY = peremens.perevesti("0", True)
Window10Window10.Props.BackColor = peremens.perevesti("235; 233; 237;", True)
Window10Window10.Props.BackgroundImage = peremens.perevesti("Nothing", True)
Window10Window10.Props.BackgroundImageLayout = peremens.perevesti("Tile", True)
Window10Window10.Props.CancelClose = peremens.perevesti("No", True)
Window10Window10.Props(True) = peremens.perevesti("Nothing", True)
Window10Window10.Props.ControlBox = peremens.perevesti("Yes", True)
Window10Window10.Props.Cursor = peremens.perevesti("Default", True)
Window10Window10.Props.Enabled = peremens.perevesti("Yes", True)
Window10Window10.Props.ForeColor = peremens.perevesti("Black", True)
Window10Window10.Props.FormBorderStyle = peremens.perevesti("Normal", True)
Window10Window10.Props.Icon = peremens.perevesti("Nothing", True)
Window10Window10.Props.Index = peremens.perevesti("0", True)
' This is the value the Disposed and FormClosing handlers test to decide whether closing this
' window ends the application.
Window10Window10.Props.MainForm = peremens.perevesti("Yes", True)
Window10Window10.Props.MainMenuStrip(True) = peremens.perevesti("Nothing", True)
Window10Window10.Props.MaximumHeight = peremens.perevesti("0", True)
Window10Window10.Props.MaximumWidth = peremens.perevesti("0", True)
Window10Window10.Props.MinimumHeight = peremens.perevesti("0", True)
Window10Window10.Props.MinimumWidth = peremens.perevesti("0", True)
' "Window1" is the prefix of the lookup keys "Window1.Table1" and "Window1.Print dialog1" used in
' the handlers. Renaming the window or its children here means updating those strings too.
Window10Window10.Props.Name = peremens.perevesti("Window1", True)
Window10Window10.Props.Opacity = peremens.perevesti("100", True)
Window10Window10.Props.Scroll = peremens.perevesti("No", True)
Window10Window10.Props.ShowIcon = peremens.perevesti("Yes", True)
Window10Window10.Props.ShowInTaskbar = peremens.perevesti("Yes", True)
Window10Window10.Props.ShowInTray = peremens.perevesti("No", True)
' Used together with X = 0 and Y = 0, set a few steps further down.
Window10Window10.Props.StartPosition = peremens.perevesti("Specified coordinates", True)
Window10Window10.Props.TabIndex = peremens.perevesti("0", True)
Window10Window10.Props.TabStop = peremens.perevesti("Yes", True)
Window10Window10.Props.Tag = peremens.perevesti("", True)
Window10Window10.Props.Text = peremens.perevesti("Окно1", True)
Window10Window10.Props.TopMost = peremens.perevesti("No", True)
Window10Window10.Props.TransparentcyKey = peremens.perevesti("Nothing", True)
' Assigned as a plain string directly, not through perevesti or Props.
Window10Window10.StatusTemp = "Normal"
Window10Window10.Props.X = peremens.perevesti("0", True)
Window10Window10.Props.Y = peremens.perevesti("0", True)
' A width of 500 and a height of 320: the child coordinates below are laid out against this size.
Window10Window10.Props.Height = peremens.perevesti("320", True)
Window10Window10.Props.Width = peremens.perevesti("500", True)
Window10Window10.Props.Visible = peremens.perevesti("Yes", True)
Window10Window10.Props.Height = peremens.perevesti("320", True)
Window10Window10.Props.Width = peremens.perevesti("500", True)
peremens2.ProgressForm.ProgressBar1.Value = 48
Window10Table10.Props.AllowUserToAddRows = peremens.perevesti("Yes", True)
Window10Table10.Props.AllowUserToDeleteRows = peremens.perevesti("Yes", True)
Window10Table10.Props.AllowUserToOrderColumns = peremens.perevesti("No", True)
Window10Table10.Props.AllowUserToResizeColumns = peremens.perevesti("Yes", True)
Window10Table10.Props.AllowUserToResizeRows = peremens.perevesti("Yes", True)
' Anchored on all four sides, so the table stretches with the window, while the buttons are pinned
' to the bottom-left and bottom-right corners.
Window10Table10.Props.Anchor = peremens.perevesti("Right_letf_top_bottom", True)
Window10Table10.Props.BackColor = peremens.perevesti("128; 128; 128;", True)
Window10Table10.Props.BorderStyle = peremens.perevesti("Nothing", True)
Window10Table10.Props.CellBorderStyle = peremens.perevesti("Default", True)
Window10Table10.Props.ColumnHeadersHeight = peremens.perevesti("23", True)
Window10Table10.Props.ColumnHeadersVisible = peremens.perevesti("Yes", True)
' The two quoted names match ColumnsCount 2. The Created handler later sets widths for indexes 0
' and 1.
Window10Table10.Props.Columns = peremens.perevesti("""Column1"", ""Column2""", True)
Window10Table10.Props.ColumnsCount = peremens.perevesti("2", True)
Window10Table10.Props(True) = peremens.perevesti("Nothing", True)
Window10Table10.Props.Cursor = peremens.perevesti("Default", True)
Window10Table10.Props.DefaultCellStyleBackColor = peremens.perevesti("255; 255; 255;", True)
Window10Table10.Props.DefaultCellStyleForeColor = peremens.perevesti("0; 0; 0;", True)
Window10Table10.Props.DefaultCellStyleSelectionBackColor = peremens.perevesti("51; 94; 168;", True)
Window10Table10.Props.DefaultCellStyleSelectionForeColor = peremens.perevesti("255; 255; 255;", True)
Window10Table10.Props.Dock = peremens.perevesti("Nothing", True)
Window10Table10.Props.EditMode = peremens.perevesti("Default", True)
Window10Table10.Props.Enabled = peremens.perevesti("Yes", True)
Window10Table10.Props.GridColor = peremens.perevesti("SystemDark", True)
Window10Table10.Props.Index = peremens.perevesti("0", True)
Window10Table10.Props.MaximumHeight = peremens.perevesti("0", True)
Window10Table10.Props.MaximumWidth = peremens.perevesti("0", True)
Window10Table10.Props.MinimumHeight = peremens.perevesti("0", True)
Window10Table10.Props.MinimumWidth = peremens.perevesti("0", True)
Window10Table10.Props.MultiSelect = peremens.perevesti("Yes", True)
' "Table1" is both the tail of the lookup key "Window1.Table1" and the value the Preview and Print
' handlers put into Printtable.
Window10Table10.Props.Name = peremens.perevesti("Table1", True)
Window10Table10.Props.ReadOnlyTable = peremens.perevesti("No", True)
Window10Table10.Props.RowHeadersVisible = peremens.perevesti("No", True)
Window10Table10.Props.Rows = peremens.perevesti("""Row1"" | ""Row1"", ""Row2"" | ""Row2""", True)
Window10Table10.Props.RowsCount = peremens.perevesti("3", True)
Window10Table10.Props.ScrollBars = peremens.perevesti("Both", True)
Window10Table10.Props.SelectedColumns = peremens.perevesti("0,1", True)
Window10Table10.Props.SelectedRows = peremens.perevesti("0", True)
Window10Table10.Props.SelectionMode = peremens.perevesti("Rows", True)
Window10Table10.Props.TabIndex = peremens.perevesti("0", True)
Window10Table10.Props.TabStop = peremens.perevesti("Yes", True)
Window10Table10.Props.Tag = peremens.perevesti("", True)
' X -1 with width 502 spans -1 to 501, one unit past each side of the 500-wide window. Y -2 with
' height 287 ends at 285, leaving a 6-unit gap above the button row at Y 291.
Window10Table10.Props.X = peremens.perevesti("-1", True)
Window10Table10.Props.Y = peremens.perevesti("-2", True)
Window10Table10.Props.Height = peremens.perevesti("287", True)
Window10Table10.Props.Width = peremens.perevesti("502", True)
Window10Table10.Props.Visible = peremens.perevesti("Yes", True)
Window10Table10.Props.Height = peremens.perevesti("287", True)
Window10Table10.Props.Width = peremens.perevesti("502", True)
peremens2.ProgressForm.ProgressBar1.Value = 51
' Open and Save are anchored Left_bottom, so they keep their distance from the window's left and
' bottom edges when it is resized.
Window10ButtonOpen0.Props.Anchor = peremens.perevesti("Left_bottom", True)
Window10ButtonOpen0.Props.AutoEllipsis = peremens.perevesti("Yes", True)
Window10ButtonOpen0.Props.BackColor = peremens.perevesti("Nothing", True)
Window10ButtonOpen0.Props.BackgroundImage = peremens.perevesti("Nothing", True)
Window10ButtonOpen0.Props.BackgroundImageLayout = peremens.perevesti("Tile", True)
Window10ButtonOpen0.Props(True) = peremens.perevesti("Nothing", True)
Window10ButtonOpen0.Props.Cursor = peremens.perevesti("Default", True)
Window10ButtonOpen0.Props.Dock = peremens.perevesti("Nothing", True)
Window10ButtonOpen0.Props.Enabled = peremens.perevesti("Yes", True)
Window10ButtonOpen0.Props.FlatStyle = peremens.perevesti("Default", True)
Window10ButtonOpen0.Props.FontBold = peremens.perevesti("No", True)
Window10ButtonOpen0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", True)
Window10ButtonOpen0.Props.FontItalic = peremens.perevesti("No", True)
Window10ButtonOpen0.Props.FontSize = peremens.perevesti("8", True)
Window10ButtonOpen0.Props.FontStrikeout = peremens.perevesti("No", True)
Window10ButtonOpen0.Props.FontUnderline = peremens.perevesti("No", True)
Window10ButtonOpen0.Props.ForeColor = peremens.perevesti("Black", True)
Window10ButtonOpen0.Props.Image = peremens.perevesti("Nothing", True)
Window10ButtonOpen0.Props.ImageAlign = peremens.perevesti("Center", True)
Window10ButtonOpen0.Props.Index = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.MaximumHeight = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.MaximumWidth = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.MinimumHeight = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.MinimumWidth = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.Name = peremens.perevesti("ButtonOpen", True)
Window10ButtonOpen0.Props.PaddingBottom = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.PaddingLeft = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.PaddingRight = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.PaddingTop = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.TabIndex = peremens.perevesti("0", True)
Window10ButtonOpen0.Props.TabStop = peremens.perevesti("Yes", True)
Window10ButtonOpen0.Props.Tag = peremens.perevesti("", True)
Window10ButtonOpen0.Props.Text = peremens.perevesti("Open", True)
Window10ButtonOpen0.Props.TextAlign = peremens.perevesti("center", True)
Window10ButtonOpen0.Props.TextImageRelation = peremens.perevesti("Overlay", True)
' Open spans x 8 to 83 (8 + 75); Save starts at 88, leaving a 5-unit gap between them.
Window10ButtonOpen0.Props.X = peremens.perevesti("8", True)
Window10ButtonOpen0.Props.Y = peremens.perevesti("291", True)
Window10ButtonOpen0.Props.Height = peremens.perevesti("23", True)
Window10ButtonOpen0.Props.Width = peremens.perevesti("75", True)
Window10ButtonOpen0.Props.Visible = peremens.perevesti("Yes", True)
Window10ButtonOpen0.Props.Height = peremens.perevesti("23", True)
Window10ButtonOpen0.Props.Width = peremens.perevesti("75", True)
peremens2.ProgressForm.ProgressBar1.Value = 54
Window10ButtonSave0.Props.Anchor = peremens.perevesti("Left_bottom", True)
Window10ButtonSave0.Props.AutoEllipsis = peremens.perevesti("Yes", True)
Window10ButtonSave0.Props.BackColor = peremens.perevesti("Nothing", True)
Window10ButtonSave0.Props.BackgroundImage = peremens.perevesti("Nothing", True)
Window10ButtonSave0.Props.BackgroundImageLayout = peremens.perevesti("Tile", True)
Window10ButtonSave0.Props(True) = peremens.perevesti("Nothing", True)
Window10ButtonSave0.Props.Cursor = peremens.perevesti("Default", True)
Window10ButtonSave0.Props.Dock = peremens.perevesti("Nothing", True)
Window10ButtonSave0.Props.Enabled = peremens.perevesti("Yes", True)
Window10ButtonSave0.Props.FlatStyle = peremens.perevesti("Default", True)
Window10ButtonSave0.Props.FontBold = peremens.perevesti("No", True)
Window10ButtonSave0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", True)
Window10ButtonSave0.Props.FontItalic = peremens.perevesti("No", True)
Window10ButtonSave0.Props.FontSize = peremens.perevesti("8", True)
Window10ButtonSave0.Props.FontStrikeout = peremens.perevesti("No", True)
Window10ButtonSave0.Props.FontUnderline = peremens.perevesti("No", True)
Window10ButtonSave0.Props.ForeColor = peremens.perevesti("Black", True)
Window10ButtonSave0.Props.Image = peremens.perevesti("Nothing", True)
Window10ButtonSave0.Props.ImageAlign = peremens.perevesti("Center", True)
Window10ButtonSave0.Props.Index = peremens.perevesti("0", True)
Window10ButtonSave0.Props.MaximumHeight = peremens.perevesti("0", True)
Window10ButtonSave0.Props.MaximumWidth = peremens.perevesti("0", True)
Window10ButtonSave0.Props.MinimumHeight = peremens.perevesti("0", True)
Window10ButtonSave0.Props.MinimumWidth = peremens.perevesti("0", True)
Window10ButtonSave0.Props.Name = peremens.perevesti("ButtonSave", True)
Window10ButtonSave0.Props.PaddingBottom = peremens.perevesti("0", True)
Window10ButtonSave0.Props.PaddingLeft = peremens.perevesti("0", True)
Window10ButtonSave0.Props.PaddingRight = peremens.perevesti("0", True)
Window10ButtonSave0.Props.PaddingTop = peremens.perevesti("0", True)
Window10ButtonSave0.Props.TabIndex = peremens.perevesti("0", True)
Window10ButtonSave0.Props.TabStop = peremens.perevesti("Yes", True)
Window10ButtonSave0.Props.Tag = peremens.perevesti("", True)
Window10ButtonSave0.Props.Text = peremens.perevesti("Save", True)
Window10ButtonSave0.Props.TextAlign = peremens.perevesti("center", True)
Window10ButtonSave0.Props.TextImageRelation = peremens.perevesti("Overlay", True)
' Save spans 88 to 163 (88 + 75) and shares Y 291 and height 23 with the other three buttons, so
' the row's bottom edge is at 314.
Window10ButtonSave0.Props.X = peremens.perevesti("88", True)
Window10ButtonSave0.Props.Y = peremens.perevesti("291", True)
Window10ButtonSave0.Props.Height = peremens.perevesti("23", True)
Window10ButtonSave0.Props.Width = peremens.perevesti("75", True)
Window10ButtonSave0.Props.Visible = peremens.perevesti("Yes", True)
Window10ButtonSave0.Props.Height = peremens.perevesti("23", True)
Window10ButtonSave0.Props.Width = peremens.perevesti("75", True)
peremens2.ProgressForm.ProgressBar1.Value = 57
' Preview and Print are anchored Right_bottom, so the pair follows the window's lower-right corner
' while Open and Save stay on the left.
Window10ButtonPreveiw0.Props.Anchor = peremens.perevesti("Right_bottom", True)
Window10ButtonPreveiw0.Props.AutoEllipsis = peremens.perevesti("Yes", True)
Window10ButtonPreveiw0.Props.BackColor = peremens.perevesti("Nothing", True)
Window10ButtonPreveiw0.Props.BackgroundImage = peremens.perevesti("Nothing", True)
Window10ButtonPreveiw0.Props.BackgroundImageLayout = peremens.perevesti("Tile", True)
Window10ButtonPreveiw0.Props(True) = peremens.perevesti("Nothing", True)
Window10ButtonPreveiw0.Props.Cursor = peremens.perevesti("Default", True)
Window10ButtonPreveiw0.Props.Dock = peremens.perevesti("Nothing", True)
Window10ButtonPreveiw0.Props.Enabled = peremens.perevesti("Yes", True)
Window10ButtonPreveiw0.Props.FlatStyle = peremens.perevesti("Default", True)
Window10ButtonPreveiw0.Props.FontBold = peremens.perevesti("No", True)
Window10ButtonPreveiw0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", True)
Window10ButtonPreveiw0.Props.FontItalic = peremens.perevesti("No", True)
Window10ButtonPreveiw0.Props.FontSize = peremens.perevesti("8", True)
Window10ButtonPreveiw0.Props.FontStrikeout = peremens.perevesti("No", True)
Window10ButtonPreveiw0.Props.FontUnderline = peremens.perevesti("No", True)
Window10ButtonPreveiw0.Props.ForeColor = peremens.perevesti("Black", True)
Window10ButtonPreveiw0.Props.Image = peremens.perevesti("Nothing", True)
Window10ButtonPreveiw0.Props.ImageAlign = peremens.perevesti("Center", True)
Window10ButtonPreveiw0.Props.Index = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.MaximumHeight = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.MaximumWidth = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.MinimumHeight = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.MinimumWidth = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.Name = peremens.perevesti("ButtonPreveiw", True)
Window10ButtonPreveiw0.Props.PaddingBottom = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.PaddingLeft = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.PaddingRight = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.PaddingTop = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.TabIndex = peremens.perevesti("0", True)
Window10ButtonPreveiw0.Props.TabStop = peremens.perevesti("Yes", True)
Window10ButtonPreveiw0.Props.Tag = peremens.perevesti("", True)
Window10ButtonPreveiw0.Props.Text = peremens.perevesti("Preview", True)
Window10ButtonPreveiw0.Props.TextAlign = peremens.perevesti("center", True)
Window10ButtonPreveiw0.Props.TextImageRelation = peremens.perevesti("Overlay", True)
' Preview spans 330 to 412 (330 + 82); Print starts 5 units later at 417.
Window10ButtonPreveiw0.Props.X = peremens.perevesti("330", True)
Window10ButtonPreveiw0.Props.Y = peremens.perevesti("291", True)
Window10ButtonPreveiw0.Props.Height = peremens.perevesti("23", True)
Window10ButtonPreveiw0.Props.Width = peremens.perevesti("82", True)
Window10ButtonPreveiw0.Props.Visible = peremens.perevesti("Yes", True)
Window10ButtonPreveiw0.Props.Height = peremens.perevesti("23", True)
Window10ButtonPreveiw0.Props.Width = peremens.perevesti("82", True)
peremens2.ProgressForm.ProgressBar1.Value = 60
Window10ButtonPrint0.Props.Anchor = peremens.perevesti("Right_bottom", True)
Window10ButtonPrint0.Props.AutoEllipsis = peremens.perevesti("Yes", True)
Window10ButtonPrint0.Props.BackColor = peremens.perevesti("Nothing", True)
Window10ButtonPrint0.Props.BackgroundImage = peremens.perevesti("Nothing", True)
Window10ButtonPrint0.Props.BackgroundImageLayout = peremens.perevesti("Tile", True)
Window10ButtonPrint0.Props(True) = peremens.perevesti("Nothing", True)
Window10ButtonPrint0.Props.Cursor = peremens.perevesti("Default", True)
Window10ButtonPrint0.Props.Dock = peremens.perevesti("Nothing", True)
Window10ButtonPrint0.Props.Enabled = peremens.perevesti("Yes", True)
Window10ButtonPrint0.Props.FlatStyle = peremens.perevesti("Default", True)
Window10ButtonPrint0.Props.FontBold = peremens.perevesti("No", True)
Window10ButtonPrint0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", True)
Window10ButtonPrint0.Props.FontItalic = peremens.perevesti("No", True)
Window10ButtonPrint0.Props.FontSize = peremens.perevesti("8", True)
Window10ButtonPrint0.Props.FontStrikeout = peremens.perevesti("No", True)
Window10ButtonPrint0.Props.FontUnderline = peremens.perevesti("No", True)
Window10ButtonPrint0.Props.ForeColor = peremens.perevesti("Black", True)
Window10ButtonPrint0.Props.Image = peremens.perevesti("Nothing", True)
Window10ButtonPrint0.Props.ImageAlign = peremens.perevesti("Center", True)
Window10ButtonPrint0.Props.Index = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.MaximumHeight = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.MaximumWidth = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.MinimumHeight = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.MinimumWidth = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.Name = peremens.perevesti("ButtonPrint", True)
Window10ButtonPrint0.Props.PaddingBottom = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.PaddingLeft = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.PaddingRight = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.PaddingTop = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.TabIndex = peremens.perevesti("0", True)
Window10ButtonPrint0.Props.TabStop = peremens.perevesti("Yes", True)
Window10ButtonPrint0.Props.Tag = peremens.perevesti("", True)
Window10ButtonPrint0.Props.Text = peremens.perevesti("Print", True)
Window10ButtonPrint0.Props.TextAlign = peremens.perevesti("center", True)
Window10ButtonPrint0.Props.TextImageRelation = peremens.perevesti("Overlay", True)
' Print spans 417 to 492 (417 + 75), which leaves an 8-unit right margin inside the 500-wide
' window, the same as Open's left margin.
Window10ButtonPrint0.Props.X = peremens.perevesti("417", True)
Window10ButtonPrint0.Props.Y = peremens.perevesti("291", True)
Window10ButtonPrint0.Props.Height = peremens.perevesti("23", True)
Window10ButtonPrint0.Props.Width = peremens.perevesti("75", True)
Window10ButtonPrint0.Props.Visible = peremens.perevesti("Yes", True)
Window10ButtonPrint0.Props.Height = peremens.perevesti("23", True)
Window10ButtonPrint0.Props.Width = peremens.perevesti("75", True)
peremens2.ProgressForm.ProgressBar1.Value = 63
' PrintTable and PrintText start out empty here; the Preview and Print handlers fill them in just
' before they show a dialog.
Window10Print_dialog10.Props.DialogColor = peremens.perevesti("0; 0; 0;", True)
Window10Print_dialog10.Props.FontBold = peremens.perevesti("No", True)
Window10Print_dialog10.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", True)
Window10Print_dialog10.Props.FontItalic = peremens.perevesti("No", True)
Window10Print_dialog10.Props.FontSize = peremens.perevesti("8", True)
Window10Print_dialog10.Props.FontStrikeout = peremens.perevesti("No", True)
Window10Print_dialog10.Props.FontUnderline = peremens.perevesti("No", True)
Window10Print_dialog10.Props.Index = peremens.perevesti("0", True)
' This Name supplies the tail of the key "Window1.Print dialog1" that both print handlers look up.
Window10Print_dialog10.Props.Name = peremens.perevesti("Print dialog1", True)
Window10Print_dialog10.Props.PrintDocument = peremens.perevesti("", True)
Window10Print_dialog10.Props.PrintPicture = peremens.perevesti("Nothing", True)
Window10Print_dialog10.Props.PrintTable = peremens.perevesti("", True)
Window10Print_dialog10.Props.PrintText = peremens.perevesti("", True)
Window10Print_dialog10.Props.TableOnCenter = peremens.perevesti("Yes", True)
Window10Print_dialog10.Props.Tag = peremens.perevesti("", True)
Window10Print_dialog10.Props.X = peremens.perevesti("8", True)
Window10Print_dialog10.Props.Y = peremens.perevesti("8", True)
peremens2.ProgressForm.ProgressBar1.Value = 66
' For the helper form and its ten objects, Initial sets only Props.Name, as plain strings rather
' than through perevesti.
_Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
peremens2.ProgressForm.ProgressBar1.Value = 69
_Useful_objects0_Screen0.Props.Name = "_Screen"
peremens2.ProgressForm.ProgressBar1.Value = 72
_Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
peremens2.ProgressForm.ProgressBar1.Value = 75
_Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
peremens2.ProgressForm.ProgressBar1.Value = 78
_Useful_objects0_System0.Props.Name = "_System"
peremens2.ProgressForm.ProgressBar1.Value = 81
_Useful_objects0_Registry0.Props.Name = "_Registry"
peremens2.ProgressForm.ProgressBar1.Value = 84
_Useful_objects0_Call_event0.Props.Name = "_Call event"
peremens2.ProgressForm.ProgressBar1.Value = 87
_Useful_objects0_Text0.Props.Name = "_Text"
peremens2.ProgressForm.ProgressBar1.Value = 90
_Useful_objects0_Show_messange0.Props.Name = "_Show messange"
peremens2.ProgressForm.ProgressBar1.Value = 93
_Useful_objects0_Date0.Props.Name = "_Date"
peremens2.ProgressForm.ProgressBar1.Value = 96
_Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"
' Load is called only for the window and its six children. The helper form and its objects are not
' loaded here.
Window10Window10.Load()
Window10Table10.Load()
Window10ButtonOpen0.Load()
Window10ButtonSave0.Load()
Window10ButtonPreveiw0.Load()
Window10ButtonPrint0.Load()
Window10Print_dialog10.Load()
' Runs after every Load and while the init flag is still True. The handlers that look objects up
' through GetObjFromUniqName can only get past their guard after the next step clears the flag.
peremens.RunProj.GetAllObjects
' Clearing the flag here, before RaiseCreate, is what lets the Created events below reach their
' handlers.
peremens.RunProj.isINITIALIZATED = False
' The children raise Created before the window does. The window comes last, so its Created
' handler, the only Created handler in this module, runs after the table's own Created has been
' raised.
Window10Table10.RaiseCreate
Window10ButtonOpen0.RaiseCreate
Window10ButtonSave0.RaiseCreate
Window10ButtonPreveiw0.RaiseCreate
Window10ButtonPrint0.RaiseCreate
Window10Print_dialog10.RaiseCreate
Window10Window10.RaiseCreate
' Setup ends with the bar last set to 96.
peremens2.ProgressForm.Hide
End Sub
''' <summary>
''' If this window is the main form, isCLOSING is set before Application.Exit, so the FormClosing
''' handlers of any other open forms take their hide-and-exit branch instead of cancel-and-hide.
''' </summary>
Public Sub Window10Window10_DisposedEnd(sender As Object, e As EventArgs) Handles Window10Window10.Disposed
If peremens.DaOrNet(Window10Window10.Props.MainForm) Then
	peremens2.proj.isCLOSING = True
	Application.Exit
End If
End Sub
''' <summary>
''' Three outcomes. If CancelClose is "Yes", the close is always canceled, even during shutdown. If
''' this is the main form, or the project is already closing, the window is hidden and the
''' application exits. Otherwise the close is canceled and the window is only hidden, so the form
''' stays alive rather than being disposed.
''' </summary>
Public Sub Window10Window10_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing
' This is checked before isCLOSING. In Windows Forms, a canceled FormClosing raised by
' Application.Exit also stops that exit.
If peremens.DaOrNet(Window10Window10.Props.CancelClose) Then
	e.Cancel = True
ElseIf UCase(Window10Window10.Props.MainForm) = UCase(peremens.trans("Да",False,False,False,False)) Or peremens2.proj.isCLOSING Then
	' Reached when the upper-cased MainForm value equals the upper-cased result of trans on the
	' literal, or when isCLOSING is already True. The test compares text directly rather than
	' calling DaOrNet as the other checks do.
	Window10Window10.Hide
	Application.Exit
Else
	' Setting Cancel keeps the form from being disposed, and Hide removes it from view, so a
	' non-main form only disappears.
	e.Cancel = True
	Window10Window10.Hide
End If
End Sub
''' <summary>
''' Same rule as the window's Disposed handler. Initial sets only this form's Props.Name, so whether
''' disposing it exits the application depends on the value MainForm holds by default.
''' </summary>
Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As Object, e As EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
If peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
	peremens2.proj.isCLOSING = True
	Application.Exit
End If
End Sub
''' <summary>
''' Same three-way closing rule as the window's FormClosing handler, applied to the helper form.
''' </summary>
Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
If peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
	e.Cancel = True
ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(peremens.trans("Да",False,False,False,False)) Or peremens2.proj.isCLOSING Then
	_Useful_objects0_Useful_objects0.Hide
	Application.Exit
Else
	e.Cancel = True
	_Useful_objects0_Useful_objects0.Hide
End If
End Sub
''' <summary>
''' Runs once, through the window's RaiseCreate at the end of Initial, and fills the table as the
''' window first appears.
''' </summary>
Public Sub Window10Window10_Created(sender As Object, e As EventArgs) Handles Window10Window10.Created
' Guard shared by every Created and Click handler: while Initial is still setting up, the body is
' skipped completely.
If peremens.RunProj.isINITIALIZATED Then Exit Sub
' The object, the event args, Nothing and the event's name are passed in before the body, and
' Zavershit is called after it. There is no Try block, so if the body throws, Zavershit is not
' reached.
Dim PropSobyt as New PropertysSobyt(Window10Window10.MyObj,e,Nothing,"Created")
' Loads the "Foods" table from "Data base.mdb" into Table1. The Open button repeats the same call.
peremens.RunProj.GetObjFromUniqName("Window1.Table1").Props.OpenAccess("Data base.mdb","Foods")
' The widths of 30 and 250 use 280 of the table's 502 units. Indexes 0 and 1 require at least two
' columns once the load is done, and the Open button's reload does not set these widths again.
peremens.RunProj.GetObjFromUniqName("Window1.Table1").Props.Columnswidth(0) = 30 
peremens.RunProj.GetObjFromUniqName("Window1.Table1").Props.Columnswidth(1) = 250 
PropSobyt.Zavershit
End Sub
Public Sub Window10ButtonOpen0_Click(sender As Object, e As EventArgs) Handles Window10ButtonOpen0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim PropSobyt as New PropertysSobyt(Window10ButtonOpen0.MyObj,e,Nothing,"Click")
' Same OpenAccess call as in the Created handler, so clicking Open reloads the same file and
' table.
peremens.RunProj.GetObjFromUniqName("Window1.Table1").Props.OpenAccess("Data base.mdb","Foods")
PropSobyt.Zavershit
End Sub
Public Sub Window10ButtonSave0_Click(sender As Object, e As EventArgs) Handles Window10ButtonSave0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim PropSobyt as New PropertysSobyt(Window10ButtonSave0.MyObj,e,Nothing,"Click")
' Unlike OpenAccess, SaveAccess takes no file or table argument.
peremens.RunProj.GetObjFromUniqName("Window1.Table1").Props.SaveAccess
PropSobyt.Zavershit
End Sub
Public Sub Window10ButtonPreveiw0_Click(sender As Object, e As EventArgs) Handles Window10ButtonPreveiw0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim PropSobyt as New PropertysSobyt(Window10ButtonPreveiw0.MyObj,e,Nothing,"Click")
' Printtable gets the table's short Name, "Table1", not the full lookup key. Visual Basic ignores
' case in member names, so Printtable here is the same property as PrintTable set in Initial.
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printtable = "Table1"
' The Preview and Print handlers both set the same two values before they show a dialog, so each
' one works no matter which button is clicked first.
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printtext = "Print Table1"
' The preview counterpart of ShowPrinDialog, which the Print handler calls after the same two
' assignments.
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowPrevDialog
PropSobyt.Zavershit
End Sub
''' <summary>
''' Identical to the Preview handler except that it calls ShowPrinDialog instead of ShowPrevDialog.
''' </summary>
Public Sub Window10ButtonPrint0_Click(sender As Object, e As EventArgs) Handles Window10ButtonPrint0.Click
If peremens.RunProj.isINITIALIZATED Then Exit Sub
Dim PropSobyt as New PropertysSobyt(Window10ButtonPrint0.MyObj,e,Nothing,"Click")
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printtable = "Table1"
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.Printtext = "Print Table1"
peremens.RunProj.GetObjFromUniqName("Window1.Print dialog1").Props.ShowPrinDialog
PropSobyt.Zavershit
End Sub
End Module
