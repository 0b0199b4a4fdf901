''' <summary>
''' A settings window that enables or disables the proxy address, port, user name and password boxes
''' from their checkboxes, and applies pending settings when Save is clicked. On save, the region
''' and rainfall-forecast time are copied from change_user_settings into user_settings, then setup
''' is finished and settings are saved before tasks are triggered. Only the tasks whose settings
''' changed are restarted. Save and Cancel both close the window and clear main_form.settings_form.
''' </summary>
Public Class ProxySettingsForm

    ''' <summary>
    ''' Maps each function id to the checkbox that selects it; KeepSettings walks these keys.
    ''' </summary>
    Dim function_process_list As New Dictionary(Of Integer, CheckBox)
    Dim warning_process_list As New Dictionary(Of String, CheckBox)

    Private Sub ProxySettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.btn_save.Text = Translate.translate("btn_save")
        Me.btn_cancel.Text = Translate.translate("btn_cancel")
    End Sub

    ''' <summary>
    ''' Makes change_user_settings.selected_function match the checkboxes: checked ids are added
    ''' once, unchecked ids removed, and ids without a checkbox are left alone.
    ''' </summary>
    Private Sub KeepSettings()

        For Each entry_id In function_process_list.Keys
            Dim chk_box = function_process_list(entry_id)

            ' Add function from settings to function list
            If chk_box.Checked AndAlso Not change_user_settings.selected_function.Contains(entry_id) Then
                change_user_settings.selected_function.Add(entry_id)
            End If

            ' Remove unwanted function
            If Not chk_box.Checked AndAlso change_user_settings.selected_function.Contains(entry_id) Then
                change_user_settings.selected_function.Remove(entry_id)
            End If
        Next
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click, btn_save.Click
        Dim time_diff = MainForm.varTimeDiff

        Dim current_time As DateTime
        ' Under tz_HKT the clock is UTC shifted by varTimeDiff seconds, so a difference of 28800
        ' gives UTC+8; otherwise the local clock is used.
        If MainForm.varTimeZone = "tz_HKT" Then
            current_time = Now.ToUniversalTime.AddSeconds(time_diff)
        Else
            current_time = Date.Now
        End If

        If sender Is btn_save Then

            ' These flags remember which settings changed, so the later restarts touch only the
            ' affected tasks.
            Dim reset_main_task As Boolean = False
            If change_user_settings.selected_region <> user_settings.selected_region Then
                reset_main_task = True
                user_settings.selected_region = change_user_settings.selected_region
            End If

            Dim reset_rainfc_task As Boolean = False
            If change_user_settings.selected_rainfc_time <> user_settings.selected_rainfc_time Then
                reset_rainfc_task = True
                user_settings.selected_rainfc_time = change_user_settings.selected_rainfc_time

                ' A new rainfall time resets the last prompt time to now and persists it.
                RainfallNowcast.last_prompt_time = current_time
                RainfallNowcast.SaveLastPromptTime()
            End If

            ' Settings are finished and saved before any task is triggered or restarted.
            FinishSetup()
            SaveUserSettings()

            ' Reset Task
            main_form.TriggerTask()

            ' Start Task again
            If reset_main_task Then
                main_form.main_task.ResetTask()
                main_form.rainfall_nowcast_task.StartTask()
            End If

            If reset_rainfc_task Then
                main_form.rainfall_nowcast_task.StartTask()
            End If

            ' Close self form
            Me.Close()
            ' The main form's reference is cleared after closing.
            main_form.settings_form = Nothing

        ElseIf sender Is btn_cancel Then
            ' Close self form
            Me.Close()
            main_form.settings_form = Nothing
        End If
    End Sub

    Private Sub chkProxyAddress_CheckedChanged(sender As Object, e As EventArgs) Handles chkProxyAddress.CheckedChanged, _
        chkProxyPort.CheckedChanged, _
        chkUserName.CheckedChanged, _
        chkPassword.CheckedChanged
        If TypeOf sender Is CheckBox Then
            Dim target = CType(sender, CheckBox)
            ' The sender is matched by control name, so each checkbox gets its own branch.
            Select Case target.Name
                Case chkProxyAddress.Name
                    ' The address checkbox switches all four text boxes together.
                    Me.txtProxyAddress.Enabled = Me.chkProxyAddress.Checked
                    Me.txtProxyPort.Enabled = Me.chkProxyAddress.Checked
                    Me.txtUserName.Enabled = Me.chkProxyAddress.Checked
                    Me.txtPassword.Enabled = Me.chkProxyAddress.Checked
                Case chkProxyPort.Name
                    Me.txtProxyPort.Enabled = Me.chkProxyPort.Checked
                    If Not Me.chkProxyPort.Checked Then
                        ' Unchecking the port puts back the value 80.
                        Me.txtProxyPort.Text = 80
                    End If
                Case chkUserName.Name
                    Me.txtUserName.Enabled = Me.chkUserName.Checked
                    Me.txtPassword.Enabled = Me.chkUserName.Checked
                Case chkPassword.Name
                    Me.txtPassword.Enabled = Me.chkPassword.Checked
                    If Not Me.chkPassword.Checked Then
                        ' Unchecking the password clears any typed password.
                        Me.txtPassword.Text = String.Empty
                    End If
            End Select
        End If
    End Sub

    Private Sub tbl_weather_forecast_Paint(sender As Object, e As PaintEventArgs) Handles tbl_weather_forecast.Paint

    End Sub
End Class
