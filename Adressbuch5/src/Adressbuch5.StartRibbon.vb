' Wires the ribbon and toolbar buttons of the address book form to the existing menu-item
' handlers, so most buttons simply pass their sender and event args on to one shared handler.
' Datei_laden2 rebuilds the grid from the semicolon-separated file whose path is kept in the
' registry, then restores fonts, colours, window size and column widths from My.Settings. The
' update check starts an asynchronous download on WC and finishes in that object's
' DownloadStringCompleted handler. The value langu chooses between English and German text, and
' the row-count label is refreshed by the grid's RowsAdded and RowsRemoved events and by the
' language methods.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.ListView
Imports System.Net.WebClient
Imports System.Math
Imports System.Data
Imports System.Text
Imports System.Configuration
Imports System.Runtime.InteropServices

Partial Public Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Loads the saved address file into DataGridView1 and then applies the stored display
    ''' settings; the grid is cleared and reset through NeuToolStripMenuItem_Click first, so rows
    ''' from an earlier file never mix with the loaded ones.
    ''' </summary>
    Private Sub Datei_laden2(sender As Object, e As System.EventArgs)
        DataGridView1.Rows.Clear()
        NeuToolStripMenuItem_Click(sender, e)
' From here on any runtime error continues with the next statement, so a bad registry entry, an
' unreadable file or a missing setting leaves that step undone instead of stopping the whole load.
On Error Resume Next
        ' Reload rereads the persisted settings, dropping any in-memory changes not yet saved, so
        ' the values below come from disk.
        My.Settings.Reload()
        Dim dateiname As String
        ' GetValue returns Nothing when the key or value is absent; File.Exists(Nothing) is False,
        ' so a first run falls through to the new-file branch below.
        dateiname = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Mellezo\Adressbuch", "Dateiname", Nothing)
        If File.Exists(dateiname) Then
            ' The status bar shows the absolute path even when the registry holds a relative one.
            ToolStripStatusLabel1.Text = Path.GetFullPath(dateiname)
            ' The text is decoded with the system's default encoding and split on CR+LF, so each
            ' line is one address record.
            Dim arr() As String = Split(My.Computer.FileSystem.ReadAllText(dateiname, System.Text.Encoding.Default), vbNewLine)
            With DataGridView1
                For Each z In arr
                    Dim array() As String = z.Split(";")
                    ' Empty or whitespace-only lines are skipped, so a trailing line break at the
                    ' end of the file adds no empty address.
                    If z.Trim.Length > 0 Then
                        array = z.Split(";")
                        ' Resizes the fields to exactly one per grid column before adding: with
                        ' ten columns, "Meier;Hans;Berlin" becomes ten cells with the last seven
                        ' empty, and a line with twelve fields is cut to its first ten.
                        ReDim Preserve array(0 To DataGridView1.Columns.Count - 1)
                        .Rows.Add(array)
                    End If
                Next
            End With
        End If

        ' Without a file the grid is reset again; otherwise the column headings are read after the
        ' rows have been added, then the stored settings are applied.
        If Not File.Exists(dateiname) Then
On Error Resume Next
            NeuToolStripMenuItem_Click(sender, e)
        Else
            Überschriften_lesen(sender, e)


            '----------------einstellungen laden

            If My.MySettings.Default.schrift = "" Then
                ' Empty settings get defaults written back into My.Settings: font Arial, size 12
                ' and colour RGB(0,0,0), which is the integer 0.
                My.MySettings.Default.schrift = "Arial"
            End If
            If My.MySettings.Default.schriftgröße = "" Then
                My.MySettings.Default.schriftgröße = 12
            End If
            If My.MySettings.Default.farbe = "" Then
                My.MySettings.Default.farbe = RGB(0, 0, 0)
            End If
            If String.IsNullOrEmpty(My.MySettings.Default.Fensterbreite) = True Then
                ' The window falls back to 1200 by 700 pixels when no size has been stored.
                Me.Width = 1200
            Else
                Me.Width = My.MySettings.Default.Fensterbreite
            End If
            If String.IsNullOrEmpty(My.MySettings.Default.Fensterhöhe) = True Then
                Me.Height = 700
            Else
                Me.Height = My.MySettings.Default.Fensterhöhe
            End If
            If My.MySettings.Default.hintergrund = "" Then
            End If
            If DataGridView1.Columns(0).Visible = True Then
                ' Stored widths spalte0 to spalte9 are applied only to visible columns, so a
                ' hidden column keeps the width it already has.
                DataGridView1.Columns(0).Width = My.MySettings.Default.spalte0
            End If
            If DataGridView1.Columns(1).Visible = True Then
                DataGridView1.Columns(1).Width = My.MySettings.Default.spalte1
            End If
            If DataGridView1.Columns(2).Visible = True Then
                DataGridView1.Columns(2).Width = My.MySettings.Default.spalte2
            End If
            If DataGridView1.Columns(3).Visible = True Then
                DataGridView1.Columns(3).Width = My.MySettings.Default.spalte3
            End If
            If DataGridView1.Columns(4).Visible = True Then
                DataGridView1.Columns(4).Width = My.MySettings.Default.spalte4
            End If
            If DataGridView1.Columns(5).Visible = True Then
                DataGridView1.Columns(5).Width = My.MySettings.Default.spalte5
            End If
            If DataGridView1.Columns(6).Visible = True Then
                DataGridView1.Columns(6).Width = My.MySettings.Default.spalte6
            End If
            If DataGridView1.Columns(7).Visible = True Then
                DataGridView1.Columns(7).Width = My.MySettings.Default.spalte7
            End If
            If DataGridView1.Columns(8).Visible = True Then
                DataGridView1.Columns(8).Width = My.MySettings.Default.spalte8
            End If
            If DataGridView1.Columns(9).Visible = True Then
                DataGridView1.Columns(9).Width = My.MySettings.Default.spalte9
            End If
            '-------------einstellungen erinnerung laden
            If My.MySettings.Default.erinnerung = "ein" Then
                ' The setting "ein" marks reminder button 15 as checked; any other value leaves
                ' its checked state unchanged.
                RibbonButton15.Checked = True
            End If
            If My.MySettings.Default.ton = "aus" Then
                ' "aus" marks the sound button as checked and swaps in a different resource image
                ' for it.
                RibbonButton16.Checked = True
                RibbonButton16.Image = My.Resources._1453764859_Music3
            End If
            Dim schriftName As String
            Dim fontSize As Integer
            ' Font name and size are read once and used twice: regular weight for the cells and
            ' bold for the column headers, at the same size.
            schriftName = My.MySettings.Default.schrift
            fontSize = My.MySettings.Default.schriftgröße
            With Me.DataGridView1.DefaultCellStyle
                .Font = New Font(schriftName, fontSize, FontStyle.Regular)
            End With

            With Me.DataGridView1.ColumnHeadersDefaultCellStyle
                .Font = New Font(schriftName, fontSize, FontStyle.Bold)
            End With


            '-----------------------------------------------------------------------------
            DataGridView1.ForeColor = Color.FromArgb(My.MySettings.Default.farbe)
            ' Color.FromArgb with one integer takes alpha from the highest byte, so a stored 0
            ' gives fully transparent black; the ForeColor set just above is copied into the cell
            ' style with alpha forced to 255 by the ForeColorChanged handler at the end, while the
            ' header background keeps the value as stored.
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(My.MySettings.Default.hintergrund)
            '-------------------------------------------------------------
            If Not File.Exists(dateiname) Then
                StandardeinstellungToolStripMenuItem_Click(sender, e)
            End If
        End If
    End Sub

#Region "Automatische Updates,Wareiable"

    'Die benötigte Variablen =========================================================================================================
    Private Sub UpdatePrüfenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdatePrüfenToolStripMenuItem.Click
        ' Starts the download and returns at once; the URL comes from the UpdateUrl setting and
        ' the reply arrives in WC_DownloadStringCompleted.
        Dim Url As String = My.Settings.UpdateUrl
        WC.DownloadStringAsync(New Uri(Url))

    End Sub
    ''' <summary>
    ''' Receives the downloaded text, which is expected to hold only a version number; when e.Error
    ''' is set nothing is shown at all.
    ''' </summary>
    Private Sub WC_DownloadStringCompleted(sender As Object, _
    ByVal e As System.Net.DownloadStringCompletedEventArgs) _
    Handles WC.DownloadStringCompleted
On Error Resume Next
        If e.Error Is Nothing Then
            'Diese nachricht kommt wenn download fertig ist
            Dim str As String
            str = e.Result

            If str.Trim = My.Application.Info.Version.ToString Then
                MsgBox("Deine Version ist aktuell. Es ist kein Update notwendig.", MsgBoxStyle.OkOnly, "Aktuelle Version: " & My.Application.Info.Version.ToString)
            Else
                MsgBox("Es ist ein Update verfügbar", MsgBoxStyle.OkOnly, "Neuer Version: " & str)
                Update1.Show()
            End If

        End If
    End Sub


#End Region

    ''' <summary>
    ''' This and the following toolbar and ribbon handlers pass sender and args unchanged to the
    ''' matching menu handler, so each action's behaviour lives in one method.
    ''' </summary>
    Private Sub NeuToolStripButton_Click(sender As Object, e As EventArgs) Handles NeuToolStripButton.Click
        NeuToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub ÖffnenToolStripButton_Click(sender As Object, e As EventArgs) Handles ÖffnenToolStripButton.Click
        ÖffnenToolStripMenuItem_Click(sender, e)


    End Sub

    Private Sub SpeichernToolStripButton_Click(sender As Object, e As EventArgs) Handles SpeichernToolStripButton.Click
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub

    ''' <summary>
    ''' ToolStripButton14 is the toolbar's save-as button.
    ''' </summary>
    Private Sub ToolStripButton14_Click(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
        SpeichernUnterToolStripMenuItem_Click(sender, e)

    End Sub


    Private Sub DruckenToolStripButton_Click(sender As Object, e As EventArgs) Handles DruckenToolStripButton.Click
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub DonationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonationToolStripMenuItem.Click
        On Error Resume Next
        ' Errors while showing the Dialog1 form are ignored.
        Dialog1.Show()
    End Sub

    Private Sub ÜberschriftenumbenennenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜberschriftenumbenennenToolStripMenuItem.Click
        SpaltenUmbenennenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub StandardeinstellungToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StandardeinstellungToolStripMenuItem1.Click
        StandardeinstellungToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub RibbonButton1_Click(sender As Object, e As EventArgs)
        NeuToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton2_Click(sender As Object, e As EventArgs) Handles RibbonButton2.Click
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton3_Click(sender As Object, e As EventArgs) Handles RibbonButton3.Click
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton4_Click(sender As Object, e As EventArgs) Handles RibbonButton4.Click
        SeitenansichtToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton5_Click(sender As Object, e As EventArgs) Handles RibbonButton5.Click
On Error Resume Next
        Detail.Show()
        ' Shows the detail form, then refreshes the count as grid rows minus one: with five
        ' addresses plus one further grid row the label reads "Anzahl Adressen: 5"; the
        ' subtraction binds tighter than &, so the number is computed before it is joined to the
        ' text.
        ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1

    End Sub

    Private Sub RibbonButton6_Click(sender As Object, e As EventArgs) Handles RibbonButton6.Click
On Error Resume Next
        ' Sets the caption of the shared Detail form before the edit handler runs, so the form
        ' opens titled for changing an address rather than adding one.
        Detail.Text = "Adresse ändern"
        adresseändern_Click(sender, e)

    End Sub

    Private Sub RibbonButton7_Click(sender As Object, e As EventArgs) Handles RibbonButton7.Click
        On Error Resume Next
        adresselöschen_Click(sender, e)
    End Sub

    Private Sub RibbonButton8_Click(sender As Object, e As EventArgs) Handles RibbonButton8.Click
        On Error Resume Next
        NachUntenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton9_Click(sender As Object, e As EventArgs) Handles RibbonButton9.Click
        On Error Resume Next
        NachObenToolStripMenuItem_Click(sender, e)
    End Sub

  
    Private Sub RibbonButton10_Click(sender As Object, e As EventArgs) Handles RibbonButton10.Click
        SchriftartToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton11_Click(sender As Object, e As EventArgs) Handles RibbonButton11.Click
        SchriftfarbeToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton12_Click(sender As Object, e As EventArgs) Handles RibbonButton12.Click
        HintergrunfarbeToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton13_Click(sender As Object, e As EventArgs) Handles RibbonButton13.Click
        SpaltenUmbenennenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton14_Click(sender As Object, e As EventArgs) Handles RibbonButton14.Click
        SpalteLöschenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton15_Click(sender As Object, e As EventArgs) Handles RibbonButton15.Click

        ErinnerungToolStripMenuItem_Click(sender, e)

    End Sub


    ''' <summary>
    ''' Switches the ribbon to German: the menu handler runs first, then panels, orb text and
    ''' buttons receive their German captions and the count label is rewritten in German.
    ''' </summary>
    Private Sub Ribbon_Deutsch(sender As Object, e As EventArgs)
        DeutschToolStripMenuItem_Click(sender, e)
        RibbonPanel1.Text = "Datei"
        RibbonPanel2.Text = "Adressen"
        RibbonPanel3.Text = "Sortieren"
        RibbonPanel5.Text = "Spalten"
        RibbonPanel7.Text = "Erinnerung"
        RibbonPanel9.Text = "Standard"
        RibbonPanel13.Text = "Sprache"
        RibbonPanel10.Text = "Hilfe"
        RibbonTab4.Text = "Hilfe"
        Ribbon1.OrbText = "Datei"
        RibbonButton25.Text = "Neu"
        RibbonButton30.Text = "Speichern"
        RibbonButton31.Text = "Speichern unter"
        RibbonOrbMenuItem6.Text = "Import, Export"
        RibbonButton34.Text = "Standardeinstellung"
        RibbonButton35.Text = "Beenden"
        RibbonButton37.Text = "Outlook Kontakte, CSV-Datei"
        RibbonButton38.Text = "Windows Kontakte"
        RibbonButton44.Text = "Export Kontakte"
        RibbonButton29.Text = "Neu"
        RibbonButton41.Text = "Ändern"
        RibbonButton42.Text = "Löschen"
        RibbonButton48.Text = "Schnellstartleiste ausblenden"
        RibbonButton1.Text = "Öffnen"
        ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1

    End Sub

    ''' <summary>
    ''' English counterpart that sets the same controls in the same order; a newly captioned control
    ''' needs an entry in both methods.
    ''' </summary>
    Private Sub Ribbon_Englisch(sender As Object, e As EventArgs)
        EnglischToolStripMenuItem_Click(sender, e)
        RibbonPanel1.Text = "File"
        RibbonPanel2.Text = "Edit adress"
        RibbonPanel3.Text = "Sort"
        RibbonPanel5.Text = "Columns"
        RibbonPanel7.Text = "Reminder"
        RibbonPanel9.Text = "Default"
        RibbonPanel13.Text = "Language"
        RibbonPanel10.Text = "Help"
        RibbonTab4.Text = "Help"
        Ribbon1.OrbText = "File"
        RibbonButton25.Text = "New"
        RibbonButton30.Text = "Save"
        RibbonButton31.Text = "Save as..."
        RibbonOrbMenuItem6.Text = "Import, Export"
        RibbonButton34.Text = "Default setting"
        RibbonButton35.Text = "Exit"
        RibbonButton37.Text = "Outlook contacts, CSV-file"
        RibbonButton38.Text = "Windows contacts"
        RibbonButton44.Text = "Export contacts"
        RibbonButton29.Text = "New"
        RibbonButton41.Text = "Edit"
        RibbonButton42.Text = "Delete"
        RibbonButton48.Text = "Hide QuickAccessToolbar"
        RibbonButton1.Text = "Open"
        ToolStripStatusLabel5.Text = "Number of adresses: " & DataGridView1.RowCount - 1
    End Sub

    Private Sub RibbonButton36_Click(sender As Object, e As EventArgs) Handles RibbonButton36.Click
        WindowsKontakteToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub RibbonButton17_Click(sender As Object, e As EventArgs) Handles RibbonButton17.Click
        OutlookToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton43_Click(sender As Object, e As EventArgs) Handles RibbonButton43.Click
        ExportToolStripMenuItem_Click(sender, e)
    End Sub

 

    Private Sub RibbonButton18_Click(sender As Object, e As EventArgs) Handles RibbonButton18.Click
        ' Restores the default settings and shows the quick-access toolbar again, undoing
        ' RibbonButton48's hiding of it.
        StandardeinstellungToolStripMenuItem_Click(sender, e)

        Ribbon1.QuickAcessToolbar.Visible = True

    End Sub

    Private Sub RibbonButton19_Click(sender As Object, e As EventArgs) Handles RibbonButton19.Click
        ' Opens the help file adressbuch.chm at its index page.
        System.Windows.Forms.Help.ShowHelp(Me, "adressbuch.chm", HelpNavigator.AssociateIndex)

    End Sub

    Private Sub RibbonButton20_Click(sender As Object, e As EventArgs) Handles RibbonButton20.Click
        UpdatePrüfenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton21_Click(sender As Object, e As EventArgs) Handles RibbonButton21.Click
        DonationToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton22_Click(sender As Object, e As EventArgs) Handles RibbonButton22.Click
        On Error Resume Next
        Info.Show()

    End Sub

    'Schnellübersicht------------------------------------------------------------------------------------------------
    'Hier sind alle Methoden übersichtlich aufgelistet
    Private Sub RibbonButton25_Click(sender As Object, e As EventArgs) Handles RibbonButton25.Click
        NeuToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton26_Click(sender As Object, e As EventArgs)
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton30_Click(sender As Object, e As EventArgs) Handles RibbonButton30.Click
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton31_Click(sender As Object, e As EventArgs) Handles RibbonButton31.Click
        SpeichernUnterToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton32_Click(sender As Object, e As EventArgs)
        SeitenansichtToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton33_Click(sender As Object, e As EventArgs)
        DruckenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton37_Click(sender As Object, e As EventArgs) Handles RibbonButton37.Click
        OutlookToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton38_Click(sender As Object, e As EventArgs) Handles RibbonButton38.Click
        WindowsKontakteToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton44_Click(sender As Object, e As EventArgs) Handles RibbonButton44.Click
        ExportToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton34_Click(sender As Object, e As EventArgs) Handles RibbonButton34.Click
        ' Same reset as RibbonButton18: defaults first, then the quick-access toolbar is made
        ' visible again.
        StandardeinstellungToolStripMenuItem_Click(sender, e)
        Ribbon1.QuickAcessToolbar.Visible = True
    End Sub

    Private Sub RibbonButton35_Click(sender As Object, e As EventArgs) Handles RibbonButton35.Click
        ' langu equal to "englisch" selects English prompts; any other value, including an empty
        ' one, uses German.
        Select Case langu
            Case "englisch"
                ' The style values add up: OkCancel (1) plus AbortRetryIgnore (2) is 3, the
                ' YesNoCancel button set, plus Question (32), so the dialog answers Yes, No or
                ' Cancel.
                Select Case MsgBox("Do you want to save?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Save?")
                    Case MsgBoxResult.Ok
                    Case MsgBoxResult.Cancel
                    Case MsgBoxResult.Yes
                        ' Yes saves and then stops the whole application with End, which exits at
                        ' once without raising the forms' closing events.
                        SpeichernToolStripMenuItem_Click(sender, e)
                        End
                    Case MsgBoxResult.No
                        ' No disposes this form without saving; Cancel matches no branch that
                        ' acts, so the form stays open.
                        Me.Dispose()
                End Select
            Case Else
                ' Same choices as the English branch, with German text and the same button set.
                Select Case MsgBox("Sollen Ihre Änderungen gespeichert werden?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore, "Speichern?")
                    Case MsgBoxResult.Ok
                    Case MsgBoxResult.Cancel
                    Case MsgBoxResult.Yes
                        SpeichernToolStripMenuItem_Click(sender, e)
                        End
                    Case MsgBoxResult.No
                        Me.Dispose()
                End Select
        End Select
    End Sub

    Private Sub RibbonButton24_Click(sender As Object, e As EventArgs) Handles RibbonButton24.Click
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton39_Click(sender As Object, e As EventArgs) Handles RibbonButton39.Click
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton40_Click(sender As Object, e As EventArgs) Handles RibbonButton40.Click
        SpeichernUnterToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonButton29_Click(sender As Object, e As EventArgs) Handles RibbonButton29.Click
        On Error Resume Next
        ' Opens the Detail form for a new address; errors while showing it are ignored.
        Detail.Show()

    End Sub

    Private Sub RibbonButton41_Click(sender As Object, e As EventArgs) Handles RibbonButton41.Click
        On Error Resume Next
        Detail.Text = "Adresse ändern"
        adresseändern_Click(sender, e)

    End Sub

    Private Sub RibbonButton42_Click(sender As Object, e As EventArgs) Handles RibbonButton42.Click
        On Error Resume Next
        adresselöschen_Click(sender, e)
    End Sub

    Private Sub RibbonComboBox1_Changed(sender As Object, e As EventArgs)
        On Error Resume Next

    End Sub

    Private Sub RibbonComboBox2_Changed(sender As Object, e As EventArgs)
        On Error Resume Next

    End Sub

    Private Sub RibbonButton277_Click(sender As Object, e As EventArgs)
        MsgBox("HH")

    End Sub
    Private Sub RibbonPanel6_ButtonMoreClick(sender As Object, e As EventArgs)
        On Error Resume Next
        ' The font from the dialog is applied to the cells only; the column headers keep the bold
        ' font set in Datei_laden2.
        FontDialog1.ShowDialog()
        With Me.DataGridView1.DefaultCellStyle
            .Font = FontDialog1.Font
        End With

    End Sub

    Private Sub RibbonButton48_Click(sender As Object, e As EventArgs) Handles RibbonButton48.Click
        ' The toolbar stays hidden until one of the default-setting buttons makes it visible
        ' again.
        Ribbon1.QuickAcessToolbar.Visible = False

    End Sub

    Private Sub RibbonPanel4_ButtonMoreClick(sender As Object, e As EventArgs) Handles RibbonPanel4.ButtonMoreClick
        SchriftartToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonPanel11_ButtonMoreClick(sender As Object, e As EventArgs) Handles RibbonPanel11.ButtonMoreClick
        DonationToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RibbonPanel10_ButtonMoreClick(sender As Object, e As EventArgs) Handles RibbonPanel10.ButtonMoreClick
        System.Windows.Forms.Help.ShowHelp(Me, "adressbuch.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub RibbonPanel2_ButtonMoreClick(sender As Object, e As EventArgs) Handles RibbonPanel2.ButtonMoreClick
        ' The more-buttons of both the Adressen and the Sortieren panels open the same context
        ' menu.
        ContextMenuStrip1.Show()
    End Sub

    Private Sub RibbonPanel3_ButtonMoreClick(sender As Object, e As EventArgs) Handles RibbonPanel3.ButtonMoreClick
        ContextMenuStrip1.Show()

    End Sub

    ''' <summary>
    ''' This fires once for every Rows.Add, so while a file loads the label is rewritten for each
    ''' line read, and again when rows are removed.
    ''' </summary>
    Private Sub DataGridView1_RowsAdded(sender As Object, e As EventArgs) Handles DataGridView1.RowsAdded, DataGridView1.RowsRemoved
        ' The label text follows langu in the same way as the exit prompt: "englisch" gives
        ' English, anything else German.
        Select Case langu
            Case "englisch"
                ToolStripStatusLabel5.Text = "Number of adresses: " & DataGridView1.RowCount - 1
            Case Else
                ToolStripStatusLabel5.Text = "Anzahl Adressen: " & DataGridView1.RowCount - 1
        End Select

    End Sub

    Private Sub DataGridView1_ForeColorChanged(sender As Object, e As EventArgs) Handles DataGridView1.ForeColorChanged
        ' FromArgb(255, colour) keeps red, green and blue and sets alpha to 255, so the
        ' transparent black produced by a stored 0 becomes opaque black and the cell text stays
        ' visible.
        DataGridView1.DefaultCellStyle.ForeColor = Color.FromArgb(255, DataGridView1.ForeColor)
    End Sub

End Class
