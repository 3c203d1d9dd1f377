' Runs as the export worker's job for VAT invoices in the chosen date range. It lists invoice ids
' dated between the two pickers, loads each invoice's header and line rows, and looks up its
' header type in a document-type table to get flags and decide whether to send it. For each match
' it builds one long argument string from the header, the customer found by code, the payment
' dates and a nine-row rate/value table, and passes it to a database function through the first
' connection. Progress is reported per invoice. Finally each row of a summary table is written to
' a timestamped CSV file.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports App
Imports xenix.sql


Namespace fenreNor
Partial Public Class MainForm
    Inherits Form


    ''' <summary>
    ''' Reads the dateStart and dateEnd picker values and reports progress only through
    ''' ReportProgress. Every query goes through the first connection.
    ''' </summary>
    Private Sub BackgroundWorkerExportVat_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerExportVat.DoWork

        Dim mssql As mssql_connector = New mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, False, True, "")
        Dim mssqlOptima As mssql_connector = New mssql_connector(AppConfig.Settings.ConnectionStringOptima, False, False, "")

        ' Turns Nothing into an empty string and doubles each single quote, so a value stays
        ' inside one quoted SQL literal: ab'c becomes ab''c.
        Dim sqlValue = Function(value As String) If(value, "").Replace("'", "''")

        ' SUBSTRING with start 0 and length 11 yields the first 10 characters, so the yyyy-MM-dd
        ' prefix is compared as text. BETWEEN includes both end days, and rows come in id order.
        Dim invoiceListQuery As String = "SELECT la.id,la.NrDokumentuTX,dl.Data_dok FROM repo_faktury_VAT_lista_akt la join repo_faktury_data_dok dl on la.id=dl.id_akt WHERE substring(dl.Data_dok,0,11) between '" + dateStart.Value.ToString("yyyy-MM-dd") + "' and '" + dateEnd.Value.ToString("yyyy-MM-dd") + "' order by 1"
        Dim invoiceList As DataTable = mssql.querryDataTable(invoiceListQuery)
        ' Loaded before the sync call below, so the matching in the loop uses the table as it was
        ' read here.
        Dim harmNag As DataTable = TableFactory.LoadDocumentTypeTable(False)

        ' An empty list is only logged. The loop then does nothing, and the CSV file is still
        ' written.
        If invoiceList.Rows.Count = 0 Then
            _logger.dodaj("Brak faktur w wybranym okresie.")
        End If

        TableFactory.SyncDocumentTypes()

        ' Counts invoices already handled. It feeds the progress percentage.
        Dim step1 As Integer = 0


        For Each row As DataRow In invoiceList.Rows
            Dim colId As String = row("id")
            Dim querSelHeaderInsert As String = "SELECT * FROM [repo_faktury_VAT_lista_akt] with (nolock) where id='" + sqlValue(colId) + "'"
            Dim headerInsertDT As DataTable = mssql.querryDataTable(querSelHeaderInsert)
            Dim querySelBodyInsert As String = "SELECT * FROM [repo_faktury_VAT_wiersze] with (nolock) where id='" + sqlValue(colId) + "' order by NrPozycji"
            Dim bodyInsertDT As DataTable = mssql.querryDataTable(querySelBodyInsert)


            ' Exit For ends the whole export at this invoice, not just this one, and the CSV step
            ' still runs.
            If headerInsertDT.Rows.Count <= 0 Then

                MessageBox.Show("Brak danych na akcie o ID=" + colId)
                _logger.dodaj("eksportVAT() Brak danych na akcie o ID=" + colId)
                Exit For
            End If

            If bodyInsertDT.Rows.Count <= 0 Then

                MessageBox.Show("Brak wierszy dla dokumentu id=" + colId)
                _logger.dodaj("eksportVAT() Brak wierszy dla dokumentu id=" + colId)
                Exit For
            End If


            ' An empty normalized number stops the export as well.
            Dim nrDokumentu As String = TableFactory.NormalizeDocumentNumber(headerInsertDT.Rows(0)("NrDokumentuTX").ToString())

            If nrDokumentu.Length = 0 Then

                MessageBox.Show("Oznaczenie poprawy lub pusty NR dok." & row("NrDokumentuTX"))

                _logger.dodaj("Pusta nazwa dokumentu. ID=" + colId)
                Exit For
            End If

            ' A non-empty Account starts the foreign-operation flag at 1. The type table below can
            ' also raise it, but never lowers it.
            Dim accountValue As String = IIf(IsDBNull(headerInsertDT.Rows(0)("Account")), String.Empty, headerInsertDT.Rows(0)("Account").ToString())

            Dim number As Integer = 2, warehouse_OperationForeign As Integer = IIf(accountValue.Length > 0, 1, 0), warehouse_Booking As Integer = 0
            Dim warehouse_Book As Integer = 1, warehouse_Cost As Integer = 0
            Dim readonly_Type As Boolean = True
            Dim header_Type As String = headerInsertDT.Rows(0)("TypNagl").ToString()

            Dim visible_Type As Boolean = True, visible_Type_found As Boolean = False

            ' Each matching row overwrites the earlier values, so with duplicate TypNagl rows the
            ' last one wins. The cost and foreign flags can only go from 0 to 1.
            For Each row2 As Object In harmNag.Rows
                If row2("TypNagl").ToString() = header_Type Then
                    visible_Type = IIf(IsDBNull(row2("visible")), False, row2("visible"))
                    If row2("CostCenterConfGtuId") Then warehouse_Cost = 1
                    If row2("CurrencyForeign") Then warehouse_OperationForeign = 1
                    warehouse_Book = row2("Trear")
                    readonly_Type = IIf(IsDBNull(row2("readonly")), False, row2("readonly"))
                    visible_Type_found = True

                End If

            Next

            ' With no matching type, nothing is sent for this invoice, but the loop goes on and
            ' progress still advances.
            If visible_Type_found = False Then
                MessageBox.Show("Brak wartości dla NAGŁÓWKA - Harmonogramy tabela wartości. ID=" + colId)
                _logger.dodaj("Brak wartości dla NAGŁÓWKA - Harmonogramy tabela wartości. ID=" + colId)
            Else

                Dim customerCode = headerInsertDT.Rows(0)("Kontrahent_Nazwa_NIP").ToString()

                ' Keeps only the text before the first pipe: "K001|Name" becomes "K001".
                If customerCode.Contains("|") Then
                    customerCode = customerCode.Split("|"c)(0)
                End If

                Dim sCustomerCodeEx = "",
                  sCustomerNipCode = "", sCustomerName = String.Empty,
                  sCustomerCity = String.Empty, sCustomerPostalCode = String.Empty,
                  sCustomerStreet = String.Empty, sCustomerCountry = ""

                ' With no customer match the fields stay empty. NIP and country are never filled
                ' here.
                Dim rowCustForIdNr = mssql.querryDataTable("SELECT * FROM CDN.Kontrahenci WHERE Knt_Kod='" + sqlValue(customerCode) + "'")
                If rowCustForIdNr.Rows.Count > 0 Then
                    sCustomerCodeEx = rowCustForIdNr.Rows(0)("Knt_Kod").ToString()
                    sCustomerName = rowCustForIdNr.Rows(0)("Knt_Nazwa1").ToString()
                    sCustomerCity = rowCustForIdNr.Rows(0)("Knt_Miasto").ToString()
                    sCustomerPostalCode = rowCustForIdNr.Rows(0)("Knt_KodP").ToString()
                    sCustomerStreet = rowCustForIdNr.Rows(0)("Knt_Ulica").ToString()
                End If


                Dim paymentDays As Integer = 0, paymentDeadlineId As Integer = 0

                Dim paymentTermRT As String = IIf(IsDBNull(headerInsertDT.Rows(0)("TerminRT")), String.Empty, headerInsertDT.Rows(0)("TerminRT").ToString())
                Dim paymentDateText As String = IIf(IsDBNull(headerInsertDT.Rows(0)("Data_plat")), String.Empty, headerInsertDT.Rows(0)("Data_plat").ToString())
                Dim paymentDateYmd = headerInsertDT.Rows(0)("Data_plat").ToString()

                Dim warehouseDayDelay As Integer = 0, warehouseDayDelayId As Integer = 1

                ' A payment date later than the issue date gives 3; the same or an earlier one
                ' gives 1. If parsing fails, the default 1 stays and the error is logged.
                Try

                    If (DateTime.Parse(headerInsertDT.Rows(0)("Data_wystaw").ToString()) = DateTime.Parse(headerInsertDT.Rows(0)("Data_plat").ToString())) Then
                        warehouseDayDelayId = 1
                    ElseIf (DateTime.Parse(headerInsertDT.Rows(0)("Data_wystaw").ToString()) < DateTime.Parse(headerInsertDT.Rows(0)("Data_plat").ToString())) Then
                        warehouseDayDelayId = 3
                    Else
                        warehouseDayDelayId = 1
                    End If
                Catch ex As Exception
                    _logger.dodaj(ex, "Blad Data_wystaw lub Data_plat dla ID: ")
                End Try

                Try
                    ' A parsed date becomes eight digits yyyyMMdd, with the dashes removed.
                    If paymentDateYmd.Length > 0 Then
                        paymentDateYmd = DateTime.Parse(headerInsertDT.Rows(0)("Data_plat").ToString()).ToString("yyyy-MM-dd").Replace("-", "")
                    End If
                Catch ex As Exception
                    ' A payment date that does not parse is logged and sent empty, as a missing one.
                    _logger.dodaj(ex, "Blad Data_plat dla ID: " + colId)
                    paymentDateYmd = String.Empty
                End Try

                Dim warehouseDiscount As Decimal = 0, warehouseDiscountCurrency As Decimal = 0,
                  warehouseDescription As String = ""

                ' Holds one row per rate slot: Fk flag, rate position, value and default value,
                ' all starting at zero.
                Dim dtCostsTable As DataTable = New DataTable()
                dtCostsTable.Columns.Add("Fk", GetType(Integer))
                dtCostsTable.Columns.Add("PozNag", GetType(Decimal))
                dtCostsTable.Columns.Add("Wartosc", GetType(Decimal))
                dtCostsTable.Columns.Add("WartoscDomyslna", GetType(Decimal))

                ' Eight entries. The -1 entry marks a special slot and does not stand for a real
                ' rate.
                Dim vatRates() As Decimal = {0, 3, 5, 7, 8, 22, 23, -1}

                ' 0 To 8 adds nine rows. The rate loop fills only the first eight, so the ninth
                ' stays 0,0,0,0.
                For i As Integer = 0 To 8
                    dtCostsTable.Rows.Add(0, 0, 0, 0)
                Next

                For ik As Integer = 0 To vatRates.Length - 1
                    dtCostsTable.Rows(ik)("PozNag") = vatRates(ik)

                    ' The -1 slot gets position 0 and Fk 4, and rate 0 gets Fk 1. The other rates
                    ' keep Fk 0, so three rows end up with position 0.
                    If vatRates(ik) < 0 Then
                        dtCostsTable.Rows(ik)("PozNag") = 0
                        dtCostsTable.Rows(ik)("Fk") = 4
                    ElseIf vatRates(ik) = 0 Then
                        dtCostsTable.Rows(ik)("Fk") = 1
                    End If

                Next

                For Each colDataRow As Object In bodyInsertDT.Rows
                    For Each rowCostTable As DataRow In dtCostsTable.Rows

                        ' Late-bound comparison. A line updates every row with its position, so a
                        ' position-0 line fills all three zero-position rows, and a later line
                        ' with the same position overwrites an earlier one.
                        If rowCostTable("PozNag") = colDataRow("nr_pozycji_naglowka_symf") Then
                            rowCostTable("Wartosc") = colDataRow("Wartosc_1")
                            rowCostTable("WartoscDomyslna") = colDataRow("Wartosc_2")
                        End If

                    Next

                Next

                Dim querrySySer As String = ""

                For Each rowCostTable As Object In dtCostsTable.Rows
                    ' Each row adds Fk, PozNag, WartoscDomyslna, Wartosc, so 9 rows give 36
                    ' values. A decimal comma becomes a point, so each value stays one list item.
                    querrySySer &= rowCostTable("Fk") & "," & rowCostTable("PozNag").ToString().Replace(",", ".") & "," & rowCostTable("WartoscDomyslna").ToString().Replace(",", ".") & "," & rowCostTable("Wartosc").ToString().Replace(",", ".") & ","

                Next

                ' Drops the trailing comma left by the last row.
                querrySySer = querrySySer.Substring(0, querrySySer.Length - 1)

                ' The leading quote opens one literal holding type and number joined by a comma,
                ' and the issue date goes in twice as yyyyMMdd. The discount values have commas
                ' removed, and the rate list is opened as the last string literal.
                Dim querryInsertHead As String = "'" & sqlValue(header_Type) & "," & sqlValue(nrDokumentu) & "','" &
                    DateTime.Parse(headerInsertDT.Rows(0)("Data_wystaw").ToString()).ToString("yyyy-MM-dd").Replace("-", "") & "','" &
                    DateTime.Parse(headerInsertDT.Rows(0)("Data_wystaw").ToString()).ToString("yyyy-MM-dd").Replace("-", "") & "','" &
                    String.Empty & "','" & sqlValue(colId) & "','" & sqlValue(accountValue) & "'," &
                    number & "," & warehouse_OperationForeign & "," & warehouse_Booking & "," & warehouse_Book & "," & warehouse_Cost & ",'" &
                    sqlValue(customerCode) & "','" & sqlValue(sCustomerCodeEx) & "','" & sqlValue(sCustomerNipCode) & "','" & sqlValue(sCustomerName) & "','" &
                    sqlValue(sCustomerCity) & "','" & sqlValue(sCustomerPostalCode) & "','" & sqlValue(sCustomerStreet) & "','" & sqlValue(sCustomerCountry) & "'," &
                    paymentDays & "," & paymentDeadlineId & ",'','0','" & sqlValue(paymentTermRT) & "','" & sqlValue(paymentDateText) & "','0'," &
                    warehouseDayDelay & "," & warehouseDayDelayId & ",'" & sqlValue(paymentDateYmd) & "'," &
                    warehouseDiscount.ToString().Replace(",", "") & "," & warehouseDiscountCurrency.ToString().Replace(",", "") & ",0,'" &
                    sqlValue(warehouseDescription) & "','" & querrySySer
                ' Closes the rate-list literal and the call, so the 36 values reach the function
                ' as a single string argument.
                Dim querryInsertHead2 As String = "SELECT * FROM CDN.DefAtrybutyKpKcWiersz(" + querryInsertHead + "')"

                ' An invisible type is only logged. A read-only type first calls DefNagWwrt with
                ' type, number and issue date, discards its result, and then sends the row the
                ' same way as the other branch.
                If visible_Type Then

                    If readonly_Type Then

                        mssql.querryDataTable("SELECT * FROM CDN.DefNagWwrt('" + sqlValue(header_Type) + "','" + sqlValue(nrDokumentu) + "','" + DateTime.Parse(headerInsertDT.Rows(0)("Data_wystaw").ToString()).ToString("yyyy-MM-dd").Replace("-", "") + "')")

                        Dim querryInsKpf = mssql.querryOnly(querryInsertHead2, 0)
                        If Not querryInsKpf Then
                            _logger.dodaj("Problem z fakturą: Blad Insert naglowka. Faktura id: " + colId)

                        End If
                    Else
                        Dim querryInsKpf = mssql.querryOnly(querryInsertHead2, 0)
                        If Not querryInsKpf Then
                            _logger.dodaj("Problem z fakturą ID: " + colId)

                        End If
                    End If

                Else
                    _logger.dodaj("Brak wierszy fakturowych dla faktury ID: " + colId)

                End If

            End If

            ' Computed before step1 grows, so with 3 invoices the reports are 0, 33 and 67, since
            ' 66.67 rounds up. An empty list never reaches this, so there is no division by zero.
            Dim index As Integer = Convert.ToInt32((step1 * 100) / invoiceList.Rows.Count)
            BackgroundWorkerExportVat.ReportProgress(index, "Eksport dokumentu: " + colId)

            step1 += 1

        Next



        ' The name carries the time to the second, and the writer overwrites any file with the
        ' same path, encoding the text as UTF-16.
        Dim fileNameExport = "Akty_VAT_" + DateTime.Now.ToString("yyyyMMdd_HHmmss") + ".csv"
        Dim fileNameExportPath = AppConfig.Settings.ExortDataDirectory + "\" + fileNameExport
        Dim sw As StreamWriter = New StreamWriter(fileNameExportPath, False, Encoding.Unicode)
        Dim dt As DataTable = mssql.querryDataTable("SELECT * FROM repo_faktury_VAT_naglowki order by 1")
        ' The saved-file message is reported before any row is written.
        BackgroundWorkerExportVat.ReportProgress(100, "Zapisano plik CSV: " + fileNameExport)
        Dim colsStr As String = String.Empty

        For Each row2 As DataRow In dt.Rows
            colsStr = String.Empty

            ' Skips the first two columns. DateTime values are wrapped in # marks, and other
            ' values lose their commas so each stays one field: "1,5" is written as 15.
            For ii As Integer = 2 To dt.Columns.Count - 1

                If dt.Columns(ii).DataType.Name = "DateTime" Then

                    colsStr &= IIf(colsStr.Length = 0, String.Empty, ",") & "#" & row2(ii) & "#"
                Else
                    colsStr &= IIf(colsStr.Length = 0, String.Empty, ",") & row2(ii).ToString().Replace(",", "")
                End If
            Next

            sw.WriteLine(colsStr)
            colsStr = String.Empty
        Next


        ' Close flushes the buffered rows and releases the file.
        sw.Close()
        sw = Nothing
    End Sub

End Class
End Namespace
