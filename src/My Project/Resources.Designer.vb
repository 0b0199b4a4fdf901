' The program's own resources: one property per name in My Project/Resources.resx.
' Bitmap and Icon resources are blank placeholder art (Resources/blank.png, blank.ico).
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("IxdeTor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property about_en() As String
            Get
                Return ResourceManager.GetString("about_en", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_sc() As String
            Get
                Return ResourceManager.GetString("about_sc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property about_tc() As String
            Get
                Return ResourceManager.GetString("about_tc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property alert_long() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("alert_long", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property arrow_horz() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_horz", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property aws_mapping() As String
            Get
                Return ResourceManager.GetString("aws_mapping", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property aws_re_mapping() As String
            Get
                Return ResourceManager.GetString("aws_re_mapping", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property bg1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bg11() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg11", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bg_trans() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg_trans", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bg_wide() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bg_wide", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blue_banner() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blue_banner", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property collapse2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("collapse2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property config() As String
            Get
                Return ResourceManager.GetString("config", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property direction_e() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_e", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_n() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_n", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_ne() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_ne", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_nw() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_nw", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_s() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_s", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_se() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_se", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_sw() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_sw", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property direction_w() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("direction_w", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dorteto() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dorteto", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dorteto_error() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("dorteto_error", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property dorteto_logo2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dorteto_logo2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dorteto_logo2_en() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dorteto_logo2_en", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dorteto_logo2_sc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("dorteto_logo2_sc", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property dorteto_offline() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("dorteto_offline", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property dorteto_online() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("dorteto_online", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property empty() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("empty", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property end_en() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("end_en", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property end_tc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("end_tc", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property expand2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("expand2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic50() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic50", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic51() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic51", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic52() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic52", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic53() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic53", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic54() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic54", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic60() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic60", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic61() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic61", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic62() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic62", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic63() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic63", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic65() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic65", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic70() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic70", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic71() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic71", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic72() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic72", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic73() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic73", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic74() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic74", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic75() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic75", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic76() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic76", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic77() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic77", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic80() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic80", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic81() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic81", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic82() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic82", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic83() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic83", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic84() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic84", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic85() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic85", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic90() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic90", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic91() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic91", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic92() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic92", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gov_pic93() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gov_pic93", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property headline_btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("headline_btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property headline_btn_blink() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("headline_btn_blink", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property left() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("left", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property location_en() As String
            Get
                Return ResourceManager.GetString("location_en", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property location_sc() As String
            Get
                Return ResourceManager.GetString("location_sc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property location_tc() As String
            Get
                Return ResourceManager.GetString("location_tc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_nineday_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_nineday_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_precaution_btn2() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_precaution_btn2", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_radar_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_radar_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_radar_btn_error() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_radar_btn_error", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_satellite_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_satellite_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_satellite_btn_error() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_satellite_btn_error", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_sevenday_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_sevenday_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property mainmenu_tctrack_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("mainmenu_tctrack_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property noti_msg() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("noti_msg", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property noti_msg1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("noti_msg1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property noti_msg_trans() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("noti_msg_trans", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property page_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_4a() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_4a", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pause", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic50() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic50", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic51() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic51", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic52() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic52", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic53() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic53", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic54() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic54", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic60() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic60", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic61() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic61", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic62() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic62", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic63() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic63", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic65() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic65", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic70() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic70", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic71() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic71", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic72() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic72", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic73() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic73", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic74() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic74", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic75() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic75", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic76() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic76", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic77() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic77", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic80() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic80", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic81() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic81", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic82() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic82", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic83() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic83", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic84() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic84", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic85() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic85", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic90() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic90", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic91() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic91", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic92() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic92", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pic93() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pic93", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p7", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p8", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_p9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_p9", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp6() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp6", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp7() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp7", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp8() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp8", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precauation_sp9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precauation_sp9", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precaution_gensitbtn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precaution_gensitbtn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property precaution_headline_btn() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("precaution_headline_btn", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property precaution_headline_btn1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("precaution_headline_btn1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rainfall() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rainfall", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rainfall_location() As String
            Get
                Return ResourceManager.GetString("rainfall_location", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property rainfall_nowcast() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rainfall_nowcast", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rainfall_nowcast_button() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("rainfall_nowcast_button", resourceCulture), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property rainfall_nowcast_level_1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rainfall_nowcast_level_1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rainfall_nowcast_level_3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rainfall_nowcast_level_3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property red_cross() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red_cross", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rh_btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rh_btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property right() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("right", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property roundpanel3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("roundpanel3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property roundpanel_main() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("roundpanel_main", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property roundpanel_small() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("roundpanel_small", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property roundpanel_tall() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("roundpanel_tall", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property roundpanel_wide() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("roundpanel_wide", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rubbishbin() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rubbishbin", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property send2back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("send2back", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property send2front() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("send2front", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc10() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc10", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc10_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc10_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc1_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc1_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc3", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc3_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc3_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8ne() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8ne", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8ne_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8ne_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8nw() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8nw", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8nw_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8nw_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8se() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8se", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8se_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8se_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8sw() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8sw", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc8sw_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc8sw_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc9() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc9", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tc9_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tc9_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tcpre8up() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tcpre8up", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property temp_btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("temp_btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property test_tc_track() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("test_tc_track", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property translate_en() As String
            Get
                Return ResourceManager.GetString("translate_en", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property translate_sc() As String
            Get
                Return ResourceManager.GetString("translate_sc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property translate_tc() As String
            Get
                Return ResourceManager.GetString("translate_tc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Variable() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Variable", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property version_en() As String
            Get
                Return ResourceManager.GetString("version_en", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property version_sc() As String
            Get
                Return ResourceManager.GetString("version_sc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property version_tc() As String
            Get
                Return ResourceManager.GetString("version_tc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property wcold() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wcold", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wcold_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wcold_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property weather_btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("weather_btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property welcome_en() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("welcome_en", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property welcome_sc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("welcome_sc", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property welcome_tc() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("welcome_tc", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfirer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfirer", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfirer_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfirer_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfirey() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfirey", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfirey_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfirey_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfntsa() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfntsa", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfntsa_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfntsa_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfrost() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfrost", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wfrost_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wfrost_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property whot() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("whot", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property whot_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("whot_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wind_btn() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wind_btn", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wl", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wl_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wl_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wmsgnl() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wmsgnl", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wmsgnl_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wmsgnl_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wraina() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wraina", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wraina_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wraina_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrainb() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrainb", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrainb_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrainb_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrainr() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrainr", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wrainr_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wrainr_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wtm() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wtm", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wtm_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wtm_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wts() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wts", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wts_cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wts_cancel", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
