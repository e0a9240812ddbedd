' Stand-in for the builder's run-time library: the project's state and the progress window
' that Initial shows while it builds the windows.
Imports System.ComponentModel
Public Module peremens2
    Public proj As Object = New ProjectState
    Public ProgressForm As New Window9.ProgressWindow

    ''' <summary>
    ''' A browser's link that asks for a new window: with OpenNewWindowLink "InCurrentBrowser" it
    ''' opens in the same browser, at the link that the browser last showed (lastLink).
    ''' </summary>
    Public Sub WebBrowser_NewWindowNado(sender As Object, e As CancelEventArgs)
        If UCase(sender.Props.OpenNewWindowLink) <> "INCURRENTBROWSER" Then Return
        e.Cancel = True
        sender.Props.Url = sender.lastLink
    End Sub
End Module

Public Class ProjectState
    ''' <summary>Set once the main window is gone, so that every other window closes too.</summary>
    Public isCLOSING As Boolean
End Class

Namespace Window9
    ''' <summary>The run-time's own window: the progress shown while Initial builds the program.</summary>
    Public Class ProgressWindow
        Inherits Form
        Public Label1 As New System.Windows.Forms.Label With {.Dock = DockStyle.Top}
        Public ProgressBar1 As New System.Windows.Forms.ProgressBar With {.Dock = DockStyle.Bottom}
        Public ProgressBarValue As Integer

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            ClientSize = New Size(240, 50)
            Controls.Add(Label1)
            Controls.Add(ProgressBar1)
        End Sub
    End Class
End Namespace
