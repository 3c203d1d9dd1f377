Imports System.Reflection
Imports MySqlConnector

''' <summary>
''' What the tests share: starting the program as My.Application does, the SQL Server stand-in, answers to the windows
''' the program opens, waiting for background work.
''' </summary>
Friend Module Program
    ''' <summary>The SQL Server stand-in (MariaDB on 127.0.0.1, see stubs/sqlserver.sh).</summary>
    Public Const StandIn As String = "Data Source=127.0.0.1;Initial Catalog=baza;User Id=sa;Password=sa_haslo;"

    ''' <summary>Its OnCreateMainForm makes the main window, which is then shown.</summary>
    Function StartMainForm() As fenreNor.MainForm
        Dim app As New My.MyApplication()
        GetType(My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As fenreNor.MainForm = CType(GetType(My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), fenreNor.MainForm)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Raises a control's Click as a mouse click does (a progress bar has no PerformClick; also on a tab page not shown).</summary>
    Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a link's LinkClicked as a click on its link does.</summary>
    Sub ClickLink(link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Runs SQL on the stand-in, with values as parameters @p0, @p1 ...</summary>
    Sub Exec(sql As String, ParamArray values() As Object)
        Using con As New MySqlConnection(StandIn), cmd As New MySqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Answers the next window the program opens (within 10 seconds), as a user does: a timer, ticking inside the window's
    ''' own modal loop, finds it among the open forms and hands it to the answer, which fills it in and presses its buttons.
    ''' An answer that fails closes the window and prints why, so the test fails on its checks instead of hanging.
    ''' </summary>
    Sub WhenShown(isIt As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        Dim deadline As Date = DateTime.Now.AddSeconds(10)
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso isIt(f))
                                   If dialog Is Nothing And DateTime.Now < deadline Then Exit Sub
                                   timer.Dispose()
                                   If dialog Is Nothing Then Exit Sub
                                   Try
                                       answer(dialog)
                                   Catch ex As Exception
                                       Console.WriteLine("Answering " & dialog.GetType.Name & " failed: " & ex.ToString)
                                       dialog.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>A message box, which Mono shows as a form of its own.</summary>
    Function IsMessageBox(f As Form) As Boolean
        Return f.GetType.Name = "MessageBoxForm"
    End Function

    ''' <summary>Presses the button of the next message box that has this text.</summary>
    Sub AnswerMessageBox(buttonText As String)
        WhenShown(AddressOf IsMessageBox, Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = buttonText).PerformClick())
    End Sub

    ''' <summary>Answers the next password window with this password and presses Save.</summary>
    Sub AnswerUnlock(password As String)
        WhenShown(Function(f) TypeOf f Is fenreNor.frmUnlockOption,
                  Sub(f)
                      CType(f, fenreNor.frmUnlockOption).TextBoxPass.Text = password
                      CType(f, fenreNor.frmUnlockOption).ButtonSave.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Answers the next open/save file dialog with fileName.</summary>
    Sub AnswerFileDialog(fileName As String)
        WhenShown(Function(f) f.GetType().Name = "DialogForm",
                  Sub(dialog)
                      Dim nameBox As ComboBox = AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                      nameBox.Text = fileName
                      CType(dialog.AcceptButton, Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>Clicks print and checks that the preview window it opens has this title and a page; closes it.</summary>
    Sub AssertPrintPreview(print As ToolStripItem, title As String)
        Dim shown As String = Nothing, pages As Integer = 0
        WhenShown(Function(f) f.Modal,
                  Sub(f)
                      shown = f.Text
                      pages = AllControls(f).OfType(Of PictureBox).Count
                      f.Close()
                  End Sub)
        print.PerformClick()
        Assert.Equal(title, shown)
        Assert.NotEqual(0, pages)
    End Sub

    Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>Lets the window work until done is true (at most 30 s).</summary>
    Sub WaitFor(done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(30)
        While Not done() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(done())
    End Sub
End Module
