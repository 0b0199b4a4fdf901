''' <summary>
''' Parses an '@'-separated record in which the first seven fields are days, each split on '#' into
''' date, minimum and maximum temperature, minimum and maximum humidity, icon, weather and wind. The
''' eighth field is the general situation. Its last line is read as the update time, in a format
''' chosen by the selected language, and that text is then removed from gen_sit.
''' </summary>
Public Class SevenDaysForecast
    Public forecast_list As New List(Of OneDayForecast)
    Public gen_sit As String
    Public update_time As DateTime?
    Public Shared Function ProcessData(data As String) As SevenDaysForecast
        Dim sdf As New SevenDaysForecast
        Dim every_day_str_array As String() = data.Split("@")
        ' Exactly seven day fields are read, and fewer than eight fields in total throws.
        For i As Integer = 0 To 6
            Dim one_day_str_array As String() = every_day_str_array(i).Split("#")
            Dim odf As New OneDayForecast
            odf.forecast_date = DateTime.ParseExact(one_day_str_array(0), "yyyyMMdd", Common.format)
            ' Within a day, the minimum comes before the maximum for both temperature and
            ' humidity.
            odf.min_temp = CDbl(one_day_str_array(1))
            odf.max_temp = CDbl(one_day_str_array(2))
            odf.min_rh = CDbl(one_day_str_array(3))
            odf.max_rh = CDbl(one_day_str_array(4))
            odf.weather_icon = one_day_str_array(5)
            odf.weather_desc = one_day_str_array(6)
            odf.wind_desc = one_day_str_array(7)
            sdf.forecast_list.Add(odf)
        Next
        sdf.gen_sit = every_day_str_array(7)
        'get update time
        Try
            Dim gen_sit_and_time As String = sdf.gen_sit.Replace(vbCr, String.Empty)
            Dim split_gen_sit_and_time_array As String() = gen_sit_and_time.Split(vbLf)
            ' The time is the last line once carriage returns are stripped and the text is split
            ' on line feeds.
            Dim time_str As String = split_gen_sit_and_time_array(split_gen_sit_and_time_array.Length - 1)
            If UserSettings.user_settings.selected_language = "en" Then
                ' The quoted parts are literal text, so only the hour, minute and date fields
                ' vary.
                sdf.update_time = DateTime.ParseExact(time_str, """Updated at ""HH:mm"" HKT ""dd/MM/yyyy", Common.format)
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                sdf.update_time = DateTime.ParseExact(time_str, "yyyy年MM月dd日HH時mm分更新", Common.format)
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                sdf.update_time = DateTime.ParseExact(time_str, "yyyy年MM月dd日HH时mm分更新", Common.format)
            End If
            ' This also runs for languages other than en, tc or sc, which leave update_time as
            ' Nothing. Every occurrence of the text is removed, but the line break before it
            ' stays.
            sdf.gen_sit = sdf.gen_sit.Replace(time_str, String.Empty)
        Catch ex As Exception

        End Try
        Return sdf
    End Function
End Class
''' <summary>
''' Holds one day of ProcessData output; ProcessData assigns every field.
''' </summary>
Public Class OneDayForecast
    Public forecast_date As Date?
    Public min_temp As Double?
    Public max_temp As Double?
    Public min_rh As Double?
    Public max_rh As Double?
    Public weather_desc As String
    Public wind_desc As String
    Public weather_icon As String
End Class
