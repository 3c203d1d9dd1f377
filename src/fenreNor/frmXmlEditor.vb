' A form for viewing and editing the tables of an XML file through a DataSet held in DS. Opening a
' file replaces DS and lists its table names. Choosing a name binds that table to the main grid
' and fills two side grids, one with the table's parent relations and one with its column
' properties. The other buttons write DS back out as XML data with its schema, write the schema
' alone, or empty the chosen table's rows. Every handler works on the current DS, so the table
' views depend on a file having been opened first.
Imports DgvFilterPopup
Namespace fenreNor
Public Class frmXmlEditor
    ''' <summary>
    ''' Shared by all handlers. Until a file is opened it is an empty set, so saving then writes a
    ''' set with no tables.
    ''' </summary>
    Dim DS As New DataSet
    Dim _gridFilter As DgvFilterPopup.DgvFilterManager
    Dim _relationsFilter As DgvFilterPopup.DgvFilterManager
    Private Sub frmXmlEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each filter manager is created once when the form loads and is given a grid, not a
        ' table, so it stays in place when the grid's data source changes.
        _gridFilter = New DgvFilterManager(dg)

        _relationsFilter = New DgvFilterManager(dg_relations)
    End Sub
    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        Try
            Dim openFileDialog = New OpenFileDialog()

            If openFileDialog.ShowDialog() = DialogResult.OK Then
                ' The file is read into a new set first, so a file that fails to load leaves the
                ' current set and its table list as they were.
                Dim loaded As New DataSet
                loaded.DataSetName = "xml"
                ' For nested XML, each repeated element becomes its own table, and the tables are
                ' joined by relations, which the relations grid later shows.
                loaded.ReadXml(openFileDialog.FileName)
                DS = loaded
                ' The grid no longer shows a table of the set just replaced.
                dg.DataSource = Nothing
                ListBoxTables.Items.Clear()
                ' The list holds names only, and the selection handler looks each table up again
                ' in DS by that name.
                For i = 0 To DS.Tables.Count - 1
                    ListBoxTables.Items.Add(DS.Tables(i).TableName)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ListBoxTables_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxTables.SelectedIndexChanged
        ' With no item selected, as can happen while the list is being refilled, there is no table
        ' to show.
        If ListBoxTables.SelectedItem Is Nothing Then Exit Sub
        Try
            ' The grid is bound to the DataTable itself, so edits made in the grid change DS
            ' directly.
            dg.DataSource = DS.Tables(ListBoxTables.SelectedItem.ToString)


            ' Rows and columns are rebuilt on every selection, so nothing from the previously
            ' chosen table is left behind.
            dg_relations.Rows.Clear()
            dg_relations.Columns.Clear()

            dg_relations.Columns.Add("RelationName", "RelationName")
            dg_relations.Columns.Add("ParentTable", "ParentTable")


            ' Only relations in which this table is the child are listed. A top-level table has
            ' none and shows just the headers.
            For i = 0 To DS.Tables(ListBoxTables.SelectedItem.ToString).ParentRelations.Count - 1
                Dim relationName As String = DS.Tables(ListBoxTables.SelectedItem.ToString).ParentRelations(i).RelationName
                Dim parentTable As String = DS.Tables(ListBoxTables.SelectedItem.ToString).ParentRelations(i).ParentTable.TableName


                dg_relations.Rows.Add(relationName, parentTable)

            Next



            dgColumns.Rows.Clear()
            dgColumns.Columns.Clear()

            dgColumns.Columns.Add("ColumnsNames", "ColumnsNames")
            dgColumns.Columns.Add("ColumnsValues", "ColumnsValues")




            ' Each column gives one row with its name and type, followed by five property rows
            ' whose first cell is empty. A table of 3 columns therefore fills 18 rows.
            For Each r As DataColumn In DS.Tables(ListBoxTables.SelectedItem.ToString).Columns

                dgColumns.Rows.Add(r.ColumnName, r.DataType.ToString)
                dgColumns.Rows.Add("", "r.Unique - " & r.Unique.ToString)
                dgColumns.Rows.Add("", "r.AutoIncrement - " & r.AutoIncrement.ToString)
                dgColumns.Rows.Add("", "r.AutoIncrementSeed - " & r.AutoIncrementSeed)
                dgColumns.Rows.Add("", "r.AutoIncrementStep - " & r.AutoIncrementStep)
                dgColumns.Rows.Add("", "r.Expression - " & r.Expression.ToString)
            Next



        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        Dim saveFileDialog = New SaveFileDialog()

        If saveFileDialog.ShowDialog() = DialogResult.OK Then

            ' The schema is embedded in the data file, and it is also written to a second file
            ' named by appending ".xml", so "a.xml" also produces "a.xml.xml".
            DS.WriteXml(saveFileDialog.FileName, XmlWriteMode.WriteSchema)
            DS.WriteXmlSchema(saveFileDialog.FileName & ".xml")
        End If
    End Sub

    Private Sub dg_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg.CellContentClick

    End Sub

    Private Sub dg_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dg.DataBindingComplete

    End Sub

    Private Sub dg_DataSourceChanged(sender As Object, e As EventArgs) Handles dg.DataSourceChanged

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim saveFileDialog = New SaveFileDialog()

        If saveFileDialog.ShowDialog() = DialogResult.OK Then

            ' Only the schema is written, again to the chosen name with ".xml" appended.
            DS.WriteXmlSchema(saveFileDialog.FileName & ".xml")
        End If
    End Sub

    Private Sub WyczyśćRekordyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WyczyśćRekordyToolStripMenuItem.Click
        Try

            ' Rows are removed only from DS in memory and stay lost only if a save follows. With
            ' no table selected, SelectedItem is Nothing, so the call throws and the message box
            ' shows the error.
            DS.Tables(ListBoxTables.SelectedItem.ToString).Rows.Clear()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click

    End Sub
End Class
End Namespace
