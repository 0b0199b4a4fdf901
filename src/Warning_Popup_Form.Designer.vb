<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Warning_Popup_Form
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
        Me.pbx_warn = New System.Windows.Forms.PictureBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.tool_tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmr_animation = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_warn = New System.Windows.Forms.Label()
        Me.tmr_close = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pbx_warn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbx_warn
        '
        Me.pbx_warn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_warn.Location = New System.Drawing.Point(10, 9)
        Me.pbx_warn.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_warn.Name = "pbx_warn"
        Me.pbx_warn.Size = New System.Drawing.Size(40, 40)
        Me.pbx_warn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_warn.TabIndex = 10
        Me.pbx_warn.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btn_ok.Location = New System.Drawing.Point(292, 66)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 23)
        Me.btn_ok.TabIndex = 16
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'tmr_animation
        '
        Me.tmr_animation.Interval = 500
        '
        'lbl_warn
        '
        Me.lbl_warn.BackColor = System.Drawing.Color.Transparent
        Me.lbl_warn.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_warn.ForeColor = System.Drawing.Color.Black
        Me.lbl_warn.Location = New System.Drawing.Point(54, 9)
        Me.lbl_warn.Name = "lbl_warn"
        Me.lbl_warn.Padding = New System.Windows.Forms.Padding(3)
        Me.lbl_warn.Size = New System.Drawing.Size(303, 40)
        Me.lbl_warn.TabIndex = 18
        Me.lbl_warn.Text = "XXX"
        '
        'tmr_close
        '
        Me.tmr_close.Interval = 1000
        '
        'Warning_Popup_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.IxdeTor.My.Resources.Resources.bg_wide
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(369, 92)
        Me.Controls.Add(Me.pbx_warn)
        Me.Controls.Add(Me.lbl_warn)
        Me.Controls.Add(Me.btn_ok)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Warning_Popup_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warning Message"
        Me.TopMost = True
        CType(Me.pbx_warn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_warn As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents tool_tip As System.Windows.Forms.ToolTip
    Friend WithEvents tmr_animation As System.Windows.Forms.Timer
    Friend WithEvents lbl_warn As System.Windows.Forms.Label
    Friend WithEvents tmr_close As System.Windows.Forms.Timer
End Class
