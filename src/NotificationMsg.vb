''' <summary>
''' Plain data holder for one notification; it has no behaviour.
''' </summary>
Public Class NotificationMsg
    Public code As String
    Public desc As String
    Public action As String
    Public issue_time As DateTime?
    Public icon As String
    ''' <summary>
    ''' both English, tc and sc
    ''' </summary>
    Public tips As String
    Public url As String
    Public type As String
End Class
