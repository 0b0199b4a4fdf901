''' <summary>
''' Runs the tray app's background refresh and its popups. StartTask starts a worker thread on Task,
''' which counts up to the refresh interval, downloads the station, forecast, UV and rainfall feeds,
''' and processes them. It passes each stage to UITask on the UI thread through main_form.Invoke
''' with one of the action constants. Hover and click handlers on the tray icon show info_tooltips
''' and tooltip_form, and a 50 ms Threading.Timer hides the tooltip once the cursor leaves it. The
''' shared members keep a capped notification list, which the three *2NotiMsg functions fill before
''' calling noti_ctr_open.
''' </summary>
Public Class Main_Task

    ''' <summary>
    ''' Shared list of NotificationMsg entries. Each add caps it at notificaiton_show entries,
    ''' dropping the oldest at index 0, and a setting of 0 means no cap.
    ''' </summary>
    Public Shared Notification_message_List As Collections.ArrayList = New Collections.ArrayList
    ''' <summary>
    ''' Becomes True whenever the notification center form is shown. While it is True, noti_ctr_open
    ''' ignores the pop-up settings, and later openings place the form at ptNotiCtr instead of
    ''' centering it.
    ''' </summary>
    Public Shared blnNoti As Boolean = False
    ''' <summary>
    ''' Ticks every 1000 ms once started by noti_ctr_open, and each tick flips new_msg_icon between
    ''' two images.
    ''' </summary>
    Public Shared tmrNoti As Timer = New Timer
    ''' <summary>
    ''' Current blink phase, toggled on each tmrNoti tick.
    ''' </summary>
    Public Shared blnflashNoti As Boolean = False

    ''' <summary>
    ''' One player for the alert_long resource, shared by every notification path.
    ''' </summary>
    Private Shared sound_player As New Media.SoundPlayer(My.Resources.alert_long)

    'Not Used in Version rel 3.1.0.0
    Public Shared notiMsg As NotificationMsg = New NotificationMsg
    Public Shared rn As RainfallNowcast = New RainfallNowcast

    'used in TodayWeather_Form timer_sun_position
    Public notify_icon As NotifyIcon
    ''' <summary>
    ''' Detailed popup shown by a left click on the tray icon, hidden again by HideToolTipForm.
    ''' </summary>
    Public tooltip_form As Main_ToolTip_Form
    Public replace_tooltip_form As Main_ToolTip_Form
    ''' <summary>
    ''' Created without a due time, so it stays idle until a handler calls Change(0, 50). Change(-1,
    ''' -1) stops it again.
    ''' </summary>
    Private timer As Threading.Timer

    ''' <summary>
    ''' Action codes that Task passes to UITask through ui_task_delegate.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4

    'new icon
    Public info_tooltips As Info_Tooltips

    Public Shared new_msg_icon As NotifyIcon
    ''' <summary>
    ''' Worker thread that runs Task, created by StartTask.
    ''' </summary>
    Private t As Threading.Thread
    ''' <summary>
    ''' Set by StopTask. Task, TimerCallback, MouseEventHandler and HideToolTipForm all check it and
    ''' stop working once it is True.
    ''' </summary>
    Private is_stop As Boolean
    ''' <summary>
    ''' Set by ResetTask and cleared by Task, which then forces an immediate download.
    ''' </summary>
    Private is_reset As Boolean
    ''' <summary>
    ''' Cursor position saved when a popup is shown. HideToolTipForm does nothing until the cursor
    ''' has moved from this point.
    ''' </summary>
    Private last_mouse_pos As System.Drawing.Point
    ''' <summary>
    ''' False until Task has finished its first successful download and hooked up the tray-icon
    ''' mouse handlers.
    ''' </summary>
    Public is_form_ready As Boolean
    ''' <summary>
    ''' While True, the tooltip form stays where it is and is never auto-hidden.
    ''' </summary>
    Public is_pin As Boolean = False

    'popup notification
    Public Shared popNoti As Notification_Center_Form
    ''' <summary>
    ''' Position used when the notification center is reopened after it has already been shown once.
    ''' </summary>
    Public Shared ptNotiCtr As Point

    ''' <summary>
    ''' Records the notification center position for later openings by noti_ctr_open and
    ''' msgIconClick.
    ''' </summary>
    Public Shared Sub setNotiPop(ByVal x As Integer, ByVal y As Integer)
        ptNotiCtr = New Point(x, y)
    End Sub

    ''' <summary>
    ''' Must run on the UI thread, because it creates both popup forms and the hidden blinking
    ''' message icon. A click on that icon opens the notification center through msgIconClick.
    ''' </summary>
    Public Sub New(ByVal main_icon As NotifyIcon)
        notify_icon = main_icon
        tooltip_form = New Main_ToolTip_Form
        'new icon
        info_tooltips = New Info_Tooltips
        ' Threading.Timer callbacks run on pool threads, so TimerCallback only marshals
        ' HideToolTipForm onto main_form.
        timer = New Threading.Timer(AddressOf TimerCallback)
        is_stop = False
        is_reset = False
        is_form_ready = False
        'new for the msg icon
        new_msg_icon = New NotifyIcon
        new_msg_icon.Icon = My.Resources.noti_msg
        new_msg_icon.Text = Translate.translate("title_noti")
        tmrNoti.Interval = 1000
        AddHandler tmrNoti.Tick, AddressOf tmrNotiTick
        new_msg_icon.Visible = False
        AddHandler new_msg_icon.MouseClick, AddressOf msgIconClick

    End Sub

    Public Sub StartTask()
        Try
            ' Task blocks in Sleep and in synchronous downloads, so it runs on its own thread to
            ' keep the UI responsive.
            t = New Threading.Thread(AddressOf Task)
            t.Start()
            WriteToErrorLog("Main_Task", "StartTask", "")
        Catch ex As Exception
            WriteToErrorLog("Main_Task", "StartTask Error", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Task checks is_stop only at the top of each loop pass, so the worker ends within about a
    ''' second, or after an in-progress download finishes.
    ''' </summary>
    Public Sub StopTask()
        Try
            is_stop = True
            ' Stops the hide poll so TimerCallback no longer invokes onto forms that are being
            ' closed.
            timer.Change(-1, -1)
            If Not tooltip_form Is Nothing Then
                tooltip_form.Close()
            End If
            If Not info_tooltips Is Nothing Then
                info_tooltips.Close()
            End If
            WriteToErrorLog("Main_Task", "StopTask", "")
        Catch ex As Exception
            WriteToErrorLog("Main_Task", "StopTask Error", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Task picks this flag up at its next loop pass, which is within about one second.
    ''' </summary>
    Public Sub ResetTask()
        is_reset = True
    End Sub

    Public Sub Task()
        ' Starting the counter at the full interval makes the first loop pass download straight
        ' away.
        Dim second As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
        Dim refresh_interval As Integer
        Dim aws_data_manned As String
        Dim aws_data_auto As String
        Dim aws_data_auto_mk As String
        Dim aws_data_auto_aws As String
        Dim aws_data_auto_mkk As String
        Dim aws_station_set() As String
        Dim aws_data_downloaded As Dictionary(Of String, String)
        Dim today_forecast_temp As String
        Dim forecat_mid_temp As String
        Dim forecat_mid As String

        Dim local_weather_forecast_data As String
        Dim aws_rainfall_data As String
        Dim rainfall_data As String
        Dim uv_data As String

        Try
            While (True)
                'to verify if the main form is stop, if not continue, else break
                If is_stop Then
                    Exit While
                End If

                'to reset the second counter to force retrive aws data
                If is_reset Then
                    is_reset = False
                    second = UserSettings.user_settings.refresh_interval * 1000 * 60
                End If
                'get the refresh_interval
                refresh_interval = (UserSettings.user_settings.refresh_interval * 1000 * 60)
                'if current second < refresh_interval then, sleep 1 second.
                If second < refresh_interval Then
                    second += 1000
                    Threading.Thread.Sleep(1000)
                Else
                    'if second >= refresh_interval
                    second = 0
                    'verify if network is online
                    If Not is_online Then
                        ' Kept due, so the download runs as soon as the network is back.
                        second = refresh_interval
                        Threading.Thread.Sleep(1000)
                    Else
                        Try
                            'start downlaod data
                            'notify data download start
                            main_form.Invoke(ui_task_delegate, Main_Task.DOWNLOADING, Nothing, Nothing)
                            WriteToErrorLog("Main_Task", "Task", "DOWNLOADING")
                            ' Every feed below uses this UTF-8 client without a BOM. Any download
                            ' error jumps to the Catch below, which retries.
                            Dim web_client As CustomWebClient = New CustomWebClient
                            web_client.Encoding = New System.Text.UTF8Encoding(False)

                            'MANNED
                            Dim region_location = UserLocation.location_list(UserSettings.user_settings.selected_region)
                            ' The station codes are looked up after LocateAWSStation has run for
                            ' the selected region's coordinates. Indexes 0 to 4 of station_codes
                            ' are used below.
                            LocateAWSStation(region_location.lat, region_location.lon)
                            Dim station_codes = aws_mapping(aws_key)
                            ' Per-refresh cache keyed by station code, so a code repeated among
                            ' indexes 0 to 4 is downloaded only once. For example, if codes(2)
                            ' equals codes(0), the manned text is reused for the mkk value.
                            aws_data_downloaded = New Dictionary(Of String, String)
                            aws_data_manned = web_client.DownloadString(Config.config("aws_data_url") + station_codes(0))
                            ' Strips a leading U+FEFF byte order mark. An empty response makes
                            ' Chars(0) throw, which lands in the retry Catch.
                            If Convert.ToInt32(aws_data_manned.Chars(0)) = 65279 Then
                                aws_data_manned = aws_data_manned.Remove(0, 1)
                            End If

                            ' No ContainsKey check is needed here, because the dictionary was just
                            ' created empty.
                            aws_data_downloaded.Add(station_codes(0), aws_data_manned)

                            'AUTO
                            If aws_data_downloaded.ContainsKey(station_codes(1)) Then
                                aws_data_auto = aws_data_downloaded(station_codes(1))
                            Else
                                aws_data_auto = web_client.DownloadString(Config.config("aws_data_url") + station_codes(1))
                                If Convert.ToInt32(aws_data_auto.Chars(0)) = 65279 Then
                                    aws_data_auto = aws_data_auto.Remove(0, 1)
                                End If
                                aws_data_downloaded.Add(station_codes(1), aws_data_auto)
                            End If

                            If aws_data_downloaded.ContainsKey(station_codes(2)) Then
                                aws_data_auto_mkk = aws_data_downloaded(station_codes(2))
                            Else
                                aws_data_auto_mkk = web_client.DownloadString(Config.config("aws_data_url") + station_codes(2))
                                If Convert.ToInt32(aws_data_auto_mkk.Chars(0)) = 65279 Then
                                    aws_data_auto_mkk = aws_data_auto_mkk.Remove(0, 1)
                                End If
                                aws_data_downloaded.Add(station_codes(2), aws_data_auto_mkk)
                            End If

                            If aws_data_downloaded.ContainsKey(station_codes(3)) Then
                                aws_data_auto_mk = aws_data_downloaded(station_codes(3))
                            Else
                                aws_data_auto_mk = web_client.DownloadString(Config.config("aws_data_url") + station_codes(3))
                                If Convert.ToInt32(aws_data_auto_mk.Chars(0)) = 65279 Then
                                    aws_data_auto_mk = aws_data_auto_mk.Remove(0, 1)
                                End If
                                aws_data_downloaded.Add(station_codes(3), aws_data_auto_mk)
                            End If

                            If aws_data_downloaded.ContainsKey(station_codes(4)) Then
                                aws_data_auto_aws = aws_data_downloaded(station_codes(4))
                            Else
                                aws_data_auto_aws = web_client.DownloadString(Config.config("aws_data_url") + station_codes(4))
                                If Convert.ToInt32(aws_data_auto_aws.Chars(0)) = 65279 Then
                                    aws_data_auto_aws = aws_data_auto_aws.Remove(0, 1)
                                End If
                                aws_data_downloaded.Add(station_codes(4), aws_data_auto_aws)
                            End If

                            ' All five feeds are passed in a fixed order, so the argument order
                            ' must match MergeAWSData's parameters.
                            aws_rainfall_data = MergeAWSData(aws_data_manned, aws_data_auto, aws_data_auto_mkk, aws_data_auto_mk, aws_data_auto_aws)

                            'DORTETO
                            aws_station_set = Config.config("default_aws_station_list").Split(",")
                            today_forecast_temp = web_client.DownloadString(Config.config("aws_data_url") + aws_station_set(0))
                            If Convert.ToInt32(today_forecast_temp.Chars(0)) = 65279 Then
                                today_forecast_temp = today_forecast_temp.Remove(0, 1)
                            End If
                            forecat_mid = web_client.DownloadString(Config.config("aws_data_url") + aws_station_set(1))
                            If Convert.ToInt32(forecat_mid.Chars(0)) = 65279 Then
                                forecat_mid = forecat_mid.Remove(0, 1)
                            End If
                            forecat_mid_temp = web_client.DownloadString(Config.config("aws_data_url") + aws_station_set(2))
                            If Convert.ToInt32(forecat_mid_temp.Chars(0)) = 65279 Then
                                forecat_mid_temp = forecat_mid_temp.Remove(0, 1)
                            End If


                            ' The language setting becomes part of the config key, so "en" reads
                            ' "uv_data_url_en".
                            uv_data = web_client.DownloadString(Config.config("uv_data_url_" + UserSettings.user_settings.selected_language))
                            rainfall_data = web_client.DownloadString(Config.config("rainfall_data_url"))
                            local_weather_forecast_data = web_client.DownloadString(Config.config("local_weather_forecast_url_" + UserSettings.user_settings.selected_language))
                            web_client.Dispose()
                            'notify data download completed
                            main_form.Invoke(ui_task_delegate, Main_Task.DOWNLOAD_COMPLETE, Nothing, Nothing)
                            'process the datad download
                            Dim today_weather As TodayWeather = TodayWeather.ProcessData(ij_key, aws_rainfall_data,
                                                            today_forecast_temp, forecat_mid_temp, forecat_mid, uv_data,
                                                            rainfall_data)
                            Dim local_weather_forecast As LocalWeatherForecast = LocalWeatherForecast.ProcessData(local_weather_forecast_data)
                            'if the tooltip form is not yet finish init the dataaccessexception
                            If Not is_form_ready Then
                                main_form.Invoke(ui_task_delegate, Main_Task.PREPARE_TOOLTIP_FORM, Nothing, Nothing)
                                is_form_ready = True
                            End If
                            main_form.Invoke(ui_task_delegate, Main_Task.UPDATE_FORM, today_weather, local_weather_forecast)
                            WriteToErrorLog("Main_Task", "Task", "UPDATE_FORM")
                            'This is a debug line
                            second += 100
                            Threading.Thread.Sleep(100)
                        Catch ex As Exception
                            ' Any failure in download or processing shows the error icon and sets
                            ' the counter to the full interval. After the 5-second sleep, the next
                            ' pass retries instead of waiting a whole interval.
                            notify_icon.Icon = My.Resources.dorteto_error
                            second = refresh_interval
                            Threading.Thread.Sleep(5000)
                            WriteToErrorLog("Error", "Main_Task Retrying", ex.ToString)
                        End Try
                    End If
                End If
            End While
        Catch ex As Exception
            ' Reached only by an exception outside the inner Try. The loop and the worker thread
            ' then end, and no further refreshes happen.
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    'Delegate function declare
    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal today_weather As TodayWeather, ByVal local_weather_forecast As LocalWeatherForecast)
    Public ui_task_delegate As UITaskDelegate = AddressOf UITask
    ''' <summary>
    ''' Always runs on the UI thread, through main_form.Invoke from Task.
    ''' </summary>
    Public Sub UITask(ByVal action As Integer, ByVal today_weather As TodayWeather, ByVal local_weather_forecast As LocalWeatherForecast)
        Try
            Select Case action
                Case PREPARE_TOOLTIP_FORM
                    ' Runs once per Task run, because Task sets is_form_ready right after this
                    ' action.
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    tooltip_form.UpdateContent(today_weather, local_weather_forecast)
                    info_tooltips.UpdateInfoContent(today_weather, local_weather_forecast)
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("app_name") + " " +
                        Application.ProductVersion.Substring(0, 5)
                    notify_icon.Icon = My.Resources.dorteto_online
                    WriteToErrorLog("Main_Task", "Task", "DOWNLOAD_COMPLETE")
            End Select
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    Delegate Sub HideToolTipFormDelegate()
    Public hide_tooltip_form_delegate As HideToolTipFormDelegate = AddressOf HideToolTipForm
    ''' <summary>
    ''' Fires every 50 ms while the hide poll is running.
    ''' </summary>
    Private Sub TimerCallback(ByVal state As Object)
        Try
            If is_stop Then Exit Sub
            main_form.Invoke(hide_tooltip_form_delegate)
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Left click only. The first click opens the tooltip form and starts the hide poll. A click
    ''' while it is already open raises it, marks it top-most and sets Main_ToolTip_Form.blnTop.
    ''' Other buttons do nothing here.
    ''' </summary>
    Public Sub MouseEventClickHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left AndAlso tooltip_form.Visible = False Then
                info_tooltips.Visible = False
                info_tooltips.Hide()
                tooltip_form.Show()
                'new
                last_mouse_pos = Cursor.Position
                timer.Change(0, 50)
            ElseIf e.Button = System.Windows.Forms.MouseButtons.Left AndAlso tooltip_form.Visible = True Then
                info_tooltips.Visible = False
                info_tooltips.Hide()
                tooltip_form.TopMost = True
                tooltip_form.BringToFront()
                tooltip_form.pbx_sendback.Image = My.Resources.send2back
                'new
                Main_ToolTip_Form.blnTop = True
            End If
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tray-icon MouseMove. It shows the compact info popup unless the cms_main menu is open, then
    ''' repositions both popups near the cursor unless the tooltip is pinned.
    ''' </summary>
    Private Sub MouseEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If is_stop Then Exit Sub
            'change to the new info form
            If is_form_ready And Not MainForm.cms_main.Visible Then
                info_tooltips.Visible = True
                info_tooltips.Show()
                info_tooltips.show_timer.Start()
                info_tooltips.TopMost = True
                last_mouse_pos = Cursor.Position
                timer.Change(0, 50)
            Else
                info_tooltips.Hide()
                last_mouse_pos = Cursor.Position
            End If


            If is_pin Then
                Exit Sub
            Else
                ' The form's bottom edge is aligned with the bottom of the primary working area.
                Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height _
                        - tooltip_form.Size.Height
                Dim x As Integer = Cursor.Position.X - 10
                Dim x2 As Integer = x + tooltip_form.Size.Width
                ' Clamps the form at the right edge. With a 1920 px working width, a 300 px form
                ' and the cursor at 1800, x starts at 1790, x2 is 2090, so x becomes 1620.
                If x2 > Screen.PrimaryScreen.WorkingArea.Width Then _
                    x = Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width


                tooltip_form.Location = New Point(x, y)
                tooltip_form.Invalidate()

                'topic
                Dim y2 As Integer = Screen.PrimaryScreen.WorkingArea.Height _
                        - info_tooltips.Size.Height
                Dim x3 As Integer = Cursor.Position.X - 10
                Dim x4 As Integer = x3 + info_tooltips.Size.Width
                If x4 > Screen.PrimaryScreen.WorkingArea.Width Then _
                   x3 = Screen.PrimaryScreen.WorkingArea.Width - info_tooltips.Size.Width


                ' Shifted left by its own width, so it opens to the left of the clamped point.
                ' With a 250 px width and the cursor at 1000, x3 is 990 and the form is placed at
                ' 740.
                info_tooltips.Location = New Point(x3 - info_tooltips.Size.Width, y2)
                info_tooltips.Invalidate()
            End If
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread from TimerCallback. It hides the tooltip form once the cursor has
    ''' moved off it, and stops the poll at that point.
    ''' </summary>
    Private Sub HideToolTipForm()
        Try
            If is_stop Then Exit Sub
            If is_pin Then Exit Sub
            If last_mouse_pos <> Cursor.Position Then
                'BoundsRectangle
                If Not tooltip_form Is Nothing AndAlso tooltip_form.Visible Then
                    Dim rctang As System.Drawing.Rectangle = tooltip_form.DesktopBounds
                    ' The hit test includes 2 px below the form's bottom edge, so a cursor resting
                    ' just under it still keeps it open.
                    If Cursor.Position.X >= tooltip_form.DesktopBounds.X AndAlso Cursor.Position.X <= tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width AndAlso Cursor.Position.Y >= tooltip_form.DesktopBounds.Y AndAlso Cursor.Position.Y <= tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2 Then
                        'do nothing
                    Else
                        timer.Change(-1, -1)
                        tooltip_form.Hide()
                    End If

                Else
                    tooltip_form.Hide()
                End If

            End If
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the pin and returns the new state. Pinning stops the hide poll, while unpinning
    ''' leaves it stopped until the next hover or click restarts it. An exception is swallowed and
    ''' the current state is returned.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        Try
            If Not is_pin Then
                is_pin = True
                timer.Change(-1, -1)
            Else
                is_pin = False
            End If
        Catch ex As Exception
        End Try
        Return is_pin
    End Function

    ''' <summary>
    ''' Applies is_pin to the form: pinned shows it and unpinned hides it, then the state is passed
    ''' on to the form's own UpdatePin.
    ''' </summary>
    Public Sub UpdatePin_Form()
        Try
            If is_pin Then
                tooltip_form.Visible = True
            Else
                tooltip_form.Visible = False
            End If
            tooltip_form.UpdatePin(is_pin)
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Turns a rainfall nowcast into a "rainfc" notification. It fills the lbl_message template's
    ''' [desc] and [location] placeholders in the selected language and replaces any earlier rainfc
    ''' entry. Returns False if any step throws.
    ''' </summary>
    Public Shared Function Rainfc2NotiMsg(ByVal rnfc As RainfallNowcast) As Boolean
        Try

            Dim rn As RainfallNowcast = New RainfallNowcast
            Dim notiMsg As NotificationMsg = New NotificationMsg
            Dim strMsg As String = Nothing
            Dim arrTime As Array
            rn = rnfc
            Dim tmTemp As Date
            WriteToErrorLog("Main_Task", "Rainfc2NotiMsg", "start")
            tmTemp = rn.time0
            arrTime = tmTemp.ToString("HH:mm").Split(":")
            If arrTime(1).ToString.Length = 1 Then
                arrTime(1) = "0" & arrTime(1).ToString
            End If
            arrTime(1) = (((CInt(arrTime(1)) / 5) * 5) Mod 60).ToString("00")
            'set noti msg by language

            If UserSettings.user_settings.selected_language = "en" Then
                If rn.desc_en = "Rain is coming" Then
                    ' For this description only, " at " is also replaced with " to " across the
                    ' whole filled-in message.
                    strMsg = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name).Replace(" at ", " to ")
                ElseIf rn.desc_en = "Rain at first" Then
                    rn.desc_en = "There will be rain at first"

                    strMsg = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                Else
                    strMsg = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                End If
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                ' strMsg is still Nothing here, so the concatenation yields just the filled
                ' template. For a language other than en, tc or sc, strMsg stays Nothing.
                strMsg = strMsg & Translate.translate("lbl_message").Replace("[desc]", rn.desc_tc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                strMsg = strMsg & Translate.translate("lbl_message").Replace("[desc]", rn.desc_sc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
            End If



            notiMsg.desc = strMsg
            notiMsg.icon = "rainfc"
            notiMsg.action = "FC"
            notiMsg.code = "rainfc"
            notiMsg.issue_time = rn.time0
            notiMsg.type = "rainfc"

            If Notification_message_List.Count > 0 Then

                ' Removes only the first rainfc entry found. Exit For is required, because
                ' continuing a For Each over an ArrayList after Remove throws
                ' InvalidOperationException.
                For Each objNotify In Notification_message_List
                    If objNotify.code = "rainfc" Then
                        Notification_message_List.Remove(objNotify)
                        Exit For
                    End If
                Next
            End If

            ' Cap rule: with notificaiton_show at 3 and three entries already listed, the new one
            ' is appended and the oldest at index 0 is dropped, leaving three.
            If Notification_message_List.Count < UserSettings.user_settings.notificaiton_show _
                Or UserSettings.user_settings.notificaiton_show = 0 Then
                Notification_message_List.Add(notiMsg)
            Else
                Notification_message_List.Add(notiMsg)
                Notification_message_List.RemoveAt(0)
            End If


            ' Uses the rainfall sound setting, while the other message types use
            ' notificaiton_sound.
            noti_ctr_open(UserSettings.user_settings.rainfall_sound, False, "rainfc")

            'clear variant
            rn = Nothing
            notiMsg = Nothing
            strMsg = Nothing
            tmTemp = Nothing
            arrTime = Nothing
            WriteToErrorLog("Main_Task", "Rainfc2NotiMsg", "end")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies a weather warning into a "wxwarn" notification. Nothing is de-duplicated, so the same
    ''' warning code can appear more than once.
    ''' </summary>
    Public Shared Function WxWarn2NotiMsg(ByVal warn As Warning) As Boolean
        Try
            Dim notiMsg As NotificationMsg = New NotificationMsg
            WriteToErrorLog("Main_Task", "WxWarn2NotiMsg", "start")
            notiMsg.desc = warn.desc
            notiMsg.icon = warn.icon
            notiMsg.action = warn.action
            notiMsg.code = warn.code
            notiMsg.issue_time = warn.issue_time
            notiMsg.type = "wxwarn"


            If Notification_message_List.Count < UserSettings.user_settings.notificaiton_show _
                Or UserSettings.user_settings.notificaiton_show = 0 Then
                Notification_message_List.Add(notiMsg)
            Else
                Notification_message_List.Add(notiMsg)
                Notification_message_List.RemoveAt(0)
            End If
            noti_ctr_open(UserSettings.user_settings.notificaiton_sound, False, "wxwarn")
            notiMsg = Nothing
            WriteToErrorLog("Main_Task", "WxWarn2NotiMsg", "end")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same flow as WxWarn2NotiMsg, but with the fixed icon "dorteto" and the type "wxtips". action
    ''' is left at the NotificationMsg default.
    ''' </summary>
    Public Shared Function WxTips2NotiMsg(ByVal notify_swt As SpecialWeatherTips) As Boolean
        Try
            Dim notiMsg As NotificationMsg = New NotificationMsg
            WriteToErrorLog("Main_Task", "WxTips2NotiMsg", "start")
            notiMsg.desc = notify_swt.desc
            notiMsg.icon = "dorteto"
            notiMsg.code = notify_swt.code
            notiMsg.issue_time = notify_swt.issue_time
            notiMsg.type = "wxtips"
            If Notification_message_List.Count < UserSettings.user_settings.notificaiton_show _
                Or UserSettings.user_settings.notificaiton_show = 0 Then
                Notification_message_List.Add(notiMsg)
            Else
                Notification_message_List.Add(notiMsg)
                Notification_message_List.RemoveAt(0)
            End If
            noti_ctr_open(UserSettings.user_settings.notificaiton_sound, False, "wxtips")
            notiMsg = Nothing
            WriteToErrorLog("Main_Task", "WxTips2NotiMsg", "end")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Trims text longer than Length and adds a "more" marker in the selected language. Text that
    ''' is Nothing or empty, or a Length of 3 or less, is returned unchanged.
    ''' </summary>
    Public Shared Function CutOffString(ByVal Text As String, ByVal Length As Integer) As String
        Dim result As String
        Try
            'if len is more than 3 chars
            result = Text
            If String.IsNullOrEmpty(Text) = False AndAlso Length > 3 Then
                'length of string  > requested sublength
                If Text.Length > Length Then
                    If UserSettings.user_settings.selected_language = "en" Then
                        ' Cuts at the last space at or before index Length - 9, so with the 9
                        ' characters of "...(more)" the result is at most Length. With no space
                        ' there, or with Length under 9, the call throws and the Catch returns the
                        ' text uncut.
                        result = Text.Substring(0, Text.LastIndexOf(" ", Length - 9)) & "...(more)"
                    Else
                        ' The suffix "...(更多)" is 7 characters long, so the result is exactly
                        ' Length. For example, Length 50 gives 43 characters plus the suffix. A
                        ' Length of 4 to 6 makes the count negative, so Substring throws and the
                        ' text comes back uncut.
                        result = Text.Substring(0, Length - 7) & "...(更多)"
                    End If

                End If
            End If
            'return 
            Return result
        Catch ex As Exception
            Return result
        End Try
    End Function

    Public Shared Sub tmrNotiTick()
        Try
            ' With a 1000 ms interval, the icon shows each image for one second, a two-second
            ' blink cycle.
            blnflashNoti = Not blnflashNoti

            If blnflashNoti = True Then
                new_msg_icon.Icon = My.Resources.noti_msg
            Else
                new_msg_icon.Icon = My.Resources.noti_msg_trans
            End If
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try

    End Sub
    Public Shared Sub NotiCenterClose()


    End Sub
    ''' <summary>
    ''' Opens or refreshes the notification center for msgtype ("rainfc" uses the rainfall settings,
    ''' anything else the general ones). If pop-ups are off for that type, the call is not forced
    ''' and the center has not been shown yet, it only blinks the tray message icon and plays the
    ''' alert if blnSound is set.
    ''' </summary>
    Public Shared Sub noti_ctr_open(ByVal blnSound As Boolean, ByVal blnForceOpen As Boolean, ByVal msgtype As String)
        Try
            GC.Collect()
            WriteToErrorLog("Main_Task", "noti_ctr_open", "Check Notification Start")

            If msgtype = "rainfc" Then
                If Not blnForceOpen Then
                    If Not UserSettings.user_settings.rainfall_pop And Not blnNoti Then
                        new_msg_icon.Visible = True
                        tmrNoti.Start()
                        If blnSound Then
                            ' SoundPlayer.Play plays once, asynchronously, so the caller does not
                            ' wait for the alert.
                            sound_player.Play()
                        End If

                        Exit Sub
                    End If
                End If
            Else

                If Not blnForceOpen Then
                    If Not UserSettings.user_settings.notificaiton_pop And Not blnNoti Then
                        new_msg_icon.Visible = True
                        tmrNoti.Start()
                        If blnSound Then
                            sound_player.Play()
                        End If
                        Exit Sub
                    End If
                End If
            End If
            ' Any existing center form is disposed before a new one is created, so at most one
            ' center form is open at a time.
            If Not IsNothing(popNoti) Then
                popNoti.Dispose()
                If Not IsNothing(popNoti) Then
                    popNoti = Nothing
                End If
            End If
            ' Once the center has been shown, later openings skip init and use the position stored
            ' by setNotiPop. The first opening calls init and centers on screen.
            If blnNoti Then

                popNoti = New Notification_Center_Form
                popNoti.StartPosition = FormStartPosition.Manual
                popNoti.Location = New Point(ptNotiCtr.X, ptNotiCtr.Y)
                blnNoti = True
                popNoti.TopMost = True
                popNoti.Show()
                If blnSound Then sound_player.Play()

            Else
                popNoti = New Notification_Center_Form
                popNoti.init()
                popNoti.StartPosition = FormStartPosition.CenterScreen
                blnNoti = True
                popNoti.TopMost = True
                popNoti.Show()
                If blnSound Then sound_player.Play()
            End If
            WriteToErrorLog("Main_Task", "noti_ctr_open", "Check Notification End")
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Click on the blinking message icon. It rebuilds the center form the same way noti_ctr_open
    ''' does, but ignores the pop-up settings and plays no sound.
    ''' </summary>
    Public Shared Sub msgIconClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If Not IsNothing(popNoti) Then
                popNoti.Dispose()
            End If

            If blnNoti Then
                popNoti = New Notification_Center_Form
                popNoti.StartPosition = FormStartPosition.Manual
                popNoti.Location = New Point(ptNotiCtr.X, ptNotiCtr.Y)
                blnNoti = True
                popNoti.TopMost = True
                popNoti.Show()
            Else
                popNoti = New Notification_Center_Form
                popNoti.init()
                popNoti.StartPosition = FormStartPosition.CenterScreen
                blnNoti = True
                popNoti.TopMost = True
                popNoti.Show()
            End If
        Catch ex As Exception
            WriteToErrorLog("Error", "Main_Task", ex.ToString)
        End Try
    End Sub
End Class
