''' <summary>
''' A dialog that adds one address row to the DataGridView of Adressbuch5 or replaces its current
''' row, and its window caption picks the mode: either of two caption texts means replace, and
''' anything else means append. On load it takes the grid's font and column headers, and it hides
''' the label and disables the box of each of the first nine columns hidden in the grid. The OK
''' handler writes ten textbox values in grid column order, with TextBox10 filling the fifth column
''' and TextBox9 the last, then updates the count in the status bar. The picture, calendar, mail and
''' web handlers each fill or read a single textbox, so TextBox9 carries the chosen image path into
''' the row.
''' </summary>
Public Class Detail


    Private Sub okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbutton.Click

   
        ' Any failing step is skipped and the dialog still closes.
        On Error Resume Next
        ' With no current row there is no row to change, so an edit changes nothing.
        If Adressbuch5.DataGridView1.CurrentRow Is Nothing AndAlso (Me.Text = "Adresse ändern" OrElse Me.Text = "Change adress") Then Me.Close() : Exit Sub

        ' Inserting at the current index pushes the old row down one place, so it is then removed
        ' at index + 1; with row 3 current, the new row lands at 3 and the old one is removed from
        ' 4. The current cell is then moved back to column 0 of the new row.
        If Me.Text = "Adresse ändern" Then

            Dim index As Integer
            index = Adressbuch5.DataGridView1.CurrentRow.Index
            Adressbuch5.DataGridView1.Rows.Insert(index, TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, TextBox10.Text, TextBox5.Text, TextBox6.Text, TextBox7.Text, TextBox8.Text, TextBox9.Text)
            Adressbuch5.DataGridView1.Rows.RemoveAt(index + 1)
            Adressbuch5.DataGridView1.CurrentCell = Adressbuch5.DataGridView1.Item(0, index)

        ElseIf Me.Text = "Change adress" Then

            ' Same replace steps as the German caption; only the caption text differs.
            Dim index As Integer
            index = Adressbuch5.DataGridView1.CurrentRow.Index
            Adressbuch5.DataGridView1.Rows.Insert(index, TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, TextBox10.Text, TextBox5.Text, TextBox6.Text, TextBox7.Text, TextBox8.Text, TextBox9.Text)
            Adressbuch5.DataGridView1.Rows.RemoveAt(index + 1)
            Adressbuch5.DataGridView1.CurrentCell = Adressbuch5.DataGridView1.Item(0, index)

        Else
            ' With any other caption the values are appended as a new row.
            Adressbuch5.DataGridView1.Rows.Add(TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, TextBox10.Text, TextBox5.Text, TextBox6.Text, TextBox7.Text, TextBox8.Text, TextBox9.Text)

        End If

        ' In VB, "-" binds tighter than "&", so one is subtracted before the text is joined; with
        ' RowCount 6 the label shows 5.
        Adressbuch5.ToolStripStatusLabel5.Text = "Anzahl Adressen: " & Adressbuch5.DataGridView1.RowCount - 1

        Me.Close()

    End Sub

    Private Sub abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbrechen.Click
        ' The Cancel result lets a caller using ShowDialog tell that the dialog was cancelled.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub TextBox5_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.Click

        ' The calendar opens from the date box, and a click on the form's free area hides it
        ' again.
        MonthCalendar1.Visible = True

    End Sub

    Private Sub Detail_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

        MonthCalendar1.Visible = False

    End Sub

    ''' <summary>
    ''' The start date of the selection is written as a short date in the current culture's format.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        TextBox5.Text = e.Start.ToShortDateString 'Datum übernehmen

    End Sub

    Private Sub email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles email.Click

        ' The address is placed after "mailto:" with a trailing space and handed to the shell; any
        ' failure shows the exception's message.
        Dim mail As Object = TextBox6.Text

        Try

            Process.Start("mailto:" & mail & " ")

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Sub

    Private Sub www_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles www.Click

        Try

            ' The text goes straight to Process.Start, and any failure shows a hint about the
            ' expected form.
            Process.Start(TextBox7.Text)

        Catch ex As Exception

            MsgBox("Bitte in der Form www.xyz.com eingeben")

        End Try

    End Sub

    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox7.TextChanged

        ' The hint tooltip is set again on every text change.
        ToolTip1.SetToolTip(TextBox7, "z.B. www.xyz.com")

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        ' The first filter entry covers jpg, gif and bmp, while png has its own entry.
        OpenFileDialog1.Filter = "Grafik Dateien |*.jpg; *.gif;*.bmp|JPG Dateien (*.jpg)|*.jpg|Gif Dateien (*.gif)|*.gif|Bitmap Dateien (*.bmp)|*.bmp|PNG Dateien (*.png)|*.png|Alle Dateien (*.*)|*.*"
        ' A cancelled dialog keeps the picture and its path.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Setting ImageLocation loads the picture from that path, and TextBox9 keeps the path for
        ' the row's last column.
        PictureBox1.ImageLocation = OpenFileDialog1.FileName
        TextBox9.Text = PictureBox1.ImageLocation

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        ' FileOk is raised while ShowDialog is still open, so the path is saved to
        ' My.Settings.Bild and put in TextBox9 before PictureBox1_Click writes it there again.
        Dim bild As String = OpenFileDialog1.FileName
        My.Settings.Bild = bild
        My.Settings.Save()
        TextBox9.Text = bild

    End Sub

    Private Sub Detail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With this, loading goes on when the icon or a grid column read below is missing.
        On Error Resume Next

        Me.Icon = My.Resources.adicon

        TextBox1.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox2.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox3.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox4.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox5.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox6.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox7.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox8.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font
        TextBox10.Font = Adressbuch5.DataGridView1.DefaultCellStyle.Font

        Label1.Text = Adressbuch5.DataGridView1.Columns(0).HeaderText
        Label2.Text = Adressbuch5.DataGridView1.Columns(1).HeaderText
        Label3.Text = Adressbuch5.DataGridView1.Columns(2).HeaderText
        Label4.Text = Adressbuch5.DataGridView1.Columns(3).HeaderText
        Label9.Text = Adressbuch5.DataGridView1.Columns(4).HeaderText
        Label5.Text = Adressbuch5.DataGridView1.Columns(5).HeaderText
        Label6.Text = Adressbuch5.DataGridView1.Columns(6).HeaderText
        Label7.Text = Adressbuch5.DataGridView1.Columns(7).HeaderText
        Label8.Text = Adressbuch5.DataGridView1.Columns(8).HeaderText

        ' Columns 0 to 3 share one loop because their label and box numbers match the column;
        ' columns 4 to 8 are checked one by one since column 4 uses Label9 and TextBox10.
        Dim la() As Label = {Label1, Label2, Label3, Label4}
        Dim tx() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4}

        For i As Integer = 0 To 3
            If Adressbuch5.DataGridView1.Columns(i).Visible = False Then
                la(i).Visible = False
                tx(i).Enabled = False
            End If
        Next i

        If Adressbuch5.DataGridView1.Columns(4).Visible = False Then
            Label9.Visible = False
            TextBox10.Enabled = False
        End If

        If Adressbuch5.DataGridView1.Columns(5).Visible = False Then
            Label5.Visible = False
            TextBox5.Enabled = False
        End If

        If Adressbuch5.DataGridView1.Columns(6).Visible = False Then
            Label6.Visible = False
            TextBox6.Enabled = False
        End If

        If Adressbuch5.DataGridView1.Columns(7).Visible = False Then
            Label7.Visible = False
            TextBox7.Enabled = False
        End If

        If Adressbuch5.DataGridView1.Columns(8).Visible = False Then
            Label8.Visible = False
            TextBox8.Enabled = False
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AaToolStripMenuItem.Click

        ' The menu entry runs the same picture choice as a click on the picture.
        PictureBox1_Click(sender, e)


    End Sub

    Private Sub BildLöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildLöschenToolStripMenuItem.Click

        ' Only the shown picture and the path box are cleared; My.Settings.Bild keeps its value.
        PictureBox1.Image = Nothing
        TextBox9.Text = ""

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
