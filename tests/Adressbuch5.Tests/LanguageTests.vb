' The language switch, and the start in the language saved last.
Public Class LanguageTests

    <Fact>
    Public Sub SwitchesEveryTextToEnglishAndBack()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   ' RibbonCheckBox2 switches to English; afterwards only it is checked, not
                   ' RibbonCheckBox1.
                   f.RibbonCheckBox2.PerformClick()
                   ' The samples cover menu items, a tooltip, a grid header, a ribbon panel and
                   ' the orb text, so each kind of control must be translated.
                   Assert.Equal({"File", "New", "Rename columns", "English", "Open", "Street", "File", "File"},
                                {f.ToolStripDropDownButton1.Text, f.NeuToolStripMenuItem.Text, f.ÜberschriftenumbenennenToolStripMenuItem.Text,
                                 f.EnglischToolStripMenuItem.Text, f.ÖffnenToolStripButton.ToolTipText, f.Column2.HeaderText,
                                 f.RibbonPanel1.Text, f.Ribbon1.OrbText})
                   Assert.True(f.RibbonCheckBox2.Checked And Not f.RibbonCheckBox1.Checked)

                   ' The German menu item switches back, and the window title returns as well.
                   f.DeutschToolStripMenuItem.PerformClick()
                   Assert.Equal({"Datei", "Neu", "Straße", "Adressbuch 5"},
                                {f.ToolStripDropDownButton1.Text, f.NeuToolStripMenuItem.Text, f.Column2.HeaderText, f.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub StartsInTheLanguageSavedLast()
        Dim datei = Ui.NeueDatei(".txt")
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   f.DataGridView1.Rows.Add("Anna")
                   f.EnglischToolStripMenuItem.PerformClick()
                   Ui.Antworten(Ui.Datei(datei))
                   f.SpeichernUnterToolStripMenuItem.PerformClick()
                   f.Dispose()

                   ' The restart happens after a save in English: the title, the menus and the
                   ' delete question must start in English.
                   f = Ui.Öffnen()
                   Assert.Equal("Adressbook 5", f.Text)
                   Assert.Equal("Edit", f.ToolStripDropDownButton2.Text)
                   Ui.Antworten(Ui.Drücke("No"))
                   f.ToolStripButton8.PerformClick()
                   Assert.Contains("Are you sure you want to delete: Anna", Ui.Dialoge.Last())
                   ' Saving stores "englisch" as "Sprache" under Ui.Schlüssel.
                   f.SpeichernToolStripMenuItem.PerformClick()
                   Assert.Equal("englisch", Microsoft.Win32.Registry.GetValue(Ui.Schlüssel, "Sprache", Nothing))
               End Sub)
    End Sub
End Class
