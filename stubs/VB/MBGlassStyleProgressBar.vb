' Stands in for MBGlassStyleProgressBar, a glass-style progress bar control: draws its value (0-100) as a bar.
Namespace MBGlassStyleProgressBar
    Public Class MBProgressBar
        Inherits Control

        Private _value As Integer
        Public Property Animate As Boolean
        Public Property BackgroundColor As Color = Color.Gray
        Public Property Color As Color = Color.Green
        Public Property GlowColor As Color = Color.White
        Public Property HighlightColor As Color = Color.White

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint, True)
        End Sub

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                _value = Math.Max(0, Math.Min(100, v))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = ClientRectangle
            Using b As New SolidBrush(BackgroundColor)
                e.Graphics.FillRectangle(b, r)
            End Using
            r.Width = r.Width * _value \ 100
            Using b As New SolidBrush(Color)
                e.Graphics.FillRectangle(b, r)
            End Using
            r.Height \= 2
            Using b As New SolidBrush(Color.FromArgb(60, GlowColor)), p As New Pen(HighlightColor)
                e.Graphics.FillRectangle(b, r)
                e.Graphics.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
            End Using
        End Sub
    End Class
End Namespace
