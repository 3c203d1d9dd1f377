Imports App

Namespace fenreNor
Partial Public Class MainForm

    ''' <summary>
    ''' The text GetNamesByKind puts for an empty register number; it is stripped from the joined list.
    ''' </summary>
    Private ReadOnly pust As String = "''"

    Private Sub OnMainFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        _logger = New xenix.log.Logger(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".error", xenix.log.Logger.LogTyp.Normal, 524288L)
        _cipher = New xenix.strings.crypt("4")
        _addOn = New xenix.strings.addon
        _vatRateNames = New List(Of String)
        _documentNames = New List(Of String)
        _contactNames = New List(Of String)
        _exportedItems = New List(Of String)
        _contactCache = TableFactory.LoadContacts(False)
        InitDocsSummaryTable()
        _formSize = Me.Size
        StationFilter = New DgvFilterPopup.DgvFilterManager(dgStationList)
        CsvFilter = New DgvFilterPopup.DgvFilterManager(DataGridViewImpCsv)

        CheckInneRozchod.Checked = AppConfig.Settings.CheckInneRozchod
        CheckInnePrzychod.Checked = AppConfig.Settings.CheckInnePrzychod
        CheckKasowe.Checked = AppConfig.Settings.CheckKasowe
        CheckRozliczenia.Checked = AppConfig.Settings.CheckRozliczenia
        CheckVatSprzedaz.Checked = AppConfig.Settings.CheckVatSprzedaz
        CheckVatZakup.Checked = AppConfig.Settings.CheckVatZakup
        CheckSyncContacts.Checked = AppConfig.Settings.CheckSyncContacts
        CheckSyncContactsAll.Checked = AppConfig.Settings.CheckSyncContactsAll
        dateStart.Value = AppConfig.Settings.dateStart
        dateEnd.Value = AppConfig.Settings.dateEnd

        If AppConfig.Settings.AppStartMinimal Then
            tabCtrl.Visible = False
            ButtonMainView.Text = "Full View"
        Else
            tabCtrl.Visible = True
            Me.WindowState = FormWindowState.Maximized
            ButtonMainView.Text = "PCM View"
        End If
    End Sub

    ' PLACEHOLDERS - issue 6
    Private Function WorkDateSpan(start As Date) As TimeSpan
        Return Date.Now - start
    End Function
    Private Function ConvertToHtmlFile(t As DataTable, b As Boolean) As String
        Return ""
    End Function
    Private Sub Bulk_Insert()
    End Sub
    Private Class dgm
        Public Const F_DokumentIDCałkowityBaza As String = ""
        Public Const F_Kontrahent As String = "1"
        Public Const F_IdKorekty As String = "2"
        Public Const F_EksportGotowk As String = "3"
        Public Const F_Wybor As String = "4"
        Public Const F_NumerDokumentowy_Opis_Naglowka_VAT_RK_FK As String = "5"
    End Class
End Class
Public Class frmContactPairEdit
    Inherits Form
End Class
End Namespace
