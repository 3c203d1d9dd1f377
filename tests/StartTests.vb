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
        Dim wanted As Boolean = Not form.CheckKasowe.Checked
        form.CheckKasowe.Checked = wanted
        form.CheckSyncContactsAll.Checked = wanted
        form.btnClose.PerformClick()
        My.Settings.Reload()

        Dim again As fenreNor.MainForm = StartMainForm()
        Try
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
End Class
