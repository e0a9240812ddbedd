' Stand-in for the builder's run-time library: what the objects that are not controls (memory
' objects, useful objects, dialogs, timers, ...) share with the controls: their descriptor, Load,
' RaiseCreate.
Imports System.ComponentModel

Public Class RunComponent
    Inherits Component
    Public MyObj As Object

    Public Sub Load()
    End Sub

    ''' <summary>Initial raises every object's Created; no program handles it on these objects.</summary>
    Public Sub RaiseCreate()
    End Sub

    ''' <summary>Initial raises every object in turn; one that is not drawn has nothing to raise.</summary>
    Public Sub BringToFront()
    End Sub
End Class

''' <summary>The Props that every object that is not a control has.</summary>
Public Class ComponentProps
    Public Property Name As String
    Public Property Index As String = "0"
    Public Property Tag As String
    Public Property Enabled As String
    Public Property X As Integer
    Public Property Y As Integer
End Class

''' <summary>What the colour, font and save dialogs share: Showdialog, and whether it was cancelled.</summary>
Public Class DialogProps(Of T As {CommonDialog, New})
    Inherits ComponentProps
    Protected ReadOnly dialog As New T

    ''' <summary>"Yes" when the last Showdialog was closed without a choice.</summary>
    Public ReadOnly Property Wascancel As String = "No"

    ''' <summary>Shows the dialog; the choice becomes its values.</summary>
    Public Sub Showdialog()
        If TypeOf dialog Is FileDialog Then StartIn(CType(CObj(dialog), FileDialog))
        _Wascancel = YesNo(dialog.ShowDialog() <> DialogResult.OK)
    End Sub
End Class
