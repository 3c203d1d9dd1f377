Imports System.IO
Imports MySqlConnector

''' <summary>
''' What the main window's tests share: the SQL Server stand-in, answers to modal dialogs, waiting for background work.
''' </summary>
Friend Module MainFormTestHelp
    Public Const StandIn As String = "Data Source=127.0.0.1;Initial Catalog=baza;User Id=sa;Password=sa_haslo;"

    ''' <summary>Runs SQL on the stand-in, with values as parameters @p0, @p1 ...</summary>
    Sub Exec(sql As String, ParamArray values() As Object)
        Using con As New MySqlConnection(StandIn), cmd As New MySqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Once a modal form that matches shows, hands it to answer (from a timer: the dialog blocks); gives up after 10 s.</summary>
    Sub WhenShown(match As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 200}
        Dim limit As Date = Now.AddSeconds(10)
        AddHandler timer.Tick,
            Sub()
                If Now > limit Then timer.Stop()
                Dim shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(match)
                If shown Is Nothing OrElse Not shown.Visible OrElse Now > limit Then Exit Sub
                timer.Stop()
                answer(shown)
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next open/save file dialog with fileName.</summary>
    Sub AnswerFileDialog(fileName As String)
        WhenShown(Function(f) f.GetType().Name = "DialogForm",
                  Sub(dialog)
                      Dim nameBox As ComboBox = AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                      nameBox.Text = fileName
                      CType(dialog.AcceptButton, Button).PerformClick()
                  End Sub)
    End Sub

    Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Lets the window work until done is true (at most 30 s).</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(30)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub
End Module

Public Class MainFormDataTabTests

    ''' <summary>
    ''' Two documents with positions on the stand-in, the custom SQL settings that list them, and the Data tab showing
    ''' the list (the "custom SQL" item of the Data tab's load menu).
    ''' </summary>
    Private Function OpenDataTabWithList() As fenreNor.MainForm
        Exec("CREATE TABLE IF NOT EXISTS datatab_dok (idDoc VARCHAR(10), NrDok VARCHAR(20), Kwota DECIMAL(10,2))")
        Exec("CREATE TABLE IF NOT EXISTS datatab_poz (idDoc VARCHAR(10), Towar VARCHAR(20))")
        Exec("DELETE FROM datatab_dok")
        Exec("DELETE FROM datatab_poz")
        Exec("INSERT INTO datatab_dok VALUES (@p0, @p1, @p2), (@p3, @p4, @p5)", "1", "FV/1/A", 10.25D, "2", "FV/2/B", 20.5D)
        Exec("INSERT INTO datatab_poz VALUES (@p0, @p1), (@p2, @p3), (@p4, @p5)", "1", "Olej", "2", "Benzyna", "2", "Gaz")
        App.AppConfig.Settings.ConneciotnStringSygnity = StandIn
        App.AppConfig.Settings.SqlCustomEnable = True
        App.AppConfig.Settings.SqlListDocs = "SELECT idDoc, NrDok, Kwota FROM datatab_dok ORDER BY idDoc"
        App.AppConfig.Settings.SqlListDocPos = "SELECT Towar FROM datatab_poz WHERE idDoc = '@Myparamid' ORDER BY Towar"

        Dim form As fenreNor.MainForm = StartMainForm()
        form.tabCtrl.SelectedTab = form.TabData
        form.PobierzDaneSprzedażyToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Return form
    End Function

    Private Sub CloseWindow(form As fenreNor.MainForm)
        form.Dispose()
        My.Settings.Reload()
    End Sub

    <Fact>
    Public Sub CustomSqlListShowsDocumentsAndSelectingOneShowsItsPositions()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            Assert.Equal("FV/2/B", form.DataGrid.Rows(1).Cells("NrDok").Value)
            form.DataGrid.CurrentCell = form.DataGrid.Rows(1).Cells(0)
            Application.DoEvents()
            Dim positions As DataTable = CType(form.RecordsGrid.DataSource, DataTable)
            Assert.Equal({"Benzyna", "Gaz"}, positions.Rows.Cast(Of DataRow)().Select(Function(r) r("Towar").ToString()))
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub SearchKeepsMatchingRowsAndMarksNoMatchRed()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            Assert.Equal("NrDok", form.ToolStripDGfindCols.Text)
            form.ToolStripTextBoxDgFind.Text = "2/B"
            Assert.Equal(1, CType(form.DataGrid.DataSource, DataView).Count)
            Assert.Equal(Color.Blue, form.ToolStripTextBoxDgFind.ForeColor)
            form.ToolStripTextBoxDgFind.Text = "FV/9"
            Assert.Equal(1, CType(form.DataGrid.DataSource, DataView).Count)
            Assert.Equal(Color.Red, form.ToolStripTextBoxDgFind.ForeColor)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub SumsShowTheTotalOfEachDecimalColumn()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            form.PodsumujRekordyToolStripMenuItem.PerformClick()
            WaitFor(Function() form.ToolStripBottomSum.ForeColor = Color.Green)
            Application.DoEvents()
            Assert.Equal("Kwota --> 30.75", form.ToolStripBottomSum.Items("Kwota").Text)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub CsvExportWritesTheListToTheChosenFile()
        Dim file As String = Path.Combine(Path.GetTempPath(), "datatab_" & Guid.NewGuid().ToString("N") & ".csv")
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            AnswerFileDialog(file)
            form.DoPlikuCsvToolStripMenuItem.PerformClick()
            Assert.Equal({"idDoc;NrDok;Kwota", "1;FV/1/A;10.25", "2;FV/2/B;20.50"}, IO.File.ReadAllLines(file))
        Finally
            CloseWindow(form)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub PrintShowsPreviewOfTheList()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Dim preview As PrintPreviewDialog = Nothing
        Try
            ' Without an installed printer, Mono's preview reports "No printers are installed." in a message box.
            WhenShown(Function(f) TypeOf f Is PrintPreviewDialog,
                      Sub(f)
                          preview = CType(f, PrintPreviewDialog)
                          For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(m) m.GetType().Name = "MessageBoxForm").ToList()
                              box.Close()
                          Next
                          f.Close()
                      End Sub)
            form.PrintToolStripButton1.PerformClick()
            Assert.NotNull(preview)
            Assert.True(form.Visible)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub XmlOpenerShowsTheFileInTheGrid()
        Dim file As String = Path.Combine(Path.GetTempPath(), "datatab_" & Guid.NewGuid().ToString("N") & ".xml")
        Dim data As New DataSet("Dane")
        data.Tables.Add("Dok").Columns.Add("NrDok")
        data.Tables(0).Rows.Add("FV/7/X")
        data.Tables(0).Rows.Add("FV/8/Y")
        data.WriteXml(file)
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            form.tabCtrl.SelectedTab = form.TabData
            ' The other opener, "XML Sygnity (wersja XML)", is disabled in the window: a user cannot start it.
            AnswerFileDialog(file)
            form.XMLPracaZdalnaToolStripMenuItem.PerformClick()
            Assert.Equal({"FV/7/X", "FV/8/Y"}, CType(form.DataGrid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("NrDok").ToString()))
        Finally
            CloseWindow(form)
            IO.File.Delete(file)
        End Try
    End Sub
End Class
