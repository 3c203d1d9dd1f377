' Turns the rows of an imported sheet into one XML file, working on a background worker. It first
' checks the database connection. It then builds a DataSet from an embedded schema and picks the
' stored mapping rows that belong to the sheet's column layout. Those rows fill three definition
' tables that say where each output column takes its value from. Each sheet row becomes a document
' with a header, one position per configured tax code, an amount and fleet block, and category
' user rows; contacts that the database does not find are queued along the way. Contact records
' can then be appended, the DataSet is written to a file and a summary is appended to a second
' file; a cancel check after each row or contact ends the work before anything is written.
Imports System.ComponentModel
Imports App
Imports xenix.sql

Namespace fenreNor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DoWork handler, so it runs off the UI thread and reports only through ReportProgress and the
    ''' logger. It reads _importedTable, which must already hold the sheet. It rebuilds _dataSet and
    ''' _contactsToSync from scratch on every run, so nothing carries over from a previous export.
    ''' </summary>
    Private Sub RunExportWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerExportCsv.DoWork
        ' WorkDateSpan measures from this start time for both duration messages logged when the
        ' export ends.
        _exportStartTime = DateTime.Now

        _logger.dodaj("Łączę z bazą")
        ' Default export code, which later becomes part of the output file name; a marked value
        ' found in the sheet's mappings replaces it.
        Dim KodXieg As String = "Operat"
        Dim syncOperatGuid As String = "Synchronizacja Operat"
        Dim docDestination As String = My.Settings.DocDestination
        ' The one connection used for every customer query in both the document loop and the
        ' contact loop.
        Dim connection As New mssql_connector(My.Settings.ConnectionStringOptima, False, My.Settings.SqlConnectionDebug, "")
        ' A failed test shows a message and returns before the DataSet is built or any file is
        ' written.
        If connection.testConnection(Nothing) Then
            _logger.dodaj("Połączenie z serwerem poprawne")
        Else
            MessageBox.Show("Brak połączenia z serwerem")
            _logger.dodaj("Przerywam export dla arkusza" & " " & KodXieg)
            Exit Sub
        End If

        ' Both embedded resources are written next to the executable on every run, overwriting
        ' earlier copies; only the schema file is read back.
        Dim OutPath As String = My.Application.Info.DirectoryPath & "\czysty.xml"
        Dim OutPathSchema As String = My.Application.Info.DirectoryPath & "\schema.xml"
        System.IO.File.WriteAllText(OutPath, AppResources.czysty.ToString, System.Text.Encoding.Default)
        System.IO.File.WriteAllText(OutPathSchema, AppResources.czysty_schema.ToString, System.Text.Encoding.Default)

        ' A fresh DataSet takes all its tables, columns and relations from the schema. Every table
        ' indexed by name below must exist there, or the indexer throws out of DoWork.
        _dataSet = New DataSet
        _dataSet.ReadXmlSchema(OutPathSchema)

        ' Holds the customer identifiers of documents whose customer lookups returned no rows,
        ' each added once.
        _contactsToSync = New List(Of String)

        ' Each definition row names an output column, a source and a default, read below as
        ' nodeKolLpz, nodeDest and nodeDef. The mapping loop fills in the source and default; the
        ' export loops then use them to build the document, the positions and the fleet block.
        Dim DtFaktZakup_Pozycje As DataTable = TableFactory.CreateRvsMainTable()
        Dim DtSprzecznosciZakup As DataTable = TableFactory.CreateRvsPosTable()
        Dim DtFlotWKrajUE As DataTable = TableFactory.CreateRvsPayTable()
        Dim columnNames As New System.Text.StringBuilder()
        Dim sheetKey As String = String.Empty
        ' The sheet key is built from every column name in column order, upper-cased and then
        ' hashed. Renaming, adding or reordering a sheet column gives a different key, and none of
        ' the stored mapping rows will match it. With no columns, sheetKey stays empty.
        For Each dataColumn As DataColumn In _importedTable.Columns
            columnNames.Append(dataColumn.ColumnName)
        Next
        If columnNames.Length > 0 Then
            sheetKey = _addOn.getMD5Hash(columnNames.ToString.ToUpper).ToUpper
        End If

        ' Copy gives this run its own table, so the Select calls work on it and not on the
        ' instance TableFactory returns.
        Dim mappingTable As DataTable = TableFactory.GetMappingTable(False).Copy
        '--- usuwam nieprawidłowe
        Dim sheetMappings As DataTable
        Try
            ' CopyToDataTable throws when the filter matches no rows. A sheet whose key has no
            ' stored mapping therefore lands in the Catch, and the export stops there.
            sheetMappings = mappingTable.Select(StringResources.GetString(89478) + sheetKey + StringResources.GetString(28610)).CopyToDataTable
        Catch ex As Exception
            MessageBox.Show("Niezgodność parametrów XML do Arkusza")
            _logger.dodaj(ex, "Parametry arkusza: " & sheetKey)
            Exit Sub
        End Try

        Dim sql_desc As String
        Try
            ' The mapped value is checked for a marker. If the marker is present, what remains
            ' after removing it becomes KodXieg. A failed lookup is only logged, and KodXieg keeps
            ' its default.
            sql_desc = TableFactory.FindValue(StringResources.GetString(14855), StringResources.GetString(14836), StringResources.GetString(89695), sheetMappings)
            If sql_desc.Contains(StringResources.GetString(89718)) Then
                KodXieg = sql_desc.Replace(StringResources.GetString(89718), String.Empty)
            End If
        Catch ex As Exception
            _logger.dodaj(ex, "Niezgodność kolumn XML - Arkusza dla pola" & " " & sheetKey)
        End Try

        ' The copy of the full mapping table is filtered again with the same key; since sheetKey
        ' is already upper-case, the ToUpper does not change the match. Each mapping row is routed
        ' by the text before the first "-" of one field to one of the three definition tables.
        ' Mapping rows that match no definition row's output name are ignored.
        For Each mappingRow As DataRow In mappingTable.Select(StringResources.GetString(89478) + sheetKey.ToUpper + StringResources.GetString(28610))
            Select Case mappingRow(StringResources.GetString(19387)).ToString
                Case StringResources.GetString(14542)
                    Select Case mappingRow(StringResources.GetString(19396)).ToString.Split("-"c)(0)
                        Case StringResources.GetString(14549)
                            For Each definitionRow As DataRow In DtFaktZakup_Pozycje.Rows
                                If definitionRow(StringResources.GetString(8592)).ToString = mappingRow(StringResources.GetString(19368)).ToString Then
                                    ' When the mapped source carries the marker, the definition
                                    ' row becomes a constant: nodeDest gets the constant marker
                                    ' and nodeDef gets the rest of the text. For example, a source
                                    ' of marker plus "X" makes every document carry "X" in that
                                    ' column.
                                    If mappingRow(StringResources.GetString(14836)).ToString.Contains(StringResources.GetString(89718)) Then
                                        definitionRow(StringResources.GetString(19433)) = StringResources.GetString(19712)
                                        definitionRow(StringResources.GetString(19448)) = mappingRow(StringResources.GetString(14836)).ToString.Replace(StringResources.GetString(89718), String.Empty)
                                    Else
                                        definitionRow(StringResources.GetString(19433)) = mappingRow(StringResources.GetString(14836)).ToString
                                    End If
                                    ' Only the first definition row with a matching output name is
                                    ' updated; any later duplicate keeps its old source.
                                    Exit For
                                End If
                            Next
                        Case StringResources.GetString(89782)
                            ' In the positions definitions the mapped source is copied as is, with
                            ' no constant marker handling. Several of these rows are pointed at
                            ' TaxList columns again for every document.
                            For Each definitionRow As DataRow In DtSprzecznosciZakup.Rows
                                If definitionRow(StringResources.GetString(8592)).ToString = mappingRow(StringResources.GetString(19368)).ToString Then
                                    definitionRow(StringResources.GetString(19433)) = mappingRow(StringResources.GetString(14836)).ToString
                                    Exit For
                                End If
                            Next
                        Case StringResources.GetString(14603)
                            For Each definitionRow As DataRow In DtFlotWKrajUE.Rows
                                If definitionRow(StringResources.GetString(8592)).ToString = mappingRow(StringResources.GetString(19368)).ToString Then
                                    If mappingRow(StringResources.GetString(14836)).ToString.Contains(StringResources.GetString(89718)) Then
                                        definitionRow(StringResources.GetString(19433)) = StringResources.GetString(19712)
                                        definitionRow(StringResources.GetString(19448)) = mappingRow(StringResources.GetString(14836)).ToString.Replace(StringResources.GetString(89718), String.Empty)
                                    Else
                                        definitionRow(StringResources.GetString(19433)) = mappingRow(StringResources.GetString(14836)).ToString
                                    End If
                                    Exit For
                                End If
                            Next
                    End Select
            End Select
        Next

        ' CXV is a helper column filled with empty strings, so a mapping that points at it always
        ' finds a column. It is removed again before the file is written; a cancelled run returns
        ' earlier and leaves it on _importedTable.
        If Not _importedTable.Columns.Contains("CXV") Then
            _importedTable.Columns.Add("CXV", GetType(System.String))
            For Each importedRow As DataRow In _importedTable.Rows
                importedRow("CXV") = String.Empty
            Next
        End If

        ' A single root attributes row; every Dokument row is set as its child.
        Dim ExportAtrybuty As DataRow = _dataSet.Tables(StringResources.GetString(73623)).NewRow
        ExportAtrybuty("Ver") = My.Settings.ExportXmlVersion
        ExportAtrybuty("base") = syncOperatGuid
        ExportAtrybuty("Creator") = docDestination
        _dataSet.Tables(StringResources.GetString(73623)).Rows.Add(ExportAtrybuty)
        ' Counts the processed sheet rows for the progress percentage.
        Dim lp As Integer = 0
        '
        '--- Pętla export dokumentów ---
        '
        For Each DataLine As DataRow In _importedTable.Rows
            Dim DocNumber As String = "-brak numeru dokumentu-"
            Try
                ' The document number column is the source of the definition row with this output
                ' name. If that lookup or the cell read fails, the error is logged and the whole
                ' sheet row is skipped, so nothing is added to the DataSet for it.
                DocNumber = DataLine(TableFactory.FindValue(StringResources.GetString(8592), StringResources.GetString(19433), StringResources.GetString(20231), DtFaktZakup_Pozycje).ToString)
            Catch ex As Exception
                _logger.dodaj(ex, "Brak wymaganej kolumny w arkuszu: " & "Nazwa dokumentu")
                Continue For
            End Try
            ' Stays "-1"; it appears only in the sum check messages.
            Dim DocGID As String = "-1"
            Dim km As String = String.Empty
            Try
                ' A failure leaves km empty and the row carries on. An empty km can still be
                ' queued and is then only logged as a length error in the contact loop.
                km = DataLine(TableFactory.FindValue(StringResources.GetString(8592), StringResources.GetString(19433), StringResources.GetString(6976), DtFaktZakup_Pozycje).ToString)
            Catch ex As Exception
                _logger.dodaj(ex, StringResources.GetString(89894))
            End Try

            Dim DT_Customer As New DataTable
            ' Both column names are looked up on every row. If a name is not a column of the
            ' sheet, reading DataLine throws outside any Try and ends the worker.
            Dim PozNumerColumname As String = TableFactory.FindValue(StringResources.GetString(14855), StringResources.GetString(14836), StringResources.GetString(90003), sheetMappings)
            Dim PozGIDColumanme As String = TableFactory.FindValue(StringResources.GetString(14855), StringResources.GetString(14836), StringResources.GetString(90026), sheetMappings)
            Dim PozGIDValue As String = DataLine(PozGIDColumanme).ToString
            Dim PozNumerValue As String = DataLine(PozNumerColumname).ToString
            ' The first lookup uses km with one substring removed and single quotes doubled. When
            ' NipOnlyActiveContacts is set, an extra filter is appended to the query.
            DT_Customer = connection.querryDataTable(StringResources.GetString(90041) & km.Replace(StringResources.GetString(6305), "").Replace("'", "''") & StringResources.GetString(28610) & IIf(My.Settings.NipOnlyActiveContacts, StringResources.GetString(78776), ""))
            ' Zero rows or more than one row both count as no unique match, and the second query
            ' uses the position number cell instead. For example, a km shared by two customers
            ' falls through to the number lookup. If the number lookup returns several rows, the
            ' first one is used below.
            If DT_Customer.Rows.Count > 1 Or DT_Customer.Rows.Count = 0 Then
                DT_Customer = connection.querryDataTable(StringResources.GetString(90144) & DataLine(PozNumerColumname).ToString.Replace("'", "''") & StringResources.GetString(90247))
            End If
            ' Only when both lookups come back empty is km queued for contact sync.
            If Not (DT_Customer.Rows.Count > 0) Then
                If Not _contactsToSync.Contains(km) Then
                    _contactsToSync.Add(km)
                End If
            End If

            ' One Dokument row per sheet row, filled column by column from DtFaktZakup_Pozycje.
            Dim NC As DataRow = _dataSet.Tables("Dokument").NewRow
            NC.SetParentRow(ExportAtrybuty)
            ' The value is the default when the source is the constant marker, otherwise the sheet
            ' cell (DBNull becomes ""). It stays empty when the source is not a sheet column.
            For Each row In DtFaktZakup_Pozycje.Rows
                Dim slownik_value As String = ""
                Dim nodeDest As String = row(StringResources.GetString(19433)).ToString
                Dim nodeKolLpz As String = row(StringResources.GetString(8592)).ToString
                Dim nodeDef As String = row(StringResources.GetString(19448)).ToString
                If nodeDest = StringResources.GetString(19712) Then
                    slownik_value = nodeDef
                ElseIf _importedTable.Columns.Contains(nodeDest) Then
                    slownik_value = IIf(IsDBNull(DataLine(nodeDest)), "", DataLine(nodeDest).ToString)
                End If
                ' For a date default, the text after the first "|" is the output format, so the
                ' default must contain a "|" or Split(...)(1) throws. A value that parses as a
                ' date in the current culture is re-formatted; any other value, including an empty
                ' one, becomes empty.
                If nodeDef.Contains(StringResources.GetString(75944)) Then
                    Dim nodeFormat As String = nodeDef.Split("|"c)(1)
                    Dim parsedDate As DateTime = DateTime.MinValue
                    If DateTime.TryParse(slownik_value, parsedDate) Then
                        parsedDate = DateTime.Parse(slownik_value)
                        slownik_value = parsedDate.ToString(nodeFormat)
                    Else
                        slownik_value = String.Empty
                    End If
                End If
                ' Per-column overrides run after the date formatting. One column is resolved
                ' through a database query and upper-cased, using DocNumber when the value is
                ' empty or the source is a particular marker. Two other columns always get a fixed
                ' value.
                Select Case nodeKolLpz
                    Case StringResources.GetString(19465)
                        If slownik_value = "" Or nodeDest = StringResources.GetString(14948) Then slownik_value = DocNumber
                        slownik_value = TableFactory.QueryFirstCellFor(StringResources.GetString(90296) & slownik_value.ToUpper.Replace("'", "''")).ToUpper
                    Case StringResources.GetString(22101)
                        slownik_value = StringResources.GetString(20424)
                    Case StringResources.GetString(22204)
                        slownik_value = StringResources.GetString(20424)
                End Select
                ' Upper-casing by flag and the blanking of one column come before the customer
                ' fields. Those customer fields are therefore written exactly as the database
                ' returns them.
                If row(StringResources.GetString(14535)).ToString = StringResources.GetString(19344) Then slownik_value = slownik_value.ToUpper
                If nodeKolLpz = StringResources.GetString(20885) Then slownik_value = ""
                ' When a customer was found, five columns are overwritten from its first row,
                ' whatever the sheet or the mapping supplied for them.
                If DT_Customer.Rows.Count > 0 Then
                    Select Case nodeKolLpz
                        Case StringResources.GetString(21128)
                            slownik_value = DT_Customer.Rows(0)(StringResources.GetString(7099)).ToString
                        Case StringResources.GetString(21418)
                            slownik_value = DT_Customer.Rows(0)(StringResources.GetString(7292)).ToString
                        Case StringResources.GetString(21530)
                            slownik_value = DT_Customer.Rows(0)(StringResources.GetString(7237)).ToString
                        Case StringResources.GetString(21504)
                            slownik_value = DT_Customer.Rows(0)(StringResources.GetString(7271)).ToString
                        Case StringResources.GetString(21440)
                            slownik_value = DT_Customer.Rows(0)(StringResources.GetString(7311)).ToString
                    End Select
                End If
                ' Dokument gets no new columns here, so an output name that is not in the schema
                ' throws.
                NC(nodeKolLpz) = slownik_value
            Next
            NC.SetParentRow(ExportAtrybuty)
            _dataSet.Tables("Dokument").Rows.Add(NC)

            ' Running sums of the VAT and net amounts read back from the positions. They are
            ' compared with the sheet's total after all positions are built.
            Dim VATSprzeSuma As Decimal = 0
            Dim NettoSprzeSuma As Decimal = 0
            Dim Total_NettoSprzedaz As Decimal = 0

            ' Rebuilt for every document: one row per code in My.Settings.TaxList, with two
            ' Decimal amount columns starting at 0 and two empty text columns.
            Dim TaxList As New DataTable
            TaxList.Columns.Add(StringResources.GetString(57337), GetType(System.String))
            TaxList.Columns.Add(StringResources.GetString(90305), GetType(System.Decimal))
            TaxList.Columns.Add(StringResources.GetString(90314), GetType(System.Decimal))
            TaxList.Columns.Add(StringResources.GetString(90327), GetType(System.String))
            TaxList.Columns.Add(StringResources.GetString(90336), GetType(System.String))
            For Each DocCode As String In My.Settings.TaxList
                TaxList.Rows.Add(DocCode, 0, 0, "", "")
            Next
            ' Seven positions definitions are pointed at TaxList columns (the code, one amount
            ' column, the other), replacing what the mapping loop set, on every document. The
            ' other definitions keep their mapped source, but that source is looked up only in
            ' TaxList, so they get a value only from a constant default.
            For Each dR As DataRow In DtSprzecznosciZakup.Rows
                Dim NodeEntryOpType As String = dR(StringResources.GetString(8592)).ToString
                Select Case NodeEntryOpType
                    Case StringResources.GetString(14675)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(57337)
                    Case StringResources.GetString(23082)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90314)
                    Case StringResources.GetString(23290)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90314)
                    Case StringResources.GetString(23324)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90314)
                    Case StringResources.GetString(22846)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90305)
                    Case StringResources.GetString(23309)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90305)
                    Case StringResources.GetString(23345)
                        dR(StringResources.GetString(19433)) = StringResources.GetString(90305)
                End Select
            Next
            ' Amounts for each configured tax code come from the mapping rows in sheetMappings for that code,
            ' and an empty sheet cell is stored as 0. The string is assigned to a Decimal column,
            ' so a value that does not convert throws. The error is logged for that code and the
            ' remaining codes are still processed. Only the first TaxList row carrying the code is
            ' filled.
            For Each DocCode As String In My.Settings.TaxList
                For Each row As DataRow In TaxList.Rows
                    If row(StringResources.GetString(90345)).ToString = DocCode Then
                        Try
                            ' Each mapping row filtered by the code whose output name is one of
                            ' the two amount keys names the sheet column that holds that code's
                            ' amount. Codes without such rows keep 0.
                            For Each dR As DataRow In sheetMappings.Select(StringResources.GetString(90352) + DocCode + StringResources.GetString(28610))
                                Select Case dR(StringResources.GetString(19368)).ToString
                                    Case StringResources.GetString(23082)
                                        Dim CheckVatNotExist As String = DataLine(dR(StringResources.GetString(14836)).ToString)
                                        ' Assigning 0 to the String gives "0", so an empty cell is
                                        ' stored as a zero amount.
                                        If CheckVatNotExist = "" Then CheckVatNotExist = 0
                                        ' One separator is swapped for another before the text
                                        ' goes into the Decimal column; the reverse swap is
                                        ' applied when the position is written.
                                        row(StringResources.GetString(90314)) = CheckVatNotExist.Replace(StringResources.GetString(57386), StringResources.GetString(55029))
                                    Case StringResources.GetString(22846)
                                        Dim CheckVatNotExist As String = DataLine(dR(StringResources.GetString(14836)).ToString)
                                        If CheckVatNotExist = "" Then CheckVatNotExist = 0
                                        row(StringResources.GetString(90305)) = CheckVatNotExist.Replace(StringResources.GetString(57386), StringResources.GetString(55029))
                                End Select
                            Next
                        Catch ex As Exception
                            _logger.dodaj(ex, "Błąd w sumie dla vat:" & DocCode)
                        End Try
                        Exit For
                    End If
                Next
            Next

            ' The header row is added empty; it serves only as the parent linking the positions to
            ' the document.
            Dim DtFaktZakup_ZakupPowstały As DataRow = _dataSet.Tables("FaktNag").NewRow()
            DtFaktZakup_ZakupPowstały.SetParentRow(NC)
            _dataSet.Tables("FaktNag").Rows.Add(DtFaktZakup_ZakupPowstały)

            ' One FaktPoz row per TaxList row, so each configured code produces a position even
            ' when both of its amounts are 0.
            For Each TaxRow In TaxList.Rows
                Dim DtFaktZakup_ZakupPozycja As DataRow = _dataSet.Tables("FaktPoz").NewRow()
                DtFaktZakup_ZakupPozycja.SetParentRow(DtFaktZakup_ZakupPowstały)
                For Each row In DtSprzecznosciZakup.Rows
                    Dim nodeDest As String = row(StringResources.GetString(19433)).ToString
                    Dim nodeKolLpz As String = row(StringResources.GetString(8592)).ToString
                    Dim nodeDef As String = row(StringResources.GetString(19448)).ToString
                    Dim slownik_value As String = String.Empty
                    ' Unlike Dokument, FaktPoz gains any missing column as a string column on
                    ' first use, so any output name from the definitions is accepted.
                    If Not _dataSet.Tables("FaktPoz").Columns.Contains(nodeKolLpz) Then _dataSet.Tables("FaktPoz").Columns.Add(nodeKolLpz)
                    If nodeDest = StringResources.GetString(19712) Then
                        slownik_value = nodeDef
                    ElseIf TaxList.Columns.Contains(nodeDest) Then
                        slownik_value = IIf(IsDBNull(TaxRow(nodeDest)), "", TaxRow(nodeDest).ToString)
                    End If
                    If nodeKolLpz = StringResources.GetString(14675) Then
                        ' The code row also sets a second field to one of two constants, depending
                        ' on whether the code equals a given value.
                        If TaxRow(nodeDest).ToString = StringResources.GetString(76209) Then
                            DtFaktZakup_ZakupPozycja(StringResources.GetString(22904)) = StringResources.GetString(90450)
                        Else
                            DtFaktZakup_ZakupPozycja(StringResources.GetString(22904)) = StringResources.GetString(76214)
                        End If
                    End If
                    If nodeKolLpz = StringResources.GetString(23837) Then slownik_value = StringResources.GetString(20779)
                    ' That field keeps the value set by the code row only when it is longer than 3
                    ' characters. This relies on the code definition coming before this one;
                    ' otherwise the field is still empty here and the definition's own value is
                    ' used.
                    If nodeKolLpz = StringResources.GetString(22904) Then
                        If DtFaktZakup_ZakupPozycja(StringResources.GetString(22904)).ToString.Length > 3 Then slownik_value = DtFaktZakup_ZakupPozycja(StringResources.GetString(22904))
                    End If
                    If slownik_value.Contains(StringResources.GetString(55029)) Then slownik_value = slownik_value.Replace(StringResources.GetString(55029), StringResources.GetString(57386))
                    DtFaktZakup_ZakupPozycja(nodeKolLpz) = slownik_value
                Next
                Try
                    ' Amounts are read back from two position columns and converted with CDbl in
                    ' the current culture. A failure logs one message, and that position's amounts
                    ' are left out of the sums; the position itself is still added. For example,
                    ' positions of net 100 with VAT 23 and net 50 with VAT 0 give sums of 150 and
                    ' 23.
                    VATSprzeSuma = VATSprzeSuma + CDbl(DtFaktZakup_ZakupPozycja(StringResources.GetString(23309)).ToString.Replace(StringResources.GetString(57386), StringResources.GetString(55029)))
                    NettoSprzeSuma = NettoSprzeSuma + CDbl(DtFaktZakup_ZakupPozycja(StringResources.GetString(23290)).ToString.Replace(StringResources.GetString(57386), StringResources.GetString(55029)))
                Catch ex As Exception
                    _logger.dodaj(StringResources.GetString(90473))
                End Try
                _dataSet.Tables("FaktPoz").Rows.Add(DtFaktZakup_ZakupPozycja)
            Next

            Try
                Dim TotalColumnName As String = TableFactory.FindValue(StringResources.GetString(14855), StringResources.GetString(14836), StringResources.GetString(90520), sheetMappings)
                ' The string is converted implicitly to Decimal. If the column lookup or the
                ' conversion fails, the error is logged and the total stays 0, so any nonzero sum
                ' is reported as a mismatch.
                Total_NettoSprzedaz = DataLine(TotalColumnName).ToString.Replace(StringResources.GetString(57386), StringResources.GetString(55029))
            Catch ex As Exception
                _logger.dodaj(ex, StringResources.GetString(90567) & DocNumber)
            End Try
            ' Exact Decimal comparison with no tolerance. Sums of 173.00 against a total of 173.01
            ' are reported as ERR with a difference of -0.01. A mismatch is only logged; the
            ' document is still exported.
            If (NettoSprzeSuma + VATSprzeSuma) = Total_NettoSprzedaz Then
                Dim RfZ As Decimal = (NettoSprzeSuma + VATSprzeSuma) - Total_NettoSprzedaz
                Dim komunikat As String = "Faktura zgodna OK: " & DocNumber & " " & DocGID & " suma: " & (NettoSprzeSuma + VATSprzeSuma).ToString & " ref: " & Total_NettoSprzedaz.ToString & " suma danych:" & RfZ.ToString
                Console.WriteLine(komunikat)
            Else
                Dim RfZ As Decimal = (NettoSprzeSuma + VATSprzeSuma) - Total_NettoSprzedaz
                Dim komunikat As String = "Faktura niezgodna ERR: " & DocNumber & " " & DocGID & " suma: " & (NettoSprzeSuma + VATSprzeSuma).ToString & " ref: " & Total_NettoSprzedaz.ToString & " suma danych:" & RfZ.ToString
                Console.WriteLine(komunikat)
                _logger.dodaj(komunikat)
            End If

            ' The amount row is a child of the document, and the fleet row is a child of the
            ' amount row.
            Dim DtFaktZakup_ZakupKwota As DataRow = _dataSet.Tables(StringResources.GetString(76258)).NewRow()
            DtFaktZakup_ZakupKwota.SetParentRow(NC)
            _dataSet.Tables(StringResources.GetString(76258)).Rows.Add(DtFaktZakup_ZakupKwota)
            Dim DtFaktZakup_ZakupFlota As DataRow = _dataSet.Tables(StringResources.GetString(76277)).NewRow()
            DtFaktZakup_ZakupFlota.SetParentRow(DtFaktZakup_ZakupKwota)
            ' Filled the same way as the Dokument row (constant or sheet cell, then date
            ' formatting), with its own overrides and the separator swap before storing.
            For Each row In DtFlotWKrajUE.Rows
                Dim slownik_value As String = ""
                Dim nodeDest As String = row(StringResources.GetString(19433)).ToString
                Dim nodeKolLpz As String = row(StringResources.GetString(8592)).ToString
                Dim nodeDef As String = row(StringResources.GetString(19448)).ToString
                If nodeDest = StringResources.GetString(19712) Then
                    slownik_value = nodeDef
                ElseIf _importedTable.Columns.Contains(nodeDest) Then
                    slownik_value = IIf(IsDBNull(DataLine(nodeDest)), "", DataLine(nodeDest).ToString)
                End If
                If nodeDef.Contains(StringResources.GetString(75944)) Then
                    Dim nodeFormat As String = nodeDef.Split("|"c)(1)
                    Dim parsedDate As DateTime = DateTime.MinValue
                    If DateTime.TryParse(slownik_value, parsedDate) Then
                        parsedDate = DateTime.Parse(slownik_value)
                        slownik_value = parsedDate.ToString(nodeFormat)
                    Else
                        slownik_value = String.Empty
                    End If
                End If
                ' A column whose source is the helper CXV column, which is always empty, gets a
                ' fixed value instead.
                If nodeKolLpz = StringResources.GetString(25340) And nodeDest = "CXV" Then slownik_value = StringResources.GetString(26280)
                If nodeKolLpz = StringResources.GetString(25558) Then
                    ' Resolved through a database query as in the document fields, but with a
                    ' different query prefix; an empty value or the marker source falls back to
                    ' DocNumber.
                    If slownik_value = "" Or nodeDest = StringResources.GetString(14948) Then slownik_value = DocNumber
                    slownik_value = TableFactory.QueryFirstCellFor(StringResources.GetString(90798) & slownik_value.ToUpper.Replace("'", "''")).ToUpper
                End If
                If row(StringResources.GetString(14535)).ToString = StringResources.GetString(19344) Then slownik_value = slownik_value.ToUpper
                If slownik_value.Contains(StringResources.GetString(55029)) Then slownik_value = slownik_value.Replace(StringResources.GetString(55029), StringResources.GetString(57386))
                DtFaktZakup_ZakupFlota(nodeKolLpz) = slownik_value
            Next
            _dataSet.Tables(StringResources.GetString(76277)).Rows.Add(DtFaktZakup_ZakupFlota)

            ' One category row per document; the user rows from the sheet's category cell hang
            ' under it.
            Dim DtFaktZakup_ZakupKat As DataRow = _dataSet.Tables("FakturaKategoriaArch").NewRow()
            DtFaktZakup_ZakupKat.SetParentRow(NC)
            _dataSet.Tables("FakturaKategoriaArch").Rows.Add(DtFaktZakup_ZakupKat)

            Dim UKS As New List(Of String)
            ' The category column comes from the mapping. If it is not a sheet column, the read
            ' throws outside any Try.
            Dim UniqueCategory As String = DataLine(TableFactory.FindValue(StringResources.GetString(14855), StringResources.GetString(14836), StringResources.GetString(90817), sheetMappings)).ToString

            If UniqueCategory.Length > 0 Then
                ' When the check passes, the cell is split on commas and each piece longer than
                ' one character is added once. For example, "AB,C,AB" yields only AB: C is too
                ' short and the second AB is a duplicate. Otherwise the whole cell becomes a
                ' single entry.
                If UniqueCategory.Contains(StringResources.GetString(55029)) = True Then
                    Try
                        Dim cx As Integer = UniqueCategory.Split(","c).Length - 1
                        For CoI As Integer = 0 To cx
                            If UniqueCategory.Split(","c)(CoI).Count > 1 Then
                                If Not UKS.Contains(UniqueCategory.Split(","c)(CoI)) Then UKS.Add(UniqueCategory.Split(","c)(CoI))
                            End If
                        Next
                    Catch ex As Exception
                        _logger.dodaj("Błąd znaków prememennych, cech w dokumencie FZS: " + DocNumber + StringResources.GetString(7268) + String.Join(StringResources.GetString(55029), UKS.ToArray) + StringResources.GetString(7268) + ex.Message)
                    End Try
                Else
                    If Not UKS.Contains(UniqueCategory) Then UKS.Add(UniqueCategory)
                End If
            End If

            ' One user row for each distinct entry, none when the cell is empty.
            For Each Usrr As String In UKS
                Dim ur As DataRow = _dataSet.Tables("FaktKategoriaArchUzytk").NewRow()
                ur.SetParentRow(DtFaktZakup_ZakupKat)
                ur("User") = Usrr
                _dataSet.Tables("FaktKategoriaArchUzytk").Rows.Add(ur)
            Next
            '
            _logger.dodaj("Faktura zakupu:" & DocNumber & StringResources.GetString(7268) + String.Join(StringResources.GetString(55029), UKS.ToArray))
            '
            Dim progressValue As Integer = Convert.ToInt32((lp * 100 / _importedTable.Rows.Count))
            ' The percentage is taken before lp is incremented, so 4 rows report 0, 25, 50 and 75,
            ' never 100.
            BackgroundWorkerExportCsv.ReportProgress(progressValue, StringResources.GetString(90946) + DocNumber)
            '
            lp = lp + 1
            ' When _cancelRequested is True or a cancel is pending the sub returns here, before
            ' contacts, the XML file and the summary are written.
            If _cancelRequested = True Or BackgroundWorkerExportCsv.CancellationPending Then Exit Sub
        Next
        '
        If CheckSyncContacts.Checked = True Or CheckSyncContactsAll.Checked = True Then
            ' A second attributes row, added only when one of the sync options is ticked; every
            ' contact row is its child.
            Dim ATB As DataRow = _dataSet.Tables("Atrybuty").NewRow
            ATB("Ver") = My.Settings.ExportXmlVersion
            ATB("base") = syncOperatGuid
            ATB("Creator") = docDestination
            _dataSet.Tables("Atrybuty").Rows.Add(ATB)
            '
            If CheckSyncContactsAll.Checked = True Then
                ' The identifiers queued during the document loop are discarded. The list is
                ' rebuilt from column 0 of each row of DatatableSyncokontrahent.
                _contactsToSync.Clear()
                Dim DatatableSyncokontrahent As New DataTable
                For Each DtC As DataRow In DatatableSyncokontrahent.Rows
                    _contactsToSync.Add(DtC(0).ToString)
                Next
            End If
            ' Contact progress counts from zero again.
            lp = 0
            For Each Kontrahent As String In _contactsToSync
                Dim NazwaKontrahenta As String
                ' An empty identifier is logged and skipped, with no query and no cancel check.
                If Kontrahent.Length = 0 Then
                    _logger.dodaj("Błąd długości NIP, Kd: 24745")
                Else
                    ' Single quotes are doubled before the identifier is concatenated into the
                    ' query.
                    Dim strQuerryCustomer As String = StringResources.GetString(78823) + Kontrahent.Replace("'", "''") + StringResources.GetString(28610)
                    Dim DT_Customer As New DataTable
                    ' Field and address definitions are read the same way as for documents, but
                    ' the source is a column of the customer query rather than the sheet.
                    Dim DT_KontrahenciPola As DataTable = TableFactory.BuildContactTable()
                    Dim DT_KontraheciAdresy As DataTable = TableFactory.BuildContactAddressTable()
                    NazwaKontrahenta = ""
                    DT_Customer = connection.querryDataTable(strQuerryCustomer)
                    ' From the first result row the code builds a KONTRAHENCI row, a
                    ' KONTRAHENCI_NADAWCY child and a KontrahenciAdr grandchild.
                    If DT_Customer.Rows.Count > 0 Then
                        NazwaKontrahenta = DT_Customer.Rows(0)(StringResources.GetString(57034)).ToString
                        Dim NC_KONTR As DataRow = _dataSet.Tables("KONTRAHENCI").NewRow
                        NC_KONTR.SetParentRow(ATB)
                        For Each drow In DT_KontrahenciPola.Rows
                            Dim nodeDest As String = drow(StringResources.GetString(19433)).ToString
                            Dim nodeKolLpz As String = drow(StringResources.GetString(8592)).ToString
                            Dim nodeDef As String = drow(StringResources.GetString(19448)).ToString
                            Dim slownik_value As String = ""
                            If nodeDest = StringResources.GetString(19712) Then
                                slownik_value = nodeDef
                            ElseIf DT_Customer.Columns.Contains(nodeDest) Then
                                slownik_value = IIf(IsDBNull(DT_Customer.Rows(0)(nodeDest)), "", DT_Customer.Rows(0)(nodeDest).ToString)
                            End If
                            If nodeKolLpz = StringResources.GetString(6976) Then
                                ' With ExportNipReplace set, the identifier column goes through
                                ' _addOn.MakeInteger, here and again in the address block.
                                If My.Settings.ExportNipReplace Then
                                    slownik_value = _addOn.MakeInteger(slownik_value, "")
                                End If
                            End If
                            NC_KONTR(nodeKolLpz) = slownik_value
                        Next
                        _dataSet.Tables("KONTRAHENCI").Rows.Add(NC_KONTR)
                        'kontrahenci nadawcy
                        Dim DTket As DataRow = _dataSet.Tables("KONTRAHENCI_NADAWCY").NewRow
                        DTket.SetParentRow(NC_KONTR)
                        _dataSet.Tables("KONTRAHENCI_NADAWCY").Rows.Add(DTket)
                        '
                        ' Kontrahent-Adresy-dostawy----------------------------------
                        '
                        Dim NKA As DataRow = _dataSet.Tables("KontrahenciAdr").NewRow
                        NKA.SetParentRow(DTket)
                        For Each drow In DT_KontraheciAdresy.Rows
                            Dim nodeDest As String = drow(StringResources.GetString(19433)).ToString
                            Dim nodeKolLpz As String = drow(StringResources.GetString(8592)).ToString
                            Dim nodeDef As String = drow(StringResources.GetString(19448)).ToString
                            Dim slownik_value As String = ""
                            If nodeDest = StringResources.GetString(19712) Then
                                slownik_value = nodeDef
                            ElseIf DT_Customer.Columns.Contains(nodeDest) Then
                                slownik_value = IIf(IsDBNull(DT_Customer.Rows(0)(nodeDest)), "", DT_Customer.Rows(0)(nodeDest).ToString)
                            End If
                            If nodeKolLpz = StringResources.GetString(6976) Then
                                If My.Settings.ExportNipReplace Then
                                    slownik_value = _addOn.MakeInteger(slownik_value, "")
                                End If
                            End If
                            NKA(nodeKolLpz) = slownik_value
                        Next
                        _dataSet.Tables("KontrahenciAdr").Rows.Add(NKA)
                    Else
                        ' An unknown contact is only logged, and it stays in the list count.
                        _logger.dodaj("Kontrahent" & " " & Kontrahent & " " & " nie istnije")
                    End If
                    ' Cancelling here returns without writing the XML or summary file, like the
                    ' check in the document loop.
                    If _cancelRequested = True Or BackgroundWorkerExportCsv.CancellationPending Then Exit Sub
                End If
                ' Same scheme as the document progress: the percentage of queued contacts is taken
                ' before the increment.
                Dim progressValue As Integer = Convert.ToInt32((lp * 100 / _contactsToSync.Count))
                BackgroundWorkerExportCsv.ReportProgress(progressValue, "Synchronizowanie " + Kontrahent + StringResources.GetString(7268) + NazwaKontrahenta)
                lp = lp + 1
            Next Kontrahent
        End If
        '
        ' Usuwamy kolumne pomocnicza CXV
        '
        If _importedTable.Columns.Contains("CXV") Then _importedTable.Columns.Remove("CXV")
        '
        ' Zapis
        '
        Dim OutPut001 As String = My.Computer.Name & StringResources.GetString(91120) & KodXieg & StringResources.GetString(6305) & DateTime.Now.ToString(StringResources.GetString(17730)) & StringResources.GetString(86536)
        ' The name combines the machine name, KodXieg and the current time in a resource format.
        ' The directory must already exist; otherwise WriteXml fails and the error is only logged.
        Dim OutPathSetup As String = My.Settings.ExortDataDirectory & "\" & OutPut001
        Try
            ' Writes every table of _dataSet, including both attributes rows and any contact rows.
            _dataSet.WriteXml(OutPathSetup)
            _logger.dodaj("Arkusz oparcia zapisany do pliku:" & OutPathSetup & " czas wykonania: " & WorkDateSpan(_exportStartTime).ToString)
        Catch ex As Exception
            _logger.dodaj("Błąd zapisu do pliku:" & OutPathSetup & ex.Message)
        End Try

        Try
            ' The summary path is the output path with one substring replaced. The stream is
            ' opened in append mode, so a repeated name adds to the existing file. It writes
            ' whatever _docsSummary holds, converted to HTML.
            Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(OutPathSetup.Replace(StringResources.GetString(44034), StringResources.GetString(44061)), True, System.Text.Encoding.Default)
            sw.Write(ConvertToHtmlFile(_docsSummary, True))
            sw.Flush()
            sw.Close()
            sw = Nothing
        Catch ex As Exception
            _logger.dodaj(StringResources.GetString(86644) & OutPathSetup & StringResources.GetString(7268) & ex.Message)
        End Try
        ' The count includes contacts that were queued but not found in the database.
        _logger.dodaj("Nowe kontrahenci do synchronizacji:" & _contactsToSync.Count.ToString)
        _logger.dodaj("Czas całego exportu:" & WorkDateSpan(_exportStartTime).ToString)
    End Sub

End Class
End Namespace
