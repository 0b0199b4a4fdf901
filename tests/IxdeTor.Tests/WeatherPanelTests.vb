''' <summary>
''' Checks the current-weather panel as built from downloaded feeds and directly from hand-written
''' feed text. One test starts the main task while offline, brings the network back, waits for the
''' panel and popup to fill, then checks each reading. The other builds readings where most sources
''' are "NA". This shows that values taken from another station turn grey, and that a missing value
''' prints as "--". The shared online flag is reset in Finally, so a failed test cannot leave the
''' other tests offline.
''' </summary>
Public Class WeatherPanelTests
    <Fact>
    Public Sub MainTaskFillsThePanelAndPopupFromTheFeeds()
        StandIns.StartFeedServer()
        StandIns.MainFormForTasks()
        Dim task As New Main_Task(New NotifyIcon)
        ' Offline when the first download is due: it runs as soon as the network is back.
        Common.is_online = False
        task.StartTask()
        Try
            ' The condition is never true, so this only pumps messages for two seconds while
            ' offline.
            StandIns.PumpUntil(Function() False, 2)
            Common.is_online = True
            Assert.True(StandIns.PumpUntil(Function() task.info_tooltips.pbx_weather_2.Image IsNot Nothing), "panel never updated")
            CheckPanel(task)
        Finally
            Common.is_online = True
            task.StopTask()
        End Try
    End Sub

    Private Sub CheckPanel(task As Main_Task)
        ' Yau Tsim Mong (region 4): temperature and RH from HKO, wind from SF, rainfall of grid 86 (RF_ANAL[8][6]).
        Dim panel = task.tooltip_form
        Assert.Equal("24.6", panel.lbl_Temp.Text)
        Assert.Equal("/ 78 %", panel.lbl_rh.Text)
        Assert.Equal("18", panel.lbl_wind_spd.Text)
        Assert.EndsWith(" 31", panel.lbl_wind_desc.Text)
        Assert.Same(Common.wind_images("east"), panel.pbx_wind_direction.Image)
        ' Black marks a reading from the region's own station; the fallback test expects grey.
        Assert.Equal(Color.Black, panel.lbl_Temp.ForeColor)
        Assert.StartsWith(" 0 ", panel.lbl_rainfall.Text)
        Assert.Same(Common.weather_images("52"), panel.pbx_weather_1.Image)
        Assert.Same(Common.weather_images("62"), panel.pbx_weather_2.Image)
        Assert.StartsWith(LocalWeatherForecast.ProcessData(StandIns.Feed("flw_tc.txt")).desc, panel.Label1.Text)
        Assert.Equal("24.6", task.info_tooltips.lbl_Temp.Text)
        Assert.Contains(" 3", task.info_tooltips.lbl_uv.Text)
    End Sub

    <Fact>
    Public Sub MissingReadingsFallBackToOtherStationsInGreyOrShowNotAvailable()
        Dim form As New Main_ToolTip_Form
        ' "86" is the rain grid, and the next five strings are station sources. Only the fifth has
        ' readings, so temperature, humidity and wind come from it. The invalid and empty strings
        ' must not stop the update.
        Dim today = TodayWeather.ProcessData("86", "NA#NA#NA#NA#NA#2026/12/1508:30", "NA#NA#NA#NA#NA#x", "NA#NA#NA#NA#NA#x", "20.5#60#north#5#9#x", "oops", "")
        form.UpdateContent(today, LocalWeatherForecast.ProcessData("99#98#text"))
        Assert.Equal("20.5", form.lbl_Temp.Text)
        Assert.Equal(Color.Gray, form.lbl_Temp.ForeColor)
        Assert.Equal(Color.Gray, form.lbl_wind_spd.ForeColor)
        Assert.Same(Common.wind_images("north"), form.pbx_wind_direction.Image)
        ' An unreadable UV source prints "--".
        Assert.EndsWith(" --", form.lbl_uv.Text)
        Assert.StartsWith(" -- ", form.lbl_rainfall.Text)
        ' The third #-separated field of the local forecast becomes the text shown.
        Assert.Equal("text", form.Label1.Text)
    End Sub
End Class
