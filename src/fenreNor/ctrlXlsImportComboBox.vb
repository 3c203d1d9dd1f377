' A user control pairs one import mapping's description with a combo box for choosing a
' spreadsheet column. On Load it sizes itself, shows the description as tooltip and info text, and
' styles the box bold red when the mapping is marked important. Each selection change stores the
' text, recolors it and raises DataSelectedChanged. A dots label toggles between a collapsed and
' an expanded height.
Namespace fenreNor
Public Class ctrlXlsImportComboBox
#Region "properies"
    Private _DataDescription As String
    Private _DataSelectedColumnText As String
    Private _DataPairedColumnName As String
    Private _DataRegistry As String
    Private _DataRegistrySub As String
    Private _DataMappingName As String
    Private _DataMappingTyp As String
    Private _DataMappingImportant As Boolean
#End Region

#Region "properies public"
    ''' <summary>
    ''' Handlers get the chosen text, this control's BackColor and the combo box itself, so they can
    ''' restyle the box directly.
    ''' </summary>
    Public Event DataSelectedChanged(selectedText As String, color As Color, comboBox As ComboBox)

    Public Property DataMappingImportant As Boolean
        Get
            Return _DataMappingImportant
        End Get
        Set(value As Boolean)
            _DataMappingImportant = value
        End Set
    End Property
    Public Property DataMappingTyp As String
        Get
            Return _DataMappingTyp
        End Get
        Set(value As String)
            _DataMappingTyp = value
        End Set
    End Property
    Public Property DataMappingName As String
        Get
            Return _DataMappingName
        End Get
        Set(value As String)
            _DataMappingName = value
        End Set
    End Property
    Public Property DataRegistrySub As String
        Get
            Return _DataRegistrySub
        End Get
        Set(value As String)
            _DataRegistrySub = value
        End Set
    End Property
    Public Property DataRegistry As String
        Get
            Return _DataRegistry
        End Get
        Set(value As String)
            _DataRegistry = value
        End Set
    End Property
    Public Property DataPairedColumnName As String
        Get
            Return _DataPairedColumnName
        End Get
        Set(value As String)
            _DataPairedColumnName = value
        End Set
    End Property
    Public Property DataDescription As String
        Get
            Return _DataDescription
        End Get
        Set(value As String)
            _DataDescription = value
        End Set
    End Property
    Public Property DataSelectedColumnText As String
        Get
            Return _DataSelectedColumnText
        End Get
        Set(value As String)
            ' Nothing is stored here; the getter returns the field that
            ' ColumnComboBox_SelectedValueChanged writes, so it can lag behind or differ from the
            ' text written.
            ColumnComboBox.Text = value
        End Set
    End Property
#End Region

#Region "initalize"
    Private Sub ctrlXlsImportComboBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Height 46 is the collapsed size that LabelDots_Click tests for, so both places must keep
        ' the same number.
        Me.Size = New Drawing.Size(162, 46)
        ToolTip1.SetToolTip(ColumnComboBox, Me.DataDescription)

        ' Non-important mappings get a regular font, and their fore color is left as it was at
        ' load.
        If Me.DataMappingImportant = True Then
            ColumnComboBox.ForeColor = Color.Red
            ColumnComboBox.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
        Else
            ColumnComboBox.Font = New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
        End If

        ' Matching the back color makes the info box blend into the control.
        TextBoxInfo.BackColor = Me.BackColor
        TextBoxInfo.Text = Me.DataDescription

    End Sub

#End Region

#Region "dyn modifikation"
    Private Sub ColumnComboBox_SelectedValueChanged(sender As Object, e As EventArgs) Handles ColumnComboBox.SelectedValueChanged

        _DataSelectedColumnText = ColumnComboBox.Text

        ' The literal entry "nicht importieren" marks a column as skipped and shows red; any other
        ' choice shows dark blue.
        If ColumnComboBox.Text = "nicht importieren" Then
            ColumnComboBox.ForeColor = Color.Red
        Else
            ColumnComboBox.ForeColor = Color.DarkBlue
        End If

        RaiseEvent DataSelectedChanged(ColumnComboBox.Text, Me.BackColor, ColumnComboBox)

    End Sub
#End Region


#Region "extendet size"
    Private Sub LabelDots_Click(sender As Object, e As EventArgs) Handles LabelDots.Click

        ' This is an exact comparison, so any height other than 46, such as 100 or a manual
        ' resize, collapses back to 46.
        If Me.Size.Height = 46 Then
            LabelDots.Text = "▲"
            Me.Size = New Drawing.Size(162, 100)
        Else
            LabelDots.Text = "▼"
            Me.Size = New Drawing.Size(162, 46)
        End If

    End Sub
#End Region
End Class
End Namespace
