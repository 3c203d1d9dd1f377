' Stand-in for the maker's notification library (xenix.notify): a small window with a title and a text that closes itself.
Namespace xenix.notify

    Public Class PopupNotifier
        Public Property TitleText As String = ""
        Public Property ContentText As String = ""
        Public Property HeaderColor As Color = SystemColors.ActiveCaption
        Public Property BodyColor As Color = SystemColors.Info
        Public Property ShowDelay As Integer = 3000

        Public Sub Popup()
            Dim window As New Global.System.Windows.Forms.Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 120), .Text = TitleText, .BackColor = BodyColor}
            window.Controls.Add(New Label() With {.Text = ContentText, .Dock = DockStyle.Fill})
            window.Controls.Add(New Label() With {.Text = TitleText, .Dock = DockStyle.Top, .BackColor = HeaderColor, .Font = New Font(window.Font, FontStyle.Bold)})
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            window.Location = New Point(area.Right - window.Width, area.Bottom - window.Height)
            Dim timer As New Timer() With {.Interval = Math.Max(1, ShowDelay)}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       window.Close()
                                   End Sub
            window.Show()
            timer.Start()
        End Sub
    End Class

End Namespace
