' Holds the form's working state: a file logger, DataTables and lookup collections, and two SQL
' connectors built from the Rozliczenia and Optima connection-string settings. The constructor
' assigns those connectors to the form's connection members, then builds the designer controls.
' Dispose releases designer components before the base form cleans up.
Namespace fenreNor

    Partial Public Class frmSokRozliczeniaPaliwa
        Inherits System.Windows.Forms.Form

        Private ReadOnly L As New xenix.log.logi(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName, xenix.log.logi.LogTyp.Plik, 9999990L)
        Private dt_wagi_lista As New DataTable
        Private dt_wag_error_list As New DataTable
        ''' <summary>
        ''' NameOf gives each of these tables a TableName equal to its field name.
        ''' </summary>
        Private dt_zdobyte_comboboxy As New DataTable(NameOf(dt_zdobyte_comboboxy))
        Private dt_text_of_kolumns As New DataTable(NameOf(dt_text_of_kolumns))
        Private dt_cnt_of_elem1 As New DataTable(NameOf(dt_cnt_of_elem1))
        Private dt_cnt_of_elem As New DataTable(NameOf(dt_cnt_of_elem))
        Private dt_suma_for_realno As New DataTable(NameOf(dt_suma_for_realno))
        Private dt_suma As New DataTable(NameOf(dt_suma))

        Private d_cols As New List(Of String)
        Private dt_pivot_suma_cena As New DataTable(NameOf(dt_pivot_suma_cena))

        Private SessionID As Integer = -1
        Private User As String = ""

        Private cnb As New xenix.sql.mssql_connector(My.Settings.ConnectionStringRozliczenia, False, False, "")
        Private cn_opt As New xenix.sql.mssql_connector(My.Settings.ConnectionStringOptima, False, False, "")

        Private d_opisy As New Dictionary(Of String, String)


        Private s As New xenix.strings.addon

        Private Loading As Boolean = False

        Public Sub New()
            ' The Optima connector goes to three connection members and the Rozliczenia connector
            ' to three others, all before InitializeComponent, so designer-created controls start
            ' with both already set.
            MyConnection = cn_opt
            myRemoteConnection = cnb
            _sqlOptima = cn_opt
            _sqlBrarivik = cnb
            _conSQL_CDN = cn_opt
            _conHAP_MAH = cnb
            InitializeComponent()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Finally ensures the base Dispose runs even if disposing components throws.
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

    End Class

End Namespace
