Imports System.Reflection

Public Class StartTests
    <Fact>
    Public Sub StartCreatesMainFormWithItsTabs()
        Dim app As New My.MyApplication()
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As fenreNor.MainForm = CType(GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), fenreNor.MainForm)
        Assert.True(form.tabCtrl.TabPages.Count > 0)
    End Sub
End Class
