' Imports addresses into the grid DataGridView1 from the current user's Contacts folder and from
' semicolon-separated csv files, exports the grid as comma-separated text, reloads the last file
' at start and applies the stored column widths, font and colors. The value of langu, set to
' "englisch" by the English menu handler, picks English or German messages in every dialog here.
' The csv import binds a DataTable to the grid, while the Windows contacts import and Datei_laden
' add rows to the unbound grid. This matters for row dragging, which moves rows only in an unbound
' grid. Dragging runs through MouseDown, which records the row and a start rectangle in shared
' fields, then MouseMove, which starts the drag, then DragDrop, which moves the row. Closing the
' form asks whether to save and stores the window position and size.
Option Strict Off
Option Explicit On
Imports System.Text
Imports System.IO 'Wildcards
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic
Imports Windows_Kontakte
#Disable Warning IDE1006 ' Benennungsstile
Partial Public Class Adressbuch5
#Enable Warning IDE1006 ' Benennungsstile
    Inherits RibbonForm

    ''' <summary>
    ''' Sets langu to "englisch", the value every language Select Case in this class tests; any
    ''' other value gives the German texts. ChangeLanguage runs first, then the lines below
    ''' overwrite captions control by control; the nine header texts follow the grid's column order,
    ''' index 0 to 8.
    ''' </summary>
    Private Sub EnglischToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnglischToolStripMenuItem.Click
        On Error Resume Next

        langu = "englisch"     'Voreinstellung Sprache, für Bedienung auf Englisch

        ChangeLanguage("en")
        DataGridView1.Columns(0).HeaderText = "Name"
        DataGridView1.Columns(1).HeaderText = "Street"
        DataGridView1.Columns(2).HeaderText = "Residence"
        DataGridView1.Columns(3).HeaderText = "Phone"
        DataGridView1.Columns(4).HeaderText = "Mobile phone"
        DataGridView1.Columns(5).HeaderText = "Birthday"
        DataGridView1.Columns(6).HeaderText = "email"
        DataGridView1.Columns(7).HeaderText = "Homepage"
        DataGridView1.Columns(8).HeaderText = "Miscellaneous"
        Label1.Text = "Adressbook 5"
        Text = "Adressbook 5"
        NeueAdresseToolStripMenuItem.Text = "New adress"
        ÄnderncontextMenuItem.Text = "Change adress"
        LöschencontextMenuItem.Text = "Delete row"
        SpalteLöschenToolStripMenuItem1.Text = "Delete column"
        SortierencontextMenuItem.Text = "Sort adress"
        NachObenToolStripMenuItem.Text = "To the top"
        NachUntenToolStripMenuItem.Text = "To the bottom"

        ÖffnenToolStripButton.ToolTipText = "Open"
        SpeichernToolStripButton.ToolTipText = "Save"
        ToolStripButton14.ToolTipText = "Save as"
        DruckenToolStripButton.ToolTipText = "Print"
        ToolStripButton5.ToolTipText = "Print preview"
        ToolStripButton6.ToolTipText = "New adress"
        ToolStripButton7.ToolTipText = "Change adress"
        ToolStripButton8.ToolTipText = "Delete adress"
        ToolStripButton9.ToolTipText = "Font"
        ToolStripButton10.ToolTipText = "Help"
        ToolStripButton11.ToolTipText = "Exit"

        ToolStripButton12.ToolTipText = "Up"
        ToolStripButton13.ToolTipText = "Down"

        BeendenToolStripMenuItem1.Text = "Exit"
        ÄndernToolStripMenuItem.Text = "Change"

        SpaltenUmbenennenToolStripMenuItem1.Text = "Rename columns"
        ÜberschriftenumbenennenToolStripMenuItem.Text = "Rename columns"
        StandardeinstellungToolStripMenuItem1.Text = "Default settings"

        neueadresse.Text = "New adress"
        adresseändern.Text = "Change adress"
        adresselöschen.Text = "Delete adress"

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex in the Windows contacts import raises this event once per file; the
    ''' handler does nothing.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Replaces the grid rows with one row per file in the Contacts folder, after the user
    ''' confirms; Cancel leaves the grid untouched.
    ''' </summary>
    Private Sub WindowsKontakteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WindowsKontakteToolStripMenuItem.Click
        On Error Resume Next
        Dim antwort As Object
        Dim Benutzername As String

        Select Case langu

            Case "englisch"
                antwort = MsgBox("Import Windows contacts now...", MsgBoxStyle.OkCancel, "Import Windows contacts")
                If antwort = vbCancel Then
                    Exit Sub
                End If
            Case Else
                antwort = MsgBox("Es werden nun die Kontakte aus Windows importiert...", MsgBoxStyle.OkCancel, "Import aus Windows")

                If antwort = vbCancel Then
                    Exit Sub
                End If

        End Select

        ' Ten steps of 2 fill the bar; PerformStep stops at Maximum, so from the eleventh contact
        ' on the bar stays full.
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 20
        ProgressBar1.Step = 2
        ProgressBar1.Visible = True
        ListBox1.Items.Clear()

        Benutzername = Environment.UserName

        ' Lists every file in the Contacts folder of the current user's profile; each path then
        ' serves as the contact reference passed to Kontakte.Kontakt_LesenUndAndern.
        For Each file_name As String In My.Computer.FileSystem.GetFiles("C:\Users\" & Benutzername & "\Contacts")
            ListBox1.Items.Add(file_name)
        Next file_name

        DataGridView1.Rows.Clear()

        For x As Integer = 0 To ListBox1.Items.Count - 1
            ' The path is read back through the list's selection, so the files are visited in list
            ' order.
            ListBox1.SelectedIndex = x
            Dim Kontaktverweis As String
            Kontaktverweis = CType(ListBox1.SelectedItem, String)

            Dim Name As String
            ' Each field is read with the mode "Lesen" and an empty value argument; ToString turns
            ' the result into cell text.
            Name = Kontakte.Kontakt_LesenUndAndern("VollständigerName", "", Kontaktverweis, "Lesen").ToString
            Dim TelefonArbeit As String
            TelefonArbeit = Kontakte.Kontakt_LesenUndAndern("TelefonArbeit", "", Kontaktverweis, "Lesen").ToString
            Dim TelefonPrivat As String
            TelefonPrivat = Kontakte.Kontakt_LesenUndAndern("TelefonPrivat", "", Kontaktverweis, "Lesen").ToString
            Dim StrassePriv As String
            StrassePriv = Kontakte.Kontakt_LesenUndAndern("StrassePriv", "", Kontaktverweis, "Lesen").ToString
            Dim OrtPriv As String
            OrtPriv = Kontakte.Kontakt_LesenUndAndern("OrtPriv", "", Kontaktverweis, "Lesen").ToString
            Dim Mobile As String
            Mobile = Kontakte.Kontakt_LesenUndAndern("Mobile", "", Kontaktverweis, "Lesen").ToString
            Dim Geburtstag As String
            Geburtstag = Kontakte.Kontakt_LesenUndAndern("Geburtstag", "", Kontaktverweis, "Lesen").ToString
            Dim eMail As String
            eMail = Kontakte.Kontakt_LesenUndAndern("eMail", "", Kontaktverweis, "Lesen").ToString
            Dim Homepage As String
            Homepage = Kontakte.Kontakt_LesenUndAndern("HpPrivat", "", Kontaktverweis, "Lesen").ToString

            ' Argument order follows the grid columns: the home phone goes into Phone, and the
            ' work phone into the ninth column, shown as Miscellaneous or Sonstiges.
            DataGridView1.Rows.Add(Name, StrassePriv, OrtPriv, TelefonPrivat, Mobile, Geburtstag, eMail, Homepage, TelefonArbeit)

            ProgressBar1.PerformStep()

        Next x

        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Reads a semicolon-separated file into a DataTable and binds it to the grid, replacing the
    ''' grid's columns and rows. Once bound, the drag-and-drop handlers below no longer move rows,
    ''' since they act only when DataSource is Nothing.
    ''' </summary>
    Private Sub OutlookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OutlookToolStripMenuItem.Click

        On Error Resume Next
        Dim dateiname As String

        Select Case langu

            Case "englisch"

                MsgBox("The csv contact file should be in the following format : " & vbCrLf &
                       "Last name ; Street ; Location ; Telephone ; Mobile phone ; Birthday ; E-mail address ; Website ; Notes")
                MsgBox("If necessary, open the csv file before with a text editor and replace all separators, e.g. commas with semicolons and remove all """".")

            Case Else

                MsgBox("Die csv-Kontaktdatei sollte in folgendem Format vorliegen:" & vbCrLf &
                       "Nachname ; Straße ; Ort ; Telefon ; Mobiltelefon ; Geburtstag ; email-Adresse ; Webseite ; Notizen ",
                       MsgBoxStyle.OkOnly, "Import csv-Datei")
                MsgBox("Dazu ggfs. die csv-Datei zuvor mit einem Texteditor öffnen und alle Trennzeichen, z.B. Komma´s, durch Strichpunkte ersetzen und alle """" entfernen.",
                       MsgBoxStyle.OkOnly,
                       "Import csv-Datei")
        End Select

        dateiname = "" ' Be sure to initialize variables.
        OpenFileDialog1.InitialDirectory = "c:\temp\"
        OpenFileDialog1.Filter = "CSV files (*.csv)|*.CSV|All files (*.*)|*.*"
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Import Outlook Contacts"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            dateiname = OpenFileDialog1.FileName
            ' The old columns are removed so that binding the table makes its columns the grid's
            ' columns.
            DataGridView1.Columns.Clear()

            'DataGridView mit csv-Datei füllen
            Dim dt As New DataTable
            ' Read with Encoding.Default, the same encoding Datei_laden uses for its files.
            Dim Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(dateiname, Encoding.Default)

            ' Ten columns, indexes 0 to 9; this count is also the field limit passed to Split
            ' below.
            For i As Integer = 1 To 10
                dt.Columns.Add("Link " & i)
            Next

            ' Columns 0 to 8 get the names of the address fields; column 9 keeps the name "Link
            ' 10".
            dt.Columns(0).ColumnName = "Name"
            dt.Columns(1).ColumnName = "Straße"
            dt.Columns(2).ColumnName = "Wohnort"
            dt.Columns(3).ColumnName = "Telefon"
            dt.Columns(4).ColumnName = "Mobil"
            dt.Columns(5).ColumnName = "Geburtstag"
            dt.Columns(6).ColumnName = "email"
            dt.Columns(7).ColumnName = "Homepage"
            dt.Columns(8).ColumnName = "Sonstiges"
            dt.Columns(10).ColumnName = "Link"

            'csv-Datei einlesen und Inhalt in datatable eintragen
            Dim zeile As String
            Dim Feld() As String

            ' Peek returns -1 only at the end of the stream, so every line, blank ones included,
            ' becomes a row.
            While Reader.Peek > -1
                zeile = Reader.ReadLine()

                'Feld= separate strings in the line.
                Feld = Split(zeile, ";", dt.Columns.Count)
                'Create a new row, assign the values and add it to the datatable.
                Dim dr As DataRow = dt.NewRow()
                ' Split keeps quotation marks and cuts at every semicolon, which is why the
                ' messages above ask for semicolons and no quotes. A line with fewer than ten
                ' fields leaves the remaining columns empty; from the tenth on, all goes into the
                ' last column, which is removed below.
                dr.ItemArray = Feld
                dt.Rows.Add(dr)
                'Loop until the file is at the end.
            End While
            Reader.Close()
            ' Drops the tenth column, which holds the overflow fields, so the table keeps the nine
            ' address columns. Example: a line with 12 fields fills columns 0 to 8 with the first
            ' nine fields and column 9 with the last three joined by semicolons; this removes
            ' them.
            dt.Columns.RemoveAt(9)
            ' Binding generates the grid columns from the table; the widths below are set on these
            ' generated columns.
            DataGridView1.DataSource = dt

            DataGridView1.Columns(0).Width = 175
            DataGridView1.Columns(1).Width = 170
            DataGridView1.Columns(2).Width = 170
            DataGridView1.Columns(3).Width = 150
            DataGridView1.Columns(4).Width = 170
            DataGridView1.Columns(5).Width = 100
            DataGridView1.Columns(6).Width = 120
            DataGridView1.Columns(7).Width = 120
            DataGridView1.Columns(8).Width = 150
            DataGridView1.Columns(9).Width = 100

        End If

    End Sub

    ''' <summary>
    ''' Asks for a target file and writes the grid through SaveGridDataInFile only when the dialog
    ''' returns OK; cancelling writes nothing.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click

        On Error Resume Next

        With SaveFileDialog1
            .Filter = "CSV Dateien (*.csv)|*.csv|Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
            .FilterIndex = 1
            .FileName = ""
            .InitialDirectory = "Pfad"
            .Title = "Speichern unter"
        End With
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveGridDataInFile(SaveFileDialog1.FileName)
        End If

    End Sub

    ''' <summary>
    ''' Writes the grid as comma-separated text: first a header line from every column's HeaderText,
    ''' then one line per row, skipping the new-entry row. Hidden columns, such as those hidden by
    ''' the column delete handlers, are written too, since all columns are taken.
    ''' </summary>
    Private Sub SaveGridDataInFile(ByRef fName As String)
        ' A failed write shows its error instead of the message below.
        On Error GoTo Fehler
        Dim headers = DataGridView1.Columns.Cast(Of DataGridViewColumn).[Select](Function(header) header.HeaderText).ToArray()
        ' Empty cells give "" through If(c.Value, ""), so a row with Name "Anna" followed by two
        ' empty cells becomes "Anna,,".
        Dim rows = DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow).[Select](Function(row) Array.ConvertAll(row.Cells.Cast(Of DataGridViewCell).ToArray(), Function(c) If(c.Value, "").ToString()))
        ' StreamWriter replaces an existing file and, with this constructor, writes UTF-8; the
        ' Using block closes the file before the message appears.
        Using sw = New System.IO.StreamWriter(fName)
            sw.WriteLine(String.Join(",", headers))
            For Each r In rows
                sw.WriteLine(String.Join(",", r))
            Next
        End Using

        'Message for saving data as csv-file, to import in Outlook
        Select Case langu

            Case "englisch"
                MsgBox("Database is written to csv-file. Commas are used as separators. Please assign the correct user-defined fields when importing to Outlook.")

            Case Else

                MsgBox("Die Daten wurden als .csv Datei exportiert. " & vbCrLf & vbCrLf &
                       "Als Trennzeichen wurden Kommas verwendet. " & vbCrLf & vbCrLf &
                       "Falls Du die Daten in Outlook importieren willst, bitte die benutzerdefinierten Felder beim Import entsprechend zuordnen.",
                       MsgBoxStyle.OkOnly,
                       "Export in csv-Datei")

        End Select
        ' Keeps the success path from running into the error handler below.
        Exit Sub
Fehler:
        MsgBox(Err.Description)
    End Sub


    ''' <summary>
    ''' Acts on the answer to the save question: Yes saves through SpeichernToolStripMenuItem_Click
    ''' and ends the program with End, so the settings lines at the bottom are not reached; No
    ''' disposes the form; Cancel sets e.Cancel and keeps the form open. Any path that gets past the
    ''' question stores the window position and size.
    ''' </summary>
    Private Sub Adressbuch5_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        Select Case langu

            Case "englisch"

                Select Case MsgBox("Do you want to save?", vbOKCancel + vbAbortRetryIgnore + vbQuestion, "Save?")
                    Case vbYes
                        Call SpeichernToolStripMenuItem_Click(sender, e)
                        End

                    Case vbNo
                        Me.Dispose()
                    Case vbCancel
                        e.Cancel = True
                End Select

            Case Else

                Select Case MsgBox("Sollen Ihre Änderungen gespeichert werden?", vbOKCancel + vbAbortRetryIgnore + vbQuestion, "Speichern?")
                    Case vbYes
                        Call SpeichernToolStripMenuItem_Click(sender, e)
                        End

                    Case vbNo
                        Me.Dispose()
                    Case vbCancel
                        e.Cancel = True
                End Select

        End Select
        'Fensterposition, -größe in den Benutzereinstellungen speichern
        My.Settings.Fensterposition = Me.Location
        ' Height and width are stored next to the location; Save writes them to the user settings
        ' so they are there at the next start.
        My.Settings.Fensterhöhe = Me.Height
        My.Settings.Fensterbreite = Me.Width
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' The toolbar Up and Down buttons reuse the context menu handlers, so both act the same.
    ''' </summary>
    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click

        Call NachObenToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub ToolStripButton13_Click(sender As Object, e As EventArgs) Handles ToolStripButton13.Click

        Call NachUntenToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub SpaltenUmbenennenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SpaltenUmbenennenToolStripMenuItem1.Click

        Call SpaltenUmbenennenToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub ToolStripStatusLabel4_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel4.Click
        Info.Show()
    End Sub

    Private Sub ToolStripStatusLabel2_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel2.Click
        Call adresseändern_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Datei_laden sets this label to the full path of the loaded file; clicking it runs the open
    ''' handler.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(sender As Object, e As EventArgs) Handles ToolStripStatusLabel1.Click
        Call ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Loads the last used file into the unbound grid, then applies the stored column widths, font
    ''' and colors; the display settings are applied even when no file is found.
    ''' </summary>
    Private Function Datei_laden()
        On Error Resume Next
        'Letzte geöffnete Datei laden
        Dim dateiname As String
        ' The path comes from the registry value Dateiname under the current user's key; if the
        ' value or the file is missing, no rows are loaded.
        dateiname = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Dateiname", Nothing))
        If System.IO.File.Exists(dateiname) Then
            Dim reader = New System.IO.StreamReader(dateiname)
            Dim daten As String
            Dim dateiverzeichnis As String
            Dim zeile() As String
            Dim newRow As String()
            daten = dateiname
            dateiverzeichnis = System.IO.Path.GetFullPath(dateiname)
            ToolStripStatusLabel1.Text = dateiverzeichnis
            ' The whole file is read at once and split at CR LF, one grid row per line.
            zeile = Split(My.Computer.FileSystem.ReadAllText(daten, System.Text.Encoding.Default), vbCrLf)
            With DataGridView1
                For Each row As String In zeile
                    newRow = row.Split(";")
                    ' Blank and whitespace-only lines are skipped.
                    If row.Trim.Length > 0 Then
                        newRow = row.Split(";")
                        ' Sizes the fields to the grid's column count: missing fields become
                        ' Nothing and extra ones are cut off. Example: with ten columns, "Anna;Weg
                        ' 1;Ort" gives three values and seven empty cells, and a line with twelve
                        ' fields loses its last two.
                        ReDim Preserve newRow(DataGridView1.Columns.Count - 1)
                        .Rows.Add(newRow)
                    End If
                Next
            End With
            reader.Close()
        End If

        Select Case My.Settings.schrift
            Case ""

            Case Else

        End Select

        'Benutzerdefinierte Einstellungen für Spaltenbreite laden
        DataGridView1.Columns(0).Width = My.Settings.spalte0
        DataGridView1.Columns(1).Width = My.Settings.spalte1
        DataGridView1.Columns(2).Width = My.Settings.spalte2
        DataGridView1.Columns(3).Width = My.Settings.spalte3
        DataGridView1.Columns(4).Width = My.Settings.spalte4
        DataGridView1.Columns(5).Width = My.Settings.spalte5
        DataGridView1.Columns(6).Width = My.Settings.spalte6
        DataGridView1.Columns(7).Width = My.Settings.spalte7
        DataGridView1.Columns(8).Width = My.Settings.spalte8
        DataGridView1.Columns(9).Width = My.Settings.spalte9

        'Schriftart für DataGridView()
        Dim Zeichensatz As String
        Zeichensatz = My.Settings.schrift
        Dim Zeichengröße As Integer
        Zeichengröße = My.Settings.schriftgröße

        With Me.DataGridView1.DefaultCellStyle
            ' Cells and headers use the same stored face and size; only the headers are bold.
            .Font = New Font(Zeichensatz, Zeichengröße, FontStyle.Regular)
        End With

        With Me.DataGridView1.ColumnHeadersDefaultCellStyle
            .Font = New Font(Zeichensatz, Zeichengröße, FontStyle.Bold)
        End With

        ToolStripComboBox1.Text = Zeichensatz
        Dim Schriftfarbe As Color
        ' Colors are stored as ARGB integers and unpacked with Color.FromArgb; the text color
        ' applies to the whole grid, the background only to the column headers.
        Schriftfarbe = Color.FromArgb(My.Settings.farbe)
        DataGridView1.ForeColor = Schriftfarbe
        Dim hintergrund As Color
        hintergrund = Color.FromArgb(My.Settings.hintergrund)
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = hintergrund
    End Function

    ''' <summary>
    ''' Shared by the mouse and drag handlers: fromIndex is the row under the last mouse press,
    ''' dragIndex the target row of a drop, and dragRect the area the mouse may move in before a
    ''' drag starts.
    ''' </summary>
    Private fromIndex As Integer
    Private dragIndex As Integer
    Private dragRect As Rectangle

    ''' <summary>
    ''' Moves the dragged row to the row under the drop point, but only when the drag is a move and
    ''' the grid is unbound.
    ''' </summary>
    Private Sub DataGridView1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragDrop
        On Error Resume Next
        Dim clientPoint As Point =
        DataGridView1.PointToClient(New Point(e.X, e.Y))
        ' Get the row index of the item the mouse is below.
        dragIndex = DataGridView1.HitTest(
        clientPoint.X, clientPoint.Y).RowIndex
        ' If the drag operation was a move then remove and insert the row.
        If e.Effect = DragDropEffects.Move AndAlso DataGridView1.DataSource Is Nothing Then
            Dim dragRow As DataGridViewRow = CType(
                e.Data.GetData(
                GetType(DataGridViewRow)),
                DataGridViewRow)
            ' HitTest gives -1 when the drop point is not over a row, such as below the last one.
            ' The row then goes to the end, before the empty new-entry row, as it does when dropped
            ' on that row.
            If dragIndex < 0 OrElse dragIndex = DataGridView1.RowCount - 1 Then
                ' Example: five data rows plus the new-entry row give RowCount 6 and a target of
                ' 4; after the removal below, index 4 lies just before the new-entry row.
                dragIndex = DataGridView1.RowCount - 2
            End If
            ' The row is removed before it is inserted, since a row that still belongs to the grid
            ' cannot be inserted again. The target was taken before the removal, so a downward
            ' move lands one further: moving row 1 to 3 puts it after the row that was at 3.
            DataGridView1.Rows.RemoveAt(fromIndex)
            DataGridView1.Rows.Insert(dragIndex, dragRow)
        End If
    End Sub

    ''' <summary>
    ''' Every drag over the grid is offered as a move, the effect DragDrop checks for.
    ''' </summary>
    Private Sub DataGridView1_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles DataGridView1.DragOver
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Records the pressed row in fromIndex and a drag-start rectangle centered on the press; a
    ''' press outside the rows clears the rectangle, so MouseMove starts no drag.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        ' Get the index of the item the mouse is below.
        fromIndex = DataGridView1.HitTest(e.X, e.Y).RowIndex

        ' Example: with a DragSize of 4 by 4 and a press at (100, 50), the rectangle starts at
        ' (98, 48) and is 4 by 4.
        If fromIndex > -1 Then
            ' Remember the point where the mouse down occurred.
            ' The DragSize indicates the size that the mouse can
            ' move before a drag event should be started.
            Dim dragSize As Size = SystemInformation.DragSize

            ' Create a rectangle using the DragSize, with the mouse position
            ' being at the center of the rectangle.
            dragRect = New Rectangle(
             New Point(CInt(
            (e.X - (dragSize.Width / 2))), CInt(
            (e.Y - (dragSize.Height / 2)))), dragSize)
        Else
            ' Reset the rectangle if the mouse is not over a row in the DataGridView.
            dragRect = Rectangle.Empty
        End If
    End Sub

    ''' <summary>
    ''' Starts dragging row fromIndex once the left button is held and the mouse leaves dragRect.
    ''' DoDragDrop returns only after the drop, so DragDrop has already moved the row by then.
    ''' </summary>
    Private Sub DataGridView1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseMove

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' If the mouse moves outside the rectangle, start the drag.
            If (dragRect <> Rectangle.Empty) AndAlso
              Not (dragRect.Contains(e.X, e.Y)) Then

                ' Proceed with the drag-and-drop, passing in the row.
                Dim dropEffect As DragDropEffects = DataGridView1.DoDragDrop(
                DataGridView1.Rows(fromIndex),
                DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleting a column only hides it: the column and its values stay in the grid and are still
    ''' written by SaveGridDataInFile. The sound plays unless RibbonButton16 is checked.
    ''' </summary>
    Private Sub SpalteLöschenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpalteLöschenToolStripMenuItem.Click
        On Error Resume Next

        Dim Spaltenname As Object
        Dim antwort As Object
        ' The column is that of the current cell; its header text names it in the question.
        Spaltenname = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).HeaderText
        Select Case langu
            Case "englisch"
                antwort = MsgBox("Are you sure you want to delete column: " & Spaltenname & " ?", vbYesNo + vbQuestion, "Delete")
            Case Else
                antwort = MsgBox("Spalte " & Spaltenname & " wirklich löschen?", vbYesNo + vbQuestion, "Löschen")
        End Select
        If antwort = vbYes Then
            DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Visible = False

            If RibbonButton16.Checked = False Then

                My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steps as SpalteLöschenToolStripMenuItem_Click, for a second menu entry.
    ''' </summary>
    Private Sub SpalteLöschenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SpalteLöschenToolStripMenuItem1.Click
        On Error Resume Next

        Dim Spaltenname As Object
        Dim antwort As Object
        Spaltenname = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).HeaderText
        Select Case langu
            Case "englisch"
                antwort = MsgBox("Are you sure you want to delete column: " & Spaltenname & " ?", vbYesNo + vbQuestion, "Delete")
            Case Else
                antwort = MsgBox("Spalte " & Spaltenname & " wirklich löschen?", vbYesNo + vbQuestion, "Löschen")
        End Select
        If antwort = vbYes Then
            DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Visible = False

            If RibbonButton16.Checked = False Then

                My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)

            End If
        End If

    End Sub

End Class
