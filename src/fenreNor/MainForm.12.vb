Namespace fenreNor
Partial Public Class MainForm
    ' PLACEHOLDERS - issue 6
    Private pust As String = ""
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
