' Declares the fields of a Windows Forms form. The child controls are held as Friend WithEvents
' fields: a split container, several DataGridViews with their columns, tab pages, panels, labels,
' buttons and two tool strips with drop-down menus. Private fields hold the form's state: data
' tables, two SQL connectors, a string dictionary, a grid filter manager, a SQL helper and some
' flags. Being Partial, the class merges with any other Partial declaration of it.
Imports xenix.sql
Imports xenix.log
Imports xenix.strings
Imports xenix.form.container
Imports DgvFilterPopup

Namespace fenreNor
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as IContainer so it can hold non-visual components apart from the Controls collection
    ''' and dispose them as a group.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields let methods with Handles clauses bind to a control's events. Assigning a
    ''' new instance to the field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents InSplitContainerDocs As System.Windows.Forms.SplitContainer
    Friend WithEvents InDataGridPrzyjeciaPz As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents InDataGridPrzyjeciaPzPoz As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The combo box and text box columns here describe the cell layout of one of the grids
    ''' declared alongside them.
    ''' </summary>
    Friend WithEvents DataGridViewComboBoxColumn3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn4 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents InDataGridPrzyjeciaPzPozView As System.Windows.Forms.DataGridView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents PrzyjecieButtonPobierzPozycjeZamowien As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PrzyjecieButtonSave As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PrzyjecieNowaKartaBtn As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabPageTelegram As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Columns 58 to 63 are declared as separate fields, so code can reach each column directly by
    ''' its field name rather than by index.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewComboBoxColumn1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewComboBoxColumn2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lokalizacja As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Declared Private. The Dim fields below have the same access, because Dim at class level
    ''' means Private.
    ''' </summary>
    Private logs As logi

    ''' <summary>
    ''' Every DataTable field below is Nothing until it is assigned. Any member access before that
    ''' throws a NullReferenceException.
    ''' </summary>
    Dim dtINi As DataTable
    Dim dtModuly As DataTable
    Dim dtOptimaOpe As DataTable
    Dim dtOptimaZamCel As DataTable
    Dim dtOptimaOpks As DataTable
    Dim dtKartaWydanScan As DataTable
    Dim dtKartaWydanKolKier As DataTable
    Dim kartaWydanMaxIDVW As DataTable
    ''' <summary>
    ''' The list is Nothing until it is created, so calling Add or Contains before then fails.
    ''' </summary>
    Dim validSymbols As List(Of String)
    Dim dtModulWydanie As DataTable
    ''' <summary>
    ''' Declared as Integer rather than Boolean, so it starts at 0 and can hold more than two
    ''' values.
    ''' </summary>
    Dim isWydanieEdit As Integer
    ''' <summary>
    ''' A String field defaults to Nothing, not to an empty string.
    ''' </summary>
    Dim wydanieVWId As String


    ''' <summary>
    ''' Both connectors start as Nothing and must be assigned before any query goes through them.
    ''' </summary>
    Dim _conHAP_MAH As mssql_connector
    Dim _conSQL_CDN As mssql_connector
    ''' <summary>
    ''' Maps string keys to string values. Looking up a missing key with the indexer throws
    ''' KeyNotFoundException.
    ''' </summary>
    Dim _mssqlConSLAVE_server As Dictionary(Of String, String)
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to events raised by this filter manager.
    ''' </summary>
    Friend WithEvents _dgvvZamowienia As DgvFilterManager
    Dim _sql As xenix.sql.addon
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Dim pozBrakGrupy As Boolean

End Class
End Namespace
