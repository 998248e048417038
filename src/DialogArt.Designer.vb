Partial Class DialogArt
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogArt))
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOK = New System.Windows.Forms.ToolStripButton()
        Me.btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.comAbmessung = New System.Windows.Forms.ToolStripComboBox()
        Me.btnDeleteAbmessung = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabDaten = New System.Windows.Forms.TabPage()
        Me.txtArtenUnterart = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtArtenTypusFundort = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtArtenErstbeschreiber = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtArtenEnglischerName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtArtenDeutscherName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtArtenArt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtArtenGattung = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KommentarGroupbox = New System.Windows.Forms.GroupBox()
        Me.txtArtenKommentar = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtArtenMerkmale = New System.Windows.Forms.TextBox()
        Me.tabAbbildung = New System.Windows.Forms.TabPage()
        Me.Beschreibung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenBeschreibung = New System.Windows.Forms.TextBox()
        Me.Abbildung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.picAbbildung = New System.Windows.Forms.PictureBox()
        Me.mnuPicture = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuLoadFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPasteClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyToClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeletePicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProperty = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyrightAbbildung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.rbArtenCopyrightBild = New System.Windows.Forms.RichTextBox()
        Me.mnuRichTextBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRTFUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRTFRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRTFCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRTFCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRTFPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRTFLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabVerbreitung = New System.Windows.Forms.TabPage()
        Me.Verbreitung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenVerbreitung = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.picVerbreitung = New System.Windows.Forms.PictureBox()
        Me.CopyrightVerbreitung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.rbArtenCopyrightKarte = New System.Windows.Forms.RichTextBox()
        Me.tabLebensweise = New System.Windows.Forms.TabPage()
        Me.Lebensweise_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenLebensweise = New System.Windows.Forms.TextBox()
        Me.Status_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenStatus = New System.Windows.Forms.TextBox()
        Me.Fortpflanzung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenFortpflanzung = New System.Windows.Forms.TextBox()
        Me.Habitat_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenHabitat = New System.Windows.Forms.TextBox()
        Me.Nahrung_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenNahrung = New System.Windows.Forms.TextBox()
        Me.tabReferenzen = New System.Windows.Forms.TabPage()
        Me.Referenzen_GroupBox = New System.Windows.Forms.GroupBox()
        Me.rbArtenReferenzen = New System.Windows.Forms.RichTextBox()
        Me.Synonyme_GroupBox = New System.Windows.Forms.GroupBox()
        Me.txtArtenSynonyme = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnIUCNNormal = New System.Windows.Forms.Button()
        Me.btnIUCNMap = New System.Windows.Forms.Button()
        Me.txtArtenIUCN = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtArtenLastedit = New System.Windows.Forms.TextBox()
        Me.tabKörpermasse = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblAbmessungGruppierung = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabAnlagen = New System.Windows.Forms.TabPage()
        Me.AnlagenArtenToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnAnlageInsert = New System.Windows.Forms.ToolStripButton()
        Me.btnAnlageLöschen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAnlagePreview = New System.Windows.Forms.ToolStripButton()
        Me.btnAnlageAuschecken = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAnlageZipFileLöschen = New System.Windows.Forms.ToolStripButton()
        Me.Anlagen_GroupBox = New System.Windows.Forms.GroupBox()
        Me.dgvArtenAnhangView = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dateiname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dateityp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateiDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Kommentar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuAnhang = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAnhangAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnhangDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAnhangPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAnhangExtract = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabDaten.SuspendLayout()
        Me.KommentarGroupbox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabAbbildung.SuspendLayout()
        Me.Beschreibung_GroupBox.SuspendLayout()
        Me.Abbildung_GroupBox.SuspendLayout()
        CType(Me.picAbbildung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPicture.SuspendLayout()
        Me.CopyrightAbbildung_GroupBox.SuspendLayout()
        Me.mnuRichTextBox.SuspendLayout()
        Me.tabVerbreitung.SuspendLayout()
        Me.Verbreitung_GroupBox.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picVerbreitung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CopyrightVerbreitung_GroupBox.SuspendLayout()
        Me.tabLebensweise.SuspendLayout()
        Me.Lebensweise_GroupBox.SuspendLayout()
        Me.Status_GroupBox.SuspendLayout()
        Me.Fortpflanzung_GroupBox.SuspendLayout()
        Me.Habitat_GroupBox.SuspendLayout()
        Me.Nahrung_GroupBox.SuspendLayout()
        Me.tabReferenzen.SuspendLayout()
        Me.Referenzen_GroupBox.SuspendLayout()
        Me.Synonyme_GroupBox.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tabKörpermasse.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tabAnlagen.SuspendLayout()
        Me.AnlagenArtenToolStrip.SuspendLayout()
        Me.Anlagen_GroupBox.SuspendLayout()
        CType(Me.dgvArtenAnhangView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuAnhang.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPreview, Me.ToolStripSeparator2, Me.btnOK, Me.btnCancel, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.ToolStripLabel1, Me.comAbmessung, Me.btnDeleteAbmessung})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'btnPreview
        '
        resources.ApplyResources(Me.btnPreview, "btnPreview")
        Me.btnPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPreview.Name = "btnPreview"
        '
        'ToolStripSeparator2
        '
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'btnOK
        '
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnOK.Name = "btnOK"
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnCancel.Name = "btnCancel"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripLabel2
        '
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'ToolStripLabel1
        '
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        '
        'comAbmessung
        '
        resources.ApplyResources(Me.comAbmessung, "comAbmessung")
        Me.comAbmessung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comAbmessung.Name = "comAbmessung"
        '
        'btnDeleteAbmessung
        '
        resources.ApplyResources(Me.btnDeleteAbmessung, "btnDeleteAbmessung")
        Me.btnDeleteAbmessung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnDeleteAbmessung.Name = "btnDeleteAbmessung"
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.tabDaten)
        Me.TabControl1.Controls.Add(Me.tabAbbildung)
        Me.TabControl1.Controls.Add(Me.tabVerbreitung)
        Me.TabControl1.Controls.Add(Me.tabLebensweise)
        Me.TabControl1.Controls.Add(Me.tabReferenzen)
        Me.TabControl1.Controls.Add(Me.tabKörpermasse)
        Me.TabControl1.Controls.Add(Me.tabAnlagen)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'tabDaten
        '
        resources.ApplyResources(Me.tabDaten, "tabDaten")
        Me.tabDaten.BackColor = System.Drawing.Color.Transparent
        Me.tabDaten.Controls.Add(Me.txtArtenUnterart)
        Me.tabDaten.Controls.Add(Me.Label7)
        Me.tabDaten.Controls.Add(Me.txtArtenTypusFundort)
        Me.tabDaten.Controls.Add(Me.Label6)
        Me.tabDaten.Controls.Add(Me.txtArtenErstbeschreiber)
        Me.tabDaten.Controls.Add(Me.Label5)
        Me.tabDaten.Controls.Add(Me.txtArtenEnglischerName)
        Me.tabDaten.Controls.Add(Me.Label4)
        Me.tabDaten.Controls.Add(Me.txtArtenDeutscherName)
        Me.tabDaten.Controls.Add(Me.Label3)
        Me.tabDaten.Controls.Add(Me.txtArtenArt)
        Me.tabDaten.Controls.Add(Me.Label2)
        Me.tabDaten.Controls.Add(Me.txtArtenGattung)
        Me.tabDaten.Controls.Add(Me.Label1)
        Me.tabDaten.Controls.Add(Me.KommentarGroupbox)
        Me.tabDaten.Controls.Add(Me.GroupBox1)
        Me.tabDaten.Name = "tabDaten"
        '
        'txtArtenUnterart
        '
        resources.ApplyResources(Me.txtArtenUnterart, "txtArtenUnterart")
        Me.txtArtenUnterart.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenUnterart.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenUnterart.Name = "txtArtenUnterart"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'txtArtenTypusFundort
        '
        resources.ApplyResources(Me.txtArtenTypusFundort, "txtArtenTypusFundort")
        Me.txtArtenTypusFundort.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenTypusFundort.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenTypusFundort.Name = "txtArtenTypusFundort"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txtArtenErstbeschreiber
        '
        resources.ApplyResources(Me.txtArtenErstbeschreiber, "txtArtenErstbeschreiber")
        Me.txtArtenErstbeschreiber.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenErstbeschreiber.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenErstbeschreiber.Name = "txtArtenErstbeschreiber"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtArtenEnglischerName
        '
        resources.ApplyResources(Me.txtArtenEnglischerName, "txtArtenEnglischerName")
        Me.txtArtenEnglischerName.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenEnglischerName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenEnglischerName.Name = "txtArtenEnglischerName"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtArtenDeutscherName
        '
        resources.ApplyResources(Me.txtArtenDeutscherName, "txtArtenDeutscherName")
        Me.txtArtenDeutscherName.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenDeutscherName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenDeutscherName.Name = "txtArtenDeutscherName"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtArtenArt
        '
        resources.ApplyResources(Me.txtArtenArt, "txtArtenArt")
        Me.txtArtenArt.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenArt.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenArt.Name = "txtArtenArt"
        Me.txtArtenArt.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtArtenGattung
        '
        resources.ApplyResources(Me.txtArtenGattung, "txtArtenGattung")
        Me.txtArtenGattung.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenGattung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenGattung.Name = "txtArtenGattung"
        Me.txtArtenGattung.ReadOnly = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'KommentarGroupbox
        '
        resources.ApplyResources(Me.KommentarGroupbox, "KommentarGroupbox")
        Me.KommentarGroupbox.Controls.Add(Me.txtArtenKommentar)
        Me.KommentarGroupbox.Name = "KommentarGroupbox"
        Me.KommentarGroupbox.TabStop = False
        '
        'txtArtenKommentar
        '
        resources.ApplyResources(Me.txtArtenKommentar, "txtArtenKommentar")
        Me.txtArtenKommentar.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenKommentar.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenKommentar.Name = "txtArtenKommentar"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.txtArtenMerkmale)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtArtenMerkmale
        '
        resources.ApplyResources(Me.txtArtenMerkmale, "txtArtenMerkmale")
        Me.txtArtenMerkmale.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenMerkmale.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenMerkmale.Name = "txtArtenMerkmale"
        '
        'tabAbbildung
        '
        resources.ApplyResources(Me.tabAbbildung, "tabAbbildung")
        Me.tabAbbildung.BackColor = System.Drawing.Color.Transparent
        Me.tabAbbildung.Controls.Add(Me.Beschreibung_GroupBox)
        Me.tabAbbildung.Controls.Add(Me.Abbildung_GroupBox)
        Me.tabAbbildung.Controls.Add(Me.CopyrightAbbildung_GroupBox)
        Me.tabAbbildung.Name = "tabAbbildung"
        '
        'Beschreibung_GroupBox
        '
        resources.ApplyResources(Me.Beschreibung_GroupBox, "Beschreibung_GroupBox")
        Me.Beschreibung_GroupBox.Controls.Add(Me.txtArtenBeschreibung)
        Me.Beschreibung_GroupBox.Name = "Beschreibung_GroupBox"
        Me.Beschreibung_GroupBox.TabStop = False
        '
        'txtArtenBeschreibung
        '
        resources.ApplyResources(Me.txtArtenBeschreibung, "txtArtenBeschreibung")
        Me.txtArtenBeschreibung.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenBeschreibung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenBeschreibung.Name = "txtArtenBeschreibung"
        '
        'Abbildung_GroupBox
        '
        resources.ApplyResources(Me.Abbildung_GroupBox, "Abbildung_GroupBox")
        Me.Abbildung_GroupBox.Controls.Add(Me.picAbbildung)
        Me.Abbildung_GroupBox.Name = "Abbildung_GroupBox"
        Me.Abbildung_GroupBox.TabStop = False
        '
        'picAbbildung
        '
        resources.ApplyResources(Me.picAbbildung, "picAbbildung")
        Me.picAbbildung.ContextMenuStrip = Me.mnuPicture
        Me.picAbbildung.Name = "picAbbildung"
        Me.picAbbildung.TabStop = False
        '
        'mnuPicture
        '
        resources.ApplyResources(Me.mnuPicture, "mnuPicture")
        Me.mnuPicture.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoadFile, Me.mnuPasteClipboard, Me.mnuCopyToClipboard, Me.mnuDeletePicture, Me.mnuProperty})
        Me.mnuPicture.Name = "AbbildungMenu"
        '
        'mnuLoadFile
        '
        resources.ApplyResources(Me.mnuLoadFile, "mnuLoadFile")
        Me.mnuLoadFile.Name = "mnuLoadFile"
        '
        'mnuPasteClipboard
        '
        resources.ApplyResources(Me.mnuPasteClipboard, "mnuPasteClipboard")
        Me.mnuPasteClipboard.Name = "mnuPasteClipboard"
        '
        'mnuCopyToClipboard
        '
        resources.ApplyResources(Me.mnuCopyToClipboard, "mnuCopyToClipboard")
        Me.mnuCopyToClipboard.Name = "mnuCopyToClipboard"
        '
        'mnuDeletePicture
        '
        resources.ApplyResources(Me.mnuDeletePicture, "mnuDeletePicture")
        Me.mnuDeletePicture.Name = "mnuDeletePicture"
        '
        'mnuProperty
        '
        resources.ApplyResources(Me.mnuProperty, "mnuProperty")
        Me.mnuProperty.Name = "mnuProperty"
        '
        'CopyrightAbbildung_GroupBox
        '
        resources.ApplyResources(Me.CopyrightAbbildung_GroupBox, "CopyrightAbbildung_GroupBox")
        Me.CopyrightAbbildung_GroupBox.Controls.Add(Me.rbArtenCopyrightBild)
        Me.CopyrightAbbildung_GroupBox.Name = "CopyrightAbbildung_GroupBox"
        Me.CopyrightAbbildung_GroupBox.TabStop = False
        '
        'rbArtenCopyrightBild
        '
        resources.ApplyResources(Me.rbArtenCopyrightBild, "rbArtenCopyrightBild")
        Me.rbArtenCopyrightBild.BackColor = My.MySettings.Default.BackgroundColor
        Me.rbArtenCopyrightBild.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbArtenCopyrightBild.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbArtenCopyrightBild.Name = "rbArtenCopyrightBild"
        '
        'mnuRichTextBox
        '
        resources.ApplyResources(Me.mnuRichTextBox, "mnuRichTextBox")
        Me.mnuRichTextBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRTFUndo, Me.mnuRTFRedo, Me.ToolStripSeparator26, Me.mnuRTFCut, Me.mnuRTFCopy, Me.mnuRTFPaste, Me.mnuRTFLöschen, Me.ToolStripSeparator30, Me.mnuSelectAll})
        Me.mnuRichTextBox.Name = "ContextMenuStrip1"
        '
        'mnuRTFUndo
        '
        resources.ApplyResources(Me.mnuRTFUndo, "mnuRTFUndo")
        Me.mnuRTFUndo.Name = "mnuRTFUndo"
        '
        'mnuRTFRedo
        '
        resources.ApplyResources(Me.mnuRTFRedo, "mnuRTFRedo")
        Me.mnuRTFRedo.Name = "mnuRTFRedo"
        '
        'ToolStripSeparator26
        '
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        '
        'mnuRTFCut
        '
        resources.ApplyResources(Me.mnuRTFCut, "mnuRTFCut")
        Me.mnuRTFCut.Name = "mnuRTFCut"
        '
        'mnuRTFCopy
        '
        resources.ApplyResources(Me.mnuRTFCopy, "mnuRTFCopy")
        Me.mnuRTFCopy.Name = "mnuRTFCopy"
        '
        'mnuRTFPaste
        '
        resources.ApplyResources(Me.mnuRTFPaste, "mnuRTFPaste")
        Me.mnuRTFPaste.Name = "mnuRTFPaste"
        '
        'mnuRTFLöschen
        '
        resources.ApplyResources(Me.mnuRTFLöschen, "mnuRTFLöschen")
        Me.mnuRTFLöschen.Name = "mnuRTFLöschen"
        '
        'ToolStripSeparator30
        '
        resources.ApplyResources(Me.ToolStripSeparator30, "ToolStripSeparator30")
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        '
        'mnuSelectAll
        '
        resources.ApplyResources(Me.mnuSelectAll, "mnuSelectAll")
        Me.mnuSelectAll.Name = "mnuSelectAll"
        '
        'tabVerbreitung
        '
        resources.ApplyResources(Me.tabVerbreitung, "tabVerbreitung")
        Me.tabVerbreitung.BackColor = System.Drawing.Color.Transparent
        Me.tabVerbreitung.Controls.Add(Me.Verbreitung_GroupBox)
        Me.tabVerbreitung.Controls.Add(Me.GroupBox3)
        Me.tabVerbreitung.Controls.Add(Me.CopyrightVerbreitung_GroupBox)
        Me.tabVerbreitung.Name = "tabVerbreitung"
        '
        'Verbreitung_GroupBox
        '
        resources.ApplyResources(Me.Verbreitung_GroupBox, "Verbreitung_GroupBox")
        Me.Verbreitung_GroupBox.Controls.Add(Me.txtArtenVerbreitung)
        Me.Verbreitung_GroupBox.Name = "Verbreitung_GroupBox"
        Me.Verbreitung_GroupBox.TabStop = False
        '
        'txtArtenVerbreitung
        '
        resources.ApplyResources(Me.txtArtenVerbreitung, "txtArtenVerbreitung")
        Me.txtArtenVerbreitung.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenVerbreitung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenVerbreitung.Name = "txtArtenVerbreitung"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.picVerbreitung)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'picVerbreitung
        '
        resources.ApplyResources(Me.picVerbreitung, "picVerbreitung")
        Me.picVerbreitung.ContextMenuStrip = Me.mnuPicture
        Me.picVerbreitung.Name = "picVerbreitung"
        Me.picVerbreitung.TabStop = False
        '
        'CopyrightVerbreitung_GroupBox
        '
        resources.ApplyResources(Me.CopyrightVerbreitung_GroupBox, "CopyrightVerbreitung_GroupBox")
        Me.CopyrightVerbreitung_GroupBox.Controls.Add(Me.rbArtenCopyrightKarte)
        Me.CopyrightVerbreitung_GroupBox.Name = "CopyrightVerbreitung_GroupBox"
        Me.CopyrightVerbreitung_GroupBox.TabStop = False
        '
        'rbArtenCopyrightKarte
        '
        resources.ApplyResources(Me.rbArtenCopyrightKarte, "rbArtenCopyrightKarte")
        Me.rbArtenCopyrightKarte.BackColor = My.MySettings.Default.BackgroundColor
        Me.rbArtenCopyrightKarte.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbArtenCopyrightKarte.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbArtenCopyrightKarte.Name = "rbArtenCopyrightKarte"
        '
        'tabLebensweise
        '
        resources.ApplyResources(Me.tabLebensweise, "tabLebensweise")
        Me.tabLebensweise.BackColor = System.Drawing.Color.Transparent
        Me.tabLebensweise.Controls.Add(Me.Lebensweise_GroupBox)
        Me.tabLebensweise.Controls.Add(Me.Status_GroupBox)
        Me.tabLebensweise.Controls.Add(Me.Fortpflanzung_GroupBox)
        Me.tabLebensweise.Controls.Add(Me.Habitat_GroupBox)
        Me.tabLebensweise.Controls.Add(Me.Nahrung_GroupBox)
        Me.tabLebensweise.Name = "tabLebensweise"
        '
        'Lebensweise_GroupBox
        '
        resources.ApplyResources(Me.Lebensweise_GroupBox, "Lebensweise_GroupBox")
        Me.Lebensweise_GroupBox.Controls.Add(Me.txtArtenLebensweise)
        Me.Lebensweise_GroupBox.Name = "Lebensweise_GroupBox"
        Me.Lebensweise_GroupBox.TabStop = False
        '
        'txtArtenLebensweise
        '
        resources.ApplyResources(Me.txtArtenLebensweise, "txtArtenLebensweise")
        Me.txtArtenLebensweise.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenLebensweise.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenLebensweise.Name = "txtArtenLebensweise"
        '
        'Status_GroupBox
        '
        resources.ApplyResources(Me.Status_GroupBox, "Status_GroupBox")
        Me.Status_GroupBox.Controls.Add(Me.txtArtenStatus)
        Me.Status_GroupBox.Name = "Status_GroupBox"
        Me.Status_GroupBox.TabStop = False
        '
        'txtArtenStatus
        '
        resources.ApplyResources(Me.txtArtenStatus, "txtArtenStatus")
        Me.txtArtenStatus.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenStatus.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenStatus.Name = "txtArtenStatus"
        '
        'Fortpflanzung_GroupBox
        '
        resources.ApplyResources(Me.Fortpflanzung_GroupBox, "Fortpflanzung_GroupBox")
        Me.Fortpflanzung_GroupBox.Controls.Add(Me.txtArtenFortpflanzung)
        Me.Fortpflanzung_GroupBox.Name = "Fortpflanzung_GroupBox"
        Me.Fortpflanzung_GroupBox.TabStop = False
        '
        'txtArtenFortpflanzung
        '
        resources.ApplyResources(Me.txtArtenFortpflanzung, "txtArtenFortpflanzung")
        Me.txtArtenFortpflanzung.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenFortpflanzung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenFortpflanzung.Name = "txtArtenFortpflanzung"
        '
        'Habitat_GroupBox
        '
        resources.ApplyResources(Me.Habitat_GroupBox, "Habitat_GroupBox")
        Me.Habitat_GroupBox.Controls.Add(Me.txtArtenHabitat)
        Me.Habitat_GroupBox.Name = "Habitat_GroupBox"
        Me.Habitat_GroupBox.TabStop = False
        '
        'txtArtenHabitat
        '
        resources.ApplyResources(Me.txtArtenHabitat, "txtArtenHabitat")
        Me.txtArtenHabitat.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenHabitat.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenHabitat.Name = "txtArtenHabitat"
        '
        'Nahrung_GroupBox
        '
        resources.ApplyResources(Me.Nahrung_GroupBox, "Nahrung_GroupBox")
        Me.Nahrung_GroupBox.Controls.Add(Me.txtArtenNahrung)
        Me.Nahrung_GroupBox.Name = "Nahrung_GroupBox"
        Me.Nahrung_GroupBox.TabStop = False
        '
        'txtArtenNahrung
        '
        resources.ApplyResources(Me.txtArtenNahrung, "txtArtenNahrung")
        Me.txtArtenNahrung.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenNahrung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenNahrung.Name = "txtArtenNahrung"
        '
        'tabReferenzen
        '
        resources.ApplyResources(Me.tabReferenzen, "tabReferenzen")
        Me.tabReferenzen.BackColor = System.Drawing.Color.Transparent
        Me.tabReferenzen.Controls.Add(Me.Referenzen_GroupBox)
        Me.tabReferenzen.Controls.Add(Me.Synonyme_GroupBox)
        Me.tabReferenzen.Controls.Add(Me.GroupBox5)
        Me.tabReferenzen.Controls.Add(Me.GroupBox6)
        Me.tabReferenzen.Name = "tabReferenzen"
        '
        'Referenzen_GroupBox
        '
        resources.ApplyResources(Me.Referenzen_GroupBox, "Referenzen_GroupBox")
        Me.Referenzen_GroupBox.Controls.Add(Me.rbArtenReferenzen)
        Me.Referenzen_GroupBox.Name = "Referenzen_GroupBox"
        Me.Referenzen_GroupBox.TabStop = False
        '
        'rbArtenReferenzen
        '
        resources.ApplyResources(Me.rbArtenReferenzen, "rbArtenReferenzen")
        Me.rbArtenReferenzen.BackColor = My.MySettings.Default.BackgroundColor
        Me.rbArtenReferenzen.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbArtenReferenzen.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbArtenReferenzen.Name = "rbArtenReferenzen"
        '
        'Synonyme_GroupBox
        '
        resources.ApplyResources(Me.Synonyme_GroupBox, "Synonyme_GroupBox")
        Me.Synonyme_GroupBox.Controls.Add(Me.txtArtenSynonyme)
        Me.Synonyme_GroupBox.Name = "Synonyme_GroupBox"
        Me.Synonyme_GroupBox.TabStop = False
        '
        'txtArtenSynonyme
        '
        resources.ApplyResources(Me.txtArtenSynonyme, "txtArtenSynonyme")
        Me.txtArtenSynonyme.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenSynonyme.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenSynonyme.Name = "txtArtenSynonyme"
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.btnIUCNNormal)
        Me.GroupBox5.Controls.Add(Me.btnIUCNMap)
        Me.GroupBox5.Controls.Add(Me.txtArtenIUCN)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'btnIUCNNormal
        '
        resources.ApplyResources(Me.btnIUCNNormal, "btnIUCNNormal")
        Me.btnIUCNNormal.BackColor = System.Drawing.Color.YellowGreen
        Me.btnIUCNNormal.Name = "btnIUCNNormal"
        Me.btnIUCNNormal.UseVisualStyleBackColor = False
        '
        'btnIUCNMap
        '
        resources.ApplyResources(Me.btnIUCNMap, "btnIUCNMap")
        Me.btnIUCNMap.BackColor = System.Drawing.Color.YellowGreen
        Me.btnIUCNMap.Name = "btnIUCNMap"
        Me.btnIUCNMap.UseVisualStyleBackColor = False
        '
        'txtArtenIUCN
        '
        resources.ApplyResources(Me.txtArtenIUCN, "txtArtenIUCN")
        Me.txtArtenIUCN.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenIUCN.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenIUCN.Name = "txtArtenIUCN"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.txtArtenLastedit)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'txtArtenLastedit
        '
        resources.ApplyResources(Me.txtArtenLastedit, "txtArtenLastedit")
        Me.txtArtenLastedit.BackColor = My.MySettings.Default.BackgroundColor
        Me.txtArtenLastedit.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtArtenLastedit.Name = "txtArtenLastedit"
        Me.txtArtenLastedit.ReadOnly = True
        '
        'tabKörpermasse
        '
        resources.ApplyResources(Me.tabKörpermasse, "tabKörpermasse")
        Me.tabKörpermasse.BackColor = System.Drawing.Color.Transparent
        Me.tabKörpermasse.Controls.Add(Me.GroupBox2)
        Me.tabKörpermasse.Name = "tabKörpermasse"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.lblAbmessungGruppierung)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'lblAbmessungGruppierung
        '
        resources.ApplyResources(Me.lblAbmessungGruppierung, "lblAbmessungGruppierung")
        Me.lblAbmessungGruppierung.BackColor = My.MySettings.Default.BackgroundColor
        Me.lblAbmessungGruppierung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lblAbmessungGruppierung.ForeColor = System.Drawing.Color.Blue
        Me.lblAbmessungGruppierung.Name = "lblAbmessungGruppierung"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = My.MySettings.Default.BackgroundColor
        Me.TableLayoutPanel1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'tabAnlagen
        '
        resources.ApplyResources(Me.tabAnlagen, "tabAnlagen")
        Me.tabAnlagen.BackColor = System.Drawing.Color.Transparent
        Me.tabAnlagen.Controls.Add(Me.AnlagenArtenToolStrip)
        Me.tabAnlagen.Controls.Add(Me.Anlagen_GroupBox)
        Me.tabAnlagen.Name = "tabAnlagen"
        '
        'AnlagenArtenToolStrip
        '
        resources.ApplyResources(Me.AnlagenArtenToolStrip, "AnlagenArtenToolStrip")
        Me.AnlagenArtenToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAnlageInsert, Me.btnAnlageLöschen, Me.ToolStripSeparator27, Me.btnAnlagePreview, Me.btnAnlageAuschecken, Me.ToolStripSeparator4, Me.btnAnlageZipFileLöschen})
        Me.AnlagenArtenToolStrip.Name = "AnlagenArtenToolStrip"
        '
        'btnAnlageInsert
        '
        resources.ApplyResources(Me.btnAnlageInsert, "btnAnlageInsert")
        Me.btnAnlageInsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnlageInsert.Name = "btnAnlageInsert"
        '
        'btnAnlageLöschen
        '
        resources.ApplyResources(Me.btnAnlageLöschen, "btnAnlageLöschen")
        Me.btnAnlageLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnlageLöschen.Name = "btnAnlageLöschen"
        '
        'ToolStripSeparator27
        '
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        '
        'btnAnlagePreview
        '
        resources.ApplyResources(Me.btnAnlagePreview, "btnAnlagePreview")
        Me.btnAnlagePreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnlagePreview.Name = "btnAnlagePreview"
        '
        'btnAnlageAuschecken
        '
        resources.ApplyResources(Me.btnAnlageAuschecken, "btnAnlageAuschecken")
        Me.btnAnlageAuschecken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnlageAuschecken.Name = "btnAnlageAuschecken"
        '
        'ToolStripSeparator4
        '
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'btnAnlageZipFileLöschen
        '
        resources.ApplyResources(Me.btnAnlageZipFileLöschen, "btnAnlageZipFileLöschen")
        Me.btnAnlageZipFileLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnAnlageZipFileLöschen.Name = "btnAnlageZipFileLöschen"
        '
        'Anlagen_GroupBox
        '
        resources.ApplyResources(Me.Anlagen_GroupBox, "Anlagen_GroupBox")
        Me.Anlagen_GroupBox.Controls.Add(Me.dgvArtenAnhangView)
        Me.Anlagen_GroupBox.Name = "Anlagen_GroupBox"
        Me.Anlagen_GroupBox.TabStop = False
        '
        'dgvArtenAnhangView
        '
        resources.ApplyResources(Me.dgvArtenAnhangView, "dgvArtenAnhangView")
        Me.dgvArtenAnhangView.AllowUserToAddRows = False
        Me.dgvArtenAnhangView.AllowUserToDeleteRows = False
        Me.dgvArtenAnhangView.AllowUserToResizeRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvArtenAnhangView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvArtenAnhangView.BackgroundColor = My.MySettings.Default.BackgroundColor
        Me.dgvArtenAnhangView.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgvArtenAnhangView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvArtenAnhangView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Dateiname, Me.Dateityp, Me.DateiDatum, Me.Kommentar, Me.Column6})
        Me.dgvArtenAnhangView.ContextMenuStrip = Me.mnuAnhang
        Me.dgvArtenAnhangView.DataBindings.Add(New System.Windows.Forms.Binding("BackgroundColor", My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dgvArtenAnhangView.Name = "dgvArtenAnhangView"
        Me.dgvArtenAnhangView.ReadOnly = True
        Me.dgvArtenAnhangView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvArtenAnhangView.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvArtenAnhangView.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArtenAnhangView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvArtenAnhangView.ShowCellErrors = False
        Me.dgvArtenAnhangView.ShowCellToolTips = False
        Me.dgvArtenAnhangView.ShowEditingIcon = False
        Me.dgvArtenAnhangView.ShowRowErrors = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "ID"
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Dateiname
        '
        Me.Dateiname.DataPropertyName = "FileName"
        resources.ApplyResources(Me.Dateiname, "Dateiname")
        Me.Dateiname.Name = "Dateiname"
        Me.Dateiname.ReadOnly = True
        '
        'Dateityp
        '
        Me.Dateityp.DataPropertyName = "FileType"
        resources.ApplyResources(Me.Dateityp, "Dateityp")
        Me.Dateityp.Name = "Dateityp"
        Me.Dateityp.ReadOnly = True
        '
        'DateiDatum
        '
        Me.DateiDatum.DataPropertyName = "FileDate"
        resources.ApplyResources(Me.DateiDatum, "DateiDatum")
        Me.DateiDatum.Name = "DateiDatum"
        Me.DateiDatum.ReadOnly = True
        '
        'Kommentar
        '
        Me.Kommentar.DataPropertyName = "Kommentar"
        resources.ApplyResources(Me.Kommentar, "Kommentar")
        Me.Kommentar.Name = "Kommentar"
        Me.Kommentar.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "LongFileName"
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'mnuAnhang
        '
        resources.ApplyResources(Me.mnuAnhang, "mnuAnhang")
        Me.mnuAnhang.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAnhangAdd, Me.mnuAnhangDelete, Me.ToolStripSeparator5, Me.mnuAnhangPreview, Me.mnuAnhangExtract})
        Me.mnuAnhang.Name = "mnuAnhang"
        '
        'mnuAnhangAdd
        '
        resources.ApplyResources(Me.mnuAnhangAdd, "mnuAnhangAdd")
        Me.mnuAnhangAdd.Name = "mnuAnhangAdd"
        '
        'mnuAnhangDelete
        '
        resources.ApplyResources(Me.mnuAnhangDelete, "mnuAnhangDelete")
        Me.mnuAnhangDelete.Name = "mnuAnhangDelete"
        '
        'ToolStripSeparator5
        '
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'mnuAnhangPreview
        '
        resources.ApplyResources(Me.mnuAnhangPreview, "mnuAnhangPreview")
        Me.mnuAnhangPreview.Name = "mnuAnhangPreview"
        '
        'mnuAnhangExtract
        '
        resources.ApplyResources(Me.mnuAnhangExtract, "mnuAnhangExtract")
        Me.mnuAnhangExtract.Name = "mnuAnhangExtract"
        '
        'ButtonImages
        '
        Me.ButtonImages.ImageStream = CType(resources.GetObject("ButtonImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonImages.TransparentColor = System.Drawing.Color.Magenta
        Me.ButtonImages.Images.SetKeyName(0, "RolledBack.bmp")
        Me.ButtonImages.Images.SetKeyName(1, "Anmelden.bmp")
        Me.ButtonImages.Images.SetKeyName(2, "clipboard.bmp")
        Me.ButtonImages.Images.SetKeyName(3, "Collapse_small.bmp")
        Me.ButtonImages.Images.SetKeyName(4, "database.bmp")
        Me.ButtonImages.Images.SetKeyName(5, "DataSet_TableView.bmp")
        Me.ButtonImages.Images.SetKeyName(6, "Expand_small.bmp")
        Me.ButtonImages.Images.SetKeyName(7, "Information.bmp")
        Me.ButtonImages.Images.SetKeyName(8, "Knoten_Bearbeiten.bmp")
        Me.ButtonImages.Images.SetKeyName(9, "Knoten_Löschen.bmp")
        Me.ButtonImages.Images.SetKeyName(10, "Knoten_neu.bmp")
        Me.ButtonImages.Images.SetKeyName(11, "Knoten_Sortieren.bmp")
        Me.ButtonImages.Images.SetKeyName(12, "mail.bmp")
        Me.ButtonImages.Images.SetKeyName(13, "Offline.bmp")
        Me.ButtonImages.Images.SetKeyName(14, "Properties.bmp")
        Me.ButtonImages.Images.SetKeyName(15, "RolledBack.bmp")
        Me.ButtonImages.Images.SetKeyName(16, "search.bmp")
        Me.ButtonImages.Images.SetKeyName(17, "Speichern.bmp")
        Me.ButtonImages.Images.SetKeyName(18, "SpeichernUnter.bmp")
        Me.ButtonImages.Images.SetKeyName(19, "SuccessComplete.bmp")
        Me.ButtonImages.Images.SetKeyName(20, "Suchen.bmp")
        Me.ButtonImages.Images.SetKeyName(21, "Undo.bmp")
        Me.ButtonImages.Images.SetKeyName(22, "Refresh.bmp")
        Me.ButtonImages.Images.SetKeyName(23, "PrintPreview.bmp")
        Me.ButtonImages.Images.SetKeyName(24, "XMLFile_Export.bmp")
        Me.ButtonImages.Images.SetKeyName(25, "XMLFile_Import.bmp")
        Me.ButtonImages.Images.SetKeyName(26, "CheckGrammar.bmp")
        '
        'DialogArt
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogArt"
        Me.ShowInTaskbar = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabDaten.ResumeLayout(False)
        Me.tabDaten.PerformLayout()
        Me.KommentarGroupbox.ResumeLayout(False)
        Me.KommentarGroupbox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabAbbildung.ResumeLayout(False)
        Me.Beschreibung_GroupBox.ResumeLayout(False)
        Me.Beschreibung_GroupBox.PerformLayout()
        Me.Abbildung_GroupBox.ResumeLayout(False)
        CType(Me.picAbbildung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPicture.ResumeLayout(False)
        Me.CopyrightAbbildung_GroupBox.ResumeLayout(False)
        Me.mnuRichTextBox.ResumeLayout(False)
        Me.tabVerbreitung.ResumeLayout(False)
        Me.Verbreitung_GroupBox.ResumeLayout(False)
        Me.Verbreitung_GroupBox.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picVerbreitung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CopyrightVerbreitung_GroupBox.ResumeLayout(False)
        Me.tabLebensweise.ResumeLayout(False)
        Me.Lebensweise_GroupBox.ResumeLayout(False)
        Me.Lebensweise_GroupBox.PerformLayout()
        Me.Status_GroupBox.ResumeLayout(False)
        Me.Status_GroupBox.PerformLayout()
        Me.Fortpflanzung_GroupBox.ResumeLayout(False)
        Me.Fortpflanzung_GroupBox.PerformLayout()
        Me.Habitat_GroupBox.ResumeLayout(False)
        Me.Habitat_GroupBox.PerformLayout()
        Me.Nahrung_GroupBox.ResumeLayout(False)
        Me.Nahrung_GroupBox.PerformLayout()
        Me.tabReferenzen.ResumeLayout(False)
        Me.Referenzen_GroupBox.ResumeLayout(False)
        Me.Synonyme_GroupBox.ResumeLayout(False)
        Me.Synonyme_GroupBox.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tabKörpermasse.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.tabAnlagen.ResumeLayout(False)
        Me.tabAnlagen.PerformLayout()
        Me.AnlagenArtenToolStrip.ResumeLayout(False)
        Me.AnlagenArtenToolStrip.PerformLayout()
        Me.Anlagen_GroupBox.ResumeLayout(False)
        CType(Me.dgvArtenAnhangView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuAnhang.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabDaten As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenMerkmale As System.Windows.Forms.TextBox
    Friend WithEvents KommentarGroupbox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenKommentar As System.Windows.Forms.TextBox
    Friend WithEvents txtArtenUnterart As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtArtenTypusFundort As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtArtenErstbeschreiber As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtArtenEnglischerName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtArtenDeutscherName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtArtenArt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtArtenGattung As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabAbbildung As System.Windows.Forms.TabPage
    Friend WithEvents Abbildung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents picAbbildung As System.Windows.Forms.PictureBox
    Friend WithEvents Beschreibung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents tabVerbreitung As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents picVerbreitung As System.Windows.Forms.PictureBox
    Friend WithEvents Verbreitung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenVerbreitung As System.Windows.Forms.TextBox
    Friend WithEvents tabLebensweise As System.Windows.Forms.TabPage
    Friend WithEvents Status_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenStatus As System.Windows.Forms.TextBox
    Friend WithEvents Nahrung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenNahrung As System.Windows.Forms.TextBox
    Friend WithEvents Habitat_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenHabitat As System.Windows.Forms.TextBox
    Friend WithEvents Fortpflanzung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenFortpflanzung As System.Windows.Forms.TextBox
    Friend WithEvents Lebensweise_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenLebensweise As System.Windows.Forms.TextBox
    Friend WithEvents tabReferenzen As System.Windows.Forms.TabPage
    Friend WithEvents tabKörpermasse As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyrightAbbildung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents mnuPicture As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuLoadFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasteClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeletePicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProperty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabAnlagen As System.Windows.Forms.TabPage
    Friend WithEvents Anlagen_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents dgvArtenAnhangView As System.Windows.Forms.DataGridView
    Friend WithEvents CopyrightVerbreitung_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Referenzen_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ANLAGEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Synonyme_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenSynonyme As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenLastedit As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAbmessungGruppierung As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonImages As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnlagenArtenToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnAnlageInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAnlageLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAnlagePreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAnlageAuschecken As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuAnhang As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAnhangAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnhangDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAnhangPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnhangExtract As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAnlageZipFileLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents rbArtenCopyrightBild As System.Windows.Forms.RichTextBox
    Friend WithEvents rbArtenCopyrightKarte As System.Windows.Forms.RichTextBox
    Friend WithEvents rbArtenReferenzen As System.Windows.Forms.RichTextBox
    Friend WithEvents mnuRichTextBox As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRTFUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRTFCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTFLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtArtenIUCN As System.Windows.Forms.TextBox
    Friend WithEvents btnIUCNNormal As System.Windows.Forms.Button
    Friend WithEvents btnIUCNMap As System.Windows.Forms.Button
    Friend WithEvents btnDeleteAbmessung As System.Windows.Forms.ToolStripButton
    Friend WithEvents comAbmessung As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dateiname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dateityp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateiDatum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kommentar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
