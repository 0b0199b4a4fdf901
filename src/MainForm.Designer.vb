<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.cms_main = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsm_status = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_online = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_offline = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_refresh_frequency = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_5mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_15mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_lang = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_tc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_sc = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_en = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_settings_main = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_pin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Noti = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_noti_show_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_noti_show_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_noti_show_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_noti_show_all = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_about = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_help = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_version = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr_close = New System.Windows.Forms.Timer(Me.components)
        Me.tsm_settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_proxy_settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmr_serverTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrIntroWait = New System.Windows.Forms.Timer(Me.components)
        Me.cms_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'cms_main
        '
        Me.cms_main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_status, Me.tsm_refresh_frequency, Me.tsm_lang, Me.tsm_settings_main, Me.tsm_pin, Me.tsm_Noti, Me.tsm_about, Me.tsm_help, Me.tsm_version, Me.tsm_exit})
        Me.cms_main.Name = "cms_main"
        Me.cms_main.Size = New System.Drawing.Size(184, 224)
        '
        'tsm_status
        '
        Me.tsm_status.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_online, Me.tsm_offline})
        Me.tsm_status.Name = "tsm_status"
        Me.tsm_status.Size = New System.Drawing.Size(183, 22)
        Me.tsm_status.Text = "Status"
        '
        'tsm_online
        '
        Me.tsm_online.Name = "tsm_online"
        Me.tsm_online.Size = New System.Drawing.Size(114, 22)
        Me.tsm_online.Text = "Online"
        '
        'tsm_offline
        '
        Me.tsm_offline.Name = "tsm_offline"
        Me.tsm_offline.Size = New System.Drawing.Size(114, 22)
        Me.tsm_offline.Text = "Offline"
        '
        'tsm_refresh_frequency
        '
        Me.tsm_refresh_frequency.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_5mins, Me.tsm_15mins})
        Me.tsm_refresh_frequency.Name = "tsm_refresh_frequency"
        Me.tsm_refresh_frequency.Size = New System.Drawing.Size(183, 22)
        Me.tsm_refresh_frequency.Text = "Refresh Frequency"
        '
        'tsm_5mins
        '
        Me.tsm_5mins.Name = "tsm_5mins"
        Me.tsm_5mins.Size = New System.Drawing.Size(152, 22)
        Me.tsm_5mins.Text = "Every 5 mins"
        '
        'tsm_15mins
        '
        Me.tsm_15mins.Name = "tsm_15mins"
        Me.tsm_15mins.Size = New System.Drawing.Size(152, 22)
        Me.tsm_15mins.Text = "Every 15 mins"
        '
        'tsm_lang
        '
        Me.tsm_lang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_tc, Me.tsm_sc, Me.tsm_en})
        Me.tsm_lang.Name = "tsm_lang"
        Me.tsm_lang.Size = New System.Drawing.Size(183, 22)
        Me.tsm_lang.Text = "Languages"
        '
        'tsm_tc
        '
        Me.tsm_tc.Name = "tsm_tc"
        Me.tsm_tc.Size = New System.Drawing.Size(124, 22)
        Me.tsm_tc.Text = "繁體中文"
        '
        'tsm_sc
        '
        Me.tsm_sc.Name = "tsm_sc"
        Me.tsm_sc.Size = New System.Drawing.Size(124, 22)
        Me.tsm_sc.Text = "简体中文"
        '
        'tsm_en
        '
        Me.tsm_en.Name = "tsm_en"
        Me.tsm_en.Size = New System.Drawing.Size(124, 22)
        Me.tsm_en.Text = "English"
        '
        'tsm_settings_main
        '
        Me.tsm_settings_main.Name = "tsm_settings_main"
        Me.tsm_settings_main.Size = New System.Drawing.Size(183, 22)
        Me.tsm_settings_main.Text = "Settings"
        '
        'tsm_pin
        '
        Me.tsm_pin.Name = "tsm_pin"
        Me.tsm_pin.Size = New System.Drawing.Size(183, 22)
        Me.tsm_pin.Text = "Pin/Un-pin"
        '
        'tsm_Noti
        '
        Me.tsm_Noti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_noti_show_1, Me.tsm_noti_show_5, Me.tsm_noti_show_10, Me.tsm_noti_show_all})
        Me.tsm_Noti.Name = "tsm_Noti"
        Me.tsm_Noti.Size = New System.Drawing.Size(183, 22)
        Me.tsm_Noti.Text = "Notification Center"
        '
        'tsm_noti_show_1
        '
        Me.tsm_noti_show_1.Name = "tsm_noti_show_1"
        Me.tsm_noti_show_1.Size = New System.Drawing.Size(176, 22)
        Me.tsm_noti_show_1.Text = "tsm_noti_show_1"
        Me.tsm_noti_show_1.Visible = False
        '
        'tsm_noti_show_5
        '
        Me.tsm_noti_show_5.Name = "tsm_noti_show_5"
        Me.tsm_noti_show_5.Size = New System.Drawing.Size(176, 22)
        Me.tsm_noti_show_5.Text = "tsm_noti_show_5"
        Me.tsm_noti_show_5.Visible = False
        '
        'tsm_noti_show_10
        '
        Me.tsm_noti_show_10.Name = "tsm_noti_show_10"
        Me.tsm_noti_show_10.Size = New System.Drawing.Size(176, 22)
        Me.tsm_noti_show_10.Text = "tsm_noti_show_10"
        Me.tsm_noti_show_10.Visible = False
        '
        'tsm_noti_show_all
        '
        Me.tsm_noti_show_all.Name = "tsm_noti_show_all"
        Me.tsm_noti_show_all.Size = New System.Drawing.Size(176, 22)
        Me.tsm_noti_show_all.Text = "tsm_noti_show_all"
        Me.tsm_noti_show_all.Visible = False
        '
        'tsm_about
        '
        Me.tsm_about.Name = "tsm_about"
        Me.tsm_about.Size = New System.Drawing.Size(183, 22)
        Me.tsm_about.Text = "Help"
        '
        'tsm_help
        '
        Me.tsm_help.Name = "tsm_help"
        Me.tsm_help.Size = New System.Drawing.Size(183, 22)
        '
        'tsm_version
        '
        Me.tsm_version.Name = "tsm_version"
        Me.tsm_version.Size = New System.Drawing.Size(183, 22)
        Me.tsm_version.Text = "Version"
        '
        'tsm_exit
        '
        Me.tsm_exit.Name = "tsm_exit"
        Me.tsm_exit.Size = New System.Drawing.Size(183, 22)
        Me.tsm_exit.Text = "Exit"
        '
        'tmr_close
        '
        Me.tmr_close.Interval = 1000
        '
        'tsm_settings
        '
        Me.tsm_settings.Name = "tsm_settings"
        Me.tsm_settings.Size = New System.Drawing.Size(152, 22)
        Me.tsm_settings.Text = "Options"
        '
        'tsm_proxy_settings
        '
        Me.tsm_proxy_settings.Name = "tsm_proxy_settings"
        Me.tsm_proxy_settings.Size = New System.Drawing.Size(152, 22)
        Me.tsm_proxy_settings.Text = "Proxy Setting"
        '
        'tmr_serverTime
        '
        '
        'tmrIntroWait
        '
        Me.tmrIntroWait.Interval = 2500
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 272)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "MainForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IxdeTor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.cms_main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cms_main As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsm_status As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_refresh_frequency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_settings_main As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_about As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_online As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_offline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_5mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_15mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_lang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_tc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_sc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_en As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmr_close As System.Windows.Forms.Timer
    Friend WithEvents tsm_pin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_proxy_settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmr_serverTime As System.Windows.Forms.Timer
    Friend WithEvents tsm_version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Noti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_noti_show_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_noti_show_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_noti_show_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_noti_show_all As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrIntroWait As Timer
End Class
