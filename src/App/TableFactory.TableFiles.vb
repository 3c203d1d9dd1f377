Namespace App
Partial Module TableFactory
    Private StationsFilePath As String = My.Application.Info.DirectoryPath & "\dtmagazyn.xml"
    Private SettlementFilePath As String = My.Application.Info.DirectoryPath & "\stacja_rozlicz.xml"
    Private ContactPairsFilePath As String = My.Application.Info.DirectoryPath & "\contactidpair.xml"
    Private MappingFilePath As String = My.Application.Info.DirectoryPath & "\mapping.xml"

    ''' <summary>
    ''' The "not assigned" entry that the import window puts first in each column list.
    ''' </summary>
    Public Const NieokreslonyText As String = "Nieokreślony"

    ''' <summary>
    ''' Returns the table kept in the file. With no file yet, the given empty table is written there and returned.
    ''' DeleteXMl deletes the file first, so the empty table comes back.
    ''' </summary>
    Private Function LoadTableFile(ByVal filePath As String, ByVal DeleteXMl As Boolean, ByVal emptyTable As DataTable) As DataTable
        Try
            If DeleteXMl = True Then IO.File.Delete(filePath)
        Catch ex As Exception : MessageBox.Show("Errr delete XML " & filePath)
        End Try
        If IO.File.Exists(filePath) Then
            Return _xmlTableStore.DataTableFromXmlFile(filePath, "")
        End If
        _xmlTableStore.DataTableToXmlFile(filePath, emptyTable, "")
        Return emptyTable
    End Function

    ''' <summary>
    ''' The stations that the Connections tab edits. MsSqlConnectionString holds each station's connection string
    ''' encrypted; the station code and the active flag are the columns the payment sync reads.
    ''' </summary>
    Function getDtMagazyn(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Dim retTable As New DataTable("Magazyn")
        retTable.Columns.Add(StringResources.GetString(17763), GetType(String))
        retTable.Columns.Add(StringResources.GetString(18109), GetType(Boolean))
        retTable.Columns.Add("MsSqlConnectionString", GetType(String))
        Return LoadTableFile(StationsFilePath, DeleteXMl, retTable)
    End Function

    Function LoadConnectionsTable(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Return getDtMagazyn(DeleteXMl)
    End Function

    Function SaveDtMagazyn(ByVal data As DataTable) As Object
        Return _xmlTableStore.DataTableToXmlFile(StationsFilePath, data, "")
    End Function

    ''' <summary>
    ''' The stations' settlement table: for a station, register and value, the payment type to use. It is
    ''' edited in its file.
    ''' </summary>
    Function LoadTableStacja_rozlicz(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Dim retTable As New DataTable("Stacja_rozlicz")
        retTable.Columns.Add(StringResources.GetString(17763), GetType(String))
        retTable.Columns.Add(StringResources.GetString(17770), GetType(String))
        retTable.Columns.Add(StringResources.GetString(18286), GetType(String))
        retTable.Columns.Add(StringResources.GetString(14535), GetType(String))
        retTable.Columns.Add(StringResources.GetString(18299), GetType(String))
        Return LoadTableFile(SettlementFilePath, DeleteXMl, retTable)
    End Function

    ''' <summary>
    ''' The saved contact pairs: a PCM contact (CDNKntObiektID) of a station (CDNFmwID) paired with the Optima
    ''' contact KntId. Rows are added by position in this column order.
    ''' </summary>
    Function LoadContacts(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Dim retTable As New DataTable("ContactIdPair")
        retTable.Columns.Add("GUID", GetType(String))
        retTable.Columns.Add("CDNFmwID", GetType(String))
        retTable.Columns.Add("KntId", GetType(Integer))
        retTable.Columns.Add("CDNKntObiektID", GetType(String))
        retTable.Columns.Add("Nazwa", GetType(String))
        retTable.Columns.Add("Akronim", GetType(String))
        retTable.Columns.Add("NIP", GetType(String))
        retTable.Columns.Add("Aktywny", GetType(Boolean))
        Return LoadTableFile(ContactPairsFilePath, DeleteXMl, retTable)
    End Function

    Function getDtToSyncContactIdPair(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Return LoadContacts(DeleteXMl)
    End Function

    Sub SaveContacts(ByVal data As DataTable)
        _xmlTableStore.DataTableToXmlFile(ContactPairsFilePath, data, "")
    End Sub

    ''' <summary>
    ''' The contact pairs as the contacts window reads them: the Optima id KntId and the PCM id KontrahId.
    ''' </summary>
    Function CreateDtRoznica(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Dim retTable As DataTable = LoadContacts(DeleteXMl).DefaultView.ToTable(False, "KntId", "CDNKntObiektID")
        retTable.Columns("CDNKntObiektID").ColumnName = "KontrahId"
        Return retTable
    End Function

    ''' <summary>
    ''' The import mappings: per sheet key (mapping_code), which sheet column fills which field. Rows are added
    ''' by position in this column order.
    ''' </summary>
    Function GetMappingTable(Optional ByVal DeleteXMl As Boolean = False) As DataTable
        Dim retTable As New DataTable("Mapping")
        retTable.Columns.Add("mapping_code", GetType(String))
        retTable.Columns.Add("mapping_name", GetType(String))
        retTable.Columns.Add("mapping_column", GetType(String))
        retTable.Columns.Add("mapping_registry", GetType(String))
        retTable.Columns.Add("mapping_registry_sub", GetType(String))
        retTable.Columns.Add("mapping_control", GetType(String))
        retTable.Columns.Add("mapping_definition", GetType(String))
        Return LoadTableFile(MappingFilePath, DeleteXMl, retTable)
    End Function

    Function SaveMappingTable(ByVal data As DataTable) As Object
        Return _xmlTableStore.DataTableToXmlFile(MappingFilePath, data, "")
    End Function

    ''' <summary>
    ''' The document number trimmed. A number with no letter or digit, that is empty or only a correction
    ''' mark, gives an empty string.
    ''' </summary>
    Function NormalizeDocumentNumber(ByVal number As String) As String
        number = If(number, String.Empty).Trim
        If Not number.Any(Function(c) Char.IsLetterOrDigit(c)) Then Return String.Empty
        Return number
    End Function

    ''' <summary>
    ''' An empty table of the maps' four columns. The tables below have no rows of their own.
    ''' </summary>
    Private Function CreateEmptyMapTable(ByVal name As String) As DataTable
        Dim t As New DataTable(name)
        t.Columns.Add(StringResources.GetString(8592), GetType(String))
        t.Columns.Add(StringResources.GetString(19433), GetType(String))
        t.Columns.Add(StringResources.GetString(19448), GetType(String))
        t.Columns.Add(StringResources.GetString(14535), GetType(String))
        Return t
    End Function

    Function CreateRvzPosTable() As DataTable
        Return CreateEmptyMapTable("RVZ POS")
    End Function

    Function CreateEdpMainTable() As DataTable
        Return CreateEmptyMapTable("EDP MAIN")
    End Function

    Function CreateEdpPosTable() As DataTable
        Return CreateEmptyMapTable("EDP POS")
    End Function

    Function BuildContactTable() As DataTable
        Return CreateEmptyMapTable("KONTRAHENCI")
    End Function

    Function BuildContactAddressTable() As DataTable
        Return CreateEmptyMapTable("KontrahenciAdr")
    End Function
End Module
End Namespace
