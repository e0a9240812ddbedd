Partial Module CodeAlg

#Region " Window1 "

    ' The objects whose events the program handles are declared WithEvents.
    Public WithEvents Window10Window10 As New runF
    Public Window10Label10 As New runLb
    Public Window10Label20 As New runLb
    Public Window10PanelPostcard0 As New runP
    ''' <summary>
    ''' Each text box declared WithEvents in this region has a KeyPress handler that passes the key
    ''' to TextBoxAllow.
    ''' </summary>
    Public WithEvents Window10TextWishes0 As New runT
    Public Window10Double_panel10 As New runDP
    Public Window10Print_dialog10 As New runPrD
    Public Window10Label30 As New runLb
    Public WithEvents Window10TextCopies0 As New runT
    ''' <summary>
    ''' These three buttons drive printing: the settings dialog, the preview, then the print, which
    ''' takes its copy count from TextCopies.
    ''' </summary>
    Public WithEvents Window10ButtonPringSettings0 As New runB
    Public WithEvents Window10ButtonPreview0 As New runB
    Public WithEvents Window10ButtonPrint0 As New runB
    Public WithEvents Window10TextWish0 As New runT
    Public Window10PicturePostcard0 As New runPb
    Public Window10LabelWish0 As New runLb

#End Region

#Region " _Useful objects "

    ''' <summary>
    ''' Both forms here follow the same Disposed and FormClosing rules. MainForm ends the program,
    ''' ForbidClose cancels any close, and any other close only hides the form.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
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
