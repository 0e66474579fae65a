''' <summary>
''' A lamp: an oval filled with FillColor and outlined in BorderColor at BorderWidth. Clicks come
''' through the Click event of Control.
''' </summary>
Public Class OvalShape
    Inherits System.Windows.Forms.Control

    Private fill As Color = Color.Transparent
    Private border As Color = Color.Black
    Private widthOfBorder As Integer = 1

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' Setting it repaints the lamp, so a new status shows at once.
    ''' </summary>
    Public Property FillColor() As Color
        Get
            Return fill
        End Get
        Set(ByVal value As Color)
            fill = value
            Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return border
        End Get
        Set(ByVal value As Color)
            border = value
            Invalidate()
        End Set
    End Property

    Public Property BorderWidth() As Integer
        Get
            Return widthOfBorder
        End Get
        Set(ByVal value As Integer)
            widthOfBorder = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim oval As New Rectangle(0, 0, Width - 1, Height - 1)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using brush As New SolidBrush(fill)
            e.Graphics.FillEllipse(brush, oval)
        End Using
        Using pen As New Pen(border, widthOfBorder)
            e.Graphics.DrawEllipse(pen, oval)
        End Using
    End Sub
End Class
