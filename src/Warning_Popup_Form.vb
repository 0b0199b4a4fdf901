''' <summary>
''' Popup showing one warning's description and icon. For action codes C and X, a timer alternates
''' the icon between the plain image and a copy with a red cross drawn over it. A counter shared by
''' all popups starts the alert sound when the first popup is initialised and stops it when the last
''' one closes. Init sets the content and starts the timers.
''' </summary>
Public Class Warning_Popup_Form

    Private Shared warn_count As Integer = 0
    Private Shared sound_player As System.Media.SoundPlayer = New System.Media.SoundPlayer(My.Resources.alert_long)
    Dim animate_progress As Integer = 1
    Dim img_mapping As Dictionary(Of PictureBox, List(Of Image)) = New Dictionary(Of PictureBox, List(Of Image))

    Private warn As Warning
    Public Sub Init(warn As Warning)
        Me.Text = Translate.translate("warning_box_title")

        Me.warn = warn
        Dim has_cross As Boolean = False

        lbl_warn.Text = warn.desc

        ' A nonzero result counts as True in the If below.
        Dim act_has_cross As Integer = If(warn.action = "C" OrElse warn.action = "X", 1, 0)
        If act_has_cross Then
            ' Both images are new bitmaps, so drawing the cross leaves the entry in
            ' Common.warning_images unchanged.
            Dim img As New Bitmap(Common.warning_images(warn.icon))
            Dim cross As New Bitmap(Common.warning_images(warn.icon))


            Dim overlay As Graphics = Graphics.FromImage(cross)
            overlay.DrawImage(My.Resources.red_cross, 0, 0, cross.Width, cross.Height)
            overlay.Dispose()

            pbx_warn.Image = cross

            ' Index 0 holds the plain image and index 1 the crossed one, and the animation tick
            ' alternates between them.
            img_mapping.Add(pbx_warn, New List(Of Image))
            img_mapping.Item(pbx_warn).Add(img)
            img_mapping.Item(pbx_warn).Add(cross)


            tool_tip.SetToolTip(pbx_warn, warn.desc)

            pbx_warn.Tag = warn

            has_cross = True
        Else
            pbx_warn.Image = Common.warning_images(warn.icon)
            tool_tip.SetToolTip(pbx_warn, warn.desc)
            pbx_warn.Tag = warn
        End If

        ' The sound plays only for the first popup open at a time.
        If warn_count = 0 Then
            sound_player.Play()
        End If
        warn_count += 1

        If has_cross Then
            tmr_animation.Start()
        End If

        tmr_close.Interval = 5000
        tmr_close.Start()

    End Sub

    Private Sub Warning_Popup_Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.dorteto_online
        Me.Text = Translate.translate("warning_box_title")
        btn_ok.Text = Translate.translate("btn_ok")
    End Sub

    Private Sub Warning_Popup_Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Each closed popup decrements the shared count, and the sound stops when none remain.
        warn_count -= 1
        If warn_count = 0 Then
            sound_player.Stop()
        End If
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If sender Is btn_ok Then
            Me.Close()
        End If
    End Sub

    Private Sub tmr_animation_Tick(sender As Object, e As EventArgs) Handles tmr_animation.Tick
        tmr_animation.Stop()

        ' animate_progress starts at 1, so the first tick sets the crossed image again. The plain
        ' image first appears on the second tick.
        If animate_progress = 0 Then
            animate_progress = 1
            For Each pbx As PictureBox In img_mapping.Keys
                pbx.Image = img_mapping.Item(pbx).Item(0)
            Next

        Else
            animate_progress = 0
            For Each pbx As PictureBox In img_mapping.Keys
                pbx.Image = img_mapping.Item(pbx).Item(1)
            Next
        End If

        tmr_animation.Start()
    End Sub

    Private Sub tmr_close_Tick(sender As Object, e As EventArgs) Handles tmr_close.Tick
        tmr_close.Stop()
    End Sub
End Class
