' Declares shared, module-wide instances for one window's controls and ten named PoleznieObj
' helpers, so any code in the program can reach them without passing references. Fields marked
' WithEvents can have their events handled elsewhere through Handles clauses. The other fields are
' plain references. All are created by their initializers when the module is first used.
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Windows.Forms.ColumnClickEventArgs
Imports Microsoft.Win32

Partial Module CodeAlg

#Region " Windows Window10Window10 "

    Public WithEvents Window10Window10 As New runF
    Public WithEvents Window10ClientServer10 As New runCS
    Public WithEvents Window10ButtonBones0 As New runB
    Public Window10LabelBones0 As New runLb
    Public Window10Label10 As New runLb
    Public Window10Label20 As New runLb
    Public Window10LabelYourScores0 As New runLb
    Public Window10LabelOpponentScores0 As New runLb
    ''' <summary>
    ''' WithEvents lets procedures bind to this instance's events declaratively; the label fields
    ''' lack it, so they cannot appear in Handles clauses.
    ''' </summary>
    Public WithEvents Window10CheckWinner0 As New runM
    Public WithEvents Window10NewGame0 As New runM
    Public Window10Label30 As New runLb
    Public Window10Label40 As New runLb
    Public WithEvents Window10Text10 As New runT
    Public Window10Label50 As New runLb
    Public WithEvents Window10Text20 As New runT
    Public WithEvents Window10ButtonApply0 As New runB

#End Region

#Region " _Useful * objects 0 _Useful * objects 0 "

    ''' <summary>
    ''' A separate runF instance from Window10Window10, with its own event binding.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    ''' <summary>
    ''' Each PoleznieObj gets its own name string, passed exactly as written, including spaces and
    ''' the leading underscore.
    ''' </summary>
    Public _Useful_objects0_Screen0 As New PoleznieObj("_Screen")
    Public _Useful_objects0_Files_and_paths0 As New PoleznieObj("_Files and paths")
    Public _Useful_objects0_Interrupts0 As New PoleznieObj("_Interrupts")
    Public _Useful_objects0_System0 As New PoleznieObj("_System")
    Public _Useful_objects0_Registry0 As New PoleznieObj("_Registry")
    Public _Useful_objects0_Call_event0 As New PoleznieObj("_Call event")
    Public _Useful_objects0_Text0 As New PoleznieObj("_Text")
    Public _Useful_objects0_Show_messange0 As New PoleznieObj("_Show messange")
    Public _Useful_objects0_Date0 As New PoleznieObj("_Date")
    Public _Useful_objects0_Advanced_tools0 As New PoleznieObj("_Advanced tools")

#End Region


End Module
