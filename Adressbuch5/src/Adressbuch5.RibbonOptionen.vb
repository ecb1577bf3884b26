' Handles ribbon events for the address book form. One ribbon button's image follows its checked
' state. Two checkboxes switch the language and act as a mutually exclusive pair. The save and
' open ribbon buttons forward to the existing menu item handlers. Diagnostic handlers show stored
' settings and window size in message boxes. Dispose releases the designer component container
' along with the form.
Imports System.Data.SqlClient
Imports Adressbuch5.CONTACTLib
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Net.Mail
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.SqlServer.Server

Partial Public Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public Sub RibbonButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton16.Click
        ' The image is chosen from the Checked value as read inside this handler: unchecked gives
        ' the Music image, checked gives Music3.
        If RibbonButton16.Checked = False Then
            RibbonButton16.Image = My.Resources._1453764859_Music
        Else
            RibbonButton16.Image = My.Resources._1453764859_Music3
        End If
    End Sub

    Private Sub RibbonButton49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton49.Click
        Close()
    End Sub

    Private Sub RibbonCheckBox1_Click(sender As Object, e As EventArgs) Handles RibbonCheckBox1.Click
        Ribbon_Deutsch(sender, e) ' Child ein aus 
        ' Setting both states explicitly makes the pair behave like radio buttons, so after any
        ' click on checkbox 1 it stays checked and checkbox 2 is cleared.
        RibbonCheckBox2.Checked = False 'zweiten button uncheck
        RibbonCheckBox1.Checked = True 'ersten button check
    End Sub
    Private Sub RibbonCheckBox2_Click(sender As Object, e As EventArgs) Handles RibbonCheckBox2.Click
        Ribbon_Englisch(sender, e) 'Child aus
        ' This mirrors the German handler, so exactly one language checkbox ends up checked.
        RibbonCheckBox1.Checked = False 'ersten button uncheck
        RibbonCheckBox2.Checked = True 'zweiten butten check
    End Sub

#Region "Adressbuch ComboBoxen Sortierung"
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ' Each combo box's selected item is shown in its own message box.
        MsgBox(ToolStripComboBox1.SelectedItem)
        MsgBox(ToolStripComboBox2.SelectedItem)
    End Sub
#End Region


#Region "Ribbon speichern objekte Aktion"
    Private Sub RibbonButton26_Click_1(sender As Object, e As EventArgs) Handles RibbonButton26.Click
        ' Sender and event args pass straight to the menu's save handler, so the ribbon and the
        ' menu run the same code.
        SpeichernToolStripMenuItem_Click(sender, e)
    End Sub


#End Region
#Region "Ribbon öffnen icon"
    ''' <summary>
    ''' The open action is forwarded the same way to the menu item handler.
    ''' </summary>
    Private Sub RibbonButton1_Click_1(sender As Object, e As EventArgs) Handles RibbonButton1.Click
        ÖffnenToolStripMenuItem_Click(sender, e)
    End Sub

#End Region
#Region "Test Settings"
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Shows the stored widths spalte0 to spalte9, then the index settings spalte0aus to
        ' spalte7aus.
        MsgBox("Spaltensettingsbreite 1 bis 4: " & My.Settings.spalte0 & " " & My.Settings.spalte1 & " " & My.Settings.spalte2 & " " & My.Settings.spalte3)
        MsgBox("Spaltensettingsbreite 5 bis 10: " & My.Settings.spalte4 & " " & My.Settings.spalte5 & " " & My.Settings.spalte6 & " " & My.Settings.spalte7 & " " & My.Settings.spalte8 & " " & My.Settings.spalte9)

        MsgBox("Spaltenindex 0-3:  " & My.Settings.spalte0aus & " " & My.Settings.spalte1aus & " " & My.Settings.spalte2aus & " " & My.Settings.spalte3aus)
        MsgBox("Spaltenindex 4-7:  " & My.Settings.spalte4aus & " " & My.Settings.spalte5aus & " " & My.Settings.spalte6aus & " " & My.Settings.spalte7aus)

        MsgBox(Me.Height)
        MsgBox(Me.Width)
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.ColumnHeader

        ' The modal box pauses the form while the header-based sizing is visible, before Fill is
        ' restored.
        MsgBox("Warte...")
        Me.DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        MsgBox("my.settings.erinnerung:  " & My.Settings.erinnerung)
        Me.Icon = My.Resources.adicon
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

        MsgBox(My.Settings.Fensterbreite)
        MsgBox(My.Settings.Fensterhöhe)

        ' Reset restores every setting to its default and Save persists that, so the saved window
        ' size is lost before the form is set to 1200 by 700.
        My.Settings.Reset()
        My.Settings.Save()
        Me.Width = 1200
        Me.Height = 700

    End Sub

#End Region

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Finally block makes the base Dispose run even if disposing the components
            ' throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
