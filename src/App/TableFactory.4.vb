Namespace App
Partial Module TableFactory


    ''' <summary>
    ''' Builds the main reference table with six columns. Values in each Rows.Add call are matched
    ''' to columns by position, so the column order below must not change without changing every
    ''' row.
    ''' </summary>
    Function CreateMainTable() As DataTable
        Dim dt As New DataTable(StringResources.GetString(24446))

        With dt

            ' The first four column names use the same resource keys in all three tables, so code
            ' that reads these columns by name works on any of them.
            .Columns.Add(StringResources.GetString(8592), GetType(String))
            Dim pName = .Columns.Add(StringResources.GetString(19433), GetType(String))
            Dim pCode = .Columns.Add(StringResources.GetString(19448), GetType(String))
            .Columns.Add(StringResources.GetString(14535), GetType(String))
            .Columns.Add(StringResources.GetString(14567), GetType(String))
            ' This is the only non-string column. The first row sets it to True. Every other row
            ' passes four values, so this column and the one before it are left as DBNull, not
            ' False or "".
            Dim pFlag = .Columns.Add(StringResources.GetString(14518), GetType(Boolean))


            ' This is the only row that fills all six columns. The same first four values open the
            ' summary table too. Passing more values than there are columns throws an
            ' ArgumentException.
            .Rows.Add(StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344), "", True)
            ' An empty string in the code column is a stored value and is not the same as DBNull.
            ' A filter or IsNull check treats the two differently.
            Dim rw2 = .Rows.Add(StringResources.GetString(19759), StringResources.GetString(19712), StringResources.GetString(24463), StringResources.GetString(19746))
            ' No primary key or unique constraint is set, so repeated identifiers are accepted and
            ' Rows.Find cannot be used on this table.
            .Rows.Add(StringResources.GetString(23934), StringResources.GetString(23967), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23980), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw5 = .Rows.Add(StringResources.GetString(19924), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            Dim rw6 = .Rows.Add(StringResources.GetString(24019), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23623), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            Dim rw8 = .Rows.Add(StringResources.GetString(20231), StringResources.GetString(20242), "", StringResources.GetString(19746))
            Dim rw9 = .Rows.Add(StringResources.GetString(24046), StringResources.GetString(20242), "", StringResources.GetString(19746))
            Dim rw10 = .Rows.Add(StringResources.GetString(19801), StringResources.GetString(19816), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(20975), StringResources.GetString(19712), StringResources.GetString(21000), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21021), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21107), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21128), StringResources.GetString(6893), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21190), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21258), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw17 = .Rows.Add(StringResources.GetString(21271), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(6976), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21362), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw20 = .Rows.Add(StringResources.GetString(21371), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw21 = .Rows.Add(StringResources.GetString(21394), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21407), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21418), StringResources.GetString(21429), "", StringResources.GetString(19746))
            Dim rw24 = .Rows.Add(StringResources.GetString(21440), StringResources.GetString(21455), "", StringResources.GetString(19746))
            Dim rw25 = .Rows.Add(StringResources.GetString(21468), StringResources.GetString(21487), "", StringResources.GetString(19746))
            Dim rw26 = .Rows.Add(StringResources.GetString(21504), StringResources.GetString(21517), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21530), StringResources.GetString(17763), "", StringResources.GetString(19746))
            Dim rw28 = .Rows.Add(StringResources.GetString(24067), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw29 = .Rows.Add(StringResources.GetString(21555), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21886), StringResources.GetString(21895), "", StringResources.GetString(19746))
            Dim rw31 = .Rows.Add(StringResources.GetString(24080), StringResources.GetString(24113), "", StringResources.GetString(19746))
            Dim rw32 = .Rows.Add(StringResources.GetString(24508), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24130), StringResources.GetString(24541), "", StringResources.GetString(23127))
            Dim rw34 = .Rows.Add(StringResources.GetString(24190), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(22237), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw36 = .Rows.Add(StringResources.GetString(22250), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746))
            Dim rw37 = .Rows.Add(StringResources.GetString(22280), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22321), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22368), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            Dim rw40 = .Rows.Add(StringResources.GetString(24570), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            Dim rw41 = .Rows.Add(StringResources.GetString(24248), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746))

        End With

        Return dt

    End Function

    ''' <summary>
    ''' Builds the secondary reference table with the same first four columns as the main table and
    ''' no flag column. Every row fills all four columns.
    ''' </summary>
    Function CreateSecondaryTable() As DataTable
        Dim dt As New DataTable(StringResources.GetString(24597))

        With dt

            Dim pID = .Columns.Add(StringResources.GetString(8592), GetType(String))
            .Columns.Add(StringResources.GetString(19433), GetType(String))
            .Columns.Add(StringResources.GetString(19448), GetType(String))
            .Columns.Add(StringResources.GetString(14535), GetType(String))


            Dim rw1 = .Rows.Add(StringResources.GetString(23483), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23523), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24316), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw4 = .Rows.Add(StringResources.GetString(24343), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' Rows 85 and 86 pair name key 24541 with card key 23127, as the matching rows in the
            ' main table do. The other rows use 19712 and 19746.
            .Rows.Add(StringResources.GetString(24624), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(24376), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(24395), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24412), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24429), StringResources.GetString(19712), StringResources.GetString(24635), StringResources.GetString(19746))
            Dim rw10 = .Rows.Add(StringResources.GetString(24648), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw11 = .Rows.Add(StringResources.GetString(24669), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24698), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24747), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            Dim rw14 = .Rows.Add(StringResources.GetString(24802), StringResources.GetString(19712), "", StringResources.GetString(19746))

        End With

        Return dt

    End Function

    ''' <summary>
    ''' Builds the summary table with the same four columns as the secondary table.
    ''' </summary>
    Function CreateSummaryTable() As DataTable
        ' Unlike the other two, this table gets no name. DataTable.WriteXml needs a table name
        ' set, so it must be named before being written as XML.
        Dim dt As New DataTable()

        With dt

            Dim pID = .Columns.Add(StringResources.GetString(8592), GetType(String))

            .Columns.Add(StringResources.GetString(19433), GetType(String))

            .Columns.Add(StringResources.GetString(19448), GetType(String))

            Dim pCard = .Columns.Add(StringResources.GetString(14535), GetType(String))


            ' Same opening values as the main table's first row, minus the last two columns, which
            ' this table does not have.
            .Rows.Add(StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344))

            Dim rw2 = .Rows.Add(StringResources.GetString(24831), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw3 = .Rows.Add(StringResources.GetString(24848), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw4 = .Rows.Add(StringResources.GetString(24875), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' This identifier key also appears in the main table, but here it has a different name
            ' key and a non-empty code.
            .Rows.Add(StringResources.GetString(23934), StringResources.GetString(19712), StringResources.GetString(18208), StringResources.GetString(19746))
            Dim rw6 = .Rows.Add(StringResources.GetString(23980), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(20231), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24906), StringResources.GetString(19712), "", StringResources.GetString(19746))
            Dim rw9 = .Rows.Add(StringResources.GetString(24046), StringResources.GetString(19712), "", StringResources.GetString(19746))

        End With

        Return dt

    End Function

End Module
End Namespace
