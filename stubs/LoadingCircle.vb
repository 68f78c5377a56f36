' Stand-in for MRG.Controls.UI.LoadingCircle, the spinner that AIM shows while it waits for the web.
' It draws NumberSpoke spokes between the two radii and turns them every RotationSpeed ms while Active.
Namespace MRG.Controls.UI
    Public Class LoadingCircle
        Inherits Control

        Private WithEvents SpinTimer As New Timer With {.Interval = 100}
        Private FirstSpoke As Integer

        Public Property Color As Color = Color.DarkGray
        Public Property InnerCircleRadius As Integer = 8
        Public Property OuterCircleRadius As Integer = 10
        Public Property NumberSpoke As Integer = 10
        Public Property SpokeThickness As Integer = 4

        Public Property RotationSpeed As Integer
            Get
                Return SpinTimer.Interval
            End Get
            Set(ByVal value As Integer)
                SpinTimer.Interval = value
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return SpinTimer.Enabled
            End Get
            Set(ByVal value As Boolean)
                SpinTimer.Enabled = value
                Invalidate()
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Private Sub SpinTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles SpinTimer.Tick
            FirstSpoke = (FirstSpoke + 1) Mod Math.Max(NumberSpoke, 1)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not Active OrElse NumberSpoke < 1 Then Exit Sub
            Dim centre As New PointF(Width / 2.0F, Height / 2.0F)
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For i As Integer = 0 To NumberSpoke - 1
                Dim angle As Double = 2 * Math.PI * i / NumberSpoke
                Dim alpha As Integer = 255 - 200 * ((i - FirstSpoke + NumberSpoke) Mod NumberSpoke) \ NumberSpoke
                Using pen As New Pen(Color.FromArgb(alpha, Color), SpokeThickness)
                    pen.StartCap = Drawing2D.LineCap.Round
                    pen.EndCap = Drawing2D.LineCap.Round
                    ' In this stub the spokes start at half of InnerCircleRadius from the centre;
                    ' the library's LoadingCircle starts them at InnerCircleRadius.
                    e.Graphics.DrawLine(pen, centre.X + CSng(InnerCircleRadius * Math.Cos(angle)) / 2, centre.Y + CSng(InnerCircleRadius * Math.Sin(angle)) / 2, _
                                        centre.X + CSng(OuterCircleRadius * Math.Cos(angle)), centre.Y + CSng(OuterCircleRadius * Math.Sin(angle)))
                End Using
            Next
        End Sub
    End Class
End Namespace
