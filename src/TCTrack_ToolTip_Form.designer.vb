<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TCTrack_ToolTip_Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TCTrack_ToolTip_Form))
        Me.pnl_content = New System.Windows.Forms.Panel()
        Me.pbx_sendback = New System.Windows.Forms.PictureBox()
        Me.lblTCtrackName = New System.Windows.Forms.Label()
        Me.txt_tc_track = New System.Windows.Forms.TextBox()
        Me.pbx_tc_track = New System.Windows.Forms.PictureBox()
        Me.pbx_pin = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_tc_track = New System.Windows.Forms.Label()
        Me.pbx_logo = New System.Windows.Forms.PictureBox()
        Me.pnl_content.SuspendLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_tc_track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_content
        '
        Me.pnl_content.BackColor = System.Drawing.Color.Transparent
        Me.pnl_content.BackgroundImage = My.Resources.Resources.roundpanel_main
        Me.pnl_content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnl_content.Controls.Add(Me.pbx_tc_track)
        Me.pnl_content.Controls.Add(Me.pbx_sendback)
        Me.pnl_content.Controls.Add(Me.lblTCtrackName)
        Me.pnl_content.Controls.Add(Me.txt_tc_track)
        Me.pnl_content.Controls.Add(Me.pbx_pin)
        Me.pnl_content.Controls.Add(Me.Panel1)
        Me.pnl_content.Controls.Add(Me.pbx_logo)
        Me.pnl_content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_content.Location = New System.Drawing.Point(0, 0)
        Me.pnl_content.Name = "pnl_content"
        Me.pnl_content.Size = New System.Drawing.Size(450, 480)
        Me.pnl_content.TabIndex = 0
        '
        'pbx_sendback
        '
        Me.pbx_sendback.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_sendback.BackColor = System.Drawing.Color.Transparent
        Me.pbx_sendback.Image = My.Resources.Resources.send2back
        Me.pbx_sendback.Location = New System.Drawing.Point(382, 15)
        Me.pbx_sendback.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_sendback.Name = "pbx_sendback"
        Me.pbx_sendback.Size = New System.Drawing.Size(24, 24)
        Me.pbx_sendback.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_sendback.TabIndex = 41
        Me.pbx_sendback.TabStop = False
        '
        'lblTCtrackName
        '
        Me.lblTCtrackName.BackColor = System.Drawing.Color.Transparent
        Me.lblTCtrackName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTCtrackName.Location = New System.Drawing.Point(7, 76)
        Me.lblTCtrackName.Name = "lblTCtrackName"
        Me.lblTCtrackName.Size = New System.Drawing.Size(431, 45)
        Me.lblTCtrackName.TabIndex = 29
        Me.lblTCtrackName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTCtrackName.UseCompatibleTextRendering = True
        Me.lblTCtrackName.Visible = False
        '
        'txt_tc_track
        '
        Me.txt_tc_track.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_tc_track.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_tc_track.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_tc_track.Location = New System.Drawing.Point(11, 119)
        Me.txt_tc_track.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.txt_tc_track.Multiline = True
        Me.txt_tc_track.Name = "txt_tc_track"
        Me.txt_tc_track.ReadOnly = True
        Me.txt_tc_track.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_tc_track.Size = New System.Drawing.Size(426, 40)
        Me.txt_tc_track.TabIndex = 27
        Me.txt_tc_track.Visible = False
        '
        'pbx_tc_track
        '
        Me.pbx_tc_track.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_tc_track.Image = My.Resources.Resources.test_tc_track
        Me.pbx_tc_track.Location = New System.Drawing.Point(14, 168)
        Me.pbx_tc_track.Margin = New System.Windows.Forms.Padding(2, 0, 2, 2)
        Me.pbx_tc_track.Name = "pbx_tc_track"
        Me.pbx_tc_track.Size = New System.Drawing.Size(425, 290)
        Me.pbx_tc_track.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_tc_track.TabIndex = 28
        Me.pbx_tc_track.TabStop = False
        Me.pbx_tc_track.Visible = False
        '
        'pbx_pin
        '
        Me.pbx_pin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbx_pin.BackColor = System.Drawing.Color.Transparent
        Me.pbx_pin.Image = CType(resources.GetObject("pbx_pin.Image"), System.Drawing.Image)
        Me.pbx_pin.Location = New System.Drawing.Point(408, 15)
        Me.pbx_pin.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_pin.Name = "pbx_pin"
        Me.pbx_pin.Size = New System.Drawing.Size(24, 24)
        Me.pbx_pin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_pin.TabIndex = 28
        Me.pbx_pin.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.blue_banner
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lbl_tc_track)
        Me.Panel1.Location = New System.Drawing.Point(0, 53)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(499, 21)
        Me.Panel1.TabIndex = 9
        '
        'lbl_tc_track
        '
        Me.lbl_tc_track.AutoSize = True
        Me.lbl_tc_track.BackColor = System.Drawing.Color.Transparent
        Me.lbl_tc_track.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tc_track.ForeColor = System.Drawing.Color.White
        Me.lbl_tc_track.Location = New System.Drawing.Point(3, 2)
        Me.lbl_tc_track.Name = "lbl_tc_track"
        Me.lbl_tc_track.Size = New System.Drawing.Size(111, 15)
        Me.lbl_tc_track.TabIndex = 1
        Me.lbl_tc_track.Text = "熱帶氣旋路徑資訊"
        '
        'pbx_logo
        '
        Me.pbx_logo.Image = CType(resources.GetObject("pbx_logo.Image"), System.Drawing.Image)
        Me.pbx_logo.Location = New System.Drawing.Point(27, 4)
        Me.pbx_logo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbx_logo.Name = "pbx_logo"
        Me.pbx_logo.Size = New System.Drawing.Size(200, 50)
        Me.pbx_logo.TabIndex = 1
        Me.pbx_logo.TabStop = False
        '
        'TCTrack_ToolTip_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(450, 480)
        Me.Controls.Add(Me.pnl_content)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TCTrack_ToolTip_Form"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.LightSteelBlue
        Me.pnl_content.ResumeLayout(False)
        Me.pnl_content.PerformLayout()
        CType(Me.pbx_sendback, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_tc_track, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_pin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbx_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbx_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_tc_track As System.Windows.Forms.Label
    Friend WithEvents pbx_pin As System.Windows.Forms.PictureBox
    Friend WithEvents pnl_content As System.Windows.Forms.Panel
    Friend WithEvents pbx_tc_track As System.Windows.Forms.PictureBox
    Friend WithEvents txt_tc_track As System.Windows.Forms.TextBox
    Friend WithEvents lblTCtrackName As System.Windows.Forms.Label
    Friend WithEvents pbx_sendback As System.Windows.Forms.PictureBox
End Class
