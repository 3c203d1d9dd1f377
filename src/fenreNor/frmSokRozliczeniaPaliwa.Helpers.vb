Namespace fenreNor
Partial Public Class frmSokRozliczeniaPaliwa
    Inherits Form

    Private currentNavigatorFakturyId As Integer
    Private currentRozliczenieKartaId As String

    ''' <summary>
    ''' The next document number after the last one in the numbering table.
    ''' </summary>
    Private Function MakeDocumentId() As Integer
        Return pobierzOstatniNrDokumentu() + 1
    End Function

    ''' <summary>
    ''' The card grids get the same header filter as the orders grid.
    ''' </summary>
    Private Sub FilterDataGrid()
        Dim filter As New DgvFilterPopup.DgvFilterManager(dgKartyWydan)
    End Sub

    Private Sub FilterDgPozycje()
        Dim filter As New DgvFilterPopup.DgvFilterManager(dgKartyWydanPozycje)
    End Sub

    ' These do nothing yet.
    Private Sub SetCurrentNavigatorKarta(id As Integer)
    End Sub

    Private Sub WydanieDgplu()
    End Sub

    Private Sub waproznicaoddachOptima()
    End Sub

    Private Sub WydanieGetTowaryToGrid()
    End Sub

    Private Sub WydanieCreteFakturaKartaWydan()
    End Sub

    Private Sub WydaniePozycjeToKartaTowar()
    End Sub

    ''' <summary>
    ''' Query texts of the product and warehouse lists (Id, Nazwa) and of the goods issued on an
    ''' order; the caller appends the order id to the last one.
    ''' </summary>
    Private Class sql
        Public Shared Function Reklamacje_DostepneTowaryOptima() As String
            Return "SELECT Id, Nazwa FROM DostepneTowary ORDER BY Nazwa"
        End Function

        Public Shared Function Explorer_DostepneMagazyny() As String
            Return "SELECT Id, Nazwa FROM DostepneMagazyny ORDER BY Nazwa"
        End Function

        Public Shared Function qryZamowieniaTowaryWydane() As String
            Return "SELECT ilosc, kartaNr, magazyn FROM ZamowieniaTowaryWydane WHERE ZamowienieId = "
        End Function
    End Class
End Class
End Namespace
