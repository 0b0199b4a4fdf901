' Polls a special weather tips feed on a background thread and hands the results to the UI thread
' for notification. Task counts elapsed milliseconds in 100 ms sleeps until the user's refresh
' interval is reached. It then downloads the feed for the selected language, parses it with
' SpecialWeatherTips.ProcessNewSWT and runs UITask through the main form's Invoke. UITask drops
' tips the user has not chosen or that are more than two hours old, passes the rest to
' Main_Task.WxTips2NotiMsg, and then sets the weather tips task's download_swt flag. StartTask
' must run first, and StopTask only sets a flag that the loop checks on each pass.
Imports System.Threading

Public Class SpecialWeatherTips_Task

    Public Const NOTIFY_SWT As Integer = 1

    Private main_task As Main_Task

    Private t As Thread
    ''' <summary>
    ''' Read by the worker at the top of every pass, so the thread ends at its next loop check after
    ''' StopTask sets it.
    ''' </summary>
    Private is_stop As Boolean = False

    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal notify_swt_list As List(Of SpecialWeatherTips))
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)

    Public Sub New(ByVal main_task As Main_Task)
        Me.main_task = main_task
    End Sub

    Public Sub StartTask()
        Try
            Me.t = New Thread(AddressOf Task)
            Me.t.Start()
            Helper.WriteToErrorLog("SpecialWeatherTips_Task", "Start Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("SpecialWeatherTips_Task", "Start Task Error", ex.ToString())
        End Try
    End Sub

    Public Sub StopTask()
        Try
            Me.is_stop = True
            Helper.WriteToErrorLog("SpecialWeatherTips_Task", "Stop Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("SpecialWeatherTips_Task", "Stop Task Error", ex.ToString())
        End Try
    End Sub

    Public Sub Task()
        ' Starting the counter at the full interval makes the first pass fetch at once instead of
        ' waiting a whole interval.
        Dim current_time As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
        Try
            While True
                If Me.is_stop Then
                    Exit While
                End If
                ' Reread on every pass so a changed refresh interval takes effect without a
                ' restart; e.g. 5 minutes gives 300000 ms, which is about 3000 passes of 100 ms.
                Dim new_time As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
                If current_time < new_time Then
                    current_time += 100
                    Threading.Thread.Sleep(100)
                Else
                    current_time = 0
                    ' When offline, the count is kept due, so the next try comes as soon as the
                    ' network is back.
                    If Not Common.is_online Then
                        current_time = new_time
                        Threading.Thread.Sleep(100)
                    Else
                        'wait for main_form ready
                        If Not Me.main_task.is_form_ready Then
                            ' Stays due until the main form reports ready, so nothing is invoked
                            ' on it before then.
                            current_time = new_time
                            Threading.Thread.Sleep(100)
                        Else
                            'Begin Task
                            Try
                                Dim client As New CustomWebClient

                                client.Encoding = New System.Text.UTF8Encoding(False)
                                Dim response As String = client.DownloadString(Config.config("swt_url_" & UserSettings.user_settings.selected_language))
                                client.Dispose()
                                Dim notify_swt_list As List(Of SpecialWeatherTips) = SpecialWeatherTips.ProcessNewSWT(response)
                                ' Invoke runs UITask on the UI thread and blocks this worker until
                                ' it returns, since UITask works with the main form.
                                Common.main_form.Invoke(ui_task_delegate, NOTIFY_SWT, notify_swt_list)
                                'read completed, sleep for next read
                                current_time += 100
                                Threading.Thread.Sleep(100)
                            Catch err As Exception
                                ' A failed download or parse keeps the counter due and waits 5
                                ' seconds, so retries come every 5 seconds until one succeeds.
                                current_time = new_time
                                Threading.Thread.Sleep(5000)
                                Helper.WriteToErrorLog("Error", "SpecialWeatherTips_Task Retrying", err.ToString())
                            End Try
                        End If
                    End If
                End If
            End While
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SpecialWeatherTips Task", ex.ToString())
        End Try
    End Sub

    Public Sub UITask(ByVal action As Integer, ByVal notify_swt_list As List(Of SpecialWeatherTips))
        Try
            Dim sub_time As Long = MainForm.varTimeDiff

            Dim current_dt As Date
            ' For HKT the clock is UTC shifted by varTimeDiff seconds; otherwise local time is
            ' used, and tips are aged against this time.
            If MainForm.varTimeZone = "tz_HKT" Then
                current_dt = Now.ToUniversalTime.AddSeconds(sub_time)
            Else
                current_dt = DateTime.Now
            End If

            Select Case action
                Case NOTIFY_SWT
                    For Each swt In notify_swt_list
                        ' AndAlso binds tighter than OrElse, so a tip is skipped when special
                        ' weather tips are turned off, or when it is Pre8 while warning
                        ' notifications with TCPRE8UP are selected.
                        If Not UserSettings.user_settings.selected_function.Contains(SPECIAL_WEATHER_TIPS) OrElse swt.code = "Pre8" AndAlso UserSettings.user_settings.selected_function.Contains(WARNING_NOTIFICATION) AndAlso UserSettings.user_settings.selected_warning.Contains("TCPRE8UP") Then
                            Continue For
                        End If

                        'limit popup window when issue time<2hr
                        If current_dt.Subtract(swt.issue_time.Value).TotalHours > 2 Then
                            Continue For
                        End If

                        Main_Task.WxTips2NotiMsg(swt)

                    Next
                    Helper.WriteToErrorLog("SpecialWeatherTips_Task", "NOTIFY_SWT", "Checking Done")
                    Try
                        ' Any error while setting the flag is ignored, so it never reaches the
                        ' outer handler's log.
                        Common.main_form.weather_tips_task.download_swt = True
                    Catch ex As Exception

                    End Try
            End Select

        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SpecialWeatherTips Task", ex.ToString())
        End Try
    End Sub

End Class
