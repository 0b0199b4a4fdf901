Imports System.IO

Public Class TrayPanelTests
    ''' <summary>
    ''' Parses the nine-day feed on each call and returns its first day, which the tests use as the
    ''' expected date and axis label.
    ''' </summary>
    Private Shared Function FirstDay() As DayForecastModel
        Return NDayForecastDataSource.ProcessData(StandIns.Feed("fnd_tc.json")).forecast_detail(0)
    End Function

    <Fact>
    Public Sub WeatherTipsPanelShowsTipsWarningPagesAndTheGeneralSituation()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        ' The warning and tip lists are shared, so they are cleared first; the panel then shows
        ' only what these feeds hold.
        Warning.warning_list.Clear()
        Warning.ProcessNewWarning(StandIns.Feed("warning_tc.txt"))
        SpecialWeatherTips.swt_list.Clear()
        SpecialWeatherTips.ProcessNewSWT(StandIns.Feed("swt_tc.txt"))
        form.weather_tips_task = New WeatherTips_Task
        Dim task = form.weather_tips_task
        Dim panel = task.tooltip_form
        task.StartTask()
        Try
            ' PumpUntil keeps processing messages until the condition holds, so the task's form
            ' can finish setting itself up.
            Assert.True(StandIns.PumpUntil(Function() task.is_form_ready))
            task.download_swt = True
            Assert.True(StandIns.PumpUntil(Function() panel.txt_weather_tips.Text.Contains("驟雨正影響本港")))
            task.download_warn = True
            ' Assert uses reference identity against the shared image table, so the tab must show
            ' that exact cached image.
            Assert.True(StandIns.PumpUntil(Function() panel.pbx_type_3.Image Is Common.warning_images("WL")))
            panel.Show()
            StandIns.ClickOn(panel.pbx_type_2)
            ' The text box may use CR LF line breaks, so the CRs are removed and the expected text
            ' needs only vbLf.
            Assert.Equal("雷暴警告" & vbLf & vbLf & "提示 1" & vbLf & vbLf & "預料有雷暴，請留在室內，遠離空曠地方。", panel.txt_weather_tips.Text.Replace(vbCr, ""))
            StandIns.ClickOn(panel.pbx_type_4)
            Assert.Contains("一道活躍低壓槽", panel.txt_weather_tips.Text)
            ' The warning tab goes when WL is cancelled; the fourth tab chosen no longer exists.
            Warning.warning_list("WL").action = "C"
            ' Only the warning list is passed; tips and the forecast stay Nothing.
            panel.UpdateContent(Nothing, New List(Of Warning)(Warning.warning_list.Values), Nothing)
            Assert.Contains("驟雨正影響本港", panel.txt_weather_tips.Text)
            Assert.False(panel.pbx_type_4.Visible)
            ' With no tips, warnings or forecast left, every tab goes.
            Dim bare As New WeatherTips_ToolTip_Form
            bare.Show()
            bare.UpdateContent(Nothing, New List(Of Warning)(Warning.warning_list.Values), Nothing)
            ' The list that hid the WL tab still holds warnings, so at least the first tab stays
            ' visible.
            Assert.True(bare.pbx_type_1.Visible)
            bare.UpdateContent(Nothing, New List(Of Warning), Nothing)
            Assert.False(bare.pbx_type_1.Visible)
            bare.Close()
        Finally
            ' Stopping the task and clearing the form's field keeps later tests that share the
            ' main form from seeing this task.
            task.StopTask()
            form.weather_tips_task = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub SevenDayBriefPanelShowsEachDay()
        StandIns.StartFeedServer()
        StandIns.MainFormForTasks()
        Dim saved = UserSettings.user_settings.selected_function
        ' The constructor reads the selected functions, so the value is set to {1} only while the
        ' task is built and restored at once.
        UserSettings.user_settings.selected_function = New List(Of Integer) From {1}
        Dim task As New SevenDaysForecast_Task
        UserSettings.user_settings.selected_function = saved
        Dim panel = StandIns.FieldOf(Of SevenDaysForecast_ToolTip_Form)(task, "tooltip_form")
        task.StartTask()
        Try
            ' The first day's minimum reaching "22" shows the feed has been downloaded and drawn.
            Assert.True(StandIns.PumpUntil(Function() panel.lbl_min_day1.Text = "22"))
            Dim day = FirstDay()
            ' forecast_date is read as year, month, day: characters 5 and 6 give the month and 7
            ' and 8 give the day, followed by the translated weekday in brackets.
            Assert.Equal(day.forecast_date.Substring(4, 2) & "月" & day.forecast_date.Substring(6, 2) & "日 (" & Translate.translate("weekday" & day.forecast_day_of_week) & ")", panel.gbx_7df_1.Text)
            Assert.Equal("26", panel.lbl_max_day1.Text)
            Assert.Equal("濕度 70 - 90%", panel.lbl_7df_rh_1.Text)
            Assert.Equal("28", panel.lbl_max_day7.Text)
            Assert.Same(Common.gov_weather_images("51"), panel.gbx_7df_1.BackgroundImage)
        Finally
            task.StopTask()
        End Try
    End Sub

    <Fact>
    Public Sub SevenDayDetailChartSwitchesBetweenTemperatureHumidityWeatherAndWind()
        StandIns.StartFeedServer()
        StandIns.MainFormForTasks()
        Dim panel As New SevenDaysForecast_ToolTip2_Form
        panel.Show()
        panel.UpdateContent(NDayForecastDataSource.ProcessData(StandIns.Feed("fnd_tc.json")))
        Dim high = panel.chart_weather.Series("series_high")
        ' The chart holds one point per forecast day, nine in this feed, and starts on the
        ' temperature view.
        Assert.Equal({26.0, 27, 25, 24, 25, 26, 28, 27, 26}, high.Points.Select(Function(p) p.YValues(0)))
        ' Axis labels start with the day of the month followed by "/".
        Assert.StartsWith(FirstDay().forecast_date.Substring(6, 2) & "/", high.Points(0).AxisLabel)
        Assert.Equal(Translate.translate("title_temp"), panel.chart_weather.Titles("chart_title").Text)
        Assert.Equal("部分時間有陽光。", panel.txt_7df_desc_1.Text)

        ' The first option button switches the chart to humidity, reusing the same series: its
        ' high points become the humidity maximum and its low points the minimum.
        StandIns.ClickOn(panel.btn_option1)
        Assert.Equal(Translate.translate("title_rh"), panel.chart_weather.Titles("chart_title").Text)
        Assert.Equal(90.0, high.Points(0).YValues(0))
        Assert.Equal(70.0, panel.chart_weather.Series("series_low").Points(0).YValues(0))
        StandIns.ClickOn(panel.btn_option2)
        ' The second option button changes the day text from the weather description to the wind.
        Assert.Equal("東風3至4級。", panel.txt_7df_desc_1.Text)
        ' Going back through option1 then option2 shows temperature and the weather text again, so
        ' the buttons act on the current view and do not select fixed modes.
        StandIns.ClickOn(panel.btn_option1)
        StandIns.ClickOn(panel.btn_option2)
        Assert.Equal(26.0, high.Points(0).YValues(0))
        Assert.Equal("部分時間有陽光。", panel.txt_7df_desc_1.Text)
        panel.Close()
    End Sub

    <Fact>
    Public Sub CycloneTrackShowsTheCycloneFromTheFeedOrTheNoServiceText()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        form.tc_track_task = New TCTrack_Task
        Dim task = form.tc_track_task
        Dim panel = StandIns.FieldOf(Of TCTrack_ToolTip_Form)(task, "tooltip_form")
        task.StartTask()
        Try
            ' The track text stays empty until the cyclone feed is processed.
            Assert.True(StandIns.PumpUntil(Function() panel.txt_tc_track.Text <> ""))
            Assert.StartsWith("強烈熱帶風暴 小犬" & Environment.NewLine, panel.lblTCtrackName.Text)
            Assert.EndsWith("位置", panel.lblTCtrackName.Text)
            Assert.Contains("強烈熱帶風暴小犬集結在香港東南偏東約620公里。", panel.txt_tc_track.Text)
            Assert.Contains("移動：預料向西北偏西移動", panel.txt_tc_track.Text)
            Assert.NotNull(panel.pbx_tc_track.Image)
            ' An empty cyclone list replaces the track with the no-service text.
            panel.UpdateContent(New List(Of TCTrack))
            Assert.Equal(Translate.translate("tc_no_service"), panel.txt_tc_track.Text)
        Finally
            task.StopTask()
            form.tc_track_task = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub CycloneTrackDetailRules()
        ' Each TC_NAME entry becomes one cyclone; its code is the first comma field of the quoted
        ' value.
        Dim list = TCTrack.ProcessTCList("TC_NAME[0]=""07,ALPHA,甲"";" & vbLf & "TC_NAME[1]=""08,BETA,乙"";")
        Assert.Equal({"07", "08"}, list.Select(Function(t) t.code))
        ' Track fields read here: 0 is A or F, 2 is the intensity, 4 is the time, 13 and 14 are
        ' the direction and speed, and 15 is a second direction; -99 marks a missing value.
        list(0).tc_track_detail = "A,1,TS,0,2026121500,0,0,0,0,0,0,0,0,N,10,-99" & vbLf & "A,2,T,0,202612,0,0,0,0,0,0,0,0,WNW,25,NW" & vbLf & "F,3,ST,0,2026121600,0,0,0,0,0,0,0,0,W,9,-99"
        ' A line that has only -99 values leaves the movement and intensity empty.
        list(1).tc_track_detail = "A,1,-99,0,-99,0,0,0,0,0,0,0,0,-99,-99,-99"
        ' The description feed holds code#text@ entries; here text is given only for cyclone 07.
        TCTrack.ProcessTCInfo(list, "07#Alpha is near.@", "")
        ' The last A line wins; a time that is not 10 characters keeps the earlier one.
        Assert.Equal(Translate.translate("tc_T"), list(0).tc_intensity)
        Assert.Equal("2026121500", list(0).tc_track_time)
        ' The second A line gives WNW with a second direction NW, so the movement reads "WNW or
        ' NW" with speed 25; the F line's ST is not used.
        Assert.Contains(Translate.translate("WNW") & " " & Translate.translate("or") & " " & Translate.translate("NW"), list(0).tc_movement)
        Assert.Contains("25", list(0).tc_movement)
        Assert.Equal("Alpha is near.", list(0).tc_desc.Trim())
        Assert.Equal("", list(1).tc_movement)
        Assert.Equal("", list(1).tc_intensity)
        ' A movement from the movement feed replaces the one built from the track.
        TCTrack.ProcessTCInfo(list, "", "07#Turning north.@")
        Assert.Contains("Turning north.", list(0).tc_movement)
    End Sub

    ''' <summary>
    ''' Shared by the satellite and radar tests: it starts the task, waits for the image files, then
    ''' checks play, pause, resume and tab switching on the panel's track bar.
    ''' </summary>
    Private Shared Sub PlaysPausesAndDownloadsTheSet(task_start As Action, panel As Form, track_bar As TrackBar, play As PictureBox, files As IEnumerable(Of String))
        task_start()
        Assert.True(StandIns.PumpUntil(Function() files.All(Function(f) File.Exists(f))), "image set not downloaded")
        panel.Show()
        ' Playback is seen through the track bar, which must reach frame 2 within 30 seconds.
        Assert.True(StandIns.PumpUntil(Function() track_bar.Value >= 2, 30), "not playing")
        StandIns.ClickOn(play)
        Dim paused_at = track_bar.Value
        ' The condition is never true, so this only pumps messages for 3 seconds while paused.
        StandIns.PumpUntil(Function() False, 3)
        Assert.Equal(paused_at, track_bar.Value)
        StandIns.ClickOn(play)
        Assert.True(StandIns.PumpUntil(Function() track_bar.Value <> paused_at, 10), "did not resume")
        ' A tab chosen while paused plays, also when its images need no new download.
        Dim tabs = CType(panel.Controls.Find("tab_menu", True).Single(), TabControl)
        tabs.SelectedIndex = 1
        Dim loading = panel.Controls.Find("lbl_loading", True).Single()
        ' Choosing the second tab starts a download, and the loading label hides when it is done.
        Assert.True(StandIns.PumpUntil(Function() Not loading.Visible, 30), "the other tab's images not downloaded")
        StandIns.ClickOn(play)
        ' Play is clicked before switching back, so the check covers a tab chosen while paused
        ' whose images are already on disk.
        tabs.SelectedIndex = 0
        paused_at = track_bar.Value
        Assert.True(StandIns.PumpUntil(Function() track_bar.Value <> paused_at, 10), "the tab did not play")
    End Sub

    <Fact>
    Public Sub SatelliteImagesDownloadAndAnimate()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        form.satellite_task = New Satellite_Map_Task
        Dim task = form.satellite_task
        Dim panel = StandIns.FieldOf(Of Satellite_ToolTip_Form)(task, "tooltip_form")
        Try
            PlaysPausesAndDownloadsTheSet(AddressOf task.StartTask, panel, panel.track_bar_progress, panel.pbx_play,
                                          Config.config("mtsat_ir_images").Split(","c).Select(Function(f) Common.satellite_image_path & f))
            Assert.NotNull(panel.pbx_mtsat_ir.Image)
        Finally
            task.StopTask()
            form.satellite_task = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub RadarImagesDownloadAndAnimate()
        StandIns.StartFeedServer()
        Dim form = StandIns.MainFormForTasks()
        form.radar_task = New Radar_Task
        Dim task = form.radar_task
        Dim panel = StandIns.FieldOf(Of Radar_ToolTip_Form)(task, "tooltip_form")
        Try
            PlaysPausesAndDownloadsTheSet(AddressOf task.StartTask, panel, panel.track_bar_progress, panel.pbx_play,
                                          Config.config("radar_64_images").Split(","c).Select(Function(f) Common.radar_image_path & f))
            Assert.NotNull(panel.pbx_radar_64.Image)
        Finally
            task.StopTask()
            form.radar_task = Nothing
        End Try
    End Sub
End Class
