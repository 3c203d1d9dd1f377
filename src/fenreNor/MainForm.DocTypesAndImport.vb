' Part of the main form that wires toolbar, button and grid events to the document-type grid, the
' imported spreadsheet grid and two SQL Server databases reached through
' xenix.sql.mssql_connector. DocPcmGrid is filled from TableFactory. The field _docTypeTable is
' reloaded from TableFactory after the load, restore and save handlers, rather than being taken
' from the grid. Grid events then decorate DocPcmGrid with row headers, tooltips and selection
' colouring, and look up the contractor shown in the info box. Imported rows live in
' _importedTable, which the refresh and colouring handlers reuse after the import dialog fills it.
Imports App

Namespace fenreNor
    Partial Public Class MainForm
        Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Filters _queryResultTable to the current rows whose column, named in
        ''' ToolStripDGfindCols, contains the typed text anywhere, using a DataView LIKE pattern
        ''' with % on both sides. The grid switches to the view only when something matches; with no
        ''' match the grid keeps its previous source and the search box turns red. A filter that
        ''' cannot be built, such as one on a non-text column, lands in the catch and shows the
        ''' error.
        ''' </summary>
        Public Sub DgFind()

            Try
                ' wyszukuje tylko w kolumnach TEKSTOWYCH
                Dim kolumna As String = ToolStripDGfindCols.Text
                ' With column Opis and text AB the filter is "Opis LIKE '%AB%'", with no sort
                ' order and only current row states.
                Dim view As DataView = New DataView(_queryResultTable, kolumna & " LIKE '%" & ToolStripTextBoxDgFind.Text & "%'", "", DataViewRowState.CurrentRows)
                ' Blue text marks at least one hit, and the grid then shows the filtered view
                ' instead of the full table.
                If view.Count > 0 Then
                    DataGrid.DataSource = view
                    ToolStripTextBoxDgFind.ForeColor = Color.Blue
                Else
                    ToolStripTextBoxDgFind.ForeColor = Color.Red
                End If


            Catch ex As Exception
                MessageBox.Show("BŁĄD PRZY WYSZUKIWANIU" & vbCrLf & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Menu tajne
        ''' </summary>
        Private Sub OnProgressBarClick(sender As Object, e As EventArgs) Handles ProgressBar1.Click
            ' Counts clicks on the progress bar: clicks 11 and 12 show the hidden panel, and the
            ' 13th hides it and starts counting from zero again.
            _diagMenuClickCount += 1
            If _diagMenuClickCount > 10 Then
                PanelDiagMenu.Visible = True
            End If
            If _diagMenuClickCount > 12 Then
                PanelDiagMenu.Visible = False
                _diagMenuClickCount = 0
            End If

        End Sub

        Private Sub OnLoadCsvClick(sender As Object, e As EventArgs) Handles Button1.Click
            LoadCsvIntoImportGrid()
        End Sub

        Private Sub OnSettleClick(sender As Object, e As EventArgs) Handles SettleButton.Click
            frmSokRozliczeniaPaliwa.ShowDialog()
        End Sub

        Private Sub OnOpenXmlEditorClick(sender As Object, e As EventArgs) Handles ButtonXmlEditor.Click
            Dim editor As New frmXmlEditor
            editor.Show()
        End Sub

        Private Sub OnOpenContactsClick(sender As Object, e As EventArgs) Handles ButtonContactsEditor.Click
            Dim contactEditor As New frmContactsView
            contactEditor.Show()
        End Sub


        ''' <summary>
        ''' After a Yes, with No as the default button, two steps run. First, every Waluta_Sigen row
        ''' of document type 303004 is deleted. Then settlement descriptions are cleared. Green
        ''' button text marks a successful delete, but the clearing step runs whether or not the
        ''' delete succeeded.
        ''' </summary>
        Private Sub OnClearSettlementsClick(sender As Object, e As EventArgs) Handles Button4.Click

            Dim result As DialogResult = MessageBox.Show("Czy wyczyścić kolumny rozliczeń na dokmentach ?" & vbCrLf &
                            "Usunie wszystkie rozliczenia (VAT|DokumentyOpisy) w dokumentach waluta|sigen." & vbCrLf &
                            "Nie bedzie można cofnąć tej operacji", "Usuwanie rozliczeń!!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly, False)

            If result = DialogResult.Yes Then


                Dim clquerry As String = "DELETE FROM Waluta_Sigen WHERE WS_DokumentTyp=303004"

                Dim optimaBaza As New xenix.sql.mssql_connector(My.Settings.ConnectionStringOptima, True, False, "")
                Dim affectedrows As Integer = 0
                If optimaBaza.querryOnly(clquerry, affectedrows) = False Then
                    MessageBox.Show("nie wyczyściło bazy :-)")
                Else
                    Button4.ForeColor = Color.Green
                End If

                ' Collects each distinct non-null description from rows with WS_DokEwID=0. The
                ' UPDATE below then nulls that description on every row carrying it, whatever its
                ' WS_DokEwID, and doubles quotes so a description with an apostrophe stays a valid
                ' literal. A failed update reports that description and the loop goes on.
                Dim dt_lista_sygn_rozlicz As DataTable = optimaBaza.querryDataTable("SELECT DISTINCT WS_RozliczenieOpis FROM Waluta_Sigen WHERE WS_RozliczenieOpis IS NOT NULL AND WS_DokEwID=0")
                For Each DR As DataRow In dt_lista_sygn_rozlicz.Rows
                    If optimaBaza.querryOnly("UPDATE Waluta_Sigen SET WS_RozliczenieOpis = NULL WHERE WS_RozliczenieOpis = '" & DR("WS_RozliczenieOpis").ToString.Replace("'", "''") & "'", 0) = False Then
                        MessageBox.Show("Nie udało się wyczyścić rozliczenia " & DR("WS_RozliczenieOpis").ToString)
                    End If

                Next


            End If

        End Sub

#Region "excel"

        Private Sub OnPrintClick(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
            xenix.sql.Print.Print_DataGridView(DocPcmGrid, False, "Lista Masowa do eksportu", "")
        End Sub

        Private Sub OnLoadDocPcmData(sender As Object, e As EventArgs) Handles ToolStripButtonLoadDocsTypes.Click
            ' LoadDocumentTypeTable(False) is called twice, once for the grid and once for
            ' _docTypeTable.
            DocPcmGrid.DataSource = TableFactory.LoadDocumentTypeTable(False)
            _docTypeTable = TableFactory.LoadDocumentTypeTable(False)
        End Sub

        Private Sub OnFillCounterpartiesClick(sender As Object, e As EventArgs) Handles ToolStripButton4.Click

            ' The confirmation shows only this query text. The fill below reads through the second
            ' connection string and writes into grid cells; it does not run this text.
            Dim clquerry As String = "update some...."
            Dim result As DialogResult = MessageBox.Show(clquerry, "", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then

                Dim qBazaSygnity As New xenix.sql.mssql_connector(My.Settings.ConneciotnStringSygnity, False, False, "")
                ' Indexes 0 to Count-2 leave out the last grid row, and an empty grid gives -2, so
                ' the loop does not run.
                Dim number As Integer = DocPcmGrid.Rows.Count - 2

                For i = 0 To number
                    ' A DBNull key becomes an empty string. Each row costs one query on
                    ' r_dokumentynag matching DokOpiekunKodApex, with quotes doubled.
                    Dim searchfor As String = IIf(IsDBNull(DocPcmGrid.Rows(i).Cells(dgm.F_DokumentIDCałkowityBaza).Value), "", DocPcmGrid.Rows(i).Cells(dgm.F_DokumentIDCałkowityBaza).Value)
                    Dim dt As DataTable = qBazaSygnity.querryDataTable("SELECT * FROM r_dokumentynag where DokOpiekunKodApex='" & searchfor.Replace("'", "''") & "'")
                    If dt.Rows.Count > 0 Then
                        Dim kontr As String = dt.Rows(0)("KntKod").ToString
                        ' Only the text before the first slash of KntKod is kept, so A12/3 becomes
                        ' A12. Rows with no match keep their current contractor value.
                        If kontr.Contains("/") Then kontr = kontr.Split("/"c)(0)
                        DocPcmGrid.Rows(i).Cells(dgm.F_Kontrahent).Value = kontr
                    End If
                Next
            End If
        End Sub

#End Region

        ''' <summary>
        ''' The restore, LoadDocumentTypeTable(True), replaces the grid only after Yes, but
        ''' _docTypeTable is reloaded with False on either answer.
        ''' </summary>
        Private Sub OnRestoreDocTypesClick(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
            Dim result As DialogResult = MessageBox.Show("Przywrócić pliki dokumentów ?", "", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                DocPcmGrid.DataSource = TableFactory.LoadDocumentTypeTable(True)
            End If
            _docTypeTable = TableFactory.LoadDocumentTypeTable(False)
        End Sub

        ''' <summary>
        ''' After Yes, the grid's table goes through BackupAndSaveTable first, and only then is the
        ''' file at DocTypesFilePath deleted. Any failure, including a grid source that is not a
        ''' DataTable, is shown and stops the remaining steps. _docTypeTable is not reloaded here.
        ''' </summary>
        Private Sub OnDeleteDataFileClick(sender As Object, e As EventArgs) Handles ToolStripButton14.Click
            Dim result As DialogResult = MessageBox.Show("Zresetowac pliki Dokumentów ?", "", MessageBoxButtons.YesNo)
            If result = DialogResult.Yes Then
                Try
                    TableFactory.BackupAndSaveTable(DirectCast(DocPcmGrid.DataSource, DataTable))


                    If IO.File.Exists(TableFactory.DocTypesFilePath) Then
                        IO.File.Delete(TableFactory.DocTypesFilePath)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End Sub

        Private Sub OnUnlockClick(sender As Object, e As EventArgs) Handles ToolStripButtonSaveDocsTypes.Click
            ' The grid table is saved through BackupAndSaveTable only when frmUnlockOption returns
            ' OK, and _docTypeTable is reloaded right after so it matches the save.
            Dim TypeOptionsForm As New frmUnlockOption(True)

            If TypeOptionsForm.ShowDialog = DialogResult.OK Then
                TableFactory.BackupAndSaveTable(DirectCast(DocPcmGrid.DataSource, DataTable))
                _docTypeTable = TableFactory.LoadDocumentTypeTable(False)
            End If
            TypeOptionsForm = Nothing
        End Sub


        Private Sub OnToggleInfoPanelClick(sender As Object, e As EventArgs) Handles HelpToolStripButton.Click
            ' The visibility of TextBoxInfoTypDocs decides the toggle, and the two other controls
            ' are set to the same state with it.
            If TextBoxInfoTypDocs.Visible Then
                TextBoxInfoTypDocs.Visible = False
                TextBoxdgDocPcmInfo.Visible = False
                Panel4.Visible = False
            Else
                TextBoxInfoTypDocs.Visible = True
                TextBoxdgDocPcmInfo.Visible = True
                Panel4.Visible = True

            End If
        End Sub

        Private Sub OnCellToolTipNeeded(sender As Object, e As DataGridViewCellToolTipTextNeededEventArgs) Handles DocPcmGrid.CellToolTipTextNeeded
            ' Row 0 and column 0 get no tooltip; other cells pick their text by the column's
            ' header text. The contractor and document-ID columns show the row's document number,
            ' and a missing value is ignored by the empty catch.
            If e.ColumnIndex > 0 And e.RowIndex > 0 Then

                Select Case DocPcmGrid.Columns(e.ColumnIndex).HeaderText
                    Case dgm.F_IdKorekty
                        e.ToolTipText = "Pole do Mapowania ! NIE sortuj po tym polu" & vbCrLf & "lista otrzymuje kolejność dla eksportu autmatycznie"
                    Case dgm.F_EksportGotowk
                        e.ToolTipText = "Pole eksportu gotówkowego"
                    Case dgm.F_Wybor
                        e.ToolTipText = "ID Unikalny dokumentu" & vbCrLf & "Decyduje o relacjach pozycji :-)"
                    Case dgm.F_Kontrahent
                        Try
                            e.ToolTipText = DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value.ToString
                        Catch ex As Exception
                        End Try
                    Case dgm.F_DokumentIDCałkowityBaza
                        Try
                            e.ToolTipText = DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value.ToString
                        Catch ex As Exception
                        End Try

                End Select
            End If
        End Sub

        Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DocPcmGrid.CellContentClick

        End Sub

        Private Sub OnDocPcmSelectionChanged(sender As Object, e As EventArgs) Handles DocPcmGrid.SelectionChanged

            ' Two paths fill the info box. A full row selection sets the number text. A selected
            ' cell then overwrites it with the number of that cell's row, plus the contractor name
            ' while the box is visible.
            If DocPcmGrid.SelectedRows.Count > 0 Then
                TextBoxdgDocPcmInfo.Text = IIf(IsDBNull(DocPcmGrid.SelectedRows(0).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value), "", DocPcmGrid.SelectedRows(0).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value)
            End If
            If DocPcmGrid.SelectedCells.Count > 0 Then
                Dim SelectedRow As String = IIf(IsDBNull(DocPcmGrid.Rows(DocPcmGrid.SelectedCells(0).RowIndex).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value), "", DocPcmGrid.Rows(DocPcmGrid.SelectedCells(0).RowIndex).Cells(dgm.F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK).Value)
                Dim SelectIdOpiek As String = IIf(IsDBNull(DocPcmGrid.Rows(DocPcmGrid.SelectedCells(0).RowIndex).Cells(dgm.F_DokumentIDCałkowityBaza).Value), "", DocPcmGrid.Rows(DocPcmGrid.SelectedCells(0).RowIndex).Cells(dgm.F_DokumentIDCałkowityBaza).Value)
                Dim kontraName As String = String.Empty
                ' The contractor name comes from r_kontrahenci, using the row's
                ' F_DokumentIDCałkowityBaza value as Kntkod. This is one query per selection
                ' change and runs only while the box is visible; no match leaves the name empty.
                If TextBoxdgDocPcmInfo.Visible Then
                    Dim qlbaza As New xenix.sql.mssql_connector(My.Settings.ConneciotnStringSygnity, False, False, "")
                    Dim dt As DataTable = qlbaza.querryDataTable("select KntNazwa1 from r_kontrahenci where Kntkod='" & SelectIdOpiek.Replace("'", "''") & "'")
                    If dt.Rows.Count > 0 Then
                        kontraName = dt.Rows(0)(0).ToString
                    End If
                End If
                ' With number FV1 and name Alfa the box shows "FV1 Alfa"; while the box is hidden
                ' it shows only FV1.
                TextBoxdgDocPcmInfo.Text = SelectedRow & IIf(TextBoxdgDocPcmInfo.Visible, " " & kontraName, "")

            End If

        End Sub

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DocPcmGrid.CellFormatting
            ' Colours only the F_Wybor column. A DBNull value is replaced with False and the cell
            ' turns pink; True clears the back colour, and False turns it pink.
            If DocPcmGrid.Columns(e.ColumnIndex).Name = dgm.F_Wybor Then
                If IsDBNull(e.Value) Then
                    DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_Wybor).Value = False
                    DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_Wybor).Style.BackColor = Color.LightPink
                Else
                    If e.Value Then
                        ' Formatting can be raised for an index past the last row; such calls are
                        ' ignored. A selected row loses the pink of an unselected one.
                        If e.RowIndex > DocPcmGrid.Rows.Count - 1 Then Exit Sub
                        DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_Wybor).Style.BackColor = Color.Empty
                    Else
                        If e.RowIndex > DocPcmGrid.Rows.Count - 1 Then Exit Sub
                        DocPcmGrid.Rows(e.RowIndex).Cells(dgm.F_Wybor).Style.BackColor = Color.LightPink
                    End If
                End If
            End If
        End Sub

        Private Sub OnDataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DocPcmGrid.DataBindingComplete
            Try

                ' Runs after every bind. It applies the alternating colour, paints the headers of
                ' columns whose name contains "naglowkowe" blue, and puts each row's
                ' F_DokumentIDCałkowityBaza value in its row header. Errors, such as a missing
                ' column or a Nothing value, go to _logger under "TabMain" and skip the remaining
                ' steps.
                DocPcmGrid.AlternatingRowsDefaultCellStyle.BackColor = _alternatingRowColor

                For i As Integer = 0 To DocPcmGrid.ColumnCount - 1
                    If DocPcmGrid.Columns(i).Name.Contains("naglowkowe") Then
                        DocPcmGrid.Columns(i).HeaderCell.Style.ForeColor = Color.Blue
                    End If
                Next

                For i As Integer = 0 To DocPcmGrid.Rows.Count - 1
                    ' The new-row placeholder is skipped because it has no document ID to show.
                    If DocPcmGrid.Rows(i).IsNewRow = False Then DocPcmGrid.Rows(i).HeaderCell.Value = DocPcmGrid.Rows(i).Cells(dgm.F_DokumentIDCałkowityBaza).Value.ToString & ""
                Next
                DocPcmGrid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DocPcmGrid.RowHeadersDefaultCellStyle.Font = New Font("Segoe UI", 8)
                DocPcmGrid.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders


            Catch ex As Exception
                _logger.dodaj(ex, "TabMain")
            End Try
        End Sub

#Region "odblokowywanie filtrow"

        Private Sub OnTabMainClick(sender As Object, e As EventArgs) Handles TabMain.Click

        End Sub

        Private Sub OnRefreshCheckBoxTexts(sender As Object, e As EventArgs) Handles TabMain.Enter

            ' Each checkbox label lists the register numbers that TableFactory returns for one
            ' Level, one per line, with occurrences of pust removed. Level1 feeds VAT OUT, Level0
            ' VAT IN, Level2 ROZCHÓD and Level3 PRZYCHÓD, and the labels are rebuilt each time
            ' TabMain is entered.
            CheckVatSprzedaz.Text = "Pliki VAT OUT: " & String.Join(vbNewLine, TableFactory.GetRegisterNumbersByKind(TableFactory.Level.Level1).ToArray).Replace(pust, String.Empty)
            CheckVatZakup.Text = "Pliki VAT IN: " & String.Join(vbNewLine, TableFactory.GetRegisterNumbersByKind(TableFactory.Level.Level0).ToArray).Replace(pust, String.Empty)
            CheckInneRozchod.Text = "Pliki ROZCHÓD: " & String.Join(vbNewLine, TableFactory.GetRegisterNumbersByKind(TableFactory.Level.Level2).ToArray).Replace(pust, String.Empty)
            CheckInnePrzychod.Text = "Pliki PRZYCHÓD: " & String.Join(vbNewLine, TableFactory.GetRegisterNumbersByKind(TableFactory.Level.Level3).ToArray).Replace(pust, String.Empty)

        End Sub

#End Region

#Region "Export BACKGROUND WORK"

        Private Sub OnToggleExportClick(sender As Object, e As EventArgs) Handles ToolStripImpExport.Click

            ' One button both starts and cancels the export. While the worker runs, the click only
            ' calls CancelAsync, which sets CancellationPending for the worker to check. Otherwise
            ' it starts the worker, disables the start, settings and related buttons, and relabels
            ' the toggle and close buttons as CANCEL.
            If BackgroundWorkerExportCsv.IsBusy Then
                BackgroundWorkerExportCsv.CancelAsync()
            Else
                BackgroundWorkerExportCsv.RunWorkerAsync()
                btnStartExport.Enabled = False
                ButtonEksportPr.Enabled = False
                btnSettings.Enabled = False
                ToolStripImpExport.Text = "CANCEL"
                ToolStripImpExport.Enabled = True
                btnClose.Text = "CANCEL"

            End If

        End Sub

        Private Sub OnImportXlsClick(sender As Object, e As EventArgs) Handles ToolStripImpImportCsv.Click
            Dim importForm As New frmXlsImport
            If importForm.ShowDialog = DialogResult.OK Then
                ' Copy gives _importedTable its own rows and schema, so the refresh and colouring
                ' handlers below can keep using it after the dialog is gone.
                _importedTable = importForm.ImportedDataTable.Copy
                DataGridViewImpCsv.DataSource = _importedTable
                DataGridViewImpCsv.AlternatingRowsDefaultCellStyle.BackColor = _alternatingRowColor
            End If
        End Sub

        Private Sub OnRefreshImportGrid(sender As Object, e As EventArgs) Handles ToolStripImpRefresh.Click
            Try
                ' Rebinds the same table and redraws the grid; any error is swallowed.
                DataGridViewImpCsv.DataSource = _importedTable
                DataGridViewImpCsv.Refresh()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub OnColorImportRows(sender As Object, e As EventArgs) Handles ToolStripImpCheckData.Click
            ' Draws Rows.Count + 1 colours and keeps only distinct ARGB values. Each row that is
            ' not the new-row placeholder is then painted with the colour at its row index, so no
            ' two painted rows share a colour.
            Dim colors As New TableFactory.RandomColorSource
            Dim mylistColor As New List(Of Integer)
            For r As Integer = 0 To DataGridViewImpCsv.Rows.Count
                Dim rgb As Integer = colors.NextColor.ToArgb
                If mylistColor.Contains(rgb) = False Then
                    mylistColor.Add(rgb)
                End If
            Next
            For Each row As DataGridViewRow In DataGridViewImpCsv.Rows
                If row.IsNewRow = False Then
                    row.DefaultCellStyle.BackColor = Color.FromArgb(mylistColor(row.Index))
                End If
            Next

            MessageBox.Show("KOLORY OK?")

        End Sub
#End Region

    End Class
End Namespace
