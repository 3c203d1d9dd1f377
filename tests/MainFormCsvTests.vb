''' <summary>
''' Tests CSV import on the CSV tab. A three-column semicolon file with a header and two data rows
''' is loaded through the hidden diagnostics panel. Each test gets a fresh window from StartWithCsv:
''' eleven clicks on the progress bar show the panel, Button1 opens the file dialog, and the answer
''' types the temp file's path. The tests then compare the grid's column names, its cell text, and
''' the row colours after the data check, and each test disposes its window.
''' </summary>
Public Class MainFormCsvTests

    ''' <summary>
    ''' Loads a two-row CSV file as a user does: eleven clicks on the progress bar open the diagnostics panel, its
    ''' button "Laduj listę bramek indefi :: VAT CSV" asks for the file (typed into the open dialog), then the CSV tab is shown.
    ''' </summary>
    Private Shared Function StartWithCsv() As fenreNor.MainForm
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "bramki_" & Guid.NewGuid.ToString("N") & ".csv")
        ' The lines are separated by vbLf. The header gives columns 0_Kod, 1_Nazwa and 2_Cena,
        ' which are the header names prefixed by their index.
        IO.File.WriteAllText(file, "Kod;Nazwa;Cena" & vbLf & "A1;Pierwsza;10" & vbLf & "B2;Druga;20")
        Dim form As fenreNor.MainForm = StartMainForm()
        form.tabCtrl.SelectedTab = form.TabTest
        ' Ten clicks leave the panel hidden, and the eleventh shows it (see the diagnostics test).
        For i As Integer = 1 To 11
            Click(form.ProgressBar1)
        Next
        ' This must come before the click, because the open dialog runs modally inside Button1's
        ' handler.
        AnswerFileDialog(file)
        form.Button1.PerformClick()
        form.tabCtrl.SelectedTab = form.TabPageImpCsv
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Gives every cell's text row by row, in column order. The grid's new row is skipped because
    ''' its cell values are Nothing, and ToString on them would throw.
    ''' </summary>
    Private Shared Function Cells(grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString)).ToList
    End Function

    <Fact>
    Public Sub BulkInsertLoadsTheChosenCsvIntoTheCsvTab()
        Dim form As fenreNor.MainForm = StartWithCsv()
        Try
            Assert.Equal({"0_Kod", "1_Nazwa", "2_Cena"}, form.DataGridViewImpCsv.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Name))
            Assert.Equal({"A1", "Pierwsza", "10", "B2", "Druga", "20"}, Cells(form.DataGridViewImpCsv))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RefreshShowsTheImportedTableAgain()
        Dim form As fenreNor.MainForm = StartWithCsv()
        Try
            form.ToolStripImpRefresh.PerformClick()
            Assert.Equal({"A1", "Pierwsza", "10", "B2", "Druga", "20"}, Cells(form.DataGridViewImpCsv))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CheckDataColoursEachRowDifferently()
        Dim form As fenreNor.MainForm = StartWithCsv()
        Try
            ' The data check ends with a message box, which is answered OK so that the click
            ' returns.
            AnswerMessageBox("OK")
            form.ToolStripImpCheckData.PerformClick()
            Dim colours As List(Of Color) = form.DataGridViewImpCsv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.DefaultCellStyle.BackColor).ToList
            ' Two rows give two different colours, and no row keeps Color.Empty, which is the
            ' default of an unstyled row.
            Assert.Equal(2, colours.Distinct.Count)
            Assert.DoesNotContain(Color.Empty, colours)
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
