' Plays looping satellite image animations, one per tab, where each tab's frames are file names
' listed comma-separated in config and loaded from Common.satellite_image_path. Load translates
' the labels, gives every tab a frame position of zero in play_index and starts tmr_task. Each
' tick looks up the selected tab's list, loads one frame under Satellite_Map_Task.lock, shows it
' and either advances or, while paused, redraws the same frame. Switching tabs restarts that tab
' from frame 0, tells satellite_task which item to download and resumes playing. Dragging the
' track bar pauses playback and jumps to the chosen frame.
Imports System.IO

Public Class Satellite_ToolTip_Form

    ''' <summary>
    ''' Current frame position per tab, shared by the tick, tab-change and track bar handlers. Keys
    ''' are only added in Load, so looking up a tab before Load has run throws KeyNotFoundException.
    ''' </summary>
    Dim play_index As Dictionary(Of TabPage, Integer) = New Dictionary(Of TabPage, Integer)

    Dim data_ready As Boolean = False
    ''' <summary>
    ''' Whether the form is meant to stay on top. It starts True, so the first click on pbx_sendback
    ''' sends the form back.
    ''' </summary>
    Dim blnTop As Boolean = True

    ''' <summary>
    ''' The order of names is the frame order, and a frame's array index is also its track bar
    ''' value. Split does not trim, so spaces around commas stay part of the file names.
    ''' </summary>
    Dim mtsat_ir_images As String() = Config.config("mtsat_ir_images").Split(",")
    Dim mtsat_vis_images As String() = Config.config("mtsat_vis_images").Split(",")
    Dim fy2d_ir_images As String() = Config.config("fy2d_ir_images").Split(",")
    Dim fy2d_vis_images As String() = Config.config("fy2d_vis_images").Split(",")
    Dim fy2e_ir_images As String() = Config.config("fy2e_ir_images").Split(",")
    Dim fy2e_vis_images As String() = Config.config("fy2e_vis_images").Split(",")

    Private Sub Satellite_ToolTip_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = Translate.translate("lbl_sattlite_map")
            Me.Icon = My.Resources.mainmenu_satellite_btn
            Me.ShowIcon = True

            ' Only these three language codes set a logo; any other code leaves the logo image as
            ' it was.
            If UserSettings.user_settings.selected_language = "en" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2_sc
            End If

            Me.lbl_satellite_map.Text = Translate.translate("lbl_satellite_map")
            Me.tab_page_mtsat_ir.Text = Translate.translate("tab_page_mtsat_ir")
            Me.tab_page_mtsat_vis.Text = Translate.translate("tab_page_mtsat_vis")
            Me.tab_page_fy2d_ir.Text = Translate.translate("tab_page_fy2d_ir")
            Me.tab_page_fy2d_vis.Text = Translate.translate("tab_page_fy2d_vis")
            Me.tab_page_fy2e_ir.Text = Translate.translate("tab_page_fy2e_ir")
            Me.tab_page_fy2e_vis.Text = Translate.translate("tab_page_fy2e_vis")
            Me.lbl_loading.Text = Translate.translate("lbl_loading")

            ' Every tab must be registered here before the timer runs, because the handlers read
            ' play_index with the indexer, which throws on a missing key.
            play_index.Add(Me.tab_page_mtsat_ir, 0)
            play_index.Add(Me.tab_page_mtsat_vis, 0)
            play_index.Add(Me.tab_page_fy2d_ir, 0)
            play_index.Add(Me.tab_page_fy2d_vis, 0)
            play_index.Add(Me.tab_page_fy2e_ir, 0)
            play_index.Add(Me.tab_page_fy2e_vis, 0)

            Me.pbx_logo.Select()
            ' Starts the animation loop; the first tick shows frame 0 of whichever tab is
            ' selected.
            Me.tmr_task.Start()

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The download item numbers follow satellite and band, not tab order: IR is 1 to 3 and VIS is
    ''' 4 to 6, each in the order MTSAT, FY2D, FY2E. tab_page_changed also handles this event, and
    ''' both handlers leave the form in the playing state.
    ''' </summary>
    Private Sub tab_menu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tab_menu.SelectedIndexChanged
        Try

            If tab_menu.SelectedTab Is Me.tab_page_mtsat_ir Then
                Common.main_form.satellite_task.SetDownloadItem(1)
                play_index(Me.tab_page_mtsat_ir) = 0
            ElseIf tab_menu.SelectedTab Is Me.tab_page_mtsat_vis Then
                Common.main_form.satellite_task.SetDownloadItem(4)
                play_index(Me.tab_page_mtsat_vis) = 0
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_ir Then
                Common.main_form.satellite_task.SetDownloadItem(2)
                play_index(Me.tab_page_fy2d_ir) = 0
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_vis Then
                Common.main_form.satellite_task.SetDownloadItem(5)
                play_index(Me.tab_page_fy2d_vis) = 0
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_ir Then
                Common.main_form.satellite_task.SetDownloadItem(3)
                play_index(Me.tab_page_fy2e_ir) = 0
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_vis Then
                Common.main_form.satellite_task.SetDownloadItem(6)
                play_index(Me.tab_page_fy2e_vis) = 0
            End If

            ' Forces playing mode so that the newly selected tab animates from its first frame
            ' even if the previous tab was paused.
            is_play = True
            Me.pbx_play.Image = My.Resources.pause

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    Sub StartLoading()
        data_ready = False
        Me.lbl_loading.Visible = True
    End Sub

    Sub UpdateContent()
        data_ready = True
        Me.lbl_loading.Visible = False
        Me.tmr_task.Start()
    End Sub

    Private Sub tmr_task_Tick(sender As Object, e As EventArgs) Handles tmr_task.Tick
        ' The timer is stopped first so that a slow file load cannot overlap the next tick. Every
        ' path restarts it: the hidden and paused branches before exiting, and the rest at the
        ' end, even after a caught exception.
        Me.tmr_task.Stop()

        Try
            ' While the form is hidden, the tick keeps polling but loads no image and does not
            ' advance the frame.
            If Me.Visible = False Then
                Me.tmr_task.Start()
                Exit Sub
            End If

            Dim images As String() = Nothing
            Dim tabPage As TabPage = Nothing
            Dim pbx As PictureBox = Nothing


            ' If the selected tab matches none of these, images stays Nothing, and the indexing
            ' below throws; the exception is caught and logged.
            If tab_menu.SelectedTab Is Me.tab_page_mtsat_ir Then
                images = mtsat_ir_images
                tabPage = Me.tab_page_mtsat_ir
                pbx = Me.pbx_mtsat_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_mtsat_vis Then
                images = mtsat_vis_images
                tabPage = Me.tab_page_mtsat_vis
                pbx = Me.pbx_mtsat_vis
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_ir Then
                images = fy2d_ir_images
                tabPage = Me.tab_page_fy2d_ir
                pbx = Me.pbx_fy2d_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_vis Then
                images = fy2d_vis_images
                tabPage = Me.tab_page_fy2d_vis
                pbx = Me.pbx_fy2d_vis
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_ir Then
                images = fy2e_ir_images
                tabPage = Me.tab_page_fy2e_ir
                pbx = Me.pbx_fy2e_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_vis Then
                images = fy2e_vis_images
                tabPage = Me.tab_page_fy2e_vis
                pbx = Me.pbx_fy2e_vis
            End If

            'check is stop play
            If is_play = False Then
                Me.tmr_task.Start()

                Dim current_index = play_index(tabPage)
                Dim filepath As String = Common.satellite_image_path & images(current_index)
                Dim img As Image = Nothing

                ' Shares Satellite_Map_Task.lock so that reading the file never overlaps other
                ' code that holds the same lock.
                SyncLock Satellite_Map_Task.lock
                    ' If the file is missing, img stays Nothing and the picture box keeps the
                    ' previous frame.
                    If File.Exists(filepath) Then
                        Using fs As FileStream = New FileStream(filepath, FileMode.Open, FileAccess.Read)
                            img = Image.FromStream(fs)
                        End Using
                    End If
                End SyncLock

                If img IsNot Nothing Then
                    pbx.Image = img
                End If

                ' The track bar range must cover every index of the list; a value outside it
                ' throws ArgumentOutOfRangeException, which is caught and logged.
                track_bar_progress.Value = current_index

                Exit Sub
            End If

            ' Playing mode shows the frame at the stored position, then moves the position forward
            ' for the next tick.
            Dim index = play_index(tabPage)

            Dim filepath1 As String = Common.satellite_image_path & images(index)
            Dim img1 As Image = Nothing

            SyncLock Satellite_Map_Task.lock
                If File.Exists(filepath1) Then
                    Using fs As FileStream = New FileStream(filepath1, FileMode.Open, FileAccess.Read)
                        img1 = Image.FromStream(fs)
                    End Using
                End If
            End SyncLock

            If img1 IsNot Nothing Then
                pbx.Image = img1
            End If

            track_bar_progress.Value = index
            ' Wraps at the end of the list. For example, with 10 names, showing index 9 makes the
            ' index 10, which equals Count, so it resets to 0.
            index += 1
            If index = images.Count Then
                index = 0
            End If

            play_index(tabPage) = index

            ' The interval set here is the wait before the next frame. After the last frame the
            ' index is 0, so the last frame is held for 3 s, and every other frame for 1 s.
            If index = 0 Then
                Me.tmr_task.Interval = 3000
            Else
                Me.tmr_task.Interval = 1000
            End If

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try

        Me.tmr_task.Start()
    End Sub

    ''' <summary>
    ''' Also restarts the timer, which a pause click has stopped; the other SelectedIndexChanged
    ''' handler does not restart it.
    ''' </summary>
    Private Sub tab_page_changed(sender As Object, e As EventArgs) Handles tab_menu.SelectedIndexChanged
        Me.tmr_task.Start()
        is_play = True
        Me.pbx_play.Image = My.Resources.pause
    End Sub

    Private Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
        ' The state comes from satellite_task.UpdatePin. When it returns False the form hides and
        ' shows the unpinned icon; when it returns True it shows the pinned icon.
        If Not Common.main_form.satellite_task.UpdatePin Then
            Me.Visible = False
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        End If
    End Sub

    ''' <summary>
    ''' Press position in the client coordinates of the logo or content panel, whichever received
    ''' the MouseDown.
    ''' </summary>
    Private mouse_down_loc As Point

    Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseDown, pnl_content.MouseDown
        mouse_down_loc.X = e.X
        mouse_down_loc.Y = e.Y
    End Sub

    Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseMove, pnl_content.MouseMove
        ' The form can be dragged only while pinned.
        If Common.main_form.satellite_task.is_pin = False Then
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The form moves by the offset from the press point. Because the control moves with
            ' the form, the press point stays under the cursor. For example, a press at (10,5) and
            ' a move to (14,7) shift the form 4 px right and 2 px down.
            Me.Left += e.X - mouse_down_loc.X
            Me.Top += e.Y - mouse_down_loc.Y
        End If
    End Sub

    Private Sub track_bar_progress_Scroll(sender As Object, e As EventArgs) Handles track_bar_progress.Scroll
        ' Scrubbing pauses playback but leaves the timer running, so later ticks take the paused
        ' branch and keep redrawing the chosen frame.
        Try

            is_play = False
            pbx_play.Image = My.Resources.play

            Dim images As String() = Nothing
            Dim tabPage As TabPage = Nothing
            Dim pbx As PictureBox = Nothing


            If tab_menu.SelectedTab Is Me.tab_page_mtsat_ir Then
                images = mtsat_ir_images
                tabPage = Me.tab_page_mtsat_ir
                pbx = Me.pbx_mtsat_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_mtsat_vis Then
                images = mtsat_vis_images
                tabPage = Me.tab_page_mtsat_vis
                pbx = Me.pbx_mtsat_vis
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_ir Then
                images = fy2d_ir_images
                tabPage = Me.tab_page_fy2d_ir
                pbx = Me.pbx_fy2d_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2d_vis Then
                images = fy2d_vis_images
                tabPage = Me.tab_page_fy2d_vis
                pbx = Me.pbx_fy2d_vis
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_ir Then
                images = fy2e_ir_images
                tabPage = Me.tab_page_fy2e_ir
                pbx = Me.pbx_fy2e_ir
            ElseIf tab_menu.SelectedTab Is Me.tab_page_fy2e_vis Then
                images = fy2e_vis_images
                tabPage = Me.tab_page_fy2e_vis
                pbx = Me.pbx_fy2e_vis
            End If

            Dim filepath As String = Common.satellite_image_path & images(track_bar_progress.Value)
            Dim img As Image = Nothing

            SyncLock Satellite_Map_Task.lock
                If File.Exists(filepath) Then
                    Using fs As FileStream = New FileStream(filepath, FileMode.Open, FileAccess.Read)
                        img = Image.FromStream(fs)
                    End Using
                End If
            End SyncLock

            If img IsNot Nothing Then
                pbx.Image = img
            End If

            ' Stores the chosen frame so that resuming playback continues from it instead of from
            ' the old position.
            play_index(tabPage) = track_bar_progress.Value

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' True makes each tick show a frame and advance; False makes it only redraw the current frame.
    ''' </summary>
    Dim is_play As Boolean = True

    Private Sub pbx_play_Click(sender As Object, e As EventArgs) Handles pbx_play.Click
        ' Pausing also stops the timer, so no redraw happens until the play button, a tab change
        ' or UpdateContent starts it again.
        If is_play = True Then
            is_play = False
            Me.pbx_play.Image = My.Resources.play
            Me.tmr_task.Stop()
        Else
            Me.tmr_task.Start()
            is_play = True
            Me.pbx_play.Image = My.Resources.pause
        End If
    End Sub

    Private Sub pbx_play_MouseDown(sender As Object, e As MouseEventArgs) Handles pbx_play.MouseDown
        pbx_play.BackColor = Color.FromArgb(223, 221, 255)
    End Sub

    Private Sub pbx_play_MouseUp(sender As Object, e As MouseEventArgs) Handles pbx_play.MouseUp
        pbx_play.BackColor = Color.FromArgb(223, 221, 255)
    End Sub

    ''' <summary>
    ''' Lets other code set the pin icon. Unlike pbx_pin_Click, this never hides the form.
    ''' </summary>
    Public Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin = True Then
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        End If
    End Sub

    Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
        blnTop = Not blnTop
        If blnTop = True Then
            '移動視窗至最上層
            Me.pbx_sendback.Image = My.Resources.send2back
            Me.TopMost = True
            Me.BringToFront()
        Else
            '移動視窗至最下層
            Me.TopMost = False
            Me.SendToBack()
            Me.pbx_sendback.Image = My.Resources.send2front
        End If
    End Sub

End Class
