<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SevenDaysForecast_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SevenDaysForecast_ToolTip_Form))
        Me.main_panel = New System.Windows.Forms.Panel()
        Me.gbx_7df_9 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_9 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbl_max_day9 = New System.Windows.Forms.Label()
        Me.lbl_min_day9 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_9 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_8 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_max_day8 = New System.Windows.Forms.Label()
        Me.lbl_min_day8 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_8 = New System.Windows.Forms.PictureBox()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.lbl_last_update_time = New System.Windows.Forms.Label()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_7 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_max_day7 = New System.Windows.Forms.Label()
        Me.lbl_min_day7 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_7 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_6 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_max_day6 = New System.Windows.Forms.Label()
        Me.lbl_min_day6 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_6 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_5 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_max_day5 = New System.Windows.Forms.Label()
        Me.lbl_min_day5 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_5 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_4 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_max_day4 = New System.Windows.Forms.Label()
        Me.lbl_min_day4 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_4 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_3 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_max_day3 = New System.Windows.Forms.Label()
        Me.lbl_min_day3 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_3 = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_2 = New System.Windows.Forms.GroupBox()
        Me.lbl_7df_rh_2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_max_day2 = New System.Windows.Forms.Label()
        Me.lbl_min_day2 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_2 = New System.Windows.Forms.PictureBox()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.gbx_7df_1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_max_day1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_7df_rh_1 = New System.Windows.Forms.Label()
        Me.lbl_min_day1 = New System.Windows.Forms.Label()
        Me.pbx_7df_icon_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_seven_days_forecast = New System.Windows.Forms.Label()
        Me.main_panel.SuspendLayout()
        Me.gbx_7df_9.SuspendLayout()
        CType(Me.pbx_7df_icon_9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_8.SuspendLayout()
        CType(Me.pbx_7df_icon_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_7.SuspendLayout()
        CType(Me.pbx_7df_icon_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_6.SuspendLayout()
        CType(Me.pbx_7df_icon_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_5.SuspendLayout()
        CType(Me.pbx_7df_icon_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_4.SuspendLayout()
        CType(Me.pbx_7df_icon_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_3.SuspendLayout()
        CType(Me.pbx_7df_icon_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_2.SuspendLayout()
        CType(Me.pbx_7df_icon_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_7df_1.SuspendLayout()
        CType(Me.pbx_7df_icon_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'main_panel
        '
        Me.main_panel.BackColor = System.Drawing.Color.Transparent
        Me.main_panel.BackgroundImage = My.Resources.Resources.roundpanel_tall
        Me.main_panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.main_panel.Controls.Add(Me.gbx_7df_9)
        Me.main_panel.Controls.Add(Me.gbx_7df_8)
        Me.main_panel.Controls.Add(Me.pbx_sendback)
        Me.main_panel.Controls.Add(Me.lbl_last_update_time)
        Me.main_panel.Controls.Add(Me.pbx_pin)
        Me.main_panel.Controls.Add(Me.gbx_7df_7)
        Me.main_panel.Controls.Add(Me.gbx_7df_6)
        Me.main_panel.Controls.Add(Me.gbx_7df_5)
        Me.main_panel.Controls.Add(Me.gbx_7df_4)
        Me.main_panel.Controls.Add(Me.gbx_7df_3)
        Me.main_panel.Controls.Add(Me.gbx_7df_2)
        Me.main_panel.Controls.Add(Me.pbx_logo)
        Me.main_panel.Controls.Add(Me.gbx_7df_1)
        Me.main_panel.Controls.Add(Me.lbl_seven_days_forecast)
        Me.main_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.main_panel.Location = New System.Drawing.Point(0, 0)
        Me.main_panel.Name = "main_panel"
        Me.main_panel.Size = New System.Drawing.Size(230, 815)
        Me.main_panel.TabIndex = 30
        '
        'gbx_7df_9
        '
        Me.gbx_7df_9.BackColor = System.Drawing.Color.Transparent
        Me.gbx_7df_9.BackgroundImage = My.Resources.Resources.gov_pic50
        Me.gbx_7df_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gbx_7df_9.Controls.Add(Me.lbl_7df_rh_9)
        Me.gbx_7df_9.Controls.Add(Me.Label21)
        Me.gbx_7df_9.Controls.Add(Me.Label22)
        Me.gbx_7df_9.Controls.Add(Me.lbl_max_day9)
        Me.gbx_7df_9.Controls.Add(Me.lbl_min_day9)
        Me.gbx_7df_9.Controls.Add(Me.pbx_7df_icon_9)
        Me.gbx_7df_9.Location = New System.Drawing.Point(5, 686)
        Me.gbx_7df_9.Name = "gbx_7df_9"
        Me.gbx_7df_9.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_9.TabIndex = 41
        Me.gbx_7df_9.TabStop = False
        Me.gbx_7df_9.Text = "GroupBox9"
        '
        'lbl_7df_rh_9
        '
        Me.lbl_7df_rh_9.AutoSize = True
        Me.lbl_7df_rh_9.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_9.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_9.Location = New System.Drawing.Point(13, 50)
        Me.lbl_7df_rh_9.Name = "lbl_7df_rh_9"
        Me.lbl_7df_rh_9.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_9.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_9.TabIndex = 5
        Me.lbl_7df_rh_9.Text = "相對濕度：75 - 95 %"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(116, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(26, 18)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "°C"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(60, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 27)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "-"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day9
        '
        Me.lbl_max_day9.AutoSize = True
        Me.lbl_max_day9.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day9.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day9.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day9.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day9.Name = "lbl_max_day9"
        Me.lbl_max_day9.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day9.TabIndex = 10
        Me.lbl_max_day9.Text = "30"
        '
        'lbl_min_day9
        '
        Me.lbl_min_day9.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day9.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day9.Location = New System.Drawing.Point(6, 17)
        Me.lbl_min_day9.Name = "lbl_min_day9"
        Me.lbl_min_day9.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day9.TabIndex = 9
        Me.lbl_min_day9.Text = "27"
        Me.lbl_min_day9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_9
        '
        Me.pbx_7df_icon_9.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_9.Location = New System.Drawing.Point(155, 15)
        Me.pbx_7df_icon_9.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_9.Name = "pbx_7df_icon_9"
        Me.pbx_7df_icon_9.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_9.TabIndex = 7
        Me.pbx_7df_icon_9.TabStop = False
        '
        'gbx_7df_8
        '
        Me.gbx_7df_8.BackColor = System.Drawing.Color.Transparent
        Me.gbx_7df_8.BackgroundImage = My.Resources.Resources.gov_pic50
        Me.gbx_7df_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gbx_7df_8.Controls.Add(Me.lbl_7df_rh_8)
        Me.gbx_7df_8.Controls.Add(Me.Label16)
        Me.gbx_7df_8.Controls.Add(Me.Label17)
        Me.gbx_7df_8.Controls.Add(Me.lbl_max_day8)
        Me.gbx_7df_8.Controls.Add(Me.lbl_min_day8)
        Me.gbx_7df_8.Controls.Add(Me.pbx_7df_icon_8)
        Me.gbx_7df_8.Location = New System.Drawing.Point(5, 608)
        Me.gbx_7df_8.Name = "gbx_7df_8"
        Me.gbx_7df_8.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_8.TabIndex = 35
        Me.gbx_7df_8.TabStop = False
        Me.gbx_7df_8.Text = "GroupBox8"
        '
        'lbl_7df_rh_8
        '
        Me.lbl_7df_rh_8.AutoSize = True
        Me.lbl_7df_rh_8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_8.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_8.Location = New System.Drawing.Point(13, 50)
        Me.lbl_7df_rh_8.Name = "lbl_7df_rh_8"
        Me.lbl_7df_rh_8.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_8.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_8.TabIndex = 5
        Me.lbl_7df_rh_8.Text = "相對濕度：75 - 95 %"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(116, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 18)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "°C"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(60, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 27)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "-"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day8
        '
        Me.lbl_max_day8.AutoSize = True
        Me.lbl_max_day8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day8.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day8.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day8.Name = "lbl_max_day8"
        Me.lbl_max_day8.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day8.TabIndex = 10
        Me.lbl_max_day8.Text = "30"
        '
        'lbl_min_day8
        '
        Me.lbl_min_day8.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day8.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day8.Location = New System.Drawing.Point(6, 17)
        Me.lbl_min_day8.Name = "lbl_min_day8"
        Me.lbl_min_day8.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day8.TabIndex = 9
        Me.lbl_min_day8.Text = "27"
        Me.lbl_min_day8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_8
        '
        Me.pbx_7df_icon_8.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_8.Location = New System.Drawing.Point(155, 15)
        Me.pbx_7df_icon_8.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_8.Name = "pbx_7df_icon_8"
        Me.pbx_7df_icon_8.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_8.TabIndex = 7
        Me.pbx_7df_icon_8.TabStop = False
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(165, 46)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 40
        Me.pbx_sendback.TabStop = False
        '
        'lbl_last_update_time
        '
        Me.lbl_last_update_time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_last_update_time.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_last_update_time.Location = New System.Drawing.Point(0, 764)
        Me.lbl_last_update_time.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_last_update_time.Name = "lbl_last_update_time"
        Me.lbl_last_update_time.Size = New System.Drawing.Size(221, 15)
        Me.lbl_last_update_time.TabIndex = 29
        '
        'pbx_pin
        '
        Me.pbx_pin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(191, 46)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 29
        Me.pbx_pin.TabStop = False
        '
        'gbx_7df_7
        '
        Me.gbx_7df_7.BackColor = System.Drawing.Color.Transparent
        Me.gbx_7df_7.BackgroundImage = My.Resources.Resources.gov_pic50
        Me.gbx_7df_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gbx_7df_7.Controls.Add(Me.lbl_7df_rh_7)
        Me.gbx_7df_7.Controls.Add(Me.Label14)
        Me.gbx_7df_7.Controls.Add(Me.Label7)
        Me.gbx_7df_7.Controls.Add(Me.lbl_max_day7)
        Me.gbx_7df_7.Controls.Add(Me.lbl_min_day7)
        Me.gbx_7df_7.Controls.Add(Me.pbx_7df_icon_7)
        Me.gbx_7df_7.Location = New System.Drawing.Point(2, 530)
        Me.gbx_7df_7.Name = "gbx_7df_7"
        Me.gbx_7df_7.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_7.TabIndex = 34
        Me.gbx_7df_7.TabStop = False
        Me.gbx_7df_7.Text = "GroupBox7"
        '
        'lbl_7df_rh_7
        '
        Me.lbl_7df_rh_7.AutoSize = True
        Me.lbl_7df_rh_7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_7.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_7.Location = New System.Drawing.Point(13, 50)
        Me.lbl_7df_rh_7.Name = "lbl_7df_rh_7"
        Me.lbl_7df_rh_7.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_7.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_7.TabIndex = 5
        Me.lbl_7df_rh_7.Text = "相對濕度：75 - 95 %"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(116, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 18)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "°C"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(60, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 27)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "-"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day7
        '
        Me.lbl_max_day7.AutoSize = True
        Me.lbl_max_day7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day7.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day7.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day7.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day7.Name = "lbl_max_day7"
        Me.lbl_max_day7.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day7.TabIndex = 10
        Me.lbl_max_day7.Text = "30"
        '
        'lbl_min_day7
        '
        Me.lbl_min_day7.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day7.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day7.Location = New System.Drawing.Point(6, 17)
        Me.lbl_min_day7.Name = "lbl_min_day7"
        Me.lbl_min_day7.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day7.TabIndex = 9
        Me.lbl_min_day7.Text = "27"
        Me.lbl_min_day7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_7
        '
        Me.pbx_7df_icon_7.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_7.Location = New System.Drawing.Point(155, 15)
        Me.pbx_7df_icon_7.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_7.Name = "pbx_7df_icon_7"
        Me.pbx_7df_icon_7.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_7.TabIndex = 7
        Me.pbx_7df_icon_7.TabStop = False
        '
        'gbx_7df_6
        '
        Me.gbx_7df_6.Controls.Add(Me.lbl_7df_rh_6)
        Me.gbx_7df_6.Controls.Add(Me.Label13)
        Me.gbx_7df_6.Controls.Add(Me.Label6)
        Me.gbx_7df_6.Controls.Add(Me.lbl_max_day6)
        Me.gbx_7df_6.Controls.Add(Me.lbl_min_day6)
        Me.gbx_7df_6.Controls.Add(Me.pbx_7df_icon_6)
        Me.gbx_7df_6.Location = New System.Drawing.Point(2, 452)
        Me.gbx_7df_6.Name = "gbx_7df_6"
        Me.gbx_7df_6.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_6.TabIndex = 33
        Me.gbx_7df_6.TabStop = False
        Me.gbx_7df_6.Text = "GroupBox6"
        '
        'lbl_7df_rh_6
        '
        Me.lbl_7df_rh_6.AutoSize = True
        Me.lbl_7df_rh_6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_6.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_6.Location = New System.Drawing.Point(14, 50)
        Me.lbl_7df_rh_6.Name = "lbl_7df_rh_6"
        Me.lbl_7df_rh_6.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_6.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_6.TabIndex = 5
        Me.lbl_7df_rh_6.Text = "相對濕度：75 - 90 %"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(117, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 18)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "°C"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(61, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 27)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "-"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day6
        '
        Me.lbl_max_day6.AutoSize = True
        Me.lbl_max_day6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day6.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day6.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day6.Name = "lbl_max_day6"
        Me.lbl_max_day6.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day6.TabIndex = 10
        Me.lbl_max_day6.Text = "30"
        '
        'lbl_min_day6
        '
        Me.lbl_min_day6.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day6.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day6.Location = New System.Drawing.Point(6, 17)
        Me.lbl_min_day6.Name = "lbl_min_day6"
        Me.lbl_min_day6.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day6.TabIndex = 9
        Me.lbl_min_day6.Text = "27"
        Me.lbl_min_day6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_6
        '
        Me.pbx_7df_icon_6.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_6.Location = New System.Drawing.Point(155, 15)
        Me.pbx_7df_icon_6.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_6.Name = "pbx_7df_icon_6"
        Me.pbx_7df_icon_6.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_6.TabIndex = 7
        Me.pbx_7df_icon_6.TabStop = False
        '
        'gbx_7df_5
        '
        Me.gbx_7df_5.Controls.Add(Me.lbl_7df_rh_5)
        Me.gbx_7df_5.Controls.Add(Me.Label12)
        Me.gbx_7df_5.Controls.Add(Me.Label5)
        Me.gbx_7df_5.Controls.Add(Me.lbl_max_day5)
        Me.gbx_7df_5.Controls.Add(Me.lbl_min_day5)
        Me.gbx_7df_5.Controls.Add(Me.pbx_7df_icon_5)
        Me.gbx_7df_5.Location = New System.Drawing.Point(2, 374)
        Me.gbx_7df_5.Name = "gbx_7df_5"
        Me.gbx_7df_5.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_5.TabIndex = 33
        Me.gbx_7df_5.TabStop = False
        Me.gbx_7df_5.Text = "GroupBox5"
        '
        'lbl_7df_rh_5
        '
        Me.lbl_7df_rh_5.AutoSize = True
        Me.lbl_7df_rh_5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_5.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_5.Location = New System.Drawing.Point(13, 43)
        Me.lbl_7df_rh_5.Name = "lbl_7df_rh_5"
        Me.lbl_7df_rh_5.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_5.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_5.TabIndex = 5
        Me.lbl_7df_rh_5.Text = "相對濕度：75 - 95 %"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(117, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 18)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "°C"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(60, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(20, 27)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "-"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day5
        '
        Me.lbl_max_day5.AutoSize = True
        Me.lbl_max_day5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day5.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day5.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day5.Name = "lbl_max_day5"
        Me.lbl_max_day5.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day5.TabIndex = 10
        Me.lbl_max_day5.Text = "30"
        '
        'lbl_min_day5
        '
        Me.lbl_min_day5.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day5.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day5.Location = New System.Drawing.Point(6, 16)
        Me.lbl_min_day5.Name = "lbl_min_day5"
        Me.lbl_min_day5.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day5.TabIndex = 9
        Me.lbl_min_day5.Text = "27"
        Me.lbl_min_day5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_5
        '
        Me.pbx_7df_icon_5.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_5.Location = New System.Drawing.Point(155, 16)
        Me.pbx_7df_icon_5.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_5.Name = "pbx_7df_icon_5"
        Me.pbx_7df_icon_5.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_5.TabIndex = 7
        Me.pbx_7df_icon_5.TabStop = False
        '
        'gbx_7df_4
        '
        Me.gbx_7df_4.Controls.Add(Me.lbl_7df_rh_4)
        Me.gbx_7df_4.Controls.Add(Me.Label11)
        Me.gbx_7df_4.Controls.Add(Me.Label4)
        Me.gbx_7df_4.Controls.Add(Me.lbl_max_day4)
        Me.gbx_7df_4.Controls.Add(Me.lbl_min_day4)
        Me.gbx_7df_4.Controls.Add(Me.pbx_7df_icon_4)
        Me.gbx_7df_4.Location = New System.Drawing.Point(2, 296)
        Me.gbx_7df_4.Name = "gbx_7df_4"
        Me.gbx_7df_4.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_4.TabIndex = 33
        Me.gbx_7df_4.TabStop = False
        Me.gbx_7df_4.Text = "GroupBox4"
        '
        'lbl_7df_rh_4
        '
        Me.lbl_7df_rh_4.AutoSize = True
        Me.lbl_7df_rh_4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_4.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_4.Location = New System.Drawing.Point(26, 44)
        Me.lbl_7df_rh_4.Name = "lbl_7df_rh_4"
        Me.lbl_7df_rh_4.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_4.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_4.TabIndex = 5
        Me.lbl_7df_rh_4.Text = "相對濕度：75 - 90 %"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(117, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 18)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "°C"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(60, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 27)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "-"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day4
        '
        Me.lbl_max_day4.AutoSize = True
        Me.lbl_max_day4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day4.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day4.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day4.Name = "lbl_max_day4"
        Me.lbl_max_day4.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day4.TabIndex = 10
        Me.lbl_max_day4.Text = "30"
        '
        'lbl_min_day4
        '
        Me.lbl_min_day4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day4.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day4.Location = New System.Drawing.Point(6, 18)
        Me.lbl_min_day4.Name = "lbl_min_day4"
        Me.lbl_min_day4.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day4.TabIndex = 9
        Me.lbl_min_day4.Text = "27"
        Me.lbl_min_day4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_4
        '
        Me.pbx_7df_icon_4.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_4.Location = New System.Drawing.Point(161, 11)
        Me.pbx_7df_icon_4.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_4.Name = "pbx_7df_icon_4"
        Me.pbx_7df_icon_4.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_4.TabIndex = 7
        Me.pbx_7df_icon_4.TabStop = False
        '
        'gbx_7df_3
        '
        Me.gbx_7df_3.Controls.Add(Me.lbl_7df_rh_3)
        Me.gbx_7df_3.Controls.Add(Me.Label10)
        Me.gbx_7df_3.Controls.Add(Me.Label3)
        Me.gbx_7df_3.Controls.Add(Me.lbl_max_day3)
        Me.gbx_7df_3.Controls.Add(Me.lbl_min_day3)
        Me.gbx_7df_3.Controls.Add(Me.pbx_7df_icon_3)
        Me.gbx_7df_3.Location = New System.Drawing.Point(2, 218)
        Me.gbx_7df_3.Name = "gbx_7df_3"
        Me.gbx_7df_3.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_3.TabIndex = 32
        Me.gbx_7df_3.TabStop = False
        Me.gbx_7df_3.Text = "GroupBox3"
        '
        'lbl_7df_rh_3
        '
        Me.lbl_7df_rh_3.AutoSize = True
        Me.lbl_7df_rh_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_3.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_3.Location = New System.Drawing.Point(13, 50)
        Me.lbl_7df_rh_3.Name = "lbl_7df_rh_3"
        Me.lbl_7df_rh_3.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_3.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_3.TabIndex = 5
        Me.lbl_7df_rh_3.Text = "相對濕度：65 - 85 %"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(117, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 18)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "°C"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(60, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 27)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "-"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day3
        '
        Me.lbl_max_day3.AutoSize = True
        Me.lbl_max_day3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day3.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day3.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day3.Name = "lbl_max_day3"
        Me.lbl_max_day3.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day3.TabIndex = 10
        Me.lbl_max_day3.Text = "30"
        '
        'lbl_min_day3
        '
        Me.lbl_min_day3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day3.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day3.Location = New System.Drawing.Point(6, 18)
        Me.lbl_min_day3.Name = "lbl_min_day3"
        Me.lbl_min_day3.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day3.TabIndex = 9
        Me.lbl_min_day3.Text = "27"
        Me.lbl_min_day3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_3
        '
        Me.pbx_7df_icon_3.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_3.Location = New System.Drawing.Point(161, 16)
        Me.pbx_7df_icon_3.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_3.Name = "pbx_7df_icon_3"
        Me.pbx_7df_icon_3.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_3.TabIndex = 7
        Me.pbx_7df_icon_3.TabStop = False
        '
        'gbx_7df_2
        '
        Me.gbx_7df_2.BackgroundImage = My.Resources.Resources.bg1
        Me.gbx_7df_2.Controls.Add(Me.lbl_7df_rh_2)
        Me.gbx_7df_2.Controls.Add(Me.Label9)
        Me.gbx_7df_2.Controls.Add(Me.Label2)
        Me.gbx_7df_2.Controls.Add(Me.lbl_max_day2)
        Me.gbx_7df_2.Controls.Add(Me.lbl_min_day2)
        Me.gbx_7df_2.Controls.Add(Me.pbx_7df_icon_2)
        Me.gbx_7df_2.Location = New System.Drawing.Point(2, 140)
        Me.gbx_7df_2.Name = "gbx_7df_2"
        Me.gbx_7df_2.Size = New System.Drawing.Size(211, 72)
        Me.gbx_7df_2.TabIndex = 31
        Me.gbx_7df_2.TabStop = False
        Me.gbx_7df_2.Text = "GroupBox2"
        '
        'lbl_7df_rh_2
        '
        Me.lbl_7df_rh_2.AutoSize = True
        Me.lbl_7df_rh_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_2.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_2.Location = New System.Drawing.Point(13, 46)
        Me.lbl_7df_rh_2.Name = "lbl_7df_rh_2"
        Me.lbl_7df_rh_2.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_2.Size = New System.Drawing.Size(149, 18)
        Me.lbl_7df_rh_2.TabIndex = 5
        Me.lbl_7df_rh_2.Text = "相對濕度：65 - 80 %"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(117, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 18)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "°C"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(60, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 27)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "-"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day2
        '
        Me.lbl_max_day2.AutoSize = True
        Me.lbl_max_day2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day2.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day2.Location = New System.Drawing.Point(82, 23)
        Me.lbl_max_day2.Name = "lbl_max_day2"
        Me.lbl_max_day2.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day2.TabIndex = 10
        Me.lbl_max_day2.Text = "30"
        '
        'lbl_min_day2
        '
        Me.lbl_min_day2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_min_day2.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day2.Location = New System.Drawing.Point(6, 18)
        Me.lbl_min_day2.Name = "lbl_min_day2"
        Me.lbl_min_day2.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day2.TabIndex = 9
        Me.lbl_min_day2.Text = "27"
        Me.lbl_min_day2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_2
        '
        Me.pbx_7df_icon_2.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_2.Location = New System.Drawing.Point(164, 20)
        Me.pbx_7df_icon_2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_2.Name = "pbx_7df_icon_2"
        Me.pbx_7df_icon_2.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_2.TabIndex = 7
        Me.pbx_7df_icon_2.TabStop = False
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = My.Resources.Resources.dorteto_logo2
        Me.pbx_logo.Location = New System.Drawing.Point(10, 6)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(205, 50)
        Me.pbx_logo.TabIndex = 0
        Me.pbx_logo.TabStop = False
        '
        'gbx_7df_1
        '
        Me.gbx_7df_1.BackColor = System.Drawing.Color.Transparent
        Me.gbx_7df_1.BackgroundImage = My.Resources.Resources.bg1
        Me.gbx_7df_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbx_7df_1.Controls.Add(Me.Label1)
        Me.gbx_7df_1.Controls.Add(Me.lbl_max_day1)
        Me.gbx_7df_1.Controls.Add(Me.Label8)
        Me.gbx_7df_1.Controls.Add(Me.lbl_7df_rh_1)
        Me.gbx_7df_1.Controls.Add(Me.lbl_min_day1)
        Me.gbx_7df_1.Controls.Add(Me.pbx_7df_icon_1)
        Me.gbx_7df_1.Location = New System.Drawing.Point(2, 74)
        Me.gbx_7df_1.Name = "gbx_7df_1"
        Me.gbx_7df_1.Size = New System.Drawing.Size(211, 60)
        Me.gbx_7df_1.TabIndex = 30
        Me.gbx_7df_1.TabStop = False
        Me.gbx_7df_1.Text = "GroupBox1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(60, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 27)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "-"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_max_day1
        '
        Me.lbl_max_day1.AutoSize = True
        Me.lbl_max_day1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_max_day1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max_day1.ForeColor = System.Drawing.Color.Crimson
        Me.lbl_max_day1.Location = New System.Drawing.Point(72, 12)
        Me.lbl_max_day1.Name = "lbl_max_day1"
        Me.lbl_max_day1.Size = New System.Drawing.Size(38, 27)
        Me.lbl_max_day1.TabIndex = 9
        Me.lbl_max_day1.Text = "30"
        Me.lbl_max_day1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(103, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 18)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "°C"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_7df_rh_1
        '
        Me.lbl_7df_rh_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7df_rh_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7df_rh_1.ForeColor = System.Drawing.Color.Black
        Me.lbl_7df_rh_1.Location = New System.Drawing.Point(62, 39)
        Me.lbl_7df_rh_1.Name = "lbl_7df_rh_1"
        Me.lbl_7df_rh_1.Padding = New System.Windows.Forms.Padding(1)
        Me.lbl_7df_rh_1.Size = New System.Drawing.Size(64, 18)
        Me.lbl_7df_rh_1.TabIndex = 5
        Me.lbl_7df_rh_1.Text = "75 - 95 %"
        '
        'lbl_min_day1
        '
        Me.lbl_min_day1.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min_day1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbl_min_day1.Location = New System.Drawing.Point(6, 14)
        Me.lbl_min_day1.Name = "lbl_min_day1"
        Me.lbl_min_day1.Size = New System.Drawing.Size(70, 49)
        Me.lbl_min_day1.TabIndex = 8
        Me.lbl_min_day1.Text = "27"
        Me.lbl_min_day1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pbx_7df_icon_1
        '
        Me.pbx_7df_icon_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_7df_icon_1.BackColor = System.Drawing.Color.Transparent
        Me.pbx_7df_icon_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_1.Location = New System.Drawing.Point(161, 14)
        Me.pbx_7df_icon_1.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_1.Name = "pbx_7df_icon_1"
        Me.pbx_7df_icon_1.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_1.TabIndex = 7
        Me.pbx_7df_icon_1.TabStop = False
        '
        'lbl_seven_days_forecast
        '
        Me.lbl_seven_days_forecast.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_seven_days_forecast.AutoSize = True
        Me.lbl_seven_days_forecast.BackColor = System.Drawing.Color.Transparent
        Me.lbl_seven_days_forecast.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_seven_days_forecast.ForeColor = System.Drawing.Color.Black
        Me.lbl_seven_days_forecast.Location = New System.Drawing.Point(37, 56)
        Me.lbl_seven_days_forecast.Name = "lbl_seven_days_forecast"
        Me.lbl_seven_days_forecast.Size = New System.Drawing.Size(79, 14)
        Me.lbl_seven_days_forecast.TabIndex = 1
        Me.lbl_seven_days_forecast.Text = "七天天氣預報"
        Me.lbl_seven_days_forecast.Visible = False
        '
        'SevenDaysForecast_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.BackgroundImage = My.Resources.Resources.roundpanel_tall
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(230, 815)
        Me.Controls.Add(Me.main_panel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SevenDaysForecast_ToolTip_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.LightGray
        Me.main_panel.ResumeLayout(False)
        Me.main_panel.PerformLayout()
        Me.gbx_7df_9.ResumeLayout(False)
        Me.gbx_7df_9.PerformLayout()
        CType(Me.pbx_7df_icon_9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_8.ResumeLayout(False)
        Me.gbx_7df_8.PerformLayout()
        CType(Me.pbx_7df_icon_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_7.ResumeLayout(False)
        Me.gbx_7df_7.PerformLayout()
        CType(Me.pbx_7df_icon_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_6.ResumeLayout(False)
        Me.gbx_7df_6.PerformLayout()
        CType(Me.pbx_7df_icon_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_5.ResumeLayout(False)
        Me.gbx_7df_5.PerformLayout()
        CType(Me.pbx_7df_icon_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_4.ResumeLayout(False)
        Me.gbx_7df_4.PerformLayout()
        CType(Me.pbx_7df_icon_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_3.ResumeLayout(False)
        Me.gbx_7df_3.PerformLayout()
        CType(Me.pbx_7df_icon_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_2.ResumeLayout(False)
        Me.gbx_7df_2.PerformLayout()
        CType(Me.pbx_7df_icon_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_7df_1.ResumeLayout(False)
        Me.gbx_7df_1.PerformLayout()
        CType(Me.pbx_7df_icon_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_last_update_time As System.Windows.Forms.Label
    Friend WithEvents main_panel As System.Windows.Forms.Panel
    Friend WithEvents gbx_7df_7 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day7 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day7 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_7 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day6 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day6 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_6 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_5 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day5 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day5 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_5 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day4 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day4 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_4 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day3 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day3 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_3 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day2 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day2 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_2 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_7df_rh_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day1 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_seven_days_forecast As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_9 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_9 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day9 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day9 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_9 As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_7df_8 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_7df_rh_8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_day8 As System.Windows.Forms.Label
    Friend WithEvents lbl_min_day8 As System.Windows.Forms.Label
    Friend WithEvents pbx_7df_icon_8 As System.Windows.Forms.PictureBox
End Class
