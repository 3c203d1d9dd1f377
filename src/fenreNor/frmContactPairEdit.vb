Imports App

Namespace fenreNor
''' <summary>
''' Edits the contact-pair table in a grid; Save commits it and closes with OK.
''' </summary>
Public Class frmContactPairEdit
    Inherits Form

    Friend WithEvents ContactsGrid As New DataGridView With {.Dock = DockStyle.Fill}
    Friend WithEvents ButtonSave As New Button With {.Text = "Zapisz", .Dock = DockStyle.Bottom}
    ''' <summary>
    ''' Loaded once per form instance; the grid edits this table in place, and Save passes the same
    ''' instance back.
    ''' </summary>
    Private ReadOnly _contacts As DataTable = TableFactory.LoadContacts(False)

    Public Sub New()
        Text = "Pary kontrahentów"
        Size = New Size(800, 500)
        Controls.Add(ContactsGrid)
        Controls.Add(ButtonSave)
        ContactsGrid.DataSource = _contacts
    End Sub

    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles ButtonSave.Click
        ' Commits the cell still in edit mode, so a value typed but not yet left is saved too.
        ContactsGrid.EndEdit()
        TableFactory.SaveContacts(_contacts)
        ' Reached only if SaveContacts returns without throwing; on a form shown with ShowDialog
        ' this closes it and returns OK.
        DialogResult = DialogResult.OK
    End Sub
End Class
End Namespace
