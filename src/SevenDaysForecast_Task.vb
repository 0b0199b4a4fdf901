''' <summary>
''' Shows a seven-day forecast from a tray icon. A background thread downloads the forecast text on
''' a repeating schedule, parses it into DayForecastModels and hands it to a tooltip-style form.
''' Every UI change from that thread goes through Invoke on Common.main_form with UITask and an
''' action code, so the icon and form are touched only on the UI thread. Mouse moves and left clicks
''' on the icon show and place the form, and a Threading.Timer polls the cursor through
''' HideToolTipForm to hide it once the pointer leaves. StartTask must follow construction, and
''' StopTask ends the loop, timer and icon.
''' </summary>
Public Class SevenDaysForecast_Task
    ''' <summary>
    ''' Action codes passed to UITask by the download thread, which picks the UI step to run.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4

    Private notify_icon As NotifyIcon

    Private cms_pin As ContextMenuStrip
    Private tooltip_form As Form
    Private replace_tooltip_form As Form

    ''' <summary>
    ''' Created with only a callback, so it stays idle until Change gives it a due time. The mouse
    ''' handlers, HideToolTipForm and PinForm share it, and Change(-1, -1) stops it.
    ''' </summary>
    Private timer As Threading.Timer
    Private t As Threading.Thread

    ''' <summary>
    ''' Checked by the download loop and by every callback, so after StopTask they do nothing
    ''' further.
    ''' </summary>
    Private is_stop As Boolean
    ''' <summary>
    ''' Cursor position at the last icon mouse event. HideToolTipForm does nothing while the cursor
    ''' still sits here.
    ''' </summary>
    Private last_mouse_pos As Point

    ''' <summary>
    ''' Set after the first successful download, so the mouse handlers are attached exactly once and
    ''' only after data exists.
    ''' </summary>
    Private is_form_ready As Boolean
    Public is_pin As Boolean = False

    Public mode As Integer
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)
    Public hide_tooltip_form_delegate As New HideToolTipFormDelegate(AddressOf HideToolTipForm)

    Public Sub New()

        cms_pin = New ContextMenuStrip
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, AddressOf tsm_Click)

        notify_icon = New NotifyIcon()
        notify_icon.Icon = My.Resources.mainmenu_nineday_btn
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True

        ' _7_DAYS is checked first, so it wins when both functions are selected. With neither
        ' selected, tooltip_form stays Nothing.
        If UserSettings.user_settings.selected_function.Contains(_7_DAYS) Then
            mode = _7_DAYS
            tooltip_form = New SevenDaysForecast_ToolTip_Form

        ElseIf UserSettings.user_settings.selected_function.Contains(_7_DAYS_DETAIL) Then
            mode = _7_DAYS_DETAIL
            tooltip_form = New SevenDaysForecast_ToolTip2_Form

        End If

        timer = New Threading.Timer(AddressOf TimerCallback)

        is_stop = False

        is_form_ready = False
    End Sub

    Public Sub StartTask()
        Try
            t = New Threading.Thread(AddressOf Task)
            t.Start()
            Helper.WriteToErrorLog("SevenDaysForecast_Task", "Start Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("SevenDaysForecast_Task", "Start Task Error", ex.ToString())
        End Try
    End Sub

    Public Sub StopTask()
        Try
            is_stop = True

            timer.Change(-1, -1)
            If notify_icon IsNot Nothing Then
                notify_icon.Visible = False
            End If

            If tooltip_form IsNot Nothing Then
                tooltip_form.Close()
            End If

            Helper.WriteToErrorLog("SevenDaysForecast_Task", "Stop Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("SevenDaysForecast_Task", "Stop Task Error", ex.ToString())
        End Try

    End Sub

    Public Sub Task()
        ' Starting the counter at the full interval makes the first pass download at once.
        Dim total_time_count As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60

        Try
            While True
                If is_stop Then Exit While

                ' Re-read on every pass, so a changed refresh setting applies without a restart.
                ' With refresh_interval 10 this is 600000 ms, reached after 6000 sleeps of 100 ms.
                Dim interval As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
                If total_time_count < interval Then
                    total_time_count += 100
                    System.Threading.Thread.Sleep(100)
                Else
                    total_time_count = 0

                    ' While offline, the counter is kept due, so the download runs as soon as
                    ' the network is back.
                    If Common.is_online = False Then
                        total_time_count = interval
                        System.Threading.Thread.Sleep(100)
                    Else
                        Try
                            ' Invoke runs the delegate on the UI thread and waits for it, so the
                            ' icon shows the loading text before the download begins.
                            Common.main_form.Invoke(ui_task_delegate, New Object() {SevenDaysForecast_Task.DOWNLOADING, Nothing})

                            Dim web_client As New CustomWebClient
                            web_client.Encoding = New System.Text.UTF8Encoding(False)

                            Dim output As String = web_client.DownloadString(Config.config("9_days_forecast_url_" & UserSettings.user_settings.selected_language))
                            web_client.Dispose()

                            Common.main_form.Invoke(ui_task_delegate, New Object() {SevenDaysForecast_Task.DOWNLOAD_COMPLETE, Nothing})

                            ' Parsing runs here on the worker thread. Only the finished models
                            ' cross to the UI thread.
                            Dim models As DayForecastModels = NDayForecastDataSource.ProcessData(output)

                            If is_form_ready = False Then
                                Common.main_form.Invoke(ui_task_delegate, New Object() {SevenDaysForecast_Task.PREPARE_TOOLTIP_FORM, Nothing})
                                is_form_ready = True
                            End If

                            ' The counter was reset to 0 above, so the next download waits a full
                            ' interval after this one.
                            Common.main_form.Invoke(ui_task_delegate, New Object() {SevenDaysForecast_Task.UPDATE_FORM, models})

                            total_time_count += 100
                            System.Threading.Thread.Sleep(100)
                        Catch ex As Exception
                            ' Marking the counter due again after a 5 second pause retries on the
                            ' next pass instead of waiting a full interval.
                            total_time_count = interval
                            System.Threading.Thread.Sleep(5000)
                            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task Retrying", ex.ToString())
                        End Try
                    End If
                End If
            End While
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try

    End Sub

    Public Sub UITask(ByVal action As Integer, ByVal n_days_forecast As DayForecastModels)
        Try
            Select Case action
                Case PREPARE_TOOLTIP_FORM
                    ' Attached here rather than in the constructor, so the icon reacts to the
                    ' mouse only once a forecast has been loaded.
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    ' Both form types expose UpdateContent, so the call is dispatched on the exact
                    ' type chosen in the constructor.
                    If tooltip_form.GetType() Is GetType(SevenDaysForecast_ToolTip_Form) Then
                        DirectCast(tooltip_form, SevenDaysForecast_ToolTip_Form).UpdateContent(n_days_forecast)
                    ElseIf tooltip_form.GetType() Is GetType(SevenDaysForecast_ToolTip2_Form) Then
                        DirectCast(tooltip_form, SevenDaysForecast_ToolTip2_Form).UpdateContent(n_days_forecast)
                    End If
                    Helper.WriteToErrorLog("SevenDaysForecast_Task", "UPDATE_FORM", "")
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")
                    Helper.WriteToErrorLog("SevenDaysForecast_Task", "DOWNLOADING", "")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("lbl_7days")
                    Helper.WriteToErrorLog("SevenDaysForecast_Task", "DOWNLOAD_COMPLETE", "")
            End Select
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread. It passes the check to the UI thread because the form and
    ''' cursor are read there.
    ''' </summary>
    Private Sub TimerCallback(state As Object)
        Try
            If is_stop Then Return
            Common.main_form.Invoke(hide_tooltip_form_delegate, Nothing)
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try
    End Sub

    Private Sub MouseEventClickHandler(sender As Object, e As MouseEventArgs)
        ' Polling every 50 ms keeps a form opened by a click checking the cursor closely. A click
        ' on an already visible form only raises it.
        If e.Button = MouseButtons.Left AndAlso tooltip_form.Visible = False Then
            tooltip_form.Show()

            last_mouse_pos = Cursor.Position
            timer.Change(0, 50)
        ElseIf e.Button = MouseButtons.Left AndAlso tooltip_form.Visible = True Then

            tooltip_form.BringToFront()
            tooltip_form.TopMost = True
        End If
    End Sub

    Private Sub MouseEventHandler(sender As Object, e As MouseEventArgs)
        Try
            If is_stop Then Return
            If tooltip_form Is Nothing Then Return

            ' Hovering while the form is hidden starts polling every 500 ms. While it is visible,
            ' only the position is refreshed, so HideToolTipForm sees the pointer as still
            ' resting.
            If tooltip_form.Visible = False Then
                last_mouse_pos = Cursor.Position
                timer.Change(0, 500)
            Else
                last_mouse_pos = Cursor.Position
            End If


            ' A pinned form keeps its current place.
            If is_pin Then Return
            Dim y As Integer
            Dim x As Integer


            ' The form sits on the bottom of the working area, just left of the cursor, and is
            ' pushed left so it cannot pass the right edge. With width 1920, form width 400 and
            ' cursor X 1700, x is first 1690; 1690 + 400 > 1920, so x becomes 1520.
            y = Screen.PrimaryScreen.WorkingArea.Height - tooltip_form.Size.Height
            x = Cursor.Position.X - 10

            If x + tooltip_form.Size.Width > Screen.PrimaryScreen.WorkingArea.Width Then
                x = Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width
            End If

            tooltip_form.Location = New Point(x, y)
            tooltip_form.Invalidate()
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try

    End Sub

    Private Sub HideToolTipForm()
        Try
            If is_stop Then Return
            If is_pin Then Return

            ' Acts only after the cursor has moved since the last icon mouse event, so a pointer
            ' resting on the icon keeps the form open.
            If last_mouse_pos = Cursor.Position Then Return
            If tooltip_form IsNot Nothing AndAlso tooltip_form.Visible Then
                Dim rec As Rectangle = tooltip_form.DesktopBounds
                ' The bottom edge gets 2 extra pixels of tolerance. The form hides when the cursor
                ' is left, right, above, or more than 2 pixels below it.
                If Cursor.Position.X < tooltip_form.DesktopBounds.X OrElse Cursor.Position.X > tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width OrElse
                    Cursor.Position.Y < tooltip_form.DesktopBounds.Y OrElse Cursor.Position.Y > tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2 Then
                    timer.Change(-1, -1)
                    tooltip_form.Hide()
                End If


            Else
                ' With the form already hidden, this just stops the polling.
                timer.Change(-1, -1)
                tooltip_form.Hide()
            End If
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try
    End Sub

    Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal n_days_forecast As DayForecastModels)
    Delegate Sub HideToolTipFormDelegate()


    Public Function PinForm() As Boolean
        ' Pinning stops the hide polling. Unpinning leaves it stopped until the next icon mouse
        ' event restarts it.
        If is_pin = False Then
            is_pin = True
            timer.Change(-1, -1)
        Else
            is_pin = False
        End If

        Return is_pin
    End Function

    Public Sub UpdatePin()
        Try
            ' Visibility follows the pin state: pinning shows the form, and unpinning hides it.
            If is_pin Then
                tooltip_form.Visible = True
            Else
                tooltip_form.Visible = False
            End If

            ' Lets the concrete form show the pin state itself.
            If tooltip_form.GetType() Is GetType(SevenDaysForecast_ToolTip_Form) Then
                DirectCast(tooltip_form, SevenDaysForecast_ToolTip_Form).UpdatePin(is_pin)
            ElseIf tooltip_form.GetType() Is GetType(SevenDaysForecast_ToolTip2_Form) Then
                DirectCast(tooltip_form, SevenDaysForecast_ToolTip2_Form).UpdatePin(is_pin)
            End If

        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "SevenDaysForecast Task", ex.ToString())
        End Try


    End Sub

    Private Sub tsm_Click(sender As Object, e As EventArgs)
        ' The flag is toggled first, and then the form is shown or hidden to match.
        PinForm()
        UpdatePin()
    End Sub
End Class
