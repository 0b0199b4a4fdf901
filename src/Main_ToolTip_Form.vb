' Shows a compact weather summary with current readings, up to six warning icons and a local
' forecast that can be collapsed. UpdateContent stores the data it is given and fills the labels,
' then calls UpdateActiveWarningIcons, which chooses which icons to show and calls AdjustSize to
' fit the form around the visible group boxes. The blnWx and active_warning_exist fields carry
' state between the expand toggle, the icon update and AdjustSize. Dragging works only while the
' main task reports the form as pinned, the mouse wheel changes opacity, and a timer shows the
' clock shifted by an offset held on MainForm.
Imports System.Xml, System.IO, System.Security.Permissions

Public Partial Class Main_ToolTip_Form
    Dim today_weather As TodayWeather
    Dim local_weather_forecast As LocalWeatherForecast
    ''' <summary>
    ''' True while the forecast text is expanded; the pbx_show click flips it and AdjustSize reads
    ''' it to choose the forecast box height.
    ''' </summary>
    Dim blnWx As Boolean = True
    ''' <summary>
    ''' Set by UpdateActiveWarningIcons when at least one icon is shown; AdjustSize reads it to
    ''' decide whether the warning box is shown and counted in the form height.
    ''' </summary>
    Dim active_warning_exist As Boolean = False
    ''' <summary>
    ''' Cursor position inside the pressed control at mouse-down; pin_MouseMove subtracts it from
    ''' later positions to get the drag offset.
    ''' </summary>
    Dim mouse_down_loc As Point
    ''' <summary>
    ''' Shared, so every instance of this form sees one topmost flag, which pbx_sendback_Click
    ''' toggles.
    ''' </summary>
    Public Shared blnTop As Boolean = True
    Private Sub Main_ToolTip_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.txt_local_weather_forecast_content.BackColor = Color.FromArgb(20, Color.Transparent)
            Me.Text = Translate.translate("app_name") + " " + Application.ProductVersion.Substring(0, 5)
            Me.Icon = My.Resources.dorteto_online
            Me.ShowIcon = True
            ' Any language code other than these three leaves the logo set in the designer.
            If UserSettings.user_settings.selected_language = "en" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                Me.pbx_logo.Image = My.Resources.dorteto_logo2_sc
            End If

            Me.AutoScaleMode = AutoScaleMode.Dpi
            Me.AutoSize = True
            Me.gbx_warning.Text = Translate.translate("lbl_warning")
            Me.gbx_flw.Text = Translate.translate("lbl_local_weather_forecast")

            Me.lbl_uv.BringToFront()
            Me.setupApprenece()


        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "Main_ToolTip_Form", ex.ToString)
        End Try
    End Sub
    Private Sub setupApprenece()
        Try
            Me.lbl_uv.BringToFront()
            Me.lbl_wind_unit.Text = Translate.translate("lbl_wind_unit")
            ' Re-parenting the speed and direction labels to the wind picture makes their
            ' locations relative to it and lets the transparent background show the arrow image
            ' behind the text.
            lbl_wind_spd.Parent = pbx_wind_direction
            lbl_wind_spd.BackColor = Color.Transparent
            lbl_wind_spd.Location = New Point(24, 33)

            lbl_wind_direction.Parent = pbx_wind_direction
            lbl_wind_direction.BackColor = Color.Transparent
            lbl_wind_direction.Location = New Point(20, 60)

            lbl_wind_direction.MaximumSize = New Size(80, 0)

            lbl_wind_spd.MaximumSize = New Size(75, 0)
            lbl_wind_spd.Size = New Size(52, 28)
            lbl_wind_spd.TextAlign = ContentAlignment.MiddleCenter
            lbl_wind_spd.BringToFront()

            pbx_logo.Select()

            Me.lbl_degree.Visible = True
            Me.lbl_degree.ForeColor = Color.Black
            Me.lbl_degree.BringToFront()

            pbx_wind_direction.Location = New Point(150, 35)

            ' Right-aligns the wind picture in the weather box with a 10 px margin, 5 px below the
            ' UV label; with a box 300 px wide and a picture 80 px wide, X is 210.
            Me.pbx_wind_direction.Location = New Point(gbx_weather.Width - pbx_wind_direction.Width - 10, Me.lbl_uv.Location.Y + Me.lbl_uv.Height + 5)

            Me.lbl_wind_unit.Location = New Point(gbx_weather.Width - lbl_wind_unit.Width - 10, Me.pbx_wind_direction.Location.Y + Me.pbx_wind_direction.Height)

            lbl_wind_desc.BringToFront()
            pbx_wind_gust.BringToFront()
            ' The gust label ends where the unit label starts and the gust icon ends where the
            ' gust label starts; the icon's Y is raised by the height difference so the bottoms
            ' line up, e.g. a 24 px icon beside a 16 px label sits 8 px higher.
            lbl_wind_desc.Location = New Point(lbl_wind_unit.Location.X - lbl_wind_desc.Width, lbl_wind_unit.Location.Y)
            pbx_wind_gust.Location = New Point(lbl_wind_desc.Location.X - pbx_wind_gust.Width, lbl_wind_desc.Location.Y - (pbx_wind_gust.Height - lbl_wind_desc.Height))

            ' These positions come from lbl_Temp before it is moved two lines below, so they use
            ' its designer location.
            PictureBox1.Location = New Point(lbl_Temp.Location.X, lbl_Temp.Location.Y + lbl_Temp.Height + 10)
            ' One fifth of the picture height is a Double, and it is rounded to a whole pixel when
            ' the Point is built.
            lbl_rainfall.Location = New Point(PictureBox1.Location.X + PictureBox1.Width, PictureBox1.Location.Y + (PictureBox1.Height / 5))
            lbl_aws_updatetime.Location = New Point(PictureBox1.Location.X, gbx_weather.Height - lbl_aws_updatetime.Height - 5)
            lbl_Temp.Location = New Point(5, Me.lbl_uv.Height + 10)
            ' The degree sign and humidity start at 90% of the temperature width, with humidity
            ' placed halfway down the temperature label.
            lbl_degree.Location = New Point(lbl_Temp.Location.X + lbl_Temp.Width * 0.9, lbl_Temp.Location.Y + 10)
            lbl_rh.Location = New Point(lbl_Temp.Location.X + lbl_Temp.Width * 0.9, lbl_Temp.Location.Y + lbl_Temp.Height / 2)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shows the weather Main_Task downloaded. A reading that is Nothing shows as "--".
    ''' </summary>
    Public Sub UpdateContent(ByVal today_weather As TodayWeather, ByVal local_weather_forecast As LocalWeatherForecast)
        Try
            Me.today_weather = today_weather
            Me.local_weather_forecast = local_weather_forecast

            ' A selected region missing from location_list throws here; the error is logged and
            ' the remaining fields are not filled.
            gbx_weather.Text = UserLocation.location_list(UserSettings.user_settings.selected_region).name
            ' When there is no update time, the label keeps its previous text.
            If today_weather.update_time.HasValue Then
                lbl_aws_updatetime.Text = today_weather.update_time.Value.ToString(Translate.translate("last_update_time"), Common.format)
            End If

            ' For example, a temperature of 23.46 shows as "23.5" and a missing reading shows as
            ' "--".
            lbl_Temp.Text = ShowValue(today_weather.temp, "0.0")
            lbl_rh.Text = "/ " & ShowValue(today_weather.rh, "0") & " %"
            Dim temp_color As Color = If(today_weather.is_temp_rh_grey, Color.Gray, Color.Black)
            lbl_Temp.ForeColor = temp_color
            lbl_degree.ForeColor = temp_color
            lbl_rh.ForeColor = temp_color

            lbl_wind_spd.Text = ShowValue(today_weather.wind_speed, "0")
            lbl_wind_desc.Text = Translate.translate("wind_gust") & " " & ShowValue(today_weather.wind_gust, "0")
            ' A missing or unknown direction falls back to the "blank" image, which must exist in
            ' wind_images or this line throws.
            If today_weather.wind_direction IsNot Nothing AndAlso Common.wind_images.ContainsKey(today_weather.wind_direction) Then
                pbx_wind_direction.Image = Common.wind_images(today_weather.wind_direction)
            Else
                pbx_wind_direction.Image = Common.wind_images("blank")
            End If
            Dim wind_color As Color = If(today_weather.is_wind_grey, Color.Gray, Color.Black)
            lbl_wind_spd.ForeColor = wind_color
            lbl_wind_desc.ForeColor = wind_color

            ' The UV description is added in parentheses only when it is present.
            lbl_uv.Text = Translate.translate("uv_index") & " " & ShowValue(today_weather.uv, "0") & If(today_weather.uv_desc Is Nothing, "", " (" & today_weather.uv_desc & ")")
            lbl_rainfall.Text = " " & ShowValue(today_weather.rainfall, "0") & " " & Translate.translate("rainfall_unit")

            ' An icon code that has no image leaves the previous picture in place.
            If Common.weather_images.ContainsKey(local_weather_forecast.weather_icon_1) Then pbx_weather_1.Image = Common.weather_images(local_weather_forecast.weather_icon_1)
            If Common.weather_images.ContainsKey(local_weather_forecast.weather_icon_2) Then pbx_weather_2.Image = Common.weather_images(local_weather_forecast.weather_icon_2)
            ' Label1 gets the same text as the text box because AdjustSize uses Label1's height to
            ' size the expanded forecast box.
            Label1.Text = local_weather_forecast.desc
            txt_local_weather_forecast_content.Text = local_weather_forecast.desc
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "main_tooltip_form", ex.ToString)
        End Try
        ' Placed after End Try so the warning icons and form size update even when filling the
        ' readings fails.
        UpdateActiveWarningIcons()
    End Sub

    ''' <summary>
    ''' Formats with the shared Common.format culture, so 7 with "0.0" gives "7.0"; Nothing gives
    ''' "--".
    ''' </summary>
    Public Shared Function ShowValue(ByVal value As Double?, ByVal format As String) As String
        If value.HasValue Then Return value.Value.ToString(format, Common.format)
        Return "--"
    End Function
    Sub UpdateActiveWarningIcons()
        Try
            ' Six fixed icon slots, filled in order from the first.
            Dim warnings() As PictureBox = {pbx_warn_1, pbx_warn_2, pbx_warn_3, pbx_warn_4, pbx_warn_5, pbx_warn_6}
            Dim warnings_list As New List(Of PictureBox)(warnings)
            tool_tip.RemoveAll()
            active_warning_exist = False
            Dim index As Integer
            ' Cancelled warnings (code TC_CANCEL or action C or X) are skipped, and index counts
            ' only the icons shown; with two active warnings, slots 0 and 1 are shown and slots 2
            ' to 5 are hidden by the loop below.
            For Each kvp In Warning.warning_list.Values
                ' index starts at 0, and the loop stops once all six slots are used.
                If index > 5 Then Exit For
                If kvp.code = "TC_CANCEL" OrElse kvp.action = "C" OrElse kvp.action = "X" Then
                Else
                    warnings_list(index).Visible = True
                    ' An icon key missing from warning_images throws; the error is logged and
                    ' AdjustSize is skipped.
                    warnings_list(index).Image = Common.warning_images(kvp.icon)
                    active_warning_exist = True
                    index += 1
                End If
            Next
            For i As Integer = index To 5
                warnings_list(i).Visible = False
            Next
            AdjustSize()
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "main_tooltip_form", ex.ToString)
        End Try
    End Sub
    Private Sub AdjustSize()
        Try
            Dim g = Graphics.FromHwnd(Label1.Handle)
            Dim sz = g.MeasureString(Label1.Text, Label1.Font, Label1.Size.Width - 30)
            g.Dispose()
            ' Collapsed, the forecast box holds only the icons plus 35 px; expanded, it adds
            ' Label1's height plus 50, so a 40 px icon with a 60 px label gives 75 versus 150.
            If blnWx = False Then
                Me.gbx_flw.Size = New Size(gbx_flw.Size.Width, Me.pbx_weather_1.Height + 35)
            Else
                Me.gbx_flw.Size = New Size(gbx_flw.Size.Width, Me.Label1.Height + Me.pbx_weather_1.Height + 50)
            End If

            ' The form is 120 px taller than the visible boxes together and the main panel 110 px
            ' taller; when no warning is shown, the forecast box moves up into the warning box's
            ' place.
            If active_warning_exist = True Then
                Me.Size = New Size(Size.Width, Me.gbx_weather.Height + Me.gbx_warning.Height + Me.gbx_flw.Height + 120)
                Me.mainPanel.Size = New Size(mainPanel.Size.Width, Me.gbx_weather.Height + Me.gbx_warning.Height + Me.gbx_flw.Height + 110)
                Me.gbx_warning.Visible = True
                ' The forecast box is placed 85 px below the top of the warning box.
                Me.gbx_flw.Location = New Point(gbx_warning.Location.X, gbx_warning.Location.Y + 85)
            Else
                Me.Size = New Size(Size.Width, Me.gbx_weather.Height + Me.gbx_flw.Height + 120)
                Me.mainPanel.Size = New Size(mainPanel.Size.Width, Me.gbx_weather.Height + Me.gbx_flw.Height + 110)
                Me.gbx_warning.Visible = False
                Me.gbx_flw.Location = Me.gbx_warning.Location
            End If
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "main_tooltip_form", ex.ToString)
        End Try
    End Sub

    Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
        ' When the main task's UpdatePin returns False, the form is hidden and shows the unpinned
        ' image; otherwise it shows the pinned image.
        If Common.main_form.main_task.UpdatePin() = False Then
            Me.Visible = False
            Me.pbx_pin.BackColor = Color.White
            Me.pbx_pin.Image = My.Resources.pin
        Else
            Me.pbx_pin.BackColor = Color.White
            Me.pbx_pin.Image = My.Resources.pin2

        End If
    End Sub
#Region "move_panel"
    Private Sub panel_move(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseUp

    End Sub
    Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseDown, pnl_content.MouseDown
        Me.mouse_down_loc.X = e.X
        Me.mouse_down_loc.Y = e.Y
    End Sub

    Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pbx_logo.MouseMove, pnl_content.MouseMove
        ' Dragging is allowed only while the main task reports the form as pinned.
        If Common.main_form.main_task.is_pin = False Then Return
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The offset is the cursor's movement since mouse-down; because the form moves with
            ' the cursor, e.X stays near its first value, so pressing at X 10 and moving to 14
            ' shifts the form 4 px.
            Me.Left = Me.Left + (e.X - Me.mouse_down_loc.X)
            Me.Top = Me.Top + (e.Y - Me.mouse_down_loc.Y)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Changes only the pin image, so the main task can set the icon without the visibility change
    ''' the click handler makes.
    ''' </summary>
    Public Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin = True Then
            Me.pbx_pin.BackColor = Color.White
            Me.pbx_pin.Image = My.Resources.pin2
        Else
            Me.pbx_pin.BackColor = Color.White
            Me.pbx_pin.Image = My.Resources.pin
        End If
    End Sub
    Private Sub GroupBox2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbx_show.MouseClick
        ' While the forecast is expanded the collapse image is shown, and while collapsed the
        ' expand image; the form is then resized to match.
        blnWx = Not blnWx
        If blnWx Then
            pbx_show.Image = My.Resources.collapse2
        Else
            pbx_show.Image = My.Resources.expand2
        End If
        AdjustSize()
    End Sub
    Private Sub pbx_warn_Click(sender As Object, e As System.EventArgs) Handles pbx_warn_1.Click, pbx_warn_2.Click, pbx_warn_3.Click, pbx_warn_4.Click, pbx_warn_5.Click, pbx_warn_6.Click
        ' Any warning icon opens the translated summary link through the shell's default handler.
        Dim target_url = Translate.translate("warn_sum_URL")
        System.Diagnostics.Process.Start(target_url)
    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub lbl_wind_direction_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub lbl_rainfall_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub lbl_aws_updatetime_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub pbx_wind_direction_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub vis_change(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseWheel
        Dim iNewTransparency As Integer

        ' One wheel notch gives a Delta of 120, so with 3 scroll lines the step is 3 and opacity
        ' changes by 0.03; the result is rounded to an Integer.
        iNewTransparency = e.Delta * SystemInformation.MouseWheelScrollLines / 120

        If iNewTransparency <> 0 Then

            Dim myMatrix As New System.Drawing.Drawing2D.Matrix
            myMatrix.Translate(0, iNewTransparency)
            ' Above 0.5 opacity changes both ways; at 0.5 or below it can only go up, so scrolling
            ' down stops near half opacity.
            If Me.Opacity > 0.5 Then
                Me.Opacity = Me.Opacity + (iNewTransparency / 100)
            ElseIf iNewTransparency > 0 Then
                Me.Opacity = Me.Opacity + (iNewTransparency / 100)

            End If
        End If

    End Sub
    Private Sub OnPictureMouseHover(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub OnPictureMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub GroupBox2_Enter(sender As Object, e As MouseEventArgs) Handles pbx_show.MouseClick

    End Sub

    Private Sub tmr_HKOtime_Tick(sender As Object, e As EventArgs) Handles tmr_HKOtime.Tick
        Try
            Dim varTimeDiff As Long = MainForm.varTimeDiff
            Dim varTimeZone As String = MainForm.varTimeZone
            ' Shows UTC now shifted by varTimeDiff seconds, as hours and minutes followed by the
            ' zone label; errors are ignored and the label keeps its last value.
            lbl_HKOtime.Text = (Now.ToUniversalTime.AddSeconds(varTimeDiff)).ToString("HH:mm", Common.format) + " " + varTimeZone
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lbl_HKOtime_Click(sender As Object, e As EventArgs) Handles lbl_HKOtime.Click

    End Sub

    Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
        ' The button image shows what the next click does: send2back while the form is topmost and
        ' send2front while it is not.
        blnTop = Not blnTop
        If blnTop = True Then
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
