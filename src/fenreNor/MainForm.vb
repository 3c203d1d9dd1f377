Imports System.Data.SqlClient
Imports System.Windows
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports xenix.notify
Imports xenix.form.container
Imports xenix.strings
Imports xenix.form.wait
Imports DgvFilterPopup


Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level declares a Private field. Reference-type fields such as this one start as
    ''' Nothing until something assigns them, so using one earlier throws NullReferenceException.
    ''' </summary>
    Dim _logger As xenix.log.Logger

    Dim _dataSet As System.Data.DataSet

    ''' <summary>
    ''' Color is a structure, so this field is never Nothing. Until assigned it holds Color.Empty,
    ''' and a test for an unset value must use IsEmpty rather than Is Nothing.
    ''' </summary>
    Dim _alternatingRowColor As System.Drawing.Color
    ''' <summary>
    ''' The four lists start as Nothing, not as empty lists. Calling Add or Count before a New
    ''' List(Of String) is assigned fails.
    ''' </summary>
    Dim _vatRateNames As System.Collections.Generic.List(Of String)
    Dim _contactNames As System.Collections.Generic.List(Of String)
    Dim _documentNames As System.Collections.Generic.List(Of String)
    Dim _exportedItems As System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' The DataTable fields start as Nothing. Each needs its own instance before binding or
    ''' filling. Two fields pointing at one table would share its rows.
    ''' </summary>
    Dim _docsSummary As System.Data.DataTable
    Dim _mapTable As System.Data.DataTable
    Dim _docTypeTable As System.Data.DataTable
    Dim _connectionTable As System.Data.DataTable
    Dim _queryResultTable As System.Data.DataTable
    ''' <summary>
    ''' Boolean fields start False, so the form begins in the not-loading and not-exporting state
    ''' without any assignment.
    ''' </summary>
    Dim _isLoading As Boolean
    ''' <summary>
    ''' Integer fields start at 0. This holds for this counter and for _diagMenuTickCount.
    ''' </summary>
    Dim _progressCounter As Integer
    Dim _isExporting As Boolean

    Dim _cipher As xenix.strings.crypt
    Dim _addOn As xenix.strings.addon
    Dim _popupNotifier As xenix.notify.PopupNotifier
    ''' <summary>
    ''' Size is a structure: until assigned this holds Size.Empty, which is 0 by 0, not Nothing.
    ''' </summary>
    Dim _formSize As System.Drawing.Size

    Dim _importedTable As System.Data.DataTable
    Dim _contactTable As System.Data.DataTable
    Dim _contactCache As System.Data.DataTable
    ''' <summary>
    ''' WithEvents lets methods bind to this manager's events through Handles clauses. Assigning a
    ''' different DgvFilterManager to the field detaches those handlers from the old instance and
    ''' attaches them to the new one. Setting it to Nothing leaves them attached to none.
    ''' </summary>
    Friend WithEvents StationFilter As DgvFilterPopup.DgvFilterManager
    Friend WithEvents CsvFilter As DgvFilterPopup.DgvFilterManager
    Dim _diagMenuTickCount As Integer
    Dim _exportConfig As App.TableFactory.RandomColorSource
    ''' <summary>
    ''' DateTime is a structure. Before an export sets it, this reads DateTime.MinValue, so an
    ''' elapsed time computed from it without a start would be enormous.
    ''' </summary>
    Dim _exportStartTime As System.DateTime
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The controls below are Friend, so any code in the same assembly can reach them. They are
    ''' WithEvents, so handlers bind to them by field name in Handles clauses. Renaming or removing
    ''' one of these fields breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PanelTopProgress As System.Windows.Forms.Panel
    Friend WithEvents tabCtrl As System.Windows.Forms.TabControl
    Friend WithEvents TabMain As System.Windows.Forms.TabPage
    Friend WithEvents TabData As System.Windows.Forms.TabPage
    Friend WithEvents TabPageConnections As System.Windows.Forms.TabPage
    Friend WithEvents btnStartExport As System.Windows.Forms.Button
    Friend WithEvents CheckSyncContacts As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripData As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PobierzDaneSprzedażyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PobierzKontrahentówToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents DoPlikuCsvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPlikuXmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoPliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PobierzPłatnościToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportRejestruVATDoOptimyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so the DoWork handler must not
    ''' touch the controls of this form directly. ProgressChanged and RunWorkerCompleted come back
    ''' on the thread that called RunWorkerAsync, which is where UI updates belong. While IsBusy is
    ''' True, a second RunWorkerAsync throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorkerExportVat As System.ComponentModel.BackgroundWorker
    Friend WithEvents dgStationList As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStations As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripStationsBtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabTranslation As System.Windows.Forms.TabPage
    Friend WithEvents TabTypDocs As System.Windows.Forms.TabPage
    Friend WithEvents DocPcmGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripDocTyps As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonSaveDocsTypes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KoniguracjeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonLoadDocsTypes As System.Windows.Forms.ToolStripButton
    Friend WithEvents PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxInfoTypDocs As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewImpCsv As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripImpImportCsv As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripImpExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripImpCheckData As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The same threading rules apply here. The worker itself cannot tell whether another export
    ''' worker is running, so one export at a time holds only if the caller checks.
    ''' </summary>
    Friend WithEvents BackgroundWorkerExportCsv As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents RVSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAINToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PAYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripImpRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents PobierzDokumentRóżnicPoEksporcieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RVZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAINToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PAYToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAINToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EDKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAINToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POSToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MAINToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabelMapsName As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ButtonContactsEditor As System.Windows.Forms.Button
    Friend WithEvents ExportPaymamentsFromOptToPcm As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' The same threading rules apply as for the other BackgroundWorker fields. Only
    ''' RunWorkerCompleted may safely report the result on the form.
    ''' </summary>
    Friend WithEvents BackgroundWorkerSyncPaymament As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripButtonInddefiStations As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonContactsPair As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PobierzRaportyDoboweToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettleButton As System.Windows.Forms.Button
End Class
End Namespace
