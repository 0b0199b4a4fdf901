<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Radar_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Radar_ToolTip_Form))
        Me.tmr_task = New System.Windows.Forms.Timer(Me.components)
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.pbx_play = New System.Windows.Forms.PictureBox()
        Me.track_bar_progress = New System.Windows.Forms.TrackBar()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.lbl_loading = New System.Windows.Forms.Label()
        Me.tab_menu = New System.Windows.Forms.TabControl()
        Me.tab_page_radar_64 = New System.Windows.Forms.TabPage()
        Me.pbx_radar_64 = New System.Windows.Forms.PictureBox()
        Me.tab_page_radar_128 = New System.Windows.Forms.TabPage()
        Me.pbx_radar_128 = New System.Windows.Forms.PictureBox()
        Me.tab_page_radar_256 = New System.Windows.Forms.TabPage()
        Me.pbx_radar_256 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_radar = New System.Windows.Forms.Label()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.pnl_content.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.track_bar_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_menu.SuspendLayout()
        Me.tab_page_radar_64.SuspendLayout()
        CType(Me.pbx_radar_64, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_radar_128.SuspendLayout()
        CType(Me.pbx_radar_128, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_radar_256.SuspendLayout()
        CType(Me.pbx_radar_256, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmr_task
        '
        Me.tmr_task.Interval = 300
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.Transparent
        Me.pnl_content.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.pbx_play)
        Me.pnl_content.Controls.Add(Me.track_bar_progress)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.lbl_loading)
        Me.pnl_content.Controls.Add(Me.tab_menu)
        Me.pnl_content.Controls.Add(Me.Panel1)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(329, 480)
        Me.pnl_content.TabIndex = 0
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(269, 10)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 37
        Me.pbx_sendback.TabStop = False
        '
        'pbx_play
        '
        Me.pbx_play.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_play.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbx_play.Image = My.Resources.Resources.pause
        Me.pbx_play.Location = New System.Drawing.Point(4, 427)
        Me.pbx_play.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_play.Name = "pbx_play"
        Me.pbx_play.Size = New System.Drawing.Size(35, 35)
        Me.pbx_play.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_play.TabIndex = 30
        Me.pbx_play.TabStop = False
        '
        'track_bar_progress
        '
        Me.track_bar_progress.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.track_bar_progress.LargeChange = 1
        Me.track_bar_progress.Location = New System.Drawing.Point(38, 427)
        Me.track_bar_progress.Margin = New System.Windows.Forms.Padding(0)
        Me.track_bar_progress.Maximum = 9
        Me.track_bar_progress.Name = "track_bar_progress"
        Me.track_bar_progress.Size = New System.Drawing.Size(281, 45)
        Me.track_bar_progress.TabIndex = 0
        '
        'pbx_pin
        '
        Me.pbx_pin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(295, 10)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 29
        Me.pbx_pin.TabStop = False
        '
        'lbl_loading
        '
        Me.lbl_loading.AutoSize = True
        Me.lbl_loading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_loading.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_loading.Location = New System.Drawing.Point(127, 221)
        Me.lbl_loading.Name = "lbl_loading"
        Me.lbl_loading.Size = New System.Drawing.Size(72, 21)
        Me.lbl_loading.TabIndex = 13
        Me.lbl_loading.Text = "Loading..."
        '
        'tab_menu
        '
        Me.tab_menu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab_menu.Controls.Add(Me.tab_page_radar_64)
        Me.tab_menu.Controls.Add(Me.tab_page_radar_128)
        Me.tab_menu.Controls.Add(Me.tab_page_radar_256)
        Me.tab_menu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.tab_menu.Location = New System.Drawing.Point(0, 73)
        Me.tab_menu.Name = "tab_menu"
        Me.tab_menu.SelectedIndex = 0
        Me.tab_menu.Size = New System.Drawing.Size(330, 346)
        Me.tab_menu.TabIndex = 12
        '
        'tab_page_radar_64
        '
        Me.tab_page_radar_64.Controls.Add(Me.pbx_radar_64)
        Me.tab_page_radar_64.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_radar_64.Name = "tab_page_radar_64"
        Me.tab_page_radar_64.Size = New System.Drawing.Size(322, 320)
        Me.tab_page_radar_64.TabIndex = 0
        Me.tab_page_radar_64.Text = "64km"
        Me.tab_page_radar_64.UseVisualStyleBackColor = True
        '
        'pbx_radar_64
        '
        Me.pbx_radar_64.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_radar_64.Location = New System.Drawing.Point(0, 0)
        Me.pbx_radar_64.Name = "pbx_radar_64"
        Me.pbx_radar_64.Size = New System.Drawing.Size(322, 320)
        Me.pbx_radar_64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_radar_64.TabIndex = 0
        Me.pbx_radar_64.TabStop = False
        '
        'tab_page_radar_128
        '
        Me.tab_page_radar_128.Controls.Add(Me.pbx_radar_128)
        Me.tab_page_radar_128.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_radar_128.Name = "tab_page_radar_128"
        Me.tab_page_radar_128.Size = New System.Drawing.Size(322, 320)
        Me.tab_page_radar_128.TabIndex = 1
        Me.tab_page_radar_128.Text = "128km"
        Me.tab_page_radar_128.UseVisualStyleBackColor = True
        '
        'pbx_radar_128
        '
        Me.pbx_radar_128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_radar_128.Location = New System.Drawing.Point(0, 0)
        Me.pbx_radar_128.Name = "pbx_radar_128"
        Me.pbx_radar_128.Size = New System.Drawing.Size(322, 320)
        Me.pbx_radar_128.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_radar_128.TabIndex = 1
        Me.pbx_radar_128.TabStop = False
        '
        'tab_page_radar_256
        '
        Me.tab_page_radar_256.Controls.Add(Me.pbx_radar_256)
        Me.tab_page_radar_256.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_radar_256.Name = "tab_page_radar_256"
        Me.tab_page_radar_256.Size = New System.Drawing.Size(322, 320)
        Me.tab_page_radar_256.TabIndex = 2
        Me.tab_page_radar_256.Text = "256km"
        Me.tab_page_radar_256.UseVisualStyleBackColor = True
        '
        'pbx_radar_256
        '
        Me.pbx_radar_256.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_radar_256.Location = New System.Drawing.Point(0, 0)
        Me.pbx_radar_256.Name = "pbx_radar_256"
        Me.pbx_radar_256.Size = New System.Drawing.Size(322, 320)
        Me.pbx_radar_256.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_radar_256.TabIndex = 2
        Me.pbx_radar_256.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = My.Resources.Resources.blue_banner
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lbl_radar)
        Me.Panel1.Location = New System.Drawing.Point(0, 53)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 21)
        Me.Panel1.TabIndex = 10
        '
        'lbl_radar
        '
        Me.lbl_radar.AutoSize = True
        Me.lbl_radar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_radar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_radar.ForeColor = System.Drawing.Color.White
        Me.lbl_radar.Location = New System.Drawing.Point(3, 2)
        Me.lbl_radar.Name = "lbl_radar"
        Me.lbl_radar.Size = New System.Drawing.Size(111, 15)
        Me.lbl_radar.TabIndex = 1
        Me.lbl_radar.Text = "熱帶氣旋路徑資訊"
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = CType(resources.GetObject("pbx_logo.Image"), System.Drawing.Image)
        Me.pbx_logo.Location = New System.Drawing.Point(18, 2)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 1
        Me.pbx_logo.TabStop = False
        '
        'Radar_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(329, 480)
        Me.Controls.Add(Me.pnl_content)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Radar_ToolTip_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.LightSteelBlue
        Me.pnl_content.ResumeLayout(False)
        Me.pnl_content.PerformLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.track_bar_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_menu.ResumeLayout(False)
        Me.tab_page_radar_64.ResumeLayout(False)
        CType(Me.pbx_radar_64, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_radar_128.ResumeLayout(False)
        CType(Me.pbx_radar_128, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_radar_256.ResumeLayout(False)
        CType(Me.pbx_radar_256, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_radar As System.Windows.Forms.Label
    Friend WithEvents tab_menu As System.Windows.Forms.TabControl
    Friend WithEvents tab_page_radar_64 As System.Windows.Forms.TabPage
    Friend WithEvents pbx_radar_64 As System.Windows.Forms.PictureBox
    Friend WithEvents tab_page_radar_128 As System.Windows.Forms.TabPage
    Friend WithEvents pbx_radar_128 As System.Windows.Forms.PictureBox
    Friend WithEvents tab_page_radar_256 As System.Windows.Forms.TabPage
    Friend WithEvents pbx_radar_256 As System.Windows.Forms.PictureBox
    Friend WithEvents tmr_task As System.Windows.Forms.Timer
    Friend WithEvents lbl_loading As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents track_bar_progress As System.Windows.Forms.TrackBar
    Friend WithEvents pbx_play As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
