Public Class MainFormDocTypesTests
    Implements IDisposable

    ''' <summary>
    ''' Each test's saved types are removed after it, so that other tests can switch tabs (see LoadWithSavedType).
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(App.TableFactory.DocTypesFilePath)
    End Sub

    ''' <summary>
    ''' Opens the document-types tab and loads it, with one saved type (Lp, name) beside the bundled list. The type is
    ''' saved after the tab is entered: entering a tab first runs the main tab's Enter, which stops at the hidden
    ''' column names of saved types (GetRegisterNumbersByKind).
    ''' </summary>
    Private Shared Sub LoadWithSavedType(form As fenreNor.MainForm, lp As Integer, name As String)
        ' The file is removed before the tab is entered, so the main tab's Enter finds no saved
        ' types to stop at.
        IO.File.Delete(App.TableFactory.DocTypesFilePath)
        form.tabCtrl.SelectedTab = form.TabTypDocs
        ' The table comes with the columns of the document types. The new row fills only Lp and
        ' the name.
        Dim types As DataTable = App.TableFactory.LoadDocumentTypeTable(True)
        Dim row As DataRow = types.NewRow
        row("Lp") = lp
        row("skad_nazwa") = name
        types.Rows.Add(row)
        ' This writes the table to the saved-types file, which the load button then reads into the
        ' grid.
        App.TableFactory.BackupAndSaveTable(types)
        form.ToolStripButtonLoadDocsTypes.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Function RowOf(form As fenreNor.MainForm, lp As Integer) As DataGridViewRow
        ' Gives the first grid row whose Lp equals lp, or throws if there is none. Equals on two
        ' Objects compares the boxed numbers by value.
        Return form.DocPcmGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) Equals(r.Cells("Lp").Value, lp))
    End Function

    Private Shared Function Names(form As fenreNor.MainForm) As List(Of String)
        ' The names are taken from the bound table rather than the grid's cells.
        Return CType(form.DocPcmGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("skad_nazwa").ToString).ToList
    End Function

    <Fact>
    Public Sub TypeEditedAndSavedBehindThePasswordComesBackOnLoad()
        Dim before As String = My.Settings.AppSettingsPassword
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            LoadWithSavedType(form, 901, "Faktura")
            RowOf(form, 901).Cells("skad_nazwa").Value = "Faktura poprawiona"
            ' Saving asks for a password. The setting and the answer use the same password, and
            ' the old setting is restored in Finally.
            My.Settings.AppSettingsPassword = "haslo-testu"
            AnswerUnlock("haslo-testu")
            form.ToolStripButtonSaveDocsTypes.PerformClick()
            ' Loading again reads the file back, so the edited name shows only if the save wrote
            ' it.
            form.ToolStripButtonLoadDocsTypes.PerformClick()
            Assert.Equal("Faktura poprawiona", RowOf(form, 901).Cells("skad_nazwa").Value)
        Finally
            form.Dispose()
            My.Settings.AppSettingsPassword = before
        End Try
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBundledList()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            LoadWithSavedType(form, 902, "Faktura zapisana")
            ' Restoring asks for a confirmation. Once it is answered Yes, the grid holds the
            ' bundled list without the saved type.
            AnswerMessageBox("Yes")
            form.ToolStripButton11.PerformClick()
            Assert.DoesNotContain("Faktura zapisana", Names(form))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ResetBacksUpTheSavedTypesAndRemovesTheirFile()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            LoadWithSavedType(form, 903, "Faktura do kopii")
            AnswerMessageBox("Yes")
            form.ToolStripButton14.PerformClick()
            Assert.False(IO.File.Exists(App.TableFactory.DocTypesFilePath))
            ' Backups are named after the types file followed by ".bak_". The backslashes are
            ' turned into slashes so that GetFileName can split a Windows-style path under Mono as
            ' well.
            Dim backups As String = IO.Path.GetFileName(App.TableFactory.DocTypesFilePath.Replace("\", "/")) & ".bak_*"
            Dim backup As New DataTable
            ' The backup whose name sorts last is read.
            backup.ReadXml(IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, backups).Max)
            Assert.Contains("Faktura do kopii", backup.Rows.Cast(Of DataRow).Select(Function(r) r("skad_nazwa").ToString))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintShowsThePreviewOfTheGrid()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            LoadWithSavedType(form, 904, "Faktura do druku")
            AssertPrintPreview(form.PrintToolStripButton, "Lista Masowa do eksportu")
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FillNumbersPutsTheStationsCounterpartyCodeBeforeItsSlash()
        Dim before As String = My.Settings.ConneciotnStringSygnity
        ' A header row links the opiekun code "905" with the counterparty code "KNT905/01". The
        ' type with Lp 905 is expected to get "KNT905", the part before the slash.
        Exec("INSERT INTO r_dokumentynag (DokOpiekunKodApex, KntKod) VALUES (@p0, @p1)", "905", "KNT905/01")
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            My.Settings.ConneciotnStringSygnity = StandIn
            LoadWithSavedType(form, 905, "Faktura z numerem")
            ' Filling the numbers asks for a confirmation, answered Yes.
            AnswerMessageBox("Yes")
            form.ToolStripButton4.PerformClick()
            Assert.Equal("KNT905", RowOf(form, 905).Cells("par_id").Value)
        Finally
            form.Dispose()
            My.Settings.ConneciotnStringSygnity = before
            Exec("DELETE FROM r_dokumentynag WHERE DokOpiekunKodApex = @p0", "905")
        End Try
    End Sub

    <Fact>
    Public Sub InfoPanelShowsAndHides()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            ' The file is removed before the tab is entered, for the same reason as in
            ' LoadWithSavedType.
            IO.File.Delete(App.TableFactory.DocTypesFilePath)
            form.tabCtrl.SelectedTab = form.TabTypDocs
            form.HelpToolStripButton.PerformClick()
            Assert.True(form.Panel4.Visible And form.TextBoxInfoTypDocs.Visible And form.TextBoxdgDocPcmInfo.Visible)
            form.HelpToolStripButton.PerformClick()
            Assert.False(form.Panel4.Visible Or form.TextBoxInfoTypDocs.Visible Or form.TextBoxdgDocPcmInfo.Visible)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SelectedRowShowsItsNameAndItsCounterpartysName()
        Dim before As String = My.Settings.ConneciotnStringSygnity
        ' The counterparty code "907" matches the type's Lp 907. The info box is expected to join
        ' the type's name and this counterparty's name with a space.
        Exec("INSERT INTO r_kontrahenci (Kntkod, KntNazwa1) VALUES (@p0, @p1)", "907", "Firma Siedem")
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            My.Settings.ConneciotnStringSygnity = StandIn
            LoadWithSavedType(form, 907, "Faktura VAT")
            ' Pressing help shows the info boxes that the selected row fills.
            form.HelpToolStripButton.PerformClick()
            form.DocPcmGrid.CurrentCell = RowOf(form, 907).Cells("skad_nazwa")
            Assert.Equal("Faktura VAT Firma Siedem", form.TextBoxdgDocPcmInfo.Text)
        Finally
            form.Dispose()
            My.Settings.ConneciotnStringSygnity = before
            Exec("DELETE FROM r_kontrahenci WHERE Kntkod = @p0", "907")
        End Try
    End Sub
End Class
