' Handles closing, disposal, startup and the Enter key for two form instances of runF. When a form
' is disposed and its MainForm property passes DaOrNet, the code sets proj.isCLOSING and exits the
' application. The FormClosing handlers read that same flag, so a later close exits instead of
' only hiding the form. The Created handler and the Text1 KeyDown handler do nothing while
' RunProj.isINITIALIZATED is true. Otherwise each wraps its work in a PropertysSobyt object, and
' Zavershit ends it.
Partial Module CodeAlg

#Region "Форма: Window10Window10"
    '   ** Объявление переменных класса:
    Public WithEvents Window10Window10 As New runF
    '   ** Завершение формы и выход из программы
    Public Sub Window10Window10_DisposedEnd(sender As Object, e As EventArgs) Handles Window10Window10.Disposed
        '  *** Присвоение событию закрытие формы
        If DaOrNet(Window10Window10.Props.MainForm) Then
            ' The flag is set before Application.Exit so that, as Exit closes the remaining forms,
            ' their FormClosing handlers take the exit branch rather than cancel.
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: CancelClose wins first, then a MainForm value matching trans("Да") in
    ''' any case, or a set isCLOSING flag, hides the form and exits.
    ''' </summary>
    Public Sub Window10Window10_FormClosingNado(sender As Object, e As FormClosingEventArgs) Handles Window10Window10.FormClosing
        '   ***** Обработка событий закрытия
        If DaOrNet(Window10Window10.Props.CancelClose) Then
            '   *** Отмена закрытия формы
            e.Cancel = True
        ElseIf UCase(Window10Window10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            Window10Window10.Hide()
            Application.Exit()
        Else
            ' A form that is not the main form cancels the close and only hides, so this instance
            ' stays alive and is not disposed.
            e.Cancel = True
            Window10Window10.Hide()
        End If
    End Sub
#End Region
#Region "Форма: Useful_objects0"
    '   ** Объявление переменных класса:
    Public WithEvents _Useful_objects0_Useful_objects0 As New runF
    '   ** Завершение формы и выход из программы
    Public Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As Object, e As EventArgs) Handles _Useful_objects0_Useful_objects0.Disposed
        '  *** Присвоение событию закрытие формы
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub
    ''' <summary>
    ''' This form follows the same close rules as Window10Window10, checked against its own Props.
    ''' </summary>
    Public Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As Object, e As FormClosingEventArgs) Handles _Useful_objects0_Useful_objects0.FormClosing
        '   ***** Обработка событий закрытия
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.CancelClose) Then
            '   *** Отмена закрытия формы
            e.Cancel = True
        ElseIf UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
            _Useful_objects0_Useful_objects0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Useful_objects0_Useful_objects0.Hide()
        End If
    End Sub
#End Region
#Region "Форма: Window10"
    '   ** Событие при создании формы
    Public Sub Window10Window10_Created(sender As Object, e As EventArgs) Handles Window10Window10.Created
        ' The empty Then branch ignores the event while initialization is flagged.
        If RunProj.isINITIALIZATED Then
        Else
            '   *** Инициализация объекта события...
            Dim sobytie As New PropertysSobyt(Window10Window10.MyObj, e, Nothing, "Created")
            ' On creation, the code first runs the table's size-change handler and then ButtonGo's
            ' click handler, as if the user had pressed it.
            Window10Table10_Sizechanged(Window10Table10, Nothing)

            Window10ButtonGo0_Click(Window10ButtonGo0, Nothing)
            sobytie.Zavershit()
        End If
    End Sub
#End Region
#Region "Элемент: Table1"
    '   *** Описание класса:
    Public WithEvents Window10Table10 As New runTl
#End Region

#Region "Объект: Text1"
    '   *** Описание класса:
    Public WithEvents Window10Text10 As New runT
    '   ** Событие при нажатии клавиш
    Public Sub Window10Text10_Keydown(sender As Object, e As KeyEventArgs) Handles Window10Text10.KeyDown
        If RunProj.isINITIALIZATED Then
        Else
            '   *** Инициализация объекта события...
            Dim sobytie As New PropertysSobyt(Window10Text10.MyObj, e, Nothing, "Key down")
            ' The key is read from the object found by unique name "Window1.Text1", not from e. If
            ' its Keypressed value equals "enter" in any case, the ButtonGo click logic runs.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Text1").Props.Keypressed) = UCase("enter")) Then
                Window10ButtonGo0_Click(Window10ButtonGo0, Nothing)
            End If
            sobytie.Zavershit()
        End If
    End Sub
#End Region
#Region "Объект: ButtonGo"
    '   *** Описание класса:
    Public WithEvents Window10ButtonGo0 As New runB
#End Region

End Module
