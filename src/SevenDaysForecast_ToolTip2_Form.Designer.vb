<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SevenDaysForecast_ToolTip2_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SevenDaysForecast_ToolTip2_Form))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.pnl_day_9 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_9 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_9 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_8 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_8 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_8 = New System.Windows.Forms.PictureBox()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.gbx_gen_sit = New System.Windows.Forms.GroupBox()
        Me.txt_gen_sit = New System.Windows.Forms.TextBox()
        Me.btn_option2 = New System.Windows.Forms.Button()
        Me.btn_option1 = New System.Windows.Forms.Button()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.lbl_last_update_time = New System.Windows.Forms.Label()
        Me.pnl_day_7 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_7 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_7 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_6 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_6 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_6 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_5 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_5 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_5 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_4 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_4 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_4 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_3 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_3 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_3 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_2 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_2 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_2 = New System.Windows.Forms.PictureBox()
        Me.pnl_day_1 = New System.Windows.Forms.Panel()
        Me.txt_7df_desc_1 = New System.Windows.Forms.TextBox()
        Me.pbx_7df_icon_1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_seven_days_forecast = New System.Windows.Forms.Label()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.chart_weather = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.pnl_content.SuspendLayout()
        Me.pnl_day_9.SuspendLayout()
        CType(Me.pbx_7df_icon_9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_8.SuspendLayout()
        CType(Me.pbx_7df_icon_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_gen_sit.SuspendLayout()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_7.SuspendLayout()
        CType(Me.pbx_7df_icon_7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_6.SuspendLayout()
        CType(Me.pbx_7df_icon_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_5.SuspendLayout()
        CType(Me.pbx_7df_icon_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_4.SuspendLayout()
        CType(Me.pbx_7df_icon_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_3.SuspendLayout()
        CType(Me.pbx_7df_icon_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_2.SuspendLayout()
        CType(Me.pbx_7df_icon_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_day_1.SuspendLayout()
        CType(Me.pbx_7df_icon_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart_weather, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.Transparent
        Me.pnl_content.BackgroundImage = My.Resources.Resources.roundpanel_wide
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pnl_day_9)
        Me.pnl_content.Controls.Add(Me.pnl_day_8)
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.gbx_gen_sit)
        Me.pnl_content.Controls.Add(Me.btn_option2)
        Me.pnl_content.Controls.Add(Me.btn_option1)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.lbl_last_update_time)
        Me.pnl_content.Controls.Add(Me.pnl_day_7)
        Me.pnl_content.Controls.Add(Me.pnl_day_6)
        Me.pnl_content.Controls.Add(Me.pnl_day_5)
        Me.pnl_content.Controls.Add(Me.pnl_day_4)
        Me.pnl_content.Controls.Add(Me.pnl_day_3)
        Me.pnl_content.Controls.Add(Me.pnl_day_2)
        Me.pnl_content.Controls.Add(Me.pnl_day_1)
        Me.pnl_content.Controls.Add(Me.Panel1)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Controls.Add(Me.chart_weather)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(863, 590)
        Me.pnl_content.TabIndex = 1
        '
        'pnl_day_9
        '
        Me.pnl_day_9.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_day_9.Controls.Add(Me.txt_7df_desc_9)
        Me.pnl_day_9.Controls.Add(Me.pbx_7df_icon_9)
        Me.pnl_day_9.Location = New System.Drawing.Point(683, 431)
        Me.pnl_day_9.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_9.Name = "pnl_day_9"
        Me.pnl_day_9.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_9.TabIndex = 43
        '
        'txt_7df_desc_9
        '
        Me.txt_7df_desc_9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_9.BackColor = System.Drawing.Color.AliceBlue
        Me.txt_7df_desc_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_9.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_9.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_9.Multiline = True
        Me.txt_7df_desc_9.Name = "txt_7df_desc_9"
        Me.txt_7df_desc_9.ReadOnly = True
        Me.txt_7df_desc_9.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_9.TabIndex = 20
        Me.txt_7df_desc_9.Text = "短暫時間有陽光。東 至 東 北 風 3 至 4 級 。"
        '
        'pbx_7df_icon_9
        '
        Me.pbx_7df_icon_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_9.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_9.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_9.Name = "pbx_7df_icon_9"
        Me.pbx_7df_icon_9.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_9.TabIndex = 10
        Me.pbx_7df_icon_9.TabStop = False
        '
        'pnl_day_8
        '
        Me.pnl_day_8.Controls.Add(Me.txt_7df_desc_8)
        Me.pnl_day_8.Controls.Add(Me.pbx_7df_icon_8)
        Me.pnl_day_8.Location = New System.Drawing.Point(603, 431)
        Me.pnl_day_8.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_8.Name = "pnl_day_8"
        Me.pnl_day_8.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_8.TabIndex = 42
        '
        'txt_7df_desc_8
        '
        Me.txt_7df_desc_8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_8.BackColor = System.Drawing.Color.White
        Me.txt_7df_desc_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_8.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_8.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_8.Multiline = True
        Me.txt_7df_desc_8.Name = "txt_7df_desc_8"
        Me.txt_7df_desc_8.ReadOnly = True
        Me.txt_7df_desc_8.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_8.TabIndex = 20
        Me.txt_7df_desc_8.Text = "大致多雲，有一兩陣雨。東 至 東 南 風 3 級 。"
        '
        'pbx_7df_icon_8
        '
        Me.pbx_7df_icon_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_8.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_8.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_8.Name = "pbx_7df_icon_8"
        Me.pbx_7df_icon_8.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_8.TabIndex = 10
        Me.pbx_7df_icon_8.TabStop = False
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(797, 7)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 41
        Me.pbx_sendback.TabStop = False
        '
        'gbx_gen_sit
        '
        Me.gbx_gen_sit.BackColor = System.Drawing.Color.White
        Me.gbx_gen_sit.Controls.Add(Me.txt_gen_sit)
        Me.gbx_gen_sit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbx_gen_sit.Location = New System.Drawing.Point(12, 77)
        Me.gbx_gen_sit.Name = "gbx_gen_sit"
        Me.gbx_gen_sit.Size = New System.Drawing.Size(848, 90)
        Me.gbx_gen_sit.TabIndex = 34
        Me.gbx_gen_sit.TabStop = False
        Me.gbx_gen_sit.Text = "天氣概況:"
        '
        'txt_gen_sit
        '
        Me.txt_gen_sit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_gen_sit.BackColor = System.Drawing.Color.White
        Me.txt_gen_sit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_gen_sit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_gen_sit.Location = New System.Drawing.Point(7, 21)
        Me.txt_gen_sit.Multiline = True
        Me.txt_gen_sit.Name = "txt_gen_sit"
        Me.txt_gen_sit.ReadOnly = True
        Me.txt_gen_sit.Size = New System.Drawing.Size(778, 60)
        Me.txt_gen_sit.TabIndex = 25
        Me.txt_gen_sit.Text = "" & Global.Microsoft.VisualBasic.ChrW(10) & "現時影響華南的東北季候風會在明日緩和。一股溫暖潮濕的東南氣流會在未來一兩日逐漸" & _
    "影響沿岸地區。預料一股強烈東北季候風會在星期五抵達廣東，並為該區帶來顯著較涼的天氣。"
        '
        'btn_option2
        '
        Me.btn_option2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_option2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_option2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_option2.Image = My.Resources.Resources.wind_btn
        Me.btn_option2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_option2.Location = New System.Drawing.Point(546, 194)
        Me.btn_option2.Name = "btn_option2"
        Me.btn_option2.Size = New System.Drawing.Size(80, 23)
        Me.btn_option2.TabIndex = 33
        Me.btn_option2.Text = "風"
        Me.btn_option2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_option2.UseVisualStyleBackColor = False
        '
        'btn_option1
        '
        Me.btn_option1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_option1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn_option1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_option1.Image = CType(resources.GetObject("btn_option1.Image"), System.Drawing.Image)
        Me.btn_option1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_option1.Location = New System.Drawing.Point(455, 194)
        Me.btn_option1.Name = "btn_option1"
        Me.btn_option1.Size = New System.Drawing.Size(80, 23)
        Me.btn_option1.TabIndex = 32
        Me.btn_option1.Text = "濕度"
        Me.btn_option1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_option1.UseVisualStyleBackColor = False
        '
        'pbx_pin
        '
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(829, 7)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 30
        Me.pbx_pin.TabStop = False
        '
        'lbl_last_update_time
        '
        Me.lbl_last_update_time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_last_update_time.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_last_update_time.Location = New System.Drawing.Point(363, 610)
        Me.lbl_last_update_time.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_last_update_time.Name = "lbl_last_update_time"
        Me.lbl_last_update_time.Size = New System.Drawing.Size(247, 15)
        Me.lbl_last_update_time.TabIndex = 28
        Me.lbl_last_update_time.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnl_day_7
        '
        Me.pnl_day_7.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_day_7.Controls.Add(Me.txt_7df_desc_7)
        Me.pnl_day_7.Controls.Add(Me.pbx_7df_icon_7)
        Me.pnl_day_7.Location = New System.Drawing.Point(523, 431)
        Me.pnl_day_7.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_7.Name = "pnl_day_7"
        Me.pnl_day_7.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_7.TabIndex = 24
        '
        'txt_7df_desc_7
        '
        Me.txt_7df_desc_7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_7.BackColor = System.Drawing.Color.AliceBlue
        Me.txt_7df_desc_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_7.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_7.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_7.Multiline = True
        Me.txt_7df_desc_7.Name = "txt_7df_desc_7"
        Me.txt_7df_desc_7.ReadOnly = True
        Me.txt_7df_desc_7.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_7.TabIndex = 20
        Me.txt_7df_desc_7.Text = "短暫時間有陽光。東 至 東 北 風 3 至 4 級 。"
        '
        'pbx_7df_icon_7
        '
        Me.pbx_7df_icon_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_7.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_7.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_7.Name = "pbx_7df_icon_7"
        Me.pbx_7df_icon_7.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_7.TabIndex = 10
        Me.pbx_7df_icon_7.TabStop = False
        '
        'pnl_day_6
        '
        Me.pnl_day_6.Controls.Add(Me.txt_7df_desc_6)
        Me.pnl_day_6.Controls.Add(Me.pbx_7df_icon_6)
        Me.pnl_day_6.Location = New System.Drawing.Point(443, 431)
        Me.pnl_day_6.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_6.Name = "pnl_day_6"
        Me.pnl_day_6.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_6.TabIndex = 23
        '
        'txt_7df_desc_6
        '
        Me.txt_7df_desc_6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_6.BackColor = System.Drawing.Color.White
        Me.txt_7df_desc_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_6.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_6.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_6.Multiline = True
        Me.txt_7df_desc_6.Name = "txt_7df_desc_6"
        Me.txt_7df_desc_6.ReadOnly = True
        Me.txt_7df_desc_6.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_6.TabIndex = 20
        Me.txt_7df_desc_6.Text = "大致多雲，有一兩陣雨。東 至 東 南 風 3 級 。"
        '
        'pbx_7df_icon_6
        '
        Me.pbx_7df_icon_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_6.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_6.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_6.Name = "pbx_7df_icon_6"
        Me.pbx_7df_icon_6.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_6.TabIndex = 10
        Me.pbx_7df_icon_6.TabStop = False
        '
        'pnl_day_5
        '
        Me.pnl_day_5.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_day_5.Controls.Add(Me.txt_7df_desc_5)
        Me.pnl_day_5.Controls.Add(Me.pbx_7df_icon_5)
        Me.pnl_day_5.Location = New System.Drawing.Point(363, 431)
        Me.pnl_day_5.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_5.Name = "pnl_day_5"
        Me.pnl_day_5.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_5.TabIndex = 22
        '
        'txt_7df_desc_5
        '
        Me.txt_7df_desc_5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_5.BackColor = System.Drawing.Color.AliceBlue
        Me.txt_7df_desc_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_5.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_5.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_5.Multiline = True
        Me.txt_7df_desc_5.Name = "txt_7df_desc_5"
        Me.txt_7df_desc_5.ReadOnly = True
        Me.txt_7df_desc_5.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_5.TabIndex = 20
        Me.txt_7df_desc_5.Text = "多雲，有幾陣雨。東 風 4 至 5 級 ， 漸 轉 東 南 風 4 級 。"
        '
        'pbx_7df_icon_5
        '
        Me.pbx_7df_icon_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_5.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_5.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_5.Name = "pbx_7df_icon_5"
        Me.pbx_7df_icon_5.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_5.TabIndex = 10
        Me.pbx_7df_icon_5.TabStop = False
        '
        'pnl_day_4
        '
        Me.pnl_day_4.Controls.Add(Me.txt_7df_desc_4)
        Me.pnl_day_4.Controls.Add(Me.pbx_7df_icon_4)
        Me.pnl_day_4.Location = New System.Drawing.Point(283, 431)
        Me.pnl_day_4.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_4.Name = "pnl_day_4"
        Me.pnl_day_4.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_4.TabIndex = 21
        '
        'txt_7df_desc_4
        '
        Me.txt_7df_desc_4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_4.BackColor = System.Drawing.Color.White
        Me.txt_7df_desc_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_4.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_4.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_4.Multiline = True
        Me.txt_7df_desc_4.Name = "txt_7df_desc_4"
        Me.txt_7df_desc_4.ReadOnly = True
        Me.txt_7df_desc_4.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_4.TabIndex = 20
        Me.txt_7df_desc_4.Text = "多雲，有一兩陣雨。東 北 風 4 至 5 級 。"
        '
        'pbx_7df_icon_4
        '
        Me.pbx_7df_icon_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_4.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_4.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_4.Name = "pbx_7df_icon_4"
        Me.pbx_7df_icon_4.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_4.TabIndex = 10
        Me.pbx_7df_icon_4.TabStop = False
        '
        'pnl_day_3
        '
        Me.pnl_day_3.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_day_3.Controls.Add(Me.txt_7df_desc_3)
        Me.pnl_day_3.Controls.Add(Me.pbx_7df_icon_3)
        Me.pnl_day_3.Location = New System.Drawing.Point(203, 431)
        Me.pnl_day_3.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_3.Name = "pnl_day_3"
        Me.pnl_day_3.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_3.TabIndex = 19
        '
        'txt_7df_desc_3
        '
        Me.txt_7df_desc_3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_3.BackColor = System.Drawing.Color.AliceBlue
        Me.txt_7df_desc_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_3.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_3.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_3.Multiline = True
        Me.txt_7df_desc_3.Name = "txt_7df_desc_3"
        Me.txt_7df_desc_3.ReadOnly = True
        Me.txt_7df_desc_3.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_3.TabIndex = 20
        Me.txt_7df_desc_3.Text = "多雲，有幾陣雨。初時能見度頗低。微 風 2 級 ， 後 轉 北 風 5 級 ， 離 岸 間 中" & _
    " 6 級 。"
        '
        'pbx_7df_icon_3
        '
        Me.pbx_7df_icon_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_3.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_3.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_3.Name = "pbx_7df_icon_3"
        Me.pbx_7df_icon_3.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_3.TabIndex = 10
        Me.pbx_7df_icon_3.TabStop = False
        '
        'pnl_day_2
        '
        Me.pnl_day_2.Controls.Add(Me.txt_7df_desc_2)
        Me.pnl_day_2.Controls.Add(Me.pbx_7df_icon_2)
        Me.pnl_day_2.Location = New System.Drawing.Point(123, 431)
        Me.pnl_day_2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_2.Name = "pnl_day_2"
        Me.pnl_day_2.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_2.TabIndex = 18
        '
        'txt_7df_desc_2
        '
        Me.txt_7df_desc_2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_2.BackColor = System.Drawing.Color.White
        Me.txt_7df_desc_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_2.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_2.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_2.Multiline = True
        Me.txt_7df_desc_2.Name = "txt_7df_desc_2"
        Me.txt_7df_desc_2.ReadOnly = True
        Me.txt_7df_desc_2.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_2.TabIndex = 20
        Me.txt_7df_desc_2.Text = "部分時間有陽光。早晚有薄霧。稍後有一兩陣雨。南 至 東 南 風 2 至 3 級 。"
        '
        'pbx_7df_icon_2
        '
        Me.pbx_7df_icon_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_2.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_2.Name = "pbx_7df_icon_2"
        Me.pbx_7df_icon_2.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_2.TabIndex = 10
        Me.pbx_7df_icon_2.TabStop = False
        '
        'pnl_day_1
        '
        Me.pnl_day_1.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_day_1.Controls.Add(Me.txt_7df_desc_1)
        Me.pnl_day_1.Controls.Add(Me.pbx_7df_icon_1)
        Me.pnl_day_1.Location = New System.Drawing.Point(43, 431)
        Me.pnl_day_1.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_day_1.Name = "pnl_day_1"
        Me.pnl_day_1.Size = New System.Drawing.Size(80, 169)
        Me.pnl_day_1.TabIndex = 17
        '
        'txt_7df_desc_1
        '
        Me.txt_7df_desc_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_7df_desc_1.BackColor = System.Drawing.Color.AliceBlue
        Me.txt_7df_desc_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_7df_desc_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_7df_desc_1.Location = New System.Drawing.Point(0, 47)
        Me.txt_7df_desc_1.Margin = New System.Windows.Forms.Padding(0)
        Me.txt_7df_desc_1.Multiline = True
        Me.txt_7df_desc_1.Name = "txt_7df_desc_1"
        Me.txt_7df_desc_1.ReadOnly = True
        Me.txt_7df_desc_1.Size = New System.Drawing.Size(80, 122)
        Me.txt_7df_desc_1.TabIndex = 20
        Me.txt_7df_desc_1.Text = "多雲。初時有一兩陣雨。東 風 4 至 5 級 ， 漸 轉 東 南 風 3 級 。"
        '
        'pbx_7df_icon_1
        '
        Me.pbx_7df_icon_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_7df_icon_1.Location = New System.Drawing.Point(20, 4)
        Me.pbx_7df_icon_1.Margin = New System.Windows.Forms.Padding(2)
        Me.pbx_7df_icon_1.Name = "pbx_7df_icon_1"
        Me.pbx_7df_icon_1.Size = New System.Drawing.Size(40, 40)
        Me.pbx_7df_icon_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_7df_icon_1.TabIndex = 10
        Me.pbx_7df_icon_1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.blue_banner
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lbl_seven_days_forecast)
        Me.Panel1.Location = New System.Drawing.Point(0, 53)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 21)
        Me.Panel1.TabIndex = 2
        '
        'lbl_seven_days_forecast
        '
        Me.lbl_seven_days_forecast.BackColor = System.Drawing.Color.Transparent
        Me.lbl_seven_days_forecast.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_seven_days_forecast.ForeColor = System.Drawing.Color.White
        Me.lbl_seven_days_forecast.Location = New System.Drawing.Point(3, 2)
        Me.lbl_seven_days_forecast.Name = "lbl_seven_days_forecast"
        Me.lbl_seven_days_forecast.Size = New System.Drawing.Size(200, 15)
        Me.lbl_seven_days_forecast.TabIndex = 1
        Me.lbl_seven_days_forecast.Text = "七天天氣預報"
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = CType(resources.GetObject("pbx_logo.Image"), System.Drawing.Image)
        Me.pbx_logo.Location = New System.Drawing.Point(21, 3)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 0
        Me.pbx_logo.TabStop = False
        '
        'chart_weather
        '
        Me.chart_weather.BackColor = System.Drawing.Color.Transparent
        Me.chart_weather.BorderlineColor = System.Drawing.Color.Transparent
        Me.chart_weather.BorderlineWidth = 2
        ChartArea1.AxisX.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.DimGray
        ChartArea1.AxisX.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisX.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MajorTickMark.Enabled = False
        ChartArea1.AxisX.TitleFont = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        ChartArea1.AxisX2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisX2.MajorGrid.Enabled = False
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[True]
        ChartArea1.AxisY.IsLabelAutoFit = False
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.AxisY.LabelStyle.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.LabelStyle.ForeColor = System.Drawing.Color.DimGray
        ChartArea1.AxisY.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisY.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.AxisY.MajorTickMark.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        ChartArea1.AxisY.MajorTickMark.Size = 5.0!
        ChartArea1.AxisY.TitleFont = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChartArea1.AxisY.TitleForeColor = System.Drawing.Color.DimGray
        ChartArea1.AxisY2.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY2.LabelStyle.Format = "0 %"
        ChartArea1.AxisY2.MajorGrid.LineColor = System.Drawing.Color.DarkGray
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.Name = "chart_area"
        Me.chart_weather.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "legend"
        Me.chart_weather.Legends.Add(Legend1)
        Me.chart_weather.Location = New System.Drawing.Point(-28, 208)
        Me.chart_weather.Name = "chart_weather"
        Series1.BorderWidth = 3
        Series1.ChartArea = "chart_area"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Salmon
        Series1.CustomProperties = "LabelStyle=Top"
        Series1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Series1.IsValueShownAsLabel = True
        Series1.LabelBackColor = System.Drawing.Color.Gold
        Series1.LabelBorderColor = System.Drawing.Color.DarkGray
        Series1.LabelForeColor = System.Drawing.Color.DimGray
        Series1.Legend = "legend"
        Series1.LegendText = "High"
        Series1.MarkerSize = 10
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series1.Name = "series_high"
        Series1.ShadowColor = System.Drawing.Color.DarkGray
        Series1.ShadowOffset = 2
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[String]
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Series2.BorderWidth = 3
        Series2.ChartArea = "chart_area"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.CornflowerBlue
        Series2.CustomProperties = "LabelStyle=Bottom"
        Series2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Series2.IsValueShownAsLabel = True
        Series2.LabelBackColor = System.Drawing.Color.AliceBlue
        Series2.LabelBorderColor = System.Drawing.Color.DarkGray
        Series2.LabelForeColor = System.Drawing.Color.DimGray
        Series2.Legend = "legend"
        Series2.LegendText = "Low"
        Series2.MarkerSize = 10
        Series2.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Square
        Series2.Name = "series_low"
        Series2.ShadowColor = System.Drawing.Color.DarkGray
        Series2.ShadowOffset = 2
        Series2.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.[String]
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Int32
        Me.chart_weather.Series.Add(Series1)
        Me.chart_weather.Series.Add(Series2)
        Me.chart_weather.Size = New System.Drawing.Size(890, 220)
        Me.chart_weather.TabIndex = 3
        Title1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Title1.ForeColor = System.Drawing.Color.DimGray
        Title1.Name = "chart_title"
        Me.chart_weather.Titles.Add(Title1)
        '
        'SevenDaysForecast_ToolTip2_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.MintCream
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(863, 590)
        Me.Controls.Add(Me.pnl_content)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SevenDaysForecast_ToolTip2_Form"
        Me.Opacity = 0.95R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.MintCream
        Me.pnl_content.ResumeLayout(False)
        Me.pnl_day_9.ResumeLayout(False)
        Me.pnl_day_9.PerformLayout()
        CType(Me.pbx_7df_icon_9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_8.ResumeLayout(False)
        Me.pnl_day_8.PerformLayout()
        CType(Me.pbx_7df_icon_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_gen_sit.ResumeLayout(False)
        Me.gbx_gen_sit.PerformLayout()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_7.ResumeLayout(False)
        Me.pnl_day_7.PerformLayout()
        CType(Me.pbx_7df_icon_7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_6.ResumeLayout(False)
        Me.pnl_day_6.PerformLayout()
        CType(Me.pbx_7df_icon_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_5.ResumeLayout(False)
        Me.pnl_day_5.PerformLayout()
        CType(Me.pbx_7df_icon_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_4.ResumeLayout(False)
        Me.pnl_day_4.PerformLayout()
        CType(Me.pbx_7df_icon_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_3.ResumeLayout(False)
        Me.pnl_day_3.PerformLayout()
        CType(Me.pbx_7df_icon_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_2.ResumeLayout(False)
        Me.pnl_day_2.PerformLayout()
        CType(Me.pbx_7df_icon_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_day_1.ResumeLayout(False)
        Me.pnl_day_1.PerformLayout()
        CType(Me.pbx_7df_icon_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart_weather, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_seven_days_forecast As System.Windows.Forms.Label
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents chart_weather As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents pbx_7df_icon_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_1 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_1 As System.Windows.Forms.TextBox
    Friend WithEvents pnl_day_4 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_4 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_3 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_3 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_2 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_2 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_7 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_7 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_6 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_6 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_5 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_5 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_5 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_gen_sit As System.Windows.Forms.TextBox
    Friend WithEvents lbl_last_update_time As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents btn_option1 As System.Windows.Forms.Button
    Friend WithEvents btn_option2 As System.Windows.Forms.Button
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents gbx_gen_sit As System.Windows.Forms.GroupBox
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_9 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_9 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_day_8 As System.Windows.Forms.Panel
    Friend WithEvents txt_7df_desc_8 As System.Windows.Forms.TextBox
    Friend WithEvents pbx_7df_icon_8 As System.Windows.Forms.PictureBox
End Class
