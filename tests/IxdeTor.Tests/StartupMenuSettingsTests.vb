Imports System.IO
Imports System.Reflection

Public Class StartupMenuSettingsTests
    ''' <summary>
    ''' This calls a non-public instance method by name. If no method has that name, GetMethod
    ''' returns Nothing and the Invoke call throws a NullReferenceException.
    ''' </summary>
    Private Shared Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    <Fact>
    Public Sub StartShowsTheMenuInTheLanguageWritesInstallIniSyncsHongKongTimeAndStartsTheTasks()
        StandIns.StartFeedServer()
        ' The time server also needs the stdtime.gov.hk hosts entry that StartTimeServer adds.
        StandIns.StartTimeServer()
        ' The file is deleted so that the test can check that starting the program writes it
        ' again.
        File.Delete(Common.local_path & "\install.ini")
        Dim form As New MainForm
        ' Common.main_form is reset so that the assertion below shows that Show registers this
        ' form itself.
        Common.main_form = Nothing
        ' Any box is answered No and its text collected. The test expects no box at all on a
        ' normal start.
        Dim boxes = StandIns.AnswerMessageBoxes(DialogResult.No)
        Try
            form.Show()
            Assert.Same(form, Common.main_form)
            Assert.Equal("設定", form.tsm_settings_main.Text)
            ' "Beta" is removed first, so the check passes whether or not the menu text carries
            ' it.
            Assert.Equal("版本 3.1.1", form.tsm_version.Text.Replace("Beta", ""))
            Assert.Equal("ver=3.1.1", File.ReadAllText(Common.local_path & "\install.ini"))
            Assert.Equal("tz_HKT", MainForm.varTimeZone)
            Assert.Empty(boxes)
            Assert.NotNull(form.main_task)
            Assert.NotNull(form.sevendays_forecast_task)
            Assert.Null(form.radar_task)
            Assert.True(form.tsm_online.Checked)
            Assert.True(form.tsm_5mins.Checked)
            Assert.True(form.tsm_tc.Checked)
            ' The intro wizard opens 2.5 s later.
            Assert.True(StandIns.PumpUntil(Function() form.starter_form IsNot Nothing AndAlso form.starter_form.Visible, 10))
            Assert.Equal(UserLocation.location_list.Count, form.starter_form.cbx_location.Items.Count)
            form.starter_form.Close()
        Finally
            StandIns.StopTasks(form)
        End Try
    End Sub

    <Fact>
    Public Sub IntroWizardSavesTheChosenFunctionsLocationAndNotificationsAndStartsTheirTrays()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        ' Tasks are stopped first, so the tc_track and radar tasks asserted below can only have
        ' been started by the wizard.
        StandIns.StopTasks(form)
        Dim saved_region = UserSettings.user_settings.selected_region
        Dim starter As New frmStarter
        Try
            starter.Show()
            Assert.True(starter.chk_warning_notification.Checked)
            starter.chk_tc_track.Checked = True
            starter.chk_radar_map.Checked = True
            starter.chkWxwarnPopup.Checked = False
            starter.chkWxwarnSound.Checked = True
            ' The combo index is found from the position of key 17 among the location_list keys.
            ' This relies on the combo items being in the same order as the keys.
            starter.cbx_location.SelectedIndex = UserLocation.location_list.Keys.ToList().IndexOf(17)
            ' Four Next clicks lead to the last tab, index 4, and Back then returns to index 3
            ' before End is clicked.
            For Each nxt In {starter.pbx_nxt_1, starter.pbx_nxt_2, starter.pbx_nxt_3, starter.pbx_nxt_4}
                StandIns.ClickOn(nxt)
            Next
            Assert.Equal(4, starter.tbc_welcome.SelectedIndex)
            StandIns.ClickOn(starter.pbx_back_5)
            Assert.Equal(3, starter.tbc_welcome.SelectedIndex)
            StandIns.ClickOn(starter.pbx_end)

            Assert.False(starter.Visible)
            Assert.Equal(17, UserSettings.user_settings.selected_region)
            Assert.Contains(5, UserSettings.user_settings.selected_function)
            Assert.Contains(7, UserSettings.user_settings.selected_function)
            Assert.False(UserSettings.user_settings.notificaiton_pop)
            Assert.True(UserSettings.user_settings.notificaiton_sound)
            Assert.NotNull(form.tc_track_task)
            Assert.NotNull(form.radar_task)
            ' Reading the file back shows that the choices were saved to disk and not only kept in
            ' memory.
            Dim on_disk As UserSettings = Helper.ReadObject(Common.local_path & "user_setting.data")
            Assert.Equal(17, on_disk.selected_region)
            Assert.False(on_disk.notificaiton_pop)
        Finally
            StandIns.StopTasks(form)
            ' Functions 5 and 7 are removed and the other settings restored. The settings are then
            ' saved, so later tests read the earlier state from disk too.
            UserSettings.user_settings.selected_function.RemoveAll(Function(f) f = 5 OrElse f = 7)
            UserSettings.user_settings.selected_region = saved_region
            UserSettings.user_settings.notificaiton_pop = True
            UserSettings.SaveUserSettings()
        End Try
    End Sub

    <Fact>
    Public Sub ConnectivityCheckFailsWhileTheFeedServerCannotBeReached()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        ' The URL is kept so that the Finally block can restore the shared config.
        Dim url = Config.config("new_version_url")
        Assert.True(CallPrivate(form, "checkproxy"))
        Try
            ' The check is pointed at port 9 on the local machine, where the test expects nothing
            ' to answer, so checkproxy should return False.
            Config.config("new_version_url") = "http://127.0.0.1:9/version.xml"
            Assert.False(CallPrivate(form, "checkproxy"))
        Finally
            Config.config("new_version_url") = url
        End Try
    End Sub

    <Fact>
    Public Sub TimeResyncGivesHongKongTimeFromTheTimeServer()
        StandIns.StartTimeServer()
        Dim form = StandIns.MainFormForTasks()
        MainForm.varTimeZone = "tz_LOCAL"
        form.SystemEvents_TimeChanged(Nothing, EventArgs.Empty)
        Assert.Equal("tz_HKT", MainForm.varTimeZone)
        ' varTimeDiff is the Hong Kong offset from UTC in seconds, as ProcessNewWarning adds it to
        ' UTC. For example, 8 × 3600 gives 28800, so the accepted range is 28795 to 28805. The
        ' test uses 7 × 3600 when the local clock is in daylight saving time.
        Dim offset = If(Now.IsDaylightSavingTime(), 7 * 3600, 8 * 3600)
        Assert.InRange(MainForm.varTimeDiff, offset - 5, offset + 5)
    End Sub

    <Fact>
    Public Sub VersionCheckPromptsOnlyForANewerVersion()
        Dim form = StandIns.MainFormForTasks()
        Dim boxes = StandIns.AnswerMessageBoxes(DialogResult.No)
        For Each latest In {"3.1.1.0", "3.0.9.9", "3.1.0.5", "3.2.0.0"}
            Dim reply As New FixedReply("<Version><latest>" & latest & "</latest></Version>")
            CallPrivate(form, "CheckNewVersion", reply)
            ' The condition is never true, so this pumps for a full second and the answer timer
            ' can close any box the check opened.
            StandIns.PumpUntil(Function() False, 1)
        Next
        Assert.Single(boxes)
        Assert.Contains("3.2.0", boxes(0))
    End Sub

    ''' <summary>
    ''' A web client whose every download gives the same text, read from a file.
    ''' </summary>
    Private Class FixedReply
        Inherits Net.WebClient
        ''' <summary>
        ''' Each instance writes its reply to a new temporary file.
        ''' </summary>
        Private ReadOnly file_name As String = Path.GetTempFileName()
        Sub New(text As String)
            File.WriteAllText(file_name, text)
        End Sub
        Protected Overrides Function GetWebRequest(address As Uri) As Net.WebRequest
            ' Whatever address is asked for, the request is made to the temporary file's file URI,
            ' so every download returns the text given to the constructor.
            Return MyBase.GetWebRequest(New Uri(file_name))
        End Function
    End Class

    <Fact>
    Public Sub SettingsSaveSwapsTheSevenDayTrayStopsUntickedOnesReloadsTheLocationAndKeepsTheProxyPortWhenItIsNotANumber()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        StandIns.StopTasks(form)
        Dim saved = New List(Of Integer)(UserSettings.user_settings.selected_function)
        Dim saved_region = UserSettings.user_settings.selected_region
        Dim saved_rainfc_time = UserSettings.user_settings.selected_rainfc_time
        Dim saved_prompt_time = RainfallNowcast.last_prompt_time
        Try
            ' Function 1 starts the seven-day tray in mode 1. Ticking the detail box later has to
            ' switch it to mode 2.
            UserSettings.user_settings.selected_function = New List(Of Integer) From {1, 4, 3, 5}
            form.TriggerTask()
            Assert.Equal(1, form.sevendays_forecast_task.mode)
            Assert.NotNull(form.tc_track_task)

            ' An empty lang.ini is read as no language.
            File.WriteAllText("lang.ini", "")
            ' Before this, an empty lang.ini is written, so the form's start-up reads no language.
            Dim settings As New UserSettingsForm
            form.user_settings_form = settings
            settings.Show()
            Assert.True(settings.chk_7days.Checked)
            Assert.True(settings.chk_tc_track.Checked)
            Assert.Equal(UserLocation.location_list(UserSettings.user_settings.selected_region).name, settings.cbx_location.Text)
            MainForm.varTimeZone = "tz_HKT"
            ' The wizard time label updates on its own, so the test waits up to 3 seconds for it
            ' to start with the translated tz_HKT name and a space.
            Assert.True(StandIns.PumpUntil(Function() settings.lbl_wizard_time.Text.StartsWith(Translate.translate("tz_HKT") & " "), 3))

            ' Boxes are answered OK from here on, and their texts are collected.
            Dim boxes = StandIns.AnswerMessageBoxes(DialogResult.OK)
            Dim saved_port = UserSettings.user_settings.strProxyPort
            settings.chkProxyPort.Checked = True
            ' "port" is not a number, so saving shows the proxy_port_error box and keeps the
            ' earlier port.
            settings.txtProxyPort.Text = "port"
            settings.chk_7days_detail.Checked = True
            ' Ticking the detail view unticks the plain seven-day box, so only one of the two
            ' stays on.
            Assert.False(settings.chk_7days.Checked)
            settings.chk_tc_track.Checked = False
            settings.cbx_location.SelectedIndex = UserLocation.location_list.Keys.ToList().IndexOf(12)
            StandIns.ClickOn(settings.btn_save)
            ' The box opens while the UI is pumped, so the test waits up to 5 seconds for its
            ' text.
            StandIns.PumpUntil(Function() boxes.Count > 0, 5)
            Assert.Equal(Translate.translate("proxy_port_error"), boxes.Single())

            Assert.Equal(saved_port, UserSettings.user_settings.strProxyPort)
            Assert.False(settings.Visible)
            Assert.Null(form.user_settings_form)
            Assert.Equal(2, form.sevendays_forecast_task.mode)
            Assert.Null(form.tc_track_task)
            Assert.Equal(12, UserSettings.user_settings.selected_region)
            Dim on_disk As UserSettings = Helper.ReadObject(Common.local_path & "user_setting.data")
            Assert.DoesNotContain(5, on_disk.selected_function)
            Assert.Equal(12, on_disk.selected_region)
            ' The weather is downloaded again at once for the new location (Tuen Mun, TUN).
            Assert.True(StandIns.PumpUntil(Function() form.main_task.tooltip_form.lbl_Temp.Text = "23.7"))

            ' A stored region missing from the list leaves no location chosen; the rest is saved.
            UserSettings.user_settings.selected_region = 999
            ' The stored region is set to 999, which is not a key in location_list. The test
            ' expects the form to show no location, and saving to keep 999 while still storing the
            ' rainfall time.
            settings = New UserSettingsForm
            form.user_settings_form = settings
            settings.Show()
            settings.cbx_rainfc_time.SelectedIndex = 3
            StandIns.ClickOn(settings.btn_save)
            Assert.Equal(3, UserSettings.user_settings.selected_rainfc_time)
            Assert.Equal(999, UserSettings.user_settings.selected_region)
        Finally
            ' The empty lang.ini is removed, so later runs read a language again.
            File.Delete("lang.ini")
            StandIns.StopTasks(form)
            UserSettings.user_settings.selected_function = saved
            UserSettings.user_settings.selected_region = saved_region
            UserSettings.user_settings.selected_rainfc_time = saved_rainfc_time
            ' The prompt time is restored because changing the location can start a new nowcast
            ' download that updates it.
            RainfallNowcast.last_prompt_time = saved_prompt_time
            UserSettings.SaveUserSettings()
        End Try
    End Sub

    <Fact>
    Public Sub MenuSetsRefreshAndOnlineState()
        Dim form = StandIns.MainFormForTasks()
        Try
            form.tsm_15mins.PerformClick()
            ' The file is read back to show that the menu click saves the 15-minute interval to
            ' disk at once.
            Assert.Equal(15, CType(Helper.ReadObject(Common.local_path & "user_setting.data"), UserSettings).refresh_interval)
            Assert.True(form.tsm_15mins.Checked)

            form.tsm_offline.PerformClick()
            Assert.False(Common.is_online)
        Finally
            ' Both choices are clicked back in Finally, so the shared form and settings go back
            ' online with a 5-minute refresh. The check after the block shows that the online
            ' click took effect.
            form.tsm_online.PerformClick()
            form.tsm_5mins.PerformClick()
            StandIns.StopTasks(form)
        End Try
        Assert.True(Common.is_online)
    End Sub
End Class
