Imports PelvoTix

''' <summary>
''' The FTP client against an FTP server on this machine (pyftpdlib).
''' </summary>
Public Class LCftpClientTests

    <Fact>
    Public Sub AFileIsUploadedListedDownloadedAndDeleted()
        Dim root As String = Path.Combine(Path.GetTempPath(), "PelvoTixTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(root)
        ' Binding to port 0 lets the system pick a free port. The listener is stopped at once so
        ' pyftpdlib can take that port.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = DirectCast(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()

        ' pyftpdlib serves the root folder on loopback with write access (-w) for the user tester
        ' with password secret. Stderr is redirected so the server's log doesn't reach the test
        ' output.
        Dim serverStart As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -d """ & root & """ -u tester -P secret") With {.UseShellExecute = False, .RedirectStandardError = True}
        Using server As Process = Process.Start(serverStart)
            Try
                ' The server takes a moment to start, so connecting is retried up to 50 times at
                ' 200 ms. A refused connection raises SocketException, which only triggers another
                ' wait.
                For wait As Integer = 1 To 50
                    Try
                        Using probe As New Net.Sockets.TcpClient("127.0.0.1", port)
                        End Using
                        Exit For
                    Catch ex As Net.Sockets.SocketException
                        Threading.Thread.Sleep(200)
                    End Try
                Next

                Dim ftp As New LCftpClient("127.0.0.1:" & port, "tester", "secret")
                ' The local file is written in the parent of the served root, so the server's
                ' listing shows only what was uploaded.
                Dim local As String = Path.Combine(root, "..", Guid.NewGuid.ToString("N") & ".txt")
                File.WriteAllText(local, "REG_details")
                Assert.True(ftp.Upload(local, "REG_1.txt"))
                Assert.Contains("REG_1.txt", ftp.ListDirectory(""))

                Dim copy As String = Path.GetTempFileName
                ftp.Download("REG_1.txt", copy, True)
                Assert.Equal("REG_details", File.ReadAllText(copy))

                ftp.FtpDelete("REG_1.txt")
                Assert.DoesNotContain("REG_1.txt", ftp.ListDirectory(""))
                ' After the delete, downloading the same name must throw WebException or a type
                ' derived from it.
                Assert.ThrowsAny(Of Net.WebException)(Sub() ftp.Download("REG_1.txt", copy, True))
            Finally
                ' Killing the server in Finally stops it even when an assertion fails.
                server.Kill()
            End Try
        End Using
    End Sub

End Class
