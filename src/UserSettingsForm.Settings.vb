' Lets the user view and edit application settings in a tabbed dialog. On load it translates every
' caption, maps each checkbox to a function key or warning code, and ticks the boxes found in
' UserSettings.change_user_settings. The two maps, function_process_list and warning_process_list,
' are used both for loading and for saving, so a checkbox takes part in both only once it is
' registered in one of them. Save copies the controls back through KeepSettings, moves changed
' region and rainfall forecast choices into user_settings, persists the settings and restarts main
' form tasks as needed. Cancel and Save both close the form and clear the main form's reference to
' it.
Partial Public Class UserSettingsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads. Both maps are filled before SetFunctions and SetWarning walk them.
    ''' Any exception is logged and the rest of the setup is skipped, so controls after the failing
    ''' step keep their designer state.
    ''' </summary>
    Private Sub UserSettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Name = Translate.translate("tsm_settings")
            Me.Text = Translate.translate("tsm_settings")
            Me.Icon = My.Resources.dorteto_online
            Me.ShowIcon = True

            gbx_7_days.Text = Translate.translate("gbx_7_days")
            gbx_chart.Text = Translate.translate("gbx_chart")
            gbx_location.Text = Translate.translate("gbx_location")

            lbl_7days.Text = Translate.translate("lbl_7days")
            lbl_7days_detail.Text = Translate.translate("lbl_7days_detail")
            lbl_warning_notification.Text = Translate.translate("lbl_warning_notification")
            lbl_special_weather_tips.Text = Translate.translate("lbl_special_weather_tips")
            lbl_tc_track.Text = Translate.translate("lbl_tc_track")
            lbl_sattlite_map.Text = Translate.translate("lbl_sattlite_map")
            lbl_radar_map.Text = Translate.translate("lbl_radar_map")
            lbl_rainfall_nowcast.Text = Translate.translate("lbl_rainfall_nowcast")
            lbl_noti_pop.Text = Translate.translate("lblPopNoti")


            chk_7days.Text = Translate.translate("chk_enable_disable")
            chk_7days_detail.Text = Translate.translate("chk_enable_disable")
            chk_warning_notification.Text = Translate.translate("chk_enable_disable")
            chk_special_weather_tips.Text = Translate.translate("chk_enable_disable")
            chk_tc_track.Text = Translate.translate("chk_enable_disable")
            chk_sattlite_map.Text = Translate.translate("chk_enable_disable")
            chk_radar_map.Text = Translate.translate("chk_enable_disable")
            chk_rainfall_nowcast.Text = Translate.translate("chk_enable_disable")
            chk_noti_pop.Text = Translate.translate("chk_enable_disable")


            btn_save.Text = Translate.translate("btn_save")
            btn_cancel.Text = Translate.translate("btn_cancel")


            chk_TC1.Text = Translate.translate("chk_TC1")
            chk_TC3.Text = Translate.translate("chk_TC3")
            chk_TCPRE8UP.Text = Translate.translate("chk_TCPRE8UP")
            chk_TC8_ALL.Text = Translate.translate("chk_TC8_ALL")
            chk_TC9.Text = Translate.translate("chk_TC9")
            chk_TC10.Text = Translate.translate("chk_TC10")
            chk_WRAINA.Text = Translate.translate("chk_WRAINA")
            chk_WRAINR.Text = Translate.translate("chk_WRAINR")
            chk_WRAINB.Text = Translate.translate("chk_WRAINB")
            chk_WTS.Text = Translate.translate("chk_WTS")
            chk_WFNTSA.Text = Translate.translate("chk_WFNTSA")
            chk_WL.Text = Translate.translate("chk_WL")
            chk_WMSGNL_ALL.Text = Translate.translate("chk_WMSGNL_ALL")
            chk_WFROST.Text = Translate.translate("chk_WFROST")
            chk_WFIREY.Text = Translate.translate("chk_WFIREY")
            chk_WFIRER.Text = Translate.translate("chk_WFIRER")
            chk_WCOLD.Text = Translate.translate("chk_WCOLD")
            chk_WHOT.Text = Translate.translate("chk_WHOT")
            chk_WTM.Text = Translate.translate("chk_WTM")


            gbx_proxy_set.Text = Translate.translate("gbx_proxy_set")
            chkProxyAddress.Text = Translate.translate("chk_proxy_addr")
            chkProxyPort.Text = Translate.translate("chk_proxy_port")
            chkUserName.Text = Translate.translate("chk_proxy_user")
            chkPassword.Text = Translate.translate("chk_proxy_pwd")


            ' Each key is matched against change_user_settings.selected_function when the form
            ' loads and written back to it in KeepSettings. A key registered here is therefore
            ' both shown and saved through its checkbox.
            function_process_list.Add(_7_DAYS, chk_7days)
            function_process_list.Add(_7_DAYS_DETAIL, chk_7days_detail)
            function_process_list.Add(SPECIAL_WEATHER_TIPS, chk_special_weather_tips)
            function_process_list.Add(WARNING_NOTIFICATION, chk_warning_notification)
            function_process_list.Add(TC_TRACK, chk_tc_track)
            function_process_list.Add(SATELLITE_MAP, chk_sattlite_map)
            function_process_list.Add(RADAR_MAP, chk_radar_map)
            function_process_list.Add(RAINFALL_NOWCAST, chk_rainfall_nowcast)
            function_process_list.Add(PROXY_ADDR, chkProxyAddress)
            function_process_list.Add(PROXY_PORT, chkProxyPort)
            function_process_list.Add(PROXY_LOGIN, chkUserName)
            function_process_list.Add(PROXY_PWD, chkPassword)
            function_process_list.Add(NOTI_POP, chk_noti_pop)
            function_process_list.Add(NOTI_SOUND, chk_noti_sound)
            function_process_list.Add(RAIN_SOUND, chk_rainfall_sound)
            function_process_list.Add(RAIN_POP, chk_rainfall_pop)
            ' Warning codes are literal strings matched exactly against selected_warning, so their
            ' spelling must equal what the stored list holds.
            warning_process_list.Add("TC1", chk_TC1)
            warning_process_list.Add("TC3", chk_TC3)
            warning_process_list.Add("TCPRE8UP", chk_TCPRE8UP)
            warning_process_list.Add("TC8_ALL", chk_TC8_ALL)
            warning_process_list.Add("TC9", chk_TC9)
            warning_process_list.Add("TC10", chk_TC10)
            warning_process_list.Add("WRAINA", chk_WRAINA)
            warning_process_list.Add("WRAINR", chk_WRAINR)
            warning_process_list.Add("WRAINB", chk_WRAINB)
            warning_process_list.Add("WTS", chk_WTS)
            warning_process_list.Add("WFNTSA", chk_WFNTSA)
            warning_process_list.Add("WL", chk_WL)
            warning_process_list.Add("WMSGNL_ALL", chk_WMSGNL_ALL)
            warning_process_list.Add("WFROST", chk_WFROST)
            warning_process_list.Add("WFIREY", chk_WFIREY)
            warning_process_list.Add("WFIRER", chk_WFIRER)
            warning_process_list.Add("WCOLD", chk_WCOLD)
            warning_process_list.Add("WHOT", chk_WHOT)
            warning_process_list.Add("WTM", chk_WTM)

            lbl_rainfall_nowcast_time.Text = Translate.translate("lbl_rainfall_nowcast_time")


            ' Pairs with SetupSize, which may shrink the form below its designed height; the
            ' scrollbar keeps the lower controls reachable.
            Me.VerticalScroll.Enabled = True
            Me.VerticalScroll.Visible = True

            TabPage1.Text = Translate.translate("tpg_wxinfo")
            TabPage2.Text = Translate.translate("tpg_noticenter")
            TabPage3.Text = Translate.translate("tpg_rainfall")
            TabPage4.Text = Translate.translate("tpg_others")

            gbx_rainfall_noti.Text = Translate.translate("rn_box_title")
            gbx_selectWarning.Text = Translate.translate("gbx_selectWarnings")
            lbl_noti_sound.Text = Translate.translate("lbl_sound_effect")
            lbl_rainfall_sound.Text = Translate.translate("lbl_sound_effect")
            chk_noti_sound.Text = Translate.translate("chk_enable_disable")
            chk_rainfall_sound.Text = Translate.translate("chk_enable_disable")
            chk_rainfall_pop.Text = Translate.translate("chk_enable_disable")
            lbl_rainfall_pop.Text = Translate.translate("lblPopNoti")


            ' BeginSetup is called before the Set methods. SetFunctions and SetWarning read
            ' change_user_settings, while SetLocations and SetRainfc_time read user_settings.
            SetupSize()
            UserSettings.BeginSetup()
            SetFunctions()
            SetWarning()
            SetLocations()
            SetFontSize()
            SetRainfc_time()

            ' Dependent controls start disabled when their parent feature is unticked; this
            ' reflects only the state loaded above.
            If chk_warning_notification.Checked = False Then tbl_warning.Enabled = False
            If chk_rainfall_nowcast.Checked = False Then
                cbx_rainfc_time.Enabled = False
                chk_rainfall_sound.Enabled = False
            End If

            ' Each proxy text box is editable only when its checkbox is ticked and is filled from
            ' user_settings only then. An unticked field stays blank, and KeepSettings turns it
            ' into an empty string, or port 1.
            txtProxyAddress.Enabled = chkProxyAddress.Checked
            If chkProxyAddress.Checked = True Then txtProxyAddress.Text = UserSettings.user_settings.strProxyAddress
            txtProxyPort.Enabled = chkProxyPort.Checked
            If chkProxyPort.Checked = True Then txtProxyPort.Text = UserSettings.user_settings.strProxyPort
            txtUserName.Enabled = chkUserName.Checked
            If chkUserName.Checked = True Then txtUserName.Text = UserSettings.user_settings.strProxyUserName
            txtPassword.Enabled = chkPassword.Checked
            If chkPassword.Checked = True Then txtPassword.Text = UserSettings.user_settings.strProxyPassword


            ' Notification sound and pop-up options apply only when special weather tips or
            ' warnings are on, so both being off disables them. chk_rainfall_sound is disabled in
            ' both rainfall blocks under the same condition.
            If chk_special_weather_tips.Checked = False And chk_warning_notification.Checked = False Then
                chk_noti_sound.Enabled = False
                chk_noti_pop.Enabled = False
            End If
            If chk_rainfall_nowcast.Checked = False Then
                chk_rainfall_pop.Enabled = False
                chk_rainfall_sound.Enabled = False
            End If
            ' TopMost keeps the dialog above other windows, including the main form.
            Me.BringToFront()
            Me.TopMost = True
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", " UserSettingsForm_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shrinks the form to fit the primary screen with 60 pixels spare. For example, a 900-pixel
    ''' form on a 768-pixel screen becomes 708 pixels, while a form already shorter than the screen
    ''' keeps its height.
    ''' </summary>
    Private Sub SetupSize()
        Dim height As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
        If height < Me.Height Then Me.Height = height - 60
    End Sub

    ''' <summary>
    ''' Ticks each registered function checkbox whose key is in
    ''' change_user_settings.selected_function and clears the rest. Keys in that list with no box in
    ''' the map are left alone.
    ''' </summary>
    Private Sub SetFunctions()
        For Each key In function_process_list.Keys
            Dim box As CheckBox = function_process_list.Item(key)
            If UserSettings.change_user_settings.selected_function.Contains(key) Then
                box.Checked = True
            Else
                box.Checked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same as SetFunctions, but for warning codes checked against selected_warning.
    ''' </summary>
    Private Sub SetWarning()
        For Each key In warning_process_list.Keys
            Dim box As CheckBox = warning_process_list.Item(key)
            If UserSettings.change_user_settings.selected_warning.Contains(key) Then
                box.Checked = True
            Else
                box.Checked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills the combo box in location_list.Values order and selects the entry whose id equals
    ''' user_settings.selected_region. If several ids match, the last one wins. If none matches,
    ''' init_index stays -1 and the combo shows no selection.
    ''' </summary>
    Private Sub SetLocations()
        Dim init_index As Integer = -1
        For index As Integer = 0 To UserLocation.location_list.Count - 1
            cbx_location.Items.Add(UserLocation.location_list.Values(index).name)
            If UserLocation.location_list.Values(index).id = UserSettings.user_settings.selected_region Then
                init_index = index
            End If
        Next
        cbx_location.SelectedIndex = init_index
    End Sub

    ''' <summary>
    ''' Offers four choices and treats the stored value as a position: index 0 is rainfc_close and
    ''' indexes 1 to 3 are the other three keys. selected_rainfc_time is therefore an index, not a
    ''' duration.
    ''' </summary>
    Private Sub SetRainfc_time()
        Dim init_index As Integer = -1

        Dim list_values As New ArrayList
        list_values.Add(Translate.translate("rainfc_close"))
        list_values.Add(Translate.translate("rainfc_30"))
        list_values.Add(Translate.translate("rainfc_60"))
        list_values.Add(Translate.translate("rainfc_120"))

        For index As Integer = 0 To list_values.Count - 1
            cbx_rainfc_time.Items.Add(list_values(index).ToString)

            If index = UserSettings.user_settings.selected_rainfc_time Then
                init_index = index
            End If
        Next

        ' A stored value outside 0 to 3 finds no match, so the third entry, index 2, becomes the
        ' default. For example, a stored 7 leaves init_index at -1 and this sets it to 2. The
        ' count test always passes once the four items above are added.
        If cbx_rainfc_time.Items.Count > 2 And init_index = -1 Then
            init_index = 2
        End If
        cbx_rainfc_time.SelectedIndex = init_index
    End Sub

    Private Sub SetFontSize()

    End Sub

    ''' <summary>
    ''' Copies the form's controls into UserSettings.change_user_settings without persisting
    ''' anything; btn_Click saves afterwards. An exception is logged and skips the remaining
    ''' assignments, so later fields keep their previous values.
    ''' </summary>
    Private Sub KeepSettings()
        Try
            ' A key is added only when absent and removed only when present. The lists therefore
            ' gain no duplicates here, and keys with no checkbox in the map are left untouched.
            For Each key In function_process_list.Keys
                Dim box As CheckBox = function_process_list.Item(key)
                If box.Checked = True AndAlso Not UserSettings.change_user_settings.selected_function.Contains(key) Then
                    UserSettings.change_user_settings.selected_function.Add(key)
                End If
                If box.Checked = False AndAlso UserSettings.change_user_settings.selected_function.Contains(key) Then
                    UserSettings.change_user_settings.selected_function.Remove(key)
                End If
            Next
            For Each key In warning_process_list.Keys
                Dim box As CheckBox = warning_process_list.Item(key)
                If box.Checked = True AndAlso Not UserSettings.change_user_settings.selected_warning.Contains(key) Then
                    UserSettings.change_user_settings.selected_warning.Add(key)
                End If
                If box.Checked = False AndAlso UserSettings.change_user_settings.selected_warning.Contains(key) Then
                    UserSettings.change_user_settings.selected_warning.Remove(key)
                End If
            Next

            ' A cleared checkbox stores an empty string rather than keeping the old text.
            If chkProxyAddress.Checked = True Then UserSettings.change_user_settings.strProxyAddress = txtProxyAddress.Text Else UserSettings.change_user_settings.strProxyAddress = ""
            ' An unticked port stores 1. A ticked port with non-numeric text shows an error,
            ' leaves the previous port in change_user_settings, and lets saving continue.
            ' IsNumeric accepts text such as 8080.6, which CInt rounds to 8081. Numeric text
            ' beyond Integer range makes CInt throw, and the Catch logs it.
            If chkProxyPort.Checked = True Then
                If IsNumeric(txtProxyPort.Text) = True Then
                    UserSettings.change_user_settings.strProxyPort = CInt(txtProxyPort.Text)
                Else
                    MessageBox.Show(Translate.translate("proxy_port_error"))
                End If
            Else
                UserSettings.change_user_settings.strProxyPort = 1
            End If
            If chkUserName.Checked = True Then UserSettings.change_user_settings.strProxyUserName = txtUserName.Text Else UserSettings.change_user_settings.strProxyUserName = ""
            If chkPassword.Checked = True Then UserSettings.change_user_settings.strProxyPassword = txtPassword.Text Else UserSettings.change_user_settings.strProxyPassword = ""

            ' SelectedIndex maps straight onto location_list.Values because SetLocations filled
            ' the combo box in that same order. With no location selected the stored region stays.
            If cbx_location.SelectedIndex >= 0 Then UserSettings.change_user_settings.selected_region = UserLocation.location_list.Values(cbx_location.SelectedIndex).id
            ' Stores the combo position as the forecast setting, or -1 when nothing is selected.
            UserSettings.change_user_settings.selected_rainfc_time = cbx_rainfc_time.SelectedIndex
            ' Pop-up and sound flags are stored as ticked or not even when their checkboxes were
            ' disabled on load.
            UserSettings.change_user_settings.notificaiton_pop = chk_noti_pop.Checked

            UserSettings.change_user_settings.notificaiton_sound = chk_noti_sound.Checked
            UserSettings.change_user_settings.rainfall_sound = chk_rainfall_sound.Checked
            UserSettings.change_user_settings.rainfall_pop = chk_rainfall_pop.Checked

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", " UserSettingsForm_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both buttons and tells them apart by sender. The prompt time is computed before the
    ''' Try for either button but is used only on Save.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click, btn_save.Click
        Dim time_diff = MainForm.varTimeDiff
        Dim new_rainfall_prompt_time As DateTime
        ' Under tz_HKT the time is UTC plus MainForm.varTimeDiff seconds; for example, a
        ' difference of 28800 gives UTC plus eight hours. Otherwise the local clock is used.
        If MainForm.varTimeZone = "tz_HKT" Then
            new_rainfall_prompt_time = Now.ToUniversalTime().AddSeconds(time_diff)
        Else
            new_rainfall_prompt_time = DateTime.Now
        End If
        Try
            If sender Is btn_save Then
                ' KeepSettings runs first so the comparisons below see the edited values.
                KeepSettings()

                Dim location_changed As Boolean = False
                ' Region and forecast time are compared against user_settings and copied across
                ' here, before FinishSetup, so the flags record whether they actually changed.
                If UserSettings.change_user_settings.selected_region <> UserSettings.user_settings.selected_region Then
                    location_changed = True
                    UserSettings.user_settings.selected_region = UserSettings.change_user_settings.selected_region
                End If

                Dim rainfc_time_changed As Boolean = False
                If UserSettings.change_user_settings.selected_rainfc_time <> UserSettings.user_settings.selected_rainfc_time Then
                    rainfc_time_changed = True
                    UserSettings.user_settings.selected_rainfc_time = UserSettings.change_user_settings.selected_rainfc_time
                    ' A changed forecast time resets the rainfall prompt time to the time computed
                    ' above and saves it at once.
                    RainfallNowcast.last_prompt_time = new_rainfall_prompt_time
                    RainfallNowcast.SaveLastPromptTime()
                End If

                UserSettings.FinishSetup()
                UserSettings.SaveUserSettings()

                ' Tasks restart only after the settings are saved. When both location and forecast
                ' time change, StartTask runs twice. The location path uses ?. and skips a missing
                ' rainfall task, while the forecast path calls StartTask directly.
                If Common.is_online = True Then Common.main_form.TriggerTask()
                If location_changed = True Then
                    Common.main_form.main_task.ResetTask()
                    Common.main_form.rainfall_nowcast_task?.StartTask()

                End If
                If rainfc_time_changed = True Then Common.main_form.rainfall_nowcast_task.StartTask()

                Me.Close()
                Common.main_form.user_settings_form = Nothing
            ElseIf sender Is btn_cancel Then
                ' Cancel closes without calling KeepSettings, so this form writes nothing into
                ' change_user_settings.
                Me.Close()
                Common.main_form.user_settings_form = Nothing
            End If

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", " UserSettingsForm_Form", ex.ToString)
        End Try
    End Sub

End Class
