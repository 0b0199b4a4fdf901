Public Class CustomFlowLayoutPanel
    Inherits FlowLayoutPanel

    ''' <summary>
    ''' All painting happens in WM_PAINT into an off-screen buffer, which reduces flicker.
    ''' AllPaintingInWmPaint applies only together with UserPaint.
    ''' </summary>
    Public Sub New()
        MyBase.New
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub


End Class

Public Class CustomTableLayoutPanel
    Inherits TableLayoutPanel

    ''' <summary>
    ''' Uses the same flicker-reducing styles as CustomFlowLayoutPanel.
    ''' </summary>
    Public Sub New()
        MyBase.New
        SetStyle(ControlStyles.UserPaint, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub


End Class
