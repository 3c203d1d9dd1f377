' Backs one partial class of a fuel settlement form that lists warehouse orders for a date range,
' filters them by driver and issue date, and turns the checked orders into position rows.
' ButtonPobierzZamowieniaOptima_Click runs fetchDTOptimaZamowienia to fill WydanieZamowienia, then
' dataFetchOptimaZamowienia binds that table to WydanieDgOptimaZamowienia. Binding raises
' DataSourceChanged, which picks the visible columns through dgvOptimaZamowieniaColumnToHeaders
' and presets the "Zrobiony" check per row. WydanieButtonPobierzPozycjeZamowien_Click then loads
' positions for every checked order into WydanieDgPozycje and totals their quantities. The driver
' and date handlers only act once FormLoaded is True, so the fetch must run before they can show
' anything.
Namespace fenreNor
Partial Public Class frmSokRozliczeniaPaliwa
    Inherits Form

    ''' <summary>
    ''' Rebuilds the columns of InDataGridPrzyjeciaPzPoz from two lookup queries: product and
    ''' warehouse combo columns, a decimal quantity column, two hidden reference columns and a
    ''' visible invoice number column, added in this order.
    ''' </summary>
    Private Sub PrepareColumnsFromDestination()
        Me.InDataGridPrzyjeciaPzPoz.Columns.Clear()
        Me.InDataGridPrzyjeciaPzPoz.Columns.Clear()
        ' PetroTowar is kept on the form, so each call replaces the product list with a fresh
        ' query result.
        Me.PetroTowar = cnb.querryDataTable(sql.Reklamacje_DostepneTowaryOptima())

        Dim t_comboBoxProduktyFaktury As New DataGridViewComboBoxColumn()
        t_comboBoxProduktyFaktury.HeaderText = "Produkt"
        t_comboBoxProduktyFaktury.Name = "comboBoxProduktyZFaktury"
        ' Items are PetroItem objects, and the combo shows their Text property.
        t_comboBoxProduktyFaktury.DisplayMember = "Text"

        ' Each row must supply "Nazwa" and "Id", and they become the text and id of one PetroItem.
        For Each row As DataRow In Me.PetroTowar.Rows
            t_comboBoxProduktyFaktury.Items.Add(New PetroItem(row("Nazwa"), row("Id"), 0))
        Next

        ' Cells with no value show the first product's text: if the query returns products A and
        ' B, empty cells read "A". With no products, no NullValue is set.
        If t_comboBoxProduktyFaktury.Items.Count > 0 Then
            Dim x As PetroItem = t_comboBoxProduktyFaktury.Items.Item(0)
            t_comboBoxProduktyFaktury.DefaultCellStyle.NullValue = x.Text
        End If

        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_comboBoxProduktyFaktury)

        ' Quantity is typed as Decimal, so cell values are kept and parsed as Decimal rather than
        ' as text.
        Dim t_IloscFaktury As New DataGridViewTextBoxColumn()
        t_IloscFaktury.HeaderText = "Ilość"
        t_IloscFaktury.Name = "IloscPrzyFakturze"
        t_IloscFaktury.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        t_IloscFaktury.ValueType = GetType(Decimal)
        t_IloscFaktury.DefaultCellStyle.ForeColor = Color.Black
        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_IloscFaktury)
        '---------------------------------------------------------------------------------------------------------------------------------
        Me.Magazynek = cnb.querryDataTable(sql.Explorer_DostepneMagazyny())

        ' Warehouses are loaded from Magazynek the same way as products, but this column gets no
        ' NullValue, so an empty cell stays blank.
        Dim t_comboBoxMagazynyFaktury As New DataGridViewComboBoxColumn()
        t_comboBoxMagazynyFaktury.HeaderText = "Magazyn"
        t_comboBoxMagazynyFaktury.Name = "comboBoxMagazynuZFaktury"
        t_comboBoxMagazynyFaktury.DisplayMember = "Text"

        For Each row As DataRow In Me.Magazynek.Rows
            t_comboBoxMagazynyFaktury.Items.Add(New PetroItem(row("Nazwa"), row("Id"), 0))
        Next
        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_comboBoxMagazynyFaktury)

        ' Hidden columns still hold values. WydanieButtonPobierzPozycjeZamowien_Click writes
        ' "kartawanr" by name for each position row it adds.
        Dim t_Odpady As New DataGridViewTextBoxColumn()
        t_Odpady.HeaderText = "Nr zleceń"
        t_Odpady.Name = "kartawanr"
        t_Odpady.Visible = False
        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_Odpady)

        Dim t_Odpadyid As New DataGridViewTextBoxColumn()
        t_Odpadyid.HeaderText = "Nr kartoteki"
        t_Odpadyid.Name = "koodpadid"
        t_Odpadyid.Visible = False
        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_Odpadyid)


        ' Only the invoice number column has a fixed width, 200 pixels. The other columns use the
        ' grid's default width.
        Dim t_faktura As New DataGridViewTextBoxColumn()
        t_faktura.HeaderText = "Numer Faktury"
        t_faktura.Name = "kartawnumerfaktury"
        t_faktura.Visible = True
        t_faktura.Width = 200
        Me.InDataGridPrzyjeciaPzPoz.Columns.Add(t_faktura)
    End Sub

    ''' <summary>
    ''' The order matters: fetchDTOptimaZamowienia fills WydanieZamowienia, and only then does
    ''' dataFetchOptimaZamowienia bind it. No driver filter is passed, so the full table is shown.
    ''' </summary>
    Private Sub ButtonPobierzZamowieniaOptima_Click(sender As Object, e As EventArgs) Handles PobierzZamowieniaOptimaToolStripMenuItem.Click
        Me.fetchDTOptimaZamowienia()
        Me.dataFetchOptimaZamowienia()
    End Sub
    Private Sub ButtonPobierzZapisyRozliczen_Click(sender As Object, e As EventArgs) Handles PobierzZapisyRozliczenToolStripMenuItem.Click

    End Sub


    ''' <summary>
    ''' Builds the order query from the two date pickers and stores its result in WydanieZamowienia.
    ''' The SQL text is held as an XElement value, and CStr returns that value.
    ''' </summary>
    Private Sub fetchDTOptimaZamowienia()
        Dim dataStart As String = "'2015-01-01'"
        Dim dataKoniec As String = "SYSDATETIME()"
        Dim buildemquerry, optimaquerry, buildem2querry, finalquerry As String

        ' Each picker date is written as yyyy-MM-dd inside single quotes, so it can stand as a SQL
        ' literal after "between".
        Dim dataWybrana As Date = Me.WydanieDateStart.Value
        dataStart = "'" + dataWybrana.ToString("yyyy-MM-dd") + "'"
        dataWybrana = Me.WydanieDateEnd.Value
        dataKoniec = "'" + dataWybrana.ToString("yyyy-MM-dd") + "'"

        Dim xml As New XElement(XName.Get("querry", ""))
        xml.Add("")
        buildemquerry = CStr(xml)

        xml = New XElement(XName.Get("querry", ""))
        xml.Add("select ZMW_ID as [Id zamowienia] 
                                                      , ZMW_DataWystawienia as [Data wystawienia]
                                                      , ZMW_DataZrealizowania as [Data zap]
                                                      , ZMW_NUMER as [Numer zamowienia]
                                                      , ZMW_KONTRAGENT as [Kontrahent] 
                                                      , ZMW_UWAGI [Uwagi] 
                                                      , ZMW_KierowcaNazwa as [Kierowca]
                                                      , ZMW_KierowcaId as [kierowcaid]
                                                      , ZMW_PojazdNazwa as [Samochod]
                                                      , ZMW_PojazdId as [samochodid] 
                                                   from CDN.ZamowieniaMag 
                                                  where ZMW_Anulowane<>'1' and ZMW_DataWystawienia between Cd602436d9ce29365508f0a43964a1a975 and aaac271a26a9f34fccf51fa3535c59480")
        optimaquerry = CStr(xml)

        xml = New XElement(XName.Get("querry", ""))
        xml.Add("select ZMW_ID as [Id zamowienia] 
                                                      , ZMW_DataWystawienia as [Data wystawienia]
                                                      , ZMW_DataZrealizowania as [Data zap]
                                                      , ZMW_NUMER as [Numer zamowienia]
                                                      , ZMW_KONTRAGENT as [Kontrahent] 
                                                      , ZMW_UWAGI [Uwagi] 
                                                      , ZMW_KierowcaNazwa as [Kierowca]
                                                      , ZMW_KierowcaId as [kierowcaid]
                                                      , ZMW_PojazdNazwa as [Samochod]
                                                      , ZMW_PojazdId as [samochodid] 
                                                   from CDN.ZamowieniaMag 
                                                  where ZMW_Anulowane<>'1' and ZMW_DataWystawienia between '2018-07-09' and '2019-07-15' AND (ZMW_Opis not like '%paliw%' OR ZMW_UWAGI not like '%nie$')")
        buildem2querry = CStr(xml)

        xml = New XElement(XName.Get("querry", ""))
        xml.Add("select ZMW_ID as [Id zamowienia] 
                                                      , ZMW_DataWystawienia as [Data wystawienia]
                                                      , ZMW_DataZrealizowania as [Data zap]
                                                      , ZMW_NUMER as [Numer zamowienia]
                                                      , ZMW_KONTRAGENT as [Kontrahent] 
                                                      , ZMW_UWAGI [Uwagi] 
                                                      , ZMW_KierowcaNazwa as [Kierowca]
                                                      , ZMW_KierowcaId as [kierowcaid]
                                                      , ZMW_PojazdNazwa as [Samochod]
                                                      , ZMW_PojazdId as [samochodid] 
                                                   from CDN.ZamowieniaMag 
                                                  where ZMW_Anulowane<>'1' and ZMW_DataWystawienia between Cd602436d9ce29365508f0a43964a1a975 and aaac271a26a9f34fccf51fa3535c59480")
        finalquerry = CStr(xml)

        ' Each placeholder token is replaced by its quoted date, turning the condition into
        ' "between 'start' and 'end'". The order of the two Replace calls does not matter because
        ' the tokens differ.
        optimaquerry = optimaquerry.Replace("Cd602436d9ce29365508f0a43964a1a975", dataStart)
        optimaquerry = optimaquerry.Replace("aaac271a26a9f34fccf51fa3535c59480", dataKoniec)
        ' The query run below is taken from finalquerry, and both its placeholders are replaced
        ' here.
        buildemquerry = finalquerry
        buildemquerry = buildemquerry.Replace("aaac271a26a9f34fccf51fa3535c59480", dataKoniec)
        buildemquerry = buildemquerry.Replace("Cd602436d9ce29365508f0a43964a1a975", dataStart)
        ' Only buildemquerry runs against cn_opt. It holds finalquerry with both placeholders
        ' replaced.
        Me.WydanieZamowienia = cn_opt.querryDataTable(buildemquerry)

    End Sub

    ''' <summary>
    ''' Binds WydanieDgOptimaZamowienia either to the whole order table or to a view filtered by
    ''' driver and by the issue date picker. An empty kierowca means no filter.
    ''' </summary>
    Private Sub dataFetchOptimaZamowienia(Optional kierowca As String = "")
        ' A table with no columns means no fetch has filled it yet, so the grid is left unchanged.
        If Me.WydanieZamowienia.Columns.Count <= 0 Then Exit Sub

        ' The "Zrobiony" checkbox column is unbound and added only once. Later rebinds keep it,
        ' and DataSourceChanged relies on finding it by name.
        If Not Me.WydanieDgOptimaZamowienia.Columns.Contains("Zrobiony") Then
            Dim dgc As New DataGridViewCheckBoxColumn
            dgc.HeaderText = "Zrobiony"
            dgc.Name = "Zrobiony"
            dgc.ValueType = GetType(Boolean)
            Me.WydanieDgOptimaZamowienia.Columns.Add(dgc)
        End If

        ' The issue date is compared as a yyyy-MM-dd string in the filter below, so only orders
        ' whose "Data wystawienia" equals that day stay in the view.
        Dim datwyd As String = Me.WydanieDataWystawienia.Value.ToString("yyyy-MM-dd")

        If kierowca.Length > 0 Then
            ' Single quotes in the driver text are doubled so the filter expression stays valid.
            ' For example, ab'c becomes ab''c inside the LIKE pattern '%ab''c%'.
            Dim dftw As New DataView(Me.WydanieZamowienia, "[Kierowca] like '%" + kierowca.Replace("'", "''") + "%' AND ([Data wystawienia] = '" + datwyd + "')", "", DataViewRowState.CurrentRows)

            Me.WydanieDgOptimaZamowienia.DataSource = dftw
        Else
            ' Without a driver, the full table is bound and the issue date is not applied.
            Me.WydanieDgOptimaZamowienia.DataSource = Me.WydanieZamowienia
        End If

        Me.WydanieDgOptimaZamowienia.Refresh()
        ' Even rows keep the default back color, and alternating rows are tinted AntiqueWhite.
        Me.WydanieDgOptimaZamowienia.AlternatingRowsDefaultCellStyle.BackColor = Color.AntiqueWhite
    End Sub


    ''' <summary>
    ''' Refilters by the selected driver, then copies the "samochodid" of the first row of the
    ''' filtered grid into the car combo. If no order matches, the car text is left as it was.
    ''' </summary>
    Private Sub WydanieComboKierowcy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WydanieComboKierowcy.SelectedIndexChanged
        If Me.FormLoaded = True Then
            Me.dataFetchOptimaZamowienia(Me.WydanieComboKierowcy.Text)
            If Me.WydanieDgOptimaZamowienia.Rows.Count > 0 Then
                Me.WydanieComboBoxAuta.Text = Me.WydanieDgOptimaZamowienia.Item("samochodid", 0).Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the issue date refilters with the current driver text. When that text is empty, the
    ''' full table is bound and the date has no effect.
    ''' </summary>
    Private Sub WydanieDataWystawienia_ValueChanged(sender As Object, e As EventArgs) Handles WydanieDataWystawienia.ValueChanged
        If Me.FormLoaded = True Then
            Me.dataFetchOptimaZamowienia(Me.WydanieComboKierowcy.Text)
        End If
    End Sub

    ''' <summary>
    ''' Columns whose name is a key in dgvOptimaZamowieniaColumnToHeaders are shown under the mapped
    ''' header. All other columns are hidden. An empty mapped header keeps the existing header text.
    ''' </summary>
    Private Sub WydanieDgOptimaZamowienia_DataSourceChanged(sender As Object, e As EventArgs) Handles WydanieDgOptimaZamowienia.DataSourceChanged
        Dim lastColumnIndex As Integer = Me.WydanieDgOptimaZamowienia.Columns.Count - 1
        Dim idx As Integer
        Dim headerText As String
        Dim columnName As String
        ' Walks every grid column, including the unbound "Zrobiony" column, so a column missing
        ' from the mapping is hidden even if it was added by hand.
        For idx = 0 To lastColumnIndex
            headerText = String.Empty
            If Me.dgvOptimaZamowieniaColumnToHeaders.ContainsKey(Me.WydanieDgOptimaZamowienia.Columns(idx).Name) Then

                headerText = Me.dgvOptimaZamowieniaColumnToHeaders.Item(Me.WydanieDgOptimaZamowienia.Columns(idx).Name)
                ' An empty mapped header keeps the column's own header text, but the column is
                ' still shown.
                If headerText.Length > 0 Then
                    Me.WydanieDgOptimaZamowienia.Columns(idx).HeaderText = headerText
                End If
                Me.WydanieDgOptimaZamowienia.Columns(idx).Visible = True

                columnName = Me.WydanieDgOptimaZamowienia.Columns(idx).Name
                ' Among the shown columns, only "Uwagi" gets a colored font, dark blue.
                Select Case columnName
                    Case "Uwagi"
                        Me.WydanieDgOptimaZamowienia.Columns(idx).DefaultCellStyle.ForeColor = Color.DarkBlue
                End Select
            Else
                Me.WydanieDgOptimaZamowienia.Columns(idx).Visible = False
            End If
        Next

        ' Every row starts checked except those whose "Numer zamowienia" cell has a red font. This
        ' assumes both the "Numer zamowienia" and "Zrobiony" columns exist.
        For Each row As DataGridViewRow In Me.WydanieDgOptimaZamowienia.Rows
            If row.Cells("Numer zamowienia").Style.ForeColor = Color.Red Then
                row.Cells("Zrobiony").Value = False
            Else
                row.Cells("Zrobiony").Value = True
            End If
        Next

        Me.WydanieDgOptimaZamowienia.Refresh()
    End Sub

    ''' <summary>
    ''' Clicking the checkbox content flips the stored value directly. A header click has RowIndex
    ''' -1 and is ignored by the check below.
    ''' </summary>
    Private Sub WydanieDgOptimaZamowienia_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles WydanieDgOptimaZamowienia.CellContentClick
        If Me.WydanieDgOptimaZamowienia.Columns(e.ColumnIndex).Name = "Zrobiony" Then

            If e.RowIndex >= 0 Then
                ' A cell with no value converts to False, so the first click checks it.
                Dim isdone As Boolean = Me.WydanieDgOptimaZamowienia.Item("Zrobiony", e.RowIndex).Value

                If isdone = True Then
                    Me.WydanieDgOptimaZamowienia.Item("Zrobiony", e.RowIndex).Value = False
                Else
                    Me.WydanieDgOptimaZamowienia.Item("Zrobiony", e.RowIndex).Value = True
                End If
            End If
        End If
    End Sub

    Private Sub WydanieDgOptimaZamowienia_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles WydanieDgOptimaZamowienia.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Space flips "Zrobiony" for the row of the first selected cell. It acts only when at least
    ''' one whole row is selected.
    ''' </summary>
    Private Sub WydanieDgOptimaZamowienia_KeyDown(sender As Object, e As KeyEventArgs) Handles WydanieDgOptimaZamowienia.KeyDown
        If e.KeyCode = Keys.Space Then
            If Me.WydanieDgOptimaZamowienia.SelectedRows.Count > 0 Then
                Dim rowindex As Integer = Me.WydanieDgOptimaZamowienia.SelectedCells(0).RowIndex
                Dim isdone As Boolean = Me.WydanieDgOptimaZamowienia.Item("Zrobiony", rowindex).Value

                If isdone = True Then
                    Me.WydanieDgOptimaZamowienia.Item("Zrobiony", rowindex).Value = False
                Else
                    Me.WydanieDgOptimaZamowienia.Item("Zrobiony", rowindex).Value = True
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Both this event and CellValuePushed, which the grid raises only in virtual mode, send
    ''' "Zrobiony" changes to wydanieCelValueChanged.
    ''' </summary>
    Private Sub WydanieDgOptimaZamowienia_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles WydanieDgOptimaZamowienia.CellValueChanged
        If Me.WydanieDgOptimaZamowienia.Columns(e.ColumnIndex).Name = "Zrobiony" Then
            Me.wydanieCelValueChanged(e.RowIndex)
        End If
    End Sub

    Private Sub WydanieDgOptimaZamowienia_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles WydanieDgOptimaZamowienia.CellValuePushed
        If Me.WydanieDgOptimaZamowienia.Columns(e.ColumnIndex).Name = "Zrobiony" Then
            Me.wydanieCelValueChanged(e.RowIndex)
        End If
    End Sub

    Private Sub WydanieDgOptimaZamowienia_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles WydanieDgOptimaZamowienia.CellValidated

    End Sub

    Private Sub WydanieDgOptimaZamowienia_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles WydanieDgOptimaZamowienia.CellValidating

    End Sub

    Private Sub WydanieDgOptimaZamowienia_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles WydanieDgOptimaZamowienia.CellValueNeeded
        If Me.WydanieDgOptimaZamowienia.Columns(e.ColumnIndex).Name = "Zrobiony" Then
        End If
    End Sub

    Private Sub wydanieCelValueChanged(rowIndex As Integer)
        Dim isSelected As Boolean = Me.WydanieDgOptimaZamowienia.Item("Zrobiony", rowIndex).Value

        If isSelected = True Then
        End If
    End Sub

    ''' <summary>
    ''' Gathers the positions of every checked order into one table, appends a row to
    ''' WydanieDgPozycje for each position, and writes the quantity total into the header and the
    ''' counter difference box. Rows are added on top of existing ones, and ButtonPozycjeWyczysc
    ''' clears them.
    ''' </summary>
    Private Sub WydanieButtonPobierzPozycjeZamowien_Click(sender As Object, e As EventArgs) Handles WydanieButtonPobierzPozycjeZamowien.Click
        Dim dt_finallerow As New DataTable
        ' The loop runs over every grid row index, so orders hidden by the column setup but
        ' present in the view are still checked one by one.
        Dim thecount As Integer = Me.WydanieDgOptimaZamowienia.Rows.Count - 1
        Dim isCheckedk As Boolean = False
        Dim optimazamowienieid As Integer

        Dim optimazamownumer As String
        For w = 0 To thecount
            isCheckedk = Me.WydanieDgOptimaZamowienia.Item("Zrobiony", w).Value
            If isCheckedk = True Then
                optimazamowienieid = -1
                optimazamowienieid = Me.WydanieDgOptimaZamowienia.Item("Id zamowienia", w).Value
                optimazamownumer = Me.WydanieDgOptimaZamowienia.Item("Numer zamowienia", w).Value

                Dim xdt As DataTable
                ' The order id is appended to the end of the query text, so
                ' qryZamowieniaTowaryWydane must end where an id value can follow.
                xdt = cn_opt.querryDataTable(sql.qryZamowieniaTowaryWydane() + optimazamowienieid.ToString())

                ' An order without positions only triggers a warning, and the loop goes on to the
                ' next checked order.
                If xdt.Rows.Count <= 0 Then
                    MessageBox.Show("Brak towarów dla zamówienia: " + optimazamownumer + ". Dodaj towary.")
                End If

                ' The first result fixes the schema, and later results are copied by position
                ' through ItemArray. For example, orders with 3 and 2 positions give 5 rows, in
                ' the order the orders appear in the grid.
                If dt_finallerow.Columns.Count = 0 Then
                    dt_finallerow = xdt.Clone()
                End If

                For Each xrow As DataRow In xdt.Rows
                    Dim x_row As DataRow = dt_finallerow.NewRow()
                    x_row.ItemArray = xrow.ItemArray
                    dt_finallerow.Rows.Add(x_row)
                Next
            End If
        Next

        Dim suma_ilosci As Decimal = 0

        For Each xrow As DataRow In dt_finallerow.Rows
            ' WydanieDgPozycje must already have columns named "comboBoxProduktyZFaktury",
            ' "IloscPrzyFakturze", "kartawanr" and "comboBoxMagazynuZFaktury". Rows.Add returns
            ' the new row's index.
            Dim dgv_rowId As Integer = Me.WydanieDgPozycje.Rows.Add
            Dim drow As DataGridViewRow = Me.WydanieDgPozycje.Rows(dgv_rowId)
            ' The product cell is always set to the fixed text "Sok malinowy", whatever the order
            ' contains.
            drow.Cells("comboBoxProduktyZFaktury").Value = "Sok malinowy"
            drow.Cells("IloscPrzyFakturze").Value = xrow("ilosc")
            suma_ilosci += xrow("ilosc")
            drow.Cells("kartawanr").Value = xrow("kartaNr")

            ' The warehouse list is edited on this one cell, so an added entry belongs to this row
            ' only and not to the column.
            Dim cbx As DataGridViewComboBoxCell = Me.WydanieDgPozycje.Rows(dgv_rowId).Cells("comboBoxMagazynuZFaktury")
            ' If the cell's list has no entry equal to the warehouse text, a PetroItem with that
            ' text and id -1 is added first, so the value set next can match a list entry.
            If cbx.Items.Contains(xrow("magazyn").ToString()) Then
                drow.Cells("comboBoxMagazynuZFaktury").Value = xrow("magazyn").ToString()
            Else
                cbx.Items.Add(New PetroItem(xrow("magazyn").ToString(), -1, xrow("kartaNr")))
                drow.Cells("comboBoxMagazynuZFaktury").Value = xrow("magazyn").ToString()
            End If
        Next

        Try

            ' The counter texts are converted implicitly. For start 1000, end 1250 and positions
            ' 120.5 + 79.5, the result is (1250 - 1000) - 200 = 50. Text that is not numeric
            ' throws, and the message is shown instead.
            TextBoxLicznikRoznica.Text = (TextBoxLicznikKoniec.Text - TextBoxLicznikStart.Text) - Convert.ToDouble(suma_ilosci)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' The header shows the total, for example "Ilość 200" for the case above.
        ' WydanieButtonPozycjeWyczysc_Click restores plain "Ilość".
        Me.WydanieDgPozycje.Columns("IloscPrzyFakturze").HeaderText = "Ilość " + suma_ilosci.ToString()
    End Sub

    Private Sub WydanieButtonPozycjeWyczysc_Click(sender As Object, e As EventArgs) Handles ButtonPozycjeWyczysc.Click
        Me.WydanieDgPozycje.Rows.Clear()
        Me.WydanieDgPozycje.Columns("IloscPrzyFakturze").HeaderText = "Ilość"
    End Sub


    Private Sub WydanieButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub WydanieComboBoxAuta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WydanieComboBoxAuta.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Insert fills the car combo with the "samochodid" of the first order row, or empties it when
    ''' the grid has no rows.
    ''' </summary>
    Private Sub WydanieComboBoxAuta_KeyDown(sender As Object, e As KeyEventArgs) Handles WydanieComboBoxAuta.KeyDown
        If e.KeyCode = Keys.Insert Then
            Dim auto As String = String.Empty
            If Me.WydanieDgOptimaZamowienia.Rows.Count > 0 Then
                auto = Me.WydanieDgOptimaZamowienia.Item("samochodid", 0).Value
            End If
            Me.WydanieComboBoxAuta.Text = auto
        End If
    End Sub

    ''' <summary>
    ''' Toggles between starting a new card and closing editing, using the button caption as the
    ''' only state flag.
    ''' </summary>
    Private Sub WydanieNowaKartaBtn_Click(sender As Object, e As EventArgs) Handles WydanieNowaKartaBtn.Click
        If Me.WydanieNowaKartaBtn.Text = "Nowe" Then
            Me.WydanieNowaKartaBtn.Text = "Zamknij edycje"
            Me.WydanieButtonSave.Enabled = True
            ' The current id is passed before it is reset to -1 below, so SetCurrentNavigatorKarta
            ' sees the previous card's id.
            Me.SetCurrentNavigatorKarta(currentNavigatorFakturyId)

            TabPageOut.Text = "Nowa faktura"
            ' Whatever this branch sets on WydanieButtonSave earlier, it ends with saving disabled
            ' and the caption at "Zamknij edycje".
            Me.currentRozliczenieKartaId = ""
            Me.currentNavigatorFakturyId = -1

            Me.WydanieNowaKartaBtn.Text = "Zamknij edycje"
            Me.WydanieNowaKartaBtn.Enabled = True
            Me.WydanieButtonSave.Enabled = False
        Else
            ' A new id from MakeDocumentId labels both the tab and currentRozliczenieKartaId. For
            ' id 17 the label reads "Nowa faktura17 " followed by today's date as yyyy-MM-dd, with
            ' no space before the id.
            Me.WydanieNowaKartaBtn.Text = "Nowe"
            Me.WydanieButtonSave.Enabled = True

            Me.currentNavigatorFakturyId = MakeDocumentId()
            TabPageOut.Text = "Nowa faktura" + CStr(currentNavigatorFakturyId) + " " + Date.Now.ToString("yyyy-MM-dd") + ""
            Me.currentRozliczenieKartaId = "Nowa faktura" + CStr(currentNavigatorFakturyId) + " " + Date.Now.ToString("yyyy-MM-dd")
        End If
    End Sub

    ''' <summary>
    ''' Runs the three save steps in this fixed order, then resets the tab caption. The toggle is
    ''' left at "Zamknij edycje" with saving disabled, so the next toggle click goes to the branch
    ''' that issues a new id.
    ''' </summary>
    Private Sub WydanieButtonSave_Click(sender As Object, e As EventArgs) Handles WydanieButtonSave.Click
        Me.WydanieGetTowaryToGrid()
        Me.WydanieCreteFakturaKartaWydan()
        Me.WydaniePozycjeToKartaTowar()

        TabPageOut.Text = "Nowa faktura"

        Me.WydanieNowaKartaBtn.Text = "Zamknij edycje"
        Me.WydanieNowaKartaBtn.Enabled = True
        Me.WydanieButtonSave.Enabled = False
    End Sub
End Class
End Namespace
