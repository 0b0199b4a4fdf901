''' <summary>
''' Turns two embedded text resources into lookup tables once per process, and maps a
''' latitude/longitude to the key of a cell in an uneven grid. The shared constructor fills
''' aws_re_mapping first, because aws_mapping is translated through it. LocateAWSStation returns
''' nothing and instead overwrites aws_key, ij_key and is_outside_hk, so callers read those fields
''' right after each call. MergeAWSData uses none of this state.
''' </summary>
Public Class AWSData

    ''' <summary>
    ''' Keyed by the text before '@' on each resource line; each list holds the aws_re_mapping
    ''' values of the '#'-separated fields after it, minus the sixth.
    ''' </summary>
    Public Shared aws_mapping As Dictionary(Of String, List(Of String))
    Public Shared aws_re_mapping As Dictionary(Of String, String)
    Public Shared aws_key As String = String.Empty
    Public Shared ij_key As String = String.Empty

    ''' <summary>
    ''' Reset to False on every LocateAWSStation call, and set True only when the point fell outside
    ''' the bounding box.
    ''' </summary>
    Public Shared is_outside_hk As Boolean = False

    Shared Sub New()
        aws_re_mapping = Helper.StringToKeyValues(My.Resources.aws_re_mapping, Nothing)

        aws_mapping = New Dictionary(Of String, List(Of String))

        Dim temp() As String
        Dim aws_mapping_tmp As New Dictionary(Of String, String)

        ' Removing CR before splitting on LF accepts either CRLF or LF line endings; the empty
        ' line after a final newline is skipped below.
        temp = My.Resources.aws_mapping.Replace(ControlChars.Cr, String.Empty).Split(ControlChars.Lf)

        For Each d As String In temp
            If d = String.Empty Then
            Else
                ' Every other line needs an '@' and a key not seen before, or indexing data(1) or
                ' Add throws.
                Dim data() As String = d.Split("@"c)
                aws_mapping.Add(data(0), New List(Of String))

                Dim k As New List(Of String)(data(1).Split("#"c))
                ' A line needs at least six fields: "k@a#b#c#d#e#f#g" keeps a, b, c, d, e and g,
                ' and stores each one's aws_re_mapping value, which must exist.
                k.RemoveAt(5)
                For Each f As String In k
                    aws_mapping(data(0)).Add(aws_re_mapping(f))
                Next
            End If
        Next
    End Sub

    ' merge data from 5 lists into 1 string
    Public Shared Function MergeAWSData(ByVal aws_temp_data As String, ByVal aws_rh_data As String, ByVal aws_wind_dir As String, ByVal aws_wind_speed As String, ByVal aws_wind_gust As String) As String
        ' Only one position is read from each input, so temperature needs six fields, humidity
        ' two, direction three, speed four and gust five; e.g. "t0#t1#t2#t3#t4#t5", "r0#r1",
        ' "d0#d1#d2", "s0#s1#s2#s3" and "g0#g1#g2#g3#g4" give "t0#r1#d2#s3#g4#t5".
        Dim tempdatas() As String = aws_temp_data.Split("#"c)
        Dim rhdatas() As String = aws_rh_data.Split("#"c)
        Dim wind_dirs() As String = aws_wind_dir.Split("#"c)
        Dim wind_speeds() As String = aws_wind_speed.Split("#"c)
        Dim wind_gusts() As String = aws_wind_gust.Split("#"c)

        ' IMPORTANT: always extract data with index. unless you mofdified the key list before.
        Dim result As String = String.Format("{0}#{1}#{2}#{3}#{4}#{5}", tempdatas(0), rhdatas(1), wind_dirs(2), wind_speeds(3), wind_gusts(4), tempdatas(5))

        Return result
    End Function

    Public Shared Sub LocateAWSStation(ByVal inputLat As Double, ByVal inputLon As Double)
        Dim aws_map(1) As Integer
        Dim v_w_map_num() As Integer
        Dim h_w_map_num() As Integer
        Dim interval_v As Double = 1 / 100
        Dim interval_h As Double = 1 / 100

        Dim HK_WEST_LEFT As Double = 113.8166666667
        Dim HK_NORTH_TOP As Double = 22.1333333333

        ' The box spans 0.72 degree of longitude and 0.44 of latitude, ending at 114.5366666667
        ' and at 22.5733333333, the largest latitude accepted.
        Dim HK_EAST_RIGHT As Double = HK_WEST_LEFT + 2 * interval_h * 36
        Dim HK_SOUTH_BOTTOM As Double = HK_NORTH_TOP + 2 * interval_v * 22

        ' Centre lines at 114.1766666667 and 22.3533333333; indexes grow for larger longitude or
        ' latitude than these and shrink the other way.
        Dim HK_EAST_MAP_NUM As Double = HK_WEST_LEFT + interval_h * 36
        Dim HK_SOUTH_MAP_NUM As Double = HK_NORTH_TOP + interval_v * 22

        is_outside_hk = False

        ' Edge values count as inside; an outside point is swapped for fixed coordinates, so a key
        ' is still produced.
        If inputLon < HK_WEST_LEFT OrElse inputLon > HK_EAST_RIGHT OrElse inputLat < HK_NORTH_TOP OrElse inputLat > HK_SOUTH_BOTTOM Then
            aws_map(0) = -1 'default
            aws_map(1) = -1 'default
            inputLat = 22.30195
            inputLon = 114.17417
            is_outside_hk = True
        End If


        Dim v_multi_num As Double
        Dim h_multi_num As Double

        aws_map(0) = 0
        ' Longitude cells per side: 3 of width 0.02, then 4 of width 0.04, then cells 0.07 wide
        ' out to the edge (0.06 + 0.16 + 0.14 = 0.36).
        v_w_map_num = {3, 4, 2}
        If inputLon > HK_EAST_MAP_NUM Then
            aws_map(0) = aws_map(0) + 10
            v_multi_num = 2
            Dim local_lon As Double = HK_EAST_MAP_NUM + (v_w_map_num(0) * interval_h * v_multi_num)
            If inputLon > local_lon Then
                aws_map(0) = aws_map(0) + v_w_map_num(0)
                v_multi_num = 4
                Dim local_lon_x As Double = local_lon + (v_w_map_num(1) * interval_h * v_multi_num)
                If inputLon > local_lon_x Then
                    aws_map(0) = aws_map(0) + v_w_map_num(1)
                    v_multi_num = 7
                    Dim tmp As String = "" & (((local_lon_x * -1) + inputLon) / (v_multi_num * interval_h))
                    aws_map(0) = aws_map(0) + Integer.Parse(tmp.Substring(0, 1))
                Else
                    Dim tmp As String = "" & (((local_lon * -1) + inputLon) / (v_multi_num * interval_h))
                    aws_map(0) = aws_map(0) + Integer.Parse(tmp.Substring(0, 1))
                End If
            Else
                ' The index is the first character of offset / cell width, which acts as a floor
                ' while the quotient stays below 10; longitude 114.20 gives 0.0233 / 0.02 = 1.17,
                ' so aws_map(0) = 11.
                Dim tmp As String = "" & (((HK_EAST_MAP_NUM * -1) + inputLon) / (v_multi_num * interval_h))
                aws_map(0) = aws_map(0) + Integer.Parse(tmp.Substring(0, 1))
            End If
        Else
            ' West of the centre the count runs down from 9, subtracting 3 and 4 for the bands
            ' passed, so the two cells beside the centre are 9 and 10.
            v_multi_num = 2
            Dim local_lon As Double = HK_EAST_MAP_NUM - (v_w_map_num(0) * interval_h * v_multi_num)
            If inputLon > local_lon Then
                Dim tmp As String = "" & ((HK_EAST_MAP_NUM + (-1 * inputLon)) / (v_multi_num * interval_h))
                aws_map(0) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9
            Else
                v_multi_num = 4
                Dim local_lon_x As Double = local_lon - (v_w_map_num(1) * interval_h * v_multi_num)
                If inputLon > local_lon_x Then
                    Dim tmp As String = "" & ((local_lon + (-1 * inputLon)) / (v_multi_num * interval_h))
                    aws_map(0) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9 - v_w_map_num(0)
                Else
                    v_multi_num = 7
                    Dim tmp As String = "" & ((local_lon_x + (-1 * inputLon)) / (v_multi_num * interval_h))
                    aws_map(0) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9 - v_w_map_num(0) - v_w_map_num(1)
                End If
            End If
        End If

        aws_map(1) = 0
        ' Latitude cells per side: 4 of width 0.015, 2 of width 0.02, then cells 0.04 wide (0.06 +
        ' 0.04 + 0.12 = 0.22).
        h_w_map_num = {4, 2, 3}
        If inputLat > HK_SOUTH_MAP_NUM Then
            aws_map(1) = aws_map(1) + 10
            h_multi_num = 1.5
            Dim local_lat As Double = HK_SOUTH_MAP_NUM + (h_w_map_num(0) * interval_v * h_multi_num)
            If inputLat > local_lat Then
                aws_map(1) = aws_map(1) + h_w_map_num(0)
                h_multi_num = 2
                Dim local_lat_x As Double = local_lat + (h_w_map_num(1) * interval_v * h_multi_num)
                If inputLat > local_lat_x Then
                    aws_map(1) = aws_map(1) + h_w_map_num(1)
                    h_multi_num = 4
                    Dim tmp As String = "" & (((local_lat_x * -1) + inputLat) / (h_multi_num * interval_v))
                    aws_map(1) = aws_map(1) + Integer.Parse(tmp.Substring(0, 1))
                Else
                    Dim tmp As String = "" & (((local_lat * -1) + inputLat) / (h_multi_num * interval_v))
                    aws_map(1) = aws_map(1) + Integer.Parse(tmp.Substring(0, 1))
                End If
            Else
                Dim tmp As String = "" & (((HK_SOUTH_MAP_NUM * -1) + inputLat) / (h_multi_num * interval_v))
                aws_map(1) = aws_map(1) + Integer.Parse(tmp.Substring(0, 1))
            End If
        Else
            h_multi_num = 1.5
            Dim local_lat As Double = HK_SOUTH_MAP_NUM - (h_w_map_num(0) * interval_v * h_multi_num)
            If inputLat > local_lat Then
                Dim tmp As String = "" & ((HK_SOUTH_MAP_NUM + (-1 * inputLat)) / (h_multi_num * interval_v))
                aws_map(1) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9
            Else
                h_multi_num = 2
                Dim local_lat_x As Double = local_lat - (h_w_map_num(1) * interval_v * h_multi_num)
                If inputLat > local_lat_x Then
                    Dim tmp As String = "" & ((local_lat + (-1 * inputLat)) / (h_multi_num * interval_v))
                    aws_map(1) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9 - h_w_map_num(0)
                Else
                    h_multi_num = 4
                    Dim tmp As String = "" & ((local_lat_x + (-1 * inputLat)) / (h_multi_num * interval_v))
                    aws_map(1) = (Integer.Parse(tmp.Substring(0, 1)) * -1) + 9 - h_w_map_num(0) - h_w_map_num(1)
                End If
            End If
        End If

        ' For the fallback point, (114.1766666667 - 114.17417) / 0.02 = 0.12 gives column 9, and
        ' (22.3533333333 - 22.30195) / 0.015 = 3.43 gives row 9 - 3 = 6; this step turns them into
        ' 8 and 5.
        aws_map(0) = aws_map(0) - 1
        aws_map(1) = aws_map(1) - 1

        ' Row comes first, then column, each zero-padded below 10: row 5 and column 8 give
        ' "aws0508", while ij_key gets "85", column first and unpadded.
        Dim output As String = "aws"
        If aws_map(1) < 10 Then
            output = output & "0"
        End If
        output = output & aws_map(1)

        If aws_map(0) < 10 Then
            output = output & "0"
        End If
        output = output & aws_map(0)

        aws_key = output
        ij_key = aws_map(0) & aws_map(1)
    End Sub

End Class
