' Shows a rainfall nowcast for the user's selected region in a small window. The Load handler
' fills the fixed captions through Translate and picks a logo by language. UpdateContent must then
' be given a RainfallNowcast to fill the location, start time, message and four rain icons. The
' pin state lives in main_form.rainfall_nowcast_task: the pin button toggles it and hides the
' window when it turns off, and dragging the logo moves the window only while pinned. Errors in
' Load and UpdateContent go to the error log instead of propagating.
Imports Newtonsoft.Json

Public Class RainFallNowcast_ToolTip_Form
    ''' <summary>
    ''' Holds the nowcast last passed to UpdateContent.
    ''' </summary>
    Dim rainfall_nowcast As RainfallNowcast
    ''' <summary>
    ''' Starts True, so the first send-back click makes it False and sends the window behind others.
    ''' </summary>
    Dim blnTop As Boolean = True

    Private Sub RainFallNowcast_ToolTip_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = Translate.translate("lbl_rainfall_nowcast")

            Me.Icon = My.Resources.rainfall_nowcast_button
            Me.ShowIcon = True

            ' With a language code other than en, tc or sc, the logo keeps its designer image.
            If UserSettings.user_settings.selected_language = "en" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_sc
            End If

            lbl_rainfall_nowcast.Text = Translate.translate("lbl_rainfall_nowcast_title")

            lbl_time1.Text = Translate.translate("lbl_time1")
            lbl_time2.Text = Translate.translate("lbl_time2")
            lbl_time3.Text = Translate.translate("lbl_time3")
            lbl_time4.Text = Translate.translate("lbl_time4")
            lbl_legend.Text = Translate.translate("lbl_legend")
            lbl_legend_1.Text = Translate.translate("lbl_legend_1")
            lbl_legend_2.Text = Translate.translate("lbl_legend_2")

            pbx_logo.Select()

        Catch ex As Exception
            WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    Public Sub UpdateContent(ByVal rainfall_nowcast As RainfallNowcast)
        Try
            Me.rainfall_nowcast = rainfall_nowcast

            ' The region key is looked up in UserLocation.location_list. If the lookup throws, the
            ' Catch logs it and the remaining labels keep their old text.
            lbl_location.Text = Translate.translate("lbl_location").Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
            ' Gives the first time slot as 24-hour hours and minutes, for example 14:05.
            lbl_time0.Text = Me.rainfall_nowcast.time0.ToString("HH:mm", format)

            If UserSettings.user_settings.selected_language = "en" Then
                ' For "Rain is coming", every " at " in the finished message becomes " to ",
                ' including any inside the template or the location name.
                If rainfall_nowcast.desc_en = "Rain is coming" Then
                    lbl_message.Text = Translate.translate("lbl_message").Replace("[desc]", rainfall_nowcast.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name).Replace(" at ", " to ")
                ElseIf rainfall_nowcast.desc_en = "Rain at first" Then
                    ' The short English phrase is replaced by a full sentence before it goes into
                    ' the template.
                    rainfall_nowcast.desc_en = "There will be rain at first"
                    lbl_message.Text = Translate.translate("lbl_message").Replace("[desc]", rainfall_nowcast.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                Else
                    lbl_message.Text = Translate.translate("lbl_message").Replace("[desc]", rainfall_nowcast.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                End If
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                lbl_message.Text = Translate.translate("lbl_message").Replace("[desc]", rainfall_nowcast.desc_tc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                lbl_message.Text = Translate.translate("lbl_message").Replace("[desc]", rainfall_nowcast.desc_sc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
            End If

            ' Only two icons are used: level 0 (below 0.5) shows the level_1 image and every
            ' higher level shows level_3. For example, 0.4 gives level_1 and 3.0 (level 2) gives
            ' level_3.
            If GetRainLevel(rainfall_nowcast.value1) = 0 Then
                pbx_rain_1.Image = My.Resources.rainfall_nowcast_level_1
            Else
                pbx_rain_1.Image = My.Resources.rainfall_nowcast_level_3
            End If
            If GetRainLevel(rainfall_nowcast.value2) = 0 Then
                pbx_rain_2.Image = My.Resources.rainfall_nowcast_level_1
            Else
                pbx_rain_2.Image = My.Resources.rainfall_nowcast_level_3
            End If
            If GetRainLevel(rainfall_nowcast.value3) = 0 Then
                pbx_rain_3.Image = My.Resources.rainfall_nowcast_level_1
            Else
                pbx_rain_3.Image = My.Resources.rainfall_nowcast_level_3
            End If
            If GetRainLevel(rainfall_nowcast.value4) = 0 Then
                pbx_rain_4.Image = My.Resources.rainfall_nowcast_level_1
            Else
                pbx_rain_4.Image = My.Resources.rainfall_nowcast_level_3
            End If

            pbx_logo.Select()

            AutoReSize()
        Catch ex As Exception
            WriteToErrorLog("ERROR", "RainFallNowcast_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    Private Sub AutoReSize()
    End Sub

    ''' <summary>
    ''' Maps an amount to a band: below 0.5 gives 0, from 0.5 up to 2.5 gives 1, from 2.5 up to 10
    ''' gives 2, and 10 or more gives 3. NaN fails every comparison and reaches the final Return 0.
    ''' </summary>
    Private Function GetRainLevel(ByVal level As Double) As Integer
        If level < 0.5 Then
            Return 0
        ElseIf level >= 0.5 AndAlso level < 2.5 Then
            Return 1
        ElseIf level >= 2.5 AndAlso level < 10 Then
            Return 2
        ElseIf level >= 10 Then
            Return 3
        End If

        Return 0
    End Function

    Private Sub pbx_pin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbx_pin.Click
        ' The task's UpdatePin returns the new pin state. False means the window was just
        ' unpinned, so it is hidden and shows the unpinned icon.
        If main_form.rainfall_nowcast_task.UpdatePin() = False Then
            Me.Visible = False
            pbx_pin.BackColor = System.Drawing.Color.Transparent
            pbx_pin.Image = My.Resources.pin
        Else
            pbx_pin.BackColor = System.Drawing.Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        End If
    End Sub

    ''' <summary>
    ''' Cursor position inside the logo at the moment the mouse was pressed, used as the drag
    ''' anchor.
    ''' </summary>
    Dim mouse_down_loc As Point

    Private Sub pin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbx_logo.MouseDown
        mouse_down_loc.X = e.X
        mouse_down_loc.Y = e.Y
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the logo, which moves with the window. Shifting the window by
    ''' the distance from the press point keeps the cursor over the same spot. Dragging is ignored
    ''' while unpinned.
    ''' </summary>
    Private Sub pin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbx_logo.MouseMove
        If main_form.rainfall_nowcast_task.is_pin = False Then
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Left = Me.Left + (e.X - mouse_down_loc.X)
            Me.Top = Me.Top + (e.Y - mouse_down_loc.Y)
        End If
    End Sub

    ''' <summary>
    ''' Only syncs the pin icon with a state decided elsewhere. Unlike the click handler, it never
    ''' hides the window.
    ''' </summary>
    Public Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin Then
            pbx_pin.BackColor = System.Drawing.Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = System.Drawing.Color.Transparent
            pbx_pin.Image = My.Resources.pin
        End If

    End Sub


    Private Sub pbx_sendback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbx_sendback.Click
        ' The flag flips before the test. The icon then shows what the next click will do:
        ' send2back while on top, send2front while behind.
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
