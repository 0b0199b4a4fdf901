<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_ToolTip_Form
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main_ToolTip_Form))
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.mainPanel = New System.Windows.Forms.Panel()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.gbx_flw = New System.Windows.Forms.GroupBox()
        Me.lbl_HKOtime = New System.Windows.Forms.Label()
        Me.pbx_show = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbx_weather_1 = New System.Windows.Forms.PictureBox()
        Me.pbx_arrow = New System.Windows.Forms.PictureBox()
        Me.pbx_weather_2 = New System.Windows.Forms.PictureBox()
        Me.gbx_warning = New System.Windows.Forms.GroupBox()
        Me.pbx_warn_1 = New System.Windows.Forms.PictureBox()
        Me.pbx_warn_2 = New System.Windows.Forms.PictureBox()
        Me.pbx_warn_3 = New System.Windows.Forms.PictureBox()
        Me.pbx_warn_4 = New System.Windows.Forms.PictureBox()
        Me.pbx_warn_5 = New System.Windows.Forms.PictureBox()
        Me.pbx_warn_6 = New System.Windows.Forms.PictureBox()
        Me.gbx_weather = New System.Windows.Forms.GroupBox()
        Me.lbl_rh = New System.Windows.Forms.Label()
        Me.lbl_degree = New System.Windows.Forms.Label()
        Me.lbl_wind_unit = New System.Windows.Forms.Label()
        Me.pbx_wind_direction = New System.Windows.Forms.PictureBox()
        Me.lbl_uv = New System.Windows.Forms.Label()
        Me.lbl_aws_updatetime = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pbx_wind_gust = New System.Windows.Forms.PictureBox()
        Me.lbl_wind_desc = New System.Windows.Forms.Label()
        Me.lbl_wind_spd = New System.Windows.Forms.Label()
        Me.lbl_rainfall = New System.Windows.Forms.Label()
        Me.lbl_wind_direction = New System.Windows.Forms.Label()
        Me.lbl_Temp = New System.Windows.Forms.Label()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.tool_tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmr_HKOtime = New System.Windows.Forms.Timer(Me.components)
        Me.txt_local_weather_forecast_content = New IxdeTor.myTextbox()
        Me.pnl_content.SuspendLayout()
        Me.mainPanel.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_flw.SuspendLayout()
        CType(Me.pbx_show, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_weather_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_arrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_weather_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_warning.SuspendLayout()
        CType(Me.pbx_warn_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_warn_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_warn_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_warn_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_warn_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_warn_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_weather.SuspendLayout()
        CType(Me.pbx_wind_direction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_wind_gust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.PapayaWhip
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.mainPanel)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(315, 570)
        Me.pnl_content.TabIndex = 0
        '
        'mainPanel
        '
        Me.mainPanel.BackColor = System.Drawing.Color.Transparent
        Me.mainPanel.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.mainPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mainPanel.Controls.Add(Me.pbx_sendback)
        Me.mainPanel.Controls.Add(Me.gbx_flw)
        Me.mainPanel.Controls.Add(Me.gbx_warning)
        Me.mainPanel.Controls.Add(Me.gbx_weather)
        Me.mainPanel.Controls.Add(Me.pbx_pin)
        Me.mainPanel.Controls.Add(Me.pbx_logo)
        Me.mainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainPanel.Font = New System.Drawing.Font("DFKai-SB", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.mainPanel.Location = New System.Drawing.Point(0, 0)
        Me.mainPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.mainPanel.Name = "mainPanel"
        Me.mainPanel.Size = New System.Drawing.Size(315, 570)
        Me.mainPanel.TabIndex = 31
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(249, 14)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 36
        Me.pbx_sendback.TabStop = False
        '
        'gbx_flw
        '
        Me.gbx_flw.BackColor = System.Drawing.Color.Transparent
        Me.gbx_flw.Controls.Add(Me.lbl_HKOtime)
        Me.gbx_flw.Controls.Add(Me.pbx_show)
        Me.gbx_flw.Controls.Add(Me.txt_local_weather_forecast_content)
        Me.gbx_flw.Controls.Add(Me.Label1)
        Me.gbx_flw.Controls.Add(Me.pbx_weather_1)
        Me.gbx_flw.Controls.Add(Me.pbx_arrow)
        Me.gbx_flw.Controls.Add(Me.pbx_weather_2)
        Me.gbx_flw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbx_flw.Location = New System.Drawing.Point(10, 305)
        Me.gbx_flw.Name = "gbx_flw"
        Me.gbx_flw.Size = New System.Drawing.Size(291, 226)
        Me.gbx_flw.TabIndex = 35
        Me.gbx_flw.TabStop = False
        Me.gbx_flw.Text = "本港地區天氣預報"
        '
        'lbl_HKOtime
        '
        Me.lbl_HKOtime.AutoSize = True
        Me.lbl_HKOtime.Location = New System.Drawing.Point(169, 25)
        Me.lbl_HKOtime.Name = "lbl_HKOtime"
        Me.lbl_HKOtime.Size = New System.Drawing.Size(33, 16)
        Me.lbl_HKOtime.TabIndex = 38
        Me.lbl_HKOtime.Text = "0:00"
        Me.lbl_HKOtime.Visible = False
        '
        'pbx_show
        '
        Me.pbx_show.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_show.BackColor = System.Drawing.Color.Transparent
        Me.pbx_show.Image = My.Resources.Resources.collapse2
        Me.pbx_show.Location = New System.Drawing.Point(257, 19)
        Me.pbx_show.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_show.Name = "pbx_show"
        Me.pbx_show.Size = New System.Drawing.Size(24, 24)
        Me.pbx_show.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_show.TabIndex = 37
        Me.pbx_show.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 69)
        Me.Label1.MaximumSize = New System.Drawing.Size(275, 450)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Label1"
        '
        'pbx_weather_1
        '
        Me.pbx_weather_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_weather_1.Location = New System.Drawing.Point(7, 19)
        Me.pbx_weather_1.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_weather_1.Name = "pbx_weather_1"
        Me.pbx_weather_1.Size = New System.Drawing.Size(40, 40)
        Me.pbx_weather_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_weather_1.TabIndex = 13
        Me.pbx_weather_1.TabStop = False
        '
        'pbx_arrow
        '
        Me.pbx_arrow.Image = My.Resources.Resources.arrow_horz
        Me.pbx_arrow.Location = New System.Drawing.Point(49, 19)
        Me.pbx_arrow.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_arrow.Name = "pbx_arrow"
        Me.pbx_arrow.Size = New System.Drawing.Size(40, 40)
        Me.pbx_arrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_arrow.TabIndex = 14
        Me.pbx_arrow.TabStop = False
        '
        'pbx_weather_2
        '
        Me.pbx_weather_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_weather_2.Location = New System.Drawing.Point(91, 19)
        Me.pbx_weather_2.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_weather_2.Name = "pbx_weather_2"
        Me.pbx_weather_2.Size = New System.Drawing.Size(40, 40)
        Me.pbx_weather_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_weather_2.TabIndex = 15
        Me.pbx_weather_2.TabStop = False
        '
        'gbx_warning
        '
        Me.gbx_warning.BackColor = System.Drawing.Color.Transparent
        Me.gbx_warning.Controls.Add(Me.pbx_warn_1)
        Me.gbx_warning.Controls.Add(Me.pbx_warn_2)
        Me.gbx_warning.Controls.Add(Me.pbx_warn_3)
        Me.gbx_warning.Controls.Add(Me.pbx_warn_4)
        Me.gbx_warning.Controls.Add(Me.pbx_warn_5)
        Me.gbx_warning.Controls.Add(Me.pbx_warn_6)
        Me.gbx_warning.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbx_warning.Location = New System.Drawing.Point(10, 230)
        Me.gbx_warning.Name = "gbx_warning"
        Me.gbx_warning.Size = New System.Drawing.Size(291, 69)
        Me.gbx_warning.TabIndex = 34
        Me.gbx_warning.TabStop = False
        Me.gbx_warning.Text = "天氣警告"
        '
        'pbx_warn_1
        '
        Me.pbx_warn_1.Location = New System.Drawing.Point(8, 19)
        Me.pbx_warn_1.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_1.Name = "pbx_warn_1"
        Me.pbx_warn_1.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_1.TabIndex = 9
        Me.pbx_warn_1.TabStop = False
        '
        'pbx_warn_2
        '
        Me.pbx_warn_2.Location = New System.Drawing.Point(50, 19)
        Me.pbx_warn_2.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_2.Name = "pbx_warn_2"
        Me.pbx_warn_2.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_2.TabIndex = 10
        Me.pbx_warn_2.TabStop = False
        '
        'pbx_warn_3
        '
        Me.pbx_warn_3.Location = New System.Drawing.Point(92, 19)
        Me.pbx_warn_3.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_3.Name = "pbx_warn_3"
        Me.pbx_warn_3.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_3.TabIndex = 16
        Me.pbx_warn_3.TabStop = False
        '
        'pbx_warn_4
        '
        Me.pbx_warn_4.Location = New System.Drawing.Point(134, 19)
        Me.pbx_warn_4.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_4.Name = "pbx_warn_4"
        Me.pbx_warn_4.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_4.TabIndex = 17
        Me.pbx_warn_4.TabStop = False
        '
        'pbx_warn_5
        '
        Me.pbx_warn_5.Location = New System.Drawing.Point(176, 19)
        Me.pbx_warn_5.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_5.Name = "pbx_warn_5"
        Me.pbx_warn_5.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_5.TabIndex = 18
        Me.pbx_warn_5.TabStop = False
        '
        'pbx_warn_6
        '
        Me.pbx_warn_6.Location = New System.Drawing.Point(218, 19)
        Me.pbx_warn_6.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn_6.Name = "pbx_warn_6"
        Me.pbx_warn_6.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn_6.TabIndex = 19
        Me.pbx_warn_6.TabStop = False
        '
        'gbx_weather
        '
        Me.gbx_weather.BackColor = System.Drawing.Color.Transparent
        Me.gbx_weather.Controls.Add(Me.lbl_rh)
        Me.gbx_weather.Controls.Add(Me.lbl_degree)
        Me.gbx_weather.Controls.Add(Me.lbl_wind_unit)
        Me.gbx_weather.Controls.Add(Me.pbx_wind_direction)
        Me.gbx_weather.Controls.Add(Me.lbl_uv)
        Me.gbx_weather.Controls.Add(Me.lbl_aws_updatetime)
        Me.gbx_weather.Controls.Add(Me.PictureBox1)
        Me.gbx_weather.Controls.Add(Me.pbx_wind_gust)
        Me.gbx_weather.Controls.Add(Me.lbl_wind_desc)
        Me.gbx_weather.Controls.Add(Me.lbl_wind_spd)
        Me.gbx_weather.Controls.Add(Me.lbl_rainfall)
        Me.gbx_weather.Controls.Add(Me.lbl_wind_direction)
        Me.gbx_weather.Controls.Add(Me.lbl_Temp)
        Me.gbx_weather.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbx_weather.Location = New System.Drawing.Point(10, 59)
        Me.gbx_weather.Name = "gbx_weather"
        Me.gbx_weather.Size = New System.Drawing.Size(291, 153)
        Me.gbx_weather.TabIndex = 33
        Me.gbx_weather.TabStop = False
        Me.gbx_weather.Text = "今日天氣"
        '
        'lbl_rh
        '
        Me.lbl_rh.AutoSize = True
        Me.lbl_rh.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rh.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_rh.Location = New System.Drawing.Point(107, 58)
        Me.lbl_rh.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_rh.Name = "lbl_rh"
        Me.lbl_rh.Size = New System.Drawing.Size(55, 19)
        Me.lbl_rh.TabIndex = 30
        Me.lbl_rh.Text = "/ xx %"
        Me.lbl_rh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_degree
        '
        Me.lbl_degree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_degree.AutoSize = True
        Me.lbl_degree.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_degree.Location = New System.Drawing.Point(120, 21)
        Me.lbl_degree.Name = "lbl_degree"
        Me.lbl_degree.Size = New System.Drawing.Size(27, 19)
        Me.lbl_degree.TabIndex = 17
        Me.lbl_degree.Text = "°C"
        '
        'lbl_wind_unit
        '
        Me.lbl_wind_unit.AutoSize = True
        Me.lbl_wind_unit.BackColor = System.Drawing.Color.Transparent
        Me.lbl_wind_unit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wind_unit.ForeColor = System.Drawing.Color.Black
        Me.lbl_wind_unit.Location = New System.Drawing.Point(194, 129)
        Me.lbl_wind_unit.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_wind_unit.Name = "lbl_wind_unit"
        Me.lbl_wind_unit.Size = New System.Drawing.Size(28, 15)
        Me.lbl_wind_unit.TabIndex = 34
        Me.lbl_wind_unit.Text = "unit"
        Me.lbl_wind_unit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbx_wind_direction
        '
        Me.pbx_wind_direction.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_wind_direction.Location = New System.Drawing.Point(193, 33)
        Me.pbx_wind_direction.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_wind_direction.Name = "pbx_wind_direction"
        Me.pbx_wind_direction.Size = New System.Drawing.Size(88, 88)
        Me.pbx_wind_direction.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbx_wind_direction.TabIndex = 20
        Me.pbx_wind_direction.TabStop = False
        '
        'lbl_uv
        '
        Me.lbl_uv.AutoSize = True
        Me.lbl_uv.BackColor = System.Drawing.Color.Transparent
        Me.lbl_uv.Dock = System.Windows.Forms.DockStyle.Right
        Me.lbl_uv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_uv.ForeColor = System.Drawing.Color.Black
        Me.lbl_uv.Location = New System.Drawing.Point(178, 18)
        Me.lbl_uv.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_uv.Name = "lbl_uv"
        Me.lbl_uv.Size = New System.Drawing.Size(110, 15)
        Me.lbl_uv.TabIndex = 5
        Me.lbl_uv.Text = "紫外線指數： x (低)"
        '
        'lbl_aws_updatetime
        '
        Me.lbl_aws_updatetime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_aws_updatetime.AutoSize = True
        Me.lbl_aws_updatetime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_aws_updatetime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_aws_updatetime.ForeColor = System.Drawing.Color.Black
        Me.lbl_aws_updatetime.Location = New System.Drawing.Point(34, 122)
        Me.lbl_aws_updatetime.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_aws_updatetime.Name = "lbl_aws_updatetime"
        Me.lbl_aws_updatetime.Size = New System.Drawing.Size(40, 14)
        Me.lbl_aws_updatetime.TabIndex = 28
        Me.lbl_aws_updatetime.Text = "update"
        Me.lbl_aws_updatetime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.rainfall
        Me.PictureBox1.Location = New System.Drawing.Point(6, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'pbx_wind_gust
        '
        Me.pbx_wind_gust.Image = CType(resources.GetObject("pbx_wind_gust.Image"), System.Drawing.Image)
        Me.pbx_wind_gust.Location = New System.Drawing.Point(103, 118)
        Me.pbx_wind_gust.Name = "pbx_wind_gust"
        Me.pbx_wind_gust.Size = New System.Drawing.Size(34, 30)
        Me.pbx_wind_gust.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_wind_gust.TabIndex = 33
        Me.pbx_wind_gust.TabStop = False
        '
        'lbl_wind_desc
        '
        Me.lbl_wind_desc.AutoSize = True
        Me.lbl_wind_desc.BackColor = System.Drawing.Color.Transparent
        Me.lbl_wind_desc.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wind_desc.ForeColor = System.Drawing.Color.Black
        Me.lbl_wind_desc.Location = New System.Drawing.Point(140, 131)
        Me.lbl_wind_desc.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_wind_desc.Name = "lbl_wind_desc"
        Me.lbl_wind_desc.Size = New System.Drawing.Size(53, 15)
        Me.lbl_wind_desc.TabIndex = 21
        Me.lbl_wind_desc.Text = "陣風 xx "
        Me.lbl_wind_desc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_wind_spd
        '
        Me.lbl_wind_spd.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_wind_spd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_wind_spd.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wind_spd.ForeColor = System.Drawing.Color.Black
        Me.lbl_wind_spd.Location = New System.Drawing.Point(163, 63)
        Me.lbl_wind_spd.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_wind_spd.Name = "lbl_wind_spd"
        Me.lbl_wind_spd.Size = New System.Drawing.Size(108, 23)
        Me.lbl_wind_spd.TabIndex = 31
        Me.lbl_wind_spd.Text = "13"
        Me.lbl_wind_spd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_rainfall
        '
        Me.lbl_rainfall.AutoSize = True
        Me.lbl_rainfall.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rainfall.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rainfall.ForeColor = System.Drawing.Color.Black
        Me.lbl_rainfall.Location = New System.Drawing.Point(38, 85)
        Me.lbl_rainfall.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_rainfall.Name = "lbl_rainfall"
        Me.lbl_rainfall.Size = New System.Drawing.Size(60, 19)
        Me.lbl_rainfall.TabIndex = 26
        Me.lbl_rainfall.Text = " x 毫米"
        '
        'lbl_wind_direction
        '
        Me.lbl_wind_direction.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_wind_direction.AutoSize = True
        Me.lbl_wind_direction.BackColor = System.Drawing.Color.Transparent
        Me.lbl_wind_direction.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wind_direction.ForeColor = System.Drawing.Color.Black
        Me.lbl_wind_direction.Location = New System.Drawing.Point(176, 66)
        Me.lbl_wind_direction.Name = "lbl_wind_direction"
        Me.lbl_wind_direction.Padding = New System.Windows.Forms.Padding(3)
        Me.lbl_wind_direction.Size = New System.Drawing.Size(74, 23)
        Me.lbl_wind_direction.TabIndex = 25
        Me.lbl_wind_direction.Text = "風向不定"
        Me.lbl_wind_direction.Visible = False
        '
        'lbl_Temp
        '
        Me.lbl_Temp.AutoSize = True
        Me.lbl_Temp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Temp.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Temp.ForeColor = System.Drawing.Color.Black
        Me.lbl_Temp.Location = New System.Drawing.Point(7, 16)
        Me.lbl_Temp.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_Temp.Name = "lbl_Temp"
        Me.lbl_Temp.Size = New System.Drawing.Size(113, 63)
        Me.lbl_Temp.TabIndex = 29
        Me.lbl_Temp.Text = "29.9"
        Me.lbl_Temp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Temp.UseCompatibleTextRendering = True
        '
        'pbx_pin
        '
        Me.pbx_pin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(275, 14)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 27
        Me.pbx_pin.TabStop = False
        '
        'pbx_logo
        '
        Me.pbx_logo.BackColor = System.Drawing.Color.Transparent
        Me.pbx_logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbx_logo.Image = My.Resources.Resources.dorteto_logo2_en
        Me.pbx_logo.Location = New System.Drawing.Point(12, 9)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 0
        Me.pbx_logo.TabStop = False
        '
        'tmr_HKOtime
        '
        Me.tmr_HKOtime.Enabled = True
        '
        'txt_local_weather_forecast_content
        '
        Me.txt_local_weather_forecast_content.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_local_weather_forecast_content.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_local_weather_forecast_content.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.txt_local_weather_forecast_content.ForeColor = System.Drawing.Color.Black
        Me.txt_local_weather_forecast_content.Location = New System.Drawing.Point(146, 147)
        Me.txt_local_weather_forecast_content.Multiline = True
        Me.txt_local_weather_forecast_content.Name = "txt_local_weather_forecast_content"
        Me.txt_local_weather_forecast_content.ReadOnly = True
        Me.txt_local_weather_forecast_content.Size = New System.Drawing.Size(104, 38)
        Me.txt_local_weather_forecast_content.TabIndex = 24
        Me.txt_local_weather_forecast_content.Text = "xxx"
        Me.txt_local_weather_forecast_content.Visible = False
        '
        'Main_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(315, 570)
        Me.Controls.Add(Me.pnl_content)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main_ToolTip_Form"
        Me.Opacity = 0.95R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.PapayaWhip
        Me.pnl_content.ResumeLayout(False)
        Me.mainPanel.ResumeLayout(False)
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_flw.ResumeLayout(False)
        Me.gbx_flw.PerformLayout()
        CType(Me.pbx_show, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_weather_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_arrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_weather_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_warning.ResumeLayout(False)
        CType(Me.pbx_warn_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_warn_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_warn_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_warn_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_warn_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_warn_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_weather.ResumeLayout(False)
        Me.gbx_weather.PerformLayout()
        CType(Me.pbx_wind_direction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_wind_gust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents lbl_uv As System.Windows.Forms.Label
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_weather_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_arrow As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_weather_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_warn_3 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_wind_desc As System.Windows.Forms.Label
    Friend WithEvents pbx_wind_direction As System.Windows.Forms.PictureBox
    Friend WithEvents tool_tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_wind_direction As System.Windows.Forms.Label
    Friend WithEvents lbl_rainfall As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_aws_updatetime As System.Windows.Forms.Label
    Friend WithEvents mainPanel As System.Windows.Forms.Panel
    Friend WithEvents gbx_weather As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_warning As System.Windows.Forms.GroupBox
    Friend WithEvents gbx_flw As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Temp As System.Windows.Forms.Label
    Friend WithEvents lbl_degree As System.Windows.Forms.Label
    Friend WithEvents lbl_rh As System.Windows.Forms.Label
    Friend WithEvents lbl_wind_spd As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_wind_gust As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_wind_unit As System.Windows.Forms.Label
    Friend WithEvents txt_local_weather_forecast_content As myTextbox
    Friend WithEvents pbx_show As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_HKOtime As System.Windows.Forms.Label
    Friend WithEvents tmr_HKOtime As System.Windows.Forms.Timer
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
