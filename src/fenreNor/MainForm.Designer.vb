Namespace fenreNor
Partial Class MainForm
        Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonMainView = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ButtonEksportPr = New System.Windows.Forms.Button()
        Me.btnStartExport = New System.Windows.Forms.Button()
        Me.dateStart = New System.Windows.Forms.DateTimePicker()
        Me.dateEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PanelTopProgress = New System.Windows.Forms.Panel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.tabCtrl = New System.Windows.Forms.TabControl()
        Me.TabMain = New System.Windows.Forms.TabPage()
        Me.ExportPaymamentsFromOptToPcm = New System.Windows.Forms.LinkLabel()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckRozliczeniaEksportToPcm = New System.Windows.Forms.CheckBox()
        Me.CheckRozliczenia = New System.Windows.Forms.CheckBox()
        Me.CheckSyncContactsAll = New System.Windows.Forms.CheckBox()
        Me.CheckKasowe = New System.Windows.Forms.CheckBox()
        Me.CheckInneRozchod = New System.Windows.Forms.CheckBox()
        Me.CheckInnePrzychod = New System.Windows.Forms.CheckBox()
        Me.CheckVatZakup = New System.Windows.Forms.CheckBox()
        Me.CheckVatSprzedaz = New System.Windows.Forms.CheckBox()
        Me.CheckSyncContacts = New System.Windows.Forms.CheckBox()
        Me.TabPageConnections = New System.Windows.Forms.TabPage()
        Me.dgStationList = New System.Windows.Forms.DataGridView()
        Me.ToolStripStations = New System.Windows.Forms.ToolStrip()
        Me.ToolStripStationsBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripStationsBtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStationsBtnConnection = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripStationsBtnCheckConnections = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripStationsBtnSetAsDefaultCs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripStationsBtnReloadConfig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonInddefiStations = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonContactsPair = New System.Windows.Forms.ToolStripButton()
        Me.TabTypDocs = New System.Windows.Forms.TabPage()
        Me.DocPcmGrid = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextBoxInfoTypDocs = New System.Windows.Forms.TextBox()
        Me.TextBoxdgDocPcmInfo = New System.Windows.Forms.TextBox()
        Me.ToolStripDocTyps = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonLoadDocsTypes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSaveDocsTypes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabelInfo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonMacroDocs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.TabData = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgListTables = New System.Windows.Forms.DataGridView()
        Me.ToolStripDGlist = New System.Windows.Forms.ToolStrip()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DataGrid = New System.Windows.Forms.DataGridView()
        Me.ToolStripDG = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDGfindCols = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBoxDgFind = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SumujZaznaczaneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PodsumujRekordyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsGrid = New System.Windows.Forms.DataGridView()
        Me.ToolStripBottomSum = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripData = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DaneWyjścioweToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PobierzDaneSprzedażyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PobierzDaneSprzedażyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzDokumentRóżnicPoEksporcieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.PobierzRaportyDoboweToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzDokumentyMagazynToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzKontrahentówToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzPłatnościToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.KoniguracjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlikCsvrejestrVATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.PracaRozproszonaplikXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SzablonDlaRejestruVATSprzedażyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SzablonDlaRejestruVATZakupuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportRejestruVATDoOptimyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DoPlikuCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoPlikuXmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoPliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.XMLSygnitywersjaXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.XMLPracaZdalnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSVPlikRejestruVATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabTranslation = New System.Windows.Forms.TabPage()
        Me.dgMaps = New System.Windows.Forms.DataGridView()
        Me.ToolStripMaps = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RVSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PAYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RVZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAINToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PAYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAINToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAINToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.POSToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RKBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MAINToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelMapsName = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.TabTest = New System.Windows.Forms.TabPage()
        Me.ButtonContactsEditor = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.PanelDiagMenu = New System.Windows.Forms.Panel()
        Me.SettleButton = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonXmlEditor = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LblDocsCount = New System.Windows.Forms.Label()
        Me.TabPageImpCsv = New System.Windows.Forms.TabPage()
        Me.DataGridViewImpCsv = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripImpImportCsv = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripImpExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripImpRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripImpCheckData = New System.Windows.Forms.ToolStripButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.BackgroundWorkerExportVat = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerExport = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundDgSumRows = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerExportCsv = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerSyncPaymament = New System.ComponentModel.BackgroundWorker()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelTopProgress.SuspendLayout()
        Me.tabCtrl.SuspendLayout()
        Me.TabMain.SuspendLayout()
        Me.TabPageConnections.SuspendLayout()
        CType(Me.dgStationList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripStations.SuspendLayout()
        Me.TabTypDocs.SuspendLayout()
        CType(Me.DocPcmGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.ToolStripDocTyps.SuspendLayout()
        Me.TabData.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgListTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripDG.SuspendLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripBottomSum.SuspendLayout()
        Me.ToolStripData.SuspendLayout()
        Me.TabTranslation.SuspendLayout()
        CType(Me.dgMaps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripMaps.SuspendLayout()
        Me.TabTest.SuspendLayout()
        Me.PanelDiagMenu.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPageImpCsv.SuspendLayout()
        CType(Me.DataGridViewImpCsv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.dateStart)
        Me.Panel1.Controls.Add(Me.dateEnd)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 423)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(954, 57)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.ButtonEksportPr)
        Me.Panel3.Controls.Add(Me.btnStartExport)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(496, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(458, 57)
        Me.Panel3.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(4, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "OPT"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.ButtonMainView)
        Me.Panel5.Controls.Add(Me.btnSettings)
        Me.Panel5.Controls.Add(Me.btnClose)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(250, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(208, 57)
        Me.Panel5.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGray
        Me.Label4.Location = New System.Drawing.Point(0, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "PCM"
        '
        'ButtonMainView
        '
        Me.ButtonMainView.BackColor = System.Drawing.Color.White
        Me.ButtonMainView.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonMainView.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonMainView.Location = New System.Drawing.Point(79, 22)
        Me.ButtonMainView.Name = "ButtonMainView"
        Me.ButtonMainView.Size = New System.Drawing.Size(58, 23)
        Me.ButtonMainView.TabIndex = 4
        Me.ButtonMainView.Text = "Ukryj"
        Me.ButtonMainView.UseVisualStyleBackColor = False
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.White
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSettings.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSettings.Location = New System.Drawing.Point(3, 22)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(70, 23)
        Me.btnSettings.TabIndex = 3
        Me.btnSettings.Text = "Ustawienia"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.White
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnClose.Location = New System.Drawing.Point(143, 22)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(57, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Zamknij"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'ButtonEksportPr
        '
        Me.ButtonEksportPr.BackColor = System.Drawing.Color.White
        Me.ButtonEksportPr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonEksportPr.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonEksportPr.ForeColor = System.Drawing.Color.Blue
        Me.ButtonEksportPr.Location = New System.Drawing.Point(7, 22)
        Me.ButtonEksportPr.Name = "ButtonEksportPr"
        Me.ButtonEksportPr.Size = New System.Drawing.Size(112, 23)
        Me.ButtonEksportPr.TabIndex = 6
        Me.ButtonEksportPr.Text = "Przeglądaj 30 dni"
        Me.ButtonEksportPr.UseVisualStyleBackColor = False
        '
        'btnStartExport
        '
        Me.btnStartExport.BackColor = System.Drawing.Color.White
        Me.btnStartExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStartExport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnStartExport.ForeColor = System.Drawing.Color.Magenta
        Me.btnStartExport.Location = New System.Drawing.Point(124, 22)
        Me.btnStartExport.Name = "btnStartExport"
        Me.btnStartExport.Size = New System.Drawing.Size(120, 23)
        Me.btnStartExport.TabIndex = 5
        Me.btnStartExport.Text = "Eksportuj dokumenty"
        Me.btnStartExport.UseVisualStyleBackColor = False
        '
        'dateStart
        '
        Me.dateStart.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dateStart.Location = New System.Drawing.Point(12, 22)
        Me.dateStart.MaxDate = New Date(2029, 9, 23, 0, 0, 0, 0)
        Me.dateStart.Name = "dateStart"
        Me.dateStart.Size = New System.Drawing.Size(142, 23)
        Me.dateStart.TabIndex = 0
        Me.dateStart.Value = New Date(2020, 1, 1, 0, 0, 0, 0)
        '
        'dateEnd
        '
        Me.dateEnd.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dateEnd.Location = New System.Drawing.Point(171, 22)
        Me.dateEnd.MaxDate = New Date(2029, 7, 13, 0, 0, 0, 0)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(146, 23)
        Me.dateEnd.TabIndex = 1
        Me.dateEnd.Value = New Date(2020, 1, 31, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(156, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGray
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Automatyczny eksport PCM"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 20)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(954, 10)
        Me.ProgressBar1.TabIndex = 6
        '
        'LabelStatus
        '
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelStatus.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelStatus.Location = New System.Drawing.Point(0, 0)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(954, 20)
        Me.LabelStatus.TabIndex = 5
        Me.LabelStatus.Text = "Licznik"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTopProgress
        '
        Me.PanelTopProgress.BackColor = System.Drawing.Color.White
        Me.PanelTopProgress.Controls.Add(Me.ProgressBar2)
        Me.PanelTopProgress.Controls.Add(Me.ProgressBar1)
        Me.PanelTopProgress.Controls.Add(Me.LabelStatus)
        Me.PanelTopProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTopProgress.Location = New System.Drawing.Point(0, 371)
        Me.PanelTopProgress.Name = "PanelTopProgress"
        Me.PanelTopProgress.Size = New System.Drawing.Size(954, 52)
        Me.PanelTopProgress.TabIndex = 1
        Me.PanelTopProgress.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.White
        Me.ProgressBar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar2.Location = New System.Drawing.Point(0, 30)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(954, 10)
        Me.ProgressBar2.TabIndex = 7
        Me.ProgressBar2.Value = 50
        '
        'tabCtrl
        '
        Me.tabCtrl.Controls.Add(Me.TabMain)
        Me.tabCtrl.Controls.Add(Me.TabPageConnections)
        Me.tabCtrl.Controls.Add(Me.TabTypDocs)
        Me.tabCtrl.Controls.Add(Me.TabData)
        Me.tabCtrl.Controls.Add(Me.TabTranslation)
        Me.tabCtrl.Controls.Add(Me.TabTest)
        Me.tabCtrl.Controls.Add(Me.TabPage1)
        Me.tabCtrl.Controls.Add(Me.TabPageImpCsv)
        Me.tabCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCtrl.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tabCtrl.HotTrack = True
        Me.tabCtrl.ImageList = Me.ImageList1
        Me.tabCtrl.Location = New System.Drawing.Point(0, 0)
        Me.tabCtrl.Name = "tabCtrl"
        Me.tabCtrl.SelectedIndex = 0
        Me.tabCtrl.Size = New System.Drawing.Size(954, 371)
        Me.tabCtrl.TabIndex = 2
        '
        'TabMain
        '
        Me.TabMain.AutoScroll = True
        Me.TabMain.Controls.Add(Me.ExportPaymamentsFromOptToPcm)
        Me.TabMain.Controls.Add(Me.CheckBox6)
        Me.TabMain.Controls.Add(Me.CheckBox5)
        Me.TabMain.Controls.Add(Me.CheckBox4)
        Me.TabMain.Controls.Add(Me.CheckBox3)
        Me.TabMain.Controls.Add(Me.CheckBox2)
        Me.TabMain.Controls.Add(Me.CheckBox1)
        Me.TabMain.Controls.Add(Me.CheckRozliczeniaEksportToPcm)
        Me.TabMain.Controls.Add(Me.CheckRozliczenia)
        Me.TabMain.Controls.Add(Me.CheckSyncContactsAll)
        Me.TabMain.Controls.Add(Me.CheckKasowe)
        Me.TabMain.Controls.Add(Me.CheckInneRozchod)
        Me.TabMain.Controls.Add(Me.CheckInnePrzychod)
        Me.TabMain.Controls.Add(Me.CheckVatZakup)
        Me.TabMain.Controls.Add(Me.CheckVatSprzedaz)
        Me.TabMain.Controls.Add(Me.CheckSyncContacts)
        Me.TabMain.Location = New System.Drawing.Point(4, 23)
        Me.TabMain.Name = "TabMain"
        Me.TabMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMain.Size = New System.Drawing.Size(946, 344)
        Me.TabMain.TabIndex = 0
        Me.TabMain.Text = "Główna"
        Me.TabMain.UseVisualStyleBackColor = True
        '
        'ExportPaymamentsFromOptToPcm
        '
        Me.ExportPaymamentsFromOptToPcm.AutoSize = True
        Me.ExportPaymamentsFromOptToPcm.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExportPaymamentsFromOptToPcm.Location = New System.Drawing.Point(322, 120)
        Me.ExportPaymamentsFromOptToPcm.Name = "ExportPaymamentsFromOptToPcm"
        Me.ExportPaymamentsFromOptToPcm.Size = New System.Drawing.Size(61, 13)
        Me.ExportPaymamentsFromOptToPcm.TabIndex = 22
        Me.ExportPaymamentsFromOptToPcm.TabStop = True
        Me.ExportPaymamentsFromOptToPcm.Text = "Podejrzyj →"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(10, 269)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(417, 17)
        Me.CheckBox6.TabIndex = 21
        Me.CheckBox6.Text = "Odśwież rejestr sprzedaży zawartościami dokumentów zmodyfikowanych."
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Checked = True
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Red
        Me.CheckBox5.Location = New System.Drawing.Point(10, 142)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(349, 17)
        Me.CheckBox5.TabIndex = 20
        Me.CheckBox5.Text = "Stawki na igrekach i różnice na maina lub dokumentach różnicowych."
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Enabled = False
        Me.CheckBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(10, 246)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(200, 17)
        Me.CheckBox4.TabIndex = 19
        Me.CheckBox4.Text = "Różnica tekst/słownie porównywanie."
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Enabled = False
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(10, 230)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(284, 17)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Text = "Wyszukaj ze słownika identyfikator logo urzędu."
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(10, 214)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(312, 17)
        Me.CheckBox2.TabIndex = 17
        Me.CheckBox2.Text = "Zmień logo na rocznie - zmieniamy DocMap.Field.PCM logo."
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(10, 198)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(312, 17)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Text = "Export płatności po 80 urząd to 80 urząd 40 numer rozliczyć na ok."
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckRozliczeniaEksportToPcm
        '
        Me.CheckRozliczeniaEksportToPcm.AutoSize = True
        Me.CheckRozliczeniaEksportToPcm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckRozliczeniaEksportToPcm.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckRozliczeniaEksportToPcm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckRozliczeniaEksportToPcm.Location = New System.Drawing.Point(10, 118)
        Me.CheckRozliczeniaEksportToPcm.Name = "CheckRozliczeniaEksportToPcm"
        Me.CheckRozliczeniaEksportToPcm.Size = New System.Drawing.Size(318, 17)
        Me.CheckRozliczeniaEksportToPcm.TabIndex = 15
        Me.CheckRozliczeniaEksportToPcm.Text = "Eksportuj płatności z syncPayments na konta OPT->PCM"
        Me.CheckRozliczeniaEksportToPcm.UseVisualStyleBackColor = True
        '
        'CheckRozliczenia
        '
        Me.CheckRozliczenia.AutoSize = True
        Me.CheckRozliczenia.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckRozliczenia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckRozliczenia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckRozliczenia.Location = New System.Drawing.Point(10, 102)
        Me.CheckRozliczenia.Name = "CheckRozliczenia"
        Me.CheckRozliczenia.Size = New System.Drawing.Size(303, 17)
        Me.CheckRozliczenia.TabIndex = 14
        Me.CheckRozliczenia.Text = "Synchroniacja płatności na nietypowe konta kasa/bank."
        Me.CheckRozliczenia.UseVisualStyleBackColor = True
        '
        'CheckSyncContactsAll
        '
        Me.CheckSyncContactsAll.AutoSize = True
        Me.CheckSyncContactsAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckSyncContactsAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckSyncContactsAll.Location = New System.Drawing.Point(10, 166)
        Me.CheckSyncContactsAll.Name = "CheckSyncContactsAll"
        Me.CheckSyncContactsAll.Size = New System.Drawing.Size(363, 17)
        Me.CheckSyncContactsAll.TabIndex = 12
        Me.CheckSyncContactsAll.Text = "Uzupełnij brakujące dane nabywców (syncContacts - odjętych rozliczeń zaliczkowych" & _
    ")."
        Me.CheckSyncContactsAll.UseVisualStyleBackColor = True
        '
        'CheckKasowe
        '
        Me.CheckKasowe.AutoSize = True
        Me.CheckKasowe.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckKasowe.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckKasowe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckKasowe.Location = New System.Drawing.Point(10, 86)
        Me.CheckKasowe.Name = "CheckKasowe"
        Me.CheckKasowe.Size = New System.Drawing.Size(280, 17)
        Me.CheckKasowe.TabIndex = 10
        Me.CheckKasowe.Text = "Dolicz dokumenty kasowe do eksportu z systemu gro."
        Me.CheckKasowe.UseVisualStyleBackColor = True
        '
        'CheckInneRozchod
        '
        Me.CheckInneRozchod.AutoSize = True
        Me.CheckInneRozchod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckInneRozchod.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckInneRozchod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckInneRozchod.Location = New System.Drawing.Point(10, 62)
        Me.CheckInneRozchod.Name = "CheckInneRozchod"
        Me.CheckInneRozchod.Size = New System.Drawing.Size(378, 17)
        Me.CheckInneRozchod.TabIndex = 9
        Me.CheckInneRozchod.Text = "Utwórz, wyślij i zatwierdź dokumenty w systemie Inde.fi (inne rozchody z kont wid" & _
    "zialnych)."
        Me.CheckInneRozchod.UseVisualStyleBackColor = True
        '
        'CheckInnePrzychod
        '
        Me.CheckInnePrzychod.AutoSize = True
        Me.CheckInnePrzychod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckInnePrzychod.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckInnePrzychod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckInnePrzychod.Location = New System.Drawing.Point(10, 46)
        Me.CheckInnePrzychod.Name = "CheckInnePrzychod"
        Me.CheckInnePrzychod.Size = New System.Drawing.Size(341, 17)
        Me.CheckInnePrzychod.TabIndex = 8
        Me.CheckInnePrzychod.Text = "Utwórz, wyślij i zatwierdź dokumenty w systemie Inde.fi (inne przychody w systemi" & _
    "e PCM)."
        Me.CheckInnePrzychod.UseVisualStyleBackColor = True
        '
        'CheckVatZakup
        '
        Me.CheckVatZakup.AutoSize = True
        Me.CheckVatZakup.Checked = True
        Me.CheckVatZakup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckVatZakup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckVatZakup.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckVatZakup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckVatZakup.Location = New System.Drawing.Point(10, 24)
        Me.CheckVatZakup.Name = "CheckVatZakup"
        Me.CheckVatZakup.Size = New System.Drawing.Size(318, 17)
        Me.CheckVatZakup.TabIndex = 7
        Me.CheckVatZakup.Text = "Eksportuj dokumenty zakupowe (rejestr zakupu, Inde.fi faktury kosztowe)"
        Me.CheckVatZakup.UseVisualStyleBackColor = True
        '
        'CheckVatSprzedaz
        '
        Me.CheckVatSprzedaz.AutoSize = True
        Me.CheckVatSprzedaz.Checked = True
        Me.CheckVatSprzedaz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckVatSprzedaz.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckVatSprzedaz.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckVatSprzedaz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckVatSprzedaz.Location = New System.Drawing.Point(10, 8)
        Me.CheckVatSprzedaz.Name = "CheckVatSprzedaz"
        Me.CheckVatSprzedaz.Size = New System.Drawing.Size(331, 17)
        Me.CheckVatSprzedaz.TabIndex = 6
        Me.CheckVatSprzedaz.Text = "Eksportuj dokumenty sprzedaży (rejestr sprzedaży, Inde.fi faktury sprzedaży)."
        Me.CheckVatSprzedaz.UseVisualStyleBackColor = True
        '
        'CheckSyncContacts
        '
        Me.CheckSyncContacts.AutoSize = True
        Me.CheckSyncContacts.Checked = True
        Me.CheckSyncContacts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckSyncContacts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckSyncContacts.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckSyncContacts.Location = New System.Drawing.Point(10, 182)
        Me.CheckSyncContacts.Name = "CheckSyncContacts"
        Me.CheckSyncContacts.Size = New System.Drawing.Size(391, 17)
        Me.CheckSyncContacts.TabIndex = 4
        Me.CheckSyncContacts.Text = "Synchronizuj podmioty gospodarcze sprzedawców/nabywców do modelu OPT (insertCont" & _
    "act.xml)."
        Me.CheckSyncContacts.UseVisualStyleBackColor = True
        '
        'TabPageConnections
        '
        Me.TabPageConnections.Controls.Add(Me.dgStationList)
        Me.TabPageConnections.Controls.Add(Me.ToolStripStations)
        Me.TabPageConnections.Location = New System.Drawing.Point(4, 23)
        Me.TabPageConnections.Name = "TabPageConnections"
        Me.TabPageConnections.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConnections.Size = New System.Drawing.Size(946, 344)
        Me.TabPageConnections.TabIndex = 3
        Me.TabPageConnections.Text = "Bazy danych"
        Me.TabPageConnections.UseVisualStyleBackColor = True
        '
        'dgStationList
        '
        Me.dgStationList.BackgroundColor = System.Drawing.Color.White
        Me.dgStationList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgStationList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgStationList.Location = New System.Drawing.Point(3, 28)
        Me.dgStationList.Name = "dgStationList"
        Me.dgStationList.Size = New System.Drawing.Size(940, 313)
        Me.dgStationList.TabIndex = 0
        '
        'ToolStripStations
        '
        Me.ToolStripStations.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripStations.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripStations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStationsBtnSave, Me.ToolStripStationsBtnHelp, Me.ToolStripSeparator16, Me.ToolStripStationsBtnConnection, Me.ToolStripStationsBtnCheckConnections, Me.ToolStripStationsBtnSetAsDefaultCs, Me.ToolStripSeparator17, Me.ToolStripStationsBtnReloadConfig, Me.ToolStripButtonInddefiStations, Me.ToolStripButtonContactsPair})
        Me.ToolStripStations.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripStations.Name = "ToolStripStations"
        Me.ToolStripStations.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripStations.Size = New System.Drawing.Size(940, 25)
        Me.ToolStripStations.TabIndex = 1
        Me.ToolStripStations.Text = "ToolStrip3"
        '
        'ToolStripStationsBtnSave
        '
        Me.ToolStripStationsBtnSave.Image = Global.App.AppResources.database_save
        Me.ToolStripStationsBtnSave.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripStationsBtnSave.Name = "ToolStripStationsBtnSave"
        Me.ToolStripStationsBtnSave.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripStationsBtnSave.Text = "Zapisz"
        '
        'ToolStripStationsBtnHelp
        '
        Me.ToolStripStationsBtnHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripStationsBtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStationsBtnHelp.Enabled = False
        Me.ToolStripStationsBtnHelp.Image = CType(resources.GetObject("ToolStripStationsBtnHelp.Image"), System.Drawing.Image)
        Me.ToolStripStationsBtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStationsBtnHelp.Name = "ToolStripStationsBtnHelp"
        Me.ToolStripStationsBtnHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripStationsBtnHelp.Text = "Pomoc"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripStationsBtnConnection
        '
        Me.ToolStripStationsBtnConnection.Image = Global.App.AppResources.database_gear
        Me.ToolStripStationsBtnConnection.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStationsBtnConnection.Name = "ToolStripStationsBtnConnection"
        Me.ToolStripStationsBtnConnection.Size = New System.Drawing.Size(151, 22)
        Me.ToolStripStationsBtnConnection.Text = "Konfiguracja połączeń"
        '
        'ToolStripStationsBtnCheckConnections
        '
        Me.ToolStripStationsBtnCheckConnections.Image = Global.App.AppResources.database_refresh
        Me.ToolStripStationsBtnCheckConnections.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStationsBtnCheckConnections.Name = "ToolStripStationsBtnCheckConnections"
        Me.ToolStripStationsBtnCheckConnections.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripStationsBtnCheckConnections.Text = "Sprawdź połączenia"
        '
        'ToolStripStationsBtnSetAsDefaultCs
        '
        Me.ToolStripStationsBtnSetAsDefaultCs.Image = Global.App.AppResources.database_lightning
        Me.ToolStripStationsBtnSetAsDefaultCs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStationsBtnSetAsDefaultCs.Name = "ToolStripStationsBtnSetAsDefaultCs"
        Me.ToolStripStationsBtnSetAsDefaultCs.Size = New System.Drawing.Size(136, 22)
        Me.ToolStripStationsBtnSetAsDefaultCs.Text = "Uczyń domyślnym"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripStationsBtnReloadConfig
        '
        Me.ToolStripStationsBtnReloadConfig.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripStationsBtnReloadConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStationsBtnReloadConfig.Image = Global.App.AppResources.database_refresh
        Me.ToolStripStationsBtnReloadConfig.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripStationsBtnReloadConfig.Name = "ToolStripStationsBtnReloadConfig"
        Me.ToolStripStationsBtnReloadConfig.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripStationsBtnReloadConfig.Text = "Przeładuj"
        '
        'ToolStripButtonInddefiStations
        '
        Me.ToolStripButtonInddefiStations.Image = Global.App.AppResources.database_gear
        Me.ToolStripButtonInddefiStations.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonInddefiStations.Name = "ToolStripButtonInddefiStations"
        Me.ToolStripButtonInddefiStations.Size = New System.Drawing.Size(245, 22)
        Me.ToolStripButtonInddefiStations.Text = "Konfiguracja połączeń Indefi.pl global"
        Me.ToolStripButtonInddefiStations.ToolTipText = "Tabela indefi.stations - konfiguracja globalnych połączeń dla wszystkich baz. Tab" & _
    "ele są dzielone za pomocą połączenia crossDatabaseProvider z głównej bazy CDN_OP" & _
    "T_Main do bazy danej systemu IND."
        '
        'ToolStripButtonContactsPair
        '
        Me.ToolStripButtonContactsPair.Image = Global.App.AppResources.book_open
        Me.ToolStripButtonContactsPair.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonContactsPair.Name = "ToolStripButtonContactsPair"
        Me.ToolStripButtonContactsPair.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripButtonContactsPair.Size = New System.Drawing.Size(132, 22)
        Me.ToolStripButtonContactsPair.Text = "Sparuj kontrahentów"
        '
        'TabTypDocs
        '
        Me.TabTypDocs.Controls.Add(Me.DocPcmGrid)
        Me.TabTypDocs.Controls.Add(Me.Panel4)
        Me.TabTypDocs.Controls.Add(Me.ToolStripDocTyps)
        Me.TabTypDocs.ImageKey = "2.ico"
        Me.TabTypDocs.Location = New System.Drawing.Point(4, 23)
        Me.TabTypDocs.Name = "TabTypDocs"
        Me.TabTypDocs.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTypDocs.Size = New System.Drawing.Size(946, 344)
        Me.TabTypDocs.TabIndex = 5
        Me.TabTypDocs.Text = "Typy domyślne dokumentów PCM"
        Me.TabTypDocs.ToolTipText = "tabela ustawień sql"
        Me.TabTypDocs.UseVisualStyleBackColor = True
        '
        'DocPcmGrid
        '
        Me.DocPcmGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DocPcmGrid.BackgroundColor = System.Drawing.Color.White
        Me.DocPcmGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DocPcmGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocPcmGrid.Location = New System.Drawing.Point(3, 28)
        Me.DocPcmGrid.Name = "dgDocPcm"
        Me.DocPcmGrid.Size = New System.Drawing.Size(940, 205)
        Me.DocPcmGrid.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TextBoxInfoTypDocs)
        Me.Panel4.Controls.Add(Me.TextBoxdgDocPcmInfo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 233)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(940, 108)
        Me.Panel4.TabIndex = 4
        Me.Panel4.Visible = False
        '
        'TextBoxInfoTypDocs
        '
        Me.TextBoxInfoTypDocs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxInfoTypDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxInfoTypDocs.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxInfoTypDocs.Multiline = True
        Me.TextBoxInfoTypDocs.Name = "TextBoxInfoTypDocs"
        Me.TextBoxInfoTypDocs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxInfoTypDocs.Size = New System.Drawing.Size(940, 79)
        Me.TextBoxInfoTypDocs.TabIndex = 0
        Me.TextBoxInfoTypDocs.Text = resources.GetString("TextBoxInfoTypDocs.Text")
        Me.TextBoxInfoTypDocs.Visible = False
        '
        'TextBoxdgDocPcmInfo
        '
        Me.TextBoxdgDocPcmInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxdgDocPcmInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextBoxdgDocPcmInfo.Location = New System.Drawing.Point(0, 79)
        Me.TextBoxdgDocPcmInfo.Multiline = True
        Me.TextBoxdgDocPcmInfo.Name = "TextBoxdgDocPcmInfo"
        Me.TextBoxdgDocPcmInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxdgDocPcmInfo.Size = New System.Drawing.Size(940, 29)
        Me.TextBoxdgDocPcmInfo.TabIndex = 1
        Me.TextBoxdgDocPcmInfo.Visible = False
        '
        'ToolStripDocTyps
        '
        Me.ToolStripDocTyps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripDocTyps.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripDocTyps.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonLoadDocsTypes, Me.ToolStripButton4, Me.ToolStripSeparator10, Me.ToolStripButtonSaveDocsTypes, Me.ToolStripSeparator3, Me.PrintToolStripButton, Me.HelpToolStripButton, Me.ToolStripSeparator9, Me.ToolStripButton11, Me.ToolStripLabelInfo, Me.ToolStripButton14, Me.ToolStripSeparator18, Me.ToolStripButtonMacroDocs, Me.ToolStripSeparator23, Me.ToolStripComboBox1})
        Me.ToolStripDocTyps.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripDocTyps.Name = "ToolStripDocTyps"
        Me.ToolStripDocTyps.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripDocTyps.Size = New System.Drawing.Size(940, 25)
        Me.ToolStripDocTyps.TabIndex = 3
        Me.ToolStripDocTyps.Text = "toolstrip1"
        '
        'ToolStripButtonLoadDocsTypes
        '
        Me.ToolStripButtonLoadDocsTypes.Image = Global.App.AppResources.database_go
        Me.ToolStripButtonLoadDocsTypes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLoadDocsTypes.Name = "ToolStripButtonLoadDocsTypes"
        Me.ToolStripButtonLoadDocsTypes.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonLoadDocsTypes.Text = "Załaduj"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripButton4.Image = Global.App.AppResources.database_go
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripButton4.Text = "Pobierz domyślne typy dokumentów PCM"
        Me.ToolStripButton4.ToolTipText = "Ta akcja zawiera się w akcjach początkowych systemu!"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonSaveDocsTypes
        '
        Me.ToolStripButtonSaveDocsTypes.Image = Global.App.AppResources.database_save
        Me.ToolStripButtonSaveDocsTypes.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButtonSaveDocsTypes.Name = "ToolStripButtonSaveDocsTypes"
        Me.ToolStripButtonSaveDocsTypes.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButtonSaveDocsTypes.Text = "Zapisz"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(62, 22)
        Me.PrintToolStripButton.Text = "Drukuj"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Pomoc"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton11.Image = Global.App.AppResources.database_add
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripButton11.Text = "Utwórz nowy magazyn"
        Me.ToolStripButton11.ToolTipText = "Ta akcja zawiera się w akcjach początkowych systemu!"
        '
        'ToolStripLabelInfo
        '
        Me.ToolStripLabelInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabelInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripLabelInfo.Name = "ToolStripLabelInfo"
        Me.ToolStripLabelInfo.Size = New System.Drawing.Size(80, 24)
        Me.ToolStripLabelInfo.Text = "ToolStripLabel1"
        Me.ToolStripLabelInfo.Visible = False
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.ForeColor = System.Drawing.Color.Red
        Me.ToolStripButton14.Image = Global.App.AppResources.database_link
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripButton14.Text = "Mapowanie"
        Me.ToolStripButton14.ToolTipText = "Ta akcja zawiera się w akcjach początkowych systemu!"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonMacroDocs
        '
        Me.ToolStripButtonMacroDocs.Image = Global.App.AppResources.database_gear
        Me.ToolStripButtonMacroDocs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMacroDocs.Name = "ToolStripButtonMacroDocs"
        Me.ToolStripButtonMacroDocs.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButtonMacroDocs.Text = "MabPCM"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"Dowolna wartość", "Wartość powtarzana tylko raz", "Duplikaty", "SZRMNr", "SYMBOL", "PCM_NR_OKRESU, Numer tylko z tego roku", "PCM_NR_OKRESU_naliczanie, Numer tylko z tego roku", "Puste wartości", ""})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 25)
        Me.ToolStripComboBox1.Text = "ToolStripComboBox1"
        '
        'TabData
        '
        Me.TabData.Controls.Add(Me.SplitContainer1)
        Me.TabData.Controls.Add(Me.ToolStripData)
        Me.TabData.Location = New System.Drawing.Point(4, 23)
        Me.TabData.Name = "TabData"
        Me.TabData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabData.Size = New System.Drawing.Size(946, 344)
        Me.TabData.TabIndex = 1
        Me.TabData.Text = "Model"
        Me.TabData.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 33)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgListTables)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStripDGlist)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStripBottomSum)
        Me.SplitContainer1.Size = New System.Drawing.Size(940, 308)
        Me.SplitContainer1.SplitterDistance = 174
        Me.SplitContainer1.TabIndex = 2
        '
        'dgListTables
        '
        Me.dgListTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgListTables.BackgroundColor = System.Drawing.Color.White
        Me.dgListTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgListTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListTables.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListTables.Location = New System.Drawing.Point(0, 30)
        Me.dgListTables.Name = "dgListTables"
        Me.dgListTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgListTables.Size = New System.Drawing.Size(174, 278)
        Me.dgListTables.TabIndex = 2
        '
        'ToolStripDGlist
        '
        Me.ToolStripDGlist.AutoSize = False
        Me.ToolStripDGlist.BackColor = System.Drawing.Color.White
        Me.ToolStripDGlist.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripDGlist.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripDGlist.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripDGlist.Name = "ToolStripDGlist"
        Me.ToolStripDGlist.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripDGlist.Size = New System.Drawing.Size(174, 30)
        Me.ToolStripDGlist.TabIndex = 3
        Me.ToolStripDGlist.Text = "ToolStrip3"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DataGrid)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ToolStripDG)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.RecordsGrid)
        Me.SplitContainer2.Size = New System.Drawing.Size(762, 278)
        Me.SplitContainer2.SplitterDistance = 197
        Me.SplitContainer2.TabIndex = 6
        '
        'DataGrid
        '
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.Location = New System.Drawing.Point(0, 30)
        Me.DataGrid.Name = "dg"
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGrid.Size = New System.Drawing.Size(762, 167)
        Me.DataGrid.TabIndex = 1
        '
        'ToolStripDG
        '
        Me.ToolStripDG.AutoSize = False
        Me.ToolStripDG.BackColor = System.Drawing.Color.White
        Me.ToolStripDG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripDG.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripDG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripDGfindCols, Me.ToolStripLabel4, Me.ToolStripTextBoxDgFind, Me.ToolStripButton8, Me.ToolStripDropDownButton1})
        Me.ToolStripDG.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripDG.Name = "ToolStripDG"
        Me.ToolStripDG.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripDG.Size = New System.Drawing.Size(762, 30)
        Me.ToolStripDG.TabIndex = 2
        Me.ToolStripDG.Text = "ToolStrip3"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(55, 27)
        Me.ToolStripLabel2.Text = "Kolumna:"
        '
        'ToolStripDGfindCols
        '
        Me.ToolStripDGfindCols.Name = "ToolStripDGfindCols"
        Me.ToolStripDGfindCols.Size = New System.Drawing.Size(150, 30)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(39, 27)
        Me.ToolStripLabel4.Text = "Wartość:"
        '
        'ToolStripTextBoxDgFind
        '
        Me.ToolStripTextBoxDgFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBoxDgFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.ToolStripTextBoxDgFind.Name = "ToolStripTextBoxDgFind"
        Me.ToolStripTextBoxDgFind.Size = New System.Drawing.Size(200, 30)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = Global.App.AppResources.AdmTmpl_616x16
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(61, 27)
        Me.ToolStripButton8.Text = "Szukaj"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SumujZaznaczaneToolStripMenuItem, Me.PodsumujRekordyToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = Global.App.AppResources.shell32_1675216x16
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(66, 27)
        Me.ToolStripDropDownButton1.Text = "Sumuj"
        '
        'SumujZaznaczaneToolStripMenuItem
        '
        Me.SumujZaznaczaneToolStripMenuItem.Name = "SumujZaznaczaneToolStripMenuItem"
        Me.SumujZaznaczaneToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SumujZaznaczaneToolStripMenuItem.Text = "Sumuj zaznaczane"
        '
        'PodsumujRekordyToolStripMenuItem
        '
        Me.PodsumujRekordyToolStripMenuItem.Name = "PodsumujRekordyToolStripMenuItem"
        Me.PodsumujRekordyToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PodsumujRekordyToolStripMenuItem.Text = "Podsumuj rekordy"
        '
        'RecordsGrid
        '
        Me.RecordsGrid.BackgroundColor = System.Drawing.Color.White
        Me.RecordsGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.Location = New System.Drawing.Point(0, 0)
        Me.RecordsGrid.Name = "dgp"
        Me.RecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.RecordsGrid.Size = New System.Drawing.Size(762, 77)
        Me.RecordsGrid.TabIndex = 5
        '
        'ToolStripBottomSum
        '
        Me.ToolStripBottomSum.AutoSize = False
        Me.ToolStripBottomSum.BackColor = System.Drawing.Color.White
        Me.ToolStripBottomSum.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStripBottomSum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripBottomSum.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripBottomSum.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3})
        Me.ToolStripBottomSum.Location = New System.Drawing.Point(0, 278)
        Me.ToolStripBottomSum.Name = "ToolStripBottomSum"
        Me.ToolStripBottomSum.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripBottomSum.Size = New System.Drawing.Size(762, 30)
        Me.ToolStripBottomSum.TabIndex = 4
        Me.ToolStripBottomSum.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(40, 27)
        Me.ToolStripLabel3.Text = "Suma:"
        '
        'ToolStripData
        '
        Me.ToolStripData.AutoSize = False
        Me.ToolStripData.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripData.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripData.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripData.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator5, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.toolStripSeparator8, Me.PrintToolStripButton1, Me.toolStripSeparator7, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.HelpToolStripButton1, Me.ToolStripSeparator11})
        Me.ToolStripData.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripData.Name = "ToolStripData"
        Me.ToolStripData.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripData.Size = New System.Drawing.Size(940, 30)
        Me.ToolStripData.TabIndex = 0
        Me.ToolStripData.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DaneWyjścioweToolStripMenuItem, Me.ToolStripSeparator2, Me.PobierzDaneSprzedażyToolStripMenuItem, Me.PobierzDokumentyMagazynToolStripMenuItem, Me.PobierzKontrahentówToolStripMenuItem, Me.PobierzPłatnościToolStripMenuItem, Me.ToolStripSeparator1, Me.KoniguracjeToolStripMenuItem})
        Me.ToolStripButton1.Image = Global.App.AppResources.database_table
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripButton1.Text = "Model"
        '
        'DaneWyjścioweToolStripMenuItem
        '
        Me.DaneWyjścioweToolStripMenuItem.Name = "DaneWyjścioweToolStripMenuItem"
        Me.DaneWyjścioweToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.DaneWyjścioweToolStripMenuItem.Text = "Podsumowanie dokumentów"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(265, 6)
        '
        'PobierzDaneSprzedażyToolStripMenuItem
        '
        Me.PobierzDaneSprzedażyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem, Me.ToolStripSeparator4, Me.PobierzDaneSprzedażyToolStripMenuItem1, Me.PobierzDokumentRóżnicPoEksporcieToolStripMenuItem, Me.ToolStripSeparator19, Me.PobierzRaportyDoboweToolStripMenuItem})
        Me.PobierzDaneSprzedażyToolStripMenuItem.Image = Global.App.AppResources.database_gear
        Me.PobierzDaneSprzedażyToolStripMenuItem.Name = "PobierzDaneSprzedażyToolStripMenuItem"
        Me.PobierzDaneSprzedażyToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.PobierzDaneSprzedażyToolStripMenuItem.Text = "Pobierz dane sprzedaży i naliczań"
        '
        'PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem
        '
        Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem.Enabled = False
        Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem.Name = "PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem"
        Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem.Size = New System.Drawing.Size(346, 22)
        Me.PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem.Text = "Podsumowanie dokumentów w rozbiciu na stawki"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(343, 6)
        '
        'PobierzDaneSprzedażyToolStripMenuItem1
        '
        Me.PobierzDaneSprzedażyToolStripMenuItem1.Image = Global.App.AppResources.database_go
        Me.PobierzDaneSprzedażyToolStripMenuItem1.Name = "PobierzDaneSprzedażyToolStripMenuItem1"
        Me.PobierzDaneSprzedażyToolStripMenuItem1.Size = New System.Drawing.Size(346, 22)
        Me.PobierzDaneSprzedażyToolStripMenuItem1.Text = "Pobierz dane sprzedaży i naliczań - ścieżka asynchroniczna"
        '
        'PobierzDokumentRóżnicPoEksporcieToolStripMenuItem
        '
        Me.PobierzDokumentRóżnicPoEksporcieToolStripMenuItem.Name = "PobierzDokumentRóżnicPoEksporcieToolStripMenuItem"
        Me.PobierzDokumentRóżnicPoEksporcieToolStripMenuItem.Size = New System.Drawing.Size(346, 22)
        Me.PobierzDokumentRóżnicPoEksporcieToolStripMenuItem.Text = "Pobierz dokument różnic celnych po eksporcie maina z OPT"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(343, 6)
        '
        'PobierzRaportyDoboweToolStripMenuItem
        '
        Me.PobierzRaportyDoboweToolStripMenuItem.Name = "PobierzRaportyDoboweToolStripMenuItem"
        Me.PobierzRaportyDoboweToolStripMenuItem.Size = New System.Drawing.Size(346, 22)
        Me.PobierzRaportyDoboweToolStripMenuItem.Text = "Pobierz raporty dobowe starszego typu RKBZ0 itd."
        '
        'PobierzDokumentyMagazynToolStripMenuItem
        '
        Me.PobierzDokumentyMagazynToolStripMenuItem.Enabled = False
        Me.PobierzDokumentyMagazynToolStripMenuItem.Name = "PobierzDokumentyMagazynToolStripMenuItem"
        Me.PobierzDokumentyMagazynToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.PobierzDokumentyMagazynToolStripMenuItem.Text = "Pobierz dokumenty magazynowe"
        '
        'PobierzKontrahentówToolStripMenuItem
        '
        Me.PobierzKontrahentówToolStripMenuItem.Enabled = False
        Me.PobierzKontrahentówToolStripMenuItem.Name = "PobierzKontrahentówToolStripMenuItem"
        Me.PobierzKontrahentówToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.PobierzKontrahentówToolStripMenuItem.Text = "Pobierz danych kontrahentów"
        '
        'PobierzPłatnościToolStripMenuItem
        '
        Me.PobierzPłatnościToolStripMenuItem.Name = "PobierzPłatnościToolStripMenuItem"
        Me.PobierzPłatnościToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.PobierzPłatnościToolStripMenuItem.Text = "Pobierz płatności z wybranego okresu"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(265, 6)
        '
        'KoniguracjeToolStripMenuItem
        '
        Me.KoniguracjeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlikCsvrejestrVATToolStripMenuItem, Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem, Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem, Me.ToolStripSeparator13, Me.PracaRozproszonaplikXMLToolStripMenuItem, Me.SzablonDlaRejestruVATSprzedażyToolStripMenuItem, Me.SzablonDlaRejestruVATZakupuToolStripMenuItem})
        Me.KoniguracjeToolStripMenuItem.ForeColor = System.Drawing.Color.DarkBlue
        Me.KoniguracjeToolStripMenuItem.Name = "KoniguracjeToolStripMenuItem"
        Me.KoniguracjeToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.KoniguracjeToolStripMenuItem.Text = "Konfiguracja eksportu danych PCM :: == "
        '
        'PlikCsvrejestrVATToolStripMenuItem
        '
        Me.PlikCsvrejestrVATToolStripMenuItem.Enabled = False
        Me.PlikCsvrejestrVATToolStripMenuItem.Name = "PlikCsvrejestrVATToolStripMenuItem"
        Me.PlikCsvrejestrVATToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.PlikCsvrejestrVATToolStripMenuItem.Text = "CSV - plik, XML - synchroniacja z programem NowyXml"
        '
        'PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem
        '
        Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem.Image = Global.App.AppResources.mmcndmgr_3058216x16
        Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem.Name = "PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem"
        Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem.Text = "Pobierz i załaduj szablon danych wyjściowych do OPTimy 2013 R2 Briritix"
        '
        'PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem
        '
        Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem.Image = Global.App.AppResources.mmcndmgr_3058216x16
        Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem.Name = "PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem"
        Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem.Text = "Pobierz i zapisz domyślny szablon danych wyjściowych do OPTimy 2013 R2 >> Templat" & _
    "es"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(424, 6)
        '
        'PracaRozproszonaplikXMLToolStripMenuItem
        '
        Me.PracaRozproszonaplikXMLToolStripMenuItem.Enabled = False
        Me.PracaRozproszonaplikXMLToolStripMenuItem.Name = "PracaRozproszonaplikXMLToolStripMenuItem"
        Me.PracaRozproszonaplikXMLToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.PracaRozproszonaplikXMLToolStripMenuItem.Text = "Praca rozproszona, rejestry w formacie XML, import przez proces Melsarexa."
        '
        'SzablonDlaRejestruVATSprzedażyToolStripMenuItem
        '
        Me.SzablonDlaRejestruVATSprzedażyToolStripMenuItem.Name = "SzablonDlaRejestruVATSprzedażyToolStripMenuItem"
        Me.SzablonDlaRejestruVATSprzedażyToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.SzablonDlaRejestruVATSprzedażyToolStripMenuItem.Text = "Format eksportu rejestru VAT sprzedaży, ⌂ SV z aktywną ścieżką danych."
        '
        'SzablonDlaRejestruVATZakupuToolStripMenuItem
        '
        Me.SzablonDlaRejestruVATZakupuToolStripMenuItem.Name = "SzablonDlaRejestruVATZakupuToolStripMenuItem"
        Me.SzablonDlaRejestruVATZakupuToolStripMenuItem.Size = New System.Drawing.Size(427, 22)
        Me.SzablonDlaRejestruVATZakupuToolStripMenuItem.Text = "Format eksportu rejestru VAT zakupu, ⌂ SV z aktywną ścieżką danych."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRejestruVATDoOptimyToolStripMenuItem, Me.ToolStripSeparator12, Me.DoPlikuCsvToolStripMenuItem, Me.DoPlikuXmlToolStripMenuItem, Me.DoPliToolStripMenuItem})
        Me.ToolStripButton2.Image = Global.App.AppResources.database_save
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(86, 27)
        Me.ToolStripButton2.Text = "Zapisz do"
        '
        'ExportRejestruVATDoOptimyToolStripMenuItem
        '
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Name = "ExportRejestruVATDoOptimyToolStripMenuItem"
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Text = "Export rejestru VAT do OPTimy 2013 R2"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(234, 6)
        '
        'DoPlikuCsvToolStripMenuItem
        '
        Me.DoPlikuCsvToolStripMenuItem.Name = "DoPlikuCsvToolStripMenuItem"
        Me.DoPlikuCsvToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.DoPlikuCsvToolStripMenuItem.Text = "Do plików wymiany csv"
        '
        'DoPlikuXmlToolStripMenuItem
        '
        Me.DoPlikuXmlToolStripMenuItem.Name = "DoPlikuXmlToolStripMenuItem"
        Me.DoPlikuXmlToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.DoPlikuXmlToolStripMenuItem.Text = "Do plików wymiany xml."
        '
        'DoPliToolStripMenuItem
        '
        Me.DoPliToolStripMenuItem.Name = "DoPliToolStripMenuItem"
        Me.DoPliToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.DoPliToolStripMenuItem.Text = "Do pli"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.XMLSygnitywersjaXMLToolStripMenuItem, Me.XMLPracaZdalnaToolStripMenuItem, Me.CSVPlikRejestruVATToolStripMenuItem})
        Me.ToolStripButton3.Image = Global.App.AppResources.database_go
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(72, 27)
        Me.ToolStripButton3.Text = "Załaduj"
        '
        'XMLSygnitywersjaXMLToolStripMenuItem
        '
        Me.XMLSygnitywersjaXMLToolStripMenuItem.Enabled = False
        Me.XMLSygnitywersjaXMLToolStripMenuItem.Name = "XMLSygnitywersjaXMLToolStripMenuItem"
        Me.XMLSygnitywersjaXMLToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.XMLSygnitywersjaXMLToolStripMenuItem.Text = "XML Sygnity(wersja XML)"
        '
        'XMLPracaZdalnaToolStripMenuItem
        '
        Me.XMLPracaZdalnaToolStripMenuItem.Name = "XMLPracaZdalnaToolStripMenuItem"
        Me.XMLPracaZdalnaToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.XMLPracaZdalnaToolStripMenuItem.Text = "XML - praca zdalna"
        '
        'CSVPlikRejestruVATToolStripMenuItem
        '
        Me.CSVPlikRejestruVATToolStripMenuItem.Name = "CSVPlikRejestruVATToolStripMenuItem"
        Me.CSVPlikRejestruVATToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CSVPlikRejestruVATToolStripMenuItem.Text = "csv - plik rejestru VAT"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 30)
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Enabled = False
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.OpenToolStripButton.Text = "Otwórz"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Enabled = False
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.SaveToolStripButton.Text = "Zapisz"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripSeparator8.Size = New System.Drawing.Size(6, 30)
        '
        'PrintToolStripButton1
        '
        Me.PrintToolStripButton1.ForeColor = System.Drawing.Color.Black
        Me.PrintToolStripButton1.Image = CType(resources.GetObject("PrintToolStripButton1.Image"), System.Drawing.Image)
        Me.PrintToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton1.Name = "PrintToolStripButton1"
        Me.PrintToolStripButton1.Size = New System.Drawing.Size(62, 27)
        Me.PrintToolStripButton1.Text = "Drukuj"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Enabled = False
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.CutToolStripButton.Text = "Wytnij"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Enabled = False
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.CopyToolStripButton.Text = "Kopiuj"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Enabled = False
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.PasteToolStripButton.Text = "Wklej"
        '
        'HelpToolStripButton1
        '
        Me.HelpToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton1.Enabled = False
        Me.HelpToolStripButton1.Image = CType(resources.GetObject("HelpToolStripButton1.Image"), System.Drawing.Image)
        Me.HelpToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton1.Name = "HelpToolStripButton1"
        Me.HelpToolStripButton1.Size = New System.Drawing.Size(23, 27)
        Me.HelpToolStripButton1.Text = "Pomoc"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 30)
        '
        'TabTranslation
        '
        Me.TabTranslation.Controls.Add(Me.dgMaps)
        Me.TabTranslation.Controls.Add(Me.ToolStripMaps)
        Me.TabTranslation.Location = New System.Drawing.Point(4, 23)
        Me.TabTranslation.Name = "TabTranslation"
        Me.TabTranslation.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTranslation.Size = New System.Drawing.Size(946, 344)
        Me.TabTranslation.TabIndex = 4
        Me.TabTranslation.Text = "Mapowanie"
        Me.TabTranslation.UseVisualStyleBackColor = True
        '
        'dgMaps
        '
        Me.dgMaps.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgMaps.BackgroundColor = System.Drawing.Color.White
        Me.dgMaps.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgMaps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgMaps.Location = New System.Drawing.Point(3, 28)
        Me.dgMaps.Name = "dgMaps"
        Me.dgMaps.Size = New System.Drawing.Size(940, 313)
        Me.dgMaps.TabIndex = 4
        '
        'ToolStripMaps
        '
        Me.ToolStripMaps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripMaps.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMaps.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton9, Me.ToolStripSeparator14, Me.ToolStripLabelMapsName, Me.ToolStripButton10, Me.ToolStripSeparator15, Me.ToolStripButton12, Me.ToolStripButton13})
        Me.ToolStripMaps.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripMaps.Name = "ToolStripMaps"
        Me.ToolStripMaps.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripMaps.Size = New System.Drawing.Size(940, 25)
        Me.ToolStripMaps.TabIndex = 5
        Me.ToolStripMaps.Text = "ToolStrip3"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RVSToolStripMenuItem, Me.RVZToolStripMenuItem, Me.EDPToolStripMenuItem, Me.EDKToolStripMenuItem, Me.RKBToolStripMenuItem})
        Me.ToolStripButton9.Image = Global.App.AppResources.database
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripButton9.Text = "Załaduj"
        '
        'RVSToolStripMenuItem
        '
        Me.RVSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAINToolStripMenuItem, Me.POSToolStripMenuItem, Me.PAYToolStripMenuItem})
        Me.RVSToolStripMenuItem.Name = "RVSToolStripMenuItem"
        Me.RVSToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.RVSToolStripMenuItem.Text = "RVS"
        '
        'MAINToolStripMenuItem
        '
        Me.MAINToolStripMenuItem.Name = "MAINToolStripMenuItem"
        Me.MAINToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.MAINToolStripMenuItem.Text = "MAIN"
        '
        'POSToolStripMenuItem
        '
        Me.POSToolStripMenuItem.Name = "POSToolStripMenuItem"
        Me.POSToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.POSToolStripMenuItem.Text = "POS"
        '
        'PAYToolStripMenuItem
        '
        Me.PAYToolStripMenuItem.Name = "PAYToolStripMenuItem"
        Me.PAYToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.PAYToolStripMenuItem.Text = "PAY"
        '
        'RVZToolStripMenuItem
        '
        Me.RVZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAINToolStripMenuItem1, Me.POSToolStripMenuItem1, Me.PAYToolStripMenuItem1})
        Me.RVZToolStripMenuItem.Name = "RVZToolStripMenuItem"
        Me.RVZToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.RVZToolStripMenuItem.Text = "RVZ"
        '
        'MAINToolStripMenuItem1
        '
        Me.MAINToolStripMenuItem1.Name = "MAINToolStripMenuItem1"
        Me.MAINToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.MAINToolStripMenuItem1.Text = "MAIN"
        '
        'POSToolStripMenuItem1
        '
        Me.POSToolStripMenuItem1.Name = "POSToolStripMenuItem1"
        Me.POSToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.POSToolStripMenuItem1.Text = "POS"
        '
        'PAYToolStripMenuItem1
        '
        Me.PAYToolStripMenuItem1.Name = "PAYToolStripMenuItem1"
        Me.PAYToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.PAYToolStripMenuItem1.Text = "PAY"
        '
        'EDPToolStripMenuItem
        '
        Me.EDPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAINToolStripMenuItem2, Me.POSToolStripMenuItem2})
        Me.EDPToolStripMenuItem.Name = "EDPToolStripMenuItem"
        Me.EDPToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.EDPToolStripMenuItem.Text = "EDP"
        '
        'MAINToolStripMenuItem2
        '
        Me.MAINToolStripMenuItem2.Name = "MAINToolStripMenuItem2"
        Me.MAINToolStripMenuItem2.Size = New System.Drawing.Size(103, 22)
        Me.MAINToolStripMenuItem2.Text = "MAIN"
        '
        'POSToolStripMenuItem2
        '
        Me.POSToolStripMenuItem2.Name = "POSToolStripMenuItem2"
        Me.POSToolStripMenuItem2.Size = New System.Drawing.Size(103, 22)
        Me.POSToolStripMenuItem2.Text = "POS"
        '
        'EDKToolStripMenuItem
        '
        Me.EDKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAINToolStripMenuItem3, Me.POSToolStripMenuItem3})
        Me.EDKToolStripMenuItem.Name = "EDKToolStripMenuItem"
        Me.EDKToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.EDKToolStripMenuItem.Text = "EDK"
        '
        'MAINToolStripMenuItem3
        '
        Me.MAINToolStripMenuItem3.Name = "MAINToolStripMenuItem3"
        Me.MAINToolStripMenuItem3.Size = New System.Drawing.Size(103, 22)
        Me.MAINToolStripMenuItem3.Text = "MAIN"
        '
        'POSToolStripMenuItem3
        '
        Me.POSToolStripMenuItem3.Name = "POSToolStripMenuItem3"
        Me.POSToolStripMenuItem3.Size = New System.Drawing.Size(103, 22)
        Me.POSToolStripMenuItem3.Text = "POS"
        '
        'RKBToolStripMenuItem
        '
        Me.RKBToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MAINToolStripMenuItem4})
        Me.RKBToolStripMenuItem.Name = "RKBToolStripMenuItem"
        Me.RKBToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.RKBToolStripMenuItem.Text = "RKB"
        '
        'MAINToolStripMenuItem4
        '
        Me.MAINToolStripMenuItem4.Name = "MAINToolStripMenuItem4"
        Me.MAINToolStripMenuItem4.Size = New System.Drawing.Size(103, 22)
        Me.MAINToolStripMenuItem4.Text = "MAIN"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelMapsName
        '
        Me.ToolStripLabelMapsName.Enabled = False
        Me.ToolStripLabelMapsName.Name = "ToolStripLabelMapsName"
        Me.ToolStripLabelMapsName.Size = New System.Drawing.Size(41, 22)
        Me.ToolStripLabelMapsName.Text = "RVZ..."
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.Image = Global.App.AppResources.database_save
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButton10.Text = "Zapisz"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Enabled = False
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "Pomoc"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Enabled = False
        Me.ToolStripButton13.ForeColor = System.Drawing.Color.Red
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(101, 22)
        Me.ToolStripButton13.Text = "Utwórz nowy magazyn"
        Me.ToolStripButton13.ToolTipText = "Ta akcja zawiera się w akcjach początkowych systemu!"
        '
        'TabTest
        '
        Me.TabTest.AutoScroll = True
        Me.TabTest.BackColor = System.Drawing.Color.White
        Me.TabTest.Controls.Add(Me.ButtonContactsEditor)
        Me.TabTest.Controls.Add(Me.Button9)
        Me.TabTest.Controls.Add(Me.Button8)
        Me.TabTest.Controls.Add(Me.Button7)
        Me.TabTest.Controls.Add(Me.Button6)
        Me.TabTest.Controls.Add(Me.Button5)
        Me.TabTest.Controls.Add(Me.PanelDiagMenu)
        Me.TabTest.Controls.Add(Me.ButtonXmlEditor)
        Me.TabTest.Location = New System.Drawing.Point(4, 23)
        Me.TabTest.Name = "TabTest"
        Me.TabTest.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTest.Size = New System.Drawing.Size(946, 344)
        Me.TabTest.TabIndex = 6
        Me.TabTest.Text = "Testy"
        '
        'ButtonContactsEditor
        '
        Me.ButtonContactsEditor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonContactsEditor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonContactsEditor.Image = Global.App.AppResources.database_table
        Me.ButtonContactsEditor.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ButtonContactsEditor.Location = New System.Drawing.Point(16, 6)
        Me.ButtonContactsEditor.Name = "ButtonContactsEditor"
        Me.ButtonContactsEditor.Size = New System.Drawing.Size(196, 26)
        Me.ButtonContactsEditor.TabIndex = 10
        Me.ButtonContactsEditor.Text = "Tabica kontrahenta pcm.Contacts"
        Me.ButtonContactsEditor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonContactsEditor.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Red
        Me.Button9.Location = New System.Drawing.Point(16, 166)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(329, 26)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "Otwórz widok wolnych dokumentów do rozliczania z poziomu kont bankowych"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button8.Location = New System.Drawing.Point(16, 134)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(329, 26)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "current database dbo.Sp"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button7.Location = New System.Drawing.Point(16, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(329, 26)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "Pobranie listy /databases lub faktur od/do"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button6.Location = New System.Drawing.Point(16, 70)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(329, 26)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Pobranie listy state verticala lub faktur od/do"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button5.Location = New System.Drawing.Point(16, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(329, 26)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "only replica mode current vertical/lub omijanie bazy"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'PanelDiagMenu
        '
        Me.PanelDiagMenu.Controls.Add(Me.SettleButton)
        Me.PanelDiagMenu.Controls.Add(Me.Button4)
        Me.PanelDiagMenu.Controls.Add(Me.Button1)
        Me.PanelDiagMenu.Controls.Add(Me.Button2)
        Me.PanelDiagMenu.Controls.Add(Me.Button3)
        Me.PanelDiagMenu.Location = New System.Drawing.Point(8, 198)
        Me.PanelDiagMenu.Name = "PanelDiagMenu"
        Me.PanelDiagMenu.Size = New System.Drawing.Size(365, 211)
        Me.PanelDiagMenu.TabIndex = 4
        Me.PanelDiagMenu.Visible = False
        '
        'SettleButton
        '
        Me.SettleButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SettleButton.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SettleButton.ForeColor = System.Drawing.Color.Black
        Me.SettleButton.Location = New System.Drawing.Point(8, 105)
        Me.SettleButton.Name = "btnSokRozlicza"
        Me.SettleButton.Size = New System.Drawing.Size(329, 26)
        Me.SettleButton.TabIndex = 11
        Me.SettleButton.Text = "Pobranie rozliczeń programu Sokrates (tylko dla MS SQL)"
        Me.SettleButton.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Red
        Me.Button4.Location = New System.Drawing.Point(8, 137)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(329, 26)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Pobierz mapę wymiany danych"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(8, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(329, 26)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Laduj listę bramek indefi :: VAT CSV"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.Location = New System.Drawing.Point(8, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(329, 26)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Laduj listę bramek indefi :: VAT XML"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button3.Location = New System.Drawing.Point(8, 73)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(329, 26)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Laduj moduły programu"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonXmlEditor
        '
        Me.ButtonXmlEditor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonXmlEditor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonXmlEditor.Location = New System.Drawing.Point(218, 6)
        Me.ButtonXmlEditor.Name = "ButtonXmlEditor"
        Me.ButtonXmlEditor.Size = New System.Drawing.Size(127, 26)
        Me.ButtonXmlEditor.TabIndex = 3
        Me.ButtonXmlEditor.Text = "Edytor"
        Me.ButtonXmlEditor.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblDocsCount)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(946, 344)
        Me.TabPage1.TabIndex = 7
        Me.TabPage1.Text = "Licznik"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LblDocsCount
        '
        Me.LblDocsCount.AutoSize = True
        Me.LblDocsCount.Location = New System.Drawing.Point(8, 3)
        Me.LblDocsCount.Name = "LblDocsCount"
        Me.LblDocsCount.Size = New System.Drawing.Size(33, 13)
        Me.LblDocsCount.TabIndex = 14
        Me.LblDocsCount.Text = "Zliczę"
        '
        'TabPageImpCsv
        '
        Me.TabPageImpCsv.Controls.Add(Me.DataGridViewImpCsv)
        Me.TabPageImpCsv.Controls.Add(Me.ToolStrip1)
        Me.TabPageImpCsv.Location = New System.Drawing.Point(4, 23)
        Me.TabPageImpCsv.Name = "TabPageImpCsv"
        Me.TabPageImpCsv.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImpCsv.Size = New System.Drawing.Size(946, 344)
        Me.TabPageImpCsv.TabIndex = 9
        Me.TabPageImpCsv.Text = "Importer CSV"
        Me.TabPageImpCsv.UseVisualStyleBackColor = True
        '
        'DataGridViewImpCsv
        '
        Me.DataGridViewImpCsv.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewImpCsv.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridViewImpCsv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewImpCsv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewImpCsv.Location = New System.Drawing.Point(3, 28)
        Me.DataGridViewImpCsv.Name = "DataGridViewImpCsv"
        Me.DataGridViewImpCsv.Size = New System.Drawing.Size(940, 313)
        Me.DataGridViewImpCsv.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripImpImportCsv, Me.ToolStripSeparator20, Me.ToolStripImpExport, Me.ToolStripSeparator21, Me.ToolStripButton15, Me.ToolStripImpRefresh, Me.ToolStripLabel1, Me.ToolStripImpCheckData})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(940, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "toolstrip1"
        '
        'ToolStripImpImportCsv
        '
        Me.ToolStripImpImportCsv.Image = Global.App.AppResources.database_go
        Me.ToolStripImpImportCsv.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripImpImportCsv.Name = "ToolStripImpImportCsv"
        Me.ToolStripImpImportCsv.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripImpImportCsv.Text = "Importuj plik CSV"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripImpExport
        '
        Me.ToolStripImpExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripImpExport.Image = Global.App.AppResources.database_save
        Me.ToolStripImpExport.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripImpExport.Name = "ToolStripImpExport"
        Me.ToolStripImpExport.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripImpExport.Text = "Złącz dokumenty do OPT"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "Pomoc"
        '
        'ToolStripImpRefresh
        '
        Me.ToolStripImpRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripImpRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripImpRefresh.Image = Global.App.AppResources.database_refresh
        Me.ToolStripImpRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripImpRefresh.Name = "ToolStripImpRefresh"
        Me.ToolStripImpRefresh.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripImpRefresh.Text = "Przeładuj"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripLabel1.Text = "ToolStripLabel1"
        Me.ToolStripLabel1.Visible = False
        '
        'ToolStripImpCheckData
        '
        Me.ToolStripImpCheckData.Image = Global.App.AppResources.database_gear
        Me.ToolStripImpCheckData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripImpCheckData.Name = "ToolStripImpCheckData"
        Me.ToolStripImpCheckData.Size = New System.Drawing.Size(71, 22)
        Me.ToolStripImpCheckData.Text = "Sprawdź"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "1.ico")
        '
        'BackgroundWorkerExportVat
        '
        Me.BackgroundWorkerExportVat.WorkerReportsProgress = True
        Me.BackgroundWorkerExportVat.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerExport
        '
        Me.BackgroundWorkerExport.WorkerReportsProgress = True
        Me.BackgroundWorkerExport.WorkerSupportsCancellation = True
        '
        'BackgroundDgSumRows
        '
        Me.BackgroundDgSumRows.WorkerReportsProgress = True
        Me.BackgroundDgSumRows.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerExportCsv
        '
        Me.BackgroundWorkerExportCsv.WorkerReportsProgress = True
        Me.BackgroundWorkerExportCsv.WorkerSupportsCancellation = True
        '
        'BackgroundWorkerSyncPaymament
        '
        Me.BackgroundWorkerSyncPaymament.WorkerReportsProgress = True
        Me.BackgroundWorkerSyncPaymament.WorkerSupportsCancellation = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(954, 480)
        Me.Controls.Add(Me.tabCtrl)
        Me.Controls.Add(Me.PanelTopProgress)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fenreNor :: integracja systemów PCM i OP+"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelTopProgress.ResumeLayout(False)
        Me.tabCtrl.ResumeLayout(False)
        Me.TabMain.ResumeLayout(False)
        Me.TabMain.PerformLayout()
        Me.TabPageConnections.ResumeLayout(False)
        Me.TabPageConnections.PerformLayout()
        CType(Me.dgStationList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripStations.ResumeLayout(False)
        Me.ToolStripStations.PerformLayout()
        Me.TabTypDocs.ResumeLayout(False)
        Me.TabTypDocs.PerformLayout()
        CType(Me.DocPcmGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ToolStripDocTyps.ResumeLayout(False)
        Me.ToolStripDocTyps.PerformLayout()
        Me.TabData.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgListTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripDG.ResumeLayout(False)
        Me.ToolStripDG.PerformLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripBottomSum.ResumeLayout(False)
        Me.ToolStripBottomSum.PerformLayout()
        Me.ToolStripData.ResumeLayout(False)
        Me.ToolStripData.PerformLayout()
        Me.TabTranslation.ResumeLayout(False)
        Me.TabTranslation.PerformLayout()
        CType(Me.dgMaps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripMaps.ResumeLayout(False)
        Me.ToolStripMaps.PerformLayout()
        Me.TabTest.ResumeLayout(False)
        Me.PanelDiagMenu.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPageImpCsv.ResumeLayout(False)
        Me.TabPageImpCsv.PerformLayout()
        CType(Me.DataGridViewImpCsv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
