' Runs as a hidden tray application: on load it localizes the tray menu, handles the first-run and
' upgrade intro, waits for the network, measures a clock offset against a network time server, and
' starts the background download tasks. TriggerTask owns the task fields. It creates the three
' core tasks once and starts or stops the optional ones to match user_settings.selected_function.
' tsm_Click handles every tray menu item, saving changes through SaveUserSettings and restarting
' the executable when the language changes. The shared varTimeDiff and varTimeZone are written by
' get_serverTime and SystemEvents_TimeChanged through GetNetworkTime. Exiting stops each running
' task before ending the process.
Imports System.Net.Sockets
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Xml

Public Class MainForm
    ''' <summary>
    ''' Tray icon whose Icon is swapped among the online, offline and error resources; it is handed
    ''' to Main_Task when that task is built.
    ''' </summary>
    Dim notify_icon As NotifyIcon
    '///需下載
    Public main_task As Main_Task
    Public sevendays_forecast_task As SevenDaysForecast_Task
    Public warning_task As Warning_Task
    Public special_weather_tips_task As SpecialWeatherTips_Task
    Public tc_track_task As TCTrack_Task
    Public satellite_task As Satellite_Map_Task
    Public radar_task As Radar_Task
    Public weather_tips_task As WeatherTips_Task
    Public rainfall_nowcast_task As RainFallNowcast_Task
    '///
    Public settings_form As SettingsForm
    Public proxy_settings_form As ProxySettingsForm
    Dim about_form As AboutForm

    ''' <summary>
    ''' Offset in seconds from the local clock's UTC to network time, plus the hour shift applied in
    ''' get_serverTime; about zero when the local fallback is used.
    ''' </summary>
    Public Shared varTimeDiff As Long
    ''' <summary>
    ''' "tz_HKT" after a successful network time read, otherwise "tz_LOCAL"; it doubles as the exit
    ''' flag of the sync loops.
    ''' </summary>
    Public Shared varTimeZone As String
    ''' <summary>
    ''' Counts the connectivity tries made during load; it is shared and not reset here.
    ''' </summary>
    Public Shared intRetry As Integer = 0

    Dim version_form As VersionForm '(不用改mf_ver)
    Public starter_form As frmStarter
    Public user_settings_form As UserSettingsForm
    ''' <summary>
    ''' Setting any of these three flags adds "Beta" to the version menu text.
    ''' </summary>
    Public Shared enableLog As Boolean = False  '(手動改)
    Public Shared enabletracker As Boolean = False  '(手動改)
    Public Shared isBetaVersion As Boolean = False  '(手動改)
    ''' <summary>
    ''' Any exception during startup is logged and ends the process instead of leaving a
    ''' half-started tray application.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            WriteToErrorLog("tracker", "MainForm_Load", "Start")
            ' Blocks the UI thread for five seconds before any setup; the tray icon doesn't exist
            ' until this returns.
            System.Threading.Thread.Sleep(5000)
            ' Publishes this instance through main_form, which tsm_Click uses to call TriggerTask.
            main_form = Me

            Me.Icon = My.Resources.dorteto_online
            notify_icon = New NotifyIcon
            notify_icon.Icon = My.Resources.dorteto_online
            notify_icon.ContextMenuStrip = cms_main
            notify_icon.Visible = True
            notify_icon.Text = Translate.translate("app_name") + " " + Application.ProductVersion.Substring(0, 5)
            tsm_status.Text = Translate.translate("tsm_status")
            tsm_online.Text = Translate.translate("tsm_online")
            tsm_offline.Text = Translate.translate("tsm_offline")
            tsm_refresh_frequency.Text = Translate.translate("tsm_refresh_frequency")
            tsm_5mins.Text = Translate.translate("tsm_5mins")
            tsm_15mins.Text = Translate.translate("tsm_15mins")
            tsm_lang.Text = Translate.translate("tsm_lang")
            tsm_settings_main.Text = Translate.translate("tsm_settings")
            tsm_about.Text = Translate.translate("tsm_about")
            tsm_exit.Text = Translate.translate("tsm_exit")
            tsm_pin.Text = Translate.translate("tsm_pin")
            tsm_help.Text = Translate.translate("tsm_help")

            tsm_Noti.Text = Translate.translate("tsm_noti")
            tsm_noti_show_1.Text = Translate.translate("tsm_noti_show_1")
            tsm_noti_show_5.Text = Translate.translate("tsm_noti_show_5")
            tsm_noti_show_10.Text = Translate.translate("tsm_noti_show_10")
            tsm_noti_show_all.Text = Translate.translate("tsm_noti_show_all")

            If enableLog Or enabletracker Or isBetaVersion Then
                tsm_version.Text = Translate.translate("lblversion") + " " + GetVersion(Application.ProductVersion) + "Beta"
            Else
                tsm_version.Text = Translate.translate("lblversion") + " " + GetVersion(Application.ProductVersion)
            End If
            ' A missing install.ini marks a first run, so initStart picks the language and shows
            ' the intro. Otherwise the trimmed file text is matched against the two known markers,
            ' and any other content, an empty file included, replays the intro, which rewrites the
            ' marker.
            If Not File.Exists(local_path & "\install.ini") Then
                initStart()
            Else
                Dim reader As New StreamReader(local_path & "\install.ini")
                Dim currver As String = reader.ReadToEnd().Trim
                reader.Close()


                Select Case currver
                    Case "ver=3.1.0"
                    Case "ver=3.1.1"
                    Case Else
                        startIntro()
                End Select
            End If


            ' Up to five connectivity checks (intRetry 0 through 4). Each failure shows the error
            ' icon and waits five seconds. On the fifth failure the retry dialog is shown, unless
            ' the settings dialog is open. Startup continues after the loop whether or not the
            ' network answered.
            While checkproxy() = False And intRetry <= 4
                notify_icon.Icon = My.Resources.dorteto_error
                If intRetry = 4 And user_settings_form Is Nothing Then
                    frmRetry.StartPosition = FormStartPosition.CenterScreen
                    frmRetry.ShowDialog()
                End If
                intRetry += 1
                Threading.Thread.Sleep(5000)
            End While

            ' The clock sync runs before TriggerTask, and the form is hidden only after the tasks
            ' and menu check marks are set up.
            get_serverTime()
            TriggerTask()
            UpdateMenuState()
            Me.Visible = False
            ' Registered after the first sync, so any later clock change re-syncs through SystemEvents_TimeChanged.
            AddHandler Microsoft.Win32.SystemEvents.TimeChanged, AddressOf SystemEvents_TimeChanged
            WriteToErrorLog("tracker", "MainForm_Load", "End")
        Catch ex As Exception
            WriteToErrorLog("ERROR", "MainForm_Load", ex.ToString)
            Me.Close()
            Environment.Exit(0)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for all tray menu items, dispatching on sender by reference; exceptions are
    ''' logged and the menu stays usable.
    ''' </summary>
    Private Sub tsm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm_exit.Click, tsm_online.Click, tsm_offline.Click, _
        tsm_settings_main.Click, tsm_sc.Click, tsm_en.Click, tsm_tc.Click, tsm_5mins.Click, tsm_15mins.Click, tsm_about.Click, tsm_help.Click, tsm_settings.Click, _
        tsm_pin.Click, tsm_version.Click, tsm_Noti.Click, tsm_noti_show_1.Click, tsm_noti_show_5.Click, tsm_noti_show_10.Click, tsm_noti_show_all.Click
        Try
            If sender Is tsm_online Then
                ' Choosing the state already in effect returns early, so TriggerTask isn't rerun.
                If is_online = True Then Return
                is_online = True
                notify_icon.Icon = My.Resources.dorteto_online
                tsm_online.Checked = True
                tsm_offline.Checked = False
                ' Going online reruns TriggerTask, which checks the version again and creates any
                ' missing tasks.
                main_form.TriggerTask()
            ElseIf sender Is tsm_offline Then
                If is_online = False Then Return
                ' Going offline only flips is_online and the icon; running tasks are left in
                ' place.
                is_online = False
                notify_icon.Icon = My.Resources.dorteto_offline
                tsm_online.Checked = False
                tsm_offline.Checked = True
            ElseIf sender Is tsm_5mins Then
                ' The interval is saved at once, and the two check marks act as a radio pair.
                user_settings.refresh_interval = 5
                SaveUserSettings()
                tsm_5mins.Checked = True
                tsm_15mins.Checked = False
            ElseIf sender Is tsm_15mins Then
                user_settings.refresh_interval = 15
                SaveUserSettings()
                tsm_5mins.Checked = False
                tsm_15mins.Checked = True
            ElseIf sender Is tsm_tc Then
                ' A language change is saved, a new instance of the executable is started, and
                ' this instance exits through the exit branch, so the new instance builds its menu
                ' in the chosen language.
                user_settings.selected_language = "tc"
                SaveUserSettings()
                Process.Start(Application.ExecutablePath)
                tsm_Click(tsm_exit, Nothing)
            ElseIf sender Is tsm_sc Then
                user_settings.selected_language = "sc"
                SaveUserSettings()
                Process.Start(Application.ExecutablePath)
                tsm_Click(tsm_exit, Nothing)
            ElseIf sender Is tsm_en Then
                user_settings.selected_language = "en"
                SaveUserSettings()
                Process.Start(Application.ExecutablePath)
                tsm_Click(tsm_exit, Nothing)
            ElseIf sender Is tsm_settings_main Then

                ' Closes the intro form if one was shown. The settings dialog opens only while
                ' user_settings_form is Nothing, and this branch doesn't clear it after ShowDialog
                ' returns, so a later click opens it again only if other code resets the field.
                If starter_form IsNot Nothing Then
                    starter_form.Close()
                End If

                If user_settings_form Is Nothing Then
                    user_settings_form = New UserSettingsForm
                    user_settings_form.ShowDialog()
                End If

            ElseIf sender Is tsm_proxy_settings Then

                If proxy_settings_form Is Nothing Then
                    proxy_settings_form = New ProxySettingsForm
                    proxy_settings_form.ShowDialog()
                End If

            ElseIf sender Is tsm_pin Then
                ' Works through main_task, so if main_task is Nothing the call raises an exception
                ' that the Catch logs.
                main_task.UpdatePin()
                main_task.UpdatePin_Form()
            ElseIf sender Is tsm_about Then
                about_form = New AboutForm
                about_form.ShowDialog()
            ElseIf sender Is tsm_help Then
                ' The help file is taken from the current working directory, with a name that ends
                ' in the selected language code.
                Help.ShowHelp(Me.Parent, (Environment.CurrentDirectory) + "\WxWizard_Guide_" + user_settings.selected_language + ".chm")
            ElseIf sender Is tsm_version Then
                version_form = New VersionForm
                version_form.ShowDialog()
            ElseIf sender Is tsm_Noti Then
                Main_Task.noti_ctr_open(False, True, "")
            ElseIf sender Is tsm_exit Then
                ' is_exit is set before the tasks stop. Each task field is checked for Nothing
                ' because the optional tasks exist only while their function is selected.
                ' main_task stops last, after the tasks built on it.
                is_exit = True
                notify_icon.Visible = False
                If Not sevendays_forecast_task Is Nothing Then
                    sevendays_forecast_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "7days_stop")
                End If
                If Not warning_task Is Nothing Then
                    warning_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "warn_task_stop")
                End If
                If Not special_weather_tips_task Is Nothing Then
                    special_weather_tips_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "swt_task_stop")
                End If
                If Not satellite_task Is Nothing Then
                    satellite_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "satellite_task_stop")
                End If
                If Not radar_task Is Nothing Then
                    radar_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "radar_task_stop")
                End If
                If Not tc_track_task Is Nothing Then
                    tc_track_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "tc_track_task_stop")
                End If
                If Not weather_tips_task Is Nothing Then
                    weather_tips_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "weather_tips_task_stop")
                End If
                If Not rainfall_nowcast_task Is Nothing Then
                    rainfall_nowcast_task.StopTask()
                    WriteToErrorLog("Main_form", "Exit_Click", "rainfall_nowcast_task_stop")
                End If
                If Not IsNothing(main_task) Then
                    main_task.StopTask()
                End If
                WriteToErrorLog("Main_form", "Exit_Click", "main_task_stop")
                Me.Close()
                Environment.Exit(0)
            End If
        Catch ex As Exception
            WriteToErrorLog("ERROR", "tsm_Click", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors is_online and user_settings into the menu check marks. An interval other than 5 or
    ''' 15, or a language outside the three, leaves those marks as they were, while any notification
    ''' count other than 1, 5 or 10 checks "all". Exceptions are swallowed without logging.
    ''' </summary>
    Private Sub UpdateMenuState()
        Try
            WriteToErrorLog("tracker", "UpdateMenuState", "Start")

            notify_icon.Icon = My.Resources.dorteto_online
            If is_online Then
                tsm_online.Checked = True
                tsm_offline.Checked = False
            Else
                tsm_online.Checked = False
                tsm_offline.Checked = True
            End If
            If user_settings.refresh_interval = 5 Then
                tsm_5mins.Checked = True
                tsm_15mins.Checked = False
            ElseIf user_settings.refresh_interval = 15 Then
                tsm_5mins.Checked = False
                tsm_15mins.Checked = True
            End If
            If user_settings.selected_language = "tc" Then
                tsm_tc.Checked = True
                tsm_sc.Checked = False
                tsm_en.Checked = False
            ElseIf user_settings.selected_language = "sc" Then
                tsm_tc.Checked = False
                tsm_sc.Checked = True
                tsm_en.Checked = False
            ElseIf user_settings.selected_language = "en" Then
                tsm_tc.Checked = False
                tsm_sc.Checked = False
                tsm_en.Checked = True
            End If
            If user_settings.notificaiton_show = 1 Then
                tsm_noti_show_1.Checked = True
                tsm_noti_show_5.Checked = False
                tsm_noti_show_10.Checked = False
                tsm_noti_show_all.Checked = False
            ElseIf user_settings.notificaiton_show = 5 Then
                tsm_noti_show_1.Checked = False
                tsm_noti_show_5.Checked = True
                tsm_noti_show_10.Checked = False
                tsm_noti_show_all.Checked = False
            ElseIf user_settings.notificaiton_show = 10 Then
                tsm_noti_show_1.Checked = False
                tsm_noti_show_5.Checked = False
                tsm_noti_show_10.Checked = True
                tsm_noti_show_all.Checked = False
            Else
                tsm_noti_show_1.Checked = False
                tsm_noti_show_5.Checked = False
                tsm_noti_show_10.Checked = False
                tsm_noti_show_all.Checked = True
            End If
            WriteToErrorLog("tracker", "UpdateMenuState", "End")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' First-run setup: picks the language from lang.ini in the working directory and shows the
    ''' intro if the network answers.
    ''' </summary>
    Private Sub initStart()
        Dim i As Integer = 0
        Try   'store language (updated)
            WriteToErrorLog("tracker", "initStart", "Start")

            If System.IO.File.Exists(Environment.CurrentDirectory + "\lang.ini") Then

                Dim newReader As New StreamReader(Environment.CurrentDirectory + "\lang.ini")
                Dim currlang As String = newReader.ReadToEnd().Trim
                newReader.Close()


                ' Only "tc", "sc" and "en" are accepted; other content, an empty file, or no file
                ' falls back to "tc". If reading fails, the empty Catch skips saving altogether.
                If currlang = "tc" Then
                    user_settings.selected_language = "tc"
                    SaveUserSettings()
                ElseIf currlang = "sc" Then
                    user_settings.selected_language = "sc"
                    SaveUserSettings()
                ElseIf currlang = "en" Then
                    user_settings.selected_language = "en"
                    SaveUserSettings()
                Else

                    user_settings.selected_language = "tc"
                    SaveUserSettings()
                End If
            Else

                user_settings.selected_language = "tc"
                SaveUserSettings()
            End If
        Catch ex As Exception

        End Try

        Try
            ' The intro starts only when this first check succeeds. If the network is down,
            ' install.ini isn't written, so the next launch takes the first-run path again.
            If checkproxy() = True Then
                startIntro()
            End If
            ' Same five-try wait as MainForm_Load, but with its own counter. Each condition check
            ' downloads the version URL again, so a first run with no network can wait through
            ' this loop and then the one in MainForm_Load.
            While checkproxy() = False And i <= 4
                notify_icon.Icon = My.Resources.dorteto_error
                If i = 4 And user_settings_form Is Nothing Then
                    frmRetry.StartPosition = FormStartPosition.CenterScreen
                    frmRetry.ShowDialog()
                End If
                i = i + 1
                Threading.Thread.Sleep(5000)


            End While
            WriteToErrorLog("tracker", "initStart", "End")
        Catch ex As Exception
            WriteToErrorLog("ERROR", "initStart", ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current marker to install.ini so the intro isn't repeated on the next launch,
    ''' then leaves showing the intro form to tmrIntroWait instead of doing it during load.
    ''' </summary>
    Private Sub startIntro()
        Try
            '(需改檔案內容的數字)
            WriteToErrorLog("tracker", "startIntro", "Start")
            If File.Exists(local_path + "\install.ini") Then
                File.WriteAllText(local_path + "\install.ini", "ver=3.1.1")
            Else
                ' Create returns an open stream, which is closed right away so WriteAllText can
                ' open the file.
                File.Create(local_path + "\install.ini").Close()
                File.WriteAllText(local_path + "\install.ini", "ver=3.1.1")
            End If
            tmrIntroWait.Start()
            WriteToErrorLog("tracker", "startIntro", "End")
        Catch ex As Exception
            WriteToErrorLog("ERROR", "startIntro", ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds missing tasks and starts or stops the optional ones to match the current settings.
    ''' Each step checks its field first, so calling this again only changes what differs.
    ''' </summary>
    Public Sub TriggerTask()

        Try
            Dim wc As New CustomWebClient
            wc.Encoding = System.Text.Encoding.UTF8
            WriteToErrorLog("tracker", "TriggerTask", "Start")
            ' The version check runs on every call, so each switch back online can prompt again.
            CheckNewVersion(wc)
            '//下載
            If main_task Is Nothing Then
                main_task = New Main_Task(notify_icon)
                main_task.StartTask()
            End If

            If warning_task Is Nothing Then
                warning_task = New Warning_Task(main_task)
                warning_task.StartTask()
            End If

            If special_weather_tips_task Is Nothing Then
                special_weather_tips_task = New SpecialWeatherTips_Task(main_task)
                special_weather_tips_task.StartTask()
            End If

            ' The seven-day task starts when either seven-day mode is selected and is stopped and
            ' cleared when neither is. It is replaced by a fresh instance when its mode differs
            ' from a selected mode. E.g. a task running in _7_DAYS mode, with _7_DAYS_DETAIL now
            ' selected, is stopped and a new one is started.
            If (sevendays_forecast_task Is Nothing) AndAlso (user_settings.selected_function.Contains(_7_DAYS) OrElse user_settings.selected_function.Contains(_7_DAYS_DETAIL)) Then
                sevendays_forecast_task = New SevenDaysForecast_Task
                sevendays_forecast_task.StartTask()
            ElseIf (Not sevendays_forecast_task Is Nothing) Then
                If (Not user_settings.selected_function.Contains(_7_DAYS) AndAlso Not user_settings.selected_function.Contains(_7_DAYS_DETAIL)) Then
                    sevendays_forecast_task.StopTask()
                    sevendays_forecast_task = Nothing
                ElseIf (sevendays_forecast_task.mode = _7_DAYS) AndAlso user_settings.selected_function.Contains(_7_DAYS_DETAIL) Then
                    sevendays_forecast_task.StopTask()
                    sevendays_forecast_task = New SevenDaysForecast_Task
                    sevendays_forecast_task.StartTask()
                ElseIf (sevendays_forecast_task.mode = _7_DAYS_DETAIL) AndAlso user_settings.selected_function.Contains(_7_DAYS) Then
                    sevendays_forecast_task.StopTask()
                    sevendays_forecast_task = New SevenDaysForecast_Task
                    sevendays_forecast_task.StartTask()
                End If
            End If

            ' Each optional task follows the same rule: create and start it when selected and
            ' absent, stop it and set it to Nothing when deselected, and leave a running selected
            ' task alone.
            If ((satellite_task Is Nothing) AndAlso (user_settings.selected_function.Contains(SATELLITE_MAP))) Then
                satellite_task = New Satellite_Map_Task
                satellite_task.StartTask()
            ElseIf ((Not satellite_task Is Nothing) AndAlso (Not user_settings.selected_function.Contains(SATELLITE_MAP))) Then
                satellite_task.StopTask()
                satellite_task = Nothing
            End If

            If ((radar_task Is Nothing) AndAlso user_settings.selected_function.Contains(RADAR_MAP)) Then
                radar_task = New Radar_Task
                radar_task.StartTask()
            ElseIf ((Not radar_task Is Nothing) AndAlso (Not user_settings.selected_function.Contains(RADAR_MAP))) Then
                radar_task.StopTask()
                radar_task = Nothing
            End If

            If ((tc_track_task Is Nothing) AndAlso user_settings.selected_function.Contains(TC_TRACK)) Then
                tc_track_task = New TCTrack_Task
                tc_track_task.StartTask()
            ElseIf ((Not tc_track_task Is Nothing) AndAlso (Not user_settings.selected_function.Contains(TC_TRACK))) Then
                tc_track_task.StopTask()
                tc_track_task = Nothing
            End If
            ' One weather tips task serves two selections: it runs while either
            ' WARNING_NOTIFICATION or SPECIAL_WEATHER_TIPS is selected and stops only when both
            ' are gone.
            Dim hasweathertips As Boolean = False
            If user_settings.selected_function.Contains(WARNING_NOTIFICATION) OrElse user_settings.selected_function.Contains(SPECIAL_WEATHER_TIPS) Then
                hasweathertips = True
            End If
            If ((weather_tips_task Is Nothing) AndAlso hasweathertips) Then
                weather_tips_task = New WeatherTips_Task
                weather_tips_task.StartTask()
            ElseIf ((Not weather_tips_task Is Nothing) AndAlso hasweathertips = False) Then
                weather_tips_task.StopTask()
                weather_tips_task = Nothing
            End If

            If ((rainfall_nowcast_task Is Nothing) AndAlso user_settings.selected_function.Contains(RAINFALL_NOWCAST)) Then
                rainfall_nowcast_task = New RainFallNowcast_Task
                rainfall_nowcast_task.StartTask()
            ElseIf ((Not rainfall_nowcast_task Is Nothing) AndAlso (Not user_settings.selected_function.Contains(RAINFALL_NOWCAST))) Then
                rainfall_nowcast_task.StopTask()
                rainfall_nowcast_task = Nothing
            End If

            ' Puts back the online icon after the connectivity loops may have set the error icon.
            notify_icon.Icon = My.Resources.dorteto_online
            WriteToErrorLog("tracker", "TriggerTask", "End")
        Catch ex As Exception
            ' A failure partway leaves the tasks already handled in place; a later call picks up
            ' the rest because every step checks its field first.
            WriteToErrorLog("ERROR", "TriggerTask", ex.ToString())

        End Try
    End Sub

    Private Sub tmr_close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_close.Tick
        Try
            WriteToErrorLog("Main_form", "Close Application", "")
            Me.Close()
            Environment.Exit(0)
        Catch ex As Exception
            WriteToErrorLog("ERROR", "tmr_close_Tick", ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Downloads the version XML and reads Version/latest. If that version is newer than the
    ''' running one, it offers to open the download page for the current language. Any failure,
    ''' whether network, XML parsing or a missing node, is logged and no prompt is shown.
    ''' </summary>
    Private Sub CheckNewVersion(ByVal wc As System.Net.WebClient)
        Try
            WriteToErrorLog("tracker", "CheckNewVersion", "Start")
            Dim returnedString As String = wc.DownloadString(Config.config("new_version_url"))
            Dim xml_doc As New XmlDocument
            xml_doc.LoadXml(returnedString)
            Dim latest_version As String = xml_doc.SelectSingleNode("Version/latest").InnerText
            Dim current_version As String = Application.ProductVersion
            Dim msg_update As Boolean = False


            If latest_version <> current_version Then
                Dim latest_version_arr() As String = latest_version.Split(".".ToCharArray())
                Dim current_version_arr() As String = current_version.Split(".".ToCharArray())
                If Convert.ToInt32(latest_version_arr(0)) > Convert.ToInt32(current_version_arr(0)) Then
                    msg_update = True
                ElseIf (Convert.ToInt32(latest_version_arr(0)) = Convert.ToInt32(current_version_arr(0))) AndAlso (Convert.ToInt32(latest_version_arr(1)) > Convert.ToInt32(current_version_arr(1))) Then
                    msg_update = True
                ElseIf (Convert.ToInt32(latest_version_arr(0)) = Convert.ToInt32(current_version_arr(0))) AndAlso (Convert.ToInt32(latest_version_arr(1)) = Convert.ToInt32(current_version_arr(1))) AndAlso (Convert.ToInt32(latest_version_arr(2)) > Convert.ToInt32(current_version_arr(2))) Then
                    msg_update = True
                ElseIf (Convert.ToInt32(latest_version_arr(0)) = Convert.ToInt32(current_version_arr(0))) AndAlso (Convert.ToInt32(latest_version_arr(1)) = Convert.ToInt32(current_version_arr(1))) AndAlso (Convert.ToInt32(latest_version_arr(2)) = Convert.ToInt32(current_version_arr(2))) AndAlso (Convert.ToInt32(latest_version_arr(3)) > Convert.ToInt32(current_version_arr(3))) Then
                    msg_update = True
                End If
            End If

            If msg_update Then
                Dim dr As DialogResult = MessageBox.Show(Translate.translate("msg_update").Replace("[version]", GetVersion(latest_version)), Translate.translate("gbx_update"), MessageBoxButtons.YesNo)
                If dr = Windows.Forms.DialogResult.Yes Then
                    ' The fixed page is used when the language isn't one of the three; otherwise
                    ' the Config entry for that language replaces it.
                    Dim download_url As String = "http://www.weather.example/wxinfo/wxwizard/wxwizardc.htm"
                    If user_settings.selected_language = "tc" Then
                        download_url = Config.config("download_url_tc")
                    ElseIf user_settings.selected_language = "sc" Then
                        download_url = Config.config("download_url_sc")
                    ElseIf user_settings.selected_language = "en" Then
                        download_url = Config.config("download_url_en")
                    End If
                    Process.Start(download_url)
                End If
            End If
            WriteToErrorLog("tracker", "CheckNewVersion", "End")
        Catch ex As Exception
            WriteToErrorLog("ERROR", "CheckNewVersion", ex.ToString)
        End Try

    End Sub

    Private Function GetVersion(ByVal ver As String) As String
        Dim last_idx As Integer = ver.LastIndexOf(".")
        ver = ver.Remove(last_idx)
        Return ver
    End Function

    ''' <summary>
    ''' Deletes the cached warning and special tips data files, then starts a new instance and exits
    ''' this one, so the new instance starts without them. Errors are swallowed.
    ''' </summary>
    Private Sub refreshdata()
        Dim warning_data As String = local_path & "warning.data"
        Dim swt_data As String = local_path & "swt.data"
        WriteToErrorLog("tracker", "refreshdata", "Start")
        Try
            If System.IO.File.Exists(warning_data) Then
                System.IO.File.Delete(warning_data)
            End If
            If System.IO.File.Exists(swt_data) Then
                System.IO.File.Delete(swt_data)
            End If
            Process.Start(Application.ExecutablePath)
            tsm_Click(tsm_exit, Nothing)
            WriteToErrorLog("tracker", "refreshdata", "End")
        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Reachability probe: returns True only when the version URL downloads without an exception;
    ''' any failure is logged and returns False.
    ''' </summary>
    Private Function checkproxy() As Boolean
        Dim flag As Boolean = False
        Dim wc As New CustomWebClient
        WriteToErrorLog("tracker", "checkproxy", "Start")
        wc.Encoding = New UTF8Encoding(False)
        Try
            Dim msg As String = wc.DownloadString(Config.config("new_version_url"))
            If IsNothing(msg) = False Then
                flag = True
            End If
            WriteToErrorLog("tracker", "checkproxy", "End")
        Catch ex As Exception
            wc.Dispose()
            WriteToErrorLog("ERROR", "checkproxy", ex.ToString)
        End Try
        wc.Dispose()
        Return flag
    End Function

    ''' <summary>
    ''' Makes up to five network time tries. GetNetworkTime sets varTimeZone to "tz_HKT" on success,
    ''' which ends the loop. A failed try lands in the inner Catch and the loop tries again. On the
    ''' fifth failure, GetNetworkTime asks the user whether to carry on with local time.
    ''' </summary>
    Private Sub get_serverTime()
        Dim i As Integer = 0
        varTimeZone = "tz_LOCAL"
        WriteToErrorLog("tracker", "get_serverTime", "Start")
        Try


            While Not varTimeZone = "tz_HKT" And i < 5
                Try
                    i += 1
                    ' Network time minus the local clock's UTC, in seconds; e.g. a network time of
                    ' 12:00:10 against a local UTC of 12:00:00 gives 10.
                    varTimeDiff = UTCtimeDiff(GetNetworkTime(i), Now())


                Catch ex As Exception
                    varTimeZone = "tz_LOCAL"
                End Try
            End While
            ' With network time, eight hours are added, or seven while the local clock observes
            ' daylight saving; e.g. a difference of 10 becomes 28810. With the local fallback,
            ' varTimeDiff stays about zero and no hours are added.
            If varTimeZone = "tz_HKT" Then
                If Now.IsDaylightSavingTime() Then
                    varTimeDiff = varTimeDiff + (3600 * 8) - 3600
                Else
                    varTimeDiff = varTimeDiff + (3600 * 8)
                End If
            End If

            WriteToErrorLog("tracker", "get_serverTime", "End")

        Catch ex As Exception
            WriteToErrorLog("ERROR", "get_serverTime", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats get_serverTime's sync whenever the system clock changes, but without its logging or
    ''' outer Catch.
    ''' </summary>
    Public Sub SystemEvents_TimeChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = 0
        varTimeZone = "tz_LOCAL"
        While Not varTimeZone = "tz_HKT" And i < 5
            Try
                i += 1
                varTimeDiff = UTCtimeDiff(GetNetworkTime(i), Now())
            Catch ex As Exception
                varTimeZone = "tz_LOCAL"
            End Try
        End While

        If varTimeZone = "tz_HKT" Then

            If Now.IsDaylightSavingTime Then
                varTimeDiff = varTimeDiff + (3600 * 8) - 3600
            Else
                varTimeDiff = varTimeDiff + (3600 * 8)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sends one 48-byte request over UDP port 123 and turns the timestamp in the reply into a
    ''' DateTime. The i argument only decides how a failure is handled.
    ''' </summary>
    Public Shared Function GetNetworkTime(ByVal i As Integer) As DateTime
        Try
            WriteToErrorLog("tracker", "get_netwrokTime", "Start")
            Const ntpServer As String = "stdtime.gov.hk"
            ' Only the first byte of the 48-byte buffer is set; the same buffer then receives the
            ' reply.
            Dim ntpData(47) As Byte
            ntpData(0) = &H1B

            Dim addresses As IPAddress() = Dns.GetHostEntry(ntpServer).AddressList
            ' The first resolved address is used; a failed lookup or an empty address list goes to
            ' the Catch.
            Dim ipEndPoint As New IPEndPoint(addresses(0), 123)
            Dim socket As New Socket(ipEndPoint.AddressFamily, SocketType.Dgram, ProtocolType.Udp)
            WriteToErrorLog("tracker", "get_netwrokTime-socket.Connect", "Start")


            ' Five-second send and receive timeouts bound each try, so five failed tries can take
            ' about 25 seconds plus the name lookups.
            socket.SendTimeout = 5000
            socket.ReceiveTimeout = 5000
            socket.Connect(ipEndPoint)

            WriteToErrorLog("tracker", "get_netwrokTime-socket.send", "")
            socket.Send(ntpData)

            WriteToErrorLog("tracker", "get_netwrokTime-socket.Receive", "")
            socket.Receive(ntpData)

            socket.Close()
            WriteToErrorLog("tracker", "get_netwrokTime-socket.Connect", "End")
            ' Bytes 40 to 47 of the reply hold the server's transmit time as whole seconds and a
            ' 32-bit fraction, in network byte order, which is why both values are swapped.
            Dim intPart As ULong = BitConverter.ToUInt32(ntpData, 40)
            Dim fractPart As ULong = BitConverter.ToUInt32(ntpData, 44)


            intPart = SwapEndianness(intPart)
            fractPart = SwapEndianness(fractPart)


            ' The fraction counts units of 1/2^32 of a second; e.g. intPart 1 and fractPart
            ' &H80000000 give 1000 + 500 = 1500 ms.
            Dim milliseconds As Decimal = (CDec(intPart) * 1000) + ((CDec(fractPart) * 1000) / &H100000000L)


            ' The result is counted from the epoch built on this line, with an unspecified Kind;
            ' UTCtimeDiff compares it against UTC.
            Dim networkDateTime As DateTime = (New DateTime(1900, 1, 1)).AddMilliseconds(CLng(milliseconds))

            WriteToErrorLog("tracker", "get_netwrokTime", networkDateTime)
            WriteToErrorLog("tracker", "get_netwrokTime", "End")

            ' Setting varTimeZone here is what ends the retry loops in get_serverTime and
            ' SystemEvents_TimeChanged.
            varTimeZone = "tz_HKT"
            WriteToErrorLog("tracker", "get_netwrokTime", varTimeZone)


            Return networkDateTime
        Catch ex As Exception
            ' Before the fifth try, no network time is produced and varTimeZone isn't set, so the
            ' caller's loop counts the call as a failed try. On the fifth try the user decides:
            ' Yes returns the current UTC with "tz_LOCAL", which makes the offset about zero; No
            ' logs the error and ends the process.
            If Not i < 5 Then


                If MessageBox.Show(Translate.translate("msg_ntpfail") & vbCrLf & vbCrLf & Translate.translate("msg_ntpbypass"), Translate.translate("app_name"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    varTimeZone = "tz_LOCAL"
                    WriteToErrorLog("ERROR", "get_netwrokTime", "Using local time")
                    WriteToErrorLog("tracker", "get_netwrokTime", varTimeZone)
                    Return Date.UtcNow


                Else
                    WriteToErrorLog("ERROR", "get_netwrokTime", ex.ToString)
                    Environment.Exit(0)
                    Return "False"

                End If

            Else
                Return "False"

            End If


        End Try


    End Function

    ''' <summary>
    ''' Reverses the order of the four low bytes, e.g. &amp;H11223344 becomes &amp;H44332211; any
    ''' bits above 32 are dropped.
    ''' </summary>
    Private Shared Function SwapEndianness(ByVal x As ULong) As UInteger
        Return CUInt(((&HFFL And x) << 24) + ((&HFF00L And x) << 8) + ((&HFF0000L And x) >> 8) + ((x And &HFF000000L) >> 24))
    End Function

    ''' <summary>
    ''' Seconds from the local clock's UTC to netDateTime, positive when the network is ahead,
    ''' narrowed to Integer.
    ''' </summary>
    Private Shared Function UTCtimeDiff(ByVal netDateTime As DateTime, ByVal localDateTime As DateTime) As Integer
        Dim timeDiff As Long = 0
        timeDiff = DateDiff(DateInterval.Second, localDateTime.ToUniversalTime, netDateTime)
        Return CInt(timeDiff)

    End Function


    ''' <summary>
    ''' Shows the intro once and then stops the timer, so the next tick doesn't create another
    ''' frmStarter; starter_form keeps the form so tsm_Click can close it.
    ''' </summary>
    Private Sub tmrIntroWait_Tick(sender As Object, e As EventArgs) Handles tmrIntroWait.Tick
        Try
            WriteToErrorLog("tracker", "tmrIntroWait_Tick", "Start")
            starter_form = New frmStarter
            starter_form.Show()
            tmrIntroWait.Stop()
            WriteToErrorLog("tracker", "tmrIntroWait_Tick", "End")
        Catch ex As Exception
            WriteToErrorLog("ERROR", "tmrIntroWait_Tick", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Logs every close of the main form; the exit paths call Me.Close before Environment.Exit, so
    ''' this entry is written at that point.
    ''' </summary>
    Private Sub ShutdownLogger() Handles Me.FormClosing
        Try
            WriteToErrorLog("SHUTDOWN", "Main form", "shut down")
        Catch ex As Exception
            WriteToErrorLog("SHUTDOWN", "Main form", ex.ToString)
        End Try
    End Sub
End Class
