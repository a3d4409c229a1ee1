' Stand-in for the rotary knob user control (knob.UserControl1) of SRWindow, Metronome and ETMovement:
' a knob drawn with GDI+ whose pointer angle cur_ang (min_ang to max_ang, clockwise from lower left)
' gives level 0 to 10; dragged round with the mouse when not locked, kept within its angles when
' haslimits; labeler shows the level; myscale sizes the drawing.
Namespace knob
    Public Class UserControl1
        Inherits System.Windows.Forms.UserControl
        Private lvl As Double
        Private ang As Integer
        Public Property myscale As Double = 1
        Public Property min_ang As Integer
        Public Property max_ang As Integer = 315
        Public Property labeler As Boolean
        Public Property islocked As Boolean
        Public Property haslimits As Boolean

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property level As Double
            Get
                Return lvl
            End Get
            Set(ByVal value As Double)
                lvl = value
                ang = CInt(min_ang + value / 10 * (max_ang - min_ang))
                Invalidate()
            End Set
        End Property

        Public Property cur_ang As Integer
            Get
                Return ang
            End Get
            Set(ByVal value As Integer)
                ang = value
                If max_ang <> min_ang Then lvl = (value - min_ang) * 10 / (max_ang - min_ang)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseDown(e)
            OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> System.Windows.Forms.MouseButtons.Left Or islocked Then Return
            Dim a As Integer = CInt(Math.Atan2(e.Y - Height / 2, e.X - Width / 2) * 180 / Math.PI - 112.5 + 720) Mod 360
            If haslimits And (a < min_ang Or a > max_ang) Then
                a = If((a - max_ang + 360) Mod 360 < (min_ang - a + 360) Mod 360, max_ang, min_ang)
            End If
            cur_ang = a
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim d As Single = CSng(140 * myscale)
            Dim cx As Single = Width / 2.0F, cy As Single = Height / 2.0F
            Dim r As Double = (ang + 112.5) * Math.PI / 180
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            e.Graphics.FillEllipse(Brushes.DimGray, cx - d / 2, cy - d / 2, d, d)
            Using pointer As New Pen(Color.Orange, 3)
                e.Graphics.DrawLine(pointer, cx, cy, cx + CSng(Math.Cos(r) * d * 0.45), cy + CSng(Math.Sin(r) * d * 0.45))
            End Using
            If labeler Then
                Dim text As String = Math.Round(lvl).ToString()
                Dim size As SizeF = e.Graphics.MeasureString(text, Font)
                e.Graphics.DrawString(text, Font, Brushes.White, cx - size.Width / 2, cy + d / 2 - size.Height)
            End If
        End Sub
    End Class
End Namespace
