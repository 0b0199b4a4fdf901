' Shows a nine-day forecast in a floating form: a chart of daily high and low values, a row of day
' panels with an icon and a description, the general-situation text and the bulletin time. A
' caller passes a DayForecastModels to UpdateContent, which fills the texts, icons and chart
' series according to two toggle modes and then calls AdjustSize to size and place everything from
' measured text heights. The option buttons flip those modes and re-run UpdateContent with the
' stored model, so UpdateContent must have run once before a toggle is useful. Mouse handlers drag
' the form while pinned, change opacity with the wheel and switch top-most on and off.
Imports System.Drawing.Drawing2D

Public Class SevenDaysForecast_ToolTip2_Form
    ''' <summary>
    ''' TEMP and RH are the values of temp_rh_mode, while WEATHER and WIND, with the same numbers 1
    ''' and 2, are the values of weather_wind_mode, so each constant is only meaningful against its
    ''' own mode field.
    ''' </summary>
    Public Const TEMP = 1
    Public Const RH = 2
    ''' <summary>
    ''' Whether the form is top-most; pbx_sendback_Click flips it before acting on it.
    ''' </summary>
    Private blntop As Boolean = True
    Public Const WEATHER = 1
    Public Const WIND = 2
    Private seven_days_forecast As SevenDaysForecast
    ''' <summary>
    ''' Last model passed to UpdateContent, reused by AdjustSize and by the option buttons to redraw
    ''' without new data.
    ''' </summary>
    Private n_days_forecast As DayForecastModels
    Private temp_rh_mode As Integer = TEMP
    Private weather_wind_mode As Integer = WEATHER
    ''' <summary>
    ''' Client coordinates of the last press on the content panel or logo, used as the drag anchor.
    ''' </summary>
    Private mouse_down_loc As Point
    ''' <summary>
    ''' Sets the translated captions and chooses the logo by language code; for a code other than
    ''' en, tc or sc the logo stays as designed. Exceptions are logged and not rethrown.
    ''' </summary>
    Private Sub SevenDaysForecast_ToolTip2_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = Translate.translate("lbl_7days")
            Me.Icon = My.Resources.mainmenu_sevenday_btn
            ShowIcon = True

            If UserSettings.user_settings.selected_language = "en" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2
            Else
                If UserSettings.user_settings.selected_language = "sc" Then
                    pbx_logo.Image = My.Resources.dorteto_logo2_sc
                End If
            End If

            lbl_seven_days_forecast.Text = Translate.translate("lbl_seven_days_forecast")

            gbx_gen_sit.Text = Translate.translate("lbl_gen_sit")

            btn_option1.Text = Translate.translate("option_rh")
            btn_option2.Text = Translate.translate("option_wind")

            pbx_logo.Select()
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip2_Form", ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Needs forecast_detail to hold at least nine entries (indexes 0 to 8); fewer raise an
    ''' exception that is logged, leaving the form partly updated and the layout not recomputed.
    ''' </summary>
    Public Sub UpdateContent(ByVal n_days_forecast As DayForecastModels)
        Try
            seven_days_forecast = seven_days_forecast

            Me.n_days_forecast = n_days_forecast
            ' Only trailing CR and LF characters are stripped, so blank trailing lines neither
            ' show nor add to the measured height.
            txt_gen_sit.Text = Me.n_days_forecast.general_situation.TrimEnd(vbCr, vbLf)

            Dim pbx_icons As New List(Of PictureBox)
            pbx_icons.AddRange({pbx_7df_icon_1, pbx_7df_icon_2, pbx_7df_icon_3, pbx_7df_icon_4, pbx_7df_icon_5, pbx_7df_icon_6, pbx_7df_icon_7, pbx_7df_icon_8, pbx_7df_icon_9})

            Dim txt_descs As New List(Of TextBox)
            txt_descs.AddRange({txt_7df_desc_1, txt_7df_desc_2, txt_7df_desc_3, txt_7df_desc_4, txt_7df_desc_5, txt_7df_desc_6, txt_7df_desc_7, txt_7df_desc_8, txt_7df_desc_9})
            Dim x_labels As New List(Of String)
            Dim y_data_high As New List(Of Integer)
            Dim x_labels_low As New List(Of String)
            Dim y_data_low As New List(Of Integer)
            For dayidx = 0 To 8
                Dim day_forecast = Me.n_days_forecast.forecast_detail.Item(dayidx)
                ' forecast_date is read as a yyyyMMdd string, with the month at offset 4 and the
                ' day at offset 6; the label shows dd/MM on one line and the translated weekday in
                ' parentheses on the next.
                Dim mm = day_forecast.forecast_date.Substring(4, 2)
                Dim dd = day_forecast.forecast_date.Substring(6, 2)
                ' The translation key is "weekday" followed by the day-of-week value.
                Dim weekday = Translate.translate("weekday" & day_forecast.forecast_day_of_week)
                Dim min_temp As String = day_forecast.min_temp
                Dim max_temp As String = day_forecast.max_temp
                Dim min_rh As String = day_forecast.min_rh
                Dim max_rh As String = day_forecast.max_rh

                Dim weather_icon = day_forecast.wx_icon
                Dim chart_label = String.Format("{0}/{1}{2}({3})", dd, mm, System.Environment.NewLine, weekday)
                x_labels.Add(chart_label)

                ' Both series get the same labels so each high point lines up with its low point.
                x_labels_low.Add(chart_label)
                ' CInt throws on a non-numeric value, which abandons the whole update before the
                ' chart is rebound.
                If temp_rh_mode = TEMP Then
                    y_data_high.Add(CInt(max_temp))
                    y_data_low.Add(CInt(min_temp))
                ElseIf temp_rh_mode = RH Then
                    y_data_high.Add(CInt(max_rh))
                    y_data_low.Add(CInt(min_rh))
                End If
                If weather_wind_mode = WEATHER Then
                    txt_descs.Item(dayidx).Text = day_forecast.wx_desc.TrimEnd(vbCr, vbLf)
                ElseIf weather_wind_mode = WIND Then
                    txt_descs.Item(dayidx).Text = day_forecast.wind_info.TrimEnd(vbCr, vbLf)
                End If
                pbx_icons.Item(dayidx).Image = Common.weather_images(weather_icon)

                ' English descriptions are centred and other languages left-aligned.
                If UserSettings.user_settings.selected_language = "en" Then
                    txt_descs.Item(dayidx).TextAlign = HorizontalAlignment.Center
                Else
                    txt_descs.Item(dayidx).TextAlign = HorizontalAlignment.Left
                End If

            Next

            If temp_rh_mode = TEMP Then
                chart_weather.Titles("chart_title").Text = Translate.translate("title_temp")
                ' In this custom numeric format the value is shown as a whole number followed by "
                ' °C"; for humidity the percent sign is escaped so it is printed literally instead
                ' of scaling the value by 100.
                chart_weather.ChartAreas("chart_area").AxisY.LabelStyle.Format = "0 °C"

            ElseIf temp_rh_mode = RH Then
                chart_weather.Titles("chart_title").Text = Translate.translate("title_rh")

                chart_weather.ChartAreas("chart_area").AxisY.LabelStyle.Format = "0 \%"
            End If

            ' DataBindXY replaces the existing points, so a mode switch redraws the series instead
            ' of appending to them.
            chart_weather.Series("series_high").Points.DataBindXY(x_labels, y_data_high)
            chart_weather.Series("series_low").Points.DataBindXY(x_labels_low, y_data_low)

            ' bulletin_datetime must match yyyyMMddHHmm exactly; otherwise ParseExact throws and
            ' the timestamp and the layout step are skipped.
            Dim dt = Date.ParseExact(n_days_forecast.bulletin_datetime, "yyyyMMddHHmm", Globalization.DateTimeFormatInfo.InvariantInfo)

            ' The translated string serves as the date format pattern.
            lbl_last_update_time.Text = dt.ToString(Translate.translate("last_update_time"), Common.format)

            ' Runs after all texts are set because the layout is derived from their measured
            ' heights.
            AdjustSize()
            pbx_logo.Select()
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip2_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the general-situation box height, the day-panel height from the tallest
    ''' description, then places the chart, the nine panels and the timestamp and sizes the form to
    ''' fit. Errors are logged and the layout stays as it was.
    ''' </summary>
    Private Sub AdjustSize()
        Try
            Dim tmp_container As New List(Of Control)
            tmp_container.AddRange({chart_weather, pnl_day_1, pnl_day_2, pnl_day_3, pnl_day_4, pnl_day_5, pnl_day_6, pnl_day_7, pnl_day_8, pnl_day_9, lbl_last_update_time})

            Dim tmp_container_day As New List(Of Control)
            tmp_container_day.AddRange({pnl_day_1, pnl_day_2, pnl_day_3, pnl_day_4, pnl_day_5, pnl_day_6, pnl_day_7, pnl_day_8, pnl_day_9})
            Dim form_width As Integer
            ' Text box width follows the current form width; 60 is the baseline height that
            ' adj_text_size is measured against.
            txt_gen_sit.Size = New Size(Size.Width - 50, 60)

            ' Resetting the first panel to 169 high gives a fixed base, since the later panel
            ' height is taken from this panel after the adjustment.
            pnl_day_1.Size = New Size(65, 169)
            Dim adj_text_size As Integer = 0
            lbl_seven_days_forecast.Width = Panel1.Width
            Dim text_graphics As Graphics = Drawing.Graphics.FromHwnd(txt_gen_sit.Handle)
            ' Passing the box width makes MeasureString wrap the text, so the height covers every
            ' wrapped line.
            Dim text_size As SizeF = text_graphics.MeasureString(txt_gen_sit.Text, txt_gen_sit.Font, txt_gen_sit.Size.Width)
            text_graphics.Dispose()
            adj_text_size = text_size.Height - 60
            txt_gen_sit.Height = text_size.ToSize.Height + 10

            ' The group box frames the text box with 15 pixels of extra width and 30 of extra
            ' height.
            gbx_gen_sit.Size = New Size(txt_gen_sit.Width + 15, txt_gen_sit.Height + 30)

            ' Tallest wrapped description across all days in the current mode, measured at the
            ' first description box's font and width; starting at -1 lets any measurement replace
            ' it.
            Dim max_value_day_txt As Integer = -1
            text_graphics = Drawing.Graphics.FromHwnd(txt_gen_sit.Handle)
            For Each d In n_days_forecast.forecast_detail
                If weather_wind_mode = WIND Then
                    text_size = text_graphics.MeasureString(d.wind_info.TrimEnd(vbCr, vbLf), txt_7df_desc_1.Font, txt_7df_desc_1.Size.Width)
                    If text_size.Height > max_value_day_txt Then
                        max_value_day_txt = text_size.Height
                    End If
                Else
                    text_size = text_graphics.MeasureString(d.wx_desc.TrimEnd(vbCr, vbLf), txt_7df_desc_1.Font, txt_7df_desc_1.Size.Width)
                    If text_size.Height > max_value_day_txt Then
                        max_value_day_txt = text_size.Height
                    End If
                End If
            Next
            text_graphics.Dispose()
            Dim adj_desc_height As Double = 0
            ' The panel height change depends on language and the tallest description. For
            ' English, 80 gives -27 (panel 142) and 130 gives 130 - 169 + 30 = -9 (panel 160); for
            ' other languages, 90 gives -15 (panel 154) and 120 gives -25 (panel 144).
            If UserSettings.user_settings.selected_language = "en" Then
                If max_value_day_txt <= 100 Then
                    adj_desc_height = -27
                Else
                    adj_desc_height = max_value_day_txt - pnl_day_1.Size.Height + 30
                End If
            Else
                If max_value_day_txt <= 95 Then
                    adj_desc_height = max_value_day_txt - 105
                Else
                    adj_desc_height = max_value_day_txt - 145
                End If
            End If
            For Each x In tmp_container_day
                x.Size = New Point(x.Size.Width, (x.Size.Height + adj_desc_height))
            Next

            lbl_last_update_time.Location = New Point(lbl_last_update_time.Location.X, (lbl_last_update_time.Location.Y + adj_desc_height))
            Size = New Size(Size.Width, (Size.Height + adj_text_size + adj_desc_height))


            btn_option1.Location = New Point(gbx_gen_sit.Location.X + gbx_gen_sit.Width - btn_option1.Width - btn_option2.Width - 5, gbx_gen_sit.Location.Y + gbx_gen_sit.Size.Height)

            btn_option2.Location = New Point(gbx_gen_sit.Location.X + gbx_gen_sit.Width - btn_option2.Width, gbx_gen_sit.Location.Y + gbx_gen_sit.Size.Height)

            Dim wx_img_space As Double
            If UserSettings.user_settings.selected_language = "en" Then
                ' Column width for one day: chart width plus 20, split into 10 parts (10.1 for
                ' non-English). With a chart 880 wide in English each column is 90 and the first
                ' panel starts at -20 + 63 = 43.
                wx_img_space = (chart_weather.Width + 20) / 10
            Else
                wx_img_space = (chart_weather.Width + 20) / 10.1
            End If
            ' The adjusted height of the first panel becomes the height of every panel set below.
            Dim img_height As Integer = pnl_day_1.Height
            Dim Xpos As Integer = 30
            Xpos = -20 + wx_img_space * 0.7

            ' The chart sits 12 pixels below the group box, shifted 30 pixels left, and the panel
            ' row starts at its bottom edge.
            chart_weather.Location = New Point(-30, gbx_gen_sit.Location.Y + gbx_gen_sit.Size.Height + 12)
            Dim Ypos As Integer = chart_weather.Location.Y + chart_weather.Size.Height
            pnl_day_1.Location = New Point(Xpos, Ypos)
            pnl_day_1.Size = New Point(wx_img_space, img_height)

            ' Each panel starts one column width to the right of the previous one; after the last
            ' step Xpos marks the right end of the row.
            Xpos = Xpos + wx_img_space
            pnl_day_2.Location = New Point(Xpos, Ypos)
            pnl_day_2.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_3.Location = New Point(Xpos, Ypos)
            pnl_day_3.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_4.Location = New Point(Xpos, Ypos)
            pnl_day_4.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_5.Location = New Point(Xpos, Ypos)
            pnl_day_5.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_6.Location = New Point(Xpos, Ypos)
            pnl_day_6.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_7.Location = New Point(Xpos, Ypos)
            pnl_day_7.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_8.Location = New Point(Xpos, Ypos)
            pnl_day_8.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            pnl_day_9.Location = New Point(Xpos, Ypos)
            pnl_day_9.Size = New Point(wx_img_space, img_height)

            Xpos = Xpos + wx_img_space
            ' The timestamp label is right-aligned with the group box and placed just under the
            ' panels.
            lbl_last_update_time.Location = New Point(gbx_gen_sit.Location.X + gbx_gen_sit.Width - lbl_last_update_time.Size.Width, Ypos + img_height)

            ' Form width is the widest of the chart (less its 30-pixel left shift), the group box
            ' and the panel row; the height ends 5 pixels below the timestamp, replacing the
            ' earlier size.
            form_width = Math.Max(chart_weather.Size.Width - 30, gbx_gen_sit.Size.Width)
            form_width = Math.Max(form_width, Xpos)

            Size = New Size(form_width + 5, lbl_last_update_time.Location.Y + lbl_last_update_time.Size.Height + 5)
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip2_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean returned by main_form.sevendays_forecast_task.PinForm selects the pin image; a
    ''' False result also hides the form.
    ''' </summary>
    Private Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
        If main_form.sevendays_forecast_task.PinForm Then
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2

        Else
            Visible = False
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        End If
    End Sub

    ''' <summary>
    ''' Repaints the form after a drag on the content panel or logo ends.
    ''' </summary>
    Private Sub mouseUPrefresh(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseUp, pbx_logo.MouseUp
        Refresh()
    End Sub
    Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseDown, pbx_logo.MouseDown
        mouse_down_loc.X = e.X
        mouse_down_loc.Y = e.Y
    End Sub

    ''' <summary>
    ''' Dragging works only while the task reports is_pin. The form moves by the cursor's offset
    ''' from the press point, e.g. a press at (40,10) and a move to (45,12) shift the form 5 right
    ''' and 2 down.
    ''' </summary>
    Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseMove, pbx_logo.MouseMove
        If Not main_form.sevendays_forecast_task.is_pin Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Left = Left + (e.X - mouse_down_loc.X)
            Top = Top + (e.Y - mouse_down_loc.Y)
        End If
    End Sub
    ''' <summary>
    ''' Lets other code set the pin image to match a pin state without changing that state.
    ''' </summary>
    Public Sub UpdatePin(is_pin As Boolean)
        If is_pin Then
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        End If
    End Sub
    ''' <summary>
    ''' Each button flips its own mode, and its image and caption then show the mode the next click
    ''' switches to; after choosing RH, the first button offers temperature again. Both branches
    ''' redraw from the stored model.
    ''' </summary>
    Private Sub btn_option_Click(sender As Object, e As EventArgs) Handles btn_option1.Click, btn_option2.Click
        If sender Is btn_option1 Then
            If temp_rh_mode = TEMP Then
                temp_rh_mode = RH
                btn_option1.Image = My.Resources.temp_btn
                btn_option1.Text = Translate.translate("option_temp")
                UpdateContent(n_days_forecast)
            Else

                temp_rh_mode = TEMP
                btn_option1.Image = My.Resources.rh_btn
                btn_option1.Text = Translate.translate("option_rh")

                UpdateContent(n_days_forecast)
            End If
        ElseIf sender Is btn_option2 Then
            If weather_wind_mode = WEATHER Then
                weather_wind_mode = WIND
                btn_option2.Image = My.Resources.weather_btn
                btn_option2.Text = Translate.translate("option_weather")
                UpdateContent(n_days_forecast)
            Else

                weather_wind_mode = WEATHER
                btn_option2.Image = My.Resources.wind_btn
                btn_option2.Text = Translate.translate("option_wind")

                UpdateContent(n_days_forecast)

            End If
        End If
    End Sub


    Private Sub pt_MouseClick(sender As Object, e As MouseEventArgs) Handles chart_weather.MouseClick

    End Sub

    ''' <summary>
    ''' The image shows the opposite action to the current stacking state.
    ''' </summary>
    Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
        blntop = Not blntop
        If blntop Then
            pbx_sendback.Image = My.Resources.send2back
            TopMost = True
            BringToFront()
        Else
            TopMost = False
            SendToBack()
            pbx_sendback.Image = My.Resources.send2front
        End If
    End Sub
    Private Sub vis_change(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        Dim scrollValue As Int32
        ' e.Delta is 120 per wheel notch, so one notch up with three scroll lines gives 3, which
        ' changes opacity by 0.03.
        scrollValue = e.Delta * SystemInformation.MouseWheelScrollLines / 120
        Dim tval = scrollValue


        If tval <> 0 Then
            Dim mtx = New Matrix()
            mtx.Translate(0, tval)

            ' Lowering opacity is allowed only while it is above 0.75, so scrolling down stops
            ' near that level, while scrolling up is not limited here.
            If Me.Opacity > 0.75 Then
                Me.Opacity = Me.Opacity + tval / 100
            ElseIf tval > 0 Then
                Me.Opacity = Me.Opacity + tval / 100

            End If

        End If

    End Sub
End Class
