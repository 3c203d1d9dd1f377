' Edits the application's stored settings in AppConfig.Settings through a Windows Forms dialog. On
' load every stored value is copied into its control, and nothing goes back into
' AppConfig.Settings until the save handler runs, the unlock dialog returns OK, and the values are
' copied back, saved and reloaded. The connection-string buttons open SQLServerConnectionDialog
' seeded with the matching text box and change only that text box. The export and import links
' copy the per-user configuration file to or from a chosen path, and import reloads the settings
' and closes the form. Cancel closes without writing anything.
Imports System.Configuration
Imports xenix.log
Imports xenix.sql
Imports xenix.strings
Imports App
Namespace fenreNor
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These check boxes, like the other option controls, are filled from the setting of the same
    ''' name in LoadSettings and written back to it in OnSaveClick, so a new option needs a line in
    ''' both methods.
    ''' </summary>
    Friend WithEvents AllowExportPayToPcm As System.Windows.Forms.CheckBox
    Friend WithEvents ExportContactSelectDouble As System.Windows.Forms.CheckBox
    Friend WithEvents ExportContactShowDubledInfo As System.Windows.Forms.CheckBox

    Friend WithEvents RVS53VATzwMod As System.Windows.Forms.CheckBox
    Friend WithEvents RVS53VATzwModSplitPays As System.Windows.Forms.CheckBox
    Friend WithEvents AppStartHttpSrv As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the connection string for the Rozliczenia setting; EditSettlementConnectionString
    ''' edits it and OnSaveClick persists it.
    ''' </summary>
    Friend WithEvents txtConnectionStringRozliczenia As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its click is handled by EditSettlementConnectionString, which opens the connection dialog
    ''' for txtConnectionStringRozliczenia.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs on the form's Load event and is the only place the controls are filled, so each control
    ''' shows the persisted value and not an unsaved edit from an earlier opening of the form.
    ''' </summary>
    Private Sub LoadSettings(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AppStartHttpSrv.Checked = (AppConfig.Settings.AppStartHttpSrv)
        SqlConnectionDebug.Checked = (AppConfig.Settings.SqlConnectionDebug)

        ' Only the connections panel starts expanded; every other settings panel starts collapsed.
        PanelConnections.PanelOpen = True
        PanelDane.PanelOpen = False
        PanelEwidencjaDodatkowa.PanelOpen = False
        PanelHttpConnections.PanelOpen = False
        PanelKasaBank.PanelOpen = False
        PanelKontrahenci.PanelOpen = False
        PanelSqlQuerry.PanelOpen = False
        PanelRejestrVat.PanelOpen = False

        txtConnectionStringInputSygnity.Text = AppConfig.Settings.ConneciotnStringSygnity
        txtConnectionStringOutputOptima.Text = AppConfig.Settings.ConnectionStringOptima
        txtConnectionStringInputKK.Text = AppConfig.Settings.ConneciotnStringKK
        txtConnectionStringRozliczenia.Text = AppConfig.Settings.ConnectionStringRozliczenia

        txtExportDataDirectory.Text = AppConfig.Settings.ExortDataDirectory
        DocNameColumn.Text = AppConfig.Settings.DocNameColumn
        DocTypColumn.Text = AppConfig.Settings.DocTypColumn
        ComboBoxXmlFileVer.Text = AppConfig.Settings.ExportXmlVersion
        DocSkipFaPar.Checked = AppConfig.Settings.DocSkipFaPar
        DocDefaultEmtyContact.Text = AppConfig.Settings.DocDefaultEmtyContact
        DocGenWzToPar.Checked = AppConfig.Settings.DocGenWzToPar
        DocGenWzpkToPar.Checked = AppConfig.Settings.DocGenWzpkToPar

        DocGenWzkNameIN.Text = AppConfig.Settings.DocGenWzkNameIN
        DocGenWzkNameOUT.Text = AppConfig.Settings.DocGenWzkNameOUT
        DocGenWzNameIN.Text = AppConfig.Settings.DocGenWzNameIN
        DocGenWzNameOUT.Text = AppConfig.Settings.DocGenWzNameOUT

        DebugSaveTables.Checked = AppConfig.Settings.DebugSaveTables
        DocFvZNumFromSource.Checked = AppConfig.Settings.DocFvZNumFromSource
        DocKbPepAxanEnable.Checked = AppConfig.Settings.DocKbPepAxanEnable
        DocKbPepNIP.Text = AppConfig.Settings.DocKbPepNIP
        DocKbPepSchema.Text = AppConfig.Settings.DocKbPepSchema
        DocKbPepSchemaLastNumer.Text = AppConfig.Settings.DocKbPepSchemaLastNumer
        DocCheckKbDirectionsByName.Checked = AppConfig.Settings.DocCheckKbDirectionsByName

        DocCheckDoubleVat.Checked = AppConfig.Settings.DocCheckDoubleVat


        DocKbPepRegistry.Text = AppConfig.Settings.DocKbPepRegistry
        DocKbUseGlobalDirection.Checked = AppConfig.Settings.DocKbUseGlobalDirection
        DocKbSqlGetFp0.Checked = AppConfig.Settings.DocKbSqlGetFp0
        DocZkSqlGetFp0.Checked = AppConfig.Settings.DocZkSqlGetFp0

        DocKbSkipFkorCreditTrans.Checked = AppConfig.Settings.DocKbSkipFkorCreditTrans
        DocKbSkipFsCreditTrans.Checked = AppConfig.Settings.DocKbSkipFsCreditTrans
        DocKbSkipFzakCreditTrans.Checked = AppConfig.Settings.DocKbSkipFzakCreditTrans
        DocKbSkipFzkorCreditTrans.Checked = AppConfig.Settings.DocKbSkipFzkorCreditTrans
        DocKbSkipFskorCreditTrans.Checked = AppConfig.Settings.DocKbSkipFskorCreditTrans
        SqlCustomEnable.Checked = AppConfig.Settings.SqlCustomEnable

        SqlListDocs.Text = AppConfig.Settings.SqlListDocs
        SqlListDocPos.Text = AppConfig.Settings.SqlListDocPos

        ' The custom SQL boxes are editable only when custom SQL is enabled in the stored
        ' settings; OnSaveClick likewise writes their text back only while SqlCustomEnable is
        ' checked.
        SqlListDocs.Enabled = AppConfig.Settings.SqlCustomEnable
        SqlListDocPos.Enabled = AppConfig.Settings.SqlCustomEnable

        DocKpToKB.Checked = AppConfig.Settings.DocKpToKB
        DocKwToKB.Checked = AppConfig.Settings.DocKwToKB
        DocKBinKB.Checked = AppConfig.Settings.DocKBinKB
        DocGenerateAutoFszJPK.Checked = AppConfig.Settings.DocGenerateAutoFszJPK

        ExportHtmlReport.Checked = AppConfig.Settings.ExportHtmlReport

        DocRvsSumFromPossition.Checked = AppConfig.Settings.DocRvsSumFromPossition

        AppSettingsPassword.Text = AppConfig.Settings.AppSettingsPassword
        AppStartMinimal.Checked = AppConfig.Settings.AppStartMinimal

        DocDestination.Text = AppConfig.Settings.DocDestination
        ExportNipReplace.Checked = AppConfig.Settings.ExportNipReplace
        ExportNipReplaceInFind.Checked = AppConfig.Settings.ExportNipReplaceInFind
        RVskipIDK.Checked = AppConfig.Settings.RVskipIDK

        DocEDPemptyDocNum.Checked = AppConfig.Settings.DocEDPemptyDocNum
        DocEDKemptyDocNum.Checked = AppConfig.Settings.DocEDKemptyDocNum
        EDKfSymbol.Text = AppConfig.Settings.EDKfSymbol
        DocEDKforceSymbol.Checked = AppConfig.Settings.DocEDKforceSymbol
        EDPfSymbol.Text = AppConfig.Settings.EDPfSymbol
        DocEDPforceSymbol.Checked = AppConfig.Settings.DocEDPforceSymbol

        DocKbPepAxanDocs.Text = AppConfig.Settings.DocKbPepAxanDocs
        DocKbPepAxanDocsInKw.Text = AppConfig.Settings.DocKbPepAxanDocsInKw

        DocPSkip36CreditCard.Checked = AppConfig.Settings.DocPSkip36CreditCard
        DocKBSkipAllCreditCard.Checked = AppConfig.Settings.DocKBSkipAllCreditCard
        DocKBSkip36if21group.Checked = AppConfig.Settings.DocKBSkip36if21group

        NipOnlyActiveContacts.Checked = AppConfig.Settings.NipOnlyActiveContacts

        DocRvsSumFromPossitionCorrect.Checked = AppConfig.Settings.DocRvsSumFromPossitionCorrect

        ' RichTextBox1 shows the stored document-list query, but OnSaveClick saves from
        ' SqlListDocs, so edits made in this box are not persisted.
        RichTextBox1.Text = AppConfig.Settings.SqlListDocs
        RichTextBox1.Update()
        RichTextBox1.Refresh()

        AllowExportPayToPcm.Checked = AppConfig.Settings.AllowExportPayToPcm

        ExportContactSelectDouble.Checked = AppConfig.Settings.ExportContactSelectDouble
        ExportContactShowDubledInfo.Checked = AppConfig.Settings.ExportContactShowDubledInfo

        RVS53VATzwMod.Checked = AppConfig.Settings.RVS53VATzwMod
        RVS53VATzwModSplitPays.Checked = AppConfig.Settings.RVS53VATzwModSplitPays
    End Sub

    ''' <summary>
    ''' Persists the form only after frmUnlockOption confirms; the order is unlock, copy every
    ''' control into AppConfig.Settings, Save, Reload, then close the form.
    ''' </summary>
    Private Sub OnSaveClick(sender As System.Object, e As System.EventArgs) Handles btnSettingsSave.Click
        Dim settings As New frmUnlockOption(True)

        ' Any result other than OK shows message 1099 and closes the form before any setting is
        ' assigned, so all edits made in the form are discarded.
        If Not settings.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim x = MessageBox.Show(lang.tr(1099))
            Me.Close()
            Exit Sub
        End If
        settings = Nothing

        AppConfig.Settings.AppStartHttpSrv = (AppStartHttpSrv.Checked)
        AppConfig.Settings.DocNameColumn = DocNameColumn.Text
        AppConfig.Settings.DocTypColumn = DocTypColumn.Text
        AppConfig.Settings.ExportXmlVersion = ComboBoxXmlFileVer.Text
        AppConfig.Settings.ConneciotnStringSygnity = txtConnectionStringInputSygnity.Text
        AppConfig.Settings.ConnectionStringOptima = txtConnectionStringOutputOptima.Text
        AppConfig.Settings.ConneciotnStringKK = txtConnectionStringInputKK.Text
        AppConfig.Settings.ConnectionStringRozliczenia = txtConnectionStringRozliczenia.Text

        AppConfig.Settings.ExortDataDirectory = txtExportDataDirectory.Text
        AppConfig.Settings.DocSkipFaPar = DocSkipFaPar.Checked
        AppConfig.Settings.DocDefaultEmtyContact = DocDefaultEmtyContact.Text
        AppConfig.Settings.DocGenWzToPar = DocGenWzToPar.Checked
        AppConfig.Settings.DocFvZNumFromSource = DocFvZNumFromSource.Checked
        AppConfig.Settings.DebugSaveTables = DebugSaveTables.Checked
        AppConfig.Settings.DocKbPepAxanEnable = DocKbPepAxanEnable.Checked
        AppConfig.Settings.DocKbPepNIP = DocKbPepNIP.Text
        AppConfig.Settings.DocKbPepSchema = DocKbPepSchema.Text
        AppConfig.Settings.DocKbPepSchemaLastNumer = DocKbPepSchemaLastNumer.Text
        AppConfig.Settings.DocCheckDoubleVat = DocCheckDoubleVat.Checked
        AppConfig.Settings.DocCheckKbDirectionsByName = (DocCheckKbDirectionsByName.Checked)

        AppConfig.Settings.DocKbPepRegistry = DocKbPepRegistry.Text
        AppConfig.Settings.DocKbUseGlobalDirection = DocKbUseGlobalDirection.Checked
        AppConfig.Settings.DocKbSqlGetFp0 = DocKbSqlGetFp0.Checked
        AppConfig.Settings.DocZkSqlGetFp0 = DocZkSqlGetFp0.Checked

        AppConfig.Settings.DocKbSkipFkorCreditTrans = DocKbSkipFkorCreditTrans.Checked
        AppConfig.Settings.DocKbSkipFsCreditTrans = DocKbSkipFsCreditTrans.Checked
        AppConfig.Settings.DocKbSkipFzakCreditTrans = DocKbSkipFzakCreditTrans.Checked
        AppConfig.Settings.DocKbSkipFzkorCreditTrans = DocKbSkipFzkorCreditTrans.Checked
        AppConfig.Settings.DocKbSkipFskorCreditTrans = DocKbSkipFskorCreditTrans.Checked

        ' When custom SQL is unchecked, only the flag is stored and the previous SqlListDocs and
        ' SqlListDocPos values stay as they were, so re-enabling it later brings back the old
        ' queries rather than empty ones.
        AppConfig.Settings.SqlCustomEnable = SqlCustomEnable.Checked
        If SqlCustomEnable.Checked Then AppConfig.Settings.SqlListDocs = SqlListDocs.Text
        If SqlCustomEnable.Checked Then AppConfig.Settings.SqlListDocPos = SqlListDocPos.Text

        AppConfig.Settings.DocKpToKB = DocKpToKB.Checked
        AppConfig.Settings.DocKwToKB = DocKwToKB.Checked
        AppConfig.Settings.DocKBinKB = DocKBinKB.Checked
        AppConfig.Settings.DocGenerateAutoFszJPK = DocGenerateAutoFszJPK.Checked
        AppConfig.Settings.ExportHtmlReport = ExportHtmlReport.Checked
        AppConfig.Settings.DocRvsSumFromPossition = DocRvsSumFromPossition.Checked
        ' The password text box is saved as typed; an empty box stores an empty password.
        AppConfig.Settings.AppSettingsPassword = AppSettingsPassword.Text
        AppConfig.Settings.AppStartMinimal = AppStartMinimal.Checked
        AppConfig.Settings.DocDestination = DocDestination.Text

        AppConfig.Settings.SqlConnectionDebug = (SqlConnectionDebug.Checked)

        AppConfig.Settings.ExportNipReplace = ExportNipReplace.Checked
        AppConfig.Settings.DocGenWzToPar = DocGenWzToPar.Checked

        AppConfig.Settings.DocGenWzpkToPar = DocGenWzpkToPar.Checked
        AppConfig.Settings.DocGenWzkNameIN = DocGenWzkNameIN.Text
        AppConfig.Settings.DocGenWzkNameOUT = DocGenWzkNameOUT.Text
        AppConfig.Settings.DocGenWzNameIN = DocGenWzNameIN.Text
        AppConfig.Settings.DocGenWzNameOUT = DocGenWzNameOUT.Text

        AppConfig.Settings.ExportNipReplaceInFind = ExportNipReplaceInFind.Checked
        AppConfig.Settings.RVskipIDK = RVskipIDK.Checked


        AppConfig.Settings.DocEDPemptyDocNum = DocEDPemptyDocNum.Checked
        AppConfig.Settings.DocEDKemptyDocNum = DocEDKemptyDocNum.Checked
        AppConfig.Settings.EDKfSymbol = EDKfSymbol.Text
        AppConfig.Settings.DocEDKforceSymbol = DocEDKforceSymbol.Checked
        AppConfig.Settings.EDPfSymbol = EDPfSymbol.Text
        AppConfig.Settings.DocEDPforceSymbol = DocEDPforceSymbol.Checked
        AppConfig.Settings.DocKbPepAxanDocs = DocKbPepAxanDocs.Text
        AppConfig.Settings.DocKbPepAxanDocsInKw = DocKbPepAxanDocsInKw.Text

        AppConfig.Settings.DocPSkip36CreditCard = DocPSkip36CreditCard.Checked
        AppConfig.Settings.DocKBSkipAllCreditCard = DocKBSkipAllCreditCard.Checked
        AppConfig.Settings.DocKBSkip36if21group = DocKBSkip36if21group.Checked
        AppConfig.Settings.NipOnlyActiveContacts = NipOnlyActiveContacts.Checked
        AppConfig.Settings.DocRvsSumFromPossitionCorrect = DocRvsSumFromPossitionCorrect.Checked

        AppConfig.Settings.AllowExportPayToPcm = AllowExportPayToPcm.Checked
        AppConfig.Settings.ExportContactSelectDouble = ExportContactSelectDouble.Checked
        AppConfig.Settings.ExportContactShowDubledInfo = ExportContactShowDubledInfo.Checked

        AppConfig.Settings.RVS53VATzwMod = RVS53VATzwMod.Checked
        AppConfig.Settings.RVS53VATzwModSplitPays = RVS53VATzwModSplitPays.Checked

        ' Save writes the assigned values to the user configuration file, and Reload then re-reads
        ' them so that later reads of AppConfig.Settings see the persisted state.
        AppConfig.Settings.Save()
        AppConfig.Settings.Reload()
        Close()
    End Sub

    ''' <summary>
    ''' Seeds the connection dialog with the current text box value and copies the result back only
    ''' on OK; the setting itself changes only if the form is later saved.
    ''' </summary>
    Private Sub EditSygnityConnectionString(sender As System.Object, e As System.EventArgs) Handles btnSelectSqlSygnity.Click
        Dim sqlD As New SQLServerConnectionDialog
        sqlD.ConnectionString = txtConnectionStringInputSygnity.Text
        If sqlD.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtConnectionStringInputSygnity.Text = sqlD.ConnectionString
        End If
        sqlD = Nothing
    End Sub

    ''' <summary>
    ''' Closes without touching AppConfig.Settings, so every edit in the form is dropped.
    ''' </summary>
    Private Sub OnCancelClick(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the folder browser at the saved export directory, not at the text in
    ''' txtExportDataDirectory, so an unsaved path chosen earlier is not the starting point; only an
    ''' OK result replaces the text box.
    ''' </summary>
    Private Sub BrowseExportDirectory(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim fp As New FolderBrowserDialog
        fp.SelectedPath = AppConfig.Settings.ExortDataDirectory
        If fp.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtExportDataDirectory.Text = fp.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the other connection-string handlers, applied to the Optima output
    ''' connection string text box.
    ''' </summary>
    Private Sub EditOptimaConnectionString(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim sqlD As New SQLServerConnectionDialog
        sqlD.ConnectionString = txtConnectionStringOutputOptima.Text
        If sqlD.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtConnectionStringOutputOptima.Text = sqlD.ConnectionString
        End If
        sqlD = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern as the other connection-string handlers, applied to the KK input connection
    ''' string text box.
    ''' </summary>
    Private Sub EditKkConnectionString(sender As System.Object, e As System.EventArgs) Handles btnSelectSqlKK.Click
        Dim sqlD As New SQLServerConnectionDialog
        sqlD.ConnectionString = txtConnectionStringInputKK.Text
        If sqlD.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtConnectionStringInputKK.Text = sqlD.ConnectionString
        End If
        sqlD = Nothing
    End Sub

    ''' <summary>
    ''' Copies the per-user settings file to a path picked in a save dialog, giving a backup that
    ''' ImportConfigFile can later copy back.
    ''' </summary>
    Private Sub ExportConfigFile(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkExportSettings.LinkClicked

        Dim config As Configuration
        ' PerUserRoamingAndLocal selects the per-user local configuration file, the same file that
        ' the save handler's Save call writes.
        config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)

        ' Get the user config file location
        Dim strUserConfig As String = config.FilePath
        Dim fileUser = New IO.FileInfo(strUserConfig)
        ' If the settings have never been saved there is no user file yet, and the handler returns
        ' without showing a dialog or message.
        If fileUser.Exists = False Then
            Exit Sub
        End If

        Dim fp As New SaveFileDialog
        fp.FileName = fileUser.Name
        If fp.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' File.Copy is called without overwrite, so choosing an existing file raises an
                ' exception whose message is shown in the box below, and nothing is copied.
                System.IO.File.Copy(fileUser.FullName, fp.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Replaces the per-user settings file with a file picked by the user, then reloads the
    ''' settings and closes the form so its controls cannot write the older values back over the
    ''' import.
    ''' </summary>
    Private Sub ImportConfigFile(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkImportSettings.LinkClicked
        Dim config As Configuration
        config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)

        ' Get the user config file location
        Dim strUserConfig As String = config.FilePath
        Dim fileUser = New IO.FileInfo(strUserConfig)
        ' As with export, import returns at once when no user settings file exists yet, so a first
        ' import needs the settings saved at least once.
        If fileUser.Exists = False Then
            Exit Sub
        End If
        Dim fp As New OpenFileDialog
        ' The open dialog suggests the current settings file's name as a default; any file can
        ' still be chosen and is copied in without checking its contents.
        fp.FileName = fileUser.Name
        If fp.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The overwrite flag lets the chosen file replace the existing user settings file;
                ' a copy failure is reported only through its message text.
                System.IO.File.Copy(fp.FileName, fileUser.FullName, True)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Reload and Close run even when the dialog was cancelled or the copy failed, so the form
        ' always closes and the settings are re-read from whatever file is now on disk.
        AppConfig.Settings.Reload()
        Close()
    End Sub

    Private Sub DocRvsSumFromPossition_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles DocRvsSumFromPossition.CheckedChanged

    End Sub

    Private Sub OnUnusedPaint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PanelConnections.Paint

    End Sub

    ''' <summary>
    ''' Applies the shared connection-dialog pattern to the Rozliczenia connection string; the
    ''' change reaches the settings only through OnSaveClick.
    ''' </summary>
    Private Sub EditSettlementConnectionString(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim sqlD As New SQLServerConnectionDialog
        sqlD.ConnectionString = txtConnectionStringRozliczenia.Text
        If sqlD.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtConnectionStringRozliczenia.Text = sqlD.ConnectionString
        End If
        sqlD = Nothing
    End Sub
End Class
End Namespace
