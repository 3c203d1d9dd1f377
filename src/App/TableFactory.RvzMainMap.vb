Namespace App
Partial Module TableFactory

    ''' <summary>
    ''' Builds and returns a new DataTable on every call, so a caller may add, edit or sort its rows
    ''' without affecting any other caller. Nothing is cached here. The table name, every column
    ''' name and almost every cell come from StringResources.GetString, looked up by numeric id.
    ''' </summary>
    Public Function CreateRvzMainTable() As DataTable
        ' The table name is resolved once, at construction. Any code that finds this table by name
        ' inside a DataSet depends on the string this lookup returns.
        Dim dt As New DataTable(StringResources.GetString(23554))

        ' Column order matters. Every Rows.Add below passes values by position, so the first item
        ' of each array lands in this column, the second in the next, and so on. Inserting or
        ' reordering a column here shifts the data of every row.
        dt.Columns.Add(StringResources.GetString(8592), GetType(String))
        dt.Columns.Add(StringResources.GetString(19433), GetType(String))
        dt.Columns.Add(StringResources.GetString(19448), GetType(String))
        dt.Columns.Add(StringResources.GetString(14535), GetType(String))
        dt.Columns.Add(StringResources.GetString(14567), GetType(String))
        ' This is the only non-string column. Rows that supply fewer than six values leave this
        ' column and the fifth one at the column default. No DefaultValue is set, so that default
        ' is DBNull, and readers must check for DBNull rather than assume False.
        dt.Columns.Add(StringResources.GetString(14518), GetType(Boolean))


        ' This is the only row that fills all six columns. It has its own fourth-column value, a
        ' fifth-column value and True in the Boolean column. Every later row passes four values
        ' and shares resource 19746 in the fourth column.
        dt.Rows.Add(New Object() {StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344), StringResources.GetString(19491), True})
        ' From here on each row supplies four items, so Rows.Add fills columns one to four and
        ' defaults the last two. For example, this row gets the strings for ids 19701, 19712,
        ' 19723 and 19746 in columns one to four, with DBNull in columns five and six.
        dt.Rows.Add(New Object() {StringResources.GetString(19701), StringResources.GetString(19712), StringResources.GetString(19723), StringResources.GetString(19746)})
        ' This row shares its second-column value with the previous row but differs in the third.
        ' Second-column values are therefore not unique and cannot serve as a lookup key.
        dt.Rows.Add(New Object() {StringResources.GetString(19759), StringResources.GetString(19712), StringResources.GetString(23571), StringResources.GetString(19746)})
        ' The third value is a literal empty string rather than an omitted item. The cell
        ' therefore holds "" and not DBNull, unlike columns five and six.
        dt.Rows.Add(New Object() {StringResources.GetString(19801), StringResources.GetString(19816), "", StringResources.GetString(19746)})

        ' This row and the next differ only in their first value. No primary key or unique
        ' constraint is defined on the table, so Rows.Add accepts rows whatever duplication they
        ' carry in any column.
        dt.Rows.Add(New Object() {StringResources.GetString(19924), StringResources.GetString(20066), StringResources.GetString(19957), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(23600), StringResources.GetString(20066), StringResources.GetString(19957), StringResources.GetString(19746)})

        ' Second-column values come from several resources, with 19712 the most frequent. This row
        ' uses 10730, which appears again on two later rows.
        dt.Rows.Add(New Object() {StringResources.GetString(23623), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(20130), StringResources.GetString(20143), StringResources.GetString(19957), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20231), StringResources.GetString(20242), "", StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(20284), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20353), StringResources.GetString(20299), StringResources.GetString(20380), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20403), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20536), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(20650), StringResources.GetString(23646), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20764), StringResources.GetString(19712), StringResources.GetString(20779), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20786), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(23659), StringResources.GetString(19712), StringResources.GetString(23690), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20885), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(20975), StringResources.GetString(19712), StringResources.GetString(21000), StringResources.GetString(19746)})
        ' This row shares its second and third values with the later row whose first value is also
        ' the string for resource 6976.
        dt.Rows.Add(New Object() {StringResources.GetString(21021), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21107), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21128), StringResources.GetString(6893), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21190), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21258), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21271), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        ' The same resource fills columns one and two here, so a row's first and second values may
        ' be equal.
        dt.Rows.Add(New Object() {StringResources.GetString(6976), StringResources.GetString(6976), StringResources.GetString(23697), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21362), StringResources.GetString(19712), StringResources.GetString(23712), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21371), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21394), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21407), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21418), StringResources.GetString(21429), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21440), StringResources.GetString(21455), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21468), StringResources.GetString(21487), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21504), StringResources.GetString(21517), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21530), StringResources.GetString(17763), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21555), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21574), StringResources.GetString(19712), "", StringResources.GetString(19746)})

        ' Rows keep their insertion order. Reading rows by index, for example Rows(0) for the
        ' single fully populated row, depends on the sequence in this method staying as it is.
        dt.Rows.Add(New Object() {StringResources.GetString(21585), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(21886), StringResources.GetString(21895), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(21937), StringResources.GetString(21968), "", StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(22064), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22237), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        ' Third-column values recur across the next two blocks. Resource 22273 appears on two rows
        ' and 18397 on four.
        dt.Rows.Add(New Object() {StringResources.GetString(22250), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22280), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22321), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22368), StringResources.GetString(10730), StringResources.GetString(22389), StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(22447), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22486), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22513), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22558), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22609), StringResources.GetString(10730), StringResources.GetString(22389), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22634), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22671), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746)})

        dt.Rows.Add(New Object() {StringResources.GetString(22704), StringResources.GetString(19712), StringResources.GetString(22761), StringResources.GetString(19746)})
        dt.Rows.Add(New Object() {StringResources.GetString(22788), StringResources.GetString(19712), "", StringResources.GetString(19746)})
        ' This is the last of 56 rows. A new row needs a values array in the same column order,
        ' and leaving off trailing items leaves those columns at DBNull.
        dt.Rows.Add(New Object() {StringResources.GetString(23725), StringResources.GetString(19712), "", StringResources.GetString(19746)})

        ' The table is returned without AcceptChanges, so every row still has RowState Added. A
        ' caller that saves through a DataAdapter or calls GetChanges will see all 56 rows as new.
        Return dt
    End Function

End Module
End Namespace
