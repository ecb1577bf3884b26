' Saves, prints and resets the address grid from the form's menu and toolbar handlers. Printing
' has two entry points, the print dialog and the preview dialog. Both ask for page orientation
' through an InputBox, store the answer in the shared format field and then let
' PrintDocument1_PrintPage draw the grid page by page. Saving writes the grid as
' semicolon-separated text through GridboxSave, which also stores column widths, font, colors,
' window geometry and toggle states in My.Settings. The default-settings and "new" handlers put
' headers, fonts and colors back to fixed starting values.
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Math


Partial Public Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Shows the path of the last file that was saved successfully, and is emptied when a new book
    ''' is started.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Picks the grid's text color in SchriftfarbeToolStripMenuItem_Click.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog

    ''' <summary>
    ''' Holds the raw InputBox answer shared by printing and preview: "1" for landscape, "2" for
    ''' portrait, empty when the box is cancelled.
    ''' </summary>
    Private format As Object

#Region "Menü"

    ''' <summary>
    ''' Restores the default look of the grid: columns 0 to 8 visible, header texts in the language
    ''' chosen by the ribbon check boxes, Arial 12, black text on white, and every saved
    ''' column-hidden flag cleared so the next save starts from all columns shown.
    ''' </summary>
    Sub StandardeinstellungToolStripMenuItem_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim I
        For I = 0 To 8
            DataGridView1.Columns.Item(I).visible = True
        Next
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.False

        On Error Resume Next
        ' German headers win if both boxes are checked; if neither is checked the current headers
        ' stay as they are.
        If RibbonCheckBox1.Checked = True Then
            Column1.HeaderText = "Name"
            Column2.HeaderText = "Straße"
            Column3.HeaderText = "Wohnort"
            Column4.HeaderText = "Telefon"
            Column5.HeaderText = "Mobil"
            Column6.HeaderText = "Geburtstag"
            Column7.HeaderText = "email"
            Column8.HeaderText = "Homepage"
            Column9.HeaderText = "Sonstiges"
        ElseIf RibbonCheckBox2.Checked = True Then
            Column1.HeaderText = "Name"
            Column2.HeaderText = "Street"
            Column3.HeaderText = "Residence"
            Column4.HeaderText = "Phone"
            Column5.HeaderText = "Mobile"
            Column6.HeaderText = "Birthday"
            Column7.HeaderText = "email"
            Column8.HeaderText = "Homepage"
            Column9.HeaderText = "Miscellaneous"
        End If

        'Schrift
        On Error Resume Next
        Dim Schrifta = "Arial"
        Dim Schriftg As Integer = 12
        ' The grid font is bold and the cell style regular, so header and body text differ only in
        ' weight.
        DataGridView1.Font = New Font(Schrifta, Schriftg, FontStyle.Bold)
        DataGridView1.DefaultCellStyle.Font = New Font(Schrifta, Schriftg, FontStyle.Regular)
        ToolStripComboBox1.Text = "Arial"
        ToolStripComboBox2.Text = "12"
        DataGridView1.ForeColor = Color.Black

        DataGridView1.RowsDefaultCellStyle.BackColor = Color.White

        For I = 0 To 8
            DataGridView1.Columns.Item(I).Visible = True
        Next
        ' These flags are cleared only here; GridboxSave only ever sets them to True.
        My.Settings.spalte0aus = False
        My.Settings.spalte1aus = False
        My.Settings.spalte2aus = False
        My.Settings.spalte3aus = False
        My.Settings.spalte4aus = False
        My.Settings.spalte5aus = False
        My.Settings.spalte6aus = False
        My.Settings.spalte7aus = False
        My.Settings.spalte8aus = False
        My.Settings.spalte9aus = False

        DataGridView1.ColumnHeadersDefaultCellStyle.Font = New Font(Schrifta, 12, FontStyle.Bold)
        DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.White

        ' Fill mode stretches the columns across the grid's width, overriding any widths the user
        ' dragged.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub Ändern_Click(sender As Object, e As EventArgs) Handles ÄnderncontextMenuItem.Click
        On Error Resume Next
        ' Sets the Detail window's title before the shared change routine runs, so the dialog
        ' opens in edit mode.
        Detail.Text = "Adresse ändern"
        Call adresseändern_Click(sender, e)
    End Sub

    Private Sub Löschen_Click(sender As Object, e As EventArgs) Handles LöschencontextMenuItem.Click
        On Error Resume Next
        Call adresselöschen_Click(sender, e)
    End Sub

    Private Sub HilfeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HilfeToolStripMenuItem.Click
        Help.ShowHelp(Me, "adressbuch.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub SchriftfarbeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SchriftfarbeToolStripMenuItem.Click
        On Error Resume Next
        ' The dialog result is not checked, so Cancel applies whatever color the dialog last held.
        ColorDialog1.ShowDialog()
        DataGridView1.ForeColor = ColorDialog1.Color
    End Sub

  
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        On Error Resume Next
        SeitenansichtToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs)
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DruckenToolStripMenuItem.Click
        On Error Resume Next
        ' StandardPrintController prints without the "printing page" status window.
        PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController
        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            With PrintDocument1
                On Error Resume Next
                ' The orientation is asked only after the printer is chosen; any answer other than
                ' 1 or 2 keeps the orientation from the previous run.
                Me.format = InputBox("Querformat = 1" & vbNewLine & vbNewLine & "Hochformat = 2", "Druckformat", 1)
                If Me.format = 1 Then
                    PrintDocument1.DefaultPageSettings.Landscape = True
                End If
                If Me.format = 2 Then
                    PrintDocument1.DefaultPageSettings.Landscape = False
                End If
                ' An empty answer (Cancel) ends the handler here, after the orientation checks and
                ' before anything is sent to the printer.
                If Me.format = "" Then Exit Sub
                ' A clone of the dialog's settings lets the document print to the chosen printer
                ' with the chosen options.
                .PrinterSettings = CType(PrintDialog1.PrinterSettings.Clone, Drawing.Printing.PrinterSettings)
                Call PrintDocument1_PrintPage(sender, e)
                .Print()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Asks for the same orientation prompt as printing, then shows the preview, which raises
    ''' PrintPage for each page.
    ''' </summary>
    Private Sub SeitenansichtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SeitenansichtToolStripMenuItem.Click
        On Error Resume Next
        Me.format = InputBox("Querformat = 1" & vbNewLine & vbNewLine & "Hochformat = 2", "Druckformat", 1)
        If Me.format = 1 Then
            PrintDocument1.DefaultPageSettings.Landscape = True
        End If
        If Me.format = 2 Then
            PrintDocument1.DefaultPageSettings.Landscape = False
        End If
        If Me.format = "" Then Exit Sub
        PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws one page of the grid as a table of bordered cells. The Static row counter Zeile
    ''' survives between PrintPage calls, so each new page starts at the row where the last one
    ''' stopped. It is reset to 0 only when all rows are drawn, so the next print or preview starts
    ''' from the top again.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        On Error Resume Next
        Dim OberenRand As Integer = 25
        Dim LinkenRand As Integer = 25
        Dim Zeilenlände As Integer = 775
        ' Both fonts come from the header font, so body rows print in the header typeface rather
        ' than the cell font.
        Dim Kopfschrift As New Font(DataGridView1.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        Dim Zeilenschrift As New Font(DataGridView1.ColumnHeadersDefaultCellStyle.Font, FontStyle.Regular)
       
        Static Zeile As Integer = 0
        Dim WeiterDrucken As Boolean = False
        ' Snapshots the on-screen column widths so the printed columns line up with the grid.
        Dim Spaltebreite(DataGridView1.Columns.Count - 1) As Integer
        For I As Integer = 0 To Spaltebreite.Length - 1
            Spaltebreite(I) = CInt(DataGridView1.Columns(I).Width)
        Next
        Dim Spaltenformat As New SolidBrush(DataGridView1.ColumnHeadersDefaultCellStyle.BackColor)
      
        ' Stops one row before Rows.Count, so the grid's last row is left out. GridboxSave leaves
        ' out the same row.
        Do Until Zeile >= DataGridView1.Rows.Count - 1
            ' The header band is drawn only when Zeile is 0, so it appears on the first page and
            ' not on continuation pages.
            If Zeile = 0 Then
                For I As Integer = 0 To DataGridView1.Columns.Count - 1
                    ' Hidden columns are skipped without moving the x position, so the visible
                    ' columns close up with no gaps.
                    If DataGridView1.Columns(I).Visible = True Then
                        Dim rec As New Rectangle(LinkenRand, OberenRand, Spaltebreite(I), DataGridView1.ColumnHeadersHeight)
                        e.Graphics.FillRectangle(Spaltenformat, rec)
                        e.Graphics.DrawRectangle(Pens.Black, rec)
                        e.Graphics.DrawString(DataGridView1.Columns(I).HeaderText, Kopfschrift, Brushes.Black, rec, sf)
                        LinkenRand += Spaltebreite(I)
                    End If
                Next
                ' Each row starts again at the 25-pixel left margin.
                LinkenRand = 25
                OberenRand += DataGridView1.ColumnHeadersHeight
            End If


            For I As Integer = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(I).Visible = True Then
                    Dim rec As New Rectangle(LinkenRand, OberenRand, Spaltebreite(I), DataGridView1.Rows(Zeile).Height)
                    e.Graphics.DrawRectangle(Pens.Black, rec)
                    e.Graphics.DrawString(DataGridView1.Rows(Zeile).Cells(I).Value.ToString, Zeilenschrift, Brushes.Black, rec, sf)
                    LinkenRand += Spaltebreite(I)
                End If
            Next
            LinkenRand = 25
            OberenRand += DataGridView1.Rows(Zeile).Height
            Zeile += 1
            ' Page break: with a 30-pixel header and 22-pixel rows, y goes from 25 to 55. After 32
            ' rows y is 759, still under 775. The 33rd row brings it to 781, so 33 rows fit on
            ' page 1.
            If OberenRand >= Zeilenlände Then
                WeiterDrucken = True
                Exit Do
            End If
        Loop

        If WeiterDrucken = True Then
            ' HasMorePages makes the print system call this handler again for the next page, and
            ' Zeile keeps its value.
            e.HasMorePages = True
        Else
            ' Resets the static counter after the last page so the next print job starts at row 0.
            Zeile = 0
        End If
    End Sub

#End Region

#Region "Speichern"

    Private Sub SpeichernUnterToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpeichernUnterToolStripMenuItem.Click
        On Error Resume Next
        ' Whatever extension the user picks, GridboxSave always writes plain semicolon-separated
        ' text.
        SaveFileDialog1.Filter = "Textdokument (*.txt)|*.txt|WordPad-Dokument (*.rtf)|*.rtf|OpenOffice-Dokument (*.odt)|*.odt|Excel-Dokument (*.xlsx)|*.xlsx|Word-Dokument (*.docx)|*.doc|Alle Dateien (*.*)|*.*"
        With SaveFileDialog1
            .FilterIndex = 1
            .FileName = ""
            .InitialDirectory = "Pfad"
            .Title = "Speichern unter"
            ' Leaves without writing if the dialog is cancelled.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
        End With

        ' The status text and registry entries are updated only if the file and settings were
        ' written without an exception.
        If Not GridboxSave(ListBox1, SaveFileDialog1.FileName) Then Exit Sub
        ToolStripStatusLabel1.Text = SaveFileDialog1.FileName
        Dim filename = SaveFileDialog1.FileName
        ' Stores the saved file name and the current language value under the current user's
        ' registry key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Dateiname", filename)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Sprache", langu)
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Writes a header line of the nine header texts and then one line per data row. Each line
    ''' holds cells 0 to 9, and every value, the last one included, is followed by a semicolon, for
    ''' example "Name;Straße;...;Sonstiges;". It then copies the grid's layout and toggles into
    ''' My.Settings and saves them. The result is True only if every step finished; any exception is
    ''' shown in a message box and the result stays False.
    ''' </summary>
    Function GridboxSave(Gridbox As ListBox, Filename As String) As Boolean
        Dim Writer As StreamWriter = Nothing
        Dim Rückgabe As Boolean = False
        Try
            ' Opens the file in overwrite mode with the system's default ANSI code page.
            Writer = New StreamWriter(Filename, False, Encoding.Default)
            Writer.Write(Column1.HeaderText & ";")
            Writer.Write(Column2.HeaderText & ";")
            Writer.Write(Column3.HeaderText & ";")
            Writer.Write(Column4.HeaderText & ";")
            Writer.Write(Column5.HeaderText & ";")
            Writer.Write(Column6.HeaderText & ";")
            Writer.Write(Column7.HeaderText & ";")
            Writer.Write(Column8.HeaderText & ";")
            Writer.Write(Column9.HeaderText & ";")
            Writer.Write(vbNewLine)

            ' Goes up to Count - 2, so the grid's last row is not written.
            For I As Integer = 0 To DataGridView1.Rows.Count - 2
                Writer.Write(DataGridView1.Rows(I).Cells(0).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(1).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(2).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(3).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(4).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(5).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(6).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(7).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(8).Value & ";")
                Writer.Write(DataGridView1.Rows(I).Cells(9).Value & ";" & vbNewLine)
            Next

            ' Hier werden die Werte in die XML geschrieben
            My.Settings.spalte0 = CStr(DataGridView1.Columns(0).Width)
            My.Settings.spalte1 = CStr(DataGridView1.Columns(1).Width)
            My.Settings.spalte2 = CStr(DataGridView1.Columns(2).Width)
            My.Settings.spalte3 = CStr(DataGridView1.Columns(3).Width)
            My.Settings.spalte4 = CStr(DataGridView1.Columns(4).Width)
            My.Settings.spalte5 = CStr(DataGridView1.Columns(5).Width)
            My.Settings.spalte6 = CStr(DataGridView1.Columns(6).Width)
            My.Settings.spalte7 = CStr(DataGridView1.Columns(7).Width)
            My.Settings.spalte8 = CStr(DataGridView1.Columns(8).Width)
            My.Settings.spalte9 = CStr(DataGridView1.Columns(9).Width)

            ' SelectedItem is read, not Text, so a font name typed into the combo box but not
            ' picked from its list is not stored.
            My.Settings.schrift = CStr(ToolStripComboBox1.SelectedItem)
            My.Settings.schriftgröße = CStr(ToolStripComboBox2.SelectedItem)

            My.Settings.Fensterbreite = Me.Width
            My.Settings.Fensterhöhe = Me.Height
            My.Settings.Fensterposition = Me.Location

            ' A column that is visible leaves its flag as it was; only a hidden column sets its
            ' flag to True.
            If DataGridView1.Columns(0).Visible = False Then
                My.Settings.spalte0aus = True
            End If
            If DataGridView1.Columns(1).Visible = False Then
                My.Settings.spalte1aus = True
            End If
            If DataGridView1.Columns(2).Visible = False Then
                My.Settings.spalte2aus = True
            End If
            If DataGridView1.Columns(3).Visible = False Then
                My.Settings.spalte3aus = True
            End If
            If DataGridView1.Columns(4).Visible = False Then
                My.Settings.spalte4aus = True
            End If
            If DataGridView1.Columns(5).Visible = False Then
                My.Settings.spalte5aus = True
            End If
            If DataGridView1.Columns(6).Visible = False Then
                My.Settings.spalte6aus = True
            End If
            If DataGridView1.Columns(7).Visible = False Then
                My.Settings.spalte7aus = True
            End If
            If DataGridView1.Columns(8).Visible = False Then
                My.Settings.spalte8aus = True
            End If
            If DataGridView1.Columns(9).Visible = False Then
                My.Settings.spalte9aus = True
            End If

            ' Colors are kept as ARGB integers because the settings store them as numbers.
            My.Settings.farbe = DataGridView1.ForeColor.ToArgb
            My.Settings.hintergrund = DataGridView1.ColumnHeadersDefaultCellStyle.BackColor.ToArgb

            ' Reminder: stored as "ein" when RibbonButton15 is checked and "aus" otherwise.
            If RibbonButton15.Checked = True Then
                My.Settings.erinnerung = "ein"
            ElseIf RibbonButton15.Checked = False Then
                My.Settings.erinnerung = "aus"
            End If
            ' The sound flag is inverted: a checked RibbonButton16 means sound "aus".
            If RibbonButton16.Checked = True Then
                My.Settings.ton = "aus"
            Else : My.Settings.ton = "ein"
            End If

            My.Settings.Save()
            Rückgabe = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the writer in every case, so the file handle is released even after a failed
            ' write.
            If Not IsNothing(Writer) Then Writer.Close()
        End Try
        Return Rückgabe
    End Function

    ''' <summary>
    ''' Writes the eight header texts, each followed by " ;", to the dialog's current file name with
    ''' "2" appended. The parameters are not read. The result is always False because Rückgabe is
    ''' never set, and exceptions are swallowed.
    ''' </summary>
    Private Function config(ByVal Gridbox As ListBox, ByVal Filename As String) As Boolean
        Dim Writer As StreamWriter = Nothing
        Dim Rückgabe As Boolean = False
        Try
            Writer = New StreamWriter(SaveFileDialog1.FileName & "2", False, Encoding.Default)
            Writer.Write(Column1.HeaderText & " ;")
            Writer.Write(Column2.HeaderText & " ;")
            Writer.Write(Column3.HeaderText & " ;")
            Writer.Write(Column4.HeaderText & " ;")
            Writer.Write(Column5.HeaderText & " ;")
            Writer.Write(Column6.HeaderText & " ;")
            Writer.Write(Column7.HeaderText & " ;")
            Writer.Write(Column8.HeaderText & " ;")
            Writer.Write(vbNewLine)
        Catch ex As Exception
        Finally
            If Not IsNothing(Writer) Then Writer.Close()
        End Try
        Return Rückgabe
    End Function

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        SpeichernUnterToolStripMenuItem_Click(sender, e)
    End Sub

#End Region

#Region "Neu"

    Private Sub NeuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeuToolStripMenuItem.Click
        On Error Resume Next
        ' Removes every row, then resets headers to the German set whatever language is chosen,
        ' along with font and colors. Column visibility and the saved flags are left as they are.
        DataGridView1.Rows.Clear()
        ToolStripStatusLabel1.Text = ""
        Column1.HeaderText = "Name"
        Column2.HeaderText = "Straße"
        Column3.HeaderText = "Wohnort"
        Column4.HeaderText = "Telefon"
        Column5.HeaderText = "Mobil"
        Column6.HeaderText = "Geburtstag"
        Column7.HeaderText = "email"
        Column8.HeaderText = "Homepage"
        Column9.HeaderText = "Sonstiges"
        'Schrift
        Dim Schrifta = "Arial"
        Dim Schriftg As Integer = 12
        DataGridView1.Font = New Font(Schrifta, Schriftg, FontStyle.Bold)
        DataGridView1.DefaultCellStyle.Font = New Font(Schrifta, Schriftg, FontStyle.Regular)
        ToolStripComboBox1.Text = "Arial"
        ToolStripComboBox2.Text = "12"
        DataGridView1.ForeColor = Color.Black

        DataGridView1.RowsDefaultCellStyle.BackColor = Color.White
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub NeueAdresseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NeueAdresseToolStripMenuItem.Click
        On Error Resume Next
        ' Opens the Detail window without setting its title, unlike the change handler, which sets
        ' "Adresse ändern" first.
        Detail.Show()
    End Sub

#End Region

End Class
