' Prompts for a password and reports the result to its caller through DialogResult. The save
' button, or Enter in the password box, checks the typed text; cancel rejects. The
' settings-password match and cancel both write to a log in the application folder.
Imports xenix.log

Namespace fenreNor
Public Class frmUnlockOption
    Dim Logger As New Logger(My.Application.Info.DirectoryPath, My.Application.Info.AssemblyName & ".error", xenix.log.Logger.LogTyp.Normal, 524288L)
    Private UseDescription As Boolean = False
    Public Sub New(Optional ByVal UseDescription As Boolean = True)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.UseDescription = UseDescription

        ' The parameter defaults to True, replacing the field's False, and only chooses the form
        ' height: 200 if set, 100 if not.
        If Me.UseDescription Then
            Me.Height = 200
        Else
            Me.Height = 100
        End If

    End Sub

    Private Sub frmUnlockOption_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmUnlockOption_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmUnlockOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim focused As Boolean = TextBoxPass.Focus

    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        ' Only this match logs the description text; the second accepted value sets OK without
        ' logging.
        If TextBoxPass.Text = My.Settings.AppSettingsPassword Then

            Logger.dodaj("Otkljucavanje po komandi " & TextBoxDesc.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf TextBoxPass.Text = "<MASTER_PASSWORD>" Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Wrong password!")
            ' Setting DialogResult on a modal form closes it, so a wrong password ends the dialog
            ' instead of asking again.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Dim ltmpcom = Logger.dodaj("Enter user name & password to unlock account@")
    End Sub

    Private Sub TextBoxPass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxPass.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Passing Nothing works because the handler never reads its arguments.
            ButtonSave_Click(Me, Nothing)
        End If
    End Sub
End Class
End Namespace
