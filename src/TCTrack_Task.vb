' Runs a background thread that, every refresh_interval minutes, downloads track names, images,
' per-track detail, description and movement text from configured URLs. It hands each UI step to
' the main form's thread through main_form.Invoke, using the action codes that UITask switches on.
' A tray icon shows the tooltip form on hover or left click. A 50 ms timer then hides the form
' once the cursor leaves it, unless the form is pinned from the icon's context menu. StopTask sets
' is_stop, which both the download loop and the timer path check before doing anything.
Imports System.Threading
Imports System.Drawing
Imports System.IO

Public Class TCTrack_Task
    ''' <summary>
    ''' Action codes passed to UITask through ui_task_delegate; each selects one case of its Select
    ''' Case.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4

    Private notify_icon As NotifyIcon
    Private cms_pin As ContextMenuStrip
    Private tooltip_form, replace_tooltip_form As TCTrack_ToolTip_Form
    Private timer As System.Threading.Timer
    Private t As Thread
    ''' <summary>
    ''' Read by the worker thread, the timer thread and the UI handlers; StopTask sets it and
    ''' nothing here clears it.
    ''' </summary>
    Private is_stop As Boolean = False
    Private last_mouse_pos As Point
    ''' <summary>
    ''' Set after the first successful download, so the tray mouse handlers are attached once and
    ''' only after the form has content.
    ''' </summary>
    Private is_form_ready As Boolean = False
    Public is_pin As Boolean = False
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)
    Public hide_tooltip_form_delegate As New HideToolTipFormDelegate(AddressOf HideToolTipForm)
    ''' <summary>
    ''' Shared by all instances; held around each File.Copy that replaces a live image with its
    ''' freshly downloaded .new copy.
    ''' </summary>
    Public Shared [lock] As New Object()

    Public Sub New()
        cms_pin = New ContextMenuStrip()
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, New EventHandler(AddressOf tsm_Click))

        notify_icon = New NotifyIcon()
        notify_icon.Icon = My.Resources.mainmenu_tctrack_btn
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True

        tooltip_form = New TCTrack_ToolTip_Form()
        ' Created with no due time, so it stays idle until a mouse handler calls Change to start
        ' the hide polling.
        timer = New System.Threading.Timer(AddressOf TimerCallback)
    End Sub

    Public Sub StartTask()
        Try
            t = New Thread(AddressOf Task)
            t.Start()
            Helper.WriteToErrorLog("TCTrack_Task", "Start Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("TCTrack_Task", "Start Task Error", ex.ToString())
        End Try

    End Sub

    Public Sub StopTask()
        Try
            is_stop = True
            ' A due time and period of -1 (Timeout.Infinite) stop the timer.
            timer.Change(-1, -1)
            If Not notify_icon Is Nothing Then
                notify_icon.Visible = False
            End If

            If Not tooltip_form Is Nothing Then
                tooltip_form.Close()
            End If

            Helper.WriteToErrorLog("TCTrack_Task", "Stop Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("TCTrack_Task", "Stop Task Error", ex.ToString())
        End Try
    End Sub

    Public Sub Task()
        ' Starting ticks equal to the interval makes the first pass download at once; for a
        ' refresh_interval of 5, interval is 300000 ms.
        Dim ticks As Integer = UserSettings.user_settings.refresh_interval * 1000 * 60
        Dim interval As Integer = ticks
        While True
            If is_stop Then
                Return
            End If

            ' Re-read on every pass, so a changed setting applies without a restart; each pass
            ' adds 100 and sleeps 100 ms, so ticks roughly tracks elapsed milliseconds.
            interval = UserSettings.user_settings.refresh_interval * 1000 * 60
            If ticks < interval Then
                ticks = ticks + 100
                Threading.Thread.Sleep(100)
                Continue While
            End If

            ticks = 0
            ' While offline the counter is kept due, so the download runs as soon as the network
            ' is back.
            If Not is_online Then
                ticks = interval
                Threading.Thread.Sleep(100)
                Continue While
            End If

            Try
                ' Invoke blocks this thread until the UI thread has run UITask.
                main_form.Invoke(ui_task_delegate, DOWNLOADING, Nothing)

                Dim name_client As New CustomWebClient()
                name_client.Encoding = System.Text.Encoding.GetEncoding("utf-8")
                Dim tc_track_name As String = name_client.DownloadString(Config.config("tc_track_name_url"))
                name_client.Dispose()

                Dim image_client As New CustomWebClient()
                image_client.Encoding = New System.Text.UTF8Encoding(False)
                ' Downloading to a .new file first leaves the previous image untouched if the
                ' transfer fails; the copy then overwrites it with the finished file.
                image_client.DownloadFile(Config.config("tc_track_image_url"), tc_image_path & "tc_track.jpg.new")
                SyncLock [lock]
                    File.Copy(tc_image_path & "tc_track.jpg.new", tc_image_path & "tc_track.jpg", True)
                End SyncLock

                Dim tc_track_list As List(Of TCTrack) = TCTrack.ProcessTCList(tc_track_name)
                For Each tc_track As TCTrack In tc_track_list
                    ' The same client, with UTF-8 encoding and no byte-order mark, is reused for
                    ' every text download after the image.
                    tc_track.tc_track_detail = image_client.DownloadString(Config.config("tc_track_detail_url") & tc_track.code & ".txt")
                Next
                ' Only the first track in the list gets its own image.
                If tc_track_list.Count > 0 Then
                    Dim track As TCTrack = tc_track_list(0)
                    image_client.DownloadFile(Config.config("tc_track_byID_url") & track.code & ".png", tc_image_path & "tc_track.png.new")
                    SyncLock [lock]
                        File.Copy(tc_image_path & "tc_track.png.new", tc_image_path & "tc_track.png", True)
                    End SyncLock
                End If

                ' The description and movement URLs are chosen by config keys that end with the
                ' selected language.
                Dim desc As String = image_client.DownloadString(Config.config("tc_desc_url_" & UserSettings.user_settings.selected_language))
                Dim movement As String = image_client.DownloadString(Config.config("tc_movement_url_" & UserSettings.user_settings.selected_language))

                TCTrack.ProcessTCInfo(tc_track_list, desc, movement)

                image_client.Dispose()

                main_form.Invoke(ui_task_delegate, DOWNLOAD_COMPLETE, Nothing)

                ' The tooltip form is prepared only on the first success; later passes only update
                ' its content.
                If Not is_form_ready Then
                    main_form.Invoke(ui_task_delegate, PREPARE_TOOLTIP_FORM, Nothing)
                    is_form_ready = True
                End If
                main_form.Invoke(ui_task_delegate, UPDATE_FORM, tc_track_list)

                ' ticks was reset to 0 above, so the next download comes about one full interval
                ' after this one.
                ticks = ticks + 100
                Threading.Thread.Sleep(100)
            Catch ex As Exception
                ' On any failure, ticks is left due, so the whole download is retried after a 5 s
                ' pause instead of a full interval.
                ticks = interval
                Threading.Thread.Sleep(5000)
            End Try
        End While
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread, so hiding the form is marshalled to the UI thread.
    ''' </summary>
    Private Sub TimerCallback(ByVal state As Object)
        If is_stop Then
            Return
        End If
        main_form.Invoke(hide_tooltip_form_delegate)
    End Sub

    Public Delegate Sub UITaskDelegate(ByVal action As Integer, ByVal tc_track_list As List(Of TCTrack))
    ''' <summary>
    ''' Runs on the UI thread through Invoke; any exception is swallowed so the worker's Invoke call
    ''' does not throw.
    ''' </summary>
    Public Sub UITask(ByVal action As Integer, ByVal tc_track_list As List(Of TCTrack))
        Try
            Select Case action
                Case PREPARE_TOOLTIP_FORM
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    tooltip_form.UpdateContent(tc_track_list)
                    Helper.WriteToErrorLog("TCTrack_Task", "UPDATE_FORM", "")
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")
                    Helper.WriteToErrorLog("TCTrack_Task", "DOWNLOADING", "")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("lbl_tc_track")
                    Helper.WriteToErrorLog("TCTrack_Task", "DOWNLOAD_COMPLETE", "")
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MouseEventClickHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' A left click on a hidden form shows it and starts the 50 ms hide polling at once; on a
        ' visible form it only raises it above other windows.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso Not tooltip_form.Visible Then
            tooltip_form.Show()
            last_mouse_pos = Cursor.Position
            timer.Change(0, 50)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left AndAlso tooltip_form.Visible Then
            tooltip_form.BringToFront()
            tooltip_form.TopMost = True
        End If
    End Sub

    Public Delegate Sub HideToolTipFormDelegate()
    Private Sub MouseEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If is_stop Then
                Return
            End If
            If tooltip_form Is Nothing Then
                Return
            End If
            ' The cursor position recorded here is the one that HideToolTipForm compares against.
            If Not tooltip_form.Visible Then
                last_mouse_pos = Cursor.Position
                timer.Change(0, 50)
            Else
                last_mouse_pos = Cursor.Position
            End If
            ' A pinned form keeps its current place.
            If is_pin Then
                Return
            End If

            ' Bottom-aligns the form with the working area and puts it 10 px left of the cursor,
            ' clamped at the right edge: with width 1920, form 400 and cursor 1800, x = 1790, and
            ' 2190 > 1920 gives x = 1520.
            Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - tooltip_form.Size.Height
            Dim x As Integer = Cursor.Position.X - 10
            If x + tooltip_form.Size.Width > Screen.PrimaryScreen.WorkingArea.Width Then
                x = Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width
            End If
            tooltip_form.Location = New Point(x, y)

            tooltip_form.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HideToolTipForm()
        Try
            If is_stop Then
                Return
            End If
            If is_pin Then
                Return
            End If
            ' Nothing happens while the cursor stays where the last tray move left it; once it
            ' moves, the form is hidden only if the cursor is outside its bounds, with 2 px of
            ' slack below the bottom.
            If Not last_mouse_pos = Cursor.Position Then
                If Not tooltip_form Is Nothing AndAlso tooltip_form.Visible Then
                    Dim tooltip_form_rectangle As Rectangle = tooltip_form.DesktopBounds
                    If Cursor.Position.X < tooltip_form.DesktopBounds.X OrElse Cursor.Position.X > tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width OrElse Cursor.Position.Y < tooltip_form.DesktopBounds.Y OrElse Cursor.Position.Y > tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2 Then
                        timer.Change(-1, -1)
                        tooltip_form.Hide()
                    End If
                Else
                    timer.Change(-1, -1)
                    tooltip_form.Hide()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Toggles the pin and returns the new state; pinning stops the hide timer, and unpinning
    ''' leaves it stopped until the next tray mouse event restarts it.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        If Not is_pin Then
            is_pin = True
            timer.Change(-1, -1)
        Else
            is_pin = False
        End If
        Return is_pin
    End Function

    ''' <summary>
    ''' The context-menu item toggles the pin, shows or hides the form to match, and tells the form
    ''' the new state.
    ''' </summary>
    Private Sub tsm_Click(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePin()
        If is_pin Then
            tooltip_form.Visible = True
        Else
            tooltip_form.Visible = False
        End If
        tooltip_form.UpdatePin(is_pin)
    End Sub
End Class
