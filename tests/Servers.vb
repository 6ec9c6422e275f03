''' <summary>
''' Starts the server stand-in (stubs/Servers) on the port of host/App.config's baidu_api, on a copy of its data
''' file, once for the test run, unless one already answers there; it is stopped when the run ends.
''' </summary>
Public Module Servers
    Private server As Process

    Public Sub EnsureStarted()
        If server IsNot Nothing Then Return
        Dim port As Integer = New Uri(Configuration.ConfigurationManager.AppSettings("baidu_api")).Port
        Try
            Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                Return
            End Using
        Catch ex As Net.Sockets.SocketException
        End Try
        Dim dir = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Servers", "bin", "Debug", "net48"))
        Dim data = IO.Path.Combine(IO.Path.GetTempPath(), Db.Unique("tms-data-") & ".json")
        IO.File.Copy(IO.Path.Combine(dir, "data.json"), data)
        server = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(dir, "Servers.exe") & """ " & port & " """ & data & """") With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not server.HasExited Then server.Kill()
        For i As Integer = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub
End Module
