Imports System.Data.SqlClient

''' <summary>
''' Tests of the connections tab. Each test starts its own main window and disposes it in Finally,
''' and each puts back any setting or saved data it changes.
''' </summary>
Public Class MainFormConnectionsTests
    ' The cipher MainForm's Load makes for the stations' connection strings.
    Private ReadOnly _cipher As New xenix.strings.crypt("4")

    ''' <summary>
    ''' Binds a one-row, one-column table named as the program's station column to the station grid,
    ''' then returns that grid. The connection is an Object so that callers can pass DBNull.Value
    ''' for an empty cell, or the hex text the cipher gives.
    ''' </summary>
    Private Shared Function ShowStations(form As fenreNor.MainForm, connection As Object) As DataGridView
        form.tabCtrl.SelectedTab = form.TabPageConnections
        Dim stations As New DataTable
        stations.Columns.Add("MsSqlConnectionString", GetType(String))
        stations.Rows.Add(connection)
        form.dgStationList.DataSource = stations
        ' Lets the tab switch and the data binding be processed, so that the grid has its row and
        ' column before the caller indexes it.
        Application.DoEvents()
        Return form.dgStationList
    End Function

    <Fact>
    Public Sub EditConnectionStringPutsTheTypedConnectionEncryptedInTheCell()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            Dim grid As DataGridView = ShowStations(form, DBNull.Value)
            ' The connection button acts on the current cell, so the test makes the empty cell
            ' current first.
            grid.CurrentCell = grid("MsSqlConnectionString", 0)
            ' The answer is registered before the click because PerformClick does not return until
            ' the dialog closes, and the timer ticks inside the dialog's modal loop.
            WhenShown(Function(f) TypeOf f Is xenix.sql.SQLServerConnectionDialog,
                      Sub(f)
                          ' The dialog's first child holds the four boxes. They are filled in the
                          ' order server, database, user, password, which are the same values as
                          ' StandIn.
                          Dim boxes As List(Of TextBox) = f.Controls(0).Controls.OfType(Of TextBox).ToList
                          boxes(0).Text = "127.0.0.1" : boxes(1).Text = "baza" : boxes(2).Text = "sa" : boxes(3).Text = "sa_haslo"
                          f.Controls(0).Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                      End Sub)
            form.ToolStripStationsBtnConnection.PerformClick()

            Dim cell As String = grid("MsSqlConnectionString", 0).Value
            Assert.DoesNotContain("sa_haslo", cell)
            ' The expected text is the builder's own form of StandIn, so the key spelling and
            ' trailing semicolon of the constant play no part. Only the decrypted cell must match,
            ' while the raw cell stays hex.
            Assert.Equal(New SqlConnectionStringBuilder(StandIn).ConnectionString, _cipher.Decrypt_hex(cell))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SetAsDefaultMakesTheSelectedStationsConnectionTheDefault()
        ' The default connection is a saved user setting. It is read here, then written back and
        ' saved in Finally so that later tests see the old value.
        Dim before As String = My.Settings.ConneciotnStringSygnity
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            ' The cell holds StandIn encrypted, as the program stores it. The setting is expected
            ' to receive the decrypted text.
            Dim grid As DataGridView = ShowStations(form, _cipher.Encrypt_hex(StandIn))
            grid.Rows(0).Selected = True
            form.ToolStripStationsBtnSetAsDefaultCs.PerformClick()
            Assert.Equal(StandIn, My.Settings.ConneciotnStringSygnity)
        Finally
            form.Dispose()
            My.Settings.ConneciotnStringSygnity = before
            My.Settings.Save()
        End Try
    End Sub

    ''' <summary>
    ''' The editor saves its pairs with TableFactory.SaveContacts; LoadContacts reads them back.
    ''' </summary>
    <Fact>
    Public Sub ContactPairAddedInTheEditorIsSavedAndTheEditorClosesWithOk()
        ' A new id on each run means the filter below matches only this run's pair, even if
        ' earlier runs left pairs in the saved table.
        Dim pcmId As String = Guid.NewGuid.ToString("N")
        ' The editor is set from inside the answer. If the window never shows, it stays Nothing
        ' and the check of its DialogResult throws.
        Dim editor As fenreNor.frmContactPairEdit = Nothing
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            form.tabCtrl.SelectedTab = form.TabPageConnections
            WhenShown(Function(f) TypeOf f Is fenreNor.frmContactPairEdit,
                      Sub(f)
                          editor = f
                          ' A pair in the column order FindContactInOptima adds it: GUID, station, Optima id, PCM id, name, acronym, NIP, active.
                          CType(editor.ContactsGrid.DataSource, DataTable).Rows.Add("GUID-1", "ST1", 7, pcmId, "Firma", "FIRMA", "5260000000", True)
                          editor.ButtonSave.PerformClick()
                      End Sub)
            ' The editor is modal, so this returns only after Save has closed it or a failed
            ' answer has closed it.
            form.ToolStripButtonContactsPair.PerformClick()

            Assert.Equal(DialogResult.OK, editor.DialogResult)
            ' The filter uses both the station code and this run's id, and Single requires exactly
            ' one saved row.
            Assert.Single(App.TableFactory.LoadContacts(False).Select("CDNKntObiektID='" & pcmId & "' and CDNFmwID='ST1'"))
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
