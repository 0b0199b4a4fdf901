<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RainFallNowcast_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RainFallNowcast_ToolTip_Form))
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.flp_main = New System.Windows.Forms.FlowLayoutPanel()
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.pnl_icons = New System.Windows.Forms.Panel()
        Me.tbl_icons = New System.Windows.Forms.TableLayoutPanel()
        Me.pbx_rain_1 = New System.Windows.Forms.PictureBox()
        Me.pbx_rain_2 = New System.Windows.Forms.PictureBox()
        Me.pbx_rain_3 = New System.Windows.Forms.PictureBox()
        Me.pbx_rain_4 = New System.Windows.Forms.PictureBox()
        Me.tbl_times = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_time4 = New System.Windows.Forms.Label()
        Me.lbl_time3 = New System.Windows.Forms.Label()
        Me.lbl_time1 = New System.Windows.Forms.Label()
        Me.lbl_time0 = New System.Windows.Forms.Label()
        Me.lbl_time2 = New System.Windows.Forms.Label()
        Me.lbl_legend = New System.Windows.Forms.Label()
        Me.tbl_legends = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_legend_2 = New System.Windows.Forms.Label()
        Me.pbx_legend_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_legend_1 = New System.Windows.Forms.Label()
        Me.pbx_ = New System.Windows.Forms.PictureBox()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.pnl_1 = New System.Windows.Forms.Panel()
        Me.lbl_rainfall_nowcast = New System.Windows.Forms.Label()
        Me.pnl_content.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.flp_main.SuspendLayout()
        Me.pnl_icons.SuspendLayout()
        Me.tbl_icons.SuspendLayout()
        CType(Me.pbx_rain_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_rain_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_rain_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_rain_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbl_times.SuspendLayout()
        Me.tbl_legends.SuspendLayout()
        CType(Me.pbx_legend_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.Transparent
        Me.pnl_content.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.flp_main)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.pnl_1)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(300, 300)
        Me.pnl_content.TabIndex = 2
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(238, 10)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 38
        Me.pbx_sendback.TabStop = False
        '
        'flp_main
        '
        Me.flp_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.flp_main.BackColor = System.Drawing.Color.White
        Me.flp_main.Controls.Add(Me.lbl_location)
        Me.flp_main.Controls.Add(Me.lbl_message)
        Me.flp_main.Controls.Add(Me.pnl_icons)
        Me.flp_main.Controls.Add(Me.tbl_times)
        Me.flp_main.Controls.Add(Me.lbl_legend)
        Me.flp_main.Controls.Add(Me.tbl_legends)
        Me.flp_main.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flp_main.Location = New System.Drawing.Point(0, 75)
        Me.flp_main.Margin = New System.Windows.Forms.Padding(0)
        Me.flp_main.Name = "flp_main"
        Me.flp_main.Size = New System.Drawing.Size(300, 202)
        Me.flp_main.TabIndex = 33
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.BackColor = System.Drawing.Color.Transparent
        Me.lbl_location.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.ForeColor = System.Drawing.Color.Black
        Me.lbl_location.Location = New System.Drawing.Point(1, 1)
        Me.lbl_location.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(74, 17)
        Me.lbl_location.TabIndex = 38
        Me.lbl_location.Text = "位置：xxx"
        Me.lbl_location.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_message.AutoSize = True
        Me.lbl_message.BackColor = System.Drawing.Color.Transparent
        Me.lbl_message.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_message.ForeColor = System.Drawing.Color.Black
        Me.lbl_message.Location = New System.Drawing.Point(0, 29)
        Me.lbl_message.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(300, 17)
        Me.lbl_message.TabIndex = 30
        Me.lbl_message.Text = "你所在的位置雨量輕微或無雨。"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_icons
        '
        Me.pnl_icons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnl_icons.BackColor = System.Drawing.Color.Red
        Me.pnl_icons.Controls.Add(Me.tbl_icons)
        Me.pnl_icons.Location = New System.Drawing.Point(38, 56)
        Me.pnl_icons.Margin = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.pnl_icons.Name = "pnl_icons"
        Me.pnl_icons.Size = New System.Drawing.Size(224, 59)
        Me.pnl_icons.TabIndex = 37
        '
        'tbl_icons
        '
        Me.tbl_icons.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tbl_icons.BackColor = System.Drawing.Color.White
        Me.tbl_icons.ColumnCount = 4
        Me.tbl_icons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_icons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_icons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_icons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_icons.Controls.Add(Me.pbx_rain_1, 0, 0)
        Me.tbl_icons.Controls.Add(Me.pbx_rain_2, 1, 0)
        Me.tbl_icons.Controls.Add(Me.pbx_rain_3, 2, 0)
        Me.tbl_icons.Controls.Add(Me.pbx_rain_4, 3, 0)
        Me.tbl_icons.Location = New System.Drawing.Point(2, 2)
        Me.tbl_icons.Margin = New System.Windows.Forms.Padding(0)
        Me.tbl_icons.Name = "tbl_icons"
        Me.tbl_icons.RowCount = 1
        Me.tbl_icons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_icons.Size = New System.Drawing.Size(220, 55)
        Me.tbl_icons.TabIndex = 33
        '
        'pbx_rain_1
        '
        Me.pbx_rain_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_rain_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rain_1.Image = My.Resources.Resources.rainfall_nowcast_level_1
        Me.pbx_rain_1.Location = New System.Drawing.Point(0, 0)
        Me.pbx_rain_1.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_rain_1.Name = "pbx_rain_1"
        Me.pbx_rain_1.Size = New System.Drawing.Size(55, 55)
        Me.pbx_rain_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_rain_1.TabIndex = 31
        Me.pbx_rain_1.TabStop = False
        '
        'pbx_rain_2
        '
        Me.pbx_rain_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_rain_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rain_2.Image = CType(resources.GetObject("pbx_rain_2.Image"), System.Drawing.Image)
        Me.pbx_rain_2.Location = New System.Drawing.Point(55, 0)
        Me.pbx_rain_2.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_rain_2.Name = "pbx_rain_2"
        Me.pbx_rain_2.Size = New System.Drawing.Size(55, 55)
        Me.pbx_rain_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_rain_2.TabIndex = 31
        Me.pbx_rain_2.TabStop = False
        '
        'pbx_rain_3
        '
        Me.pbx_rain_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_rain_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rain_3.Image = CType(resources.GetObject("pbx_rain_3.Image"), System.Drawing.Image)
        Me.pbx_rain_3.Location = New System.Drawing.Point(110, 0)
        Me.pbx_rain_3.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_rain_3.Name = "pbx_rain_3"
        Me.pbx_rain_3.Size = New System.Drawing.Size(55, 55)
        Me.pbx_rain_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_rain_3.TabIndex = 31
        Me.pbx_rain_3.TabStop = False
        '
        'pbx_rain_4
        '
        Me.pbx_rain_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_rain_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_rain_4.Image = CType(resources.GetObject("pbx_rain_4.Image"), System.Drawing.Image)
        Me.pbx_rain_4.Location = New System.Drawing.Point(165, 0)
        Me.pbx_rain_4.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_rain_4.Name = "pbx_rain_4"
        Me.pbx_rain_4.Size = New System.Drawing.Size(55, 55)
        Me.pbx_rain_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_rain_4.TabIndex = 31
        Me.pbx_rain_4.TabStop = False
        '
        'tbl_times
        '
        Me.tbl_times.ColumnCount = 11
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tbl_times.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tbl_times.Controls.Add(Me.lbl_time4, 9, 0)
        Me.tbl_times.Controls.Add(Me.lbl_time3, 7, 0)
        Me.tbl_times.Controls.Add(Me.lbl_time1, 3, 0)
        Me.tbl_times.Controls.Add(Me.lbl_time0, 1, 0)
        Me.tbl_times.Controls.Add(Me.lbl_time2, 5, 0)
        Me.tbl_times.Location = New System.Drawing.Point(0, 115)
        Me.tbl_times.Margin = New System.Windows.Forms.Padding(0)
        Me.tbl_times.Name = "tbl_times"
        Me.tbl_times.RowCount = 1
        Me.tbl_times.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_times.Size = New System.Drawing.Size(300, 25)
        Me.tbl_times.TabIndex = 34
        '
        'lbl_time4
        '
        Me.lbl_time4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time4.AutoSize = True
        Me.lbl_time4.BackColor = System.Drawing.Color.Transparent
        Me.lbl_time4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time4.ForeColor = System.Drawing.Color.Black
        Me.lbl_time4.Location = New System.Drawing.Point(241, 1)
        Me.lbl_time4.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_time4.Name = "lbl_time4"
        Me.lbl_time4.Size = New System.Drawing.Size(53, 23)
        Me.lbl_time4.TabIndex = 36
        Me.lbl_time4.Text = "+2小時"
        Me.lbl_time4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_time3
        '
        Me.lbl_time3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time3.AutoSize = True
        Me.lbl_time3.BackColor = System.Drawing.Color.Transparent
        Me.lbl_time3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time3.ForeColor = System.Drawing.Color.Black
        Me.lbl_time3.Location = New System.Drawing.Point(182, 1)
        Me.lbl_time3.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_time3.Name = "lbl_time3"
        Me.lbl_time3.Size = New System.Drawing.Size(53, 23)
        Me.lbl_time3.TabIndex = 36
        Me.lbl_time3.Text = "+1½小時"
        Me.lbl_time3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_time1
        '
        Me.lbl_time1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time1.AutoSize = True
        Me.lbl_time1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_time1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time1.ForeColor = System.Drawing.Color.Black
        Me.lbl_time1.Location = New System.Drawing.Point(64, 1)
        Me.lbl_time1.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_time1.Name = "lbl_time1"
        Me.lbl_time1.Size = New System.Drawing.Size(53, 23)
        Me.lbl_time1.TabIndex = 35
        Me.lbl_time1.Text = "+½小時"
        Me.lbl_time1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_time0
        '
        Me.lbl_time0.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time0.AutoSize = True
        Me.lbl_time0.BackColor = System.Drawing.Color.Transparent
        Me.lbl_time0.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time0.ForeColor = System.Drawing.Color.Black
        Me.lbl_time0.Location = New System.Drawing.Point(5, 1)
        Me.lbl_time0.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_time0.Name = "lbl_time0"
        Me.lbl_time0.Size = New System.Drawing.Size(53, 23)
        Me.lbl_time0.TabIndex = 34
        Me.lbl_time0.Text = "10:48"
        Me.lbl_time0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_time2
        '
        Me.lbl_time2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_time2.AutoSize = True
        Me.lbl_time2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_time2.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time2.ForeColor = System.Drawing.Color.Black
        Me.lbl_time2.Location = New System.Drawing.Point(123, 1)
        Me.lbl_time2.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_time2.Name = "lbl_time2"
        Me.lbl_time2.Size = New System.Drawing.Size(53, 23)
        Me.lbl_time2.TabIndex = 36
        Me.lbl_time2.Text = "+1小時"
        Me.lbl_time2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_legend
        '
        Me.lbl_legend.AutoSize = True
        Me.lbl_legend.BackColor = System.Drawing.Color.Transparent
        Me.lbl_legend.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_legend.ForeColor = System.Drawing.Color.Black
        Me.lbl_legend.Location = New System.Drawing.Point(0, 145)
        Me.lbl_legend.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lbl_legend.Name = "lbl_legend"
        Me.lbl_legend.Size = New System.Drawing.Size(46, 13)
        Me.lbl_legend.TabIndex = 35
        Me.lbl_legend.Text = "圖示："
        Me.lbl_legend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbl_legends
        '
        Me.tbl_legends.ColumnCount = 6
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_legends.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_legends.Controls.Add(Me.lbl_legend_2, 4, 0)
        Me.tbl_legends.Controls.Add(Me.pbx_legend_1, 1, 0)
        Me.tbl_legends.Controls.Add(Me.lbl_legend_1, 2, 0)
        Me.tbl_legends.Controls.Add(Me.pbx_, 3, 0)
        Me.tbl_legends.Location = New System.Drawing.Point(0, 163)
        Me.tbl_legends.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.tbl_legends.Name = "tbl_legends"
        Me.tbl_legends.RowCount = 1
        Me.tbl_legends.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_legends.Size = New System.Drawing.Size(300, 26)
        Me.tbl_legends.TabIndex = 36
        '
        'lbl_legend_2
        '
        Me.lbl_legend_2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_legend_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_legend_2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_legend_2.ForeColor = System.Drawing.Color.Black
        Me.lbl_legend_2.Location = New System.Drawing.Point(191, 1)
        Me.lbl_legend_2.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_legend_2.Name = "lbl_legend_2"
        Me.lbl_legend_2.Size = New System.Drawing.Size(109, 24)
        Me.lbl_legend_2.TabIndex = 34
        Me.lbl_legend_2.Text = "≥ 0.5毫米"
        Me.lbl_legend_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbx_legend_1
        '
        Me.pbx_legend_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_legend_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_legend_1.Image = My.Resources.Resources.rainfall_nowcast_level_1
        Me.pbx_legend_1.Location = New System.Drawing.Point(6, 4)
        Me.pbx_legend_1.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_legend_1.Name = "pbx_legend_1"
        Me.pbx_legend_1.Size = New System.Drawing.Size(18, 18)
        Me.pbx_legend_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_legend_1.TabIndex = 31
        Me.pbx_legend_1.TabStop = False
        '
        'lbl_legend_1
        '
        Me.lbl_legend_1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_legend_1.AutoSize = True
        Me.lbl_legend_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_legend_1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_legend_1.ForeColor = System.Drawing.Color.Black
        Me.lbl_legend_1.Location = New System.Drawing.Point(31, 1)
        Me.lbl_legend_1.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_legend_1.Name = "lbl_legend_1"
        Me.lbl_legend_1.Size = New System.Drawing.Size(126, 24)
        Me.lbl_legend_1.TabIndex = 34
        Me.lbl_legend_1.Text = "無雨或微雨 (< 0.5毫米)"
        Me.lbl_legend_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbx_
        '
        Me.pbx_.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbx_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_.Image = My.Resources.Resources.rainfall_nowcast_level_3
        Me.pbx_.Location = New System.Drawing.Point(165, 4)
        Me.pbx_.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_.Name = "pbx_"
        Me.pbx_.Size = New System.Drawing.Size(18, 18)
        Me.pbx_.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_.TabIndex = 32
        Me.pbx_.TabStop = False
        '
        'pbx_logo
        '
        Me.pbx_logo.BackColor = System.Drawing.Color.Transparent
        Me.pbx_logo.Image = My.Resources.Resources.dorteto_logo2
        Me.pbx_logo.Location = New System.Drawing.Point(15, 2)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 0
        Me.pbx_logo.TabStop = False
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
        Me.pbx_pin.TabIndex = 29
        Me.pbx_pin.TabStop = False
        '
        'pnl_1
        '
        Me.pnl_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_1.BackgroundImage = My.Resources.Resources.blue_banner
        Me.pnl_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_1.Controls.Add(Me.lbl_rainfall_nowcast)
        Me.pnl_1.Location = New System.Drawing.Point(0, 53)
        Me.pnl_1.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_1.Name = "pnl_1"
        Me.pnl_1.Size = New System.Drawing.Size(300, 21)
        Me.pnl_1.TabIndex = 2
        '
        'lbl_rainfall_nowcast
        '
        Me.lbl_rainfall_nowcast.AutoSize = True
        Me.lbl_rainfall_nowcast.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rainfall_nowcast.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rainfall_nowcast.ForeColor = System.Drawing.Color.White
        Me.lbl_rainfall_nowcast.Location = New System.Drawing.Point(3, 2)
        Me.lbl_rainfall_nowcast.Name = "lbl_rainfall_nowcast"
        Me.lbl_rainfall_nowcast.Size = New System.Drawing.Size(132, 15)
        Me.lbl_rainfall_nowcast.TabIndex = 1
        Me.lbl_rainfall_nowcast.Text = "定點降雨預報(試驗版)"
        '
        'RainFallNowcast_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(300, 300)
        Me.Controls.Add(Me.pnl_content)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RainFallNowcast_ToolTip_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.pnl_content.ResumeLayout(False)
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        Me.flp_main.ResumeLayout(False)
        Me.flp_main.PerformLayout()
        Me.pnl_icons.ResumeLayout(False)
        Me.tbl_icons.ResumeLayout(False)
        CType(Me.pbx_rain_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_rain_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_rain_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_rain_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbl_times.ResumeLayout(False)
        Me.tbl_times.PerformLayout()
        Me.tbl_legends.ResumeLayout(False)
        Me.tbl_legends.PerformLayout()
        CType(Me.pbx_legend_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_1.ResumeLayout(False)
        Me.pnl_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_rainfall_nowcast As System.Windows.Forms.Label
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents pbx_rain_1 As System.Windows.Forms.PictureBox
    Friend WithEvents flp_main As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tbl_icons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbl_times As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_time2 As System.Windows.Forms.Label
    Friend WithEvents lbl_time0 As System.Windows.Forms.Label
    Friend WithEvents lbl_time1 As System.Windows.Forms.Label
    Friend WithEvents lbl_time3 As System.Windows.Forms.Label
    Friend WithEvents lbl_time4 As System.Windows.Forms.Label
    Friend WithEvents pbx_rain_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_rain_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_rain_4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_legend As System.Windows.Forms.Label
    Friend WithEvents tbl_legends As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbx_legend_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_legend_1 As System.Windows.Forms.Label
    Friend WithEvents pbx_ As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_legend_2 As System.Windows.Forms.Label
    Friend WithEvents pnl_icons As System.Windows.Forms.Panel
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
