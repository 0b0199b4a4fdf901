''' <summary>
''' A first-run wizard that pages through a five-page tab control, then writes the user's choices
''' into the settings. On load it fills localized text and images and maps each function id to its
''' checkbox in function_process_list. It calls UserSettings.BeginSetup before loading the current
''' settings into the controls. Clicking pbx_end copies the control values into
''' change_user_settings, then calls FinishSetup and SaveUserSettings. It then restarts main-form
''' tasks as needed, closes the wizard and places the tooltip form near the cursor. SetFunctions and
''' KeepSettings both rely on the same id-to-checkbox map.
''' </summary>
Public Class frmStarter

    ''' <summary>
    ''' Dictionary.Add throws on a repeated key, so each function id constant used in Load must be
    ''' distinct.
    ''' </summary>
    Dim function_process_list As New Dictionary(Of Integer, CheckBox)


    Private Sub frmStarter_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The map must be filled before SetFunctions and KeepSettings run, because both loop only
        ' over its keys.
        Me.function_process_list.Add(TC_TRACK, Me.chk_tc_track)
        Me.function_process_list.Add(SATELLITE_MAP, Me.chk_sattlite_map)
        Me.function_process_list.Add(RADAR_MAP, Me.chk_radar_map)
        Me.function_process_list.Add(RAINFALL_NOWCAST, Me.chk_rainfall_nowcast)

        Me.function_process_list.Add(SPECIAL_WEATHER_TIPS, Me.chk_special_weather_tips)
        Me.function_process_list.Add(WARNING_NOTIFICATION, Me.chk_warning_notification)
        Me.function_process_list.Add(NOTI_POP, Me.chkWxwarnPopup)
        Me.function_process_list.Add(NOTI_SOUND, Me.chkWxwarnSound)


        Me.Text = Translate.translate("app_name") + " " + Application.ProductVersion.Substring(0, 5)
        Me.Icon = My.Resources.dorteto_online
        Me.ShowIcon = True

        ' For any language other than en, tc or sc, the images set in the designer stay in place.
        If UserSettings.user_settings.selected_language = "en" Then
            pbx_logo.Image = My.Resources.dorteto_logo2_en
            pbx_welcome.Image = My.Resources.welcome_en
            pbx_end.Image = My.Resources.end_en
        ElseIf UserSettings.user_settings.selected_language = "tc" Then
            pbx_logo.Image = My.Resources.dorteto_logo2
            pbx_welcome.Image = My.Resources.welcome_tc
            pbx_end.Image = My.Resources.end_tc

        ElseIf UserSettings.user_settings.selected_language = "sc" Then
            pbx_logo.Image = My.Resources.dorteto_logo2_sc
            pbx_welcome.Image = My.Resources.welcome_sc
            pbx_end.Image = My.Resources.end_tc
        End If
        lbl_page1_content1.Text = Translate.translate("lbl_page1_content1")
        lbl_page1_content2.Text = Translate.translate("lbl_page1_content2")


        lbl_page2_title.Text = Translate.translate("lbl_page2_title")
        lbl_page2_content.Text = Translate.translate("lbl_page2_content")


        chk_radar_map.Text = Translate.translate("lbl_radar_map")
        chk_sattlite_map.Text = Translate.translate("lbl_sattlite_map")
        chk_tc_track.Text = Translate.translate("lbl_tc_track")
        chk_rainfall_nowcast.Text = Translate.translate("lbl_rainfall_nowcast")

        lbl_page3_title.Text = Translate.translate("lbl_page3_title")
        lbl_page3_content.Text = Translate.translate("lbl_page3_content")
        lbl_page3_loc.Text = Translate.translate("lbl_page3_loc")

        lbl_page4_title.Text = Translate.translate("lbl_page4_title")
        lbl_page4_content.Text = Translate.translate("lbl_page4_content")
        chk_warning_notification.Text = Translate.translate("chk_wxwarn")
        chk_special_weather_tips.Text = Translate.translate("chk_wxtips")
        chkWxwarnPopup.Text = Translate.translate("lblPopNoti")
        chkWxwarnSound.Text = Translate.translate("lbl_sound_effect")

        lbl_page5_title.Text = Translate.translate("lbl_page5_title")
        lbl_page5_content.Text = Translate.translate("lbl_page5_content")


        ' SetFunctions reads change_user_settings, so BeginSetup is called before the controls are
        ' filled.
        UserSettings.BeginSetup()

        SetLocations()
        SetFunctions()


    End Sub
    ''' <summary>
    ''' Items are added in location_list.Values order, so each combo index matches a Values index;
    ''' KeepSettings depends on this. If no id matches selected_region, the index stays -1 and
    ''' nothing is selected. If several ids match, the last one wins.
    ''' </summary>
    Private Sub SetLocations()
        Dim current_index As Integer = -1


        Dim i As Integer

        For i = 0 To UserLocation.location_list.Count - 1
            Me.cbx_location.Items.Add(UserLocation.location_list.Values(i).name)
            If UserLocation.location_list.Values(i).id = UserSettings.user_settings.selected_region Then
                current_index = i
            End If
        Next

        Me.cbx_location.SelectedIndex = current_index

    End Sub
    ''' <summary>
    ''' Each mapped checkbox is checked exactly when its id is in selected_function. Ids that have
    ''' no checkbox are left alone.
    ''' </summary>
    Private Sub SetFunctions()
        Dim key As Integer
        Dim checkbox As CheckBox
        For Each key In Me.function_process_list.Keys()
            checkbox = Me.function_process_list.Item(key)
            If UserSettings.change_user_settings.selected_function.Contains(key) Then
                checkbox.Checked = True
            Else
                checkbox.Checked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only the ids in the map are synced: checked ids are added if absent and unchecked ids are
    ''' removed, so no duplicates are added. For example, {TC_TRACK} with the radar box checked and
    ''' the track box unchecked becomes {RADAR_MAP}.
    ''' </summary>
    Private Sub KeepSettings()
        Dim key As Integer
        Dim checkbox As CheckBox
        Try
            For Each key In Me.function_process_list.Keys()

                checkbox = Me.function_process_list.Item(key)
                If checkbox.Checked = True AndAlso Not UserSettings.change_user_settings.selected_function.Contains(key) Then
                    UserSettings.change_user_settings.selected_function.Add(key)
                End If
                If checkbox.Checked = False AndAlso UserSettings.change_user_settings.selected_function.Contains(key) Then
                    UserSettings.change_user_settings.selected_function.Remove(key)
                End If
            Next

            UserSettings.change_user_settings.notificaiton_pop = Me.chkWxwarnPopup.Checked
            UserSettings.change_user_settings.notificaiton_sound = Me.chkWxwarnSound.Checked
            ' If nothing is selected, Values(-1) throws and the catch skips the region. The
            ' function list and the pop and sound flags are already written by then.
            UserSettings.change_user_settings.selected_region = UserLocation.location_list.Values(Me.cbx_location.SelectedIndex).id


        Catch ex As Exception

        End Try

    End Sub
    Private Sub next_page(sender As System.Object, e As System.EventArgs) Handles pbx_nxt_4.Click, pbx_nxt_3.Click, pbx_nxt_2.Click, pbx_nxt_1.Click
        Try


            ' The pages are indexes 0 to 4, so on the last page a click leaves the page unchanged.
            If (Me.tbc_welcome.SelectedIndex < 4) Then

                Me.tbc_welcome.SelectedIndex = Me.tbc_welcome.SelectedIndex + 1
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub back_page(sender As System.Object, e As System.EventArgs) Handles pbx_back_5.Click, pbx_back_4.Click, pbx_back_3.Click, pbx_back_2.Click

        Try


            If (Me.tbc_welcome.SelectedIndex > 0) Then
                Me.tbc_welcome.SelectedIndex = Me.tbc_welcome.SelectedIndex - 1
            End If

        Catch ex As Exception

        End Try
    End Sub
    Dim mouse_down_loc As New Point
    Private Sub pin_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pnl_page1.MouseDown, pbx_logo.MouseDown


        ' The press point is kept relative to the control under the cursor, not to the screen.
        Me.mouse_down_loc.X = e.X
        Me.mouse_down_loc.Y = e.Y


    End Sub
    Private Sub pin_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pnl_page1.MouseMove, pbx_logo.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The form moves by the cursor's offset from the press point, keeping the grabbed spot
            ' under the cursor. For example, pressing at (10,20) and moving to (15,18) shifts the
            ' form by +5 and -2.
            Me.Left += e.X - Me.mouse_down_loc.X
            Me.Top += e.Y - Me.mouse_down_loc.Y

        End If

    End Sub
    Private Sub btn_Click(sender As System.Object, e As System.EventArgs) Handles pbx_end.Click

        Try
            ' KeepSettings runs first so that change_user_settings holds the form's values before
            ' the region comparison.
            KeepSettings()
            Dim is_change_region As Boolean = False
            If UserSettings.change_user_settings.selected_region <> UserSettings.user_settings.selected_region Then

                is_change_region = True
                ' The new region is copied into user_settings before FinishSetup and the save, so
                ' the saved settings carry the new region.
                UserSettings.user_settings.selected_region = UserSettings.change_user_settings.selected_region

            End If

            UserSettings.FinishSetup()
            UserSettings.SaveUserSettings()
            If is_online Then

                main_form.TriggerTask()
            End If
            If is_change_region Then

                ' Only a region change resets the main task and restarts the rainfall nowcast
                ' task. The ?. operator skips the restart when that task is Nothing.
                main_form.main_task.ResetTask()
                main_form.rainfall_nowcast_task?.StartTask()
            End If

            ' The wizard closes and its reference on main_form is cleared before the tooltip form
            ' is shown.
            Me.Close()
            main_form.starter_form = Nothing
            show_mainform(sender, e)
        Catch ex As Exception

        End Try


    End Sub

    Private Sub TabPage3_Click(sender As Object, e As EventArgs) Handles TabPage3.Click

    End Sub

    Private Sub pbx_end_Click(sender As Object, e As EventArgs) Handles pbx_end.Click

    End Sub

    Private Sub noti_Click(sender As Object, e As EventArgs) Handles chk_special_weather_tips.Click, chk_warning_notification.Click

        ' Popup and sound can be chosen only while warnings or tips are checked. Unchecking both
        ' also clears them, so KeepSettings then stores false for both flags and removes NOTI_POP
        ' and NOTI_SOUND.
        If Me.chk_warning_notification.Checked Or Me.chk_special_weather_tips.Checked Then
            Me.chkWxwarnPopup.Enabled = True
            Me.chkWxwarnSound.Enabled = True
        Else
            Me.chkWxwarnPopup.Enabled = False
            Me.chkWxwarnSound.Enabled = False
            Me.chkWxwarnPopup.Checked = False
            Me.chkWxwarnSound.Checked = False
        End If


    End Sub
    Private Sub show_mainform(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)


        Try


            ' When the main task is pinned, the tooltip form keeps its current position and
            ' nothing more is done.
            If My.Forms.MainForm.main_task.is_pin = True Then


                Exit Sub
            End If


            Dim x As Integer
            Dim y As Integer

            ' The tooltip sits at the bottom of the primary working area, starting 10 pixels left
            ' of the cursor.
            y = Screen.PrimaryScreen.WorkingArea.Height() - My.Forms.MainForm.main_task.tooltip_form.Size.Height
            x = Cursor.Position.X - 10


            ' The x position is clamped so the tooltip fits within the screen width. For example,
            ' with width 1920, tooltip width 300 and cursor x 1800, x is 1790, and 2090 > 1920
            ' gives x = 1620.
            If x + My.Forms.MainForm.main_task.tooltip_form.Size.Width > Screen.PrimaryScreen.WorkingArea.Width() Then

                x = Screen.PrimaryScreen.WorkingArea.Width() - My.Forms.MainForm.main_task.tooltip_form.Size.Width
            End If

            My.Forms.MainForm.main_task.tooltip_form.Location = New Point(x, y)
            My.Forms.MainForm.main_task.tooltip_form.Invalidate()
            ' After positioning, the main task's click handler and the tooltip's pin handler are
            ' called with the same sender and arguments.
            My.Forms.MainForm.main_task.MouseEventClickHandler(sender, e)
            My.Forms.MainForm.main_task.tooltip_form.pbx_pin_Click(sender, e)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tmrShow_Tick(sender As Object, e As EventArgs) Handles tmrShow.Tick

    End Sub
End Class
