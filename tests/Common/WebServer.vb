' Starts the stand-in web server (stubs/WebServer) once per test run on a free port with the https
' sites' certificate, and points the program's HTTP proxy at it, as start.sh does. The server ends
' with the test run.
Imports System.IO

Public Module WebServer
    ''' <summary>The server's folder, which holds the sites it serves.</summary>
    Public ReadOnly Folder As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/WebServer/bin/Debug/net48"))
    Private server As Process

    Public Sub Start()
        If server IsNot Nothing Then Return
        ' The https sites' certificate, and the trust store that holds its authority, which the
        ' program reads from XDG_CONFIG_HOME.
        Dim config As String = Directory.CreateDirectory(Path.Combine(Ui.TempFolder(), "config")).FullName
        Process.Start("bash", """" & Path.Combine(Folder, "certificate.sh") & """ """ & config & """").WaitForExit()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", config)
        server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Folder, "WebServer.exe") & """ 0 """ & Path.Combine(config, "site.pfx") & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & server.StandardOutput.ReadLine())
    End Sub

    ''' <summary>Stops the server: the sites no longer answer.</summary>
    Public Sub [Stop]()
        server.StandardInput.Close()
        server.WaitForExit(10000)
    End Sub
End Module
