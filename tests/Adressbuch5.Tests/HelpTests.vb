Imports System.Net.Sockets

' Update check against the stand-in server, the Info window and help.
Public Class HelpTests

    ''' <summary>
    ''' Writes the version into Adressbuch/Version.txt under a new temp folder and points UpdateUrl
    ''' at a free loopback port. It optionally serves the folder with python3, starts the update
    ''' check, and returns the first dialog text, or "" if none appears.
    ''' </summary>
    Private Shared Function Meldung(f As Global.Adressbuch5.Adressbuch5, version As String, server As Boolean) As String
        Dim ordner = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(Path.Combine(ordner, "Adressbuch"))
        File.WriteAllText(Path.Combine(ordner, "Adressbuch", "Version.txt"), version)
        ' Binding port 0 lets the system pick a free port; stopping the listener frees it again
        ' for the python server.
        Dim frei As New TcpListener(Net.IPAddress.Loopback, 0)
        frei.Start()
        Dim port = CType(frei.LocalEndpoint, Net.IPEndPoint).Port
        frei.Stop()
        Global.Adressbuch5.My.MySettings.Default("UpdateUrl") = "http://127.0.0.1:" & port & "/Adressbuch/Version.txt"
        Dim python As Process = Nothing
        If server Then
            python = Process.Start(New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & port) With {.WorkingDirectory = ordner, .UseShellExecute = False})
            ' Tries to connect up to 100 times, 100 ms apart, so the check starts only once the
            ' server accepts connections.
            For i = 1 To 100
                Try
                    Using New TcpClient("127.0.0.1", port)
                    End Using
                    Exit For
                Catch ex As SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        End If
        Try
            ' Clearing first makes Dialoge(0) this check's own message.
            Ui.Dialoge.Clear()
            Ui.Antworten(Ui.Drücke("OK"))
            f.RibbonButton20.PerformClick()
            ' Waits at most 50 times 100 ms for the message.
            For i = 1 To 50
                Ui.Warten(100)
                If Ui.Dialoge.Count > 0 Then Return Ui.Dialoge(0)
            Next
            Return ""
        Finally
            ' The server is killed in Finally, so it stops even when the click throws.
            If python IsNot Nothing Then python.Kill()
        End Try
    End Function

    <Fact>
    Public Sub UpdateCheckComparesTheServersVersion()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Dim eigene = Global.Adressbuch5.My.MyProject.Application.Info.Version.ToString()
                   Assert.Contains("Deine Version ist aktuell", Meldung(f, eigene, True))
                   Assert.False(Global.Adressbuch5.My.MyProject.Forms.Update1.Visible)
                   Assert.Contains("Es ist ein Update verfügbar", Meldung(f, "9.9.9.9", True))
                   Assert.True(Global.Adressbuch5.My.MyProject.Forms.Update1.Visible)
                   Assert.Equal("", Meldung(f, eigene, False))
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsTheVersionAndHelpRunsThrough()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.InfoToolStripMenuItem.PerformClick()
                   Dim info = Global.Adressbuch5.My.MyProject.Forms.Info
                   Assert.True(info.Visible)
                   Assert.Equal("Version " & Global.Adressbuch5.My.MyProject.Application.Info.Version.ToString(), info.LabelVersion.Text)
                   f.ToolStripButton10.PerformClick()
               End Sub)
    End Sub
End Class
