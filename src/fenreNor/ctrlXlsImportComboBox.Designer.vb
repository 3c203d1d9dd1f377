Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrlXlsImportComboBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ColumnComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelDots = New System.Windows.Forms.Label()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ColumnComboBox
        '
        Me.ColumnComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ColumnComboBox.FormattingEnabled = True
        Me.ColumnComboBox.Location = New System.Drawing.Point(7, 16)
        Me.ColumnComboBox.Name = "ColumnComboBox"
        Me.ColumnComboBox.Size = New System.Drawing.Size(125, 21)
        Me.ColumnComboBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'LabelDots
        '
        Me.LabelDots.AutoSize = True
        Me.LabelDots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LabelDots.Location = New System.Drawing.Point(139, 18)
        Me.LabelDots.Name = "LabelDots"
        Me.LabelDots.Size = New System.Drawing.Size(14, 15)
        Me.LabelDots.TabIndex = 2
        Me.LabelDots.Text = "▼"
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBoxInfo.Location = New System.Drawing.Point(7, 43)
        Me.TextBoxInfo.Multiline = True
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.Size = New System.Drawing.Size(146, 54)
        Me.TextBoxInfo.TabIndex = 3
        '
        'ctrlXlsImportComboBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.Controls.Add(Me.TextBoxInfo)
        Me.Controls.Add(Me.LabelDots)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ColumnComboBox)
        Me.Name = "ctrlXlsImportComboBox"
        Me.Size = New System.Drawing.Size(162, 100)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColumnComboBox As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents LabelDots As Label
    Friend WithEvents TextBoxInfo As TextBox
End Class
End Namespace
