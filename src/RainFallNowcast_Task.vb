' Runs the rain nowcast download loop on a background thread and drives the tray icon and pop-up
' tooltip on the UI thread. Task downloads the XML nowcast for the nearest grid point, then sends
' numbered actions to UITask through main_form.Invoke so all control changes happen on the UI
' thread. A warning is raised only when the report differs from the last one warned about and
' enough time has passed since the previous warning. Hovering and clicking the tray icon position
' and show the tooltip, and a 50 ms thread-pool timer hides it again once the cursor leaves it,
' unless it is pinned.
Imports System.Threading
Imports System.Timers
Imports System.Windows.Forms
Public Class RainFallNowcast_Task
    ''' <summary>
    ''' Action codes passed to UITask through ui_task_delegate; each selects one branch of its
    ''' Select Case.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM = 1
    Public Const UPDATE_FORM = 2
    Public Const DOWNLOADING = 3
    Public Const DOWNLOAD_COMPLETE = 4
    Public Const NOTIFY_MSG = 5

    Public notify_icon As NotifyIcon
    Private cms_pin As ContextMenuStrip
    Public tooltip_form As RainFallNowcast_ToolTip_Form
    Public replace_tooltip_form As RainFallNowcast_ToolTip_Form
    Public Shared lock As New Object
    ''' <summary>
    ''' Shared handshake flag between the worker thread and the UI-side NOTIFY_MSG wait loop; in
    ''' this file only Task sets it False, just before it posts the next warning.
    ''' </summary>
    Public Shared is_new As Boolean = True

    ''' <summary>
    ''' Polls the cursor every 50 ms while the tooltip is showing; it starts disabled and is
    ''' switched on and off with Change.
    ''' </summary>
    Private timer As Threading.Timer
    Private t As Thread
    Private is_stop As Boolean = False
    Private last_mouse_pos As New Point()
    Public is_form_ready As Boolean = False
    Public is_pin As Boolean = False
    ''' <summary>
    ''' Result of the last NOTIFY_MSG BeginInvoke, kept so the next warning can wait for the
    ''' previous one to finish with EndInvoke.
    ''' </summary>
    Public async_status As IAsyncResult
    ''' <summary>
    ''' Last report that actually produced a warning, not the last one downloaded, so a change is
    ''' always measured against what the user was last told.
    ''' </summary>
    Private rn_previous As New RainfallNowcast

    Sub New()
        'setup notify icon at system tray
        cms_pin = New ContextMenuStrip()
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, AddressOf tsm_Click)

        notify_icon = New NotifyIcon
        notify_icon.Icon = My.Resources.rainfall_nowcast_button
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True
        tooltip_form = New RainFallNowcast_ToolTip_Form()
        timer = New Threading.Timer(New TimerCallback(AddressOf TimerCallback))
    End Sub

    Public Sub StartTask()
        Try
            t = New Thread(AddressOf Task)
            t.Start()
            Helper.WriteToErrorLog("RainFallNowcast_Task", "StartTask", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("RainFallNowcast_Task", "Start Task Error", ex.ToString())
        End Try
    End Sub

    Public Sub StopTask()
        Try
            ' The worker reads is_stop only at the top of its loop, so it exits after its current
            ' sleep, which can last a full refresh period.
            is_stop = True
            timer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
            If notify_icon IsNot Nothing Then
                notify_icon.Visible = False
            End If
            If tooltip_form IsNot Nothing Then
                tooltip_form.Close()
            End If
            Helper.WriteToErrorLog("RainFallNowcast_Task", "StopTask", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("RainFallNowcast_Task", "Stop Task Error", ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Worker loop started by StartTask, which runs until StopTask sets is_stop; an error inside
    ''' one pass is logged and retried, while an error outside the loop ends the thread.
    ''' </summary>
    Public Sub Task()
        Try
            ' Starts at a full refresh period in milliseconds so the first pass downloads at once,
            ' e.g. 10 minutes gives 600000.
            Dim time_interval As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
            Dim notify_interval As Integer

            'default case get warning every hour.
            Dim is_prompt As Boolean = True
            Dim prompt_interval As Integer = 60
            ' The offset is read once here, so a later change to MainForm.varTimeDiff is not
            ' picked up until Task runs again.
            Dim diffInSeconds As Long = MainForm.varTimeDiff
            Dim currHKTime As DateTime

            If MainForm.varTimeZone = "tz_HKT" Then
                currHKTime = (DateAndTime.Now).ToUniversalTime
                currHKTime = currHKTime.AddSeconds(diffInSeconds)
            Else
                currHKTime = DateTime.Now
            End If

            ' The warning setting is also read once per Task run: 0 turns warnings off, 1 means 30
            ' minutes between warnings, 3 means 120, and 2 or any other value means 60.
            Select Case UserSettings.user_settings.selected_rainfc_time
                Case 0
                    is_prompt = False
                Case 1
                    prompt_interval = 30
                Case 2
                    prompt_interval = 60
                Case 3
                    prompt_interval = 120
                Case Else
                    prompt_interval = 60
            End Select

            While True
                If is_stop Then Exit While
                ' One tenth of the refresh period, re-read on every pass, e.g. 10 minutes gives
                ' 60000 ms; if the setting is raised above the grown time_interval, the loop waits
                ' in 100 ms steps until it catches up.
                notify_interval = UserSettings.user_settings.refresh_interval * 1000 * 6
                Try
                    If MainForm.varTimeZone = "tz_HKT" Then
                        currHKTime = (DateAndTime.Now).ToUniversalTime
                        currHKTime = currHKTime.AddSeconds(diffInSeconds)
                    Else
                        currHKTime = DateTime.Now
                    End If

                    If time_interval < notify_interval Then
                        ' increase 100ms to prevent timeupdown connect to server too many times
                        time_interval += 100
                        Thread.Sleep(100)
                        Continue While
                    Else
                        ' While offline, the loop polls every 100 ms and still adds 100 to
                        ' time_interval, so the later sleep between downloads grows by the time
                        ' spent offline.
                        If Not Common.is_online Then
                            time_interval += 100
                            Thread.Sleep(100)
                            Continue While
                        End If
                    End If

                    ' Invoke blocks the worker until the UI thread has changed the tray text, so
                    ' the icon shows loading before the request starts.
                    Common.main_form.Invoke(ui_task_delegate, DOWNLOADING, Nothing)
                    Dim lon, lat As Double
                    RainfallNowcast.GetNeareastLatLon(lat, lon)

                    Dim latStr As String = lat.ToString("0.####")
                    Dim lonStr As String = lon.ToString("0.####")
                    Dim cwc = New CustomWebClient()
                    cwc.Encoding = New System.Text.UTF8Encoding(False)

                    ' The file name is the nearest grid point's latitude and longitude, each given
                    ' to at most four decimal places, e.g. 22.3_114.1745.xml.
                    Dim data As String = cwc.DownloadString($"{Config.config("rainfall_nowcast_url")}{latStr}_{lonStr}.xml")
                    cwc.Dispose()
                    Common.main_form.Invoke(ui_task_delegate, DOWNLOAD_COMPLETE, Nothing)
                    Dim rn As RainfallNowcast = RainfallNowcast.ProcessData(data)
                    ' Mouse handlers are attached only after the first successful download, and
                    ' only once, so a hover never shows an empty tooltip and no handler fires
                    ' twice.
                    If Not is_form_ready Then
                        Common.main_form.Invoke(ui_task_delegate, PREPARE_TOOLTIP_FORM, Nothing)
                        is_form_ready = True
                    End If
                    Common.main_form.Invoke(ui_task_delegate, UPDATE_FORM, rn)
                    'compare rn with the previous report here
                    Dim rn_replace As New RainfallNowcast
                    rn_replace = RainfallNowcast.CompareSavedRainfall(rn_previous, rn)
                    If Not rn_replace.is_same Then
                        ' A warning also needs at least prompt_interval minutes since the last one
                        ' and a report time no more than 60 minutes older than now; e.g. with a
                        ' 30-minute interval, a last warning at 10:00 blocks a new one until
                        ' 10:30.
                        If is_prompt AndAlso (currHKTime.Subtract(RainfallNowcast.last_prompt_time)).TotalMinutes >= prompt_interval AndAlso (currHKTime.Subtract(rn.time0).TotalMinutes <= 60) Then
                            ' Clearing is_new ends the previous NOTIFY_MSG wait loop, and the
                            ' pause plus EndInvoke let it return before the flag is raised again
                            ' for the new warning.
                            is_new = False
                            Thread.Sleep(1000)
                            If Not async_status Is Nothing Then
                                Common.main_form.EndInvoke(async_status)
                            End If
                            is_new = True
                            ' BeginInvoke is used because the NOTIFY_MSG handler stays in its wait
                            ' loop, and a blocking Invoke would hold the worker until the flag
                            ' changed.
                            async_status = Common.main_form.BeginInvoke(ui_task_delegate, NOTIFY_MSG, rn)
                            RainfallNowcast.last_prompt_time = currHKTime
                            RainfallNowcast.SaveLastPromptTime()
                            rn_previous = rn
                        End If
                    End If

                    ' Each pass adds 100 ms, so the wait between downloads grows slowly; e.g.
                    ' 600000 becomes 600100 after the first download.
                    time_interval += 100
                    Thread.Sleep(time_interval)
                Catch ex As Exception
                    ' Setting time_interval back to the full refresh period passes the wait check,
                    ' so the download is retried after about 5 seconds, and later sleeps stay a full
                    ' period.
                    time_interval = UserSettings.user_settings.refresh_interval * 1000 * 60
                    Thread.Sleep(5000)
                    Helper.WriteToErrorLog("Error", "RainFallNowcast_Task Retrying", ex.ToString())
                End Try
            End While
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "RainFallNowcast_Task", ex.ToString())
        End Try
    End Sub

    'END OF TASK : IMPORTANT - MAIN DOWNLOAD PROCESS

    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal rn As RainfallNowcast)

    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)

    ''' <summary>
    ''' Runs on a thread-pool thread, so the hide check is marshalled to the UI thread, where the
    ''' form and cursor can be read.
    ''' </summary>
    Private Sub TimerCallback(ByVal state As Object)
        If is_stop Then
        Else
            'handle tooltip form close event here
            Common.main_form.Invoke(hide_tooltip_form_delegate, Nothing)
        End If
    End Sub

    Public Sub UITask(ByVal action As Integer, ByVal rn As RainfallNowcast)
        Try
            Select Case action
                'For Tooltip Form
                Case PREPARE_TOOLTIP_FORM
                    ' Hovering positions the tooltip and starts the hide timer, and a left click
                    ' shows it.
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    tooltip_form.UpdateContent(rn)
                    Helper.WriteToErrorLog("RainFallNowcast_Task", "UPDATE_FORM", "")
                    'For main icon
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")
                    Helper.WriteToErrorLog("RainFallNowcast_Task", "DOWNLOADING", "")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("lbl_rainfall_nowcast")
                    Helper.WriteToErrorLog("RainFallNowcast_Task", "DOWNLOAD_COMPLETE", "")
                ' Keeps the UI thread pumping messages with DoEvents while waiting, so the window
                ' stays responsive until the worker clears is_new.
                Case NOTIFY_MSG
                    Main_Task.Rainfc2NotiMsg(rn)
                    'block the task until user close the warning box
                    While is_new
                        System.Windows.Forms.Application.DoEvents()
                        Thread.Sleep(50)
                    End While
                    Helper.WriteToErrorLog("RainFallNowcast_Task", "NOTIFY_MSG", "Checking Done")
            End Select
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "RainFallNowcast_Task", ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' A left click shows a hidden tooltip and starts the 50 ms hide check, or brings an open
    ''' tooltip to the top; other buttons are ignored.
    ''' </summary>
    Private Sub MouseEventClickHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso Not tooltip_form.Visible Then
            tooltip_form.Show()
            last_mouse_pos = Cursor.Position
            'handle tooltip form close event here
            timer.Change(0, 50)
        ElseIf e.Button = MouseButtons.Left AndAlso tooltip_form.Visible Then
            tooltip_form.BringToFront()
            tooltip_form.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Hovering records the cursor position, so the hide check does nothing until the mouse moves,
    ''' and starts the timer if the form is hidden.
    ''' </summary>
    Private Sub MouseEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        If is_stop Then Exit Sub

        If tooltip_form Is Nothing Then Exit Sub
        'if tooltip_form is visible
        'calc and set form position
        'restart timer
        If Not tooltip_form.Visible Then
            last_mouse_pos = Cursor.Position
            timer.Change(0, 50)
        Else
            last_mouse_pos = Cursor.Position
        End If
        If is_pin Then Exit Sub
        ' An unpinned form sits on the bottom edge of the primary screen's working area, 10 px
        ' left of the cursor, pulled back to fit; e.g. width 1920, form 400, cursor 1800 gives x =
        ' 1520.
        Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - tooltip_form.Size.Height
        Dim x As Integer

        x = Cursor.Position.X - 10
        If (x + tooltip_form.Size.Width) > Screen.PrimaryScreen.WorkingArea.Width Then
            x = (Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width)
        End If

        tooltip_form.Location = New Point(x, y)
        tooltip_form.Invalidate()

    End Sub

    Public hide_tooltip_form_delegate As New HideToolTipFormDelegate(AddressOf HideToolTipForm)

    Public Delegate Sub HideToolTipFormDelegate()

    ''' <summary>
    ''' Hides only after the cursor has moved since the last recorded position, and then only if it
    ''' is outside the form; pinning or stopping skips the check entirely.
    ''' </summary>
    Private Sub HideToolTipForm()
        If is_stop Then Exit Sub
        If is_pin Then Exit Sub
        If last_mouse_pos <> Cursor.Position Then
            If Not tooltip_form Is Nothing AndAlso tooltip_form.Visible Then
                ' The bottom edge allows 2 extra pixels, so a cursor just below the form still
                ' counts as inside.
                If Cursor.Position.X < tooltip_form.DesktopBounds.X OrElse Cursor.Position.X > tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width OrElse
                    Cursor.Position.Y < tooltip_form.DesktopBounds.Y OrElse Cursor.Position.Y > tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2 Then
                    timer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
                    tooltip_form.Hide()
                End If
            Else
                timer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
                tooltip_form.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the pin and returns the new state; pinning stops the hide timer so the form stays
    ''' open, while unpinning leaves the timer off until the next hover or click.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        If Not is_pin Then
            is_pin = True
            timer.Change(System.Threading.Timeout.Infinite, System.Threading.Timeout.Infinite)
        Else
            is_pin = False
        End If
        Return is_pin
    End Function

    ''' <summary>
    ''' The tray menu item shows the form when pinning and hides it when unpinning, then passes the
    ''' new pin state to the form.
    ''' </summary>
    Private Sub tsm_Click(sender As Object, e As EventArgs)
        UpdatePin()
        If is_pin Then
            tooltip_form.Visible = True
        Else
            tooltip_form.Visible = False
        End If
        tooltip_form.UpdatePin(is_pin)
    End Sub
End Class
