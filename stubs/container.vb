' Stand-in for the maker's collapsible panel (container.CollapseContainer): a Panel with a header that opens and closes it.
Namespace container

    Public Class CollapseContainer
        Inherits Panel

        Private _open As Boolean = True
        Private _openHeight As Integer

        Public Property HeaderText As String = ""
        Public Property HeaderHeight As Integer = 20
        Public Property Collapsable As Boolean = True

        Public Property OpenHeight As Integer
            Get
                Return _openHeight
            End Get
            Set(value As Integer)
                _openHeight = value
                If _open Then Height = value
            End Set
        End Property

        Public Property PanelOpen As Boolean
            Get
                Return _open
            End Get
            Set(value As Boolean)
                _open = value
                Height = If(value, Math.Max(_openHeight, HeaderHeight), HeaderHeight)
                Invalidate()
            End Set
        End Property

        Public Sub New()
            DoubleBuffered = True
            Padding = New Padding(0, HeaderHeight, 0, 0)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Padding = New Padding(0, HeaderHeight, 0, 0)
            Dim header As New Rectangle(0, 0, Width, HeaderHeight)
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, header)
            TextRenderer.DrawText(e.Graphics, If(_open, "▼ ", "► ") & HeaderText, Font, header, SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            If Collapsable AndAlso e.Y < HeaderHeight Then PanelOpen = Not PanelOpen
            MyBase.OnMouseClick(e)
        End Sub
    End Class

End Namespace
