' Stand-in for the PTS.CircularProgress SpinningProgress control, which no registry serves: a
' circle of spokes whose bright spoke turns on a timer.
Namespace PTS.CircularProgress.SpinningProgress

    Public Class SpinningProgress
        Inherits Control

        Private Const SPOKES As Integer = 12
        Private _position As Integer = 0
        Private WithEvents _timer As New Timer With {.Interval = 80, .Enabled = True}

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            _position = (_position + 1) Mod SPOKES
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim center As New PointF(Width / 2.0F, Height / 2.0F)
            Dim outer As Single = Math.Min(Width, Height) / 2.0F - 2
            For i As Integer = 0 To SPOKES - 1
                Dim angle As Double = 2 * Math.PI * i / SPOKES
                Dim shade As Integer = 255 - ((_position - i + SPOKES) Mod SPOKES) * 200 \ SPOKES
                Using pen As New Pen(Color.FromArgb(shade, shade, shade), 3)
                    e.Graphics.DrawLine(pen, center.X + CSng(Math.Cos(angle)) * outer / 2, center.Y + CSng(Math.Sin(angle)) * outer / 2, _
                                        center.X + CSng(Math.Cos(angle)) * outer, center.Y + CSng(Math.Sin(angle)) * outer)
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
