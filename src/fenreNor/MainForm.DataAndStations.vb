' Event handlers of the main window that load tables into the central grid, keep the list of
' stations and their connection strings, save option checkboxes on close, and total the numeric
' columns in the background. Most loaders put their result in _queryResultTable and bind it to
' DataGrid, then call RefreshColumnList, which rebuilds the search column list and
' _sumColumnNames. Each rebinding cancels any running sum and clears its labels. A later summing
' request builds one label per Decimal column and passes a snapshot of the rows to
' BackgroundDgSumRows, whose progress reports fill those labels by position. While an export runs,
' btnClose carries the text "Anuluj" and acts as a cancel button.
Imports System.ComponentModel
Imports App
Imports xenix.sql

Namespace fenreNor
Partial Public Class MainForm
    Inherits Form

    Private Sub OnImportAndExportCsvClick(sender As Object, e As EventArgs) Handles btnStartExport.Click

        Dim mframe As New frmXlsImport
        If mframe.ShowDialog() = DialogResult.OK Then
            ' Copy gives the grid its own table, so changes made in the grid do not reach the
            ' dialog's ImportedDataTable.
            _importedTable = mframe.ImportedDataTable.Copy
            DataGridViewImpCsv.DataSource = _importedTable
            DataGridViewImpCsv.AlternatingRowsDefaultCellStyle.BackColor = _alternatingRowColor
            ' A click during an import that is still running only asks the worker to cancel; a new
            ' run starts only when the worker is idle.
            If BackgroundWorkerExportCsv.IsBusy Then
                BackgroundWorkerExportCsv.CancelAsync()
            Else
                Me.BackgroundWorkerExportCsv.RunWorkerAsync()
                ' The three start and settings buttons are disabled here, and both close controls
                ' are relabelled "Anuluj", which OnCloseClick reads as a cancel request.
                btnStartExport.Enabled = False
                ButtonEksportPr.Enabled = False
                btnSettings.Enabled = False
                ToolStripImpExport.Text = "Anuluj"
                ToolStripImpExport.Enabled = True
                btnClose.Text = "Anuluj"
            End If
        End If
    End Sub

    Private Sub OnSettingsClick(sender As Object, e As EventArgs) Handles btnSettings.Click
        Dim mframe As New frmSettings
        mframe.ShowDialog()
        mframe = Nothing
    End Sub

    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles btnClose.Click
        ' The caption decides the mode: while it reads "Anuluj" a click only sets _cancelRequested
        ' and the form stays open; otherwise the checkbox states are saved and the form closes.
        If btnClose.Text = "Anuluj" Then
            _cancelRequested = True
        Else

            AppConfig.Settings.CheckInneRozchod = CheckInneRozchod.Checked
            AppConfig.Settings.CheckInnePrzychod = CheckInnePrzychod.Checked
            AppConfig.Settings.CheckKasowe = CheckKasowe.Checked
            AppConfig.Settings.CheckRozliczenia = CheckRozliczenia.Checked
            AppConfig.Settings.CheckVatSprzedaz = CheckVatSprzedaz.Checked
            AppConfig.Settings.CheckVatZakup = CheckVatZakup.Checked
            AppConfig.Settings.CheckSyncContacts = CheckSyncContacts.Checked
            AppConfig.Settings.CheckSyncContactsAll = CheckSyncContactsAll.Checked


            ' Save writes the eight checkbox values, and Reload reads the stored settings back
            ' before the window closes.
            AppConfig.Settings.Save()
            AppConfig.Settings.Reload()
            Me.Close()
        End If

    End Sub

    Private Sub OnStartExportClick(sender As Object, e As EventArgs) Handles ButtonEksportPr.Click
        ' Same start-or-cancel rule as the import: a busy VAT worker is asked to cancel, otherwise
        ' the start time is recorded before the worker is launched.
        If BackgroundWorkerExportVat.IsBusy Then
            BackgroundWorkerExportVat.CancelAsync()
        Else
            _exportStartTime = DateTime.Now
            Me.BackgroundWorkerExportVat.RunWorkerAsync()
            btnStartExport.Enabled = False
            ButtonEksportPr.Enabled = False
            btnSettings.Enabled = False


            btnClose.Text = "Anuluj"
        End If
    End Sub

    Private Sub OnToggleViewClick(sender As Object, e As EventArgs) Handles ButtonMainView.Click
        ' The window counts as compact when either its width or its height matches _formSize, and
        ' only then does the click try to switch to the full view.
        If Me.Size.Width = _formSize.Width Or Me.Size.Height = _formSize.Height Then
            Dim msg As New frmUnlockOption(False)
            ' vbOK and DialogResult.OK share the value 1, so any other result, including a closed
            ' dialog, refuses the switch and leaves the view unchanged.
            If msg.ShowDialog <> vbOK Then
                Dim t As DialogResult = MessageBox.Show("Błędne hasło.")

                Exit Sub
            End If

            tabCtrl.Visible = True
            Me.WindowState = FormWindowState.Maximized
            ButtonMainView.Text = "PCM View"
        Else
            tabCtrl.Visible = False
            Me.WindowState = FormWindowState.Normal
            ' Restoring _formSize brings the window back to compact, so the check above sees it as
            ' compact on the next click.
            Me.Size = _formSize
            ButtonMainView.Text = "Full View"
        End If

    End Sub

    Private Sub OnShowVatSalesTemplateClick(sender As Object, e As EventArgs) Handles SzablonDlaRejestruVATSprzedażyToolStripMenuItem.Click
        ' The template table is kept in _queryResultTable as well, so the CSV export writes this
        ' table.
        _queryResultTable = TableFactory.CreateRvsMainTable()
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnVatPurchaseTemplateClick(sender As Object, e As EventArgs) Handles SzablonDlaRejestruVATZakupuToolStripMenuItem.Click

    End Sub

    Private Sub OnLoadOutputTemplateClick(sender As Object, e As EventArgs) Handles PobierzSzablonDanychWyjściowychDoOptimyToolStripMenuItem.Click
        _queryResultTable = TableFactory.LoadPcmDocumentTypes(False)
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnLoadSqlListDocsClick(sender As Object, e As EventArgs) Handles PobierzDaneSprzedażyToolStripMenuItem1.Click

        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        Dim xmlstr As String
        ' The SQL text defaults to the declared default value of the SqlListDocs setting. The
        ' user's own text replaces it only when SqlCustomEnable is set.
        xmlstr = AppConfig.Settings.Properties("SqlListDocs").DefaultValue
        If AppConfig.Settings.SqlCustomEnable Then xmlstr = AppConfig.Settings.SqlListDocs
        _queryResultTable = s.querryDataTable(xmlstr)
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnCopyDataTableClick(sender As Object, e As EventArgs) Handles PobierzDokumentRóżnicPoEksporcieToolStripMenuItem.Click
        ' A copy, so edits made in the grid leave _connectionTable as it is.
        _queryResultTable = _connectionTable.Copy
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnLoadWarehouseDocsClick(sender As Object, e As EventArgs) Handles PobierzDokumentyMagazynToolStripMenuItem.Click
        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        ' Each of these loaders runs a fixed stored procedure on the connection stored in
        ' ConneciotnStringSygnity, which OnSetDefaultConnectionClick can change.
        _queryResultTable = s.querryDataTable("exec g5_magdoc")
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnLoadContactsClick(sender As Object, e As EventArgs) Handles PobierzKontrahentówToolStripMenuItem.Click
        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        _queryResultTable = s.querryDataTable("exec g5_contacts")
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub


    Private Sub OnLoadPaymentsClick(sender As Object, e As EventArgs) Handles PobierzPłatnościToolStripMenuItem.Click
        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        _queryResultTable = s.querryDataTable("exec g5_pay")
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnLoadOutputDataClick(sender As Object, e As EventArgs) Handles DaneWyjścioweToolStripMenuItem.Click
        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        _queryResultTable = s.querryDataTable("exec g5_xml")
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnOpenXmlDataClick(sender As Object, e As EventArgs) Handles XMLSygnitywersjaXMLToolStripMenuItem.Click
        Dim o As New OpenFileDialog
        If o.ShowDialog = DialogResult.OK Then
            Dim myFullXMLstr As String = o.FileName
            Dim ds As New DataSet
            ' ReadXml infers the schema from the file and only the first table is shown. A file
            ' that yields no table is reported and leaves the grid as it was.
            ds.ReadXml(myFullXMLstr)
            If ds.Tables.Count = 0 Then MessageBox.Show("Plik nie zawiera tabel") : Exit Sub
            DataGrid.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub OnOpenXmlDataWithModeClick(sender As Object, e As EventArgs) Handles XMLPracaZdalnaToolStripMenuItem.Click
        Dim o As New OpenFileDialog
        If o.ShowDialog = DialogResult.OK Then
            Dim myFullXMLstr As String = o.FileName

            Dim ds As New DataSet
            ' Same behaviour as the handler above: the schema is inferred and only the first table
            ' is shown.
            ds.ReadXml(myFullXMLstr)
            If ds.Tables.Count = 0 Then MessageBox.Show("Plik nie zawiera tabel") : Exit Sub
            DataGrid.DataSource = ds.Tables(0)
        End If
    End Sub

    Private Sub OnExportCsvClick(sender As Object, e As EventArgs) Handles DoPlikuCsvToolStripMenuItem.Click
        Try
            Dim saveDialog As New SaveFileDialog
            If saveDialog.ShowDialog = DialogResult.OK Then
                Dim sqlcsv As New xenix.sql.addon
                ' Fields are separated by semicolons. Any exception, including one from writing
                ' the file, is shown as a message and nothing else happens.
                Dim mSep As String = ";"
                ' The file is written from _queryResultTable, so it holds the last table that a
                ' loader stored there, not necessarily what the grid shows now.
                sqlcsv.DataTableToCsv(_queryResultTable, saveDialog.FileName, mSep)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OnPrintGridClick(sender As Object, e As EventArgs) Handles PrintToolStripButton1.Click
        xenix.sql.Print.Print_DataGridView(DataGrid, False, StringResources.GetString(51765), "")
    End Sub

    Private Sub OnSourceDefinitionClick(sender As Object, e As EventArgs) Handles ToolStripButtonInddefiStations.Click
        Dim sourceDefinitionForm As New frmSourceDefinition
        sourceDefinitionForm.ShowDialog()
    End Sub


    Private Sub OnEditContactPairClick(sender As Object, e As EventArgs) Handles ToolStripButtonContactsPair.Click
        Dim contactPairEditor As New frmContactPairEdit
        If contactPairEditor.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The contact pair cache is reloaded only when the editor closes with OK, so a
            ' cancelled edit keeps the earlier cache.
            _contactCache = TableFactory.getDtToSyncContactIdPair(False)
        End If

    End Sub

    Private Sub OnImportOleDbClick(sender As Object, e As EventArgs) Handles CSVPlikRejestruVATToolStripMenuItem.Click
        Dim o As New OpenFileDialog

        Dim myDir As String = ""
        If o.ShowDialog = DialogResult.OK Then

            Dim info As New IO.FileInfo(o.FileName)
            myDir = info.DirectoryName
            ' The ACE text driver treats the file's folder as the data source and the file itself
            ' as the table. HDR=Yes takes the first line as column names.
            Dim excelconnectionString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & myDir & ";Extended Properties='text;HDR=Yes;FMT=Delimited'"

            Dim mydata As New DataTable
            ' The query text is built from two resource strings placed around the bare file name,
            ' which names the table within the folder set above.
            Using dataAdapter As New OleDb.OleDbDataAdapter(StringResources.GetString(16684) & info.Name & StringResources.GetString(15334), excelconnectionString)
                dataAdapter.Fill(mydata)

            End Using

            ' This table is not stored in _queryResultTable and RefreshColumnList is not called,
            ' so the column list and the sums still describe the previous table.
            DataGrid.DataSource = mydata
        End If
    End Sub

    Private Sub OnLoadDocSummaryByRateClick(sender As Object, e As EventArgs) Handles PodsumowanieDokumentówWRozbiciuNaStawkiToolStripMenuItem.Click
        Dim s As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        _queryResultTable = s.querryDataTable("exec g5_doc_list_suma_traw")
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()

    End Sub

    Private Sub OnSaveStationsClick(sender As Object, e As EventArgs) Handles ToolStripStationsBtnSave.Click
        ' The grid must be bound to a DataTable, as OnLoadStationListClick does, for this cast to
        ' succeed. The connection strings are saved in the encrypted form the grid holds.
        TableFactory.SaveDtMagazyn(CType(dgStationList.DataSource, DataTable))

    End Sub

    Private Sub OnEditConnectionStringClick(sender As Object, e As EventArgs) Handles ToolStripStationsBtnConnection.Click
        ' A single selected cell is enough; the row of the first selected cell is the one edited.
        If dgStationList.SelectedCells.Count <= 0 Then
            MessageBox.Show("Należy wybrać wiersz")
            Exit Sub
        End If

        Dim connectionDialog As New SQLServerConnectionDialog
        Dim connString As String
        ' A DBNull cell becomes an empty string before it is decrypted.
        connString = IIf(IsDBNull(dgStationList("MsSqlConnectionString", dgStationList.SelectedCells(0).RowIndex).Value), "", dgStationList("MsSqlConnectionString", dgStationList.SelectedCells(0).RowIndex).Value)
        connString = _cipher.Decrypt_hex(connString)
        ' When the decrypted text equals this fixed value, it is treated as no connection string,
        ' so the dialog opens empty.
        If connString = "-8706867875006525821--4353067242009259907-" Then
            connString = ""
        End If
        connectionDialog.ConnectionString = connString

        If CType(connectionDialog, Form).ShowDialog() = DialogResult.OK Then
            Try
                ' The new string is encrypted before it goes back into the grid cell. It stays
                ' only in the grid until OnSaveStationsClick stores the table.
                connString = _cipher.Encrypt_hex(connectionDialog.ConnectionString)

                dgStationList("MsSqlConnectionString", dgStationList.SelectedCells(0).RowIndex).Value = connString
            Catch ex As Exception
                ' If encryption or the cell write throws, the message is shown and the cell keeps
                ' its old value.
                MessageBox.Show("Problem z połączeniam do zdefiniowania :" & ex.Message)
                Exit Sub
            End Try

        End If

    End Sub

    Private Sub OnSetDefaultConnectionClick(sender As Object, e As EventArgs) Handles ToolStripStationsBtnSetAsDefaultCs.Click

        ' Unlike the connection editor, this needs a whole selected row, not just a cell.
        If dgStationList.SelectedRows.Count <= 0 Then
            MessageBox.Show("Należy wybrać wiersz")
            Exit Sub
        End If
        Dim mstr As String
        mstr = IIf(IsDBNull(dgStationList.SelectedRows(0).Cells("MsSqlConnectionString").Value), String.Empty, dgStationList.SelectedRows(0).Cells("MsSqlConnectionString").Value)
        mstr = _cipher.Decrypt_hex(mstr)
        ' The decrypted string becomes the connection used by every SQL loader in this form and by
        ' the position query on selection change.
        AppConfig.Settings.ConneciotnStringSygnity = mstr
        AppConfig.Settings.Save()

    End Sub

    Private Sub OnTestConnectionsClick(sender As Object, e As EventArgs) Handles ToolStripStationsBtnCheckConnections.Click
        ' The last grid row is left out: with 5 rows, i runs from 0 to 3, and with one row mcount
        ' is -1 and nothing is tested.
        Dim mcount As Integer = dgStationList.Rows.Count - 2
        For i As Integer = 0 To mcount
            Dim cellStr As String = IIf(IsDBNull(dgStationList.Rows(i).Cells("MsSqlConnectionString").Value), "", dgStationList.Rows(i).Cells("MsSqlConnectionString").Value)
            cellStr = _cipher.Decrypt_hex(cellStr)
            ' An empty connection string marks the row red without a test, and the loop goes on
            ' with the next row.
            If cellStr.Length = 0 Then
                dgStationList.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                Continue For
            End If
            Dim connector As New mssql_connector(cellStr, False, False, "")
            ' Blue marks a station whose test connection succeeded and red one that failed, so
            ' after a run every tested row shows its state.
            If connector.testConnection(Nothing) Then
                dgStationList.Rows(i).DefaultCellStyle.ForeColor = Color.Blue

            Else
                dgStationList.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
            connector = Nothing
        Next
    End Sub

    Private Sub OnLoadStationListClick(sender As Object, e As EventArgs) Handles ToolStripStationsBtnReloadConfig.Click
        dgStationList.DataSource = TableFactory.getDtMagazyn(False)

    End Sub

    Private Sub OnLoadDefaultOutputTemplateClick(sender As Object, e As EventArgs) Handles PobierzIZapiszDomyślnySzablonDanychWyjściowychDoOptimyToolStripMenuItem.Click
        ' Unlike OnLoadOutputTemplateClick, this leaves _queryResultTable unchanged, so the CSV
        ' export still writes the earlier table.
        DataGrid.DataSource = TableFactory.LoadPcmDocumentTypes(False)
        RefreshColumnList()
    End Sub


    Private Sub OnGridBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGrid.DataBindingComplete
        Try
            ' Any error while styling is ignored, so binding is never interrupted here.
            DataGrid.AlternatingRowsDefaultCellStyle.BackColor = _alternatingRowColor
        Catch ex As Exception

        End Try

    End Sub


    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid.CellContentClick

    End Sub

    Private Sub OnGridSelectionChanged(sender As Object, e As EventArgs) Handles DataGrid.SelectionChanged

        ' Document positions are loaded only when the bound table has an idDoc column. Otherwise a
        ' selection change does nothing.
        If DataGrid.Columns.Contains("idDoc") = True Then
            ' The info text comes from DocPcmGrid's selected row, not from DataGrid, and a null
            ' value shows as empty.
            If DocPcmGrid.SelectedRows.Count > 0 Then TextBoxdgDocPcmInfo.Text = IIf(IsDBNull(DocPcmGrid.SelectedRows(0).Cells("infoDoc").Value), "", DocPcmGrid.SelectedRows(0).Cells("infoDoc").Value)

            If DataGrid.SelectedCells.Count > 0 Then
                Dim myS As New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, False, False, "")
                Dim myIdDcoString As String = IIf(IsDBNull(DataGrid.Rows(DataGrid.SelectedCells(0).RowIndex).Cells("idDoc").Value), "", DataGrid.Rows(DataGrid.SelectedCells(0).RowIndex).Cells("idDoc").Value)
                ' The placeholder @Myparamid in the SqlListDocPos text is replaced by the selected
                ' id with single quotes doubled, so A'B is inserted as A''B.
                RecordsGrid.DataSource = myS.querryDataTable(AppConfig.Settings.SqlListDocPos.Replace("@Myparamid", myIdDcoString.Replace("'", "''")))
            End If
        End If
    End Sub

    Private Sub OnGridBindingCompleteUpdateSums(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DataGrid.DataBindingComplete

        Try
            DataGrid.AlternatingRowsDefaultCellStyle.BackColor = _alternatingRowColor
        Catch ex As Exception

        End Try
        Try
            ' A sum that is still running belongs to the previous rows, so it is cancelled. Its
            ' labels are removed and the bar is hidden until a new sum is requested.
            If BackgroundDgSumRows.IsBusy Then
                BackgroundDgSumRows.CancelAsync()
            End If
        Catch ex As Exception
        End Try
        ToolStripBottomSum.Items.Clear()
        ToolStripBottomSum.Visible = False


    End Sub

    Private Sub OnToggleSumSelectedClick(sender As Object, e As EventArgs) Handles SumujZaznaczaneToolStripMenuItem.Click
        ' This only flips the check mark and the bar's visibility together; no sum is started.
        If SumujZaznaczaneToolStripMenuItem.Checked = True Then
            SumujZaznaczaneToolStripMenuItem.Checked = False
            ToolStripBottomSum.Visible = False
        Else
            SumujZaznaczaneToolStripMenuItem.Checked = True
            ToolStripBottomSum.Visible = True

        End If
    End Sub

    Private Sub OnBuildSumLabelsClick(sender As Object, e As EventArgs) Handles PodsumujRekordyToolStripMenuItem.Click
        ' Only one sum runs at a time; a second request is refused with a message and the labels
        ' are kept.
        If BackgroundDgSumRows.IsBusy Then
            MessageBox.Show("Podsumowanie w toku")
            Exit Sub
        End If
        ToolStripBottomSum.Visible = True
        ToolStripBottomSum.Items.Clear()
        ' Each label's Name is the column name, which is the key OnSumRowsProgressChanged uses to
        ' find it.
        For Each s As String In _sumColumnNames
            Dim sumLabel As New ToolStripLabel
            sumLabel.Name = s
            sumLabel.Text = s & " --> "

            ToolStripBottomSum.Items.Add(sumLabel)

        Next

        If BackgroundDgSumRows.IsBusy <> True Then
            ' Start the asynchronous operation on the column names and the cell values as they are
            ' now, so the worker reads no control while the grid may be rebound.
            BackgroundDgSumRows.RunWorkerAsync(Tuple.Create(_sumColumnNames, DataGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) _sumColumnNames.Select(Function(n) r.Cells(n).Value).ToArray()).ToArray()))

        End If
        ' Red marks totals in progress, and OnSumRowsCompleted turns them green when the worker
        ' finishes, whether it completed or was cancelled.
        ToolStripBottomSum.ForeColor = Color.Red


    End Sub

    ''' <summary>
    ''' Keeps one running total per entry in _sumColumnNames, in the same order. The index passed to
    ''' ReportProgress is that position, not a percentage. Null cells are skipped. Partial totals
    ''' are sent after every 101 rows, and final totals after the loop. For example, 250 rows give
    ''' updates after rows 101 and 202, then the final set. A cancel stops it before the next row.
    ''' </summary>
    Private Sub OnSumRowsDoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundDgSumRows.DoWork
        ' The argument is the tuple built in OnBuildSumLabelsClick: the column name list and, for
        ' each grid row, its values in the same order as the names.
        Dim names As List(Of String) = e.Argument.Item1
        Dim rows As Object()() = e.Argument.Item2
        Dim results As New List(Of Decimal)
        For Each s As String In names
            results.Add(0)
        Next
        Dim cnt As Integer = 0
        For i As Integer = 0 To rows.Length - 1
            If BackgroundDgSumRows.CancellationPending Then e.Cancel = True : Exit Sub
            For j As Integer = 0 To names.Count - 1
                If IsDBNull(rows(i)(j)) = False Then
                    results(j) = rows(i)(j) + results(j)
                End If
            Next
            cnt += 1
            If cnt > 100 Then
                For j As Integer = 0 To results.Count - 1
                    BackgroundDgSumRows.ReportProgress(j, results(j).ToString)
                Next
                cnt = 0
            End If

        Next
        For i As Integer = 0 To results.Count - 1
            BackgroundDgSumRows.ReportProgress(i, results(i).ToString)
        Next
    End Sub

    Private Sub OnSumRowsProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundDgSumRows.ProgressChanged
        ' Looks up the label by its Name, which OnBuildSumLabelsClick set to the column name.
        ' Those labels must exist before the worker reports; reports of a cancelled sum, whose
        ' labels were removed with the rebinding, are dropped.
        If BackgroundDgSumRows.CancellationPending Then Exit Sub
        ' ProgressPercentage carries the column position, so _sumColumnNames must still be the
        ' list the labels were built from.
        ToolStripBottomSum.Items(_sumColumnNames(e.ProgressPercentage)).Text = _sumColumnNames(e.ProgressPercentage) & " --> " & e.UserState.ToString
    End Sub

    Private Sub OnSumRowsCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundDgSumRows.RunWorkerCompleted
        ToolStripBottomSum.ForeColor = Color.Green

    End Sub

    Private Sub RefreshColumnList()
        Try
            ' A new list is created, not the old one cleared, so a list already handed to the sum
            ' worker is left unchanged.
            _sumColumnNames = New List(Of String)
            ToolStripDGfindCols.Items.Clear()
            For i As Integer = 0 To DataGrid.Columns.Count - 1
                ToolStripDGfindCols.Items.Add(DataGrid.Columns(i).Name)
                ' Only columns whose value type is Decimal can be summed; integer or Double
                ' columns appear in the search list but are never totalled.
                Dim myType As String = DataGrid.Columns(i).ValueType.Name
                Select Case myType
                    Case "Decimal"
                        _sumColumnNames.Add(DataGrid.Columns(i).Name)
                End Select
            Next
            ' When there are at least two columns, the second one is preselected as the search
            ' column; with a single column the selection stays as it was.
            If ToolStripDGfindCols.Items.Count > 1 Then ToolStripDGfindCols.Text = ToolStripDGfindCols.Items(1).ToString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnFindTextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBoxDgFind.TextChanged
        ' The search runs on every change of the text as well as on the button, so typing filters
        ' as you go.
        DgFind()
    End Sub

    Private Sub OnFindClick(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        DgFind()
    End Sub

End Class
End Namespace
