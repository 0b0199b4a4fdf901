Imports System.Diagnostics
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-ins from stubs/ once for the whole test run, on the addresses the config
''' resource names, and pumps the UI thread while the program's own task threads work.
''' </summary>
Public Module StandIns
    Private feed_server As Process
    Private time_server As Process

    Public ReadOnly Property RepoRoot As String
        Get
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            While Not File.Exists(Path.Combine(dir, "stubs", "feed_server.py"))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
            End While
            Return dir
        End Get
    End Property

    Private Function StartStub(ByVal script As String, ByVal port As Integer) As Process
        Dim stub = Process.Start(New ProcessStartInfo("python3", """" & Path.Combine(RepoRoot, "stubs", script) & """ " & port) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        stub.BeginErrorReadLine()
        stub.BeginOutputReadLine()
        ' The tests run in their own application domain, which is unloaded before the process ends.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub(s, e) If Not stub.HasExited Then stub.Kill()
        Return stub
    End Function

    Public Sub StartFeedServer()
        If feed_server IsNot Nothing Then Return
        feed_server = StartStub("feed_server.py", 8931)
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do
            Try
                Using wc As New Net.WebClient
                    wc.DownloadString("http://127.0.0.1:8931/version.xml")
                    Return
                End Using
            Catch ex As Net.WebException
                If DateTime.Now > deadline Then Throw
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' The NTP stand-in on UDP 123, reached as stdtime.gov.hk through a hosts entry, as README's
    ''' start command sets it up.
    ''' </summary>
    Public Sub StartTimeServer()
        If time_server IsNot Nothing Then Return
        If Not File.ReadAllText("/etc/hosts").Contains("stdtime.gov.hk") Then File.AppendAllText("/etc/hosts", "127.0.0.1 stdtime.gov.hk" & vbLf)
        time_server = StartStub("ntp_server.py", 123)
        Dim deadline = DateTime.Now.AddSeconds(10)
        Using probe As New Net.Sockets.UdpClient("127.0.0.1", 123)
            probe.Client.ReceiveTimeout = 200
            Dim request(47) As Byte
            request(0) = &H1B
            Do
                Try
                    probe.Send(request, 48)
                    Dim from As Net.IPEndPoint = Nothing
                    probe.Receive(from)
                    Return
                Catch ex As Net.Sockets.SocketException
                    If DateTime.Now > deadline Then Throw
                End Try
            Loop
        End Using
    End Sub

    ''' <summary>
    ''' Text of a sample feed with its clock placeholders filled, as the feed server serves it.
    ''' </summary>
    Public Function Feed(ByVal url_path As String) As String
        StartFeedServer()
        Using wc As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            Return wc.DownloadString("http://127.0.0.1:8931/" & url_path)
        End Using
    End Function

    ''' <summary>
    ''' The main form the tasks marshal onto, created as MainForm_Load would set it, without its
    ''' start-up pauses.
    ''' </summary>
    Public Function MainFormForTasks() As MainForm
        If Common.main_form Is Nothing Then
            Common.main_form = New MainForm
            Dim handle = Common.main_form.Handle
            ' A message box no test expects is answered Yes rather than left waiting.
            AnswerMessageBoxes(DialogResult.Yes)
        End If
        Return Common.main_form
    End Function

    ''' <summary>
    ''' Stops every task the main form started and forgets it, as the exit menu item does.
    ''' </summary>
    Public Sub StopTasks(ByVal form As MainForm)
        For Each task As Object In {form.sevendays_forecast_task, form.warning_task, form.special_weather_tips_task, form.satellite_task, form.radar_task, form.tc_track_task, form.weather_tips_task, form.rainfall_nowcast_task, form.main_task}
            If task IsNot Nothing Then task.StopTask()
        Next
        form.sevendays_forecast_task = Nothing : form.warning_task = Nothing : form.special_weather_tips_task = Nothing
        form.satellite_task = Nothing : form.radar_task = Nothing : form.tc_track_task = Nothing
        form.weather_tips_task = Nothing : form.rainfall_nowcast_task = Nothing : form.main_task = Nothing
    End Sub

    ''' <summary>
    ''' Answers each message box that opens while the UI thread is pumped, and keeps its text.
    ''' </summary>
    Public Function AnswerMessageBoxes(ByVal answer As DialogResult) As List(Of String)
        answer_texts = New List(Of String)
        box_answer = answer
        If answer_timer Is Nothing Then
            answer_timer = New Timer With {.Interval = 100}
            AddHandler answer_timer.Tick, Sub()
                                              For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                                  answer_texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                                                  box.DialogResult = box_answer
                                              Next
                                          End Sub
            answer_timer.Start()
        End If
        Return answer_texts
    End Function
    Private answer_timer As Timer
    Private answer_texts As New List(Of String)
    Private box_answer As DialogResult

    ''' <summary>
    ''' Raises a control's Click as a mouse click on it would.
    ''' </summary>
    Public Sub ClickOn(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A private field of one of the program's objects, such as a task's tray panel.
    ''' </summary>
    Public Function FieldOf(Of T)(ByVal target As Object, ByVal name As String) As T
        Return CType(target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target), T)
    End Function

    Public Function PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        While Not done()
            If DateTime.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function
End Module
