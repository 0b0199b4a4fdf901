''' <summary>
''' Splits a '#'-separated string: the first two fields become the icons, and the remaining
''' non-empty fields are joined into desc with blank lines between them. update_time stays Nothing.
''' </summary>
Public Class LocalWeatherForecast
    Public weather_icon_1 As String
    Public weather_icon_2 As String
    Public desc As String
    Public update_time As DateTime?
    Public Shared Function ProcessData(data As String) As LocalWeatherForecast
        Dim data_array As String() = data.Split("#")
        Dim lwf As New LocalWeatherForecast
        lwf.weather_icon_1 = data_array(0)
        lwf.weather_icon_2 = data_array(1)
        lwf.desc = String.Empty
        For i As Integer = 2 To data_array.Count - 1
            If data_array(i) = String.Empty Then
                Continue For
            End If
            ' Only the final element skips the separator, so "a#b#x##y" gives "x", a blank line,
            ' then "y", but a trailing empty field leaves desc ending in line breaks.
            If i <> data_array.Count - 1 Then
                lwf.desc &= data_array(i) & vbCrLf & vbCrLf
            Else
                lwf.desc &= data_array(i)
            End If
        Next
        lwf.update_time = Nothing
        Return lwf
    End Function
End Class
