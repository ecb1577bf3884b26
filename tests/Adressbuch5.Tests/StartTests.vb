' Checks a fresh start: an empty ten-column grid with German headers, an address count of zero,
' and today's date in the status bar.
Imports System.Windows.Forms

Public Class StartTests

    <Fact>
    Public Sub StartsEmptyWithTenColumnsAndTheCount()
        Ui.Run(Sub()
                   Dim f = Ui.Start()
                   Assert.Equal("Adressbuch 5", f.Text)
                   Assert.Equal(10, f.DataGridView1.ColumnCount)
                   Assert.Equal("Straße", f.DataGridView1.Columns(1).HeaderText)
                   Assert.Equal("Anzahl Adressen: 0", f.ToolStripStatusLabel5.Text)
                   ' Both sides go through Date and ToString, so the label's date format doesn't
                   ' matter, but it must hold no time of day.
                   Assert.Equal(Date.Today.ToString(), CDate(f.ToolStripStatusLabel3.Text).ToString())
               End Sub)
    End Sub
End Class
