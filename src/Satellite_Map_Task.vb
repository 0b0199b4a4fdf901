' Keeps sets of satellite images current in the background and shows them in a popup from a tray
' icon. A worker thread started by StartTask loops until StopTask sets is_stop. Each pass asks
' SetDownloadItem to queue every image of the selected set when that set was never fetched or was
' fetched 15 or more minutes ago. It downloads each image to a .new file and, after the last one,
' copies the whole set over the live files under the shared lock. UI changes run on the main
' form's thread through UITask and Invoke, and the tray icon gets its mouse handlers only after
' the first full set. A 50 ms timer then hides the popup once the cursor leaves both the icon and
' the form, unless the popup is pinned.
Imports System.Threading
Imports System.Drawing.Point
Imports System.Text
Imports System.IO

Public Class Satellite_Map_Task
    ''' <summary>
    ''' One queued download. type is one of the six set codes below, and index points into that
    ''' set's array of image names.
    ''' </summary>
    Private Class DownloadItem
        Public type As Integer
        Public index As Integer
    End Class

    ''' <summary>
    ''' Action codes passed to UITask through ui_task_delegate.
    ''' </summary>
    Public Const PREPARE_TOOLTIP_FORM As Integer = 1
    Public Const UPDATE_FORM As Integer = 2
    Public Const DOWNLOADING As Integer = 3
    Public Const DOWNLOAD_COMPLETE As Integer = 4

    ''' <summary>
    ''' Set codes. SetDownloadItem treats a tab number as the same value, so tab 4 means MTSAT_VIS,
    ''' and download_time is keyed by these codes.
    ''' </summary>
    Public Const MTSAT_IR As Integer = 1
    Public Const MTSAT_VIS As Integer = 4
    Public Const FY2D_IR As Integer = 2
    Public Const FY2D_VIS As Integer = 5
    Public Const FY2E_IR As Integer = 3
    Public Const FY2E_VIS As Integer = 6

    Private notify_icon As NotifyIcon
    Private cms_pin As ContextMenuStrip
    Private tooltip_form As Satellite_ToolTip_Form
    Private replace_tooltip_form As Satellite_ToolTip_Form
    ''' <summary>
    ''' Created in New with no due time, so it stays idle until Change(0, 50) starts it; Change(-1,
    ''' -1) stops it again.
    ''' </summary>
    Private timer As System.Threading.Timer
    Private t As Thread
    ''' <summary>
    ''' Read by the worker loop, the timer callback and the mouse handlers. Once it is True, the
    ''' worker leaves at the top of its next outer pass.
    ''' </summary>
    Private is_stop As Boolean = False
    ''' <summary>
    ''' Cursor position last seen over the tray icon. HideToolTipForm acts only once the cursor has
    ''' moved away from it.
    ''' </summary>
    Private last_mouse_pos As Point
    Private is_form_ready As Boolean = False
    Public is_pin As Boolean = False
    Private selected_tab As Integer = Satellite_Map_Task.MTSAT_IR
    ''' <summary>
    ''' Filled by SetDownloadItem and drained by Task. Both take a lock on it, since SetDownloadItem
    ''' is public and can run on another thread.
    ''' </summary>
    Private download_items As New Queue(Of DownloadItem)
    ''' <summary>
    ''' Time at which each set code last finished a complete set. A missing key means the set was
    ''' never fetched.
    ''' </summary>
    Private download_time As New Dictionary(Of Integer, DateTime)
    ''' <summary>
    ''' Held while the .new files are copied over the live image files, so any other holder of this
    ''' shared object never meets a half-copied set.
    ''' </summary>
    Public Shared lock As New Object()

    ''' <summary>
    ''' Each URL is joined to an image name by plain concatenation. Each list is split on commas, so
    ''' "a,b,c" gives three images with indexes 0 to 2.
    ''' </summary>
    Private mtsat_ir_url As String = Config.config("mtsat_ir_url")
    Private mtsat_ir_images() As String = Config.config("mtsat_ir_images").Split(",")
    Private mtsat_vis_url As String = Config.config("mtsat_vis_url")
    Private mtsat_vis_images() As String = Config.config("mtsat_vis_images").Split(",")
    Private fy2d_ir_url As String = Config.config("fy2d_ir_url")
    Private fy2d_ir_images() As String = Config.config("fy2d_ir_images").Split(",")
    Private fy2d_vis_url As String = Config.config("fy2d_vis_url")
    Private fy2d_vis_images() As String = Config.config("fy2d_vis_images").Split(",")
    Private fy2e_ir_url As String = Config.config("fy2e_ir_url")
    Private fy2e_ir_images() As String = Config.config("fy2e_ir_images").Split(",")
    Private fy2e_vis_url As String = Config.config("fy2e_vis_url")
    Private fy2e_vis_images() As String = Config.config("fy2e_vis_images").Split(",")

    Public Delegate Sub UITaskDelegate(ByVal action As Integer)
    Public Delegate Sub HideToolTipFormDelegate()
    ''' <summary>
    ''' Built once, so every Invoke from the worker and timer threads reuses them.
    ''' </summary>
    Public ui_task_delegate As New UITaskDelegate(AddressOf UITask)
    Public hide_tooltip_form_delegate As New HideToolTipFormDelegate(AddressOf HideToolTipForm)

    ' Setup UI
    Public Sub New()
        cms_pin = New ContextMenuStrip
        cms_pin.Items.Add(Translate.translate("tsm_pin"), Nothing, AddressOf Me.tsm_Click)

        notify_icon = New NotifyIcon
        notify_icon.Icon = My.Resources.mainmenu_satellite_btn
        notify_icon.ContextMenuStrip = cms_pin
        notify_icon.Visible = True

        tooltip_form = New Satellite_ToolTip_Form()

        timer = New System.Threading.Timer(New TimerCallback(AddressOf Me.TimerCallback))
    End Sub

    Public Sub StartTask()
        Try
            ' The thread is created with default settings, so it is a foreground thread and keeps
            ' the process alive until Task returns after is_stop.
            Me.t = New Thread(AddressOf Me.Task)
            Me.t.Start()
            Helper.WriteToErrorLog("Satellite_Map_Task", "Start Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("Satellite_Map_Task", "Start Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub StopTask()
        Try
            ' The worker checks this only at the top of its outer loop, so a set that is already
            ' being drained finishes first.
            Me.is_stop = True
            ' Stops the hide checks. TimerCallback also tests is_stop, because a tick may already
            ' be running.
            Me.timer.Change(-1, -1)
            If notify_icon IsNot Nothing Then
                ' Hides the tray icon so none is left behind after stopping.
                notify_icon.Visible = False
            End If
            If tooltip_form IsNot Nothing Then
                tooltip_form.Close()
            End If
            Helper.WriteToErrorLog("Satellite_Map_Task", "Stop Task", "")
        Catch ex As Exception
            Helper.WriteToErrorLog("Satellite_Map_Task", "Stop Task Error", ex.ToString)
        End Try
    End Sub

    Public Sub Task()
        ' The web client lives in Common.wc, so code outside this thread can reach it.
        Common.wc = New CustomWebClient
        With Common.wc
            .Encoding = New System.Text.UTF8Encoding(False)
            Dim item_url As String = Nothing
            Dim item_images() As String = Nothing
            Dim item As DownloadItem = Nothing
            Dim item_file_url As String = Nothing

            Try
                While True
                    If Me.is_stop Then
                        Exit While
                    End If
                    ' While offline, the loop polls every 100 ms without touching the queue or the
                    ' client.
                    If Not Common.is_online Then
                        Thread.Sleep(100)
                        Continue While
                    End If

                    Try
                        ' Refills the queue only if the selected set is due. Otherwise the queue
                        ' stays empty and the inner loop ends at once.
                        SetDownloadItem(Me.selected_tab)
                        While True
                            ' Exit While inside the SyncLock leaves the innermost While and
                            ' releases the lock.
                            SyncLock download_items
                                If download_items.Count > 0 Then
                                    item = download_items.Dequeue()
                                Else
                                    Exit While
                                End If
                            End SyncLock
                            ' Picks the URL and name array for the item's set. The index was
                            ' generated from that same array's bounds in SetDownloadItem.
                            If item.type = MTSAT_IR Then
                                item_url = mtsat_ir_url
                                item_images = mtsat_ir_images

                            ElseIf item.type = FY2D_IR Then
                                item_url = fy2d_ir_url
                                item_images = fy2d_ir_images

                            ElseIf item.type = FY2E_IR Then
                                item_url = fy2e_ir_url
                                item_images = fy2e_ir_images

                            ElseIf item.type = MTSAT_VIS Then
                                item_url = mtsat_vis_url
                                item_images = mtsat_vis_images

                            ElseIf item.type = FY2D_VIS Then
                                item_url = fy2d_vis_url
                                item_images = fy2d_vis_images

                            ElseIf item.type = FY2E_VIS Then
                                item_url = fy2e_vis_url
                                item_images = fy2e_vis_images
                            End If
                            item_file_url = item_url & item_images(item.index)

                            Try
                                ' Each image goes first to its name plus ".new" under
                                ' satellite_image_path, so the live file stays untouched until the
                                ' whole set is in.
                                .DownloadFile(item_file_url, Common.satellite_image_path & item_images(item.index) & ".new")
                            Catch ex As Exception
                                .Dispose()
                                item_url = Nothing
                                item_images = Nothing
                                item = Nothing
                                item_file_url = Nothing
                                ' The error icon stays until a later set completes and the normal
                                ' icon is set again.
                                notify_icon.Icon = My.Resources.mainmenu_satellite_btn_error
                                ' The failed image is logged and the loop moves on to the next one.
                                Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString)
                                Continue While
                            End Try

                            ' Only the last index of a set triggers the swap. With "a,b,c" that is
                            ' index 2, after which a.new, b.new and c.new replace a, b and c.
                            ' File.Copy throws if a .new file is absent, which lands in the outer
                            ' Catch with its 5 second wait.
                            If item.index = item_images.Count - 1 Then
                                SyncLock lock
                                    For Each image As String In item_images
                                        File.Copy(Common.satellite_image_path & image & ".new", Common.satellite_image_path & image, True)
                                    Next
                                End SyncLock

                                SyncLock download_time
                                    ' The time is set only after a whole set has been copied. A
                                    ' set whose last image fails is queued again on a later pass,
                                    ' because the 15 minute check still fails.
                                    download_time(item.type) = DateTime.Now
                                End SyncLock

                                ' The first complete set adds the tray mouse handlers, so hovering
                                ' or clicking before any image exists shows nothing. Invoke waits
                                ' for the UI thread, so is_form_ready is set only after the
                                ' handlers are in place.
                                If Not Me.is_form_ready Then
                                    Common.main_form.Invoke(Me.ui_task_delegate, Satellite_Map_Task.PREPARE_TOOLTIP_FORM)
                                    Me.is_form_ready = True
                                End If


                                ' Restores the tray text, then has the popup reload its content
                                ' from the newly copied files.
                                Common.main_form.Invoke(Me.ui_task_delegate, Satellite_Map_Task.DOWNLOAD_COMPLETE)
                                Common.main_form.Invoke(Me.ui_task_delegate, Satellite_Map_Task.UPDATE_FORM)
                                ' Clears any error icon left by a failed image of this or an
                                ' earlier set.
                                notify_icon.Icon = My.Resources.mainmenu_satellite_btn
                            End If
                        End While
                        .Dispose()
                        item_url = Nothing
                        item_images = Nothing
                        item = Nothing
                        item_file_url = Nothing
                        ' A short pause between passes. When nothing is due, the outer loop
                        ' re-checks every 100 ms.
                        Thread.Sleep(100)
                    Catch ex As Exception
                        If Common.wc IsNot Nothing Then
                            Common.wc.Dispose()
                        End If
                        item_url = Nothing
                        item_images = Nothing
                        item = Nothing
                        item_file_url = Nothing
                        ' Any failure outside the per-image Try, such as a failed Invoke or copy,
                        ' waits 5 seconds and then retries the whole pass.
                        Thread.Sleep(5000)
                        Helper.WriteToErrorLog("Error", "Satellite_Map_Task Retrying", ex.ToString)
                    End Try
                End While
            Catch ex As Exception
                ' Reached only if the retry handling itself throws, which ends the worker thread.
                Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Records the tab as the selected set, then queues all its images unless that set finished
    ''' less than 15 minutes ago. For example, a set finished 14 minutes ago is skipped, and one
    ''' finished 15 minutes ago is queued again.
    ''' </summary>
    Public Sub SetDownloadItem(selected_tab As Integer)
        Try
            Me.selected_tab = selected_tab
            SyncLock download_time
                ' The empty branch lets a set that was never fetched fall through to be queued.
                If Not download_time.ContainsKey(Me.selected_tab) Then

                ElseIf DateTime.Now.Subtract(download_time(Me.selected_tab)).TotalMinutes < 15 Then
                    Return
                End If
            End SyncLock

            ' Sent before queuing so the tray text and the popup show loading. Invoke runs it on
            ' the main form's thread from any caller and blocks until it is done.
            Common.main_form.Invoke(Me.ui_task_delegate, Satellite_Map_Task.DOWNLOADING)
            SyncLock download_items
                ' Clearing drops whatever was still queued from an earlier set, so switching tabs
                ' abandons that set's remaining downloads.
                download_items.Clear()
                ' A tab number outside 1 to 6 leaves the queue empty.
                If selected_tab = 1 Then
                    For index = 0 To mtsat_ir_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = MTSAT_IR
                        item.index = index
                        download_items.Enqueue(item)
                    Next

                ElseIf selected_tab = 2 Then
                    For index = 0 To fy2d_ir_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = FY2D_IR
                        item.index = index
                        download_items.Enqueue(item)
                    Next

                ElseIf selected_tab = 3 Then
                    For index = 0 To fy2e_ir_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = FY2E_IR
                        item.index = index
                        download_items.Enqueue(item)
                    Next

                ElseIf selected_tab = 4 Then
                    For index = 0 To mtsat_vis_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = MTSAT_VIS
                        item.index = index
                        download_items.Enqueue(item)
                    Next

                ElseIf selected_tab = 5 Then
                    For index = 0 To fy2d_vis_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = FY2D_VIS
                        item.index = index
                        download_items.Enqueue(item)
                    Next

                ElseIf selected_tab = 6 Then
                    For index = 0 To fy2e_vis_images.Count - 1
                        Dim item As New DownloadItem
                        item.type = FY2E_VIS
                        item.index = index
                        download_items.Enqueue(item)
                    Next
                End If
            End SyncLock
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke and handles one action per call. Unknown codes do
    ''' nothing.
    ''' </summary>
    Public Sub UITask(ByVal action As Integer)
        Try
            If action = Satellite_Map_Task.PREPARE_TOOLTIP_FORM Then
                AddHandler Me.notify_icon.MouseMove, AddressOf Me.MouseEventHandler
                AddHandler Me.notify_icon.MouseClick, AddressOf Me.MouseEventClickHandler

            ElseIf action = Satellite_Map_Task.UPDATE_FORM Then
                Me.tooltip_form.UpdateContent()
                Helper.WriteToErrorLog("Satellite_Map_Task", "UPDATE_FORM", "")

            ElseIf action = Satellite_Map_Task.DOWNLOADING Then
                notify_icon.Text = Translate.translate("loading")
                Me.tooltip_form.StartLoading()
                Helper.WriteToErrorLog("Satellite_Map_Task", "DOWNLOADING", "")

            ElseIf action = Satellite_Map_Task.DOWNLOAD_COMPLETE Then
                notify_icon.Text = Translate.translate("lbl_sattlite_map")
                Helper.WriteToErrorLog("Satellite_Map_Task", "DOWNLOAD_COMPLETE", "")

            End If
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' A left click on the hidden popup shows it and starts the 50 ms hide checks from the current
    ''' cursor position. A left click on a visible popup only raises it and keeps it on top.
    ''' </summary>
    Private Sub MouseEventClickHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso Not Me.tooltip_form.Visible Then
            Me.tooltip_form.Show()
            Me.last_mouse_pos = Cursor.Position
            Me.timer.Change(0, 50)
        ElseIf e.Button = Windows.Forms.MouseButtons.Left AndAlso Me.tooltip_form.Visible Then
            Me.tooltip_form.BringToFront()
            Me.tooltip_form.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread every 50 ms while the timer is started. It hands the check to
    ''' the UI thread, because the form may only be touched there.
    ''' </summary>
    Private Sub TimerCallback(state As Object)
        If is_stop Then
            Exit Sub
        End If

        Common.main_form.Invoke(Me.hide_tooltip_form_delegate)
    End Sub


    ''' <summary>
    ''' Fires as the cursor moves over the tray icon. Each move refreshes last_mouse_pos, so the
    ''' hide check waits while the cursor stays on the icon, and the first move while the popup is
    ''' hidden starts the timer.
    ''' </summary>
    Private Sub MouseEventHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        Try
            If Me.is_stop Then
                Exit Sub
            End If
            If Me.tooltip_form Is Nothing Then
                Exit Sub
            End If

            If Not Me.tooltip_form.Visible Then
                Me.last_mouse_pos = Cursor.Position
                Me.timer.Change(0, 50)
            Else
                Me.last_mouse_pos = Cursor.Position
            End If


            ' A pinned popup keeps its place; the cursor position is still recorded above.
            If Me.is_pin Then
                Exit Sub
            End If
            ' Puts the popup's bottom edge on the bottom of the primary working area and its left
            ' edge 10 px left of the cursor, pulled in if it would pass the right edge. For
            ' example, with a width of 1920, a 400 px popup and the cursor at 1800, x = 1790, and
            ' since 1790 + 400 > 1920, x becomes 1520.
            Dim y As Integer = Screen.PrimaryScreen.WorkingArea.Height - Me.tooltip_form.Size.Height
            Dim x As Integer = Cursor.Position.X - 10
            If (x + Me.tooltip_form.Size.Width > Screen.PrimaryScreen.WorkingArea.Width) Then
                x = Screen.PrimaryScreen.WorkingArea.Width - Me.tooltip_form.Size.Width
            End If
            Me.tooltip_form.Location = New Point(x, y)
            Me.tooltip_form.Invalidate()
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString())
        End Try

    End Sub


    ''' <summary>
    ''' Nothing happens while the popup is pinned or while the cursor is still where the tray icon
    ''' last saw it. Once the cursor has moved, the popup stays if the cursor is inside its desktop
    ''' bounds, with 2 px below the bottom edge still counting as inside. Otherwise the timer stops
    ''' and the popup hides until a click or move over the icon starts the checks again.
    ''' </summary>
    Private Sub HideToolTipForm()
        Try
            If Me.is_stop Then
                Exit Sub
            End If
            If Me.is_pin Then
                Exit Sub
            End If

            If Me.last_mouse_pos <> Cursor.Position Then
                If Me.tooltip_form IsNot Nothing AndAlso Me.tooltip_form.Visible Then
                    Dim r = Me.tooltip_form.DesktopBounds
                    If (Cursor.Position.X >= Me.tooltip_form.DesktopBounds.X AndAlso Cursor.Position.X <= Me.tooltip_form.DesktopBounds.X + Me.tooltip_form.DesktopBounds.Width) AndAlso (Cursor.Position.Y >= Me.tooltip_form.DesktopBounds.Y AndAlso Cursor.Position.Y <= Me.tooltip_form.DesktopBounds.Y + Me.tooltip_form.DesktopBounds.Height + 2) Then

                    Else
                        Me.timer.Change(-1, -1)
                        Me.tooltip_form.Hide()
                    End If
                Else
                    Me.timer.Change(-1, -1)
                    Me.tooltip_form.Hide()
                End If
            End If

            GC.Collect()
        Catch ex As Exception
            Helper.WriteToErrorLog("Error", "Satellite_Map_Task", ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Toggles pinning and returns the new state. Pinning also stops the hide checks, while
    ''' unpinning leaves the timer off until the next click or move over the icon.
    ''' </summary>
    Public Function UpdatePin() As Boolean
        If Not Me.is_pin Then
            Me.is_pin = True
            Me.timer.Change(-1, -1)
        Else
            Me.is_pin = False
        End If
        Return Me.is_pin
    End Function
    ''' <summary>
    ''' Handler for the tray menu item. After the toggle, a pinned popup is shown and an unpinned
    ''' one is hidden, and the form is told the new state.
    ''' </summary>
    Private Sub tsm_Click(sender As Object, e As EventArgs)
        Me.UpdatePin()
        If Me.is_pin Then
            Me.tooltip_form.Visible = True
        Else
            Me.tooltip_form.Visible = False
        End If
        Me.tooltip_form.UpdatePin(Me.is_pin)
    End Sub

End Class
