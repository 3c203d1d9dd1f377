' Builds small in-memory DataTables whose rows describe form fields as COLUMNNAME, DESCRIPTION,
' DEFAULT and LABEL, some with binding columns added, and offers FindValue to pick one cell out of
' such a table by key. Other helpers read outside data: register numbers come from the rows of
' LoadDocumentTypeTable, and single uppercased values come from VS42_CR_IMPORT_VIEW through a new
' connector per call, with any query failure turned into an empty string. DataSetToFormattedXml
' re-emits a data set's XML node by node so chosen elements get CDATA text.
Imports System.IO
Imports System.Xml

Namespace App
Partial Module TableFactory
    ''' <summary>
    ''' Declared As Object although the value is a DataTable, so callers must cast before using
    ''' table members; the table is unnamed and every DEFAULT is empty.
    ''' </summary>
    Function CreateSeedTable() As Object

        Dim dt As New DataTable
        dt.Columns.Add("COLUMNNAME", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))
        dt.Columns.Add("DEFAULT", GetType(String))
        dt.Columns.Add("LABEL", GetType(String))

        dt.Rows.Add("VA_DATE_DOK", "DATA DOKUMENTU", "", "DATA")
        dt.Rows.Add("VA_NR_DOK", "NUMER NA DOKUMENCIE", "", "NUMER")
        dt.Rows.Add("VA_STAN", "STAN KONTA", "", "STAN")
        dt.Rows.Add("VA_KARTA", "REJ-KARTA", "", "REJ-KARTA")
        dt.Rows.Add("VA_URZAD", "KOD URZĘDU", "", "KOD URZĘDU")
        dt.Rows.Add("CK_CECHA_LIST", "CECHA LISTY", "", "CECHA LISTY")
        dt.Rows.Add("VA_SPOSOB_PLAT", "TYP WPŁATY", "", "TYP WPŁATY")
        dt.Rows.Add("CK_TPLATN_NAZWA_1", "IMIĘ PŁATNIKA", "", "IMIĘ")
        dt.Rows.Add("CK_TPLATN_NAZWA_2", "NAZWISKO PŁATNIKA", "", "NAZWISKO")
        dt.Rows.Add("D_PESEL", "PESEL PŁATNIKA", "", "PESEL")
        dt.Rows.Add("VA_TYP_ID", "TYP ID PŁATNIKA", "", "TYP ID")
        dt.Rows.Add("VA_NR_ID_PLATNIKA", "N-R ID PŁATNIKA", "", "ID")
        dt.Rows.Add("VA_REGON_PLATNIKA", "REGON PŁATNIKA", "", "REGON")
        dt.Rows.Add("CK_TPLATN_ULICA", "ULICA PŁATNIKA", "", "ULICA")
        dt.Rows.Add("CK_TPLATN_NUMER", "NUMER DOMU PŁATNIKA", "", "NR. DOMU")
        dt.Rows.Add("CK_TPLATN_NR_LOK", "NUMER LOKALU PŁATNIKA", "", "NR. LOK")
        dt.Rows.Add("CK_TPLATN_KOD", "KOD POCZTOWY PŁATNIKA", "", "KOD POCZTOWY")
        dt.Rows.Add("CK_TPLATN_MIEJSC", "MIEJSCOWOŚC PŁATNIKA", "", "MIASTO")
        dt.Rows.Add("CK_TPLATN_PANSTWO", "PAŃSTWO PŁATNIKA", "", "PAŃSTWO")
        dt.Rows.Add("CK_TRYB_PLATN", "TRYB PŁATNOŚCI", "", "TRYB PŁATNOŚCI")
        dt.Rows.Add("CK_NR_RACH", "NUMER RACHUNKU PŁATNIKA BANKOWEGO", "", "NR BANK.")

        Return dt

    End Function

    Function CreateViewFieldBindingTable() As DataTable

        Dim dt As New DataTable("VIEW_FIELD_BINDING")
        dt.Columns.Add("COLUMNNAME", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))
        dt.Columns.Add("DEFAULT", GetType(String))
        dt.Columns.Add("LABEL", GetType(String))
        dt.Columns.Add("VALUE_BINDINGPATH", GetType(String))
        dt.Columns.Add("VALUE_BINDABLE", GetType(Boolean))

        ' VALUE_BINDINGPATH differs from COLUMNNAME in some rows, such as FORMATTEDDATE for
        ' VA_DATE_DOK, and VALUE_BINDABLE is False for all four rows.
        dt.Rows.Add("VA_DATE_DOK", "DATA DOKUMENTU", "", "", "FORMATTEDDATE", False)
        dt.Rows.Add("VA_NR_DOK", "NUMER DOKUMENTU", "", "", "VA_NR_DOK", False)
        ' This row and the next share COLUMNNAME CK_TPLATN_NAZWA_1, so FindValue keyed on
        ' COLUMNNAME returns only this first row, with binding path APPROVEDNAME.
        dt.Rows.Add("CK_TPLATN_NAZWA_1", "DOBRA NAZWA PŁATNIKA", "", "", "APPROVEDNAME", False)
        dt.Rows.Add("CK_TPLATN_NAZWA_1", "NAZWA PŁATNIKA /NIE TYKAĆ/", "", "", "CK_TPLATN_NAZWA_1", False)

        Return dt

    End Function

    Function CreateLookupTable() As DataTable

        Dim dt As New DataTable
        dt.Columns.Add("COLUMNNAME", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))
        dt.Columns.Add("DEFAULT", GetType(String))
        dt.Columns.Add("LABEL", GetType(String))

        ' In this table LABEL is not always display text: CMD01 packs two comma-separated parts
        ' and LGRID holds a SQL query, so code reading LABEL must expect those forms.
        dt.Rows.Add("LABEL01", "LABEL DO WPROWADZENIA ODBIORCY NA FAKTURZE", "", "ODBIORCA FAKTURY")
        dt.Rows.Add("LABEL02", "1 LINIA NAZWA ODBIORCY", "", "")
        dt.Rows.Add("LABEL03", "2 LINIA NUMERU", "", "")
        dt.Rows.Add("COMBO", "TEST FIELD COMBO", "IMIĘ PŁATNIKA", "IMIĘ")
        dt.Rows.Add("LABEL04", "PRZYCISK DO ODSWIEŻENIA SPRWDZONEGO ODBIORCY NA PODSTAWIE PODANEGO POD-NR", "", "")
        dt.Rows.Add("CMD01", "ZAMIEŃ PODANY NUMER NA GARDERO", "", "CMD_CHANGE_NR_SYG,*Skrypty\ZAMIANA_NR_NA_SYG.py")
        dt.Rows.Add("LABEL05", "OD PLATNIKA", "", "")
        dt.Rows.Add("WORLD", "ZARŁĄCZ PLIK ODBIORCARUIL (.CSV .EXCEL)", "REQ.CSV", "")
        dt.Rows.Add("LGRID", "DANE PLATNIKA", "", "SELECT * FROM NC_BACKUP_IDX WHERE NC_TYP = 'PLATNIKI_RUIL'")

        Return dt

    End Function

    Function CreateBankImportRuilTable() As DataTable

        Dim dt As New DataTable("BANK_IMPORT_RUIL")
        dt.Columns.Add("COLUMNNAME", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))
        dt.Columns.Add("DEFAULT", GetType(String))
        dt.Columns.Add("LABEL", GetType(String))
        dt.Columns.Add("VALUE", GetType(String))
        dt.Columns.Add("VALUE_BINDABLE", GetType(Boolean))

        ' VALUE is a string "0", not a number, and this is the only row, marked bindable.
        dt.Rows.Add("VA_COMBO_REJESTR", "REJESTR WPŁATY", "", "", "0", True)

        Return dt

    End Function


    ''' <summary>
    ''' Returns column valueColumn of the first row whose column keyColumn equals keyValue. Empty
    ''' string means no table, no match or an empty value alike.
    ''' </summary>
    Public Function FindValue(keyColumn As String, valueColumn As String, keyValue As String, table As DataTable) As String

        ' A keyColumn or valueColumn missing from a non-empty table makes the row indexer throw
        ' instead of returning empty.
        If IsNothing(table) Then Return String.Empty

        For Each r As DataRow In table.Rows
            ' The comparison is on late-bound Object values, and the loop stops at the first
            ' match, so later duplicate keys are never seen.
            If r(keyColumn) = keyValue Then
                Return r(valueColumn).ToString
            End If

        Next

        Return String.Empty

    End Function

    Function GetRegisterNumbersByKind(kind As Level) As List(Of String)

        Dim ruilNumbers As New List(Of String)
        Dim agentNumbers As New List(Of String)
        Dim seniorNumbers As New List(Of String)
        Dim poiNumbers As New List(Of String)

        ' A fresh table is loaded and all four lists are filled on every call, whichever kind is
        ' asked for.
        For Each r As DataRow In LoadDocumentTypeTable(False).Rows

            ' DBNull in any flag column is read as False, so a row with no flags set lands in no
            ' list.
            Dim cplc As Boolean = Convert.ToBoolean(IIf(IsDBNull(r("VA_CPLC")), False, r("VA_CPLC")))

            ' The ElseIf chain puts each row in at most one list by priority agent, RUIL, senior,
            ' POI; a row with both VA_AGENT and VA_RUIL true goes only to the agent list.
            If Convert.ToBoolean(IIf(IsDBNull(r("VA_AGENT")), False, r("VA_AGENT"))) Then

                ' Numbers are wrapped in single quotes, so NC_NR 123 is stored as '123', ready to
                ' be joined into a quoted value list.
                If cplc Then agentNumbers.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_RUIL")), False, r("VA_RUIL"))) Then

                If cplc Then ruilNumbers.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_SENIOR")), False, r("VA_SENIOR"))) Then

                If cplc Then seniorNumbers.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_POI")), False, r("VA_POI"))) Then

                If cplc Then poiNumbers.Add("'" & r("NC_NR").ToString & "'")

            End If
        Next

        Select Case kind

            Case Level.Level3
                Return poiNumbers

            Case Level.Level2
                Return seniorNumbers

            Case Level.Level1
                Return ruilNumbers

            Case Level.Level0
                Return agentNumbers

            ' Level4 has no branch of its own and falls through, like any value not listed, to the
            ' empty list below.
            Case Level.Level4

        End Select

        Return New List(Of String)

    End Function

    Function QueryFirstCellUpper() As String


        ' The connector is built outside the Try, so a failure in its constructor propagates
        ' instead of giving an empty string.
        Dim connector As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringGardero, False, False, "")

        Try
            Dim txt As String
            ' Only the first cell of the first row is used; an empty result makes Rows(0) throw,
            ' which the Catch turns into an empty string, the same as a failed query or an empty
            ' value.
            txt = connector.querryDataTable("SELECT  CK_TRYB_PLATN FROM  VS42_CR_IMPORT_VIEW").Rows(0).Item(0).ToString.ToUpper
            connector = Nothing
            Return txt
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    Function QueryFirstCellFor(columnName As String) As String


        Dim connector As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringGardero, False, False, "")

        Try
            Dim txt As String
            ' The column name is bracket-quoted with each ] doubled, so a]b becomes [a]]b];
            ' Nothing becomes [] and fails into the empty string. The range bounds are string
            ' literals, so whether the test is textual or numeric depends on the column's type in
            ' the view, and without ORDER BY the row that comes first is not fixed.
            txt = connector.querryDataTable("SELECT  [" & If(columnName, "").Replace("]", "]]") & "] FROM  VS42_CR_IMPORT_VIEW  WHERE VA_NR_DOK > '5000000000' AND VA_NR_DOK < '5999999999'").Rows(0).Item(0).ToString.ToUpper
            connector = Nothing
            Return txt
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Renders a data set as indented XML, writing text of the elements named in cdataElementNames
    ''' as CDATA. On any failure inside the Try the exception message is returned in place of the
    ''' XML.
    ''' </summary>
    Function DataSetToFormattedXml(dataSet As DataSet, cdataElementNames() As String) As String

        Dim reader As XmlValidatingReader = Nothing
        Dim writer As XmlTextWriter = Nothing
        Dim sw As StringWriter = Nothing

        ' BinarySearch below needs cdataElementNames sorted with the same default comparer, so this
        ' sorts the caller's array in place. A cdataElementNames of Nothing throws here, outside the
        ' Try.
        Array.Sort(cdataElementNames)
        Try
            ' The reader parses the string from GetXml rather than a file, with
            ' XmlNodeType.Document requiring a complete document.
            reader = New XmlValidatingReader(dataSet.GetXml(), XmlNodeType.Document, Nothing)
            sw = New StringWriter
            writer = New XmlTextWriter(sw)
            writer.Formatting = Formatting.Indented
            reader.ValidationType = ValidationType.Schema
            reader.EntityHandling = EntityHandling.ExpandCharEntities
            Dim elementName As String = String.Empty
            While reader.Read
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        ' elementName keeps the most recently opened element, so a text node is
                        ' matched against the innermost element started before it.
                        elementName = reader.Name
                        Dim isEmpty As Boolean = reader.IsEmptyElement
                        writer.WriteStartElement(elementName)
                        ' Attributes are copied by name and value onto the element just started,
                        ' before any child content is written.
                        While reader.MoveToNextAttribute
                            writer.WriteAttributeString(reader.Name, reader.Value)
                        End While
                        ' An empty element, such as an empty string value, has no end node to
                        ' close it.
                        If isEmpty Then writer.WriteEndElement()
                    Case XmlNodeType.Text

                        ' With an empty cdataElementNames the second test fails, so every text node is written as
                        ' CDATA.
                        If Array.BinarySearch(cdataElementNames, elementName) < 0 AndAlso cdataElementNames.Length > 0 Then
                            writer.WriteString(reader.Value)
                        Else
                            writer.WriteCData(reader.Value)
                        End If

                    Case XmlNodeType.EndElement
                        ' Node types other than element, text and end element, such as whitespace
                        ' or comments, are dropped, and the writer's own indentation replaces
                        ' layout.
                        writer.WriteEndElement()
                End Select

            End While

        Catch ex As Exception
            Return ex.Message
        Finally
            reader.Close()
            writer.Close()
        End Try

        ' The text is read only after Finally has closed the writer, which flushes everything
        ' written into sw.
        Return sw.ToString

    End Function

End Module
End Namespace
