' Shows a floating panel with tropical cyclone track details. The load handler localizes the
' caption, title label and logo. UpdateContent takes a list of TCTrack, fills the title and text
' from its first entry, loads the track image from disk, and picks one of three layouts. The pin
' and drag handlers read the pin state held by main_form.tc_track_task, so dragging works only
' while pinned. UpdatePin lets outside code set the pin icon, and the send-back button toggles
' TopMost.
Imports System.IO

Public Class TCTrack_ToolTip_Form
    Dim tc_track_list As List(Of TCTrack)
    ''' <summary>
    ''' Starts True, so the first click on pbx_sendback turns TopMost off.
    ''' </summary>
    Dim blnTop As Boolean = True
    ''' <summary>
    ''' Press position in the client coordinates of the panel or logo that was pressed; the move
    ''' handler measures its offset from this point.
    ''' </summary>
    Dim mouse_down_loc As Point

    Private Sub TCTrack_ToolTip_Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Text = Translate.translate("lbl_tc_track")
            Me.Icon = My.Resources.mainmenu_tctrack_btn
            Me.ShowIcon = True
            ' Only the codes "en", "tc" and "sc" are handled; any other value keeps the designer's
            ' logo.
            If UserSettings.user_settings.selected_language = "en" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf UserSettings.user_settings.selected_language = "tc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2
            ElseIf UserSettings.user_settings.selected_language = "sc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_sc
            End If
            lbl_tc_track.Text = Translate.translate("lbl_tc_track")
            pbx_logo.Select()
        Catch ex As Exception
            WriteToErrorLog("ERROR", "StormTrack_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first entry supplies title and text; the list count chooses between the empty
    ''' layout and the filled ones.
    ''' </summary>
    Sub UpdateContent(ByVal tc_track_list As List(Of TCTrack))
        Try
            Dim non_empty_num As Integer = 0

            Me.tc_track_list = tc_track_list

            If Me.tc_track_list.Count > 0 Then

                Dim tc As TCTrack = Me.tc_track_list(0)

                ' When intensity and name read the same, [name] is blanked so the word is not
                ' shown twice.
                If tc.tc_intensity.ToString = tc.name.ToString Then
                    ' tc_track_time is read by fixed position: for a value "abcdefghij", [yyyy]
                    ' gets "abcd", [mm] "ef", [dd] "gh" and [hh] "ij". A value shorter than ten
                    ' characters throws, and the catch below skips the rest of the update.
                    lblTCtrackName.Text = Translate.translate("lbl_tc_title").Replace("[newline]", Environment.NewLine).Replace("[intensity]", tc.tc_intensity).Replace("[name]", "").Replace("[yyyy]", tc.tc_track_time.Substring(0, 4)).Replace("[mm]", tc.tc_track_time.Substring(4, 2)).Replace("[dd]", tc.tc_track_time.Substring(6, 2)).Replace("[hh]", tc.tc_track_time.Substring(8, 2))
                Else
                    lblTCtrackName.Text = Translate.translate("lbl_tc_title").Replace("[newline]", Environment.NewLine).Replace("[intensity]", tc.tc_intensity).Replace("[name]", tc.name).Replace("[yyyy]", tc.tc_track_time.Substring(0, 4)).Replace("[mm]", tc.tc_track_time.Substring(4, 2)).Replace("[dd]", tc.tc_track_time.Substring(6, 2)).Replace("[hh]", tc.tc_track_time.Substring(8, 2))
                End If


                ' Measures the title wrapped at the label's width and sets the height to match,
                ' because the layouts below place controls under lblTCtrackName.Size.Height.
                Dim g As Graphics = Graphics.FromHwnd(lblTCtrackName.Handle)
                Dim stringSize As SizeF = g.MeasureString(lblTCtrackName.Text, lblTCtrackName.Font, lblTCtrackName.Size.Width)
                g.Dispose()
                lblTCtrackName.Height = stringSize.ToSize.Height
            End If


            non_empty_num = Me.tc_track_list.Count

            If IO.File.Exists(tc_image_path & "tc_track.png") = True Then
                Dim imgage As Image
                ' Reads the file through a read-only stream; when the file is missing, the picture
                ' box keeps its previous image.
                Using Fs As New FileStream(tc_image_path & "tc_track.png", FileMode.Open, FileAccess.Read)
                    imgage = Image.FromStream(Fs)
                End Using
                pbx_tc_track.Image = imgage
            Else
            End If

            ' Description and movement are joined with no separator, and either part is skipped
            ' when empty.
            Dim sb As New System.Text.StringBuilder
            Dim isfirst As Boolean = True

            If Me.tc_track_list.Count > 0 Then
                If Me.tc_track_list(0).tc_desc <> String.Empty Then
                    sb.Append(Me.tc_track_list(0).tc_desc)
                End If
                If Me.tc_track_list(0).tc_movement <> String.Empty Then
                    sb.Append(Me.tc_track_list(0).tc_movement)
                End If
            End If
            txt_tc_track.Text = sb.ToString

            ' Empty list: compact 450x129 form with the "no service" text and no image. Empty
            ' text: title, then image, then a fixed 510 height. Otherwise: title, text, image.
            ' Example: title bottom at 100 and text height 60 put the text at 110, the image at
            ' 170 and the form height at 170+346+30=546.
            If tc_track_list.Count = 0 Then
                lblTCtrackName.Visible = False
                txt_tc_track.Visible = True
                pbx_tc_track.Location = New Point(0, 123)
                pbx_tc_track.Size = New Size(450, 385)
                Me.Size = New Size(450, 129)
                txt_tc_track.Location = New Point(10, Panel1.Location.Y + Panel1.Size.Height)
                txt_tc_track.Text = Translate.translate("tc_no_service")

                pbx_tc_track.Visible = False
                pnl_content.BackgroundImage = My.Resources.roundpanel_small
            Else
                If txt_tc_track.Text = String.Empty Then
                    lblTCtrackName.Visible = True
                    lblTCtrackName.Location = New Point(0, Panel1.Location.Y + Panel1.Size.Height)
                    txt_tc_track.Visible = False
                    pbx_tc_track.Location = New Point(0, lblTCtrackName.Location.Y + lblTCtrackName.Size.Height)
                    pbx_tc_track.Size = New Size(Width, 346)
                    Me.Size = New Size(450, pbx_tc_track.Location.Y + pbx_tc_track.Size.Height + 30)
                    ' Replaces the height computed on the line above, so this layout always ends
                    ' 510 tall.
                    Me.Size = New Size(450, 510)

                    pbx_tc_track.Visible = True
                    pnl_content.BackgroundImage = My.Resources.roundpanel_main
                Else
                    lblTCtrackName.Visible = True
                    lblTCtrackName.Location = New Point(0, Panel1.Location.Y + Panel1.Size.Height)
                    txt_tc_track.Visible = True
                    txt_tc_track.Width = Width
                    txt_tc_track.Location = New Point(-1, lblTCtrackName.Location.Y + lblTCtrackName.Size.Height + 10)
                    pbx_tc_track.Location = New Point(0, txt_tc_track.Location.Y + txt_tc_track.Size.Height)
                    pbx_tc_track.Size = New Size(Width, 346)
                    Me.Size = New Size(450, pbx_tc_track.Location.Y + pbx_tc_track.Size.Height + 30)
                    pbx_tc_track.Visible = True
                    pnl_content.BackgroundImage = My.Resources.roundpanel_main
                End If
            End If

            pbx_tc_track.SizeMode = PictureBoxSizeMode.Zoom
            pbx_pin.BringToFront()
            ' The X set here is overwritten below; only the Y, aligned with pbx_sendback, is kept.
            ' The final X is Width-10-pin width, e.g. 450-10-24=416.
            pbx_pin.Location = New Point(Size.Width - pbx_pin.Width - 20, pbx_sendback.Location.Y)
            lblTCtrackName.Width = Width
            lblTCtrackName.BringToFront()
            pbx_pin.Location = New Point(Width - 10 - pbx_pin.Width, pbx_pin.Location.Y)
        Catch ex As Exception
            WriteToErrorLog("ERROR", "StormTrack_ToolTip_Form", ex.ToString)
        End Try
    End Sub


    Private Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
        ' The task's UpdatePin result decides the outcome: False hides the form and shows the
        ' unpinned icon, True shows the pinned icon.
        If Not main_form.tc_track_task.UpdatePin Then
            Me.Visible = False
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        End If
    End Sub

    Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseDown, pbx_logo.MouseDown
        mouse_down_loc.X = e.X
        mouse_down_loc.Y = e.Y
    End Sub

    Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseMove, pbx_logo.MouseMove
        ' Dragging is allowed only while the task reports the form as pinned.
        If main_form.tc_track_task.is_pin = False Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' e.X and e.Y are relative to the pressed control, which moves with the form, so
            ' adding the offset on each move keeps the grab point under the cursor.
            Me.Left = Me.Left + (e.X - mouse_down_loc.X)
            Me.Top = Me.Top + (e.Y - mouse_down_loc.Y)
        End If
    End Sub

    ''' <summary>
    ''' Changes only the icon; the pin state itself lives in the task.
    ''' </summary>
    Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin Then
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        End If
    End Sub

    Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
        ' Each click flips the flag, then applies TopMost and the matching icon.
        blnTop = Not blnTop
        If blnTop Then
            pbx_sendback.Image = My.Resources.send2back
            Me.TopMost = True
            Me.BringToFront()
        Else
            Me.TopMost = False
            Me.SendToBack()
            pbx_sendback.Image = My.Resources.send2front
        End If
    End Sub
End Class
