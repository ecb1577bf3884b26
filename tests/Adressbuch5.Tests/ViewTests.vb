' Drives the main window through the Ui harness. Each in-process test runs on the harness's UI
' thread, starts from cleared registry values and settings, queues dialog answers before the click
' that opens the dialog, and checks the texts that Ui records in Dialoge. When a message box has
' no queued answer, the harness's timer closes it but still records its text. Ui.Öffnen after
' Dispose builds a new window without that reset, so whatever a save stored carries over to the
' next start.
Imports System.Drawing
Imports System.Windows.Forms

' Default settings, birthday reminder, sound, quick access
' toolbar, exit, status bar and hover.
Public Class ViewTests

    <Fact>
    Public Sub DefaultSettingsShowAllColumnsInTheLanguageInArial12BlackOnWhite()
        Ui.Run(Sub()
                   ' Ui.Start writes englisch as the Sprache registry value before opening, which
                   ' is why the restored header must read Street.
                   Dim f = Ui.Start(sprache:="englisch")
                   Dim g = f.DataGridView1
                   g.Columns(3).Visible = False
                   f.Column2.HeaderText = "X"
                   g.ForeColor = Color.Red
                   g.RowsDefaultCellStyle.BackColor = Color.Beige
                   g.DefaultCellStyle.Font = New Font("Courier New", 20)
                   ' Each change above alters a different default, so this one click must restore
                   ' visibility, header text, font, fore color and row back color together.
                   f.StandardeinstellungToolStripMenuItem1.PerformClick()
                   Assert.True(g.Columns(3).Visible)
                   Assert.Equal("Street", f.Column2.HeaderText)
                   Assert.Equal("Arial", f.ToolStripComboBox1.Text)
                   Assert.Equal(12, g.DefaultCellStyle.Font.SizeInPoints)
                   Assert.Equal(Color.Black.ToArgb(), g.ForeColor.ToArgb())
                   Assert.Equal(Color.White.ToArgb(), g.RowsDefaultCellStyle.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub BirthdayReminderWhenSwitchedOnAndAtTheNextStart()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Dora", "", "", "", "", Date.Today.AddDays(10).ToShortDateString())
                   f.DataGridView1.Rows.Add("Anna", "", "", "", "", Date.Today.AddDays(1).ToShortDateString())
                   ' Born 30 years ago plus two days: the reminder must match on day and month
                   ' alone, so Bob counts as two days away; Dora at ten days is not asserted.
                   f.DataGridView1.Rows.Add("Bob", "", "", "", "", Date.Today.AddYears(-30).AddDays(2).ToShortDateString())
                   ' The first click switches the reminder on and checks at once; the click after
                   ' the asserts switches it off again.
                   f.RibbonButton15.PerformClick()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Anna hat morgen Geburtstag!"))
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Bob hat übermorgen Geburtstag!"))
                   f.RibbonButton15.PerformClick()
                   Ui.Dialoge.Clear()
                   ' With the reminder off, this menu item must raise no dialog at all.
                   f.ErinnerungToolStripMenuItem.PerformClick()
                   Assert.Empty(Ui.Dialoge)
                   f.RibbonButton15.PerformClick()
                   Dim datei = Ui.NeueDatei(".txt")
                   Ui.Antworten(Ui.Datei(datei))
                   ' Saving with the reminder on must keep it, so that both a new start and
                   ' reopening the saved file remind again.
                   f.RibbonButton30.PerformClick()
                   f.Dispose()
                   Ui.Dialoge.Clear()
                   ' Öffnen skips the reset, so the new window starts with what the save stored
                   ' and must remind during its own start.
                   f = Ui.Öffnen()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Anna hat morgen Geburtstag!"))
                   Ui.Dialoge.Clear()
                   Ui.Antworten(Ui.Datei(datei))
                   f.ÖffnenToolStripMenuItem.PerformClick()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Anna hat morgen Geburtstag!"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SoundButtonMutesAndIsKeptOverSaveAndRestart()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Anna")
                   ' Kept to show that the button swaps its image, not only its checked state.
                   Dim bild = f.RibbonButton16.Image
                   f.RibbonButton16.PerformClick()
                   Assert.True(f.RibbonButton16.Checked)
                   Assert.NotSame(bild, f.RibbonButton16.Image)
                   Ui.Antworten(Ui.Datei(Ui.NeueDatei(".txt")))
                   f.RibbonButton30.PerformClick()
                   ' ton is checked after each save: aus while muted, ein after unmuting.
                   Assert.Equal("aus", Global.Adressbuch5.My.MySettings.Default.ton)
                   f.Dispose()
                   f = Ui.Öffnen()
                   Assert.True(f.RibbonButton16.Checked)
                   f.RibbonButton16.PerformClick()
                   ' No file answer is queued here; the harness closes any dialog this save opens
                   ' without an answer.
                   f.RibbonButton30.PerformClick()
                   Assert.Equal("ein", Global.Adressbuch5.My.MySettings.Default.ton)
               End Sub)
    End Sub

    <Fact>
    Public Sub QuickAccessToolbarHidesAndComesBackWithTheDefaults()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   ' RibbonButton48 hides the toolbar; both RibbonButton18 and the defaults button
                   ' RibbonButton34 must bring it back.
                   f.RibbonButton48.PerformClick()
                   Assert.False(f.Ribbon1.QuickAcessToolbar.Visible)
                   f.RibbonButton18.PerformClick()
                   Assert.True(f.Ribbon1.QuickAcessToolbar.Visible)
                   f.RibbonButton48.PerformClick()
                   f.RibbonButton34.PerformClick()
                   Assert.True(f.Ribbon1.QuickAcessToolbar.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksCancelStaysNoClosesAndKeepsThePlace()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   ' Cancel in the save question must leave the window open.
                   Ui.Antworten(Ui.Drücke("Cancel"))
                   f.BeendenToolStripMenuItem1.PerformClick()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Sollen Ihre Änderungen gespeichert werden?"))
                   Assert.False(f.IsDisposed)
                   f.Location = New Point(21, 32)
                   f.Size = New Size(900, 600)
                   Ui.Antworten(Ui.Drücke("No"))
                   ' No skips saving the data, yet closing must still store the window's place and
                   ' size.
                   f.ToolStripButton11.PerformClick()
                   Assert.True(f.IsDisposed)
                   Dim s = Global.Adressbuch5.My.MySettings.Default
                   ' Reload reads the persisted values back, so the asserts check what was written
                   ' out, not the in-memory copy.
                   s.Reload()
                   Assert.Equal(New Point(21, 32), s.Fensterposition)
                   Assert.Equal(900, s.Fensterbreite)
                   Assert.Equal(600, s.Fensterhöhe)
               End Sub)
    End Sub

    ' Yes saves and then runs End, which ends the process: so the built program runs in a child
    ' process on its own display, and xdotool clicks the quick access "Schließen" and "Yes".
    <Fact>
    Public Sub ExitYesSavesAndEndsTheProgram()
        ' A fresh folder serves as HOME for the child, so its registry and files stay apart from
        ' the test's own.
        Dim h = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName
        Dim datei = Path.Combine(h, "b.txt")
        File.WriteAllText(datei, "Name;Straße" & vbCrLf & "Anna;Weg 1" & vbCrLf)
        ' Mono keeps registry values as XML under HOME; this preset Dateiname makes the program
        ' load the file at start.
        Dim reg = Directory.CreateDirectory(Path.Combine(h, ".mono/registry/CurrentUser/software/mellezo/adressbuch")).FullName
        File.WriteAllText(Path.Combine(reg, "values.xml"), "<values><value name=""Dateiname"" type=""string"">" & datei & "</value></values>")
        ' Starts the program in the background, waits for a window whose title contains Schlie,
        ' clicks it, then clicks the Yes button of the following question and waits for the
        ' program, whose exit status becomes the script's.
        Dim skript = "mono Adressbuch5.exe & p=$!; xdotool search --sync --onlyvisible --name Schlie >/dev/null; sleep 2; " &
            "xdotool mousemove --window $(xdotool search --onlyvisible --name Schlie) 5 5 click 1; " &
            "xdotool mousemove --window $(xdotool search --sync --onlyvisible --name '^Yes$') 5 5 click 1; wait $p"
        ' timeout limits the whole run to 60 seconds and xvfb-run -a picks a free virtual display;
        ' the working directory is the program's build output, relative to the test binaries.
        Dim start As New ProcessStartInfo("timeout", "60 xvfb-run -a sh -c """ & skript & """") With {
            .UseShellExecute = False,
            .WorkingDirectory = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../Adressbuch5/src/bin/Debug/net48")}
        start.EnvironmentVariables("HOME") = h
        Dim p = Process.Start(start)
        p.WaitForExit()
        ' Zero needs the script to finish in time and the program to exit with zero.
        Assert.Equal(0, p.ExitCode)
        ' The row was written with only two fields, so the trailing empty fields show that the
        ' program rewrote the file on Yes.
        Assert.Contains("Anna;Weg 1;;;;;;;;;", File.ReadAllText(datei))
    End Sub

    <Fact>
    Public Sub StatusBarTimeHoverAndChoices()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Anna")
                   f.DataGridView1.Rows.Add("Bob")
                   ' Selecting the second row and then raising Click must copy that row's name
                   ' into the status bar.
                   f.DataGridView1.CurrentCell = f.DataGridView1(0, 1)
                   Ui.Löse(f.DataGridView1, "Click")
                   Assert.Equal("Bob", f.ToolStripStatusLabel2.Text)
                   ' Long enough for a clock tick to refresh Label3, which must lie no more than
                   ' three seconds behind the current time.
                   Ui.Warten(1200)
                   Assert.InRange(Date.Now.TimeOfDay - Date.Parse(f.Label3.Text).TimeOfDay, TimeSpan.Zero, TimeSpan.FromSeconds(3))
                   Assert.Equal(f.Label3.Text, f.ToolStripStatusLabel4.Text)
                   Ui.Löse(f.Label1, "MouseHover")
                   Assert.Equal(Color.DarkBlue, f.Label1.ForeColor)
                   Assert.True(f.Label1.Font.Italic)
                   ' Hovering Label2 or Panel1 must reset Label1 to CornflowerBlue; Label1 is set
                   ' to black in between so that the Panel1 reset shows.
                   Ui.Löse(f.Label2, "MouseHover")
                   Assert.Equal(Color.CornflowerBlue, f.Label1.ForeColor)
                   f.Label1.ForeColor = Color.Black
                   Ui.Löse(f.Panel1, "MouseHover")
                   Assert.Equal(Color.CornflowerBlue, f.Label1.ForeColor)
                   f.ToolStripComboBox1.SelectedIndex = 0
                   f.ToolStripComboBox2.SelectedIndex = 3
                   Ui.Dialoge.Clear()
                   ' Ui joins a dialog's title, message and control texts with bars, so the
                   ' bar-wrapped checks match whole fields: the first dialog names the chosen
                   ' font, and the second holds 14 for the size at index 3.
                   Ui.Löse(f.Label4, "Click")
                   Assert.Equal(2, Ui.Dialoge.Count)
                   Assert.Contains("|" & f.ToolStripComboBox1.Text & "|", Ui.Dialoge(0))
                   Assert.Contains("|14|", Ui.Dialoge(1))
               End Sub)
    End Sub
End Class
