Partial Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm

    Friend WithEvents RibbonOrbMenuItem1 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem2 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem3 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem4 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonOrbMenuItem5 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonSeparator1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton25 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel13 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton30 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton31 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator2 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonSeparator3 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton34 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator4 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton35 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonOrbMenuItem6 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents RibbonButton37 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton38 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel8 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton17 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton36 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton39 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton40 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton24 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton29 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton41 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton42 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel14 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton43 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator5 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton44 As System.Windows.Forms.RibbonButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RibbonSeparator6 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents RibbonButton48 As System.Windows.Forms.RibbonButton
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RibbonButton49 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton50 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonCheckBox1 As System.Windows.Forms.RibbonCheckBox
    Friend WithEvents RibbonCheckBox2 As System.Windows.Forms.RibbonCheckBox
    Friend WithEvents RibbonButton26 As System.Windows.Forms.RibbonButton
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coloumn10 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
