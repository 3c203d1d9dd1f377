' Imports a spreadsheet or semicolon-separated text file into a DataTable, shows it in the grid
' and lets the user map its columns onto the fields that TableFactory lists. At load the form
' builds one coloured ctrlXlsImportComboBox for each exportable field. Opening a file fills
' ImportedDT, derives a template key from the column names, lists those columns in every mapping
' control and restores any mapping saved under that key. Each change in a mapping control
' recolours the grid columns to the colour of the control that picked them. Import writes the
' choices both to the XML mapping settings and to TableFactory's mapping table, then closes with
' OK, after which callers read ImportedDataTable.
Imports System.IO
Imports System.Data.OleDb
Imports xenix.strings
Imports xenix.log
Imports xenix.sql
Imports xenix.form.wait
Imports App

Namespace fenreNor
Public Class frmXlsImport

    ''' <summary>
    ''' Table being imported. LoadCsvFile and DataTableFromExcel each replace it with a new instance
    ''' instead of clearing it, so anything holding an earlier reference keeps the old data, while
    ''' ImportedDataTable returns the current one.
    ''' </summary>
    Private ImportedDT As New DataTable
    ''' <summary>
    ''' Collapsed height used by ButtonView_Click. At 130 the form doubles to 260, and any other
    ''' height returns it to 130.
    ''' </summary>
    Private _FormViewHeight As Integer = 130
    Private _AuxTable1 As New DataTable
    Private _AuxTable2 As New DataTable
    ''' <summary>
    ''' Rebuilt whenever the grid gets a new data source, because it is constructed against dgv and
    ''' the columns the grid has at that moment.
    ''' </summary>
    Private WithEvents _dgvv As DgvFilterPopup.DgvFilterManager
    ''' <summary>
    ''' During load this field holds the most recently created mapping control, and the loops reuse
    ''' it as a scratch variable. Each control also gets its change handler through AddHandler.
    ''' </summary>
    Private WithEvents _cbox As ctrlXlsImportComboBox = New ctrlXlsImportComboBox()
    Private _RandomColor As New TableFactory.RandomColorSource()
    ''' <summary>
    ''' ARGB values already given to mapping controls. No two controls share a colour, so each grid
    ''' colour points back to one field.
    ''' </summary>
    Private _RandomColorList As New List(Of Integer)
    ''' <summary>
    ''' Shown while a file is loaded and mapped, and cancelled at the end of ButtonOpenFile_Click.
    ''' </summary>
    Private _formWaiter As New ProcessAnimation()

    Private Sub frmXlsImport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmXlsImport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Window load event
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmXlsImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Docelowe przypisanie
        PanelDocument.PanelOpen() = False
        PanelRVS.PanelOpen() = True
        If (ComboBoxFileType.Items.Count > 0) Then
            ' Index 1 is the choice that ButtonOpenFile_Click routes to LoadCsvFile. Index 0 goes
            ' to LoadExcelFile.
            ComboBoxFileType.SelectedIndex() = 1
        End If

        ' Filtry
        _dgvv = New DgvFilterPopup.DgvFilterManager(dgv)

        If (ToolStripComboBoxConnections.Items.Count > 0) Then
            ToolStripComboBoxConnections.SelectedIndex() = 0
        End If

        ' Dodanie do RVS wszyskotich dostepnych pol RVS
        Dim dt As DataTable = TableFactory.CreateRvsMainTable()
        ' Builds one mapping control for each row whose export value is true. The same pattern
        ' repeats for the pay, position and other tables, and only the name prefix and
        ' DataRegistrySub differ.
        For Each dr As DataRow In dt.Rows
            If (dr.Item("export")) Then
                _cbox = New ctrlXlsImportComboBox()
                _cbox.DataMappingTyp = dr.Item("mapping_typ").ToString()
                _cbox.DataMappingImportant = dr.Item("export")
                _cbox.DataRegistry = "RVS"
                _cbox.DataRegistrySub = ""
                _cbox.DataMappingName = dr.Item("mapping_name").ToString()
                _cbox.Name = "RVS: " + dr.Item("mapping_name").ToString()
                _cbox.Label1.Text = "RVS: " + dr.Item("mapping_name").ToString()

                ' Keeps drawing until it gets a colour not yet used. The value is recorded before
                ' the next control draws, which keeps colours distinct across all four loops.
                Dim color_rnd As Integer = _RandomColor.NextColor().ToArgb()
                While (_RandomColorList.Contains(color_rnd))
                    color_rnd = _RandomColor.NextColor().ToArgb()
                End While
                _RandomColorList.Add(color_rnd)
                _cbox.BackColor = Color.FromArgb(color_rnd)

                If (dt.Columns.Contains("description")) Then
                    _cbox.DataDescription = dr.Item("description").ToString()
                End If

                AddHandler _cbox.DataSelectedChanged, AddressOf ComboBoxDataSelected_Changed
                DataItemsRVS.Controls.Add(_cbox)
            End If
        Next

        ' Dodanie do RVS wszyskotich dostepnych pol Fin
        dt = TableFactory.CreateRvsPayTable()
        For Each dr As DataRow In dt.Rows
            If (dr.Item("export")) Then
                _cbox = New ctrlXlsImportComboBox()
                _cbox.DataMappingTyp = dr.Item("mapping_typ").ToString()

                ' Sprawdza czy to pole musi być wypełnione
                _cbox.DataMappingImportant = IIf(IsDBNull(dr.Item("export")), False, dr.Item("export"))

                _cbox.Name = "FIN: " + dr.Item("mapping_name").ToString()
                _cbox.Label1.Text = "FIN: " + dr.Item("mapping_name").ToString()
                _cbox.DataRegistry = "RVS"
                _cbox.DataRegistrySub = "Fin"
                _cbox.DataMappingName = dr.Item("mapping_name").ToString()

                Dim color_rnd As Integer = _RandomColor.NextColor().ToArgb()
                While ((_RandomColorList.Contains(color_rnd)))
                    color_rnd = _RandomColor.NextColor().ToArgb()
                End While
                _RandomColorList.Add(color_rnd)
                _cbox.BackColor = Color.FromArgb(color_rnd)

                If (dt.Columns.Contains("description")) Then
                    _cbox.DataDescription = dr.Item("description").ToString()
                End If

                AddHandler _cbox.DataSelectedChanged, AddressOf ComboBoxDataSelected_Changed
                DataItemsRVS.Controls.Add(_cbox)
            End If
        Next

        ' Dodanie do RVS wszyskotich dostepnych pol Aux
        Dim dtTax As DataTable = TableFactory.CreateRvsPosTable()
        ' Position fields are repeated once for each entry of My.Settings.TaxList. With two
        ' entries and three exportable rows, six controls are built, named
        ' "AUX/<entry>_<mapping_name>" with sub-registry "Aux/<entry>".
        For Each Setting As String In My.Settings.TaxList
            For Each dr As DataRow In dtTax.Rows
                If (dr.Item("export")) Then
                    _cbox = New ctrlXlsImportComboBox()
                    _cbox.Name = "AUX/" & Setting & "_" & dr.Item("mapping_name").ToString()
                    _cbox.Label1.Text = "AUX/" & Setting & "_" & dr.Item("mapping_name").ToString()
                    _cbox.DataRegistry = "RVS"
                    _cbox.DataRegistrySub = "Aux/" & Setting
                    _cbox.DataMappingName = dr.Item("mapping_name").ToString()
                    _cbox.DataMappingTyp = dr.Item("mapping_typ").ToString()
                    _cbox.DataMappingImportant = dr.Item("export")

                    Dim color_rnd As Integer = _RandomColor.NextColor().ToArgb()
                    While ((_RandomColorList.Contains(color_rnd)))
                        color_rnd = _RandomColor.NextColor().ToArgb()
                    End While
                    _RandomColorList.Add(color_rnd)
                    _cbox.BackColor = Color.FromArgb(color_rnd)

                    If (dtTax.Columns.Contains("description")) Then
                        _cbox.DataDescription = dr.Item("description").ToString()
                    End If

                    AddHandler _cbox.DataSelectedChanged, AddressOf ComboBoxDataSelected_Changed
                    ' TAX_CODE controls are still built, coloured and wired, but they are never
                    ' added to DataItemsRVS. They are therefore not offered to the user, not
                    ' saved, and not found by any lookup that walks DataItemsRVS.Controls.
                    If Not (dr.Item("mapping_name") = "TAX_CODE") Then
                        DataItemsRVS.Controls.Add(_cbox)
                    End If
                End If
            Next
        Next

        ' Dodanie pozostalych pol
        Dim dtOther As DataTable = TableFactory.CreateBankImportRuilTable()
        For Each dr As DataRow In dtOther.Rows
            If (dr.Item("export")) Then
                _cbox = New ctrlXlsImportComboBox()
                _cbox.Name = "Other: " & dr.Item("mapping_name").ToString()
                _cbox.Label1.Text = "Other: " & dr.Item("mapping_name").ToString()
                _cbox.DataRegistry = "RVS"
                _cbox.DataRegistrySub = "Other"
                _cbox.DataMappingName = dr.Item("mapping_name").ToString()
                _cbox.DataMappingTyp = dr.Item("mapping_typ").ToString()
                _cbox.DataMappingImportant = dr.Item("export")


                Dim color_rnd As Integer = _RandomColor.NextColor().ToArgb()
                While ((_RandomColorList.Contains(color_rnd)))
                    color_rnd = _RandomColor.NextColor().ToArgb()
                End While
                _RandomColorList.Add(color_rnd)
                _cbox.BackColor = Color.FromArgb(color_rnd)

                If (dtOther.Columns.Contains("description")) Then
                    _cbox.DataDescription = dr.Item("description").ToString()
                End If

                AddHandler _cbox.DataSelectedChanged, AddressOf ComboBoxDataSelected_Changed
                DataItemsRVS.Controls.Add(_cbox)
            End If
        Next

        ' Dodaje do tekstu
        For Each cbox In DataItemsRVS.Controls
            ' The Is GetType test matches only the exact type. Controls of a derived class would
            ' be passed over here and in every other loop of this kind.
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                cbox2.DataSelectedColumnText = TableFactory.NieokreslonyText
            End If
        Next

    End Sub

    ''' <summary>
    ''' Set only by a file load. Read it after the dialog returns OK, because a later load would
    ''' replace the instance.
    ''' </summary>
    Public ReadOnly Property ImportedDataTable() As DataTable
        Get
            Return ImportedDT
        End Get
    End Property

    ''' <summary>
    ''' The arguments are ignored. Any selection change repaints every grid column, since one change
    ''' can both free one column and claim another.
    ''' </summary>
    Private Sub ComboBoxDataSelected_Changed(DataHeader As String, BackColor As Color, ComboBox As ComboBox) Handles _cbox.DataSelectedChanged
        SetDataGridColumnsColor()
    End Sub

    Private Sub ButtonOpenFile_Click(sender As Object, e As EventArgs) Handles ButtonOpenFile.Click
        Dim openFile As New OpenFileDialog
        ' Cancelling the file dialog leaves the current table, grid and mappings untouched.
        If (openFile.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBoxFileName.Text() = openFile.FileName
            Me.Text() = My.Resources.WindowTitle.WindowTitleMainXlsImport + openFile.FileName()
        Else
            Exit Sub
        End If

        _formWaiter.Show(ProcessAnimation.AnimationStyles.Animation3)

        ' The steps below run whether or not the load succeeded. They use whatever ImportedDT then
        ' holds: an empty table after a failed Excel load, or the partly filled new table after a
        ' failed CSV load. Any other index loads nothing and keeps the previous table.
        Select Case ComboBoxFileType().SelectedIndex
            Case 0
                LoadExcelFile(Me.TextBoxFileName.Text)
            Case 1
                LoadCsvFile(Me.TextBoxFileName.Text)
            Case Else
        End Select

        ' Template key: the column names concatenated in order, then hashed. For CSV columns
        ' "0_Data" and "1_Kwota" the hash input is "0_DATA1_KWOTA". A file with the same headers
        ' in the same order finds the same saved mapping, while reordered headers give a new key.
        ' With no columns the key stays empty.
        Dim cKey As String = ""
        If (ImportedDT.Columns.Count() > 0) Then
            For Each col As DataColumn In ImportedDT.Columns()
                cKey += col.ColumnName
            Next
        End If

        Dim strings As New xenix.strings.addon()
        If (cKey.Length() > 0) Then
            ' Uppercasing before hashing makes "data" and "DATA" give one key. Uppercasing after
            ' makes the stored key letter-case stable.
            cKey = strings.getMD5Hash(cKey.ToUpper()).ToUpper()
        End If

        ' The grid is bound before LoadComboBoxFromTable and the recolouring, because
        ' SetDataGridColumnsColor walks dgv.Columns, and those exist only once the data source is
        ' set.
        dgv.DataSource() = ImportedDT
        CBoxTemlates.Text() = cKey
        LoadComboBoxFromTable()


        ' Filtry
        _dgvv = Nothing
        _dgvv = New DgvFilterPopup.DgvFilterManager(dgv)

        ' Szukanie mapowania
        If (System.IO.File.Exists(My.Application.Info.DirectoryPath + My.Resources.xml.xmlFileName.fenreNorDocumentsMapping)) Then
            ' Opened with the same path and "Mapping" section that ButtonImport_Click writes to,
            ' and read by the template key.
            Dim sett As New xenix.settings.core(My.Application.Info.DirectoryPath + My.Resources.xml.xmlFileName.fenreNorDocumentsMapping, True, "Mapping")
            Dim Mapowanie As String = sett.GetSetting(CBoxTemlates.Text())
            ' Stored values of three characters or fewer count as no mapping, and the panel is
            ' opened for manual mapping instead. Each entry is "<control name>^<column text>", and
            ' entries are separated by ';'. An entry without '^' makes the index 1 read throw.
            If (Mapowanie.Length() > 3) Then
                ' Przypisanie zawartości do pół
                Dim tabs() As String = Mapowanie.Split(";"c)
                For i As Integer = 0 To tabs.Count() - 1 Step 1
                    Dim nazwa_pola As String = tabs(i).Split("^"c)(0)
                    Dim nazwa_kolumny As String = tabs(i).Split("^"c)(1)
                    ' An empty saved column becomes TableFactory.NieokreslonyText, so the control
                    ' shows its unspecified item.
                    If (nazwa_kolumny = "") Then
                        nazwa_kolumny = TableFactory.NieokreslonyText
                    End If

                    ' A saved name that no longer matches any control, for example after TaxList
                    ' changed, makes SetComboText return False, and that entry is skipped
                    ' silently.
                    SetComboText(nazwa_pola, nazwa_kolumny)
                Next

                SetDataGridColumnsColor()
            Else
                PanelRVS.PanelOpen() = True
            End If
        Else
            PanelRVS.PanelOpen() = True
        End If

        ' Reached only if nothing above threw. An exception leaves the waiter showing.
        _formWaiter.Cancel()
    End Sub

    ''' <summary>
    ''' Stores the current choices under the template key shown in CBoxTemlates, in two places. One
    ''' is the XML mapping settings that ButtonOpenFile_Click reads back, the other is
    ''' TableFactory's mapping table that ButtonColumnDefinition_Click reads. The form then closes
    ''' with OK.
    ''' </summary>
    Private Sub ButtonImport_Click(sender As Object, e As EventArgs) Handles ButtonImport.Click
        ' Zapisanie w XML definicji
        Dim sett2 As New xenix.settings.core(My.Application.Info.DirectoryPath + My.Resources.xml.xmlFileName.fenreNorDocumentsMapping, True, "Mapping")
        Dim cDataList As New List(Of String) ' (Nazwa pola=Typ otwarca, Nazwa Pola, Nazwa Pola Danych)
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                '(Type:Nazwa Pola:Nazwa Pola Danych)
                ' Each saved entry has the form "<control name>^<selected column text>", for
                ' example "FIN: <name>^2_Cena". Entries are later joined with ';'. Control names
                ' carry the "RVS: ", "FIN: ", "AUX/" or "Other: " prefix, so renaming those
                ' prefixes orphans saved mappings.
                cDataList.Add(cbox2.Name() + "^" + cbox2.ColumnComboBox.Text)
            End If
        Next

        ' Every control in the panel is saved, including those still at the unspecified or
        ' do-not-import item. Restoring the entry therefore rebuilds the full set of choices.
        Dim cString As String = String.Join(";", cDataList.ToArray())
        sett2.SetSetting(Me.CBoxTemlates.Text(), cString)
        sett2 = Nothing

        ' Dodanie wpisu do mapowania
        Dim dtMapping As DataTable = TableFactory.GetMappingTable(False)

        ' Usunięcie z mapowania tego wpisu
Usuwanie:
        ' After each Delete the loop starts over from the first row. Delete removes rows that are
        ' still in the Added state from the collection, which would break the running enumerator.
        For Each dr As DataRow In dtMapping.Rows
            If (dr.Item("mapping_code").ToString() = Me.CBoxTemlates.Text()) Then
                dr.Delete()
                GoTo Usuwanie
            End If
        Next

        ' Dodanie nowego mapowania
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                ' The key built next joins registry, sub-registry and mapping name before the
                ' chosen column. A pay field with mapping name X mapped to column "2_Cena" gives
                ' "RVS:Fin:X^2_Cena", and an AUX field gives "RVS:Aux/<entry>:<name>^<column>".
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                '(Type:Nazwa Pola:Nazwa Pola Danych)
                Dim cColumn As String = cbox2.DataRegistry() + ":" + cbox2.DataRegistrySub() + ":" + cbox2.DataMappingName() + "^" + cbox2.ColumnComboBox.Text
                ' Values are positional, so their order must match the column order of the table
                ' returned by GetMappingTable. The key is stored uppercased. The match above is exact
                ' and finds it only because the key built at load is already uppercase.
                dtMapping.Rows.Add(Me.CBoxTemlates.Text().ToUpper(), cbox2.DataMappingName(), cbox2.ColumnComboBox.Text(), cbox2.DataRegistry, cbox2.DataRegistrySub(), cbox2.Name(), cColumn)

            End If
        Next

        ' Written only after the XML setting. A failure here leaves the XML entry already saved
        ' and the dialog still open.
        TableFactory.SaveMappingTable(dtMapping)


        ' DialogResult is set before Close, so the caller of ShowDialog receives OK and can then
        ' read ImportedDataTable.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        Return

    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub ButtonView_Click(sender As Object, e As EventArgs) Handles ButtonView.Click
        If (Me.Height() = _FormViewHeight) Then
            Me.Height = (Me.Height * 2)
        Else
            Me.Height = _FormViewHeight
        End If
    End Sub

    Private Sub ButtonColumnDefinition_Click(sender As Object, e As EventArgs) Handles ButtonColumnDefinition.Click
        ' Applies rows from the whole mapping table, not only those with the current template key.
        ' Any row whose mapping_column equals a present column name sets the control whose Name
        ' equals that row's mapping_name. When several rows hit the same control, the last one
        ' processed wins.
        Dim dtMapping As DataTable = TableFactory.GetMappingTable(False)

        ' Przypisuje każde warunek mapowania do kolumn
        For Each col As DataColumn In ImportedDT.Columns()
            For Each dr As DataRow In dtMapping.Rows
                If (col.ColumnName = dr.Item("mapping_column").ToString()) Then
                    ' Przypisanie kolumny do pola
                    For Each cbox In DataItemsRVS.Controls
                        If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                            Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                            If (cbox2.Name() = dr.Item("mapping_name").ToString()) Then
                                cbox2.ColumnComboBox.Text() = col.ColumnName()
                            End If
                        End If
                    Next
                End If

            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads the first sheet, since no sheet name is passed. ImportedDT is replaced through the
    ''' ByRef argument even when the load fails.
    ''' </summary>
    Public Function LoadExcelFile(FileName As String) As Boolean
        ' The Exception returned through Err is shown here. The caller sees only False.
        Dim loadError As Exception = Nothing
        If (Not DataTableFromExcel(FileName, ImportedDT, , , loadError)) Then
            MessageBox.Show(loadError?.Message)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reads the whole file with the platform default encoding. The first line is the header and
    ''' every later line is a data row. The only separator is ';' and quotes get no special
    ''' handling, so a quoted field containing ';' is split.
    ''' </summary>
    Public Function LoadCsvFile(FileName As String) As Boolean
        Dim reader As StreamReader
        Dim sFileContent, sRows() As String
        Dim sColumns() As String

        Try
            ' Replaced before reading, so an exception part way through leaves ImportedDT as a new
            ' table holding the columns and rows built so far.
            ImportedDT = New DataTable
            reader = New StreamReader(FileName, System.Text.Encoding.Default)
            sFileContent = reader.ReadToEnd
            reader.Close()
            reader.Dispose()

            ' Lines are split on LF only. CR is stripped only from data rows below, while the
            ' header line is split as read. Line breaks that end the file are cut first, so they
            ' add no empty row.
            sRows = sFileContent.TrimEnd(CChar(vbCr), CChar(vbLf)).Split(CChar(vbLf))

            sColumns = sRows(0).Split(";"c)
            Dim cCount As Integer = 0
            For Each column As String In sColumns
                ' Each header gets its position as a prefix: "Data;Kwota" gives "0_Data" and
                ' "1_Kwota". Repeated or empty headers therefore still yield unique column names.
                ' An empty file yields one column "0_" and no rows.
                ImportedDT.Columns.Add(New DataColumn(cCount & "_" & column))
                cCount += 1
            Next

            Dim drNew As DataRow
            Dim iCount As Integer
            Dim sRowTemp As String = ""
            Dim fIsHeader As Boolean = True
            For Each sRow As String In sRows
                If (fIsHeader) Then
                    fIsHeader = False
                Else
                    drNew = ImportedDT.NewRow()

                    sRowTemp = sRow.Replace(vbCr, "")
                    sColumns = (sRowTemp).Split(";"c)
                    For iCount = 0 To sColumns.Length - 1
                        ' Fields beyond the header's column count are dropped, so with two columns
                        ' "a;b;c" keeps only "a" and "b". A shorter row leaves its remaining cells
                        ' DBNull. An empty line in the middle becomes a row whose first cell is
                        ' "".
                        If (Not iCount > (ImportedDT.Columns.Count() - 1)) Then
                            drNew(iCount) = sColumns(iCount)
                        End If
                    Next

                    ImportedDT.Rows.Add(drNew)
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the lists after each load. Each mapping control gets, in this order, the
    ''' unspecified item, the do-not-import item, the formula item and then the imported column
    ''' names, so index 0 means unspecified.
    ''' </summary>
    Public Function LoadComboBoxFromTable()
        ' Czyszczenie pól
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                cbox2.ColumnComboBox.Items.Clear()
            End If
        Next

        ' Nowe przypisania
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                ' Pusta
                cbox2.ColumnComboBox.Items.Add(TableFactory.NieokreslonyText)
                cbox2.ColumnComboBox.Items.Add(My.Resources.Form.List.ComboBoxItemDoNotImport)
                cbox2.ColumnComboBox.Items.Add(My.Resources.Form.List.ComboBoxItemFormula)
            End If
        Next

        For Each col As DataColumn In ImportedDT.Columns()
            For Each cbox In DataItemsRVS.Controls
                If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                    Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                    cbox2.ColumnComboBox.Items.Add(col.ColumnName())
                End If
            Next
        Next

        ' Plain ComboBox controls placed directly in PanelRVS whose names begin with "Combo" also
        ' receive the unspecified item and the columns. Substring(0, 5) requires every such
        ' ComboBox name to have at least five characters.
        For Each cbox In Me.PanelRVS.Controls
            If (cbox.GetType() Is GetType(Windows.Forms.ComboBox)) Then
                Dim cbox2 As Windows.Forms.ComboBox = CType(cbox, ComboBox)
                Dim TagName As String = cbox2.Name().Substring(0, 5)
                If (TagName = "Combo") Then
                    cbox2.Items.Add(TableFactory.NieokreslonyText)
                End If
            End If
        Next

        For Each col As DataColumn In ImportedDT.Columns()
            For Each cbox In Me.PanelRVS.Controls
                If (cbox.GetType() Is GetType(Windows.Forms.ComboBox)) Then
                    Dim cbox2 As Windows.Forms.ComboBox = CType(cbox, ComboBox)
                    Dim TagName As String = cbox2.Name().Substring(0, 5)
                    If (TagName = "Combo") Then
                        cbox2.Items.Add(col.ColumnName)
                    End If
                End If
            Next
        Next

        ' Because this sits inside the column loop, index 0 is selected only when the table has at
        ' least one column. Repeating it once per column changes nothing.
        For Each col As DataColumn In ImportedDT.Columns()
            For Each cbox In Me.PanelRVS.Controls
                If (cbox.GetType() Is GetType(Windows.Forms.ComboBox)) Then
                    Dim cbox2 As Windows.Forms.ComboBox = CType(cbox, ComboBox)
                    Dim TagName As String = cbox2.Name().Substring(0, 5)
                    If (TagName = "Combo") Then
                        If (cbox2.Items.Count() > 0) Then
                            cbox2.SelectedIndex() = 0
                        End If
                    End If
                End If
            Next
        Next

        ' Rodzaj vat dla wiersza
        Me.ComboBoxRvType().Items().Clear()
        ' ComboBoxRvType gets the column names alone, without the unspecified item.
        For Each col As DataColumn In ImportedDT.Columns()
            Me.ComboBoxRvType.Items.Add(col.ColumnName())
        Next

    End Function

    ''' <summary>
    ''' Parametr ImportedDT to tabel z danymi. Dotyczy wszystkich wierszy w arkuszu.
    ''' </summary>
    ''' <param name="FileName"></param>
    ''' <param name="dt">Tabela z ImportowanymiDanymi</param>
    ''' <param name="SheetName"></param>
    ''' <param name="SheetList"></param>
    ''' <param name="Err"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DataTableFromExcel(ByVal FileName As String,
                                        ByRef dt As DataTable,
                                        Optional ByVal SheetName As String = "",
                                        Optional ByRef SheetList As DataTable = Nothing,
                                        Optional ByRef Err As Exception = Nothing) As Boolean
        ' Both outputs are replaced first. On a failure the caller therefore gets an empty table,
        ' and also an empty sheet list unless GetSchema already ran.
        dt = New DataTable()
        SheetList = New DataTable

        ' Connects through the Microsoft ACE OLEDB 12.0 provider with "Excel 12.0" extended
        ' properties, so that provider must be installed for the process's bitness. Column names
        ' come from the sheet under the provider's default header handling.
        Using Excelconn As New OleDbConnection()
            ' Definicja połączenia ze źródłem excela
            Dim Excelbuilder As New OleDbConnectionStringBuilder With {
                .DataSource = FileName,
                .Provider = "Microsoft.ACE.OLEDB.12.0"
            }
            ' Extended Properties
            Excelbuilder.Add("Extended Properties", "Excel 12.0")

            Excelconn.ConnectionString = Excelbuilder.ConnectionString

            ' Otwarcie połączenia
            Try
                Excelconn.Open()
            Catch ex As Exception
                ' Only failures from Open and ExecuteReader are returned through Err. Errors from
                ' GetSchema or Load propagate to the caller.
                Err = ex
                Return False
            End Try

            ' Pobranie listy arkuszy
            Dim TypesArray() As String = New String(3) {}
            TypesArray(3) = ""
            ' Each sheet or named range of the workbook appears as a row, with its name in
            ' TABLE_NAME.
            SheetList = Excelconn.GetSchema("Tables", TypesArray)
            ' With no sheets, an explicitly named sheet is still tried. Without a name the user is
            ' told, and False is returned with Err left Nothing.
            If (SheetList.Rows.Count() <= 0) Then
                If (SheetName.Length() <= 0) Then
                    MessageBox.Show(My.Resources.Form.Notify.ExcelSheetNotFind)
                    Return False
                End If
            End If

            Dim ExcelCMD As New OleDbCommand With {
                .Connection = Excelconn
            }
            Using ExcelCommand As OleDbCommand = ExcelCMD
                If (SheetName.Length() > 0) Then
                    ExcelCommand.CommandText = "Select * from [" + SheetName + "]"
                Else
                    ' Takes the first row of the schema result and uses its name, inside brackets,
                    ' as the table to query.
                    ExcelCommand.CommandText = "Select * from [" + SheetList(0)("TABLE_NAME").ToString() + "]"
                End If

                Dim ExcelReader As IDataReader
                Try
                    ExcelReader = ExcelCommand.ExecuteReader()
                Catch ex As Exception
                    Err = ex
                    Return False
                End Try

                ' Load consumes the reader. On the Return, both Using blocks dispose the command
                ' and then the connection.
                dt.Load(ExcelReader)
                Return True
            End Using
        End Using
    End Function

    ''' <summary>
    ''' First resets every column to white. Then each column takes the colour of the mapping control
    ''' whose selected text equals the column's name.
    ''' </summary>
    Public Function SetDataGridColumnsColor()
        For Each col As DataGridViewColumn In dgv.Columns()
            col.DefaultCellStyle.BackColor() = Color.White
        Next

        ' GetComboColor gives Color.Empty when no control picked the column. The grid treats that
        ' as unset, so such columns show the grid's default cell colour.
        For Each col As DataGridViewColumn In dgv.Columns()
            col.DefaultCellStyle.BackColor() = GetComboColor(col.Name())
        Next
    End Function

    ''' <summary>
    ''' Returns the colour of the first control, in panel order, whose selected text equals the
    ''' name, so when two controls pick one column the earlier control wins. With no match the
    ''' function ends without a Return and yields the default Color value, Color.Empty.
    ''' </summary>
    Public Function GetComboColor(ColumnName As String) As Color
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                If (cbox2.ColumnComboBox.Text() = ColumnName) Then
                    Return cbox2.BackColor()
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Matches by the control's full Name, prefix included. It sets the first match and returns
    ''' True, or returns False when nothing matches.
    ''' </summary>
    Public Function SetComboText(ComboBoxName As String, Text As String) As Boolean
        For Each cbox In DataItemsRVS.Controls
            If (cbox.GetType() Is GetType(ctrlXlsImportComboBox)) Then
                Dim cbox2 As ctrlXlsImportComboBox = CType(cbox, ctrlXlsImportComboBox)
                If (cbox2.Name() = ComboBoxName) Then
                    cbox2.ColumnComboBox.Text() = Text
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Extends only the "Combo"-named ComboBoxes in PanelRVS. The mapping controls in DataItemsRVS
    ''' keep their lists until the next LoadComboBoxFromTable.
    ''' </summary>
    Public Function AddComboItem(ItemName As String)
        For Each cbox In Me.PanelRVS.Controls
            If (cbox.GetType() Is GetType(Windows.Forms.ComboBox)) Then
                Dim cbox2 As ComboBox = CType(cbox, ComboBox)
                Dim TagName As String = cbox2.Name().Substring(0, 5)
                If (TagName = "Combo") Then
                    cbox2.Items.Add(ItemName)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Looks up a TextBox placed directly in PanelRVS by exact name. It sets the first match and
    ''' returns True, or returns False if none matches.
    ''' </summary>
    Public Function SetTextBoxText(ComboBoxName As String, Text As String) As Boolean
        For Each cbox In Me.PanelRVS.Controls
            If (cbox.GetType() Is GetType(Windows.Forms.TextBox)) Then
                Dim cbox2 As TextBox = CType(cbox, TextBox)
                If (cbox2.Name() = ComboBoxName) Then
                    cbox2.Text() = Text
                    Return True
                End If
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Puts all the given tables into one DataSet and writes it to filePath, overwriting any
    ''' existing file. Any exception, such as a table already owned by another DataSet or two tables
    ''' with one name, returns False with no detail.
    ''' </summary>
    Public Function DatatableToXML(ByVal filePath As String, ByVal DataTable_ As List(Of DataTable)) As Boolean
        Try
            Dim DataSetX As New DataSet()

            ' This name becomes the root element of the XML written.
            DataSetX.DataSetName() = "DrameTo"
            For i As Integer = 0 To DataTable_.Count() - 1 Step 1
                DataSetX.Tables.Add(DataTable_(i))
            Next

            Dim sw As New StreamWriter(filePath, False)
            DataSetX.WriteXml(sw)
            sw.Close()
            sw.Dispose()
            DataSetX.Dispose()

        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function


    Private Sub RenameToolStripMenuItem_Click(sender As Object, e As EventArgs)
        SetDataGridColumnsColor()
    End Sub

#Region "Kolumny"
    Private Sub dgv_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv.CellMouseClick
        ' A right click over a data row opens the context menu at the cursor. Header clicks have
        ' RowIndex -1 and are ignored.
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            Try
                If (e.RowIndex >= 0) Then
                    Me.ContextMenuStrip1.Show(MousePosition.X, MousePosition.Y)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub dgv_DataSourceChanged(sender As Object, e As EventArgs) Handles dgv.DataSourceChanged

    End Sub

    Private Sub DodajToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DodajToolStripMenuItem.Click
        ' Sprawdzenie czy kolumna jest już w tabeli ImportedDT

        If (ImportedDT.Columns.Contains(ToolStripTextBoxColumnName.Text)) Then
            System.Windows.Forms.MessageBox.Show("Kolumna już istnieje w imporotowanym dokumencie")
            Exit Sub
        End If

        ' Unknown type names fall back to String. The new column holds DBNull in every existing
        ' row.
        Dim cDataType As Type
        Select Case ToolStripComboBox1.Text()
            Case "Tekst" : cDataType = GetType(System.String)
            Case "Liczba" : cDataType = GetType(System.Decimal)
            Case "Całkowita" : cDataType = GetType(System.Int32)
            Case "Data" : cDataType = GetType(System.DateTime)
            Case Else : cDataType = GetType(System.String)
        End Select

        ImportedDT.Columns.Add(ToolStripTextBoxColumnName.Text, cDataType)
        Me.AddComboItem(ToolStripTextBoxColumnName.Text)

        dgv.Refresh()
    End Sub

    Private Sub ToolStripComboBoxDocelowa_DropDown(sender As Object, e As EventArgs) Handles ToolStripComboBoxDocelowa.DropDown
        ToolStripComboBoxDocelowa.Items.Clear()
        For Each col As DataColumn In ImportedDT.Columns()
            ToolStripComboBoxDocelowa.Items.Add(col.ColumnName())
        Next
    End Sub

    Private Sub ToolStripComboBoxZrodlowa_DropDown(sender As Object, e As EventArgs) Handles ToolStripComboBoxZrodlowa.DropDown
        ToolStripComboBoxZrodlowa.Items.Clear()
        For Each col As DataColumn In ImportedDT.Columns()
            ToolStripComboBoxZrodlowa.Items.Add(col.ColumnName())
        Next
    End Sub

    Private Sub PrzypiszToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrzypiszToolStripMenuItem.Click
        Dim copyError As Exception = Nothing
        ' Walks the rows by index over the table itself, so the grid's sort or filter does not
        ' limit which rows are written.
        For i As Integer = 0 To ImportedDT.Rows.Count() - 1 Step 1
            Try
                ' Rows whose copy fails, through type conversion, a missing column, a read-only
                ' target or a deleted row, are skipped. Other rows are still copied, and the last
                ' failure is shown afterwards.
                ImportedDT.Rows(i).Item(ToolStripComboBoxDocelowa.Text()) = ImportedDT.Rows(i).Item(ToolStripComboBoxZrodlowa.Text())
            Catch ex As Exception
                copyError = ex
            End Try
        Next
        If copyError IsNot Nothing Then MessageBox.Show(copyError.Message)
    End Sub

    Private Sub ToolStripComboBoxFormulaDropDown_DropDown(sender As Object, e As EventArgs) Handles ToolStripComboBoxFormulaDropDown.DropDown
        ToolStripComboBoxFormulaDropDown.Items.Clear()

        For Each col As DataColumn In ImportedDT.Columns()
            ToolStripComboBoxFormulaDropDown.Items.Add(col.ColumnName)
        Next
    End Sub

    Private Sub ZapiszToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZapiszToolStripMenuItem.Click
        Try
            ' Setting an expression turns the column into a computed, read-only column whose
            ' values are derived from other columns, and an empty text removes the expression. Bad
            ' syntax or an unknown column name raises an exception, which is shown.
            ImportedDT.Columns(ToolStripComboBoxFormulaDropDown.Text()).Expression = ToolStripTextBoxFormula.Text()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub MakroDlaKolumnyToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles MakroDlaKolumnyToolStripMenuItem.DropDownOpening
        ' Prefills the target with the column of the first cell in SelectedCells, then shows that
        ' column's current expression. An unknown name throws and is ignored, which leaves the
        ' previous formula text in place.
        If (dgv.SelectedCells().Count() > 0) Then
            ToolStripComboBoxFormulaDropDown.Text() = dgv.Columns(dgv.SelectedCells(0).ColumnIndex()).Name
        End If

        Try
            ToolStripTextBoxFormula.Text() = ImportedDT.Columns(ToolStripComboBoxFormulaDropDown.Text()).Expression
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UsuńWierszDELToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UsuńWierszDELToolStripMenuItem.Click
        ' The list is built before any Delete, so the loop does not walk the live selection. Rows
        ' added by LoadCsvFile through Rows.Add are still in the Added state and vanish on Delete.
        ' Rows loaded from Excel through DataTable.Load are only marked Deleted and stay in the
        ' table.
        For Each dr As DataRow In GetSelectedDataRows(dgv)
            dr.Delete()
        Next

    End Sub

    Private Sub ZnajdźIZastąpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZnajdźIZastąpToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Pobranie zaznaczonych wierszy
    ''' </summary>
    ''' <param name="grd"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetSelectedDataRows(ByVal grd As System.Windows.Forms.DataGridView) As List(Of DataRow)
        ' Only whole-row selection counts, so cells selected without their rows give an empty
        ' list. The grid's new-row placeholder has no DataRowView, so reading its Row throws; the
        ' message is shown and that row is skipped.
        Dim list = New List(Of DataRow)
        If grd.SelectedRows Is Nothing OrElse grd.SelectedRows.Count() = 0 Then
            Return list
        End If
        For Each r As System.Windows.Forms.DataGridViewRow In grd.SelectedRows
            Dim dataRow As DataRow = Nothing
            Try
                Dim rowView As DataRowView = CType(r.DataBoundItem, DataRowView)
                dataRow = rowView.Row
            Catch exception As Exception
                System.Windows.Forms.MessageBox.Show(exception.ToString())
            End Try
            If (dataRow Is Nothing) Then
                Continue For
            End If
            list.Add(dataRow)
        Next
        Return list
    End Function

    Private Function GetSelectedCells(ByVal grd As System.Windows.Forms.DataGridView) As List(Of DataRow)
        Dim list = New List(Of DataRow)
        If grd.SelectedCells Is Nothing OrElse grd.SelectedCells.Count() = 0 Then
            Return list
        End If
        For Each r As System.Windows.Forms.DataGridViewCell In grd.SelectedCells
        Next

        Return list
    End Function

#End Region

#Region "Kolumny dokumentów"

#End Region

End Class
End Namespace
