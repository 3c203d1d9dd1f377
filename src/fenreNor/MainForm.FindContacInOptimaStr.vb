' Declares, nested in the main form, a value-type record that groups three string fields with a
' Boolean flag.
Imports System.Data.SqlClient
Imports xenix.sql.q.cmd
Imports xenix.sql.q
Imports xenix.sql.link
Imports xenix.form.container
Imports System.ComponentModel
Imports System.Net.Mime.MediaTypeNames
Imports xenix.sql.fx
Namespace fenreNor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Structure FindContacInOptimaStr
        Dim OptAkronim As String
        Dim OptNIP As String
        Dim OptUUID As String
        ''' <summary>
        ''' A new instance starts with this flag False and the three strings as Nothing, so it reads
        ''' as not found until code sets it.
        ''' </summary>
        Dim OptFound As Boolean

    End Structure

End Class
End Namespace
