' Handles the progress and completion events of the export background worker, and looks up values
' in tables loaded through TableFactory. A progress report with percentage -1 carries a message
' that is shown as a red popup. Any other report updates the status label and progress bar, and
' refreshes the document count every 50 reports. On completion the buttons are enabled again, a
' summary is shown and the selected date range is saved to the settings.
Imports System.ComponentModel
Imports xenix.notify
Imports App

Namespace fenreNor
    Partial Public Class MainForm
        Inherits System.Windows.Forms.Form


        Private Sub OnExportWorkerProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerExport.ProgressChanged

            Try

                ' A percentage of -1 marks a message rather than progress, so the UserState text
                ' becomes the popup content.
                If e.ProgressPercentage = -1 Then

                    'Raport
                    _popupNotifier = New PopupNotifier
                    _popupNotifier.TitleText = 87033.ToS
                    _popupNotifier.HeaderColor = Color.Red
                    _popupNotifier.BodyColor = Color.White
                    _popupNotifier.ContentText = e.UserState
                    _popupNotifier.ShowDelay = 10000
                    _popupNotifier.Popup()

                Else
                    Me.LabelStatus.Text = e.UserState

                    If Me.PanelTopProgress.Visible = False Then Me.PanelTopProgress.Visible = True
                    ' Values above 100 are capped at 100 so they stay within the bar's range.
                    Me.ProgressBar1.Value = IIf(e.ProgressPercentage > 100, 100, e.ProgressPercentage)

                    ' The counter keeps its value between reports, so the count label is refreshed
                    ' on reports 50, 100, 150 and so on, then reset to zero.
                    _progressCounter += 1
                    If _progressCounter = 50 Then
                        UpdateDocsCountLabel()
                        _progressCounter = 0
                    End If

                End If

            Catch ex As Exception
                _logger.dodaj(ex, 87072.ToS)
            End Try

        End Sub

        Private Sub OnExportWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerExport.RunWorkerCompleted


            btnStartExport.Enabled = True
            ButtonEksportPr.Enabled = True
            Me.btnSettings.Enabled = True
            ' The cancel flag is cleared so that it does not carry over into a later run.
            _cancelRequested = False
            Me.LabelStatus.Text = 58035.ToS & WorkDateSpan(_exportStartTime).ToString & 87093.ToS & Me._exportedItems.Count.ToString & 16024.ToS
            Me.ProgressBar1.Value = 0
            Me.btnClose.Text = 6453.ToS
            ' The handler does not check e.Error or e.Cancelled, so the date range is saved after
            ' every run, including failed or cancelled ones.
            AppConfig.Settings.dateStart = Me.dateStart.Value
            AppConfig.Settings.dateEnd = Me.dateEnd.Value
            AppConfig.Settings.Save()

            _popupNotifier = New PopupNotifier
            _popupNotifier.TitleText = 87140.ToS
            _popupNotifier.ContentText = Me.LabelStatus.Text
            _popupNotifier.Popup()


            ' The count is refreshed once more because the progress handler refreshes it only
            ' every 50 reports.
            UpdateDocsCountLabel()

        End Sub

        ''' <summary>
        ''' The first pass runs only when both the station code and the register are non-empty, and
        ''' it requires four columns to match. The second pass matches only the column compared with
        ''' ValueSyg. If neither pass finds a row, the value is logged and a fallback text is
        ''' returned.
        ''' </summary>
        Public Function GetPaymamentTyp(ByVal StationKod As String, ByVal Rejestr As String, ByVal ValueSyg As String) As String

            Dim dt As DataTable
            Dim row As Object

            If StationKod.Length > 0 And Rejestr.Length > 0 Then

                dt = TableFactory.LoadTableStacja_rozlicz(False)
                For Each row In dt.Rows
                    If row(17763.ToS) = StationKod And row(17770.ToS) = Rejestr And ValueSyg = row(18286.ToS) And row(14535.ToS).ToString = 18317.ToS Then
                        Return row(18299.ToS).ToString
                    End If
                Next

            End If

            ' A missing ValueSyg is replaced with a default before the looser search runs.
            If IsNothing(ValueSyg) Or IsDBNull(ValueSyg) Then ValueSyg = 18332.ToS

            For Each dr As DataRow In TableFactory.LoadTableStacja_rozlicz(False).Rows
                If dr(18286.ToS).ToString = ValueSyg Then


                    Return dr(18299.ToS).ToString

                End If
            Next

            _logger.dodaj(87175.ToS & ValueSyg)

            Return 18335.ToS

        End Function


        ''' <summary>
        ''' Finds the document-type row whose id column equals DokTypId and returns its column named
        ''' Value. ValueType receives that column's data type. If no row matches, r stays Nothing
        ''' and ValueType stays String, so the caller gets an empty string.
        ''' </summary>
        Public Function GetTypDokvalue(ByVal DokTypId As Integer, ByVal Value As String, Optional ByRef ValueType As System.Type = Nothing) As Object

            Dim r As Object = Nothing

            ValueType = GetType(String)

            If DokTypId.ToString.Contains(6305.ToS) Then
                DokTypId = DokTypId.ToString.Replace(6305.ToS, String.Empty)
                _logger.dodaj(87228.ToS & DokTypId.ToString & 14820.ToS & Value & 87289.ToS & DokTypId)
            End If


            ' The table is loaded only when it has no rows, and it is then kept in _docTypeTable
            ' for later calls.
            If _docTypeTable.Rows.Count <= 0 Then _docTypeTable = TableFactory.LoadDocumentTypeTable(False)


            Dim row As Object
            For Each row In _docTypeTable.Rows
                If IsDBNull(row(16735.ToS)) = False Then
                    If row(16735.ToS) = DokTypId Then
                        ValueType = _docTypeTable.Columns(Value).DataType
                        r = row(Value)
                        Exit For
                    End If
                End If

            Next

            ' Only String and Boolean results are normalised, with DBNull becoming an empty string
            ' or False. Values of other types are returned unchanged.
            Select Case ValueType.ToString
                Case GetType(String).ToString

                    If IsDBNull(r) Then r = String.Empty
                    r = Convert.ToString(r)

                Case GetType(Boolean).ToString

                    If IsDBNull(r) Then r = False
                    r = Convert.ToBoolean(r)

            End Select


            Return r

        End Function


    End Class
End Namespace
