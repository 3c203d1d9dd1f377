Imports System.IO

''' <summary>
''' Tests of the hidden diagnostics panel and of two background jobs. Each test starts its own
''' window and disposes it in Finally.
''' </summary>
Public Class MainFormDiagnosticsTests
    <Fact>
    Public Sub ElevenClicksOnProgressBarShowThePanelWhoseCsvButtonLoadsAFile()
        Dim file As String = Path.Combine(Path.GetTempPath(), "diag_" & Guid.NewGuid().ToString("N") & ".csv")
        ' This is a semicolon file with a header and two rows. "1,5" uses a decimal comma.
        IO.File.WriteAllText(file, "Kod;Cena" & vbLf & "A1;1,5" & vbLf & "B2;2")
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            form.tabCtrl.SelectedTab = form.TabTest
            ' Ten clicks leave the panel hidden, and only the eleventh shows it.
            For i As Integer = 1 To 10
                Click(form.ProgressBar1)
            Next
            Assert.False(form.PanelDiagMenu.Visible)
            Click(form.ProgressBar1)
            Assert.True(form.PanelDiagMenu.Visible)

            AnswerFileDialog(file)
            form.Button1.PerformClick()
            ' The loaded table's columns are the header names prefixed by their index, for example
            ' Kod becomes 0_Kod.
            Dim loaded As DataTable = CType(form.DataGridViewImpCsv.DataSource, DataTable)
            Assert.Equal({"0_Kod", "1_Cena"}, loaded.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
            Assert.Equal("B2", loaded.Rows(1)(0))

            ' Two more clicks after the panel appears leave it hidden again.
            Click(form.ProgressBar1)
            Click(form.ProgressBar1)
            Assert.False(form.PanelDiagMenu.Visible)
        Finally
            form.Dispose()
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub PaymentSyncThatFailsShowsItsErrorWhenItEnds()
        Dim stations As DataTable = App.TableFactory.getDtMagazyn(True)
        ' One active station whose connection string is StandIn, encrypted with the same key that
        ' MainForm uses for station strings.
        stations.Rows.Add("ST01", True, New xenix.strings.crypt("4").Encrypt_hex(StandIn))
        App.TableFactory.SaveDtMagazyn(stations)
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            ClickLink(form.ExportPaymamentsFromOptToPcm)
            ' The settings button is disabled while the sync runs. WaitFor pumps messages until it
            ' is enabled again, which marks the end.
            Assert.False(form.btnSettings.Enabled)
            WaitFor(Function() form.btnSettings.Enabled)
            ' It stops at the first hidden column name of the stations table, and says so instead of its duration.
            Assert.Contains(App.StringResources.GetString(8889), form.LabelStatus.Text)
        Finally
            form.Dispose()
            App.TableFactory.getDtMagazyn(True)
        End Try
    End Sub

    <Fact>
    Public Sub VatExportFromItsButtonRunsAndTheWindowReturnsToNormal()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "vat_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        App.AppConfig.Settings.ConneciotnStringSygnity = StandIn
        App.AppConfig.Settings.ConnectionStringOptima = StandIn
        App.AppConfig.Settings.ExortDataDirectory = folder
        ' The export first reads the document-type template's cache; Mono has no OleDb to build it from the template,
        ' so the test lays down the cache a user keeps from an earlier run.
        Dim cacheMade As Boolean = Not IO.File.Exists(App.TableFactory.CacheFilePath)
        If cacheMade Then
            Dim types As New DataTable("typy")
            types.Columns.Add("Typ_ID")
            types.Columns.Add("Typ_nazwa")
            types.Rows.Add("1", "FA")
            ' WriteSchema stores the table's name and columns with the rows, so the cache can be
            ' read back as a table.
            types.WriteXml(App.TableFactory.CacheFilePath, XmlWriteMode.WriteSchema)
        End If
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            form.ButtonEksportPr.PerformClick()
            ' While the export runs, its button is disabled and the close button reads "Anuluj".
            ' When it ends, the button reads "Zatvori" and the status shows the duration.
            Assert.False(form.ButtonEksportPr.Enabled)
            Assert.Equal("Anuluj", form.btnClose.Text)
            WaitFor(Function() form.ButtonEksportPr.Enabled)

            Assert.True(form.btnStartExport.Enabled AndAlso form.btnSettings.Enabled)
            Assert.Equal("Zatvori", form.btnClose.Text)
            ' The duration starts with "00:00:", so the export must finish within a minute.
            Assert.StartsWith("Vrijeme izvršavanja: 00:00:", form.LabelStatus.Text)
            Assert.Single(Directory.GetFiles(folder, "Akty_VAT_*.csv"))
        Finally
            form.Dispose()
            ' The folder is removed recursively, together with the export file.
            Directory.Delete(folder, True)
            If cacheMade Then IO.File.Delete(App.TableFactory.CacheFilePath)
        End Try
    End Sub
End Class
