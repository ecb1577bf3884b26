Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Windows.Forms

' Needs the stand-in printer (stubs/printer/start.sh): cups-pdf writes each job as the job's
' user into ~/PDF of that user's home from /etc/passwd (/root/PDF for root), not into $HOME.
Public Class PrintTests
    Private Shared ReadOnly Ablage As String = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(p) p(0) = Environment.UserName)(5) & "/PDF"

    Private Shared Function Pdfs() As String()
        Return If(Directory.Exists(Ablage), Directory.GetFiles(Ablage, "*.pdf"), New String() {})
    End Function

    ''' <summary>A fresh window with 40 contacts: more than one page holds.</summary>
    Private Shared Function Buch() As Global.Adressbuch5.Adressbuch5
        Dim f = Ui.Start()
        For i = 1 To 40
            f.DataGridView1.Rows.Add("Person " & i, "Weg " & i, "Ort", "030", "0170", "01.01.1980", "p@x.de", "www.x.de", "s", "")
        Next
        Return f
    End Function

    ''' <summary>Answers the preview window: lets it draw its pages, counts them, closes it.</summary>
    Private Shared Function Vorschau(seiten As Action(Of Integer)) As Action(Of Form)
        Return Sub(d)
                   Ui.Warten(1000)
                   Dim c = Ui.Alle(Of PrintPreviewControl)(d).Single()
                   Dim bilder = CType(GetType(PrintPreviewControl).GetField("page_infos", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c), Array)
                   seiten(If(bilder Is Nothing, 0, bilder.Length))
                   d.Close()
               End Sub
    End Function

    <Fact>
    Public Sub DruckenPrintsTwoPortraitPagesAlsoAfterAPreview()
        Dim vorher = Pdfs()
        Ui.Run(Sub()
                   Dim f = Buch()
                   ' A preview first: its controller must not take over the print.
                   Ui.Antworten(Ui.Eingabe("1"), Vorschau(Sub(n) Return))
                   f.SeitenansichtToolStripMenuItem.PerformClick()
                   Ui.Antworten(Ui.Drücke("OK"), Ui.Eingabe("2"))
                   f.DruckenToolStripMenuItem.PerformClick()
               End Sub)
        Dim pdf = ""
        For i = 1 To 120
            Dim neu = Pdfs().Except(vorher).FirstOrDefault()
            If neu IsNot Nothing Then pdf = File.ReadAllText(neu, Text.Encoding.GetEncoding(28591))
            If pdf.Contains("%%EOF") Then Exit For
            Thread.Sleep(500)
        Next
        Assert.Equal(2, Regex.Matches(pdf, "/Type\s*/Page[^s]").Count)
        Dim seite = Regex.Match(pdf, "/MediaBox\s*\[0 0 (\d+) (\d+)")
        Assert.True(CInt(seite.Groups(1).Value) < CInt(seite.Groups(2).Value), seite.Value)
    End Sub

    <Fact>
    Public Sub SeitenansichtShowsTwoLandscapePagesAlsoAfterThePrintDialog()
        Ui.Run(Sub()
                   Dim f = Buch()
                   ' The print dialog's OK hands the document its printing controller; the
                   ' preview must still draw into pages, not print.
                   Ui.Antworten(Ui.Drücke("OK"), Ui.Eingabe(""))
                   f.DruckenToolStripMenuItem.PerformClick()
                   Dim seiten = 0
                   Ui.Antworten(Ui.Eingabe("1"), Vorschau(Sub(n) seiten = n))
                   f.SeitenansichtToolStripMenuItem.PerformClick()
                   Assert.Equal(2, seiten)
                   Assert.True(f.PrintDocument1.DefaultPageSettings.Landscape)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFormatAnswerStopsPrintAndPreview()
        Dim vorher = Pdfs()
        Ui.Run(Sub()
                   Dim f = Buch()
                   Ui.Antworten(Ui.Drücke("OK"), Ui.Eingabe(""), Ui.Eingabe(""))
                   f.DruckenToolStripMenuItem.PerformClick()
                   f.SeitenansichtToolStripMenuItem.PerformClick()
                   ' print dialog and the two format questions; no preview window after them
                   Assert.Equal(3, Ui.Dialoge.Count)
               End Sub)
        Thread.Sleep(5000)
        Assert.Empty(Pdfs().Except(vorher))
    End Sub
End Class
