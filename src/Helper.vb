Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text

''' <summary>
''' Provides shared file and utility routines: object persistence through BinaryFormatter, UTF-8
''' text files, a one-entry-per-line "key#value" dictionary format, a flat-earth distance estimate
''' and per-task log files. The key/value pair ReadKeyValues/WriteKeyValues goes through
''' ReadText/WriteText and StringToKeyValues/KeyValuesToString, so the two directions share one
''' format. WriteToErrorLog reads MainForm.enableLog, MainForm.enabletracker and Common.log_path,
''' which must be set before logging happens.
''' </summary>
Public Class Helper

    ''' <summary>
    ''' Restores a graph saved by WriteObject; Using closes the stream even when Deserialize throws,
    ''' and callers must cast the returned Object.
    ''' </summary>
    Public Shared Function ReadObject(file_name As String) As Object
        Using originalFile As FileStream = File.OpenRead(file_name)

            Dim binFormatter = New BinaryFormatter()
            Return binFormatter.Deserialize(originalFile)
        End Using
    End Function

    ''' <summary>
    ''' Every type in obj's graph must be serializable or Serialize throws; the output is readable
    ''' only through ReadObject.
    ''' </summary>
    Public Shared Sub WriteObject(file_name As String, obj As Object)
        Using originalFile As FileStream = File.OpenWrite(file_name)
            Dim binFormatter = New BinaryFormatter()

            binFormatter.Serialize(originalFile, obj)

        End Using

    End Sub

    Public Shared Function ReadText(file_name As String) As String
        Return File.ReadAllText(file_name, Encoding.UTF8)
    End Function

    Public Shared Sub DeleteFile(file_name As String)
        File.Delete(file_name)
    End Sub

    Public Shared Sub WriteText(file_name As String, content As String)

        File.WriteAllText(file_name, content, Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Passes no skip prefix, so every nonblank line is parsed.
    ''' </summary>
    Public Shared Function ReadKeyValues(file_name As String) As Dictionary(Of String, String)
        Dim content As String = ReadText(file_name)
        Return StringToKeyValues(content, Nothing)
    End Function
    Public Shared Sub WriteKeyValues(file_name As String, data As Dictionary(Of String, String))
        Dim content As String = KeyValuesToString(data)
        WriteText(file_name, content)

    End Sub
    Public Shared Function StringToKeyValues(content As String, skip As String) As Dictionary(Of String, String)

        ' Newlines become NUL so a single-char Split can break on them.
        content = content.Replace(Environment.NewLine, vbNullChar)
        Dim lines As List(Of String) = New List(Of String)(content.Split(vbNullChar))
        Dim data As Dictionary(Of String, String) = New Dictionary(Of String, String)
        For Each line In lines
            If (line.Trim() = String.Empty) Then
                Continue For
            ElseIf ((skip IsNot Nothing) AndAlso (line.IndexOf(skip) = 0)) Then
                Continue For
            End If
            Try
                ' The limit of 2 splits at the first "#" only, so "a#b#c" gives key "a" and value
                ' "b#c".
                Dim columns() As String = line.Split(New Char() {"#"c}, 2)
                data.Add(columns(0), columns(1))
            Catch ex As Exception
                Dim msg As String = ex.Message & ex.StackTrace
            End Try

        Next
        Return data

    End Function
    ''' <summary>
    ''' Writes one "key#value" line per entry; a key containing "#" would be split differently when
    ''' read back.
    ''' </summary>
    Public Shared Function KeyValuesToString(data As Dictionary(Of String, String)) As String

        Dim sb As StringBuilder = New StringBuilder()
        For Each key In data.Keys
            sb.Append(String.Format("{0}#{1}{2}", key, data(key), Environment.NewLine))
        Next

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Approximates the distance in kilometres, boxed as a Double, using the equirectangular
    ''' formula, which treats the area as flat. Example: points one degree of latitude apart on the
    ''' same meridian give y = 0.017453 rad and x = 0, so about 111.19 km.
    ''' </summary>
    Public Shared Function GetDistance(ByVal lat1 As Double, ByVal lon1 As Double, ByVal lat2 As Double, ByVal lon2 As Double) As Object
        lat1 = DegreeToRadian(lat1)
        lon1 = DegreeToRadian(lon1)
        lat2 = DegreeToRadian(lat2)
        lon2 = DegreeToRadian(lon2)
        Dim R As Double = 6371
        ' The cosine of the mean latitude shrinks longitude gaps toward the poles.
        Dim x As Double = (lon2 - lon1) * Math.Cos((lat1 + lat2) / 2)
        Dim y As Double = (lat2 - lat1)
        Return Math.Sqrt(x * x + y * y) * R
    End Function
    Public Shared Function DegreeToRadian(ByVal degree As Double) As Double
        Return Math.PI / 180 * degree

    End Function

    Public Shared Sub WriteToErrorLog(ByVal task As String, ByVal func As String, ByVal err As String)

        Try
            If MainForm.enableLog Then
                ' Any task not listed below keeps this default file.
                Dim log_filename As String = "misc.log"
                Select Case task
                    Case "Main_Task"
                        log_filename = "main_task.log"
                    Case "Warning_Task"
                        log_filename = "warning_task.log"
                    Case "WeatherTips_Task"
                        log_filename = "weathertips_task.log"
                    Case "TCTrack_Task"
                        log_filename = "tctrack_task.log"
                    Case "SpecialWeatherTips_Task"
                        log_filename = "specialweathertips_task.log"
                    Case "SevenDaysForecast_Task"
                        log_filename = "sevendaysforecast_task.log"
                    Case "Satellite_Map_Task"
                        log_filename = "satellite_map_task.log"
                    Case "RainFallNowcast_Task"
                        log_filename = "rainfallnowcast_task.log"
                    Case "Radar_Task"
                        log_filename = "radar_task.log"
                    Case "Error"
                        log_filename = "application.log"
                    Case "SHUTDOWN"
                        log_filename = "shutdown.log"
                    Case "tracker"
                        log_filename = "tracker_" & Now.ToString("yyyyMMdd") & ".log"
                    Case Else
                End Select
                ' The file name is appended directly, so log_path must end with a directory
                ' separator.
                If Not Directory.Exists(Common.log_path) Then
                    Directory.CreateDirectory(Common.log_path)
                End If
                ' Opening with OpenOrCreate only ensures the file exists; the text is then written
                ' in Append mode.
                Dim fs As New FileStream(Common.log_path & log_filename, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                Dim sw As New StreamWriter(fs)
                sw.Close()
                fs.Close()
                Dim fs2 As New FileStream(Common.log_path & log_filename, FileMode.Append, FileAccess.Write)
                Dim sw2 As New StreamWriter(fs2)

                sw2.Write(DateTime.Now.ToString & " " & task & " " & func & " " & err & vbNewLine)
                sw2.Close()
                fs2.Close()
            End If
            ' Independent of enableLog, so a "tracker" entry can be written to two files.
            If MainForm.enabletracker Then
                Dim log_filename As String = "startup.log"

                Select Case task
                    Case "tracker"
                        ' Month and day are not zero-padded, unlike the yyyyMMdd name above.
                        log_filename = "startup_" & Now.Year.ToString() & Now.Month.ToString() & Now.Day.ToString() & ".log"
                        If Not Directory.Exists(Common.log_path) Then
                            Directory.CreateDirectory(Common.log_path)
                        End If
                        Dim fs As New FileStream(Common.log_path & log_filename, FileMode.OpenOrCreate, FileAccess.ReadWrite)
                        Dim sw As New StreamWriter(fs)
                        sw.Close()
                        fs.Close()
                        Dim fs2 As New FileStream(Common.log_path & log_filename, FileMode.Append, FileAccess.Write)
                        Dim sw2 As New StreamWriter(fs2)

                        sw2.Write(DateTime.Now.ToString & " " & task & " " & func & " " & err & vbNewLine)
                        sw2.Close()
                        fs2.Close()
                    Case Else

                End Select

            End If
        Catch ex As Exception

        End Try


    End Sub

End Class
