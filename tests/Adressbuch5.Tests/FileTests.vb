Imports System.Windows.Forms

' The address book files, the two imports and the export.
Public Class FileTests

    ''' <summary>
    ''' Anna fills all ten columns, with an empty tenth value; Bert and Cora fill only three. The
    ''' save and export tests check their output against these rows.
    ''' </summary>
    Private Shared Sub Füllen(f As Global.Adressbuch5.Adressbuch5)
        f.DataGridView1.Rows.Add("Anna", "Weg 1", "Berlin", "030", "0171", "01.02.1980", "a@x.de", "www.a.de", "Chefin", "")
        f.DataGridView1.Rows.Add("Bert", "Weg 2", "Bonn")
        f.DataGridView1.Rows.Add("Cora", "Weg 3", "Celle")
    End Sub

    <Fact>
    Public Sub SaveAsThenTheNextStartLoadsTheFile()
        Dim datei = Ui.NeueDatei(".txt")
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Füllen(f)
                   ' The header text and header colour are changed before saving, so the test can
                   ' check that both return after the restart.
                   f.Column2.HeaderText = "Adresse"
                   f.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Drawing.Color.Blue
                   Ui.Antworten(Ui.Datei(datei))
                   f.ToolStripButton14.PerformClick()
                   Dim zeilen = File.ReadAllLines(datei)
                   ' The header line holds nine headers, each followed by ';', so Bild is not
                   ' written. A data line writes ten values, each followed by ';', and Anna's
                   ' empty tenth value gives the closing ";;".
                   Assert.Equal("Name;Adresse;Wohnort;Telefon;Mobil;Geburtstag;email;Homepage;Sonstiges;", zeilen(0))
                   Assert.Equal("Anna;Weg 1;Berlin;030;0171;01.02.1980;a@x.de;www.a.de;Chefin;;", zeilen(1))
                   ' One header line plus three data lines: the new-row line is not written.
                   Assert.Equal(4, zeilen.Length)

                   f.Dispose()
                   f = Ui.Öffnen()
                   ' After the restart the status bar holds the full path of the saved file, and
                   ' the file's rows, header and colour are back.
                   Assert.Equal(Path.GetFullPath(datei), f.ToolStripStatusLabel1.Text)
                   Assert.Equal("Adresse", f.Column2.HeaderText)
                   Assert.Equal(Drawing.Color.Blue.ToArgb(), f.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor.ToArgb())
                   Assert.Equal("Cora", f.DataGridView1(0, 2).Value)
                   Assert.Equal("Anzahl Adressen: 3", f.ToolStripStatusLabel5.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesToTheOpenFileWithoutADialog()
        Dim datei = Ui.NeueDatei(".txt")
        File.WriteAllText(datei, "Name;Straße;" & vbCrLf & "Anna;Weg 1;" & vbCrLf)
        Ui.Run(Sub()
                   Dim f = Ui.Start(datei:=datei)
                   ' Text loaded from a file is drawn in black.
                   Assert.Equal(Drawing.Color.Black.ToArgb(), f.DataGridView1(0, 0).InheritedStyle.ForeColor.ToArgb())
                   f.DataGridView1(1, 0).Value = "Weg 9"
                   ' A file is already open, so Save writes to it directly: no dialog is shown,
                   ' and the name is stored as "Dateiname" under Ui.Schlüssel.
                   f.SpeichernToolStripButton.PerformClick()
                   Assert.Empty(Ui.Dialoge)
                   Assert.StartsWith("Anna;Weg 9;", File.ReadAllLines(datei)(1))
                   Assert.Equal(datei, Microsoft.Win32.Registry.GetValue(Ui.Schlüssel, "Dateiname", Nothing))
                   ' A cancelled Save As and a failed save keep the stored file; the failure is shown.
                   f.ToolStripButton14.PerformClick()
                   ' datei is a file, so a path inside it cannot be written, and the save must
                   ' fail.
                   f.ToolStripStatusLabel1.Text = Path.Combine(datei, "x.txt")
                   f.SpeichernToolStripButton.PerformClick()
                   ' The two dialogs are the Save As dialog and the error message; the stored name
                   ' is still datei.
                   Assert.Equal(2, Ui.Dialoge.Count)
                   Assert.Equal(datei, Microsoft.Win32.Registry.GetValue(Ui.Schlüssel, "Dateiname", Nothing))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewEmptiesTheGrid()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Füllen(f)
                   f.Column1.HeaderText = "Wer"
                   ' New leaves only the new-row line, resets the first header to Name and sets
                   ' the font back to Arial 12.
                   f.RibbonButton25.PerformClick()
                   Assert.Equal(1, f.DataGridView1.RowCount)
                   Assert.Equal("Name", f.Column1.HeaderText)
                   Assert.Equal(New Drawing.Font("Arial", 12), f.DataGridView1.DefaultCellStyle.Font)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenLoadsTheChosenFile()
        Dim datei = Ui.NeueDatei(".txt")
        ' The file has a blank line between the two data lines. A RowCount of 3 (two rows plus the
        ' new-row line) and the count of 2 show that the blank line is skipped.
        File.WriteAllText(datei, "Wer;Wo;" & vbCrLf & "Anna;Weg 1;" & vbCrLf & vbCrLf & "Bert;Weg 2;" & vbCrLf)
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Zoe")
                   ' This first Open gets no file, and the grid keeps Zoe.
                   f.ÖffnenToolStripMenuItem.PerformClick()
                   Assert.Equal("Zoe", f.DataGridView1(0, 0).Value)
                   Ui.Antworten(Ui.Datei(datei))
                   f.ÖffnenToolStripMenuItem.PerformClick()
                   Assert.Equal(datei, f.ToolStripStatusLabel1.Text)
                   Assert.Equal("Wo", f.Column2.HeaderText)
                   Assert.Equal("Bert", f.DataGridView1(0, 1).Value)
                   Assert.Equal(3, f.DataGridView1.RowCount)
                   Assert.Equal("Anzahl Adressen: 2", f.ToolStripStatusLabel5.Text)
                   f.NeuToolStripButton.PerformClick()
                   Assert.Equal("Anzahl Adressen: 0", f.ToolStripStatusLabel5.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportsTheWindowsContactsFolder()
        Dim alt = Environment.CurrentDirectory
        ' On a Unix file system the backslashed path is a single relative directory name. It is
        ' therefore created in the temp directory, and the Finally block restores the old working
        ' directory.
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim ordner = "C:\Users\" & Environment.UserName & "\Contacts"
        If Directory.Exists(ordner) Then Directory.Delete(ordner, True)
        Directory.CreateDirectory(ordner)
        ' Both cards are built by Karte and carry the same numbers; only the formatted names
        ' differ.
        File.Move(KontakteTests.Karte("Anna Muster"), Path.Combine(ordner, "anna.contact"))
        File.Move(KontakteTests.Karte("Bert Beispiel"), Path.Combine(ordner, "bert.contact"))
        Try
            Ui.Run(Sub()
                       Dim f = Ui.Start()
                       Ui.Antworten(Ui.Drücke("OK"))
                       f.RibbonButton36.PerformClick()
                       ' Two contacts plus the new-row line.
                       Assert.Equal(3, f.DataGridView1.RowCount)
                       Dim anna = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "Anna Muster")
                       Dim zeile = Enumerable.Range(0, 9).Select(Function(i) CStr(anna.Cells(i).Value)).ToArray()
                       ' The card's numbers are placed by label: the private phone goes to column
                       ' 4, the mobile to column 5 and the business phone to column 9. The
                       ' birthday keeps its ISO form.
                       Assert.Equal({"Anna Muster", "Hauptstr. 1", "Berlin", "0301234", "0171555", "1980-05-17", "anna@example.org", "www.anna.example", "0409876"}, zeile)
                       Assert.False(f.ProgressBar1.Visible)
                   End Sub)
        Finally
            Environment.CurrentDirectory = alt
        End Try
    End Sub

    <Fact>
    Public Sub ImportsAnOutlookCsvFile()
        Dim datei = Ui.NeueDatei(".csv")
        ' The file has no header line, and the fourth line carries twelve fields.
        File.WriteAllText(datei, "Anna;Weg 1;Berlin" & vbCrLf & "Bert;Weg 2;Bonn" & vbCrLf & "Cora;Weg 3;Celle" & vbCrLf & "Dora;Weg 4;Dorf;1;2;3;4;5;6;7;8;9" & vbCrLf)
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Ui.Antworten(Ui.Drücke("OK"), Ui.Drücke("OK"), Ui.Datei(datei))
                   f.OutlookToolStripMenuItem.PerformClick()
                   ' Two OK answers and one file answer; each of them must have been used by a
                   ' dialog.
                   Assert.Equal(3, Ui.Dialoge.Count)
                   ' Wohnort stays the header and Cora sits in row 2, so the first line was read
                   ' as data, not as headers.
                   Assert.Equal("Wohnort", f.DataGridView1.Columns(2).HeaderText)
                   Assert.Equal("Bonn", f.DataGridView1(2, 1).Value)
                   Assert.Equal("Cora", f.DataGridView1(0, 2).Value)
                   ' The surplus fields on Dora's line do not stop her row from being imported.
                   Assert.Equal("Dorf", f.DataGridView1(2, 3).Value)
                   ' The grid lays out its rows, then paints every cell as the window does.
                   Ui.Warten()
                   ' The test makes no assertion about the bitmap: it passes as long as painting
                   ' the imported rows throws nothing.
                   Using bild As New Drawing.Bitmap(f.DataGridView1.Width, f.DataGridView1.Height)
                       f.DataGridView1.DrawToBitmap(bild, New Drawing.Rectangle(Drawing.Point.Empty, bild.Size))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesACommaSeparatedFile()
        Dim datei = Ui.NeueDatei(".csv")
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Füllen(f)
                   Ui.Antworten(Ui.Datei(datei), Ui.Drücke("OK"))
                   f.RibbonButton43.PerformClick()
                   Dim zeilen = File.ReadAllLines(datei)
                   ' Unlike Save, the export separates with commas, includes the Bild header and
                   ' has no separator at the end. Bert's line has nine commas, so ten fields.
                   Assert.Equal("Name,Straße,Wohnort,Telefon,Mobil,Geburtstag,email,Homepage,Sonstiges,Bild", zeilen(0))
                   Assert.Equal("Bert,Weg 2,Bonn,,,,,,,", zeilen(2))
                   Assert.Equal(4, zeilen.Length)
                   ' The second dialog, the one after the file choice, carries the success text.
                   Assert.Contains("Export in csv-Datei", Ui.Dialoge(1))
                   ' A path inside a file cannot be written, so the message after this export must
                   ' not carry the success text.
                   Ui.Antworten(Ui.Datei(Path.Combine(datei, "x.csv")), Ui.Drücke("OK"))
                   f.RibbonButton43.PerformClick()
                   Assert.DoesNotContain("Export in csv-Datei", Ui.Dialoge(3))
               End Sub)
    End Sub
End Class
