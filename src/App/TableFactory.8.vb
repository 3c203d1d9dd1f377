Namespace App
Partial Module TableFactory
    ' PLACEHOLDERS - to be replaced under issue 5
    Public NieokreslonyText As String = ""
    Function getDtToSyncContactIdPair(Optional b As Boolean = False) As DataTable
    End Function
    Function SaveDtMagazyn(t As DataTable) As Object
    End Function
    Function getDtMagazyn(Optional b As Boolean = False) As DataTable
    End Function
    Function NormalizeDocumentNumber(s As String) As String
    End Function
    Function LoadTableStacja_rozlicz(Optional b As Boolean = False) As DataTable
    End Function
    Function LoadContacts(Optional b As Boolean = False) As DataTable
    End Function
    Sub CommitDataTable(t As DataTable)
    End Sub
    Function GetMappingTable(Optional b As Boolean = False) As DataTable
    End Function
    Function BuildContactTable() As DataTable
    End Function
    Function BuildContactAddressTable() As DataTable
    End Function
    Function CreateDtRoznica(Optional b As Boolean = False) As DataTable
    End Function
    Function get_config_table(Optional b As Boolean = False) As DataTable
    End Function
    Function LoadConnectionsTable(Optional b As Boolean = False) As DataTable
    End Function
    Function CreateMapSet5Table() As DataTable
    End Function
    Function CreateMapSet6Table() As DataTable
    End Function
    Function CreateMapSet7Table() As DataTable
    End Function
    Function glstGetTablestructure(Optional b As Boolean = False) As DataTable
    End Function
    Function glstSaveGETabletParameters(t As DataTable) As Object
    End Function
    Function cGetMapping(Optional b As Boolean = False) As DataTable
    End Function
    Function cChangeMappingTable(t As DataTable) As Object
    End Function
End Module
End Namespace
