''' <summary>
''' Polls a warning feed on its own thread and hands each result to the UI thread. Task counts
''' elapsed milliseconds in 100 ms sleeps. When a poll is due, the app is online and the main form
''' is ready, it downloads the feed and parses it with Warning.ProcessNewWarning. It then calls
''' main_form.Invoke so UITask runs on the UI thread with NOTIFY_WARNING and the parsed list. UITask
''' refreshes active warning icons, filters the list against the user's chosen warnings and
''' functions, raises notifications, and then sets the weather tips task's download_warn flag.
''' </summary>
Public Class Warning_Task
    Private t As Threading.Thread
    Public Const NOTIFY_WARNING As Integer = 1
    Private is_stop As Boolean = False
    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal notify_warn_list As List(Of Warning))
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)

    Public Sub New(ByVal main_task As Main_Task)
    End Sub

    Public Sub StartTask()
        Try
            t = New Threading.Thread(AddressOf Task)
            t.Start()
            WriteToErrorLog("Warning_Task", "Start Task", "")
        Catch ex As Exception
            WriteToErrorLog("Warning_Task", "Start Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub StopTask()
        Try
            ' The thread is not joined. The loop sees the flag at its next tick, which can come
            ' after a running download or a 5 second error pause.
            is_stop = True
            WriteToErrorLog("Warning_Task", "Stop Task", "")
        Catch ex As Exception
            WriteToErrorLog("Warning_Task", "Stop Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub Task()
        Try
            ' ts counts milliseconds since the last poll. Starting it at the full refresh interval
            ' makes the first tick due at once: with refresh_interval 1 it is 60000, which is at
            ' least init_ts.
            Dim ts As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
            Dim varTimeDiff As Long = MainForm.varTimeDiff 'get timezone diff
            Dim cwc As New CustomWebClient
            Dim init_ts As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
            ' The wait between polls is fixed at 30000 ms, which is 300 ticks of 100 ms, whatever
            ' the refresh setting.
            init_ts = 30000
            Dim data_xml As String
            Dim notify_warn_list As List(Of Warning)

            Dim current_time As Date

            While (True)
                If is_stop Then Exit While
                If Not (ts >= init_ts) Then
                    ts += 100
                    Threading.Thread.Sleep(100)
                    Continue While
                End If
                ts = 0

                ' While offline the counter is kept due, so the next attempt comes as soon as the
                ' network is back.
                If Not is_online Then
                    ts = init_ts
                    Threading.Thread.Sleep(100)
                    Continue While
                End If

                If Not main_form.main_task.is_form_ready Then
                    ts = init_ts
                    Threading.Thread.Sleep(100)
                    Continue While
                End If

                Try
                    data_xml = Nothing 'from list
                    notify_warn_list = Nothing
                    ' Taken on each poll, so every request has its own address and no cached copy
                    ' is returned.
                    If MainForm.varTimeZone = "tz_HKT" Then
                        ' For the tz_HKT setting the clock is UTC shifted by varTimeDiff seconds;
                        ' otherwise the local clock is used.
                        current_time = Now.ToUniversalTime.AddSeconds(varTimeDiff)
                    Else
                        current_time = DateTime.Now
                    End If

                    cwc.Encoding = New System.Text.UTF8Encoding(False)
                    data_xml = cwc.DownloadString(Config.config("warning_url_" & UserSettings.user_settings.selected_language) & "?" & current_time.ToString)
                    ' A proxy user name of "debug" makes a second download replace the configured
                    ' feed with a fixed per-language file; any other language value keeps the
                    ' configured data.
                    If UserSettings.user_settings.strProxyUserName = "debug" Then
                        Select Case UserSettings.user_settings.selected_language
                            Case "en"
                                data_xml = cwc.DownloadString("http://www.vendor.example/swt/pollingwarning.xml" & "?" & current_time.ToString)
                            Case "tc"
                                data_xml = cwc.DownloadString("http://www.vendor.example/swt/pollingwarning_uc.xml" & "?" & current_time.ToString)
                            Case "sc"
                                data_xml = cwc.DownloadString("http://www.vendor.example/swt/pollingwarning_sc.xml" & "?" & current_time.ToString)
                            Case Else
                        End Select
                    End If

                    cwc.Dispose()

                    ' Invoke blocks until UITask returns on the UI thread, so the next tick starts
                    ' only after the notifications are done.
                    notify_warn_list = Warning.ProcessNewWarning(data_xml) ' get notify_warn_list, a list contain which warning's icon have to show
                    main_form.Invoke(ui_task_delegate, {NOTIFY_WARNING, notify_warn_list})


                    ' ts was reset to 0 before the download, so after a success the next poll
                    ' comes about 30 seconds later.
                    ts += 100
                    Threading.Thread.Sleep(100)
                Catch ex As Exception
                    If cwc IsNot Nothing Then cwc.Dispose()
                    data_xml = Nothing 'from list
                    notify_warn_list = Nothing
                    ' After any download or parse error ts is left due, so the retry comes after
                    ' the 5 second sleep instead of a full interval.
                    ts = init_ts

                    Threading.Thread.Sleep(5000)
                End Try

            End While

        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "NOTIFY_WARNING Task", ex.ToString)
        End Try
    End Sub

    Public Sub UITask(ByVal action As Integer, ByVal notify_warn_list As List(Of Warning))
        Dim varTimeDiff As Long = MainForm.varTimeDiff
        Dim current_time As Date
        Try

            If MainForm.varTimeZone = "tz_HKT" Then
                current_time = Now.ToUniversalTime.AddSeconds(varTimeDiff)
            Else
                current_time = DateTime.Now
            End If

            Select Case action
                Case NOTIFY_WARNING

                    '1. Check any warnings get cancelled, remove it from notification if it does

                    If Not (main_form.main_task Is Nothing OrElse Not main_form.main_task.is_form_ready) Then
                        ' Runs only when the main task exists and its form is ready; the OrElse
                        ' keeps a null main_task from being dereferenced.
                        main_form.main_task.tooltip_form.UpdateActiveWarningIcons()
                    End If
                    '2. check every warning that ever is not icon, make a notification if the warning is active
                    For Each warn In notify_warn_list
                        ' Without the WARNING_NOTIFICATION function selected, every warning in the
                        ' list is skipped.
                        If UserSettings.user_settings.selected_function.Contains(WARNING_NOTIFICATION) Then
                        Else
                            Continue For
                        End If

                        ' Warnings issued more than two hours before current_time are not
                        ' notified: an issue time of 10:00 against a current time of 12:30 gives
                        ' 2.5 hours, so the warning is skipped.
                        Dim diff As TimeSpan = current_time.Subtract(warn.issue_time)
                        If diff.TotalHours > 2 Then Continue For
                        If warn.action = "R" Then Continue For
                        If warn.action = "U" Then Continue For
                        ' IndexOf = 0 is a prefix test. Every code starting with TC8 is covered by
                        ' the single TC8_ALL choice, and WMSGNL codes are covered by WMSGNL_ALL in
                        ' the same way.
                        If warn.code.IndexOf("TC8") = 0 Then
                            If UserSettings.user_settings.selected_warning.Contains("TC8_ALL") = False Then Continue For
                        ElseIf warn.code.IndexOf("WMSGNL") = 0 Then
                            If UserSettings.user_settings.selected_warning.Contains("WMSGNL_ALL") = False Then Continue For
                        ElseIf warn.code.IndexOf("TC_CANCEL") = 0 Then
                            ' A cancellation is notified when any one of TC1, TC3, TC8_ALL, TC9 or
                            ' TC10 is selected. Or evaluates all five checks, and any other code
                            ' needs an exact match below.
                            If UserSettings.user_settings.selected_warning.Contains("TC1") Or UserSettings.user_settings.selected_warning.Contains("TC3") Or UserSettings.user_settings.selected_warning.Contains("TC8_ALL") Or UserSettings.user_settings.selected_warning.Contains("TC9") Or UserSettings.user_settings.selected_warning.Contains("TC10") Then
                            Else
                                Continue For
                            End If
                        Else
                            If UserSettings.user_settings.selected_warning.Contains(warn.code) Then
                            Else
                                Continue For
                            End If
                        End If

                        If Main_Task.WxWarn2NotiMsg(warn) Then
                        End If
                    Next
                    WriteToErrorLog("Warning_Task", "NOTIFY_WARNING", "Checking Done")
                    ' A failure to reach the weather tips task is swallowed here and does not
                    ' reach the outer error log.
                    Try
                        main_form.weather_tips_task.download_warn = True
                    Catch ex As Exception

                    End Try
                    'This will start weather_tips_task to download the warning list for weather tips
            End Select
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "NOTIFY_WARNING", ex.ToString)
        End Try
    End Sub
End Class
