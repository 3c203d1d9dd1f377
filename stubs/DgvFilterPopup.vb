' Stand-in for the DgvFilterPopup library: a right click on a column header asks for a value and filters the grid's
' bound table to the rows whose value in that column matches; an empty value shows all rows again.
Namespace DgvFilterPopup

    Public Class DgvFilterManager
        Private ReadOnly _grid As DataGridView

        Public Sub New(grid As DataGridView)
            _grid = grid
            AddHandler grid.ColumnHeaderMouseClick, AddressOf OnHeaderClick
        End Sub

        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Right Then Return
            Dim column As DataGridViewColumn = _grid.Columns(e.ColumnIndex)
            SetFilter(column.DataPropertyName, InputBox(column.HeaderText, "Filter"))
        End Sub

        Public Sub SetFilter(columnName As String, value As String)
            Dim view As DataView = BoundView()
            If view Is Nothing Then Return
            If String.IsNullOrEmpty(value) Then
                view.RowFilter = ""
            Else
                view.RowFilter = String.Format("CONVERT([{0}], 'System.String') LIKE '{1}'", columnName.Replace("]", "\]"), value.Replace("'", "''"))
            End If
        End Sub

        Private Function BoundView() As DataView
            Dim source As Object = _grid.DataSource
            If TypeOf source Is BindingSource Then source = CType(source, BindingSource).List
            If TypeOf source Is DataTable Then Return CType(source, DataTable).DefaultView
            If TypeOf source Is DataSet AndAlso Not String.IsNullOrEmpty(_grid.DataMember) Then Return CType(source, DataSet).Tables(_grid.DataMember).DefaultView
            Return TryCast(source, DataView)
        End Function
    End Class

End Namespace
