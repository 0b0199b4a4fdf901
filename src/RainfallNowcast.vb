' Parses one '@'-separated rainfall nowcast record into a base time, four value/time pairs and
' three descriptions. It also compares two records to decide whether they are both quiet, and
' persists the last prompt time to a local file. The shared constructor runs before any shared
' member is used: it loads that prompt time and fills sorted latitude and longitude lists from a
' resource. GetNeareastLatLon then uses these lists to snap the selected region's location to a
' nearby grid coordinate.
Imports System.IO
<Serializable>
Public Class RainfallNowcast
    Public time0 As DateTime
    Public time1 As DateTime
    Public time2 As DateTime
    Public time3 As DateTime
    Public time4 As DateTime
    Public value1 As Double = 0
    Public value2 As Double = 0
    Public value3 As Double = 0
    Public value4 As Double = 0
    Public desc_en As String
    Public desc_tc As String
    Public desc_sc As String
    ''' <summary>
    ''' Starts True; CompareSavedRainfall sets it explicitly on the object it returns.
    ''' </summary>
    Public is_same As Boolean = True
    ''' <summary>
    ''' Both lists are sorted independently, so they hold each axis's grid values but not the
    ''' original lat/lon pairings.
    ''' </summary>
    Public Shared sort_lat_list As New List(Of Double)
    Public Shared sort_lon_list As New List(Of Double)
    Public Shared last_prompt_time As DateTime

    ''' <summary>
    ''' On each axis, picks the two sorted values that bracket the user's coordinate. It then pairs
    ''' them into four candidate points and returns the one that Helper.GetDistance puts closest.
    ''' </summary>
    Public Shared Sub GetNeareastLatLon(ByRef final_lat As Double, ByRef final_lon As Double)
        Dim best_lat_lon_index As Integer = -1
        Dim final_lat_list As New List(Of Double), final_lon_list As New List(Of Double)
        Dim min_distance As Double = Double.MaxValue
        Dim user_location As UserLocation = UserLocation.location_list(UserSettings.user_settings.selected_region)
        ' Nothing assigned to a Double yields 0.
        Dim border_lon_1 As Double = Nothing, border_lon_2 As Double = Nothing, border_lat_1 As Double = Nothing
        Dim boarder_lat_2 As Double = Nothing, nearest_lat As Double = Nothing, nearest_lon As Double = Nothing
        'Get nearest 4 lat lon
        If user_location.lon <= sort_lon_list(0) Then
            ' Outside the grid range both borders are the end value, so the candidates collapse
            ' onto the edge.
            border_lon_1 = sort_lon_list(0)
            border_lon_2 = border_lon_1
        ElseIf user_location.lon >= sort_lon_list(sort_lon_list.Count - 1) Then
            border_lon_1 = sort_lon_list(sort_lon_list.Count - 1)
            border_lon_2 = border_lon_1
        Else
            ' Here the coordinate lies strictly above the first value, so the first match is at
            ' index 1 or later and i - 1 is valid. For example, with [113.8, 113.9, 114.0] and lon
            ' 113.95, the borders are 114.0 and 113.9.
            For i As Integer = 0 To sort_lon_list.Count - 1
                If sort_lon_list(i) >= user_location.lon Then
                    border_lon_1 = sort_lon_list(i)
                    border_lon_2 = sort_lon_list(i - 1)
                    Exit For
                End If
            Next
        End If

        If user_location.lat <= sort_lat_list(0) Then
            border_lat_1 = sort_lat_list(0)
            boarder_lat_2 = border_lat_1
        ElseIf user_location.lat >= sort_lat_list(sort_lat_list.Count - 1) Then
            border_lat_1 = sort_lat_list(sort_lat_list.Count - 1)
            boarder_lat_2 = border_lat_1
        Else
            For i As Integer = 0 To sort_lat_list.Count - 1
                If sort_lat_list(i) >= user_location.lat Then
                    border_lat_1 = sort_lat_list(i)
                    boarder_lat_2 = sort_lat_list(i - 1)
                    Exit For
                End If
            Next
        End If

        ' These four candidates are the corners of the grid cell: lat_1 paired with lon_1 and
        ' lon_2, then lat_2 paired with lon_1 and lon_2.
        final_lat_list.Add(border_lat_1)
        final_lat_list.Add(border_lat_1)
        final_lat_list.Add(boarder_lat_2)
        final_lat_list.Add(boarder_lat_2)

        final_lon_list.Add(border_lon_1)
        final_lon_list.Add(border_lon_2)
        final_lon_list.Add(border_lon_1)
        final_lon_list.Add(border_lon_2)

        'Get nearest 1 lat lon
        For i As Integer = 0 To final_lat_list.Count - 1
            nearest_lat = final_lat_list(i)
            nearest_lon = final_lon_list(i)
            Dim d As Double = Helper.GetDistance(user_location.lat, user_location.lon, nearest_lat, nearest_lon)
            ' The strict comparison keeps the earliest candidate when distances tie.
            If d < min_distance Then
                min_distance = d
                best_lat_lon_index = i
            End If
        Next
        final_lat = final_lat_list(best_lat_lon_index)
        final_lon = final_lon_list(best_lat_lon_index)
    End Sub

    ''' <summary>
    ''' Expects fields separated by '@': the base time, four "value#time" pairs, then English,
    ''' traditional and simplified descriptions. There is no catch, so a malformed field throws to
    ''' the caller.
    ''' </summary>
    Public Shared Function ProcessData(data As String) As RainfallNowcast
        Dim rn As New RainfallNowcast
        'remove \r\n
        data = data.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)

        'process time
        Dim time_array As String() = data.Split("@")
        ' ParseExact accepts only the twelve-digit year-month-day-hour-minute layout under
        ' Common.format.
        rn.time0 = DateTime.ParseExact(time_array(0), "yyyyMMddHHmm", Common.format)
        Dim value1_and_time As String() = time_array(1).Split("#")
        ' The string converts implicitly to Double, which throws on non-numeric text.
        rn.value1 = value1_and_time(0)
        rn.time1 = DateTime.ParseExact(value1_and_time(1), "yyyyMMddHHmm", Common.format)

        Dim value2_and_time As String() = time_array(2).Split("#")
        rn.value2 = value2_and_time(0)
        rn.time2 = DateTime.ParseExact(value2_and_time(1), "yyyyMMddHHmm", Common.format)

        Dim value3_and_time As String() = time_array(3).Split("#")
        rn.value3 = value3_and_time(0)
        rn.time3 = DateTime.ParseExact(value3_and_time(1), "yyyyMMddHHmm", Common.format)

        Dim value4_and_time As String() = time_array(4).Split("#")
        rn.value4 = value4_and_time(0)
        rn.time4 = DateTime.ParseExact(value4_and_time(1), "yyyyMMddHHmm", Common.format)

        'process desc
        rn.desc_en = time_array(5)
        rn.desc_tc = time_array(6)
        rn.desc_sc = time_array(7)
        Return rn
    End Function

    Public Shared Sub SaveLastPromptTime()
        Dim path As String = Common.local_path & "rainfall_nowcast.data"
        ' Uses the same file path that ReadLastPromptTime reads.
        Helper.WriteObject(path, last_prompt_time)
    End Sub

    Public Shared Sub ReadLastPromptTime()
        Dim path As String = Common.local_path & "rainfall_nowcast.data"
        If File.Exists(path) Then
            last_prompt_time = Helper.ReadObject(path)
        Else
            ' With no saved file, MinValue makes any real time compare as later.
            last_prompt_time = DateTime.MinValue
        End If
    End Sub

    ''' <summary>
    ''' Returns a new object that carries only is_same; its values and times stay at their defaults.
    ''' </summary>
    Public Shared Function CompareSavedRainfall(rn1 As RainfallNowcast, rn2 As RainfallNowcast) As RainfallNowcast
        'compare 
        Dim final_rn As New RainfallNowcast
        final_rn.is_same = False
        'last time and this time are both < 0.5, do not notification
        If rn1.value1 < 0.5 AndAlso rn1.value2 < 0.5 AndAlso rn1.value3 < 0.5 AndAlso rn1.value4 < 0.5 AndAlso _
            rn2.value1 < 0.5 AndAlso rn2.value2 < 0.5 AndAlso rn2.value3 < 0.5 AndAlso rn2.value4 < 0.5 Then
            final_rn.is_same = True
        End If

        Return final_rn
    End Function

    ''' <summary>
    ''' Runs once, before the first use of the class. Each resource line is "lat#lon", converted
    ''' implicitly to Double. GetNeareastLatLon indexes element 0, so the resource must supply at
    ''' least one point.
    ''' </summary>
    Shared Sub New()
        ReadLastPromptTime()
        Dim points As String = My.Resources.rainfall_location
        Dim point_strs() As String = points.Split(Environment.NewLine)
        For Each one_point_str As String In point_strs
            Dim lat_lon As String() = one_point_str.Split("#")
            sort_lat_list.Add(lat_lon(0))
            sort_lon_list.Add(lat_lon(1))
        Next
        sort_lat_list.Sort()
        sort_lon_list.Sort()
    End Sub
End Class
