''' <summary>
''' Opens the main window through StartMainForm and checks its visible state. StartTests checks that
''' the main tab is present and that check box states survive closing and starting again.
''' SettingsWindowTests opens frmSettings from btnSettings and drives it from a handler passed to
''' WhenShown. That handler is set up before the click and must close the window. Settings changed
''' through that window are asserted in My.Settings after a save, an export or an import. Values the
''' tests change are written back in Finally.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensMainFormWithItsTabs()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            Assert.True(form.Visible)
            Assert.Contains(form.TabMain, form.tabCtrl.TabPages.Cast(Of TabPage)())
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CheckBoxesSavedOnCloseComeBackAtNextStart()
        Dim form As fenreNor.MainForm = StartMainForm()
        ' Taking the opposite of the current state makes the test fail if nothing is saved,
        ' whatever state an earlier run left.
        Dim wanted As Boolean = Not form.CheckKasowe.Checked
        form.CheckKasowe.Checked = wanted
        form.CheckSyncContactsAll.Checked = wanted
        ' The window is closed through btnClose, the path that is expected to save the boxes, and
        ' Reload makes the next start read only the saved values.
        form.btnClose.PerformClick()
        My.Settings.Reload()

        Dim again As fenreNor.MainForm = StartMainForm()
        Try
            ' The states must come from a new window, not from the one that was just closed.
            Assert.NotSame(form, again)
            Assert.Equal(wanted, again.CheckKasowe.Checked)
            Assert.Equal(wanted, again.CheckSyncContactsAll.Checked)
        Finally
            again.Dispose()
        End Try
    End Sub
End Class

Public Class SettingsWindowTests
    <Fact>
    Public Sub SettingsButtonOpensTheSettingsWindowWithItsSections()
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            Dim heights As New List(Of Integer)
            Dim seen As Form = Nothing
            WhenShown(Function(f) f.Modal,
                      Sub(dialog)
                          ' seen is set before the cast, so the window that appeared is recorded
                          ' even when it is not frmSettings.
                          seen = dialog
                          Dim settings As fenreNor.frmSettings = CType(dialog, fenreNor.frmSettings)
                          heights.Add(settings.PanelConnections.Height)
                          heights.Add(settings.PanelDane.Height)
                          dialog.Close()
                      End Sub)
            form.btnSettings.PerformClick()
            Assert.IsType(Of fenreNor.frmSettings)(seen)
            Assert.True(heights(0) > heights(1), "Load opens the connections section and collapses the others")
        Finally
            form.Dispose()
        End Try
    End Sub
    ''' <summary>Opens Settings from the main window and hands it to work, which closes it.</summary>
    Private Shared Sub InSettings(form As fenreNor.MainForm, work As Action(Of fenreNor.frmSettings))
        ' The handler is registered before the click, because the click returns only after the
        ' window has closed.
        WhenShown(Function(f) TypeOf f Is fenreNor.frmSettings, Sub(f) work(CType(f, fenreNor.frmSettings)))
        form.btnSettings.PerformClick()
    End Sub

    Private Shared Sub SaveWithPassword(settings As fenreNor.frmSettings)
        AnswerUnlock(My.Settings.AppSettingsPassword)
        settings.btnSettingsSave.PerformClick()
    End Sub

    <Fact>
    Public Sub ExportedSettingsComeBackThroughImport()
        ' The file is deleted first, so the content checks can pass only on a file written by this
        ' run.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "ustawienia-testu.config")
        IO.File.Delete(file)
        Dim before As String() = {My.Settings.DocNameColumn, My.Settings.DocTypColumn}
        ' The stored flag is inverted, so the asserts pass only if the save wrote it; Finally
        ' writes back Not emptyNumbers, which is the original value.
        Dim emptyNumbers As Boolean = Not My.Settings.DocEDPemptyDocNum
        Dim form As fenreNor.MainForm = StartMainForm()
        Try
            InSettings(form, Sub(s)
                                 s.DocNameColumn.Text = "nr_eksportu"
                                 s.DocTypColumn.Text = "typ_eksportu"
                                 s.DocEDPemptyDocNum.Checked = emptyNumbers
                                 s.DocEDKemptyDocNum.Checked = emptyNumbers
                                 SaveWithPassword(s)
                             End Sub)
            Assert.Equal(emptyNumbers, My.Settings.DocEDPemptyDocNum)
            Assert.Equal(emptyNumbers, My.Settings.DocEDKemptyDocNum)
            InSettings(form, Sub(s)
                                 AnswerFileDialog(file)
                                 ClickLink(s.LinkExportSettings)
                                 s.Close()
                             End Sub)
            Assert.Contains("nr_eksportu", IO.File.ReadAllText(file))
            Assert.Contains("typ_eksportu", IO.File.ReadAllText(file))
            ' The name is changed after the export, so the import can be seen to restore
            ' nr_eksportu rather than keep nr_po_eksporcie.
            InSettings(form, Sub(s)
                                 s.DocNameColumn.Text = "nr_po_eksporcie"
                                 SaveWithPassword(s)
                             End Sub)
            Assert.Equal("nr_po_eksporcie", My.Settings.DocNameColumn)
            Dim stillOpen As Boolean = True
            InSettings(form, Sub(s)
                                 AnswerFileDialog(file)
                                 ClickLink(s.LinkImportSettings)
                                 ' The import is expected to close the window on its own; reading
                                 ' Visible right after the link click gives False when it did.
                                 stillOpen = s.Visible
                             End Sub)
            Assert.False(stillOpen)
            Dim shown As String = Nothing
            InSettings(form, Sub(s)
                                 shown = s.DocNameColumn.Text
                                 s.Close()
                             End Sub)
            ' The reopened window shows the imported name, and after Reload the saved settings
            ' hold both imported values.
            Assert.Equal("nr_eksportu", shown)
            My.Settings.Reload()
            Assert.Equal("nr_eksportu", My.Settings.DocNameColumn)
            Assert.Equal("typ_eksportu", My.Settings.DocTypColumn)
        Finally
            form.Dispose()
            ' The values read before the test are restored and saved, so later tests and runs
            ' start from the original settings.
            My.Settings.DocNameColumn = before(0)
            My.Settings.DocTypColumn = before(1)
            My.Settings.DocEDPemptyDocNum = Not emptyNumbers
            My.Settings.DocEDKemptyDocNum = Not emptyNumbers
            My.Settings.Save()
        End Try
    End Sub
End Class
