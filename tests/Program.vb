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
