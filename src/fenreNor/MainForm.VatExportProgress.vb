' Reports the background export's progress in the status label and progress bar, then restores the
' form once the export finishes and saves the chosen date range.
Imports xn = Xenix
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports xenix.form.container
Imports lsmath = Xenix.lsmath
Imports Xenix.strings
Imports Xenix.form.ui.dgv
Imports Xenix.form.wait
Imports Xenix.forms
Imports System.Windows.Forms
Imports App


Namespace fenreNor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub OnExportVatProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerExportVat.ProgressChanged
        LabelStatus.Text = e.UserState
        ' Setting Value outside the bar's Minimum to Maximum range throws, so the worker must
        ' report percentages within that range.
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub OnExportVatCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerExportVat.RunWorkerCompleted
        ' This handler runs however the worker ended, so the controls are restored the same way
        ' after success, error or cancellation.
        btnStartExport.Enabled = True
        ButtonEksportPr.Enabled = True
        btnSettings.Enabled = True

        ' OnStartExportClick sets _exportStartTime before it starts the worker.
        LabelStatus.Text = "Vrijeme izvršavanja: " & WorkDateSpan(_exportStartTime).ToString

        ProgressBar1.Value = 0

        btnClose.Text = "Zatvori"

        ' Stores the date pickers' current values and saves them to the settings.
        AppConfig.Settings.dateStart = dateStart.Value
        AppConfig.Settings.dateEnd = dateEnd.Value
        AppConfig.Settings.Save()
    End Sub

End Class
End Namespace
