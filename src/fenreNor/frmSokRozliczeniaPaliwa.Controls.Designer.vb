Namespace fenreNor
Partial Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

    Friend WithEvents ButtonOpenFile As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents WydanieButtonSave As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolStripData As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PobierzZamowieniaOptimaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DoPlikuCsvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPlikuXmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents WydanieComboKierowcy As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WydanieDateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents WydanieDateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerOptima As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WydanieDataWystawienia As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents WydanieComboBoxAuta As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents WydanieComboBoxNaczepa As System.Windows.Forms.ComboBox
    Friend WithEvents PobierzZapisyRozliczenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicznikRoznica As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicznikKoniec As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicznikStart As System.Windows.Forms.TextBox
    Friend WithEvents WydanieDgPozycje As System.Windows.Forms.DataGridView
    Friend WithEvents WydanieDgOptimaZamowienia As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents WydanieButtonPobierzPozycjeZamowien As System.Windows.Forms.Button
    Friend WithEvents RodzajWydania As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Ilosc As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
