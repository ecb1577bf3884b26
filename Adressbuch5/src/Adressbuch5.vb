' Main window of an address book, built around a ten-column DataGridView, with ribbon, toolbar and
' menu items routed into a few shared handlers. The Shown handler restores window position, column
' widths, grid font choices, language, reminder and sound flags, and then calls Datei_laden2 and
' erinnerung once langu is set. Editing, deleting and renaming columns read the current grid row
' or column visibility and branch on langu: "englisch" selects English texts and anything else
' selects German. The Detail form is filled from the grid before editing. Font changes flow from
' the two toolbar combo boxes or the font dialog into the grid's default cell style.
Partial Public Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Shared text layout: near horizontal alignment, vertically centered.
    ''' </summary>
    Private sf As New StringFormat() With {
 .Alignment = StringAlignment.Near,
 .LineAlignment = StringAlignment.Center}

    ''' <summary>
    ''' Declared WithEvents so handlers in this class can bind to its events with Handles WC.
    ''' </summary>
    Private WithEvents WC As New System.Net.WebClient

    ''' <summary>
    ''' Current UI language; the Shown handler sets it to "englisch" or "de", and every Select Case
    ''' on it treats any value other than "englisch" as German.
    ''' </summary>
    Public langu As String

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents RibbonButton15 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton16 As System.Windows.Forms.RibbonButton

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        On Error Resume Next : Info.Show()
    End Sub

    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        On Error Resume Next : Me.Close()
    End Sub


    Private Sub DataGridView1_doubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' A double-click anywhere on the grid opens the current row in the edit form, the same as
        ' the change button; errors such as having no current row are skipped.
        On Error Resume Next : adresseändern_Click(sender, e)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Opens Detail without prefilling it, like neueadresse, but leaves the count label
        ' untouched.
        On Error Resume Next : Detail.Show()
    End Sub

    Private Sub neueadresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles neueadresse.Click
        ' Opens the Detail form without prefilling it, then refreshes the count label; & binds
        ' looser than -, so the count is RowCount minus one, and 6 grid rows show ": 5".
        On Error Resume Next : Detail.Show()
        Select Case langu
            Case "englisch"
                ToolStripStatusLabel5.Text = "Number of adresses: " & DataGridView1.RowCount - 1
            Case Else
                ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1
        End Select
    End Sub

    ''' <summary>
    ''' Fills the Detail form from the current grid row for editing, after setting the form's
    ''' caption by language.
    ''' </summary>
    Private Sub adresseändern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adresseändern.Click
        Select Case langu
            Case "englisch"
                Detail.Text = "Change adress"
            Case Else
                Detail.Text = "Adresse ändern"
        End Select

        ' Error handling starts only here, so failures in the caption step above still raise,
        ' while every later failure (no current row, an unloadable image file) is skipped and the
        ' next statement runs.
        On Error Resume Next : Detail.Show()
        ' All ten cells of the current row are read up front; if there is no current row, each
        ' read fails and its Wert variable stays Nothing.
        Dim Wert0 = DataGridView1.CurrentRow.Cells(0).Value
        Dim Wert1 = DataGridView1.CurrentRow.Cells(1).Value
        Dim Wert2 = DataGridView1.CurrentRow.Cells(2).Value
        Dim Wert3 = DataGridView1.CurrentRow.Cells(3).Value
        Dim Wert4 = DataGridView1.CurrentRow.Cells(4).Value
        Dim Wert5 = DataGridView1.CurrentRow.Cells(5).Value
        Dim Wert6 = DataGridView1.CurrentRow.Cells(6).Value
        Dim Wert7 = DataGridView1.CurrentRow.Cells(7).Value
        Dim Wert8 = DataGridView1.CurrentRow.Cells(8).Value
        Dim Wert9 = DataGridView1.CurrentRow.Cells(9).Value

        ' Only visible columns are copied, and the mapping does not follow the index: column 4
        ' goes to TextBox10, while columns 5 to 9 go to TextBox5 to TextBox9.
        If DataGridView1.Columns(0).Visible = True Then Detail.TextBox1.Text = Wert0
        If DataGridView1.Columns(1).Visible = True Then Detail.TextBox2.Text = Wert1
        If DataGridView1.Columns(2).Visible = True Then Detail.TextBox3.Text = Wert2
        If DataGridView1.Columns(3).Visible = True Then Detail.TextBox4.Text = Wert3
        If DataGridView1.Columns(4).Visible = True Then Detail.TextBox10.Text = Wert4
        If DataGridView1.Columns(5).Visible = True Then Detail.TextBox5.Text = Wert5
        If DataGridView1.Columns(6).Visible = True Then Detail.TextBox6.Text = Wert6
        If DataGridView1.Columns(7).Visible = True Then Detail.TextBox7.Text = Wert7
        If DataGridView1.Columns(8).Visible = True Then Detail.TextBox8.Text = Wert8
        If DataGridView1.Columns(9).Visible = True Then Detail.TextBox9.Text = Wert9

        ' The last column is copied regardless of visibility and also used as an image file path;
        ' if loading fails, the picture keeps its previous image and the tooltip still shows the
        ' value.
        Detail.TextBox9.Text = Wert9
        Detail.PictureBox1.Image = Image.FromFile(Wert9)
        Detail.ToolTip1.SetToolTip(Detail.PictureBox1, Wert9)

        ' The text boxes take the grid's current cell font, so the edit form matches the font
        ' chosen through the combo boxes or the font dialog; TextBox9 keeps its own font.
        Detail.TextBox1.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox2.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox3.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox4.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox5.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox6.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox7.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox8.Font = DataGridView1.DefaultCellStyle.Font
        Detail.TextBox10.Font = DataGridView1.DefaultCellStyle.Font
    End Sub

    ''' <summary>
    ''' Asks for confirmation, naming the first cell of the current row, and removes the selected
    ''' cell's row only when the answer is Yes.
    ''' </summary>
    Private Sub adresselöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adresselöschen.Click

        On Error Resume Next
        Dim Wert1 = DataGridView1.CurrentRow.Cells(0).Value
        Dim index As Integer = -1
        ' With no selected cell index stays -1, RemoveAt fails and no row is deleted.
        index = DataGridView1.SelectedCells(0).RowIndex
        ' Untyped so it can hold the MsgBox result, which is compared against vbYes.
        Dim antwort
        Select Case langu
            Case "englisch"
                antwort = MsgBox("Are you sure you want to delete: " & Wert1, vbYesNo + vbQuestion, "Delete")
            Case Else
                antwort = MsgBox(Wert1 & " wirklich löschen?", vbYesNo + vbQuestion, "Löschen")
        End Select
        If antwort = vbYes Then
            DataGridView1.Rows.RemoveAt(index)
        End If

        ' RibbonButton16 checked means sound off, since the Shown handler checks it when the ton
        ' setting is "aus"; the click sound therefore plays only when it is unchecked, in the
        ' background without blocking.
        If RibbonButton16.Checked = False Then
            My.Computer.Audio.Play(My.Resources.button_43, AudioPlayMode.Background)
        End If
        ' The count is refreshed whether or not a row was removed, and always uses the German
        ' text.
        ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' The toolbar delete button reuses the delete handler, so confirmation and sound behave
        ' the same.
        Call adresselöschen_Click(sender, e)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Sets the German caption, but adresseändern_Click then overwrites it according to langu.
        Detail.Text = "Adresse ändern"
        Call adresseändern_Click(sender, e)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' TimeValue keeps only the time part of Now, so both labels show just the clock time,
        ' refreshed on each tick.
        Dim localTime As Date = TimeValue(Now())
        Label3.Text = localTime
        ToolStripStatusLabel4.Text = localTime
    End Sub


    ''' <summary>
    ''' Restores state in a fixed order: settings are reloaded before any My.Settings value is read,
    ''' and langu is set before Datei_laden2 and erinnerung run.
    ''' </summary>
    Private Sub Adressbuch5_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        On Error Resume Next
        ' A process-wide setting that applies to later HTTP requests made through
        ' ServicePointManager-based classes such as the WebClient field.
        System.Net.ServicePointManager.Expect100Continue = True
        My.Settings.Reload()
        ' Turning off header visual styles lets the grid's own header cell style (font, colors)
        ' take effect.
        DataGridView1.EnableHeadersVisualStyles = False
        Me.Location = My.Settings.Fensterposition
        Me.Icon = My.Resources.adicon
        DataGridView1.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.[False]
        Me.WindowState = FormWindowState.Normal
        ToolStripStatusLabel3.Text = Date.Today
        Timer2.Enabled = False
        ' Lists every installed font family, then selects "Arial" if it is in the list.
        For Each fntfamily As FontFamily In FontFamily.Families
            ToolStripComboBox1.Items.Add(fntfamily.Name)
        Next

        ToolStripComboBox1.SelectedItem = "Arial"
        ' Adds sizes 8, 10, 12, 14, 16, 18 and 20 (seven items); index 2 selects 12, which raises
        ' SelectedIndexChanged and applies the font to the grid.
        For iSize As Integer = 8 To 20 Step 2
            ToolStripComboBox2.Items.Add(iSize)
        Next
        ToolStripComboBox2.SelectedIndex = 2

        ' Column widths come from ten separate settings, spalte0 to spalte9, one per grid column
        ' index.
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

        Dim mysprache As String
        On Error Resume Next
        ' The language comes from the registry value Sprache; a missing key or value yields
        ' Nothing, which does not equal "englisch", so German is the default.
        mysprache = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Sprache", Nothing)
        If mysprache = "englisch" Then
            ' Reuses the English menu item's click handler to apply the English texts.
            EnglischToolStripMenuItem_Click(sender, e)
            Me.Text = "Adressbook 5"
            RibbonCheckBox2.Checked = True
            langu = "englisch"

        Else
            langu = "de"
            RibbonCheckBox1.Checked = True
        End If
        Datei_laden2(sender, e)

        ' The reminder flag is stored as the string "ein"; when it is set, the ribbon button is
        ' checked and erinnerung runs once at startup.
        If My.Settings.erinnerung = "ein" Then
            RibbonButton15.Checked = True
            Call erinnerung(sender, e)
        End If

        ' The sound flag is stored as "aus"; checking RibbonButton16 is what mutes the delete
        ' sound, and the button's image is swapped.
        If My.Settings.ton = "aus" Then
            RibbonButton16.Checked = True
            RibbonButton16.Image = My.Resources._1453764859_Music3
        End If


        ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1

        ' Fill mode is applied after the saved widths are restored, so from here on the grid
        ' stretches its columns to fill the available width.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill


    End Sub

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        ' Shows the first cell of the clicked row in the status bar; a click with no current row
        ' is skipped by On Error.
        On Error Resume Next : ToolStripStatusLabel2.Text = DataGridView1.CurrentRow.Cells(0).Value
    End Sub

    Private Sub DataGridView1_CellContentdoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Rebuilds the grid font from both combos together: family from the first, size from the
    ''' second converted to Integer; for example, "Arial" and "12" give Arial 12 pt regular.
    ''' </summary>
    Private Sub ToolStripComboBox1_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        Dim schriftart As String = ToolStripComboBox1.Text
        Dim schriftgroesse As Integer = ToolStripComboBox2.Text
        DataGridView1.DefaultCellStyle.Font = New Font(schriftart, schriftgroesse, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Same font rebuild as the family handler, triggered by a size change.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        Dim schriftart As String = ToolStripComboBox1.Text
        Dim schriftgroesse As Integer = ToolStripComboBox2.Text
        DataGridView1.DefaultCellStyle.Font = New Font(schriftart, schriftgroesse, FontStyle.Regular)
    End Sub


    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        ' The context-menu delete delegates to the shared delete handler.
        On Error Resume Next : Call adresselöschen_Click(sender, e)
    End Sub

    Private Sub ÄndernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÄndernToolStripMenuItem.Click
        On Error Resume Next : Detail.Text = "Adresse ändern"
        Call adresseändern_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Prompts for each column's header text in turn, offering a default name. An empty answer
    ''' (Cancel also returns an empty string) keeps the header for columns 1 to 4 but ends the whole
    ''' sequence at columns 5 to 9.
    ''' </summary>
    Private Sub SpaltenUmbenennenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        On Error Resume Next
        Select Case langu
            Case "englisch"
                Dim eingabe_1 = InputBox("Rename Column 1: ", "Rename", "Name")
                If eingabe_1 = "" Then
                Else
                    Column1.HeaderText = eingabe_1
                End If
11:             eingabe_1 = InputBox("Rename Column 2: ", "Rename", "Street")
                If eingabe_1 = "" Then
                Else
                    Column2.HeaderText = eingabe_1
                End If
12:             eingabe_1 = InputBox("Rename Column 3: ", "Rename", "Residence")
                If eingabe_1 = "" Then
                Else
                    Column3.HeaderText = eingabe_1
                End If

13:             eingabe_1 = InputBox("Rename Column 4: ", "Rename", "Phone")
                If eingabe_1 = "" Then
                Else
                    Column4.HeaderText = eingabe_1
                End If
14:             eingabe_1 = InputBox("Rename Column 5: ", "Rename", "Mobile phone")
                If eingabe_1 = "" Then
                    Exit Sub
                Else
                    Column5.HeaderText = eingabe_1
                End If
15:             eingabe_1 = InputBox("Rename Column 6: ", "Rename", "Birthday")
                If eingabe_1 = "" Then
                    Exit Sub
                Else
                    Column6.HeaderText = eingabe_1
                End If
16:             eingabe_1 = InputBox("Rename Column 7: ", "Rename", "email")
                If eingabe_1 = "" Then
                    Exit Sub
                Else
                    Column7.HeaderText = eingabe_1
                End If
17:             eingabe_1 = InputBox("Rename Column 8 ", "Rename", "Homepage")
                If eingabe_1 = "" Then
                    Exit Sub
                Else
                    Column8.HeaderText = eingabe_1
                End If
18:             eingabe_1 = InputBox("Rename Column 9: ", "Rename", "Miscellaneous")
                If eingabe_1 = "" Then
                    Exit Sub
                Else
                    Column9.HeaderText = eingabe_1
                End If
            Case Else

                ' The German branch prompts only for visible columns, while the English branch
                ' above prompts for all nine regardless of visibility.
                If DataGridView1.Columns(0).Visible = True Then
                    Dim eingabe = InputBox("Spalte 1 umbenennen: ", "", "Name")
                    If eingabe = "" Then
                    Else
                        Column1.HeaderText = eingabe
                    End If
                End If
1:          If DataGridView1.Columns(1).Visible = True Then
                    Dim eingabe1 = InputBox("Spalte 2 umbenennen: ", "", "Straße")
                    If eingabe1 = "" Then
                    Else
                        Column2.HeaderText = eingabe1
                    End If
                End If
2:          If DataGridView1.Columns(2).Visible = True Then
                    Dim eingabe2 = InputBox("Spalte 3 umbenennen: ", "", "Wohnort")
                    If eingabe2 = "" Then
                    Else
                        Column3.HeaderText = eingabe2
                    End If
                End If
3:          If DataGridView1.Columns(3).Visible = True Then
                    Dim eingabe3 = InputBox("Spalte 4 umbenennen: ", "", "Telefon")
                    If eingabe3 = "" Then
                    Else
                        Column4.HeaderText = eingabe3
                    End If
                End If
4:          If DataGridView1.Columns(4).Visible = True Then
                    ' From column 5 on, an empty answer exits; for example, clearing the Mobil
                    ' prompt means Geburtstag through Sonstiges are never offered.
                    Dim eingabe4 = InputBox("Spalte 5 umbenennen: ", "", "Mobil")
                    If eingabe4 = "" Then
                        Exit Sub
                    Else
                        Column5.HeaderText = eingabe4
                    End If
                End If
5:          If DataGridView1.Columns(5).Visible = True Then
                    Dim eingabe5 = InputBox("Spalte 6 umbenennen: ", "", "Geburtstag")
                    If eingabe5 = "" Then
                        Exit Sub
                    Else
                        Column6.HeaderText = eingabe5
                    End If
                End If
6:          If DataGridView1.Columns(6).Visible = True Then
                    Dim eingabe6 = InputBox("Spalte 7 umbenennen: ", "", "email")
                    If eingabe6 = "" Then
                        Exit Sub
                    Else
                        Column7.HeaderText = eingabe6
                    End If
                End If
7:          If DataGridView1.Columns(7).Visible = True Then
                    Dim eingabe7 = InputBox("Spalte 8 umbenennen: ", "", "Homepage")
                    If eingabe7 = "" Then
                        Exit Sub
                    Else
                        Column8.HeaderText = eingabe7
                    End If
                End If
8:          If DataGridView1.Columns(8).Visible = True Then
                    Dim eingabe8 = InputBox("Spalte 9 umbenennen: ", "", "Sonstiges")
                    If eingabe8 = "" Then
                        Exit Sub
                    Else
                        Column9.HeaderText = eingabe8
                    End If
                End If
        End Select
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Info.Show()
    End Sub

    Private Sub Label1_mousehover(ByVal sender As Object, ByVal e As EventArgs) Handles Label1.MouseHover
        ' Hovering enlarges the hovered label to 14 pt italic in dark blue; hovering Label2 or
        ' Panel1 instead gives Label1 the same font in cornflower blue.
        Dim hoverFont As Font = New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        CType(sender, Label).Font = hoverFont
        Label1.ForeColor = Color.DarkBlue
    End Sub

    Private Sub label2_mousehover(ByVal sender As Object, ByVal e As EventArgs) Handles Label2.MouseHover
        Dim hoverFont As Font = New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        On Error Resume Next : Label1.Font = hoverFont
        Label1.ForeColor = Color.CornflowerBlue
    End Sub

    Private Sub Panel1_mousehover(ByVal sender As Object, ByVal e As EventArgs) Handles Panel1.MouseHover
        Dim hoverFont As Font = New Font("Microsoft Sans Serif", 14, FontStyle.Italic)
        On Error Resume Next : Label1.Font = hoverFont
        Label1.ForeColor = Color.CornflowerBlue
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ' Opens the index of the help file adressbuch.chm.
        Call System.Windows.Forms.Help.ShowHelp(Me, "adressbuch.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Call SchriftartToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SchriftartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchriftartToolStripMenuItem.Click
        ' The font is read from FontDialog1 after the dialog closes, whichever button closed it;
        ' cells get it in regular style on a beige background, and headers get it in bold.
        FontDialog1.ShowDialog()
        Dim iFontGrad As Integer = CType(ToolStripComboBox2.Text, Integer)

        Dim Format11 As DataGridViewCellStyle
        ' DefaultCellStyle returns the grid's own style object, so changing Format11 changes the
        ' grid directly; setting the variable to Nothing only drops the local reference.
        Format11 = DataGridView1.DefaultCellStyle
        Format11.Font = New Font(FontDialog1.Font, FontStyle.Regular)
        Format11.BackColor = Color.Beige
        Format11 = Nothing

        Dim Format111 As DataGridViewCellStyle
        Format111 = DataGridView1.ColumnHeadersDefaultCellStyle
        Format111.Font = New Font(FontDialog1.Font, FontStyle.Bold)
        Format111 = Nothing
        On Error Resume Next
        ' Mirrors the chosen font back into the toolbar combos so they show the current family and
        ' size.
        ToolStripComboBox1.Text = FontDialog1.Font.Name
        ToolStripComboBox2.Text = FontDialog1.Font.Size
    End Sub

End Class
