Namespace fenreNor
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PlikCsvrejestrVATToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PracaRozproszonaplikXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SzablonDlaRejestruVATSprzedażyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SzablonDlaRejestruVATZakupuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SumujZaznaczaneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripBottomSum As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PodsumujRekordyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundDgSumRows As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelDiagMenu As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents dgMaps As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripMaps As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckSyncContactsAll As System.Windows.Forms.CheckBox
    Friend WithEvents CheckRozliczenia As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStationsBtnConnection As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStationsBtnSetAsDefaultCs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabelInfo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TextBoxdgDocPcmInfo As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStationsBtnCheckConnections As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LblDocsCount As System.Windows.Forms.Label
    Friend WithEvents ToolStripButtonMacroDocs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckRozliczeniaEksportToPcm As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripStationsBtnReloadConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonMainView As System.Windows.Forms.Button
    Public WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents RecordsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TabPageImpCsv As System.Windows.Forms.TabPage
End Class
End Namespace
