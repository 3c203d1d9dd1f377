' Builds two in-memory DataTables of string rows whose column names and cell values all come from
' StringResources ids. CreateDefaultTable returns an unnamed four-column table, and
' CreateRvsPayTable returns a named six-column table. The first four column ids of the second
' table are the same as those of the first. Nothing is cached or shared between calls: each call
' builds and fills a new table, so callers can edit the result without affecting later calls. The
' two functions do not call each other and can be used in any order.
Namespace App
Partial Module TableFactory

    ''' <summary>
    ''' Returns an unnamed table with four String columns and 46 fixed rows, added in the order
    ''' shown, so callers that walk the rows see that order.
    ''' </summary>
    Public Function CreateDefaultTable() As DataTable
        ' The constructor is given no name here, unlike the table built by CreateRvsPayTable.
        Dim t As New DataTable

        ' These four column-name ids are the same ones CreateRvsPayTable uses for its first four
        ' columns. Change them in both places, or the two tables stop sharing those column names.
        t.Columns.Add(StringResources.GetString(8592), GetType(String))
        t.Columns.Add(StringResources.GetString(19433), GetType(String))
        t.Columns.Add(StringResources.GetString(19448), GetType(String))
        t.Columns.Add(StringResources.GetString(14535), GetType(String))

        ' Rows.Add fills cells by position: the first value goes to column 8592, the second to
        ' 19433, the third to 19448 and the fourth to 14535. This first row is the only one in
        ' this table whose fourth value is id 19344; every other row uses 19746 or 25271.
        t.Rows.Add(StringResources.GetString(24943), StringResources.GetString(19712), "", StringResources.GetString(19344))
        t.Rows.Add(StringResources.GetString(24976), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25023), StringResources.GetString(19712), "", StringResources.GetString(19746))
        ' Third-column values are set only on some rows; most pass "". The pair 10730/19957 in the
        ' second and third columns also appears on row 32 here, and on one row of
        ' CreateRvsPayTable.
        t.Rows.Add(StringResources.GetString(25076), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25093), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25118), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25153), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25204), StringResources.GetString(20242), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25239), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(19759), StringResources.GetString(19712), "", StringResources.GetString(19746))
        ' In both tables, every row whose second value is id 25244 has 25271 as its fourth value,
        ' and no other row uses 25271. Keep the two together when adding rows.
        t.Rows.Add(StringResources.GetString(24624), StringResources.GetString(25244), "", StringResources.GetString(25271))
        t.Rows.Add(StringResources.GetString(25300), StringResources.GetString(25244), "", StringResources.GetString(25271))
        t.Rows.Add(StringResources.GetString(22237), StringResources.GetString(19712), "", StringResources.GetString(19746))
        ' First-column id 25319 also appears in CreateRvsPayTable, but that table gives it third
        ' value 26521 where this one has "".
        t.Rows.Add(StringResources.GetString(25319), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(22250), StringResources.GetString(19712), StringResources.GetString(22273), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(22280), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(22321), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(22368), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25340), StringResources.GetString(19712), "", StringResources.GetString(19746))
        ' This row's first four values are identical to a row in CreateRvsPayTable, as is the row
        ' for 25526 further down. The row for 25340 shares its first id but differs in the third
        ' column.
        t.Rows.Add(StringResources.GetString(25357), StringResources.GetString(19712), StringResources.GetString(23476), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25396), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(20975), StringResources.GetString(19712), StringResources.GetString(21000), StringResources.GetString(19746))
        ' This is the only row in either table whose second column is "".
        t.Rows.Add(StringResources.GetString(21021), "", StringResources.GetString(6976), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21107), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21128), StringResources.GetString(6893), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21190), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21258), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21362), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21371), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21394), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21407), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21418), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21440), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21468), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21504), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21530), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(24067), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21555), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25435), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25450), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25465), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25488), StringResources.GetString(19712), StringResources.GetString(23690), StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25497), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(21886), StringResources.GetString(21895), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(25526), StringResources.GetString(19712), "", StringResources.GetString(19746))
        t.Rows.Add(StringResources.GetString(22788), StringResources.GetString(19712), "", StringResources.GetString(19746))
        ' The table is returned with all rows in the Added row state, since AcceptChanges is not
        ' called.
        Return t
    End Function

    ''' <summary>
    ''' Returns a table named by id 25537, with six columns and 16 fixed rows. Its first four
    ''' columns use the same name ids as CreateDefaultTable. Both tables can use the same column
    ''' names to read those four fields, but their row sets differ.
    ''' </summary>
    Public Function CreateRvsPayTable() As DataTable
        Dim t As New DataTable(StringResources.GetString(25537))

        t.Columns.Add(StringResources.GetString(8592), GetType(String))
        t.Columns.Add(StringResources.GetString(19433), GetType(String))
        t.Columns.Add(StringResources.GetString(19448), GetType(String))
        t.Columns.Add(StringResources.GetString(14535), GetType(String))
        ' These last two columns exist only in this table. The fifth holds a string, and the sixth
        ' is typed Boolean, so each row must pass a Boolean literal in the sixth position.
        t.Columns.Add(StringResources.GetString(14567), GetType(String))
        t.Columns.Add(StringResources.GetString(14518), GetType(Boolean))

        ' Each row passes six values in column order. Passing more values than there are columns
        ' makes Rows.Add throw. This first row repeats the default table's pattern of using id
        ' 19344 as the fourth value, which no later row does.
        t.Rows.Add(StringResources.GetString(25558), StringResources.GetString(19484), "", StringResources.GetString(19344), StringResources.GetString(25587), True)
        t.Rows.Add(StringResources.GetString(25698), StringResources.GetString(20143), StringResources.GetString(19957), StringResources.GetString(19746), StringResources.GetString(20170), True)
        t.Rows.Add(StringResources.GetString(25721), StringResources.GetString(19712), StringResources.GetString(18400), StringResources.GetString(19746), StringResources.GetString(25762), True)
        ' Here the fifth value is "" and the flag is False. Every row with an empty fifth value
        ' also has False.
        t.Rows.Add(StringResources.GetString(25837), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(25884), StringResources.GetString(25244), "", StringResources.GetString(25271), StringResources.GetString(25905), True)
        t.Rows.Add(StringResources.GetString(26035), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(26058), StringResources.GetString(19712), StringResources.GetString(26091), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(26100), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(26151), StringResources.GetString(19712), StringResources.GetString(18397), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(26208), StringResources.GetString(25244), "", StringResources.GetString(25271), StringResources.GetString(26237), True)
        ' Six rows carry True: those at 74, 75, 76, 78, 83 and this one. Each of them also has a
        ' non-empty fifth value.
        t.Rows.Add(StringResources.GetString(25340), StringResources.GetString(19712), StringResources.GetString(26280), StringResources.GetString(19746), StringResources.GetString(26297), True)
        ' The converse does not hold: this row has a fifth value, id 26368, yet its flag is False.
        ' Code that reads the flag cannot infer it from whether the fifth column is empty.
        t.Rows.Add(StringResources.GetString(25357), StringResources.GetString(19712), StringResources.GetString(23476), StringResources.GetString(19746), StringResources.GetString(26368), False)
        t.Rows.Add(StringResources.GetString(25526), StringResources.GetString(19712), "", StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(26449), StringResources.GetString(19712), StringResources.GetString(20424), StringResources.GetString(19746), "", False)
        ' The same 10730/19957 second- and third-column pair used twice in CreateDefaultTable
        ' appears here, with an empty fifth value and a False flag.
        t.Rows.Add(StringResources.GetString(26490), StringResources.GetString(10730), StringResources.GetString(19957), StringResources.GetString(19746), "", False)
        t.Rows.Add(StringResources.GetString(25319), StringResources.GetString(19712), StringResources.GetString(26521), StringResources.GetString(19746), "", False)
        ' As in CreateDefaultTable, a fresh table is returned on each call, with every row still
        ' in the Added state.
        Return t
    End Function

End Module
End Namespace
