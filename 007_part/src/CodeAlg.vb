' Wires a trial-and-activation window and a second form to shared module-level objects, and
' handles their closing and their trial events. A close request on either form is cancelled,
' turned into a hide, or turned into an application exit. Which one depends on the form's
' CancelClose and MainForm properties and on the shared proj.isCLOSING flag. Every trial handler
' returns at once while RunProj.isINITIALIZATED is set, brackets its work between a new
' PropertysSobyt and its Zavershit call, and ends by running the Refresh handler, which copies the
' Trial1 object's state into the window's labels and text box. MySplitStruct bundles parallel
' string and integer arrays, with constructors that fill different subsets of them.
Partial Module CodeAlg

    ''' <summary>
    ''' WithEvents is needed for the Handles clauses below to attach; the labels and text box that
    ''' follow are only written to, so they are declared without it.
    ''' </summary>
    Public WithEvents Window10Window10 As New runF
    Public WithEvents Window10Trial10 As New runTr
    Public WithEvents Window10ButtonStart0 As New runB
    Public WithEvents Window10ButtonCancel0 As New runB
    Public WithEvents Window10ButtonRefresh0 As New runB
    Public Window10Label10 As New runLb
    Public Window10LabelStart0 As New runLb
    Public Window10Label20 As New runLb
    Public Window10LabelDays0 As New runLb
    Public Window10Label30 As New runLb
    Public Window10LabelRegistr0 As New runLb
    Public Window10Label40 As New runLb
    Public Window10TextID0 As New runT
    Public Window10LabelRemark0 As New runLb
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    ''' <summary>
    ''' Each PoleznieObj is constructed with a name string that matches its field name.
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

#Region "Window10"
    ''' <summary>
    ''' A disposed form whose MainForm passes DaOrNet sets proj.isCLOSING before exiting, so the
    ''' FormClosing handlers, which test that flag, let the other forms close instead of only
    ''' hiding.
    ''' </summary>
    Public Sub Window10Window10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Window10.Disposed
        If DaOrNet(Window10Window10.Props.MainForm) Then
            proj.isCLOSING=True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: CancelClose wins even while the application is closing. Otherwise, a main
    ''' form (MainForm compared case-insensitively with the trans result) or an application already
    ''' closing exits; any other form cancels the close and only hides, so it can be shown again.
    ''' </summary>
    Public Sub Window10Window10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Window10Window10.FormClosing
        If DaOrNet(Window10Window10.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(Window10Window10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            Window10Window10.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            Window10Window10.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Same disposal rule as for Window10, applied to the second form.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING=True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Same three-way closing rule as for Window10, applied to the second form.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If
    End Sub
#End Region

#Region "Trial1"
    Public Sub Window10Window10_Created(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Window10.Created
        ' Every handler in this region returns immediately while RunProj.isINITIALIZATED is true,
        ' so events raised then run no trial calls and no refresh.
        If RunProj.isINITIALIZATED Then Exit Sub
        ' PropertysSobyt is created before the work and Zavershit is called after it, bracketing
        ' the handler; the nested Refresh call opens and closes its own pair inside this one.
        Dim nazvaniPerem As New PropertysSobyt(Window10Window10.MyObj, e, Nothing, "Created")
        ' Creating the window fills its fields straight away; e is passed as Nothing because no
        ' click occurred.
        Window10ButtonRefresh0_Click(Window10ButtonRefresh0, Nothing)
        nazvaniPerem.Zavershit()
    End Sub
    Public Sub Window10Trial10_Activationfailed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Trial10.Activationfailed
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim nazvaniPerem As New PropertysSobyt(Window10Trial10.MyObj, e, Nothing, "Activation failed")
        ' Both activation outcomes reuse Refresh so the labels show the new activation state.
        Window10ButtonRefresh0_Click(Window10ButtonRefresh0, Nothing)
        nazvaniPerem.Zavershit()
    End Sub
    Public Sub Window10Trial10_Activationsuccessul(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Trial10.Activationsuccessul
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim nazvaniPerem As New PropertysSobyt(Window10Trial10.MyObj, e, Nothing, "Activation successul")
        Window10ButtonRefresh0_Click(Window10ButtonRefresh0, Nothing)
        nazvaniPerem.Zavershit()
    End Sub
    Public Sub Window10ButtonStart0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ButtonStart0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim nazvaniPerem As New PropertysSobyt(Window10ButtonStart0.MyObj, e, Nothing, "Click")
        ' Trial1 is reached through its unique name rather than the Window10Trial10 field; the
        ' refresh must follow Trialstart so the labels show the started trial.
        RunProj.GetObjFromUniqName("Window1.Trial1").Props.Trialstart()
        Window10ButtonRefresh0_Click(Window10ButtonRefresh0, Nothing)

        nazvaniPerem.Zavershit()
    End Sub
    Public Sub Window10ButtonCancel0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ButtonCancel0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim nazvaniPerem As New PropertysSobyt(Window10ButtonCancel0.MyObj, e, Nothing, "Click")
        ' Refresh must follow Activationcancel so the registration label reflects the cancelled
        ' state.
        RunProj.GetObjFromUniqName("Window1.Trial1").Props.Activationcancel()
        Window10ButtonRefresh0_Click(Window10ButtonRefresh0, Nothing)

        nazvaniPerem.Zavershit()
    End Sub
    Public Sub Window10ButtonRefresh0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10ButtonRefresh0.Click
        If RunProj.isINITIALIZATED Then Exit Sub
        Dim nazvaniPerem As New PropertysSobyt(Window10ButtonRefresh0.MyObj, e, Nothing, "Click")
        ' Each assignment copies one Trial1 property straight into a control's Text, with no
        ' formatting applied here.
        RunProj.GetObjFromUniqName("Window1.LabelStart").Props.Text = RunProj.GetObjFromUniqName("Window1.Trial1").Props.Trialstarted
        RunProj.GetObjFromUniqName("Window1.TextID").Props.Text = RunProj.GetObjFromUniqName("Window1.Trial1").Props.Iduser
        RunProj.GetObjFromUniqName("Window1.LabelDays").Props.Text = RunProj.GetObjFromUniqName("Window1.Trial1").Props.Daysleft
        RunProj.GetObjFromUniqName("Window1.LabelRegistr").Props.Text = RunProj.GetObjFromUniqName("Window1.Trial1").Props.Activation
        RunProj.GetObjFromUniqName("Window1.LabelRemark").Props.Text = RunProj.GetObjFromUniqName("Window1.Trial1").Props.Remark
        ' Adds a prefix only to a non-empty remark: a Remark of "expired" becomes "Remark:
        ' expired", while an empty one leaves the label blank. The test reads the label back, so
        ' it sees the value just assigned.
        If returnBoolean(RunProj.GetObjFromUniqName("Window1.LabelRemark").Props.Text <> "") Then RunProj.GetObjFromUniqName("Window1.LabelRemark").Props.Text = ("Remark: " & RunProj.GetObjFromUniqName("Window1.LabelRemark").Props.Text)

        nazvaniPerem.Zavershit()
    End Sub
#End Region
End Module

''' <summary>
''' Holds three parallel arrays; each constructor leaves the arrays it does not set as Nothing, so
''' callers must check which ones were filled.
''' </summary>
Public Structure MySplitStruct
    Public splity As String()
    Public texty As String()
    Public indexy As Integer()
    Public Sub New(ByVal splits As String(), ByVal texts As String())
        splity = splits
        texty = texts
    End Sub
    ''' <summary>
    ''' The Boolean argument is ignored and only separates this overload from the two-array one;
    ''' splity stays Nothing and indexy is the single index 0.
    ''' </summary>
    Public Sub New(ByVal nennuzhnaya_peremennaya As Boolean, ByVal ParamArray texts As String())
        texty = texts
        indexy = New Integer() {0}

    End Sub
    Public Sub New(ByVal splits As String(), ByVal texts As String(), ByVal indexs As Integer())
        splity = splits
        texty = texts
        indexy = indexs
    End Sub
    Public Sub New(ByVal texts As String)
        ' The integer 0 is converted implicitly, giving a one-element array that holds the string
        ' "0", alongside one text and index 0.
        splity = New String() {0}
        texty = New String() {texts}
        indexy = New Integer() {0}

    End Sub

End Structure
