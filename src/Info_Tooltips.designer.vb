<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info_Tooltips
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
        Me.show_timer = New System.Windows.Forms.Timer(Me.components)
        Me.gbx_infoTooptips = New System.Windows.Forms.GroupBox()
        Me.lbl_uv = New System.Windows.Forms.Label()
        Me.pbx_weather_2 = New System.Windows.Forms.PictureBox()
        Me.pbx_arrow = New System.Windows.Forms.PictureBox()
        Me.lbl_aws_updatetime = New System.Windows.Forms.Label()
        Me.pbx_weather_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_rh = New System.Windows.Forms.Label()
        Me.lbl_degree = New System.Windows.Forms.Label()
        Me.lbl_Temp = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbx_infoTooptips.SuspendLayout()
        CType(Me.pbx_weather_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_arrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbx_weather_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbx_infoTooptips
        '
        Me.gbx_infoTooptips.BackColor = System.Drawing.Color.AliceBlue
        Me.gbx_infoTooptips.Controls.Add(Me.lbl_uv)
        Me.gbx_infoTooptips.Controls.Add(Me.pbx_weather_2)
        Me.gbx_infoTooptips.Controls.Add(Me.pbx_arrow)
        Me.gbx_infoTooptips.Controls.Add(Me.lbl_aws_updatetime)
        Me.gbx_infoTooptips.Controls.Add(Me.pbx_weather_1)
        Me.gbx_infoTooptips.Controls.Add(Me.lbl_rh)
        Me.gbx_infoTooptips.Controls.Add(Me.lbl_degree)
        Me.gbx_infoTooptips.Controls.Add(Me.lbl_Temp)
        Me.gbx_infoTooptips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbx_infoTooptips.Location = New System.Drawing.Point(6, 3)
        Me.gbx_infoTooptips.Name = "gbx_infoTooptips"
        Me.gbx_infoTooptips.Size = New System.Drawing.Size(188, 64)
        Me.gbx_infoTooptips.TabIndex = 0
        Me.gbx_infoTooptips.TabStop = False
        Me.gbx_infoTooptips.Text = "Current Weather"
        '
        'lbl_uv
        '
        Me.lbl_uv.AutoSize = True
        Me.lbl_uv.BackColor = System.Drawing.Color.Transparent
        Me.lbl_uv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_uv.ForeColor = System.Drawing.Color.Black
        Me.lbl_uv.Location = New System.Drawing.Point(2, 45)
        Me.lbl_uv.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_uv.Name = "lbl_uv"
        Me.lbl_uv.Size = New System.Drawing.Size(66, 15)
        Me.lbl_uv.TabIndex = 35
        Me.lbl_uv.Text = "UV： x (低)"
        '
        'pbx_weather_2
        '
        Me.pbx_weather_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_weather_2.Location = New System.Drawing.Point(57, 14)
        Me.pbx_weather_2.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_weather_2.Name = "pbx_weather_2"
        Me.pbx_weather_2.Size = New System.Drawing.Size(29, 29)
        Me.pbx_weather_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_weather_2.TabIndex = 17
        Me.pbx_weather_2.TabStop = False
        '
        'pbx_arrow
        '
        Me.pbx_arrow.Image = Global.IxdeTor.My.Resources.Resources.arrow_horz
        Me.pbx_arrow.Location = New System.Drawing.Point(36, 19)
        Me.pbx_arrow.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_arrow.Name = "pbx_arrow"
        Me.pbx_arrow.Size = New System.Drawing.Size(19, 19)
        Me.pbx_arrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_arrow.TabIndex = 16
        Me.pbx_arrow.TabStop = False
        '
        'lbl_aws_updatetime
        '
        Me.lbl_aws_updatetime.AutoSize = True
        Me.lbl_aws_updatetime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_aws_updatetime.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_aws_updatetime.ForeColor = System.Drawing.Color.Black
        Me.lbl_aws_updatetime.Location = New System.Drawing.Point(94, 48)
        Me.lbl_aws_updatetime.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_aws_updatetime.Name = "lbl_aws_updatetime"
        Me.lbl_aws_updatetime.Size = New System.Drawing.Size(33, 12)
        Me.lbl_aws_updatetime.TabIndex = 34
        Me.lbl_aws_updatetime.Text = "update"
        Me.lbl_aws_updatetime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbx_weather_1
        '
        Me.pbx_weather_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbx_weather_1.Location = New System.Drawing.Point(5, 14)
        Me.pbx_weather_1.Margin = New System.Windows.Forms.Padding(1)
        Me.pbx_weather_1.Name = "pbx_weather_1"
        Me.pbx_weather_1.Size = New System.Drawing.Size(29, 29)
        Me.pbx_weather_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbx_weather_1.TabIndex = 14
        Me.pbx_weather_1.TabStop = False
        '
        'lbl_rh
        '
        Me.lbl_rh.AutoSize = True
        Me.lbl_rh.BackColor = System.Drawing.Color.Transparent
        Me.lbl_rh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_rh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_rh.Location = New System.Drawing.Point(151, 28)
        Me.lbl_rh.Margin = New System.Windows.Forms.Padding(1)
        Me.lbl_rh.Name = "lbl_rh"
        Me.lbl_rh.Size = New System.Drawing.Size(37, 14)
        Me.lbl_rh.TabIndex = 33
        Me.lbl_rh.Text = "/ xx %"
        Me.lbl_rh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_degree
        '
        Me.lbl_degree.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_degree.AutoSize = True
        Me.lbl_degree.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_degree.Location = New System.Drawing.Point(154, 15)
        Me.lbl_degree.Name = "lbl_degree"
        Me.lbl_degree.Size = New System.Drawing.Size(19, 14)
        Me.lbl_degree.TabIndex = 31
        Me.lbl_degree.Text = "°C"
        '
        'lbl_Temp
        '
        Me.lbl_Temp.AutoSize = True
        Me.lbl_Temp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Temp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Temp.ForeColor = System.Drawing.Color.Black
        Me.lbl_Temp.Location = New System.Drawing.Point(89, 10)
        Me.lbl_Temp.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_Temp.Name = "lbl_Temp"
        Me.lbl_Temp.Size = New System.Drawing.Size(68, 40)
        Me.lbl_Temp.TabIndex = 32
        Me.lbl_Temp.Text = "29.9"
        Me.lbl_Temp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Temp.UseCompatibleTextRendering = True
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = Global.IxdeTor.My.Resources.Resources.roundpanel3
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.gbx_infoTooptips)
        Me.Panel1.Location = New System.Drawing.Point(2, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 70)
        Me.Panel1.TabIndex = 1
        '
        'Info_Tooltips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(207, 78)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Info_Tooltips"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.gbx_infoTooptips.ResumeLayout(False)
        Me.gbx_infoTooptips.PerformLayout()
        CType(Me.pbx_weather_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_arrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbx_weather_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbx_infoTooptips As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_rh As System.Windows.Forms.Label
    Friend WithEvents lbl_degree As System.Windows.Forms.Label
    Friend WithEvents lbl_Temp As System.Windows.Forms.Label
    Friend WithEvents pbx_weather_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_aws_updatetime As System.Windows.Forms.Label
    Friend WithEvents pbx_weather_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_arrow As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_uv As System.Windows.Forms.Label
    Friend WithEvents show_timer As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
