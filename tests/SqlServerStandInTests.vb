''' <summary>
''' Jobs that reach the SQL Server stand-in (MariaDB on 127.0.0.1, see stubs/sqlserver.sh) with the connection settings
''' pointed at it, as the settings window stores them.
''' </summary>
Public Class SqlServerStandInTests
    ''' <summary>Every 100 ms hands each open window to answer (to close message boxes and dialogs).</summary>
    Private Shared Function Answer(handler As Action(Of Form)) As Timer
        ' This is a Windows Forms timer, so Tick runs on the UI thread and also fires while a
        ' modal dialog pumps messages; the caller must dispose it to stop the answers.
        Dim t As New Timer() With {.Interval = 100}
        ' ToList copies OpenForms first, so a handler that closes a window does not change the
        ' collection while it is being walked.
        AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form)().ToList().ForEach(handler)
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub ConnectionsCheckColoursReachableStationBlueAndUnreachableRed()
        Dim cipher As New xenix.strings.crypt("4")
        Dim stations As New DataTable()
        stations.Columns.Add("MsSqlConnectionString", GetType(String))
        stations.Rows.Add(cipher.Encrypt_hex(StandIn))
        ' Both connection strings are encrypted with the same crypt key that the station list
        ' decrypts; the second swaps the password for a wrong one, so only its login fails.
        stations.Rows.Add(cipher.Encrypt_hex(StandIn.Replace("sa_haslo", "zle_haslo")))
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            form.dgStationList.DataSource = stations
            Application.DoEvents()
            ' The colours are asserted straight after the click, so the test relies on the check
            ' completing inside the click handler.
            form.ToolStripStationsBtnCheckConnections.PerformClick()
            Assert.Equal(Color.Blue, form.dgStationList.Rows(0).DefaultCellStyle.ForeColor)
            Assert.Equal(Color.Red, form.dgStationList.Rows(1).DefaultCellStyle.ForeColor)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ClearingSettlementsFromDiagnosticsPanelDeletesTheirWalutaSigenRows()
        Dim db As New xenix.sql.mssql_connector(StandIn, False, False, "")
        ' Both rows use document ids 41 and 42, so Finally can remove them by id whatever the
        ' clear did; only the 303004 row is expected to go.
        db.querryOnly("INSERT INTO Waluta_Sigen (WS_DokumentTyp, WS_DokEwID) VALUES (303004, 41), (101, 42)")
        My.Settings.ConnectionStringOptima = StandIn
        Dim form As fenreNor.MainForm = StartMainForm()
        ' Every message box shown during the clear is answered Yes, confirmations included, so the
        ' clear runs to the end without a person at the screen.
        Dim yes As Timer = Answer(Sub(f) If IsMessageBox(f) Then f.DialogResult = DialogResult.Yes)
        Try
            For i As Integer = 1 To 11
                Click(form.ProgressBar1)
            Next
            Click(form.Button4)
            Dim left As DataTable = db.querryDataTable("SELECT WS_DokumentTyp FROM Waluta_Sigen WHERE WS_DokEwID IN (41, 42)")
            ' Exactly the 101 row must remain, which proves the deletion was limited to the 303004
            ' type; a green Button4 marks the run as finished.
            Assert.Equal({101}, left.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
            Assert.Equal(Color.Green, form.Button4.ForeColor)
        Finally
            yes.Dispose()
            form.Dispose()
            db.querryOnly("DELETE FROM Waluta_Sigen WHERE WS_DokEwID IN (41, 42)")
            My.Settings.Reload()
        End Try
    End Sub

    <Fact>
    Public Sub SqlServerOnlyProcedureShowsItsErrorAndLeavesProgramUsable()
        ' The setting keeps the spelling of its name in the settings class, and StandIn is the
        ' server where this menu item's procedure fails.
        My.Settings.ConneciotnStringSygnity = StandIn
        Dim form As fenreNor.MainForm = StartMainForm()
        Dim shown As New List(Of String)
        ' The Visible check keeps a box that is still closing from being recorded again on a later
        ' tick.
        Dim ok As Timer = Answer(Sub(f)
                                     If IsMessageBox(f) AndAlso f.Visible Then
                                         shown.Add(f.Text)
                                         f.DialogResult = DialogResult.OK
                                     End If
                                 End Sub)
        Try
            form.DaneWyjścioweToolStripMenuItem.PerformClick()
            ' One box captioned SQL appears, and the grid holds an empty table, not stale columns.
            Assert.Equal({"SQL"}, shown)
            Assert.Equal(0, CType(form.DataGrid.DataSource, DataTable).Columns.Count)

            ' A second menu item still fills the grid, which shows that the failure left the
            ' window usable.
            form.SzablonDlaRejestruVATSprzedażyToolStripMenuItem.PerformClick()
            Assert.NotEqual(0, CType(form.DataGrid.DataSource, DataTable).Columns.Count)
        Finally
            ok.Dispose()
            form.Dispose()
            My.Settings.Reload()
        End Try
    End Sub

    <Fact>
    Public Sub SettingsConnectionButtonEditsStringThroughDialog()
        My.Settings.ConneciotnStringSygnity = StandIn.Replace("127.0.0.1", "baza_serwer") & "Connection Reset=true;"
        Dim form As fenreNor.MainForm = StartMainForm()
        Dim edited As String = Nothing
        ' The inner handler is registered inside the settings handler before btnSelectSqlSygnity
        ' is clicked, so it is in place when the connection dialog opens.
        WhenShown(Function(f) TypeOf f Is fenreNor.frmSettings,
                  Sub(f)
                      Dim settings As fenreNor.frmSettings = CType(f, fenreNor.frmSettings)
                      WhenShown(Function(d) TypeOf d Is xenix.sql.SQLServerConnectionDialog,
                                Sub(d)
                                    ' The first TextBox of the dialog's first container is taken
                                    ' as the server field.
                                    d.Controls(0).Controls.OfType(Of TextBox)().First().Text = "127.0.0.1"
                                    d.AcceptButton.PerformClick()
                                End Sub)
                      settings.btnSelectSqlSygnity.PerformClick()
                      edited = settings.txtConnectionStringInputSygnity.Text
                      settings.btnClose.PerformClick()
                  End Sub)
        Try
            form.btnSettings.PerformClick()
            ' DbConnectionStringBuilder parses the string into keys it compares
            ' case-insensitively, so the checks do not depend on the order in which the dialog
            ' writes them.
            Dim b As New Data.Common.DbConnectionStringBuilder() With {.ConnectionString = edited}
            Assert.Equal("127.0.0.1", b("Data Source"))
            Assert.Equal("baza", b("Initial Catalog"))
            Assert.Equal("true", b("Connection Reset"))
        Finally
            form.Dispose()
            My.Settings.Reload()
        End Try
    End Sub
End Class
