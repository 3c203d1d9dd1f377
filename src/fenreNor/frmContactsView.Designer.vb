Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactsView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactsView))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ButtonOpenFile = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonImport = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ToolStripData = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PobierzKontrahentówToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportRejestruVATDoOptimyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DoPlikuCsvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoPlikuXmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoPliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboOptimaCol = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ComboPcmCol = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.TextFind = New System.Windows.Forms.ToolStripTextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgOptima = New System.Windows.Forms.DataGridView()
        Me.dgPcm = New System.Windows.Forms.DataGridView()
        Me.MenuDgPcm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuDgOptima = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStripData.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgOptima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgPcm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonOpenFile)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.ButtonView)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 275)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(924, 51)
        Me.Panel1.TabIndex = 1
        '
        'ButtonOpenFile
        '
        Me.ButtonOpenFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOpenFile.Location = New System.Drawing.Point(8, 23)
        Me.ButtonOpenFile.Name = "ButtonOpenFile"
        Me.ButtonOpenFile.Size = New System.Drawing.Size(76, 20)
        Me.ButtonOpenFile.TabIndex = 3
        Me.ButtonOpenFile.Text = "Zapisz na dysk"
        Me.ButtonOpenFile.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ButtonCancel)
        Me.Panel2.Controls.Add(Me.ButtonImport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(565, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(359, 51)
        Me.Panel2.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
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
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(195, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Save"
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
        Me.ButtonImport.Text = "Save"
        Me.ButtonImport.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(7, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Widok PDF"
        '
        'ButtonView
        '
        Me.ButtonView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonView.Location = New System.Drawing.Point(90, 23)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(75, 20)
        Me.ButtonView.TabIndex = 8
        Me.ButtonView.Text = "Zobacz"
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'ToolStripData
        '
        Me.ToolStripData.AutoSize = False
        Me.ToolStripData.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripData.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripData.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripData.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator5, Me.ToolStripButton2, Me.ToolStripSeparator6, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.toolStripSeparator8, Me.HelpToolStripButton1, Me.ToolStripLabel1, Me.ComboOptimaCol, Me.ToolStripLabel2, Me.ComboPcmCol, Me.ToolStripLabel3, Me.TextFind})
        Me.ToolStripData.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripData.Name = "ToolStripData"
        Me.ToolStripData.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripData.Size = New System.Drawing.Size(924, 30)
        Me.ToolStripData.TabIndex = 2
        Me.ToolStripData.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PobierzKontrahentówToolStripMenuItem})
        Me.ToolStripButton1.Enabled = False
        Me.ToolStripButton1.Image = Global.App.AppResources.database_table
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(65, 27)
        Me.ToolStripButton1.Text = "Edytuj"
        '
        'PobierzKontrahentówToolStripMenuItem
        '
        Me.PobierzKontrahentówToolStripMenuItem.Enabled = False
        Me.PobierzKontrahentówToolStripMenuItem.Name = "PobierzKontrahentówToolStripMenuItem"
        Me.PobierzKontrahentówToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PobierzKontrahentówToolStripMenuItem.Text = "Pobierz kontrahentów"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 30)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportRejestruVATDoOptimyToolStripMenuItem, Me.ToolStripSeparator12, Me.DoPlikuCsvToolStripMenuItem, Me.DoPlikuXmlToolStripMenuItem, Me.DoPliToolStripMenuItem})
        Me.ToolStripButton2.Enabled = False
        Me.ToolStripButton2.Image = Global.App.AppResources.database_save
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(86, 27)
        Me.ToolStripButton2.Text = "Eksportuj"
        '
        'ExportRejestruVATDoOptimyToolStripMenuItem
        '
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Name = "ExportRejestruVATDoOptimyToolStripMenuItem"
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ExportRejestruVATDoOptimyToolStripMenuItem.Text = "Kontrahentów do Optimy"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(266, 6)
        '
        'DoPlikuCsvToolStripMenuItem
        '
        Me.DoPlikuCsvToolStripMenuItem.Name = "DoPlikuCsvToolStripMenuItem"
        Me.DoPlikuCsvToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.DoPlikuCsvToolStripMenuItem.Text = "Tabeli Kontrahentów PCM z Optimy do pliku CSV"
        '
        'DoPlikuXmlToolStripMenuItem
        '
        Me.DoPlikuXmlToolStripMenuItem.Name = "DoPlikuXmlToolStripMenuItem"
        Me.DoPlikuXmlToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.DoPlikuXmlToolStripMenuItem.Text = "Tabeli Kontrahentów PCM z Optimy do pliku XML"
        '
        'DoPliToolStripMenuItem
        '
        Me.DoPliToolStripMenuItem.Name = "DoPliToolStripMenuItem"
        Me.DoPliToolStripMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.DoPliToolStripMenuItem.Text = "Tabeli Kontrahentów Optima do pliku PLI"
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
        Me.OpenToolStripButton.Text = "Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Enabled = False
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 27)
        Me.SaveToolStripButton.Text = "Save"
        '
        'toolStripSeparator8
        '
        Me.toolStripSeparator8.Name = "toolStripSeparator8"
        Me.toolStripSeparator8.Size = New System.Drawing.Size(6, 30)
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
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Enabled = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(46, 27)
        Me.ToolStripLabel1.Text = "Optima:"
        '
        'ComboOptimaCol
        '
        Me.ComboOptimaCol.Name = "ComboOptimaCol"
        Me.ComboOptimaCol.Size = New System.Drawing.Size(121, 30)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Enabled = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(61, 27)
        Me.ToolStripLabel2.Text = "Pcm Finder"
        '
        'ComboPcmCol
        '
        Me.ComboPcmCol.Name = "ComboPcmCol"
        Me.ComboPcmCol.Size = New System.Drawing.Size(121, 30)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Enabled = False
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(51, 27)
        Me.ToolStripLabel3.Text = "Znajdż :"
        '
        'TextFind
        '
        Me.TextFind.Name = "TextFind"
        Me.TextFind.Size = New System.Drawing.Size(150, 30)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgOptima)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgPcm)
        Me.SplitContainer1.Size = New System.Drawing.Size(924, 245)
        Me.SplitContainer1.SplitterDistance = 120
        Me.SplitContainer1.TabIndex = 3
        '
        'dgOptima
        '
        Me.dgOptima.BackgroundColor = System.Drawing.Color.White
        Me.dgOptima.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgOptima.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOptima.ContextMenuStrip = Me.MenuDgOptima
        Me.dgOptima.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOptima.Location = New System.Drawing.Point(0, 0)
        Me.dgOptima.Name = "dgOptima"
        Me.dgOptima.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOptima.Size = New System.Drawing.Size(924, 120)
        Me.dgOptima.TabIndex = 2
        '
        'dgPcm
        '
        Me.dgPcm.BackgroundColor = System.Drawing.Color.White
        Me.dgPcm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgPcm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgPcm.ContextMenuStrip = Me.MenuDgPcm
        Me.dgPcm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPcm.Location = New System.Drawing.Point(0, 0)
        Me.dgPcm.Name = "dgPcm"
        Me.dgPcm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgPcm.Size = New System.Drawing.Size(924, 121)
        Me.dgPcm.TabIndex = 2
        '
        'MenuDgPcm
        '
        Me.MenuDgPcm.Name = "MenuDg"
        Me.MenuDgPcm.Size = New System.Drawing.Size(61, 4)
        '
        'MenuDgOptima
        '
        Me.MenuDgOptima.Name = "MenuDg"
        Me.MenuDgOptima.Size = New System.Drawing.Size(61, 4)
        '
        'frmContactsView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 326)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStripData)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmContactsView"
        Me.Text = "Kontakty"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ToolStripData.ResumeLayout(False)
        Me.ToolStripData.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgOptima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgPcm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonOpenFile As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonImport As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents ToolStripData As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PobierzKontrahentówToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ExportRejestruVATDoOptimyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DoPlikuCsvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPlikuXmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgOptima As System.Windows.Forms.DataGridView
    Friend WithEvents dgPcm As System.Windows.Forms.DataGridView
    Friend WithEvents ComboOptimaCol As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ComboPcmCol As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TextFind As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents MenuDgPcm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuDgOptima As System.Windows.Forms.ContextMenuStrip
End Class
End Namespace
