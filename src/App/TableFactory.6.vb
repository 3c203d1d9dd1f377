Imports System.IO
Imports System.Xml

Namespace App
Partial Module TableFactory
    Function CreateSeedTable() As Object

        Dim dt As New DataTable
        dt.Columns.Add("COLUMNNAME", GetType(String))
        dt.Columns.Add("DESCRIPTION", GetType(String))
        dt.Columns.Add("DEFAULT", GetType(String))
        dt.Columns.Add("LABEL", GetType(String))

        ' Values are positional and follow the column order above.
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

        dt.Rows.Add("VA_DATE_DOK", "DATA DOKUMENTU", "", "", "FORMATTEDDATE", False)
        dt.Rows.Add("VA_NR_DOK", "NUMER DOKUMENTU", "", "", "VA_NR_DOK", False)
        ' CK_TPLATN_NAZWA_1 appears twice; a lookup by COLUMNNAME finds only this first row.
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

        dt.Rows.Add("LABEL01", "LABEL DO WPROWADZENIA ODBIORCY NA FAKTURZE", "", "ODBIORCA FAKTURY")
        dt.Rows.Add("LABEL02", "1 LINIA NAZWA ODBIORCY", "", "")
        dt.Rows.Add("LABEL03", "2 LINIA NUMERU", "", "")
        dt.Rows.Add("COMBO", "TEST FIELD COMBO", "IMIĘ PŁATNIKA", "IMIĘ")
        dt.Rows.Add("LABEL04", "PRZYCISK DO ODSWIEŻENIA SPRWDZONEGO ODBIORCY NA PODSTAWIE PODANEGO POD-NR", "", "")
        ' LABEL here carries a command name and a script path separated by a comma.
        dt.Rows.Add("CMD01", "ZAMIEŃ PODANY NUMER NA GARDERO", "", "CMD_CHANGE_NR_SYG,*Skrypty\ZAMIANA_NR_NA_SYG.py")
        dt.Rows.Add("LABEL05", "OD PLATNIKA", "", "")
        dt.Rows.Add("WORLD", "ZARŁĄCZ PLIK ODBIORCARUIL (.CSV .EXCEL)", "REQ.CSV", "")
        ' For this row LABEL holds the query for the grid.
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

        dt.Rows.Add("VA_COMBO_REJESTR", "REJESTR WPŁATY", "", "", "0", True)

        Return dt

    End Function


    ''' <summary>
    ''' Returns column b of the first row whose column a equals c. Empty string means no table, no
    ''' match or an empty value alike.
    ''' </summary>
    Public Function FindValue(a As String, b As String, c As String, d As DataTable) As String

        If IsNothing(d) Then Return String.Empty

        For Each r As DataRow In d.Rows
            If r(a) = c Then
                Return r(b).ToString
            End If

        Next

        Return String.Empty

    End Function

    ''' <summary>
    ''' Register numbers for one payment kind, each in single quotes, e.g. NC_NR 62 gives "'62'".
    ''' Level0 is agent, Level1 RUIL, Level2 senior, Level3 POI; Level4 and any other value give an
    ''' empty list.
    ''' </summary>
    Function GetRegisterNumbersByKind(a As Level) As List(Of String)

        Dim r62 As New List(Of String)
        Dim r64 As New List(Of String)
        Dim r11 As New List(Of String)
        Dim rr1 As New List(Of String)

        For Each r As DataRow In LoadDocumentTypeTable(False).Rows

            ' DBNull counts as False for every flag, and rows without VA_CPLC are never listed.
            Dim cplc As Boolean = Convert.ToBoolean(IIf(IsDBNull(r("VA_CPLC")), False, r("VA_CPLC")))

            ' Flags are tested in this order, so a row with several flags lands only in the first
            ' matching list.
            If Convert.ToBoolean(IIf(IsDBNull(r("VA_AGENT")), False, r("VA_AGENT"))) Then

                If cplc Then r64.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_RUIL")), False, r("VA_RUIL"))) Then

                If cplc Then r62.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_SENIOR")), False, r("VA_SENIOR"))) Then

                If cplc Then r11.Add("'" & r("NC_NR").ToString & "'")

            ElseIf Convert.ToBoolean(IIf(IsDBNull(r("VA_POI")), False, r("VA_POI"))) Then

                If cplc Then rr1.Add("'" & r("NC_NR").ToString & "'")

            End If
        Next

        Select Case a

            Case Level.Level3
                Return rr1

            Case Level.Level2
                Return r11

            Case Level.Level1
                Return r62

            Case Level.Level0
                Return r64

            Case Level.Level4

        End Select

        Return New List(Of String)

    End Function

    Function QueryFirstCellUpper() As String


        Dim my As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringGardero, False, False, "")

        Try
            Dim txt As String = ""
            ' Only the first row is read; an empty result or any database error returns an empty
            ' string.
            txt = my.querryDataTable("SELECT  CK_TRYB_PLATN FROM  VS42_CR_IMPORT_VIEW").Rows(0).Item(0).ToString.ToUpper
            my = Nothing
            Return txt
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    Function QueryFirstCellFor(a As String) As String


        Dim my As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringGardero, False, False, "")

        Try
            Dim txt As String = ""
            ' The column name is bracket-quoted with ] doubled so it cannot end the identifier;
            ' Nothing is treated as an empty name.
            txt = my.querryDataTable("SELECT  [" & If(a, "").Replace("]", "]]") & "] FROM  VS42_CR_IMPORT_VIEW  WHERE VA_NR_DOK > '5000000000' AND VA_NR_DOK < '5999999999'").Rows(0).Item(0).ToString.ToUpper
            my = Nothing
            Return txt
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Renders a data set as indented XML, writing text of the elements named in b as CDATA. On any
    ''' failure inside the Try the exception message is returned in place of the XML.
    ''' </summary>
    Function DataSetToFormattedXml(a As DataSet, b() As String) As String

        Dim xml_validator As XmlValidatingReader = Nothing
        Dim xml_wrt As XmlTextWriter = Nothing
        Dim sw As StringWriter = Nothing

        ' BinarySearch below needs b sorted with the same default comparer, so this sorts the
        ' caller's array in place. A b of Nothing throws here, outside the Try.
        Array.Sort(b)
        Try
            xml_validator = New XmlValidatingReader(a.GetXml(), XmlNodeType.Document, Nothing)
            sw = New StringWriter
            xml_wrt = New XmlTextWriter(sw)
            xml_wrt.Formatting = Formatting.Indented
            xml_validator.ValidationType = ValidationType.Schema
            ' Character entities are expanded on read, so WriteString escapes the text again and
            ' CDATA holds it literally.
            xml_validator.EntityHandling = EntityHandling.ExpandCharEntities
            ' Holds the most recently opened element, so text is matched against that element's
            ' name.
            Dim nd As String = String.Empty
            While xml_validator.Read
                Select Case xml_validator.NodeType
                    Case XmlNodeType.Element
                        nd = xml_validator.Name
                        Dim isEmpty As Boolean = xml_validator.IsEmptyElement
                        xml_wrt.WriteStartElement(nd)
                        ' Attributes are copied onto the element just opened, before any of its
                        ' text.
                        While xml_validator.MoveToNextAttribute
                            xml_wrt.WriteAttributeString(xml_validator.Name, xml_validator.Value)
                        End While
                        ' An empty element, such as an empty string value, has no end node to
                        ' close it.
                        If isEmpty Then xml_wrt.WriteEndElement()
                    Case XmlNodeType.Text

                        ' With an empty b the second test fails, so every text node is written as
                        ' CDATA.
                        If Array.BinarySearch(b, nd) < 0 AndAlso b.Length > 0 Then
                            xml_wrt.WriteString(xml_validator.Value)
                        Else
                            xml_wrt.WriteCData(xml_validator.Value)
                        End If

                    Case XmlNodeType.EndElement
                        xml_wrt.WriteEndElement()
                End Select

            End While

        Catch ex As Exception
            Return ex.Message
        Finally
            xml_validator.Close()
            xml_wrt.Close()
        End Try

        Return sw.ToString

    End Function

End Module
End Namespace
