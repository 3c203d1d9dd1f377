Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXlsImport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBoxFileType = New System.Windows.Forms.ComboBox()
        Me.ButtonColumnDefinition = New System.Windows.Forms.Button()
        Me.ButtonOpenFile = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonImport = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajKolumnęToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBoxColumnName = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DodajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MakroDlaKolumnyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBoxFormulaDropDown = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripTextBoxFormula = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZapiszToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrzepiszDaneZKolumnyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KolumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBoxZrodlowa = New System.Windows.Forms.ToolStripComboBox()
        Me.KolumnaDocelowaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBoxDocelowa = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrzypiszToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WstawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypKolumnyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuńWierszDELToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuńKolumnęToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZnajdźIZastąpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NarzędziaDodatkoweToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBoxConnections = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZnajdźKodyWBazieDanychToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZastąpCenęEwidencyjnąToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZastąpCenęDetalicznaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UstawIlośćDoCenyDodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZastąpCenyIIlościToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelRVS = New Global.container.CollapseContainer()
        Me.DataItemsRVS = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.CBoxTemlates = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelDocument = New Global.container.CollapseContainer()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxRvType = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.AppSettingsPassword = New System.Windows.Forms.TextBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAllMaps = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelRVS.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.PanelDocument.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.ComboBoxFileType)
        Me.Panel1.Controls.Add(Me.ButtonColumnDefinition)
        Me.Panel1.Controls.Add(Me.ButtonOpenFile)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.ButtonView)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 573)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(979, 51)
        Me.Panel1.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(90, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(90, 12)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Typ pliku źródłowego:"
        '
        'ComboBoxFileType
        '
        Me.ComboBoxFileType.FormattingEnabled = True
        Me.ComboBoxFileType.Items.AddRange(New Object() {"XLS, XLSX, XLSM", "CSV"})
        Me.ComboBoxFileType.Location = New System.Drawing.Point(90, 23)
        Me.ComboBoxFileType.Name = "ComboBoxFileType"
        Me.ComboBoxFileType.Size = New System.Drawing.Size(170, 21)
        Me.ComboBoxFileType.TabIndex = 4
        '
        'ButtonColumnDefinition
        '
        Me.ButtonColumnDefinition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonColumnDefinition.Location = New System.Drawing.Point(347, 24)
        Me.ButtonColumnDefinition.Name = "ButtonColumnDefinition"
        Me.ButtonColumnDefinition.Size = New System.Drawing.Size(164, 20)
        Me.ButtonColumnDefinition.TabIndex = 11
        Me.ButtonColumnDefinition.Text = "Definicja kolumn"
        Me.ButtonColumnDefinition.UseVisualStyleBackColor = True
        '
        'ButtonOpenFile
        '
        Me.ButtonOpenFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOpenFile.Location = New System.Drawing.Point(8, 23)
        Me.ButtonOpenFile.Name = "ButtonOpenFile"
        Me.ButtonOpenFile.Size = New System.Drawing.Size(76, 20)
        Me.ButtonOpenFile.TabIndex = 3
        Me.ButtonOpenFile.Text = "Wybierz"
        Me.ButtonOpenFile.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ButtonCancel)
        Me.Panel2.Controls.Add(Me.ButtonImport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(620, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(359, 51)
        Me.Panel2.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(276, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Anuluj"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(195, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonCancel.Location = New System.Drawing.Point(278, 24)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 20)
        Me.ButtonCancel.TabIndex = 5
        Me.ButtonCancel.Text = "Anuluj"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonImport
        '
        Me.ButtonImport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonImport.Location = New System.Drawing.Point(197, 24)
        Me.ButtonImport.Name = "ButtonImport"
        Me.ButtonImport.Size = New System.Drawing.Size(75, 20)
        Me.ButtonImport.TabIndex = 4
        Me.ButtonImport.Text = "Zapisz"
        Me.ButtonImport.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(7, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Maska pliku"
        '
        'ButtonView
        '
        Me.ButtonView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonView.Location = New System.Drawing.Point(266, 24)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(75, 20)
        Me.ButtonView.TabIndex = 8
        Me.ButtonView.Text = "Zobacz"
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'dgv
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv.Location = New System.Drawing.Point(0, 393)
        Me.dgv.Name = "dgv"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Size = New System.Drawing.Size(979, 180)
        Me.dgv.TabIndex = 7
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajKolumnęToolStripMenuItem, Me.MakroDlaKolumnyToolStripMenuItem, Me.PrzepiszDaneZKolumnyToolStripMenuItem, Me.WstawToolStripMenuItem, Me.TypKolumnyToolStripMenuItem, Me.UsuńWierszDELToolStripMenuItem, Me.UsuńKolumnęToolStripMenuItem, Me.ToolStripSeparator1, Me.ZnajdźIZastąpToolStripMenuItem, Me.NarzędziaDodatkoweToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 208)
        '
        'DodajKolumnęToolStripMenuItem
        '
        Me.DodajKolumnęToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBoxColumnName, Me.ToolStripComboBox1, Me.ToolStripSeparator2, Me.DodajToolStripMenuItem})
        Me.DodajKolumnęToolStripMenuItem.Name = "DodajKolumnęToolStripMenuItem"
        Me.DodajKolumnęToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.DodajKolumnęToolStripMenuItem.Text = "Dodaj kolumnę..."
        '
        'ToolStripTextBoxColumnName
        '
        Me.ToolStripTextBoxColumnName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBoxColumnName.Name = "ToolStripTextBoxColumnName"
        Me.ToolStripTextBoxColumnName.Size = New System.Drawing.Size(122, 21)
        Me.ToolStripTextBoxColumnName.Text = "Nieokreślony"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"Tekst", "Liczba", "Całkowita", "Data"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 21)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'DodajToolStripMenuItem
        '
        Me.DodajToolStripMenuItem.Name = "DodajToolStripMenuItem"
        Me.DodajToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DodajToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DodajToolStripMenuItem.Text = "Dodaj"
        Me.DodajToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MakroDlaKolumnyToolStripMenuItem
        '
        Me.MakroDlaKolumnyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBoxFormulaDropDown, Me.ToolStripTextBoxFormula, Me.ToolStripSeparator4, Me.ZapiszToolStripMenuItem})
        Me.MakroDlaKolumnyToolStripMenuItem.Name = "MakroDlaKolumnyToolStripMenuItem"
        Me.MakroDlaKolumnyToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.MakroDlaKolumnyToolStripMenuItem.Text = "Wyrażenie dla kolumny..."
        '
        'ToolStripComboBoxFormulaDropDown
        '
        Me.ToolStripComboBoxFormulaDropDown.Name = "ToolStripComboBoxFormulaDropDown"
        Me.ToolStripComboBoxFormulaDropDown.Size = New System.Drawing.Size(120, 21)
        '
        'ToolStripTextBoxFormula
        '
        Me.ToolStripTextBoxFormula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBoxFormula.Name = "ToolStripTextBoxFormula"
        Me.ToolStripTextBoxFormula.Size = New System.Drawing.Size(120, 21)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'ZapiszToolStripMenuItem
        '
        Me.ZapiszToolStripMenuItem.Name = "ZapiszToolStripMenuItem"
        Me.ZapiszToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ZapiszToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ZapiszToolStripMenuItem.Text = "Zapisz"
        '
        'PrzepiszDaneZKolumnyToolStripMenuItem
        '
        Me.PrzepiszDaneZKolumnyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KolumnaToolStripMenuItem, Me.ToolStripComboBoxZrodlowa, Me.KolumnaDocelowaToolStripMenuItem, Me.ToolStripComboBoxDocelowa, Me.ToolStripSeparator3, Me.PrzypiszToolStripMenuItem})
        Me.PrzepiszDaneZKolumnyToolStripMenuItem.Name = "PrzepiszDaneZKolumnyToolStripMenuItem"
        Me.PrzepiszDaneZKolumnyToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.PrzepiszDaneZKolumnyToolStripMenuItem.Text = "Przypisz kolumny..."
        '
        'KolumnaToolStripMenuItem
        '
        Me.KolumnaToolStripMenuItem.Enabled = False
        Me.KolumnaToolStripMenuItem.Name = "KolumnaToolStripMenuItem"
        Me.KolumnaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.KolumnaToolStripMenuItem.Text = "Kolumna wyjściowa"
        '
        'ToolStripComboBoxZrodlowa
        '
        Me.ToolStripComboBoxZrodlowa.Name = "ToolStripComboBoxZrodlowa"
        Me.ToolStripComboBoxZrodlowa.Size = New System.Drawing.Size(121, 21)
        Me.ToolStripComboBoxZrodlowa.Text = "[dataSelected]"
        Me.ToolStripComboBoxZrodlowa.ToolTipText = "[dataSelectedToolTip]"
        '
        'KolumnaDocelowaToolStripMenuItem
        '
        Me.KolumnaDocelowaToolStripMenuItem.Enabled = False
        Me.KolumnaDocelowaToolStripMenuItem.Name = "KolumnaDocelowaToolStripMenuItem"
        Me.KolumnaDocelowaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.KolumnaDocelowaToolStripMenuItem.Text = "Kolumna programowa"
        '
        'ToolStripComboBoxDocelowa
        '
        Me.ToolStripComboBoxDocelowa.Name = "ToolStripComboBoxDocelowa"
        Me.ToolStripComboBoxDocelowa.Size = New System.Drawing.Size(121, 21)
        Me.ToolStripComboBoxDocelowa.Text = "[DataSelected]"
        Me.ToolStripComboBoxDocelowa.ToolTipText = "[dataSelectedToolTip]"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(178, 6)
        '
        'PrzypiszToolStripMenuItem
        '
        Me.PrzypiszToolStripMenuItem.Name = "PrzypiszToolStripMenuItem"
        Me.PrzypiszToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PrzypiszToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PrzypiszToolStripMenuItem.Text = "Przypisz"
        '
        'WstawToolStripMenuItem
        '
        Me.WstawToolStripMenuItem.Name = "WstawToolStripMenuItem"
        Me.WstawToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.WstawToolStripMenuItem.Text = "Wstaw ..."
        '
        'TypKolumnyToolStripMenuItem
        '
        Me.TypKolumnyToolStripMenuItem.Name = "TypKolumnyToolStripMenuItem"
        Me.TypKolumnyToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.TypKolumnyToolStripMenuItem.Text = "Typ kolumny..."
        '
        'UsuńWierszDELToolStripMenuItem
        '
        Me.UsuńWierszDELToolStripMenuItem.Name = "UsuńWierszDELToolStripMenuItem"
        Me.UsuńWierszDELToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UsuńWierszDELToolStripMenuItem.Text = "Usuń wiersze (DEL)"
        '
        'UsuńKolumnęToolStripMenuItem
        '
        Me.UsuńKolumnęToolStripMenuItem.Enabled = False
        Me.UsuńKolumnęToolStripMenuItem.Name = "UsuńKolumnęToolStripMenuItem"
        Me.UsuńKolumnęToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UsuńKolumnęToolStripMenuItem.Text = "Usuń kolumnę..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'ZnajdźIZastąpToolStripMenuItem
        '
        Me.ZnajdźIZastąpToolStripMenuItem.Name = "ZnajdźIZastąpToolStripMenuItem"
        Me.ZnajdźIZastąpToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ZnajdźIZastąpToolStripMenuItem.Text = "Znajdź i zastąp ..."
        '
        'NarzędziaDodatkoweToolStripMenuItem
        '
        Me.NarzędziaDodatkoweToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBox1, Me.ToolStripComboBoxConnections, Me.ToolStripSeparator5, Me.ZnajdźKodyWBazieDanychToolStripMenuItem, Me.ZastąpCenęEwidencyjnąToolStripMenuItem, Me.ZastąpCenęDetalicznaToolStripMenuItem1, Me.UstawIlośćDoCenyDodToolStripMenuItem, Me.ZastąpCenyIIlościToolStripMenuItem})
        Me.NarzędziaDodatkoweToolStripMenuItem.Enabled = False
        Me.NarzędziaDodatkoweToolStripMenuItem.Name = "NarzędziaDodatkoweToolStripMenuItem"
        Me.NarzędziaDodatkoweToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.NarzędziaDodatkoweToolStripMenuItem.Text = "Narzędzia dodatkowe"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Enabled = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(260, 22)
        Me.ToolStripTextBox1.Text = "Wyniki"
        '
        'ToolStripComboBoxConnections
        '
        Me.ToolStripComboBoxConnections.Name = "ToolStripComboBoxConnections"
        Me.ToolStripComboBoxConnections.Size = New System.Drawing.Size(200, 21)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(257, 6)
        '
        'ZnajdźKodyWBazieDanychToolStripMenuItem
        '
        Me.ZnajdźKodyWBazieDanychToolStripMenuItem.Name = "ZnajdźKodyWBazieDanychToolStripMenuItem"
        Me.ZnajdźKodyWBazieDanychToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ZnajdźKodyWBazieDanychToolStripMenuItem.Text = "Znajdź kody w bazie danych"
        '
        'ZastąpCenęEwidencyjnąToolStripMenuItem
        '
        Me.ZastąpCenęEwidencyjnąToolStripMenuItem.Name = "ZastąpCenęEwidencyjnąToolStripMenuItem"
        Me.ZastąpCenęEwidencyjnąToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ZastąpCenęEwidencyjnąToolStripMenuItem.Text = "Zastąp cenę handlową ewidencyjną"
        '
        'ZastąpCenęDetalicznaToolStripMenuItem1
        '
        Me.ZastąpCenęDetalicznaToolStripMenuItem1.Name = "ZastąpCenęDetalicznaToolStripMenuItem1"
        Me.ZastąpCenęDetalicznaToolStripMenuItem1.Size = New System.Drawing.Size(260, 22)
        Me.ZastąpCenęDetalicznaToolStripMenuItem1.Text = "Zastąp cenę detaliczna i jednostkową"
        '
        'UstawIlośćDoCenyDodToolStripMenuItem
        '
        Me.UstawIlośćDoCenyDodToolStripMenuItem.Name = "UstawIlośćDoCenyDodToolStripMenuItem"
        Me.UstawIlośćDoCenyDodToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.UstawIlośćDoCenyDodToolStripMenuItem.Text = "Ustaw ilość do ceny dodaj od ilości"
        '
        'ZastąpCenyIIlościToolStripMenuItem
        '
        Me.ZastąpCenyIIlościToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.ZastąpCenyIIlościToolStripMenuItem.Name = "ZastąpCenyIIlościToolStripMenuItem"
        Me.ZastąpCenyIIlościToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ZastąpCenyIIlościToolStripMenuItem.Text = "Zastąp ceny i ilości '' i '-' (po importach)"
        '
        'PanelRVS
        '
        Me.PanelRVS.BackColor = System.Drawing.SystemColors.Control
        Me.PanelRVS.Collapsable = True
        Me.PanelRVS.Controls.Add(Me.DataItemsRVS)
        Me.PanelRVS.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelRVS.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.PanelRVS.HeaderHeight = 19
        Me.PanelRVS.HeaderText = "Kolumny importowane  do programu"
        Me.PanelRVS.Location = New System.Drawing.Point(0, 0)
        Me.PanelRVS.Name = "PanelRVS"
        Me.PanelRVS.OpenHeight = 178
        Me.PanelRVS.PanelOpen = True
        Me.PanelRVS.Size = New System.Drawing.Size(979, 178)
        Me.PanelRVS.TabIndex = 59
        '
        'DataItemsRVS
        '
        Me.DataItemsRVS.AutoScroll = True
        Me.DataItemsRVS.BackColor = System.Drawing.Color.White
        Me.DataItemsRVS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataItemsRVS.Location = New System.Drawing.Point(0, 19)
        Me.DataItemsRVS.Name = "DataItemsRVS"
        Me.DataItemsRVS.Size = New System.Drawing.Size(979, 158)
        Me.DataItemsRVS.TabIndex = 100
        '
        'PanelTop
        '
        Me.PanelTop.BackColor = System.Drawing.Color.White
        Me.PanelTop.Controls.Add(Me.Label28)
        Me.PanelTop.Controls.Add(Me.TextBoxFileName)
        Me.PanelTop.Controls.Add(Me.CBoxTemlates)
        Me.PanelTop.Controls.Add(Me.Label13)
        Me.PanelTop.Location = New System.Drawing.Point(552, 23)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(424, 56)
        Me.PanelTop.TabIndex = 6
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(5, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(62, 13)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Plik źródłowy"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label28.Visible = False
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Location = New System.Drawing.Point(8, 28)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(229, 20)
        Me.TextBoxFileName.TabIndex = 2
        '
        'CBoxTemlates
        '
        Me.CBoxTemlates.BackColor = System.Drawing.Color.White
        Me.CBoxTemlates.FormattingEnabled = True
        Me.CBoxTemlates.Location = New System.Drawing.Point(243, 28)
        Me.CBoxTemlates.Name = "CBoxTemlates"
        Me.CBoxTemlates.Size = New System.Drawing.Size(175, 21)
        Me.CBoxTemlates.TabIndex = 65
        Me.CBoxTemlates.Text = "MD5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(240, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Mapping nazwa pliku"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelDocument
        '
        Me.PanelDocument.BackColor = System.Drawing.SystemColors.Control
        Me.PanelDocument.Collapsable = True
        Me.PanelDocument.Controls.Add(Me.CheckBoxAllMaps)
        Me.PanelDocument.Controls.Add(Me.CheckBox2)
        Me.PanelDocument.Controls.Add(Me.CheckBox1)
        Me.PanelDocument.Controls.Add(Me.Label1)
        Me.PanelDocument.Controls.Add(Me.ComboBoxRvType)
        Me.PanelDocument.Controls.Add(Me.Label23)
        Me.PanelDocument.Controls.Add(Me.PanelTop)
        Me.PanelDocument.Controls.Add(Me.AppSettingsPassword)
        Me.PanelDocument.Controls.Add(Me.CheckBox15)
        Me.PanelDocument.Controls.Add(Me.CheckBox14)
        Me.PanelDocument.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDocument.HeaderHeight = 20
        Me.PanelDocument.HeaderText = "Mapowanie kolumn"
        Me.PanelDocument.Location = New System.Drawing.Point(0, 178)
        Me.PanelDocument.Name = "PanelDocument"
        Me.PanelDocument.OpenHeight = 215
        Me.PanelDocument.PanelOpen = True
        Me.PanelDocument.Size = New System.Drawing.Size(979, 215)
        Me.PanelDocument.TabIndex = 60
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.White
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(148, 23)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(179, 17)
        Me.CheckBox2.TabIndex = 69
        Me.CheckBox2.Text = "Przypisuj tabele od RVS do RVM"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(5, 55)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(382, 17)
        Me.CheckBox1.TabIndex = 68
        Me.CheckBox1.Text = "Jako kod kartoteki przypisz kod towaru lub usługi z poprzedniej dodanej pozycji"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(3, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(259, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Typ RVM do którego przepisywane będą dane:"
        '
        'ComboBoxRvType
        '
        Me.ComboBoxRvType.BackColor = System.Drawing.Color.White
        Me.ComboBoxRvType.FormattingEnabled = True
        Me.ComboBoxRvType.Location = New System.Drawing.Point(6, 164)
        Me.ComboBoxRvType.Name = "ComboBoxRvType"
        Me.ComboBoxRvType.Size = New System.Drawing.Size(256, 21)
        Me.ComboBoxRvType.TabIndex = 66
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(3, 108)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(242, 13)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Hasło dla kartotek w których jest wymagane:"
        '
        'AppSettingsPassword
        '
        Me.AppSettingsPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AppSettingsPassword.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.AppSettingsPassword.Location = New System.Drawing.Point(6, 124)
        Me.AppSettingsPassword.Multiline = True
        Me.AppSettingsPassword.Name = "AppSettingsPassword"
        Me.AppSettingsPassword.Size = New System.Drawing.Size(256, 21)
        Me.AppSettingsPassword.TabIndex = 11
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.BackColor = System.Drawing.Color.White
        Me.CheckBox15.Enabled = False
        Me.CheckBox15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox15.Location = New System.Drawing.Point(5, 39)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(482, 17)
        Me.CheckBox15.TabIndex = 9
        Me.CheckBox15.Text = "Usuwaj wiersze w dolnej tabeli bez przypisania do wiersza dokumentu"
        Me.CheckBox15.UseVisualStyleBackColor = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.BackColor = System.Drawing.Color.White
        Me.CheckBox14.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(5, 23)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox14.TabIndex = 8
        Me.CheckBox14.Text = "Kopiuj wartość cen VAT"
        Me.CheckBox14.UseVisualStyleBackColor = False
        '
        'CheckBoxAllMaps
        '
        Me.CheckBoxAllMaps.AutoSize = True
        Me.CheckBoxAllMaps.BackColor = System.Drawing.Color.White
        Me.CheckBoxAllMaps.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBoxAllMaps.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.CheckBoxAllMaps.Location = New System.Drawing.Point(5, 71)
        Me.CheckBoxAllMaps.Name = "CheckBoxAllMaps"
        Me.CheckBoxAllMaps.Size = New System.Drawing.Size(404, 17)
        Me.CheckBoxAllMaps.TabIndex = 70
        Me.CheckBoxAllMaps.Text = "Tabela sprowadzi wszystkie globalne zakładki i przypisze dane do podglądu"
        Me.CheckBoxAllMaps.UseVisualStyleBackColor = False
        '
        'frmXlsImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(979, 624)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.PanelDocument)
        Me.Controls.Add(Me.PanelRVS)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmXlsImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Import z plików XLS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelRVS.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelDocument.ResumeLayout(False)
        Me.PanelDocument.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonOpenFile As System.Windows.Forms.Button
    Friend WithEvents ComboBoxFileType As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonImport As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ButtonColumnDefinition As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajKolumnęToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuńKolumnęToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZnajdźIZastąpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ToolStripTextBoxColumnName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DodajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrzepiszDaneZKolumnyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxDocelowa As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBoxZrodlowa As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrzypiszToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KolumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KolumnaDocelowaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakroDlaKolumnyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxFormulaDropDown As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripTextBoxFormula As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZapiszToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypKolumnyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WstawToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NarzędziaDodatkoweToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZnajdźKodyWBazieDanychToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBoxConnections As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZastąpCenęEwidencyjnąToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZastąpCenęDetalicznaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UstawIlośćDoCenyDodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZastąpCenyIIlościToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelRVS As Global.container.CollapseContainer
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents CBoxTemlates As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataItemsRVS As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PanelDocument As Global.container.CollapseContainer
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents AppSettingsPassword As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRvType As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents UsuńWierszDELToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxAllMaps As System.Windows.Forms.CheckBox
End Class
End Namespace
