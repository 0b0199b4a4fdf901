' Keeps the settings window's dependent controls consistent. The two seven-day options exclude
' each other, and the notification sound and popup options are enabled only while a feature that
' uses them is on. Each proxy text box follows its own checkbox. A timer refreshes a clock label
' from the main form's time zone and offset. Selecting tab index 1 hides a group box that a second
' timer shows again shortly after. Closing the window clears the main form's reference to it.
Partial Public Class UserSettingsForm
    Inherits System.Windows.Forms.Form

    Private function_process_list As New Dictionary(Of Integer, CheckBox)
    Private warning_process_list As New Dictionary(Of String, CheckBox)

    Private Sub chk_CheckedChanged(sender As Object, e As EventArgs) Handles chk_warning_notification.CheckedChanged, chk_special_weather_tips.CheckedChanged, chk_tc_track.CheckedChanged, chk_radar_map.CheckedChanged, chk_rainfall_nowcast.CheckedChanged, chk_7days.CheckedChanged, chk_7days_detail.CheckedChanged, chk_sattlite_map.CheckedChanged
        ' Checking either seven-day option unchecks the other. That assignment raises this handler
        ' again for the other box, which now sees itself unchecked and changes nothing, so the
        ' calls stop there.
        If sender Is chk_7days Then
            If chk_7days.Checked Then
                chk_7days_detail.Checked = False
            End If

        ElseIf sender Is chk_7days_detail Then
            If chk_7days_detail.Checked Then
                chk_7days.Checked = False
            End If

        ElseIf sender Is chk_warning_notification Then
            ' Warning notification and special weather tips share the sound and popup options,
            ' which stay enabled while either one is checked.
            If chk_warning_notification.Checked Then
                tbl_warning.Enabled = True

                chk_noti_sound.Enabled = True
                chk_noti_pop.Enabled = True

            Else
                tbl_warning.Enabled = False

                ' Disables the shared options only when tips are also off. For example, if
                ' warnings are turned off while tips stay on, sound and popup remain enabled.
                If Not chk_special_weather_tips.Checked Then
                    chk_noti_sound.Enabled = False
                    chk_noti_pop.Enabled = False
                End If

            End If

        ElseIf sender Is chk_special_weather_tips Then
            If chk_special_weather_tips.Checked Then
                chk_noti_sound.Enabled = True
                chk_noti_pop.Enabled = True

            Else
                If Not chk_warning_notification.Checked Then
                    chk_noti_sound.Enabled = False
                    chk_noti_pop.Enabled = False
                End If

            End If

        ElseIf sender Is chk_rainfall_nowcast Then
            If chk_rainfall_nowcast.Checked Then
                cbx_rainfc_time.Enabled = True

                chk_rainfall_sound.Enabled = True
                chk_rainfall_pop.Enabled = True

            Else
                ' Rainfall options are unchecked before being disabled. The warning options keep
                ' their checked state when disabled.
                cbx_rainfc_time.Enabled = False

                chk_rainfall_sound.Checked = False
                chk_rainfall_pop.Checked = False

                chk_rainfall_sound.Enabled = False
                chk_rainfall_pop.Enabled = False

            End If

        End If

    End Sub

    Private Sub chkProxyAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkProxyAddress.CheckedChanged, chkProxyPort.CheckedChanged, chkUserName.CheckedChanged, chkPassword.CheckedChanged
        If TypeOf sender Is CheckBox Then
            Dim curr As CheckBox = sender

            ' Checkboxes are matched by Name. Toggling the address box resynchronises all four
            ' text boxes with their own checkboxes.
            If curr.Name = chkProxyAddress.Name Then
                txtProxyAddress.Enabled = chkProxyAddress.Checked
                txtProxyPort.Enabled = chkProxyPort.Checked
                txtUserName.Enabled = chkUserName.Checked
                txtPassword.Enabled = chkPassword.Checked

            ElseIf curr.Name = chkProxyPort.Name Then
                txtProxyPort.Enabled = chkProxyPort.Checked
                ' Unchecking the port box also empties the port text, so a disabled box holds no
                ' value.
                If Not chkProxyPort.Checked Then
                    txtProxyPort.Text = String.Empty
                End If

            ElseIf curr.Name = chkUserName.Name Then
                txtUserName.Enabled = chkUserName.Checked
                ' The password box is resynchronised here too, so it follows chkPassword even when
                ' only the user-name box changed.
                txtPassword.Enabled = chkPassword.Checked

            ElseIf curr.Name = chkPassword.Name Then
                txtPassword.Enabled = chkPassword.Checked
                If Not chkPassword.Checked Then
                    txtPassword.Text = String.Empty
                End If

            End If
        End If
    End Sub


    Private Sub form_close() Handles Me.FormClosing
        ' Clears the main form's reference to this window once it closes.
        Common.main_form.user_settings_form = Nothing
    End Sub

    Private Sub tmr_setting_Tick(sender As Object, e As EventArgs) Handles tmr_setting.Tick
        Try
            Dim varTimeDiff As Long = MainForm.varTimeDiff
            Dim varTimeZone As String = MainForm.varTimeZone

            ' For tz_HKT the clock shows UTC plus MainForm.varTimeDiff seconds as HH:mm. For
            ' example, 01:30 UTC with an offset of 28800 shows 09:30. Other zones show local Now
            ' in its default format.
            If MainForm.varTimeZone = "tz_HKT" Then
                lbl_wizard_time.Text = Translate.translate(varTimeZone) & " " & Now.ToUniversalTime.AddSeconds(varTimeDiff).ToString("HH:mm", Common.format)
            Else
                lbl_wizard_time.Text = Translate.translate(varTimeZone) & " " & Now.ToString
            End If
        Catch ex As Exception
            ' Errors are logged and swallowed, so the timer keeps ticking.
            Helper.WriteToErrorLog("ERROR", " UserSettingsForm_Form", ex.ToString)
        End Try
    End Sub

    Private Sub TcSettings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcSettings.SelectedIndexChanged
        TabPage2.SuspendLayout()
        If tcSettings.SelectedIndex = 1 Then
            ' On tab index 1 the warning group box is hidden and then shown 100 ms later by
            ' Timer1. Leaving the tab before that tick stops the timer, and the box stays hidden.
            gbx_selectWarning.Visible = False
            Timer1.Interval = 100
            Timer1.Start()

        Else
            Timer1.Stop()

        End If
        TabPage2.ResumeLayout()
        TabPage2.Invalidate()

    End Sub

    Private Sub timer1tick() Handles Timer1.Tick
        ' Stopping here makes Timer1 a one-shot delay.
        gbx_selectWarning.Visible = True
        Timer1.Stop()
    End Sub


    Public Sub New()
        InitializeComponent()
    End Sub

End Class
