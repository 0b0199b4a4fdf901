<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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

    'Required by Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_7_days = New System.Windows.Forms.GroupBox()
        Me.tbl_weather_forecast = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_rainfall_nowcast_time = New System.Windows.Forms.Label()
        Me.lbl_rainfall_nowcast = New System.Windows.Forms.Label()
        Me.lbl_7days_detail = New System.Windows.Forms.Label()
        Me.lbl_7days = New System.Windows.Forms.Label()
        Me.chk_7days = New System.Windows.Forms.CheckBox()
        Me.cbx_rainfc_time = New System.Windows.Forms.ComboBox()
        Me.chk_rainfall_nowcast = New System.Windows.Forms.CheckBox()
        Me.chk_7days_detail = New System.Windows.Forms.CheckBox()
        Me.gbx_weather_tips = New System.Windows.Forms.GroupBox()
        Me.tbl_weather_tips = New System.Windows.Forms.TableLayoutPanel()
        Me.tbl_warning = New System.Windows.Forms.TableLayoutPanel()
        Me.pbx_TC1 = New System.Windows.Forms.PictureBox()
        Me.pbx_TCPRE8UP = New System.Windows.Forms.PictureBox()
        Me.pbx_TC3 = New System.Windows.Forms.PictureBox()
        Me.pbx_TC10 = New System.Windows.Forms.PictureBox()
        Me.chk_TC1 = New System.Windows.Forms.CheckBox()
        Me.pbx_WRAINB = New System.Windows.Forms.PictureBox()
        Me.pbx_WL = New System.Windows.Forms.PictureBox()
        Me.pbx_TC9 = New System.Windows.Forms.PictureBox()
        Me.pbx_WRAINR = New System.Windows.Forms.PictureBox()
        Me.pbx_WFNTSA = New System.Windows.Forms.PictureBox()
        Me.pbx_TC8_ALL = New System.Windows.Forms.PictureBox()
        Me.pbx_WRAINA = New System.Windows.Forms.PictureBox()
        Me.pbx_WTS = New System.Windows.Forms.PictureBox()
        Me.chk_TC8_ALL = New System.Windows.Forms.CheckBox()
        Me.chk_WRAINA = New System.Windows.Forms.CheckBox()
        Me.chk_WTS = New System.Windows.Forms.CheckBox()
        Me.chk_TC3 = New System.Windows.Forms.CheckBox()
        Me.chk_TC9 = New System.Windows.Forms.CheckBox()
        Me.chk_WRAINR = New System.Windows.Forms.CheckBox()
        Me.chk_WFNTSA = New System.Windows.Forms.CheckBox()
        Me.chk_TCPRE8UP = New System.Windows.Forms.CheckBox()
        Me.chk_TC10 = New System.Windows.Forms.CheckBox()
        Me.chk_WRAINB = New System.Windows.Forms.CheckBox()
        Me.chk_WL = New System.Windows.Forms.CheckBox()
        Me.chk_WMSGNL_ALL = New System.Windows.Forms.CheckBox()
        Me.chk_WFROST = New System.Windows.Forms.CheckBox()
        Me.chk_WFIREY = New System.Windows.Forms.CheckBox()
        Me.chk_WFIRER = New System.Windows.Forms.CheckBox()
        Me.chk_WCOLD = New System.Windows.Forms.CheckBox()
        Me.chk_WHOT = New System.Windows.Forms.CheckBox()
        Me.chk_WTM = New System.Windows.Forms.CheckBox()
        Me.pbx_WMSGNL_ALL = New System.Windows.Forms.PictureBox()
        Me.pbx_WFIRER = New System.Windows.Forms.PictureBox()
        Me.pbx_WTM = New System.Windows.Forms.PictureBox()
        Me.pbx_WFROST = New System.Windows.Forms.PictureBox()
        Me.pbx_WCOLD = New System.Windows.Forms.PictureBox()
        Me.pbx_WFIREY = New System.Windows.Forms.PictureBox()
        Me.pbx_WHOT = New System.Windows.Forms.PictureBox()
        Me.chk_warning_notification = New System.Windows.Forms.CheckBox()
        Me.lbl_warning_notification = New System.Windows.Forms.Label()
        Me.lbl_special_weather_tips = New System.Windows.Forms.Label()
        Me.chk_special_weather_tips = New System.Windows.Forms.CheckBox()
        Me.gbx_location = New System.Windows.Forms.GroupBox()
        Me.tbl_location = New System.Windows.Forms.TableLayoutPanel()
        Me.cbx_location = New System.Windows.Forms.ComboBox()
        Me.gbx_chart = New System.Windows.Forms.GroupBox()
        Me.tbl_chart = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl_radar_map = New System.Windows.Forms.Label()
        Me.chk_sattlite_map = New System.Windows.Forms.CheckBox()
        Me.lbl_sattlite_map = New System.Windows.Forms.Label()
        Me.lbl_tc_track = New System.Windows.Forms.Label()
        Me.chk_tc_track = New System.Windows.Forms.CheckBox()
        Me.chk_radar_map = New System.Windows.Forms.CheckBox()
        Me.gbx_proxy_set = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProxyAddress = New System.Windows.Forms.TextBox()
        Me.chkProxyAddress = New System.Windows.Forms.CheckBox()
        Me.chkProxyPort = New System.Windows.Forms.CheckBox()
        Me.txtProxyPort = New System.Windows.Forms.TextBox()
        Me.chkUserName = New System.Windows.Forms.CheckBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkPassword = New System.Windows.Forms.CheckBox()
        Me.lbl_wizard_time = New System.Windows.Forms.Label()
        Me.tmr_setting = New System.Windows.Forms.Timer(Me.components)
        Me.ChkNotiPop = New System.Windows.Forms.CheckBox()
        Me.gbx_7_days.SuspendLayout()
        Me.tbl_weather_forecast.SuspendLayout()
        Me.gbx_weather_tips.SuspendLayout()
        Me.tbl_weather_tips.SuspendLayout()
        Me.tbl_warning.SuspendLayout()
        CType(Me.pbx_TC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_TCPRE8UP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_TC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_TC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WRAINB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_TC9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WRAINR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WFNTSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_TC8_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WRAINA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WMSGNL_ALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WFIRER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WFROST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WCOLD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WFIREY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_WHOT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_location.SuspendLayout()
        Me.tbl_location.SuspendLayout()
        Me.gbx_chart.SuspendLayout()
        Me.tbl_chart.SuspendLayout()
        Me.gbx_proxy_set.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btn_save.Location = New System.Drawing.Point(491, 777)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 17
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_cancel.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btn_cancel.Location = New System.Drawing.Point(572, 777)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 18
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_7_days
        '
        Me.gbx_7_days.Controls.Add(Me.tbl_weather_forecast)
        Me.gbx_7_days.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_7_days.Location = New System.Drawing.Point(12, 12)
        Me.gbx_7_days.Name = "gbx_7_days"
        Me.gbx_7_days.Size = New System.Drawing.Size(660, 145)
        Me.gbx_7_days.TabIndex = 19
        Me.gbx_7_days.TabStop = False
        Me.gbx_7_days.Text = "天氣預報"
        '
        'tbl_weather_forecast
        '
        Me.tbl_weather_forecast.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbl_weather_forecast.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tbl_weather_forecast.ColumnCount = 2
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tbl_weather_forecast.Controls.Add(Me.lbl_rainfall_nowcast_time, 0, 3)
        Me.tbl_weather_forecast.Controls.Add(Me.lbl_rainfall_nowcast, 0, 2)
        Me.tbl_weather_forecast.Controls.Add(Me.lbl_7days_detail, 0, 1)
        Me.tbl_weather_forecast.Controls.Add(Me.lbl_7days, 0, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.chk_7days, 1, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.cbx_rainfc_time, 1, 3)
        Me.tbl_weather_forecast.Controls.Add(Me.chk_rainfall_nowcast, 1, 2)
        Me.tbl_weather_forecast.Controls.Add(Me.chk_7days_detail, 1, 1)
        Me.tbl_weather_forecast.Location = New System.Drawing.Point(6, 20)
        Me.tbl_weather_forecast.Name = "tbl_weather_forecast"
        Me.tbl_weather_forecast.RowCount = 4
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_weather_forecast.Size = New System.Drawing.Size(648, 103)
        Me.tbl_weather_forecast.TabIndex = 0
        '
        'lbl_rainfall_nowcast_time
        '
        Me.lbl_rainfall_nowcast_time.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_rainfall_nowcast_time.AutoSize = True
        Me.lbl_rainfall_nowcast_time.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rainfall_nowcast_time.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rainfall_nowcast_time.ForeColor = System.Drawing.Color.Black
        Me.lbl_rainfall_nowcast_time.Location = New System.Drawing.Point(2, 80)
        Me.lbl_rainfall_nowcast_time.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_rainfall_nowcast_time.Name = "lbl_rainfall_nowcast_time"
        Me.lbl_rainfall_nowcast_time.Size = New System.Drawing.Size(449, 21)
        Me.lbl_rainfall_nowcast_time.TabIndex = 10
        Me.lbl_rainfall_nowcast_time.Text = "定點降雨預報提示"
        Me.lbl_rainfall_nowcast_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_rainfall_nowcast
        '
        Me.lbl_rainfall_nowcast.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_rainfall_nowcast.AutoSize = True
        Me.lbl_rainfall_nowcast.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rainfall_nowcast.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rainfall_nowcast.ForeColor = System.Drawing.Color.Black
        Me.lbl_rainfall_nowcast.Location = New System.Drawing.Point(2, 54)
        Me.lbl_rainfall_nowcast.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_rainfall_nowcast.Name = "lbl_rainfall_nowcast"
        Me.lbl_rainfall_nowcast.Size = New System.Drawing.Size(449, 23)
        Me.lbl_rainfall_nowcast.TabIndex = 9
        Me.lbl_rainfall_nowcast.Text = "定點降雨預報"
        Me.lbl_rainfall_nowcast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_7days_detail
        '
        Me.lbl_7days_detail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_7days_detail.AutoSize = True
        Me.lbl_7days_detail.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7days_detail.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7days_detail.ForeColor = System.Drawing.Color.Black
        Me.lbl_7days_detail.Location = New System.Drawing.Point(2, 28)
        Me.lbl_7days_detail.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_7days_detail.Name = "lbl_7days_detail"
        Me.lbl_7days_detail.Size = New System.Drawing.Size(449, 23)
        Me.lbl_7days_detail.TabIndex = 7
        Me.lbl_7days_detail.Text = "七天天氣預報(詳細)"
        Me.lbl_7days_detail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_7days
        '
        Me.lbl_7days.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_7days.AutoSize = True
        Me.lbl_7days.BackColor = System.Drawing.Color.Transparent
        Me.lbl_7days.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_7days.ForeColor = System.Drawing.Color.Black
        Me.lbl_7days.Location = New System.Drawing.Point(2, 2)
        Me.lbl_7days.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_7days.Name = "lbl_7days"
        Me.lbl_7days.Size = New System.Drawing.Size(449, 23)
        Me.lbl_7days.TabIndex = 5
        Me.lbl_7days.Text = "七天天氣預報"
        Me.lbl_7days.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_7days
        '
        Me.chk_7days.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_7days.AutoSize = True
        Me.chk_7days.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_7days.Location = New System.Drawing.Point(456, 4)
        Me.chk_7days.Name = "chk_7days"
        Me.chk_7days.Size = New System.Drawing.Size(188, 19)
        Me.chk_7days.TabIndex = 6
        Me.chk_7days.Text = "啓動/關閉"
        Me.chk_7days.UseVisualStyleBackColor = True
        '
        'cbx_rainfc_time
        '
        Me.cbx_rainfc_time.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_rainfc_time.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbx_rainfc_time.FormattingEnabled = True
        Me.cbx_rainfc_time.ItemHeight = 15
        Me.cbx_rainfc_time.Location = New System.Drawing.Point(453, 79)
        Me.cbx_rainfc_time.Margin = New System.Windows.Forms.Padding(0)
        Me.cbx_rainfc_time.Name = "cbx_rainfc_time"
        Me.cbx_rainfc_time.Size = New System.Drawing.Size(194, 23)
        Me.cbx_rainfc_time.TabIndex = 8
        '
        'chk_rainfall_nowcast
        '
        Me.chk_rainfall_nowcast.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_rainfall_nowcast.AutoSize = True
        Me.chk_rainfall_nowcast.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_rainfall_nowcast.Location = New System.Drawing.Point(456, 56)
        Me.chk_rainfall_nowcast.Name = "chk_rainfall_nowcast"
        Me.chk_rainfall_nowcast.Size = New System.Drawing.Size(188, 19)
        Me.chk_rainfall_nowcast.TabIndex = 8
        Me.chk_rainfall_nowcast.Text = "啓動/關閉"
        Me.chk_rainfall_nowcast.UseVisualStyleBackColor = True
        '
        'chk_7days_detail
        '
        Me.chk_7days_detail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_7days_detail.AutoSize = True
        Me.chk_7days_detail.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_7days_detail.Location = New System.Drawing.Point(456, 30)
        Me.chk_7days_detail.Name = "chk_7days_detail"
        Me.chk_7days_detail.Size = New System.Drawing.Size(188, 19)
        Me.chk_7days_detail.TabIndex = 8
        Me.chk_7days_detail.Text = "啓動/關閉"
        Me.chk_7days_detail.UseVisualStyleBackColor = True
        '
        'gbx_weather_tips
        '
        Me.gbx_weather_tips.Controls.Add(Me.tbl_weather_tips)
        Me.gbx_weather_tips.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_weather_tips.Location = New System.Drawing.Point(12, 152)
        Me.gbx_weather_tips.Name = "gbx_weather_tips"
        Me.gbx_weather_tips.Size = New System.Drawing.Size(660, 367)
        Me.gbx_weather_tips.TabIndex = 20
        Me.gbx_weather_tips.TabStop = False
        Me.gbx_weather_tips.Text = "天氣提示"
        '
        'tbl_weather_tips
        '
        Me.tbl_weather_tips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbl_weather_tips.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tbl_weather_tips.ColumnCount = 2
        Me.tbl_weather_tips.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tbl_weather_tips.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tbl_weather_tips.Controls.Add(Me.tbl_warning, 0, 2)
        Me.tbl_weather_tips.Controls.Add(Me.chk_warning_notification, 1, 1)
        Me.tbl_weather_tips.Controls.Add(Me.lbl_warning_notification, 0, 1)
        Me.tbl_weather_tips.Controls.Add(Me.lbl_special_weather_tips, 0, 0)
        Me.tbl_weather_tips.Controls.Add(Me.chk_special_weather_tips, 1, 0)
        Me.tbl_weather_tips.Location = New System.Drawing.Point(6, 20)
        Me.tbl_weather_tips.Name = "tbl_weather_tips"
        Me.tbl_weather_tips.RowCount = 3
        Me.tbl_weather_tips.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_weather_tips.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_weather_tips.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_weather_tips.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tbl_weather_tips.Size = New System.Drawing.Size(648, 326)
        Me.tbl_weather_tips.TabIndex = 0
        '
        'tbl_warning
        '
        Me.tbl_warning.ColumnCount = 6
        Me.tbl_weather_tips.SetColumnSpan(Me.tbl_warning, 2)
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_warning.Controls.Add(Me.pbx_TC1, 0, 0)
        Me.tbl_warning.Controls.Add(Me.pbx_TCPRE8UP, 4, 0)
        Me.tbl_warning.Controls.Add(Me.pbx_TC3, 2, 0)
        Me.tbl_warning.Controls.Add(Me.pbx_TC10, 4, 1)
        Me.tbl_warning.Controls.Add(Me.chk_TC1, 1, 0)
        Me.tbl_warning.Controls.Add(Me.pbx_WRAINB, 4, 2)
        Me.tbl_warning.Controls.Add(Me.pbx_WL, 4, 3)
        Me.tbl_warning.Controls.Add(Me.pbx_TC9, 2, 1)
        Me.tbl_warning.Controls.Add(Me.pbx_WRAINR, 2, 2)
        Me.tbl_warning.Controls.Add(Me.pbx_WFNTSA, 2, 3)
        Me.tbl_warning.Controls.Add(Me.pbx_TC8_ALL, 0, 1)
        Me.tbl_warning.Controls.Add(Me.pbx_WRAINA, 0, 2)
        Me.tbl_warning.Controls.Add(Me.pbx_WTS, 0, 3)
        Me.tbl_warning.Controls.Add(Me.chk_TC8_ALL, 1, 1)
        Me.tbl_warning.Controls.Add(Me.chk_WRAINA, 1, 2)
        Me.tbl_warning.Controls.Add(Me.chk_WTS, 1, 3)
        Me.tbl_warning.Controls.Add(Me.chk_TC3, 3, 0)
        Me.tbl_warning.Controls.Add(Me.chk_TC9, 3, 1)
        Me.tbl_warning.Controls.Add(Me.chk_WRAINR, 3, 2)
        Me.tbl_warning.Controls.Add(Me.chk_WFNTSA, 3, 3)
        Me.tbl_warning.Controls.Add(Me.chk_TCPRE8UP, 5, 0)
        Me.tbl_warning.Controls.Add(Me.chk_TC10, 5, 1)
        Me.tbl_warning.Controls.Add(Me.chk_WRAINB, 5, 2)
        Me.tbl_warning.Controls.Add(Me.chk_WL, 5, 3)
        Me.tbl_warning.Controls.Add(Me.chk_WMSGNL_ALL, 1, 4)
        Me.tbl_warning.Controls.Add(Me.chk_WFROST, 3, 4)
        Me.tbl_warning.Controls.Add(Me.chk_WFIREY, 5, 4)
        Me.tbl_warning.Controls.Add(Me.chk_WFIRER, 1, 5)
        Me.tbl_warning.Controls.Add(Me.chk_WCOLD, 3, 5)
        Me.tbl_warning.Controls.Add(Me.chk_WHOT, 5, 5)
        Me.tbl_warning.Controls.Add(Me.chk_WTM, 1, 6)
        Me.tbl_warning.Controls.Add(Me.pbx_WMSGNL_ALL, 0, 4)
        Me.tbl_warning.Controls.Add(Me.pbx_WFIRER, 0, 5)
        Me.tbl_warning.Controls.Add(Me.pbx_WTM, 0, 6)
        Me.tbl_warning.Controls.Add(Me.pbx_WFROST, 2, 4)
        Me.tbl_warning.Controls.Add(Me.pbx_WCOLD, 2, 5)
        Me.tbl_warning.Controls.Add(Me.pbx_WFIREY, 4, 4)
        Me.tbl_warning.Controls.Add(Me.pbx_WHOT, 4, 5)
        Me.tbl_warning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_warning.Location = New System.Drawing.Point(1, 53)
        Me.tbl_warning.Margin = New System.Windows.Forms.Padding(0)
        Me.tbl_warning.Name = "tbl_warning"
        Me.tbl_warning.RowCount = 8
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.tbl_warning.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_warning.Size = New System.Drawing.Size(646, 272)
        Me.tbl_warning.TabIndex = 21
        '
        'pbx_TC1
        '
        Me.pbx_TC1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TC1.Image = My.Resources.Resources.tc1
        Me.pbx_TC1.Location = New System.Drawing.Point(3, 3)
        Me.pbx_TC1.Name = "pbx_TC1"
        Me.pbx_TC1.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TC1.TabIndex = 0
        Me.pbx_TC1.TabStop = False
        '
        'pbx_TCPRE8UP
        '
        Me.pbx_TCPRE8UP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TCPRE8UP.Image = My.Resources.Resources.tcpre8up
        Me.pbx_TCPRE8UP.Location = New System.Drawing.Point(359, 3)
        Me.pbx_TCPRE8UP.Name = "pbx_TCPRE8UP"
        Me.pbx_TCPRE8UP.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TCPRE8UP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TCPRE8UP.TabIndex = 0
        Me.pbx_TCPRE8UP.TabStop = False
        '
        'pbx_TC3
        '
        Me.pbx_TC3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TC3.Image = My.Resources.Resources.tc3
        Me.pbx_TC3.Location = New System.Drawing.Point(169, 3)
        Me.pbx_TC3.Name = "pbx_TC3"
        Me.pbx_TC3.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TC3.TabIndex = 0
        Me.pbx_TC3.TabStop = False
        '
        'pbx_TC10
        '
        Me.pbx_TC10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TC10.Image = My.Resources.Resources.tc10
        Me.pbx_TC10.Location = New System.Drawing.Point(359, 41)
        Me.pbx_TC10.Name = "pbx_TC10"
        Me.pbx_TC10.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TC10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TC10.TabIndex = 0
        Me.pbx_TC10.TabStop = False
        '
        'chk_TC1
        '
        Me.chk_TC1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TC1.AutoSize = True
        Me.chk_TC1.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TC1.Location = New System.Drawing.Point(41, 3)
        Me.chk_TC1.Name = "chk_TC1"
        Me.chk_TC1.Size = New System.Drawing.Size(122, 32)
        Me.chk_TC1.TabIndex = 6
        Me.chk_TC1.Text = "一號信號"
        Me.chk_TC1.UseVisualStyleBackColor = True
        '
        'pbx_WRAINB
        '
        Me.pbx_WRAINB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WRAINB.Image = My.Resources.Resources.wrainb
        Me.pbx_WRAINB.Location = New System.Drawing.Point(359, 79)
        Me.pbx_WRAINB.Name = "pbx_WRAINB"
        Me.pbx_WRAINB.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WRAINB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WRAINB.TabIndex = 0
        Me.pbx_WRAINB.TabStop = False
        '
        'pbx_WL
        '
        Me.pbx_WL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WL.Image = My.Resources.Resources.wl
        Me.pbx_WL.Location = New System.Drawing.Point(359, 117)
        Me.pbx_WL.Name = "pbx_WL"
        Me.pbx_WL.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WL.TabIndex = 0
        Me.pbx_WL.TabStop = False
        '
        'pbx_TC9
        '
        Me.pbx_TC9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TC9.Image = My.Resources.Resources.tc9
        Me.pbx_TC9.Location = New System.Drawing.Point(169, 41)
        Me.pbx_TC9.Name = "pbx_TC9"
        Me.pbx_TC9.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TC9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TC9.TabIndex = 0
        Me.pbx_TC9.TabStop = False
        '
        'pbx_WRAINR
        '
        Me.pbx_WRAINR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WRAINR.Image = My.Resources.Resources.wrainr
        Me.pbx_WRAINR.Location = New System.Drawing.Point(169, 79)
        Me.pbx_WRAINR.Name = "pbx_WRAINR"
        Me.pbx_WRAINR.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WRAINR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WRAINR.TabIndex = 0
        Me.pbx_WRAINR.TabStop = False
        '
        'pbx_WFNTSA
        '
        Me.pbx_WFNTSA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WFNTSA.Image = My.Resources.Resources.wfntsa
        Me.pbx_WFNTSA.Location = New System.Drawing.Point(169, 117)
        Me.pbx_WFNTSA.Name = "pbx_WFNTSA"
        Me.pbx_WFNTSA.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WFNTSA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WFNTSA.TabIndex = 0
        Me.pbx_WFNTSA.TabStop = False
        '
        'pbx_TC8_ALL
        '
        Me.pbx_TC8_ALL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_TC8_ALL.Image = My.Resources.Resources.tc8ne
        Me.pbx_TC8_ALL.Location = New System.Drawing.Point(3, 41)
        Me.pbx_TC8_ALL.Name = "pbx_TC8_ALL"
        Me.pbx_TC8_ALL.Size = New System.Drawing.Size(32, 32)
        Me.pbx_TC8_ALL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_TC8_ALL.TabIndex = 0
        Me.pbx_TC8_ALL.TabStop = False
        '
        'pbx_WRAINA
        '
        Me.pbx_WRAINA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WRAINA.Image = My.Resources.Resources.wraina
        Me.pbx_WRAINA.Location = New System.Drawing.Point(3, 79)
        Me.pbx_WRAINA.Name = "pbx_WRAINA"
        Me.pbx_WRAINA.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WRAINA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WRAINA.TabIndex = 0
        Me.pbx_WRAINA.TabStop = False
        '
        'pbx_WTS
        '
        Me.pbx_WTS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WTS.Image = My.Resources.Resources.wts
        Me.pbx_WTS.Location = New System.Drawing.Point(3, 117)
        Me.pbx_WTS.Name = "pbx_WTS"
        Me.pbx_WTS.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WTS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WTS.TabIndex = 0
        Me.pbx_WTS.TabStop = False
        '
        'chk_TC8_ALL
        '
        Me.chk_TC8_ALL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TC8_ALL.AutoSize = True
        Me.chk_TC8_ALL.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TC8_ALL.Location = New System.Drawing.Point(41, 41)
        Me.chk_TC8_ALL.Name = "chk_TC8_ALL"
        Me.chk_TC8_ALL.Size = New System.Drawing.Size(122, 32)
        Me.chk_TC8_ALL.TabIndex = 6
        Me.chk_TC8_ALL.Text = "八號信號"
        Me.chk_TC8_ALL.UseVisualStyleBackColor = True
        '
        'chk_WRAINA
        '
        Me.chk_WRAINA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WRAINA.AutoSize = True
        Me.chk_WRAINA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WRAINA.Location = New System.Drawing.Point(41, 79)
        Me.chk_WRAINA.Name = "chk_WRAINA"
        Me.chk_WRAINA.Size = New System.Drawing.Size(122, 32)
        Me.chk_WRAINA.TabIndex = 6
        Me.chk_WRAINA.Text = "黄色暴雨警告"
        Me.chk_WRAINA.UseVisualStyleBackColor = True
        '
        'chk_WTS
        '
        Me.chk_WTS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WTS.AutoSize = True
        Me.chk_WTS.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WTS.Location = New System.Drawing.Point(41, 117)
        Me.chk_WTS.Name = "chk_WTS"
        Me.chk_WTS.Size = New System.Drawing.Size(122, 32)
        Me.chk_WTS.TabIndex = 6
        Me.chk_WTS.Text = "雷暴警告"
        Me.chk_WTS.UseVisualStyleBackColor = True
        '
        'chk_TC3
        '
        Me.chk_TC3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TC3.AutoSize = True
        Me.chk_TC3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TC3.Location = New System.Drawing.Point(207, 3)
        Me.chk_TC3.Name = "chk_TC3"
        Me.chk_TC3.Size = New System.Drawing.Size(146, 32)
        Me.chk_TC3.TabIndex = 6
        Me.chk_TC3.Text = "三號信號"
        Me.chk_TC3.UseVisualStyleBackColor = True
        '
        'chk_TC9
        '
        Me.chk_TC9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TC9.AutoSize = True
        Me.chk_TC9.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TC9.Location = New System.Drawing.Point(207, 41)
        Me.chk_TC9.Name = "chk_TC9"
        Me.chk_TC9.Size = New System.Drawing.Size(146, 32)
        Me.chk_TC9.TabIndex = 6
        Me.chk_TC9.Text = "九號信號"
        Me.chk_TC9.UseVisualStyleBackColor = True
        '
        'chk_WRAINR
        '
        Me.chk_WRAINR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WRAINR.AutoSize = True
        Me.chk_WRAINR.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WRAINR.Location = New System.Drawing.Point(207, 79)
        Me.chk_WRAINR.Name = "chk_WRAINR"
        Me.chk_WRAINR.Size = New System.Drawing.Size(146, 32)
        Me.chk_WRAINR.TabIndex = 6
        Me.chk_WRAINR.Text = "紅色暴雨警告"
        Me.chk_WRAINR.UseVisualStyleBackColor = True
        '
        'chk_WFNTSA
        '
        Me.chk_WFNTSA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WFNTSA.AutoSize = True
        Me.chk_WFNTSA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WFNTSA.Location = New System.Drawing.Point(207, 117)
        Me.chk_WFNTSA.Name = "chk_WFNTSA"
        Me.chk_WFNTSA.Size = New System.Drawing.Size(146, 32)
        Me.chk_WFNTSA.TabIndex = 6
        Me.chk_WFNTSA.Text = "新界北部水浸特別報告"
        Me.chk_WFNTSA.UseVisualStyleBackColor = True
        '
        'chk_TCPRE8UP
        '
        Me.chk_TCPRE8UP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TCPRE8UP.AutoSize = True
        Me.chk_TCPRE8UP.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TCPRE8UP.Location = New System.Drawing.Point(397, 3)
        Me.chk_TCPRE8UP.Name = "chk_TCPRE8UP"
        Me.chk_TCPRE8UP.Size = New System.Drawing.Size(246, 32)
        Me.chk_TCPRE8UP.TabIndex = 6
        Me.chk_TCPRE8UP.Text = "預警八號特別報告"
        Me.chk_TCPRE8UP.UseVisualStyleBackColor = True
        '
        'chk_TC10
        '
        Me.chk_TC10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_TC10.AutoSize = True
        Me.chk_TC10.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_TC10.Location = New System.Drawing.Point(397, 41)
        Me.chk_TC10.Name = "chk_TC10"
        Me.chk_TC10.Size = New System.Drawing.Size(246, 32)
        Me.chk_TC10.TabIndex = 6
        Me.chk_TC10.Text = "十號信號"
        Me.chk_TC10.UseVisualStyleBackColor = True
        '
        'chk_WRAINB
        '
        Me.chk_WRAINB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WRAINB.AutoSize = True
        Me.chk_WRAINB.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WRAINB.Location = New System.Drawing.Point(397, 79)
        Me.chk_WRAINB.Name = "chk_WRAINB"
        Me.chk_WRAINB.Size = New System.Drawing.Size(246, 32)
        Me.chk_WRAINB.TabIndex = 6
        Me.chk_WRAINB.Text = "黑色暴雨警告"
        Me.chk_WRAINB.UseVisualStyleBackColor = True
        '
        'chk_WL
        '
        Me.chk_WL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WL.AutoSize = True
        Me.chk_WL.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WL.Location = New System.Drawing.Point(397, 117)
        Me.chk_WL.Name = "chk_WL"
        Me.chk_WL.Size = New System.Drawing.Size(246, 32)
        Me.chk_WL.TabIndex = 6
        Me.chk_WL.Text = "山泥傾瀉警告"
        Me.chk_WL.UseVisualStyleBackColor = True
        '
        'chk_WMSGNL_ALL
        '
        Me.chk_WMSGNL_ALL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WMSGNL_ALL.AutoSize = True
        Me.chk_WMSGNL_ALL.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WMSGNL_ALL.Location = New System.Drawing.Point(41, 155)
        Me.chk_WMSGNL_ALL.Name = "chk_WMSGNL_ALL"
        Me.chk_WMSGNL_ALL.Size = New System.Drawing.Size(122, 32)
        Me.chk_WMSGNL_ALL.TabIndex = 6
        Me.chk_WMSGNL_ALL.Text = "強烈季候風信號"
        Me.chk_WMSGNL_ALL.UseVisualStyleBackColor = True
        '
        'chk_WFROST
        '
        Me.chk_WFROST.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WFROST.AutoSize = True
        Me.chk_WFROST.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WFROST.Location = New System.Drawing.Point(207, 155)
        Me.chk_WFROST.Name = "chk_WFROST"
        Me.chk_WFROST.Size = New System.Drawing.Size(146, 32)
        Me.chk_WFROST.TabIndex = 6
        Me.chk_WFROST.Text = "霜凍警告"
        Me.chk_WFROST.UseVisualStyleBackColor = True
        '
        'chk_WFIREY
        '
        Me.chk_WFIREY.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WFIREY.AutoSize = True
        Me.chk_WFIREY.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WFIREY.Location = New System.Drawing.Point(397, 155)
        Me.chk_WFIREY.Name = "chk_WFIREY"
        Me.chk_WFIREY.Size = New System.Drawing.Size(246, 32)
        Me.chk_WFIREY.TabIndex = 6
        Me.chk_WFIREY.Text = "黄色火災危險警告"
        Me.chk_WFIREY.UseVisualStyleBackColor = True
        '
        'chk_WFIRER
        '
        Me.chk_WFIRER.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WFIRER.AutoSize = True
        Me.chk_WFIRER.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WFIRER.Location = New System.Drawing.Point(41, 193)
        Me.chk_WFIRER.Name = "chk_WFIRER"
        Me.chk_WFIRER.Size = New System.Drawing.Size(122, 32)
        Me.chk_WFIRER.TabIndex = 6
        Me.chk_WFIRER.Text = "紅色火災危險警告"
        Me.chk_WFIRER.UseVisualStyleBackColor = True
        '
        'chk_WCOLD
        '
        Me.chk_WCOLD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WCOLD.AutoSize = True
        Me.chk_WCOLD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WCOLD.Location = New System.Drawing.Point(207, 193)
        Me.chk_WCOLD.Name = "chk_WCOLD"
        Me.chk_WCOLD.Size = New System.Drawing.Size(146, 32)
        Me.chk_WCOLD.TabIndex = 6
        Me.chk_WCOLD.Text = "寒冷天氣警告"
        Me.chk_WCOLD.UseVisualStyleBackColor = True
        '
        'chk_WHOT
        '
        Me.chk_WHOT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WHOT.AutoSize = True
        Me.chk_WHOT.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WHOT.Location = New System.Drawing.Point(397, 193)
        Me.chk_WHOT.Name = "chk_WHOT"
        Me.chk_WHOT.Size = New System.Drawing.Size(246, 32)
        Me.chk_WHOT.TabIndex = 6
        Me.chk_WHOT.Text = "酷熱天氣警告"
        Me.chk_WHOT.UseVisualStyleBackColor = True
        '
        'chk_WTM
        '
        Me.chk_WTM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_WTM.AutoSize = True
        Me.chk_WTM.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_WTM.Location = New System.Drawing.Point(41, 231)
        Me.chk_WTM.Name = "chk_WTM"
        Me.chk_WTM.Size = New System.Drawing.Size(122, 32)
        Me.chk_WTM.TabIndex = 6
        Me.chk_WTM.Text = "海嘯警告"
        Me.chk_WTM.UseVisualStyleBackColor = True
        '
        'pbx_WMSGNL_ALL
        '
        Me.pbx_WMSGNL_ALL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WMSGNL_ALL.Image = My.Resources.Resources.wmsgnl
        Me.pbx_WMSGNL_ALL.Location = New System.Drawing.Point(3, 155)
        Me.pbx_WMSGNL_ALL.Name = "pbx_WMSGNL_ALL"
        Me.pbx_WMSGNL_ALL.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WMSGNL_ALL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WMSGNL_ALL.TabIndex = 0
        Me.pbx_WMSGNL_ALL.TabStop = False
        '
        'pbx_WFIRER
        '
        Me.pbx_WFIRER.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WFIRER.Image = My.Resources.Resources.wfirer
        Me.pbx_WFIRER.Location = New System.Drawing.Point(3, 193)
        Me.pbx_WFIRER.Name = "pbx_WFIRER"
        Me.pbx_WFIRER.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WFIRER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WFIRER.TabIndex = 0
        Me.pbx_WFIRER.TabStop = False
        '
        'pbx_WTM
        '
        Me.pbx_WTM.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WTM.Image = My.Resources.Resources.wtm
        Me.pbx_WTM.Location = New System.Drawing.Point(3, 231)
        Me.pbx_WTM.Name = "pbx_WTM"
        Me.pbx_WTM.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WTM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WTM.TabIndex = 0
        Me.pbx_WTM.TabStop = False
        '
        'pbx_WFROST
        '
        Me.pbx_WFROST.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WFROST.Image = My.Resources.Resources.wfrost
        Me.pbx_WFROST.Location = New System.Drawing.Point(169, 155)
        Me.pbx_WFROST.Name = "pbx_WFROST"
        Me.pbx_WFROST.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WFROST.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WFROST.TabIndex = 0
        Me.pbx_WFROST.TabStop = False
        '
        'pbx_WCOLD
        '
        Me.pbx_WCOLD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WCOLD.Image = My.Resources.Resources.wcold
        Me.pbx_WCOLD.Location = New System.Drawing.Point(169, 193)
        Me.pbx_WCOLD.Name = "pbx_WCOLD"
        Me.pbx_WCOLD.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WCOLD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WCOLD.TabIndex = 0
        Me.pbx_WCOLD.TabStop = False
        '
        'pbx_WFIREY
        '
        Me.pbx_WFIREY.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WFIREY.Image = My.Resources.Resources.wfirey
        Me.pbx_WFIREY.Location = New System.Drawing.Point(359, 155)
        Me.pbx_WFIREY.Name = "pbx_WFIREY"
        Me.pbx_WFIREY.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WFIREY.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WFIREY.TabIndex = 0
        Me.pbx_WFIREY.TabStop = False
        '
        'pbx_WHOT
        '
        Me.pbx_WHOT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_WHOT.Image = My.Resources.Resources.whot
        Me.pbx_WHOT.Location = New System.Drawing.Point(359, 193)
        Me.pbx_WHOT.Name = "pbx_WHOT"
        Me.pbx_WHOT.Size = New System.Drawing.Size(32, 32)
        Me.pbx_WHOT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_WHOT.TabIndex = 0
        Me.pbx_WHOT.TabStop = False
        '
        'chk_warning_notification
        '
        Me.chk_warning_notification.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_warning_notification.AutoSize = True
        Me.chk_warning_notification.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_warning_notification.Location = New System.Drawing.Point(456, 30)
        Me.chk_warning_notification.Name = "chk_warning_notification"
        Me.chk_warning_notification.Size = New System.Drawing.Size(188, 19)
        Me.chk_warning_notification.TabIndex = 8
        Me.chk_warning_notification.Text = "啓動/關閉"
        Me.chk_warning_notification.UseVisualStyleBackColor = True
        '
        'lbl_warning_notification
        '
        Me.lbl_warning_notification.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_warning_notification.AutoSize = True
        Me.lbl_warning_notification.BackColor = System.Drawing.Color.Transparent
        Me.lbl_warning_notification.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_warning_notification.ForeColor = System.Drawing.Color.Black
        Me.lbl_warning_notification.Location = New System.Drawing.Point(2, 28)
        Me.lbl_warning_notification.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_warning_notification.Name = "lbl_warning_notification"
        Me.lbl_warning_notification.Size = New System.Drawing.Size(449, 23)
        Me.lbl_warning_notification.TabIndex = 7
        Me.lbl_warning_notification.Text = "天氣警告提示"
        Me.lbl_warning_notification.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_special_weather_tips
        '
        Me.lbl_special_weather_tips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_special_weather_tips.AutoSize = True
        Me.lbl_special_weather_tips.BackColor = System.Drawing.Color.Transparent
        Me.lbl_special_weather_tips.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_special_weather_tips.ForeColor = System.Drawing.Color.Black
        Me.lbl_special_weather_tips.Location = New System.Drawing.Point(2, 2)
        Me.lbl_special_weather_tips.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_special_weather_tips.Name = "lbl_special_weather_tips"
        Me.lbl_special_weather_tips.Size = New System.Drawing.Size(449, 23)
        Me.lbl_special_weather_tips.TabIndex = 5
        Me.lbl_special_weather_tips.Text = "特別天氣提示"
        Me.lbl_special_weather_tips.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_special_weather_tips
        '
        Me.chk_special_weather_tips.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_special_weather_tips.AutoSize = True
        Me.chk_special_weather_tips.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_special_weather_tips.Location = New System.Drawing.Point(456, 4)
        Me.chk_special_weather_tips.Name = "chk_special_weather_tips"
        Me.chk_special_weather_tips.Size = New System.Drawing.Size(188, 19)
        Me.chk_special_weather_tips.TabIndex = 6
        Me.chk_special_weather_tips.Text = "啓動/關閉"
        Me.chk_special_weather_tips.UseVisualStyleBackColor = True
        '
        'gbx_location
        '
        Me.gbx_location.Controls.Add(Me.tbl_location)
        Me.gbx_location.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_location.Location = New System.Drawing.Point(12, 611)
        Me.gbx_location.Name = "gbx_location"
        Me.gbx_location.Size = New System.Drawing.Size(660, 61)
        Me.gbx_location.TabIndex = 21
        Me.gbx_location.TabStop = False
        Me.gbx_location.Text = "所在位置"
        '
        'tbl_location
        '
        Me.tbl_location.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbl_location.ColumnCount = 2
        Me.tbl_location.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tbl_location.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tbl_location.Controls.Add(Me.cbx_location, 0, 0)
        Me.tbl_location.Location = New System.Drawing.Point(6, 20)
        Me.tbl_location.Name = "tbl_location"
        Me.tbl_location.RowCount = 2
        Me.tbl_location.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_location.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_location.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tbl_location.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tbl_location.Size = New System.Drawing.Size(648, 30)
        Me.tbl_location.TabIndex = 0
        '
        'cbx_location
        '
        Me.cbx_location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_location.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.cbx_location.FormattingEnabled = True
        Me.cbx_location.Location = New System.Drawing.Point(3, 3)
        Me.cbx_location.Name = "cbx_location"
        Me.cbx_location.Size = New System.Drawing.Size(250, 23)
        Me.cbx_location.TabIndex = 1
        '
        'gbx_chart
        '
        Me.gbx_chart.Controls.Add(Me.tbl_chart)
        Me.gbx_chart.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_chart.Location = New System.Drawing.Point(12, 498)
        Me.gbx_chart.Name = "gbx_chart"
        Me.gbx_chart.Size = New System.Drawing.Size(660, 107)
        Me.gbx_chart.TabIndex = 23
        Me.gbx_chart.TabStop = False
        Me.gbx_chart.Text = "路徑資訊/圖像"
        '
        'tbl_chart
        '
        Me.tbl_chart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbl_chart.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tbl_chart.ColumnCount = 2
        Me.tbl_chart.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tbl_chart.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tbl_chart.Controls.Add(Me.lbl_radar_map, 0, 2)
        Me.tbl_chart.Controls.Add(Me.chk_sattlite_map, 1, 1)
        Me.tbl_chart.Controls.Add(Me.lbl_sattlite_map, 0, 1)
        Me.tbl_chart.Controls.Add(Me.lbl_tc_track, 0, 0)
        Me.tbl_chart.Controls.Add(Me.chk_tc_track, 1, 0)
        Me.tbl_chart.Controls.Add(Me.chk_radar_map, 1, 2)
        Me.tbl_chart.Location = New System.Drawing.Point(6, 20)
        Me.tbl_chart.Name = "tbl_chart"
        Me.tbl_chart.RowCount = 4
        Me.tbl_chart.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_chart.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_chart.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tbl_chart.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tbl_chart.Size = New System.Drawing.Size(648, 76)
        Me.tbl_chart.TabIndex = 0
        '
        'lbl_radar_map
        '
        Me.lbl_radar_map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_radar_map.AutoSize = True
        Me.lbl_radar_map.BackColor = System.Drawing.Color.Transparent
        Me.lbl_radar_map.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_radar_map.ForeColor = System.Drawing.Color.Black
        Me.lbl_radar_map.Location = New System.Drawing.Point(2, 54)
        Me.lbl_radar_map.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_radar_map.Name = "lbl_radar_map"
        Me.lbl_radar_map.Size = New System.Drawing.Size(449, 23)
        Me.lbl_radar_map.TabIndex = 9
        Me.lbl_radar_map.Text = "雷達圖像"
        Me.lbl_radar_map.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_sattlite_map
        '
        Me.chk_sattlite_map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_sattlite_map.AutoSize = True
        Me.chk_sattlite_map.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_sattlite_map.Location = New System.Drawing.Point(456, 30)
        Me.chk_sattlite_map.Name = "chk_sattlite_map"
        Me.chk_sattlite_map.Size = New System.Drawing.Size(188, 19)
        Me.chk_sattlite_map.TabIndex = 8
        Me.chk_sattlite_map.Text = "啓動/關閉"
        Me.chk_sattlite_map.UseVisualStyleBackColor = True
        '
        'lbl_sattlite_map
        '
        Me.lbl_sattlite_map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sattlite_map.AutoSize = True
        Me.lbl_sattlite_map.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sattlite_map.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sattlite_map.ForeColor = System.Drawing.Color.Black
        Me.lbl_sattlite_map.Location = New System.Drawing.Point(2, 28)
        Me.lbl_sattlite_map.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_sattlite_map.Name = "lbl_sattlite_map"
        Me.lbl_sattlite_map.Size = New System.Drawing.Size(449, 23)
        Me.lbl_sattlite_map.TabIndex = 7
        Me.lbl_sattlite_map.Text = "衞星圖像"
        Me.lbl_sattlite_map.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tc_track
        '
        Me.lbl_tc_track.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_tc_track.AutoSize = True
        Me.lbl_tc_track.BackColor = System.Drawing.Color.Transparent
        Me.lbl_tc_track.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tc_track.ForeColor = System.Drawing.Color.Black
        Me.lbl_tc_track.Location = New System.Drawing.Point(2, 2)
        Me.lbl_tc_track.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_tc_track.Name = "lbl_tc_track"
        Me.lbl_tc_track.Size = New System.Drawing.Size(449, 23)
        Me.lbl_tc_track.TabIndex = 5
        Me.lbl_tc_track.Text = "熱帶氣旋路徑資訊"
        Me.lbl_tc_track.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk_tc_track
        '
        Me.chk_tc_track.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_tc_track.AutoSize = True
        Me.chk_tc_track.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_tc_track.Location = New System.Drawing.Point(456, 4)
        Me.chk_tc_track.Name = "chk_tc_track"
        Me.chk_tc_track.Size = New System.Drawing.Size(188, 19)
        Me.chk_tc_track.TabIndex = 6
        Me.chk_tc_track.Text = "啓動/關閉"
        Me.chk_tc_track.UseVisualStyleBackColor = True
        '
        'chk_radar_map
        '
        Me.chk_radar_map.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chk_radar_map.AutoSize = True
        Me.chk_radar_map.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chk_radar_map.Location = New System.Drawing.Point(456, 56)
        Me.chk_radar_map.Name = "chk_radar_map"
        Me.chk_radar_map.Size = New System.Drawing.Size(188, 19)
        Me.chk_radar_map.TabIndex = 8
        Me.chk_radar_map.Text = "啓動/關閉"
        Me.chk_radar_map.UseVisualStyleBackColor = True
        '
        'gbx_proxy_set
        '
        Me.gbx_proxy_set.Controls.Add(Me.TableLayoutPanel1)
        Me.gbx_proxy_set.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_proxy_set.Location = New System.Drawing.Point(12, 678)
        Me.gbx_proxy_set.Name = "gbx_proxy_set"
        Me.gbx_proxy_set.Size = New System.Drawing.Size(660, 88)
        Me.gbx_proxy_set.TabIndex = 24
        Me.gbx_proxy_set.TabStop = False
        Me.gbx_proxy_set.Text = "Proxy Setting"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.241!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.759!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 176.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtProxyAddress, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProxyAddress, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkProxyPort, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProxyPort, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUserName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtUserName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPassword, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPassword, 2, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(648, 60)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtProxyAddress
        '
        Me.txtProxyAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProxyAddress.Location = New System.Drawing.Point(127, 4)
        Me.txtProxyAddress.Name = "txtProxyAddress"
        Me.txtProxyAddress.Size = New System.Drawing.Size(240, 21)
        Me.txtProxyAddress.TabIndex = 11
        '
        'chkProxyAddress
        '
        Me.chkProxyAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProxyAddress.AutoSize = True
        Me.chkProxyAddress.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chkProxyAddress.Location = New System.Drawing.Point(4, 4)
        Me.chkProxyAddress.Name = "chkProxyAddress"
        Me.chkProxyAddress.Size = New System.Drawing.Size(116, 22)
        Me.chkProxyAddress.TabIndex = 15
        Me.chkProxyAddress.Text = "Proxy Address"
        Me.chkProxyAddress.UseVisualStyleBackColor = True
        '
        'chkProxyPort
        '
        Me.chkProxyPort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProxyPort.AutoSize = True
        Me.chkProxyPort.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chkProxyPort.Location = New System.Drawing.Point(374, 4)
        Me.chkProxyPort.Name = "chkProxyPort"
        Me.chkProxyPort.Size = New System.Drawing.Size(92, 22)
        Me.chkProxyPort.TabIndex = 16
        Me.chkProxyPort.Text = "Proxy Port"
        Me.chkProxyPort.UseVisualStyleBackColor = True
        '
        'txtProxyPort
        '
        Me.txtProxyPort.Location = New System.Drawing.Point(473, 4)
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = New System.Drawing.Size(100, 21)
        Me.txtProxyPort.TabIndex = 12
        '
        'chkUserName
        '
        Me.chkUserName.AutoSize = True
        Me.chkUserName.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chkUserName.Location = New System.Drawing.Point(4, 33)
        Me.chkUserName.Name = "chkUserName"
        Me.chkUserName.Size = New System.Drawing.Size(80, 19)
        Me.chkUserName.TabIndex = 17
        Me.chkUserName.Text = "User Name"
        Me.chkUserName.UseVisualStyleBackColor = True
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(127, 33)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(240, 21)
        Me.txtUserName.TabIndex = 13
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(473, 33)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtPassword.Size = New System.Drawing.Size(100, 21)
        Me.txtPassword.TabIndex = 14
        '
        'chkPassword
        '
        Me.chkPassword.AutoSize = True
        Me.chkPassword.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.chkPassword.Location = New System.Drawing.Point(374, 33)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Size = New System.Drawing.Size(73, 19)
        Me.chkPassword.TabIndex = 18
        Me.chkPassword.Text = "Password"
        Me.chkPassword.UseVisualStyleBackColor = True
        '
        'lbl_wizard_time
        '
        Me.lbl_wizard_time.AutoSize = True
        Me.lbl_wizard_time.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_wizard_time.Location = New System.Drawing.Point(19, 779)
        Me.lbl_wizard_time.Name = "lbl_wizard_time"
        Me.lbl_wizard_time.Size = New System.Drawing.Size(52, 15)
        Me.lbl_wizard_time.TabIndex = 25
        Me.lbl_wizard_time.Text = "               "
        '
        'tmr_setting
        '
        Me.tmr_setting.Enabled = True
        Me.tmr_setting.Interval = 1000
        '
        'ChkNotiPop
        '
        Me.ChkNotiPop.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkNotiPop.AutoSize = True
        Me.ChkNotiPop.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.ChkNotiPop.Location = New System.Drawing.Point(347, 781)
        Me.ChkNotiPop.Name = "ChkNotiPop"
        Me.ChkNotiPop.Size = New System.Drawing.Size(77, 19)
        Me.ChkNotiPop.TabIndex = 26
        Me.ChkNotiPop.Text = "啓動/關閉"
        Me.ChkNotiPop.UseVisualStyleBackColor = True
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.ClientSize = New System.Drawing.Size(694, 812)
        Me.Controls.Add(Me.ChkNotiPop)
        Me.Controls.Add(Me.lbl_wizard_time)
        Me.Controls.Add(Me.gbx_proxy_set)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.gbx_chart)
        Me.Controls.Add(Me.gbx_location)
        Me.Controls.Add(Me.gbx_weather_tips)
        Me.Controls.Add(Me.gbx_7_days)
        Me.Font = New System.Drawing.Font("PMingLiU", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 640)
        Me.Name = "SettingsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.gbx_7_days.ResumeLayout(False)
        Me.tbl_weather_forecast.ResumeLayout(False)
        Me.tbl_weather_forecast.PerformLayout()
        Me.gbx_weather_tips.ResumeLayout(False)
        Me.tbl_weather_tips.ResumeLayout(False)
        Me.tbl_weather_tips.PerformLayout()
        Me.tbl_warning.ResumeLayout(False)
        Me.tbl_warning.PerformLayout()
        CType(Me.pbx_TC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_TCPRE8UP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_TC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_TC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WRAINB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_TC9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WRAINR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WFNTSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_TC8_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WRAINA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WMSGNL_ALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WFIRER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WFROST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WCOLD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WFIREY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_WHOT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_location.ResumeLayout(False)
        Me.tbl_location.ResumeLayout(False)
        Me.gbx_chart.ResumeLayout(False)
        Me.tbl_chart.ResumeLayout(False)
        Me.tbl_chart.PerformLayout()
        Me.gbx_proxy_set.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_7_days As System.Windows.Forms.GroupBox
    Friend WithEvents tbl_weather_forecast As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_7days As System.Windows.Forms.Label
    Friend WithEvents chk_7days As System.Windows.Forms.CheckBox
    Friend WithEvents chk_7days_detail As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_7days_detail As System.Windows.Forms.Label
    Friend WithEvents lbl_rainfall_nowcast As System.Windows.Forms.Label
    Friend WithEvents gbx_weather_tips As System.Windows.Forms.GroupBox
    Friend WithEvents tbl_weather_tips As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chk_warning_notification As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_warning_notification As System.Windows.Forms.Label
    Friend WithEvents lbl_special_weather_tips As System.Windows.Forms.Label
    Friend WithEvents chk_special_weather_tips As System.Windows.Forms.CheckBox
    Friend WithEvents tbl_warning As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbx_TC1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_TCPRE8UP As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_TC3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_TC10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WRAINB As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WL As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_TC9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WRAINR As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFNTSA As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_TC8_ALL As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WRAINA As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WTS As System.Windows.Forms.PictureBox
    Friend WithEvents chk_TC1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TC8_ALL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WRAINA As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WTS As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TC9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WRAINR As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFNTSA As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TCPRE8UP As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TC10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WRAINB As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WMSGNL_ALL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFROST As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFIREY As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFIRER As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WCOLD As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WHOT As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WTM As System.Windows.Forms.CheckBox
    Friend WithEvents pbx_WMSGNL_ALL As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFIRER As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WTM As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WCOLD As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFIREY As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WHOT As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFROST As System.Windows.Forms.PictureBox
    Friend WithEvents gbx_location As System.Windows.Forms.GroupBox
    Friend WithEvents tbl_location As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cbx_location As System.Windows.Forms.ComboBox
    Friend WithEvents gbx_chart As System.Windows.Forms.GroupBox
    Friend WithEvents tbl_chart As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lbl_radar_map As System.Windows.Forms.Label
    Friend WithEvents chk_sattlite_map As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_sattlite_map As System.Windows.Forms.Label
    Friend WithEvents lbl_tc_track As System.Windows.Forms.Label
    Friend WithEvents chk_tc_track As System.Windows.Forms.CheckBox
    Friend WithEvents chk_radar_map As System.Windows.Forms.CheckBox
    Friend WithEvents cbx_rainfc_time As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_rainfall_nowcast_time As System.Windows.Forms.Label
    Friend WithEvents gbx_proxy_set As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkProxyAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkProxyPort As System.Windows.Forms.CheckBox
    Friend WithEvents txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents chkUserName As System.Windows.Forms.CheckBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents chkPassword As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_wizard_time As System.Windows.Forms.Label
    Friend WithEvents tmr_setting As System.Windows.Forms.Timer
    Friend WithEvents chk_rainfall_nowcast As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNotiPop As System.Windows.Forms.CheckBox
End Class
