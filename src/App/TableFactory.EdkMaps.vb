' Builds three in-memory DataTables of map rows. Each function creates a new table on every call,
' so a caller can change its result without affecting what other callers get. Every table name,
' column name and nearly every cell value comes from StringResources.GetString by integer key; the
' only literal values are the empty strings and the single True. The functions share no state and
' can be called in any order. All three use the same first four column keys (8592, 19433, 19448,
' 14535), so code that reads columns by those names can treat the three tables alike.
Namespace App
Partial Module TableFactory


    ''' <summary>
    ''' Builds the EDK MAIN map table with six columns. Values in each Rows.Add call are matched
    ''' to columns by position, so the column order below must not change without changing every
    ''' row.
    ''' </summary>
    Function CreateEdkMainTable() As DataTable
        ' The resource string passed here becomes the table's TableName. CreateSummaryTable passes
        ' no name.
        Dim dt As New DataTable(StringResources.GetString(24446))

        With dt

            ' These four column keys are repeated in both other functions. Changing one here alone
            ' makes this table's column names differ from theirs. Columns.Add throws
            ' DuplicateNameException if two keys resolve to the same column name.
            .Columns.Add(StringResources.GetString(8592), GetType(String))
            .Columns.Add(StringResources.GetString(19433), GetType(String))
            .Columns.Add(StringResources.GetString(19448), GetType(String))
            .Columns.Add(StringResources.GetString(14535), GetType(String))
            .Columns.Add(StringResources.GetString(14567), GetType(String))
            ' The fifth and sixth columns have no DefaultValue. Any row that supplies fewer than
            ' six values therefore leaves them DBNull, not an empty string or False.
            .Columns.Add(StringResources.GetString(14518), GetType(Boolean))


            ' This is the only row that fills all six columns: an explicit empty string in the
            ' fifth and True in the flag column. For every other row the flag is DBNull, so
            ' readers must test IsNull or read it as Field(Of Boolean?) rather than as a plain
            ' Boolean.
            .Rows.Add(StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344), "", True)
            ' From here on each row passes four values. Rows.Add fills columns one to four by
            ' position and leaves the last two DBNull. Passing more than six values would throw
            ' ArgumentException.
            .Rows.Add(StringResources.GetString(19759), StringResources.GetString(19712), StringResources.GetString(24463), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23934), StringResources.GetString(23967), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23980), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' This row and the next two share 10730, 19957 and 19746 in columns two to four and
            ' differ only in the first column. Two rows near the end of this table repeat the same
            ' three values.
            .Rows.Add(StringResources.GetString(19924), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24019), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23623), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(20231), StringResources.GetString(20242), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24046), StringResources.GetString(20242), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(19801), StringResources.GetString(19816), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(20975), StringResources.GetString(19712), StringResources.GetString(21000), StringResources.GetString(19746))
            ' Key 6976 appears here in the second column and, in a later row, in both the first
            ' and second columns. Both times it is followed by 23697 in the third column.
            .Rows.Add(StringResources.GetString(21021), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21107), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21128), StringResources.GetString(6893), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21190), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21258), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21271), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(6976), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21362), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21371), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21394), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21407), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21418), StringResources.GetString(21429), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21440), StringResources.GetString(21455), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21468), StringResources.GetString(21487), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21504), StringResources.GetString(21517), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21530), StringResources.GetString(17763), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24067), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21555), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(21886), StringResources.GetString(21895), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24080), StringResources.GetString(24113), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24508), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' This row and the next use 24541 and 23127 instead of the 19712 and 19746 pair that
            ' most rows use.
            .Rows.Add(StringResources.GetString(24130), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(24190), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(22237), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22250), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22280), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22321), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(22368), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24570), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
            ' No primary key is set, so duplicate first-column values would be accepted without
            ' error. Rows.Find throws MissingPrimaryKeyException here, so lookups need Select or a
            ' loop over Rows.
            .Rows.Add(StringResources.GetString(24248), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746))

        End With

        ' AcceptChanges is never called, so every row is returned in the Added state. GetChanges
        ' or a DataAdapter update would treat all of them as new.
        Return dt

    End Function

    ''' <summary>
    ''' Builds the EDK POS map table with the same first four columns as the EDK MAIN table and
    ''' no flag column. Every row fills all four columns.
    ''' </summary>
    Function CreateEdkPosTable() As DataTable
        ' The table gets its own name key, 24597, distinct from the 24446 used for the MAIN table.
        Dim dt As New DataTable(StringResources.GetString(24597))

        With dt

            ' Only four columns are defined, so a row given a fifth value here would throw
            ' ArgumentException.
            .Columns.Add(StringResources.GetString(8592), GetType(String))
            .Columns.Add(StringResources.GetString(19433), GetType(String))
            .Columns.Add(StringResources.GetString(19448), GetType(String))
            .Columns.Add(StringResources.GetString(14535), GetType(String))


            ' This row and the next share 18332 in the third column. That key is used in no other
            ' table in these functions.
            .Rows.Add(StringResources.GetString(23483), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(23523), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24316), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24343), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' These two rows pair name key 24541 with card key 23127, as the matching rows in the
            ' EDK MAIN table do. The other rows use 19712 and 19746.
            .Rows.Add(StringResources.GetString(24624), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(24376), StringResources.GetString(24541), "", StringResources.GetString(23127))
            .Rows.Add(StringResources.GetString(24395), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24412), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' This is the only use of key 24635 across the three tables.
            .Rows.Add(StringResources.GetString(24429), StringResources.GetString(19712), StringResources.GetString(24635), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24648), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' The third-column keys 22273, 18397, 18397 in this row and the next two follow the
            ' same order as the MAIN table's rows near its end.
            .Rows.Add(StringResources.GetString(24669), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24698), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24747), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
            ' Every row here supplies all four values, so unlike the MAIN table no cell is left
            ' DBNull. Blank third-column cells hold empty strings.
            .Rows.Add(StringResources.GetString(24802), StringResources.GetString(19712), "", StringResources.GetString(19746))

        End With

        ' The table is returned with every row in the Added state, as in CreateEdkMainTable.
        Return dt

    End Function

    ''' <summary>
    ''' Builds the summary table with the same four columns as the EDK POS table.
    ''' </summary>
    Function CreateSummaryTable() As DataTable
        ' Unlike the other two functions, no name is passed, so this table carries no TableName
        ' unless the caller sets one.
        Dim dt As New DataTable()

        With dt

            ' Column keys must stay in step with the other two functions so that shared
            ' column-name lookups keep working.
            .Columns.Add(StringResources.GetString(8592), GetType(String))

            .Columns.Add(StringResources.GetString(19433), GetType(String))

            .Columns.Add(StringResources.GetString(19448), GetType(String))

            .Columns.Add(StringResources.GetString(14535), GetType(String))


            ' Same opening values as the EDK MAIN table's first row, minus the last two columns, which
            ' this table does not have.
            .Rows.Add(StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344))

            ' From here on every row has 19712 and 19746 in columns two and four, and differs only
            ' in the first and third columns.
            .Rows.Add(StringResources.GetString(24831), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24848), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24875), StringResources.GetString(19712), "", StringResources.GetString(19746))
            ' This identifier key also appears in the EDK MAIN table, but here it has a different name
            ' key and a non-empty code.
            .Rows.Add(StringResources.GetString(23934), StringResources.GetString(19712), StringResources.GetString(18208), StringResources.GetString(19746))
            ' Keys 23980, 20231 and 24046 also start rows in the EDK MAIN table. There, 20231 and
            ' 24046 carry 20242 in the second column rather than the 19712 used here.
            .Rows.Add(StringResources.GetString(23980), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(20231), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24906), StringResources.GetString(19712), "", StringResources.GetString(19746))
            .Rows.Add(StringResources.GetString(24046), StringResources.GetString(19712), "", StringResources.GetString(19746))

        End With

        ' As with the other functions, a new table is built on each call and every row is left in
        ' the Added state.
        Return dt

    End Function

End Module
End Namespace
