Imports System.Net

''' <summary>
''' Starts the texture-site stand-in (stubs/TextureSite, copied beside the tests) once, and points
''' the program's downloads at it, or at a port where nothing listens.
''' </summary>
Friend Module Site
    Private mServer As Process
    Private mPort As Integer

    Friend ReadOnly Property Folder As String
        Get
            Return IO.Path.Combine(Application.StartupPath, "site", "train_texture", "compose_data")
        End Get
    End Property

    Friend Sub Up()
        If mServer Is Nothing Then
            mPort = FreePort()
            mServer = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(Application.StartupPath, "TextureSite.exe") & """ " & mPort) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() mServer.Kill()
            mServer.StandardOutput.ReadLine()
        End If
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", mPort)
    End Sub

    Friend Sub Down()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", FreePort())
    End Sub

    Private Function FreePort() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Function
End Module
