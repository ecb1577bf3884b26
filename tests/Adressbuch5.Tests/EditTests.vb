Imports System.Drawing
Imports System.Windows.Forms

' Delete, move, font, colours, rename and hide columns.
Public Class EditTests

    ''' <summary>
    ''' Three rows named Anna, Bert and Cora, each with values in only the first three columns;
    ''' together with the new-row line the grid then has RowCount 4.
    ''' </summary>
    Private Shared Function Drei() As Global.Adressbuch5.Adressbuch5
        Dim f = Ui.Start()
        For Each n In {"Anna", "Bert", "Cora"}
            f.DataGridView1.Rows.Add(n, "Weg", "Ort")
        Next
        Return f
    End Function

    Private Shared Function Namen(f As Global.Adressbuch5.Adressbuch5) As String
        ' Joins the first-column values of the first three rows. The new-row line has no value and
        ' shows up as an empty last item: after Bert is deleted the result is "Anna,Cora,".
        Return String.Join(",", f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Take(3).Select(Function(r) CStr(r.Cells(0).Value)))
    End Function

    <Fact>
    Public Sub DeleteRemovesTheCurrentRowOnlyOnYes()
        Ui.Run(Sub()
                   Dim f = Drei()
                   f.DataGridView1.CurrentCell = f.DataGridView1(0, 1)
                   ' The first answer is No: the question must name the current row's contact, and
                   ' the row count stays 4.
                   Ui.Antworten(Ui.Drücke("No"))
                   f.ToolStripButton8.PerformClick()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Bert wirklich löschen?"))
                   Assert.Equal(4, f.DataGridView1.RowCount)
                   Ui.Antworten(Ui.Drücke("Yes"))
                   ' The second delete goes through the adresselöschen item and answers Yes. It
                   ' removes Bert and updates the status count to 2.
                   f.adresselöschen.PerformClick()
                   Assert.Equal("Anna,Cora,", Namen(f))
                   Assert.Equal("Anzahl Adressen: 2", f.ToolStripStatusLabel5.Text)
                   ' With no current cell and no selection, a Yes must delete nothing.
                   f.DataGridView1.CurrentCell = Nothing
                   f.DataGridView1.ClearSelection()
                   Ui.Antworten(Ui.Drücke("Yes"))
                   f.adresselöschen.PerformClick()
                   Assert.Equal("Anna,Cora,", Namen(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub MoveUpDownAndDragARow()
        Ui.Run(Sub()
                   Dim f = Drei()
                   Dim g = f.DataGridView1
                   g.CurrentCell = g(0, 1)
                   ' Bert at index 1 moves up to index 0. NachUnten then moves him back, and
                   ' CurrentRow index 1 shows that the current row followed him.
                   f.ToolStripButton12.PerformClick()
                   Assert.Equal("Bert,Anna,Cora", Namen(f))
                   f.NachUntenToolStripMenuItem.PerformClick()
                   Assert.Equal("Anna,Bert,Cora", Namen(f))
                   Assert.Equal(1, g.CurrentRow.Index)
                   ' Drag row 1 onto row 3, then below the last row, with the real pointer: press, move, release.
                   Dim von = g.PointToScreen(g.GetCellDisplayRectangle(0, 0, False).Location + New Size(5, 5))
                   ' Both drags start in the first row's cell. The first ends over the third row,
                   ' the second 5 pixels above the grid's bottom edge, below the last row. The
                   ' expected end order Cora,Anna,Bert matches Anna first going to third place
                   ' (Bert,Cora,Anna) and Bert then going to the end.
                   For Each nach In {g.PointToScreen(g.GetCellDisplayRectangle(0, 2, False).Location + New Size(5, 5)), g.PointToScreen(New Point(von.X, g.Height - 5))}
                       ' xdotool presses at the start point, first moves 10 pixels down, then goes
                       ' to the target height and steps 5 and 10 pixels to the right. It pauses
                       ' between steps and releases the button at the end.
                       Dim maus = Diagnostics.Process.Start("xdotool", String.Format(
                           "mousemove {0} {1} sleep 0.3 mousedown 1 sleep 0.3 mousemove {0} {2} sleep 0.3 mousemove {0} {3} sleep 0.3 mousemove {4} {3} sleep 0.3 mousemove {5} {3} sleep 0.5 mouseup 1",
                           von.X, von.Y, von.Y + 10, nach.Y, von.X + 5, von.X + 10))
                       ' The loop checks HasExited and calls Ui.Warten(100) between checks,
                       ' instead of blocking on the process until it ends.
                       Do Until maus.HasExited
                           Ui.Warten(100)
                       Loop
                       Ui.Warten()
                   Next
                   Assert.Equal("Cora,Anna,Bert", Namen(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub FontDialogAndComboBoxesSetTheGridFont()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Dim g = f.DataGridView1
                   ' The dialog's font is DejaVu Serif 14 italic. The grid ends up with a regular
                   ' font of that name and size, bold headers and a beige cell background.
                   f.FontDialog1.Font = New Font("DejaVu Serif", 14, FontStyle.Italic)
                   Ui.Antworten(Ui.Drücke("OK"))
                   f.SchriftartToolStripMenuItem.PerformClick()
                   Assert.Equal("DejaVu Serif", g.DefaultCellStyle.Font.Name)
                   Assert.Equal(14, g.DefaultCellStyle.Font.Size)
                   Assert.Equal(FontStyle.Regular, g.DefaultCellStyle.Font.Style)
                   Assert.Equal(FontStyle.Bold, g.ColumnHeadersDefaultCellStyle.Font.Style)
                   Assert.Equal(Color.Beige, g.DefaultCellStyle.BackColor)
                   ' The size is set first and then the name. The final DejaVu Sans 18 shows that
                   ' both boxes change the same grid font.
                   f.ToolStripComboBox2.SelectedItem = 18
                   f.ToolStripComboBox1.SelectedItem = "DejaVu Sans"
                   Assert.Equal(New Font("DejaVu Sans", 18), g.DefaultCellStyle.Font)
               End Sub)
    End Sub

    <Fact>
    Public Sub ColoursSetTheTextAndTheHeaderBackground()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.ColorDialog1.Color = Color.Red
                   Ui.Antworten(Ui.Drücke("OK"))
                   f.SchriftfarbeToolStripMenuItem.PerformClick()
                   f.DataGridView1.Rows.Add("Anna")
                   ' The row is added after the colour was chosen, so the red must reach new cells
                   ' through their inherited style.
                   Assert.Equal(Color.Red.ToArgb(), f.DataGridView1(0, 0).InheritedStyle.ForeColor.ToArgb())
                   ' Mono shows the same dialog form again, which the harness answers only once.
                   f.ColorDialog1 = New ColorDialog With {.Color = Color.Blue}
                   Ui.Antworten(Ui.Drücke("OK"))
                   f.HintergrunfarbeToolStripMenuItem.PerformClick()
                   ' The second colour goes to the header background, not to the cells.
                   Assert.Equal(Color.Blue.ToArgb(), f.DataGridView1.ColumnHeadersDefaultCellStyle.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub RenameAsksEachVisibleColumnUntilAnEmptyAnswerFromColumnFive()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.Column3.Visible = False
                   ' Column 2 empty: kept, goes on; column 3 hidden: not asked; column 5 empty: stops.
                   Ui.Antworten(Ui.Eingabe("Wer"), Ui.Eingabe(""), Ui.Eingabe("Tel"), Ui.Eingabe(""), Ui.Eingabe("X"))
                   f.ÜberschriftenumbenennenToolStripMenuItem.PerformClick()
                   Assert.Equal({"Wer", "Straße", "Wohnort", "Tel", "Mobil", "Geburtstag"},
                                f.DataGridView1.Columns.Cast(Of DataGridViewColumn)().Take(6).Select(Function(c) c.HeaderText))
                   Assert.Equal(4, Ui.Dialoge.Count)
                   ' The third prompt names column 4, so the hidden column 3 was skipped.
                   Assert.Contains("Spalte 4", Ui.Dialoge(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub HiddenColumnStaysHiddenAfterSaveAndRestart()
        Dim datei = Ui.NeueDatei(".txt")
        Ui.Run(Sub()
                   Dim f = Drei()
                   ' A cell in column index 2 (Wohnort) picks the column that SpalteLöschen acts
                   ' on; afterwards the column is hidden, not removed.
                   f.DataGridView1.CurrentCell = f.DataGridView1(2, 0)
                   Ui.Antworten(Ui.Drücke("Yes"))
                   f.SpalteLöschenToolStripMenuItem.PerformClick()
                   Assert.Contains(Ui.Dialoge, Function(d) d.Contains("Spalte Wohnort wirklich löschen?"))
                   Assert.False(f.Column3.Visible)
                   Ui.Antworten(Ui.Datei(datei))
                   f.SpeichernUnterToolStripMenuItem.PerformClick()
                   f.Dispose()
                   ' After the window is disposed and reopened, the rows come back, Column3 is
                   ' still hidden and Column2 is still visible.
                   f = Ui.Öffnen()
                   Assert.Equal("Cora", f.DataGridView1(0, 2).Value)
                   Assert.False(f.Column3.Visible)
                   Assert.True(f.Column2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub MovingStopsAtTheFirstAndLastRow()
        Ui.Run(Sub()
                   Dim f = Drei()
                   f.DataGridView1.CurrentCell = f.DataGridView1(0, 0)
                   ' A move on the first row and a move on the last row leave the order as it was,
                   ' and a RowCount of 4 shows that no row was added or lost.
                   f.RibbonButton9.PerformClick()
                   Assert.Equal("Anna,Bert,Cora", Namen(f))
                   f.DataGridView1.CurrentCell = f.DataGridView1(0, 2)
                   f.RibbonButton8.PerformClick()
                   Assert.Equal("Anna,Bert,Cora", Namen(f))
                   Assert.Equal(4, f.DataGridView1.RowCount)
               End Sub)
    End Sub
End Class
