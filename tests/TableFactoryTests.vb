''' <summary>
''' Exercises App.TableFactory through the windows and calls that use it: stations, map tables,
''' document types, contact pairs and mapping rows. Most tests load a table with True, change it
''' through a window or directly, save it and read it back. The reread goes through a new window,
''' the load button or a call with False, so the asserted values must come back through the factory
''' rather than from the table still in memory. Settings and files a test changes are restored or
''' deleted in Finally.
''' </summary>
Public Class TableFactoryTests
    <Fact>
    Public Sub StationsSavedOnConnectionsTabComeBackOnReloadAndAfterRestart()
        App.TableFactory.getDtMagazyn(True)
        Dim form As fenreNor.MainForm = StartMainForm()
        form.ToolStripStationsBtnReloadConfig.PerformClick()
        ' Values are given in column order: the station code, then the Boolean column.
        CType(form.dgStationList.DataSource, DataTable).Rows.Add("ST01", True)
        form.ToolStripStationsBtnSave.PerformClick()
        form.ToolStripStationsBtnReloadConfig.PerformClick()
        ' The handler writes StandIn straight into the dialog and returns OK, so the connection
        ' button stores it without any typing.
        WhenShown(Function(f) TypeOf f Is xenix.sql.SQLServerConnectionDialog,
                  Sub(d)
                      CType(d, xenix.sql.SQLServerConnectionDialog).ConnectionString = StandIn
                      d.DialogResult = DialogResult.OK
                  End Sub)
        form.ToolStripStationsBtnConnection.PerformClick()
        form.ToolStripStationsBtnSave.PerformClick()
        form.ToolStripStationsBtnReloadConfig.PerformClick()
        ' After two saves and reloads the station appears once, so saving again does not duplicate
        ' it.
        Assert.Equal(1, CType(form.dgStationList.DataSource, DataTable).Rows.Count)
        form.Dispose()

        Dim again As fenreNor.MainForm = StartMainForm()
        Try
            again.ToolStripStationsBtnReloadConfig.PerformClick()
            Dim station As DataRow = CType(again.dgStationList.DataSource, DataTable).Rows(0)
            Assert.Equal("ST01", station(0))
            Assert.Contains("127.0.0.1", New xenix.strings.crypt("4").Decrypt_hex(station("MsSqlConnectionString")))
        Finally
            again.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub EachMapsMenuItemShowsItsTableAndItsName()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            For Each item As ToolStripMenuItem In {form.MAINToolStripMenuItem, form.POSToolStripMenuItem, form.PAYToolStripMenuItem,
                                                   form.MAINToolStripMenuItem1, form.POSToolStripMenuItem1, form.MAINToolStripMenuItem2,
                                                   form.POSToolStripMenuItem2, form.MAINToolStripMenuItem3, form.POSToolStripMenuItem3}
                item.PerformClick()
                Dim shown As DataTable = CType(form.dgMaps.DataSource, DataTable)
                ' The failure message joins the parent menu text and the item text, so a failing
                ' map names its menu path.
                Assert.True(shown.Columns.Count >= 4, item.OwnerItem.Text & " " & item.Text)
                Assert.NotEqual("", shown.TableName)
                ' The label must follow the table just shown, so a name left over from the
                ' previous item fails here.
                Assert.Equal(shown.TableName, form.ToolStripLabelMapsName.Text)
            Next
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SourceDefinitionWindowLoadsEditsAndSavesTheDocumentTypes()
        App.TableFactory.LoadDocumentTypeTable(True)
        Dim window As New fenreNor.frmSourceDefinition
        window.Show()
        Try
            Dim types As DataTable = CType(window.dgDocPcm.DataSource, DataTable)
            Dim row As DataRow = types.NewRow()
            ' Lp 12 is the key the reload is searched by; Single fails if the save wrote the row
            ' twice or dropped it.
            row("Lp") = 12
            row("skad_nazwa") = "Faktura"
            types.Rows.Add(row)
            window.ToolStripButtonSaveDocsTypes.PerformClick()
            window.ToolStripButtonLoadDocsTypes.PerformClick()

            Dim reloaded As DataTable = CType(window.dgDocPcm.DataSource, DataTable)
            ' NotSame shows the load button built a new table, so the asserted value came back
            ' through the save and load.
            Assert.NotSame(types, reloaded)
            Assert.Equal("Faktura", reloaded.Select("Lp = 12").Single()("skad_nazwa"))
        Finally
            window.Close()
            ' Deleting DocTypesFilePath keeps the saved row out of later runs.
            IO.File.Delete(App.TableFactory.DocTypesFilePath)
        End Try
    End Sub

    <Fact>
    Public Sub ContactsWindowMarksTheContactsThatTheContactPairsPair()
        Dim sql As New xenix.sql.mssql_connector(StandIn, False, False, "")
        ' Contractor 9101 has an extras row and a pair, 9102 has an extras row but no pair, and
        ' 9103 has no extras row, so each case appears once.
        For Each statement As String In {
            "DELETE FROM KntKartoteki WHERE KntId IN (9101, 9102, 9103)",
            "DELETE FROM KntDodatki WHERE KnDKntId IN (9101, 9102)",
            "INSERT INTO KntKartoteki (KntId, KntNumer, KntNazwa1) VALUES (9101, 'K9101', 'Paired'), (9102, 'K9102', 'Unpaired'), (9103, 'K9103', 'No extras')",
            "INSERT INTO KntDodatki (KtmId, KnDKntId) VALUES (9101, 9101), (9102, 9102)"}
            ' The statement is the failure message, so a failed seed names its SQL.
            Assert.True(sql.querryOnly(statement), statement)
        Next
        Dim stations As DataTable = App.TableFactory.getDtMagazyn(True)
        ' The station's connection string is stored encrypted, as the stations test reads it back,
        ' under the code ST01 that the pair row refers to.
        stations.Rows.Add("ST01", True, New xenix.strings.crypt("4").Encrypt_hex(StandIn))
        App.TableFactory.SaveDtMagazyn(stations)
        Dim pairs As DataTable = App.TableFactory.LoadContacts(True)
        pairs.Rows.Add("GUID-1", "ST01", 9101, "501", "Paired", "PAIRED", "1234563218", True)
        App.TableFactory.SaveContacts(pairs)

        Dim optima As String = My.Settings.ConnectionStringOptima
        ' The setting is saved in Finally, so its earlier value is kept here and written back
        ' there.
        My.Settings.ConnectionStringOptima = StandIn
        ' Opened as MainForm's ButtonContactsEditor opens it; entering MainForm's tabs stops at the hidden document-type
        ' columns that GetRegisterNumbersByKind reads.
        Dim view As New fenreNor.frmContactsView
        Try
            view.Show()
            Dim colours As New Dictionary(Of String, Color)
            ' The handler records the fore colour by contractor number; a later formatting of the
            ' same row overwrites the earlier entry.
            AddHandler view.dgOptima.CellFormatting, Sub(s, e) colours(CStr(view.dgOptima.Rows(e.RowIndex).Cells("KntNumer").Value)) = e.CellStyle.ForeColor
            For Each row As DataGridViewRow In view.dgOptima.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow)
                ' Reading FormattedValue makes the grid format each row's KntNumer cell, which
                ' raises CellFormatting for every row, visible or not.
                Dim shown As Object = row.Cells("KntNumer").FormattedValue
            Next
            Assert.Equal(Color.Blue, colours("K9101"))
            Assert.NotEqual(Color.Blue, colours("K9102"))
            ' A contractor without an extras row (null KtmId) is shown, unmarked.
            Assert.NotEqual(Color.Blue, colours("K9103"))
        Finally
            view.Close()
            My.Settings.ConnectionStringOptima = optima
            My.Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub MappingRowsAddedAsTheImportWindowAddsThemAreSavedAndReadBack()
        Dim mapping As DataTable = App.TableFactory.GetMappingTable(True)
        ' The seven values follow the column order the import window uses; the last one joins the
        ' fourth, second and third values as RVS::VAT_RATE^2_Stawka.
        mapping.Rows.Add("ABC123", "VAT_RATE", "2_Stawka", "RVS", "", "RVS: VAT_RATE", "RVS::VAT_RATE^2_Stawka")
        App.TableFactory.SaveMappingTable(mapping)

        ' Single requires the reread with False to hold exactly the one row added after the True
        ' load.
        Dim saved As DataRow = App.TableFactory.GetMappingTable(False).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("2_Stawka", saved("mapping_column"))
        Assert.Equal("VAT_RATE", saved("mapping_name"))
        Assert.Equal("RVS::VAT_RATE^2_Stawka", saved(6))
    End Sub

    <Fact>
    Public Sub DocumentNumberWithoutLetterOrDigitIsEmpty()
        ' " FV/12/2024 " keeps its slashes and loses only the outer spaces; "*" has no letter or
        ' digit, so it becomes empty.
        Assert.Equal("FV/12/2024", App.TableFactory.NormalizeDocumentNumber(" FV/12/2024 "))
        Assert.Equal("", App.TableFactory.NormalizeDocumentNumber("*"))
    End Sub
End Class
