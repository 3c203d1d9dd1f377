Namespace fenreNor
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.txtConnectionStringOutputOptima = New System.Windows.Forms.TextBox()
        Me.PanelHttpConnections = New container.CollapseContainer()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.ExportHtmlReport = New System.Windows.Forms.CheckBox()
        Me.txtExportDataDirectory = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PanelConnections = New container.CollapseContainer()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtConnectionStringRozliczenia = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtConnectionStringInputSygnity = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSelectSqlSygnity = New System.Windows.Forms.Button()
        Me.btnSelectSqlKK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtConnectionStringInputKK = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelDane = New container.CollapseContainer()
        Me.DocDestination = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.DebugSaveTables = New System.Windows.Forms.CheckBox()
        Me.ComboBoxXmlFileVer = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DocNameColumn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DocTypColumn = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PanelKontrahenci = New container.CollapseContainer()
        Me.ExportContactShowDubledInfo = New System.Windows.Forms.CheckBox()
        Me.ExportContactSelectDouble = New System.Windows.Forms.CheckBox()
        Me.NipOnlyActiveContacts = New System.Windows.Forms.CheckBox()
        Me.ExportNipReplaceInFind = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.ExportNipReplace = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.DocDefaultEmtyContact = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelKasaBank = New container.CollapseContainer()
        Me.AllowExportPayToPcm = New System.Windows.Forms.CheckBox()
        Me.DocKBSkip36if21group = New System.Windows.Forms.CheckBox()
        Me.DocKBSkipAllCreditCard = New System.Windows.Forms.CheckBox()
        Me.DocPSkip36CreditCard = New System.Windows.Forms.CheckBox()
        Me.DocKbPepAxanDocsInKw = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DocKbPepAxanDocs = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DocKBinKB = New System.Windows.Forms.CheckBox()
        Me.DocKwToKB = New System.Windows.Forms.CheckBox()
        Me.DocKpToKB = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.DocKbSkipFkorCreditTrans = New System.Windows.Forms.CheckBox()
        Me.DocKbSkipFsCreditTrans = New System.Windows.Forms.CheckBox()
        Me.DocKbSkipFzakCreditTrans = New System.Windows.Forms.CheckBox()
        Me.DocKbSkipFzkorCreditTrans = New System.Windows.Forms.CheckBox()
        Me.DocKbSkipFskorCreditTrans = New System.Windows.Forms.CheckBox()
        Me.DocKbPepRegistry = New System.Windows.Forms.ComboBox()
        Me.DocKbUseGlobalDirection = New System.Windows.Forms.CheckBox()
        Me.DocCheckKbDirectionsByName = New System.Windows.Forms.CheckBox()
        Me.DocKbPepSchemaLastNumer = New System.Windows.Forms.TextBox()
        Me.DocZkSqlGetFp0 = New System.Windows.Forms.CheckBox()
        Me.DocKbPepSchema = New System.Windows.Forms.ComboBox()
        Me.DocKbSqlGetFp0 = New System.Windows.Forms.CheckBox()
        Me.DocKbPepAxanEnable = New System.Windows.Forms.CheckBox()
        Me.DocKbPepNIP = New System.Windows.Forms.ComboBox()
        Me.PanelEwidencjaDodatkowa = New container.CollapseContainer()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.EDPfSymbol = New System.Windows.Forms.TextBox()
        Me.EDKfSymbol = New System.Windows.Forms.TextBox()
        Me.DocEDKforceSymbol = New System.Windows.Forms.CheckBox()
        Me.DocEDPforceSymbol = New System.Windows.Forms.CheckBox()
        Me.DocEDKemptyDocNum = New System.Windows.Forms.CheckBox()
        Me.DocEDPemptyDocNum = New System.Windows.Forms.CheckBox()
        Me.DocGenWzkNameOUT = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DocGenWzkNameIN = New System.Windows.Forms.TextBox()
        Me.DocGenWzNameOUT = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DocGenWzNameIN = New System.Windows.Forms.TextBox()
        Me.DocGenWzpkToPar = New System.Windows.Forms.CheckBox()
        Me.DocGenWzToPar = New System.Windows.Forms.CheckBox()
        Me.PanelRejestrVat = New container.CollapseContainer()
        Me.RVS53VATzwModSplitPays = New System.Windows.Forms.CheckBox()
        Me.RVS53VATzwMod = New System.Windows.Forms.CheckBox()
        Me.DocRvsSumFromPossitionCorrect = New System.Windows.Forms.CheckBox()
        Me.RVskipIDK = New System.Windows.Forms.CheckBox()
        Me.DocRvsSumFromPossition = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.DocGenerateAutoFszJPK = New System.Windows.Forms.CheckBox()
        Me.DocSkipFaPar = New System.Windows.Forms.CheckBox()
        Me.DocCheckDoubleVat = New System.Windows.Forms.CheckBox()
        Me.DocFvZNumFromSource = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SqlListDocPos = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SqlListDocs = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSettingsSave = New System.Windows.Forms.Button()
        Me.PanelSqlQuerry = New container.CollapseContainer()
        Me.RichTextBox1 = New System.Windows.Forms.TextBox()
        Me.SqlCustomEnable = New System.Windows.Forms.CheckBox()
        Me.SqlConnectionDebug = New System.Windows.Forms.CheckBox()
        Me.PanelProgram = New container.CollapseContainer()
        Me.AppStartHttpSrv = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LinkExportSettings = New System.Windows.Forms.LinkLabel()
        Me.LinkImportSettings = New System.Windows.Forms.LinkLabel()
        Me.AppStartMinimal = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.AppSettingsPassword = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.PanelHttpConnections.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConnections.SuspendLayout()
        Me.PanelDane.SuspendLayout()
        Me.PanelKontrahenci.SuspendLayout()
        Me.PanelKasaBank.SuspendLayout()
        Me.PanelEwidencjaDodatkowa.SuspendLayout()
        Me.PanelRejestrVat.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelSqlQuerry.SuspendLayout()
        Me.PanelProgram.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtConnectionStringOutputOptima
        '
        Me.txtConnectionStringOutputOptima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnectionStringOutputOptima.Location = New System.Drawing.Point(7, 125)
        Me.txtConnectionStringOutputOptima.Multiline = True
        Me.txtConnectionStringOutputOptima.Name = "txtConnectionStringOutputOptima"
        Me.txtConnectionStringOutputOptima.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtConnectionStringOutputOptima.Size = New System.Drawing.Size(548, 21)
        Me.txtConnectionStringOutputOptima.TabIndex = 3
        Me.txtConnectionStringOutputOptima.Text = "<connection-string>"
        '
        'PanelHttpConnections
        '
        Me.PanelHttpConnections.BackColor = System.Drawing.SystemColors.Control
        Me.PanelHttpConnections.Collapsable = True
        Me.PanelHttpConnections.Controls.Add(Me.CheckBox3)
        Me.PanelHttpConnections.Controls.Add(Me.Label8)
        Me.PanelHttpConnections.Controls.Add(Me.NumericUpDown1)
        Me.PanelHttpConnections.Controls.Add(Me.CheckBox4)
        Me.PanelHttpConnections.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHttpConnections.HeaderHeight = 20
        Me.PanelHttpConnections.HeaderText = "Zdalny serwis (WebApi)"
        Me.PanelHttpConnections.Location = New System.Drawing.Point(0, 1617)
        Me.PanelHttpConnections.Name = "PanelHttpConnections"
        Me.PanelHttpConnections.OpenHeight = 91
        Me.PanelHttpConnections.PanelOpen = True
        Me.PanelHttpConnections.Size = New System.Drawing.Size(1031, 91)
        Me.PanelHttpConnections.TabIndex = 23
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.White
        Me.CheckBox3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(7, 27)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(458, 17)
        Me.CheckBox3.TabIndex = 10
        Me.CheckBox3.Text = "Włącz usługę pobierania/dodawania listów przewozowych z serwisu (uprawnienia admin" & _
    ")"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(508, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Port"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.White
        Me.NumericUpDown1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(541, 24)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(81, 21)
        Me.NumericUpDown1.TabIndex = 12
        Me.NumericUpDown1.Value = New Decimal(New Integer() {8082, 0, 0, 0})
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.BackColor = System.Drawing.Color.White
        Me.CheckBox4.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(7, 50)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(562, 17)
        Me.CheckBox4.TabIndex = 13
        Me.CheckBox4.Text = "Uruchamiaj usługę pobierania/dodawania listów przewozowych z serwisu przy starcie " & _
    "programu"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.BackColor = System.Drawing.Color.White
        Me.CheckBox13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox13.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(7, 87)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(206, 17)
        Me.CheckBox13.TabIndex = 18
        Me.CheckBox13.Text = "Eksport danych do plików XML"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'ExportHtmlReport
        '
        Me.ExportHtmlReport.AutoSize = True
        Me.ExportHtmlReport.BackColor = System.Drawing.Color.White
        Me.ExportHtmlReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExportHtmlReport.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ExportHtmlReport.Location = New System.Drawing.Point(7, 70)
        Me.ExportHtmlReport.Name = "ExportHtmlReport"
        Me.ExportHtmlReport.Size = New System.Drawing.Size(423, 17)
        Me.ExportHtmlReport.TabIndex = 17
        Me.ExportHtmlReport.Text = "Eksportuj raport błędach tworzenia dokumentów do pliku HTML w katalogu raportu"
        Me.ExportHtmlReport.UseVisualStyleBackColor = False
        '
        'txtExportDataDirectory
        '
        Me.txtExportDataDirectory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExportDataDirectory.Location = New System.Drawing.Point(7, 44)
        Me.txtExportDataDirectory.Name = "txtExportDataDirectory"
        Me.txtExportDataDirectory.Size = New System.Drawing.Size(548, 20)
        Me.txtExportDataDirectory.TabIndex = 7
        Me.txtExportDataDirectory.Text = " "
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Location = New System.Drawing.Point(561, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 20)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Wskaż"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PanelConnections
        '
        Me.PanelConnections.BackColor = System.Drawing.SystemColors.Control
        Me.PanelConnections.Collapsable = True
        Me.PanelConnections.Controls.Add(Me.Label22)
        Me.PanelConnections.Controls.Add(Me.txtConnectionStringRozliczenia)
        Me.PanelConnections.Controls.Add(Me.Button4)
        Me.PanelConnections.Controls.Add(Me.Label1)
        Me.PanelConnections.Controls.Add(Me.Button3)
        Me.PanelConnections.Controls.Add(Me.txtConnectionStringInputSygnity)
        Me.PanelConnections.Controls.Add(Me.TextBox2)
        Me.PanelConnections.Controls.Add(Me.Label2)
        Me.PanelConnections.Controls.Add(Me.Label11)
        Me.PanelConnections.Controls.Add(Me.txtConnectionStringOutputOptima)
        Me.PanelConnections.Controls.Add(Me.btnSelectSqlSygnity)
        Me.PanelConnections.Controls.Add(Me.btnSelectSqlKK)
        Me.PanelConnections.Controls.Add(Me.Button2)
        Me.PanelConnections.Controls.Add(Me.txtConnectionStringInputKK)
        Me.PanelConnections.Controls.Add(Me.Label10)
        Me.PanelConnections.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelConnections.HeaderHeight = 20
        Me.PanelConnections.HeaderText = "Połączenia z bazami"
        Me.PanelConnections.Location = New System.Drawing.Point(0, 188)
        Me.PanelConnections.Name = "PanelConnections"
        Me.PanelConnections.OpenHeight = 269
        Me.PanelConnections.PanelOpen = True
        Me.PanelConnections.Size = New System.Drawing.Size(1031, 269)
        Me.PanelConnections.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(5, 190)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(280, 13)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Modu Integracji z systemem rozliczen wykorzystywanych firmach:"
        '
        'txtConnectionStringRozliczenia
        '
        Me.txtConnectionStringRozliczenia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnectionStringRozliczenia.Location = New System.Drawing.Point(5, 206)
        Me.txtConnectionStringRozliczenia.Multiline = True
        Me.txtConnectionStringRozliczenia.Name = "txtConnectionStringRozliczenia"
        Me.txtConnectionStringRozliczenia.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtConnectionStringRozliczenia.Size = New System.Drawing.Size(548, 21)
        Me.txtConnectionStringRozliczenia.TabIndex = 22
        Me.txtConnectionStringRozliczenia.Text = "<connection-string>"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(559, 206)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(64, 21)
        Me.Button4.TabIndex = 23
        Me.Button4.Text = "Wskaż"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(7, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(501, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Import danych ze źródła danych (Uwaga: źródło danych popprzez ODBC Optima NIE DZIA" & _
    "ŁA):"
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(561, 165)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 21)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "Wskaż"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtConnectionStringInputSygnity
        '
        Me.txtConnectionStringInputSygnity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnectionStringInputSygnity.Location = New System.Drawing.Point(7, 45)
        Me.txtConnectionStringInputSygnity.Multiline = True
        Me.txtConnectionStringInputSygnity.Name = "txtConnectionStringInputSygnity"
        Me.txtConnectionStringInputSygnity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtConnectionStringInputSygnity.Size = New System.Drawing.Size(548, 21)
        Me.txtConnectionStringInputSygnity.TabIndex = 1
        Me.txtConnectionStringInputSygnity.Text = "<connection-string>"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(7, 165)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.TextBox2.Size = New System.Drawing.Size(548, 21)
        Me.TextBox2.TabIndex = 19
        Me.TextBox2.Text = "<connection-string-2>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(7, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(264, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Połączenie z bazą wyjściową programu Optima:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(7, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(168, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Baza danych Sygnity Kariera:"
        '
        'btnSelectSqlSygnity
        '
        Me.btnSelectSqlSygnity.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSelectSqlSygnity.Location = New System.Drawing.Point(561, 45)
        Me.btnSelectSqlSygnity.Name = "btnSelectSqlSygnity"
        Me.btnSelectSqlSygnity.Size = New System.Drawing.Size(64, 21)
        Me.btnSelectSqlSygnity.TabIndex = 4
        Me.btnSelectSqlSygnity.Text = "Wskaż"
        Me.btnSelectSqlSygnity.UseVisualStyleBackColor = True
        '
        'btnSelectSqlKK
        '
        Me.btnSelectSqlKK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSelectSqlKK.Location = New System.Drawing.Point(561, 85)
        Me.btnSelectSqlKK.Name = "btnSelectSqlKK"
        Me.btnSelectSqlKK.Size = New System.Drawing.Size(64, 21)
        Me.btnSelectSqlKK.TabIndex = 16
        Me.btnSelectSqlKK.Text = "Wskaż"
        Me.btnSelectSqlKK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(561, 125)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 21)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Wskaż"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtConnectionStringInputKK
        '
        Me.txtConnectionStringInputKK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnectionStringInputKK.Location = New System.Drawing.Point(7, 85)
        Me.txtConnectionStringInputKK.Multiline = True
        Me.txtConnectionStringInputKK.Name = "txtConnectionStringInputKK"
        Me.txtConnectionStringInputKK.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.txtConnectionStringInputKK.Size = New System.Drawing.Size(548, 21)
        Me.txtConnectionStringInputKK.TabIndex = 15
        Me.txtConnectionStringInputKK.Text = "<connection-string>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(7, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(418, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Aplikacja księgowa powinna obsługįwać pliki: XML, HTML, TXT, CSV, TIFF, PDF, JPEG," & _
    " ..."
        '
        'PanelDane
        '
        Me.PanelDane.BackColor = System.Drawing.SystemColors.Control
        Me.PanelDane.Collapsable = True
        Me.PanelDane.Controls.Add(Me.DocDestination)
        Me.PanelDane.Controls.Add(Me.Label13)
        Me.PanelDane.Controls.Add(Me.Label3)
        Me.PanelDane.Controls.Add(Me.CheckBox13)
        Me.PanelDane.Controls.Add(Me.CheckBox8)
        Me.PanelDane.Controls.Add(Me.ExportHtmlReport)
        Me.PanelDane.Controls.Add(Me.CheckBox7)
        Me.PanelDane.Controls.Add(Me.txtExportDataDirectory)
        Me.PanelDane.Controls.Add(Me.Button1)
        Me.PanelDane.Controls.Add(Me.DebugSaveTables)
        Me.PanelDane.Controls.Add(Me.ComboBoxXmlFileVer)
        Me.PanelDane.Controls.Add(Me.Label6)
        Me.PanelDane.Controls.Add(Me.DocNameColumn)
        Me.PanelDane.Controls.Add(Me.Label4)
        Me.PanelDane.Controls.Add(Me.DocTypColumn)
        Me.PanelDane.Controls.Add(Me.Label5)
        Me.PanelDane.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDane.HeaderHeight = 20
        Me.PanelDane.HeaderText = "Import Dokumentów księgowych (FS,FZ,FP):"
        Me.PanelDane.Location = New System.Drawing.Point(0, 1708)
        Me.PanelDane.Name = "PanelDane"
        Me.PanelDane.OpenHeight = 312
        Me.PanelDane.PanelOpen = True
        Me.PanelDane.Size = New System.Drawing.Size(1031, 312)
        Me.PanelDane.TabIndex = 39
        '
        'DocDestination
        '
        Me.DocDestination.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocDestination.Location = New System.Drawing.Point(163, 186)
        Me.DocDestination.Name = "DocDestination"
        Me.DocDestination.Size = New System.Drawing.Size(160, 21)
        Me.DocDestination.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(52, 189)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Katalog źródłowy:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(5, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Katalog danych dla dokumentów"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.White
        Me.CheckBox8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox8.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(7, 278)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(458, 17)
        Me.CheckBox8.TabIndex = 13
        Me.CheckBox8.Text = "Eksportuj wszystkie pliki w maskach FA/FS/KP/KW. Pun.kurs - kolumna 'Resource'"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.BackColor = System.Drawing.Color.White
        Me.CheckBox7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox7.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(7, 261)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(453, 17)
        Me.CheckBox7.TabIndex = 12
        Me.CheckBox7.Text = "Eksportuj całe nazwy plików pdf. Pun.kurs - kolumna 'InformationInSource'"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'DebugSaveTables
        '
        Me.DebugSaveTables.AutoSize = True
        Me.DebugSaveTables.BackColor = System.Drawing.Color.White
        Me.DebugSaveTables.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DebugSaveTables.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DebugSaveTables.Location = New System.Drawing.Point(7, 244)
        Me.DebugSaveTables.Name = "DebugSaveTables"
        Me.DebugSaveTables.Size = New System.Drawing.Size(225, 17)
        Me.DebugSaveTables.TabIndex = 11
        Me.DebugSaveTables.Text = "Generate debug file list (debug tables)"
        Me.DebugSaveTables.UseVisualStyleBackColor = False
        '
        'ComboBoxXmlFileVer
        '
        Me.ComboBoxXmlFileVer.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBoxXmlFileVer.FormattingEnabled = True
        Me.ComboBoxXmlFileVer.Items.AddRange(New Object() {"(2012-10-19) Ver. 1.02", "(2016-03-01) Ver. 2.1"})
        Me.ComboBoxXmlFileVer.Location = New System.Drawing.Point(163, 117)
        Me.ComboBoxXmlFileVer.Name = "ComboBoxXmlFileVer"
        Me.ComboBoxXmlFileVer.Size = New System.Drawing.Size(160, 21)
        Me.ComboBoxXmlFileVer.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(94, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Wersja XML:"
        '
        'DocNameColumn
        '
        Me.DocNameColumn.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocNameColumn.Location = New System.Drawing.Point(163, 140)
        Me.DocNameColumn.Name = "DocNameColumn"
        Me.DocNameColumn.Size = New System.Drawing.Size(160, 21)
        Me.DocNameColumn.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Kolumna z numerem FV:"
        '
        'DocTypColumn
        '
        Me.DocTypColumn.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocTypColumn.Location = New System.Drawing.Point(163, 163)
        Me.DocTypColumn.Name = "DocTypColumn"
        Me.DocTypColumn.Size = New System.Drawing.Size(160, 21)
        Me.DocTypColumn.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Kolumna z typem FV:"
        '
        'PanelKontrahenci
        '
        Me.PanelKontrahenci.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKontrahenci.Collapsable = True
        Me.PanelKontrahenci.Controls.Add(Me.ExportContactShowDubledInfo)
        Me.PanelKontrahenci.Controls.Add(Me.ExportContactSelectDouble)
        Me.PanelKontrahenci.Controls.Add(Me.NipOnlyActiveContacts)
        Me.PanelKontrahenci.Controls.Add(Me.ExportNipReplaceInFind)
        Me.PanelKontrahenci.Controls.Add(Me.CheckBox12)
        Me.PanelKontrahenci.Controls.Add(Me.CheckBox11)
        Me.PanelKontrahenci.Controls.Add(Me.ExportNipReplace)
        Me.PanelKontrahenci.Controls.Add(Me.CheckBox2)
        Me.PanelKontrahenci.Controls.Add(Me.DocDefaultEmtyContact)
        Me.PanelKontrahenci.Controls.Add(Me.Label7)
        Me.PanelKontrahenci.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelKontrahenci.HeaderHeight = 20
        Me.PanelKontrahenci.HeaderText = "Kontrahenci importowani z Optimy:"
        Me.PanelKontrahenci.Location = New System.Drawing.Point(0, 1417)
        Me.PanelKontrahenci.Name = "PanelKontrahenci"
        Me.PanelKontrahenci.OpenHeight = 200
        Me.PanelKontrahenci.PanelOpen = True
        Me.PanelKontrahenci.Size = New System.Drawing.Size(1031, 200)
        Me.PanelKontrahenci.TabIndex = 38
        '
        'ExportContactShowDubledInfo
        '
        Me.ExportContactShowDubledInfo.AutoSize = True
        Me.ExportContactShowDubledInfo.BackColor = System.Drawing.Color.White
        Me.ExportContactShowDubledInfo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportContactShowDubledInfo.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ExportContactShowDubledInfo.Location = New System.Drawing.Point(280, 121)
        Me.ExportContactShowDubledInfo.Name = "ExportContactShowDubledInfo"
        Me.ExportContactShowDubledInfo.Size = New System.Drawing.Size(253, 17)
        Me.ExportContactShowDubledInfo.TabIndex = 19
        Me.ExportContactShowDubledInfo.Text = "Pokazuj informacje o zdublowanych numerach"
        Me.ExportContactShowDubledInfo.UseVisualStyleBackColor = False
        '
        'ExportContactSelectDouble
        '
        Me.ExportContactSelectDouble.AutoSize = True
        Me.ExportContactSelectDouble.BackColor = System.Drawing.Color.White
        Me.ExportContactSelectDouble.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportContactSelectDouble.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ExportContactSelectDouble.Location = New System.Drawing.Point(5, 121)
        Me.ExportContactSelectDouble.Name = "ExportContactSelectDouble"
        Me.ExportContactSelectDouble.Size = New System.Drawing.Size(273, 17)
        Me.ExportContactSelectDouble.TabIndex = 18
        Me.ExportContactSelectDouble.Text = "Wymuszaj pobieranie numerów przy zdublowaniach"
        Me.ExportContactSelectDouble.UseVisualStyleBackColor = False
        '
        'NipOnlyActiveContacts
        '
        Me.NipOnlyActiveContacts.AutoSize = True
        Me.NipOnlyActiveContacts.BackColor = System.Drawing.Color.White
        Me.NipOnlyActiveContacts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.NipOnlyActiveContacts.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NipOnlyActiveContacts.Location = New System.Drawing.Point(5, 57)
        Me.NipOnlyActiveContacts.Name = "NipOnlyActiveContacts"
        Me.NipOnlyActiveContacts.Size = New System.Drawing.Size(183, 17)
        Me.NipOnlyActiveContacts.TabIndex = 17
        Me.NipOnlyActiveContacts.Text = "Pobieraj tylko aktywnych (nie XXX)"
        Me.NipOnlyActiveContacts.UseVisualStyleBackColor = False
        '
        'ExportNipReplaceInFind
        '
        Me.ExportNipReplaceInFind.AutoSize = True
        Me.ExportNipReplaceInFind.BackColor = System.Drawing.Color.White
        Me.ExportNipReplaceInFind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportNipReplaceInFind.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ExportNipReplaceInFind.Location = New System.Drawing.Point(5, 41)
        Me.ExportNipReplaceInFind.Name = "ExportNipReplaceInFind"
        Me.ExportNipReplaceInFind.Size = New System.Drawing.Size(483, 17)
        Me.ExportNipReplaceInFind.TabIndex = 16
        Me.ExportNipReplaceInFind.Text = "Uwzględniaj wyszukiwany NIP w zamiennikach NIP-ów ze słownika 'NIP-owe Xperiozame" & _
    "nniki' "
        Me.ExportNipReplaceInFind.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.Color.White
        Me.CheckBox12.Enabled = False
        Me.CheckBox12.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox12.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox12.Location = New System.Drawing.Point(5, 105)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(469, 17)
        Me.CheckBox12.TabIndex = 15
        Me.CheckBox12.Text = "Importuj kontahentów z podlinkowaniem kontrahenta z serwisu Melsavia"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.BackColor = System.Drawing.Color.White
        Me.CheckBox11.Enabled = False
        Me.CheckBox11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox11.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(5, 89)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(522, 17)
        Me.CheckBox11.TabIndex = 14
        Me.CheckBox11.Text = "Importuj kontahentów z podlinkowaniem kontrahenta z serwisu Melsavia (bez aktualiza" & _
    "cji)"
        Me.CheckBox11.UseVisualStyleBackColor = False
        '
        'ExportNipReplace
        '
        Me.ExportNipReplace.AutoSize = True
        Me.ExportNipReplace.BackColor = System.Drawing.Color.White
        Me.ExportNipReplace.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ExportNipReplace.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ExportNipReplace.Location = New System.Drawing.Point(5, 25)
        Me.ExportNipReplace.Name = "ExportNipReplace"
        Me.ExportNipReplace.Size = New System.Drawing.Size(284, 17)
        Me.ExportNipReplace.TabIndex = 0
        Me.ExportNipReplace.Text = "Zamieniaj NIP-y ze słownika: 'NIP-owe Xperiozamenniki'"
        Me.ExportNipReplace.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.White
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(5, 73)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(369, 17)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.Text = "Importuj kontahentów z podlinkowaniem kontrahenta z serwisu Melsavia"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'DocDefaultEmtyContact
        '
        Me.DocDefaultEmtyContact.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocDefaultEmtyContact.Location = New System.Drawing.Point(188, 160)
        Me.DocDefaultEmtyContact.Name = "DocDefaultEmtyContact"
        Me.DocDefaultEmtyContact.Size = New System.Drawing.Size(347, 21)
        Me.DocDefaultEmtyContact.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(182, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Domyślny kontrahent pusty:"
        '
        'PanelKasaBank
        '
        Me.PanelKasaBank.BackColor = System.Drawing.SystemColors.Control
        Me.PanelKasaBank.Collapsable = True
        Me.PanelKasaBank.Controls.Add(Me.AllowExportPayToPcm)
        Me.PanelKasaBank.Controls.Add(Me.DocKBSkip36if21group)
        Me.PanelKasaBank.Controls.Add(Me.DocKBSkipAllCreditCard)
        Me.PanelKasaBank.Controls.Add(Me.DocPSkip36CreditCard)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepAxanDocsInKw)
        Me.PanelKasaBank.Controls.Add(Me.Label21)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepAxanDocs)
        Me.PanelKasaBank.Controls.Add(Me.Label20)
        Me.PanelKasaBank.Controls.Add(Me.DocKBinKB)
        Me.PanelKasaBank.Controls.Add(Me.DocKwToKB)
        Me.PanelKasaBank.Controls.Add(Me.DocKpToKB)
        Me.PanelKasaBank.Controls.Add(Me.CheckBox6)
        Me.PanelKasaBank.Controls.Add(Me.ComboBox1)
        Me.PanelKasaBank.Controls.Add(Me.TextBox1)
        Me.PanelKasaBank.Controls.Add(Me.ComboBox2)
        Me.PanelKasaBank.Controls.Add(Me.ComboBox3)
        Me.PanelKasaBank.Controls.Add(Me.CheckBox5)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSkipFkorCreditTrans)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSkipFsCreditTrans)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSkipFzakCreditTrans)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSkipFzkorCreditTrans)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSkipFskorCreditTrans)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepRegistry)
        Me.PanelKasaBank.Controls.Add(Me.DocKbUseGlobalDirection)
        Me.PanelKasaBank.Controls.Add(Me.DocCheckKbDirectionsByName)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepSchemaLastNumer)
        Me.PanelKasaBank.Controls.Add(Me.DocZkSqlGetFp0)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepSchema)
        Me.PanelKasaBank.Controls.Add(Me.DocKbSqlGetFp0)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepAxanEnable)
        Me.PanelKasaBank.Controls.Add(Me.DocKbPepNIP)
        Me.PanelKasaBank.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelKasaBank.HeaderHeight = 20
        Me.PanelKasaBank.HeaderText = "Import CR z programu płatniczego PEP:"
        Me.PanelKasaBank.Location = New System.Drawing.Point(0, 973)
        Me.PanelKasaBank.Name = "PanelKasaBank"
        Me.PanelKasaBank.OpenHeight = 444
        Me.PanelKasaBank.PanelOpen = True
        Me.PanelKasaBank.Size = New System.Drawing.Size(1031, 444)
        Me.PanelKasaBank.TabIndex = 34
        '
        'AllowExportPayToPcm
        '
        Me.AllowExportPayToPcm.AutoSize = True
        Me.AllowExportPayToPcm.BackColor = System.Drawing.Color.White
        Me.AllowExportPayToPcm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AllowExportPayToPcm.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AllowExportPayToPcm.Location = New System.Drawing.Point(5, 414)
        Me.AllowExportPayToPcm.Name = "AllowExportPayToPcm"
        Me.AllowExportPayToPcm.Size = New System.Drawing.Size(331, 17)
        Me.AllowExportPayToPcm.TabIndex = 46
        Me.AllowExportPayToPcm.Text = "Generuj plik importu płatności (PCM) - rozliczanie FS/FZ"
        Me.AllowExportPayToPcm.UseVisualStyleBackColor = False
        '
        'DocKBSkip36if21group
        '
        Me.DocKBSkip36if21group.AutoSize = True
        Me.DocKBSkip36if21group.BackColor = System.Drawing.Color.White
        Me.DocKBSkip36if21group.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKBSkip36if21group.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKBSkip36if21group.ForeColor = System.Drawing.Color.Red
        Me.DocKBSkip36if21group.Location = New System.Drawing.Point(5, 171)
        Me.DocKBSkip36if21group.Name = "DocKBSkip36if21group"
        Me.DocKBSkip36if21group.Size = New System.Drawing.Size(442, 17)
        Me.DocKBSkip36if21group.TabIndex = 45
        Me.DocKBSkip36if21group.Text = "Pomijaj zap. KP/KW do 36 pod warunkiem ich nie obecności w grupie 21"
        Me.DocKBSkip36if21group.UseVisualStyleBackColor = False
        '
        'DocKBSkipAllCreditCard
        '
        Me.DocKBSkipAllCreditCard.AutoSize = True
        Me.DocKBSkipAllCreditCard.BackColor = System.Drawing.Color.White
        Me.DocKBSkipAllCreditCard.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKBSkipAllCreditCard.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKBSkipAllCreditCard.ForeColor = System.Drawing.Color.Red
        Me.DocKBSkipAllCreditCard.Location = New System.Drawing.Point(5, 155)
        Me.DocKBSkipAllCreditCard.Name = "DocKBSkipAllCreditCard"
        Me.DocKBSkipAllCreditCard.Size = New System.Drawing.Size(387, 17)
        Me.DocKBSkipAllCreditCard.TabIndex = 44
        Me.DocKBSkipAllCreditCard.Text = "Pomiń wszystkie płatności effective (bez sprawdzania terminu)"
        Me.DocKBSkipAllCreditCard.UseVisualStyleBackColor = False
        '
        'DocPSkip36CreditCard
        '
        Me.DocPSkip36CreditCard.AutoSize = True
        Me.DocPSkip36CreditCard.BackColor = System.Drawing.Color.White
        Me.DocPSkip36CreditCard.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocPSkip36CreditCard.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocPSkip36CreditCard.ForeColor = System.Drawing.Color.Red
        Me.DocPSkip36CreditCard.Location = New System.Drawing.Point(5, 139)
        Me.DocPSkip36CreditCard.Name = "DocPSkip36CreditCard"
        Me.DocPSkip36CreditCard.Size = New System.Drawing.Size(367, 17)
        Me.DocPSkip36CreditCard.TabIndex = 43
        Me.DocPSkip36CreditCard.Text = "Pomiń Zakupy effektive do 36 w przekształcanych fakt."
        Me.DocPSkip36CreditCard.UseVisualStyleBackColor = False
        '
        'DocKbPepAxanDocsInKw
        '
        Me.DocKbPepAxanDocsInKw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DocKbPepAxanDocsInKw.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepAxanDocsInKw.Location = New System.Drawing.Point(253, 287)
        Me.DocKbPepAxanDocsInKw.Name = "DocKbPepAxanDocsInKw"
        Me.DocKbPepAxanDocsInKw.Size = New System.Drawing.Size(71, 14)
        Me.DocKbPepAxanDocsInKw.TabIndex = 42
        Me.DocKbPepAxanDocsInKw.Text = "28"
        Me.DocKbPepAxanDocsInKw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.Location = New System.Drawing.Point(41, 287)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(173, 13)
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "CR(Kw) - liczba dni wstecz K:"
        '
        'DocKbPepAxanDocs
        '
        Me.DocKbPepAxanDocs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DocKbPepAxanDocs.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepAxanDocs.Location = New System.Drawing.Point(253, 272)
        Me.DocKbPepAxanDocs.Name = "DocKbPepAxanDocs"
        Me.DocKbPepAxanDocs.Size = New System.Drawing.Size(71, 14)
        Me.DocKbPepAxanDocs.TabIndex = 40
        Me.DocKbPepAxanDocs.Text = "28"
        Me.DocKbPepAxanDocs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.Location = New System.Drawing.Point(41, 272)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(141, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "CB - liczba dni wstecz dla K:"
        '
        'DocKBinKB
        '
        Me.DocKBinKB.AutoSize = True
        Me.DocKBinKB.BackColor = System.Drawing.Color.White
        Me.DocKBinKB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKBinKB.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKBinKB.Location = New System.Drawing.Point(5, 391)
        Me.DocKBinKB.Name = "DocKBinKB"
        Me.DocKBinKB.Size = New System.Drawing.Size(432, 17)
        Me.DocKBinKB.TabIndex = 38
        Me.DocKBinKB.Text = "Eksportuj KB|KP|obciążenia banku kontrahenta"
        Me.DocKBinKB.UseVisualStyleBackColor = False
        '
        'DocKwToKB
        '
        Me.DocKwToKB.AutoSize = True
        Me.DocKwToKB.BackColor = System.Drawing.Color.White
        Me.DocKwToKB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKwToKB.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKwToKB.Location = New System.Drawing.Point(5, 375)
        Me.DocKwToKB.Name = "DocKwToKB"
        Me.DocKwToKB.Size = New System.Drawing.Size(402, 17)
        Me.DocKwToKB.TabIndex = 37
        Me.DocKwToKB.Text = "Eksportuj wpłaty KW|obciążenia banku firmy do Kasa/Bank"
        Me.DocKwToKB.UseVisualStyleBackColor = False
        '
        'DocKpToKB
        '
        Me.DocKpToKB.AutoSize = True
        Me.DocKpToKB.BackColor = System.Drawing.Color.White
        Me.DocKpToKB.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKpToKB.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKpToKB.Location = New System.Drawing.Point(5, 359)
        Me.DocKpToKB.Name = "DocKpToKB"
        Me.DocKpToKB.Size = New System.Drawing.Size(398, 17)
        Me.DocKpToKB.TabIndex = 36
        Me.DocKpToKB.Text = "Eksportuj wypłaty KP ze stron banku do Kasa/Bank"
        Me.DocKpToKB.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.White
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox6.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(5, 203)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(379, 17)
        Me.CheckBox6.TabIndex = 35
        Me.CheckBox6.Text = "Eksportuj wpłaty KP zwroty z RLP|SL do formatki Kasa/Bank"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(698, 246)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(69, 21)
        Me.ComboBox1.TabIndex = 34
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(634, 246)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(58, 21)
        Me.TextBox1.TabIndex = 33
        Me.TextBox1.Text = "23"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComboBox2
        '
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(564, 246)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox2.TabIndex = 32
        Me.ComboBox2.Text = "<"
        '
        'ComboBox3
        '
        Me.ComboBox3.Enabled = False
        Me.ComboBox3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(443, 246)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(115, 21)
        Me.ComboBox3.TabIndex = 31
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.White
        Me.CheckBox5.Enabled = False
        Me.CheckBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox5.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(24, 246)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(415, 17)
        Me.CheckBox5.TabIndex = 30
        Me.CheckBox5.Text = "W rejestrze 17 eksportuj z terminami w rozliczeniach (data płatności)"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'DocKbSkipFkorCreditTrans
        '
        Me.DocKbSkipFkorCreditTrans.AutoSize = True
        Me.DocKbSkipFkorCreditTrans.BackColor = System.Drawing.Color.White
        Me.DocKbSkipFkorCreditTrans.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSkipFkorCreditTrans.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSkipFkorCreditTrans.Location = New System.Drawing.Point(5, 26)
        Me.DocKbSkipFkorCreditTrans.Name = "DocKbSkipFkorCreditTrans"
        Me.DocKbSkipFkorCreditTrans.Size = New System.Drawing.Size(343, 17)
        Me.DocKbSkipFkorCreditTrans.TabIndex = 25
        Me.DocKbSkipFkorCreditTrans.Text = "Nie eksportuj do Kasa/Bank (FKor) - Rozliczanie na zakupach"
        Me.DocKbSkipFkorCreditTrans.UseVisualStyleBackColor = False
        '
        'DocKbSkipFsCreditTrans
        '
        Me.DocKbSkipFsCreditTrans.AutoSize = True
        Me.DocKbSkipFsCreditTrans.BackColor = System.Drawing.Color.White
        Me.DocKbSkipFsCreditTrans.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSkipFsCreditTrans.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSkipFsCreditTrans.Location = New System.Drawing.Point(5, 43)
        Me.DocKbSkipFsCreditTrans.Name = "DocKbSkipFsCreditTrans"
        Me.DocKbSkipFsCreditTrans.Size = New System.Drawing.Size(346, 17)
        Me.DocKbSkipFsCreditTrans.TabIndex = 26
        Me.DocKbSkipFsCreditTrans.Text = "Nie eksportuj do Kasa/Bank (FS) - Rozliczanie na sprzedaży"
        Me.DocKbSkipFsCreditTrans.UseVisualStyleBackColor = False
        '
        'DocKbSkipFzakCreditTrans
        '
        Me.DocKbSkipFzakCreditTrans.AutoSize = True
        Me.DocKbSkipFzakCreditTrans.BackColor = System.Drawing.Color.White
        Me.DocKbSkipFzakCreditTrans.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSkipFzakCreditTrans.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSkipFzakCreditTrans.Location = New System.Drawing.Point(5, 59)
        Me.DocKbSkipFzakCreditTrans.Name = "DocKbSkipFzakCreditTrans"
        Me.DocKbSkipFzakCreditTrans.Size = New System.Drawing.Size(347, 17)
        Me.DocKbSkipFzakCreditTrans.TabIndex = 27
        Me.DocKbSkipFzakCreditTrans.Text = "Nie eksportuj do Kasa/Bank (FZ) - Rozliczanie na zakupach"
        Me.DocKbSkipFzakCreditTrans.UseVisualStyleBackColor = False
        '
        'DocKbSkipFzkorCreditTrans
        '
        Me.DocKbSkipFzkorCreditTrans.AutoSize = True
        Me.DocKbSkipFzkorCreditTrans.BackColor = System.Drawing.Color.White
        Me.DocKbSkipFzkorCreditTrans.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSkipFzkorCreditTrans.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSkipFzkorCreditTrans.Location = New System.Drawing.Point(5, 75)
        Me.DocKbSkipFzkorCreditTrans.Name = "DocKbSkipFzkorCreditTrans"
        Me.DocKbSkipFzkorCreditTrans.Size = New System.Drawing.Size(417, 17)
        Me.DocKbSkipFzkorCreditTrans.TabIndex = 28
        Me.DocKbSkipFzkorCreditTrans.Text = "Nie eksportuj do Kasa/Bank (FZKor) - Rozliczanie na sprzedaży"
        Me.DocKbSkipFzkorCreditTrans.UseVisualStyleBackColor = False
        '
        'DocKbSkipFskorCreditTrans
        '
        Me.DocKbSkipFskorCreditTrans.AutoSize = True
        Me.DocKbSkipFskorCreditTrans.BackColor = System.Drawing.Color.White
        Me.DocKbSkipFskorCreditTrans.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSkipFskorCreditTrans.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSkipFskorCreditTrans.Location = New System.Drawing.Point(5, 91)
        Me.DocKbSkipFskorCreditTrans.Name = "DocKbSkipFskorCreditTrans"
        Me.DocKbSkipFskorCreditTrans.Size = New System.Drawing.Size(430, 17)
        Me.DocKbSkipFskorCreditTrans.TabIndex = 29
        Me.DocKbSkipFskorCreditTrans.Text = "Nie eksportuj do Kasa/Bank (FSKor) - Rozliczanie na sprzedaży"
        Me.DocKbSkipFskorCreditTrans.UseVisualStyleBackColor = False
        '
        'DocKbPepRegistry
        '
        Me.DocKbPepRegistry.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepRegistry.FormattingEnabled = True
        Me.DocKbPepRegistry.Location = New System.Drawing.Point(698, 223)
        Me.DocKbPepRegistry.Name = "DocKbPepRegistry"
        Me.DocKbPepRegistry.Size = New System.Drawing.Size(69, 21)
        Me.DocKbPepRegistry.TabIndex = 21
        '
        'DocKbUseGlobalDirection
        '
        Me.DocKbUseGlobalDirection.AutoSize = True
        Me.DocKbUseGlobalDirection.BackColor = System.Drawing.Color.White
        Me.DocKbUseGlobalDirection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbUseGlobalDirection.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbUseGlobalDirection.Location = New System.Drawing.Point(5, 187)
        Me.DocKbUseGlobalDirection.Name = "DocKbUseGlobalDirection"
        Me.DocKbUseGlobalDirection.Size = New System.Drawing.Size(473, 17)
        Me.DocKbUseGlobalDirection.TabIndex = 22
        Me.DocKbUseGlobalDirection.Text = "Wymuś eksport cyklu KB/CR jako typ przychód/rozchód (KP za zakupy w 06)"
        Me.DocKbUseGlobalDirection.UseVisualStyleBackColor = False
        '
        'DocCheckKbDirectionsByName
        '
        Me.DocCheckKbDirectionsByName.AutoSize = True
        Me.DocCheckKbDirectionsByName.BackColor = System.Drawing.Color.White
        Me.DocCheckKbDirectionsByName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocCheckKbDirectionsByName.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocCheckKbDirectionsByName.Location = New System.Drawing.Point(5, 343)
        Me.DocCheckKbDirectionsByName.Name = "DocCheckKbDirectionsByName"
        Me.DocCheckKbDirectionsByName.Size = New System.Drawing.Size(699, 17)
        Me.DocCheckKbDirectionsByName.TabIndex = 20
        Me.DocCheckKbDirectionsByName.Text = "Sprawdzaj wszystkie ragne z numerami w nazwie FV przy rozliczanie w numerze FV (p" & _
    "otężny wolny algorytm)"
        Me.DocCheckKbDirectionsByName.UseVisualStyleBackColor = False
        '
        'DocKbPepSchemaLastNumer
        '
        Me.DocKbPepSchemaLastNumer.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepSchemaLastNumer.Location = New System.Drawing.Point(634, 223)
        Me.DocKbPepSchemaLastNumer.Name = "DocKbPepSchemaLastNumer"
        Me.DocKbPepSchemaLastNumer.Size = New System.Drawing.Size(58, 21)
        Me.DocKbPepSchemaLastNumer.TabIndex = 18
        Me.DocKbPepSchemaLastNumer.Text = "23"
        Me.DocKbPepSchemaLastNumer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DocZkSqlGetFp0
        '
        Me.DocZkSqlGetFp0.AutoSize = True
        Me.DocZkSqlGetFp0.BackColor = System.Drawing.Color.White
        Me.DocZkSqlGetFp0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocZkSqlGetFp0.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocZkSqlGetFp0.ForeColor = System.Drawing.Color.Red
        Me.DocZkSqlGetFp0.Location = New System.Drawing.Point(5, 123)
        Me.DocZkSqlGetFp0.Name = "DocZkSqlGetFp0"
        Me.DocZkSqlGetFp0.Size = New System.Drawing.Size(457, 17)
        Me.DocZkSqlGetFp0.TabIndex = 24
        Me.DocZkSqlGetFp0.Text = "Pobieraj pomijając przekształcające Extropy (płatność efect. samochody) EKSPERYME" & _
    "NTALNE"
        Me.DocZkSqlGetFp0.UseVisualStyleBackColor = False
        '
        'DocKbPepSchema
        '
        Me.DocKbPepSchema.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepSchema.FormattingEnabled = True
        Me.DocKbPepSchema.Location = New System.Drawing.Point(564, 223)
        Me.DocKbPepSchema.Name = "DocKbPepSchema"
        Me.DocKbPepSchema.Size = New System.Drawing.Size(64, 21)
        Me.DocKbPepSchema.TabIndex = 17
        Me.DocKbPepSchema.Text = "01"
        '
        'DocKbSqlGetFp0
        '
        Me.DocKbSqlGetFp0.AutoSize = True
        Me.DocKbSqlGetFp0.BackColor = System.Drawing.Color.White
        Me.DocKbSqlGetFp0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbSqlGetFp0.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbSqlGetFp0.ForeColor = System.Drawing.Color.Red
        Me.DocKbSqlGetFp0.Location = New System.Drawing.Point(5, 107)
        Me.DocKbSqlGetFp0.Name = "DocKbSqlGetFp0"
        Me.DocKbSqlGetFp0.Size = New System.Drawing.Size(528, 17)
        Me.DocKbSqlGetFp0.TabIndex = 23
        Me.DocKbSqlGetFp0.Text = "*Pobieraj pomijając przekształcające Extropy (opłaty) EKSPERYMENTALNE DO TESTÓW!!!" & _
    ""
        Me.DocKbSqlGetFp0.UseVisualStyleBackColor = False
        '
        'DocKbPepAxanEnable
        '
        Me.DocKbPepAxanEnable.AutoSize = True
        Me.DocKbPepAxanEnable.BackColor = System.Drawing.Color.White
        Me.DocKbPepAxanEnable.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocKbPepAxanEnable.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepAxanEnable.Location = New System.Drawing.Point(24, 226)
        Me.DocKbPepAxanEnable.Name = "DocKbPepAxanEnable"
        Me.DocKbPepAxanEnable.Size = New System.Drawing.Size(419, 17)
        Me.DocKbPepAxanEnable.TabIndex = 14
        Me.DocKbPepAxanEnable.Text = "Odczytuj PEP jeżeli data operacji w miesiącu aktualnym i miesiąc poprzedni"
        Me.DocKbPepAxanEnable.UseVisualStyleBackColor = False
        '
        'DocKbPepNIP
        '
        Me.DocKbPepNIP.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocKbPepNIP.FormattingEnabled = True
        Me.DocKbPepNIP.Location = New System.Drawing.Point(443, 223)
        Me.DocKbPepNIP.Name = "DocKbPepNIP"
        Me.DocKbPepNIP.Size = New System.Drawing.Size(115, 21)
        Me.DocKbPepNIP.TabIndex = 15
        '
        'PanelEwidencjaDodatkowa
        '
        Me.PanelEwidencjaDodatkowa.BackColor = System.Drawing.SystemColors.Control
        Me.PanelEwidencjaDodatkowa.Collapsable = True
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.CheckBox1)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.Label19)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.EDPfSymbol)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.EDKfSymbol)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocEDKforceSymbol)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocEDPforceSymbol)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocEDKemptyDocNum)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocEDPemptyDocNum)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzkNameOUT)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.Label17)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.Label18)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzkNameIN)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzNameOUT)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.Label16)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.Label15)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzNameIN)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzpkToPar)
        Me.PanelEwidencjaDodatkowa.Controls.Add(Me.DocGenWzToPar)
        Me.PanelEwidencjaDodatkowa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEwidencjaDodatkowa.HeaderHeight = 19
        Me.PanelEwidencjaDodatkowa.HeaderText = "Import dokumentów księgowych dla Ewidencji Dodatkowej VAT:"
        Me.PanelEwidencjaDodatkowa.Location = New System.Drawing.Point(0, 683)
        Me.PanelEwidencjaDodatkowa.Name = "PanelEwidencjaDodatkowa"
        Me.PanelEwidencjaDodatkowa.OpenHeight = 290
        Me.PanelEwidencjaDodatkowa.PanelOpen = True
        Me.PanelEwidencjaDodatkowa.Size = New System.Drawing.Size(1031, 290)
        Me.PanelEwidencjaDodatkowa.TabIndex = 37
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(6, 235)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(354, 17)
        Me.CheckBox1.TabIndex = 34
        Me.CheckBox1.Text = "Importuj wpisy bez numerów dokumentów KP|KW (FZ|FS)"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 142)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(765, 40)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'EDPfSymbol
        '
        Me.EDPfSymbol.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EDPfSymbol.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.EDPfSymbol.Location = New System.Drawing.Point(499, 191)
        Me.EDPfSymbol.Name = "EDPfSymbol"
        Me.EDPfSymbol.Size = New System.Drawing.Size(71, 14)
        Me.EDPfSymbol.TabIndex = 32
        Me.EDPfSymbol.Text = "PCK-FS"
        Me.EDPfSymbol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'EDKfSymbol
        '
        Me.EDKfSymbol.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EDKfSymbol.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.EDKfSymbol.Location = New System.Drawing.Point(499, 206)
        Me.EDKfSymbol.Name = "EDKfSymbol"
        Me.EDKfSymbol.Size = New System.Drawing.Size(71, 14)
        Me.EDKfSymbol.TabIndex = 31
        Me.EDKfSymbol.Text = "PCK-KS"
        Me.EDKfSymbol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DocEDKforceSymbol
        '
        Me.DocEDKforceSymbol.AutoSize = True
        Me.DocEDKforceSymbol.BackColor = System.Drawing.Color.White
        Me.DocEDKforceSymbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocEDKforceSymbol.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocEDKforceSymbol.Location = New System.Drawing.Point(307, 204)
        Me.DocEDKforceSymbol.Name = "DocEDKforceSymbol"
        Me.DocEDKforceSymbol.Size = New System.Drawing.Size(190, 17)
        Me.DocEDKforceSymbol.TabIndex = 30
        Me.DocEDKforceSymbol.Text = "Wymuś symbol dla KW"
        Me.DocEDKforceSymbol.UseVisualStyleBackColor = False
        '
        'DocEDPforceSymbol
        '
        Me.DocEDPforceSymbol.AutoSize = True
        Me.DocEDPforceSymbol.BackColor = System.Drawing.Color.White
        Me.DocEDPforceSymbol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocEDPforceSymbol.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocEDPforceSymbol.Location = New System.Drawing.Point(307, 188)
        Me.DocEDPforceSymbol.Name = "DocEDPforceSymbol"
        Me.DocEDPforceSymbol.Size = New System.Drawing.Size(190, 17)
        Me.DocEDPforceSymbol.TabIndex = 29
        Me.DocEDPforceSymbol.Text = "Wymuś symbol dla KP"
        Me.DocEDPforceSymbol.UseVisualStyleBackColor = False
        '
        'DocEDKemptyDocNum
        '
        Me.DocEDKemptyDocNum.AutoSize = True
        Me.DocEDKemptyDocNum.BackColor = System.Drawing.Color.White
        Me.DocEDKemptyDocNum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocEDKemptyDocNum.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocEDKemptyDocNum.Location = New System.Drawing.Point(6, 204)
        Me.DocEDKemptyDocNum.Name = "DocEDKemptyDocNum"
        Me.DocEDKemptyDocNum.Size = New System.Drawing.Size(280, 17)
        Me.DocEDKemptyDocNum.TabIndex = 28
        Me.DocEDKemptyDocNum.Text = "Dla KW import tylko Nr KW jeżeli jest"
        Me.DocEDKemptyDocNum.UseVisualStyleBackColor = False
        '
        'DocEDPemptyDocNum
        '
        Me.DocEDPemptyDocNum.AutoSize = True
        Me.DocEDPemptyDocNum.BackColor = System.Drawing.Color.White
        Me.DocEDPemptyDocNum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocEDPemptyDocNum.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocEDPemptyDocNum.Location = New System.Drawing.Point(6, 188)
        Me.DocEDPemptyDocNum.Name = "DocEDPemptyDocNum"
        Me.DocEDPemptyDocNum.Size = New System.Drawing.Size(298, 17)
        Me.DocEDPemptyDocNum.TabIndex = 27
        Me.DocEDPemptyDocNum.Text = "Dla KP import tylko Nr KP jeżeli jest"
        Me.DocEDPemptyDocNum.UseVisualStyleBackColor = False
        '
        'DocGenWzkNameOUT
        '
        Me.DocGenWzkNameOUT.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzkNameOUT.Location = New System.Drawing.Point(551, 95)
        Me.DocGenWzkNameOUT.Name = "DocGenWzkNameOUT"
        Me.DocGenWzkNameOUT.Size = New System.Drawing.Size(71, 21)
        Me.DocGenWzkNameOUT.TabIndex = 26
        Me.DocGenWzkNameOUT.Text = "23"
        Me.DocGenWzkNameOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(458, 97)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Typ KW/dni do:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(367, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Domyślny typ do dokumentu KW (rejestr 98) z doc.  WKŁ "
        '
        'DocGenWzkNameIN
        '
        Me.DocGenWzkNameIN.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzkNameIN.Location = New System.Drawing.Point(381, 95)
        Me.DocGenWzkNameIN.Name = "DocGenWzkNameIN"
        Me.DocGenWzkNameIN.Size = New System.Drawing.Size(71, 21)
        Me.DocGenWzkNameIN.TabIndex = 23
        Me.DocGenWzkNameIN.Text = "23"
        Me.DocGenWzkNameIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DocGenWzNameOUT
        '
        Me.DocGenWzNameOUT.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzNameOUT.Location = New System.Drawing.Point(551, 73)
        Me.DocGenWzNameOUT.Name = "DocGenWzNameOUT"
        Me.DocGenWzNameOUT.Size = New System.Drawing.Size(71, 21)
        Me.DocGenWzNameOUT.TabIndex = 22
        Me.DocGenWzNameOUT.Text = "23"
        Me.DocGenWzNameOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(458, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 21
        Me.Label16.Text = "Typ KW/dni do:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.Location = New System.Drawing.Point(67, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(311, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Domyślny typ do dokumentu KP (rejestr 99) z doc.  WKŁ "
        '
        'DocGenWzNameIN
        '
        Me.DocGenWzNameIN.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzNameIN.Location = New System.Drawing.Point(381, 73)
        Me.DocGenWzNameIN.Name = "DocGenWzNameIN"
        Me.DocGenWzNameIN.Size = New System.Drawing.Size(71, 21)
        Me.DocGenWzNameIN.TabIndex = 19
        Me.DocGenWzNameIN.Text = "23"
        Me.DocGenWzNameIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DocGenWzpkToPar
        '
        Me.DocGenWzpkToPar.AutoSize = True
        Me.DocGenWzpkToPar.BackColor = System.Drawing.Color.White
        Me.DocGenWzpkToPar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocGenWzpkToPar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzpkToPar.Location = New System.Drawing.Point(5, 42)
        Me.DocGenWzpkToPar.Name = "DocGenWzpkToPar"
        Me.DocGenWzpkToPar.Size = New System.Drawing.Size(600, 17)
        Me.DocGenWzpkToPar.TabIndex = 11
        Me.DocGenWzpkToPar.Text = "Generuj wpisy KP (rejestr 99) do ewidencja VAT dla dokumentów (FS) z przekształcon" & _
    "ych FVP dodatkowa"
        Me.DocGenWzpkToPar.UseVisualStyleBackColor = False
        '
        'DocGenWzToPar
        '
        Me.DocGenWzToPar.AutoSize = True
        Me.DocGenWzToPar.BackColor = System.Drawing.Color.White
        Me.DocGenWzToPar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocGenWzToPar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenWzToPar.Location = New System.Drawing.Point(5, 26)
        Me.DocGenWzToPar.Name = "DocGenWzToPar"
        Me.DocGenWzToPar.Size = New System.Drawing.Size(576, 17)
        Me.DocGenWzToPar.TabIndex = 10
        Me.DocGenWzToPar.Text = "Generuj wpisy KW (rejestr 98) do ewidencja VAT dla rozrachunków z KB (FZ) z przekš" & _
    "ałconych FVP dodatkowa"
        Me.DocGenWzToPar.UseVisualStyleBackColor = False
        '
        'PanelRejestrVat
        '
        Me.PanelRejestrVat.BackColor = System.Drawing.SystemColors.Control
        Me.PanelRejestrVat.Collapsable = True
        Me.PanelRejestrVat.Controls.Add(Me.RVS53VATzwModSplitPays)
        Me.PanelRejestrVat.Controls.Add(Me.RVS53VATzwMod)
        Me.PanelRejestrVat.Controls.Add(Me.DocRvsSumFromPossitionCorrect)
        Me.PanelRejestrVat.Controls.Add(Me.RVskipIDK)
        Me.PanelRejestrVat.Controls.Add(Me.DocRvsSumFromPossition)
        Me.PanelRejestrVat.Controls.Add(Me.CheckBox10)
        Me.PanelRejestrVat.Controls.Add(Me.CheckBox9)
        Me.PanelRejestrVat.Controls.Add(Me.DocGenerateAutoFszJPK)
        Me.PanelRejestrVat.Controls.Add(Me.DocSkipFaPar)
        Me.PanelRejestrVat.Controls.Add(Me.DocCheckDoubleVat)
        Me.PanelRejestrVat.Controls.Add(Me.DocFvZNumFromSource)
        Me.PanelRejestrVat.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRejestrVat.HeaderHeight = 20
        Me.PanelRejestrVat.HeaderText = "Import Rejestru VAT (Rewizja:1.05.6):"
        Me.PanelRejestrVat.Location = New System.Drawing.Point(0, 457)
        Me.PanelRejestrVat.Name = "PanelRejestrVat"
        Me.PanelRejestrVat.OpenHeight = 226
        Me.PanelRejestrVat.PanelOpen = True
        Me.PanelRejestrVat.Size = New System.Drawing.Size(1031, 226)
        Me.PanelRejestrVat.TabIndex = 35
        '
        'RVS53VATzwModSplitPays
        '
        Me.RVS53VATzwModSplitPays.AutoSize = True
        Me.RVS53VATzwModSplitPays.BackColor = System.Drawing.Color.White
        Me.RVS53VATzwModSplitPays.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RVS53VATzwModSplitPays.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RVS53VATzwModSplitPays.Location = New System.Drawing.Point(578, 151)
        Me.RVS53VATzwModSplitPays.Name = "RVS53VATzwModSplitPays"
        Me.RVS53VATzwModSplitPays.Size = New System.Drawing.Size(238, 17)
        Me.RVS53VATzwModSplitPays.TabIndex = 27
        Me.RVS53VATzwModSplitPays.Text = "Wydzielaj VAT z faktur z podzielną płatnością"
        Me.RVS53VATzwModSplitPays.UseVisualStyleBackColor = False
        '
        'RVS53VATzwMod
        '
        Me.RVS53VATzwMod.AutoSize = True
        Me.RVS53VATzwMod.BackColor = System.Drawing.Color.White
        Me.RVS53VATzwMod.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RVS53VATzwMod.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RVS53VATzwMod.Location = New System.Drawing.Point(5, 151)
        Me.RVS53VATzwMod.Name = "RVS53VATzwMod"
        Me.RVS53VATzwMod.Size = New System.Drawing.Size(572, 17)
        Me.RVS53VATzwMod.TabIndex = 26
        Me.RVS53VATzwMod.Text = "Wydzielaj VAT z faktur w mechanizme podzielnej płatnośco (FK zestawienie VAT po z" & _
    "awartości)"
        Me.RVS53VATzwMod.UseVisualStyleBackColor = False
        '
        'DocRvsSumFromPossitionCorrect
        '
        Me.DocRvsSumFromPossitionCorrect.AutoSize = True
        Me.DocRvsSumFromPossitionCorrect.BackColor = System.Drawing.Color.White
        Me.DocRvsSumFromPossitionCorrect.Enabled = False
        Me.DocRvsSumFromPossitionCorrect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocRvsSumFromPossitionCorrect.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocRvsSumFromPossitionCorrect.ForeColor = System.Drawing.Color.Red
        Me.DocRvsSumFromPossitionCorrect.Location = New System.Drawing.Point(435, 103)
        Me.DocRvsSumFromPossitionCorrect.Name = "DocRvsSumFromPossitionCorrect"
        Me.DocRvsSumFromPossitionCorrect.Size = New System.Drawing.Size(311, 17)
        Me.DocRvsSumFromPossitionCorrect.TabIndex = 25
        Me.DocRvsSumFromPossitionCorrect.Text = "Koryguj wartości wydzielane na RejVat"
        Me.DocRvsSumFromPossitionCorrect.UseVisualStyleBackColor = False
        '
        'RVskipIDK
        '
        Me.RVskipIDK.AutoSize = True
        Me.RVskipIDK.BackColor = System.Drawing.Color.White
        Me.RVskipIDK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.RVskipIDK.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.RVskipIDK.Location = New System.Drawing.Point(5, 135)
        Me.RVskipIDK.Name = "RVskipIDK"
        Me.RVskipIDK.Size = New System.Drawing.Size(542, 17)
        Me.RVskipIDK.TabIndex = 24
        Me.RVskipIDK.Text = "Pomiń wartości i VAP z kolumn 'Własność Firmy' i 'Koszty Pośrednie'"
        Me.RVskipIDK.UseVisualStyleBackColor = False
        '
        'DocRvsSumFromPossition
        '
        Me.DocRvsSumFromPossition.AutoSize = True
        Me.DocRvsSumFromPossition.BackColor = System.Drawing.Color.White
        Me.DocRvsSumFromPossition.Enabled = False
        Me.DocRvsSumFromPossition.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocRvsSumFromPossition.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocRvsSumFromPossition.ForeColor = System.Drawing.Color.Red
        Me.DocRvsSumFromPossition.Location = New System.Drawing.Point(5, 103)
        Me.DocRvsSumFromPossition.Name = "DocRvsSumFromPossition"
        Me.DocRvsSumFromPossition.Size = New System.Drawing.Size(428, 17)
        Me.DocRvsSumFromPossition.TabIndex = 23
        Me.DocRvsSumFromPossition.Text = "Sumuje wartości na fakturze (dla zapisu w ewidencji VAT)"
        Me.DocRvsSumFromPossition.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.White
        Me.CheckBox10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox10.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox10.Location = New System.Drawing.Point(5, 55)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(493, 17)
        Me.CheckBox10.TabIndex = 22
        Me.CheckBox10.Text = "Zastępuj 'Akcyza' wartością 'T13' dla faktur koszt delegacji"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.BackColor = System.Drawing.Color.White
        Me.CheckBox9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox9.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox9.Location = New System.Drawing.Point(5, 71)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(730, 17)
        Me.CheckBox9.TabIndex = 21
        Me.CheckBox9.Text = "Zastępuj 'Vat Zakładany' słownikiem vat zales z opcjami: Procent i Nazwa (dla prz" & _
    "ewozów)"
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'DocGenerateAutoFszJPK
        '
        Me.DocGenerateAutoFszJPK.AutoSize = True
        Me.DocGenerateAutoFszJPK.BackColor = System.Drawing.Color.White
        Me.DocGenerateAutoFszJPK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocGenerateAutoFszJPK.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocGenerateAutoFszJPK.ForeColor = System.Drawing.Color.Blue
        Me.DocGenerateAutoFszJPK.Location = New System.Drawing.Point(5, 39)
        Me.DocGenerateAutoFszJPK.Name = "DocGenerateAutoFszJPK"
        Me.DocGenerateAutoFszJPK.Size = New System.Drawing.Size(546, 17)
        Me.DocGenerateAutoFszJPK.TabIndex = 20
        Me.DocGenerateAutoFszJPK.Text = "Generuj automatycznie wpisy do rejestru sprzedaży (Fsz) w rejestrze JPK"
        Me.DocGenerateAutoFszJPK.UseVisualStyleBackColor = False
        '
        'DocSkipFaPar
        '
        Me.DocSkipFaPar.AutoSize = True
        Me.DocSkipFaPar.BackColor = System.Drawing.Color.White
        Me.DocSkipFaPar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocSkipFaPar.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocSkipFaPar.Location = New System.Drawing.Point(5, 23)
        Me.DocSkipFaPar.Name = "DocSkipFaPar"
        Me.DocSkipFaPar.Size = New System.Drawing.Size(604, 17)
        Me.DocSkipFaPar.TabIndex = 7
        Me.DocSkipFaPar.Text = "Ignoruj wymaganie walidacji suma wartości wydzielonych na RejVat = kwota płatności"
        Me.DocSkipFaPar.UseVisualStyleBackColor = False
        '
        'DocCheckDoubleVat
        '
        Me.DocCheckDoubleVat.AutoSize = True
        Me.DocCheckDoubleVat.BackColor = System.Drawing.Color.White
        Me.DocCheckDoubleVat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocCheckDoubleVat.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocCheckDoubleVat.Location = New System.Drawing.Point(5, 87)
        Me.DocCheckDoubleVat.Name = "DocCheckDoubleVat"
        Me.DocCheckDoubleVat.Size = New System.Drawing.Size(677, 17)
        Me.DocCheckDoubleVat.TabIndex = 19
        Me.DocCheckDoubleVat.Text = "Sprawdzaj unikalność numerów dokumentów księgowych (TEŻ Z EWIDENCJĄ DODATKOWĄ!)"
        Me.DocCheckDoubleVat.UseVisualStyleBackColor = False
        '
        'DocFvZNumFromSource
        '
        Me.DocFvZNumFromSource.AutoSize = True
        Me.DocFvZNumFromSource.BackColor = System.Drawing.Color.White
        Me.DocFvZNumFromSource.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DocFvZNumFromSource.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DocFvZNumFromSource.Location = New System.Drawing.Point(5, 119)
        Me.DocFvZNumFromSource.Name = "DocFvZNumFromSource"
        Me.DocFvZNumFromSource.Size = New System.Drawing.Size(344, 17)
        Me.DocFvZNumFromSource.TabIndex = 16
        Me.DocFvZNumFromSource.Text = "Wstawiaj pusty numer sys. oraz num. zewn. FV w ewidencji"
        Me.DocFvZNumFromSource.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(7, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "SQL-Lista pozycji FV: "
        '
        'SqlListDocPos
        '
        Me.SqlListDocPos.Location = New System.Drawing.Point(8, 264)
        Me.SqlListDocPos.Multiline = True
        Me.SqlListDocPos.Name = "SqlListDocPos"
        Me.SqlListDocPos.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SqlListDocPos.Size = New System.Drawing.Size(748, 161)
        Me.SqlListDocPos.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(7, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "SQL-Lista FV: "
        '
        'SqlListDocs
        '
        Me.SqlListDocs.Location = New System.Drawing.Point(7, 67)
        Me.SqlListDocs.Multiline = True
        Me.SqlListDocs.Name = "SqlListDocs"
        Me.SqlListDocs.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.SqlListDocs.Size = New System.Drawing.Size(748, 166)
        Me.SqlListDocs.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(191, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(106, 21)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Zamknij"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 2593)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1031, 38)
        Me.Panel1.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnSettingsSave)
        Me.Panel3.Controls.Add(Me.btnClose)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(726, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(305, 38)
        Me.Panel3.TabIndex = 4
        '
        'btnSettingsSave
        '
        Me.btnSettingsSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSettingsSave.Location = New System.Drawing.Point(70, 9)
        Me.btnSettingsSave.Name = "btnSettingsSave"
        Me.btnSettingsSave.Size = New System.Drawing.Size(115, 21)
        Me.btnSettingsSave.TabIndex = 3
        Me.btnSettingsSave.Text = " Zapisz zmiany"
        Me.btnSettingsSave.UseVisualStyleBackColor = True
        '
        'PanelSqlQuerry
        '
        Me.PanelSqlQuerry.BackColor = System.Drawing.SystemColors.Control
        Me.PanelSqlQuerry.Collapsable = True
        Me.PanelSqlQuerry.Controls.Add(Me.RichTextBox1)
        Me.PanelSqlQuerry.Controls.Add(Me.SqlCustomEnable)
        Me.PanelSqlQuerry.Controls.Add(Me.SqlConnectionDebug)
        Me.PanelSqlQuerry.Controls.Add(Me.Label9)
        Me.PanelSqlQuerry.Controls.Add(Me.Label14)
        Me.PanelSqlQuerry.Controls.Add(Me.SqlListDocPos)
        Me.PanelSqlQuerry.Controls.Add(Me.SqlListDocs)
        Me.PanelSqlQuerry.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSqlQuerry.HeaderHeight = 20
        Me.PanelSqlQuerry.HeaderText = "Konfiguracja konektora SQL (Optima):"
        Me.PanelSqlQuerry.Location = New System.Drawing.Point(0, 2020)
        Me.PanelSqlQuerry.Name = "PanelSqlQuerry"
        Me.PanelSqlQuerry.OpenHeight = 573
        Me.PanelSqlQuerry.PanelOpen = True
        Me.PanelSqlQuerry.Size = New System.Drawing.Size(1031, 573)
        Me.PanelSqlQuerry.TabIndex = 40
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 453)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(748, 20)
        Me.RichTextBox1.TabIndex = 14
        '
        'SqlCustomEnable
        '
        Me.SqlCustomEnable.AutoSize = True
        Me.SqlCustomEnable.BackColor = System.Drawing.Color.White
        Me.SqlCustomEnable.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SqlCustomEnable.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SqlCustomEnable.Location = New System.Drawing.Point(8, 28)
        Me.SqlCustomEnable.Name = "SqlCustomEnable"
        Me.SqlCustomEnable.Size = New System.Drawing.Size(491, 17)
        Me.SqlCustomEnable.TabIndex = 13
        Me.SqlCustomEnable.Text = "Używaj spepcjalnej konfiguracji connectora SQL (dla funkji Ksiegowa Apteka!)"
        Me.SqlCustomEnable.UseVisualStyleBackColor = False
        '
        'SqlConnectionDebug
        '
        Me.SqlConnectionDebug.AutoSize = True
        Me.SqlConnectionDebug.BackColor = System.Drawing.Color.White
        Me.SqlConnectionDebug.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SqlConnectionDebug.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.SqlConnectionDebug.Location = New System.Drawing.Point(8, 430)
        Me.SqlConnectionDebug.Name = "SqlConnectionDebug"
        Me.SqlConnectionDebug.Size = New System.Drawing.Size(190, 17)
        Me.SqlConnectionDebug.TabIndex = 12
        Me.SqlConnectionDebug.Text = "Logowanie błędów zapytań do pliku"
        Me.SqlConnectionDebug.UseVisualStyleBackColor = False
        '
        'PanelProgram
        '
        Me.PanelProgram.BackColor = System.Drawing.SystemColors.Control
        Me.PanelProgram.Collapsable = True
        Me.PanelProgram.Controls.Add(Me.AppStartHttpSrv)
        Me.PanelProgram.Controls.Add(Me.Panel2)
        Me.PanelProgram.Controls.Add(Me.AppStartMinimal)
        Me.PanelProgram.Controls.Add(Me.Label12)
        Me.PanelProgram.Controls.Add(Me.AppSettingsPassword)
        Me.PanelProgram.Controls.Add(Me.CheckBox15)
        Me.PanelProgram.Controls.Add(Me.CheckBox14)
        Me.PanelProgram.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelProgram.HeaderHeight = 20
        Me.PanelProgram.HeaderText = "Interfejs programu"
        Me.PanelProgram.Location = New System.Drawing.Point(0, 0)
        Me.PanelProgram.Name = "PanelProgram"
        Me.PanelProgram.OpenHeight = 188
        Me.PanelProgram.PanelOpen = True
        Me.PanelProgram.Size = New System.Drawing.Size(1031, 188)
        Me.PanelProgram.TabIndex = 41
        '
        'AppStartHttpSrv
        '
        Me.AppStartHttpSrv.AutoSize = True
        Me.AppStartHttpSrv.BackColor = System.Drawing.Color.White
        Me.AppStartHttpSrv.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AppStartHttpSrv.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AppStartHttpSrv.Location = New System.Drawing.Point(304, 55)
        Me.AppStartHttpSrv.Name = "AppStartHttpSrv"
        Me.AppStartHttpSrv.Size = New System.Drawing.Size(159, 17)
        Me.AppStartHttpSrv.TabIndex = 16
        Me.AppStartHttpSrv.Text = "i uruchom HTTP-Serwis"
        Me.AppStartHttpSrv.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 162)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1031, 25)
        Me.Panel2.TabIndex = 15
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkExportSettings)
        Me.Panel4.Controls.Add(Me.LinkImportSettings)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(797, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(234, 25)
        Me.Panel4.TabIndex = 0
        '
        'LinkExportSettings
        '
        Me.LinkExportSettings.AutoSize = True
        Me.LinkExportSettings.BackColor = System.Drawing.Color.White
        Me.LinkExportSettings.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LinkExportSettings.Location = New System.Drawing.Point(77, 7)
        Me.LinkExportSettings.Name = "LinkExportSettings"
        Me.LinkExportSettings.Size = New System.Drawing.Size(106, 13)
        Me.LinkExportSettings.TabIndex = 13
        Me.LinkExportSettings.TabStop = True
        Me.LinkExportSettings.Text = "Eksportuj ustawienia"
        '
        'LinkImportSettings
        '
        Me.LinkImportSettings.AutoSize = True
        Me.LinkImportSettings.BackColor = System.Drawing.Color.White
        Me.LinkImportSettings.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LinkImportSettings.Location = New System.Drawing.Point(182, 7)
        Me.LinkImportSettings.Name = "LinkImportSettings"
        Me.LinkImportSettings.Size = New System.Drawing.Size(48, 13)
        Me.LinkImportSettings.TabIndex = 14
        Me.LinkImportSettings.TabStop = True
        Me.LinkImportSettings.Text = "Import"
        '
        'AppStartMinimal
        '
        Me.AppStartMinimal.AutoSize = True
        Me.AppStartMinimal.BackColor = System.Drawing.Color.White
        Me.AppStartMinimal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.AppStartMinimal.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AppStartMinimal.Location = New System.Drawing.Point(5, 55)
        Me.AppStartMinimal.Name = "AppStartMinimal"
        Me.AppStartMinimal.Size = New System.Drawing.Size(293, 17)
        Me.AppStartMinimal.TabIndex = 12
        Me.AppStartMinimal.Text = "Uruchamiaj tryb minimalny, bez infrmacji o SErwisie."
        Me.AppStartMinimal.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(7, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(171, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Hasło do ustawień programu:"
        '
        'AppSettingsPassword
        '
        Me.AppSettingsPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AppSettingsPassword.Location = New System.Drawing.Point(7, 98)
        Me.AppSettingsPassword.Multiline = True
        Me.AppSettingsPassword.Name = "AppSettingsPassword"
        Me.AppSettingsPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.AppSettingsPassword.Size = New System.Drawing.Size(198, 21)
        Me.AppSettingsPassword.TabIndex = 11
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.BackColor = System.Drawing.Color.White
        Me.CheckBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox15.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(5, 39)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(482, 17)
        Me.CheckBox15.TabIndex = 9
        Me.CheckBox15.Text = "Logowanie błędów działania programu (tylko gdy duże obciążenie sprzętu)"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.BackColor = System.Drawing.Color.White
        Me.CheckBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox14.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(5, 23)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(517, 17)
        Me.CheckBox14.TabIndex = 8
        Me.CheckBox14.Text = "Pokazuj wszystkie szczegóły procesu eksportu (może spowalniać działanie)"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1048, 505)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelSqlQuerry)
        Me.Controls.Add(Me.PanelDane)
        Me.Controls.Add(Me.PanelHttpConnections)
        Me.Controls.Add(Me.PanelKontrahenci)
        Me.Controls.Add(Me.PanelKasaBank)
        Me.Controls.Add(Me.PanelEwidencjaDodatkowa)
        Me.Controls.Add(Me.PanelRejestrVat)
        Me.Controls.Add(Me.PanelConnections)
        Me.Controls.Add(Me.PanelProgram)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmSettings"
        Me.Text = "Konfiguracja parametrów srodowiska"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelHttpConnections.ResumeLayout(False)
        Me.PanelHttpConnections.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelConnections.ResumeLayout(False)
        Me.PanelConnections.PerformLayout()
        Me.PanelDane.ResumeLayout(False)
        Me.PanelDane.PerformLayout()
        Me.PanelKontrahenci.ResumeLayout(False)
        Me.PanelKontrahenci.PerformLayout()
        Me.PanelKasaBank.ResumeLayout(False)
        Me.PanelKasaBank.PerformLayout()
        Me.PanelEwidencjaDodatkowa.ResumeLayout(False)
        Me.PanelEwidencjaDodatkowa.PerformLayout()
        Me.PanelRejestrVat.ResumeLayout(False)
        Me.PanelRejestrVat.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelSqlQuerry.ResumeLayout(False)
        Me.PanelSqlQuerry.PerformLayout()
        Me.PanelProgram.ResumeLayout(False)
        Me.PanelProgram.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
