' The program's start: Initial builds the windows, then the message loop runs until the main
' window is closed.
Module Start
    Sub Main()
        Initial()
        Application.Run()
    End Sub
End Module
