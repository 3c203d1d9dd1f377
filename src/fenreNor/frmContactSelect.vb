Imports App

Namespace fenreNor
Public Class frmContactSelect
    ''' <summary>
    ''' Wybrany identyfikator
    ''' </summary>
    Public SelectedId As Integer = -1
    ''' <summary>
    ''' Rekord ma zostać skojarzony
    ''' </summary>
    Public SavePair As Boolean = False

    ''' <summary>
    ''' Lista kontrahentów w tabeli danych
    ''' </summary>
    Dim entityDatatable As New DataTable

    ''' <summary>
    ''' Otwarcie formularza
    ''' </summary>
    ''' <param name="InputDataTable">Lista kontrahentów</param>
    ''' <param name="PcmData">PCM data</param>
    Public Sub New(ByVal InputDataTable As DataTable, PcmData As String)
        InitializeComponent()
        ' The caller's table is kept by reference, so the grid shows and sorts that same instance.
        entityDatatable = InputDataTable
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        dgOptima.DataSource = entityDatatable
    End Sub

    ''' <summary>
    ''' Wybór elementu
    ''' </summary>
    ''' <param name="SavePair">Zapisz w kojarzeniu</param>
    Sub DoChoice(ByVal SavePair As Boolean)
        If dgOptima.SelectedCells.Count > 0 Then
            ' The id comes from the row of the first selected cell, and a DBNull id is turned into
            ' -1, the id of no choice.
            SelectedId = IIf(IsDBNull(dgOptima.Item(StringResources.GetString(7080), dgOptima.SelectedCells.Item(0).RowIndex).Value), -1, dgOptima.Item(StringResources.GetString(7080), dgOptima.SelectedCells.Item(0).RowIndex).Value)
            ' Callers should read SelectedId and SavePair only after an OK result; otherwise
            ' SelectedId keeps its default of -1.
            Me.DialogResult = DialogResult.OK
            Me.SavePair = SavePair
            Me.Close()
        Else
            MessageBox.Show("Nie wybrano do skojarzenia.")
        End If
    End Sub

    ''' <summary>
    ''' Przycisk importu
    ''' </summary>
    Private Sub ButtonImport_Click(sender As Object, e As EventArgs) Handles ButtonImport.Click
        DoChoice(False)
    End Sub

    ''' <summary>
    ''' Pawisze w kojarzeniach stałych
    ''' </summary>
    Private Sub ButtonSavePair_Click(sender As Object, e As EventArgs) Handles ButtonSavePair.Click
        DoChoice(True)
    End Sub

    Private Sub dgOptima_KeyDown(sender As Object, e As KeyEventArgs) Handles dgOptima.KeyDown
        ' Shift+F10 must be tested first, because plain F10 would also match and skip saving the
        ' permanent link.
        If e.Shift And e.KeyCode = Keys.F10 Then
            DoChoice(True)
        ElseIf e.KeyCode = Keys.F10 Then
            DoChoice(False)
        End If
    End Sub

    Private Sub dgOptima_SelectionChanged(sender As Object, e As EventArgs) Handles dgOptima.SelectionChanged
        ' The labels are refreshed only while a whole row is selected; otherwise they keep their
        ' last text.
        If dgOptima.SelectedRows.Count > 0 Then
            LabelNazwa.Text = GetValue(StringResources.GetString(7099))
            LabelNazwa2.Text = GetValue(StringResources.GetString(7120))
            LabelNIP.Text = "NIP: " & GetValue(StringResources.GetString(7150)) & StringResources.GetString(7165) & GetValue(StringResources.GetString(7182)) & StringResources.GetString(7201) & GetValue(StringResources.GetString(7218))
            Dim MiastoAdres As String = GetValue(StringResources.GetString(7237)) & StringResources.GetString(7268) & GetValue(StringResources.GetString(7271)) & StringResources.GetString(7268) & GetValue(StringResources.GetString(7292)) & StringResources.GetString(7268) & GetValue(StringResources.GetString(7311)) & StringResources.GetString(7268) & GetValue(StringResources.GetString(7332))
            LabelAdres.Text = MiastoAdres
        End If
    End Sub

    ''' <summary>
    ''' DBNull cells become an empty string, and every column name passed in must exist in the grid.
    ''' </summary>
    Private Function GetValue(ByVal columnName As String) As String
        Return IIf(IsDBNull(dgOptima.Item(columnName, dgOptima.SelectedCells.Item(0).RowIndex).Value), "", dgOptima.Item(columnName, dgOptima.SelectedCells.Item(0).RowIndex).Value)
    End Function
End Class
End Namespace
