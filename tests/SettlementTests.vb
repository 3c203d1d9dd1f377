''' <summary>
''' Drives frmSokRozliczeniaPaliwa against the database that StandIn names. OpenSettlement writes
''' both connection settings before the form is built and shown, so each opening reads those
''' settings. Application.DoEvents then processes the messages the Show call queued, so the form's
''' load work has run before any assertion. Tests either seed rows and check what the grids and
''' labels show, or change values, close the form and open it again. Every form a test opens is
''' closed in Finally.
''' </summary>
Public Class SettlementTests
    Private Shared Function OpenSettlement() As fenreNor.frmSokRozliczeniaPaliwa
        My.Settings.ConnectionStringRozliczenia = StandIn
        My.Settings.ConnectionStringOptima = StandIn
        Dim form As New fenreNor.frmSokRozliczeniaPaliwa()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Reads each item's DisplayMember property by name through late binding, so it works whatever
    ''' type the combo items are; the cast throws if the named column is not a combo column.
    ''' </summary>
    Private Shared Function Texts(grid As DataGridView, column As String) As IEnumerable(Of String)
        Dim combo As DataGridViewComboBoxColumn = CType(grid.Columns(column), DataGridViewComboBoxColumn)
        Return combo.Items.Cast(Of Object)().Select(Function(i) CStr(CallByName(i, combo.DisplayMember, CallType.Get)))
    End Function

    <Fact>
    Public Sub OpeningListsProductsAndWarehousesOfTheSettlementDatabase()
        ' The rows with fixed ids 901 and 902 are deleted before each insert, so a rerun still
        ' finds exactly one row of each; they stay in the tables after the test.
        Dim db As New xenix.sql.mssql_connector(StandIn, False, False, "")
        db.querryOnly("DELETE FROM DostepneTowary WHERE Id = 901")
        db.querryOnly("INSERT INTO DostepneTowary (Id, Nazwa) VALUES (901, 'Olej napedowy test')")
        db.querryOnly("DELETE FROM DostepneMagazyny WHERE Id = 902")
        db.querryOnly("INSERT INTO DostepneMagazyny (Id, Nazwa) VALUES (902, 'Magazyn test')")

        Dim form As fenreNor.frmSokRozliczeniaPaliwa = OpenSettlement()
        Try
            Assert.True(form.Visible)
            Assert.True(form.WydanieDateStart.Visible)
            Assert.Contains("Olej napedowy test", Texts(form.InDataGridPrzyjeciaPzPoz, "comboBoxProduktyZFaktury"))
            Assert.Contains("Magazyn test", Texts(form.InDataGridPrzyjeciaPzPoz, "comboBoxMagazynuZFaktury"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NewCardTakesTheNumberAfterTheLastOneOfItsType()
        Exec("DELETE FROM CDN_Pomocnicza")
        ' Type 5 holds numbers 40 and 41 and type 6 holds 70. The expected 42 is the highest
        ' number of type 5 plus one; taking the highest of all types would give 71.
        Exec("INSERT INTO CDN_Pomocnicza (numer1, typ) VALUES (@p0, 5), (@p1, 5), (@p2, 6)", 40, 41, 70)
        Dim form As fenreNor.frmSokRozliczeniaPaliwa = OpenSettlement()
        Try
            Click(form.WydanieNowaKartaBtn)
            Assert.Equal("Nowa faktura42 " & Date.Now.ToString("yyyy-MM-dd"), form.TabPageOut.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DatesSavedOnCloseComeBackAtNextOpening()
        Dim form As fenreNor.frmSokRozliczeniaPaliwa = OpenSettlement()
        form.WydanieDateEnd.Value = New Date(2024, 3, 20)
        form.WydanieDateStart.Value = New Date(2024, 3, 2)
        form.Close()
        ' Reload discards in-memory setting values, so the second opening can only see the dates
        ' that closing the first form saved.
        My.Settings.Reload()

        Dim again As fenreNor.frmSokRozliczeniaPaliwa = OpenSettlement()
        Try
            ' .Date drops any time part the pickers carry, so only the calendar day is compared.
            Assert.Equal(New Date(2024, 3, 2), again.WydanieDateStart.Value.Date)
            Assert.Equal(New Date(2024, 3, 20), again.WydanieDateEnd.Value.Date)
        Finally
            again.Close()
        End Try
    End Sub
End Class
