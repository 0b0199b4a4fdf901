''' <summary>
''' Shows a settings dialog, loads its state from UserSettings, and writes the edited choices back.
''' Load translates every caption and maps each function id constant and warning code string to its
''' check box. It then calls UserSettings.BeginSetup and fills the controls: boxes from
''' change_user_settings, the location and rain-time lists from user_settings. Save copies the
''' controls into change_user_settings through KeepSettings, commits region and rain-time changes to
''' user_settings, then calls FinishSetup and SaveUserSettings and restarts main-form tasks as
''' needed. Every way of closing clears Common.main_form.settings_form.
''' </summary>
Public Class SettingsForm
    ''' <summary>
    ''' Maps each function id to its check box. Load fills it once, SetFunctions reads it to check
    ''' the boxes, and KeepSettings reads it to collect the ticked ids, so a new function needs only
    ''' one entry here.
    ''' </summary>
    Dim function_process_list As New Dictionary(Of Integer, CheckBox)
    ''' <summary>
    ''' Maps each warning code to its check box. The keys must match the strings held in
    ''' selected_warning exactly, or SetWarning and KeepSettings will not find them.
    ''' </summary>
    Dim warning_process_list As New Dictionary(Of String, CheckBox)
    Private Sub SettingsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Name = Translate.translate("tsm_settings")   'support translation
        Me.Text = Translate.translate("tsm_settings")
        Me.Icon = My.Resources.dorteto_online
        Me.ShowIcon = True  'for alt-tab box display

        gbx_7_days.Text = Translate.translate("gbx_7_days")
        gbx_weather_tips.Text = Translate.translate("gbx_weather_tips")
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

        chk_7days.Text = Translate.translate("chk_enable_disable")
        chk_7days_detail.Text = Translate.translate("chk_enable_disable")
        chk_warning_notification.Text = Translate.translate("chk_enable_disable")
        chk_special_weather_tips.Text = Translate.translate("chk_enable_disable")
        chk_tc_track.Text = Translate.translate("chk_enable_disable")
        chk_sattlite_map.Text = Translate.translate("chk_enable_disable")
        chk_radar_map.Text = Translate.translate("chk_enable_disable")
        chk_rainfall_nowcast.Text = Translate.translate("chk_enable_disable")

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

        '--left side function--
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
        function_process_list.Add(NOTI_POP, ChkNotiPop)


        '-- Warning 控制 --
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

        Me.VerticalScroll.Enabled = True
        Me.VerticalScroll.Visible = True

        ' Sizing can run before the settings are read because button placement depends only on the
        ' proxy group box's designer position.
        SetupSize()

        ' BeginSetup must come before SetFunctions and SetWarning, which read
        ' change_user_settings; SetLocations and SetRainfc_time read user_settings instead.
        UserSettings.BeginSetup()

        SetFunctions()
        SetWarning()
        SetLocations()
        SetFontSize()
        SetRainfc_time()

        ' Setting Checked raises CheckedChanged only when the value actually changes. If a stored
        ' value matches the designer default, no event fires, so the enabled state is synced
        ' explicitly here.
        If chk_warning_notification.Checked = False Then
            tbl_warning.Enabled = False
        End If

        If chk_rainfall_nowcast.Checked = False Then
            cbx_rainfc_time.Enabled = False
        End If

        ' 顯示proxy form
        txtProxyAddress.Enabled = chkProxyAddress.Checked

        ' A proxy text box is filled from user_settings only when its box is checked; otherwise it
        ' keeps its designer text.
        If chkProxyAddress.Checked = True Then
            txtProxyAddress.Text = UserSettings.user_settings.strProxyAddress
        End If

        txtProxyPort.Enabled = chkProxyPort.Checked

        If chkProxyPort.Checked = True Then
            txtProxyPort.Text = UserSettings.user_settings.strProxyPort
        End If

        txtUserName.Enabled = chkUserName.Checked

        If chkUserName.Checked = True Then
            txtUserName.Text = UserSettings.user_settings.strProxyUserName
        End If

        txtPassword.Enabled = chkPassword.Checked

        If chkPassword.Checked = True Then
            txtPassword.Text = UserSettings.user_settings.strProxyPassword
        End If


        ' Prepare to lead user. Set this form to top most and bring this form to forward.
        Me.BringToFront()
        'do not let Mainform become the focused window. If this window is always pop up.
        Me.TopMost = True

    End Sub
    Private Sub SetupSize()


        ' 避免螢幕太小
        Dim screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height

        ' Compares against the full screen bounds, not the working area. For example, with a
        ' 768-pixel screen and a 900-pixel form, the height becomes 708.
        If screenHeight < Me.Height Then
            Me.Height = screenHeight - 60
        End If

        'set cancel and ok button position
        btn_cancel.Location = New Point(Me.Width - btn_cancel.Width - 30, gbx_proxy_set.Location.Y + gbx_proxy_set.Height + 10)
        btn_save.Location = New Point(btn_cancel.Location.X - btn_save.Width - 10, gbx_proxy_set.Location.Y + gbx_proxy_set.Height + 10)

    End Sub
    Private Sub SetFunctions()

        ' Every mapped box is set explicitly, so a box ends up checked only when its id is in
        ' selected_function; ids with no box are ignored.
        For Each key As Integer In function_process_list.Keys
            Dim chk As CheckBox = function_process_list(key)
            If UserSettings.change_user_settings.selected_function.Contains(key) Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If
        Next

    End Sub
    Private Sub SetWarning()
        For Each key As String In warning_process_list.Keys
            Dim chk As CheckBox = warning_process_list(key)
            If UserSettings.change_user_settings.selected_warning.Contains(key) Then
                chk.Checked = True
            Else
                chk.Checked = False
            End If
        Next
    End Sub


    ' ## Set Locations for settings prompt to let the user choose the service they want.
    Private Sub SetLocations()

        ' Stays -1 when no location id matches the stored region, which leaves the combo with
        ' nothing selected; KeepSettings then keeps the old region.
        Dim selectedIndex As Integer = -1

        ' Combo index i corresponds to location_list.Values(i). KeepSettings maps the selection
        ' back by that same index, so the order of Values must not change while the form is open.
        For i As Integer = 0 To UserLocation.location_list.Count - 1
            cbx_location.Items.Add(UserLocation.location_list.Values(i).name)
            If UserLocation.location_list.Values(i).id = UserSettings.user_settings.selected_region Then
                selectedIndex = i
            End If
        Next
        cbx_location.SelectedIndex = selectedIndex

    End Sub
    Private Sub SetRainfc_time()
        Dim selectedIndex As Integer = -1

        ' List position is the value stored as selected_rainfc_time: 0 for rainfc_close, 1 for
        ' rainfc_30, 2 for rainfc_60 and 3 for rainfc_120.
        Dim rainfc_time As ArrayList = New ArrayList
        rainfc_time.Add(Translate.translate("rainfc_close"))
        rainfc_time.Add(Translate.translate("rainfc_30"))
        rainfc_time.Add(Translate.translate("rainfc_60"))
        rainfc_time.Add(Translate.translate("rainfc_120"))

        For i As Integer = 0 To rainfc_time.Count - 1
            cbx_rainfc_time.Items.Add(rainfc_time(i).ToString)
            If i = UserSettings.user_settings.selected_rainfc_time Then
                selectedIndex = i
            End If
        Next

        ' There are always four items, so this applies whenever the stored value is outside 0 to
        ' 3. A stored 7, for example, selects index 2, the rainfc_60 entry.
        If cbx_rainfc_time.Items.Count > 2 And selectedIndex = -1 Then
            selectedIndex = 2
        End If
        cbx_rainfc_time.SelectedIndex = selectedIndex

    End Sub
    Private Sub SetFontSize()

    End Sub
    Private Sub KeepSettings()
        Try
            '--- FUNCTION ----
            For Each function_key As Integer In function_process_list.Keys
                Dim chk As CheckBox = function_process_list(function_key)

                If chk.Checked = True AndAlso Not UserSettings.change_user_settings.selected_function.Contains(function_key) Then
                    UserSettings.change_user_settings.selected_function.Add(function_key)
                End If

                If chk.Checked = False AndAlso UserSettings.change_user_settings.selected_function.Contains(function_key) Then
                    UserSettings.change_user_settings.selected_function.Remove(function_key)
                End If

            Next


            '--- WARNING ---
            For Each warning_key As String In warning_process_list.Keys
                Dim chk As CheckBox = warning_process_list(warning_key)

                If chk.Checked = True AndAlso Not UserSettings.change_user_settings.selected_warning.Contains(warning_key) Then
                    UserSettings.change_user_settings.selected_warning.Add(warning_key)
                End If

                If chk.Checked = False AndAlso UserSettings.change_user_settings.selected_warning.Contains(warning_key) Then
                    UserSettings.change_user_settings.selected_warning.Remove(warning_key)
                End If

            Next

            '-- Proxy Setting --
            If chkProxyAddress.Checked = True Then
                UserSettings.change_user_settings.strProxyAddress = txtProxyAddress.Text
            Else
                UserSettings.change_user_settings.strProxyAddress = ""
            End If

            ' If the box is checked and the text passes IsNumeric, the text is stored. Otherwise a
            ' message is shown and the previous strProxyPort is kept. If the box is unchecked, 1
            ' is stored.
            If chkProxyPort.Checked = True Then
                If IsNumeric(txtProxyPort.Text) = True Then
                    UserSettings.change_user_settings.strProxyPort = txtProxyPort.Text
                Else
                    MessageBox.Show(Translate.translate("proxy_port_error"))
                End If

            Else
                UserSettings.change_user_settings.strProxyPort = 1
            End If

            If chkUserName.Checked = True Then
                UserSettings.change_user_settings.strProxyUserName = txtUserName.Text
            Else
                UserSettings.change_user_settings.strProxyUserName = ""
            End If

            ' save  proxy Password
            If chkPassword.Checked = True Then
                UserSettings.change_user_settings.strProxyPassword = txtPassword.Text
            Else
                UserSettings.change_user_settings.strProxyPassword = ""
            End If

            '--- LOCATION AND RAINFC_TIME----
            ' With no location selected the stored region stays.
            If cbx_location.SelectedIndex >= 0 Then UserSettings.change_user_settings.selected_region = UserLocation.location_list.Values(cbx_location.SelectedIndex).id
            ' Stores the combo index directly, so -1 is saved when nothing is selected.
            UserSettings.change_user_settings.selected_rainfc_time = cbx_rainfc_time.SelectedIndex

            '-- Notification pop --
            UserSettings.change_user_settings.notificaiton_pop = ChkNotiPop.Checked

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn_save.Click, btn_cancel.Click

        ' For the tz_HKT zone, the time is UTC plus varTimeDiff seconds; otherwise it is local
        ' time. It is used only as the new last prompt time when the rain interval changes.
        Dim varTimeDiff As Long = MainForm.varTimeDiff
        Dim dateNow As DateTime
        If MainForm.varTimeZone = "tz_HKT" Then
            dateNow = Now.ToUniversalTime().AddSeconds(varTimeDiff)
        Else
            dateNow = DateTime.Now
        End If

        Try
            If sender Is btn_save Then
                'save user_settings
                KeepSettings()
                Dim is_location_changed As Boolean = False
                ' Both change flags are captured before FinishSetup and SaveUserSettings run,
                ' while the old committed values are still in user_settings for comparison.
                If UserSettings.change_user_settings.selected_region <> UserSettings.user_settings.selected_region Then
                    is_location_changed = True
                    UserSettings.user_settings.selected_region = UserSettings.change_user_settings.selected_region
                End If

                Dim is_rainfc_time_changed As Boolean = False
                If UserSettings.change_user_settings.selected_rainfc_time <> UserSettings.user_settings.selected_rainfc_time Then
                    is_rainfc_time_changed = True
                    UserSettings.user_settings.selected_rainfc_time = UserSettings.change_user_settings.selected_rainfc_time
                    ' Changing the interval restarts the prompt timing from now, and the new time
                    ' is persisted at once.
                    RainfallNowcast.last_prompt_time = dateNow
                    RainfallNowcast.SaveLastPromptTime()
                End If

                UserSettings.FinishSetup()

                UserSettings.SaveUserSettings()

                ' TriggerTask runs only when online. The task restarts below run regardless of the
                ' online state.
                If Common.is_online = True Then
                    Common.main_form.TriggerTask()
                End If

                ' A new region resets the main task and restarts the rainfall task. If the rain
                ' interval also changed, StartTask is called a second time below.
                If is_location_changed = True Then
                    Common.main_form.main_task.ResetTask()
                    Common.main_form.rainfall_nowcast_task.StartTask()
                End If

                If is_rainfc_time_changed = True Then
                    Common.main_form.rainfall_nowcast_task.StartTask()
                End If

                Me.Close()
                ' Close raises FormClosing, which clears the reference too. Clearing it here as
                ' well leaves no stale reference even if closing is interrupted.
                Common.main_form.settings_form = Nothing
            ElseIf sender Is btn_cancel Then
                Me.Close()
                Common.main_form.settings_form = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The two 7-day boxes are mutually exclusive: checking one unchecks the other. Unchecking the
    ''' other raises this handler again, but because that box is now unchecked, nothing further
    ''' changes.
    ''' </summary>
    Private Sub chk_CheckedChanged(sender As Object, e As EventArgs) Handles chk_7days.CheckedChanged, chk_7days_detail.CheckedChanged, chk_special_weather_tips.CheckedChanged, chk_warning_notification.CheckedChanged, chk_tc_track.CheckedChanged, chk_sattlite_map.CheckedChanged, chk_radar_map.CheckedChanged, chk_rainfall_nowcast.CheckedChanged
        If sender Is chk_7days Then
            If chk_7days.Checked = True Then
                chk_7days_detail.Checked = False
            End If
        ElseIf sender Is chk_7days_detail Then
            If chk_7days_detail.Checked = True Then
                chk_7days.Checked = False
            End If
        ElseIf sender Is chk_warning_notification Then
            If chk_warning_notification.Checked = True Then
                tbl_warning.Enabled = True
            Else
                tbl_warning.Enabled = False
            End If
        ElseIf sender Is chk_rainfall_nowcast Then
            If chk_rainfall_nowcast.Checked = True Then
                cbx_rainfc_time.Enabled = True
            Else
                cbx_rainfc_time.Enabled = False
            End If

        End If
    End Sub
    ' -- proxy form ----
    Private Sub chkProxyAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkProxyAddress.CheckedChanged, chkProxyPort.CheckedChanged, chkUserName.CheckedChanged, chkPassword.CheckedChanged
        ' Handlers are told apart by control Name, so these four check boxes must keep distinct
        ' names.
        Dim chk_name As String
        If TypeOf sender Is System.Windows.Forms.CheckBox Then
            chk_name = CType(sender, Windows.Forms.CheckBox).Name
        Else
            Exit Sub
        End If

        ' Toggling the address box re-syncs all four proxy text boxes with their own check boxes.
        ' Text is cleared only for the port and password boxes, not for the address or user name.
        If chk_name = chkProxyAddress.Name Then
            txtProxyAddress.Enabled = chkProxyAddress.Checked
            txtProxyPort.Enabled = chkProxyPort.Checked
            txtUserName.Enabled = chkUserName.Checked
            txtPassword.Enabled = chkPassword.Checked

        ElseIf chk_name = chkProxyPort.Name Then
            txtProxyPort.Enabled = chkProxyPort.Checked

            If chkProxyPort.Checked = False Then
                txtProxyPort.Text = String.Empty
            End If

        ElseIf chk_name = chkUserName.Name Then
            txtUserName.Enabled = chkUserName.Checked
            txtPassword.Enabled = chkPassword.Checked

        ElseIf chk_name = chkPassword.Name Then
            txtPassword.Enabled = chkPassword.Checked
            If chkPassword.Checked = False Then
                txtPassword.Text = String.Empty
            End If

        End If
    End Sub


    ''' <summary>
    ''' Handles every close path, including the title-bar button, so MainForm never keeps a
    ''' reference to a closed settings form.
    ''' </summary>
    Private Sub form_close() Handles Me.FormClosing
        Common.main_form.settings_form = Nothing
    End Sub

    Private Sub tmr_setting_Tick(sender As Object, e As EventArgs) Handles tmr_setting.Tick
        Try
            Dim varTimeDiff As Long = MainForm.varTimeDiff
            Dim varTimeZone As String = MainForm.varTimeZone
            ' For tz_HKT the label shows the translated zone name and the time formatted as HH:mm
            ' with Common.format. Any other zone shows the full default ToString of local time.
            If MainForm.varTimeZone = "tz_HKT" Then
                lbl_wizard_time.Text = Translate.translate(varTimeZone) & " " & Now.ToUniversalTime().AddSeconds(varTimeDiff).ToString("HH:mm", Common.format)
            Else
                lbl_wizard_time.Text = Translate.translate(varTimeZone) & " " & Now.ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

  
End Class
