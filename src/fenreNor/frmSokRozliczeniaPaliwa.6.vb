Namespace fenreNor
Partial Public Class frmSokRozliczeniaPaliwa
    ' PLACEHOLDERS - to be replaced under issue 7
    Private DaneRozliczenia_Produkty As DataTable
    Private DaneRozliczenia_Magazyny As DataTable
    Private dt_OptimaZamowienia As DataTable
    Private dbPetroMain As xenix.sql.mssql_connector
    Private dbOptima As xenix.sql.mssql_connector
    Private isInitialized As Boolean
    Private dgvOptimaZamowieniaComumtToHeaders As Dictionary(Of String, String)
    Private currentNavigatorFakturyId As Integer
    Private currentRozliczenieKartaId As String
    Private Sub SetCurrentNavigatorKarta(id As Integer)
    End Sub
    Private Function MakeDocumentId() As Integer
    End Function
    Private Sub WydanieGetTowaryToGrid()
    End Sub
    Private Sub WydanieCreteFakturaKartaWydan()
    End Sub
    Private Sub WydaniePozycjeToKartaTowar()
    End Sub
    Private Sub waproznicaoddachOptima()
    End Sub
    Private Sub WydaniaPobierzDaneDataGridView()
    End Sub
    Private Sub getSelectRowFromMainGrid(s As String)
    End Sub
    Private Sub dataGridViewKartyWydania()
    End Sub
    Private Sub WydanieDgplu()
    End Sub
    Private Sub FilterWydanieZamowienia(s As String)
    End Sub
    Private Sub FillNaczepy()
    End Sub
    Private Sub FilterDataGrid()
    End Sub
    Private Sub FilterDgPozycje()
    End Sub
    Private Sub WydaniaToolStripBtn_Click(sender As Object, e As EventArgs)
    End Sub
    Private Class sql
        Public Shared Function Reklamacje_DostepneTowaryOptima() As String
        End Function
        Public Shared Function Explorer_DostepneMagazyny() As String
        End Function
        Public Shared Function qryZamowieniaTowaryWydane() As String
        End Function
    End Class
End Class
End Namespace
