Imports App

Namespace fenreNor
Partial Public Class MainForm

    ''' <summary>
    ''' The text GetRegisterNumbersByKind puts for an empty register number; it is stripped from the joined list.
    ''' </summary>
    Private ReadOnly pust As String = "''"

    ''' <summary>
    ''' Runs once when the form loads and creates the shared objects the other handlers rely on. The
    ''' logger writes under the application folder to a file named after the assembly plus ".error".
    ''' _cipher is later used by DoSyncWork to decrypt stored connection strings, so the payment
    ''' sync needs this handler to have run first.
    ''' </summary>
    Private Sub OnMainFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        _logger = New xenix.log.Logger(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".error", xenix.log.Logger.LogTyp.Normal, 524288L)
        _cipher = New xenix.strings.crypt("4")
        _addOn = New xenix.strings.addon
        ' These lists start empty on every start. The export completion handlers read their
        ' counts, for example _contactsToSync.Count in OnExportCsvCompleted.
        _sumColumnNames = New List(Of String)
        _unmatchedPesels = New List(Of String)
        _contactsToSync = New List(Of String)
        _exportedItems = New List(Of String)
        ' Contacts are read once here and kept in _contactCache. A later change to the stored
        ' contacts is not seen until the next start.
        _contactCache = TableFactory.LoadContacts(False)
        InitDocsSummaryTable()
        _formSize = Me.Size
        ' Each filter manager is attached to one grid, the station list and the CSV import grid.
        StationFilter = New DgvFilterPopup.DgvFilterManager(dgStationList)
        CsvFilter = New DgvFilterPopup.DgvFilterManager(DataGridViewImpCsv)

        ' The check boxes and the date range are restored from the saved settings.
        ' OnExportWorkerCompleted writes the dates back, so each export's range comes back on the
        ' next start.
        CheckInneRozchod.Checked = AppConfig.Settings.CheckInneRozchod
        CheckInnePrzychod.Checked = AppConfig.Settings.CheckInnePrzychod
        CheckKasowe.Checked = AppConfig.Settings.CheckKasowe
        CheckRozliczenia.Checked = AppConfig.Settings.CheckRozliczenia
        CheckVatSprzedaz.Checked = AppConfig.Settings.CheckVatSprzedaz
        CheckVatZakup.Checked = AppConfig.Settings.CheckVatZakup
        CheckSyncContacts.Checked = AppConfig.Settings.CheckSyncContacts
        CheckSyncContactsAll.Checked = AppConfig.Settings.CheckSyncContactsAll
        dateStart.Value = AppConfig.Settings.dateStart
        dateEnd.Value = AppConfig.Settings.dateEnd

        ' With AppStartMinimal the tab control is hidden and the window keeps its size. Otherwise
        ' the tabs show and the window is maximised. The button caption is set differently in each
        ' case.
        If AppConfig.Settings.AppStartMinimal Then
            tabCtrl.Visible = False
            ButtonMainView.Text = "Full View"
        Else
            tabCtrl.Visible = True
            Me.WindowState = FormWindowState.Maximized
            ButtonMainView.Text = "PCM View"
        End If
    End Sub

    ''' <summary>
    ''' The time elapsed since start.
    ''' </summary>
    Private Function WorkDateSpan(start As Date) As TimeSpan
        ' The result is the current time minus start. The completion handlers pass
        ' _exportStartTime, which the workers set when they begin.
        Return DateTime.Now - start
    End Function

    ''' <summary>
    ''' The table as an HTML page, with a header row of its column names when withHeader is True.
    ''' </summary>
    Private Function ConvertToHtmlFile(table As DataTable, withHeader As Boolean) As String
        ' Every column name and cell value is HTML-encoded, so a value such as "a<b" is written as
        ' "a&lt;b". A DBNull cell becomes an empty cell, because Convert.ToString returns an empty
        ' string for it.
        Dim html As New System.Text.StringBuilder("<html><body><table border=""1"">")
        If withHeader Then
            html.Append("<tr>" & String.Concat(table.Columns.Cast(Of DataColumn).Select(Function(c) "<th>" & Net.WebUtility.HtmlEncode(c.ColumnName) & "</th>")) & "</tr>")
        End If
        For Each row As DataRow In table.Rows
            html.Append("<tr>" & String.Concat(row.ItemArray.Select(Function(v) "<td>" & Net.WebUtility.HtmlEncode(Convert.ToString(v)) & "</td>")) & "</tr>")
        Next
        Return html.Append("</table></body></html>").ToString
    End Function

    ''' <summary>
    ''' Loads a ';'-separated CSV file into the CSV tab's table and grid.
    ''' </summary>
    Private Sub LoadCsvIntoImportGrid()
        ' Cancelling the file dialog leaves the current table and grid unchanged.
        Dim openFile As New OpenFileDialog With {.Filter = "CSV (*.csv)|*.csv|*.*|*.*"}
        If openFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' The import form is never shown and is only used to parse the file. Using disposes it
        ' afterwards, which is why the table is copied before the grid is bound.
        Using importer As New frmXlsImport
            ' When LoadCsvFile returns False, _importedTable and the grid keep their previous
            ' contents.
            If importer.LoadCsvFile(openFile.FileName) Then
                _importedTable = importer.ImportedDataTable.Copy
                DataGridViewImpCsv.DataSource = _importedTable
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Names of the document-types grid's columns (LoadDocumentTypeTable) that the tab's handlers use.
    ''' </summary>
    Private Class dgm
        ''' <summary>
        ''' The grid handlers compare both column names and header texts with these constants.
        ''' Renaming a column in the table that LoadDocumentTypeTable returns would silently turn
        ''' off the tooltip, colouring and lookup logic for that column.
        ''' </summary>
        Public Const F_DokumentIDCałkowityBaza As String = "Lp"
        Public Const F_Kontrahent As String = "par_id"
        Public Const F_IdKorekty As String = "Morder"
        Public Const F_EksportGotowk As String = "PMY_TPk"
        Public Const F_Wybor As String = "view"
        Public Const F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK As String = "skad_nazwa"
    End Class
End Class
End Namespace
