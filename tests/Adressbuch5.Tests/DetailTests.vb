Imports System.Windows.Forms

' The windows Detail and Dialog1.
Public Class DetailTests

    ''' <summary>
    ''' Writes a 4 by 4 PNG to the path from Ui.NeueDatei and returns that path, so a test has a
    ''' real image file it can put in the picture column and load into PictureBox1.
    ''' </summary>
    Private Shared Function NeuesBild() As String
        Dim pfad = Ui.NeueDatei(".png")
        Call New Drawing.Bitmap(4, 4).Save(pfad, Drawing.Imaging.ImageFormat.Png)
        Return pfad
    End Function

    <Fact>
    Public Sub NewAddressAddsARowWithItsTenValues()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   ' The Column5 header is renamed before Detail opens, so the next assertion
                   ' shows that Label9 takes its text from that header.
                   f.Column5.HeaderText = "Handy"
                   f.RibbonButton5.PerformClick()
                   Dim d = Global.Adressbuch5.My.MyProject.Forms.Detail
                   Assert.True(d.Visible)
                   Assert.Equal("Handy", d.Label9.Text)
                   ' The boxes are listed in grid column order, and TextBox10 sits between
                   ' TextBox4 and TextBox5: boxen(4) is TextBox10, gets "W4", and must end up in
                   ' cell (4, 0).
                   Dim boxen = {d.TextBox1, d.TextBox2, d.TextBox3, d.TextBox4, d.TextBox10, d.TextBox5, d.TextBox6, d.TextBox7, d.TextBox8, d.TextBox9}
                   For i = 0 To 9
                       boxen(i).Text = "W" & i
                   Next
                   d.okbutton.PerformClick()
                   Assert.False(d.Visible)
                   ' Column i of the first row is compared with "W" & i for i from 0 to 9, so each
                   ' box must feed exactly one column, in this order.
                   Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) "W" & i), Enumerable.Range(0, 10).Select(Function(i) CStr(f.DataGridView1(i, 0).Value)))
                   Assert.Equal("Anzahl Adressen: 1", f.ToolStripStatusLabel5.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeAddressReplacesTheCurrentRowInPlace()
        Dim bild = NeuesBild()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Anna", "Weg 1")
                   ' Bert gets all ten values, with the image path last; the dialog is then
                   ' expected to show "0172", the fifth value, in TextBox10 and the path in
                   ' TextBox9.
                   f.DataGridView1.Rows.Add("Bert", "Weg 2", "Bonn", "02", "0172", "", "", "", "", bild)
                   f.DataGridView1.Rows.Add("Cora")
                   ' The current cell picks the row that the change dialog loads and that OK later
                   ' overwrites.
                   f.DataGridView1.CurrentCell = f.DataGridView1(0, 1)
                   f.ToolStripButton7.PerformClick()
                   Dim d = Global.Adressbuch5.My.MyProject.Forms.Detail
                   Assert.Equal({"Adresse ändern", "Bert", "0172", bild}, {d.Text, d.TextBox1.Text, d.TextBox10.Text, d.TextBox9.Text})
                   Assert.NotNull(d.PictureBox1.Image)
                   d.TextBox2.Text = "Weg 22"
                   d.okbutton.PerformClick()
                   ' Three added rows plus the grid's new-row line give 4, so OK must overwrite
                   ' Bert's row and add nothing.
                   Assert.Equal(4, f.DataGridView1.RowCount)
                   Assert.Equal({"Bert", "Weg 22", "Bonn", "Cora"},
                                {f.DataGridView1(0, 1).Value, f.DataGridView1(1, 1).Value, f.DataGridView1(2, 1).Value, f.DataGridView1(0, 2).Value})
                   ' With no current row OK changes no row.
                   f.ToolStripButton7.PerformClick()
                   f.DataGridView1.CurrentCell = Nothing
                   d.okbutton.PerformClick()
                   Assert.Equal({"Anna", "Bert", "Cora"}, {f.DataGridView1(0, 0).Value, f.DataGridView1(0, 1).Value, f.DataGridView1(0, 2).Value})
               End Sub)
    End Sub

    <Fact>
    Public Sub CalendarAndPictureFillTheirBoxes()
        Dim bild = NeuesBild()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.NeueAdresseToolStripMenuItem1.PerformClick()
                   Dim d = Global.Adressbuch5.My.MyProject.Forms.Detail
                   Assert.False(d.MonthCalendar1.Visible)
                   Ui.Löse(d.TextBox5, "Click")
                   Assert.True(d.MonthCalendar1.Visible)
                   d.MonthCalendar1.SetDate(New Date(1980, 2, 1))
                   ' The date is written in the culture's short date format, so the expected text
                   ' is built with ToShortDateString rather than fixed.
                   Assert.Equal(New Date(1980, 2, 1).ToShortDateString(), d.TextBox5.Text)
                   ' A click on the form itself hides the calendar again.
                   Ui.Löse(d, "Click")
                   Assert.False(d.MonthCalendar1.Visible)

                   Ui.Antworten(Ui.Datei(bild))
                   Ui.Löse(d.PictureBox1, "Click")
                   Assert.Equal(bild, d.TextBox9.Text)
                   ' Choosing a picture also stores its path in the Bild setting.
                   Assert.Equal(bild, Global.Adressbuch5.My.MySettings.Default.Bild)
                   Ui.Warten()
                   ' This second click comes with no new answer, and TextBox9 must keep the
                   ' earlier path.
                   Ui.Löse(d.PictureBox1, "Click")
                   Assert.Equal(bild, d.TextBox9.Text)
                   ' Deleting the picture empties both the path box and the image.
                   d.BildLöschenToolStripMenuItem.PerformClick()
                   Assert.Equal("", d.TextBox9.Text)
                   Assert.Null(d.PictureBox1.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub DonationShowsTheTextInTheLanguageAndCancelCloses()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.RibbonButton21.PerformClick()
                   Dim d = Global.Adressbuch5.My.MyProject.Forms.Dialog1
                   ' The window starts in German, so the donation text begins with the German
                   ' sentence.
                   Assert.StartsWith("Die Entwicklung des Programms", d.TextBox1.Text)
                   Assert.NotNull(d.PictureBox1.Image)
                   d.Cancel_Button.PerformClick()
                   Assert.False(d.Visible)

                   ' After the switch to English, the same dialog opened from the menu must carry
                   ' the English text.
                   f.EnglischToolStripMenuItem.PerformClick()
                   f.DonationToolStripMenuItem.PerformClick()
                   Assert.StartsWith("The development of the program", Global.Adressbuch5.My.MyProject.Forms.Dialog1.TextBox1.Text)
               End Sub)
    End Sub
End Class
