Imports System.Data.SqlClient

''' <summary>
''' Answers the next window the program opens (within 10 seconds), as a user does: a timer, ticking inside the window's
''' own modal loop, finds it among the open forms and hands it to the answer, which fills it in and presses its buttons.
''' An answer that fails closes the window and prints why, so the test fails on its checks instead of hanging.
''' </summary>
Friend Module DialogAnswer
    Sub WhenShown(isIt As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        Dim deadline As Date = DateTime.Now.AddSeconds(10)
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso isIt(f))
                                   If dialog Is Nothing And DateTime.Now < deadline Then Exit Sub
                                   timer.Dispose()
                                   If dialog Is Nothing Then Exit Sub
                                   Try
                                       answer(dialog)
                                   Catch ex As Exception
                                       Console.WriteLine("Answering " & dialog.GetType.Name & " failed: " & ex.ToString)
                                       dialog.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Presses the button of the next message box (Mono shows it as a form of its own) that has this text.
    ''' </summary>
    Sub AnswerMessageBox(buttonText As String)
        WhenShown(Function(f) f.GetType.Name = "MessageBoxForm", Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick())
    End Sub
End Module

Public Class MainFormConnectionsTests
    Private Const StandIn As String = "Data Source=127.0.0.1;Initial Catalog=baza;User Id=sa;Password=sa_haslo;"
    ' The cipher MainForm's Load makes for the stations' connection strings.
    Private ReadOnly _cipher As New xenix.strings.crypt("4")

    Private Shared Function ShowStations(form As fenreNor.MainForm, connection As Object) As DataGridView
        form.tabCtrl.SelectedTab = form.TabPageConnections
        Dim stations As New DataTable
        stations.Columns.Add("MsSqlConnectionString", GetType(String))
        stations.Rows.Add(connection)
        form.dgStationList.DataSource = stations
        Application.DoEvents()
        Return form.dgStationList
    End Function

    <Fact>
    Public Sub EditConnectionStringPutsTheTypedConnectionEncryptedInTheCell()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            Dim grid As DataGridView = ShowStations(form, DBNull.Value)
            grid.CurrentCell = grid("MsSqlConnectionString", 0)
            WhenShown(Function(f) TypeOf f Is xenix.sql.SQLServerConnectionDialog,
                      Sub(f)
                          Dim boxes As List(Of TextBox) = f.Controls(0).Controls.OfType(Of TextBox).ToList
                          boxes(0).Text = "127.0.0.1" : boxes(1).Text = "baza" : boxes(2).Text = "sa" : boxes(3).Text = "sa_haslo"
                          f.Controls(0).Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                      End Sub)
            form.ToolStripStationsBtnConnection.PerformClick()

            Dim cell As String = grid("MsSqlConnectionString", 0).Value
            Assert.DoesNotContain("sa_haslo", cell)
            Assert.Equal(New SqlConnectionStringBuilder(StandIn).ConnectionString, _cipher.Decrypt_hex(cell))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SetAsDefaultMakesTheSelectedStationsConnectionTheDefault()
        Dim before As String = My.Settings.ConneciotnStringSygnity
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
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
    ''' Waits for TableFactory.LoadContacts / CommitDataTable (placeholders returning Nothing until that work lands).
    ''' </summary>
    <Fact>
    Public Sub ContactPairAddedInTheEditorIsSavedAndTheEditorClosesWithOk()
        Dim pcmId As String = Guid.NewGuid.ToString("N")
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
            form.ToolStripButtonContactsPair.PerformClick()

            Assert.Equal(DialogResult.OK, editor.DialogResult)
            Assert.Single(App.TableFactory.LoadContacts(False).Select("CDNKntObiektID='" & pcmId & "' and CDNFmwID='ST1'"))
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
