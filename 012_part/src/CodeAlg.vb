' Holds the shared, module-level objects for four window groups and one helper group, each created
' when the module is first used and kept in a WithEvents field so that Handles clauses in any part
' of the partial module CodeAlg can subscribe to its events. The Window10 group has five objects.
' The Window20, Window30 and Window40 groups each have twelve: the same five kinds (runF, runDP,
' runT, runL, runCS), then three runLb/runT pairs and a runB. The _Useful_objects0 group holds a
' runF and ten PoleznieObj instances, each built with its own string. Public module members are
' reachable project-wide by bare name.
Imports Kennedy.ManagedHooks

Partial Module CodeAlg

#Region "Window10 codenado"
    ''' <summary>
    ''' As New creates the instance during module initialization, so handlers can expect a
    ''' non-Nothing object unless other code assigns Nothing. Assigning a new object to a WithEvents
    ''' field moves every Handles-based handler from the old instance to the new one.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF
#End Region
#Region "Window10 codenew"
#End Region
#Region "Window10 code"
#End Region

#Region "Window10ClientServer1 codenado"
    ''' <summary>
    ''' Shared field initializers in one file run in declaration order. Window10 builds its runCS
    ''' before its runDP, while the later groups build runDP first, which matters only if one
    ''' constructor depends on another object already existing.
    ''' </summary>
    Public WithEvents Window10ClientServer10 As New runCS
#End Region
#Region "Window10ClientServer1 codenew"
#End Region
#Region "Window10ClientServer1 code"
#End Region


#Region "Window10Double_panel1 codenado"
    ''' <summary>
    ''' This is the Window10 group's runDP. Other code reaches it only through this field name.
    ''' </summary>
    Public WithEvents Window10Double_panel10 As New runDP
#End Region
#Region "Window10Double_panel1 codenew"
#End Region
#Region "Window10Double_panel1 code"
#End Region

#Region "Window10Text1 codenado"
    ''' <summary>
    ''' This is the only runT in the Window10 group. The later groups add three more runT fields
    ''' next to their labels.
    ''' </summary>
    Public WithEvents Window10Text10 As New runT
#End Region
#Region "Window10Text1 codenew"
#End Region
#Region "Window10Text1 code"
#End Region

#Region "Window10List_box1 codenado"
    ''' <summary>
    ''' The Window10 group ends here, with no runLb or runB fields, unlike the three groups that
    ''' follow.
    ''' </summary>
    Public WithEvents Window10List_box10 As New runL
#End Region
#Region "Window10List_box1 codenew"
#End Region
#Region "Window10List_box1 code"

#End Region

#Region "Window20Window2 codenado"
    ''' <summary>
    ''' The Window20 group starts with its runF, then declares its runDP, runT, runL and runCS in
    ''' that order. Window30 and Window40 repeat the same order.
    ''' </summary>
    Public WithEvents Window20Window20 As New runF
#End Region
#Region "Window20Window2 codenew"
#End Region
#Region "Window20Window2 code"
#End Region

#Region "Window20Double_panel1 codenado"
    Public WithEvents Window20Double_panel10 As New runDP
#End Region
#Region "Window20Double_panel1 codenew"
#End Region
#Region "Window20Double_panel1 code"


#End Region

#Region "Window20Text1 codenado"
    Public WithEvents Window20Text10 As New runT
#End Region
#Region "Window20Text1 codenew"
#End Region
#Region "Window20Text1 code"

#End Region

#Region "Window20List_box1 codenado"
    Public WithEvents Window20List_box10 As New runL
#End Region
#Region "Window20List_box1 codenew"
#End Region
#Region "Window20List_box1 code"

#End Region

#Region "Window20ClientServer1 codenado"
    ''' <summary>
    ''' The runCS comes fifth in this group, after the runL, not second as in Window10.
    ''' </summary>
    Public WithEvents Window20ClientServer10 As New runCS
#End Region
#Region "Window20ClientServer1 codenew"
#End Region
#Region "Window20ClientServer1 code"


#End Region

#Region "Window20Label1 codenado"
    ''' <summary>
    ''' From here, each runLb is declared just before a runT, giving three label/text pairs: Ip,
    ''' Port and Name.
    ''' </summary>
    Public WithEvents Window20Label10 As New runLb
#End Region
#Region "Window20Label1 codenew"
#End Region
#Region "Window20Label1 code"

#End Region

#Region "Window20TextIp0 codenado"
    ''' <summary>
    ''' This field name ends in "Ip0", not in the "10" ending of the neighbouring fields. Handles
    ''' clauses must spell it exactly as written.
    ''' </summary>
    Public WithEvents Window20TextIp0 As New runT
#End Region
#Region "Window20TextIp0 codenew"
#End Region
#Region "Window20TextIp0 code"

#End Region

#Region "Window20Label2 codenado"
    Public WithEvents Window20Label20 As New runLb
#End Region
#Region "Window20Label2 codenew"
#End Region
#Region "Window20Label2 code"

#End Region

#Region "Window20TextPort0 codenado"
    Public WithEvents Window20TextPort0 As New runT
#End Region
#Region "Window20TextPort0 codenew"
#End Region
#Region "Window20TextPort0 code"

#End Region

#Region "Window20Label3 codenado"
    Public WithEvents Window20Label30 As New runLb
#End Region
#Region "Window20Label3 codenew"
#End Region
#Region "Window20Label3 code"

#End Region

#Region "Window20TextName0 codenado"
    Public WithEvents Window20TextName0 As New runT
#End Region
#Region "Window20TextName0 codenew"
#End Region
#Region "Window20TextName0 code"

#End Region

#Region "Window20Button1 codenado"
    ''' <summary>
    ''' The runB is the last object created in the Window20 group.
    ''' </summary>
    Public WithEvents Window20Button10 As New runB
#End Region
#Region "Window20Button1 codenew"
#End Region
#Region "Window20Button1 code"

#End Region

#Region "Window30Window3 codenado"
    ''' <summary>
    ''' The Window30 group repeats the twelve-object layout of Window20, field for field, with "30"
    ''' in every name.
    ''' </summary>
    Public WithEvents Window30Window30 As New runF
#End Region
#Region "Window30Window3 codenew"
#End Region
#Region "Window30Window3 code"


#End Region

#Region "Window30Double_panel1 codenado"
    Public WithEvents Window30Double_panel10 As New runDP
#End Region
#Region "Window30Double_panel1 codenew"
#End Region
#Region "Window30Double_panel1 code"

#End Region

#Region "Window30Text1 codenado"
    Public WithEvents Window30Text10 As New runT
#End Region
#Region "Window30Text1 codenew"
#End Region
#Region "Window30Text1 code"

#End Region

#Region "Window30List_box1 codenado"
    Public WithEvents Window30List_box10 As New runL
#End Region
#Region "Window30List_box1 codenew"
#End Region
#Region "Window30List_box1 code"

#End Region

#Region "Window30ClientServer1 codenado"
    Public WithEvents Window30ClientServer10 As New runCS
#End Region
#Region "Window30ClientServer1 codenew"
#End Region
#Region "Window30ClientServer1 code"

#End Region

#Region "Window30Label1 codenado"
    Public WithEvents Window30Label10 As New runLb
#End Region
#Region "Window30Label1 codenew"
#End Region
#Region "Window30Label1 code"

#End Region

#Region "Window30TextIp0 codenado"
    ''' <summary>
    ''' The Ip, Port and Name text fields keep the same bare-suffix naming as in Window20.
    ''' </summary>
    Public WithEvents Window30TextIp0 As New runT
#End Region
#Region "Window30TextIp0 codenew"
#End Region
#Region "Window30TextIp0 code"

#End Region

#Region "Window30Label2 codenado"
    Public WithEvents Window30Label20 As New runLb
#End Region
#Region "Window30Label2 codenew"
#End Region
#Region "Window30Label2 code"

#End Region

#Region "Window30TextPort0 codenado"
    Public WithEvents Window30TextPort0 As New runT
#End Region
#Region "Window30TextPort0 codenew"
#End Region
#Region "Window30TextPort0 code"

#End Region

#Region "Window30Label3 codenado"
    Public WithEvents Window30Label30 As New runLb
#End Region
#Region "Window30Label3 codenew"
#End Region
#Region "Window30Label3 code"

#End Region

#Region "Window30TextName0 codenado"
    Public WithEvents Window30TextName0 As New runT
#End Region
#Region "Window30TextName0 codenew"
#End Region
#Region "Window30TextName0 code"

#End Region

#Region "Window30Button1 codenado"
    ''' <summary>
    ''' The runB is the last object created in the Window30 group.
    ''' </summary>
    Public WithEvents Window30Button10 As New runB
#End Region
#Region "Window30Button1 codenew"
#End Region
#Region "Window30Button1 code"

#End Region

#Region "Window40Window4 codenado"
    ''' <summary>
    ''' The Window40 group has the same twelve objects in the same order as Window20 and Window30.
    ''' </summary>
    Public WithEvents Window40Window40 As New runF
#End Region
#Region "Window40Window4 codenew"
#End Region
#Region "Window40Window4 code"


#End Region

#Region "Window40Double_panel1 codenado"
    Public WithEvents Window40Double_panel10 As New runDP
#End Region
#Region "Window40Double_panel1 codenew"
#End Region
#Region "Window40Double_panel1 code"

#End Region

#Region "Window40Text1 codenado"
    Public WithEvents Window40Text10 As New runT
#End Region
#Region "Window40Text1 codenew"
#End Region
#Region "Window40Text1 code"

#End Region

#Region "Window40List_box1 codenado"
    Public WithEvents Window40List_box10 As New runL
#End Region
#Region "Window40List_box1 codenew"
#End Region
#Region "Window40List_box1 code"


#End Region

#Region "Window40ClientServer1 codenado"
    ''' <summary>
    ''' Regions are editor-only. The missing "codenew" regions in this group do not change
    ''' compilation or initialization.
    ''' </summary>
    Public WithEvents Window40ClientServer10 As New runCS
#End Region

#Region "Window40ClientServer1 code"


#End Region

#Region "Window40Label1 codenado"
    Public WithEvents Window40Label10 As New runLb
#End Region
#Region "Window40TextIp0 codenado"
    Public WithEvents Window40TextIp0 As New runT
#End Region
#Region "Window40TextIp0 code"

#End Region

#Region "Window40Label2 codenado"
    Public WithEvents Window40Label20 As New runLb
#End Region
#Region "Window40Label2 code"

#End Region

#Region "Window40TextPort0 codenado"
    Public WithEvents Window40TextPort0 As New runT
#End Region
#Region "Window40TextPort0 code"

#End Region

#Region "Window40Label3 codenado"
    Public WithEvents Window40Label30 As New runLb
#End Region
#Region "Window40Label3 code"

#End Region

#Region "Window40TextName0 codenado"
    Public WithEvents Window40TextName0 As New runT
#End Region
#Region "Window40TextName0 code"

#End Region

#Region "Window40Button10 codenado"
    ''' <summary>
    ''' In this group the region name itself ends in "10", so it matches the field name exactly.
    ''' </summary>
    Public WithEvents Window40Button10 As New runB
#End Region
#Region "Window40Button10 code"

#End Region

#Region "_Useful_objects0_Useful_objects codenado"
    ''' <summary>
    ''' The helper group also opens with a runF, separate from the four Window runF instances.
    ''' </summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
#End Region
#Region "_Useful_objects0_Useful_objects codenew"
#End Region
#Region "_Useful_objects0_Useful_objects code"

#End Region


#Region "_Useful_objects0_Screen0 codenado"
    ''' <summary>
    ''' Each PoleznieObj receives a string argument that starts with an underscore. The text matches
    ''' the field's middle part, with spaces where the field name has underscores, for example
    ''' "_Files and paths" for _Useful_objects0_Files_and_paths0.
    ''' </summary>
    Public WithEvents _Useful_objects0_Screen0 As New PoleznieObj("_Screen")
#End Region
#Region "_Useful_objects0_Screen0 codenew"

#End Region

#Region "_Useful_objects0_Files_and_paths0 codenado"
    ''' <summary>
    ''' This instance gets its own string, "_Files and paths", distinct from the other PoleznieObj
    ''' fields.
    ''' </summary>
    Public WithEvents _Useful_objects0_Files_and_paths0 As New PoleznieObj("_Files and paths")
#End Region

#Region "_Useful_objects0_Interrupts0 codenado"
    Public WithEvents _Useful_objects0_Interrupts0 As New PoleznieObj("_Interrupts")
#End Region
#Region "_Useful_objects0_Interrupts0 codenew"

#End Region

#Region "_Useful_objects0_System0 codenado"
    ''' <summary>
    ''' Because every PoleznieObj field is a WithEvents field, a handler must name the specific
    ''' field, such as _Useful_objects0_System0, in its Handles clause.
    ''' </summary>
    Public WithEvents _Useful_objects0_System0 As New PoleznieObj("_System")
#End Region
#Region "_Useful_objects0_System0 codenew"

#End Region

#Region "_Useful_objects0_Registry0 codenado"
    Public WithEvents _Useful_objects0_Registry0 As New PoleznieObj("_Registry")
#End Region

#Region "_Useful_objects0_Call_event0 codenado"
    Public WithEvents _Useful_objects0_Call_event0 As New PoleznieObj("_Call event")
#End Region
#Region "_Useful_objects0_Call_event0 codenew"

#End Region

#Region "_Useful_objects0_Text0 codenado"
    ''' <summary>
    ''' Do not confuse the string "_Text" here with the runT fields named Text in the Window groups;
    ''' they are unrelated objects of different types.
    ''' </summary>
    Public WithEvents _Useful_objects0_Text0 As New PoleznieObj("_Text")
#End Region
#Region "_Useful_objects0_Text0 codenew"

#End Region

#Region "_Useful_objects0_Show_messange0 codenado"
    ''' <summary>
    ''' The constructor string is spelled "_Show messange", matching the field name; any lookup by
    ''' that string must use this exact spelling.
    ''' </summary>
    Public WithEvents _Useful_objects0_Show_messange0 As New PoleznieObj("_Show messange")
#End Region
#Region "_Useful_objects0_Show_messange0 codenew"

#End Region

#Region "_Useful_objects0_Date0 codenado"
    Public WithEvents _Useful_objects0_Date0 As New PoleznieObj("_Date")
#End Region

#Region "_Useful_objects0_Advanced_tools0 codenado"
    ''' <summary>
    ''' This is the last shared object initialized in this file.
    ''' </summary>
    Public WithEvents _Useful_objects0_Advanced_tools0 As New PoleznieObj("_Advanced tools")
#End Region

End Module
