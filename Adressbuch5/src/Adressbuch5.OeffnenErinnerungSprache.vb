' Loads a semicolon-separated address list into DataGridView1, saves it again, moves rows up and
' down, shows birthday reminders and switches the interface to German. On open, the file's lines
' become grid rows, Überschriften_lesen turns the first row into column headers and removes it,
' erinnerung then checks birthdays, and fonts, colors and hidden columns are applied from
' My.Settings. Saving writes the grid through GridboxSave or the Save As handler, then stores the
' file path and language in the registry and the reminder and sound toggles in My.Settings.
' Several pieces of state are shared across these methods. ToolStripStatusLabel1 holds the current
' file path, langu holds the language word, RibbonButton15 switches reminders on, and a checked
' RibbonButton16 means sound is off.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Text
Imports System.Net.Mail
Imports System.Math
Partial Public Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        ' With On Error Resume Next, a failing statement is skipped and the handler goes on with
        ' the next one, so errors never reach the user and later steps still run.
        On Error Resume Next
        Using MyOpenFileDialog As New OpenFileDialog
            MyOpenFileDialog.Filter = "Textdokument (*.txt)|*.txt|WordPad-Dokument (*.rtf)|*.rtf|OpenOffice Dokument (*.odt)|*.odt|Excel Dokument (*.xlsx)|*.xlsx|Word Dokument (*.docx)|*.docx|Alle Dateien (*.*)|*.*"
            If MyOpenFileDialog.ShowDialog = DialogResult.OK Then
                ' The grid is emptied only once a file is chosen, so cancelling keeps it.
                DataGridView1.Rows.Clear()
                ' The New handler runs after the grid is cleared and before any rows are read, so
                ' whatever it resets cannot touch the loaded data.
                NeuToolStripMenuItem_Click(sender, e)
                ' Guards against the chosen file being gone by the time it is read.
                If System.IO.File.Exists(MyOpenFileDialog.FileName) = True Then
                    Dim FileName As String = MyOpenFileDialog.FileName
                    Dim sAbsolutePath As String
                    sAbsolutePath = Path.GetFullPath(MyOpenFileDialog.FileName)
                    ' The full path shown here is the target that the Save handler later reuses
                    ' without asking.
                    ToolStripStatusLabel1.Text = sAbsolutePath
                    ' The whole file is read with the system's default encoding and split on CR LF
                    ' only, so a file using bare LF line breaks arrives as a single string and
                    ' becomes one row.
                    Dim s As String() = Strings.Split _
                  (My.Computer.FileSystem.ReadAllText(FileName, System.Text.Encoding.Default), vbNewLine)

                    With Me.DataGridView1
                        For Each x As String In s
                            Dim f() As String

                            f = x.Split(";")
                            ' Empty and whitespace-only lines add no row, including the empty
                            ' piece left after a trailing line break.
                            If x.Trim.Length > 0 Then
                                f = x.Split(";")

                                ' Example with 10 columns: a line with three fields grows to 10
                                ' entries, the last seven being Nothing, and a line with 12 fields
                                ' loses its last two.
                                ReDim Preserve f(DataGridView1.ColumnCount - 1) 'correction for incomplete row like 3 columns intEad of 4

                                ' Rows.Add fills the cells in column order from the array.
                                .Rows.Add(f)

                            End If

                        Next

                    End With

                End If
            Else
                ' Cancelling skips the header read, the reminders and the styling below.
                Exit Sub
            End If
        End Using

        'spaltenüberschriftenauslesen
        Überschriften_lesen(sender, e)
        ' Reminders run only when stored as "ein". They check the rows just loaded, after
        ' Überschriften_lesen has removed the header row.
        If My.Settings.erinnerung = "ein" Then
            ' RibbonButton15 is the reminder toggle; Save writes its state back as "ein" or "aus".
            RibbonButton15.Checked = True
            erinnerung(sender, e)
        End If
        If My.Settings.ton = "aus" Then
            ' "aus" means muted: a checked RibbonButton16 stops the move handlers from playing
            ' their click sound.
            RibbonButton16.Checked = True
            RibbonButton16.Image = My.Resources._1453764859_Music3
        End If
        ' Reload rereads the stored settings and discards unsaved changes. The font, colors and
        ' column flags below use those stored values, while the reminder and sound flags above
        ' were read before it.
        My.Settings.Reload()
        Dim schrift As String = My.Settings.schrift

        'Methode Größe der Schrift
        Dim schriftgröße As Integer = My.Settings.schriftgröße
        With Me.DataGridView1.DefaultCellStyle
            ' The cell font uses the regular style and the header font the bold style, both at the
            ' stored family and size.
            .Font = New Font(schrift, schriftgröße, FontStyle.Regular) 'schriftart, größe, formatierung(bold, italic, regular)
        End With
        With Me.DataGridView1.ColumnHeadersDefaultCellStyle
            .Font = New Font(schrift, schriftgröße, FontStyle.Bold) 'schriftart, größe, formatierung(bold, italic, regular)
        End With
        ' The combo box shows the font name in use, so it matches the grid.
        ToolStripComboBox1.Text = schrift

        ' The stored integer is an ARGB value that FromArgb unpacks into alpha, red, green and
        ' blue.
        Dim farbe As Color = Color.FromArgb(My.Settings.farbe)

        DataGridView1.ForeColor = farbe
        Dim hintergrundfarbe As Color = Color.FromArgb(My.Settings.hintergrund)
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = hintergrundfarbe

        ' Applied after Überschriften_lesen has read the headers, because Überschriften_lesen reads
        ' headers only for visible columns.
        If My.Settings.spalte0aus = True Then
            DataGridView1.Columns(0).Visible = False
        End If
        If My.Settings.spalte1aus = True Then
            DataGridView1.Columns(1).Visible = False
        End If
        If My.Settings.spalte2aus = True Then
            DataGridView1.Columns(2).Visible = False
        End If
        If My.Settings.spalte3aus = True Then
            DataGridView1.Columns(3).Visible = False
        End If
        If My.Settings.spalte4aus = True Then
            DataGridView1.Columns(4).Visible = False
        End If
        If My.Settings.spalte5aus = True Then
            DataGridView1.Columns(5).Visible = False
        End If
        If My.Settings.spalte6aus = True Then
            DataGridView1.Columns(6).Visible = False
        End If
        If My.Settings.spalte7aus = True Then
            DataGridView1.Columns(7).Visible = False
        End If
        If My.Settings.spalte8aus = True Then
            DataGridView1.Columns(8).Visible = False
        End If
        If My.Settings.spalte9aus = True Then
            DataGridView1.Columns(9).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes to the file that was last opened or saved if there is one, and otherwise defers to
    ''' Save As. In both cases it then stores the path, language and toggles.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        On Error Resume Next
        'Überprüfung, ob vorher schon einmal eine Datei gespeichert wurde
        If ToolStripStatusLabel1.Text <> "" Then
            ' The status bar path becomes the target, so no dialog is shown on this branch.
            SaveFileDialog1.FileName = ToolStripStatusLabel1.Text
            With SaveFileDialog1
                .Filter = "Textdateien (*.txt)|*.txt|Worddateien (*.doc)|*.doc|Alle Dateien (*.*)|*.*"
                ' If GridboxSave returns False, the handler leaves before anything is written to
                ' the registry or the settings.
                If Not GridboxSave(ListBox1, SaveFileDialog1.FileName) Then Exit Sub
                My.Settings.Save()
            End With
        Else
            ' With no known path, the Save As handler picks the file.
            SpeichernUnterToolStripMenuItem_Click(sender, e)
        End If
        ' Both branches leave the path in SaveFileDialog1.FileName, which makes it the value
        ' stored below.
        Dim dateiname = SaveFileDialog1.FileName
        ' The file name and the language are written to the current user's registry on every save,
        ' whichever branch ran. A cancelled or failed Save As leaves the status bar empty and the
        ' stored file name as it was.
        If ToolStripStatusLabel1.Text <> "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Dateiname", dateiname)

        ' langu holds a word such as "deutsch" (set by the German menu item) or "englisch", which
        ' erinnerung checks.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Sprache", langu)
        If RibbonButton15.Checked = True Then
            ' Stored as the string that the Open handler compares against to decide whether to run
            ' reminders.
            My.Settings.erinnerung = "ein"
        ElseIf RibbonButton15.Checked = False Then
            My.Settings.erinnerung = "aus"
        End If
        If RibbonButton16.Checked = True Then
            ' The mapping is inverted: checked means the sound is off, and the icon is switched to
            ' match.
            My.Settings.ton = "aus"
            RibbonButton16.Image = My.Resources._1453764859_Music3
        Else
            My.Settings.ton = "ein"
            RibbonButton16.Image = My.Resources._1453764859_Music
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Forwards to the Save handler, so both entry points share its logic.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub HintergrunfarbeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HintergrunfarbeToolStripMenuItem.Click
        On Error Resume Next
        ' The dialog result is not checked, so after a cancel the header takes whatever color the
        ' dialog last held.
        ColorDialog1.ShowDialog()
        ' Changes the header background color to the color specified
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = ColorDialog1.Color
    End Sub
    ''' <summary>
    ''' Moves the current row one place down by copying its ten cell values, inserting the copy
    ''' below the next row and removing the original.
    ''' </summary>
    Private Sub NachUntenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachUntenToolStripMenuItem.Click
        On Error Resume Next
        Dim existingRowIndex As Integer
        existingRowIndex = DataGridView1.CurrentRow.Index
        ' RowCount - 2 is treated as the last row that may move down, so the final row (index
        ' RowCount - 1) is never swapped with it.
        If existingRowIndex = DataGridView1.RowCount - 2 Then
            Exit Sub
        End If
        ' Only cell values are copied, ten of them, so the grid must have at least ten columns;
        ' cell styles and other row data do not move with the row.
        Dim cell0 As Object = DataGridView1.CurrentRow.Cells.Item(0).Value
        Dim cell1 As Object = DataGridView1.CurrentRow.Cells.Item(1).Value
        Dim cell2 As Object = DataGridView1.CurrentRow.Cells.Item(2).Value
        Dim cell3 As Object = DataGridView1.CurrentRow.Cells.Item(3).Value
        Dim cell4 As Object = DataGridView1.CurrentRow.Cells.Item(4).Value
        Dim cell5 As Object = DataGridView1.CurrentRow.Cells.Item(5).Value
        Dim cell6 As Object = DataGridView1.CurrentRow.Cells.Item(6).Value
        Dim cell7 As Object = DataGridView1.CurrentRow.Cells.Item(7).Value
        Dim cell8 As Object = DataGridView1.CurrentRow.Cells.Item(8).Value
        Dim cell9 As Object = DataGridView1.CurrentRow.Cells.Item(9).Value
        ' Example at index 3 with rows A, B: the copy of A is inserted at 5, giving A, B, A'.
        ' Removing index 3 then leaves B at 3 and A' at 4.
        DataGridView1.Rows.Insert(existingRowIndex + 2, {cell0, cell1, cell2, cell3, cell4, cell5, cell6, cell7, cell8, cell9})
        DataGridView1.Rows.RemoveAt(existingRowIndex)
        ' Selection follows the moved row to its new index.
        DataGridView1.CurrentCell = DataGridView1.Item(0, existingRowIndex + 1)
        ' The click sound plays only while RibbonButton16 is unchecked, meaning sound is on.
        If RibbonButton16.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of moving down: the copy is inserted above the previous row and the original, now
    ''' shifted one place lower, is removed.
    ''' </summary>
    Private Sub NachObenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachObenToolStripMenuItem.Click
        On Error Resume Next
        Dim existingRowIndex As Integer
        existingRowIndex = DataGridView1.CurrentRow.Index
        ' The top row cannot move up, so the handler jumps to the end with no sound.
        If existingRowIndex = 0 Then GoTo exit2

        Dim cell0 As Object = DataGridView1.CurrentRow.Cells.Item(0).Value
        Dim cell1 As Object = DataGridView1.CurrentRow.Cells.Item(1).Value
        Dim cell2 As Object = DataGridView1.CurrentRow.Cells.Item(2).Value
        Dim cell3 As Object = DataGridView1.CurrentRow.Cells.Item(3).Value
        Dim cell4 As Object = DataGridView1.CurrentRow.Cells.Item(4).Value
        Dim cell5 As Object = DataGridView1.CurrentRow.Cells.Item(5).Value
        Dim cell6 As Object = DataGridView1.CurrentRow.Cells.Item(6).Value
        Dim cell7 As Object = DataGridView1.CurrentRow.Cells.Item(7).Value
        Dim cell8 As Object = DataGridView1.CurrentRow.Cells.Item(8).Value
        Dim cell9 As Object = DataGridView1.CurrentRow.Cells.Item(9).Value
        ' Example at index 4: the copy goes in at 3, which pushes the original to 5. The original
        ' is removed at 5, so the row now sits at 3.
        DataGridView1.Rows.Insert(existingRowIndex - 1, {cell0, cell1, cell2, cell3, cell4, cell5, cell6, cell7, cell8, cell9})
        DataGridView1.Rows.RemoveAt(existingRowIndex + 1)
        DataGridView1.CurrentCell = DataGridView1.Item(0, existingRowIndex - 1)
        If RibbonButton16.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_34, AudioPlayMode.Background)
        End If
exit2:

    End Sub

    Private Sub NeueAdresseToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NeueAdresseToolStripMenuItem1.Click
        On Error Resume Next
        Detail.Show()
    End Sub


    ''' <summary>
    ''' The context menu entries forward to the main menu handlers so both share the row-moving
    ''' logic.
    ''' </summary>
    Private Sub NachUntenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachUntenToolStripMenuItem1.Click
        On Error Resume Next
        NachUntenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub NachObenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NachObenToolStripMenuItem1.Click
        On Error Resume Next
        NachObenToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub BeendenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks every grid row for a birthday today, tomorrow or the day after and shows one modal
    ''' message per match, so the loop pauses until each message is closed.
    ''' </summary>
    Private Sub erinnerung(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        On Error Resume Next

        For zeile = 0 To DataGridView1.RowCount - 1

            Dim datum As Date
            ' Today's date without a time of day, so DateDiff below counts whole calendar days.
            ' The string round-trip depends on the current culture's short date format.
            datum = Microsoft.VisualBasic.Left(DateValue(Now), 10)
            ' Column 5 holds the birthday and column 0 the name used in the message.
            Dim geburtstag = DataGridView1.Item(5, zeile).Value


            Dim kontaktname = DataGridView1(0, zeile).Value

            ' Days from today to the next birthday in column 5; the year of birth is left out.
            ' Example: a date two days from now in any year gives 2.
            Dim naechsterGeburtstag = DateSerial(Year(datum), Month(geburtstag), Microsoft.VisualBasic.Day(geburtstag))
            ' A birthday that has already passed this year moves to next year. A birthday that was
            ' yesterday therefore gives 364 or 365 and no message. A 29 February birthday in a
            ' non-leap year becomes 1 March, because DateSerial rolls the day over.
            If naechsterGeburtstag < datum Then naechsterGeburtstag = naechsterGeburtstag.AddYears(1)
            Dim datumdifferenz = DateDiff(DateInterval.Day, datum, naechsterGeburtstag)
            ' The date test comes after the arithmetic. For cells that are not dates, errors in
            ' the lines above are skipped and no message is shown.
            If IsDate(geburtstag) Then

                ' Only differences of 0, 1 and 2 produce a message. Any other value goes on with the
                ' next row.
                Select Case datumdifferenz
                    Case 0
                        If datumdifferenz <> "" Then
                            ' Only "englisch" gives English text; any other langu value, including
                            ' an empty one, gives German.
                            Select Case langu
                                Case "englisch"


                                    MsgBox(kontaktname & " has birthday today!", MsgBoxStyle.Information, "Reminder")
                                Case Else

                                    MsgBox(kontaktname & " hat heute Geburtstag!", MsgBoxStyle.Information, "Erinnerung")
                            End Select
                        End If
                    Case 1
                        If datumdifferenz <> "" Then
                            Select Case langu
                                Case "englisch"

                                    MsgBox(kontaktname & " has birthday tomorrow!", MsgBoxStyle.Information, "Reminder")
                                Case Else

                                    MsgBox(kontaktname & " hat morgen Geburtstag!", MsgBoxStyle.Information, "Erinnerung")
                            End Select
                        End If
                    Case 2


                        If datumdifferenz <> "" Then
                            Select Case langu
                                Case "englisch"

                                    MsgBox(kontaktname & " has birthday on day after tomorrow!", MsgBoxStyle.Information, "Reminder")
                                Case Else

                                    MsgBox(kontaktname & " hat übermorgen Geburtstag!", MsgBoxStyle.Information, "Erinnerung")
                            End Select
                        End If
                    Case Else
                        Continue For
                End Select
            End If
        Next

        ' Timer2 is stopped after every pass, whoever called the method.
        Timer2.Stop()
    End Sub

    Private Sub ErinnerungToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErinnerungToolStripMenuItem.Click
        On Error Resume Next
        ' A manual check runs only while the reminder toggle is on.
        If RibbonButton15.Checked = True Then
            erinnerung(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Uses the first grid row, which is the file's header line, as header text for the visible
    ''' columns among the first nine, then removes that row and hides the columns flagged in
    ''' My.Settings. The tenth column's header is never taken from the file, and hidden columns keep
    ''' their previous header.
    ''' </summary>
    Private Sub Überschriften_lesen(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        'überschriften werden am anfang vom grid die überschriften abgetrennt und nach 
        'das Array durchlaufen und die Spaltenüberschriften Array(0) auslesen und zuweisen
        If DataGridView1.Columns(0).Visible = True Then
            Column1.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(0).Value
        End If
        If DataGridView1.Columns(1).Visible = True Then
            Column2.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(1).Value
        End If
        If DataGridView1.Columns(2).Visible = True Then
            Column3.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(2).Value
        End If
        If DataGridView1.Columns(3).Visible = True Then
            Column4.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(3).Value
        End If
        If DataGridView1.Columns(4).Visible = True Then
            Column5.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(4).Value
        End If
        If DataGridView1.Columns(5).Visible = True Then
            Column6.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(5).Value
        End If
        If DataGridView1.Columns(6).Visible = True Then
            Column7.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(6).Value
        End If
        If DataGridView1.Columns(7).Visible = True Then
            Column8.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(7).Value
        End If
        If DataGridView1.Columns(8).Visible = True Then
            Column9.HeaderText = DataGridView1.Rows.Item(0).Cells.Item(8).Value
        End If
        ' The header row is removed here, so it is never treated as an address by the reminders or
        ' the row moves.
        DataGridView1.Rows.RemoveAt(0)

        If My.Settings.spalte0aus = True Then
            DataGridView1.Columns(0).Visible = False
        End If
        If My.Settings.spalte1aus = True Then
            DataGridView1.Columns(1).Visible = False
        End If
        If My.Settings.spalte2aus = True Then
            DataGridView1.Columns(2).Visible = False
        End If
        If My.Settings.spalte3aus = True Then
            DataGridView1.Columns(3).Visible = False
        End If
        If My.Settings.spalte4aus = True Then
            DataGridView1.Columns(4).Visible = False
        End If
        If My.Settings.spalte5aus = True Then
            DataGridView1.Columns(5).Visible = False
        End If
        If My.Settings.spalte6aus = True Then
            DataGridView1.Columns(6).Visible = False
        End If
        If My.Settings.spalte7aus = True Then
            DataGridView1.Columns(7).Visible = False
        End If
        If My.Settings.spalte8aus = True Then
            DataGridView1.Columns(8).Visible = False
        End If
        If My.Settings.spalte9aus = True Then
            DataGridView1.Columns(9).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Sets the UI culture, then reapplies localized resources from the form's resource file to the
    ''' form's buttons, ToolStrip1's drop-down buttons and the items of the listed menus. Controls
    ''' reached any other way keep their text.
    ''' </summary>
    Private Sub ChangeLanguage(ByVal lang As String)
        On Error Resume Next
        My.Application.ChangeUICulture(lang)
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Adressbuch5))
        For Each c As System.Windows.Forms.Button In Me.Controls
            ' ApplyResources looks up entries by control name, so a renamed control no longer
            ' receives its translation.
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        '    'this line translates the dropdown menu items 
        For Each c As System.Windows.Forms.ToolStripDropDownButton In ToolStrip1.Items
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton1.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton2.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton3.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton4.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ToolStripDropDownButton5.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In SortierenToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
        For Each c As System.Windows.Forms.ToolStripMenuItem In ImportToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next

        For Each c As System.Windows.Forms.ToolStripMenuItem In SpracheToolStripMenuItem.DropDownItems
            resources.ApplyResources(c, c.Name, New System.Globalization.CultureInfo(lang))
        Next
    End Sub

    ''' <summary>
    ''' Switches to German in two steps. First it stores "deutsch" in langu, which the reminders and
    ''' Save use, and applies the de-DE resources. Then it sets fixed German texts, which run after
    ''' ChangeLanguage and so take priority over it.
    ''' </summary>
    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        On Error Resume Next
        langu = "deutsch"
        ChangeLanguage("de-DE")
        ' These fixed headers replace any headers read from the opened file, and the tenth
        ' column's header is left unchanged.
        DataGridView1.Columns(0).HeaderText = "Name"
        DataGridView1.Columns(1).HeaderText = "Straße"
        DataGridView1.Columns(2).HeaderText = "Wohnort"
        DataGridView1.Columns(3).HeaderText = "Telefon"
        DataGridView1.Columns(4).HeaderText = "Mobil"
        DataGridView1.Columns(5).HeaderText = "Geburtstag"
        DataGridView1.Columns(6).HeaderText = "email"
        DataGridView1.Columns(7).HeaderText = "Homepage"
        DataGridView1.Columns(8).HeaderText = "Sonstiges"
        Label1.Text = "Adressbuch 5"
        Me.Text = "Adressbuch 5"

        NeueAdresseToolStripMenuItem.Text = "Neue Adresse"
        ÄnderncontextMenuItem.Text = "Adresse ändern"
        LöschencontextMenuItem.Text = "Zeile Löschen"

        SpalteLöschenToolStripMenuItem1.Text = "Spalte löschen"
        SortierencontextMenuItem.Text = "Sortieren"
        NachObenToolStripMenuItem.Text = "Nach oben"

        NachUntenToolStripMenuItem.Text = "Nach unten"

        ÖffnenToolStripButton.ToolTipText = "Öffnen"
        SpeichernToolStripButton.ToolTipText = "Speichern"
        ToolStripButton14.ToolTipText = "Speichern unter"
        DruckenToolStripButton.ToolTipText = "Drucken"
        ToolStripButton5.ToolTipText = "Druckvorschau"
        ToolStripButton6.ToolTipText = "Neue Adresse"
        ToolStripButton7.ToolTipText = "Ändern"
        ToolStripButton8.ToolTipText = "Löschen"
        ToolStripButton9.ToolTipText = "Schriftart"
        ToolStripButton10.ToolTipText = "Hilfe"
        ToolStripButton11.ToolTipText = "Beenden"
        ToolStripButton12.ToolTipText = "Nach oben"
        ToolStripButton13.ToolTipText = "Nach unten"
        BeendenToolStripMenuItem1.Text = "Beenden"
        ÄndernToolStripMenuItem.Text = "Ändern"



        SpaltenUmbenennenToolStripMenuItem1.Text = "Überschriften umbenennen"
        ÜberschriftenumbenennenToolStripMenuItem.Text = "Überschriften umbenennen"
        StandardeinstellungToolStripMenuItem1.Text = "Standardeinstellung"


        neueadresse.Text = "Neue Adresse"
        adresseändern.Text = "Adresse ändern"
        adresselöschen.Text = "Adresse löschen"

    End Sub


End Class
