' Shows one special weather tip as a popup window: Init stores the tip, fills the label with a
' shortened description, and starts the alert sound and the blinking headline animation. A counter
' shared by all open popups makes the sound play only when the first popup opens and stop only
' when the last one closes. Init must be called once for each shown form so that the decrement in
' the close handler balances it. Clicking the label opens a translated link.
Imports System.Windows.Forms
Imports System.Drawing

Public Class SpecialWeatherTips_Popup_Form

    Private Shared swt_count As Integer = 0
    Private Shared sound_player As New System.Media.SoundPlayer(My.Resources.alert_long)

    Private animate_progress As Integer = 1
    Private img_mapping As New Dictionary(Of PictureBox, List(Of Image))

    Private swt As SpecialWeatherTips

    Public Overloads Sub Init(ByVal swt As SpecialWeatherTips)
        Me.Text = Translate.translate("swt_box_title")

        ' English descriptions get 85 characters and all other languages get 45, and CutOffString
        ' shortens to exactly these limits.
        Dim show_char As Integer = 85

        If UserSettings.user_settings.selected_language <> "en" Then
            show_char = 45
        End If

        Me.swt = swt
        Me.lbl_swt.Text = Me.CutOffString(Me.swt.desc, show_char)

        pbx_swt.Image = My.Resources.headline_btn_blink
        If swt_count = 0 Then
            sound_player.Play()
        End If

        swt_count += 1

        Me.tmr_animation.Start()

    End Sub

    Private Sub SpecialWeatherTips_Popup_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.dorteto_online

        Me.Text = Translate.translate("swt_box_title")
        Me.btn_ok.Text = Translate.translate("btn_ok")
    End Sub

    Private Sub SpecialWeatherTips_Popup_Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        swt_count -= 1
        If swt_count = 0 Then
            sound_player.Stop()
        End If
    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If sender Is Me.btn_ok Then
            Me.Close()
        End If
    End Sub

    Private Sub tmr_animation_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_animation.Tick
        Me.tmr_animation.Stop()

        ' animate_progress starts at 1 while Init shows the blink image, so the first tick
        ' switches to the plain image and each later tick flips between the two; the timer is
        ' stopped during the swap and restarted after it.
        If Me.animate_progress = 0 Then
            Me.animate_progress = 1
            Me.pbx_swt.Image = My.Resources.headline_btn_blink
        Else
            Me.animate_progress = 0
            Me.pbx_swt.Image = My.Resources.headline_btn
        End If

        Me.tmr_animation.Start()
    End Sub

    Private Function CutOffString(ByVal Text As String, ByVal Length As Integer) As String
        Dim new_text As String = Text

        ' Null or empty text, limits of 3 or less, and text already within the limit all come back
        ' unchanged.
        If Not String.IsNullOrEmpty(Text) AndAlso Length > 3 Then
            If Text.Length > Length Then
                If UserSettings.user_settings.selected_language = "en" Then
                    ' Cuts at the last space at or before index Length-9 so no word is split and
                    ' the 9-character suffix keeps the result within Length; e.g. with 85 the
                    ' search for a space starts at index 76 and goes backwards.
                    new_text = Text.Substring(0, Text.LastIndexOf(" ", Length - 9)) & "...(more)"
                Else
                    ' Length-7 characters plus the 7-character suffix make the result exactly
                    ' Length long, e.g. 38 + 7 = 45.
                    new_text = Text.Substring(0, Length - 7) & "...(更多)"
                End If
            End If
        End If
        Return new_text
    End Function

    Private Sub lbl_swt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_swt.Click

        Dim url As String = Translate.translate("swt_URL")
        System.Diagnostics.Process.Start(url)

    End Sub
End Class
