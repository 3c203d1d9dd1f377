Imports System.IO

''' <summary>
''' Tests of the Data tab. Settings are changed through App.AppConfig.Settings without saving, and
''' each test ends in CloseWindow, which reloads My.Settings.
''' </summary>
Public Class MainFormDataTabTests

    ''' <summary>
    ''' Two documents with positions on the stand-in, the custom SQL settings that list them, and the Data tab showing
    ''' the list (the "custom SQL" item of the Data tab's load menu).
    ''' </summary>
    Private Function OpenDataTabWithList() As fenreNor.MainForm
        ' The tables are created when missing and emptied, so every test starts with the same two
        ' documents whatever earlier runs left behind.
        Exec("CREATE TABLE IF NOT EXISTS datatab_dok (idDoc VARCHAR(10), NrDok VARCHAR(20), Kwota DECIMAL(10,2))")
        Exec("CREATE TABLE IF NOT EXISTS datatab_poz (idDoc VARCHAR(10), Towar VARCHAR(20))")
        Exec("DELETE FROM datatab_dok")
        Exec("DELETE FROM datatab_poz")
        ' There are two documents, "1" and "2", with amounts 10.25 and 20.5. Their total, 30.75,
        ' is what the sums test expects.
        Exec("INSERT INTO datatab_dok VALUES (@p0, @p1, @p2), (@p3, @p4, @p5)", "1", "FV/1/A", 10.25D, "2", "FV/2/B", 20.5D)
        ' Document "1" has one position, Olej. Document "2" has two, Benzyna and Gaz.
        Exec("INSERT INTO datatab_poz VALUES (@p0, @p1), (@p2, @p3), (@p4, @p5)", "1", "Olej", "2", "Benzyna", "2", "Gaz")
        App.AppConfig.Settings.ConneciotnStringSygnity = StandIn
        App.AppConfig.Settings.SqlCustomEnable = True
        App.AppConfig.Settings.SqlListDocs = "SELECT idDoc, NrDok, Kwota FROM datatab_dok ORDER BY idDoc"
        ' The placeholder sits inside quotes, so it is plain SQL text. For the positions test to
        ' get "Benzyna" and "Gaz", the program has to replace it with the selected document's id
        ' before running the query.
        App.AppConfig.Settings.SqlListDocPos = "SELECT Towar FROM datatab_poz WHERE idDoc = '@Myparamid' ORDER BY Towar"

        Dim form As fenreNor.MainForm = StartMainForm()
        form.tabCtrl.SelectedTab = form.TabData
        form.PobierzDaneSprzedażyToolStripMenuItem1.PerformClick()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Disposes the window, then reloads the settings so the unsaved values set by
    ''' OpenDataTabWithList are dropped before the next test.
    ''' </summary>
    Private Sub CloseWindow(form As fenreNor.MainForm)
        form.Dispose()
        My.Settings.Reload()
    End Sub

    <Fact>
    Public Sub CustomSqlListShowsDocumentsAndSelectingOneShowsItsPositions()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            ' The list is ordered by idDoc, so row 1 is document "2".
            Assert.Equal("FV/2/B", form.DataGrid.Rows(1).Cells("NrDok").Value)
            ' Moving the current cell to document "2" loads its positions. DoEvents lets that load
            ' run before the check.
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
            ' The search column starts as NrDok, so typed text is matched against document
            ' numbers.
            Assert.Equal("NrDok", form.ToolStripDGfindCols.Text)
            ' Setting Text filters at once, with no button pressed. "2/B" matches only FV/2/B,
            ' which leaves one row and a blue box.
            form.ToolStripTextBoxDgFind.Text = "2/B"
            Assert.Equal(1, CType(form.DataGrid.DataSource, DataView).Count)
            Assert.Equal(Color.Blue, form.ToolStripTextBoxDgFind.ForeColor)
            ' "FV/9" matches nothing. The view still has one row, so a search with no match keeps
            ' the previous filter and only turns the box red.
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
            ' The sums are computed in the background. The green colour marks that they are done,
            ' and WaitFor pumps messages until it appears.
            WaitFor(Function() form.ToolStripBottomSum.ForeColor = Color.Green)
            Application.DoEvents()
            ' 10.25 + 20.50 = 30.75. The sum's item is named after its column.
            Assert.Equal("Kwota --> 30.75", form.ToolStripBottomSum.Items("Kwota").Text)
            ' Loading the list again drops the sums of the data they were taken from.
            form.PobierzDaneSprzedażyToolStripMenuItem1.PerformClick()
            Application.DoEvents()
            Assert.Equal(0, form.ToolStripBottomSum.Items.Count)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub CsvExportWritesTheListToTheChosenFile()
        Dim file As String = Path.Combine(Path.GetTempPath(), "datatab_" & Guid.NewGuid().ToString("N") & ".csv")
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            ' The save dialog is modal, so its answer is registered before the click.
            AnswerFileDialog(file)
            form.DoPlikuCsvToolStripMenuItem.PerformClick()
            ' The file is semicolon-separated with a header line. Amounts keep two decimals with a
            ' point: 20.5 is stored as DECIMAL(10,2) and written "20.50".
            Assert.Equal({"idDoc;NrDok;Kwota", "1;FV/1/A;10.25", "2;FV/2/B;20.50"}, IO.File.ReadAllLines(file))
        Finally
            CloseWindow(form)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub PrintShowsPreviewOfTheList()
        Dim form As fenreNor.MainForm = OpenDataTabWithList()
        Try
            ' The expected preview title is the program's string resource with this id.
            AssertPrintPreview(form.PrintToolStripButton1, App.StringResources.GetString(51765))
            Assert.True(form.Visible)
        Finally
            CloseWindow(form)
        End Try
    End Sub

    <Fact>
    Public Sub XmlOpenerShowsTheFileInTheGrid()
        Dim file As String = Path.Combine(Path.GetTempPath(), "datatab_" & Guid.NewGuid().ToString("N") & ".xml")
        ' A data set "Dane" with a table "Dok" holding two document numbers, written by
        ' DataSet.WriteXml in its own format.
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

            ' A file that holds no table is reported, and the grid keeps what it showed.
            IO.File.WriteAllText(file, "<Dane />")
            AnswerFileDialog(file)
            ' The empty file is reported in a message box. Answering it lets the click return.
            AnswerMessageBox("OK")
            form.XMLPracaZdalnaToolStripMenuItem.PerformClick()
            Assert.Equal(2, CType(form.DataGrid.DataSource, DataTable).Rows.Count)
        Finally
            CloseWindow(form)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub XmlEditorKeepsTheOpenFileWhenAnotherFailsToLoad()
        Dim good As String = Path.Combine(Path.GetTempPath(), "xmled_" & Guid.NewGuid().ToString("N") & ".xml")
        ' "bad" is cut off mid-element, so it cannot be read. "saved" is the target of the later
        ' save.
        Dim bad As String = good.Replace(".xml", "_bad.xml")
        Dim saved As String = good.Replace(".xml", "_saved.xml")
        Dim data As New DataSet("Dane")
        data.Tables.Add("Dok").Columns.Add("NrDok")
        data.Tables(0).Rows.Add("FV/7/X")
        data.WriteXml(good)
        IO.File.WriteAllText(bad, "<Dane><Dok><NrDok>FV/9")
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            ' Click raises the event directly, so the button works even when its tab page is not
            ' shown.
            Click(form.ButtonXmlEditor)
            ' The editor opens without blocking, so the test goes on right away. Single requires
            ' that exactly one editor is open.
            Dim editor As fenreNor.frmXmlEditor = Application.OpenForms.OfType(Of fenreNor.frmXmlEditor)().Single()
            AnswerFileDialog(good)
            editor.OpenToolStripButton.PerformClick()
            AnswerFileDialog(bad)
            AnswerMessageBox("OK")
            editor.OpenToolStripButton.PerformClick()
            ' After the failed load, the editor still lists the table of the file that loaded,
            ' "Dok".
            Assert.Equal({"Dok"}, editor.ListBoxTables.Items.Cast(Of Object)().Select(Function(i) i.ToString()))
            AnswerFileDialog(saved)
            editor.SaveToolStripButton.PerformClick()
            ' The save writes the data still open, which came from the good file.
            Assert.Contains("FV/7/X", IO.File.ReadAllText(saved))
            editor.Close()
        Finally
            CloseWindow(form)
            ' Both saved names are removed, with and without an extra ".xml", whichever name the
            ' save produced. File.Delete does not throw for a file that does not exist.
            For Each file As String In {good, bad, saved, saved & ".xml"}
                IO.File.Delete(file)
            Next
        End Try
    End Sub
End Class
