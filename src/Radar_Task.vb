''' <summary>
''' Runs a background thread that downloads the image set of the selected radar tab one item at a
''' time from a shared queue, saves each to a ".new" staging file, and copies all of them over the
''' live files once the last image of the set is reached. Every UI change is marshalled to the main
''' form through Invoke with an action code. A tray icon shows the tooltip form on hover or
''' left-click, and a 50 ms timer hides it once the cursor leaves, unless it is pinned from the
''' icon's menu. StartTask launches the thread after construction, and StopTask sets is_stop, which
''' the loop, the timer callback and the handlers all check.
''' </summary>
Public Class Radar_Task
    ''' <summary>
    ''' Action codes passed to UITask through ui_task_delegate.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4
    ''' <summary>
    ''' Tab codes, which also serve as keys of download_time and as the type of each queued item.
    ''' </summary>
    Public Const RADAR_64 As Integer = 1
    Public Const RADAR_128 As Integer = 2
    Public Const RADAR_256 As Integer = 3

    ''' <summary>
    ''' Shared, so every instance copies staged images into place under this one lock.
    ''' </summary>
    Public Shared lock As New Object
    ''' <summary>
    ''' One queued download, naming the tab's image list and the position of the image in it.
    ''' </summary>
    Private Class DownloadItem
        Public type As Integer
        Public index As Integer
    End Class

    Delegate Sub UITaskDelegate(action As Integer)
    Public ui_task_delegate As UITaskDelegate
    Delegate Sub HideToolTipFormDelegate()
    Public hide_tooltip_form_delegate As HideToolTipFormDelegate

    Private notify_icon As NotifyIcon
    Private cms_pin As ContextMenuStrip
    Private tooltip_form, replace_tooltip_form As Radar_ToolTip_Form
    Private timer As Threading.Timer
    Private t As Threading.Thread
    Private is_stop As Boolean = False
    Private last_mouse_pos As Point
    ''' <summary>
    ''' Set after the first completed batch, so the mouse handlers are attached only once.
    ''' </summary>
    Private is_form_ready As Boolean = False
    Public is_pin As Boolean = False
    Private selected_tab As Integer = RADAR_64

    Public Sub New()
        ui_task_delegate = AddressOf UITask
        hide_tooltip_form_delegate = AddressOf HideToolTipForm
        cms_pin = New ContextMenuStrip
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, AddressOf tsm_Click)
        notify_icon = New NotifyIcon
        notify_icon.Icon = My.Resources.mainmenu_radar_btn
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True

        tooltip_form = New Radar_ToolTip_Form
        ' Created with no due time, so the hide polling stays idle until a Change call starts it.
        timer = New Threading.Timer(AddressOf TimerCallback)
        is_stop = False
    End Sub

    Public Sub StartTask()
        Try
            t = New Threading.Thread(AddressOf Task)
            t.Start()
            WriteToErrorLog("Radar_Task", "Start Task", "")
        Catch ex As Exception
            WriteToErrorLog("Radar_Task", "Start Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub StopTask()
        Try
            is_stop = True
            ' Stops the hide polling so no further Invoke on the main form is queued.
            timer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
            If notify_icon IsNot Nothing Then
                notify_icon.Visible = False
            End If
            If tooltip_form IsNot Nothing Then
                tooltip_form.Close()
            End If
            WriteToErrorLog("Radar_Task", "Stop Task", "")
        Catch ex As Exception
            WriteToErrorLog("Radar_Task", "Stop Task Error", ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Filled by SetDownloadItem and drained by Task, which can run on different threads, so both
    ''' lock the queue itself.
    ''' </summary>
    Private download_items As New Queue(Of DownloadItem)
    ''' <summary>
    ''' Time of the last completed batch per tab, used by SetDownloadItem to skip a tab refreshed
    ''' within the interval.
    ''' </summary>
    Private download_time As New Dictionary(Of Integer, Date)

    ''' <summary>
    ''' While offline the loop only polls every 100 ms; while online each pass asks for the current
    ''' tab, then drains the queue.
    ''' </summary>
    Public Sub Task()
        Dim wc As CustomWebClient = New CustomWebClient
        wc.Encoding = New System.Text.UTF8Encoding(False)
        Dim download_item As DownloadItem = Nothing
        Dim url As String = Nothing
        Dim imgs() As String = Nothing
        Dim urlAddress As String = Nothing

        Try
            While True
                If is_stop Then
                    Exit While
                End If

                If Common.is_online = False Then
                    Threading.Thread.Sleep(100)
                Else
                    Try
                        ' Returns early without queuing anything when this tab's images are still
                        ' fresh, so the inner loop exits at once.
                        SetDownloadItem(selected_tab)
                        While True
                            ' Dequeue under the lock because SetDownloadItem may clear and refill
                            ' the queue meanwhile.
                            SyncLock download_items
                                If download_items.Count > 0 Then
                                    download_item = download_items.Dequeue()
                                Else
                                    Exit While
                                End If
                            End SyncLock

                            If download_item.type = RADAR_64 Then
                                url = radar_64_url
                                imgs = radar_64_images
                            ElseIf download_item.type = RADAR_128 Then
                                url = radar_128_url
                                imgs = radar_128_images
                            ElseIf download_item.type = RADAR_256 Then
                                url = radar_256_url
                                imgs = radar_256_images
                            End If

                            ' The address is the base URL and the image name joined with no
                            ' separator, so the configured base must end where the name begins.
                            urlAddress = url & imgs(download_item.index)
                            Try
                                ' A failed download only switches the icon to the error image; the
                                ' item is not retried, and any older staged file stays in place.
                                wc.DownloadFile(urlAddress, Common.radar_image_path & imgs(download_item.index) & ".new")
                            Catch ex As Exception
                                notify_icon.Icon = My.Resources.mainmenu_radar_btn_error
                            End Try

                            ' Items are queued in index order, so the last index marks the end of
                            ' a batch; with five images, index 4 triggers the commit.
                            If download_item.index = imgs.Count - 1 Then
                                ' Overwrites every live image from its staged copy, replacing the
                                ' whole set at once under the shared lock.
                                SyncLock lock
                                    For Each img As String In imgs
                                        System.IO.File.Copy(Common.radar_image_path & img & ".new", Common.radar_image_path & img, True)
                                    Next
                                End SyncLock

                                ' Recording the time only after a full batch means an interrupted
                                ' batch is fetched again on the next pass.
                                SyncLock download_time
                                    download_time.Item(download_item.type) = DateTime.Now
                                End SyncLock
                                If is_form_ready = False Then
                                    Common.main_form.Invoke(ui_task_delegate, PREPARE_TOOLTIP_FORM)
                                    is_form_ready = True
                                End If
                                Common.main_form.Invoke(ui_task_delegate, DOWNLOAD_COMPLETE)
                                Common.main_form.Invoke(ui_task_delegate, UPDATE_FORM)
                                ' Restores the normal icon after any error earlier in the batch.
                                notify_icon.Icon = My.Resources.mainmenu_radar_btn
                            End If
                        End While

                        wc.Dispose()
                        download_item = Nothing
                        url = Nothing
                        imgs = Nothing
                        urlAddress = Nothing
                        Threading.Thread.Sleep(100)
                    Catch ex As Exception
                        If wc IsNot Nothing Then
                            wc.Dispose()
                        End If
                        download_item = Nothing
                        url = Nothing
                        imgs = Nothing
                        urlAddress = Nothing
                        ' A failing pass waits 5 s before retrying, rather than the normal 100 ms.
                        Threading.Thread.Sleep(5000)
                        WriteToErrorLog("Error", "Radar_Map_Task Retrying", ex.ToString)
                    End Try
                End If

            End While
        Catch ex As Exception
            WriteToErrorLog("Error", "Radar_Map_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records the tab; if its last batch finished fewer than refresh_interval minutes ago
    ''' (interval 10, last run 4 minutes ago) it returns, otherwise it signals DOWNLOADING and
    ''' replaces the queue with every image index of that tab.
    ''' </summary>
    Public Sub SetDownloadItem(selected_tab As Integer)
        Try
            Me.selected_tab = selected_tab

            SyncLock download_time
                ' A tab never downloaded falls through the empty branch and is queued.
                If Not download_time.ContainsKey(Me.selected_tab) Then
                ElseIf DateTime.Now.Subtract(download_time.Item(Me.selected_tab)).TotalMinutes < UserSettings.user_settings.refresh_interval Then
                    Return
                End If
            End SyncLock
            ' Invoke blocks this thread until the UI thread has shown the loading state.
            Common.main_form.Invoke(ui_task_delegate, DOWNLOADING)

            SyncLock download_items
                ' Clearing drops any items still pending from a previously selected tab.
                download_items.Clear()
                Dim download_item As DownloadItem
                If selected_tab = RADAR_64 Then
                    For i = 0 To radar_64_images.Count() - 1
                        download_item = New DownloadItem
                        download_item.type = RADAR_64
                        download_item.index = i
                        download_items.Enqueue(download_item)
                    Next
                ElseIf selected_tab = RADAR_128 Then
                    For i = 0 To radar_128_images.Count() - 1
                        download_item = New DownloadItem
                        download_item.type = RADAR_128
                        download_item.index = i
                        download_items.Enqueue(download_item)
                    Next
                ElseIf selected_tab = RADAR_256 Then
                    For i = 0 To radar_256_images.Count() - 1
                        download_item = New DownloadItem
                        download_item.type = RADAR_256
                        download_item.index = i
                        download_items.Enqueue(download_item)
                    Next
                End If
            End SyncLock
        Catch ex As Exception
            WriteToErrorLog("Error", "Radar_Map_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a timer thread every 50 ms while polling is on, and hands the hide check to the UI
    ''' thread.
    ''' </summary>
    Private Sub TimerCallback(state As Object)
        If is_stop = True Then
            Return
        End If
        Common.main_form.Invoke(hide_tooltip_form_delegate)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, reached only through Invoke on the main form.
    ''' </summary>
    Public Sub UITask(action As Integer)
        Try
            Select Case action
                Case PREPARE_TOOLTIP_FORM
                    ' Attached only after the first batch, so the tooltip cannot open before any
                    ' images exist.
                    AddHandler notify_icon.MouseMove, AddressOf MouseEventHandler
                    AddHandler notify_icon.MouseClick, AddressOf MouseEventClickHandler
                Case UPDATE_FORM
                    tooltip_form.UpdateContent()
                    WriteToErrorLog("Radar_Task", "UPDATE_FORM", "")
                Case DOWNLOADING
                    notify_icon.Text = Translate.translate("loading")
                    tooltip_form.StartLoading()
                    WriteToErrorLog("Radar_Task", "DOWNLOADING", "")
                Case DOWNLOAD_COMPLETE
                    notify_icon.Text = Translate.translate("lbl_radar_map")
                    WriteToErrorLog("Radar_Task", "DOWNLOAD_COMPLETE", "")
            End Select
        Catch ex As Exception
            WriteToErrorLog("Error", "Radar_Map_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A left-click on a hidden form shows it and starts the hide polling; on a visible one it only
    ''' raises it.
    ''' </summary>
    Private Sub MouseEventClickHandler(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso tooltip_form.Visible = False Then
            tooltip_form.Show()
            last_mouse_pos = Cursor.Position
            timer.Change(0, 50)
        ElseIf e.Button = MouseButtons.Left AndAlso tooltip_form.Visible Then
            tooltip_form.BringToFront()
            tooltip_form.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Hovering the icon records the cursor as the reference point for HideToolTipForm and starts
    ''' polling if the form is hidden; a pinned form is not moved.
    ''' </summary>
    Private Sub MouseEventHandler(sender As Object, e As MouseEventArgs)
        Try
            If is_stop Then
                Return
            End If
            If tooltip_form Is Nothing Then
                Return
            End If
            If tooltip_form.Visible = False Then
                last_mouse_pos = Cursor.Position
                timer.Change(0, 50)
            Else
                last_mouse_pos = Cursor.Position
            End If

            If is_pin = True Then
                Return
            End If


            Dim left As Integer
            ' The form's bottom edge sits on the bottom of the primary working area.
            Dim top As Integer = Screen.PrimaryScreen.WorkingArea.Height - tooltip_form.Size.Height
            left = Cursor.Position.X - 10
            ' The form starts 10 px left of the cursor and is clamped at the right edge: width
            ' 1920, form 400, cursor x 1800 gives 1790, and 1790 + 400 > 1920 gives 1520.
            If left + tooltip_form.Size.Width > Screen.PrimaryScreen.WorkingArea.Width Then
                left = Screen.PrimaryScreen.WorkingArea.Width - tooltip_form.Size.Width
            End If
            tooltip_form.Location = New Point(left, top)
            tooltip_form.Invalidate()

        Catch ex As Exception
            WriteToErrorLog("Error", "Radar_Map_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form only after the cursor has moved off the last hover position and lies outside
    ''' the form's bounds; pinning or stopping skips the check.
    ''' </summary>
    Private Sub HideToolTipForm()
        Try
            If is_stop = True Then
                Return
            End If
            If is_pin = True Then
                Return
            End If

            If last_mouse_pos <> Cursor.Position Then
                If tooltip_form IsNot Nothing AndAlso tooltip_form.Visible Then
                    Dim pos = tooltip_form.DesktopBounds
                    ' The bounds test allows 2 extra pixels below the form, and a cursor inside it
                    ' keeps the form up.
                    If Cursor.Position.X >= tooltip_form.DesktopBounds.X AndAlso Cursor.Position.X <= tooltip_form.DesktopBounds.X + tooltip_form.DesktopBounds.Width AndAlso Cursor.Position.Y >= tooltip_form.DesktopBounds.Y AndAlso Cursor.Position.Y <= tooltip_form.DesktopBounds.Y + tooltip_form.DesktopBounds.Height + 2 Then
                    Else
                        timer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
                        tooltip_form.Hide()
                    End If
                Else
                    ' A form that is already hidden or missing still stops the polling here.
                    timer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
                    tooltip_form.Hide()
                End If
            End If
            GC.Collect()
        Catch ex As Exception
            WriteToErrorLog("Error", "Radar_Map_Task", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the pin; pinning stops the hide polling, while unpinning leaves it off until the
    ''' next hover or click starts it.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        If is_pin = False Then
            is_pin = True
            timer.Change(Threading.Timeout.Infinite, Threading.Timeout.Infinite)
        Else
            is_pin = False
        End If
        Return is_pin
    End Function

    ''' <summary>
    ''' The menu item toggles the pin, shows or hides the form to match, and passes the new state to
    ''' the form.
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

    ''' <summary>
    ''' Read when the instance is created; each image list is split on commas, and that order sets
    ''' the queue order and which image ends a batch.
    ''' </summary>
    Private radar_64_url As String = Config.config("radar_64_url")
    Private radar_64_images As String() = Config.config("radar_64_images").Split(","c)
    Private radar_128_url As String = Config.config("radar_128_url")
    Private radar_128_images As String() = Config.config("radar_128_images").Split(","c)
    Private radar_256_url As String = Config.config("radar_256_url")
    Private radar_256_images As String() = Config.config("radar_256_images").Split(","c)
End Class
