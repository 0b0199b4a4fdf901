Imports System.Threading
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

<Serializable()>
Public Class UserSettings
    Public Const BRIEF As Integer = 1
    Public Const DETAIL As Integer = 2
    Public Const NORMAL As Integer = 1
    Public Const BIG As Integer = 2

    ''' <summary>
    ''' Shared lock so saving and reading the settings file never overlap.
    ''' </summary>
    Public Shared lock As Object = New Object
    Public Shared user_settings As UserSettings
    Public Shared change_user_settings As UserSettings

    Public refresh_interval As Integer
    Public selected_language As String
    Public selected_region As Integer
    Public selected_rainfc_time As Integer
    Public selected_warning As List(Of String) = New List(Of String)
    Public selected_function As List(Of Integer) = New List(Of Integer)
    Public selected_proxy As List(Of String) = New List(Of String)
    Public selected_satellite_type As Integer
    Public selected_radar_type As Integer
    Public selected_font_size As Integer
    Public strProxyAddress As String
    Public strProxyPort As Integer
    Public strProxyUserName As String
    Public strProxyPassword As String
    Public selected_NotiDura As Integer
    Public notificaiton_show As Integer
    Public notificaiton_pop As Boolean
    Public notificaiton_sound As Boolean
    Public rainfall_sound As Boolean
    Public rainfall_pop As Boolean
    ''' <summary>
    ''' Defaults for a first run. The language is taken from the first line of lang.ini if it says
    ''' tc, sc or en, and falls back to tc otherwise.
    ''' </summary>
    Public Sub New()
        refresh_interval = 5
        If IO.File.Exists(Environment.CurrentDirectory + "\lang.ini") = True Then
            Dim langInit As New StreamReader(Environment.CurrentDirectory + "\lang.ini")
            Dim langRead As String = If(langInit.ReadLine(), "").Trim()
            langInit.Close()
            If langRead = "tc" Then
                selected_language = "tc"
            ElseIf langRead = "sc" Then
                selected_language = "sc"
            ElseIf langRead = "en" Then
                selected_language = "en"
            Else
                selected_language = "tc"
            End If
        Else
            selected_language = "tc"
        End If
        selected_region = 4
        selected_rainfc_time = 1
        selected_warning.AddRange({"TC1", "TC3", "TCPRE8UP", "TC8_ALL", "TC9", "TC10", "WRAINA", "WRAINR", "WRAINB", "WTS", "WFNTSA", "WL", "WMSGNL_ALL", "WFROST", "WFIREY", "WFIRER", "WCOLD", "WHOT", "WTM"})
        selected_function.AddRange({1, 4, 3})
        selected_satellite_type = 1
        selected_radar_type = 1
        selected_font_size = NORMAL
        selected_NotiDura = 0
        notificaiton_show = 20
        notificaiton_pop = True
        notificaiton_sound = True
        rainfall_sound = True
        rainfall_pop = True
    End Sub
    ''' <summary>
    ''' Runs on first use of the type, so user_settings is loaded before any shared member is read.
    ''' </summary>
    Shared Sub New()
        ReadUserSettings()
    End Sub
    ''' <summary>
    ''' Builds the staged copy. It goes through the constructor, so the defaults and the lang.ini
    ''' read run first and are then overwritten field by field.
    ''' </summary>
    Public Shared Sub BeginSetup()
        change_user_settings = New UserSettings()
        change_user_settings.refresh_interval = user_settings.refresh_interval
        change_user_settings.selected_language = user_settings.selected_language
        change_user_settings.selected_region = user_settings.selected_region
        ' New lists, so changes to the staged copy do not reach the live settings before
        ' FinishSetup.
        change_user_settings.selected_warning = New List(Of String)(user_settings.selected_warning)
        change_user_settings.selected_function = New List(Of Integer)(user_settings.selected_function)
        change_user_settings.selected_proxy = New List(Of String)(user_settings.selected_proxy)
        change_user_settings.selected_satellite_type = user_settings.selected_satellite_type
        change_user_settings.selected_radar_type = user_settings.selected_radar_type
        change_user_settings.selected_font_size = user_settings.selected_font_size
        change_user_settings.selected_rainfc_time = user_settings.selected_rainfc_time
        change_user_settings.strProxyAddress = user_settings.strProxyAddress
        change_user_settings.strProxyPort = user_settings.strProxyPort
        change_user_settings.strProxyUserName = user_settings.strProxyUserName
        change_user_settings.strProxyPassword = user_settings.strProxyPassword
        change_user_settings.selected_NotiDura = user_settings.selected_NotiDura
        change_user_settings.notificaiton_show = user_settings.notificaiton_show
        change_user_settings.notificaiton_pop = user_settings.notificaiton_pop
        change_user_settings.notificaiton_sound = user_settings.notificaiton_sound
        change_user_settings.rainfall_sound = user_settings.rainfall_sound
        change_user_settings.rainfall_pop = user_settings.rainfall_pop

    End Sub
    ''' <summary>
    ''' Only swaps the reference, so BeginSetup must run first. Nothing is written to disk here.
    ''' </summary>
    Public Shared Sub FinishSetup()
        user_settings = change_user_settings
    End Sub
    Public Shared Sub SaveUserSettings()
        SyncLock lock
            Dim userdata_path = Common.local_path & "user_setting.data"
            Helper.WriteObject(userdata_path, user_settings)
        End SyncLock
    End Sub

    ''' <summary>
    ''' If the file is missing, the defaults from the constructor are used.
    ''' </summary>
    Public Shared Sub ReadUserSettings()
        SyncLock lock
            Dim userdata_path = Common.local_path & "user_setting.data"
            If File.Exists(userdata_path) Then
                user_settings = Helper.ReadObject(userdata_path)
            Else
                user_settings = New UserSettings
            End If
        End SyncLock
    End Sub

End Class

<Serializable()>
Public Class Warning
    ''' <summary>
    ''' Last known warnings keyed by code, kept across runs in warning.data.
    ''' </summary>
    Public Shared warning_list As Dictionary(Of String, Warning)
    Public code As String
    Public desc As String
    Public action As String
    Public issue_time As Nullable(Of DateTime)
    Public icon As String
    Public tips As String
    Shared Sub New()
        ReadWarning()
    End Sub
    ''' <summary>
    ''' Records are separated by '@' and fields by '#' in the order desc, code, action and issue
    ''' time as yyyyMMddHHmm. A record with fewer than four fields, or a bad time, throws.
    ''' </summary>
    Public Shared Function ProcessWarningList(ByVal data As String) As Dictionary(Of String, Warning)
        Dim result As New Dictionary(Of String, Warning)()
        ' Line breaks are removed first so they cannot end up inside a field.
        data = data.Replace(Chr(13), "").Replace(Chr(10), "")
        Dim data_list() As String = data.Split("@")
        For Each item As String In data_list
            ' Leading, trailing or doubled '@' give empty items, which are skipped.
            If item = String.Empty Then
                Continue For
            End If

            Dim w() As String = item.Split("#")
            Dim warn As Warning = New Warning()
            warn.desc = w(0)
            warn.code = w(1)
            warn.action = w(2)
            warn.issue_time = DateTime.ParseExact(w(3), "yyyyMMddHHmm", Common.format)

            ' Every WMSGNL variant shares one key, so two of them in one feed make Add throw on
            ' the duplicate key.
            If warn.code.IndexOf("WMSGNL") = 0 Then
                warn.code = "WMSGNL"
            End If

            warn.icon = warn.code
            result.Add(warn.code, warn)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Returns only warnings that are new or have a changed action or issue time. It updates the
    ''' stored list and saves it if anything changed.
    ''' </summary>
    Public Shared Function ProcessNewWarning(ByVal data As String) As List(Of Warning)
        Dim timeDiff As Long = MainForm.varTimeDiff
        Dim now_hk_time As DateTime
        If MainForm.varTimeZone = "tz_HKT" Then
            now_hk_time = Now.ToUniversalTime().AddSeconds(timeDiff)
        Else
            now_hk_time = DateTime.Now
        End If
        Dim result As New List(Of Warning)()

        Dim hasChange As Boolean = False
        Dim new_warning_dict As Dictionary(Of String, Warning) = ProcessWarningList(data)

        For Each warn_item As Warning In new_warning_dict.Values
            ' I, C, R and U are accepted for every code; E and X are accepted only for WTS.
            ' Skipped items are still in new_warning_dict, so their stored entries are not
            ' removed.
            If Not (warn_item.action = "I" OrElse warn_item.action = "C" OrElse warn_item.action = "R" OrElse warn_item.action = "U") Then
                If warn_item.code = "WTS" AndAlso warn_item.action = "E" Then
                ElseIf warn_item.code = "WTS" AndAlso warn_item.action = "X" Then
                Else
                    Continue For
                End If
            End If

            Dim old_warn_item As Warning = Nothing
            If Warning.warning_list.ContainsKey(warn_item.code) Then
                old_warn_item = Warning.warning_list(warn_item.code)
            End If

            If Not old_warn_item Is Nothing AndAlso old_warn_item.action = warn_item.action AndAlso old_warn_item.issue_time = warn_item.issue_time Then
                Continue For
            End If

            result.Add(warn_item)
        Next

        For Each warn_item As Warning In result
            Warning.warning_list(warn_item.code) = warn_item
            hasChange = True
        Next

        ' Removals are collected first because the dictionary cannot change while its Values are
        ' being enumerated.
        Dim remove_list As New List(Of Warning)
        For Each item As Warning In Warning.warning_list.Values
            ' A warning is dropped only when its code is absent from the whole feed.
            If new_warning_dict.ContainsKey(item.code) = False Then
                remove_list.Add(item)
            End If
        Next

        For Each item As Warning In remove_list
            Warning.warning_list.Remove(item.code)
            hasChange = True
        Next

        If hasChange = True Then
            SaveWarning()
        End If

        Return result
    End Function
    Public Shared Sub SaveWarning()
        Dim warning_path = Common.local_path & "warning.data"
        Helper.WriteObject(warning_path, warning_list)
    End Sub

    Public Shared Sub ReadWarning()
        Dim warning_path = Common.local_path & "warning.data"
        If File.Exists(warning_path) Then
            warning_list = Helper.ReadObject(warning_path)
        Else
            warning_list = New Dictionary(Of String, Warning)
        End If
    End Sub
End Class
