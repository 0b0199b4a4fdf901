<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notification_Center_Form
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
        Me.pnlNotiWxWarn = New System.Windows.Forms.Panel()
        Me.flpNotificationMsg = New IxdeTor.CustomFlowLayoutPanel()
        Me.tmrReload = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_clear = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_number_msg2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_number_msg = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.pnlNotiWxWarn.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlNotiWxWarn
        '
        Me.pnlNotiWxWarn.AutoScroll = True
        Me.pnlNotiWxWarn.BackColor = System.Drawing.Color.Transparent
        Me.pnlNotiWxWarn.Controls.Add(Me.flpNotificationMsg)
        Me.pnlNotiWxWarn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNotiWxWarn.Location = New System.Drawing.Point(0, 73)
        Me.pnlNotiWxWarn.Name = "pnlNotiWxWarn"
        Me.pnlNotiWxWarn.Size = New System.Drawing.Size(546, 70)
        Me.pnlNotiWxWarn.TabIndex = 1
        '
        'flpNotificationMsg
        '
        Me.flpNotificationMsg.AutoSize = True
        Me.flpNotificationMsg.FlowDirection = System.Windows.Forms.FlowDirection.BottomUp
        Me.flpNotificationMsg.Location = New System.Drawing.Point(3, 5)
        Me.flpNotificationMsg.Name = "flpNotificationMsg"
        Me.flpNotificationMsg.Size = New System.Drawing.Size(492, 60)
        Me.flpNotificationMsg.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lbl_clear)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.lbl_number_msg2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.lbl_number_msg)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(15, 0, 15, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(546, 55)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        '
        'lbl_clear
        '
        Me.lbl_clear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_clear.Location = New System.Drawing.Point(400, 10)
        Me.lbl_clear.Name = "lbl_clear"
        Me.lbl_clear.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.lbl_clear.Size = New System.Drawing.Size(57, 38)
        Me.lbl_clear.TabIndex = 0
        Me.lbl_clear.Text = "Clear"
        Me.lbl_clear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.IxdeTor.My.Resources.Resources.rubbishbin
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(350, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(44, 38)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'lbl_number_msg2
        '
        Me.lbl_number_msg2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_number_msg2.AutoSize = True
        Me.lbl_number_msg2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_number_msg2.Location = New System.Drawing.Point(181, 23)
        Me.lbl_number_msg2.Name = "lbl_number_msg2"
        Me.lbl_number_msg2.Size = New System.Drawing.Size(67, 15)
        Me.lbl_number_msg2.TabIndex = 27
        Me.lbl_number_msg2.Text = "messages"
        Me.lbl_number_msg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.IxdeTor.My.Resources.Resources.noti_msg1
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(15, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 38)
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'lbl_number_msg
        '
        Me.lbl_number_msg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbl_number_msg.AutoSize = True
        Me.lbl_number_msg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_number_msg.Location = New System.Drawing.Point(71, 23)
        Me.lbl_number_msg.Name = "lbl_number_msg"
        Me.lbl_number_msg.Size = New System.Drawing.Size(48, 15)
        Me.lbl_number_msg.TabIndex = 25
        Me.lbl_number_msg.Text = "Show : "
        Me.lbl_number_msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"5", "10", "20"})
        Me.ComboBox1.Location = New System.Drawing.Point(125, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(50, 23)
        Me.ComboBox1.TabIndex = 24
        '
        'Notification_Center_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.IxdeTor.My.Resources.Resources.bg_wide
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(546, 143)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pnlNotiWxWarn)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Notification_Center_Form"
        Me.Text = "Notification_Center_Form"
        Me.pnlNotiWxWarn.ResumeLayout(False)
        Me.pnlNotiWxWarn.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents flpNotificationMsg As IxdeTor.CustomFlowLayoutPanel
    Friend WithEvents pnlNotiWxWarn As System.Windows.Forms.Panel
    Friend WithEvents tmrReload As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_clear As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_number_msg As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_number_msg2 As System.Windows.Forms.Label


End Class
