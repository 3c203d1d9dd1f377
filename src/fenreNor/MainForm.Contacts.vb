' Finds the database contact that matches a contact from the export source, and keeps per-currency
' document totals for a summary label. FindContactInOptima tries a fixed chain of lookups against
' the database behind ConnectionStringOptima: a cached pairing table, a code derived from PCMID
' and the station, PESEL, and then NIP. If all of these fail, it falls back to a made-up result.
' Along the way it records misses in _unmatchedPesels, _contactsToSync and _exportedItems, and it
' can append new pairings to _contactCache. InitDocsSummaryTable must run before
' AddDocsSummaryEntry and UpdateDocsCountLabel, which both read _docsSummary.
Imports System.ComponentModel
Imports System.Resources
Imports App
Imports xenix.sql
Imports xenix.strings

Namespace fenreNor
Partial Public Class MainForm
    Inherits Form


    ''' <summary>
    ''' Returns at the first successful step of the chain. On every path, the OptFound that callers
    ''' see is finally decided by whether Szukaj was cleared.
    ''' </summary>
    Public Function FindContactInOptima(Nazwa As String, NIP As String, PESEL As String, PCMID As String, StationKod As String) As FindContacInOptimaStr

        ' optimaGID is the first cell returned for the key "FORMPATCH;<station>;<PCMID>",
        ' upper-cased. It is matched against Kod and reused as the UUID in the fallback step.
        Dim optimaGID As String = TableFactory.QueryFirstCellFor("FORMPATCH;" + StationKod + ";" + PCMID).ToUpper
        Dim sOptima As New mssql_connector(AppConfig.Settings.ConnectionStringOptima, False, AppConfig.Settings.SqlConnectionDebug, "")
        Dim Szukaj As Boolean = True
        Dim dt As New DataTable
        ' Start the string fields as empty strings, so fields that no step fills come back as ""
        ' rather than Nothing.
        Dim DaneKontaktowe As New FindContacInOptimaStr With {.OptAkronim = "", .OptNIP = "", .OptUUID = ""}
        Debug.WriteLine("Rozpoczynamy wyszukanie kontrahenta o nazwie:" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL)


        ' The cache loads lazily only while it is empty, so an empty saved table is reloaded on
        ' every call. _contactCache must already be an instance or Rows.Count throws.
        If _contactCache.Rows.Count = 0 Then
            _contactCache = TableFactory.LoadContacts(False)
        End If



        If _contactCache.Rows.Count > 0 Then
            Dim dt1 As DataTable
            Try
                ' Quotes are doubled inside the filter. When nothing matches, CopyToDataTable
                ' throws InvalidOperationException, and the empty Catch turns that, like any query
                ' failure here, into a fall-through to the Kod lookup.
                dt1 = _contactCache.Select("CDNKntObiektID='" & PCMID.Replace("'", "''") & "' and CDNFmwID='" & StationKod.Replace("'", "''") & "'").CopyToDataTable
                If dt1.Rows.Count > 0 Then

                    ' The cached KntId is the contact's GIDNumer in the database, and only the
                    ' first matching cache row is used.
                    dt = sOptima.querryDataTable("select Akronim,UNIP,GIDNumer,Kod from CDN.Kontrahenci where GIDNumer=" & dt1.Rows(0)("KntId").ToString)
                    If dt.Rows.Count > 0 Then
                        DaneKontaktowe.OptFound = True
                        DaneKontaktowe.OptAkronim = IIf(IsDBNull(dt.Rows(0)("Akronim")), "", dt.Rows(0)("Akronim").ToString)
                        DaneKontaktowe.OptUUID = IIf(IsDBNull(dt.Rows(0)("Kod")), "", dt.Rows(0)("Kod").ToString)
                        Console.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow o id:" + PCMID + " GUID=" + optimaGID)
                        Debug.WriteLine("Rozpoczynamy wyszukanie kontrahenta o nazwie:" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL + " znaleziony Guid:" + DaneKontaktowe.OptUUID)
                        Szukaj = False
                        Return DaneKontaktowe
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
        ' Second step: an exact match on Kod against optimaGID. A hit returns at once with Akronim
        ' and Kod filled but OptNIP left empty.
        dt = sOptima.querryDataTable("select Akronim,UNIP,Kod from CDN.Kontrahenci where Kod='" + optimaGID.Replace("'", "''") + "'")
        If dt.Rows.Count > 0 Then
            DaneKontaktowe.OptFound = True
            DaneKontaktowe.OptAkronim = IIf(IsDBNull(dt.Rows(0)("Akronim")), "", dt.Rows(0)("Akronim").ToString)
            DaneKontaktowe.OptUUID = IIf(IsDBNull(dt.Rows(0)("Kod")), "", dt.Rows(0)("Kod").ToString)
            Console.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow o id:" + PCMID + " GUID=" + optimaGID)
            Debug.WriteLine("Rozpoczynamy wyszukanie kontrahenta o nazwie:" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL + " znaleziony Guid:" + DaneKontaktowe.OptUUID)
            Szukaj = False
            Return DaneKontaktowe
        End If


        ' Reaching here means dt is empty and Szukaj is still True, so only the PESEL length
        ' decides. A 4-character PESEL skips this step, and 11 characters run it. Only rows with
        ' dostep=0 are searched, and rows with Status 1 or 3 only when NipOnlyActiveContacts is
        ' set.
        If dt.Rows.Count = 0 And PESEL.Length > 4 And Szukaj Then
            dt = sOptima.querryDataTable("select Akronim,UNIP,Kod from CDN.Kontrahenci where dostep=0 and PESEL='" + PESEL.Replace("'", "''") + "'" & IIf(AppConfig.Settings.NipOnlyActiveContacts, " and Status in(1,3)", ""))
            If dt.Rows.Count > 0 Then
                Debug.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow")
                ' A PESEL hit fills only OptAkronim; OptUUID stays "".
                DaneKontaktowe.OptAkronim = dt.Rows(0)("Akronim").ToString
                Szukaj = False
            End If
            If Not (dt.Rows.Count > 0) Then
                ' Each unmatched PESEL is recorded once.
                If Not _unmatchedPesels.Contains(PESEL) Then
                    _unmatchedPesels.Add(PESEL)
                End If
            End If
        End If

        ' Runs only when the PESEL step found nothing or was skipped, and NIP has more than 3
        ' characters. Dashes are stripped before comparing with UNIP, so "123-456-32-18" is
        ' searched as "1234563218".
        If dt.Rows.Count = 0 And NIP.Length > 3 And Szukaj Then

            dt = sOptima.querryDataTable("select * from CDN.Kontrahenci where UNIP='" + NIP.Replace("-", "").Replace("'", "''") + "'" & IIf(AppConfig.Settings.NipOnlyActiveContacts, " and Status in(1,3)", ""))
            _logger.dodaj("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow o numerze NIP:" + NIP + " NIP:" + NIP)
            If dt.Rows.Count > 0 Then
                ' A single match fills only OptAkronim.
                If dt.Rows.Count < 2 Then
                    DaneKontaktowe.OptAkronim = dt.Rows(dt.Rows.Count - 1)("Akronim").ToString
                ElseIf AppConfig.Settings.ExportContactSelectDouble Then
                    ' With several matches and ExportContactSelectDouble set, the user picks one.
                    ' If the dialog is not confirmed, no field is set, but Szukaj is still cleared
                    ' below, so the result reports found with empty fields.
                    Dim ContactSelect As New frmContactSelect(dt, String.Empty)
                    ContactSelect.Text = "Wybierz kontrahnta o PCMID=" + PCMID + " Nazwa" + Nazwa + " NIP:" + NIP
                    If ContactSelect.ShowDialog = DialogResult.OK Then
                        ' When SavePair is set, the chosen pairing is added to the cache and saved
                        ' unless the PCMID/station pair is already present, so later calls hit the
                        ' cache step. The Rows.Add values must follow the column order of the
                        ' table from TableFactory.LoadContacts.
                        If ContactSelect.SavePair = True Then
                            Dim selectedContact As Integer = ContactSelect.SelectedId
                            For Each row As DataRow In dt.Rows
                                ' Late-bound comparison of the GIDNumer cell with the selected
                                ' Integer id.
                                If row("GIDNumer") = selectedContact Then
                                    DaneKontaktowe.OptAkronim = row("Akronim").ToString
                                    DaneKontaktowe.OptFound = True
                                    DaneKontaktowe.OptUUID = row("Kod").ToString
                                    DaneKontaktowe.OptNIP = row("UNIP").ToString
                                    If _contactCache.Select("CDNKntObiektID='" & PCMID.Replace("'", "''") & "' and CDNFmwID='" & StationKod.Replace("'", "''") & "'").Length > 0 Then
                                    Else
                                        _contactCache.Rows.Add(DaneKontaktowe.OptUUID, StationKod, selectedContact, PCMID, Nazwa, DaneKontaktowe.OptAkronim, NIP, True)
                                        TableFactory.SaveContacts(_contactCache)
                                    End If
                                End If
                            Next
                        Else
                            Dim selectedContact As Integer = ContactSelect.SelectedId
                            For Each row As DataRow In dt.Rows
                                If row("GIDNumer") = selectedContact Then
                                    DaneKontaktowe.OptAkronim = row("Akronim").ToString
                                    DaneKontaktowe.OptFound = True
                                    DaneKontaktowe.OptUUID = row("Kod").ToString
                                    DaneKontaktowe.OptNIP = row("UNIP").ToString

                                End If
                            Next

                        End If
                    End If
                ElseIf AppConfig.Settings.ExportContactShowDubledInfo Then
                    Dim dbg As String = "Znaleziono " & dt.Rows.Count & " kontrahentow"
                    _logger.dodaj("Znaleziono więcej niż jeden kontrahent o poszukiwanch daych Nazwa=" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL + " PCMID:" + PCMID)
                    If AppConfig.Settings.ExportContactShowDubledInfo Then
                        For Each rowt As DataRow In dt.Rows
                            dbg = dbg + vbNewLine + "PCMID=" + rowt("CDNKntUserId").ToString + " Opti-nazwa:" + rowt("Akronim").ToString
                            _logger.dodaj("Dodatkowe info ID=" + rowt("GIDNumer").ToString + " PCMID=" + rowt("CDNKntUserId").ToString + " Opti-nazwa:" + rowt("Akronim").ToString + " NIP:" + rowt("UNIP").ToString)
                        Next
                        BackgroundWorkerExport.ReportProgress(-1, dbg)
                    End If

                Else
                    ' With no selection or reporting option set, the last returned row wins for
                    ' Akronim, Kod and UNIP.
                    _logger.dodaj("Znaleziono więcej niż jeden kontrahent o poszukiwanch daych Nazwa=" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL + " PCMID:" + PCMID)
                    DaneKontaktowe.OptAkronim = dt.Rows(dt.Rows.Count - 1)("Akronim").ToString
                    DaneKontaktowe.OptUUID = dt.Rows(dt.Rows.Count - 1)("Kod").ToString
                    DaneKontaktowe.OptNIP = dt.Rows(dt.Rows.Count - 1)("UNIP").ToString
                    _logger.dodaj("Ustawiamy kontrahenta " + Nazwa + " na GUID:" + DaneKontaktowe.OptUUID + " PESEL:" + PESEL + " PCMID:" + PCMID)
                End If

                Szukaj = False
                Console.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow")
            End If

            If Not (dt.Rows.Count > 0) Then
                ' Each NIP that matched nothing is queued once.
                If Not _contactsToSync.Contains(NIP) Then
                    _contactsToSync.Add(NIP)
                End If
            End If
        End If

        ' Last resort when no step matched. It repeats the Kod lookup and, failing that, builds
        ' the result from optimaGID and the sanitized Nazwa. The same result is given on the first
        ' and on later calls for a PCMID; the first call only adds the PCMID to _exportedItems. An
        ' empty PCMID leaves Szukaj True, so OptFound ends False.
        If Szukaj Then
            dt = sOptima.querryDataTable("select Akronim,UNIP,Kod from CDN.Kontrahenci where Kod='" + optimaGID.Replace("'", "''") + "'")
            If dt.Rows.Count > 0 Then
                DaneKontaktowe.OptAkronim = IIf(IsDBNull(dt.Rows(0)("Akronim")), "", dt.Rows(0)("Akronim").ToString)
                DaneKontaktowe.OptUUID = IIf(IsDBNull(dt.Rows(0)("Kod")), "", dt.Rows(0)("Kod").ToString)
                Console.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow o id:" + PCMID + " GUID=" + optimaGID)
                Debug.WriteLine("Rozpoczynamy wyszukanie kontrahenta o nazwie:" + Nazwa + " NIP:" + NIP + " PESEL:" + PESEL + " znaleziony Guid:" + DaneKontaktowe.OptUUID)
                Szukaj = False
            Else
                If Not _exportedItems.Contains(PCMID) And PCMID.Length > 0 Then
                    _exportedItems.Add(PCMID)
                    DaneKontaktowe.OptUUID = optimaGID
                    DaneKontaktowe.OptAkronim = TableFactory.Sanitize(Nazwa)
                    DaneKontaktowe.OptFound = True
                    Szukaj = False
                ElseIf _exportedItems.Contains(PCMID) And PCMID.Length > 0 Then
                    DaneKontaktowe.OptUUID = optimaGID
                    DaneKontaktowe.OptAkronim = TableFactory.Sanitize(Nazwa)
                    DaneKontaktowe.OptFound = True
                    Szukaj = False
                End If

            End If
            Console.WriteLine("Znaleziono " + dt.Rows.Count.ToString + " kontrahentow na powyzsze dane:" + DaneKontaktowe.OptAkronim)
        End If

        ' This overrides every earlier OptFound assignment, so a Kod retry hit above is also
        ' reported as found.
        If Szukaj = False Then
            DaneKontaktowe.OptFound = True
            Return DaneKontaktowe
        Else
            DaneKontaktowe.OptFound = False
            Return DaneKontaktowe
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the label from scratch: one line per currency row with its document count and
    ''' summed value. Corr is not shown.
    ''' </summary>
    Private Function UpdateDocsCountLabel()
        LblDocsCount.Text = "Podsumowanie:"
        For Each row In _docsSummary.Rows
            LblDocsCount.Text = LblDocsCount.Text + vbNewLine + "Waluta:" + row("Code").ToString + " ilość dokumentów:" & row("Qty") & " na sume wartosci:" & row("Suma")
        Next
    End Function

    ''' <summary>
    ''' Replaces any previous table, so all running totals restart from zero. Corr counts correction
    ''' documents within Qty.
    ''' </summary>
    Private Function InitDocsSummaryTable()
        _docsSummary = New DataTable
        _docsSummary.Columns.Add("Code", GetType(String))
        _docsSummary.Columns.Add("Qty", GetType(Integer))
        _docsSummary.Columns.Add("Corr", GetType(Integer))
        _docsSummary.Columns.Add("Suma", GetType(Decimal))
        Return True
    End Function

    ''' <summary>
    ''' Adds to the row whose Code matches, or creates a row with Qty 1. For example, ("PLN", 100)
    ''' then ("PLN", 50, True) gives Qty 2, Suma 150, Corr 1.
    ''' </summary>
    Private Function AddDocsSummaryEntry(Code As String, suma As Decimal, Optional korekta As Boolean = False) As Boolean
        Try
            Dim added As Boolean = False
            For Each row As DataRow In _docsSummary.Rows
                If row("Code").ToString = Code Then
                    ' Late-bound arithmetic on the cell values, relying on the Integer and Decimal
                    ' column types set in InitDocsSummaryTable.
                    row("Qty") = row("Qty") + 1
                    row("Suma") = row("Suma") + suma
                    If korekta Then
                        row("Corr") = row("Corr") + 1
                    End If
                    added = True
                End If
            Next
            If Not added Then
                _docsSummary.Rows.Add(Code, 1, 0, suma)
            End If
        Catch ex As Exception
            ' Any failure, such as _docsSummary not yet created, is reported as False instead of
            ' being thrown.
            Return False
        End Try
        Return True
    End Function


End Class
End Namespace
