' Holds process-wide values as shared fields: a fixed en-US culture, folder paths under the user's
' local application data, numbered user-setting indexes, and five image dictionaries keyed by
' code. The field initializers compute the paths first. The shared constructor then creates the
' image folders and fills the dictionaries before any shared member is first used. After that the
' dictionaries are only read by key. wc and main_form stay Nothing until code outside this class
' assigns them.
Imports System.Globalization
Imports System.IO

Public Class Common
    ''' <summary>
    ''' A fixed culture, so anything formatted or parsed with it uses the same decimal point and
    ''' digits whatever the user's regional settings.
    ''' </summary>
    Public Shared format As CultureInfo = CultureInfo.GetCultureInfo("en-US")
    ''' <summary>
    ''' Ends with a backslash, so the subfolder paths below are formed by plain concatenation; they
    ''' rely on this field being initialized first, which the textual order of the field
    ''' initializers ensures.
    ''' </summary>
    Public Shared local_path As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\dorteto_wizard\"
    Public Shared satellite_image_path As String = local_path + "satellite_image\"
    Public Shared radar_image_path As String = local_path + "radar_image\"
    Public Shared rainfall_nowcast_image_path As String = local_path + "rainfall_nowcast_image\"
    Public Shared tc_image_path As String = local_path + "tc_image\"
    Public Shared log_path As String = local_path + "log\"
    ''' <summary>
    ''' Holds the working directory at the moment this class is first touched, which can differ from
    ''' the executable's folder.
    ''' </summary>
    Public Shared app_path As String = Environment.CurrentDirectory
    Public Shared is_online As Boolean
    Public Shared is_exit As Boolean

    ' User settings index
    Public Const _7_DAYS As Integer = 1
    ''' <summary>
    ''' Each index is unique, running from 1 to 16 with no gaps.
    ''' </summary>
    Public Const _7_DAYS_DETAIL As Integer = 2
    Public Const SPECIAL_WEATHER_TIPS As Integer = 3
    Public Const WARNING_NOTIFICATION As Integer = 4
    Public Const TC_TRACK As Integer = 5
    Public Const SATELLITE_MAP As Integer = 6
    Public Const RADAR_MAP As Integer = 7
    Public Const RAINFALL_NOWCAST As Integer = 8
    Public Const PROXY_ADDR As Integer = 9
    Public Const PROXY_PORT As Integer = 10
    Public Const PROXY_LOGIN As Integer = 11
    Public Const PROXY_PWD As Integer = 12
    Public Const NOTI_POP As Integer = 13
    Public Const NOTI_SOUND As Integer = 14
    Public Const RAIN_SOUND As Integer = 15
    Public Const RAIN_POP As Integer = 16

    ''' <summary>
    ''' Shared, so every user of this field gets the same client instance and the same proxy
    ''' settings; nothing in this class creates it.
    ''' </summary>
    Public Shared wc As CustomWebClient
    Public Shared main_form As MainForm

    ''' <summary>
    ''' These tables are created and filled only in the shared constructor. Keys are strings, so a
    ''' lookup needs "50", not the number 50, and the indexer throws KeyNotFoundException for a
    ''' missing key.
    ''' </summary>
    Public Shared weather_images As Dictionary(Of String, Image)
    Public Shared wind_images As Dictionary(Of String, Image)
    Public Shared warning_images As Dictionary(Of String, Image)
    Public Shared gov_weather_images As Dictionary(Of String, Image)
    Public Shared cancel_warning_images As Dictionary(Of String, Image)

    ''' <summary>
    ''' Runs once, after the field initializers above and before any shared member is first read, so
    ''' the folders exist and the tables are full by the time other code uses them; an exception
    ''' here surfaces as TypeInitializationException on every later access to the class.
    ''' </summary>
    Shared Sub New()
        ' Creates the base folder and the four image folders; CreateDirectory also creates missing
        ' parents and does nothing for an existing folder.
        If Not Directory.Exists(local_path) Then
            Directory.CreateDirectory(local_path)
        End If

        If Not Directory.Exists(satellite_image_path) Then
            Directory.CreateDirectory(satellite_image_path)
        End If

        If Not Directory.Exists(radar_image_path) Then
            Directory.CreateDirectory(radar_image_path)
        End If

        If Not Directory.Exists(rainfall_nowcast_image_path) Then
            Directory.CreateDirectory(rainfall_nowcast_image_path)
        End If

        If Not Directory.Exists(tc_image_path) Then
            Directory.CreateDirectory(tc_image_path)
        End If

        is_online = True ' assume always online when just started

        weather_images = New Dictionary(Of String, Image)
        ' Add throws on a duplicate key, so each code may appear only once; these 29 codes fall in
        ' five runs (50–54, 60–65, 70–77, 80–85, 90–93), and gov_weather_images uses exactly the
        ' same set.
        weather_images.Add("50", My.Resources.pic50)
        weather_images.Add("51", My.Resources.pic51)
        weather_images.Add("52", My.Resources.pic52)
        weather_images.Add("53", My.Resources.pic53)
        weather_images.Add("54", My.Resources.pic54)
        weather_images.Add("60", My.Resources.pic60)
        weather_images.Add("61", My.Resources.pic61)
        weather_images.Add("62", My.Resources.pic62)
        weather_images.Add("63", My.Resources.pic63)
        weather_images.Add("64", My.Resources.pic64)
        weather_images.Add("65", My.Resources.pic65)
        weather_images.Add("70", My.Resources.pic70)
        weather_images.Add("71", My.Resources.pic71)
        weather_images.Add("72", My.Resources.pic72)
        weather_images.Add("73", My.Resources.pic73)
        weather_images.Add("74", My.Resources.pic74)
        weather_images.Add("75", My.Resources.pic75)
        weather_images.Add("76", My.Resources.pic76)
        weather_images.Add("77", My.Resources.pic77)
        weather_images.Add("80", My.Resources.pic80)
        weather_images.Add("81", My.Resources.pic81)
        weather_images.Add("82", My.Resources.pic82)
        weather_images.Add("83", My.Resources.pic83)
        weather_images.Add("84", My.Resources.pic84)
        weather_images.Add("85", My.Resources.pic85)
        weather_images.Add("90", My.Resources.pic90)
        weather_images.Add("91", My.Resources.pic91)
        weather_images.Add("92", My.Resources.pic92)
        weather_images.Add("93", My.Resources.pic93)

        wind_images = New Dictionary(Of String, Image)
        ' Direction keys are lowercase full words; "variable" and "calm" both show the empty image
        ' while "blank" shows the Variable image, so 11 keys map to 10 distinct resources.
        wind_images.Add("north", My.Resources.direction_n)
        wind_images.Add("northeast", My.Resources.direction_ne)
        wind_images.Add("east", My.Resources.direction_e)
        wind_images.Add("southeast", My.Resources.direction_se)
        wind_images.Add("south", My.Resources.direction_s)
        wind_images.Add("southwest", My.Resources.direction_sw)
        wind_images.Add("west", My.Resources.direction_w)
        wind_images.Add("northwest", My.Resources.direction_nw)
        wind_images.Add("variable", My.Resources.empty)
        wind_images.Add("calm", My.Resources.empty)
        wind_images.Add("blank", My.Resources.Variable)

        ' Keys are case-sensitive, so "WL" matches and "wl" does not. "TC_CANCEL" and "dorteto"
        ' both map to the dorteto image.
        warning_images = New Dictionary(Of String, Image)
        warning_images.Add("WCOLD", My.Resources.wcold)
        warning_images.Add("WFIRER", My.Resources.wfirer)
        warning_images.Add("WFIREY", My.Resources.wfirey)
        warning_images.Add("WFNTSA", My.Resources.wfntsa)
        warning_images.Add("WFROST", My.Resources.wfrost)
        warning_images.Add("WHOT", My.Resources.whot)
        warning_images.Add("WL", My.Resources.wl)
        warning_images.Add("WMSGNL", My.Resources.wmsgnl)
        ' TCPRE8UP has no entry in cancel_warning_images, so it is the one warning key without a
        ' cancelled image.
        warning_images.Add("TCPRE8UP", My.Resources.tcpre8up)
        warning_images.Add("TC1", My.Resources.tc1)
        warning_images.Add("TC3", My.Resources.tc3)
        warning_images.Add("TC8NE", My.Resources.tc8ne)
        warning_images.Add("TC8NW", My.Resources.tc8nw)
        warning_images.Add("TC8SE", My.Resources.tc8se)
        warning_images.Add("TC8SW", My.Resources.tc8sw)
        warning_images.Add("TC9", My.Resources.tc9)
        warning_images.Add("TC10", My.Resources.tc10)
        warning_images.Add("TC_CANCEL", My.Resources.dorteto)
        warning_images.Add("WRAINA", My.Resources.wraina)
        warning_images.Add("WRAINR", My.Resources.wrainr)
        warning_images.Add("WRAINB", My.Resources.wrainb)
        warning_images.Add("WTM", My.Resources.wtm)
        warning_images.Add("WTS", My.Resources.wts)
        warning_images.Add("dorteto", My.Resources.dorteto)

        cancel_warning_images = New Dictionary(Of String, Image)
        ' Uses the same keys as warning_images minus TCPRE8UP, 23 in all; each value is the
        ' _cancel variant of the matching resource, except TC_CANCEL and dorteto, which reuse the
        ' dorteto image.
        cancel_warning_images.Add("WCOLD", My.Resources.wcold_cancel)
        cancel_warning_images.Add("WFIRER", My.Resources.wfirer_cancel)
        cancel_warning_images.Add("WFIREY", My.Resources.wfirey_cancel)
        cancel_warning_images.Add("WFNTSA", My.Resources.wfntsa_cancel)
        cancel_warning_images.Add("WFROST", My.Resources.wfrost_cancel)
        cancel_warning_images.Add("WHOT", My.Resources.whot_cancel)
        cancel_warning_images.Add("WL", My.Resources.wl_cancel)
        cancel_warning_images.Add("WMSGNL", My.Resources.wmsgnl_cancel)
        cancel_warning_images.Add("TC1", My.Resources.tc1_cancel)
        cancel_warning_images.Add("TC3", My.Resources.tc3_cancel)
        cancel_warning_images.Add("TC8NE", My.Resources.tc8ne_cancel)
        cancel_warning_images.Add("TC8NW", My.Resources.tc8nw_cancel)
        cancel_warning_images.Add("TC8SE", My.Resources.tc8se_cancel)
        cancel_warning_images.Add("TC8SW", My.Resources.tc8sw_cancel)
        cancel_warning_images.Add("TC9", My.Resources.tc9_cancel)
        cancel_warning_images.Add("TC10", My.Resources.tc10_cancel)
        cancel_warning_images.Add("TC_CANCEL", My.Resources.dorteto)
        cancel_warning_images.Add("WRAINA", My.Resources.wraina_cancel)
        cancel_warning_images.Add("WRAINR", My.Resources.wrainr_cancel)
        cancel_warning_images.Add("WRAINB", My.Resources.wrainb_cancel)
        cancel_warning_images.Add("WTM", My.Resources.wtm_cancel)
        cancel_warning_images.Add("WTS", My.Resources.wts_cancel)
        cancel_warning_images.Add("dorteto", My.Resources.dorteto)

        gov_weather_images = New Dictionary(Of String, Image)
        ' Same 29 codes as weather_images but drawn from the gov_pic resources, so a code valid
        ' for one table is valid for the other.
        gov_weather_images.Add("50", My.Resources.gov_pic50)
        gov_weather_images.Add("51", My.Resources.gov_pic51)
        gov_weather_images.Add("52", My.Resources.gov_pic52)
        gov_weather_images.Add("53", My.Resources.gov_pic53)
        gov_weather_images.Add("54", My.Resources.gov_pic54)
        gov_weather_images.Add("60", My.Resources.gov_pic60)
        gov_weather_images.Add("61", My.Resources.gov_pic61)
        gov_weather_images.Add("62", My.Resources.gov_pic62)
        gov_weather_images.Add("63", My.Resources.gov_pic63)
        gov_weather_images.Add("64", My.Resources.gov_pic64)
        gov_weather_images.Add("65", My.Resources.gov_pic65)
        gov_weather_images.Add("70", My.Resources.gov_pic70)
        gov_weather_images.Add("71", My.Resources.gov_pic71)
        gov_weather_images.Add("72", My.Resources.gov_pic72)
        gov_weather_images.Add("73", My.Resources.gov_pic73)
        gov_weather_images.Add("74", My.Resources.gov_pic74)
        gov_weather_images.Add("75", My.Resources.gov_pic75)
        gov_weather_images.Add("76", My.Resources.gov_pic76)
        gov_weather_images.Add("77", My.Resources.gov_pic77)
        gov_weather_images.Add("80", My.Resources.gov_pic80)
        gov_weather_images.Add("81", My.Resources.gov_pic81)
        gov_weather_images.Add("82", My.Resources.gov_pic82)
        gov_weather_images.Add("83", My.Resources.gov_pic83)
        gov_weather_images.Add("84", My.Resources.gov_pic84)
        gov_weather_images.Add("85", My.Resources.gov_pic85)
        gov_weather_images.Add("90", My.Resources.gov_pic90)
        gov_weather_images.Add("91", My.Resources.gov_pic91)
        gov_weather_images.Add("92", My.Resources.gov_pic92)
        gov_weather_images.Add("93", My.Resources.gov_pic93)
    End Sub

End Class
