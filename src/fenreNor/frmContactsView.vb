' Shows contacts from two SQL Server databases side by side in dgOptima and dgPcm and highlights
' dgOptima rows already paired with a dgPcm record. On load, both tables are queried and bound.
' The column pickers are then filled and set back to the columns saved on the last close, and the
' pair list from CreateDtRoznica is turned into id lists. Typing in TextFind rebinds both grids to
' DataViews that filter on the picked columns, and CellFormatting colours paired rows.
Imports xenix.sql
Imports xenix.strings
Imports DgvFilterPopup

Namespace fenreNor
Public Class frmContactsView
    Private ConnectionStringCrypto As New xenix.strings.crypt("4")
    Private PcmView As New DataTable
    Private ContactPairs As New DataTable
    Private OptimaContacts As New DataTable
    ''' <summary>
    ''' Filled from the KntId column of ContactPairs; the dgOptima formatter checks each row's KtmId
    ''' against it. Duplicates are kept as they come.
    ''' </summary>
    Private PairedOptimaIds As New List(Of Integer)
    ''' <summary>
    ''' Filled from KontrahId in the same loop, so it holds one entry per pair row, just as
    ''' PairedOptimaIds does.
    ''' </summary>
    Private PairedPcmIds As New List(Of Integer)
    Private colorSource As New App.TableFactory.RandomColorSource
#Region "filtry"

    Private WithEvents _optimaFilter As DgvFilterManager
    Private WithEvents _pcmFilter As DgvFilterManager

#End Region

    Private Sub frmContactsView_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub frmContactsView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Saves the picked column names as text so the next Load can put them back in the combo
        ' boxes.
        App.AppConfig.Settings.ContactViewLastColOptima = ComboOptimaCol.Text
        App.AppConfig.Settings.ContactViewLastColPcm = ComboPcmCol.Text
        App.AppConfig.Settings.Save()
        App.AppConfig.Settings.Reload()
    End Sub

    Private Sub frmContactsView_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Private Sub frmContactsView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dt As DataTable = App.TableFactory.getDtMagazyn(False)
        ' Reads the connection string from the first row only. A DBNull value becomes an empty
        ' string before decryption.
        Dim pcmConnectionString As String = IIf(IsDBNull(dt.Rows(0)("MsSqlConnectionString")), String.Empty, dt.Rows(0)("MsSqlConnectionString"))
        pcmConnectionString = ConnectionStringCrypto.Decrypt_hex(pcmConnectionString)
        Dim dbPcm As New xenix.sql.mssql_connector(pcmConnectionString, True, App.AppConfig.Settings.SqlConnectionDebug, "")
        Dim dbOp As New xenix.sql.mssql_connector(App.AppConfig.Settings.ConnectionStringOptima, True, App.AppConfig.Settings.SqlConnectionDebug, "")

        OptimaContacts = dbOp.querryDataTable("select Kd.KtmId, Kr.KntNumer, Kr.KntNazwa1, Kr.KntNazwa2, Kr.KntNip from KntKartoteki as kr
left join KntDodatki as kd on kr.KntId = kd.KnDKntId")
        PcmView = dbPcm.querryDataTable("SELECT * FROM dbo.Kontrahenci")
        dgOptima.DataSource = OptimaContacts
        dgPcm.DataSource = PcmView

        ' Must run after both DataSource assignments, because the combo boxes are filled from the
        ' grid columns those bindings create.
        ComboUpdate()
        _optimaFilter = New DgvFilterManager(dgOptima)
        _pcmFilter = New DgvFilterManager(dgPcm)

        ' Replaces the index-1 default that ComboUpdate picked with the column saved at the last
        ' close.
        ComboOptimaCol.Text = App.AppConfig.Settings.ContactViewLastColOptima
        ComboPcmCol.Text = App.AppConfig.Settings.ContactViewLastColPcm

        ContactPairs = App.TableFactory.CreateDtRoznica(False)

        For Each row As DataRow In ContactPairs.Rows
            Me.PairedOptimaIds.Add(row("KntId"))
            Me.PairedPcmIds.Add(row("KontrahId"))
        Next

    End Sub

    Private Sub frmContactsView_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub TextFind_TextChanged(sender As Object, e As EventArgs) Handles TextFind.TextChanged
        DgFind()
    End Sub
    ''' <summary>
    ''' Rebuilds both filters on every keystroke from the current text and the two picked columns,
    ''' then swaps each grid's DataSource to the new DataView.
    ''' </summary>
    Public Sub DgFind()
        Try

            Dim ColOpt As String = ComboOptimaCol.Text
            Dim ColPcm As String = ComboPcmCol.Text
            ' Doubles each apostrophe so it stays inside the quoted literal: O'Brien gives
            ' KntNazwa1 LIKE 'O''Brien%'.
            Dim findText As String = TextFind.Text.Replace("'", "''")
            ' The trailing % makes this a prefix match. A bad column name or an invalid expression
            ' throws here and is reported by the catch.
            Dim dvOp As New DataView(OptimaContacts, ColOpt & " LIKE " & "'" & findText & "%" & "'", "", DataViewRowState.CurrentRows)
            Dim dvPc As New DataView(PcmView, ColPcm & " LIKE " & "'" & findText & "%" & "'", "", DataViewRowState.CurrentRows)

            dgOptima.DataSource = dvOp
            dgPcm.DataSource = dvPc

        Catch ex As Exception
            MessageBox.Show("Filtr nie jest prawidłowy błąd: " & ex.Message)
        End Try
    End Sub
    Private Sub ComboUpdate()
        Try

            ComboOptimaCol.Items.Clear()
            Dim x As Integer
            For x = 0 To dgOptima.Columns.Count - 1
                ComboOptimaCol.Items.Add(dgOptima.Columns(x).Name)
            Next
            ' Picks the second column by default. With the query's column order, that is KntNumer
            ' rather than KtmId.
            If ComboOptimaCol.Items.Count > 1 Then
                ComboOptimaCol.Text = ComboOptimaCol.Items.Item(1).ToString
            End If

            ComboPcmCol.Items.Clear()
            For y As Integer = 0 To dgPcm.Columns.Count - 1
                ComboPcmCol.Items.Add(dgPcm.Columns(y).Name)
            Next
            If ComboPcmCol.Items.Count > 1 Then
                ComboPcmCol.Text = ComboPcmCol.Items.Item(1).ToString
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub DgOptima_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgOptima.CellFormatting
        '   style cell for exist kontrahenc
        If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
            ' A contractor without an extras row has a null KtmId and is never marked.
            Dim xv As Object = dgOptima.Rows(e.RowIndex).Cells("KtmId").Value
            ' Runs for every cell, so all cells of a paired row turn blue, not just the KtmId
            ' cell.
            If Not IsDBNull(xv) AndAlso PairedOptimaIds.Contains(xv) Then
                e.CellStyle.ForeColor = Color.Blue
            End If

        End If

    End Sub

    Private Sub dgPcm_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgPcm.CellFormatting
    End Sub

    Private Sub dgOptima_SelectionChanged(sender As Object, e As EventArgs) Handles dgOptima.SelectionChanged
        If dgOptima.SelectedCells.Count > 0 Then

        End If

    End Sub


    Private Sub dgPcm_SelectionChanged(sender As Object, e As EventArgs) Handles dgPcm.SelectionChanged
        If dgPcm.SelectedCells.Count > 0 Then


        End If
    End Sub


End Class
End Namespace
