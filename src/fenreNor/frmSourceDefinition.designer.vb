Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSourceDefinition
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSourceDefinition))
        Me.dgDocPcm = New System.Windows.Forms.DataGridView()
        Me.ToolStripDocTyps = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonLoadDocsTypes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSaveDocsTypes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelInfo = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        CType(Me.dgDocPcm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripDocTyps.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgDocPcm
        '
        Me.dgDocPcm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgDocPcm.BackgroundColor = System.Drawing.Color.White
        Me.dgDocPcm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDocPcm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDocPcm.Location = New System.Drawing.Point(0, 25)
        Me.dgDocPcm.Name = "dgDocPcm"
        Me.dgDocPcm.Size = New System.Drawing.Size(853, 234)
        Me.dgDocPcm.TabIndex = 4
        '
        'ToolStripDocTyps
        '
        Me.ToolStripDocTyps.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripDocTyps.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripDocTyps.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonLoadDocsTypes, Me.ToolStripButton11, Me.ToolStripButtonSaveDocsTypes, Me.ToolStripSeparator3, Me.PrintToolStripButton, Me.HelpToolStripButton, Me.ToolStripSeparator9, Me.ToolStripLabelInfo, Me.ToolStripButton14})
        Me.ToolStripDocTyps.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripDocTyps.Name = "ToolStripDocTyps"
        Me.ToolStripDocTyps.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripDocTyps.Size = New System.Drawing.Size(853, 25)
        Me.ToolStripDocTyps.TabIndex = 5
        Me.ToolStripDocTyps.Text = "Sources Documents"
        '
        'ToolStripButtonLoadDocsTypes
        '
        Me.ToolStripButtonLoadDocsTypes.Image = CType(Global.App.AppResources.database_go, System.Drawing.Image)
        Me.ToolStripButtonLoadDocsTypes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLoadDocsTypes.Name = "ToolStripButtonLoadDocsTypes"
        Me.ToolStripButtonLoadDocsTypes.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonLoadDocsTypes.Text = "Charger"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.Enabled = False
        Me.ToolStripButton11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripButton11.Image = CType(Global.App.AppResources.database_add, System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripButton11.Text = "Ajouter un Catalogue"
        Me.ToolStripButton11.ToolTipText = "Créer"
        '
        'ToolStripButtonSaveDocsTypes
        '
        Me.ToolStripButtonSaveDocsTypes.Image = CType(Global.App.AppResources.database_save, System.Drawing.Image)
        Me.ToolStripButtonSaveDocsTypes.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButtonSaveDocsTypes.Name = "ToolStripButtonSaveDocsTypes"
        Me.ToolStripButtonSaveDocsTypes.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButtonSaveDocsTypes.Text = "Sauver"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.Enabled = False
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(62, 22)
        Me.PrintToolStripButton.Text = "Editer"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "Aide"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelInfo
        '
        Me.ToolStripLabelInfo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabelInfo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ToolStripLabelInfo.Name = "ToolStripLabelInfo"
        Me.ToolStripLabelInfo.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripLabelInfo.Text = "11/10/2015"
        Me.ToolStripLabelInfo.Visible = False
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.Enabled = False
        Me.ToolStripButton14.ForeColor = System.Drawing.Color.Red
        Me.ToolStripButton14.Image = CType(Global.App.AppResources.database_link, System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(81, 22)
        Me.ToolStripButton14.Text = "Catalogues"
        Me.ToolStripButton14.ToolTipText = "Créer"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 259)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(853, 33)
        Me.Panel1.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ButtonSave)
        Me.Panel2.Controls.Add(Me.ButtonCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(609, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(244, 33)
        Me.Panel2.TabIndex = 9
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.White
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonSave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonSave.Location = New System.Drawing.Point(53, 6)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(130, 23)
        Me.ButtonSave.TabIndex = 7
        Me.ButtonSave.Text = "Sauver"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.White
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ButtonCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ButtonCancel.Location = New System.Drawing.Point(189, 6)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(50, 23)
        Me.ButtonCancel.TabIndex = 8
        Me.ButtonCancel.Text = "Fermer"
        Me.ButtonCancel.UseVisualStyleBackColor = False
        '
        'frmSourceDefinition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 292)
        Me.Controls.Add(Me.dgDocPcm)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStripDocTyps)
        Me.Name = "frmSourceDefinition"
        Me.Text = "Sources de Documents"
        CType(Me.dgDocPcm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripDocTyps.ResumeLayout(False)
        Me.ToolStripDocTyps.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgDocPcm As DataGridView
    Friend WithEvents ToolStripDocTyps As ToolStrip
    Friend WithEvents ToolStripButtonLoadDocsTypes As ToolStripButton
    Friend WithEvents ToolStripButtonSaveDocsTypes As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents PrintToolStripButton As ToolStripButton
    Friend WithEvents HelpToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ToolStripButton11 As ToolStripButton
    Friend WithEvents ToolStripLabelInfo As ToolStripLabel
    Friend WithEvents ToolStripButton14 As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ButtonSave As Button
    Friend WithEvents ButtonCancel As Button
End Class
End Namespace
