' Shows a nine-day weather forecast in a small window that can be pinned. UpdateContent fills nine
' group boxes from a forecast model with the date, weekday, temperature range, humidity range and
' a background image. setupApprence then places every row using the positions and sizes of the
' first row's controls, and sizes the form to fit the ninth box. Load sets the language-specific
' title, logo and size and runs the same layout. Pinned state lives in the main form's seven-day
' task: the pin button asks that task to toggle it, and dragging the logo moves the window only
' while it is pinned.
Imports System.Globalization
Public Class SevenDaysForecast_ToolTip_Form

    Private seven_days_forecast As SevenDaysForecast
    Private n_days_forecast As DayForecastModels
    ''' <summary>
    ''' Tracks whether the window should stay above other windows. It starts True and the send-back
    ''' button flips it.
    ''' </summary>
    Private blnTop As Boolean = True
    ''' <summary>
    ''' Cursor position inside the logo at mouse-down, kept as the anchor for dragging.
    ''' </summary>
    Private mouse_down_loc As System.Drawing.Point

    Private Sub SevenDaysForecast_ToolTip_Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = Translate.translate("lbl_7days")
            Me.Icon = My.Resources.Resources.mainmenu_sevenday_btn
            Me.ShowIcon = True

            ' "en" keeps the designer size. "tc" and "sc" set width 205 and a height 20 pixels
            ' below the last-update label. Any other value changes neither logo nor size.
            If UserSettings.user_settings.selected_language = "en" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2
                ' setupApprence, called at the end of Load, sets Me.Size again, so this size only
                ' lasts if that layout throws.
                Me.Size = New Size(205, lbl_last_update_time.Location.Y + 20)
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_sc
                Me.Size = New Size(205, lbl_last_update_time.Location.Y + 20)
            Else
            End If

            lbl_seven_days_forecast.Text = Translate.translate("lbl_seven_days_forecast")

            pbx_logo.Select()
            setupApprence()

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Expects forecast_detail to hold at least nine entries. A missing entry throws and is logged,
    ''' which leaves earlier rows updated and the timestamp unchanged.
    ''' </summary>
    Public Sub UpdateContent(ByVal n_days_forecast As DayForecastModels)
        Try
            Me.seven_days_forecast = seven_days_forecast
            Me.n_days_forecast = n_days_forecast
            ' The five lists are aligned by index, so entry i of each list belongs to day i of the
            ' forecast.
            Dim arr_pbx_weather_icon As List(Of PictureBox) = New List(Of PictureBox) From {pbx_7df_icon_1, pbx_7df_icon_2, pbx_7df_icon_3, pbx_7df_icon_4, pbx_7df_icon_5, pbx_7df_icon_6, pbx_7df_icon_7, pbx_7df_icon_8, pbx_7df_icon_9}
            Dim arr_lbl_7df_rh As List(Of Label) = New List(Of Label) From {lbl_7df_rh_1, lbl_7df_rh_2, lbl_7df_rh_3, lbl_7df_rh_4, lbl_7df_rh_5, lbl_7df_rh_6, lbl_7df_rh_7, lbl_7df_rh_8, lbl_7df_rh_9}
            Dim arr_gbx_7df As List(Of GroupBox) = New List(Of GroupBox) From {gbx_7df_1, gbx_7df_2, gbx_7df_3, gbx_7df_4, gbx_7df_5, gbx_7df_6, gbx_7df_7, gbx_7df_8, gbx_7df_9}
            Dim arr_lbl_min_day As List(Of Label) = New List(Of Label) From {lbl_min_day1, lbl_min_day2, lbl_min_day3, lbl_min_day4, lbl_min_day5, lbl_min_day6, lbl_min_day7, lbl_min_day8, lbl_min_day9}
            Dim arr_lbl_max_day As List(Of Label) = New List(Of Label) From {lbl_max_day1, lbl_max_day2, lbl_max_day3, lbl_max_day4, lbl_max_day5, lbl_max_day6, lbl_max_day7, lbl_max_day8, lbl_max_day9}
            For i As Integer = 0 To 8
                Dim day_forecast_details As DayForecastModel = Me.n_days_forecast.forecast_detail(i)
                ' forecast_date is read as eight digits in YYYYMMDD form: characters 4–5 give the
                ' month and 6–7 give the day.
                Dim date_month As String = day_forecast_details.forecast_date.Substring(4, 2)
                Dim date_day As String = day_forecast_details.forecast_date.Substring(6, 2)
                ' The weekday key is "weekday" followed by forecast_day_of_week, so a value of 3
                ' looks up "weekday3".
                Dim weekday As String = Translate.translate("weekday" & day_forecast_details.forecast_day_of_week)
                Dim min_temp As String = day_forecast_details.min_temp
                Dim max_temp As String = day_forecast_details.max_temp
                Dim min_rh As String = day_forecast_details.min_rh
                Dim max_rh As String = day_forecast_details.max_rh
                Dim wx_icon As String = day_forecast_details.wx_icon

                ' The translated template carries [min_rh] and [max_rh] placeholders, which are
                ' replaced with the raw values.
                arr_lbl_7df_rh(i).Text = Translate.translate("lbl_7df_rh").Replace("[min_rh]", min_rh).Replace("[max_rh]", max_rh)
                arr_gbx_7df(i).Text = Translate.translate("lbl_7df_date").Replace("[month]", date_month).Replace("[day]", date_day).Replace("[weekday]", weekday)
                ' A single wx_icon code selects both the group box background and the picture box
                ' image.
                arr_gbx_7df(i).BackgroundImage = Common.gov_weather_images(wx_icon)
                arr_gbx_7df(i).BackgroundImageLayout = ImageLayout.Stretch
                arr_pbx_weather_icon(i).Image = Common.weather_images(wx_icon)
                ' The icon image is assigned but kept hidden, so only the group box background
                ' shows the weather picture.
                arr_pbx_weather_icon(i).Visible = False
                arr_lbl_min_day(i).Text = min_temp
                arr_lbl_max_day(i).Text = max_temp
            Next


            ' bulletin_datetime must match yyyyMMddHHmm exactly. Any other form throws and is
            ' logged after all nine rows are already filled.
            Dim dtparse As DateTime = DateTime.ParseExact(n_days_forecast.bulletin_datetime, "yyyyMMddHHmm", DateTimeFormatInfo.InvariantInfo)
            ' The display pattern comes from the translation table, and Common.format supplies the
            ' culture for formatting.
            lbl_last_update_time.Text = dtparse.ToString(Translate.translate("last_update_time"), Common.format)

            pbx_logo.Select()
            ' Layout runs again after the text changes, because every position it sets is computed
            ' from the current sizes of the first row's controls.
            setupApprence()

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All rows share one inner layout taken from lbl_min_day1, Label1, lbl_max_day1, Label9 and
    ''' pbx_7df_icon_1. Each loop reads positions written by an earlier loop, so the loop order must
    ''' be kept.
    ''' </summary>
    Private Sub setupApprence()
        Try
            Dim arr_pbx_weather_icon As List(Of PictureBox) = New List(Of PictureBox) From {
                pbx_7df_icon_1, pbx_7df_icon_2,
                pbx_7df_icon_3, pbx_7df_icon_4,
                pbx_7df_icon_5, pbx_7df_icon_6,
                pbx_7df_icon_7, pbx_7df_icon_8,
                pbx_7df_icon_9
            }
            Dim arr_lbl_min_day As List(Of Label) = New List(Of Label) From {
                lbl_min_day1, lbl_min_day2,
                lbl_min_day3, lbl_min_day4,
                lbl_min_day5, lbl_min_day6,
                lbl_min_day7, lbl_min_day8,
                lbl_min_day9
            }
            Dim arr_lbl_max_day As List(Of Label) = New List(Of Label) From {
                lbl_max_day1, lbl_max_day2,
                lbl_max_day3, lbl_max_day4,
                lbl_max_day5, lbl_max_day6,
                lbl_max_day7, lbl_max_day8,
                lbl_max_day9
            }
            Dim arr_lbl_degree_c As List(Of Label) = New List(Of Label) From {
                Label1, Label2, Label3, Label4,
                Label5, Label6, Label7, Label17,
                Label22
            }
            Dim arr_lbl_RH_symbol As List(Of Label) = New List(Of Label) From {
                Label8, Label9, Label10, Label11,
                Label12, Label13, Label14, Label16,
                Label21
            }
            Dim arr_lbl_7df_rh As List(Of Label) = New List(Of Label) From {lbl_7df_rh_1, lbl_7df_rh_2, lbl_7df_rh_3, lbl_7df_rh_4, lbl_7df_rh_5, lbl_7df_rh_6, lbl_7df_rh_7, lbl_7df_rh_8, lbl_7df_rh_9}
            Dim arr_gbx_7df As List(Of GroupBox) = New List(Of GroupBox) From {gbx_7df_1, gbx_7df_2, gbx_7df_3, gbx_7df_4, gbx_7df_5, gbx_7df_6, gbx_7df_7, gbx_7df_8, gbx_7df_9}

            For Each lbl As Label In arr_lbl_min_day
                lbl.Location = New System.Drawing.Point(5, 10)
            Next

            For Each lbl As Label In arr_lbl_degree_c
                ' Width * 0.9 is a Double and is converted to Integer for the Point. With the
                ' minimum label at X 5 and width 30, the symbol lands at 5 + 27 = 32, overlapping
                ' the label slightly.
                lbl.Location = New System.Drawing.Point(lbl_min_day1.Location.X + lbl_min_day1.Width * 0.9, lbl_min_day1.Location.Y)
            Next

            For Each lbl As Label In arr_lbl_max_day
                ' Scaling Y by 1.1 lowers the maximum label a little: a minimum label at Y 10 puts
                ' it at 11.
                lbl.Location = New System.Drawing.Point(Label1.Location.X + Label1.Width, lbl_min_day1.Location.Y * 1.1)
            Next

            For Each lbl As Label In arr_lbl_RH_symbol
                ' The humidity symbol scales the maximum label's Y once more: 11 * 1.1 = 12.1,
                ' which becomes 12.
                lbl.Location = New System.Drawing.Point(lbl_max_day1.Location.X + lbl_max_day1.Width * 0.9, lbl_max_day1.Location.Y * 1.1)
            Next

            For Each pbx As PictureBox In arr_pbx_weather_icon
                pbx.Size = New Size(40, 40)
                ' Every humidity symbol has the same X, so Label9's right edge is the same for
                ' every row and places all the icons in one column.
                pbx.Location = New Point(Label9.Location.X + Label9.Width, lbl_min_day1.Location.Y)
                pbx.BringToFront()
            Next

            For Each gbx As GroupBox In arr_gbx_7df
                ' Box width reaches 10 pixels past the icon's right edge. Box height is the
                ' minimum label's height plus 5.
                gbx.Size = New Size(pbx_7df_icon_1.Width + pbx_7df_icon_1.Location.X + 10, lbl_min_day1.Height + 5)
            Next

            For Each lbl As Label In arr_lbl_7df_rh
                ' Y equals the minimum label's height minus this label's height, plus 5, which
                ' aligns the humidity text to the bottom of the temperature line.
                lbl.Location = New Point(lbl_min_day1.Location.X + lbl_min_day1.Width * 0.9, (lbl_min_day1.Height - lbl.Height) + 5)
                lbl.BringToFront()
            Next

            ' The boxes stack downward from the heading with 15-pixel gaps. Each line reads the
            ' box placed by the line before it, so their order matters.
            gbx_7df_1.Location = New Point(5, lbl_seven_days_forecast.Location.Y + lbl_seven_days_forecast.Height)
            gbx_7df_2.Location = New Point(5, gbx_7df_1.Location.Y + gbx_7df_1.Height + 15)
            gbx_7df_3.Location = New Point(5, gbx_7df_2.Location.Y + gbx_7df_2.Height + 15)
            gbx_7df_4.Location = New Point(5, gbx_7df_3.Location.Y + gbx_7df_3.Height + 15)
            gbx_7df_5.Location = New Point(5, gbx_7df_4.Location.Y + gbx_7df_4.Height + 15)
            gbx_7df_6.Location = New Point(5, gbx_7df_5.Location.Y + gbx_7df_5.Height + 15)
            gbx_7df_7.Location = New Point(5, gbx_7df_6.Location.Y + gbx_7df_6.Height + 15)
            gbx_7df_8.Location = New Point(5, gbx_7df_7.Location.Y + gbx_7df_7.Height + 15)
            gbx_7df_9.Location = New Point(5, gbx_7df_8.Location.Y + gbx_7df_8.Height + 15)
            lbl_last_update_time.Location = New Point(5, gbx_7df_9.Location.Y + gbx_7df_9.Height + 5)
            ' The form is 30 pixels wider than a box and extends 40 pixels below the ninth box;
            ' the panel is 10 pixels wider than a box.
            Me.Size = New System.Drawing.Size(gbx_7df_1.Width + 30, gbx_7df_9.Height + gbx_7df_9.Location.Y + 40)
            main_panel.Size = New System.Drawing.Size(gbx_7df_1.Width + 10, gbx_7df_9.Height + gbx_7df_9.Location.Y + 40)

        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "SevenDaysForecast_ToolTip_Form", ex.ToString)

        End Try
    End Sub

    Private Sub pbx_pin_Click(sender As System.Object, e As System.EventArgs) Handles pbx_pin.Click
        ' The task's PinForm result decides the outcome: False hides this window and shows the
        ' unpinned image, True shows the pinned image. Both cases use a transparent backdrop.
        Dim is_pin As Boolean = Common.main_form.sevendays_forecast_task.PinForm()
        If Not is_pin Then
            Me.Visible = False
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        End If
    End Sub

    Private Sub pin_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pbx_logo.MouseDown
        ' Stored in logo coordinates, because MouseMove reports positions relative to the same
        ' control.
        Me.mouse_down_loc.X = e.X
        Me.mouse_down_loc.Y = e.Y

    End Sub

    Private Sub pin_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles pbx_logo.MouseMove

        ' Dragging does nothing unless the task reports the form as pinned.
        If Not Common.main_form.sevendays_forecast_task.is_pin Then
            Return
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The logo moves with the form, so the cursor's offset from the anchor is the distance
            ' still to move. Pressing at (10,10) and moving to (15,8) shifts the form 5 right and
            ' 2 up.
            Me.Left = Me.Left + (e.X - Me.mouse_down_loc.X)
            Me.Top = Me.Top + (e.Y - Me.mouse_down_loc.Y)
        End If
    End Sub

    ''' <summary>
    ''' Sets the pin image from a state supplied by the caller, with a white backdrop in both cases.
    ''' It does not call the task, so it only changes the look.
    ''' </summary>
    Public Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin Then
            pbx_pin.BackColor = Color.White
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = Color.White
            pbx_pin.Image = My.Resources.pin
        End If
    End Sub


    Private Sub lbl_min_day7_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day7.Click

    End Sub

    Private Sub lbl_min_day6_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day6.Click

    End Sub

    Private Sub lbl_min_day5_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day5.Click

    End Sub

    Private Sub lbl_min_day4_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day4.Click

    End Sub

    Private Sub lbl_min_day3_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day3.Click

    End Sub

    Private Sub lbl_min_day2_Click(sender As System.Object, e As System.EventArgs) Handles lbl_min_day2.Click

    End Sub

    Private Sub pbx_sendback_Click(sender As System.Object, e As System.EventArgs) Handles pbx_sendback.Click
        ' blnTop starts True, so the first click turns TopMost off and sends the window behind
        ' others.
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
