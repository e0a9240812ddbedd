' Declares many public module-level WithEvents fields, each created with New when the module's
' shared fields are initialized. Because the fields are WithEvents, procedures with Handles
' clauses elsewhere in this partial module can attach to their events, and any code in the project
' can reach them by name. The fields fall into three groups by prefix: Window10, Window20 and
' _Useful_objects0, and each group opens with a runF instance.
Partial Module CodeAlg
	Public WithEvents Window10Window10 As New runF
	Public WithEvents Window10Print_dialog10 As New runPrD
	Public WithEvents Window10Open_dialog10 As New runOD
	Public WithEvents Window10Save_dialog10 As New runSD
	Public WithEvents Window10Color_dialog10 As New runCD
	Public WithEvents Window10Font_dialog10 As New runFD
	''' <summary>
	''' Two distinct runM instances are created here, one per field, so these two fields refer to
	''' different objects unless one is reassigned.
	''' </summary>
	Public WithEvents Window10MemoryCurrentFile0 As New runM
	Public WithEvents Window10MemoryFileChanged0 As New runM
	Public WithEvents Window10Menu10 As New runMM
	''' <summary>
	''' The menu entries from here on, and the Tool entries further down, are all runMMs instances,
	''' including those named Splitter or Split. They therefore raise the same set of events, and a
	''' handler that lists several of them in one Handles clause can tell them apart only through
	''' its sender.
	''' </summary>
	Public WithEvents Window10MenuFile0 As New runMMs
	Public WithEvents Window10MenuFileCreate0 As New runMMs
	Public WithEvents Window10MenuFileOpen0 As New runMMs
	Public WithEvents Window10MenuFileSave0 As New runMMs
	Public WithEvents Window10MenuFileSaveAs0 As New runMMs
	Public WithEvents Window10MenuFileSplitter10 As New runMMs
	Public WithEvents Window10MenuFilePrint0 As New runMMs
	Public WithEvents Window10MenuFilePreview0 As New runMMs
	Public WithEvents Window10MenuFileSplitter20 As New runMMs
	Public WithEvents Window10MenuFileExit0 As New runMMs
	Public WithEvents Window10MenuEdit0 As New runMMs
	Public WithEvents Window10MenuEditUndo0 As New runMMs
	Public WithEvents Window10MenuEditRedo0 As New runMMs
	Public WithEvents Window10MenuEditSplitter10 As New runMMs
	Public WithEvents Window10MenuEditCopy0 As New runMMs
	Public WithEvents Window10MenuEditCut0 As New runMMs
	Public WithEvents Window10MenuEditPaste0 As New runMMs
	Public WithEvents Window10MenuEditDelete0 As New runMMs
	Public WithEvents Window10MenuEditSplitter20 As New runMMs
	Public WithEvents Window10MenuEditColorText0 As New runMMs
	Public WithEvents Window10MenuEditColorSelection0 As New runMMs
	Public WithEvents Window10MenuEditFont0 As New runMMs
	Public WithEvents Window10MenuEditSplitter30 As New runMMs
	Public WithEvents Window10MenuEditSelectAll0 As New runMMs
	Public WithEvents Window10MenuHelp0 As New runMMs
	Public WithEvents Window10MenuHelpAbout0 As New runMMs
	''' <summary>
	''' Window10Tool_panel10 is the only runTPl field; the Tool entries after it reuse runMMs rather
	''' than a type of their own.
	''' </summary>
	Public WithEvents Window10Tool_panel10 As New runTPl
	Public WithEvents Window10ToolCreate0 As New runMMs
	Public WithEvents Window10ToolOpen0 As New runMMs
	Public WithEvents Window10ToolSave0 As New runMMs
	Public WithEvents Window10ToolSplit10 As New runMMs
	Public WithEvents Window10ToolUndo0 As New runMMs
	Public WithEvents Window10ToolRedo0 As New runMMs
	Public WithEvents Window10ToolSplit20 As New runMMs
	Public WithEvents Window10ToolColorText0 As New runMMs
	Public WithEvents Window10ToolColorText20 As New runMMs
	Public WithEvents Window10ToolColorSelection0 As New runMMs
	Public WithEvents Window10ToolColorSelection20 As New runMMs
	Public WithEvents Window10ToolSplit30 As New runMMs
	Public WithEvents Window10ToolBold0 As New runMMs
	Public WithEvents Window10ToolItalic0 As New runMMs
	Public WithEvents Window10ToolUnderline0 As New runMMs
	Public WithEvents Window10ToolSize0 As New runMMs
	''' <summary>
	''' Window10ToolSizes1 through Window10ToolSizes9 are nine separate fields of one type, and no
	''' array or collection groups them here, so code that touches all of them must name each one.
	''' </summary>
	Public WithEvents Window10ToolSizes1 As New runMMs
	Public WithEvents Window10ToolSizes2 As New runMMs
	Public WithEvents Window10ToolSizes3 As New runMMs
	Public WithEvents Window10ToolSizes4 As New runMMs
	Public WithEvents Window10ToolSizes5 As New runMMs
	Public WithEvents Window10ToolSizes6 As New runMMs
	Public WithEvents Window10ToolSizes7 As New runMMs
	Public WithEvents Window10ToolSizes8 As New runMMs
	Public WithEvents Window10ToolSizes9 As New runMMs
	Public WithEvents Window10ToolSplit40 As New runMMs
	Public WithEvents Window10ToolRight0 As New runMMs
	Public WithEvents Window10ToolLeft0 As New runMMs
	Public WithEvents Window10ToolSplit50 As New runMMs
	Public WithEvents Window10ToolTextLeft0 As New runMMs
	Public WithEvents Window10ToolTextCenter0 As New runMMs
	Public WithEvents Window10ToolTextRight0 As New runMMs
	''' <summary>
	''' Window10Rich_document10 is the only runRT field and closes the Window10 group.
	''' </summary>
	Public WithEvents Window10Rich_document10 As New runRT
	Public WithEvents Window20Window20 As New runF
	Public WithEvents Window20Label10 As New runLb
	Public WithEvents Window20Image10 As New runPb
	Public WithEvents Window20Button10 As New runB
	Public WithEvents _Useful_objects0_Useful_objects0 As New runF
	''' <summary>
	''' Each PoleznieObj receives a string that repeats its field's suffix with a leading underscore
	''' and spaces in place of the underscores, for example "_Files and paths" for
	''' _Useful_objects0_Files_and_paths0. A new entry should keep its string and field name in step
	''' the same way.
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
End Module
