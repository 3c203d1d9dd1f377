Imports xenix.settings
Imports xenix.log
Imports xenix.sql
Imports xenix.form.ui.dgv
Imports System.Xml.Linq
Imports xenix.strings
Imports xenix.form.wait


Namespace fenreNor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Eksport CSV - postęp i zakończenie"

    ''' <summary>
    ''' Reports from the CSV export worker arrive here on the UI thread. UserState is shown as the
    ''' status text.
    ''' </summary>
    Private Sub OnExportCsvProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerExportCsv.ProgressChanged
        Try
            LabelStatus.Text = CStr(e.UserState)
            If Not PanelTopProgress.Visible Then
                PanelTopProgress.Visible = True
            End If
            ' Percentages above 100 are clamped, because the progress bar would throw on a value
            ' outside its range.
            ProgressBar1.Value = CInt(IIf(e.ProgressPercentage > 100, 100, e.ProgressPercentage))
            ' _progressCounter is shared with the other progress handlers. The document count
            ' label is refreshed only on every 50th report, so 120 reports give two refreshes.
            _progressCounter += 1
            If _progressCounter = 50 Then
                UpdateDocsCountLabel()
                _progressCounter = 0
            End If
            ' While the export runs, OnToggleExportClick makes this button cancel it. Its caption
            ' shows the current percentage followed by resource text 91237.
            ToolStripImpExport.Text = CStr(ProgressBar1.Value) & App.StringResources.GetString(91237)
        Catch ex As Exception
            _logger.dodaj(ex, App.StringResources.GetString(87072))
        End Try
    End Sub

    ''' <summary>
    ''' Undoes what OnToggleExportClick set at the start. It re-enables the three start controls,
    ''' clears _cancelRequested and restores the toolstrip and close button captions.
    ''' </summary>
    Private Sub OnExportCsvCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerExportCsv.RunWorkerCompleted
        btnStartExport.Enabled = True
        ButtonEksportPr.Enabled = True
        btnSettings.Enabled = True
        _cancelRequested = False
        ' The elapsed time uses _exportStartTime. The count shown is the number of entries in
        ' _contactsToSync at the end of the export.
        LabelStatus.Text = App.StringResources.GetString(58035) & WorkDateSpan(_exportStartTime).ToString & App.StringResources.GetString(91242) & _contactsToSync.Count.ToString
        ' A failed export shows its error in place of the duration.
        If e.Error IsNot Nothing Then LabelStatus.Text = e.Error.Message
        ProgressBar1.Value = 0
        btnClose.Text = App.StringResources.GetString(6453)
        ToolStripImpExport.Text = App.StringResources.GetString(91289)
        ToolStripImpExport.Enabled = True
        ' A new notifier is created for each completion and is stored in the shared _popupNotifier
        ' field, which replaces any earlier one.
        _popupNotifier = New xenix.notify.PopupNotifier
        _popupNotifier.TitleText = App.StringResources.GetString(91358)
        _popupNotifier.ContentText = LabelStatus.Text
        _popupNotifier.Popup()
    End Sub

#End Region


#Region "Synchronizacja płatności z Optimy do PCM"

    ''' <summary>Przenosi kwoty płatności z bazy Optimy do baz wszystkich aktywnych połączeń</summary>
    Private Sub DoSyncWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerSyncPaymament.DoWork
        ' Both tables are loaded once per run and then reused for every connection.
        Dim polaczenia As DataTable = App.TableFactory.LoadConnectionsTable(False)
        Dim typyDokumentow As DataTable = App.TableFactory.LoadDocumentTypeTable(False)

        ' The start time is read by OnSyncPaymentCompleted to show how long the run took.
        _exportStartTime = Now
        ' Each connection row is handled on its own. A connection that is inactive or cannot
        ' connect is only logged, and the loop moves on to the next one.
        For Each polaczenie As Object In polaczenia.Rows
            ' A DBNull connection string becomes an empty string. It is decrypted below only when
            ' the connection is active.
            Dim connectionString As String = CStr(IIf(IsDBNull(polaczenie(App.StringResources.GetString(8889))), String.Empty, polaczenie(App.StringResources.GetString(8889))))
            ' The type list is rebuilt for each connection. The types do not depend on the
            ' connection, so every connection ends up with the same list.
            Dim typy As New List(Of String)
            Dim kolumnaTypu As String = App.StringResources.GetString(16735)
            Dim sqlPcm, sqlOptima As xenix.sql.mssql_connector
            Dim zapytanie As String
            Dim platnosci As DataTable
            Dim licznik As Integer

            ' Only rows whose column 16995 is True contribute. DBNull counts as False.
            For Each typ As DataRow In typyDokumentow.Rows
                Dim aktywny As Boolean = Convert.ToBoolean(IIf(IsDBNull(typ(App.StringResources.GetString(16995))), False, typ(App.StringResources.GetString(16995))))
                If aktywny Then
                    ' Only the column named by resource 17668 adds anything. The case labels for
                    ' the other four columns are empty. A row is added once, as the text of its
                    ' column 16735, when its 17668 flag is True.
                    For Each kolumna As DataColumn In typyDokumentow.Columns
                        Select Case kolumna.ColumnName
                            Case App.StringResources.GetString(17668)
                                If Convert.ToBoolean(IIf(IsDBNull(typ(App.StringResources.GetString(17668))), False, typ(App.StringResources.GetString(17668)))) Then typy.Add(typ(kolumnaTypu).ToString)
                            Case App.StringResources.GetString(17065)
                            Case App.StringResources.GetString(17116)
                            Case App.StringResources.GetString(17161)
                            Case App.StringResources.GetString(17208)
                        End Select
                    Next
                End If
            Next

            ' A connection whose column 18109 is DBNull or False is logged under its column 17763
            ' value and skipped.
            If Not IIf(IsDBNull(polaczenie(App.StringResources.GetString(18109))), False, polaczenie(App.StringResources.GetString(18109))) Then
                _logger.dodaj(App.StringResources.GetString(58135) & polaczenie(App.StringResources.GetString(17763)).ToString)
            Else
                ' The stored string is hex-decrypted with the _cipher created in OnMainFormLoad.
                connectionString = _cipher.Decrypt_hex(connectionString)
                sqlPcm = New xenix.sql.mssql_connector(connectionString, False, App.AppConfig.Settings.SqlConnectionDebug, "")
                sqlOptima = New xenix.sql.mssql_connector(App.AppConfig.Settings.ConnectionStringOptima, False, App.AppConfig.Settings.SqlConnectionDebug, "")
                ' Both databases must pass testConnection before any query runs. The same message
                ' 58745 is logged for each success.
                If sqlPcm.testConnection(Nothing) Then
                    _logger.dodaj(App.StringResources.GetString(58745) & polaczenie(App.StringResources.GetString(17763)).ToString)
                    If sqlOptima.testConnection(Nothing) Then
                        _logger.dodaj(App.StringResources.GetString(58745) & polaczenie(App.StringResources.GetString(17763)).ToString)

                        ' With no types selected the message is shown and Return leaves DoWork
                        ' entirely. Later connections are not processed either, and the completion
                        ' handler still runs.
                        If Not typy.Count > 0 Then
                            MessageBox.Show(App.StringResources.GetString(91417))
                            Return
                        End If

                        ' XCData's Value gives back the text it was built from, so zapytanie is
                        ' the resource text 91639 unchanged.
                        zapytanie = New XCData(App.StringResources.GetString(91639)).Value
                        platnosci = sqlOptima.querryDataTable(zapytanie)
                        licznik = 0
                        For Each platnosc As Object In platnosci.Rows
                            Dim dokument As String = CStr(platnosc(App.StringResources.GetString(96469)))
                            Dim typDokumentu As String = CStr(platnosc(App.StringResources.GetString(96494)))
                            ' A DBNull amount becomes 0.
                            Dim kwotaPierwsza As Decimal = CDec(IIf(IsDBNull(platnosc(App.StringResources.GetString(96523))), 0, platnosc(App.StringResources.GetString(96523))))
                            Dim kwotaDruga As Decimal = CDec(IIf(IsDBNull(platnosc(App.StringResources.GetString(96548))), 0, platnosc(App.StringResources.GetString(96548))))
                            Dim postep As Integer
                            ' Only payments whose type column equals resource 28844 are looked up
                            ' in the PCM database. All other payments still advance the progress.
                            If typDokumentu = App.StringResources.GetString(28844) Then
                                ' The PCM query is built from resource text around the payment's
                                ' document value and the type list joined with resource 55029.
                                ' Only the first row returned is used.
                                Dim dokumentPcm As DataTable = sqlPcm.querryDataTable(App.StringResources.GetString(96585) & dokument & App.StringResources.GetString(96666) & String.Join(App.StringResources.GetString(55029), typy.ToArray) & App.StringResources.GetString(73347))
                                If dokumentPcm.Rows.Count > 0 Then
                                    Dim numer As String = dokumentPcm.Rows(0)(App.StringResources.GetString(20242)).ToString
                                    Dim idDokumentu As Integer = CInt(dokumentPcm.Rows(0)(App.StringResources.GetString(52440)))
                                    Dim wartoscPierwsza As Decimal = CDec(dokumentPcm.Rows(0)(App.StringResources.GetString(61307)))
                                    Dim wartoscDruga As Decimal = CDec(dokumentPcm.Rows(0)(App.StringResources.GetString(61326)))
                                    ' Before each amount goes into the statement, every occurrence
                                    ' of resource 55029 in its text is replaced with resource
                                    ' 57386. The row is targeted by the document id read from
                                    ' column 52440.
                                    Dim aktualizacja As String = App.StringResources.GetString(96745) & kwotaPierwsza.ToString.Replace(App.StringResources.GetString(55029), App.StringResources.GetString(57386)) & App.StringResources.GetString(96800) & kwotaDruga.ToString.Replace(App.StringResources.GetString(55029), App.StringResources.GetString(57386)) & App.StringResources.GetString(96829) & CStr(idDokumentu)
                                    Dim zmienione As Integer = 0
                                    ' The update runs only when AllowExportPayToPcm is set. The
                                    ' log line below is written either way, so with the setting
                                    ' off the log lists what would have been written.
                                    If App.AppConfig.Settings.AllowExportPayToPcm Then
                                        sqlPcm.querryOnly(aktualizacja, zmienione)
                                    End If
                                    _logger.dodaj(App.StringResources.GetString(96860) & numer & App.StringResources.GetString(96931) & kwotaPierwsza.ToString.Replace(App.StringResources.GetString(55029), App.StringResources.GetString(57386)) & App.StringResources.GetString(96952) & kwotaDruga.ToString.Replace(App.StringResources.GetString(55029), App.StringResources.GetString(57386)))
                                End If
                            End If
                            ' The percentage is computed before licznik is increased, so it runs
                            ' from 0 up to (n-1)*100/n and never reaches 100. For example, with 3
                            ' payments it gives 0, 33 and 67. With no rows the loop body never
                            ' runs, so there is no division by zero.
                            postep = Convert.ToInt32(licznik * 100 / platnosci.Rows.Count)
                            BackgroundWorkerSyncPaymament.ReportProgress(postep, App.StringResources.GetString(96975) & dokument)
                            licznik += 1
                            ' Cancellation is checked after each payment, either through the
                            ' shared _cancelRequested flag or through CancelAsync. Return ends the
                            ' whole run, not just the current connection.
                            If _cancelRequested Or BackgroundWorkerSyncPaymament.CancellationPending Then Return
                        Next
                    Else
                        ' Both failure branches log the same message, 58937, with the connection's
                        ' 17763 value.
                        If App.AppConfig.Settings.DebugShowMessages Then MessageBox.Show(App.StringResources.GetString(58836))
                        _logger.dodaj(App.StringResources.GetString(58937) & polaczenie(App.StringResources.GetString(17763)).ToString)
                    End If
                Else
                    If App.AppConfig.Settings.DebugShowMessages Then MessageBox.Show(App.StringResources.GetString(58836))
                    _logger.dodaj(App.StringResources.GetString(58937) & polaczenie(App.StringResources.GetString(17763)).ToString)
                End If
            End If

            ' Logged for every connection the loop finishes, including skipped and failed ones.
            ' The early Returns above skip it.
            _logger.dodaj(App.StringResources.GetString(58060) & polaczenie(App.StringResources.GetString(17763)).ToString)
        Next
    End Sub

    ''' <summary>
    ''' A percentage of -1 is shown as a red popup and leaves the status and the bar alone.
    ''' DoSyncWork itself only reports values from 0 to 99.
    ''' </summary>
    Private Sub OnSyncPaymentProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerSyncPaymament.ProgressChanged
        Try
            If e.ProgressPercentage = -1 Then
                _popupNotifier = New xenix.notify.PopupNotifier
                _popupNotifier.TitleText = App.StringResources.GetString(97034)
                _popupNotifier.HeaderColor = Color.Red
                _popupNotifier.BodyColor = Color.White
                _popupNotifier.ContentText = CStr(e.UserState)
                _popupNotifier.ShowDelay = 10000
                _popupNotifier.Popup()
                Return
            End If
            LabelStatus.Text = CStr(e.UserState)
            If Not PanelTopProgress.Visible Then PanelTopProgress.Visible = True
            ' The value is clamped to 100 because the progress bar throws on values outside its
            ' range.
            ProgressBar1.Value = CInt(IIf(e.ProgressPercentage > 100, 100, e.ProgressPercentage))
            _progressCounter += 1
            If _progressCounter = 50 Then
                UpdateDocsCountLabel()
                _progressCounter = 0
            End If
        Catch ex As Exception
            _logger.dodaj(ex, App.StringResources.GetString(87072))
        End Try
    End Sub

    ''' <summary>
    ''' Re-enables the controls that OnSyncLinkClicked disabled and shows the run time measured from
    ''' _exportStartTime.
    ''' </summary>
    Private Sub OnSyncPaymentCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerSyncPaymament.RunWorkerCompleted
        btnStartExport.Enabled = True
        ButtonEksportPr.Enabled = True
        btnSettings.Enabled = True
        _cancelRequested = False
        LabelStatus.Text = App.StringResources.GetString(58035) & WorkDateSpan(_exportStartTime).ToString
        ' A failed synchronisation shows its error in place of the duration.
        If e.Error IsNot Nothing Then LabelStatus.Text = e.Error.Message
        ProgressBar1.Value = 0
        btnClose.Text = App.StringResources.GetString(6453)
        ToolStripImpExport.Enabled = True
        _popupNotifier = New xenix.notify.PopupNotifier
        _popupNotifier.TitleText = App.StringResources.GetString(97093)
        _popupNotifier.ContentText = LabelStatus.Text
        _popupNotifier.Popup()
    End Sub

    ''' <summary>
    ''' The same link starts the sync and, while the worker is busy, asks it to cancel. Starting is
    ''' only tried when IsBusy is False, because RunWorkerAsync throws on a busy worker.
    ''' </summary>
    Private Sub OnSyncLinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ExportPaymamentsFromOptToPcm.LinkClicked
        If BackgroundWorkerSyncPaymament.IsBusy Then
            BackgroundWorkerSyncPaymament.CancelAsync()
        Else
            BackgroundWorkerSyncPaymament.RunWorkerAsync()
            btnStartExport.Enabled = False
            ButtonEksportPr.Enabled = False
            btnSettings.Enabled = False
            ' The close button caption changes while the sync runs. OnSyncPaymentCompleted
            ' restores it.
            btnClose.Text = App.StringResources.GetString(10062)
        End If
    End Sub

#End Region


#Region "Mapy - podgląd tabel"

    ''' <summary>
    ''' Each menu item binds a table freshly built by TableFactory, so switching maps never edits a
    ''' previously shown table.
    ''' </summary>
    Private Sub OnShowMapRvsMain(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAINToolStripMenuItem.Click
        dgMaps.DataSource = App.TableFactory.CreateRvsMainTable()
    End Sub

    Private Sub OnShowMapRvsPos(ByVal sender As Object, ByVal e As System.EventArgs) Handles POSToolStripMenuItem.Click
        dgMaps.DataSource = App.TableFactory.CreateRvsPosTable()
    End Sub

    Private Sub OnShowMapRvsPay(ByVal sender As Object, ByVal e As System.EventArgs) Handles PAYToolStripMenuItem.Click
        dgMaps.DataSource = App.TableFactory.CreateRvsPayTable()
    End Sub

    Private Sub OnShowMapRvzMain(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAINToolStripMenuItem1.Click
        dgMaps.DataSource = App.TableFactory.CreateRvzMainTable()
    End Sub

    Private Sub OnShowMapRvzPos(ByVal sender As Object, ByVal e As System.EventArgs) Handles POSToolStripMenuItem1.Click
        dgMaps.DataSource = App.TableFactory.CreateRvzPosTable()
    End Sub

    Private Sub OnShowMapEdpMain(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAINToolStripMenuItem2.Click
        dgMaps.DataSource = App.TableFactory.CreateEdpMainTable()
    End Sub

    Private Sub OnShowMapEdpPos(ByVal sender As Object, ByVal e As System.EventArgs) Handles POSToolStripMenuItem2.Click
        dgMaps.DataSource = App.TableFactory.CreateEdpPosTable()
    End Sub

    Private Sub OnShowMapEdkMain(ByVal sender As Object, ByVal e As System.EventArgs) Handles MAINToolStripMenuItem3.Click
        dgMaps.DataSource = App.TableFactory.CreateEdkMainTable()
    End Sub

    Private Sub OnShowMapEdkPos(ByVal sender As Object, ByVal e As System.EventArgs) Handles POSToolStripMenuItem3.Click
        dgMaps.DataSource = App.TableFactory.CreateEdkPosTable()
    End Sub

    ''' <summary>
    ''' Fires on each new binding, so the label always names the table currently shown in dgMaps.
    ''' </summary>
    Private Sub OnMapsGridChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMaps.DataSourceChanged
        ToolStripLabelMapsName.Text = CType(dgMaps.DataSource, DataTable).TableName
    End Sub

    Private Sub OnProgressBar2Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressBar2.Click

    End Sub

#End Region


#Region "Pobieranie raportów dobowych"

    ''' <summary>Pobiera wyniki zapytania z bazy Sygnity i wyświetla je w siatce</summary>
    ''' <remarks></remarks>
    Private Sub OnLoadDailyReportsClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PobierzRaportyDoboweToolStripMenuItem.Click
        ' The query runs against the connection string from the ConneciotnStringSygnity setting.
        Dim sql As New xenix.sql.mssql_connector(App.AppConfig.Settings.ConneciotnStringSygnity, True, False, "")
        Dim zapytanie_sql As String
        ' The element's name comes from resource 45155, and resource 97192 is added as its text
        ' content. Converting the element to String returns that text content, which becomes the
        ' SQL.
        Dim zapytanie As New XElement(XName.Get(App.StringResources.GetString(45155), ""))
        zapytanie.Add(App.StringResources.GetString(97192))
        zapytanie_sql = CType(zapytanie, String)
        ' The result is kept in _queryResultTable, which DgFind later filters, and is bound to the
        ' grid.
        _queryResultTable = sql.querryDataTable(zapytanie_sql)
        DataGrid.DataSource = _queryResultTable
        RefreshColumnList()
    End Sub

    Private Sub OnPlaceholderClick2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region


    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is disposed only when disposing is True. MyBase.Dispose sits in Finally, so
        ' it runs even if disposing the components throws.
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
