<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStarter
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStarter))
        Me.pnl_page1 = New IxdeTor.ShapedPanel()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbc_welcome = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lbl_page1_content1 = New System.Windows.Forms.Label()
        Me.lbl_page1_content2 = New System.Windows.Forms.Label()
        Me.pbx_nxt_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pbx_welcome = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chk_sattlite_map = New System.Windows.Forms.CheckBox()
        Me.chk_radar_map = New System.Windows.Forms.CheckBox()
        Me.chk_tc_track = New System.Windows.Forms.CheckBox()
        Me.chk_rainfall_nowcast = New System.Windows.Forms.CheckBox()
        Me.pbx_back_2 = New System.Windows.Forms.PictureBox()
        Me.lbl_page2_content = New System.Windows.Forms.Label()
        Me.pbx_nxt_2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_page2_title = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pbx_back_3 = New System.Windows.Forms.PictureBox()
        Me.pbx_nxt_3 = New System.Windows.Forms.PictureBox()
        Me.cbx_location = New System.Windows.Forms.ComboBox()
        Me.lbl_page3_content = New System.Windows.Forms.Label()
        Me.lbl_page3_title = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lbl_page3_loc = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_warning_notification = New System.Windows.Forms.CheckBox()
        Me.chk_special_weather_tips = New System.Windows.Forms.CheckBox()
        Me.chkWxwarnSound = New System.Windows.Forms.CheckBox()
        Me.chkWxwarnPopup = New System.Windows.Forms.CheckBox()
        Me.pbx_back_4 = New System.Windows.Forms.PictureBox()
        Me.lbl_page4_content = New System.Windows.Forms.Label()
        Me.pbx_nxt_4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.lbl_page4_title = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.pbx_back_5 = New System.Windows.Forms.PictureBox()
        Me.pbx_end = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl_page5_content = New System.Windows.Forms.Label()
        Me.lbl_page5_title = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.tmrShow = New System.Windows.Forms.Timer(Me.components)
        Me.pnl_page1.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbc_welcome.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pbx_nxt_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_welcome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.pbx_back_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_nxt_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.pbx_back_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_nxt_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbx_back_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_nxt_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.pbx_back_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_end, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_page1
        '
        Me.pnl_page1.BackColor = System.Drawing.Color.White
        Me.pnl_page1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_page1.BorderColor = System.Drawing.Color.Transparent
        Me.pnl_page1.Controls.Add(Me.pbx_logo)
        Me.pnl_page1.Controls.Add(Me.Label1)
        Me.pnl_page1.Controls.Add(Me.tbc_welcome)
        Me.pnl_page1.Edge = 25
        Me.pnl_page1.Location = New System.Drawing.Point(12, 12)
        Me.pnl_page1.Name = "pnl_page1"
        Me.pnl_page1.Size = New System.Drawing.Size(515, 362)
        Me.pnl_page1.TabIndex = 0
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = My.Resources.Resources.dorteto_logo2
        Me.pbx_logo.Location = New System.Drawing.Point(12, 6)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 1
        Me.pbx_logo.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-28, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(661, 36)
        Me.Label1.TabIndex = 1
        '
        'tbc_welcome
        '
        Me.tbc_welcome.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tbc_welcome.Controls.Add(Me.TabPage1)
        Me.tbc_welcome.Controls.Add(Me.TabPage2)
        Me.tbc_welcome.Controls.Add(Me.TabPage3)
        Me.tbc_welcome.Controls.Add(Me.TabPage4)
        Me.tbc_welcome.Controls.Add(Me.TabPage5)
        Me.tbc_welcome.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbc_welcome.Location = New System.Drawing.Point(8, 36)
        Me.tbc_welcome.Margin = New System.Windows.Forms.Padding(0)
        Me.tbc_welcome.Name = "tbc_welcome"
        Me.tbc_welcome.SelectedIndex = 0
        Me.tbc_welcome.Size = New System.Drawing.Size(500, 320)
        Me.tbc_welcome.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.BackgroundImage = My.Resources.Resources.bg1
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage1.Controls.Add(Me.lbl_page1_content1)
        Me.TabPage1.Controls.Add(Me.lbl_page1_content2)
        Me.TabPage1.Controls.Add(Me.pbx_nxt_1)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.pbx_welcome)
        Me.TabPage1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(492, 289)
        Me.TabPage1.TabIndex = 0
        '
        'lbl_page1_content1
        '
        Me.lbl_page1_content1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page1_content1.Location = New System.Drawing.Point(12, 74)
        Me.lbl_page1_content1.Name = "lbl_page1_content1"
        Me.lbl_page1_content1.Size = New System.Drawing.Size(239, 155)
        Me.lbl_page1_content1.TabIndex = 2
        Me.lbl_page1_content1.Text = "「天氣精靈」 為使用者提供香港天文台於各區氣象站的實時氣象資料，最新的天氣警報和天氣提示。"
        '
        'lbl_page1_content2
        '
        Me.lbl_page1_content2.Location = New System.Drawing.Point(3, 229)
        Me.lbl_page1_content2.Name = "lbl_page1_content2"
        Me.lbl_page1_content2.Size = New System.Drawing.Size(220, 43)
        Me.lbl_page1_content2.TabIndex = 4
        '
        'pbx_nxt_1
        '
        Me.pbx_nxt_1.BackColor = System.Drawing.Color.Transparent
        Me.pbx_nxt_1.BackgroundImage = My.Resources.Resources.right
        Me.pbx_nxt_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_nxt_1.Location = New System.Drawing.Point(411, 209)
        Me.pbx_nxt_1.Name = "pbx_nxt_1"
        Me.pbx_nxt_1.Size = New System.Drawing.Size(75, 75)
        Me.pbx_nxt_1.TabIndex = 0
        Me.pbx_nxt_1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.page_1
        Me.PictureBox1.Location = New System.Drawing.Point(238, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 200)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'pbx_welcome
        '
        Me.pbx_welcome.Image = CType(resources.GetObject("pbx_welcome.Image"), System.Drawing.Image)
        Me.pbx_welcome.Location = New System.Drawing.Point(6, 4)
        Me.pbx_welcome.Name = "pbx_welcome"
        Me.pbx_welcome.Size = New System.Drawing.Size(450, 60)
        Me.pbx_welcome.TabIndex = 1
        Me.pbx_welcome.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.bg1
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage2.Controls.Add(Me.chk_sattlite_map)
        Me.TabPage2.Controls.Add(Me.chk_radar_map)
        Me.TabPage2.Controls.Add(Me.chk_tc_track)
        Me.TabPage2.Controls.Add(Me.chk_rainfall_nowcast)
        Me.TabPage2.Controls.Add(Me.pbx_back_2)
        Me.TabPage2.Controls.Add(Me.lbl_page2_content)
        Me.TabPage2.Controls.Add(Me.pbx_nxt_2)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.lbl_page2_title)
        Me.TabPage2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(492, 289)
        Me.TabPage2.TabIndex = 1
        '
        'chk_sattlite_map
        '
        Me.chk_sattlite_map.AutoSize = True
        Me.chk_sattlite_map.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_sattlite_map.Location = New System.Drawing.Point(58, 210)
        Me.chk_sattlite_map.Name = "chk_sattlite_map"
        Me.chk_sattlite_map.Size = New System.Drawing.Size(108, 22)
        Me.chk_sattlite_map.TabIndex = 7
        Me.chk_sattlite_map.Text = "sattlite map"
        Me.chk_sattlite_map.UseVisualStyleBackColor = True
        '
        'chk_radar_map
        '
        Me.chk_radar_map.AutoSize = True
        Me.chk_radar_map.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_radar_map.Location = New System.Drawing.Point(58, 185)
        Me.chk_radar_map.Name = "chk_radar_map"
        Me.chk_radar_map.Size = New System.Drawing.Size(97, 22)
        Me.chk_radar_map.TabIndex = 6
        Me.chk_radar_map.Text = "radar map"
        Me.chk_radar_map.UseVisualStyleBackColor = True
        '
        'chk_tc_track
        '
        Me.chk_tc_track.AutoSize = True
        Me.chk_tc_track.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tc_track.Location = New System.Drawing.Point(58, 160)
        Me.chk_tc_track.Name = "chk_tc_track"
        Me.chk_tc_track.Size = New System.Drawing.Size(79, 22)
        Me.chk_tc_track.TabIndex = 5
        Me.chk_tc_track.Text = "tc track"
        Me.chk_tc_track.UseVisualStyleBackColor = True
        '
        'chk_rainfall_nowcast
        '
        Me.chk_rainfall_nowcast.AutoSize = True
        Me.chk_rainfall_nowcast.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rainfall_nowcast.Location = New System.Drawing.Point(58, 135)
        Me.chk_rainfall_nowcast.Name = "chk_rainfall_nowcast"
        Me.chk_rainfall_nowcast.Size = New System.Drawing.Size(137, 22)
        Me.chk_rainfall_nowcast.TabIndex = 4
        Me.chk_rainfall_nowcast.Text = "rainfall nowcast"
        Me.chk_rainfall_nowcast.UseVisualStyleBackColor = True
        '
        'pbx_back_2
        '
        Me.pbx_back_2.BackColor = System.Drawing.Color.Transparent
        Me.pbx_back_2.BackgroundImage = My.Resources.Resources.left
        Me.pbx_back_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_back_2.Location = New System.Drawing.Point(6, 210)
        Me.pbx_back_2.Name = "pbx_back_2"
        Me.pbx_back_2.Size = New System.Drawing.Size(75, 74)
        Me.pbx_back_2.TabIndex = 9
        Me.pbx_back_2.TabStop = False
        '
        'lbl_page2_content
        '
        Me.lbl_page2_content.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page2_content.Location = New System.Drawing.Point(10, 59)
        Me.lbl_page2_content.Name = "lbl_page2_content"
        Me.lbl_page2_content.Size = New System.Drawing.Size(276, 78)
        Me.lbl_page2_content.TabIndex = 3
        Me.lbl_page2_content.Text = "more information"
        '
        'pbx_nxt_2
        '
        Me.pbx_nxt_2.BackColor = System.Drawing.Color.Transparent
        Me.pbx_nxt_2.BackgroundImage = My.Resources.Resources.right
        Me.pbx_nxt_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_nxt_2.Location = New System.Drawing.Point(411, 210)
        Me.pbx_nxt_2.Name = "pbx_nxt_2"
        Me.pbx_nxt_2.Size = New System.Drawing.Size(75, 74)
        Me.pbx_nxt_2.TabIndex = 1
        Me.pbx_nxt_2.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.page_2
        Me.PictureBox2.Location = New System.Drawing.Point(222, 58)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(240, 200)
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'lbl_page2_title
        '
        Me.lbl_page2_title.AutoSize = True
        Me.lbl_page2_title.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page2_title.Location = New System.Drawing.Point(6, 7)
        Me.lbl_page2_title.Name = "lbl_page2_title"
        Me.lbl_page2_title.Size = New System.Drawing.Size(314, 37)
        Me.lbl_page2_title.TabIndex = 2
        Me.lbl_page2_title.Text = "More Information ..."
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.bg11
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage3.Controls.Add(Me.pbx_back_3)
        Me.TabPage3.Controls.Add(Me.pbx_nxt_3)
        Me.TabPage3.Controls.Add(Me.cbx_location)
        Me.TabPage3.Controls.Add(Me.lbl_page3_content)
        Me.TabPage3.Controls.Add(Me.lbl_page3_title)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.lbl_page3_loc)
        Me.TabPage3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(492, 289)
        Me.TabPage3.TabIndex = 2
        '
        'pbx_back_3
        '
        Me.pbx_back_3.BackColor = System.Drawing.Color.Transparent
        Me.pbx_back_3.BackgroundImage = My.Resources.Resources.left
        Me.pbx_back_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_back_3.Location = New System.Drawing.Point(6, 210)
        Me.pbx_back_3.Name = "pbx_back_3"
        Me.pbx_back_3.Size = New System.Drawing.Size(75, 74)
        Me.pbx_back_3.TabIndex = 10
        Me.pbx_back_3.TabStop = False
        '
        'pbx_nxt_3
        '
        Me.pbx_nxt_3.BackColor = System.Drawing.Color.Transparent
        Me.pbx_nxt_3.BackgroundImage = My.Resources.Resources.right
        Me.pbx_nxt_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_nxt_3.Location = New System.Drawing.Point(411, 210)
        Me.pbx_nxt_3.Name = "pbx_nxt_3"
        Me.pbx_nxt_3.Size = New System.Drawing.Size(75, 74)
        Me.pbx_nxt_3.TabIndex = 1
        Me.pbx_nxt_3.TabStop = False
        '
        'cbx_location
        '
        Me.cbx_location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_location.FormattingEnabled = True
        Me.cbx_location.IntegralHeight = False
        Me.cbx_location.Location = New System.Drawing.Point(99, 162)
        Me.cbx_location.Name = "cbx_location"
        Me.cbx_location.Size = New System.Drawing.Size(175, 23)
        Me.cbx_location.TabIndex = 4
        '
        'lbl_page3_content
        '
        Me.lbl_page3_content.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page3_content.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbl_page3_content.Location = New System.Drawing.Point(12, 65)
        Me.lbl_page3_content.Name = "lbl_page3_content"
        Me.lbl_page3_content.Size = New System.Drawing.Size(277, 77)
        Me.lbl_page3_content.TabIndex = 3
        Me.lbl_page3_content.Text = "Your location"
        '
        'lbl_page3_title
        '
        Me.lbl_page3_title.AutoSize = True
        Me.lbl_page3_title.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page3_title.Location = New System.Drawing.Point(8, 8)
        Me.lbl_page3_title.Name = "lbl_page3_title"
        Me.lbl_page3_title.Size = New System.Drawing.Size(265, 37)
        Me.lbl_page3_title.TabIndex = 2
        Me.lbl_page3_title.Text = "Your Location ..."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.page_3
        Me.PictureBox4.Location = New System.Drawing.Point(236, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(240, 200)
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'lbl_page3_loc
        '
        Me.lbl_page3_loc.AutoSize = True
        Me.lbl_page3_loc.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page3_loc.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lbl_page3_loc.Location = New System.Drawing.Point(12, 165)
        Me.lbl_page3_loc.Name = "lbl_page3_loc"
        Me.lbl_page3_loc.Size = New System.Drawing.Size(81, 18)
        Me.lbl_page3_loc.TabIndex = 5
        Me.lbl_page3_loc.Text = "Location : "
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.chkWxwarnSound)
        Me.TabPage4.Controls.Add(Me.chkWxwarnPopup)
        Me.TabPage4.Controls.Add(Me.pbx_back_4)
        Me.TabPage4.Controls.Add(Me.lbl_page4_content)
        Me.TabPage4.Controls.Add(Me.pbx_nxt_4)
        Me.TabPage4.Controls.Add(Me.PictureBox8)
        Me.TabPage4.Controls.Add(Me.lbl_page4_title)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(492, 289)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "TabPage5a"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_warning_notification)
        Me.GroupBox1.Controls.Add(Me.chk_special_weather_tips)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 115)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 66)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'chk_warning_notification
        '
        Me.chk_warning_notification.AutoSize = True
        Me.chk_warning_notification.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_warning_notification.Location = New System.Drawing.Point(6, 14)
        Me.chk_warning_notification.Name = "chk_warning_notification"
        Me.chk_warning_notification.Size = New System.Drawing.Size(155, 22)
        Me.chk_warning_notification.TabIndex = 13
        Me.chk_warning_notification.Text = "Weather Warnings"
        Me.chk_warning_notification.UseVisualStyleBackColor = True
        '
        'chk_special_weather_tips
        '
        Me.chk_special_weather_tips.AutoSize = True
        Me.chk_special_weather_tips.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_special_weather_tips.Location = New System.Drawing.Point(6, 37)
        Me.chk_special_weather_tips.Name = "chk_special_weather_tips"
        Me.chk_special_weather_tips.Size = New System.Drawing.Size(177, 22)
        Me.chk_special_weather_tips.TabIndex = 14
        Me.chk_special_weather_tips.Text = "Special Weather Tips"
        Me.chk_special_weather_tips.UseVisualStyleBackColor = True
        '
        'chkWxwarnSound
        '
        Me.chkWxwarnSound.AutoSize = True
        Me.chkWxwarnSound.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWxwarnSound.Location = New System.Drawing.Point(80, 201)
        Me.chkWxwarnSound.Name = "chkWxwarnSound"
        Me.chkWxwarnSound.Size = New System.Drawing.Size(129, 19)
        Me.chkWxwarnSound.TabIndex = 18
        Me.chkWxwarnSound.Text = "Sound Notification"
        Me.chkWxwarnSound.UseVisualStyleBackColor = True
        '
        'chkWxwarnPopup
        '
        Me.chkWxwarnPopup.AutoSize = True
        Me.chkWxwarnPopup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWxwarnPopup.Location = New System.Drawing.Point(80, 180)
        Me.chkWxwarnPopup.Name = "chkWxwarnPopup"
        Me.chkWxwarnPopup.Size = New System.Drawing.Size(129, 19)
        Me.chkWxwarnPopup.TabIndex = 17
        Me.chkWxwarnPopup.Text = "Popup Notification"
        Me.chkWxwarnPopup.UseVisualStyleBackColor = True
        '
        'pbx_back_4
        '
        Me.pbx_back_4.BackColor = System.Drawing.Color.Transparent
        Me.pbx_back_4.BackgroundImage = My.Resources.Resources.left
        Me.pbx_back_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_back_4.Location = New System.Drawing.Point(6, 209)
        Me.pbx_back_4.Name = "pbx_back_4"
        Me.pbx_back_4.Size = New System.Drawing.Size(75, 74)
        Me.pbx_back_4.TabIndex = 16
        Me.pbx_back_4.TabStop = False
        '
        'lbl_page4_content
        '
        Me.lbl_page4_content.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page4_content.Location = New System.Drawing.Point(10, 45)
        Me.lbl_page4_content.Name = "lbl_page4_content"
        Me.lbl_page4_content.Size = New System.Drawing.Size(243, 78)
        Me.lbl_page4_content.TabIndex = 12
        Me.lbl_page4_content.Text = "more information"
        '
        'pbx_nxt_4
        '
        Me.pbx_nxt_4.BackColor = System.Drawing.Color.Transparent
        Me.pbx_nxt_4.BackgroundImage = My.Resources.Resources.right
        Me.pbx_nxt_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_nxt_4.Location = New System.Drawing.Point(411, 209)
        Me.pbx_nxt_4.Name = "pbx_nxt_4"
        Me.pbx_nxt_4.Size = New System.Drawing.Size(75, 74)
        Me.pbx_nxt_4.TabIndex = 10
        Me.pbx_nxt_4.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.page_4a
        Me.PictureBox8.Location = New System.Drawing.Point(250, 46)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(220, 216)
        Me.PictureBox8.TabIndex = 15
        Me.PictureBox8.TabStop = False
        '
        'lbl_page4_title
        '
        Me.lbl_page4_title.AutoSize = True
        Me.lbl_page4_title.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page4_title.Location = New System.Drawing.Point(6, 6)
        Me.lbl_page4_title.Name = "lbl_page4_title"
        Me.lbl_page4_title.Size = New System.Drawing.Size(314, 37)
        Me.lbl_page4_title.TabIndex = 11
        Me.lbl_page4_title.Text = "More Information ..."
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Transparent
        Me.TabPage5.BackgroundImage = My.Resources.Resources.bg11
        Me.TabPage5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage5.Controls.Add(Me.pbx_back_5)
        Me.TabPage5.Controls.Add(Me.pbx_end)
        Me.TabPage5.Controls.Add(Me.PictureBox5)
        Me.TabPage5.Controls.Add(Me.lbl_page5_content)
        Me.TabPage5.Controls.Add(Me.lbl_page5_title)
        Me.TabPage5.Controls.Add(Me.PictureBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(492, 289)
        Me.TabPage5.TabIndex = 3
        '
        'pbx_back_5
        '
        Me.pbx_back_5.BackColor = System.Drawing.Color.Transparent
        Me.pbx_back_5.BackgroundImage = My.Resources.Resources.left
        Me.pbx_back_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_back_5.Location = New System.Drawing.Point(6, 209)
        Me.pbx_back_5.Name = "pbx_back_5"
        Me.pbx_back_5.Size = New System.Drawing.Size(75, 74)
        Me.pbx_back_5.TabIndex = 10
        Me.pbx_back_5.TabStop = False
        '
        'pbx_end
        '
        Me.pbx_end.Image = CType(resources.GetObject("pbx_end.Image"), System.Drawing.Image)
        Me.pbx_end.Location = New System.Drawing.Point(276, 221)
        Me.pbx_end.Name = "pbx_end"
        Me.pbx_end.Size = New System.Drawing.Size(200, 50)
        Me.pbx_end.TabIndex = 5
        Me.pbx_end.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.page_4
        Me.PictureBox5.Location = New System.Drawing.Point(236, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(240, 200)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'lbl_page5_content
        '
        Me.lbl_page5_content.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page5_content.Location = New System.Drawing.Point(15, 71)
        Me.lbl_page5_content.Name = "lbl_page5_content"
        Me.lbl_page5_content.Size = New System.Drawing.Size(215, 142)
        Me.lbl_page5_content.TabIndex = 3
        Me.lbl_page5_content.Text = "thank you"
        '
        'lbl_page5_title
        '
        Me.lbl_page5_title.AutoSize = True
        Me.lbl_page5_title.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_page5_title.ForeColor = System.Drawing.Color.Black
        Me.lbl_page5_title.Location = New System.Drawing.Point(12, 13)
        Me.lbl_page5_title.Name = "lbl_page5_title"
        Me.lbl_page5_title.Size = New System.Drawing.Size(175, 37)
        Me.lbl_page5_title.TabIndex = 2
        Me.lbl_page5_title.Text = "Thank You"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.right
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(502, 221)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(75, 74)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'tmrShow
        '
        Me.tmrShow.Interval = 1500
        '
        'frmStarter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LawnGreen
        Me.ClientSize = New System.Drawing.Size(542, 391)
        Me.Controls.Add(Me.pnl_page1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmStarter"
        Me.Text = "frmStarter"
        Me.TransparencyKey = System.Drawing.Color.LawnGreen
        Me.pnl_page1.ResumeLayout(False)
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbc_welcome.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.pbx_nxt_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_welcome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.pbx_back_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_nxt_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.pbx_back_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_nxt_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbx_back_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_nxt_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.pbx_back_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_end, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_page1 As IxdeTor.ShapedPanel
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_nxt_1 As System.Windows.Forms.PictureBox
    Friend WithEvents tbc_welcome As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents pbx_nxt_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_nxt_3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_welcome As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_page1_content1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_page2_title As System.Windows.Forms.Label
    Friend WithEvents lbl_page1_content2 As System.Windows.Forms.Label
    Friend WithEvents lbl_page2_content As System.Windows.Forms.Label
    Friend WithEvents chk_rainfall_nowcast As System.Windows.Forms.CheckBox
    Friend WithEvents chk_radar_map As System.Windows.Forms.CheckBox
    Friend WithEvents chk_tc_track As System.Windows.Forms.CheckBox
    Friend WithEvents chk_sattlite_map As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_page3_title As System.Windows.Forms.Label
    Friend WithEvents cbx_location As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_page3_content As System.Windows.Forms.Label
    Friend WithEvents lbl_page3_loc As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_page5_content As System.Windows.Forms.Label
    Friend WithEvents lbl_page5_title As System.Windows.Forms.Label
    Friend WithEvents pbx_end As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_back_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_back_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_back_5 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents chk_special_weather_tips As System.Windows.Forms.CheckBox
    Friend WithEvents chk_warning_notification As System.Windows.Forms.CheckBox
    Friend WithEvents pbx_back_4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_page4_content As System.Windows.Forms.Label
    Friend WithEvents pbx_nxt_4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_page4_title As System.Windows.Forms.Label
    Friend WithEvents chkWxwarnSound As System.Windows.Forms.CheckBox
    Friend WithEvents chkWxwarnPopup As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tmrShow As System.Windows.Forms.Timer
End Class
