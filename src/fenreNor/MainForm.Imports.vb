Imports System.Data.SqlClient
Imports belsania.log
Imports belsania.form.container
Imports belsania.strings
Imports belsania.settings
Imports belsania.form.ui
Imports belsania.sql
Imports belsania.form.wait
Imports System.ComponentModel
Imports belsania.net.wget
Imports belsania.form

Namespace fenreNor
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class

End Namespace
