Partial Class Adressbuch5
    Inherits System.Windows.Forms.RibbonForm



#Region "Windows - Vom Designer generierter Code "
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Adressbuch5))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.RibbonButton25 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton2 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton30 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton31 = New System.Windows.Forms.RibbonButton()
        Me.RibbonSeparator1 = New System.Windows.Forms.RibbonSeparator()
        Me.RibbonOrbMenuItem6 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.RibbonSeparator2 = New System.Windows.Forms.RibbonSeparator()
        Me.RibbonButton34 = New System.Windows.Forms.RibbonButton()
        Me.RibbonSeparator3 = New System.Windows.Forms.RibbonSeparator()
        Me.RibbonButton35 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton37 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton38 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton44 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton1 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton26 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton29 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton41 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton42 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton49 = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab1 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton24 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton39 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton40 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton3 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton4 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton5 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton6 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton7 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel3 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton9 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton8 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel4 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton10 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton11 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton12 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel5 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton13 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton14 = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab2 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel7 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton15 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton16 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel9 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton18 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton48 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel13 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonCheckBox1 = New System.Windows.Forms.RibbonCheckBox()
        Me.RibbonCheckBox2 = New System.Windows.Forms.RibbonCheckBox()
        Me.RibbonTab3 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel8 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton17 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton36 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel14 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton43 = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab4 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel10 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton19 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton20 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton22 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel11 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton21 = New System.Windows.Forms.RibbonButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernUnterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeitenansichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsKontakteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutlookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.neueadresse = New System.Windows.Forms.ToolStripMenuItem()
        Me.adresseändern = New System.Windows.Forms.ToolStripMenuItem()
        Me.adresselöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeueAdresseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachObenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUntenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SchriftartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchriftfarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HintergrunfarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberschriftenumbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpalteLöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardeinstellungToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ErinnerungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpracheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglischToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdatePrüfenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton5 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.NeuToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ÖffnenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NeueAdresseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÄnderncontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschencontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SortierencontextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpalteLöschenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpaltenUmbenennenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachObenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NachUntenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coloumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 200)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1184, 40)
        Me.Panel1.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(12, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Adressbuch 5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(190, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ihre Adressen im Überblick"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1110, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Location = New System.Drawing.Point(1040, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Auswahl"
        '
        'Ribbon1
        '
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.OrbItems.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton25, Me.RibbonButton2, Me.RibbonButton30, Me.RibbonButton31, Me.RibbonSeparator1, Me.RibbonOrbMenuItem6, Me.RibbonSeparator2, Me.RibbonButton34, Me.RibbonSeparator3, Me.RibbonButton35})
        Me.Ribbon1.OrbText = "Datei"
        Me.Ribbon1.QuickAcessToolbar.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton1, Me.RibbonButton26, Me.RibbonButton29, Me.RibbonButton41, Me.RibbonButton42, Me.RibbonButton49})
        Me.Ribbon1.TabIndex = 0
        Me.Ribbon1.Tabs.AddRange(New System.Windows.Forms.RibbonTab() {Me.RibbonTab1, Me.RibbonTab2, Me.RibbonTab3, Me.RibbonTab4})
        '
        'RibbonButton25
        '
        Me.RibbonButton25.Text = "Neu"
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Text = "Öffnen"
        '
        'RibbonButton30
        '
        Me.RibbonButton30.Text = "Speichern"
        '
        'RibbonButton31
        '
        Me.RibbonButton31.Text = "Speichern unter"
        '
        'RibbonOrbMenuItem6
        '
        Me.RibbonOrbMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton37, Me.RibbonButton38, Me.RibbonButton44})
        Me.RibbonOrbMenuItem6.Text = "Import, Export"
        '
        'RibbonButton34
        '
        Me.RibbonButton34.Text = "Standardeinstellung"
        '
        'RibbonButton35
        '
        Me.RibbonButton35.Text = "Beenden"
        '
        'RibbonButton37
        '
        Me.RibbonButton37.Text = "Outlook Kontakte, CSV-Datei"
        '
        'RibbonButton38
        '
        Me.RibbonButton38.Text = "Windows Kontakte"
        '
        'RibbonButton44
        '
        Me.RibbonButton44.Text = "Export Kontakte"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Text = "Öffnen"
        '
        'RibbonButton26
        '
        Me.RibbonButton26.Text = "Speichern"
        '
        'RibbonButton29
        '
        Me.RibbonButton29.Text = "Neu"
        '
        'RibbonButton41
        '
        Me.RibbonButton41.Text = "Ändern"
        '
        'RibbonButton42
        '
        Me.RibbonButton42.Text = "Löschen"
        '
        'RibbonButton49
        '
        Me.RibbonButton49.Text = "Schließen"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Panels.AddRange(New System.Windows.Forms.RibbonPanel() {Me.RibbonPanel1, Me.RibbonPanel2, Me.RibbonPanel3, Me.RibbonPanel4, Me.RibbonPanel5})
        Me.RibbonTab1.Text = "Start"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton24, Me.RibbonButton39, Me.RibbonButton40, Me.RibbonButton3, Me.RibbonButton4})
        Me.RibbonPanel1.Text = "Datei"
        '
        'RibbonButton24
        '
        Me.RibbonButton24.Text = "Öffnen"
        '
        'RibbonButton39
        '
        Me.RibbonButton39.Text = "Speichern"
        '
        'RibbonButton40
        '
        Me.RibbonButton40.Text = "Speichern unter"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.Text = "Drucken"
        '
        'RibbonButton4
        '
        Me.RibbonButton4.Text = "Seitenansicht"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ButtonMoreVisible = True
        Me.RibbonPanel2.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton5, Me.RibbonButton6, Me.RibbonButton7})
        Me.RibbonPanel2.Text = "Adressen"
        '
        'RibbonButton5
        '
        Me.RibbonButton5.Text = "Neu"
        '
        'RibbonButton6
        '
        Me.RibbonButton6.Text = "Ändern"
        '
        'RibbonButton7
        '
        Me.RibbonButton7.Text = "Löschen"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ButtonMoreVisible = True
        Me.RibbonPanel3.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton9, Me.RibbonButton8})
        Me.RibbonPanel3.Text = "Sortieren"
        '
        'RibbonButton9
        '
        Me.RibbonButton9.Text = "Nach oben"
        '
        'RibbonButton8
        '
        Me.RibbonButton8.Text = "Nach unten"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ButtonMoreVisible = True
        Me.RibbonPanel4.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton10, Me.RibbonButton11, Me.RibbonButton12})
        Me.RibbonPanel4.Text = "Schrift"
        '
        'RibbonButton10
        '
        Me.RibbonButton10.Text = "Schriftart"
        '
        'RibbonButton11
        '
        Me.RibbonButton11.Text = "Schriftfarbe"
        '
        'RibbonButton12
        '
        Me.RibbonButton12.Text = "Hintergrundfarbe"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton13, Me.RibbonButton14})
        Me.RibbonPanel5.Text = "Spalten"
        '
        'RibbonButton13
        '
        Me.RibbonButton13.Text = "Umbenennen"
        '
        'RibbonButton14
        '
        Me.RibbonButton14.Text = "Löschen"
        '
        'RibbonTab2
        '
        Me.RibbonTab2.Panels.AddRange(New System.Windows.Forms.RibbonPanel() {Me.RibbonPanel7, Me.RibbonPanel9, Me.RibbonPanel13})
        Me.RibbonTab2.Text = "Extras"
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton15, Me.RibbonButton16})
        Me.RibbonPanel7.Text = "Erinnerung"
        '
        'RibbonButton15
        '
        Me.RibbonButton15.CheckOnClick = True
        Me.RibbonButton15.Text = "Erinnerung"
        '
        'RibbonButton16
        '
        Me.RibbonButton16.CheckOnClick = True
        Me.RibbonButton16.Image = Global.Adressbuch5.My.Resources.Resources._1453764859_Music
        Me.RibbonButton16.Text = "Ton"
        '
        'RibbonPanel9
        '
        Me.RibbonPanel9.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton18, Me.RibbonButton48})
        Me.RibbonPanel9.Text = "Standard"
        '
        'RibbonButton18
        '
        Me.RibbonButton18.Text = "Standardeinstellung"
        '
        'RibbonButton48
        '
        Me.RibbonButton48.Text = "Schnellstartleiste ausblenden"
        '
        'RibbonPanel13
        '
        Me.RibbonPanel13.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonCheckBox1, Me.RibbonCheckBox2})
        Me.RibbonPanel13.Text = "Sprache"
        '
        'RibbonCheckBox1
        '
        Me.RibbonCheckBox1.Text = "Deutsch"
        '
        'RibbonCheckBox2
        '
        Me.RibbonCheckBox2.Text = "Englisch"
        '
        'RibbonTab3
        '
        Me.RibbonTab3.Panels.AddRange(New System.Windows.Forms.RibbonPanel() {Me.RibbonPanel8, Me.RibbonPanel14})
        Me.RibbonTab3.Text = "Import/Export"
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton17, Me.RibbonButton36})
        Me.RibbonPanel8.Text = "Import"
        '
        'RibbonButton17
        '
        Me.RibbonButton17.Text = "Outlook"
        '
        'RibbonButton36
        '
        Me.RibbonButton36.Text = "Windows Kontakte"
        '
        'RibbonPanel14
        '
        Me.RibbonPanel14.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton43})
        Me.RibbonPanel14.Text = "Export"
        '
        'RibbonButton43
        '
        Me.RibbonButton43.Text = "Export"
        '
        'RibbonTab4
        '
        Me.RibbonTab4.Panels.AddRange(New System.Windows.Forms.RibbonPanel() {Me.RibbonPanel10, Me.RibbonPanel11})
        Me.RibbonTab4.Text = "Hilfe"
        '
        'RibbonPanel10
        '
        Me.RibbonPanel10.ButtonMoreVisible = True
        Me.RibbonPanel10.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton19, Me.RibbonButton20, Me.RibbonButton22})
        Me.RibbonPanel10.Text = "Hilfe"
        '
        'RibbonButton19
        '
        Me.RibbonButton19.Text = "Hilfe"
        '
        'RibbonButton20
        '
        Me.RibbonButton20.Text = "Update prüfen"
        '
        'RibbonButton22
        '
        Me.RibbonButton22.Text = "Info"
        '
        'RibbonPanel11
        '
        Me.RibbonPanel11.ButtonMoreVisible = True
        Me.RibbonPanel11.Items.AddRange(New System.Windows.Forms.RibbonItem() {Me.RibbonButton21})
        Me.RibbonPanel11.Text = "Spende"
        '
        'RibbonButton21
        '
        Me.RibbonButton21.Text = "Spende"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripDropDownButton2, Me.ToolStripDropDownButton3, Me.ToolStripDropDownButton4, Me.ToolStripDropDownButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 150)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1184, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.AutoToolTip = False
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.SpeichernToolStripMenuItem, Me.SpeichernUnterToolStripMenuItem, Me.SeitenansichtToolStripMenuItem, Me.DruckenToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.BeendenToolStripMenuItem1})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.ShowDropDownArrow = False
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        resources.ApplyResources(Me.NeuToolStripMenuItem, "NeuToolStripMenuItem")
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        resources.ApplyResources(Me.ÖffnenToolStripMenuItem, "ÖffnenToolStripMenuItem")
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        resources.ApplyResources(Me.SpeichernToolStripMenuItem, "SpeichernToolStripMenuItem")
        '
        'SpeichernUnterToolStripMenuItem
        '
        Me.SpeichernUnterToolStripMenuItem.Name = "SpeichernUnterToolStripMenuItem"
        resources.ApplyResources(Me.SpeichernUnterToolStripMenuItem, "SpeichernUnterToolStripMenuItem")
        '
        'SeitenansichtToolStripMenuItem
        '
        Me.SeitenansichtToolStripMenuItem.Name = "SeitenansichtToolStripMenuItem"
        resources.ApplyResources(Me.SeitenansichtToolStripMenuItem, "SeitenansichtToolStripMenuItem")
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        resources.ApplyResources(Me.DruckenToolStripMenuItem, "DruckenToolStripMenuItem")
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowsKontakteToolStripMenuItem, Me.OutlookToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        resources.ApplyResources(Me.ImportToolStripMenuItem, "ImportToolStripMenuItem")
        '
        'WindowsKontakteToolStripMenuItem
        '
        Me.WindowsKontakteToolStripMenuItem.Name = "WindowsKontakteToolStripMenuItem"
        resources.ApplyResources(Me.WindowsKontakteToolStripMenuItem, "WindowsKontakteToolStripMenuItem")
        '
        'OutlookToolStripMenuItem
        '
        Me.OutlookToolStripMenuItem.Name = "OutlookToolStripMenuItem"
        resources.ApplyResources(Me.OutlookToolStripMenuItem, "OutlookToolStripMenuItem")
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        resources.ApplyResources(Me.ExportToolStripMenuItem, "ExportToolStripMenuItem")
        '
        'BeendenToolStripMenuItem1
        '
        Me.BeendenToolStripMenuItem1.Name = "BeendenToolStripMenuItem1"
        resources.ApplyResources(Me.BeendenToolStripMenuItem1, "BeendenToolStripMenuItem1")
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.AutoToolTip = False
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.neueadresse, Me.adresseändern, Me.adresselöschen, Me.NeueAdresseToolStripMenuItem1, Me.ÄndernToolStripMenuItem, Me.LöschenToolStripMenuItem, Me.SortierenToolStripMenuItem})
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.ShowDropDownArrow = False
        resources.ApplyResources(Me.ToolStripDropDownButton2, "ToolStripDropDownButton2")
        '
        'neueadresse
        '
        Me.neueadresse.Name = "neueadresse"
        resources.ApplyResources(Me.neueadresse, "neueadresse")
        '
        'adresseändern
        '
        Me.adresseändern.Name = "adresseändern"
        resources.ApplyResources(Me.adresseändern, "adresseändern")
        '
        'adresselöschen
        '
        Me.adresselöschen.Name = "adresselöschen"
        resources.ApplyResources(Me.adresselöschen, "adresselöschen")
        '
        'NeueAdresseToolStripMenuItem1
        '
        Me.NeueAdresseToolStripMenuItem1.Name = "NeueAdresseToolStripMenuItem1"
        resources.ApplyResources(Me.NeueAdresseToolStripMenuItem1, "NeueAdresseToolStripMenuItem1")
        '
        'ÄndernToolStripMenuItem
        '
        Me.ÄndernToolStripMenuItem.Name = "ÄndernToolStripMenuItem"
        resources.ApplyResources(Me.ÄndernToolStripMenuItem, "ÄndernToolStripMenuItem")
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        resources.ApplyResources(Me.LöschenToolStripMenuItem, "LöschenToolStripMenuItem")
        '
        'SortierenToolStripMenuItem
        '
        Me.SortierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachObenToolStripMenuItem1, Me.NachUntenToolStripMenuItem1})
        Me.SortierenToolStripMenuItem.Name = "SortierenToolStripMenuItem"
        resources.ApplyResources(Me.SortierenToolStripMenuItem, "SortierenToolStripMenuItem")
        '
        'NachObenToolStripMenuItem1
        '
        Me.NachObenToolStripMenuItem1.Name = "NachObenToolStripMenuItem1"
        resources.ApplyResources(Me.NachObenToolStripMenuItem1, "NachObenToolStripMenuItem1")
        '
        'NachUntenToolStripMenuItem1
        '
        Me.NachUntenToolStripMenuItem1.Name = "NachUntenToolStripMenuItem1"
        resources.ApplyResources(Me.NachUntenToolStripMenuItem1, "NachUntenToolStripMenuItem1")
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.AutoToolTip = False
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchriftartToolStripMenuItem, Me.SchriftfarbeToolStripMenuItem, Me.HintergrunfarbeToolStripMenuItem, Me.ÜberschriftenumbenennenToolStripMenuItem, Me.SpalteLöschenToolStripMenuItem, Me.StandardeinstellungToolStripMenuItem1})
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.ShowDropDownArrow = False
        resources.ApplyResources(Me.ToolStripDropDownButton3, "ToolStripDropDownButton3")
        '
        'SchriftartToolStripMenuItem
        '
        Me.SchriftartToolStripMenuItem.Name = "SchriftartToolStripMenuItem"
        resources.ApplyResources(Me.SchriftartToolStripMenuItem, "SchriftartToolStripMenuItem")
        '
        'SchriftfarbeToolStripMenuItem
        '
        Me.SchriftfarbeToolStripMenuItem.Name = "SchriftfarbeToolStripMenuItem"
        resources.ApplyResources(Me.SchriftfarbeToolStripMenuItem, "SchriftfarbeToolStripMenuItem")
        '
        'HintergrunfarbeToolStripMenuItem
        '
        Me.HintergrunfarbeToolStripMenuItem.Name = "HintergrunfarbeToolStripMenuItem"
        resources.ApplyResources(Me.HintergrunfarbeToolStripMenuItem, "HintergrunfarbeToolStripMenuItem")
        '
        'ÜberschriftenumbenennenToolStripMenuItem
        '
        Me.ÜberschriftenumbenennenToolStripMenuItem.Name = "ÜberschriftenumbenennenToolStripMenuItem"
        resources.ApplyResources(Me.ÜberschriftenumbenennenToolStripMenuItem, "ÜberschriftenumbenennenToolStripMenuItem")
        '
        'SpalteLöschenToolStripMenuItem
        '
        Me.SpalteLöschenToolStripMenuItem.Name = "SpalteLöschenToolStripMenuItem"
        resources.ApplyResources(Me.SpalteLöschenToolStripMenuItem, "SpalteLöschenToolStripMenuItem")
        '
        'StandardeinstellungToolStripMenuItem1
        '
        Me.StandardeinstellungToolStripMenuItem1.Name = "StandardeinstellungToolStripMenuItem1"
        resources.ApplyResources(Me.StandardeinstellungToolStripMenuItem1, "StandardeinstellungToolStripMenuItem1")
        '
        'ToolStripDropDownButton4
        '
        Me.ToolStripDropDownButton4.AutoToolTip = False
        Me.ToolStripDropDownButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErinnerungToolStripMenuItem, Me.SpracheToolStripMenuItem, Me.UpdatePrüfenToolStripMenuItem})
        Me.ToolStripDropDownButton4.Name = "ToolStripDropDownButton4"
        Me.ToolStripDropDownButton4.ShowDropDownArrow = False
        resources.ApplyResources(Me.ToolStripDropDownButton4, "ToolStripDropDownButton4")
        '
        'ErinnerungToolStripMenuItem
        '
        Me.ErinnerungToolStripMenuItem.Name = "ErinnerungToolStripMenuItem"
        resources.ApplyResources(Me.ErinnerungToolStripMenuItem, "ErinnerungToolStripMenuItem")
        '
        'SpracheToolStripMenuItem
        '
        Me.SpracheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglischToolStripMenuItem})
        Me.SpracheToolStripMenuItem.Name = "SpracheToolStripMenuItem"
        resources.ApplyResources(Me.SpracheToolStripMenuItem, "SpracheToolStripMenuItem")
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        resources.ApplyResources(Me.DeutschToolStripMenuItem, "DeutschToolStripMenuItem")
        '
        'EnglischToolStripMenuItem
        '
        Me.EnglischToolStripMenuItem.Name = "EnglischToolStripMenuItem"
        resources.ApplyResources(Me.EnglischToolStripMenuItem, "EnglischToolStripMenuItem")
        '
        'UpdatePrüfenToolStripMenuItem
        '
        Me.UpdatePrüfenToolStripMenuItem.Name = "UpdatePrüfenToolStripMenuItem"
        resources.ApplyResources(Me.UpdatePrüfenToolStripMenuItem, "UpdatePrüfenToolStripMenuItem")
        '
        'ToolStripDropDownButton5
        '
        Me.ToolStripDropDownButton5.AutoToolTip = False
        Me.ToolStripDropDownButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem, Me.InfoToolStripMenuItem, Me.DonationToolStripMenuItem})
        Me.ToolStripDropDownButton5.Name = "ToolStripDropDownButton5"
        Me.ToolStripDropDownButton5.ShowDropDownArrow = False
        resources.ApplyResources(Me.ToolStripDropDownButton5, "ToolStripDropDownButton5")
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        resources.ApplyResources(Me.HilfeToolStripMenuItem, "HilfeToolStripMenuItem")
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
        '
        'DonationToolStripMenuItem
        '
        Me.DonationToolStripMenuItem.Name = "DonationToolStripMenuItem"
        resources.ApplyResources(Me.DonationToolStripMenuItem, "DonationToolStripMenuItem")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripButton, Me.ÖffnenToolStripButton, Me.SpeichernToolStripButton, Me.ToolStripButton14, Me.ToolStripSeparator1, Me.DruckenToolStripButton, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator3, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripSeparator4, Me.ToolStripButton9, Me.ToolStripComboBox1, Me.ToolStripComboBox2, Me.ToolStripSeparator5, Me.ToolStripButton10, Me.ToolStripButton11})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 175)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1184, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'NeuToolStripButton
        '
        Me.NeuToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NeuToolStripButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.NeuToolStripButton.Name = "NeuToolStripButton"
        Me.NeuToolStripButton.Text = "Neu"
        Me.NeuToolStripButton.ToolTipText = "Neu"
        '
        'ÖffnenToolStripButton
        '
        Me.ÖffnenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ÖffnenToolStripButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ÖffnenToolStripButton.Name = "ÖffnenToolStripButton"
        Me.ÖffnenToolStripButton.Text = "Öffnen"
        Me.ÖffnenToolStripButton.ToolTipText = "Öffnen"
        '
        'SpeichernToolStripButton
        '
        Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SpeichernToolStripButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
        Me.SpeichernToolStripButton.Text = "Speichern"
        Me.SpeichernToolStripButton.ToolTipText = "Speichern"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Text = "Speichern unter"
        Me.ToolStripButton14.ToolTipText = "Speichern unter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.DruckenToolStripButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Text = "Drucken"
        Me.DruckenToolStripButton.ToolTipText = "Drucken"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Druckvorschau"
        Me.ToolStripButton5.ToolTipText = "Druckvorschau"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Neue Adresse"
        Me.ToolStripButton6.ToolTipText = "Neue Adresse"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Ändern"
        Me.ToolStripButton7.ToolTipText = "Ändern"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Text = "Löschen"
        Me.ToolStripButton8.ToolTipText = "Löschen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Text = "Nach oben"
        Me.ToolStripButton12.ToolTipText = "Nach oben"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Text = "Nach unten"
        Me.ToolStripButton13.ToolTipText = "Nach unten"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Text = "Schriftart"
        Me.ToolStripButton9.ToolTipText = "Schriftart"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(120, 25)
        Me.ToolStripComboBox1.ToolTipText = "Schriftart"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(45, 25)
        Me.ToolStripComboBox2.ToolTipText = "Schriftgröße"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Text = "Hilfe"
        Me.ToolStripButton10.ToolTipText = "Hilfe"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Text = "Beenden"
        Me.ToolStripButton11.ToolTipText = "Beenden"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeueAdresseToolStripMenuItem, Me.ÄnderncontextMenuItem, Me.LöschencontextMenuItem, Me.ToolStripSeparator6, Me.SortierencontextMenuItem, Me.ToolStripSeparator7, Me.SpalteLöschenToolStripMenuItem1, Me.SpaltenUmbenennenToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'NeueAdresseToolStripMenuItem
        '
        Me.NeueAdresseToolStripMenuItem.Name = "NeueAdresseToolStripMenuItem"
        Me.NeueAdresseToolStripMenuItem.Text = "Neue Adresse"
        '
        'ÄnderncontextMenuItem
        '
        Me.ÄnderncontextMenuItem.Name = "ÄnderncontextMenuItem"
        Me.ÄnderncontextMenuItem.Text = "Adresse ändern"
        '
        'LöschencontextMenuItem
        '
        Me.LöschencontextMenuItem.Name = "LöschencontextMenuItem"
        Me.LöschencontextMenuItem.Text = "Zeile Löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'SortierencontextMenuItem
        '
        Me.SortierencontextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NachObenToolStripMenuItem, Me.NachUntenToolStripMenuItem})
        Me.SortierencontextMenuItem.Name = "SortierencontextMenuItem"
        Me.SortierencontextMenuItem.Text = "Sortieren"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'SpalteLöschenToolStripMenuItem1
        '
        Me.SpalteLöschenToolStripMenuItem1.Name = "SpalteLöschenToolStripMenuItem1"
        Me.SpalteLöschenToolStripMenuItem1.Text = "Spalte löschen"
        '
        'SpaltenUmbenennenToolStripMenuItem1
        '
        Me.SpaltenUmbenennenToolStripMenuItem1.Name = "SpaltenUmbenennenToolStripMenuItem1"
        Me.SpaltenUmbenennenToolStripMenuItem1.Text = "Überschriften umbenennen"
        '
        'NachObenToolStripMenuItem
        '
        Me.NachObenToolStripMenuItem.Name = "NachObenToolStripMenuItem"
        Me.NachObenToolStripMenuItem.Text = "Nach oben"
        '
        'NachUntenToolStripMenuItem
        '
        Me.NachUntenToolStripMenuItem.Name = "NachUntenToolStripMenuItem"
        Me.NachUntenToolStripMenuItem.Text = "Nach unten"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowDrop = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Coloumn10})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 240)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1184, 399)
        Me.DataGridView1.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Straße"
        Me.Column2.Name = "Column2"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Wohnort"
        Me.Column3.Name = "Column3"
        '
        'Column4
        '
        Me.Column4.HeaderText = "Telefon"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Mobil"
        Me.Column5.Name = "Column5"
        '
        'Column6
        '
        Me.Column6.HeaderText = "Geburtstag"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        Me.Column7.HeaderText = "email"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "Homepage"
        Me.Column8.Name = "Column8"
        '
        'Column9
        '
        Me.Column9.HeaderText = "Sonstiges"
        Me.Column9.Name = "Column9"
        '
        'Coloumn10
        '
        Me.Coloumn10.HeaderText = "Bild"
        Me.Coloumn10.Name = "Coloumn10"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 639)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1184, 22)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Spring = True
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Text = "Anzahl Adressen: 0"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(972, 612)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 20)
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(12, 500)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 95)
        Me.ListBox1.TabIndex = 8
        Me.ListBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Adressbuch5
        '
        Me.ClientSize = New System.Drawing.Size(1184, 661)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "Adressbuch5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adressbuch 5"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
 

    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ÄnderncontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschencontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents NeueAdresseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HintergrunfarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortierencontextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUntenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachObenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeueAdresseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachUntenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NachObenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpracheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeutschToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglischToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsKontakteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutlookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents SpaltenUmbenennenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpalteLöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SpalteLöschenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatePrüfenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NeuToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RibbonButton2 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonTab1 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel1 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton3 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton4 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton5 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton6 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton7 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel3 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton9 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton8 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel4 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton10 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton11 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton12 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel5 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton13 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton14 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonTab2 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel7 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonPanel9 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton18 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonTab3 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonTab4 As System.Windows.Forms.RibbonTab
    Friend WithEvents RibbonPanel10 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton19 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton20 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonButton22 As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel11 As System.Windows.Forms.RibbonPanel
    Friend WithEvents RibbonButton21 As System.Windows.Forms.RibbonButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents NeuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeichernUnterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeitenansichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents neueadresse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents adresseändern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents adresselöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÄndernToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SchriftartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchriftfarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÜberschriftenumbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardeinstellungToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ErinnerungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton5 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ÖffnenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SpeichernToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

#End Region

End Class
