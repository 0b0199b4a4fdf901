<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Satellite_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Satellite_ToolTip_Form))
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.pbx_play = New System.Windows.Forms.PictureBox()
        Me.track_bar_progress = New System.Windows.Forms.TrackBar()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.lbl_loading = New System.Windows.Forms.Label()
        Me.tab_menu = New System.Windows.Forms.TabControl()
        Me.tab_page_mtsat_ir = New System.Windows.Forms.TabPage()
        Me.pbx_mtsat_ir = New System.Windows.Forms.PictureBox()
        Me.tab_page_fy2d_ir = New System.Windows.Forms.TabPage()
        Me.pbx_fy2d_ir = New System.Windows.Forms.PictureBox()
        Me.tab_page_fy2e_ir = New System.Windows.Forms.TabPage()
        Me.pbx_fy2e_ir = New System.Windows.Forms.PictureBox()
        Me.tab_page_mtsat_vis = New System.Windows.Forms.TabPage()
        Me.pbx_mtsat_vis = New System.Windows.Forms.PictureBox()
        Me.tab_page_fy2d_vis = New System.Windows.Forms.TabPage()
        Me.pbx_fy2d_vis = New System.Windows.Forms.PictureBox()
        Me.tab_page_fy2e_vis = New System.Windows.Forms.TabPage()
        Me.pbx_fy2e_vis = New System.Windows.Forms.PictureBox()
        Me.pnl_main = New System.Windows.Forms.Panel()
        Me.lbl_satellite_map = New System.Windows.Forms.Label()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.tmr_task = New System.Windows.Forms.Timer(Me.components)
        Me.pnl_content.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_play, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.track_bar_progress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_menu.SuspendLayout()
        Me.tab_page_mtsat_ir.SuspendLayout()
        CType(Me.pbx_mtsat_ir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_fy2d_ir.SuspendLayout()
        CType(Me.pbx_fy2d_ir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_fy2e_ir.SuspendLayout()
        CType(Me.pbx_fy2e_ir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_mtsat_vis.SuspendLayout()
        CType(Me.pbx_mtsat_vis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_fy2d_vis.SuspendLayout()
        CType(Me.pbx_fy2d_vis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_page_fy2e_vis.SuspendLayout()
        CType(Me.pbx_fy2e_vis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_main.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_content.BackgroundImage = Global.IxdeTor.My.Resources.Resources.roundpanel_main
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.pbx_play)
        Me.pnl_content.Controls.Add(Me.track_bar_progress)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.lbl_loading)
        Me.pnl_content.Controls.Add(Me.tab_menu)
        Me.pnl_content.Controls.Add(Me.pnl_main)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(420, 480)
        Me.pnl_content.TabIndex = 0
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = Global.IxdeTor.My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(360, 10)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 39
        Me.pbx_sendback.TabStop = False
        '
        'pbx_play
        '
        Me.pbx_play.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_play.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbx_play.Image = Global.IxdeTor.My.Resources.Resources.pause
        Me.pbx_play.Location = New System.Drawing.Point(6, 429)
        Me.pbx_play.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_play.Name = "pbx_play"
        Me.pbx_play.Size = New System.Drawing.Size(35, 35)
        Me.pbx_play.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_play.TabIndex = 32
        Me.pbx_play.TabStop = False
        '
        'track_bar_progress
        '
        Me.track_bar_progress.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.track_bar_progress.LargeChange = 1
        Me.track_bar_progress.Location = New System.Drawing.Point(39, 428)
        Me.track_bar_progress.Margin = New System.Windows.Forms.Padding(0)
        Me.track_bar_progress.Maximum = 9
        Me.track_bar_progress.Name = "track_bar_progress"
        Me.track_bar_progress.Size = New System.Drawing.Size(360, 45)
        Me.track_bar_progress.TabIndex = 31
        '
        'pbx_pin
        '
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(386, 10)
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
        Me.lbl_loading.BackColor = System.Drawing.Color.Transparent
        Me.lbl_loading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_loading.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_loading.Location = New System.Drawing.Point(173, 201)
        Me.lbl_loading.Name = "lbl_loading"
        Me.lbl_loading.Size = New System.Drawing.Size(72, 21)
        Me.lbl_loading.TabIndex = 14
        Me.lbl_loading.Text = "Loading..."
        '
        'tab_menu
        '
        Me.tab_menu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab_menu.Controls.Add(Me.tab_page_mtsat_ir)
        Me.tab_menu.Controls.Add(Me.tab_page_fy2d_ir)
        Me.tab_menu.Controls.Add(Me.tab_page_fy2e_ir)
        Me.tab_menu.Controls.Add(Me.tab_page_mtsat_vis)
        Me.tab_menu.Controls.Add(Me.tab_page_fy2d_vis)
        Me.tab_menu.Controls.Add(Me.tab_page_fy2e_vis)
        Me.tab_menu.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.tab_menu.Location = New System.Drawing.Point(0, 73)
        Me.tab_menu.Multiline = True
        Me.tab_menu.Name = "tab_menu"
        Me.tab_menu.SelectedIndex = 0
        Me.tab_menu.Size = New System.Drawing.Size(421, 350)
        Me.tab_menu.TabIndex = 11
        '
        'tab_page_mtsat_ir
        '
        Me.tab_page_mtsat_ir.Controls.Add(Me.pbx_mtsat_ir)
        Me.tab_page_mtsat_ir.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_mtsat_ir.Name = "tab_page_mtsat_ir"
        Me.tab_page_mtsat_ir.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_mtsat_ir.TabIndex = 0
        Me.tab_page_mtsat_ir.Text = "XXX"
        Me.tab_page_mtsat_ir.UseVisualStyleBackColor = True
        '
        'pbx_mtsat_ir
        '
        Me.pbx_mtsat_ir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_mtsat_ir.Location = New System.Drawing.Point(0, 0)
        Me.pbx_mtsat_ir.Name = "pbx_mtsat_ir"
        Me.pbx_mtsat_ir.Size = New System.Drawing.Size(413, 324)
        Me.pbx_mtsat_ir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_mtsat_ir.TabIndex = 0
        Me.pbx_mtsat_ir.TabStop = False
        '
        'tab_page_fy2d_ir
        '
        Me.tab_page_fy2d_ir.Controls.Add(Me.pbx_fy2d_ir)
        Me.tab_page_fy2d_ir.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_fy2d_ir.Name = "tab_page_fy2d_ir"
        Me.tab_page_fy2d_ir.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_fy2d_ir.TabIndex = 2
        Me.tab_page_fy2d_ir.Text = "XXX"
        Me.tab_page_fy2d_ir.UseVisualStyleBackColor = True
        '
        'pbx_fy2d_ir
        '
        Me.pbx_fy2d_ir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_fy2d_ir.Location = New System.Drawing.Point(0, 0)
        Me.pbx_fy2d_ir.Name = "pbx_fy2d_ir"
        Me.pbx_fy2d_ir.Size = New System.Drawing.Size(413, 324)
        Me.pbx_fy2d_ir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_fy2d_ir.TabIndex = 2
        Me.pbx_fy2d_ir.TabStop = False
        '
        'tab_page_fy2e_ir
        '
        Me.tab_page_fy2e_ir.Controls.Add(Me.pbx_fy2e_ir)
        Me.tab_page_fy2e_ir.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_fy2e_ir.Name = "tab_page_fy2e_ir"
        Me.tab_page_fy2e_ir.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_fy2e_ir.TabIndex = 4
        Me.tab_page_fy2e_ir.Text = "XXX"
        Me.tab_page_fy2e_ir.UseVisualStyleBackColor = True
        '
        'pbx_fy2e_ir
        '
        Me.pbx_fy2e_ir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_fy2e_ir.Location = New System.Drawing.Point(0, 0)
        Me.pbx_fy2e_ir.Name = "pbx_fy2e_ir"
        Me.pbx_fy2e_ir.Size = New System.Drawing.Size(413, 324)
        Me.pbx_fy2e_ir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_fy2e_ir.TabIndex = 2
        Me.pbx_fy2e_ir.TabStop = False
        '
        'tab_page_mtsat_vis
        '
        Me.tab_page_mtsat_vis.Controls.Add(Me.pbx_mtsat_vis)
        Me.tab_page_mtsat_vis.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_mtsat_vis.Name = "tab_page_mtsat_vis"
        Me.tab_page_mtsat_vis.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_mtsat_vis.TabIndex = 1
        Me.tab_page_mtsat_vis.Text = "XXX"
        Me.tab_page_mtsat_vis.UseVisualStyleBackColor = True
        '
        'pbx_mtsat_vis
        '
        Me.pbx_mtsat_vis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_mtsat_vis.Location = New System.Drawing.Point(0, 0)
        Me.pbx_mtsat_vis.Name = "pbx_mtsat_vis"
        Me.pbx_mtsat_vis.Size = New System.Drawing.Size(413, 324)
        Me.pbx_mtsat_vis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_mtsat_vis.TabIndex = 1
        Me.pbx_mtsat_vis.TabStop = False
        '
        'tab_page_fy2d_vis
        '
        Me.tab_page_fy2d_vis.Controls.Add(Me.pbx_fy2d_vis)
        Me.tab_page_fy2d_vis.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_fy2d_vis.Name = "tab_page_fy2d_vis"
        Me.tab_page_fy2d_vis.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_fy2d_vis.TabIndex = 3
        Me.tab_page_fy2d_vis.Text = "XXX"
        Me.tab_page_fy2d_vis.UseVisualStyleBackColor = True
        '
        'pbx_fy2d_vis
        '
        Me.pbx_fy2d_vis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_fy2d_vis.Location = New System.Drawing.Point(0, 0)
        Me.pbx_fy2d_vis.Name = "pbx_fy2d_vis"
        Me.pbx_fy2d_vis.Size = New System.Drawing.Size(413, 324)
        Me.pbx_fy2d_vis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_fy2d_vis.TabIndex = 2
        Me.pbx_fy2d_vis.TabStop = False
        '
        'tab_page_fy2e_vis
        '
        Me.tab_page_fy2e_vis.Controls.Add(Me.pbx_fy2e_vis)
        Me.tab_page_fy2e_vis.Location = New System.Drawing.Point(4, 22)
        Me.tab_page_fy2e_vis.Name = "tab_page_fy2e_vis"
        Me.tab_page_fy2e_vis.Size = New System.Drawing.Size(413, 324)
        Me.tab_page_fy2e_vis.TabIndex = 5
        Me.tab_page_fy2e_vis.Text = "XXX"
        Me.tab_page_fy2e_vis.UseVisualStyleBackColor = True
        '
        'pbx_fy2e_vis
        '
        Me.pbx_fy2e_vis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbx_fy2e_vis.Location = New System.Drawing.Point(0, 0)
        Me.pbx_fy2e_vis.Name = "pbx_fy2e_vis"
        Me.pbx_fy2e_vis.Size = New System.Drawing.Size(413, 324)
        Me.pbx_fy2e_vis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_fy2e_vis.TabIndex = 2
        Me.pbx_fy2e_vis.TabStop = False
        '
        'pnl_main
        '
        Me.pnl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl_main.BackgroundImage = Global.IxdeTor.My.Resources.Resources.blue_banner
        Me.pnl_main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_main.Controls.Add(Me.lbl_satellite_map)
        Me.pnl_main.Location = New System.Drawing.Point(0, 53)
        Me.pnl_main.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl_main.Name = "pnl_main"
        Me.pnl_main.Size = New System.Drawing.Size(421, 21)
        Me.pnl_main.TabIndex = 10
        '
        'lbl_satellite_map
        '
        Me.lbl_satellite_map.AutoSize = True
        Me.lbl_satellite_map.BackColor = System.Drawing.Color.Transparent
        Me.lbl_satellite_map.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_satellite_map.ForeColor = System.Drawing.Color.White
        Me.lbl_satellite_map.Location = New System.Drawing.Point(3, 2)
        Me.lbl_satellite_map.Name = "lbl_satellite_map"
        Me.lbl_satellite_map.Size = New System.Drawing.Size(111, 15)
        Me.lbl_satellite_map.TabIndex = 1
        Me.lbl_satellite_map.Text = "熱帶氣旋路徑資訊"
        '
        'pbx_logo
        '
        Me.pbx_logo.BackColor = System.Drawing.Color.Transparent
        Me.pbx_logo.Image = Global.IxdeTor.My.Resources.Resources.dorteto_logo2
        Me.pbx_logo.Location = New System.Drawing.Point(24, 2)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 1
        Me.pbx_logo.TabStop = False
        '
        'tmr_task
        '
        Me.tmr_task.Interval = 300
        '
        'Satellite_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(420, 480)
        Me.Controls.Add(Me.pnl_content)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Satellite_ToolTip_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.AliceBlue
        Me.pnl_content.ResumeLayout(False)
        Me.pnl_content.PerformLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_play, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.track_bar_progress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_menu.ResumeLayout(False)
        Me.tab_page_mtsat_ir.ResumeLayout(False)
        CType(Me.pbx_mtsat_ir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_fy2d_ir.ResumeLayout(False)
        CType(Me.pbx_fy2d_ir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_fy2e_ir.ResumeLayout(False)
        CType(Me.pbx_fy2e_ir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_mtsat_vis.ResumeLayout(False)
        CType(Me.pbx_mtsat_vis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_fy2d_vis.ResumeLayout(False)
        CType(Me.pbx_fy2d_vis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_page_fy2e_vis.ResumeLayout(False)
        CType(Me.pbx_fy2e_vis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_main.ResumeLayout(False)
        Me.pnl_main.PerformLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_main As System.Windows.Forms.Panel
    Friend WithEvents lbl_satellite_map As System.Windows.Forms.Label
    Friend WithEvents tab_menu As System.Windows.Forms.TabControl
    Friend WithEvents tab_page_mtsat_ir As System.Windows.Forms.TabPage
    Friend WithEvents tab_page_mtsat_vis As System.Windows.Forms.TabPage
    Friend WithEvents tab_page_fy2d_ir As System.Windows.Forms.TabPage
    Friend WithEvents tab_page_fy2d_vis As System.Windows.Forms.TabPage
    Friend WithEvents tab_page_fy2e_ir As System.Windows.Forms.TabPage
    Friend WithEvents tab_page_fy2e_vis As System.Windows.Forms.TabPage
    Friend WithEvents pbx_mtsat_ir As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_mtsat_vis As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_fy2d_ir As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_fy2d_vis As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_fy2e_ir As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_fy2e_vis As System.Windows.Forms.PictureBox
    Friend WithEvents tmr_task As System.Windows.Forms.Timer
    Friend WithEvents lbl_loading As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_play As System.Windows.Forms.PictureBox
    Friend WithEvents track_bar_progress As System.Windows.Forms.TrackBar
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
