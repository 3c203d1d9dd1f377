Namespace fenreNor
Partial Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSokRozliczeniaPaliwa))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonOpenFile = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.WydanieDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.WydanieDateStart = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ButtonSaveAndClose = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WydanieButtonSave = New System.Windows.Forms.Button()
        Me.ToolStripData = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PobierzZamowieniaOptimaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PobierzZapisyRozliczenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DoPlikuCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoPlikuXmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DoPliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSettings = New System.Windows.Forms.ToolStripButton()
        Me.WydanieDgOptimaZamowienia = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStripDgPrzyjecia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZaznaczWszystkoCTRLAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WydanieDgPozycje = New System.Windows.Forms.DataGridView()
        Me.RodzajWydania = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Ilosc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Towar = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.TowarId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Uwagi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxLicznikRoznica = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBoxLicznikKoniec = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxLicznikStart = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.WydanieComboBoxNaczepa = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.WydanieComboBoxAuta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WydanieDataWystawienia = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.WydanieComboKierowcy = New System.Windows.Forms.ComboBox()
        Me.BackgroundWorkerOptima = New System.ComponentModel.BackgroundWorker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControlWydaniePozycje = New System.Windows.Forms.TabControl()
        Me.TabPageWydaniePozycje = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.WydanieDgPozycjePodglad = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.WydanieButtonPobierzPozycjeZamowien = New System.Windows.Forms.Button()
        Me.ButtonPozycjeWyczysc = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.OutPanelData = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.WydanieNowaKartaBtn = New System.Windows.Forms.Button()
        Me.WydanieSumujBtn = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxLicznikDostawyOdZerowania = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxLicznikWylanych = New System.Windows.Forms.TextBox()
        Me.ContextMenuStripDgWydania = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PobierzDaneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UsunCTRLDELToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageOut = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.InSplitContainerDocs = New System.Windows.Forms.SplitContainer()
        Me.InDataGridPrzyjeciaPz = New System.Windows.Forms.DataGridView()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.InDataGridPrzyjeciaPzPoz = New System.Windows.Forms.DataGridView()
        Me.DataGridViewComboBoxColumn3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn4 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.InDataGridPrzyjeciaPzPozView = New System.Windows.Forms.DataGridView()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PrzyjecieButtonPobierzPozycjeZamowien = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PrzyjecieButtonSave = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PrzyjecieNowaKartaBtn = New System.Windows.Forms.Button()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PrzyjeciaComboBoxKierowcy = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.PrzyjeciaComboBoxAuto = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PrzyjeciaComboBoxNaczepa = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgKartyWydan = New System.Windows.Forms.DataGridView()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.dgKartyWydanPozycje = New System.Windows.Forms.DataGridView()
        Me.dgKartyWydanieZamowienie = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.dgKartyPrzyjec = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabPageTelegram = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lokalizacja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStripData.SuspendLayout()
        CType(Me.WydanieDgOptimaZamowienia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripDgPrzyjecia.SuspendLayout()
        CType(Me.WydanieDgPozycje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControlWydaniePozycje.SuspendLayout()
        Me.TabPageWydaniePozycje.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.WydanieDgPozycjePodglad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.OutPanelData.SuspendLayout()
        Me.ContextMenuStripDgWydania.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageOut.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.InSplitContainerDocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InSplitContainerDocs.Panel1.SuspendLayout()
        Me.InSplitContainerDocs.Panel2.SuspendLayout()
        Me.InSplitContainerDocs.SuspendLayout()
        CType(Me.InDataGridPrzyjeciaPz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.InDataGridPrzyjeciaPzPoz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.InDataGridPrzyjeciaPzPozView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgKartyWydan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.dgKartyWydanPozycje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgKartyWydanieZamowienie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.dgKartyPrzyjec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.TabPageTelegram.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.WydanieDateEnd)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.WydanieDateStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 511)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(937, 52)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.ButtonOpenFile)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.ButtonCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(595, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(342, 52)
        Me.Panel2.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(256, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Plik"
        '
        'ButtonOpenFile
        '
        Me.ButtonOpenFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOpenFile.Location = New System.Drawing.Point(111, 23)
        Me.ButtonOpenFile.Name = "ButtonOpenFile"
        Me.ButtonOpenFile.Size = New System.Drawing.Size(141, 20)
        Me.ButtonOpenFile.TabIndex = 20
        Me.ButtonOpenFile.Text = "Otwórz plik"
        Me.ButtonOpenFile.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(109, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Opcje XLS"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonCancel.Location = New System.Drawing.Point(258, 23)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(76, 20)
        Me.ButtonCancel.TabIndex = 19
        Me.ButtonCancel.Text = "Anuluj"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'WydanieDateEnd
        '
        Me.WydanieDateEnd.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WydanieDateEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WydanieDateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.WydanieDateEnd.Location = New System.Drawing.Point(123, 22)
        Me.WydanieDateEnd.Name = "WydanieDateEnd"
        Me.WydanieDateEnd.Size = New System.Drawing.Size(92, 21)
        Me.WydanieDateEnd.TabIndex = 1
        Me.WydanieDateEnd.Value = New Date(2020, 1, 31, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(112, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "_"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkGray
        Me.Label6.Location = New System.Drawing.Point(9, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 13)
        Me.Label6.TabIndex = 38
        Me.Label6.Text = "Zabezpieczenie: pokaż tylko faktury z daty:"
        '
        'WydanieDateStart
        '
        Me.WydanieDateStart.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WydanieDateStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WydanieDateStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.WydanieDateStart.Location = New System.Drawing.Point(9, 22)
        Me.WydanieDateStart.Name = "WydanieDateStart"
        Me.WydanieDateStart.Size = New System.Drawing.Size(104, 21)
        Me.WydanieDateStart.TabIndex = 0
        Me.WydanieDateStart.Value = New Date(2020, 1, 1, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkGray
        Me.Label13.Location = New System.Drawing.Point(119, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Zakończ i"
        '
        'ButtonSaveAndClose
        '
        Me.ButtonSaveAndClose.Enabled = False
        Me.ButtonSaveAndClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonSaveAndClose.Location = New System.Drawing.Point(122, 17)
        Me.ButtonSaveAndClose.Name = "ButtonSaveAndClose"
        Me.ButtonSaveAndClose.Size = New System.Drawing.Size(117, 20)
        Me.ButtonSaveAndClose.TabIndex = 18
        Me.ButtonSaveAndClose.Text = "Zapisz XLS i zamknij"
        Me.ButtonSaveAndClose.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(240, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Plik "
        '
        'WydanieButtonSave
        '
        Me.WydanieButtonSave.Enabled = False
        Me.WydanieButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.WydanieButtonSave.Location = New System.Drawing.Point(241, 17)
        Me.WydanieButtonSave.Name = "WydanieButtonSave"
        Me.WydanieButtonSave.Size = New System.Drawing.Size(93, 20)
        Me.WydanieButtonSave.TabIndex = 17
        Me.WydanieButtonSave.Text = "Zapisz XLS"
        Me.WydanieButtonSave.UseVisualStyleBackColor = True
        '
        'ToolStripData
        '
        Me.ToolStripData.AutoSize = False
        Me.ToolStripData.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripData.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripData.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator5, Me.ToolStripButton2, Me.ToolStripSeparator6, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.toolStripSeparator8, Me.ToolStripButton3, Me.ToolStripSettings})
        Me.ToolStripData.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripData.Name = "ToolStripData"
        Me.ToolStripData.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripData.Size = New System.Drawing.Size(937, 30)
        Me.ToolStripData.TabIndex = 3
        Me.ToolStripData.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PobierzZamowieniaOptimaToolStripMenuItem, Me.PobierzZapisyRozliczenToolStripMenuItem})
        Me.ToolStripButton1.Image = Global.App.AppResources.database_table
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripButton1.Text = "Pobierz"
        '
        'PobierzZamowieniaOptimaToolStripMenuItem
        '
        Me.PobierzZamowieniaOptimaToolStripMenuItem.Name = "PobierzZamowieniaOptimaToolStripMenuItem"
        Me.PobierzZamowieniaOptimaToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PobierzZamowieniaOptimaToolStripMenuItem.Text = "Pobierz z serwera"
        '
        'PobierzZapisyRozliczenToolStripMenuItem
        '
        Me.PobierzZapisyRozliczenToolStripMenuItem.Name = "PobierzZapisyRozliczenToolStripMenuItem"
        Me.PobierzZapisyRozliczenToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PobierzZapisyRozliczenToolStripMenuItem.Text = "Pobierz z pliku"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DoPlikuCsvToolStripMenuItem, Me.DoPlikuXmlToolStripMenuItem, Me.ToolStripSeparator12, Me.DoPliToolStripMenuItem})
        Me.ToolStripButton2.Image = Global.App.AppResources.database_save
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(86, 27)
        Me.ToolStripButton2.Text = "Zapisz do"
        '
        'DoPlikuCsvToolStripMenuItem
        '
        Me.DoPlikuCsvToolStripMenuItem.Name = "DoPlikuCsvToolStripMenuItem"
        Me.DoPlikuCsvToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.DoPlikuCsvToolStripMenuItem.Text = "Do pliku .csv"
        '
        'DoPlikuXmlToolStripMenuItem
        '
        Me.DoPlikuXmlToolStripMenuItem.Name = "DoPlikuXmlToolStripMenuItem"
        Me.DoPlikuXmlToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.DoPlikuXmlToolStripMenuItem.Text = "Do pliku .xml"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(138, 6)
        '
        'DoPliToolStripMenuItem
        '
        Me.DoPliToolStripMenuItem.Name = "DoPliToolStripMenuItem"
        Me.DoPliToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.DoPliToolStripMenuItem.Text = "Do pliku .xls(x)"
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
        Me.OpenToolStripButton.Text = "&Otwórz"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Enabled = False
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.SaveToolStripButton.Text = "&Zapisz"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripSeparator8.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Enabled = False
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton3.Text = "Usuń zaznaczony rekord"
        '
        'ToolStripSettings
        '
        Me.ToolStripSettings.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSettings.Image = Global.App.AppResources.mmcndmgr_3058216x16
        Me.ToolStripSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSettings.Name = "ToolStripSettings"
        Me.ToolStripSettings.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripSettings.Text = "Usuń zaznaczony rekord"
        '
        'WydanieDgOptimaZamowienia
        '
        Me.WydanieDgOptimaZamowienia.AllowUserToAddRows = False
        Me.WydanieDgOptimaZamowienia.AllowUserToDeleteRows = False
        Me.WydanieDgOptimaZamowienia.AllowUserToOrderColumns = True
        Me.WydanieDgOptimaZamowienia.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.WydanieDgOptimaZamowienia.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.WydanieDgOptimaZamowienia.BackgroundColor = System.Drawing.Color.White
        Me.WydanieDgOptimaZamowienia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WydanieDgOptimaZamowienia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WydanieDgOptimaZamowienia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WydanieDgOptimaZamowienia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.WydanieDgOptimaZamowienia.Location = New System.Drawing.Point(0, 0)
        Me.WydanieDgOptimaZamowienia.Name = "WydanieDgOptimaZamowienia"
        Me.WydanieDgOptimaZamowienia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.WydanieDgOptimaZamowienia.ShowCellErrors = False
        Me.WydanieDgOptimaZamowienia.ShowRowErrors = False
        Me.WydanieDgOptimaZamowienia.Size = New System.Drawing.Size(923, 137)
        Me.WydanieDgOptimaZamowienia.TabIndex = 12
        '
        'ContextMenuStripDgPrzyjecia
        '
        Me.ContextMenuStripDgPrzyjecia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZaznaczWszystkoCTRLAToolStripMenuItem})
        Me.ContextMenuStripDgPrzyjecia.Name = "ContextMenuStripDgPrzyjecia"
        Me.ContextMenuStripDgPrzyjecia.Size = New System.Drawing.Size(221, 26)
        '
        'ZaznaczWszystkoCTRLAToolStripMenuItem
        '
        Me.ZaznaczWszystkoCTRLAToolStripMenuItem.Name = "ZaznaczWszystkoCTRLAToolStripMenuItem"
        Me.ZaznaczWszystkoCTRLAToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ZaznaczWszystkoCTRLAToolStripMenuItem.Text = "Zaznacz wszystko Ctrl+A"
        '
        'WydanieDgPozycje
        '
        Me.WydanieDgPozycje.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.WydanieDgPozycje.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.WydanieDgPozycje.BackgroundColor = System.Drawing.Color.White
        Me.WydanieDgPozycje.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WydanieDgPozycje.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WydanieDgPozycje.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RodzajWydania, Me.Ilosc, Me.Towar, Me.TowarId, Me.Uwagi})
        Me.WydanieDgPozycje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WydanieDgPozycje.Location = New System.Drawing.Point(3, 3)
        Me.WydanieDgPozycje.Name = "WydanieDgPozycje"
        Me.WydanieDgPozycje.ShowCellErrors = False
        Me.WydanieDgPozycje.ShowRowErrors = False
        Me.WydanieDgPozycje.Size = New System.Drawing.Size(810, 144)
        Me.WydanieDgPozycje.TabIndex = 16
        '
        'RodzajWydania
        '
        Me.RodzajWydania.HeaderText = "Rodzaj"
        Me.RodzajWydania.Name = "RodzajWydania"
        '
        'Ilosc
        '
        Me.Ilosc.HeaderText = "Ilość"
        Me.Ilosc.Name = "Ilosc"
        '
        'Towar
        '
        Me.Towar.HeaderText = "Towar"
        Me.Towar.Name = "Towar"
        '
        'TowarId
        '
        Me.TowarId.HeaderText = "TowarId"
        Me.TowarId.Name = "TowarId"
        Me.TowarId.Visible = False
        '
        'Uwagi
        '
        Me.Uwagi.FillWeight = 200.0!
        Me.Uwagi.HeaderText = "Uwagi"
        Me.Uwagi.Name = "Uwagi"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGray
        Me.Label16.Location = New System.Drawing.Point(319, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 13)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Różnica (m 3)"
        '
        'TextBoxLicznikRoznica
        '
        Me.TextBoxLicznikRoznica.Location = New System.Drawing.Point(320, 61)
        Me.TextBoxLicznikRoznica.Name = "TextBoxLicznikRoznica"
        Me.TextBoxLicznikRoznica.Size = New System.Drawing.Size(107, 20)
        Me.TextBoxLicznikRoznica.TabIndex = 9
        Me.TextBoxLicznikRoznica.Text = "0"
        Me.TextBoxLicznikRoznica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkGray
        Me.Label15.Location = New System.Drawing.Point(146, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Końcowy (m 3 )"
        '
        'TextBoxLicznikKoniec
        '
        Me.TextBoxLicznikKoniec.Location = New System.Drawing.Point(148, 61)
        Me.TextBoxLicznikKoniec.Name = "TextBoxLicznikKoniec"
        Me.TextBoxLicznikKoniec.Size = New System.Drawing.Size(166, 20)
        Me.TextBoxLicznikKoniec.TabIndex = 8
        Me.TextBoxLicznikKoniec.Text = "0"
        Me.TextBoxLicznikKoniec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGray
        Me.Label14.Location = New System.Drawing.Point(1, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Początkowy (m 3)"
        '
        'TextBoxLicznikStart
        '
        Me.TextBoxLicznikStart.Location = New System.Drawing.Point(2, 61)
        Me.TextBoxLicznikStart.Name = "TextBoxLicznikStart"
        Me.TextBoxLicznikStart.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxLicznikStart.TabIndex = 7
        Me.TextBoxLicznikStart.Text = "0"
        Me.TextBoxLicznikStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkGray
        Me.Label10.Location = New System.Drawing.Point(492, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Naczepa/Tabor"
        '
        'WydanieComboBoxNaczepa
        '
        Me.WydanieComboBoxNaczepa.FormattingEnabled = True
        Me.WydanieComboBoxNaczepa.Location = New System.Drawing.Point(493, 18)
        Me.WydanieComboBoxNaczepa.Name = "WydanieComboBoxNaczepa"
        Me.WydanieComboBoxNaczepa.Size = New System.Drawing.Size(97, 21)
        Me.WydanieComboBoxNaczepa.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGray
        Me.Label8.Location = New System.Drawing.Point(383, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Auto/Ciągnik siodł."
        '
        'WydanieComboBoxAuta
        '
        Me.WydanieComboBoxAuta.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.WydanieComboBoxAuta.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.WydanieComboBoxAuta.FormattingEnabled = True
        Me.WydanieComboBoxAuta.Location = New System.Drawing.Point(384, 18)
        Me.WydanieComboBoxAuta.Name = "WydanieComboBoxAuta"
        Me.WydanieComboBoxAuta.Size = New System.Drawing.Size(104, 21)
        Me.WydanieComboBoxAuta.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(90, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Data faktury"
        '
        'WydanieDataWystawienia
        '
        Me.WydanieDataWystawienia.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.WydanieDataWystawienia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.WydanieDataWystawienia.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.WydanieDataWystawienia.Location = New System.Drawing.Point(92, 18)
        Me.WydanieDataWystawienia.Name = "WydanieDataWystawienia"
        Me.WydanieDataWystawienia.Size = New System.Drawing.Size(95, 21)
        Me.WydanieDataWystawienia.TabIndex = 3
        Me.WydanieDataWystawienia.Value = New Date(2022, 8, 1, 0, 0, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkGray
        Me.Label7.Location = New System.Drawing.Point(190, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Kierowca/Uwagi"
        '
        'WydanieComboKierowcy
        '
        Me.WydanieComboKierowcy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.WydanieComboKierowcy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.WydanieComboKierowcy.FormattingEnabled = True
        Me.WydanieComboKierowcy.Location = New System.Drawing.Point(192, 18)
        Me.WydanieComboKierowcy.Name = "WydanieComboKierowcy"
        Me.WydanieComboKierowcy.Size = New System.Drawing.Size(186, 21)
        Me.WydanieComboKierowcy.TabIndex = 4
        '
        'BackgroundWorkerOptima
        '
        Me.BackgroundWorkerOptima.WorkerReportsProgress = True
        Me.BackgroundWorkerOptima.WorkerSupportsCancellation = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SplitContainer1)
        Me.Panel3.Controls.Add(Me.OutPanelData)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(923, 449)
        Me.Panel3.TabIndex = 5
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 94)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.WydanieDgOptimaZamowienia)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControlWydaniePozycje)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Size = New System.Drawing.Size(923, 355)
        Me.SplitContainer1.SplitterDistance = 137
        Me.SplitContainer1.TabIndex = 44
        '
        'TabControlWydaniePozycje
        '
        Me.TabControlWydaniePozycje.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControlWydaniePozycje.Controls.Add(Me.TabPageWydaniePozycje)
        Me.TabControlWydaniePozycje.Controls.Add(Me.TabPage6)
        Me.TabControlWydaniePozycje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlWydaniePozycje.HotTrack = True
        Me.TabControlWydaniePozycje.Location = New System.Drawing.Point(0, 0)
        Me.TabControlWydaniePozycje.Multiline = True
        Me.TabControlWydaniePozycje.Name = "TabControlWydaniePozycje"
        Me.TabControlWydaniePozycje.SelectedIndex = 0
        Me.TabControlWydaniePozycje.Size = New System.Drawing.Size(824, 176)
        Me.TabControlWydaniePozycje.TabIndex = 18
        '
        'TabPageWydaniePozycje
        '
        Me.TabPageWydaniePozycje.Controls.Add(Me.WydanieDgPozycje)
        Me.TabPageWydaniePozycje.Location = New System.Drawing.Point(4, 4)
        Me.TabPageWydaniePozycje.Name = "TabPageWydaniePozycje"
        Me.TabPageWydaniePozycje.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageWydaniePozycje.Size = New System.Drawing.Size(816, 150)
        Me.TabPageWydaniePozycje.TabIndex = 0
        Me.TabPageWydaniePozycje.Text = "Pozycje"
        Me.TabPageWydaniePozycje.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.WydanieDgPozycjePodglad)
        Me.TabPage6.Location = New System.Drawing.Point(4, 4)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(816, 150)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Podgląd"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'WydanieDgPozycjePodglad
        '
        Me.WydanieDgPozycjePodglad.AllowUserToAddRows = False
        Me.WydanieDgPozycjePodglad.AllowUserToDeleteRows = False
        Me.WydanieDgPozycjePodglad.AllowUserToOrderColumns = True
        Me.WydanieDgPozycjePodglad.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.WydanieDgPozycjePodglad.BackgroundColor = System.Drawing.Color.White
        Me.WydanieDgPozycjePodglad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WydanieDgPozycjePodglad.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WydanieDgPozycjePodglad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WydanieDgPozycjePodglad.Location = New System.Drawing.Point(3, 3)
        Me.WydanieDgPozycjePodglad.Name = "WydanieDgPozycjePodglad"
        Me.WydanieDgPozycjePodglad.Size = New System.Drawing.Size(810, 144)
        Me.WydanieDgPozycjePodglad.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.WydanieButtonPobierzPozycjeZamowien)
        Me.Panel4.Controls.Add(Me.ButtonPozycjeWyczysc)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(824, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(99, 176)
        Me.Panel4.TabIndex = 0
        '
        'WydanieButtonPobierzPozycjeZamowien
        '
        Me.WydanieButtonPobierzPozycjeZamowien.ForeColor = System.Drawing.Color.Black
        Me.WydanieButtonPobierzPozycjeZamowien.Location = New System.Drawing.Point(5, 0)
        Me.WydanieButtonPobierzPozycjeZamowien.Name = "WydanieButtonPobierzPozycjeZamowien"
        Me.WydanieButtonPobierzPozycjeZamowien.Size = New System.Drawing.Size(93, 34)
        Me.WydanieButtonPobierzPozycjeZamowien.TabIndex = 13
        Me.WydanieButtonPobierzPozycjeZamowien.Text = "Pobierz pozycje z serwera"
        Me.WydanieButtonPobierzPozycjeZamowien.UseVisualStyleBackColor = True
        '
        'ButtonPozycjeWyczysc
        '
        Me.ButtonPozycjeWyczysc.Location = New System.Drawing.Point(5, 95)
        Me.ButtonPozycjeWyczysc.Name = "ButtonPozycjeWyczysc"
        Me.ButtonPozycjeWyczysc.Size = New System.Drawing.Size(93, 28)
        Me.ButtonPozycjeWyczysc.TabIndex = 15
        Me.ButtonPozycjeWyczysc.Text = "Wyczyść"
        Me.ButtonPozycjeWyczysc.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(5, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 34)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Usuń"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 176)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(923, 38)
        Me.Panel6.TabIndex = 17
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.WydanieButtonSave)
        Me.Panel7.Controls.Add(Me.ButtonSaveAndClose)
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(588, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(335, 38)
        Me.Panel7.TabIndex = 0
        '
        'OutPanelData
        '
        Me.OutPanelData.Controls.Add(Me.Label12)
        Me.OutPanelData.Controls.Add(Me.WydanieNowaKartaBtn)
        Me.OutPanelData.Controls.Add(Me.WydanieSumujBtn)
        Me.OutPanelData.Controls.Add(Me.Label11)
        Me.OutPanelData.Controls.Add(Me.TextBoxLicznikDostawyOdZerowania)
        Me.OutPanelData.Controls.Add(Me.Label9)
        Me.OutPanelData.Controls.Add(Me.TextBoxLicznikWylanych)
        Me.OutPanelData.Controls.Add(Me.Label16)
        Me.OutPanelData.Controls.Add(Me.TextBoxLicznikRoznica)
        Me.OutPanelData.Controls.Add(Me.Label1)
        Me.OutPanelData.Controls.Add(Me.Label15)
        Me.OutPanelData.Controls.Add(Me.TextBoxLicznikKoniec)
        Me.OutPanelData.Controls.Add(Me.Label14)
        Me.OutPanelData.Controls.Add(Me.WydanieComboKierowcy)
        Me.OutPanelData.Controls.Add(Me.TextBoxLicznikStart)
        Me.OutPanelData.Controls.Add(Me.Label7)
        Me.OutPanelData.Controls.Add(Me.WydanieDataWystawienia)
        Me.OutPanelData.Controls.Add(Me.WydanieComboBoxAuta)
        Me.OutPanelData.Controls.Add(Me.Label8)
        Me.OutPanelData.Controls.Add(Me.WydanieComboBoxNaczepa)
        Me.OutPanelData.Controls.Add(Me.Label10)
        Me.OutPanelData.Dock = System.Windows.Forms.DockStyle.Top
        Me.OutPanelData.Location = New System.Drawing.Point(0, 0)
        Me.OutPanelData.Name = "OutPanelData"
        Me.OutPanelData.Size = New System.Drawing.Size(923, 94)
        Me.OutPanelData.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGray
        Me.Label12.Location = New System.Drawing.Point(-1, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 13)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Plik"
        '
        'WydanieNowaKartaBtn
        '
        Me.WydanieNowaKartaBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.WydanieNowaKartaBtn.Location = New System.Drawing.Point(2, 17)
        Me.WydanieNowaKartaBtn.Name = "WydanieNowaKartaBtn"
        Me.WydanieNowaKartaBtn.Size = New System.Drawing.Size(84, 22)
        Me.WydanieNowaKartaBtn.TabIndex = 2
        Me.WydanieNowaKartaBtn.Text = "Nowa Faktura"
        Me.WydanieNowaKartaBtn.UseVisualStyleBackColor = True
        '
        'WydanieSumujBtn
        '
        Me.WydanieSumujBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.WydanieSumujBtn.Location = New System.Drawing.Point(734, 61)
        Me.WydanieSumujBtn.Name = "WydanieSumujBtn"
        Me.WydanieSumujBtn.Size = New System.Drawing.Size(93, 20)
        Me.WydanieSumujBtn.TabIndex = 39
        Me.WydanieSumujBtn.Text = "Sumuj"
        Me.WydanieSumujBtn.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGray
        Me.Label11.Location = New System.Drawing.Point(570, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Dostawa rozliczona (m 3)"
        '
        'TextBoxLicznikDostawyOdZerowania
        '
        Me.TextBoxLicznikDostawyOdZerowania.Location = New System.Drawing.Point(573, 61)
        Me.TextBoxLicznikDostawyOdZerowania.Name = "TextBoxLicznikDostawyOdZerowania"
        Me.TextBoxLicznikDostawyOdZerowania.Size = New System.Drawing.Size(146, 20)
        Me.TextBoxLicznikDostawyOdZerowania.TabIndex = 11
        Me.TextBoxLicznikDostawyOdZerowania.Text = "0"
        Me.TextBoxLicznikDostawyOdZerowania.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkGray
        Me.Label9.Location = New System.Drawing.Point(431, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Wylano z licznika (m 3)"
        '
        'TextBoxLicznikWylanych
        '
        Me.TextBoxLicznikWylanych.Location = New System.Drawing.Point(433, 61)
        Me.TextBoxLicznikWylanych.Name = "TextBoxLicznikWylanych"
        Me.TextBoxLicznikWylanych.Size = New System.Drawing.Size(134, 20)
        Me.TextBoxLicznikWylanych.TabIndex = 10
        Me.TextBoxLicznikWylanych.Text = "0"
        Me.TextBoxLicznikWylanych.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextMenuStripDgWydania
        '
        Me.ContextMenuStripDgWydania.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PobierzDaneToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.UsunCTRLDELToolStripMenuItem})
        Me.ContextMenuStripDgWydania.Name = "ContextMenuStripDgPrzyjecia"
        Me.ContextMenuStripDgWydania.Size = New System.Drawing.Size(221, 76)
        '
        'PobierzDaneToolStripMenuItem
        '
        Me.PobierzDaneToolStripMenuItem.Name = "PobierzDaneToolStripMenuItem"
        Me.PobierzDaneToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PobierzDaneToolStripMenuItem.Text = "Pobierz dane faktur"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem1.Text = "Zaznacz wszystko Ctrl+A"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(217, 6)
        '
        'UsunCTRLDELToolStripMenuItem
        '
        Me.UsunCTRLDELToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.UsunCTRLDELToolStripMenuItem.Name = "UsunCTRLDELToolStripMenuItem"
        Me.UsunCTRLDELToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.UsunCTRLDELToolStripMenuItem.Text = "Usuń (CTRL+DEL)"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageOut)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPageTelegram)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(937, 481)
        Me.TabControl1.TabIndex = 6
        '
        'TabPageOut
        '
        Me.TabPageOut.Controls.Add(Me.Panel3)
        Me.TabPageOut.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOut.Name = "TabPageOut"
        Me.TabPageOut.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOut.Size = New System.Drawing.Size(929, 455)
        Me.TabPageOut.TabIndex = 0
        Me.TabPageOut.Text = "Wydania"
        Me.TabPageOut.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.InSplitContainerDocs)
        Me.TabPage2.Controls.Add(Me.Panel11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(929, 455)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Przyjęcia"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'InSplitContainerDocs
        '
        Me.InSplitContainerDocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InSplitContainerDocs.Location = New System.Drawing.Point(3, 58)
        Me.InSplitContainerDocs.Name = "InSplitContainerDocs"
        Me.InSplitContainerDocs.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'InSplitContainerDocs.Panel1
        '
        Me.InSplitContainerDocs.Panel1.Controls.Add(Me.InDataGridPrzyjeciaPz)
        '
        'InSplitContainerDocs.Panel2
        '
        Me.InSplitContainerDocs.Panel2.Controls.Add(Me.TabControl2)
        Me.InSplitContainerDocs.Panel2.Controls.Add(Me.Panel8)
        Me.InSplitContainerDocs.Panel2.Controls.Add(Me.Panel9)
        Me.InSplitContainerDocs.Size = New System.Drawing.Size(923, 394)
        Me.InSplitContainerDocs.SplitterDistance = 151
        Me.InSplitContainerDocs.TabIndex = 45
        '
        'InDataGridPrzyjeciaPz
        '
        Me.InDataGridPrzyjeciaPz.AllowUserToAddRows = False
        Me.InDataGridPrzyjeciaPz.AllowUserToDeleteRows = False
        Me.InDataGridPrzyjeciaPz.AllowUserToOrderColumns = True
        Me.InDataGridPrzyjeciaPz.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.InDataGridPrzyjeciaPz.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.InDataGridPrzyjeciaPz.BackgroundColor = System.Drawing.Color.White
        Me.InDataGridPrzyjeciaPz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InDataGridPrzyjeciaPz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InDataGridPrzyjeciaPz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InDataGridPrzyjeciaPz.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.InDataGridPrzyjeciaPz.Location = New System.Drawing.Point(0, 0)
        Me.InDataGridPrzyjeciaPz.Name = "InDataGridPrzyjeciaPz"
        Me.InDataGridPrzyjeciaPz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.InDataGridPrzyjeciaPz.ShowCellErrors = False
        Me.InDataGridPrzyjeciaPz.ShowRowErrors = False
        Me.InDataGridPrzyjeciaPz.Size = New System.Drawing.Size(923, 151)
        Me.InDataGridPrzyjeciaPz.TabIndex = 12
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.HotTrack = True
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(824, 201)
        Me.TabControl2.TabIndex = 18
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.InDataGridPrzyjeciaPzPoz)
        Me.TabPage5.Location = New System.Drawing.Point(4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(816, 175)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Pozycje"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'InDataGridPrzyjeciaPzPoz
        '
        Me.InDataGridPrzyjeciaPzPoz.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.InDataGridPrzyjeciaPzPoz.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.InDataGridPrzyjeciaPzPoz.BackgroundColor = System.Drawing.Color.White
        Me.InDataGridPrzyjeciaPzPoz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InDataGridPrzyjeciaPzPoz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InDataGridPrzyjeciaPzPoz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewComboBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
        Me.InDataGridPrzyjeciaPzPoz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InDataGridPrzyjeciaPzPoz.Location = New System.Drawing.Point(3, 3)
        Me.InDataGridPrzyjeciaPzPoz.Name = "InDataGridPrzyjeciaPzPoz"
        Me.InDataGridPrzyjeciaPzPoz.ShowCellErrors = False
        Me.InDataGridPrzyjeciaPzPoz.ShowRowErrors = False
        Me.InDataGridPrzyjeciaPzPoz.Size = New System.Drawing.Size(810, 169)
        Me.InDataGridPrzyjeciaPzPoz.TabIndex = 16
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.HeaderText = "Rodzaj"
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ilość"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.HeaderText = "Towar"
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "TowarId"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Uwagi"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.InDataGridPrzyjeciaPzPozView)
        Me.TabPage7.Location = New System.Drawing.Point(4, 4)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(816, 175)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Podgląd"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'InDataGridPrzyjeciaPzPozView
        '
        Me.InDataGridPrzyjeciaPzPozView.AllowUserToAddRows = False
        Me.InDataGridPrzyjeciaPzPozView.AllowUserToDeleteRows = False
        Me.InDataGridPrzyjeciaPzPozView.AllowUserToOrderColumns = True
        Me.InDataGridPrzyjeciaPzPozView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.InDataGridPrzyjeciaPzPozView.BackgroundColor = System.Drawing.Color.White
        Me.InDataGridPrzyjeciaPzPozView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InDataGridPrzyjeciaPzPozView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.InDataGridPrzyjeciaPzPozView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InDataGridPrzyjeciaPzPozView.Location = New System.Drawing.Point(3, 3)
        Me.InDataGridPrzyjeciaPzPozView.Name = "InDataGridPrzyjeciaPzPozView"
        Me.InDataGridPrzyjeciaPzPozView.Size = New System.Drawing.Size(810, 169)
        Me.InDataGridPrzyjeciaPzPozView.TabIndex = 11
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.PrzyjecieButtonPobierzPozycjeZamowien)
        Me.Panel8.Controls.Add(Me.Button4)
        Me.Panel8.Controls.Add(Me.Button5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(824, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(99, 201)
        Me.Panel8.TabIndex = 0
        '
        'PrzyjecieButtonPobierzPozycjeZamowien
        '
        Me.PrzyjecieButtonPobierzPozycjeZamowien.ForeColor = System.Drawing.Color.Black
        Me.PrzyjecieButtonPobierzPozycjeZamowien.Location = New System.Drawing.Point(5, 0)
        Me.PrzyjecieButtonPobierzPozycjeZamowien.Name = "PrzyjecieButtonPobierzPozycjeZamowien"
        Me.PrzyjecieButtonPobierzPozycjeZamowien.Size = New System.Drawing.Size(93, 34)
        Me.PrzyjecieButtonPobierzPozycjeZamowien.TabIndex = 13
        Me.PrzyjecieButtonPobierzPozycjeZamowien.Text = "Pobierz pozycje z pliku"
        Me.PrzyjecieButtonPobierzPozycjeZamowien.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(5, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(93, 28)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Wyczyść"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(5, 34)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(93, 34)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "Usuń"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 201)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(923, 38)
        Me.Panel9.TabIndex = 17
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label21)
        Me.Panel10.Controls.Add(Me.PrzyjecieButtonSave)
        Me.Panel10.Controls.Add(Me.Button7)
        Me.Panel10.Controls.Add(Me.Label22)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(588, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(335, 38)
        Me.Panel10.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGray
        Me.Label21.Location = New System.Drawing.Point(119, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 13)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Zakończ i"
        '
        'PrzyjecieButtonSave
        '
        Me.PrzyjecieButtonSave.Enabled = False
        Me.PrzyjecieButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.PrzyjecieButtonSave.Location = New System.Drawing.Point(241, 17)
        Me.PrzyjecieButtonSave.Name = "PrzyjecieButtonSave"
        Me.PrzyjecieButtonSave.Size = New System.Drawing.Size(93, 20)
        Me.PrzyjecieButtonSave.TabIndex = 17
        Me.PrzyjecieButtonSave.Text = "Zapisz XLS"
        Me.PrzyjecieButtonSave.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button7.Location = New System.Drawing.Point(122, 17)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(117, 20)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = "Zapisz XLS i zamknij"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(240, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Plik "
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label23)
        Me.Panel11.Controls.Add(Me.PrzyjecieNowaKartaBtn)
        Me.Panel11.Controls.Add(Me.DateTimePicker2)
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.PrzyjeciaComboBoxKierowcy)
        Me.Panel11.Controls.Add(Me.Label18)
        Me.Panel11.Controls.Add(Me.DateTimePicker1)
        Me.Panel11.Controls.Add(Me.PrzyjeciaComboBoxAuto)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Controls.Add(Me.PrzyjeciaComboBoxNaczepa)
        Me.Panel11.Controls.Add(Me.Label20)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(3, 3)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(923, 55)
        Me.Panel11.TabIndex = 46
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGray
        Me.Label23.Location = New System.Drawing.Point(-1, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 13)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Plik"
        '
        'PrzyjecieNowaKartaBtn
        '
        Me.PrzyjecieNowaKartaBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.PrzyjecieNowaKartaBtn.Location = New System.Drawing.Point(2, 17)
        Me.PrzyjecieNowaKartaBtn.Name = "PrzyjecieNowaKartaBtn"
        Me.PrzyjecieNowaKartaBtn.Size = New System.Drawing.Size(84, 22)
        Me.PrzyjecieNowaKartaBtn.TabIndex = 42
        Me.PrzyjecieNowaKartaBtn.Text = "Nowa Faktura"
        Me.PrzyjecieNowaKartaBtn.UseVisualStyleBackColor = True
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(93, 18)
        Me.DateTimePicker2.MaxDate = New Date(2023, 9, 23, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(91, 21)
        Me.DateTimePicker2.TabIndex = 26
        Me.DateTimePicker2.Value = New Date(2022, 8, 1, 15, 0, 0, 0)
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(92, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(111, 13)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Data/godzina odbioru"
        '
        'PrzyjeciaComboBoxKierowcy
        '
        Me.PrzyjeciaComboBoxKierowcy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.PrzyjeciaComboBoxKierowcy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PrzyjeciaComboBoxKierowcy.FormattingEnabled = True
        Me.PrzyjeciaComboBoxKierowcy.Location = New System.Drawing.Point(270, 18)
        Me.PrzyjeciaComboBoxKierowcy.Name = "PrzyjeciaComboBoxKierowcy"
        Me.PrzyjeciaComboBoxKierowcy.Size = New System.Drawing.Size(186, 21)
        Me.PrzyjeciaComboBoxKierowcy.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(268, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Kierowca/Uwagi"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker1.Location = New System.Drawing.Point(190, 18)
        Me.DateTimePicker1.MaxDate = New Date(2023, 9, 23, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(74, 21)
        Me.DateTimePicker1.TabIndex = 17
        Me.DateTimePicker1.Value = New Date(2022, 8, 1, 15, 0, 0, 0)
        '
        'PrzyjeciaComboBoxAuto
        '
        Me.PrzyjeciaComboBoxAuto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.PrzyjeciaComboBoxAuto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PrzyjeciaComboBoxAuto.FormattingEnabled = True
        Me.PrzyjeciaComboBoxAuto.Location = New System.Drawing.Point(462, 18)
        Me.PrzyjeciaComboBoxAuto.Name = "PrzyjeciaComboBoxAuto"
        Me.PrzyjeciaComboBoxAuto.Size = New System.Drawing.Size(104, 21)
        Me.PrzyjeciaComboBoxAuto.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGray
        Me.Label19.Location = New System.Drawing.Point(461, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Auto/Ciągnik siodł."
        '
        'PrzyjeciaComboBoxNaczepa
        '
        Me.PrzyjeciaComboBoxNaczepa.FormattingEnabled = True
        Me.PrzyjeciaComboBoxNaczepa.Location = New System.Drawing.Point(571, 18)
        Me.PrzyjeciaComboBoxNaczepa.Name = "PrzyjeciaComboBoxNaczepa"
        Me.PrzyjeciaComboBoxNaczepa.Size = New System.Drawing.Size(97, 21)
        Me.PrzyjeciaComboBoxNaczepa.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGray
        Me.Label20.Location = New System.Drawing.Point(570, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(85, 13)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "Naczepa/Tabor"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer2)
        Me.TabPage3.Controls.Add(Me.ToolStrip1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(929, 455)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Karty Wydań"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 33)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgKartyWydan)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(923, 419)
        Me.SplitContainer2.SplitterDistance = 209
        Me.SplitContainer2.TabIndex = 12
        '
        'dgKartyWydan
        '
        Me.dgKartyWydan.AllowUserToAddRows = False
        Me.dgKartyWydan.AllowUserToDeleteRows = False
        Me.dgKartyWydan.AllowUserToOrderColumns = True
        Me.dgKartyWydan.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgKartyWydan.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgKartyWydan.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKartyWydan.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgKartyWydan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgKartyWydan.ContextMenuStrip = Me.ContextMenuStripDgWydania
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKartyWydan.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgKartyWydan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKartyWydan.Location = New System.Drawing.Point(0, 0)
        Me.dgKartyWydan.Name = "dgKartyWydan"
        Me.dgKartyWydan.Size = New System.Drawing.Size(923, 209)
        Me.dgKartyWydan.TabIndex = 10
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.dgKartyWydanPozycje)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.dgKartyWydanieZamowienie)
        Me.SplitContainer4.Size = New System.Drawing.Size(923, 206)
        Me.SplitContainer4.SplitterDistance = 101
        Me.SplitContainer4.TabIndex = 12
        '
        'dgKartyWydanPozycje
        '
        Me.dgKartyWydanPozycje.AllowUserToAddRows = False
        Me.dgKartyWydanPozycje.AllowUserToDeleteRows = False
        Me.dgKartyWydanPozycje.AllowUserToOrderColumns = True
        Me.dgKartyWydanPozycje.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgKartyWydanPozycje.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgKartyWydanPozycje.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKartyWydanPozycje.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgKartyWydanPozycje.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKartyWydanPozycje.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgKartyWydanPozycje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKartyWydanPozycje.Location = New System.Drawing.Point(0, 0)
        Me.dgKartyWydanPozycje.Name = "dgKartyWydanPozycje"
        Me.dgKartyWydanPozycje.Size = New System.Drawing.Size(923, 101)
        Me.dgKartyWydanPozycje.TabIndex = 11
        '
        'dgKartyWydanieZamowienie
        '
        Me.dgKartyWydanieZamowienie.AllowUserToAddRows = False
        Me.dgKartyWydanieZamowienie.AllowUserToDeleteRows = False
        Me.dgKartyWydanieZamowienie.AllowUserToOrderColumns = True
        Me.dgKartyWydanieZamowienie.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgKartyWydanieZamowienie.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgKartyWydanieZamowienie.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKartyWydanieZamowienie.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgKartyWydanieZamowienie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKartyWydanieZamowienie.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgKartyWydanieZamowienie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKartyWydanieZamowienie.Location = New System.Drawing.Point(0, 0)
        Me.dgKartyWydanieZamowienie.Name = "dgKartyWydanieZamowienie"
        Me.dgKartyWydanieZamowienie.Size = New System.Drawing.Size(923, 101)
        Me.dgKartyWydanieZamowienie.TabIndex = 12
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator2, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator7})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(923, 30)
        Me.ToolStrip1.TabIndex = 13
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ToolStripDropDownButton1.Image = Global.App.AppResources.database_table
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripDropDownButton1.Text = "Pobierz"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem2.Text = "Pobierz z serwera"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem3.Text = "Pobierz z pliku"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Enabled = False
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton4.Text = "&Otwórz"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Enabled = False
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton5.Text = "&Zapisz"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 30)
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer3)
        Me.TabPage4.Controls.Add(Me.ToolStrip2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(929, 455)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Karty Przyjęć"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 33)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgKartyPrzyjec)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.DataGridView3)
        Me.SplitContainer3.Size = New System.Drawing.Size(923, 419)
        Me.SplitContainer3.SplitterDistance = 209
        Me.SplitContainer3.TabIndex = 13
        '
        'dgKartyPrzyjec
        '
        Me.dgKartyPrzyjec.AllowUserToAddRows = False
        Me.dgKartyPrzyjec.AllowUserToDeleteRows = False
        Me.dgKartyPrzyjec.AllowUserToOrderColumns = True
        Me.dgKartyPrzyjec.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgKartyPrzyjec.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgKartyPrzyjec.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgKartyPrzyjec.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgKartyPrzyjec.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgKartyPrzyjec.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgKartyPrzyjec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgKartyPrzyjec.Location = New System.Drawing.Point(0, 0)
        Me.dgKartyPrzyjec.Name = "dgKartyPrzyjec"
        Me.dgKartyPrzyjec.Size = New System.Drawing.Size(923, 209)
        Me.dgKartyPrzyjec.TabIndex = 10
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView3.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(923, 206)
        Me.DataGridView3.TabIndex = 11
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2, Me.ToolStripSeparator3, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripSeparator4})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(923, 30)
        Me.ToolStrip2.TabIndex = 14
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.ToolStripDropDownButton2.Image = Global.App.AppResources.database_table
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripDropDownButton2.Text = "Pobierz"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem4.Text = "Pobierz z serwera"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem5.Text = "Pobierz z pliku"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Enabled = False
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton6.Text = "&Otwórz"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Enabled = False
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton7.Text = "&Zapisz"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 30)
        '
        'TabPageTelegram
        '
        Me.TabPageTelegram.Controls.Add(Me.DataGridView1)
        Me.TabPageTelegram.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTelegram.Name = "TabPageTelegram"
        Me.TabPageTelegram.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageTelegram.Size = New System.Drawing.Size(929, 455)
        Me.TabPageTelegram.TabIndex = 4
        Me.TabPageTelegram.Text = "Wysłane Zamówienia"
        Me.TabPageTelegram.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewComboBoxColumn1, Me.DataGridViewTextBoxColumn1, Me.DataGridViewComboBoxColumn2, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.Lokalizacja})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowRowErrors = False
        Me.DataGridView1.Size = New System.Drawing.Size(923, 449)
        Me.DataGridView1.TabIndex = 17
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "accept.ico")
        Me.ImageList1.Images.SetKeyName(1, "delete_item_32x32.ico")
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Nr zamówienia"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Wysłano o godz."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "Towar"
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "TowarId"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Uwagi"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Lokalizacja
        '
        Me.Lokalizacja.HeaderText = "Lokalizacja"
        Me.Lokalizacja.Name = "Lokalizacja"
        '
        'frmSokRozliczeniaPaliwa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 563)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStripData)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmSokRozliczeniaPaliwa"
        Me.Text = "Rozliczenie Sokującego Paliwa w Karcie Drogowej (pojazd) - xFK"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStripData.ResumeLayout(False)
        Me.ToolStripData.PerformLayout()
        CType(Me.WydanieDgOptimaZamowienia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripDgPrzyjecia.ResumeLayout(False)
        CType(Me.WydanieDgPozycje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControlWydaniePozycje.ResumeLayout(False)
        Me.TabPageWydaniePozycje.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.WydanieDgPozycjePodglad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.OutPanelData.ResumeLayout(False)
        Me.OutPanelData.PerformLayout()
        Me.ContextMenuStripDgWydania.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageOut.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.InSplitContainerDocs.Panel1.ResumeLayout(False)
        Me.InSplitContainerDocs.Panel2.ResumeLayout(False)
        CType(Me.InSplitContainerDocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InSplitContainerDocs.ResumeLayout(False)
        CType(Me.InDataGridPrzyjeciaPz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.InDataGridPrzyjeciaPzPoz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.InDataGridPrzyjeciaPzPozView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgKartyWydan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.dgKartyWydanPozycje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgKartyWydanieZamowienie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.dgKartyPrzyjec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPageTelegram.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
