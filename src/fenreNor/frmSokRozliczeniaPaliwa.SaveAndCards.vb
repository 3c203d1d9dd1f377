' Saves a fuel settlement and supports the form's related grids. On save, header values such as
' vehicle, driver, date, meter readings and issuer are written as UPDATEs to the
' CDN_AtrybutyWskazniki row keyed by _rozliczenieID. A stored procedure then runs for each checked
' order row and each position row, and the inputs are cleared. Other handlers keep the difference
' box current: end reading minus start reading minus the poured quantities not marked red. They
' also load saved settlements with their details and apply header text and visibility from
' _gridSettings whenever a grid's data source changes. PetroItem is the item type in the combo
' cells, matched to a cell by its Text.
Imports xenix
Imports xenix.form.container.header

Namespace fenreNor
Partial Public Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only its column count is read here: dataGridViewPrzyjeciaPzXml binds the receipts grid only
    ''' when it has at least one column.
    ''' </summary>
    Private _tableRozliczenia As DataTable
    ''' <summary>
    ''' PozycjaID values as strings; any PozycjaID cell whose value is in this list is drawn red by
    ''' DataGridViewWydaniacolorred.
    ''' </summary>
    Private _WydZamowieniaAddedToOtherGridID As List(Of String)
    ''' <summary>
    ''' Filled by ImportXML and bound by dataGridViewPrzyjeciaPzXml, so ImportXML has to run before
    ''' the grid can show data.
    ''' </summary>
    Private _InDataGridPrzyjeciaPzXmlData As DataTable
    ''' <summary>
    ''' Key of the settlement being saved: the Atk_AtkId of every header UPDATE and the first number
    ''' in each order object name passed to dodajZamowienie.
    ''' </summary>
    Private _rozliczenieID As Integer
    Private _currentUserLogin As String
    ''' <summary>
    ''' Connection for the settlement tables and stored procedures; _sqlOptima below only reads the
    ''' CDN_Cache views.
    ''' </summary>
    Private _sqlBrarivik As xenix.sql.mssql_connector
    Private _sqlOptima As xenix.sql.mssql_connector
    ''' <summary>
    ''' Maps a grid column name to its header text. A column with no key is hidden. A key with empty
    ''' text shows the column under its default header.
    ''' </summary>
    Private _gridSettings As Dictionary(Of String, String)
    ''' <summary>
    ''' Until this is True, changes to either date picker do not refetch the order list.
    ''' </summary>
    Private _initializeWydanieGrid As Boolean


    ''' <summary>
    ''' Runs OddajNalew first, so the settlement data is written before waproznicaoddachOptima runs.
    ''' It then resets the button states and closes the form.
    ''' </summary>
    Private Sub dodajModulOddajNalewy(sender As Object, e As EventArgs) Handles ButtonSaveAndClose.Click
        OddajNalew()
        waproznicaoddachOptima()
        WydanieNowaKartaBtn.Text = "Kup następną"
        WydanieNowaKartaBtn.Enabled = True
        WydanieButtonSave.Enabled = False

        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the highest numer1 among typ 5 rows. An aggregate MAX always returns one row,
    ''' holding NULL when nothing matches. Its text is then empty, TryParse fails and sets
    ''' lastNumber to 0, so an empty set gives 0 and -1 is kept only if no row comes back at all.
    ''' </summary>
    Private Function pobierzOstatniNrDokumentu() As Integer
        Dim lastNumber As Integer = -1
        Dim sqlQ As String = String.Format("select max(numer1) as numer1 from CDN_Pomocnicza where typ={0}", "5")
        Dim dtNumer As DataTable = _sqlBrarivik.querryDataTable(sqlQ)
        If dtNumer.Rows.Count > 0 Then
            If Int32.TryParse(dtNumer.Rows(0).Item(0).ToString, lastNumber) Then
            End If
        End If
        Return lastNumber
    End Function

    ''' <summary>
    ''' Steps run in a fixed order: header fields, then checked orders, then position rows, then
    ''' clearing the grid and boxes. Failures in the loops show only as message boxes. The function
    ''' returns True in every path.
    ''' </summary>
    Private Function OddajNalew() As Boolean
        Dim ret As Boolean
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "AUTO", WydanieComboBoxAuta.Text, GetType(String))
        insertOrUpdateMssqlPare(_rozliczenieID, "NACZEPA", WydanieComboBoxNaczepa.Text, GetType(String))
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "KIEROWCA", WydanieComboKierowcy.Text, GetType(String))
        ' The date is stored as a quoted yyyy-MM-dd string, independent of the UI culture.
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "DATA1", WydanieDataWystawienia.Value.ToString("yyyy-MM-dd"), GetType(String))
        ' Meter fields go through the Decimal branch of insertOrUpdateMssqlPare, so text that does
        ' not parse is written as -3.
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "LICZNIK_START", TextBoxLicznikStart.Text, GetType(Decimal))
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "LICZNIK_KONIEC", TextBoxLicznikKoniec.Text, GetType(Decimal))
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "ODZEROWANIE", TextBoxLicznikDostawyOdZerowania.Text, GetType(Decimal))
        insertOrUpdateMssqlPare(_rozliczenieID, "WYLANE", TextBoxLicznikWylanych.Text, GetType(Decimal))
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "ROZNICA", TextBoxLicznikRoznica.Text, GetType(Decimal))
        ret = insertOrUpdateMssqlPare(_rozliczenieID, "WYSTAWCA", _currentUserLogin, GetType(String))
        '================prostowanie zamowien
        Dim i As Integer = 0
        ' For each checked row, the order id and PozycjaID form an object name with the settlement
        ' id. For example, settlement 12, order 7 and position A1 give
        ' Brarivik_PKNORLEN.dbo.D12l7_A1.
        For i = 0 To WydanieDgOptimaZamowienia.Rows.Count - 1
            Dim ch = CBool(WydanieDgOptimaZamowienia.Item("ch", i).Value)
            If (ch) Then
                Dim nrZamowienia = CInt(WydanieDgOptimaZamowienia.Item("id", i).Value)
                Dim nrPozycji = CStr(WydanieDgOptimaZamowienia.Item("PozycjaID", i).Value)
                ' PozycjaID is concatenated into an object name, so only letters, digits and
                ' underscores are allowed. A row that fails this check is reported and skipped,
                ' and the remaining rows still run.
                If Not jestCzesciaNazwyObiektu(nrPozycji) Then
                    MessageBox.Show("Błąd prostowania zamówień wchodzących w atrybucie")
                    Continue For
                End If
                Dim sqlQ As String = String.Format("exec dbo.dodajZamowienie Brarivik_PKNORLEN.dbo.D{0}l{1}_{2}", _rozliczenieID, nrZamowienia, nrPozycji)
                If Not _sqlBrarivik.querryOnly(sqlQ) Then
                    MessageBox.Show("Błąd prostowania zamówień wchodzących w atrybucie")
                End If
            End If
        Next

        '-----------loop plus
        For i = 0 To WydanieDgPozycje.Rows.Count - 1
            ' Skips the grid's blank placeholder row, whose empty cells would fail the conversions
            ' below.
            If Not WydanieDgPozycje.Rows(i).IsNewRow Then
                Dim _optimaid As Integer = 0
                Dim _productid As Integer = 0
                Dim _ilosc As Decimal = CDec(WydanieDgPozycje.Item("wlane", i).Value)
                Dim _kod As String = CStr(WydanieDgPozycje.Item("kodkrese", i).Value)
                Dim _magazynid As Integer = CInt(WydanieDgPozycje.Item("ProductWarehouseIndexDocument", i).Value)
                ' Finds the PetroItem in the kodkarta combo whose Text equals the cell's value.
                ' Its Value2 is sent as the card code and its Value1 as the Optima product id.
                Dim cell = DirectCast(WydanieDgPozycje.Item("kodkarta", i), DataGridViewComboBoxCell)
                Dim selItem As PetroItem

                For Each item As PetroItem In cell.Items
                    If item.Text = cell.Value Then
                        selItem = item
                        Exit For
                    End If
                Next
                'petrosystem product id
                Dim cell1 = DirectCast(WydanieDgPozycje.Item("ProductSystemIndexUnKnow", i), DataGridViewComboBoxCell)
                For Each item As PetroItem In cell1.Items
                    If item.Text = cell1.Value Then
                        _productid = item.Value1
                        Exit For
                    End If
                Next

                ' The quantity's decimal comma becomes a dot so SQL reads a numeric literal, for
                ' example 12,5 becomes 12.5. The code has its quotes doubled and is wrapped in
                ' quotes.
                Dim sqlQ As String = String.Format("exec	[dbo].[dodajPozycje]
		                            @atrybutId = {0},
		                            @productIdPetrol = {1},
		                            @ilosc = {2},
		                            @kodKarty = '{3}',
		                            @productIdOptima = {4},
		                            @magId = {5},
		                            @KodDoKreseczki = {6}", _rozliczenieID, _productid, _ilosc.ToString.Replace(",", "."), selItem.Value2, selItem.Value1, _magazynid, "'" & Replace(_kod, "'", "''") & "'")
                If Not _sqlBrarivik.querryOnly(sqlQ) Then
                    MessageBox.Show("Błąd prostowania zamówień wchodzących w atrybucie")
                End If
            End If
        Next
        ' Clears the positions and the start, end and difference boxes once every row has been
        ' sent. The poured and since-reset boxes keep their text.
        WydanieDgPozycje.Rows.Clear()
        TextBoxLicznikStart.Text = ""
        TextBoxLicznikKoniec.Text = ""
        TextBoxLicznikRoznica.Text = ""

        Return True
    End Function

    ''' <summary>
    ''' Returns True for Nothing or an empty string, and False at the first character that is not a
    ''' letter, digit or underscore. For example, "A_1" passes and "A-1" fails. Char.IsLetterOrDigit
    ''' also accepts non-ASCII letters such as Polish diacritics.
    ''' </summary>
    Private Shared Function jestCzesciaNazwyObiektu(s As String) As Boolean
        If s Is Nothing Then Return True
        For Each c As Char In s
            If Not (Char.IsLetterOrDigit(c) OrElse c = "_"c) Then Return False
        Next
        Return True
    End Function

    'kasuje wszystie pozycje po id atrybutu brarivika
    Private Function usun(rozliczenieId As Integer) As Boolean
        ' Three DELETEs run on the same id in this order. Their results are ignored, and True is
        ' returned regardless.
        _sqlBrarivik.querryOnly("DELETE FROM CDN_PRZELEWY WHERE ATP_AtpId =" & rozliczenieId)
        _sqlBrarivik.querryOnly("DELETE FROM CDN_AtrybutyPozycje WHERE ATK_AtkId =" & rozliczenieId)
        _sqlBrarivik.querryOnly("DELETE FROM CDN_AtrybutyWartosci WHERE ATR_AtkId =" & rozliczenieId)
        Return True
    End Function

    ''' <summary>
    ''' Sets one column of the CDN_AtrybutyWskazniki row, named by Atrybut. Only an UPDATE is
    ''' issued, so nothing is written if no row with that Atk_AtkId exists. Returns the result of
    ''' querryOnly.
    ''' </summary>
    Private Function insertOrUpdateMssqlPare(atrybutId As Integer, Atrybut As String, value As String, type As Type) As Boolean
        Dim sqlQ As String

        If type = GetType(String) Then
            ' Doubles quotes and wraps the value, so O'Neil becomes 'O''Neil'.
            value = "'" & Replace(value, "'", "''") & "'"
        ElseIf type = GetType(Decimal) Then
            Dim val As New Decimal(-2)
            If Decimal.TryParse(value, val) Then
                value = val.ToString
                If value.Contains(",") Then
                    value = value.Replace(",", ".")
                End If
            Else
                value = CStr(-3)
            End If
        End If

        ' Atrybut is placed as the column name and value as the SQL literal prepared above.
        sqlQ = String.Format("update CDN_AtrybutyWskazniki set " & Atrybut & " = {0} where Atk_AtkId = " & CStr(atrybutId), value)

        Return _sqlBrarivik.querryOnly(sqlQ)
    End Function

    Private Sub TextBoxLicznikStart_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLicznikStart.TextChanged
        ' Red text marks a start reading that is not numeric, which would make przeliczRoznice
        ' fail its CDbl conversion.
        If IsNumeric(TextBoxLicznikStart.Text) Then
            TextBoxLicznikStart.ForeColor = Color.Black
        Else
            TextBoxLicznikStart.ForeColor = Color.Red
        End If


    End Sub

    Private Sub TextBoxLicznikKoniec_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLicznikKoniec.TextChanged

    End Sub

    Private Sub TextBoxLicznikRoznica_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLicznikRoznica.TextChanged

    End Sub

    Private Sub TextBoxLicznikWylanych_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLicznikWylanych.TextChanged

    End Sub

    Private Sub TextBoxLicznikDostawyOdZerowania_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLicznikDostawyOdZerowania.TextChanged

    End Sub


    Private Sub openFileDialogue(sender As Object, e As EventArgs) Handles ButtonOpenFile.Click
        Dim op As New OpenFileDialog
        op.ShowDialog()

    End Sub

    Private Sub dataOdChanged(sender As Object, e As EventArgs) Handles WydanieDateStart.ValueChanged
        ' Reloads the order data and then refills the order grid with an empty filter.
        If _initializeWydanieGrid Then
            fetchDTOptimaZamowienia()
            dataFetchOptimaZamowienia("")
        End If
    End Sub

    Private Sub dataDoChanged(sender As Object, e As EventArgs) Handles WydanieDateEnd.ValueChanged
        If _initializeWydanieGrid Then
            fetchDTOptimaZamowienia()
            dataFetchOptimaZamowienia("")
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripSettings.Click

        ' Shown modally, so the main form waits until settings are closed.
        Dim setings_form As New frmSettings
        setings_form.ShowDialog()
        setings_form = Nothing
    End Sub

    Private Sub DataToolStripMenuItem_Click(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStripData.ItemClicked

    End Sub

    Private Sub WydanieZaznaczWszystkoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZaznaczWszystkoCTRLAToolStripMenuItem.Click
        ' Ticks ch on every row, and OddajNalew processes every ticked row on save.
        For Each i As DataGridViewRow In WydanieDgOptimaZamowienia.Rows
            i.Cells("ch").Value = True
        Next
    End Sub

    Private Sub WydanieSumujBtn_Click(sender As Object, e As EventArgs) Handles WydanieSumujBtn.Click
        przeliczRoznice()
    End Sub

    Private Sub DataGridAutowyliczPrice(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles WydanieDgPozycje.EditingControlShowing

        If IsNothing(WydanieDgPozycje.Columns("kodkarta").Index()) Then
            Exit Sub
        End If

        ' Only the kodkarta column's combo editor gets the selection handler. Other columns'
        ' editors are left alone.
        If WydanieDgPozycje.CurrentCell.ColumnIndex = WydanieDgPozycje.Columns("kodkarta").Index Then


            Dim comboBox As ComboBox = DirectCast(e.Control, ComboBox)
            If (comboBox IsNot Nothing) Then


                ' Remove an existing event-handler, if present, to avoid 
                ' adding multiple handlers when the editing control is reused. 
                RemoveHandler comboBox.SelectionChangeCommitted, AddressOf WydanieDgPozycjeComboboxchange

                ' Add the event handler.
                AddHandler comboBox.SelectionChangeCommitted, AddressOf WydanieDgPozycjeComboboxchange
            End If
        End If

    End Sub

    ''' <summary>
    ''' An item with Value1 above zero colours the row's wlane cell red, which przeliczRoznice
    ''' treats as excluded. An item with Value1 of zero or less restores black so the row counts
    ''' again. The difference is then recalculated.
    ''' </summary>
    Private Sub WydanieDgPozycjeComboboxchange(sender As Object, e As EventArgs)
        Dim comboBox = DirectCast(sender, ComboBox)
        Dim selectedItem As PetroItem = CType(comboBox.SelectedItem, PetroItem)
        If selectedItem.Value1 > 0 Then
            WydanieDgPozycje.Item("wlane", WydanieDgPozycje.CurrentCell.RowIndex).Style.ForeColor = Color.Red
        Else
            WydanieDgPozycje.Item("wlane", WydanieDgPozycje.CurrentCell.RowIndex).Style.ForeColor = Color.Black
        End If

        przeliczRoznice()

    End Sub

    ''' <summary>
    ''' Difference = end reading - start reading - sum of wlane in rows not marked red. For example,
    ''' start 1000, end 1500, wlane 200 (black) and 100 (red) give 1500 - 1000 - 200 = 300.
    ''' Non-numeric start or end text makes CDbl throw.
    ''' </summary>
    Private Sub przeliczRoznice()
        Dim sum As Decimal = 0
        For i As Integer = 0 To WydanieDgPozycje.Rows.Count - 1

            ' Red foreground is the exclusion marker set in WydanieDgPozycjeComboboxchange.
            If WydanieDgPozycje.Item("wlane", i).Style.ForeColor = Color.Red Then
                Continue For
            End If
            sum += WydanieDgPozycje.Item("wlane", i).Value
        Next
        TextBoxLicznikRoznica.Text = CStr(CDbl(TextBoxLicznikKoniec.Text) - CDbl(TextBoxLicznikStart.Text) - Convert.ToDouble(sum))

    End Sub

    Private Sub WydanieDgPozycje_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles WydanieDgPozycje.DataError
        ' Handling this event stops the grid from showing its default data-error dialog.
        Dim er = e.Exception.Message

    End Sub

    Private Sub UsunCTRLDELToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsunCTRLDELToolStripMenuItem.Click
        Dim rozId As Integer = 0
        If dgKartyWydan.SelectedRows.Count > 0 Then
            ' Uses the atpatp_ID of the first selected row as the settlement id to delete.
            rozId = CInt(dgKartyWydan.SelectedRows(0).Cells("atpatp_ID").Value)

        Else
            MessageBox.Show("Nie zaznaczono zadnego wiersza")
            Exit Sub
        End If

        If MessageBox.Show("Czy na pewno chcesz usunąć rozliczenie o id: " + rozId.ToString + "?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            usun(rozId)
        End If
        ' The settlement list is reloaded whether or not the deletion was confirmed.
        dgKartyWydan.DataSource = _sqlBrarivik.querryDataTable("SELECT * FROM CDN_AtrybutyWskazniki")
        dgKartyWydan.Refresh()


    End Sub

    Private Sub dgKartyWydan_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgKartyWydan.CellContentClick

    End Sub

    Private Sub dgKartyWydan_SelectionChanged(sender As Object, e As EventArgs) Handles dgKartyWydan.SelectionChanged
        Dim column As String = "atpatp_ID"


        If dgKartyWydan.SelectedRows.Count > 0 Then
            ' A DBNull id is treated as 0. The id selects the settlement's value rows and its
            ' per-settlement D{id} table.
            Dim value As Integer = CInt(IIf(IsDBNull(dgKartyWydan(column, dgKartyWydan.SelectedCells.Item(0).RowIndex).Value), 0, dgKartyWydan(column, dgKartyWydan.SelectedCells.Item(0).RowIndex).Value))
            dgKartyWydanPozycje.DataSource = _sqlBrarivik.querryDataTable("SELECT * FROM CDN_AtrybutyWartosci WHERE ATP_AtpId=" + CStr(value))
            dgKartyWydanieZamowienie.DataSource = _sqlBrarivik.querryDataTable("select * from Brarivik_PKNORLEN.dbo.D" + CStr(value))

        End If
    End Sub

    Private Sub PobierzDaneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PobierzDaneToolStripMenuItem.Click
        dataGridViewKartyWydania()
    End Sub


    Private Sub DataGridViewWydaniacolorred(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles WydanieDgOptimaZamowienia.CellFormatting
        ' Runs each time a cell is formatted, so the red marking follows changes to
        ' _WydZamowieniaAddedToOtherGridID on the next repaint.
        If e.ColumnIndex = WydanieDgOptimaZamowienia.Columns("PozycjaID").Index() Then
            If _WydZamowieniaAddedToOtherGridID.Contains(CStr(WydanieDgOptimaZamowienia.Item(e.ColumnIndex, e.RowIndex).Value)) Then
                WydanieDgOptimaZamowienia.Item(e.ColumnIndex, e.RowIndex).Style.ForeColor = Color.Red
            Else
                WydanieDgOptimaZamowienia.Item(e.ColumnIndex, e.RowIndex).Style.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub WydanieDgOptimaZamowienia_SelectionChanged(sender As Object, e As EventArgs) Handles WydanieDgOptimaZamowienia.SelectionChanged

        Dim column As String = "id"

        ' With the tabWZ tab selected, the preview is not reloaded.
        If TabControlWydaniePozycje.SelectedTab.Name = "tabWZ" Then
            Exit Sub
        End If

        If WydanieDgOptimaZamowienia.SelectedRows.Count > 0 Then
            ' Uses the order id of the first selected cell's row, with DBNull treated as 0, to
            ' load that order's WZ rows from the Optima cache view.
            Dim value As Integer = CInt(IIf(IsDBNull(WydanieDgOptimaZamowienia(column, WydanieDgOptimaZamowienia.SelectedCells.Item(0).RowIndex).Value), 0, WydanieDgOptimaZamowienia(column, WydanieDgOptimaZamowienia.SelectedCells.Item(0).RowIndex).Value))
            Dim sqlQ As String = "SELECT * FROM CDN_Cache.dbo.view_OptimaWZ WHERE ZRD_ID=" + value.ToString
            WydanieDgPozycjePodglad.DataSource = _sqlOptima.querryDataTable(sqlQ)

        End If
    End Sub

    Private Sub WydanieDgPozycjePodglad_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles WydanieDgPozycjePodglad.CellContentClick

    End Sub
    Private Sub presetGridView_OptimaWZ(sender As Object, e As EventArgs) Handles WydanieDgPozycjePodglad.DataSourceChanged
        ' Runs on every data source change, so each rebind reapplies the settings, and columns
        ' absent from _gridSettings are hidden.
        For col As Integer = 0 To WydanieDgPozycjePodglad.Columns.Count - 1

            Dim settingValue = String.Empty
            If _gridSettings.ContainsKey(WydanieDgPozycjePodglad.Columns(col).Name.ToString()) Then
                settingValue = _gridSettings.Item(WydanieDgPozycjePodglad.Columns(col).Name)
                If settingValue.Length > 0 Then
                    WydanieDgPozycjePodglad.Columns(col).HeaderText = settingValue
                End If
                WydanieDgPozycjePodglad.Columns(col).Visible = True
            Else
                WydanieDgPozycjePodglad.Columns(col).Visible = False
            End If

        Next col
        WydanieDgPozycjePodglad.Refresh()
    End Sub

    Private Sub ImportXML()
        Dim dataOd As String = "2000-01-01"
        Dim dataDo As String = "2099-12-31"
        Dim sqlQ As String
        ' The XML literal only holds the query text. Assigning it to a String yields the element's
        ' value, and the {DATA_OD} and {DATA_DO} placeholders are then replaced with a fixed wide
        ' date range.
        Dim xmlQuery = <roots>SELECT * FROM CDN_Cache.dbo.view_OptimaPZ WHERE DataDok BETWEEN '{DATA_OD}' AND '{DATA_DO}'</roots>
        sqlQ = xmlQuery
        sqlQ = sqlQ.Replace("{DATA_DO}", dataDo)
        sqlQ = sqlQ.Replace("{DATA_OD}", dataOd)
        _InDataGridPrzyjeciaPzXmlData = _sqlOptima.querryDataTable(sqlQ)
    End Sub

    Private Sub dataGridViewPrzyjeciaPzXml()
        ' Nothing is bound unless _tableRozliczenia has columns. The unbound ch checkbox column is
        ' added once and kept across rebinds by the Contains check.
        If _tableRozliczenia.Columns.Count > 0 Then
            If Not InDataGridPrzyjeciaPz.Columns.Contains("ch") Then
                Dim chCol As New DataGridViewCheckBoxColumn
                chCol.HeaderText = "Zahlung"
                chCol.Name = "ch"
                chCol.ValueType = GetType(Boolean)
                InDataGridPrzyjeciaPz.Columns.Add(chCol)
            End If
            InDataGridPrzyjeciaPz.DataSource = _InDataGridPrzyjeciaPzXmlData
            InDataGridPrzyjeciaPz.Refresh()
            InDataGridPrzyjeciaPz.AlternatingRowsDefaultCellStyle.BackColor = Color.AntiqueWhite
        End If
    End Sub
    Private Sub InDataGridPrzyjeciaPz_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles InDataGridPrzyjeciaPz.CellContentClick

    End Sub

    Private Sub presetGridView_PrzyjeciaPz(sender As Object, e As EventArgs) Handles InDataGridPrzyjeciaPz.DataSourceChanged
        ' Applies the same header and visibility rules as presetGridView_OptimaWZ, on each rebind
        ' of the receipts grid.
        For col As Integer = 0 To InDataGridPrzyjeciaPz.Columns.Count - 1

            Dim settingValue = String.Empty
            If _gridSettings.ContainsKey(InDataGridPrzyjeciaPz.Columns(col).Name.ToString()) Then
                settingValue = _gridSettings.Item(InDataGridPrzyjeciaPz.Columns(col).Name)
                If settingValue.Length > 0 Then
                    InDataGridPrzyjeciaPz.Columns(col).HeaderText = settingValue
                End If
                InDataGridPrzyjeciaPz.Columns(col).Visible = True
            Else
                InDataGridPrzyjeciaPz.Columns(col).Visible = False
            End If

        Next col
        InDataGridPrzyjeciaPz.Refresh()
    End Sub


End Class

''' <summary>
''' Item for combo cells, found by comparing Text with the cell value. Its Value1 and Value2 mean
''' different things per combo. In kodkarta, Value1 is the Optima product id and Value2 the card
''' code, and Value1 above zero also excludes the row from the difference. In the product column,
''' Value1 is the petrol product id.
''' </summary>
Public Class PetroItem

    Public Sub New(text As String, value1 As Integer, value2 As Integer)
        MyBase.New()
        _Text = text
        _Value1 = value1
        _Value2 = value2


    End Sub

    Private _Text As String
    Public Property Text As String
        Set(value As String)
            _Text = value
        End Set
        Get
            Return _Text
        End Get
    End Property

    Private _Value1 As Integer
    Public Property Value1 As Integer
        Set(value As Integer)
            _Value1 = value
        End Set
        Get
            Return _Value1
        End Get
    End Property
    Private _Value2 As Integer
    Public Property Value2 As Integer
        Set(value As Integer)
            _Value2 = value
        End Set
        Get
            Return _Value2
        End Get
    End Property

    ''' <summary>
    ''' Mono's grid combo editor ignores DisplayMember when the cell has Items, so the list shows this.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return _Text
    End Function

End Class
End Namespace
