' Declares program-wide, eagerly built objects in three groups marked by name prefix: a Window10
' set of runF, runP, runLb, runB, runMMs, runM, runOD and runTm instances, a Window20 pair, and a
' _Useful_objects0 set of PoleznieObj instances. Being Public module fields, each exists once, is
' shared by all code in the program, and is created when the module's fields are initialized.
' WithEvents lets Handles clauses attach handlers that follow a field if it is reassigned.
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Reflection
Imports Kennedy.ManagedHooks


Partial Module CodeAlg
    ''' <summary>
    ''' Every field is initialized inline, so none is Nothing at first use. Assigning a new object
    ''' to one moves any Handles-bound handlers to the new instance and detaches them from the old
    ''' one.
    ''' </summary>
    Public WithEvents Window10Window10 As runF = New runF()
    Public WithEvents Window10Label10 As runLb = New runLb()
    Public WithEvents Window10PanelNW0 As runP = New runP()
    Public WithEvents Window10PanelNord0 As runP = New runP()
    Public WithEvents Window10PanelNE0 As runP = New runP()
    Public WithEvents Window10PanelEast0 As runP = New runP()
    Public WithEvents Window10PanelSE0 As runP = New runP()
    Public WithEvents Window10PanelSouth30 As runP = New runP()
    Public WithEvents Window10PanelSouth20 As runP = New runP()
    Public WithEvents Window10PanelSouth10 As runP = New runP()
    Public WithEvents Window10PanelSW0 As runP = New runP()
    Public WithEvents Window10PanelWest0 As runP = New runP()
    Public WithEvents Window10PanelSouth40 As runP = New runP()
    Public WithEvents Window10Tool_panel10 As runTPl = New runTPl()
    Public WithEvents Window10ToolStop0 As runMMs = New runMMs()
    Public WithEvents Window10ToolPlay0 As runMMs = New runMMs()
    Public WithEvents Window10ToolLeft0 As runMMs = New runMMs()
    Public WithEvents Window10ToolRight0 As runMMs = New runMMs()
    ''' <summary>
    ''' Three separate runM instances are declared here rather than one shared one, so each keeps
    ''' its own state and event wiring.
    ''' </summary>
    Public WithEvents Window10MemoryMove0 As runM = New runM() 'For move 0
    Public WithEvents Window10MemoryMoveX0 As runM = New runM()  'For move 0
    Public WithEvents Window10MemoryMoveY0 As runM = New runM()  'For move 0
    Public WithEvents Window10ButtonFile0 As runB = New runB()
    Public WithEvents Window10ButtonSilent0 As runB = New runB()
    Public WithEvents Window10ButtonLoud0 As runB = New runB()
    Public WithEvents Window10ButtonMinimize0 As runB = New runB()
    Public WithEvents Window10ButtonMaximize0 As runB = New runB()
    Public WithEvents Window10ButtonExit0 As runB = New runB()
    Public WithEvents Window10Panel_for_splitter0 As runP = New runP()
    Public WithEvents Window10Open_dialog10 As runOD = New runOD()
    Public WithEvents Window10Panel_20 As runP = New runP()
    Public WithEvents Window10Stopwatch10 As runTm = New runTm()
    Public WithEvents Window10MemoryKey0 As runM = New runM() 'For memory
    Public WithEvents Window10LabelTime0 As runLb = New runLb()
    Public WithEvents Window10LabelTrack0 As runLb = New runLb()
    Public WithEvents Window10LabelSplitter0 As runLb = New runLb()
    Public WithEvents Window10MemorySplitter0 As runM = New runM()  'For move

    ''' <summary>
    ''' Window20 holds only a runF and a runMd and shares no field with the Window10 group.
    ''' </summary>
    Public WithEvents Window20Window20 As runF = New runF()
    Public WithEvents Window20Media10 As runMd = New runMd()

    ''' <summary>
    ''' The PoleznieObj fields below differ only by the string passed to their constructor; each
    ''' string starts with an underscore and is unique within the group.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As runF = New runF()
    Public WithEvents _Useful_objects0_Screen0 As PoleznieObj = New PoleznieObj("_Screen")
    Public WithEvents _Useful_objects0_Files_and_paths0 As PoleznieObj = New PoleznieObj("_Files and paths")
    Public WithEvents _Useful_objects0_Interrupts0 As PoleznieObj = New PoleznieObj("_Interrupts")
    Public WithEvents _Useful_objects0_System0 As PoleznieObj = New PoleznieObj("_System")
    Public WithEvents _Useful_objects0_Registry0 As PoleznieObj = New PoleznieObj("_Registry")
    Public WithEvents _Useful_objects0_Call_event0 As PoleznieObj = New PoleznieObj("_Call event")
    Public WithEvents _Useful_objects0_Text0 As PoleznieObj = New PoleznieObj("_Text")
    Public WithEvents _Useful_objects0_Show_messange0 As PoleznieObj = New PoleznieObj("_Show messange")
    Public WithEvents _Useful_objects0_Date0 As PoleznieObj = New PoleznieObj("_Date")
    Public WithEvents _Useful_objects0_Advanced_tools0 As PoleznieObj = New PoleznieObj("_Advanced tools")
End Module
