<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpecialWeatherTips_Popup_Form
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
        Me.pbx_swt = New System.Windows.Forms.PictureBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.tool_tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmr_animation = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_swt = New System.Windows.Forms.Label()
        CType(Me.pbx_swt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbx_swt
        '
        Me.pbx_swt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_swt.Location = New System.Drawing.Point(10, 10)
        Me.pbx_swt.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_swt.Name = "pbx_swt"
        Me.pbx_swt.Size = New System.Drawing.Size(40, 40)
        Me.pbx_swt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_swt.TabIndex = 10
        Me.pbx_swt.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.btn_ok.Location = New System.Drawing.Point(282, 57)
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
        'lbl_swt
        '
        Me.lbl_swt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_swt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_swt.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_swt.ForeColor = System.Drawing.Color.Black
        Me.lbl_swt.Location = New System.Drawing.Point(54, 10)
        Me.lbl_swt.Name = "lbl_swt"
        Me.lbl_swt.Padding = New System.Windows.Forms.Padding(3)
        Me.lbl_swt.Size = New System.Drawing.Size(303, 40)
        Me.lbl_swt.TabIndex = 17
        Me.lbl_swt.Text = "XXX"
        '
        'SpecialWeatherTips_Popup_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(369, 92)
        Me.Controls.Add(Me.lbl_swt)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.pbx_swt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SpecialWeatherTips_Popup_Form"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Special Weather Tips"
        Me.TopMost = True
        CType(Me.pbx_swt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_swt As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents tool_tip As System.Windows.Forms.ToolTip
    Friend WithEvents tmr_animation As System.Windows.Forms.Timer
    Friend WithEvents lbl_swt As System.Windows.Forms.Label
End Class
