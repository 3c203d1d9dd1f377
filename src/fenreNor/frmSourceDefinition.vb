' Shows the document type table in a grid for editing, loads it through the app's table factory on
' open or on request, and passes the same table back to be backed up and saved; the main save
' button then closes the form, while cancel closes without saving.
Imports System.Data.SqlClient
Imports xenix.sql
Namespace fenreNor
Public Class frmSourceDefinition
    Dim docTypesTable As New DataTable
    Private Sub frmSourceDefinition_Load(sender As Object, e As EventArgs) Handles Me.Load
        docTypesTable = Global.App.TableFactory.LoadDocumentTypeTable(False)
        dgDocPcm.DataSource = docTypesTable
    End Sub
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Global.App.TableFactory.BackupAndSaveTable(docTypesTable)
        Me.Close()

    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()

    End Sub

    Private Sub ToolStripButtonSaveDocsTypes_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSaveDocsTypes.Click
        Global.App.TableFactory.BackupAndSaveTable(docTypesTable)

    End Sub

    Private Sub ToolStripButtonLoadDocsTypes_Click(sender As Object, e As EventArgs) Handles ToolStripButtonLoadDocsTypes.Click
        ' Replacing the table and rebinding the grid drops any edits not yet saved.
        docTypesTable = Global.App.TableFactory.LoadDocumentTypeTable(False)
        dgDocPcm.DataSource = docTypesTable


    End Sub
End Class
End Namespace
