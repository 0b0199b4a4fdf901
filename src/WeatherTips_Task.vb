''' <summary>
''' Runs a tray icon whose pop-up form shows special weather tips, warning descriptions and a
''' multi-day forecast. A worker thread started by StartTask ticks every 100 ms. On each tick it
''' serves the download_swt and download_warn flags set from outside, and once a full refresh
''' interval has passed it downloads and parses the forecast. All UI work goes through
''' main_form.Invoke into UITask, chosen by the action constants. On the UI thread, mouse handlers
''' on the icon show and place the form, a 50 ms Threading.Timer invokes HideToolTipForm to hide it
''' once the cursor leaves, and the context menu pin stops that auto-hide.
''' </summary>
Public Class WeatherTips_Task
    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal swt As List(Of SpecialWeatherTips), ByVal warn_list As List(Of Warning), ByVal n_days_forecast As DayForecastModels)
    Public Delegate Sub HideToolTipFormDelegate()
    Public notify_icon As NotifyIcon
    Private cms_pin As ContextMenuStrip
    Public Shared lock As New Object
    Public tooltip_form As WeatherTips_ToolTip_Form
    Public replace_tooltip_form As WeatherTips_ToolTip_Form
    Private timer As Threading.Timer
    Private t As Threading.Thread
    Private is_stop As Boolean = False
    Private last_mouse_pos As Point
    ''' <summary>
    ''' Checked and set by Task, SWT_Task and Warn_Task, which run one after another on the worker
    ''' thread. As a result, PREPARE_TOOLTIP_FORM and its handler attachment happen once.
    ''' </summary>
    Public is_form_ready As Boolean = False
    Public is_pin As Boolean = False
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)
    Public hide_tooltip_form_delegate As New HideToolTipFormDelegate(AddressOf HideToolTipForm)

    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4

    Sub New()
        cms_pin = New ContextMenuStrip()
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, AddressOf tsm_Click)

        notify_icon = New NotifyIcon
        notify_icon.Icon = My.Resources.Resources.mainmenu_precaution_btn2
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True

        tooltip_form = New WeatherTips_ToolTip_Form
        ' The single-argument Threading.Timer constructor leaves the timer idle until Change(0,
        ' 50) arms it.
        timer = New Threading.Timer(AddressOf TimerCallback)
    End Sub

    Public Sub StartTask()
        Try
            t = New Threading.Thread(AddressOf Task)
            t.Start()

            WriteToErrorLog("WeatherTips_Task", "Start Task", "")
        Catch ex As Exception
            WriteToErrorLog("WeatherTips_Task", "Start Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub StopTask()
        Try
            is_stop = True
            ' Change(-1, -1) disarms the timer so no further hide calls are queued. The worker
            ' thread exits at its next tick after seeing is_stop.
            timer.Change(-1, -1)

            If notify_icon IsNot Nothing Then notify_icon.Visible = False
            If tooltip_form IsNot Nothing Then tooltip_form.Close()

            WriteToErrorLog("WeatherTips_Task", "Stop Task", "")
        Catch ex As Exception
            WriteToErrorLog("WeatherTips_Task", "Stop Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub Task()
        Try
            ' Starting ts at the full interval makes the first tick download the forecast at once.
            ' With refresh_interval 10, init_ts is 600000, so later downloads come about every ten
            ' minutes of 100 ms ticks; with 0, every tick is due.
            Dim ts As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
            Dim init_ts As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
            Dim cwc As New CustomWebClient
            Dim ns As New SevenDaysForecast
            Dim n_days_forecast As New DayForecastModels
            Dim xml_contents As String

            While (True)
                If is_stop Then Exit While

                Try
                    ' Both flag checks run on every tick, before the interval test, so work
                    ' requested by another task is picked up within about 100 ms.
                    SWT_Task()
                    Warn_Task()

                    If Not (ts >= init_ts) Then
                        ts += 100
                        Threading.Thread.Sleep(100)
                        Continue While
                    End If
                    ts = 0

                    ' While offline ts is kept due, so the next try comes as soon as the network
                    ' is back.
                    If Not is_online Then
                        ts = init_ts
                        Threading.Thread.Sleep(100)
                        Continue While
                    End If

                    ' The tray text shows the loading label during the download and returns to the
                    ' normal label only once a download completes.
                    main_form.Invoke(ui_task_delegate, {DOWNLOADING, Nothing, Nothing, Nothing})

                    cwc.Encoding = New System.Text.UTF8Encoding(False)
                    xml_contents = cwc.DownloadString(Config.config("9_days_forecast_url_" + UserSettings.user_settings.selected_language))
                    cwc.Dispose()

                    main_form.Invoke(ui_task_delegate, {DOWNLOAD_COMPLETE, Nothing, Nothing, Nothing})
                    n_days_forecast = NDayForecastDataSource.ProcessData(xml_contents)

                    ' Attaching the mouse handlers waits for the first successful forecast
                    ' download unless SWT_Task or Warn_Task got there first.
                    If is_form_ready = False Then
                        main_form.Invoke(ui_task_delegate, {PREPARE_TOOLTIP_FORM, Nothing, Nothing, Nothing})
                        is_form_ready = True
                    End If

                    main_form.Invoke(ui_task_delegate, {UPDATE_FORM, Nothing, Nothing, n_days_forecast})

                    ts += 100
                    Threading.Thread.Sleep(100)
                Catch ex As Exception
                    ' A failed download or parse leaves ts due, so the next try comes after the 5
                    ' second sleep.
                    ts = init_ts
                    Threading.Thread.Sleep(5000)
                End Try
            End While

        Catch ex As Exception

            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    Public Sub SWT_Task()
        Try
            If Not download_swt Then Exit Sub
            ' The flag is cleared before the work, so a request that arrives meanwhile runs again
            ' on the next tick.
            download_swt = False

            If is_form_ready = False Then
                main_form.Invoke(ui_task_delegate, {PREPARE_TOOLTIP_FORM, Nothing, Nothing, Nothing})
                is_form_ready = True
            End If

            ' The dictionary values are copied into a new list, so the form gets a fixed snapshot
            ' rather than the live collection.
            Dim swt_list As List(Of SpecialWeatherTips) = New List(Of SpecialWeatherTips)(SpecialWeatherTips.swt_list.Values)

            main_form.Invoke(ui_task_delegate, {UPDATE_FORM, swt_list, Nothing, Nothing})

        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub
    Public download_swt As Boolean = False
    Public download_warn As Boolean = False
    Public Sub Warn_Task()
        Try
            If Not download_warn Then Exit Sub
            download_warn = False

            main_form.Invoke(ui_task_delegate, {DOWNLOADING, Nothing, Nothing, Nothing})
            Dim cwc As New CustomWebClient
            cwc.Encoding = New System.Text.UTF8Encoding(False)

            Dim desc_contents As String
            Try
                For Each warn_str In Warning.warning_list.Keys
                    Dim warn As Warning = Warning.warning_list(warn_str)
                    ' The description URL comes from a config key built from the warning code and
                    ' the language: code TC1 with language en looks up TC1_desc_en.
                    Dim url As String = Config.config(String.Format("{0}_desc_{1}", warn.code, UserSettings.user_settings.selected_language))
                    ' The expression parses as (url = String.Empty) = False, so a non-empty URL is
                    ' downloaded and an empty one clears the tips.
                    If url = String.Empty = False Then
                        desc_contents = cwc.DownloadString(url)
                        warn.tips = desc_contents
                    Else
                        warn.tips = String.Empty
                    End If
                Next

                cwc.Dispose()

                main_form.Invoke(ui_task_delegate, {DOWNLOAD_COMPLETE, Nothing, Nothing, Nothing})

                If is_form_ready = False Then
                    main_form.Invoke(ui_task_delegate, {PREPARE_TOOLTIP_FORM, Nothing, Nothing, Nothing})
                    is_form_ready = True
                End If
                Dim wl As New List(Of Warning)(Warning.warning_list.Values)
                main_form.Invoke(ui_task_delegate, {UPDATE_FORM, Nothing, wl, Nothing})

            Catch ex As Exception
                ' One failed description download ends the loop. For that request,
                ' DOWNLOAD_COMPLETE and UPDATE_FORM are not sent.
                cwc.Dispose()
                WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
            End Try

        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread every 50 ms while armed. Invoke moves the hide check to the UI
    ''' thread, where the form may be touched.
    ''' </summary>
    Private Sub TimerCallback(ByVal state As Object)
        Try
            If is_stop Then Exit Sub

            main_form.Invoke(hide_tooltip_form_delegate)
        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    Public Sub UITask(ByVal action As Integer, ByVal swt As List(Of SpecialWeatherTips), ByVal warn_list As List(Of Warning), ByVal n_days_forecast As DayForecastModels)
        Try
            Select Case action
                Case 1
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    'pass new warning to tooltip_form
                    'pass swt to tooltip_form
                    'pass 9days_forecast to tooltip_form
                    tooltip_form.UpdateContent(swt, warn_list, n_days_forecast)
                    WriteToErrorLog("WeatherTips_Task", "UPDATE_FORM", "")
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")

                    WriteToErrorLog("WeatherTips_Task", "DOWNLOADING", "")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("lbl_special_weather_tips")

                    WriteToErrorLog("WeatherTips_Task", "DOWNLOAD_COMPLETE", "")
            End Select
        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    Private Sub MouseEventClickHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left click on a hidden form shows it and arms the hide timer. On a visible form it
        ' brings the form to the front and makes it topmost.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso Not tooltip_form.Visible = True Then
            tooltip_form.Show()
            last_mouse_pos = Cursor.Position
            timer.Change(0, 50)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left AndAlso tooltip_form.Visible = True Then
            tooltip_form.BringToFront()
            tooltip_form.TopMost = True
        End If
    End Sub

    Private Sub MouseEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If is_stop Then Exit Sub

            If tooltip_form Is Nothing Then Exit Sub

            ' Moving over the icon arms the timer when the form is hidden but does not show it.
            ' Either way, the position is recorded for HideToolTipForm.
            If Not (tooltip_form.Visible) Then
                last_mouse_pos = Cursor.Position
                timer.Change(0, 50)
            Else
                last_mouse_pos = Cursor.Position
            End If

            If is_pin = True Then Exit Sub

            ' The form's bottom edge is placed at the working-area height of the primary screen,
            ' and a pinned form skips this placement.
            Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - tooltip_form.Size.Height
            Dim x As Integer

            '====================================================
            ' Control the Special Weather Tips Position
            '====================================================
            x = Cursor.Position.X - 10
            ' x starts 10 pixels left of the cursor and is clamped so the right edge stays inside
            ' the working area. For example, width 1920, form 400 and cursor 1800 give 1790; since
            ' 2190 > 1920, x moves to 1520.
            If (x + tooltip_form.Size.Width) > Screen.PrimaryScreen.WorkingArea.Width Then
                x = Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width
            End If
            tooltip_form.Location = New Point(x, y)
            tooltip_form.Invalidate()
        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    Private Sub HideToolTipForm()
        Try
            If is_stop Then Exit Sub
            If is_pin Then Return
            ' Only a cursor that has moved since the last icon mouse event is checked against the
            ' form. A hidden form just has the timer disarmed.
            If last_mouse_pos = Cursor.Position Then Exit Sub
            If Not (tooltip_form IsNot Nothing AndAlso tooltip_form.Visible) Then
                timer.Change(-1, -1)
                tooltip_form.Hide()
                Exit Sub
            End If
            Dim rect As Rectangle = tooltip_form.DesktopBounds
            ' Select Case True takes the first true case. The two empty cases fall through to the
            ' hide below, and only a cursor inside the bounds exits. With X 100 and width 300, the
            ' form hides at X 401 or beyond; below the form, 2 extra pixels are allowed.
            Select Case True
                Case Cursor.Position.X < tooltip_form.DesktopBounds.X OrElse _
                        Cursor.Position.X > tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width
                Case Cursor.Position.Y < tooltip_form.DesktopBounds.Y OrElse _
                        Cursor.Position.Y > tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2
                Case Else
                    Exit Sub
            End Select

            timer.Change(-1, -1)
            tooltip_form.Hide()
        Catch ex As Exception
            WriteToErrorLog("Error", "WeatherTips_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles is_pin and returns the new state. Pinning disarms the hide timer; unpinning leaves
    ''' it idle until the next icon mouse event arms it.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        If is_pin = False Then
            is_pin = True
            timer.Change(-1, -1)
        Else
            is_pin = False
        End If
        Return is_pin
    End Function

    Private Sub tsm_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        UpdatePin()
        ' Pinning from the menu also shows the form and unpinning hides it, before the form is
        ' told the new state.
        If is_pin = True Then
            tooltip_form.Visible = True
        Else
            tooltip_form.Visible = False
        End If

        tooltip_form.UpdatePin(is_pin)
    End Sub
End Class
