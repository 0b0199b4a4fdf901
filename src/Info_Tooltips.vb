' A hover popup form that shows a short weather summary. UpdateInfoContent stores the given
' current-weather and forecast objects and fills in the region title, temperature, humidity, UV
' index, update time and two forecast icons, while loading the form starts a 2.5-second timer
' whose tick hides it.
Imports Newtonsoft.Json


Public Class Info_Tooltips
    Dim today_weather As TodayWeather
    Dim local_weather_forecast As LocalWeatherForecast

    Private Sub Info_Tooltips_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            show_timer.Enabled = True
            show_timer.Interval = 2500
            ' Places the degree label 5 px inside lbl_Temp's right edge, so it sits beside the
            ' number; e.g. X=10 and width 60 give X=65.
            Me.lbl_degree.Location = New Point((Me.lbl_Temp.Location.X) + Me.lbl_Temp.Width - 5, Me.lbl_degree.Location.Y)
            Me.lbl_rh.Location = New Point((Me.lbl_Temp.Location.X) + Me.lbl_Temp.Width - 5, Me.lbl_rh.Location.Y)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles show_timer.Tick
        ' Stopping first means each enabled run hides the form only once.
        show_timer.Stop()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The hover popup's short form of the weather panel.
    ''' </summary>
    Public Sub UpdateInfoContent(ByVal today_weather As TodayWeather, ByVal local_weather_forecast As LocalWeatherForecast)
        Try
            Me.today_weather = today_weather
            Me.local_weather_forecast = local_weather_forecast
            gbx_infoTooptips.Text = UserLocation.location_list(UserSettings.user_settings.selected_region).name
            lbl_Temp.Text = Main_ToolTip_Form.ShowValue(today_weather.temp, "0.0")
            lbl_rh.Text = "/ " & Main_ToolTip_Form.ShowValue(today_weather.rh, "0") & " %"
            lbl_uv.Text = Translate.translate("uv_index") & " " & Main_ToolTip_Form.ShowValue(today_weather.uv, "0")
            ' With no update time, the label keeps its previous text.
            If today_weather.update_time.HasValue Then
                lbl_aws_updatetime.Text = today_weather.update_time.Value.ToString(Translate.translate("last_update_time"), Common.format)
            End If
            ' An icon code missing from the image table leaves the earlier picture in place.
            If Common.weather_images.ContainsKey(local_weather_forecast.weather_icon_1) Then pbx_weather_1.Image = Common.weather_images(local_weather_forecast.weather_icon_1)
            If Common.weather_images.ContainsKey(local_weather_forecast.weather_icon_2) Then pbx_weather_2.Image = Common.weather_images(local_weather_forecast.weather_icon_2)
        Catch ex As Exception
            ' Fields set before a failure keep their new values; later ones keep old values.
            Helper.WriteToErrorLog("ERROR", "info_tooltips", ex.ToString)
        End Try
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = Translate.translate("tpg_wxinfo")
        Me.Icon = My.Resources.dorteto_online
    End Sub
End Class
