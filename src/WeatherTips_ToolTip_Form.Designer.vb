<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WeatherTips_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeatherTips_ToolTip_Form))
        Me.pnl_content = New System.Windows.Forms.Panel
        Me.pbx_sendback = New System.Windows.Forms.PictureBox
        Me.lbl_weather_tips = New System.Windows.Forms.Label
        Me.txt_weather_tips = New System.Windows.Forms.TextBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.pbx_page_1 = New System.Windows.Forms.PictureBox
        Me.pbx_page_2 = New System.Windows.Forms.PictureBox
        Me.pbx_page_3 = New System.Windows.Forms.PictureBox
        Me.pbx_page_4 = New System.Windows.Forms.PictureBox
        Me.pbx_page_5 = New System.Windows.Forms.PictureBox
        Me.pbx_page_6 = New System.Windows.Forms.PictureBox
        Me.pbx_page_7 = New System.Windows.Forms.PictureBox
        Me.pbx_page_8 = New System.Windows.Forms.PictureBox
        Me.pbx_page_9 = New System.Windows.Forms.PictureBox
        Me.pbx_page_10 = New System.Windows.Forms.PictureBox
        Me.flw_type = New System.Windows.Forms.FlowLayoutPanel
        Me.pbx_type_1 = New System.Windows.Forms.PictureBox
        Me.pbx_type_2 = New System.Windows.Forms.PictureBox
        Me.pbx_type_3 = New System.Windows.Forms.PictureBox
        Me.pbx_type_4 = New System.Windows.Forms.PictureBox
        Me.pbx_type_5 = New System.Windows.Forms.PictureBox
        Me.pbx_type_6 = New System.Windows.Forms.PictureBox
        Me.pbx_pin = New System.Windows.Forms.PictureBox
        Me.pbx_logo = New System.Windows.Forms.PictureBox
        Me.pnl_content.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.pbx_page_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_page_10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flw_type.SuspendLayout()
        CType(Me.pbx_type_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_type_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_type_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_type_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_type_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_type_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_content.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.lbl_weather_tips)
        Me.pnl_content.Controls.Add(Me.txt_weather_tips)
        Me.pnl_content.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnl_content.Controls.Add(Me.flw_type)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(300, 400)
        Me.pnl_content.TabIndex = 0
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(240, 10)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 42
        Me.pbx_sendback.TabStop = False
        '
        'lbl_weather_tips
        '
        Me.lbl_weather_tips.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_weather_tips.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_weather_tips.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_weather_tips.ForeColor = System.Drawing.Color.White
        Me.lbl_weather_tips.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_weather_tips.Location = New System.Drawing.Point(3, 59)
        Me.lbl_weather_tips.Name = "lbl_weather_tips"
        Me.lbl_weather_tips.Size = New System.Drawing.Size(119, 25)
        Me.lbl_weather_tips.TabIndex = 1
        Me.lbl_weather_tips.Text = "天氣提示"
        Me.lbl_weather_tips.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_weather_tips
        '
        Me.txt_weather_tips.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txt_weather_tips.BackColor = System.Drawing.Color.White
        Me.txt_weather_tips.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_weather_tips.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_weather_tips.Location = New System.Drawing.Point(3, 77)
        Me.txt_weather_tips.Multiline = True
        Me.txt_weather_tips.Name = "txt_weather_tips"
        Me.txt_weather_tips.ReadOnly = True
        Me.txt_weather_tips.Size = New System.Drawing.Size(292, 220)
        Me.txt_weather_tips.TabIndex = 31
        Me.txt_weather_tips.Text = "Loading"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.BackgroundImage = My.Resources.Resources.bg_trans
        Me.FlowLayoutPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_1)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_2)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_3)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_4)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_5)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_6)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_7)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_8)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_9)
        Me.FlowLayoutPanel1.Controls.Add(Me.pbx_page_10)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 311)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(280, 30)
        Me.FlowLayoutPanel1.TabIndex = 30
        '
        'pbx_page_1
        '
        Me.pbx_page_1.Image = My.Resources.Resources.precauation_p1
        Me.pbx_page_1.Location = New System.Drawing.Point(0, 0)
        Me.pbx_page_1.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_1.Name = "pbx_page_1"
        Me.pbx_page_1.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_1.TabIndex = 20
        Me.pbx_page_1.TabStop = False
        '
        'pbx_page_2
        '
        Me.pbx_page_2.Image = My.Resources.Resources.precauation_p2
        Me.pbx_page_2.Location = New System.Drawing.Point(27, 0)
        Me.pbx_page_2.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_2.Name = "pbx_page_2"
        Me.pbx_page_2.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_2.TabIndex = 21
        Me.pbx_page_2.TabStop = False
        '
        'pbx_page_3
        '
        Me.pbx_page_3.Image = My.Resources.Resources.precauation_p3
        Me.pbx_page_3.Location = New System.Drawing.Point(54, 0)
        Me.pbx_page_3.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_3.Name = "pbx_page_3"
        Me.pbx_page_3.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_3.TabIndex = 22
        Me.pbx_page_3.TabStop = False
        '
        'pbx_page_4
        '
        Me.pbx_page_4.Image = My.Resources.Resources.precauation_p4
        Me.pbx_page_4.Location = New System.Drawing.Point(81, 0)
        Me.pbx_page_4.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_4.Name = "pbx_page_4"
        Me.pbx_page_4.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_4.TabIndex = 23
        Me.pbx_page_4.TabStop = False
        '
        'pbx_page_5
        '
        Me.pbx_page_5.Image = My.Resources.Resources.precauation_p5
        Me.pbx_page_5.Location = New System.Drawing.Point(108, 0)
        Me.pbx_page_5.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_5.Name = "pbx_page_5"
        Me.pbx_page_5.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_5.TabIndex = 24
        Me.pbx_page_5.TabStop = False
        '
        'pbx_page_6
        '
        Me.pbx_page_6.Image = My.Resources.Resources.precauation_p6
        Me.pbx_page_6.Location = New System.Drawing.Point(135, 0)
        Me.pbx_page_6.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_6.Name = "pbx_page_6"
        Me.pbx_page_6.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_6.TabIndex = 25
        Me.pbx_page_6.TabStop = False
        '
        'pbx_page_7
        '
        Me.pbx_page_7.Image = My.Resources.Resources.precauation_p7
        Me.pbx_page_7.Location = New System.Drawing.Point(162, 0)
        Me.pbx_page_7.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_7.Name = "pbx_page_7"
        Me.pbx_page_7.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_7.TabIndex = 26
        Me.pbx_page_7.TabStop = False
        '
        'pbx_page_8
        '
        Me.pbx_page_8.Image = My.Resources.Resources.precauation_p8
        Me.pbx_page_8.Location = New System.Drawing.Point(189, 0)
        Me.pbx_page_8.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_8.Name = "pbx_page_8"
        Me.pbx_page_8.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_8.TabIndex = 27
        Me.pbx_page_8.TabStop = False
        '
        'pbx_page_9
        '
        Me.pbx_page_9.Image = My.Resources.Resources.precauation_p9
        Me.pbx_page_9.Location = New System.Drawing.Point(216, 0)
        Me.pbx_page_9.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_9.Name = "pbx_page_9"
        Me.pbx_page_9.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_9.TabIndex = 28
        Me.pbx_page_9.TabStop = False
        '
        'pbx_page_10
        '
        Me.pbx_page_10.Image = My.Resources.Resources.precauation_p10
        Me.pbx_page_10.Location = New System.Drawing.Point(243, 0)
        Me.pbx_page_10.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.pbx_page_10.Name = "pbx_page_10"
        Me.pbx_page_10.Size = New System.Drawing.Size(25, 25)
        Me.pbx_page_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_page_10.TabIndex = 29
        Me.pbx_page_10.TabStop = False
        '
        'flw_type
        '
        Me.flw_type.BackColor = System.Drawing.Color.Transparent
        Me.flw_type.BackgroundImage = My.Resources.Resources.bg_trans
        Me.flw_type.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.flw_type.Controls.Add(Me.pbx_type_1)
        Me.flw_type.Controls.Add(Me.pbx_type_2)
        Me.flw_type.Controls.Add(Me.pbx_type_3)
        Me.flw_type.Controls.Add(Me.pbx_type_4)
        Me.flw_type.Controls.Add(Me.pbx_type_5)
        Me.flw_type.Controls.Add(Me.pbx_type_6)
        Me.flw_type.ForeColor = System.Drawing.Color.Transparent
        Me.flw_type.Location = New System.Drawing.Point(3, 342)
        Me.flw_type.Name = "flw_type"
        Me.flw_type.Size = New System.Drawing.Size(280, 45)
        Me.flw_type.TabIndex = 29
        '
        'pbx_type_1
        '
        Me.pbx_type_1.Image = My.Resources.Resources.precaution_headline_btn1
        Me.pbx_type_1.Location = New System.Drawing.Point(0, 0)
        Me.pbx_type_1.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_1.Name = "pbx_type_1"
        Me.pbx_type_1.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_1.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_1.TabIndex = 20
        Me.pbx_type_1.TabStop = False
        '
        'pbx_type_2
        '
        Me.pbx_type_2.BackColor = System.Drawing.Color.AliceBlue
        Me.pbx_type_2.Image = My.Resources.Resources.precaution_gensitbtn
        Me.pbx_type_2.Location = New System.Drawing.Point(44, 0)
        Me.pbx_type_2.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_2.Name = "pbx_type_2"
        Me.pbx_type_2.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_2.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_2.TabIndex = 21
        Me.pbx_type_2.TabStop = False
        '
        'pbx_type_3
        '
        Me.pbx_type_3.Location = New System.Drawing.Point(88, 0)
        Me.pbx_type_3.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_3.Name = "pbx_type_3"
        Me.pbx_type_3.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_3.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_3.TabIndex = 22
        Me.pbx_type_3.TabStop = False
        '
        'pbx_type_4
        '
        Me.pbx_type_4.Location = New System.Drawing.Point(132, 0)
        Me.pbx_type_4.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_4.Name = "pbx_type_4"
        Me.pbx_type_4.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_4.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_4.TabIndex = 23
        Me.pbx_type_4.TabStop = False
        '
        'pbx_type_5
        '
        Me.pbx_type_5.Location = New System.Drawing.Point(176, 0)
        Me.pbx_type_5.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_5.Name = "pbx_type_5"
        Me.pbx_type_5.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_5.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_5.TabIndex = 24
        Me.pbx_type_5.TabStop = False
        '
        'pbx_type_6
        '
        Me.pbx_type_6.Location = New System.Drawing.Point(220, 0)
        Me.pbx_type_6.Margin = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pbx_type_6.Name = "pbx_type_6"
        Me.pbx_type_6.Padding = New System.Windows.Forms.Padding(2)
        Me.pbx_type_6.Size = New System.Drawing.Size(40, 40)
        Me.pbx_type_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_type_6.TabIndex = 25
        Me.pbx_type_6.TabStop = False
        '
        'pbx_pin
        '
        Me.pbx_pin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(266, 10)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 28
        Me.pbx_pin.TabStop = False
        '
        'pbx_logo
        '
        Me.pbx_logo.BackColor = System.Drawing.Color.Transparent
        Me.pbx_logo.Image = CType(resources.GetObject("pbx_logo.Image"), System.Drawing.Image)
        Me.pbx_logo.Location = New System.Drawing.Point(17, 3)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 1
        Me.pbx_logo.TabStop = False
        '
        'WeatherTips_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(300, 400)
        Me.Controls.Add(Me.pnl_content)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WeatherTips_ToolTip_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.AliceBlue
        Me.pnl_content.ResumeLayout(False)
        Me.pnl_content.PerformLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.pbx_page_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_page_10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flw_type.ResumeLayout(False)
        CType(Me.pbx_type_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_type_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_type_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_type_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_type_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_type_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents flw_type As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pbx_type_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_type_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_type_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_type_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_type_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_type_6 As System.Windows.Forms.PictureBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pbx_page_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_page_10 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_weather_tips As System.Windows.Forms.TextBox
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents lbl_weather_tips As System.Windows.Forms.Label
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
