''' <summary>
''' Animates a looping sequence of radar images for whichever of three tabs is selected, reading
''' each frame from disk under Radar_Task.lock and showing it in that tab's picture box. A single
''' timer drives playback: each tick stops the timer, shows the frame stored for the current tab in
''' play_index, advances the index with wraparound, and then restarts the timer. Dragging the track
''' bar or pressing the play button pauses playback. Switching tabs resets that tab's index, asks
''' radar_task for a different download item and resumes playing. Other buttons toggle pinning,
''' which enables dragging the window, and whether the window stays on top.
''' </summary>
Public Class Radar_ToolTip_Form

	''' <summary>
	''' Current frame per tab, keyed by the TabPage object; every lookup depends on the three
	''' entries added in Load.
	''' </summary>
	Private play_index As Dictionary(Of TabPage, Integer) = New Dictionary(Of TabPage, Integer)
	Private data_ready As Boolean = False
	Private blnTop As Boolean = True
	''' <summary>
	''' Each comma-separated config value gives file names relative to Common.radar_image_path, and
	''' a name's position is its frame index and track bar value; for example "a.png,b.png" gives
	''' frames 0 and 1.
	''' </summary>
	Private radar_64_images As String() = Config.config.Item("radar_64_images").Split(","c)
	Private radar_128_images As String() = Config.config.Item("radar_128_images").Split(","c)
	Private radar_256_images As String() = Config.config.Item("radar_256_images").Split(","c)
	''' <summary>
	''' True means ticks advance frames; false means ticks only redisplay the current frame.
	''' </summary>
	Private is_play As Boolean = True
	''' <summary>
	''' Cursor position inside the pressed control, used as the drag anchor.
	''' </summary>
	Private mouse_down_loc As Point

	Private Sub Radar_ToolTip_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			Me.Text = Translate.translate.Item("lbl_radar_map")
			Me.Icon = My.Resources.mainmenu_radar_btn
			Me.ShowIcon = True

			' change language
			If UserSettings.user_settings.selected_language = "en" Then
				pbx_logo.Image = My.Resources.dorteto_logo2_en
			ElseIf UserSettings.user_settings.selected_language = "tc" Then
				pbx_logo.Image = My.Resources.dorteto_logo2
			ElseIf UserSettings.user_settings.selected_language = "sc" Then
				pbx_logo.Image = My.Resources.dorteto_logo2_sc
			End If

			Me.lbl_radar.Text = Translate.translate.Item("lbl_radar")
			Me.tab_page_radar_64.Text = Translate.translate.Item("tab_page_radar_64")
			Me.tab_page_radar_128.Text = Translate.translate.Item("tab_page_radar_128")
			Me.tab_page_radar_256.Text = Translate.translate.Item("tab_page_radar_256")
			Me.lbl_loading.Text = Translate.translate.Item("lbl_loading")

			' Each tab starts from its first frame.
			play_index.Add(tab_page_radar_64, 0)
			play_index.Add(tab_page_radar_128, 0)
			play_index.Add(tab_page_radar_256, 0)

			pbx_logo.Select()

			' Starts the playback loop, which each tick keeps alive by restarting the timer.
			Me.tmr_task.Start()
		Catch ex As Exception
			Helper.WriteToErrorLog("ERROR", "Radar_ToolTip_Form", ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' tab_page_changed also handles this event; the numbers 1 to 3 passed to radar_task follow the
	''' tab order.
	''' </summary>
	Private Sub tab_menu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tab_menu.SelectedIndexChanged
		If Me.tab_menu.SelectedTab Is tab_page_radar_64 Then
			Common.main_form.radar_task.SetDownloadItem(1)
			play_index(tab_page_radar_64) = 0
		ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_128 Then
			Common.main_form.radar_task.SetDownloadItem(2)
			play_index(tab_page_radar_128) = 0
		ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_256 Then
			Common.main_form.radar_task.SetDownloadItem(3)
			play_index(tab_page_radar_256) = 0
		End If
		is_play = True
		pbx_play.Image = My.Resources.pause
	End Sub

	Public Sub StartLoading()
		data_ready = False
		Me.lbl_loading.Visible = True
	End Sub

	Public Sub UpdateContent()
		data_ready = True
		Me.lbl_loading.Visible = False
		tmr_task.Start()
	End Sub

	Private Sub tmr_task_Tick(sender As Object, e As EventArgs) Handles tmr_task.Tick
		' Stopping first means a slow file read cannot overlap the next tick; every path out of
		' this method starts the timer again.
		tmr_task.Stop()
		Dim index As Integer
		Dim img_path As String
		Dim img As Image
		Try
			' While hidden, the tick only keeps the timer alive, so playback continues once the
			' form is shown.
			If Not Me.Visible Then
				tmr_task.Start()
				Exit Sub
			End If
			Dim radar_images As String() = Nothing
			Dim tab As TabPage = Nothing
			Dim pbx_radar As PictureBox = Nothing
			If Me.tab_menu.SelectedTab Is tab_page_radar_64 Then
				radar_images = radar_64_images
				tab = tab_page_radar_64
				pbx_radar = pbx_radar_64
			ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_128 Then
				radar_images = radar_128_images
				tab = tab_page_radar_128
				pbx_radar = pbx_radar_128
			ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_256 Then
				radar_images = radar_256_images
				tab = tab_page_radar_256
				pbx_radar = pbx_radar_256
			End If
			' When paused, the timer is restarted before the early exit, and the frame is
			' redisplayed without advancing; the interval set by the last playing tick is kept.
			If Not is_play Then
				tmr_task.Start()
				lbl_loading.Visible = False
				index = play_index(tab)
				img_path = Common.radar_image_path & radar_images(index)
				img = Nothing
				' Radar_Task uses the same lock, so the file is not read while that code holds it;
				' a missing file leaves the previous image on screen.
				SyncLock Radar_Task.lock
					If IO.File.Exists(img_path) Then
						Using fs As New IO.FileStream(img_path, IO.FileMode.Open, IO.FileAccess.Read)
							img = Image.FromStream(fs)
						End Using
					End If
				End SyncLock
				If Not img Is Nothing Then
					pbx_radar.Image = img
				End If
				track_bar_progress.Value = index
				Exit Sub
			End If
			index = play_index(tab)
			img_path = Common.radar_image_path & radar_images(index)
			img = Nothing
			SyncLock Radar_Task.lock
				If IO.File.Exists(img_path) Then
					Using fs As New IO.FileStream(img_path, IO.FileMode.Open, IO.FileAccess.Read)
						img = Image.FromStream(fs)
					End Using
				End If
			End SyncLock
			If Not img Is Nothing Then
				pbx_radar.Image = img
			End If
			track_bar_progress.Value = index
			' With 5 frames, after showing index 4 the index becomes 5, which equals Count, so it
			' wraps to 0 and the interval becomes 3000 ms, holding the last frame longer before
			' the loop restarts.
			index = index + 1
			If index = radar_images.Count Then
				index = 0
			End If
			play_index(tab) = index
			If index = 0 Then
				tmr_task.Interval = 3000
			Else
				tmr_task.Interval = 1000
			End If
		Catch ex As Exception
			Helper.WriteToErrorLog("ERROR", "Radar_ToolTip_Form", ex.ToString)
		End Try
		tmr_task.Start()
	End Sub

	Private Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
		' A False result hides the form and shows the unpinned icon.
		If Not Common.main_form.radar_task.UpdatePin() Then
			Me.Visible = False
			pbx_pin.BackColor = Color.Transparent
			pbx_pin.Image = My.Resources.pin
		Else
			pbx_pin.BackColor = Color.Transparent
			pbx_pin.Image = My.Resources.pin2
		End If
	End Sub

	Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseDown, pnl_content.MouseDown
		mouse_down_loc.X = e.X
		mouse_down_loc.Y = e.Y
	End Sub

	Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseMove, pnl_content.MouseMove
		' The window can be dragged only while pinned; the mouse coordinates are relative to a
		' control that moves with the form, so adding the offset from the press point keeps the
		' grabbed point under the cursor.
		If Not Common.main_form.radar_task.is_pin Then
			Exit Sub
		End If
		If e.Button = Windows.Forms.MouseButtons.Left Then
			Me.Left = Me.Left + (e.X - mouse_down_loc.X)
			Me.Top = Me.Top + (e.Y - mouse_down_loc.Y)
		End If

	End Sub

	''' <summary>
	''' Scrubbing pauses playback but leaves the timer running; storing the chosen value in
	''' play_index makes both paused ticks and later resumed playback continue from this frame.
	''' </summary>
	Private Sub track_bar_progress_Scroll(sender As Object, e As EventArgs) Handles track_bar_progress.Scroll
		Dim img_path As String
		Dim img As Image
		Try
			is_play = False
			pbx_play.Image = My.Resources.play
			Dim radar_images As String() = Nothing
			Dim tab As TabPage = Nothing
			Dim pbx_radar As PictureBox = Nothing
			If Me.tab_menu.SelectedTab Is tab_page_radar_64 Then
				radar_images = radar_64_images
				tab = tab_page_radar_64
				pbx_radar = pbx_radar_64
			ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_128 Then
				radar_images = radar_128_images
				tab = tab_page_radar_128
				pbx_radar = pbx_radar_128
			ElseIf Me.tab_menu.SelectedTab Is tab_page_radar_256 Then
				radar_images = radar_256_images
				tab = tab_page_radar_256
				pbx_radar = pbx_radar_256
			End If
			img_path = Common.radar_image_path & radar_images(track_bar_progress.Value)
			img = Nothing
			SyncLock Radar_Task.lock
				If IO.File.Exists(img_path) Then
					Using fs As New IO.FileStream(img_path, IO.FileMode.Open, IO.FileAccess.Read)
						img = Image.FromStream(fs)
					End Using
				End If
			End SyncLock
			If Not img Is Nothing Then
				pbx_radar.Image = img
			End If
			play_index(tab) = track_bar_progress.Value
		Catch ex As Exception
			Helper.WriteToErrorLog("ERROR", "Radar_ToolTip_Form", ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' This is a second SelectedIndexChanged handler, so it makes sure the timer runs after a tab
	''' switch even if the play button had stopped it.
	''' </summary>
	Private Sub tab_page_changed(sender As Object, e As EventArgs) Handles tab_menu.SelectedIndexChanged
		tmr_task.Start()
		is_play = True
		pbx_play.Image = My.Resources.pause
	End Sub

	''' <summary>
	''' Unlike a pause from scrubbing, this stops the timer completely, so no ticks happen until
	''' play is pressed again.
	''' </summary>
	Private Sub pbx_play_Click(sender As Object, e As EventArgs) Handles pbx_play.Click
		If is_play Then
			tmr_task.Stop()
			is_play = False
			pbx_play.Image = My.Resources.play
		Else
			tmr_task.Start()
			is_play = True
			pbx_play.Image = My.Resources.pause
		End If
	End Sub

	Private Sub pbx_play_MouseDown(sender As Object, e As MouseEventArgs) Handles pbx_play.MouseDown
		pbx_play.BackColor = Color.FromArgb(223, 221, 255)
	End Sub

	Private Sub pbx_play_MouseUp(sender As Object, e As MouseEventArgs) Handles pbx_play.MouseUp
		pbx_play.BackColor = Color.FromArgb(223, 221, 255)
	End Sub

	''' <summary>
	''' Lets outside code set the pin icon to match the pin state.
	''' </summary>
	Public Sub UpdatePin(ByVal is_pin As Boolean)
		If is_pin Then
			pbx_pin.BackColor = Color.Transparent
			pbx_pin.Image = My.Resources.pin2
		Else
			pbx_pin.BackColor = Color.Transparent
			pbx_pin.Image = My.Resources.pin
		End If
	End Sub

	Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
		' blnTop starts True, so the first click drops the window from always-on-top and sends it
		' behind other windows.
		blnTop = Not blnTop
		If blnTop Then
			pbx_sendback.Image = My.Resources.send2back
			Me.TopMost = True
			Me.BringToFront()
		Else
			Me.TopMost = False
			Me.SendToBack()
			pbx_sendback.Image = My.Resources.send2front
		End If
	End Sub
End Class
