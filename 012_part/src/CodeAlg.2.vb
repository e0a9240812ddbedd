Partial Friend Module CodeAlg

    ''' <summary>
    ''' WithEvents applies to every name in this statement, so methods with a Handles clause can
    ''' catch these controls' events.
    ''' </summary>
    Public WithEvents Window40TextIp0 As runT,
    Window40Label20 As runLb,
    Window40TextPort0 As runT,
    Window40Label30 As runLb,
    Window40TextName0 As runT,
    Window40Button10 As runB

#Region "Inizializzazione degli eventi per la form: ""Window40"""

    ''' <summary>
    ''' These stay Nothing until assigned, and assigning another object moves Handles-bound handlers
    ''' off the old one.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As runF,
        _Useful_objects0_Screen0 As PoleznieObj,
        _Useful_objects0_Files_and_paths0 As PoleznieObj,
        _Useful_objects0_Interrupts0 As PoleznieObj,
        _Useful_objects0_System0 As PoleznieObj,
        _Useful_objects0_Registry0 As PoleznieObj,
        _Useful_objects0_Call_event0 As PoleznieObj,
        _Useful_objects0_Text0 As PoleznieObj,
        _Useful_objects0_Show_messange0 As PoleznieObj,
        _Useful_objects0_Date0 As PoleznieObj,
        _Useful_objects0_Advanced_tools0 As PoleznieObj


#End Region


#Region "For form: ""Useful_objects"""

#End Region


End Module
