''' <summary>
''' TextBox that enables transparent back colours in its constructor.
''' </summary>
Public Class myTextbox
    Inherits TextBox

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub
End Class
