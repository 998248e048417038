Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.txtKlassifikationGlobal = New System.Windows.Forms.TextBox()
        Me.tvVertebrata = New System.Windows.Forms.TreeView()
        Me.KnotenMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKnotenUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenAusschneiden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKnotenInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenEigenschaften = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenSortieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKnotenWebaufruf = New System.Windows.Forms.ToolStripMenuItem()
        Me.wikiMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikationWikiEnglisch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikationWikiDeutsch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoogle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFlickr = New System.Windows.Forms.ToolStripMenuItem()
        Me.KnotenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Globaler_TabControl = New System.Windows.Forms.TabControl()
        Me.tabEinteilung = New System.Windows.Forms.TabPage()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.VertebrataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VertebrataOrdnung = New VertebrataApp.VertrebrataOrdnung()
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel()
        Me.btnOrdnungDatenbankLaden = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungDatenbankClose = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungDatenbankEditieren = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungDeleteRecord = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungAcceptChanges = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungRejectChanges = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.cbOrdnungFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.lblOrdnungFilter = New System.Windows.Forms.ToolStripLabel()
        Me.txtOrdnungFilterbox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungFilterDelete = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton()
        Me.tabControlGlobal = New System.Windows.Forms.TabControl()
        Me.tabGliederung = New System.Windows.Forms.TabPage()
        Me.txtÄnderungsDatum = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtSynonyme = New System.Windows.Forms.TextBox()
        Me.txtBeschreiber = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.KommentarGroupbox = New System.Windows.Forms.GroupBox()
        Me.txtKommentar = New System.Windows.Forms.TextBox()
        Me.txtDeutscherName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEnglischerName = New System.Windows.Forms.TextBox()
        Me.txtKlassifikation = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tabMerkmale = New System.Windows.Forms.TabPage()
        Me.KoerperbauGroupBox = New System.Windows.Forms.GroupBox()
        Me.txtKörperbau = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtMerkmale = New System.Windows.Forms.TextBox()
        Me.tabDaten = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtFortpflanzung = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtLebensweise = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtNahrung = New System.Windows.Forms.TextBox()
        Me.tabAbbildung = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.picAbbildung = New System.Windows.Forms.PictureBox()
        Me.mnuPicture = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuLoadFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPictureDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rbCopyrightPicture = New System.Windows.Forms.RichTextBox()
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
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rbCopyrightKarte = New System.Windows.Forms.RichTextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.picVerbreitungskarte = New System.Windows.Forms.PictureBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtVerbreitung = New System.Windows.Forms.TextBox()
        Me.tabReferenzen = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rbReferenzen = New System.Windows.Forms.RichTextBox()
        Me.tabAnhang = New System.Windows.Forms.TabPage()
        Me.AnlagenArtenToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnOrdnungAnlageInsert = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungAnlageLöschen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungAnlagePreview = New System.Windows.Forms.ToolStripButton()
        Me.btnOrdnungAnlageAuschecken = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnOrdnungAnhangZipLöschen = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.oOrdnungAnhangViewGrid = New System.Windows.Forms.DataGridView()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LongFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuOrdnungAnhang = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuOrdnungAnhangEinfügen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungAnhangLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnungAnhangPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungAnhangAuschecken = New System.Windows.Forms.ToolStripMenuItem()
        Me.Artensystematik = New System.Windows.Forms.TabPage()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.btnArtenDatenbankLaden = New System.Windows.Forms.ToolStripButton()
        Me.btnArtenDatenbankSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.btnArtenDatenbankSchliessen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArtenAddRecord = New System.Windows.Forms.ToolStripButton()
        Me.btnArtenDatenbankEditieren1 = New System.Windows.Forms.ToolStripButton()
        Me.btnArtenDeleteRecord = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArtenPreview = New System.Windows.Forms.ToolStripButton()
        Me.cbArtenFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.lblArtenFilter = New System.Windows.Forms.ToolStripLabel()
        Me.txtArtenFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnArtenFilterDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.dgvArten = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuArtenContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuArtenContextDatensatzEinfügen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenContextDatensatzÄndern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenContextDatensatzLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenContextDatensatzAlleMarkieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenContextPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenContextImportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenContextExportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenContextWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.WikipediaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWikipediaEnglisch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWikipediaDeutsch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenContextWebGoogle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenContextWebFlickr = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mainmenu = New System.Windows.Forms.MenuStrip()
        Me.mnuSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemSaveAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSystemOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSystemBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikationSubMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuKlassifikationLaden = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikationSpeichernUnter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationSchliessen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationCollapse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKlassifikationExpand = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationSuchen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuKlassifikationDrucken = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEinteilung = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungLaden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungSchliessen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnungÄndern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnungÜbernehmen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungVerwerfen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnungPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnungExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnungImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtensystematik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatenbankLaden = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatenbankSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatenbankSchliessen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenDatensatzAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatenbankEditieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatensatzLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArtenDatensatzImportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtenDatensatzExportieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnmeldenStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Abmelden1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeitenansichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InhaltToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuchenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnmeldenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbmeldenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblGlobalStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.FilterMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuFilterInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilterCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFilterClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.txtLebensraum = New System.Windows.Forms.TextBox()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnmeldenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbmeldenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnmeldenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbmeldenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.oPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.oPrintDialog = New System.Windows.Forms.PrintDialog()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.KnotenMenu.SuspendLayout()
        Me.Globaler_TabControl.SuspendLayout()
        Me.tabEinteilung.SuspendLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        CType(Me.VertebrataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VertebrataOrdnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlGlobal.SuspendLayout()
        Me.tabGliederung.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.KommentarGroupbox.SuspendLayout()
        Me.tabMerkmale.SuspendLayout()
        Me.KoerperbauGroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabDaten.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tabAbbildung.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.picAbbildung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuPicture.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.mnuRichTextBox.SuspendLayout()
        Me.tabVerbreitung.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.picVerbreitungskarte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.tabReferenzen.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tabAnhang.SuspendLayout()
        Me.AnlagenArtenToolStrip.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.oOrdnungAnhangViewGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuOrdnungAnhang.SuspendLayout()
        Me.Artensystematik.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.dgvArten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuArtenContext.SuspendLayout()
        Me.Mainmenu.SuspendLayout()
        Me.mnuKlassifikationSubMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.FilterMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Globaler_TabControl)
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblComment)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtKlassifikationGlobal)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.tvVertebrata)
        '
        'lblComment
        '
        resources.ApplyResources(Me.lblComment, "lblComment")
        Me.lblComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblComment.Name = "lblComment"
        '
        'txtKlassifikationGlobal
        '
        resources.ApplyResources(Me.txtKlassifikationGlobal, "txtKlassifikationGlobal")
        Me.txtKlassifikationGlobal.BackColor = System.Drawing.Color.Azure
        Me.txtKlassifikationGlobal.Name = "txtKlassifikationGlobal"
        '
        'tvVertebrata
        '
        Me.tvVertebrata.AllowDrop = True
        resources.ApplyResources(Me.tvVertebrata, "tvVertebrata")
        Me.tvVertebrata.ContextMenuStrip = Me.KnotenMenu
        Me.tvVertebrata.ImageList = Me.ImageList1
        Me.tvVertebrata.Name = "tvVertebrata"
        Me.tvVertebrata.ShowNodeToolTips = True
        '
        'KnotenMenu
        '
        resources.ApplyResources(Me.KnotenMenu, "KnotenMenu")
        Me.KnotenMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKnotenUndo, Me.ToolStripSeparator20, Me.mnuKnotenNew, Me.ToolStripSeparator23, Me.mnuKnotenEdit, Me.ToolStripSeparator22, Me.mnuKnotenAusschneiden, Me.mnuKnotenInsert, Me.ToolStripSeparator24, Me.mnuKnotenDelete, Me.ToolStripSeparator28, Me.mnuKnotenEigenschaften, Me.ToolStripSeparator21, Me.mnuKnotenSortieren, Me.ToolStripSeparator25, Me.mnuKnotenWebaufruf})
        Me.KnotenMenu.Name = "KnotenMenu"
        Me.KnotenMenu.OwnerItem = Me.KnotenToolStripMenuItem
        '
        'mnuKnotenUndo
        '
        resources.ApplyResources(Me.mnuKnotenUndo, "mnuKnotenUndo")
        Me.mnuKnotenUndo.Name = "mnuKnotenUndo"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'mnuKnotenNew
        '
        resources.ApplyResources(Me.mnuKnotenNew, "mnuKnotenNew")
        Me.mnuKnotenNew.Name = "mnuKnotenNew"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        resources.ApplyResources(Me.ToolStripSeparator23, "ToolStripSeparator23")
        '
        'mnuKnotenEdit
        '
        resources.ApplyResources(Me.mnuKnotenEdit, "mnuKnotenEdit")
        Me.mnuKnotenEdit.Name = "mnuKnotenEdit"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        resources.ApplyResources(Me.ToolStripSeparator22, "ToolStripSeparator22")
        '
        'mnuKnotenAusschneiden
        '
        resources.ApplyResources(Me.mnuKnotenAusschneiden, "mnuKnotenAusschneiden")
        Me.mnuKnotenAusschneiden.Name = "mnuKnotenAusschneiden"
        '
        'mnuKnotenInsert
        '
        resources.ApplyResources(Me.mnuKnotenInsert, "mnuKnotenInsert")
        Me.mnuKnotenInsert.Name = "mnuKnotenInsert"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        resources.ApplyResources(Me.ToolStripSeparator24, "ToolStripSeparator24")
        '
        'mnuKnotenDelete
        '
        resources.ApplyResources(Me.mnuKnotenDelete, "mnuKnotenDelete")
        Me.mnuKnotenDelete.Name = "mnuKnotenDelete"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        resources.ApplyResources(Me.ToolStripSeparator28, "ToolStripSeparator28")
        '
        'mnuKnotenEigenschaften
        '
        resources.ApplyResources(Me.mnuKnotenEigenschaften, "mnuKnotenEigenschaften")
        Me.mnuKnotenEigenschaften.Name = "mnuKnotenEigenschaften"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        resources.ApplyResources(Me.ToolStripSeparator21, "ToolStripSeparator21")
        '
        'mnuKnotenSortieren
        '
        resources.ApplyResources(Me.mnuKnotenSortieren, "mnuKnotenSortieren")
        Me.mnuKnotenSortieren.Name = "mnuKnotenSortieren"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        resources.ApplyResources(Me.ToolStripSeparator25, "ToolStripSeparator25")
        '
        'mnuKnotenWebaufruf
        '
        Me.mnuKnotenWebaufruf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.wikiMenuItem, Me.mnuGoogle, Me.mnuFlickr})
        Me.mnuKnotenWebaufruf.Name = "mnuKnotenWebaufruf"
        resources.ApplyResources(Me.mnuKnotenWebaufruf, "mnuKnotenWebaufruf")
        '
        'wikiMenuItem
        '
        Me.wikiMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKlassifikationWikiEnglisch, Me.mnuKlassifikationWikiDeutsch})
        resources.ApplyResources(Me.wikiMenuItem, "wikiMenuItem")
        Me.wikiMenuItem.Name = "wikiMenuItem"
        '
        'mnuKlassifikationWikiEnglisch
        '
        resources.ApplyResources(Me.mnuKlassifikationWikiEnglisch, "mnuKlassifikationWikiEnglisch")
        Me.mnuKlassifikationWikiEnglisch.Name = "mnuKlassifikationWikiEnglisch"
        '
        'mnuKlassifikationWikiDeutsch
        '
        resources.ApplyResources(Me.mnuKlassifikationWikiDeutsch, "mnuKlassifikationWikiDeutsch")
        Me.mnuKlassifikationWikiDeutsch.Name = "mnuKlassifikationWikiDeutsch"
        '
        'mnuGoogle
        '
        resources.ApplyResources(Me.mnuGoogle, "mnuGoogle")
        Me.mnuGoogle.Name = "mnuGoogle"
        '
        'mnuFlickr
        '
        resources.ApplyResources(Me.mnuFlickr, "mnuFlickr")
        Me.mnuFlickr.Name = "mnuFlickr"
        '
        'KnotenToolStripMenuItem
        '
        Me.KnotenToolStripMenuItem.DropDown = Me.KnotenMenu
        Me.KnotenToolStripMenuItem.Name = "KnotenToolStripMenuItem"
        resources.ApplyResources(Me.KnotenToolStripMenuItem, "KnotenToolStripMenuItem")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Symbol_O.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Image_K.bmp")
        Me.ImageList1.Images.SetKeyName(2, "Image_O.bmp")
        Me.ImageList1.Images.SetKeyName(3, "Image_F.bmp")
        Me.ImageList1.Images.SetKeyName(4, "Image_G.bmp")
        Me.ImageList1.Images.SetKeyName(5, "Image_K_Selected.bmp")
        Me.ImageList1.Images.SetKeyName(6, "Image_O_Selected.bmp")
        Me.ImageList1.Images.SetKeyName(7, "Image_F_Selected.bmp")
        Me.ImageList1.Images.SetKeyName(8, "Image_G_Selected.bmp")
        '
        'Globaler_TabControl
        '
        resources.ApplyResources(Me.Globaler_TabControl, "Globaler_TabControl")
        Me.Globaler_TabControl.Controls.Add(Me.tabEinteilung)
        Me.Globaler_TabControl.Controls.Add(Me.Artensystematik)
        Me.Globaler_TabControl.Name = "Globaler_TabControl"
        Me.Globaler_TabControl.SelectedIndex = 0
        '
        'tabEinteilung
        '
        Me.tabEinteilung.Controls.Add(Me.BindingNavigator2)
        Me.tabEinteilung.Controls.Add(Me.tabControlGlobal)
        resources.ApplyResources(Me.tabEinteilung, "tabEinteilung")
        Me.tabEinteilung.Name = "tabEinteilung"
        Me.tabEinteilung.UseVisualStyleBackColor = True
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Nothing
        Me.BindingNavigator2.BindingSource = Me.VertebrataBindingSource
        Me.BindingNavigator2.CountItem = Me.BindingNavigatorCountItem1
        Me.BindingNavigator2.DeleteItem = Nothing
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOrdnungDatenbankLaden, Me.btnOrdnungSpeichern, Me.btnOrdnungDatenbankClose, Me.BindingNavigatorSeparator4, Me.btnOrdnungDatenbankEditieren, Me.btnOrdnungDeleteRecord, Me.ToolStripSeparator16, Me.btnOrdnungAcceptChanges, Me.btnOrdnungRejectChanges, Me.ToolStripSeparator29, Me.btnOrdnungPreview, Me.ToolStripSeparator35, Me.cbOrdnungFilter, Me.lblOrdnungFilter, Me.txtOrdnungFilterbox, Me.ToolStripSeparator15, Me.btnOrdnungFilterDelete, Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator2, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1})
        resources.ApplyResources(Me.BindingNavigator2, "BindingNavigator2")
        Me.BindingNavigator2.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigator2.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigator2.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigator2.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Me.BindingNavigatorPositionItem1
        '
        'VertebrataBindingSource
        '
        Me.VertebrataBindingSource.AllowNew = True
        Me.VertebrataBindingSource.DataMember = "VERTEBRATA_ORDNUNG"
        Me.VertebrataBindingSource.DataSource = Me.VertebrataOrdnung
        '
        'VertebrataOrdnung
        '
        Me.VertebrataOrdnung.DataSetName = "Vertebrata_Ordnung"
        Me.VertebrataOrdnung.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        resources.ApplyResources(Me.BindingNavigatorCountItem1, "BindingNavigatorCountItem1")
        '
        'btnOrdnungDatenbankLaden
        '
        Me.btnOrdnungDatenbankLaden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungDatenbankLaden, "btnOrdnungDatenbankLaden")
        Me.btnOrdnungDatenbankLaden.Name = "btnOrdnungDatenbankLaden"
        Me.btnOrdnungDatenbankLaden.Tag = "300100"
        '
        'btnOrdnungSpeichern
        '
        Me.btnOrdnungSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungSpeichern, "btnOrdnungSpeichern")
        Me.btnOrdnungSpeichern.Name = "btnOrdnungSpeichern"
        Me.btnOrdnungSpeichern.Tag = "300101"
        '
        'btnOrdnungDatenbankClose
        '
        Me.btnOrdnungDatenbankClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungDatenbankClose, "btnOrdnungDatenbankClose")
        Me.btnOrdnungDatenbankClose.Name = "btnOrdnungDatenbankClose"
        Me.btnOrdnungDatenbankClose.Tag = "300102"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        resources.ApplyResources(Me.BindingNavigatorSeparator4, "BindingNavigatorSeparator4")
        '
        'btnOrdnungDatenbankEditieren
        '
        Me.btnOrdnungDatenbankEditieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungDatenbankEditieren, "btnOrdnungDatenbankEditieren")
        Me.btnOrdnungDatenbankEditieren.Name = "btnOrdnungDatenbankEditieren"
        Me.btnOrdnungDatenbankEditieren.Tag = "300103"
        '
        'btnOrdnungDeleteRecord
        '
        Me.btnOrdnungDeleteRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungDeleteRecord, "btnOrdnungDeleteRecord")
        Me.btnOrdnungDeleteRecord.Name = "btnOrdnungDeleteRecord"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'btnOrdnungAcceptChanges
        '
        Me.btnOrdnungAcceptChanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAcceptChanges, "btnOrdnungAcceptChanges")
        Me.btnOrdnungAcceptChanges.Name = "btnOrdnungAcceptChanges"
        '
        'btnOrdnungRejectChanges
        '
        Me.btnOrdnungRejectChanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungRejectChanges, "btnOrdnungRejectChanges")
        Me.btnOrdnungRejectChanges.Name = "btnOrdnungRejectChanges"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        resources.ApplyResources(Me.ToolStripSeparator29, "ToolStripSeparator29")
        '
        'btnOrdnungPreview
        '
        Me.btnOrdnungPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungPreview, "btnOrdnungPreview")
        Me.btnOrdnungPreview.Name = "btnOrdnungPreview"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        resources.ApplyResources(Me.ToolStripSeparator35, "ToolStripSeparator35")
        '
        'cbOrdnungFilter
        '
        resources.ApplyResources(Me.cbOrdnungFilter, "cbOrdnungFilter")
        Me.cbOrdnungFilter.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.cbOrdnungFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOrdnungFilter.Items.AddRange(New Object() {resources.GetString("cbOrdnungFilter.Items"), resources.GetString("cbOrdnungFilter.Items1"), resources.GetString("cbOrdnungFilter.Items2")})
        Me.cbOrdnungFilter.Name = "cbOrdnungFilter"
        '
        'lblOrdnungFilter
        '
        Me.lblOrdnungFilter.Name = "lblOrdnungFilter"
        resources.ApplyResources(Me.lblOrdnungFilter, "lblOrdnungFilter")
        '
        'txtOrdnungFilterbox
        '
        resources.ApplyResources(Me.txtOrdnungFilterbox, "txtOrdnungFilterbox")
        Me.txtOrdnungFilterbox.Name = "txtOrdnungFilterbox"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'btnOrdnungFilterDelete
        '
        Me.btnOrdnungFilterDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungFilterDelete, "btnOrdnungFilterDelete")
        Me.btnOrdnungFilterDelete.Name = "btnOrdnungFilterDelete"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem1, "BindingNavigatorMoveFirstItem1")
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem1, "BindingNavigatorMovePreviousItem1")
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        resources.ApplyResources(Me.BindingNavigatorSeparator2, "BindingNavigatorSeparator2")
        '
        'BindingNavigatorPositionItem1
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem1, "BindingNavigatorPositionItem1")
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        resources.ApplyResources(Me.BindingNavigatorSeparator3, "BindingNavigatorSeparator3")
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem1, "BindingNavigatorMoveNextItem1")
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem1, "BindingNavigatorMoveLastItem1")
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        '
        'tabControlGlobal
        '
        resources.ApplyResources(Me.tabControlGlobal, "tabControlGlobal")
        Me.tabControlGlobal.Controls.Add(Me.tabGliederung)
        Me.tabControlGlobal.Controls.Add(Me.tabMerkmale)
        Me.tabControlGlobal.Controls.Add(Me.tabDaten)
        Me.tabControlGlobal.Controls.Add(Me.tabAbbildung)
        Me.tabControlGlobal.Controls.Add(Me.tabVerbreitung)
        Me.tabControlGlobal.Controls.Add(Me.tabReferenzen)
        Me.tabControlGlobal.Controls.Add(Me.tabAnhang)
        Me.tabControlGlobal.Name = "tabControlGlobal"
        Me.tabControlGlobal.SelectedIndex = 0
        '
        'tabGliederung
        '
        Me.tabGliederung.BackColor = System.Drawing.Color.Gainsboro
        Me.tabGliederung.Controls.Add(Me.txtÄnderungsDatum)
        Me.tabGliederung.Controls.Add(Me.GroupBox9)
        Me.tabGliederung.Controls.Add(Me.txtBeschreiber)
        Me.tabGliederung.Controls.Add(Me.Label5)
        Me.tabGliederung.Controls.Add(Me.Label1)
        Me.tabGliederung.Controls.Add(Me.KommentarGroupbox)
        Me.tabGliederung.Controls.Add(Me.txtDeutscherName)
        Me.tabGliederung.Controls.Add(Me.Label4)
        Me.tabGliederung.Controls.Add(Me.txtEnglischerName)
        Me.tabGliederung.Controls.Add(Me.txtKlassifikation)
        Me.tabGliederung.Controls.Add(Me.Label3)
        Me.tabGliederung.Controls.Add(Me.Label2)
        resources.ApplyResources(Me.tabGliederung, "tabGliederung")
        Me.tabGliederung.Name = "tabGliederung"
        '
        'txtÄnderungsDatum
        '
        Me.txtÄnderungsDatum.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtÄnderungsDatum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "LASTEDIT", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "F"))
        Me.txtÄnderungsDatum.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.txtÄnderungsDatum, "txtÄnderungsDatum")
        Me.txtÄnderungsDatum.Name = "txtÄnderungsDatum"
        '
        'GroupBox9
        '
        resources.ApplyResources(Me.GroupBox9, "GroupBox9")
        Me.GroupBox9.Controls.Add(Me.txtSynonyme)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.TabStop = False
        '
        'txtSynonyme
        '
        resources.ApplyResources(Me.txtSynonyme, "txtSynonyme")
        Me.txtSynonyme.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtSynonyme.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "SYNONYME", True))
        Me.txtSynonyme.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtSynonyme.Name = "txtSynonyme"
        '
        'txtBeschreiber
        '
        resources.ApplyResources(Me.txtBeschreiber, "txtBeschreiber")
        Me.txtBeschreiber.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtBeschreiber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "BESCHREIBER", True))
        Me.txtBeschreiber.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtBeschreiber.Name = "txtBeschreiber"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'KommentarGroupbox
        '
        resources.ApplyResources(Me.KommentarGroupbox, "KommentarGroupbox")
        Me.KommentarGroupbox.Controls.Add(Me.txtKommentar)
        Me.KommentarGroupbox.Name = "KommentarGroupbox"
        Me.KommentarGroupbox.TabStop = False
        '
        'txtKommentar
        '
        resources.ApplyResources(Me.txtKommentar, "txtKommentar")
        Me.txtKommentar.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtKommentar.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "KOMMENTAR", True))
        Me.txtKommentar.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtKommentar.Name = "txtKommentar"
        '
        'txtDeutscherName
        '
        resources.ApplyResources(Me.txtDeutscherName, "txtDeutscherName")
        Me.txtDeutscherName.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtDeutscherName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "DEUTSCHERNAME", True))
        Me.txtDeutscherName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtDeutscherName.Name = "txtDeutscherName"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtEnglischerName
        '
        resources.ApplyResources(Me.txtEnglischerName, "txtEnglischerName")
        Me.txtEnglischerName.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtEnglischerName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "ENGLISCHERNAME", True))
        Me.txtEnglischerName.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtEnglischerName.Name = "txtEnglischerName"
        Me.txtEnglischerName.Tag = "3300"
        '
        'txtKlassifikation
        '
        resources.ApplyResources(Me.txtKlassifikation, "txtKlassifikation")
        Me.txtKlassifikation.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtKlassifikation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "HIERARCHIE", True))
        Me.txtKlassifikation.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtKlassifikation.Name = "txtKlassifikation"
        Me.txtKlassifikation.ReadOnly = True
        Me.txtKlassifikation.Tag = "3300"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'tabMerkmale
        '
        Me.tabMerkmale.BackColor = System.Drawing.Color.Gainsboro
        Me.tabMerkmale.Controls.Add(Me.KoerperbauGroupBox)
        Me.tabMerkmale.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.tabMerkmale, "tabMerkmale")
        Me.tabMerkmale.Name = "tabMerkmale"
        '
        'KoerperbauGroupBox
        '
        resources.ApplyResources(Me.KoerperbauGroupBox, "KoerperbauGroupBox")
        Me.KoerperbauGroupBox.Controls.Add(Me.txtKörperbau)
        Me.KoerperbauGroupBox.Name = "KoerperbauGroupBox"
        Me.KoerperbauGroupBox.TabStop = False
        '
        'txtKörperbau
        '
        resources.ApplyResources(Me.txtKörperbau, "txtKörperbau")
        Me.txtKörperbau.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtKörperbau.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "KOERPERBAU", True))
        Me.txtKörperbau.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtKörperbau.Name = "txtKörperbau"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.txtMerkmale)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtMerkmale
        '
        resources.ApplyResources(Me.txtMerkmale, "txtMerkmale")
        Me.txtMerkmale.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtMerkmale.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "MERKMALE", True))
        Me.txtMerkmale.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtMerkmale.Name = "txtMerkmale"
        '
        'tabDaten
        '
        Me.tabDaten.BackColor = System.Drawing.Color.Gainsboro
        Me.tabDaten.Controls.Add(Me.GroupBox3)
        Me.tabDaten.Controls.Add(Me.GroupBox1)
        Me.tabDaten.Controls.Add(Me.GroupBox4)
        resources.ApplyResources(Me.tabDaten, "tabDaten")
        Me.tabDaten.Name = "tabDaten"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.txtFortpflanzung)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'txtFortpflanzung
        '
        resources.ApplyResources(Me.txtFortpflanzung, "txtFortpflanzung")
        Me.txtFortpflanzung.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtFortpflanzung.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "FORTPFLANZUNG", True))
        Me.txtFortpflanzung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtFortpflanzung.Name = "txtFortpflanzung"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.txtLebensweise)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'txtLebensweise
        '
        resources.ApplyResources(Me.txtLebensweise, "txtLebensweise")
        Me.txtLebensweise.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtLebensweise.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "LEBENSWEISE", True))
        Me.txtLebensweise.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtLebensweise.Name = "txtLebensweise"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.txtNahrung)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'txtNahrung
        '
        resources.ApplyResources(Me.txtNahrung, "txtNahrung")
        Me.txtNahrung.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtNahrung.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "NAHRUNG", True))
        Me.txtNahrung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtNahrung.Name = "txtNahrung"
        '
        'tabAbbildung
        '
        Me.tabAbbildung.BackColor = System.Drawing.Color.Gainsboro
        Me.tabAbbildung.Controls.Add(Me.GroupBox12)
        Me.tabAbbildung.Controls.Add(Me.GroupBox13)
        resources.ApplyResources(Me.tabAbbildung, "tabAbbildung")
        Me.tabAbbildung.Name = "tabAbbildung"
        '
        'GroupBox12
        '
        resources.ApplyResources(Me.GroupBox12, "GroupBox12")
        Me.GroupBox12.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox12.Controls.Add(Me.picAbbildung)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.TabStop = False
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
        Me.mnuPicture.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoadFile, Me.mnuLoadClipboard, Me.mnuPictureDelete})
        Me.mnuPicture.Name = "PictureContextMenu"
        resources.ApplyResources(Me.mnuPicture, "mnuPicture")
        '
        'mnuLoadFile
        '
        resources.ApplyResources(Me.mnuLoadFile, "mnuLoadFile")
        Me.mnuLoadFile.Name = "mnuLoadFile"
        '
        'mnuLoadClipboard
        '
        resources.ApplyResources(Me.mnuLoadClipboard, "mnuLoadClipboard")
        Me.mnuLoadClipboard.Name = "mnuLoadClipboard"
        '
        'mnuPictureDelete
        '
        resources.ApplyResources(Me.mnuPictureDelete, "mnuPictureDelete")
        Me.mnuPictureDelete.Name = "mnuPictureDelete"
        '
        'GroupBox13
        '
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox13.Controls.Add(Me.rbCopyrightPicture)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'rbCopyrightPicture
        '
        resources.ApplyResources(Me.rbCopyrightPicture, "rbCopyrightPicture")
        Me.rbCopyrightPicture.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.rbCopyrightPicture.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbCopyrightPicture.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbCopyrightPicture.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "COPYRIGHT_BILD", True))
        Me.rbCopyrightPicture.Name = "rbCopyrightPicture"
        '
        'mnuRichTextBox
        '
        Me.mnuRichTextBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRTFUndo, Me.mnuRTFRedo, Me.ToolStripSeparator26, Me.mnuRTFCut, Me.mnuRTFCopy, Me.mnuRTFPaste, Me.mnuRTFLöschen, Me.ToolStripSeparator30, Me.mnuSelectAll})
        Me.mnuRichTextBox.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.mnuRichTextBox, "mnuRichTextBox")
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
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        resources.ApplyResources(Me.ToolStripSeparator26, "ToolStripSeparator26")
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
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        resources.ApplyResources(Me.ToolStripSeparator30, "ToolStripSeparator30")
        '
        'mnuSelectAll
        '
        resources.ApplyResources(Me.mnuSelectAll, "mnuSelectAll")
        Me.mnuSelectAll.Name = "mnuSelectAll"
        '
        'tabVerbreitung
        '
        Me.tabVerbreitung.BackColor = System.Drawing.Color.Gainsboro
        Me.tabVerbreitung.Controls.Add(Me.GroupBox10)
        Me.tabVerbreitung.Controls.Add(Me.GroupBox6)
        Me.tabVerbreitung.Controls.Add(Me.GroupBox5)
        resources.ApplyResources(Me.tabVerbreitung, "tabVerbreitung")
        Me.tabVerbreitung.Name = "tabVerbreitung"
        '
        'GroupBox10
        '
        resources.ApplyResources(Me.GroupBox10, "GroupBox10")
        Me.GroupBox10.Controls.Add(Me.rbCopyrightKarte)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.TabStop = False
        '
        'rbCopyrightKarte
        '
        resources.ApplyResources(Me.rbCopyrightKarte, "rbCopyrightKarte")
        Me.rbCopyrightKarte.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.rbCopyrightKarte.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbCopyrightKarte.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbCopyrightKarte.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "COPYRIGHT_KARTE", True))
        Me.rbCopyrightKarte.Name = "rbCopyrightKarte"
        '
        'GroupBox6
        '
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Controls.Add(Me.picVerbreitungskarte)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'picVerbreitungskarte
        '
        Me.picVerbreitungskarte.ContextMenuStrip = Me.mnuPicture
        resources.ApplyResources(Me.picVerbreitungskarte, "picVerbreitungskarte")
        Me.picVerbreitungskarte.Name = "picVerbreitungskarte"
        Me.picVerbreitungskarte.TabStop = False
        '
        'GroupBox5
        '
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Controls.Add(Me.txtVerbreitung)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'txtVerbreitung
        '
        resources.ApplyResources(Me.txtVerbreitung, "txtVerbreitung")
        Me.txtVerbreitung.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtVerbreitung.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "VERBREITUNG", True))
        Me.txtVerbreitung.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtVerbreitung.Name = "txtVerbreitung"
        '
        'tabReferenzen
        '
        Me.tabReferenzen.BackColor = System.Drawing.Color.Gainsboro
        Me.tabReferenzen.Controls.Add(Me.GroupBox7)
        resources.ApplyResources(Me.tabReferenzen, "tabReferenzen")
        Me.tabReferenzen.Name = "tabReferenzen"
        '
        'GroupBox7
        '
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.Controls.Add(Me.rbReferenzen)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        '
        'rbReferenzen
        '
        Me.rbReferenzen.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.rbReferenzen.ContextMenuStrip = Me.mnuRichTextBox
        Me.rbReferenzen.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbReferenzen.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VertebrataBindingSource, "REFERENZ", True))
        resources.ApplyResources(Me.rbReferenzen, "rbReferenzen")
        Me.rbReferenzen.Name = "rbReferenzen"
        '
        'tabAnhang
        '
        Me.tabAnhang.BackColor = System.Drawing.Color.Gainsboro
        Me.tabAnhang.Controls.Add(Me.AnlagenArtenToolStrip)
        Me.tabAnhang.Controls.Add(Me.GroupBox8)
        resources.ApplyResources(Me.tabAnhang, "tabAnhang")
        Me.tabAnhang.Name = "tabAnhang"
        '
        'AnlagenArtenToolStrip
        '
        Me.AnlagenArtenToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOrdnungAnlageInsert, Me.btnOrdnungAnlageLöschen, Me.ToolStripSeparator27, Me.btnOrdnungAnlagePreview, Me.btnOrdnungAnlageAuschecken, Me.ToolStripSeparator48, Me.btnOrdnungAnhangZipLöschen})
        resources.ApplyResources(Me.AnlagenArtenToolStrip, "AnlagenArtenToolStrip")
        Me.AnlagenArtenToolStrip.Name = "AnlagenArtenToolStrip"
        '
        'btnOrdnungAnlageInsert
        '
        Me.btnOrdnungAnlageInsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAnlageInsert, "btnOrdnungAnlageInsert")
        Me.btnOrdnungAnlageInsert.Name = "btnOrdnungAnlageInsert"
        '
        'btnOrdnungAnlageLöschen
        '
        Me.btnOrdnungAnlageLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAnlageLöschen, "btnOrdnungAnlageLöschen")
        Me.btnOrdnungAnlageLöschen.Name = "btnOrdnungAnlageLöschen"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        resources.ApplyResources(Me.ToolStripSeparator27, "ToolStripSeparator27")
        '
        'btnOrdnungAnlagePreview
        '
        Me.btnOrdnungAnlagePreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAnlagePreview, "btnOrdnungAnlagePreview")
        Me.btnOrdnungAnlagePreview.Name = "btnOrdnungAnlagePreview"
        '
        'btnOrdnungAnlageAuschecken
        '
        Me.btnOrdnungAnlageAuschecken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAnlageAuschecken, "btnOrdnungAnlageAuschecken")
        Me.btnOrdnungAnlageAuschecken.Name = "btnOrdnungAnlageAuschecken"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        resources.ApplyResources(Me.ToolStripSeparator48, "ToolStripSeparator48")
        '
        'btnOrdnungAnhangZipLöschen
        '
        Me.btnOrdnungAnhangZipLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnOrdnungAnhangZipLöschen, "btnOrdnungAnhangZipLöschen")
        Me.btnOrdnungAnhangZipLöschen.Name = "btnOrdnungAnhangZipLöschen"
        '
        'GroupBox8
        '
        resources.ApplyResources(Me.GroupBox8, "GroupBox8")
        Me.GroupBox8.Controls.Add(Me.oOrdnungAnhangViewGrid)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.TabStop = False
        '
        'oOrdnungAnhangViewGrid
        '
        Me.oOrdnungAnhangViewGrid.AllowUserToAddRows = False
        Me.oOrdnungAnhangViewGrid.AllowUserToDeleteRows = False
        Me.oOrdnungAnhangViewGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.oOrdnungAnhangViewGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.oOrdnungAnhangViewGrid, "oOrdnungAnhangViewGrid")
        Me.oOrdnungAnhangViewGrid.BackgroundColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.oOrdnungAnhangViewGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.LongFileName})
        Me.oOrdnungAnhangViewGrid.ContextMenuStrip = Me.mnuOrdnungAnhang
        Me.oOrdnungAnhangViewGrid.DataBindings.Add(New System.Windows.Forms.Binding("BackgroundColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.oOrdnungAnhangViewGrid.Name = "oOrdnungAnhangViewGrid"
        Me.oOrdnungAnhangViewGrid.ReadOnly = True
        Me.oOrdnungAnhangViewGrid.RowHeadersVisible = False
        Me.oOrdnungAnhangViewGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "ID"
        resources.ApplyResources(Me.Column5, "Column5")
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.DataPropertyName = "FileName"
        resources.ApplyResources(Me.Column6, "Column6")
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.DataPropertyName = "FileType"
        resources.ApplyResources(Me.Column7, "Column7")
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.DataPropertyName = "FileDate"
        resources.ApplyResources(Me.Column8, "Column8")
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.DataPropertyName = "Kommentar"
        resources.ApplyResources(Me.Column9, "Column9")
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'LongFileName
        '
        Me.LongFileName.DataPropertyName = "LongFileName"
        resources.ApplyResources(Me.LongFileName, "LongFileName")
        Me.LongFileName.Name = "LongFileName"
        Me.LongFileName.ReadOnly = True
        '
        'mnuOrdnungAnhang
        '
        Me.mnuOrdnungAnhang.AllowMerge = False
        Me.mnuOrdnungAnhang.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrdnungAnhangEinfügen, Me.mnuOrdnungAnhangLöschen, Me.ToolStripSeparator31, Me.mnuOrdnungAnhangPreview, Me.mnuOrdnungAnhangAuschecken})
        Me.mnuOrdnungAnhang.Name = "mnuAnhangOrdnung"
        resources.ApplyResources(Me.mnuOrdnungAnhang, "mnuOrdnungAnhang")
        '
        'mnuOrdnungAnhangEinfügen
        '
        resources.ApplyResources(Me.mnuOrdnungAnhangEinfügen, "mnuOrdnungAnhangEinfügen")
        Me.mnuOrdnungAnhangEinfügen.Name = "mnuOrdnungAnhangEinfügen"
        '
        'mnuOrdnungAnhangLöschen
        '
        resources.ApplyResources(Me.mnuOrdnungAnhangLöschen, "mnuOrdnungAnhangLöschen")
        Me.mnuOrdnungAnhangLöschen.Name = "mnuOrdnungAnhangLöschen"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        resources.ApplyResources(Me.ToolStripSeparator31, "ToolStripSeparator31")
        '
        'mnuOrdnungAnhangPreview
        '
        resources.ApplyResources(Me.mnuOrdnungAnhangPreview, "mnuOrdnungAnhangPreview")
        Me.mnuOrdnungAnhangPreview.Name = "mnuOrdnungAnhangPreview"
        '
        'mnuOrdnungAnhangAuschecken
        '
        resources.ApplyResources(Me.mnuOrdnungAnhangAuschecken, "mnuOrdnungAnhangAuschecken")
        Me.mnuOrdnungAnhangAuschecken.Name = "mnuOrdnungAnhangAuschecken"
        '
        'Artensystematik
        '
        Me.Artensystematik.BackColor = System.Drawing.Color.OldLace
        Me.Artensystematik.Controls.Add(Me.BindingNavigator1)
        Me.Artensystematik.Controls.Add(Me.dgvArten)
        resources.ApplyResources(Me.Artensystematik, "Artensystematik")
        Me.Artensystematik.Name = "Artensystematik"
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnArtenDatenbankLaden, Me.btnArtenDatenbankSpeichern, Me.btnArtenDatenbankSchliessen, Me.ToolStripSeparator33, Me.btnArtenAddRecord, Me.btnArtenDatenbankEditieren1, Me.btnArtenDeleteRecord, Me.ToolStripSeparator34, Me.btnArtenPreview, Me.cbArtenFilter, Me.lblArtenFilter, Me.txtArtenFilter, Me.ToolStripSeparator41, Me.btnArtenFilterDelete, Me.ToolStripSeparator37, Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.ToolStripSeparator40})
        resources.ApplyResources(Me.BindingNavigator1, "BindingNavigator1")
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        resources.ApplyResources(Me.BindingNavigatorCountItem, "BindingNavigatorCountItem")
        '
        'btnArtenDatenbankLaden
        '
        Me.btnArtenDatenbankLaden.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenDatenbankLaden, "btnArtenDatenbankLaden")
        Me.btnArtenDatenbankLaden.Name = "btnArtenDatenbankLaden"
        '
        'btnArtenDatenbankSpeichern
        '
        Me.btnArtenDatenbankSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenDatenbankSpeichern, "btnArtenDatenbankSpeichern")
        Me.btnArtenDatenbankSpeichern.Name = "btnArtenDatenbankSpeichern"
        '
        'btnArtenDatenbankSchliessen
        '
        Me.btnArtenDatenbankSchliessen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenDatenbankSchliessen, "btnArtenDatenbankSchliessen")
        Me.btnArtenDatenbankSchliessen.Name = "btnArtenDatenbankSchliessen"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        resources.ApplyResources(Me.ToolStripSeparator33, "ToolStripSeparator33")
        '
        'btnArtenAddRecord
        '
        Me.btnArtenAddRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenAddRecord, "btnArtenAddRecord")
        Me.btnArtenAddRecord.Name = "btnArtenAddRecord"
        '
        'btnArtenDatenbankEditieren1
        '
        Me.btnArtenDatenbankEditieren1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenDatenbankEditieren1, "btnArtenDatenbankEditieren1")
        Me.btnArtenDatenbankEditieren1.Name = "btnArtenDatenbankEditieren1"
        '
        'btnArtenDeleteRecord
        '
        Me.btnArtenDeleteRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenDeleteRecord, "btnArtenDeleteRecord")
        Me.btnArtenDeleteRecord.Name = "btnArtenDeleteRecord"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        resources.ApplyResources(Me.ToolStripSeparator34, "ToolStripSeparator34")
        '
        'btnArtenPreview
        '
        resources.ApplyResources(Me.btnArtenPreview, "btnArtenPreview")
        Me.btnArtenPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnArtenPreview.Name = "btnArtenPreview"
        '
        'cbArtenFilter
        '
        resources.ApplyResources(Me.cbArtenFilter, "cbArtenFilter")
        Me.cbArtenFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbArtenFilter.Items.AddRange(New Object() {resources.GetString("cbArtenFilter.Items"), resources.GetString("cbArtenFilter.Items1"), resources.GetString("cbArtenFilter.Items2"), resources.GetString("cbArtenFilter.Items3")})
        Me.cbArtenFilter.Name = "cbArtenFilter"
        '
        'lblArtenFilter
        '
        Me.lblArtenFilter.Name = "lblArtenFilter"
        resources.ApplyResources(Me.lblArtenFilter, "lblArtenFilter")
        '
        'txtArtenFilter
        '
        resources.ApplyResources(Me.txtArtenFilter, "txtArtenFilter")
        Me.txtArtenFilter.Name = "txtArtenFilter"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        resources.ApplyResources(Me.ToolStripSeparator41, "ToolStripSeparator41")
        '
        'btnArtenFilterDelete
        '
        Me.btnArtenFilterDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnArtenFilterDelete, "btnArtenFilterDelete")
        Me.btnArtenFilterDelete.Name = "btnArtenFilterDelete"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        resources.ApplyResources(Me.ToolStripSeparator37, "ToolStripSeparator37")
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveFirstItem, "BindingNavigatorMoveFirstItem")
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMovePreviousItem, "BindingNavigatorMovePreviousItem")
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        resources.ApplyResources(Me.BindingNavigatorSeparator, "BindingNavigatorSeparator")
        '
        'BindingNavigatorPositionItem
        '
        resources.ApplyResources(Me.BindingNavigatorPositionItem, "BindingNavigatorPositionItem")
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        resources.ApplyResources(Me.BindingNavigatorSeparator1, "BindingNavigatorSeparator1")
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveNextItem, "BindingNavigatorMoveNextItem")
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.BindingNavigatorMoveLastItem, "BindingNavigatorMoveLastItem")
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        resources.ApplyResources(Me.ToolStripSeparator40, "ToolStripSeparator40")
        '
        'dgvArten
        '
        Me.dgvArten.AllowUserToAddRows = False
        Me.dgvArten.AllowUserToDeleteRows = False
        Me.dgvArten.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvArten.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.dgvArten, "dgvArten")
        Me.dgvArten.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvArten.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArten.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvArten.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvArten.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
        Me.dgvArten.ContextMenuStrip = Me.mnuArtenContext
        Me.dgvArten.GridColor = System.Drawing.Color.Chocolate
        Me.dgvArten.Name = "dgvArten"
        Me.dgvArten.ReadOnly = True
        Me.dgvArten.RowHeadersVisible = False
        Me.dgvArten.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvArten.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvArten.ShowCellErrors = False
        Me.dgvArten.ShowCellToolTips = False
        Me.dgvArten.ShowEditingIcon = False
        Me.dgvArten.ShowRowErrors = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "LATEINNAMEGATTUNG"
        resources.ApplyResources(Me.Column1, "Column1")
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "LATEINNAMEART"
        resources.ApplyResources(Me.Column2, "Column2")
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.DataPropertyName = "DEUTSCHERNAME"
        resources.ApplyResources(Me.Column3, "Column3")
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "ENGLISCHERNAME"
        resources.ApplyResources(Me.Column4, "Column4")
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'mnuArtenContext
        '
        Me.mnuArtenContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArtenContextDatensatzEinfügen, Me.mnuArtenContextDatensatzÄndern, Me.mnuArtenContextDatensatzLöschen, Me.ToolStripSeparator43, Me.mnuArtenContextDatensatzAlleMarkieren, Me.ToolStripSeparator44, Me.mnuArtenContextPreview, Me.ToolStripSeparator42, Me.mnuArtenContextImportieren, Me.mnuArtenContextExportieren, Me.ToolStripSeparator39, Me.mnuArtenContextWeb})
        Me.mnuArtenContext.Name = "ArtenContextMenu"
        resources.ApplyResources(Me.mnuArtenContext, "mnuArtenContext")
        '
        'mnuArtenContextDatensatzEinfügen
        '
        resources.ApplyResources(Me.mnuArtenContextDatensatzEinfügen, "mnuArtenContextDatensatzEinfügen")
        Me.mnuArtenContextDatensatzEinfügen.Name = "mnuArtenContextDatensatzEinfügen"
        '
        'mnuArtenContextDatensatzÄndern
        '
        resources.ApplyResources(Me.mnuArtenContextDatensatzÄndern, "mnuArtenContextDatensatzÄndern")
        Me.mnuArtenContextDatensatzÄndern.Name = "mnuArtenContextDatensatzÄndern"
        '
        'mnuArtenContextDatensatzLöschen
        '
        resources.ApplyResources(Me.mnuArtenContextDatensatzLöschen, "mnuArtenContextDatensatzLöschen")
        Me.mnuArtenContextDatensatzLöschen.Name = "mnuArtenContextDatensatzLöschen"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        resources.ApplyResources(Me.ToolStripSeparator43, "ToolStripSeparator43")
        '
        'mnuArtenContextDatensatzAlleMarkieren
        '
        Me.mnuArtenContextDatensatzAlleMarkieren.Name = "mnuArtenContextDatensatzAlleMarkieren"
        resources.ApplyResources(Me.mnuArtenContextDatensatzAlleMarkieren, "mnuArtenContextDatensatzAlleMarkieren")
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        resources.ApplyResources(Me.ToolStripSeparator44, "ToolStripSeparator44")
        '
        'mnuArtenContextPreview
        '
        Me.mnuArtenContextPreview.Name = "mnuArtenContextPreview"
        resources.ApplyResources(Me.mnuArtenContextPreview, "mnuArtenContextPreview")
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        resources.ApplyResources(Me.ToolStripSeparator42, "ToolStripSeparator42")
        '
        'mnuArtenContextImportieren
        '
        resources.ApplyResources(Me.mnuArtenContextImportieren, "mnuArtenContextImportieren")
        Me.mnuArtenContextImportieren.Name = "mnuArtenContextImportieren"
        '
        'mnuArtenContextExportieren
        '
        resources.ApplyResources(Me.mnuArtenContextExportieren, "mnuArtenContextExportieren")
        Me.mnuArtenContextExportieren.Name = "mnuArtenContextExportieren"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        resources.ApplyResources(Me.ToolStripSeparator39, "ToolStripSeparator39")
        '
        'mnuArtenContextWeb
        '
        Me.mnuArtenContextWeb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WikipediaToolStripMenuItem, Me.mnuArtenContextWebGoogle, Me.mnuArtenContextWebFlickr})
        Me.mnuArtenContextWeb.Name = "mnuArtenContextWeb"
        resources.ApplyResources(Me.mnuArtenContextWeb, "mnuArtenContextWeb")
        '
        'WikipediaToolStripMenuItem
        '
        Me.WikipediaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWikipediaEnglisch, Me.mnuWikipediaDeutsch})
        resources.ApplyResources(Me.WikipediaToolStripMenuItem, "WikipediaToolStripMenuItem")
        Me.WikipediaToolStripMenuItem.Name = "WikipediaToolStripMenuItem"
        '
        'mnuWikipediaEnglisch
        '
        resources.ApplyResources(Me.mnuWikipediaEnglisch, "mnuWikipediaEnglisch")
        Me.mnuWikipediaEnglisch.Name = "mnuWikipediaEnglisch"
        '
        'mnuWikipediaDeutsch
        '
        resources.ApplyResources(Me.mnuWikipediaDeutsch, "mnuWikipediaDeutsch")
        Me.mnuWikipediaDeutsch.Name = "mnuWikipediaDeutsch"
        '
        'mnuArtenContextWebGoogle
        '
        resources.ApplyResources(Me.mnuArtenContextWebGoogle, "mnuArtenContextWebGoogle")
        Me.mnuArtenContextWebGoogle.Name = "mnuArtenContextWebGoogle"
        '
        'mnuArtenContextWebFlickr
        '
        resources.ApplyResources(Me.mnuArtenContextWebFlickr, "mnuArtenContextWebFlickr")
        Me.mnuArtenContextWebFlickr.Name = "mnuArtenContextWebFlickr"
        '
        'Mainmenu
        '
        resources.ApplyResources(Me.Mainmenu, "Mainmenu")
        Me.Mainmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystem, Me.mnuKlassifikation, Me.mnuEinteilung, Me.mnuArtensystematik, Me.mnuHelp, Me.ToolStripMenuItem4})
        Me.Mainmenu.Name = "Mainmenu"
        '
        'mnuSystem
        '
        Me.mnuSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystemSaveAll, Me.ToolStripSeparator7, Me.mnuSystemOptionen, Me.ToolStripSeparator36, Me.mnuSystemBeenden})
        resources.ApplyResources(Me.mnuSystem, "mnuSystem")
        Me.mnuSystem.Name = "mnuSystem"
        '
        'mnuSystemSaveAll
        '
        resources.ApplyResources(Me.mnuSystemSaveAll, "mnuSystemSaveAll")
        Me.mnuSystemSaveAll.Name = "mnuSystemSaveAll"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'mnuSystemOptionen
        '
        resources.ApplyResources(Me.mnuSystemOptionen, "mnuSystemOptionen")
        Me.mnuSystemOptionen.Name = "mnuSystemOptionen"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        resources.ApplyResources(Me.ToolStripSeparator36, "ToolStripSeparator36")
        '
        'mnuSystemBeenden
        '
        resources.ApplyResources(Me.mnuSystemBeenden, "mnuSystemBeenden")
        Me.mnuSystemBeenden.Name = "mnuSystemBeenden"
        '
        'mnuKlassifikation
        '
        Me.mnuKlassifikation.DropDown = Me.mnuKlassifikationSubMenu
        resources.ApplyResources(Me.mnuKlassifikation, "mnuKlassifikation")
        Me.mnuKlassifikation.Name = "mnuKlassifikation"
        '
        'mnuKlassifikationSubMenu
        '
        Me.mnuKlassifikationSubMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKlassifikationLaden, Me.ToolStripSeparator8, Me.mnuKlassifikationSpeichern, Me.mnuKlassifikationSpeichernUnter, Me.ToolStripSeparator10, Me.mnuKlassifikationLöschen, Me.ToolStripSeparator19, Me.mnuKlassifikationSchliessen, Me.ToolStripSeparator18, Me.KnotenToolStripMenuItem, Me.ToolStripSeparator11, Me.mnuKlassifikationCollapse, Me.mnuKlassifikationExpand, Me.ToolStripSeparator12, Me.mnuKlassifikationSuchen, Me.ToolStripSeparator13, Me.mnuKlassifikationDrucken})
        Me.mnuKlassifikationSubMenu.Name = "KlassifikationMenuStrip"
        Me.mnuKlassifikationSubMenu.OwnerItem = Me.mnuKlassifikation
        resources.ApplyResources(Me.mnuKlassifikationSubMenu, "mnuKlassifikationSubMenu")
        '
        'mnuKlassifikationLaden
        '
        resources.ApplyResources(Me.mnuKlassifikationLaden, "mnuKlassifikationLaden")
        Me.mnuKlassifikationLaden.Name = "mnuKlassifikationLaden"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'mnuKlassifikationSpeichern
        '
        resources.ApplyResources(Me.mnuKlassifikationSpeichern, "mnuKlassifikationSpeichern")
        Me.mnuKlassifikationSpeichern.Name = "mnuKlassifikationSpeichern"
        '
        'mnuKlassifikationSpeichernUnter
        '
        resources.ApplyResources(Me.mnuKlassifikationSpeichernUnter, "mnuKlassifikationSpeichernUnter")
        Me.mnuKlassifikationSpeichernUnter.Name = "mnuKlassifikationSpeichernUnter"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'mnuKlassifikationLöschen
        '
        resources.ApplyResources(Me.mnuKlassifikationLöschen, "mnuKlassifikationLöschen")
        Me.mnuKlassifikationLöschen.Name = "mnuKlassifikationLöschen"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'mnuKlassifikationSchliessen
        '
        resources.ApplyResources(Me.mnuKlassifikationSchliessen, "mnuKlassifikationSchliessen")
        Me.mnuKlassifikationSchliessen.Name = "mnuKlassifikationSchliessen"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'mnuKlassifikationCollapse
        '
        resources.ApplyResources(Me.mnuKlassifikationCollapse, "mnuKlassifikationCollapse")
        Me.mnuKlassifikationCollapse.Name = "mnuKlassifikationCollapse"
        '
        'mnuKlassifikationExpand
        '
        resources.ApplyResources(Me.mnuKlassifikationExpand, "mnuKlassifikationExpand")
        Me.mnuKlassifikationExpand.Name = "mnuKlassifikationExpand"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'mnuKlassifikationSuchen
        '
        resources.ApplyResources(Me.mnuKlassifikationSuchen, "mnuKlassifikationSuchen")
        Me.mnuKlassifikationSuchen.Name = "mnuKlassifikationSuchen"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'mnuKlassifikationDrucken
        '
        resources.ApplyResources(Me.mnuKlassifikationDrucken, "mnuKlassifikationDrucken")
        Me.mnuKlassifikationDrucken.Name = "mnuKlassifikationDrucken"
        '
        'mnuEinteilung
        '
        Me.mnuEinteilung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrdnungLaden, Me.mnuOrdnungSpeichern, Me.mnuOrdnungSchliessen, Me.ToolStripSeparator14, Me.mnuOrdnungÄndern, Me.mnuOrdnungLöschen, Me.ToolStripSeparator32, Me.mnuOrdnungÜbernehmen, Me.mnuOrdnungVerwerfen, Me.ToolStripSeparator9, Me.mnuOrdnungPreview, Me.ToolStripSeparator46, Me.mnuOrdnungExport, Me.mnuOrdnungImport})
        resources.ApplyResources(Me.mnuEinteilung, "mnuEinteilung")
        Me.mnuEinteilung.Name = "mnuEinteilung"
        '
        'mnuOrdnungLaden
        '
        resources.ApplyResources(Me.mnuOrdnungLaden, "mnuOrdnungLaden")
        Me.mnuOrdnungLaden.Name = "mnuOrdnungLaden"
        '
        'mnuOrdnungSpeichern
        '
        resources.ApplyResources(Me.mnuOrdnungSpeichern, "mnuOrdnungSpeichern")
        Me.mnuOrdnungSpeichern.Name = "mnuOrdnungSpeichern"
        '
        'mnuOrdnungSchliessen
        '
        resources.ApplyResources(Me.mnuOrdnungSchliessen, "mnuOrdnungSchliessen")
        Me.mnuOrdnungSchliessen.Name = "mnuOrdnungSchliessen"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'mnuOrdnungÄndern
        '
        resources.ApplyResources(Me.mnuOrdnungÄndern, "mnuOrdnungÄndern")
        Me.mnuOrdnungÄndern.Name = "mnuOrdnungÄndern"
        '
        'mnuOrdnungLöschen
        '
        resources.ApplyResources(Me.mnuOrdnungLöschen, "mnuOrdnungLöschen")
        Me.mnuOrdnungLöschen.Name = "mnuOrdnungLöschen"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        resources.ApplyResources(Me.ToolStripSeparator32, "ToolStripSeparator32")
        '
        'mnuOrdnungÜbernehmen
        '
        resources.ApplyResources(Me.mnuOrdnungÜbernehmen, "mnuOrdnungÜbernehmen")
        Me.mnuOrdnungÜbernehmen.Name = "mnuOrdnungÜbernehmen"
        '
        'mnuOrdnungVerwerfen
        '
        resources.ApplyResources(Me.mnuOrdnungVerwerfen, "mnuOrdnungVerwerfen")
        Me.mnuOrdnungVerwerfen.Name = "mnuOrdnungVerwerfen"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'mnuOrdnungPreview
        '
        resources.ApplyResources(Me.mnuOrdnungPreview, "mnuOrdnungPreview")
        Me.mnuOrdnungPreview.Name = "mnuOrdnungPreview"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        resources.ApplyResources(Me.ToolStripSeparator46, "ToolStripSeparator46")
        '
        'mnuOrdnungExport
        '
        resources.ApplyResources(Me.mnuOrdnungExport, "mnuOrdnungExport")
        Me.mnuOrdnungExport.Name = "mnuOrdnungExport"
        '
        'mnuOrdnungImport
        '
        resources.ApplyResources(Me.mnuOrdnungImport, "mnuOrdnungImport")
        Me.mnuOrdnungImport.Name = "mnuOrdnungImport"
        '
        'mnuArtensystematik
        '
        Me.mnuArtensystematik.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArtenDatenbankLaden, Me.mnuArtenDatenbankSpeichern, Me.mnuArtenDatenbankSchliessen, Me.ToolStripSeparator17, Me.mnuArtenDatensatzAdd, Me.mnuArtenDatenbankEditieren, Me.mnuArtenDatensatzLöschen, Me.ToolStripSeparator38, Me.mnuArtenPreview, Me.ToolStripSeparator45, Me.mnuArtenDatensatzImportieren, Me.mnuArtenDatensatzExportieren})
        resources.ApplyResources(Me.mnuArtensystematik, "mnuArtensystematik")
        Me.mnuArtensystematik.Name = "mnuArtensystematik"
        '
        'mnuArtenDatenbankLaden
        '
        resources.ApplyResources(Me.mnuArtenDatenbankLaden, "mnuArtenDatenbankLaden")
        Me.mnuArtenDatenbankLaden.Name = "mnuArtenDatenbankLaden"
        '
        'mnuArtenDatenbankSpeichern
        '
        resources.ApplyResources(Me.mnuArtenDatenbankSpeichern, "mnuArtenDatenbankSpeichern")
        Me.mnuArtenDatenbankSpeichern.Name = "mnuArtenDatenbankSpeichern"
        '
        'mnuArtenDatenbankSchliessen
        '
        resources.ApplyResources(Me.mnuArtenDatenbankSchliessen, "mnuArtenDatenbankSchliessen")
        Me.mnuArtenDatenbankSchliessen.Name = "mnuArtenDatenbankSchliessen"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'mnuArtenDatensatzAdd
        '
        resources.ApplyResources(Me.mnuArtenDatensatzAdd, "mnuArtenDatensatzAdd")
        Me.mnuArtenDatensatzAdd.Name = "mnuArtenDatensatzAdd"
        '
        'mnuArtenDatenbankEditieren
        '
        resources.ApplyResources(Me.mnuArtenDatenbankEditieren, "mnuArtenDatenbankEditieren")
        Me.mnuArtenDatenbankEditieren.Name = "mnuArtenDatenbankEditieren"
        '
        'mnuArtenDatensatzLöschen
        '
        resources.ApplyResources(Me.mnuArtenDatensatzLöschen, "mnuArtenDatensatzLöschen")
        Me.mnuArtenDatensatzLöschen.Name = "mnuArtenDatensatzLöschen"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        resources.ApplyResources(Me.ToolStripSeparator38, "ToolStripSeparator38")
        '
        'mnuArtenPreview
        '
        resources.ApplyResources(Me.mnuArtenPreview, "mnuArtenPreview")
        Me.mnuArtenPreview.Name = "mnuArtenPreview"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        resources.ApplyResources(Me.ToolStripSeparator45, "ToolStripSeparator45")
        '
        'mnuArtenDatensatzImportieren
        '
        resources.ApplyResources(Me.mnuArtenDatensatzImportieren, "mnuArtenDatensatzImportieren")
        Me.mnuArtenDatensatzImportieren.Name = "mnuArtenDatensatzImportieren"
        '
        'mnuArtenDatensatzExportieren
        '
        resources.ApplyResources(Me.mnuArtenDatensatzExportieren, "mnuArtenDatensatzExportieren")
        Me.mnuArtenDatensatzExportieren.Name = "mnuArtenDatensatzExportieren"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContent, Me.ToolStripSeparator49, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        resources.ApplyResources(Me.mnuHelp, "mnuHelp")
        '
        'mnuHelpContent
        '
        resources.ApplyResources(Me.mnuHelpContent, "mnuHelpContent")
        Me.mnuHelpContent.Name = "mnuHelpContent"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        resources.ApplyResources(Me.ToolStripSeparator49, "ToolStripSeparator49")
        '
        'mnuAbout
        '
        resources.ApplyResources(Me.mnuAbout, "mnuAbout")
        Me.mnuAbout.Name = "mnuAbout"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        '
        'DateiToolStripMenuItem1
        '
        Me.DateiToolStripMenuItem1.Name = "DateiToolStripMenuItem1"
        resources.ApplyResources(Me.DateiToolStripMenuItem1, "DateiToolStripMenuItem1")
        '
        'AnmeldenStripMenuItem
        '
        resources.ApplyResources(Me.AnmeldenStripMenuItem, "AnmeldenStripMenuItem")
        Me.AnmeldenStripMenuItem.Name = "AnmeldenStripMenuItem"
        '
        'Abmelden1ToolStripMenuItem
        '
        resources.ApplyResources(Me.Abmelden1ToolStripMenuItem, "Abmelden1ToolStripMenuItem")
        Me.Abmelden1ToolStripMenuItem.Name = "Abmelden1ToolStripMenuItem"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        resources.ApplyResources(Me.toolStripSeparator2, "toolStripSeparator2")
        '
        'DruckenToolStripMenuItem
        '
        resources.ApplyResources(Me.DruckenToolStripMenuItem, "DruckenToolStripMenuItem")
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        '
        'SeitenansichtToolStripMenuItem
        '
        resources.ApplyResources(Me.SeitenansichtToolStripMenuItem, "SeitenansichtToolStripMenuItem")
        Me.SeitenansichtToolStripMenuItem.Name = "SeitenansichtToolStripMenuItem"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        resources.ApplyResources(Me.toolStripSeparator3, "toolStripSeparator3")
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        resources.ApplyResources(Me.BeendenToolStripMenuItem, "BeendenToolStripMenuItem")
        '
        'BearbeitenToolStripMenuItem
        '
        resources.ApplyResources(Me.BearbeitenToolStripMenuItem, "BearbeitenToolStripMenuItem")
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        resources.ApplyResources(Me.toolStripSeparator4, "toolStripSeparator4")
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        resources.ApplyResources(Me.toolStripSeparator5, "toolStripSeparator5")
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        resources.ApplyResources(Me.HilfeToolStripMenuItem, "HilfeToolStripMenuItem")
        '
        'InhaltToolStripMenuItem
        '
        Me.InhaltToolStripMenuItem.Name = "InhaltToolStripMenuItem"
        resources.ApplyResources(Me.InhaltToolStripMenuItem, "InhaltToolStripMenuItem")
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        resources.ApplyResources(Me.IndexToolStripMenuItem, "IndexToolStripMenuItem")
        '
        'SuchenToolStripMenuItem
        '
        Me.SuchenToolStripMenuItem.Name = "SuchenToolStripMenuItem"
        resources.ApplyResources(Me.SuchenToolStripMenuItem, "SuchenToolStripMenuItem")
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        resources.ApplyResources(Me.toolStripSeparator6, "toolStripSeparator6")
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        resources.ApplyResources(Me.InfoToolStripMenuItem, "InfoToolStripMenuItem")
        '
        'DateiToolStripMenuItem
        '
        resources.ApplyResources(Me.DateiToolStripMenuItem, "DateiToolStripMenuItem")
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        '
        'AnmeldenToolStripMenuItem
        '
        Me.AnmeldenToolStripMenuItem.Name = "AnmeldenToolStripMenuItem"
        resources.ApplyResources(Me.AnmeldenToolStripMenuItem, "AnmeldenToolStripMenuItem")
        '
        'AbmeldenToolStripMenuItem
        '
        Me.AbmeldenToolStripMenuItem.Name = "AbmeldenToolStripMenuItem"
        resources.ApplyResources(Me.AbmeldenToolStripMenuItem, "AbmeldenToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblGlobalStatus})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'lblGlobalStatus
        '
        resources.ApplyResources(Me.lblGlobalStatus, "lblGlobalStatus")
        Me.lblGlobalStatus.BackColor = System.Drawing.Color.PapayaWhip
        Me.lblGlobalStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblGlobalStatus.Name = "lblGlobalStatus"
        '
        'ToolStripStatusLabel2
        '
        resources.ApplyResources(Me.ToolStripStatusLabel2, "ToolStripStatusLabel2")
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        resources.ApplyResources(Me.ToolStripProgressBar2, "ToolStripProgressBar2")
        '
        'ToolStripStatusLabel1
        '
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        resources.ApplyResources(Me.ToolStripProgressBar1, "ToolStripProgressBar1")
        '
        'FilterMenu
        '
        Me.FilterMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilterInsert, Me.mnuFilterCopy, Me.ToolStripSeparator47, Me.mnuFilterClear})
        Me.FilterMenu.Name = "FilterMenu"
        resources.ApplyResources(Me.FilterMenu, "FilterMenu")
        '
        'mnuFilterInsert
        '
        resources.ApplyResources(Me.mnuFilterInsert, "mnuFilterInsert")
        Me.mnuFilterInsert.Name = "mnuFilterInsert"
        '
        'mnuFilterCopy
        '
        resources.ApplyResources(Me.mnuFilterCopy, "mnuFilterCopy")
        Me.mnuFilterCopy.Name = "mnuFilterCopy"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        resources.ApplyResources(Me.ToolStripSeparator47, "ToolStripSeparator47")
        '
        'mnuFilterClear
        '
        resources.ApplyResources(Me.mnuFilterClear, "mnuFilterClear")
        Me.mnuFilterClear.Name = "mnuFilterClear"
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
        'ToolStripStatusLabel3
        '
        resources.ApplyResources(Me.ToolStripStatusLabel3, "ToolStripStatusLabel3")
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Spring = True
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'txtLebensraum
        '
        resources.ApplyResources(Me.txtLebensraum, "txtLebensraum")
        Me.txtLebensraum.BackColor = Global.VertebrataApp.My.MySettings.Default.BackgroundColor
        Me.txtLebensraum.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", Global.VertebrataApp.My.MySettings.Default, "BackgroundColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtLebensraum.Name = "txtLebensraum"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'AnmeldenToolStripMenuItem1
        '
        Me.AnmeldenToolStripMenuItem1.Name = "AnmeldenToolStripMenuItem1"
        resources.ApplyResources(Me.AnmeldenToolStripMenuItem1, "AnmeldenToolStripMenuItem1")
        '
        'AbmeldenToolStripMenuItem1
        '
        Me.AbmeldenToolStripMenuItem1.Name = "AbmeldenToolStripMenuItem1"
        resources.ApplyResources(Me.AbmeldenToolStripMenuItem1, "AbmeldenToolStripMenuItem1")
        '
        'DateiToolStripMenuItem2
        '
        Me.DateiToolStripMenuItem2.Name = "DateiToolStripMenuItem2"
        resources.ApplyResources(Me.DateiToolStripMenuItem2, "DateiToolStripMenuItem2")
        '
        'AnmeldenToolStripMenuItem2
        '
        Me.AnmeldenToolStripMenuItem2.Name = "AnmeldenToolStripMenuItem2"
        resources.ApplyResources(Me.AnmeldenToolStripMenuItem2, "AnmeldenToolStripMenuItem2")
        '
        'AbmeldenToolStripMenuItem2
        '
        Me.AbmeldenToolStripMenuItem2.Name = "AbmeldenToolStripMenuItem2"
        resources.ApplyResources(Me.AbmeldenToolStripMenuItem2, "AbmeldenToolStripMenuItem2")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'oPrintDocument
        '
        Me.oPrintDocument.DocumentName = "Enzyklopädie der Tierwelt"
        '
        'oPrintDialog
        '
        Me.oPrintDialog.AllowPrintToFile = False
        Me.oPrintDialog.Document = Me.oPrintDocument
        Me.oPrintDialog.UseEXDialog = True
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Mainmenu)
        Me.HelpButton = True
        Me.MainMenuStrip = Me.Mainmenu
        Me.Name = "MainForm"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.KnotenMenu.ResumeLayout(False)
        Me.Globaler_TabControl.ResumeLayout(False)
        Me.tabEinteilung.ResumeLayout(False)
        Me.tabEinteilung.PerformLayout()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        CType(Me.VertebrataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VertebrataOrdnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlGlobal.ResumeLayout(False)
        Me.tabGliederung.ResumeLayout(False)
        Me.tabGliederung.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.KommentarGroupbox.ResumeLayout(False)
        Me.KommentarGroupbox.PerformLayout()
        Me.tabMerkmale.ResumeLayout(False)
        Me.KoerperbauGroupBox.ResumeLayout(False)
        Me.KoerperbauGroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabDaten.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tabAbbildung.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.picAbbildung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuPicture.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.mnuRichTextBox.ResumeLayout(False)
        Me.tabVerbreitung.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.picVerbreitungskarte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabReferenzen.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.tabAnhang.ResumeLayout(False)
        Me.tabAnhang.PerformLayout()
        Me.AnlagenArtenToolStrip.ResumeLayout(False)
        Me.AnlagenArtenToolStrip.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.oOrdnungAnhangViewGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuOrdnungAnhang.ResumeLayout(False)
        Me.Artensystematik.ResumeLayout(False)
        Me.Artensystematik.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.dgvArten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuArtenContext.ResumeLayout(False)
        Me.Mainmenu.ResumeLayout(False)
        Me.Mainmenu.PerformLayout()
        Me.mnuKlassifikationSubMenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.FilterMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents tvVertebrata As System.Windows.Forms.TreeView
    Friend WithEvents Mainmenu As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnmeldenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbmeldenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer

    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Globaler_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents tabEinteilung As System.Windows.Forms.TabPage
    Friend WithEvents Artensystematik As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tabControlGlobal As System.Windows.Forms.TabControl
    Friend WithEvents tabGliederung As System.Windows.Forms.TabPage
    Friend WithEvents tabDaten As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEnglischerName As System.Windows.Forms.TextBox
    Friend WithEvents txtKlassifikation As System.Windows.Forms.TextBox
    Friend WithEvents txtDeutscherName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents KommentarGroupbox As System.Windows.Forms.GroupBox
    Friend WithEvents txtKommentar As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnmeldenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbmeldenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnmeldenStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Abmelden1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeitenansichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InhaltToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuchenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar2 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents mnuKlassifikationSubMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuKlassifikationLaden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DateiToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnmeldenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbmeldenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKlassifikation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGlobalStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSystemBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKlassifikationSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KnotenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKlassifikationCollapse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKlassifikationExpand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgvArten As System.Windows.Forms.DataGridView
    Friend WithEvents tabVerbreitung As System.Windows.Forms.TabPage
    Friend WithEvents tabReferenzen As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNahrung As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLebensweise As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents picVerbreitungskarte As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtVerbreitung As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents mnuKlassifikationSuchen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPicture As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuLoadFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLoadClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabAnhang As System.Windows.Forms.TabPage
    Friend WithEvents mnuEinteilung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungÄndern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungÜbernehmen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungVerwerfen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnungPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LATEINNAMEGATTUNGDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LATEINNAMEARTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DEUTSCHERNAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENGLISCHERARTNAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuArtensystematik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKlassifikationSpeichernUnter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnungLaden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSynonyme As System.Windows.Forms.TextBox
    Friend WithEvents txtBeschreiber As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabMerkmale As System.Windows.Forms.TabPage
    Friend WithEvents KoerperbauGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents txtKörperbau As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMerkmale As System.Windows.Forms.TextBox
    Friend WithEvents mnuArtenDatenbankLaden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuArtenDatenbankEditieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuArtenContextDatensatzÄndern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextDatensatzLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtÄnderungsDatum As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKlassifikationLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KnotenMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuKnotenNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnotenAusschneiden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnotenInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnotenDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKnotenUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKnotenSortieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnotenEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKnotenWebaufruf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKnotenEigenschaften As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFortpflanzung As System.Windows.Forms.TextBox
    Friend WithEvents oOrdnungAnhangViewGrid As System.Windows.Forms.DataGridView
    Friend WithEvents mnuOrdnungAnhang As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuOrdnungAnhangEinfügen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungAnhangLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnungAnhangPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungAnhangAuschecken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuKlassifikationDrucken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tabAbbildung As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents picAbbildung As System.Windows.Forms.PictureBox
    Friend WithEvents mnuOrdnungSchliessen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSystemOptionen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuKlassifikationSchliessen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextDatensatzEinfügen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenDatenbankSchliessen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ButtonImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuArtenContextDatensatzAlleMarkieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnungExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnungImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoogle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtLebensraum As System.Windows.Forms.TextBox
    Friend WithEvents mnuOrdnungSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnlagenArtenToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOrdnungAnlageInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungAnlageLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungAnlagePreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungAnlageAuschecken As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuArtenDatenbankSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuFilterInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFilterCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFilterClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOrdnungAnhangZipLöschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnArtenDatenbankEditieren1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnArtenDeleteRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cbArtenFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents lblArtenFilter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtArtenFilter As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator2 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOrdnungDatenbankLaden As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungSpeichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungDatenbankClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOrdnungDatenbankEditieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOrdnungAcceptChanges As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOrdnungRejectChanges As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOrdnungPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblOrdnungFilter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtOrdnungFilterbox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnArtenDatenbankLaden As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnArtenDatenbankSpeichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnArtenDatenbankSchliessen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnArtenAddRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuOrdnungLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOrdnungDeleteRecord As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbOrdnungFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents mnuArtenDatensatzAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenDatensatzLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VertebrataOrdnung As VertrebrataOrdnung
    Friend WithEvents VertebrataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents mnuFlickr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPictureDelete As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents rbCopyrightPicture As System.Windows.Forms.RichTextBox
    Friend WithEvents rbReferenzen As System.Windows.Forms.RichTextBox
    Friend WithEvents mnuSystemSaveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuArtenDatensatzImportieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenDatensatzExportieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextImportieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextExportieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuArtenContextWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextWebGoogle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtenContextWebFlickr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
