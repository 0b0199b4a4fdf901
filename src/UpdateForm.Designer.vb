<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateForm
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
        Me.progress_download = New System.Windows.Forms.ProgressBar()
        Me.lbl_msg_update = New System.Windows.Forms.Label()
        Me.tmr_wait = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'progress_download
        '
        Me.progress_download.Location = New System.Drawing.Point(12, 12)
        Me.progress_download.Name = "progress_download"
        Me.progress_download.Size = New System.Drawing.Size(220, 23)
        Me.progress_download.TabIndex = 0
        '
        'lbl_msg_update
        '
        Me.lbl_msg_update.AutoSize = True
        Me.lbl_msg_update.BackColor = System.Drawing.Color.Transparent
        Me.lbl_msg_update.Location = New System.Drawing.Point(12, 52)
        Me.lbl_msg_update.Name = "lbl_msg_update"
        Me.lbl_msg_update.Size = New System.Drawing.Size(111, 12)
        Me.lbl_msg_update.TabIndex = 1
        Me.lbl_msg_update.Text = "Downloading update..."
        '
        'tmr_wait
        '
        Me.tmr_wait.Interval = 2000
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.bg_wide
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(244, 85)
        Me.Controls.Add(Me.lbl_msg_update)
        Me.Controls.Add(Me.progress_download)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Live Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents progress_download As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_msg_update As System.Windows.Forms.Label
    Friend WithEvents tmr_wait As System.Windows.Forms.Timer
End Class
