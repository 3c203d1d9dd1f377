Imports System.Reflection

''' <summary>
''' Starts the program as My.Application does: its OnCreateMainForm makes the main window, which is then shown.
''' </summary>
Friend Module Program
    Function StartMainForm() As fenreNor.MainForm
        Dim app As New My.MyApplication()
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As fenreNor.MainForm = CType(GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), fenreNor.MainForm)
        form.Show()
        Application.DoEvents()
        Return form
    End Function
End Module

''' <summary>
''' Closes the next modal window that opens, after letting the test look at it.
''' </summary>
Friend Class DialogCloser
    Private WithEvents _timer As New Timer With {.Interval = 200}
    Private ReadOnly _inspect As Action(Of Form)
    Public Seen As Form

    Public Sub New(Optional inspect As Action(Of Form) = Nothing)
        _inspect = inspect
        _timer.Start()
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs) Handles _timer.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then Return
        _timer.Stop()
        Seen = dialog
        If _inspect IsNot Nothing Then _inspect(dialog)
        dialog.Close()
    End Sub
End Class
