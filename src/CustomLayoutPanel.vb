''' <summary>
''' Three layout containers turn on user painting, painting only during WM_PAINT, and double
''' buffering in their constructors to cut flicker, while CustomSplit adds nothing to
''' SplitContainer. ShapedPanel clips itself to a rounded rectangle whenever its size changes and,
''' on each paint, outlines that same shape in BorderColor, so both steps share one path builder.
''' </summary>
Public Class CustomFlowLayoutPanel
    Inherits FlowLayoutPanel

    Public Sub New()
        MyBase.New
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub


End Class

Public Class CustomTableLayoutPanel
    Inherits TableLayoutPanel

    Public Sub New()
        MyBase.New
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub


End Class

Public Class CustomSplit
    Inherits SplitContainer
End Class

''' <summary>
''' A panel with rounded corners of radius Edge, its border drawn in BorderColor.
''' </summary>
Public Class ShapedPanel
    Inherits Panel

    Public Property BorderColor As Color = Color.Transparent
    Public Property Edge As Integer = 0

    Private Function RoundedPath(ByVal rect As Rectangle) As Drawing2D.GraphicsPath
        Dim path As New Drawing2D.GraphicsPath
        ' The arc diameter is twice Edge, capped at the shorter side and never below 1; Edge 10 on
        ' a 100x30 panel gives 20, while Edge 30 gives 30, so the short ends become full
        ' semicircles.
        Dim d As Integer = Math.Max(1, Math.Min(Edge * 2, Math.Min(rect.Width, rect.Height)))
        ' The four quarter arcs run clockwise from the top-left corner, and CloseFigure joins them
        ' with the straight edges.
        path.AddArc(rect.X, rect.Y, d, d, 180, 90)
        path.AddArc(rect.Right - d, rect.Y, d, d, 270, 90)
        path.AddArc(rect.Right - d, rect.Bottom - d, d, d, 0, 90)
        path.AddArc(rect.X, rect.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        ' With Edge at 0 or an empty size, the region is left as it was.
        If Edge > 0 AndAlso Width > 0 AndAlso Height > 0 Then
            Region = New Region(RoundedPath(New Rectangle(0, 0, Width, Height)))
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' The rectangle is one pixel smaller so that the right and bottom strokes fall inside the
        ' client area.
        Using pen As New Pen(BorderColor), path As Drawing2D.GraphicsPath = RoundedPath(New Rectangle(0, 0, Width - 1, Height - 1))
            e.Graphics.DrawPath(pen, path)
        End Using
    End Sub
End Class
