' Builds one snapshot of current readings for a location from four '#'-separated reading strings,
' a UV string and rainfall text. Temperature, humidity, wind direction, wind speed and gust are
' each taken from the first of three arrays whose field is neither 'NA' nor 'N/A'. A grey flag is
' set whenever dorteto_aws did not supply the value. Update time always comes from dorteto_aws
' field 5. UV falls back to Nothing on any failure, and rainfall is read from the line matching
' the location code.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization

Public Class TodayWeather
    Public location As String
    Public temp As Double?
    Public rh As Double?
    Public is_temp_rh_grey As Boolean = False
    Public wind_direction As String
    Public wind_speed As Double?
    Public wind_gust As Double?
    Public is_wind_grey As Boolean = False
    Public uv As Double?
    Public uv_desc As String
    Public is_uv_grey As Boolean = False
    Public rainfall As Double?
    Public is_rainfall_grey As Boolean = False
    Public update_time As Date?
	
    ''' <summary>
    ''' In each reading array, fields 0 to 4 are temperature, humidity, wind direction, wind speed
    ''' and gust, in that order.
    ''' </summary>
    Public Shared Function ProcessData(ByVal ij_code As String, ByVal aws_data As String, ByVal dorteto_aws_data As String, ByVal sf_aws_data As String, ByVal kp_aws_data As String, ByVal uv_data As String, ByVal rainfall_data As String) As TodayWeather
        Dim dorteto_aws() As String = aws_data.Split("#"c)
        Dim aws() As String = dorteto_aws_data.Split("#"c)
        Dim sf_aws() As String = sf_aws_data.Split("#"c)
        Dim kp_aws() As String = kp_aws_data.Split("#"c)
        Dim uv() As String = uv_data.Split("#"c)
        Dim arr() As String = rainfall_data.Replace(vbCr, String.Empty).Split(vbLf(0))
        ' For an ij_code starting '34' the prefix is RF_ANAL[3][4][0]=" and the rainfall value
        ' follows it up to the closing '";'.
        Dim rf_key As String = String.Format("RF_ANAL[{0}][{1}][0]=""", ij_code(0), ij_code(1))
		
        Dim today_weather = New TodayWeather()

        ' Temperature and humidity fall back from dorteto_aws to aws to kp_aws; sf_aws is not
        ' consulted for them.
        If dorteto_aws(0) <> "NA" AndAlso dorteto_aws(0) <> "N/A" Then
            today_weather.temp = CDbl(dorteto_aws(0))
        ElseIf aws(0) <> "NA" AndAlso aws(0) <> "N/A" Then
            today_weather.temp = CDbl(aws(0))
            today_weather.is_temp_rh_grey = True
        ElseIf kp_aws(0) <> "NA" AndAlso kp_aws(0) <> "N/A" Then
            today_weather.temp = CDbl(kp_aws(0))
            today_weather.is_temp_rh_grey = True
        Else
            ' With every array reporting missing, the value is Nothing and still flagged grey.
            today_weather.temp = Nothing
            today_weather.is_temp_rh_grey = True
        End If

        If dorteto_aws(1) <> "NA" AndAlso dorteto_aws(1) <> "N/A" Then
            today_weather.rh = CDbl(dorteto_aws(1))
        ElseIf aws(1) <> "NA" AndAlso aws(1) <> "N/A" Then
            today_weather.rh = CDbl(aws(1))
            today_weather.is_temp_rh_grey = True
        ElseIf kp_aws(1) <> "NA" AndAlso kp_aws(1) <> "N/A" Then
            today_weather.rh = CDbl(kp_aws(1))
            today_weather.is_temp_rh_grey = True
        Else
            today_weather.rh = Nothing
            today_weather.is_temp_rh_grey = True
        End If

        ' Wind values fall back through sf_aws then kp_aws instead of aws.
        If dorteto_aws(2) <> "NA" AndAlso dorteto_aws(2) <> "N/A" Then
            today_weather.wind_direction = dorteto_aws(2)
        ElseIf sf_aws(2) <> "NA" AndAlso sf_aws(2) <> "N/A" Then
            today_weather.wind_direction = sf_aws(2)
            today_weather.is_wind_grey = True
        ElseIf kp_aws(2) <> "NA" AndAlso kp_aws(2) <> "N/A" Then
            today_weather.wind_direction = kp_aws(2)
            today_weather.is_wind_grey = True
        Else
            today_weather.wind_direction = Nothing
            today_weather.is_wind_grey = True
        End If

        If dorteto_aws(3) <> "NA" AndAlso dorteto_aws(3) <> "N/A" Then
            today_weather.wind_speed = CDbl(dorteto_aws(3))
        ElseIf sf_aws(3) <> "NA" AndAlso sf_aws(3) <> "N/A" Then
            today_weather.wind_speed = CDbl(sf_aws(3))
            today_weather.is_wind_grey = True
        ElseIf kp_aws(3) <> "NA" AndAlso kp_aws(3) <> "N/A" Then
            today_weather.wind_speed = CDbl(kp_aws(3))
            today_weather.is_wind_grey = True
        Else
            today_weather.wind_speed = Nothing
            today_weather.is_wind_grey = True
        End If

        If dorteto_aws(4) <> "NA" AndAlso dorteto_aws(4) <> "N/A" Then
            today_weather.wind_gust = CDbl(dorteto_aws(4))
        ElseIf sf_aws(4) <> "NA" AndAlso sf_aws(4) <> "N/A" Then
            today_weather.wind_gust = CDbl(sf_aws(4))
            today_weather.is_wind_grey = True
        ElseIf kp_aws(4) <> "NA" AndAlso kp_aws(4) <> "N/A" Then
            today_weather.wind_gust = CDbl(kp_aws(4))
            today_weather.is_wind_grey = True
        Else
            today_weather.wind_gust = Nothing
            today_weather.is_wind_grey = True
        End If
        
        ' The time format has no space between day and hour, and a malformed value makes
        ' ParseExact throw out of ProcessData.
        today_weather.update_time = DateTime.ParseExact(dorteto_aws(5), "yyyy/MM/ddHH:mm", Common.format)
        
        ' Any failure here, such as a missing second field or a non-numeric first, leaves both UV
        ' values Nothing.
        Try
            today_weather.uv = CDbl(uv(0))
            today_weather.uv_desc = uv(1)
        Catch ex As Exception
            today_weather.uv = Nothing
            today_weather.uv_desc = Nothing
        End Try

        For Each line As String In arr
            ' Only a line starting with rf_key counts; the first match wins, so a line
            ' RF_ANAL[3][4][0]="12.5"; yields 12.5, and rainfall stays Nothing when nothing
            ' matches.
            If line.IndexOf(rf_key) = 0 Then
                today_weather.rainfall = CDbl(line.Replace(rf_key, String.Empty).Replace(""";", String.Empty))
                Exit For
            End If
        Next
		
        Return today_weather
    End Function
	
End Class
