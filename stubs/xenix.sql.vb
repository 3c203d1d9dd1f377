' Stand-in for the maker's SQL library (xenix.sql): the connector hands the program's SQL unchanged to the
' SQL Server stand-in (MariaDB, see sqlserver.sh) through MySqlConnector; the rest works on DataTables and grids.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.IO
Imports MySqlConnector

Namespace xenix.sql

    Public Class mssql_connector
        Private ReadOnly _connectionString As String
        Private ReadOnly _showErrors As Boolean
        Private ReadOnly _debug As Boolean
        Private _wait As xenix.form.wait.ProcessAnimation

        Public Sub New(connectionString As String, showErrors As Boolean, debug As Boolean, x As String)
            _connectionString = connectionString
            _showErrors = showErrors
            _debug = debug
        End Sub

        Private Sub Report(ex As Exception, sqlText As String)
            If _debug Then Debug.WriteLine(ex.Message & " : " & sqlText)
            If _showErrors Then MessageBox.Show(ex.Message, "SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Function querryDataTable(sqlText As String) As DataTable
            Dim table As New DataTable()
            Try
                Using con As New MySqlConnection(_connectionString), adapter As New MySqlDataAdapter(sqlText, con)
                    adapter.Fill(table)
                End Using
            Catch ex As Exception
                Report(ex, sqlText)
                Return New DataTable()
            End Try
            Return table
        End Function

        Public Function querryOnly(sqlText As String, Optional ByRef affectedRows As Integer = 0) As Boolean
            Try
                Using con As New MySqlConnection(_connectionString), cmd As New MySqlCommand(sqlText, con)
                    con.Open()
                    affectedRows = cmd.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                Report(ex, sqlText)
                Return False
            End Try
        End Function

        Public Function testConnection(x As Object) As Boolean
            Try
                Using con As New MySqlConnection(_connectionString)
                    con.Open()
                End Using
                Return True
            Catch ex As Exception
                Report(ex, "")
                Return False
            End Try
        End Function

        Public Sub DialogWaitShow()
            _wait = New xenix.form.wait.ProcessAnimation()
            _wait.Show(xenix.form.wait.ProcessAnimation.AnimationStyles.Animation3)
        End Sub

        Public Sub DialogWaitClose()
            If _wait IsNot Nothing Then _wait.Cancel()
            _wait = Nothing
        End Sub
    End Class

    Public Class addon
        Public Function DataTableToXmlFile(file As String, table As DataTable, x As String) As Boolean
            If String.IsNullOrEmpty(table.TableName) Then table.TableName = Path.GetFileNameWithoutExtension(file)
            table.WriteXml(file, XmlWriteMode.WriteSchema)
            Return True
        End Function

        Public Function DataTableFromXmlFile(file As String, x As String) As DataTable
            Dim table As New DataTable()
            table.ReadXml(file)
            Return table
        End Function

        Public Function DataTableToCsv(table As DataTable, file As String, separator As String) As Boolean
            Using w As New StreamWriter(file)
                w.WriteLine(String.Join(separator, table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each row As DataRow In table.Rows
                    w.WriteLine(String.Join(separator, row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End Using
            Return True
        End Function
    End Class

    Public Class Print
        ' The printer is a device: a preview window of the laid-out pages stands in for it (Mono's own print preview
        ' needs an installed printer).
        Public Shared Sub Print_DataGridView(grid As DataGridView, x As Boolean, title As String, footer As String)
            Dim cols As List(Of DataGridViewColumn) = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim rows As List(Of DataGridViewRow) = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
            Dim pages As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            Dim nextRow As Integer = 0
            Do
                Dim page As New Bitmap(827, 1169)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    Dim bounds As New Rectangle(60, 60, page.Width - 120, page.Height - 120)
                    Dim font As Font = grid.Font
                    Dim lineHeight As Single = font.GetHeight(g) + 4
                    Dim colWidth As Single = bounds.Width / Math.Max(1, cols.Count)
                    Dim y As Single = bounds.Top
                    g.DrawString(title, New Font(font, FontStyle.Bold), Brushes.Black, bounds.Left, y)
                    y += lineHeight * 2
                    For i As Integer = 0 To cols.Count - 1
                        g.DrawString(cols(i).HeaderText, font, Brushes.Black, New RectangleF(bounds.Left + i * colWidth, y, colWidth, lineHeight))
                    Next
                    y += lineHeight
                    While nextRow < rows.Count AndAlso y + lineHeight < bounds.Bottom - lineHeight
                        For i As Integer = 0 To cols.Count - 1
                            g.DrawString(Convert.ToString(rows(nextRow).Cells(cols(i).Index).FormattedValue), font, Brushes.Black, New RectangleF(bounds.Left + i * colWidth, y, colWidth, lineHeight))
                        Next
                        y += lineHeight
                        nextRow += 1
                    End While
                    g.DrawString(footer, font, Brushes.Black, bounds.Left, bounds.Bottom)
                End Using
                pages.Controls.Add(New PictureBox() With {.Image = page, .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(413, 585)})
            Loop While nextRow < rows.Count
            Using preview As New Global.System.Windows.Forms.Form() With {.Text = title, .Size = New Size(900, 700)}
                preview.Controls.Add(pages)
                preview.ShowDialog()
            End Using
        End Sub
    End Class

    Public Class SQLServerConnectionDialog
        Inherits Global.System.Windows.Forms.Form

        Private ReadOnly _server As New TextBox()
        Private ReadOnly _database As New TextBox()
        Private ReadOnly _user As New TextBox()
        Private ReadOnly _password As New TextBox() With {.UseSystemPasswordChar = True}
        Private _connectionString As String = ""
        Private _builder As New SqlConnectionStringBuilder()
        Private _rest As New DbConnectionStringBuilder()

        Public Sub New()
            Text = "SQL Server"
            Dim layout As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 2}
            Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK}
            Dim cancel As New Button() With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
            For Each pair In {Tuple.Create("Server", CType(_server, Control)), Tuple.Create("Database", CType(_database, Control)),
                              Tuple.Create("User", CType(_user, Control)), Tuple.Create("Password", CType(_password, Control))}
                layout.Controls.Add(New Label() With {.Text = pair.Item1, .AutoSize = True})
                pair.Item2.Width = 250
                layout.Controls.Add(pair.Item2)
            Next
            layout.Controls.Add(ok)
            layout.Controls.Add(cancel)
            Controls.Add(layout)
            AcceptButton = ok
            CancelButton = cancel
            ClientSize = New Size(380, 170)
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
                ' Mono's builder rejects some keywords ("Connection Reset"): those are kept aside and added back.
                Dim all As New DbConnectionStringBuilder() With {.ConnectionString = If(value, "")}
                _builder = New SqlConnectionStringBuilder()
                _rest = New DbConnectionStringBuilder()
                For Each key As String In all.Keys
                    Try
                        _builder(key) = all(key)
                    Catch ex As Exception
                        _rest(key) = all(key)
                    End Try
                Next
                _server.Text = _builder.DataSource
                _database.Text = _builder.InitialCatalog
                _user.Text = _builder.UserID
                _password.Text = _builder.Password
            End Set
        End Property

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If DialogResult = DialogResult.OK Then
                _builder.DataSource = _server.Text
                _builder.InitialCatalog = _database.Text
                _builder.UserID = _user.Text
                _builder.Password = _password.Text
                _connectionString = _builder.ConnectionString & If(_rest.Count > 0, ";" & _rest.ConnectionString, "")
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class

End Namespace
