Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmContactSelect
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSavePair = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonImport = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.dgOptima = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.LabelNazwa = New System.Windows.Forms.Label()
        Me.LabelNazwa2 = New System.Windows.Forms.Label()
        Me.LabelAdres = New System.Windows.Forms.Label()
        Me.LabelNIP = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgOptima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.ButtonView)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(930, 51)
        Me.Panel1.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ButtonSavePair)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.ButtonCancel)
        Me.Panel2.Controls.Add(Me.ButtonImport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(571, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(359, 51)
        Me.Panel2.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(48, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Entity / Firma"
        '
        'ButtonSavePair
        '
        Me.ButtonSavePair.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonSavePair.Location = New System.Drawing.Point(50, 24)
        Me.ButtonSavePair.Name = "ButtonSavePair"
        Me.ButtonSavePair.Size = New System.Drawing.Size(141, 20)
        Me.ButtonSavePair.TabIndex = 2
        Me.ButtonSavePair.Text = "Zapisz w kojarzeniu jako sta&ły"
        Me.ButtonSavePair.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(276, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "[ESC]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(195, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "[F10]"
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
        Me.ButtonImport.TabIndex = 1
        Me.ButtonImport.Text = "&Wybierz"
        Me.ButtonImport.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(7, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "komponent"
        '
        'ButtonView
        '
        Me.ButtonView.Enabled = False
        Me.ButtonView.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonView.Location = New System.Drawing.Point(9, 24)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(153, 20)
        Me.ButtonView.TabIndex = 8
        Me.ButtonView.Text = "Zatrzymaj widok"
        Me.ButtonView.UseVisualStyleBackColor = True
        '
        'dgOptima
        '
        Me.dgOptima.AllowUserToAddRows = False
        Me.dgOptima.AllowUserToDeleteRows = False
        Me.dgOptima.AllowUserToOrderColumns = True
        Me.dgOptima.BackgroundColor = System.Drawing.Color.White
        Me.dgOptima.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgOptima.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOptima.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgOptima.Location = New System.Drawing.Point(0, 35)
        Me.dgOptima.Name = "dgOptima"
        Me.dgOptima.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOptima.Size = New System.Drawing.Size(930, 151)
        Me.dgOptima.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(930, 10)
        Me.Panel3.TabIndex = 3
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelNazwa)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelNazwa2)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelAdres)
        Me.FlowLayoutPanel1.Controls.Add(Me.LabelNIP)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 10)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(930, 25)
        Me.FlowLayoutPanel1.TabIndex = 4
        '
        'LabelNazwa
        '
        Me.LabelNazwa.AutoSize = True
        Me.LabelNazwa.Location = New System.Drawing.Point(3, 0)
        Me.LabelNazwa.Name = "LabelNazwa"
        Me.LabelNazwa.Size = New System.Drawing.Size(40, 13)
        Me.LabelNazwa.TabIndex = 0
        Me.LabelNazwa.Text = "Nazwa:"
        '
        'LabelNazwa2
        '
        Me.LabelNazwa2.AutoSize = True
        Me.LabelNazwa2.Location = New System.Drawing.Point(49, 0)
        Me.LabelNazwa2.Name = "LabelNazwa2"
        Me.LabelNazwa2.Size = New System.Drawing.Size(40, 13)
        Me.LabelNazwa2.TabIndex = 3
        Me.LabelNazwa2.Text = "Nazwa:"
        '
        'LabelAdres
        '
        Me.LabelAdres.AutoSize = True
        Me.LabelAdres.Location = New System.Drawing.Point(95, 0)
        Me.LabelAdres.Name = "LabelAdres"
        Me.LabelAdres.Size = New System.Drawing.Size(34, 13)
        Me.LabelAdres.TabIndex = 1
        Me.LabelAdres.Text = "Adres:"
        '
        'LabelNIP
        '
        Me.LabelNIP.AutoSize = True
        Me.LabelNIP.Location = New System.Drawing.Point(135, 0)
        Me.LabelNIP.Name = "LabelNIP"
        Me.LabelNIP.Size = New System.Drawing.Size(25, 13)
        Me.LabelNIP.TabIndex = 2
        Me.LabelNIP.Text = "NIP:"
        '
        'frmContactSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 237)
        Me.Controls.Add(Me.dgOptima)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "frmContactSelect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wybór z listy kontrahentów"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgOptima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonImport As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents dgOptima As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonSavePair As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelNIP As System.Windows.Forms.Label
    Friend WithEvents LabelAdres As System.Windows.Forms.Label
    Friend WithEvents LabelNazwa As System.Windows.Forms.Label
    Friend WithEvents LabelNazwa2 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
End Class
End Namespace
