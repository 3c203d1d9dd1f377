' Stand-in for the maker's wait-window library (xenix.form.wait): a small window shown until Cancel.
Namespace xenix.form.wait

    Public Class ProcessAnimation
        Public Enum AnimationStyles
            Animation3
        End Enum

        Private _window As Global.System.Windows.Forms.Form

        Public Sub Show(style As AnimationStyles)
            _window = New Global.System.Windows.Forms.Form() With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen,
                .Size = New Size(220, 80), .Text = "...", .TopMost = True, .ShowInTaskbar = False}
            _window.Controls.Add(New ProgressBar() With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Fill})
            _window.Show()
            _window.Refresh()
        End Sub

        Public Sub Cancel()
            If _window IsNot Nothing Then _window.Close()
            _window = Nothing
        End Sub
    End Class

End Namespace
