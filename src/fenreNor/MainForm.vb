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
    ''' Class-level Dim fields are Private in Visual Basic, so this and the other Dim fields here
    ''' can be reached only from code inside MainForm. Friend fields can be reached from anywhere in
    ''' the same assembly.
    ''' </summary>
    Dim _logger As xenix.log.Logger

    ''' <summary>
    ''' A DataSet field starts as Nothing and must be assigned before its Tables collection is read,
    ''' otherwise a NullReferenceException follows.
    ''' </summary>
    Dim _dataSet As System.Data.DataSet

    ''' <summary>
    ''' Color is a structure, so this field can never be Nothing. Until it is assigned it holds
    ''' Color.Empty, and its IsEmpty property reports True, which code can test to tell "never set"
    ''' apart from a real color.
    ''' </summary>
    Dim _alternatingRowColor As System.Drawing.Color
    ''' <summary>
    ''' Each List(Of String) field stays Nothing until code creates it, so calling Add, Count or
    ''' Contains before then throws. A List keeps items in insertion order and accepts duplicates,
    ''' so where uniqueness matters the caller must check Contains before adding.
    ''' </summary>
    Dim _sumColumnNames As System.Collections.Generic.List(Of String)
    Dim _contactsToSync As System.Collections.Generic.List(Of String)
    Dim _unmatchedPesels As System.Collections.Generic.List(Of String)
    Dim _exportedItems As System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' A DataTable can belong to only one DataSet at a time. Adding any of these tables to
    ''' _dataSet.Tables while it is already in another set throws an ArgumentException, so a table
    ''' has to be removed or copied before it is added elsewhere.
    ''' </summary>
    Dim _docsSummary As System.Data.DataTable
    Dim _mapTable As System.Data.DataTable
    Dim _docTypeTable As System.Data.DataTable
    Dim _connectionTable As System.Data.DataTable
    Dim _queryResultTable As System.Data.DataTable
    ''' <summary>
    ''' When the form is constructed, Boolean fields start False and Integer fields start at 0, so
    ''' they only need explicit resetting when an operation is run a second time.
    ''' </summary>
    Dim _isLoading As Boolean
    Dim _progressCounter As Integer
    Dim _cancelRequested As Boolean

    Dim _cipher As xenix.strings.crypt
    Dim _addOn As xenix.strings.addon
    Dim _popupNotifier As xenix.notify.PopupNotifier
    ''' <summary>
    ''' Size is a structure, so until this field is assigned it holds Size.Empty, with a Width and
    ''' Height of 0.
    ''' </summary>
    Dim _formSize As System.Drawing.Size

    Dim _importedTable As System.Data.DataTable
    Dim _contactTable As System.Data.DataTable
    Dim _contactCache As System.Data.DataTable
    ''' <summary>
    ''' WithEvents allows methods to attach to this field through Handles clauses. Assigning a
    ''' different DgvFilterManager moves those handlers from the old instance to the new one, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents StationFilter As DgvFilterPopup.DgvFilterManager
    Friend WithEvents CsvFilter As DgvFilterPopup.DgvFilterManager
    ''' <summary>
    ''' Visual Basic checks integer overflow by default, so incrementing this counter past
    ''' Integer.MaxValue raises an OverflowException instead of wrapping around.
    ''' </summary>
    Dim _diagMenuClickCount As Integer
    Dim _exportConfig As App.TableFactory.RandomColorSource
    ''' <summary>
    ''' DateTime is a structure whose default is DateTime.MinValue. If this field is read before it
    ''' is set, subtracting it from the current time gives a very large TimeSpan rather than an
    ''' error.
    ''' </summary>
    Dim _exportStartTime As System.DateTime
    ''' <summary>
    ''' Disposing a Container also disposes every component that was added to it, so components
    ''' registered here are released together with it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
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
    ''' <summary>
    ''' A DataGridView pushes an edited cell value into a bound data source only when the cell
    ''' leaves edit mode or EndEdit is called.
    ''' </summary>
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
    ''' BackgroundWorker runs DoWork on a thread-pool thread, so controls such as ProgressBar1 and
    ''' LabelStatus must not be touched there. ProgressChanged and RunWorkerCompleted are raised
    ''' through the synchronization context of the thread that called RunWorkerAsync. Calling
    ''' RunWorkerAsync while IsBusy is True throws an InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorkerExportVat As System.ComponentModel.BackgroundWorker
    Friend WithEvents dgStationList As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStations As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Clicking a ToolStripButton does not take focus away from a DataGridView. A cell still being
    ''' edited in dgStationList is therefore not yet committed when the click arrives, unless
    ''' EndEdit is called first.
    ''' </summary>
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
    ''' This worker follows the same threading rules as BackgroundWorkerExportVat. The workers are
    ''' independent, so two can be busy at the same time unless code checks IsBusy on each one.
    ''' </summary>
    Friend WithEvents BackgroundWorkerExportCsv As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripComboBox reports a SelectedIndex of -1 and a SelectedItem of Nothing when no
    ''' entry is chosen, so readers must handle that case before using the selection.
    ''' </summary>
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
    ''' <summary>
    ''' A LinkLabel raises LinkClicked when its link area is clicked, in addition to the Click event
    ''' every control has.
    ''' </summary>
    Friend WithEvents ExportPaymamentsFromOptToPcm As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' This worker is a third independent BackgroundWorker, and calling RunWorkerAsync on it while
    ''' it is busy throws just as it does for the other two.
    ''' </summary>
    Friend WithEvents BackgroundWorkerSyncPaymament As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripButtonInddefiStations As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonContactsPair As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PobierzRaportyDoboweToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like every WithEvents control field, this Button is Nothing until it is assigned, so a
    ''' Handles-bound Click handler cannot fire before then.
    ''' </summary>
    Friend WithEvents SettleButton As System.Windows.Forms.Button
End Class
End Namespace
