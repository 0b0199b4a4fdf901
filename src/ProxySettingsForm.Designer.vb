<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProxySettingsForm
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
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.gbx_proxy_set = New System.Windows.Forms.GroupBox()
        Me.tbl_weather_forecast = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProxyAddress = New System.Windows.Forms.TextBox()
        Me.chkProxyAddress = New System.Windows.Forms.CheckBox()
        Me.chkProxyPort = New System.Windows.Forms.CheckBox()
        Me.txtProxyPort = New System.Windows.Forms.TextBox()
        Me.chkUserName = New System.Windows.Forms.CheckBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.chkPassword = New System.Windows.Forms.CheckBox()
        Me.gbx_proxy_set.SuspendLayout()
        Me.tbl_weather_forecast.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_save
        '
        Me.btn_save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_save.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btn_save.Location = New System.Drawing.Point(516, 685)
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
        Me.btn_cancel.Location = New System.Drawing.Point(597, 685)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 18
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'gbx_proxy_set
        '
        Me.gbx_proxy_set.Controls.Add(Me.tbl_weather_forecast)
        Me.gbx_proxy_set.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gbx_proxy_set.Location = New System.Drawing.Point(12, 12)
        Me.gbx_proxy_set.Name = "gbx_proxy_set"
        Me.gbx_proxy_set.Size = New System.Drawing.Size(660, 88)
        Me.gbx_proxy_set.TabIndex = 19
        Me.gbx_proxy_set.TabStop = False
        Me.gbx_proxy_set.Text = "Proxy Setting"
        '
        'tbl_weather_forecast
        '
        Me.tbl_weather_forecast.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbl_weather_forecast.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tbl_weather_forecast.ColumnCount = 4
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.241!))
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.759!))
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tbl_weather_forecast.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 114.0!))
        Me.tbl_weather_forecast.Controls.Add(Me.txtProxyAddress, 1, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.chkProxyAddress, 0, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.chkProxyPort, 2, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.txtProxyPort, 3, 0)
        Me.tbl_weather_forecast.Controls.Add(Me.chkUserName, 0, 1)
        Me.tbl_weather_forecast.Controls.Add(Me.txtUserName, 1, 1)
        Me.tbl_weather_forecast.Controls.Add(Me.txtPassword, 3, 1)
        Me.tbl_weather_forecast.Controls.Add(Me.chkPassword, 2, 1)
        Me.tbl_weather_forecast.Location = New System.Drawing.Point(6, 20)
        Me.tbl_weather_forecast.Name = "tbl_weather_forecast"
        Me.tbl_weather_forecast.RowCount = 2
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tbl_weather_forecast.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tbl_weather_forecast.Size = New System.Drawing.Size(648, 60)
        Me.tbl_weather_forecast.TabIndex = 0
        '
        'txtProxyAddress
        '
        Me.txtProxyAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProxyAddress.Location = New System.Drawing.Point(148, 4)
        Me.txtProxyAddress.Name = "txtProxyAddress"
        Me.txtProxyAddress.Size = New System.Drawing.Size(281, 21)
        Me.txtProxyAddress.TabIndex = 11
        '
        'chkProxyAddress
        '
        Me.chkProxyAddress.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkProxyAddress.AutoSize = True
        Me.chkProxyAddress.Location = New System.Drawing.Point(4, 4)
        Me.chkProxyAddress.Name = "chkProxyAddress"
        Me.chkProxyAddress.Size = New System.Drawing.Size(137, 22)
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
        Me.chkProxyPort.Location = New System.Drawing.Point(436, 4)
        Me.chkProxyPort.Name = "chkProxyPort"
        Me.chkProxyPort.Size = New System.Drawing.Size(92, 22)
        Me.chkProxyPort.TabIndex = 16
        Me.chkProxyPort.Text = "Proxy Port"
        Me.chkProxyPort.UseVisualStyleBackColor = True
        '
        'txtProxyPort
        '
        Me.txtProxyPort.Location = New System.Drawing.Point(535, 4)
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = New System.Drawing.Size(100, 21)
        Me.txtProxyPort.TabIndex = 12
        '
        'chkUserName
        '
        Me.chkUserName.AutoSize = True
        Me.chkUserName.Location = New System.Drawing.Point(4, 33)
        Me.chkUserName.Name = "chkUserName"
        Me.chkUserName.Size = New System.Drawing.Size(84, 19)
        Me.chkUserName.TabIndex = 17
        Me.chkUserName.Text = "User Name"
        Me.chkUserName.UseVisualStyleBackColor = True
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(148, 33)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(281, 21)
        Me.txtUserName.TabIndex = 13
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(535, 33)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txtPassword.Size = New System.Drawing.Size(100, 21)
        Me.txtPassword.TabIndex = 14
        '
        'chkPassword
        '
        Me.chkPassword.AutoSize = True
        Me.chkPassword.Location = New System.Drawing.Point(436, 33)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Size = New System.Drawing.Size(74, 19)
        Me.chkPassword.TabIndex = 18
        Me.chkPassword.Text = "Password"
        Me.chkPassword.UseVisualStyleBackColor = True
        '
        'ProxySettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 720)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.gbx_proxy_set)
        Me.Font = New System.Drawing.Font("PMingLiU", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProxySettingsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XXX"
        Me.gbx_proxy_set.ResumeLayout(False)
        Me.tbl_weather_forecast.ResumeLayout(False)
        Me.tbl_weather_forecast.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents gbx_proxy_set As System.Windows.Forms.GroupBox
    Friend WithEvents tbl_weather_forecast As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkUserName As System.Windows.Forms.CheckBox
    Friend WithEvents chkProxyPort As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents txtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkProxyAddress As System.Windows.Forms.CheckBox
End Class
