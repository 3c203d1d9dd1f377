Namespace fenreNor
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DaneWyjścioweToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents BackgroundWorkerExport As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel5 As Panel
    Friend WithEvents ButtonEksportPr As Button
    Friend WithEvents TabTest As TabPage
    Friend WithEvents Button1 As Button
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents PrintToolStripButton As ToolStripButton
    Friend WithEvents HelpToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents PobierzDaneSprzedażyToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents PobierzDokumentyMagazynToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton3 As ToolStripDropDownButton
    Friend WithEvents XMLPracaZdalnaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents dgListTables As DataGridView
    Friend WithEvents CSVPlikRejestruVATToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents PrintToolStripButton1 As ToolStripButton
    Friend WithEvents toolStripSeparator7 As ToolStripSeparator
    Friend WithEvents CutToolStripButton As ToolStripButton
    Friend WithEvents CopyToolStripButton As ToolStripButton
    Friend WithEvents PasteToolStripButton As ToolStripButton
    Friend WithEvents toolStripSeparator8 As ToolStripSeparator
    Friend WithEvents HelpToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ToolStripButton4 As ToolStripButton
    Friend WithEvents CheckKasowe As CheckBox
    Friend WithEvents CheckInneRozchod As CheckBox
    Friend WithEvents CheckInnePrzychod As CheckBox
    Friend WithEvents CheckVatZakup As CheckBox
    Friend WithEvents CheckVatSprzedaz As CheckBox
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents XMLSygnitywersjaXMLToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStationsBtnHelp As ToolStripButton
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ButtonXmlEditor As Button
    Friend WithEvents ToolStripDGlist As ToolStrip
    Friend WithEvents ToolStripDG As ToolStrip
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolStripDGfindCols As ToolStripComboBox
    Friend WithEvents ToolStripTextBoxDgFind As ToolStripTextBox
    Friend WithEvents ToolStripButton8 As ToolStripButton
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
End Class
End Namespace
