Namespace fenreNor
Partial Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

    Friend WithEvents Towar As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents TowarId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Uwagi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonPozycjeWyczysc As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicznikDostawyOdZerowania As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBoxLicznikWylanych As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents WydanieSumujBtn As System.Windows.Forms.Button
    Friend WithEvents WydanieNowaKartaBtn As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveAndClose As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageOut As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PrzyjeciaComboBoxKierowcy As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents PrzyjeciaComboBoxAuto As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PrzyjeciaComboBoxNaczepa As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents OutPanelData As System.Windows.Forms.Panel
    Friend WithEvents dgKartyWydan As System.Windows.Forms.DataGridView
    Friend WithEvents dgKartyWydanPozycje As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgKartyPrzyjec As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStripDgPrzyjecia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZaznaczWszystkoCTRLAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenuStripDgWydania As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UsunCTRLDELToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PobierzDaneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgKartyWydanieZamowienie As System.Windows.Forms.DataGridView
    Friend WithEvents TabControlWydaniePozycje As System.Windows.Forms.TabControl
    Friend WithEvents TabPageWydaniePozycje As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents WydanieDgPozycjePodglad As System.Windows.Forms.DataGridView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
End Namespace
