' Prepares the fuel-settlement form when it opens and handles its keyboard shortcuts and closing.
' On Load it shows a wait dialog and fills lookup combo boxes from MyConnection. It then rebuilds
' the lines grid's columns from product and store tables read through myRemoteConnection, restores
' the saved date range and binds the orders grid. After the wait dialog closes, it loads the
' trailer list and the issue and receipt card grids and applies the filters. The date range is
' read from My.Settings on Load and written back on FormClosing, so the two handlers together keep
' it between sessions.
#Region "Option"

Option Infer Off
Option Explicit On
Option Strict On

#End Region

#Region "Imports"
Imports DgvFilterPopup
Imports xenix
Imports xenix.sql
#End Region

Namespace fenreNor
Partial Public Class frmSokRozliczeniaPaliwa
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

#Region "Fields"

    ''' <summary>
    ''' table for orders
    ''' </summary>
    Private WydanieZamowienia As New DataTable

    ''' <summary>
    ''' table for drivers
    ''' </summary>
    Private FirmyOptima As DataTable

    ''' <summary>
    ''' table for workers
    ''' </summary>
    Private Kierowcy As DataTable

    ''' <summary>
    ''' table for cars
    ''' </summary>
    Private Auta As DataTable

    ''' <summary>
    ''' petro_towar
    ''' </summary>
    Private PetroTowar As DataTable

    ''' <summary>
    ''' magazynek
    ''' </summary>
    Private Magazynek As DataTable

    ''' <summary>
    ''' table for trailers
    ''' </summary>
    Private Naczepy As DataTable

    ''' <summary>
    ''' One string per row of the Naczepy table, rebuilt by FillNaczepy; it is cleared first, so a
    ''' repeated call replaces the list rather than appending to it.
    ''' </summary>
    Private RozliczeniaPaliwaKolumny As New List(Of String)

    ''' <summary>
    ''' my connection
    ''' </summary>
    Private myRemoteConnection As mssql_connector

    ''' <summary>
    ''' my connection
    ''' </summary>
    Private MyConnection As mssql_connector

    ''' <summary>
    ''' Built once by FillDictionary from pairs of resource strings; several keys share the same
    ''' value resource, so values may repeat while keys must not.
    ''' </summary>
    Private dgvOptimaZamowieniaColumnToHeaders As New Dictionary(Of String, String)

#End Region

#Region "Variables"

    ''' <summary>
    ''' is form loaded
    ''' </summary>
    Private FormLoaded As Boolean

#End Region

    ''' <summary>
    ''' fill dictionary
    ''' </summary>
    Private Sub FillDictionary()

        ' Dictionary.Add throws ArgumentException on a key that is already present, so
        ' FillDictionary can run only once per form instance; Load is its only caller here.
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(43454), App.StringResources.GetString(118997))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119004), App.StringResources.GetString(59647))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119033), App.StringResources.GetString(119060))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119081), App.StringResources.GetString(119102))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119119), App.StringResources.GetString(10511))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119134), App.StringResources.GetString(6729))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119157), App.StringResources.GetString(118517))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119172), App.StringResources.GetString(119187))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119202), App.StringResources.GetString(14348))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119225), App.StringResources.GetString(119248))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119269), App.StringResources.GetString(119292))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119301), App.StringResources.GetString(6757))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119324), App.StringResources.GetString(114953))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119347), App.StringResources.GetString(119372))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119389), App.StringResources.GetString(10511))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119412), App.StringResources.GetString(119441))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119464), App.StringResources.GetString(6757))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119485), App.StringResources.GetString(79471))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119506), App.StringResources.GetString(21298))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119533), App.StringResources.GetString(119546))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119553), App.StringResources.GetString(119574))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119595), App.StringResources.GetString(114931))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119618), App.StringResources.GetString(119633))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119644), App.StringResources.GetString(119657))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119668), App.StringResources.GetString(119693))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119718), App.StringResources.GetString(119737))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119750), App.StringResources.GetString(22627))
        dgvOptimaZamowieniaColumnToHeaders.Add(App.StringResources.GetString(119771), App.StringResources.GetString(119818))

    End Sub

#Region "Form1"

    ''' <summary>
    ''' form loading
    ''' </summary>
    Private Sub frmSokRozliczeniaPaliwa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The issue date defaults to the current moment, independent of the saved filter range
        ' restored below.
        WydanieDataWystawienia.Value = DateTime.Now

        ' The wait dialog stays open through the lookup queries and the orders fetch and is closed
        ' only after the orders grid is bound; the trailer, card and filter steps run after it has
        ' closed.
        MyConnection.DialogWaitShow()

        FillDictionary()

        ' The filter manager is attached to the orders grid before FillFromMagazyn clears that
        ' grid's columns and before its DataSource is set further down.
        _dgvvZamowienia = New DgvFilterPopup.DgvFilterManager(WydanieDgOptimaZamowienia)

        FillOptimaCbs()

        FillKierowcyCbs()

        FillAutoCbs()

        ' FillFromMagazyn must run before anything adds rows to WydanieDgPozycje, because it
        ' clears and recreates every column of that grid.
        FillFromMagazyn()
        PrepareColumnsFromDestination()

        Try
            ' End is assigned before start. If either saved value cannot be applied (for example,
            ' DateTimePicker.Value throws ArgumentOutOfRangeException outside MinDate/MaxDate),
            ' both pickers and both settings are reset to now and saved, so the next load starts
            ' from a valid range.
            WydanieDateEnd.Value = My.Settings.RozliczeniaPaliwaDataDo

            WydanieDateStart.Value = My.Settings.RozliczeniaPaliwaDataOd
        Catch ex As Exception
            WydanieDateEnd.Value = DateTime.Now
            WydanieDateStart.Value = DateTime.Now
            My.Settings.RozliczeniaPaliwaDataDo = DateTime.Now
            My.Settings.RozliczeniaPaliwaDataOd = DateTime.Now
            My.Settings.Save()
        End Try

        WydanieDgplu()
        dataFetchOptimaZamowienia("")

        ToolStripData.Visible = False

        ' Binding happens only after the fetch above has filled WydanieZamowienia, so the grid
        ' shows the fetched rows as soon as it is bound.
        WydanieDgOptimaZamowienia.DataSource = WydanieZamowienia
        WydanieNowaKartaBtn.Text = App.StringResources.GetString(116058)
        MyConnection.DialogWaitClose()
        ' The flag is set only once the orders grid is bound, while the card grids below are still
        ' unfilled.
        FormLoaded = True
        Activate()

        FillNaczepy()
        dataGridViewKartyWydania()

        dgKartyWydanPozycje.AlternatingRowsDefaultCellStyle.BackColor = Color.AntiqueWhite

        ' The receipt-card grid is bound directly to a fresh table from the remote connection; no
        ' field keeps a reference to it.
        dgKartyPrzyjec.DataSource = myRemoteConnection.querryDataTable(App.StringResources.GetString(119847))
        dgKartyPrzyjec.AlternatingRowsDefaultCellStyle.BackColor = Color.AntiqueWhite

        ' The filters run last, after both card grids have received their data.
        FilterDataGrid()
        FilterDgPozycje()

    End Sub

    ''' <summary>
    ''' keydown event
    ''' </summary>
    Private Sub frmSokRozliczeniaPaliwa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Masking with Keys.KeyCode strips the modifier bits, and e.Modifiers = Keys.Control
        ' requires Ctrl alone, so Ctrl+Shift+1 does not match; Ctrl+1 to Ctrl+9 move focus through
        ' nine input controls in that order.
        If (e.KeyCode And Keys.KeyCode) = Keys.D1 AndAlso e.Modifiers = Keys.Control Then
            WydanieDataWystawienia.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D2 AndAlso e.Modifiers = Keys.Control Then
            WydanieComboKierowcy.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D3 AndAlso e.Modifiers = Keys.Control Then
            WydanieComboBoxAuta.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D4 AndAlso e.Modifiers = Keys.Control Then
            WydanieComboBoxNaczepa.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D5 AndAlso e.Modifiers = Keys.Control Then
            TextBoxLicznikStart.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D6 AndAlso e.Modifiers = Keys.Control Then
            TextBoxLicznikKoniec.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D7 AndAlso e.Modifiers = Keys.Control Then
            TextBoxLicznikRoznica.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D8 AndAlso e.Modifiers = Keys.Control Then
            TextBoxLicznikWylanych.Select()
        End If

        If (e.KeyCode And Keys.KeyCode) = Keys.D9 AndAlso e.Modifiers = Keys.Control Then
            TextBoxLicznikDostawyOdZerowania.Select()
        End If

        ' Shift+F10 flips the visibility of ToolStripData, which Load hides.
        If (e.KeyCode And Keys.KeyCode) = Keys.F10 AndAlso e.Modifiers = Keys.Shift Then
            If ToolStripData.Visible Then
                ToolStripData.Visible = False
            Else
                ToolStripData.Visible = True
            End If
        End If

        ' e.KeyCode excludes modifiers, so F2 fires with or without Ctrl, Shift or Alt; the click
        ' handler is called directly, with Nothing as its EventArgs, and only while the button is
        ' enabled.
        If e.KeyCode = Keys.F2 Then
            If WydanieNowaKartaBtn.Enabled Then
                WydanieNowaKartaBtn_Click(Me, Nothing)
            End If
        End If

        ' F6 empties the lines, restores the quantity column header to the same text set in
        ' FillFromMagazyn, then fetches the lines of the ticked orders. F9 does the same without
        ' the fetch.
        If e.KeyCode = Keys.F6 Then
            WydanieDgPozycje.Rows.Clear()
            WydanieDgPozycje.Columns(App.StringResources.GetString(119894)).HeaderText = App.StringResources.GetString(114931)
            WydanieButtonPobierzPozycjeZamowien_Click(Me, Nothing)
        End If

        If e.KeyCode = Keys.F9 Then
            WydanieDgPozycje.Rows.Clear()
            WydanieDgPozycje.Columns(App.StringResources.GetString(119894)).HeaderText = App.StringResources.GetString(114931)
        End If

    End Sub

    ''' <summary>
    ''' form closing event
    ''' </summary>
    Private Sub frmSokRozliczeniaPaliwa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' These values are what Load reads back on the next opening; Save persists them to the
        ' user settings store.
        My.Settings.RozliczeniaPaliwaDataDo = WydanieDateEnd.Value
        My.Settings.RozliczeniaPaliwaDataOd = WydanieDateStart.Value
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' form closed event
    ''' </summary>
    Private Sub frmSokRozliczeniaPaliwa_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

#End Region

#Region "Combobox"

#Region "Firmy"

    ''' <summary>
    ''' fill firma optima
    ''' </summary>
    Private Sub FillOptimaCbs()
        ' One table from MyConnection feeds both the issue and the receipt combo. Each row's value
        ' is wrapped in a PetroItem with zero numbers, and DisplayMember decides which property
        ' the combo shows. When the query returns no rows, SelectedIndex stays at -1.
        FirmyOptima = MyConnection.querryDataTable(App.StringResources.GetString(119905))

        WydanieComboKierowcy.Items.Clear()
        WydanieComboKierowcy.DisplayMember = App.StringResources.GetString(120051)
        For Each row As DataRow In FirmyOptima.Rows
            Dim firma As Object = row(App.StringResources.GetString(120060))
            WydanieComboKierowcy.Items.Add(New PetroItem(firma.ToString(), 0, 0))
        Next
        If WydanieComboKierowcy.Items.Count > 0 Then
            WydanieComboKierowcy.SelectedIndex = 0
        End If

        PrzyjeciaComboBoxKierowcy.Items.Clear()
        PrzyjeciaComboBoxKierowcy.DisplayMember = App.StringResources.GetString(120051)
        For Each row As DataRow In FirmyOptima.Rows
            Dim firma As Object = row(App.StringResources.GetString(120060))
            PrzyjeciaComboBoxKierowcy.Items.Add(New PetroItem(firma.ToString(), 0, 0))
        Next
        If PrzyjeciaComboBoxKierowcy.Items.Count > 0 Then
            PrzyjeciaComboBoxKierowcy.SelectedIndex = 0
        End If

    End Sub

#End Region

#Region "Kierowcy"

    ''' <summary>
    ''' fill workers
    ''' </summary>
    Private Sub FillKierowcyCbs()
        ' Each row's value is added as a plain string to WydanieComboBoxAuta and
        ' PrzyjeciaComboBoxAuto. Unlike FillOptimaCbs, these combos are not cleared first, so
        ' every call appends another full copy.
        Kierowcy = MyConnection.querryDataTable(App.StringResources.GetString(120089))
        For Each row As DataRow In Kierowcy.Rows
            Dim Kierowca As Object = row(App.StringResources.GetString(120060))
            WydanieComboBoxAuta.Items.Add(Kierowca.ToString())
        Next
        If WydanieComboBoxAuta.Items.Count > 0 Then
            WydanieComboBoxAuta.SelectedIndex = 0
        End If

        For Each row As DataRow In Kierowcy.Rows
            Dim Kierowca As Object = row(App.StringResources.GetString(120060))
            PrzyjeciaComboBoxAuto.Items.Add(Kierowca.ToString())
        Next
        If PrzyjeciaComboBoxAuto.Items.Count > 0 Then
            PrzyjeciaComboBoxAuto.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region "Auto"

    ''' <summary>
    ''' fill car
    ''' </summary>
    Private Sub FillAutoCbs()

        ' The rows go as strings into the two trailer combos (issue and receipt). The combos are
        ' not cleared, and the first entry is selected only when at least one row exists.
        Auta = MyConnection.querryDataTable(App.StringResources.GetString(120235))

        For Each row As DataRow In Auta.Rows
            Dim Auto As Object = row(App.StringResources.GetString(120060))
            WydanieComboBoxNaczepa.Items.Add(Auto.ToString())
        Next
        If WydanieComboBoxNaczepa.Items.Count > 0 Then
            WydanieComboBoxNaczepa.SelectedIndex = 0
        End If

        For Each row As DataRow In Auta.Rows
            Dim Auto As Object = row(App.StringResources.GetString(120060))
            PrzyjeciaComboBoxNaczepa.Items.Add(Auto.ToString())
        Next
        If PrzyjeciaComboBoxNaczepa.Items.Count > 0 Then
            PrzyjeciaComboBoxNaczepa.SelectedIndex = 0
        End If
    End Sub

#End Region

#End Region

#Region "Drivers"

    ''' <summary>
    ''' The whole table is kept in Naczepy, while only one column of each row is copied into
    ''' RozliczeniaPaliwaKolumny.
    ''' </summary>
    Private Sub FillNaczepy()
        Naczepy = myRemoteConnection.querryDataTable(App.StringResources.GetString(120381))
        RozliczeniaPaliwaKolumny.Clear()

        For Each row As DataRow In Naczepy.Rows
            RozliczeniaPaliwaKolumny.Add(row(App.StringResources.GetString(8373)).ToString())
        Next

    End Sub

#End Region

#Region "Fill Datagrids"

    ''' <summary>
    ''' The issue-card grid is rebound to a fresh remote query on each call, with alternating row
    ''' colour and whole-row selection applied every time.
    ''' </summary>
    Private Sub dataGridViewKartyWydania()
        Me.dgKartyWydan.DataSource = Me.myRemoteConnection.querryDataTable(App.StringResources.GetString(120601))
        Me.dgKartyWydan.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.AntiqueWhite
        Me.dgKartyWydan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgKartyWydan.Refresh()
    End Sub

    ''' <summary>
    ''' fill my warehouse datagrid
    ''' </summary>
    Private Sub FillFromMagazyn()

        ' Clearing WydanieDgOptimaZamowienia's columns here means that grid gets its columns only
        ' later, when WydanieZamowienia is bound as its DataSource in Load.
        WydanieDgPozycje.Columns.Clear()
        WydanieDgOptimaZamowienia.Columns.Clear()

        PetroTowar = myRemoteConnection.querryDataTable(App.StringResources.GetString(120640))


        ' Product combo column: each item carries the row's text and its integer id (CInt throws
        ' if that column holds DBNull or a non-numeric value), with 0 as the third value.
        Dim petro_id As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
        petro_id.HeaderText = App.StringResources.GetString(114875)
        petro_id.Name = App.StringResources.GetString(120683)
        petro_id.DisplayMember = App.StringResources.GetString(120051)


        For Each row As DataRow In PetroTowar.Rows
            Dim ID As String = CStr(row(App.StringResources.GetString(56922)))
            Dim towar_ID As Integer = CInt(row(App.StringResources.GetString(77941)))
            petro_id.Items.Add(New PetroItem(ID, towar_ID, 0))
        Next

        Dim select0 As PetroItem

        ' NullValue only changes what an empty cell displays, so a new row shows the first
        ' product's text while its cell value stays Nothing until the user picks an item; with no
        ' products, empty cells show nothing.
        If petro_id.Items.Count > 0 Then
            select0 = CType(petro_id.Items(0), PetroItem)
            petro_id.DefaultCellStyle.NullValue = select0.Text
        End If
        WydanieDgPozycje.Columns.Add(petro_id)


        Dim zaladowano As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        zaladowano.HeaderText = App.StringResources.GetString(114931)
        ' This name is the same resource that the F6 and F9 shortcuts use to find this column and
        ' reset its header back to the text set here.
        zaladowano.Name = App.StringResources.GetString(119894)
        zaladowano.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        ' A Decimal ValueType makes the grid parse typed text as Decimal, so input that does not
        ' parse is rejected through the grid's DataError handling rather than stored as text.
        zaladowano.ValueType = GetType(Decimal)
        zaladowano.DefaultCellStyle.ForeColor = Color.Black

        WydanieDgPozycje.Columns.Add(zaladowano)


        Magazynek = myRemoteConnection.querryDataTable(App.StringResources.GetString(120698))

        ' The second combo column is filled from the Magazynek table the same way, but it gets no
        ' NullValue default, so its empty cells stay blank.
        Dim petro_idPrzyjecie As DataGridViewComboBoxColumn = New DataGridViewComboBoxColumn()
        petro_idPrzyjecie.HeaderText = App.StringResources.GetString(114953)
        petro_idPrzyjecie.Name = App.StringResources.GetString(120737)
        petro_idPrzyjecie.DisplayMember = App.StringResources.GetString(120051)

        For Each row As DataRow In Magazynek.Rows
            Dim ID As String = CStr(row(App.StringResources.GetString(56922)))
            Dim towar_ID As Integer = CInt(row(App.StringResources.GetString(77941)))
            petro_idPrzyjecie.Items.Add(New PetroItem(ID, towar_ID, 0))
        Next

        WydanieDgPozycje.Columns.Add(petro_idPrzyjecie)

        ' The two id columns are hidden but stay in the grid, so code can still read and write
        ' them by name.
        Dim przyjecie_id As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        przyjecie_id.HeaderText = App.StringResources.GetString(120748)
        przyjecie_id.Name = App.StringResources.GetString(120765)
        przyjecie_id.Visible = False
        WydanieDgPozycje.Columns.Add(przyjecie_id)

        Dim dostawa_id As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        dostawa_id.HeaderText = App.StringResources.GetString(120780)
        dostawa_id.Name = App.StringResources.GetString(120801)
        dostawa_id.Visible = False
        WydanieDgPozycje.Columns.Add(dostawa_id)

        ' The last column is visible and fixed at a starting width of 200 pixels, unlike the two
        ' hidden id columns before it.
        Dim optima As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        optima.HeaderText = App.StringResources.GetString(114979)
        optima.Name = App.StringResources.GetString(120826)
        optima.Visible = True
        optima.Width = 200
        WydanieDgPozycje.Columns.Add(optima)

    End Sub

#End Region

End Class
End Namespace
