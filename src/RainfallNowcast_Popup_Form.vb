' Shows one rain warning pop-up built from a nowcast report. Init must be called with the report
' to fill the title, the time rounded to five minutes, the message in the chosen language and the
' image. A count shared by all instances plays the alert sound only when the first pop-up opens
' and stops it when the last one closes.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Collections.Generic
Imports System.Media
Public Class RainfallNowcast_Popup_Form
    '=================Private global variable================
    Private Shared rn_count As Integer = 0
    Private Shared sound_player As New SoundPlayer(My.Resources.alert_long)
    Private animate_progress As Integer = 1
    Private img_mapping As New Dictionary(Of PictureBox, List(Of Image))
    Private rn As RainfallNowcast

    '=================Public Init and Close==================
    Public Sub Init(rn As RainfallNowcast)
        Me.Text = Translate.translate("rn_box_title")
        Me.rn = rn
        Me.Icon = My.Resources.rainfall_nowcast_button
        Me.ShowIcon = True

        ' Rounds the report's minutes to the nearest 5 and moves to the next hour at 60, e.g.
        ' 07:33 gives 07:35, and 10:58 becomes 11:00.
        Dim time As Array = rn.time0.ToString("HH:mm").Split(":")

        If time(1).ToString.Length = 1 Then
            time.SetValue("0" + time(1).ToString, 1)
        End If
        If Math.Round(CInt(time(1)) / 5) * 5 = 60 Then
            time.SetValue(rn.time0.AddHours(1).ToString("HH"), 0)
        End If
        ' Minutes divided by 5 never end in .5, so Math.Round's rounding to even has no effect
        ' here.
        time.SetValue(((Math.Round(CInt(time(1)) / 5) * 5) Mod 60).ToString("00"), 1)
        lbl_rainfall_nowcast.Text = time(0) & ":" & time(1) & " "

        ' The English branch assigns the label text and drops the time prefix, while Traditional
        ' and Simplified Chinese append to the time.
        If UserSettings.user_settings.selected_language = "en" Then
            'if the value is "Rain is coming", replace ' at ' with ' to '
            If rn.desc_en = "Rain is coming" Then
                lbl_rainfall_nowcast.Text = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name).Replace(" at ", " to ")
            Else
                'special case "at first"
                If rn.desc_en = "Rain at first" Then
                    ' The rewritten wording is stored back into the passed report object, not only
                    ' into the label.
                    rn.desc_en = "There will be rain at first"
                    lbl_rainfall_nowcast.Text = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                Else
                    lbl_rainfall_nowcast.Text = Translate.translate("lbl_message").Replace("[desc]", rn.desc_en).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
                End If
            End If
        ElseIf UserSettings.user_settings.selected_language = "tc" Then
            lbl_rainfall_nowcast.Text += Translate.translate("lbl_message").Replace("[desc]", rn.desc_tc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
        ElseIf UserSettings.user_settings.selected_language = "sc" Then
            lbl_rainfall_nowcast.Text += Translate.translate("lbl_message").Replace("[desc]", rn.desc_sc).Replace("[location]", UserLocation.location_list(UserSettings.user_settings.selected_region).name)
        End If

        pbx_rn.Image = My.Resources.rainfall_nowcast

        ' Only the first pop-up plays sound, so several open warnings do not start it again.
        If rn_count = 0 Then
            'play sound
            If UserSettings.user_settings.rainfall_sound Then
                sound_player.Play()
            End If
        End If
        rn_count += 1
    End Sub


    '=================Internal Event handler==================
    Private Sub RainfallNowcast_Popup_Form_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.dorteto_online
        Me.Text = Translate.translate("rn_box_title")
        btn_ok.Text = Translate.translate("btn_ok")
    End Sub

    Private Sub RainfallNowcast_Popup_Form_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The sound is stopped only when the last open pop-up closes, matching the count kept in
        ' Init.
        rn_count -= 1
        If rn_count = 0 Then
            sound_player.Stop()
        End If
    End Sub

    '=================Control Click handler==================
    Private Sub btn_Click(sender As Object, e As System.EventArgs) Handles btn_ok.Click
        If sender Is btn_ok Then
            Me.Close()
        End If
    End Sub


End Class
