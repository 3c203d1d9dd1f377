' Builds a fixed in-memory DataTable whose table name, column names and most cell values are
' looked up by numeric ID through StringResources.GetString rather than written as literals.
' CreateRvsMainTable first defines six columns, five String and a final Boolean, then appends
' sixty rows in a fixed order and returns the filled table. Nothing is cached or shared: each call
' builds a new table, so a caller can edit, sort or bind its copy without affecting another
' caller's. Every Rows.Add call depends on the column order set up first, because values are
' matched to columns by position.
Namespace App
Partial Module TableFactory

    ''' <summary>
    ''' Returns a new, fully populated table on every call. The rows appear in insertion order, so a
    ''' consumer that reads them by index sees the same sequence each time unless it sorts or
    ''' filters the table.
    ''' </summary>
    Public Function CreateRvsMainTable() As DataTable

        ' The table name comes from a resource ID like every other label here. Changing the ID
        ' changes the name that code looking the table up by name would have to match.
        Dim v As New DataTable(StringResources.GetString(19416))
        ' Column names must be unique within a DataTable. If two of these six resource IDs
        ' returned the same text, Columns.Add would throw a DuplicateNameException and the
        ' function would fail before adding any rows.
        v.Columns.Add(StringResources.GetString(8592), GetType(String))
        v.Columns.Add(StringResources.GetString(19433), GetType(String))

        v.Columns.Add(StringResources.GetString(19448), GetType(String))
        v.Columns.Add(StringResources.GetString(14535), GetType(String))
        v.Columns.Add(StringResources.GetString(14567), GetType(String))
        ' The sixth column is the only one not typed String. Every row therefore ends with a
        ' literal True or False rather than a resource lookup, and inserting a column anywhere
        ' before it would shift the Boolean into the wrong position.
        v.Columns.Add(StringResources.GetString(14518), GetType(Boolean))

        ' Rows.Add takes its values in column order. Passing more than six values throws an
        ' ArgumentException. An empty string literal is stored as an empty string, not as DBNull,
        ' so checks for a blank cell must compare against "" rather than test for null. This first
        ' row is the only one whose fourth value uses ID 19344; every later row uses 19746 there.
        v.Rows.Add(
            StringResources.GetString(19465), StringResources.GetString(19484), "", StringResources.GetString(19344), StringResources.GetString(19491), True)

        ' Many rows share the second-column ID 19712 and differ only in their first, third and
        ' fifth values. Rows that repeat an ID hold identical text in that cell.
        v.Rows.Add(
            StringResources.GetString(19701), StringResources.GetString(19712), StringResources.GetString(19723), StringResources.GetString(19746), "", False)

        ' This row repeats the previous row's second and fourth IDs with a different third value,
        ' 19766 instead of 19723. Two rows can therefore be identical in several columns, and only
        ' the combination of all six cells tells them apart.
        v.Rows.Add(
            StringResources.GetString(19759), StringResources.GetString(19712), StringResources.GetString(19766), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(19801), StringResources.GetString(19816), StringResources.GetString(19723), StringResources.GetString(19746), StringResources.GetString(19835), True)

        v.Rows.Add(
            StringResources.GetString(19924), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746), StringResources.GetString(19984), True)

        v.Rows.Add(
            StringResources.GetString(20037), StringResources.GetString(20066), StringResources.GetString(19957), StringResources.GetString(19746), StringResources.GetString(20081), True)

        v.Rows.Add(
            StringResources.GetString(20130), StringResources.GetString(20143), StringResources.GetString(19957), StringResources.GetString(19746), StringResources.GetString(20170), True)

        v.Rows.Add(
            StringResources.GetString(20231), StringResources.GetString(20242), "", StringResources.GetString(19746), StringResources.GetString(20253), True)

        v.Rows.Add(
            StringResources.GetString(20284), StringResources.GetString(20299), StringResources.GetString(20338), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(20353), StringResources.GetString(20299), StringResources.GetString(20380), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(20403), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), StringResources.GetString(20431), True)

        v.Rows.Add(
            StringResources.GetString(20536), StringResources.GetString(20553), StringResources.GetString(20576), StringResources.GetString(19746), StringResources.GetString(20591), True)

        v.Rows.Add(
            StringResources.GetString(20650), StringResources.GetString(20553), StringResources.GetString(20576), StringResources.GetString(19746), StringResources.GetString(20671), True)

        v.Rows.Add(
            StringResources.GetString(20764), StringResources.GetString(19712), StringResources.GetString(20779), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(20786), StringResources.GetString(20801), StringResources.GetString(20576), StringResources.GetString(19746), StringResources.GetString(20818), True)

        ' The Boolean is set independently of whether the fifth column is empty. Here the fifth
        ' value is non-empty but the flag is False, while the row added at 142 has an empty fifth
        ' value and a True flag.
        v.Rows.Add(
            StringResources.GetString(20885), StringResources.GetString(20242), "", StringResources.GetString(19746), StringResources.GetString(20930), False)

        ' The fifth-column ID 16845 falls well outside the range used by neighbouring rows.
        ' Resource IDs are used as given and are not required to be sequential.
        v.Rows.Add(
            StringResources.GetString(20975), StringResources.GetString(19712), StringResources.GetString(21000), StringResources.GetString(19746), StringResources.GetString(16845), False)

        v.Rows.Add(
            StringResources.GetString(21021), StringResources.GetString(6976), "", StringResources.GetString(19746), StringResources.GetString(21036), True)

        v.Rows.Add(
            StringResources.GetString(21107), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21128), StringResources.GetString(6893), "", StringResources.GetString(19746), StringResources.GetString(21141), True)

        ' This row and the next use the same fifth-column ID, 21203, and differ only in their
        ' first value. Code that finds a row by its fifth column would match both.
        v.Rows.Add(
            StringResources.GetString(21190), StringResources.GetString(19712), "", StringResources.GetString(19746), StringResources.GetString(21203), False)

        v.Rows.Add(
            StringResources.GetString(21258), StringResources.GetString(19712), "", StringResources.GetString(19746), StringResources.GetString(21203), False)

        v.Rows.Add(
            StringResources.GetString(21271), StringResources.GetString(19712), "", StringResources.GetString(19746), StringResources.GetString(21288), False)

        ' Both the first and second values use ID 6976, so this row holds the same text in both
        ' columns. The same happens later with 21574 in the row added at 118.
        v.Rows.Add(
            StringResources.GetString(6976), StringResources.GetString(6976), "", StringResources.GetString(19746), StringResources.GetString(21331), True)

        v.Rows.Add(
            StringResources.GetString(21362), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21371), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21394), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21407), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21418), StringResources.GetString(21429), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21440), StringResources.GetString(21455), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21468), StringResources.GetString(21487), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21504), StringResources.GetString(21517), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21530), StringResources.GetString(17763), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21555), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        ' The first and second cells come from the same ID, 21574, so they always read the same.
        v.Rows.Add(
            StringResources.GetString(21574), StringResources.GetString(21574), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21585), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21598), StringResources.GetString(19712), StringResources.GetString(21623), StringResources.GetString(19746), StringResources.GetString(21642), False)

        v.Rows.Add(
            StringResources.GetString(21693), StringResources.GetString(21708), "", StringResources.GetString(19746), StringResources.GetString(21743), False)

        v.Rows.Add(
            StringResources.GetString(21772), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21793), StringResources.GetString(21816), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21847), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(21886), StringResources.GetString(21895), "", StringResources.GetString(19746), StringResources.GetString(21908), False)

        ' Of the sixty rows, fifteen carry True in the Boolean column: those added at 16, 25, 28,
        ' 31, 34, 37, 46, 49, 52, 58, 67, 73, 85, 142 and 166. This is one of them, even though
        ' its fifth value is empty.
        v.Rows.Add(
            StringResources.GetString(21937), StringResources.GetString(21968), StringResources.GetString(21987), StringResources.GetString(19746), "", True)

        v.Rows.Add(
            StringResources.GetString(22064), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22101), StringResources.GetString(10730), StringResources.GetString(22132), StringResources.GetString(19746), StringResources.GetString(22157), False)

        v.Rows.Add(
            StringResources.GetString(22204), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22237), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22250), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746), "", False)

        ' This row and the next both use 18397 as their third value. The same pair of IDs repeats
        ' at 175 and 178, so these rows differ from each other only in their first column.
        v.Rows.Add(
            StringResources.GetString(22280), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22321), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22368), StringResources.GetString(10730), StringResources.GetString(22389), StringResources.GetString(19746), StringResources.GetString(22410), True)

        v.Rows.Add(
            StringResources.GetString(22447), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22486), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22513), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22558), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22609), StringResources.GetString(10730), StringResources.GetString(22389), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22634), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22671), StringResources.GetString(19712), StringResources.GetString(18332), StringResources.GetString(19746), "", False)

        v.Rows.Add(
            StringResources.GetString(22704), StringResources.GetString(19712), StringResources.GetString(22761), StringResources.GetString(19746), "", False)

        ' Last row added. Appending a row after it changes only the table's end, while inserting
        ' one earlier shifts the index of every later row.
        v.Rows.Add(
            StringResources.GetString(22788), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)

        ' The table is handed back with its rows still in the Added state, since AcceptChanges is
        ' not called. Code that inspects RowState or calls GetChanges will see every row as new.
        Return v
    End Function
End Module
End Namespace
