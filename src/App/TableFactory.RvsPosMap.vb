' Builds and returns an in-memory DataTable of fixed rows, taking the table name, the column names
' and most cell values from StringResources.GetString by numeric key. It keeps no shared state, so
' each call yields a new, independent table.
Namespace App
Partial Module TableFactory
    ''' <summary>
    ''' Rows.Add fills values by position in the column order declared below, so adding, removing or
    ''' reordering a column means changing every row's argument list as well.
    ''' </summary>
    Public Function CreateRvsPosTable() As DataTable

        Dim t As New DataTable(StringResources.GetString(22819))
        t.Columns.Add(StringResources.GetString(8592), GetType(String))
        t.Columns.Add(StringResources.GetString(19433), GetType(String))
        t.Columns.Add(StringResources.GetString(19448), GetType(String))
        t.Columns.Add(StringResources.GetString(14535), GetType(String))
        t.Columns.Add(StringResources.GetString(14567), GetType(String))
        ' This is the only Boolean column, and each row passes a literal True or False here.
        t.Columns.Add(StringResources.GetString(14518), GetType(Boolean))

        ' Only the four rows flagged True carry a non-empty fifth value; every row flagged False
        ' passes an empty string there.
        t.Rows.Add(StringResources.GetString(14675), StringResources.GetString(22846), StringResources.GetString(18332), StringResources.GetString(19746), StringResources.GetString(22853), True)
        t.Rows.Add(StringResources.GetString(22904), StringResources.GetString(22925), StringResources.GetString(22946), StringResources.GetString(19746), StringResources.GetString(22991), True)
        ' This row and the five after it alternate two patterns around the shared third key 23104:
        ' second key 23093 always pairs with fourth key 23127, and 23197 with 23212.
        t.Rows.Add(StringResources.GetString(23082), StringResources.GetString(23093), StringResources.GetString(23104), StringResources.GetString(23127), StringResources.GetString(23154), True)
        t.Rows.Add(StringResources.GetString(22846), StringResources.GetString(23197), StringResources.GetString(23104), StringResources.GetString(23212), StringResources.GetString(23235), True)
        t.Rows.Add(StringResources.GetString(23290), StringResources.GetString(23093), StringResources.GetString(23104), StringResources.GetString(23127), "", False)
        t.Rows.Add(StringResources.GetString(23309), StringResources.GetString(23197), StringResources.GetString(23104), StringResources.GetString(23212), "", False)
        t.Rows.Add(StringResources.GetString(23324), StringResources.GetString(23093), StringResources.GetString(23104), StringResources.GetString(23127), "", False)
        t.Rows.Add(StringResources.GetString(23345), StringResources.GetString(23197), StringResources.GetString(23104), StringResources.GetString(23212), "", False)

        ' This group shares second key 19712 and fourth key 19746 and differs only in the first
        ' and third values; its first row leaves the third column empty.
        t.Rows.Add(StringResources.GetString(23362), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(23379), StringResources.GetString(19712), StringResources.GetString(23412), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(23445), StringResources.GetString(19712), StringResources.GetString(23476), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(23483), StringResources.GetString(19712), StringResources.GetString(23506), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(23523), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746), "", False)


        Return t
    End Function
End Module
End Namespace
