' Builds two DataTables that describe document types, caches each as an XML file in the
' application directory, and copies one of them into a database scratch table.
' LoadPcmDocumentTypes reads a dBase template held in application resources through OleDb and
' numbers its rows. Later calls read the cache until it is deleted. LoadDocumentTypeTable does the
' same for an editable settings table, which it seeds from a text resource; on reload it
' back-fills columns that an older saved file lacks. SyncDocumentTypes consumes the first table,
' and BackupAndSaveTable rewrites the second after copying the previous file aside.
Imports System.Data.OleDb
Imports System.Text
Imports System.Windows.Forms

Imports System.IO
Imports xenix.sql
Imports xenix.form.container
Namespace App
Partial Module TableFactory
    ''' <summary>
    ''' Shared helper that writes DataTables to XML files and reads them back; both caches and the
    ''' saved settings go through it.
    ''' </summary>
    Private _xmlTableStore As New xenix.sql.addon
    ''' <summary>
    ''' Each path is built once, when the module initializes, by appending a file name to the
    ''' executable's directory, so moving the program moves every file with it.
    ''' </summary>
    Public ExportFilePath As String = My.Application.Info.DirectoryPath & StringResources.GetString(29356)
    Public CacheFilePath As String = My.Application.Info.DirectoryPath & "\typedocdxml.xml"
    ''' <summary>
    ''' Holds the settings table as XML despite its extension; its schema sits beside it as
    ''' DocTypesFilePath &amp; ".xml.xsd", and timestamped backups share the same prefix.
    ''' </summary>
    Public DocTypesFilePath As String = My.Application.Info.DirectoryPath & "\typedorrdb.dat"
    Public ScriptFilePath As String = My.Application.Info.DirectoryPath & StringResources.GetString(29451)
    Public BackupFilePath As String = My.Application.Info.DirectoryPath & StringResources.GetString(29484)
    Public ArchiveFilePath As String = My.Application.Info.DirectoryPath & StringResources.GetString(29525)
    Public TemporaryFilePath As String = My.Application.Info.DirectoryPath & StringResources.GetString(29566)

    ''' <summary>
    ''' Recreates tmpTypynTab from the PCM type list: each row becomes one SELECT of literals, the
    ''' SELECTs are joined with UNION into a single INSERT, and two columns are added afterwards. It
    ''' returns True whenever no exception escapes.
    ''' </summary>
    Function SyncDocumentTypes()
        Dim cn As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, False, True, "")

        ' False keeps an existing cache, so the list comes from CacheFilePath when that file is
        ' present.
        Dim pcmDocumentTypes As DataTable = LoadPcmDocumentTypes(False)

        Dim unionSelect As String = ""
        For Each wiersz In pcmDocumentTypes.Rows
            ' For example, a row with Typ_ID 5 adds "SELECT 5 AS typ_ID , <name> AS typ_nazwa
            ' UNION ". Typ_ID goes in unquoted, so it must be numeric text for the int column. The
            ' name is used exactly as NormalizeTypeName returns it, and UNION drops duplicate
            ' rows.
            unionSelect += "SELECT " & wiersz("Typ_ID").ToString & " AS typ_ID , " & NormalizeTypeName(wiersz("Typ_nazwa").ToString) & " AS typ_nazwa UNION "
        Next
        ' The trailing "UNION " is cut off. With an empty type list the string is empty, the length
        ' argument becomes -6, and Substring throws.
        unionSelect = unionSelect.Substring(0, (unionSelect.Length - 6))
        ' Dropping first lets the CREATE below succeed on every call; a second sync would
        ' otherwise meet an existing table.
        cn.querryOnly("IF OBJECT_ID('tmpTypynTab') IS NOT NULL DROP TABLE tmpTypynTab", 0)
        If cn.querryOnly("CREATE TABLE tmpTypynTab ( typ_id int, typ_nazwa varchar(255) )
-- INSERT INTO Persons VALUES (3,'Smith','Anna','Oak Street','Riverton')
INSERT INTO  tmpTypynTab
" & unionSelect & "

", 0) = False Then
        End If
        ' These columns are added after the INSERT, so the UNION select list only has to supply
        ' two columns.
        If cn.querryOnly("alter table tmpTypynTab add typ_id_parent int", 0) = False Then
        End If
        If cn.querryOnly("alter table tmpTypynTab add to_insert bit DEFAULT 0", 0) = False Then
        End If
        Return True
    End Function

    ''' <summary>
    ''' Cuts off a marker-led suffix, applies five fixed search-and-replace pairs in order, then
    ''' maps two exact results to fixed outputs.
    ''' </summary>
    Private Function NormalizeTypeName(ByVal typeName As String) As String
        Dim i As Integer
        Dim result As String
        Dim searchValues, replaceValues As Array
        Dim suffix As String = ""
        If typeName.Contains(StringResources.GetString(16237)) Then
            ' The piece after the first "(" goes into suffix, and text after any second "(" is
            ' dropped. typeName keeps only the text before the first "("; a name with no "(" makes
            ' index (1) throw.
            suffix = StringResources.GetString(16237) & typeName.Split("(")(1)
            typeName = typeName.Split("(")(0)
        End If
        searchValues = New String() {StringResources.GetString(16240), StringResources.GetString(16253), StringResources.GetString(16262), StringResources.GetString(16271), StringResources.GetString(16284)}
        replaceValues = New String() {StringResources.GetString(16299), StringResources.GetString(16316), StringResources.GetString(16331), StringResources.GetString(16299), StringResources.GetString(16346)}
        result = typeName
        ' Both arrays hold five entries, so the loop covers indexes 0 to 4. Pairs apply in
        ' sequence, so a later pair also sees text produced by an earlier one.
        For i = LBound(searchValues) To UBound(replaceValues)
            result = Replace(result, searchValues(i), replaceValues(i))
        Next
        ' The first and fourth pairs share one replacement, so either source text can lead to the
        ' first Case, but only when the whole result equals it.
        Select Case result
            Case StringResources.GetString(16299)
                Return StringResources.GetString(16361)
            Case StringResources.GetString(16346)
                Return StringResources.GetString(16388)
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Returns the cached table when CacheFilePath exists, otherwise builds it from the dBase
    ''' template and writes the cache. DeleteXMl True forces a rebuild; if the delete fails, a
    ''' message is shown and an existing cache may still be returned.
    ''' </summary>
    Function LoadPcmDocumentTypes(Optional DeleteXMl As Boolean = False) As DataTable

        Dim retTable As New DataTable
        Try
            If DeleteXMl = True Then
                IO.File.Delete(CacheFilePath)
            End If
        Catch ex As Exception : MessageBox.Show("Errr delete XML " & CacheFilePath)
        End Try
        If IO.File.Exists(CacheFilePath) Then
            ' The cached table's columns are whatever the XML file holds; nothing is back-filled
            ' here.
            Return _xmlTableStore.DataTableFromXmlFile(CacheFilePath, "")
        Else
            retTable.Columns.Add("L.p.", GetType(Integer))
            retTable.Columns.Add("Typ_ID", GetType(String))
            retTable.Columns.Add("definiteNameAccess", GetType(String))
            retTable.Columns.Add("Typ_nazwa", GetType(String))
            retTable.Columns.Add("skad_nazwa", GetType(String))
            retTable.Columns.Add("PMY_Tpy", GetType(String))

            ' The resource is written to a temp file because the dBase driver takes a folder as
            ' Data Source and the file name as the table name.
            Dim tmpFile As String = My.Computer.FileSystem.GetTempFileName()
            IO.File.WriteAllText(tmpFile, AppResources.optima_matryca, System.Text.Encoding.Default)
            Dim templateFile As New FileInfo(tmpFile)
            Dim connectionString As String = "Provider=Microsoft.ACE.OLEDB.16.0;Data Source=" & templateFile.DirectoryName & ";Extended Properties=dBase IV;User ID=Admin;Password= "
            Dim dbfTable As New DataTable
            Using adapter As New OleDbDataAdapter("SELECT * FROM " & templateFile.Name & " ;", connectionString)
                adapter.Fill(dbfTable)
            End Using
            ' Deletion errors are ignored once the rows are filled.
            Try : IO.File.Delete(tmpFile) : Catch ex As Exception : End Try
            Dim lp As Integer = 1
            For Each r In dbfTable.Rows
                ' Numbering follows the dbf row order and starts at 1, so the third record gets
                ' L.p. 3; PMY_Tpy starts empty.
                retTable.Rows.Add(lp, r("LLispr"), r("LMID"), r("LRM"), r("LRmN"), String.Empty)
                lp += 1
            Next
            ' Once this file exists, the next call returns from it without opening the template.
            _xmlTableStore.DataTableToXmlFile(CacheFilePath, retTable, "")

            Return retTable
        End If
    End Function
    ''' <summary>
    ''' Defines the full column set, then either reloads the saved file or seeds rows from a
    ''' resource. The column list here applies only to the seeding path, because the reload path
    ''' replaces retTable.
    ''' </summary>
    Function LoadDocumentTypeTable(Optional DeleteXMl As Boolean = False) As DataTable
        Dim retTable As DataTable = New DataTable

        retTable.Columns.Add("Lp", GetType(Integer))

        retTable.Columns.Add("Typ_nazwa", GetType(String))
        retTable.Columns.Add("disabled", GetType(Boolean))
        retTable.Columns.Add("view", GetType(Boolean))
        retTable.Columns.Add("defAcess", GetType(Boolean))
        retTable.Columns.Add("def_piece", GetType(Integer))
        retTable.Columns.Add("def_obieg", GetType(Integer))
        retTable.Columns.Add("def_category_nr", GetType(Integer))
        retTable.Columns.Add("def_tz", GetType(Boolean))
        retTable.Columns.Add("def_ro", GetType(Boolean))
        retTable.Columns.Add("def_wypisz", GetType(Boolean))
        retTable.Columns.Add("def_numeruj", GetType(Boolean))
        retTable.Columns.Add("def_archiwizacja", GetType(Boolean))
        retTable.Columns.Add("def_sort", GetType(Boolean))
        retTable.Columns.Add("def_druk_przod_tyl", GetType(Boolean))
        retTable.Columns.Add("def_offset_ndot", GetType(Boolean))
        retTable.Columns.Add("def_pcm_zewn", GetType(Boolean))

        retTable.Columns.Add("piecze_on", GetType(Boolean))
        retTable.Columns.Add("druk_on", GetType(Boolean))
        retTable.Columns.Add(StringResources.GetString(17249), GetType(Boolean))
        retTable.Columns.Add(StringResources.GetString(17288), GetType(String))
        retTable.Columns.Add(StringResources.GetString(17325), GetType(Boolean))
        retTable.Columns.Add(StringResources.GetString(17356), GetType(Boolean))
        retTable.Columns.Add(StringResources.GetString(17387), GetType(Boolean))
        retTable.Columns.Add(StringResources.GetString(17434), GetType(Boolean))

        retTable.Columns.Add("Morder", GetType(Integer))

        retTable.Columns.Add("par_id", GetType(String))
        retTable.Columns.Add("par_id_nazwa", GetType(String))
        retTable.Columns.Add("skad_nazwa", GetType(String))
        retTable.Columns.Add(StringResources.GetString(17598), GetType(String))
        retTable.Columns.Add(StringResources.GetString(17641), GetType(String))
        retTable.Columns.Add("PMY_TPk", GetType(Boolean))


        Try
            If DeleteXMl = True Then IO.File.Delete(DocTypesFilePath)
        Catch ex As Exception : MessageBox.Show("Errr delete XML " & DocTypesFilePath)
        End Try
        ' Both files must exist. With only the data file present, the table is reseeded and the
        ' file overwritten, which discards saved settings. The .xsd is only checked here and is
        ' not passed to ReadXml.
        If IO.File.Exists(DocTypesFilePath) And IO.File.Exists(DocTypesFilePath & ".xml.xsd") Then
            retTable = New DataTable
            retTable.ReadXml(DocTypesFilePath)
            ' Only the columns checked below are back-filled for older files, and they are DBNull
            ' in existing rows; other columns from the list above appear only if the file holds
            ' them.
            If retTable.Columns.Contains("par_id_nazwa") = False Then
                retTable.Columns.Add("par_id_nazwa", GetType(String))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17325)) = False Then
                retTable.Columns.Add(StringResources.GetString(17325), GetType(Boolean))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17356)) = False Then
                retTable.Columns.Add(StringResources.GetString(17356), GetType(Boolean))
            End If
            If retTable.Columns.Contains("def_wypisz") = False Then
                retTable.Columns.Add("def_wypisz", GetType(Boolean))
            End If
            If retTable.Columns.Contains("druk_on") = False Then
                retTable.Columns.Add("druk_on", GetType(Boolean))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17249)) = False Then
                retTable.Columns.Add(StringResources.GetString(17249), GetType(Boolean))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17387)) = False Then
                retTable.Columns.Add(StringResources.GetString(17387), GetType(Boolean))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17434)) = False Then
                retTable.Columns.Add(StringResources.GetString(17434), GetType(Boolean))
            End If
            If retTable.Columns.Contains("Morder") = False Then
                retTable.Columns.Add("Morder", GetType(Integer))
            End If
            If retTable.Columns.Contains("par_id") = False Then
                retTable.Columns.Add("par_id", GetType(String))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17598)) = False Then
                retTable.Columns.Add(StringResources.GetString(17598), GetType(String))
            End If
            If retTable.Columns.Contains(StringResources.GetString(17641)) = False Then
                retTable.Columns.Add(StringResources.GetString(17641), GetType(String))
            End If
            If retTable.Columns.Contains("PMY_TPk") = False Then
                retTable.Columns.Add("PMY_TPk", GetType(Boolean))
            End If
            Return retTable
        End If
        Dim cn As New xenix.sql.mssql_connector(AppConfig.Settings.ConneciotnStringSygnity, True, False, "")

        ' Each piece is stripped of CR and LF characters, whichever way the split treats the
        ' two-character separator.
        For Each line In AppResources.PcmTypDocs_txt.Split(vbCrLf)

            line = line.Replace(vbCr, String.Empty)
            line = line.Replace(StringResources.GetString(17721), String.Empty)
            line = line.Replace(vbLf, String.Empty)
            ' Lines of one character or less and lines starting with Chr(59) are skipped. A line
            ' "12=Name" gives Lp 12 and skad_nazwa "Name". A non-numeric left part makes CInt
            ' throw, and text after a second "=" is dropped.
            If line.Length > 1 AndAlso Not line.Substring(0, 1) = Chr(59) Then
                Dim newRow As DataRow = retTable.NewRow
                newRow("Lp") = CInt(line.Split("=")(0))
                newRow("skad_nazwa") = line.Split("=")(1)
                newRow("disabled") = False
                newRow("view") = False
                newRow("defAcess") = False

                retTable.Rows.Add(newRow)
            End If
        Next

        ' Data and schema are both written, so the next call takes the reload path.
        _xmlTableStore.DataTableToXmlFile(DocTypesFilePath, retTable, "")
        retTable.WriteXmlSchema(DocTypesFilePath & ".xml.xsd")
        Return retTable
    End Function
    ''' <summary>
    ''' Copies the current file to DocTypesFilePath &amp; ".bak_" followed by a dot-separated
    ''' timestamp, then overwrites the file with data. Copy errors, such as no file yet, are ignored
    ''' and the save still runs. Overwriting a backup only happens when two saves fall in the same
    ''' second. The .xsd is not rewritten, and the result is always Nothing.
    ''' </summary>
    Function BackupAndSaveTable(ByVal data As DataTable) As Object
        Try
            IO.File.Copy(DocTypesFilePath, DocTypesFilePath & ".bak_" & DateTime.Now.ToString(".yyyy.MM.dd.HH.mm.ss"), True)
        Catch ex As Exception
        End Try
        _xmlTableStore.DataTableToXmlFile(DocTypesFilePath, data, "")

        Return Nothing
    End Function

End Module
End Namespace
