' Holds the user's preferences as one serializable object and keeps a single shared current
' instance in user_settings, which the shared constructor fills from the data file under
' Common.local_path, or from defaults when that file is absent. Editing works on a copy:
' BeginSetup clones the current settings into change_user_settings, callers change the clone, and
' FinishSetup swaps it in. SaveUserSettings then writes the current instance to disk. Reading and
' saving hold the shared lock object, but BeginSetup and FinishSetup do not.
Imports System.Threading
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

<Serializable()>
Public Class UserSettings
    Public Const BRIEF As Integer = 1
    Public Const DETAIL As Integer = 2
    ''' <summary>
    ''' NORMAL and BIG are values for selected_font_size, which defaults to NORMAL.
    ''' </summary>
    Public Const NORMAL As Integer = 1
    Public Const BIG As Integer = 2

    ''' <summary>
    ''' Read and save hold this lock, so a file write and a file read never overlap.
    ''' </summary>
    Public Shared lock As Object = New Object
    Public Shared user_settings As UserSettings
    ''' <summary>
    ''' This is the working copy between BeginSetup and FinishSetup. It stays Nothing until
    ''' BeginSetup first runs.
    ''' </summary>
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
    ''' Builds the default settings. The language comes from the first line of lang.ini in the
    ''' current directory. Only "tc", "sc" or "en" are accepted, and anything else, or a missing
    ''' file, gives "tc". For example, a first line of " en " trims to "en".
    ''' </summary>
    Public Sub New()
        refresh_interval = 5
        If IO.File.Exists(Environment.CurrentDirectory + "\lang.ini") = True Then
            Dim langInit As New StreamReader(Environment.CurrentDirectory + "\lang.ini")
            ' On an empty file, ReadLine returns Nothing. The "" fallback keeps Trim from
            ' throwing, and the empty result then falls through to "tc".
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
        selected_function.AddRange({_7_DAYS, WARNING_NOTIFICATION, SPECIAL_WEATHER_TIPS})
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
    ''' Runs once, before the first use of any shared member, so user_settings is loaded before
    ''' callers read it.
    ''' </summary>
    Shared Sub New()
        ReadUserSettings()
    End Sub
    Public Shared Sub BeginSetup()
        ' The constructor applies the defaults and reads lang.ini again. Every field is then
        ' overwritten from the current settings.
        change_user_settings = New UserSettings()
        change_user_settings.refresh_interval = user_settings.refresh_interval
        change_user_settings.selected_language = user_settings.selected_language
        change_user_settings.selected_region = user_settings.selected_region
        ' Copying the three lists into new List objects means adding or removing items on the copy
        ' leaves the current settings untouched until FinishSetup.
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
    ''' BeginSetup must run first, or this assigns whatever change_user_settings holds. Nothing is
    ''' written to disk here. Afterwards both fields point to the same object, so later edits to
    ''' change_user_settings affect the current settings until the next BeginSetup.
    ''' </summary>
    Public Shared Sub FinishSetup()
        user_settings = change_user_settings
    End Sub
    Public Shared Sub SaveUserSettings()
        SyncLock lock
            ' The path is built by plain concatenation, so local_path must already end with a
            ' directory separator.
            Dim userdata_path = Common.local_path & "user_setting.data"
            Helper.WriteObject(userdata_path, user_settings)
        End SyncLock
    End Sub

    Public Shared Sub ReadUserSettings()
        SyncLock lock
            Dim userdata_path = Common.local_path & "user_setting.data"
            If File.Exists(userdata_path) Then
                user_settings = Helper.ReadObject(userdata_path)
            Else
                ' The defaults are kept only in memory until SaveUserSettings is called.
                user_settings = New UserSettings
            End If
        End SyncLock
    End Sub

End Class
