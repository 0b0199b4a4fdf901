Public Class Notification_Center_Form
    ''' <summary>
    ''' Message currently being handled; the list items themselves are NotificationMsg entries taken
    ''' from Main_Task.Notification_message_List.
    ''' </summary>
    Dim Notification_message As NotificationMsg
    Dim warn As Warning
    ''' <summary>
    ''' Fixed per-message height used by setPnlSize: four of these, 240 px, are added to the group
    ''' box height to size the form.
    ''' </summary>
    Dim intEachMsgHeight As Integer = 60
    Dim intFormHeight As Integer = 480
    ''' <summary>
    ''' Base height of pnlNotiWxWarn before the four message heights are added, so the panel becomes
    ''' 90 + 240 = 330 px.
    ''' </summary>
    Dim intPnlHeight As Integer = 90
    Dim NotificationList As ArrayList
    Dim blnShowAll As Boolean = True
    Dim blnShowLatest As Boolean = False
    Dim bFirstLoad As Boolean = True
    Dim notify_icon As NotifyIcon
    ''' <summary>
    ''' Scratch reference reused by every teardown loop to hold the flow panel's first child while
    ''' it is removed and disposed.
    ''' </summary>
    Dim removeCtr As Control
    Dim blankMsg As Label = New Label

    ''' <summary>
    ''' Read once when the form is constructed, so later changes made through the combo box are not
    ''' seen by this field.
    ''' </summary>
    Dim intMax As Integer = UserSettings.user_settings.notificaiton_show 'Show Latest

    Dim btnBlankMsg As Button = New Button
    Dim now_time As Date
    ''' <summary>
    ''' Measured height of the message row being built; the time label and both split containers
    ''' take this height so a row lines up.
    ''' </summary>
    Dim pnlH As Integer = New Integer
    ''' <summary>
    ''' Position in NotificationList, counted over shown and skipped messages alike; it drives both
    ''' the "show latest" filter and the row shading.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Sum of the row heights; only its being zero or not matters to setPnlSize.
    ''' </summary>
    Dim intHeightAll As Integer = 0

    Sub init()

    End Sub

    ''' <summary>
    ''' ResizeEnd is also raised when the user finishes dragging the form, so the stored popup
    ''' position follows moves as well as resizes.
    ''' </summary>
    Sub setPopLocation(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Main_Task.setNotiPop(Me.Location.X, Me.Location.Y)
    End Sub

    Private Sub NotificationCenter_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Name = Translate.translate("title_noti")
            Me.Text = Translate.translate("title_noti")
            Me.Icon = My.Resources.dorteto_online
            Me.ShowIcon = True
            lbl_clear.Text = Translate.translate("btn_noti_clear")
            lbl_number_msg.Text = Translate.translate("lbl_number_msg1")
            lbl_number_msg2.Text = Translate.translate("lbl_number_msg2")

            ' Maps the saved count to a combo entry: 5 to index 0, 10 to index 1, 20 to index 2,
            ' and zero or negative to index 2. Another positive value leaves the designer
            ' selection. A change of index raises SelectedIndexChanged, which writes the setting
            ' back and rebuilds the list.
            If UserSettings.user_settings.notificaiton_show > 0 Then
                If UserSettings.user_settings.notificaiton_show = 5 Then
                    ComboBox1.SelectedIndex = 0
                End If

                If UserSettings.user_settings.notificaiton_show = 10 Then
                    ComboBox1.SelectedIndex = 1
                End If

                If UserSettings.user_settings.notificaiton_show = 20 Then
                    ComboBox1.SelectedIndex = 2
                End If
            Else

                ComboBox1.SelectedIndex = 2

            End If

            ' Centres the footer row: the start X is half the space left after all seven widths.
            ' With a 500 px group box and 400 px of controls, the row starts at 50. Each later
            ' control is placed right after the one before it.
            PictureBox1.Location = New Size((GroupBox1.Width - lbl_clear.Width - PictureBox2.Width - PictureBox1.Width - lbl_number_msg.Width - ComboBox1.Width - lbl_number_msg2.Width) / 2, PictureBox1.Location.Y)
            lbl_number_msg.Location = New Size(PictureBox1.Location.X + PictureBox1.Width, lbl_number_msg.Location.Y)
            ComboBox1.Location = New Size(PictureBox1.Location.X + PictureBox1.Width + lbl_number_msg.Width, lbl_number_msg.Location.Y - 3)
            lbl_number_msg2.Location = New Size(ComboBox1.Location.X + ComboBox1.Width, lbl_number_msg.Location.Y)
            ' PictureBox2 gets an extra gap equal to PictureBox1's width before it.
            PictureBox2.Location = New Size(lbl_number_msg2.Location.X + lbl_number_msg2.Width + PictureBox1.Width, PictureBox1.Location.Y)
            lbl_clear.Location = New Size(PictureBox2.Location.X + PictureBox2.Width, PictureBox2.Location.Y)
            flpNotificationMsg.Padding = New Padding(10, 1, 1, 0)

            updateList()

            ' Also runs at load, so the popup position is recorded even if the form is never
            ' moved.
            setPopLocation(sender, e)


            Me.DoubleBuffered = True
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "notification_center_form", ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Only checks whether h is zero; any nonzero total gives the same fixed height of four message
    ''' rows, and the panel scrolls for the rest.
    ''' </summary>
    Private Sub setPnlSize(ByVal h As Integer)
        Try
            If h <> 0 Then
                Me.Size = New Size(Me.Width, GroupBox1.Height + intEachMsgHeight * 4)
                pnlNotiWxWarn.Size = New Size(pnlNotiWxWarn.Width, intPnlHeight + intEachMsgHeight * 4)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub updateList()
        Try

            ' The flow panel stays hidden while it is rebuilt; tmrReload shows it again 200 ms
            ' later and clears the new-message indicator.
            Me.Invalidate()
            tmrReload.Interval = 200
            tmrReload.Start()

            flpNotificationMsg.Visible = False


            NotificationList = Main_Task.Notification_message_List
            flpNotificationMsg.SuspendLayout()
            ' Disposing a container also disposes its children, which empties its Controls
            ' collection, so the inner loop ends after one pass.
            While (flpNotificationMsg.Controls.Count > 0)
                removeCtr = flpNotificationMsg.Controls(0)

                While (removeCtr.Controls.Count > 0)
                    removeCtr.Dispose()
                End While

                flpNotificationMsg.Controls.Remove(removeCtr)
                removeCtr.Dispose()
            End While
            flpNotificationMsg.ResumeLayout()


            ' With the tz_HKT setting, the current time is UTC shifted by MainForm.varTimeDiff
            ' seconds; otherwise local time is used.
            If MainForm.varTimeZone = "tz_HKT" Then
                Me.now_time = Now().ToUniversalTime.AddSeconds(MainForm.varTimeDiff)
            Else
                now_time = Date.Now()
            End If

            i = 0
            intHeightAll = 0

            If Main_Task.Notification_message_List.Count <= 0 Then

                ' A new label each time, as the rebuild above disposed the last one.
                blankMsg = New Label
                With blankMsg
                    .Text = Translate.translate("txt_no_msg")
                    .TextAlign = ContentAlignment.TopCenter
                    .Name = "blankMsg"
                    .Width = flpNotificationMsg.Width - (15 * 2)
                    .Font = New Font("arial", 10, FontStyle.Bold)
                    .Padding = New Padding(30, 0, 0, 0)


                End With

                flpNotificationMsg.Controls.Add(blankMsg)

                ' Nonzero, so setPnlSize still resizes the form for the empty message.
                intHeightAll = 70
            Else
                For Each NotificationMessage As NotificationMsg In NotificationList

                    ' A message is shown if the list fits within the limit, if the limit is 0
                    ' (show all), or if it is among the last notificaiton_show entries. With 25
                    ' messages and a limit of 10, positions 15 to 24 are shown.
                    If NotificationList.Count <= UserSettings.user_settings.notificaiton_show Or UserSettings.user_settings.notificaiton_show = 0 Or i >= NotificationList.Count - UserSettings.user_settings.notificaiton_show Then
                        Dim lblMsg As New Label
                        Dim btnMsg As New Button
                        Dim classSplit As CustomSplit = New CustomSplit
                        Dim splitIcon As New SplitContainer
                        Dim splitContent As New SplitContainer
                        Dim lblTime As New Label
                        Dim iconWarn As New PictureBox
                        Dim splitWarnTime As New SplitContainer

                        With lblMsg
                            .Text = NotificationMessage.desc
                            .TextAlign = ContentAlignment.MiddleLeft
                            ' IndexOf returns the first matching entry, so the name suffix is the
                            ' message's list position.
                            .Name = "lblMsg" + NotificationList.IndexOf(NotificationMessage).ToString
                            ' Leaves room for the icon, the time column and margins: a 600 px flow
                            ' panel gives a 420 px label.
                            .Width = flpNotificationMsg.Width - 50 - (45 * 2) - 40
                            .Font = New Font("arial", 10)
                            .Tag = NotificationMessage.desc
                            ' Height is measured after Text, Width and Font are set, because
                            ' setPanelHeight wraps the text to the label's width.
                            .Height = setPanelHeight(lblMsg)

                            pnlH = setPanelHeight(lblMsg)

                        End With

                        With lblTime
                            ' English shows the AM/PM marker after the time in en-GB format; any
                            ' other language puts it before the time in zh-HK format.
                            If UserSettings.user_settings.selected_language = "en" Then
                                .Text = NotificationMessage.issue_time.Value.ToString("dd/MM/yyyy  hh:mm tt", Globalization.CultureInfo.CreateSpecificCulture("en-GB"))
                            Else
                                .Text = NotificationMessage.issue_time.Value.ToString("dd/MM/yyyy  tt hh:mm", Globalization.CultureInfo.CreateSpecificCulture("zh-HK"))
                            End If
                            .TextAlign = ContentAlignment.TopCenter
                            .Padding = New Padding(0, 10, 0, 0)
                            .Name = "lblMsgTime" + NotificationList.IndexOf(NotificationMessage).ToString
                            .Width = 100
                            .Font = New Font("arial", 10)
                            .Height = pnlH
                            .Tag = NotificationMessage.issue_time

                        End With

                        With iconWarn
                            .Size = New Size(50, 50)

                            ' Actions C and X take their picture from the cancel image table, FC
                            ' uses the rainfall nowcast image, and any other action uses the
                            ' warning image table. The lookup uses the icon key in both tables.
                            If NotificationMessage.action = "C" OrElse NotificationMessage.action = "X" Then
                                .Image = Common.cancel_warning_images(NotificationMessage.icon)
                            ElseIf NotificationMessage.action = "FC" Then
                                .Image = My.Resources.rainfall_nowcast
                            Else
                                .Image = Common.warning_images(NotificationMessage.icon)
                            End If

                            .SizeMode = PictureBoxSizeMode.StretchImage
                            .Name = "pbxMsg" + NotificationList.IndexOf(NotificationMessage).ToString
                            .Tag = NotificationMessage.desc

                        End With

                        With splitWarnTime


                            .Name = "spcMsg" + NotificationList.IndexOf(NotificationMessage).ToString
                            ' The inner splitter holds the icon on the left and the message text
                            ' on the right; its left pane is sized to the 50 px icon.
                            .Width = flpNotificationMsg.Width - 50 - 100 + 15
                            .Panel1.Controls.Add(iconWarn)
                            .Height = pnlH
                            .Panel2.Controls.Add(lblMsg)
                            .SplitterDistance = iconWarn.Width
                            .SplitterWidth = 1
                            ' Odd list positions get a translucent white tint; because i counts
                            ' skipped messages too, shading follows list position, not visible row
                            ' order.
                            If i Mod 2 <> 0 Then
                                .BackColor = Color.FromArgb(75, Color.White)
                            End If

                        End With

                        ' The outer splitter puts the 100 px time column on the left and the icon
                        ' and text splitter on the right.
                        With splitContent

                            .Name = "spcMsg" + NotificationList.IndexOf(NotificationMessage).ToString
                            .Width = pnlNotiWxWarn.Width - 40 - 20 + 15
                            .Panel1.Controls.Add(lblTime)
                            .Height = pnlH
                            .Panel2.Controls.Add(splitWarnTime)
                            .SplitterDistance = 100
                            .SplitterWidth = 1
                            If i Mod 2 <> 0 Then
                                .BackColor = Color.FromArgb(75, Color.White)
                            End If


                        End With


                        i = i + 1
                        flpNotificationMsg.Controls.Add(splitContent)
                        splitContent.Invalidate(False)
                        intHeightAll = intHeightAll + pnlH
                        ' Runs only for the final list entry, which the filter always shows, so
                        ' the newest row receives focus.
                        If i = NotificationList.Count Then
                            lblMsg.Select()
                        End If
                    Else
                        i = i + 1
                    End If

                Next
            End If

            setPnlSize(intHeightAll)


        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "notification_center_form", ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Same measuring rule as setPanelHeight, but wraps the button text to its width minus 50.
    ''' </summary>
    Private Function setButtonHeight(ByVal btn_content As Button) As Integer

        Dim result As Integer = 50
        Dim gfx As Drawing.Graphics = Drawing.Graphics.FromHwnd(btn_content.Handle())
        Dim sizeText As SizeF = gfx.MeasureString(btn_content.Text, btn_content.Font, btn_content.Size.Width - 50)


        gfx.Dispose()

        If sizeText.Height > 50 Then
            result = sizeText.Height + 10
        End If
        Return result
    End Function

    ''' <summary>
    ''' Wraps the text to the label width minus 30 and returns at least 50 px; taller text gets 10
    ''' px of margin. Text measuring 72.4 px gives 82.
    ''' </summary>
    Private Function setPanelHeight(ByVal lbl_content As Label) As Integer

        Dim result As Integer = 50
        Dim gfx As Drawing.Graphics = Drawing.Graphics.FromHwnd(lbl_content.Handle())
        Dim sizeText As SizeF = gfx.MeasureString(lbl_content.Text, lbl_content.Font, lbl_content.Size.Width - 30)

        gfx.Dispose()

        ' The Single height plus 10 is rounded when it is stored in the Integer result.
        If sizeText.Height > 50 Then
            result = sizeText.Height + 10
        End If
        Return result

    End Function

    ''' <summary>
    ''' Tears down the rows and the flow panel, tells Main_Task the center is closed, clears
    ''' blnNoti, then stops the new-message timer and hides and resets the tray icon.
    ''' </summary>
    Private Sub onCloseClick() Handles MyBase.FormClosing

        flpNotificationMsg.SuspendLayout()
        While (flpNotificationMsg.Controls.Count > 0)
            removeCtr = flpNotificationMsg.Controls(0)

            While (removeCtr.Controls.Count > 0)
                removeCtr.Dispose()
            End While

            flpNotificationMsg.Controls.Remove(removeCtr)
            removeCtr.Dispose()
        End While
        flpNotificationMsg.ResumeLayout()
        flpNotificationMsg.Dispose()
        Main_Task.NotiCenterClose()
        Main_Task.blnNoti = False
        Main_Task.new_msg_icon.Visible = False
        Main_Task.tmrNoti.Stop()

        Main_Task.new_msg_icon.Icon = My.Resources.noti_msg

    End Sub

    ''' <summary>
    ''' Empties the shared list before closing, so the next rebuild shows the no-message label.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs)

        Main_Task.Notification_message_List.Clear()
        Me.Close()
    End Sub

    ''' <summary>
    ''' DPI scaling and AutoSize are set after InitializeComponent so they apply to the controls the
    ''' designer created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.AutoScaleMode = Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)
        Main_Task.Notification_message_List.Clear()
        Me.Close()
    End Sub

    Private Sub chkShowWxTips_CheckedChanged(sender As Object, e As EventArgs)


    End Sub

    Private Sub chkShowWxWarn_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' One-shot: the timer stops itself after showing the rebuilt panel and resetting the indicator
    ''' icon. The null check guards against a panel already released by a close path.
    ''' </summary>
    Private Sub tmrReload_Tick(sender As System.Object, e As System.EventArgs) Handles tmrReload.Tick
        Try
            If Not IsNothing(flpNotificationMsg) Then
                flpNotificationMsg.Visible = True
            End If

            Main_Task.new_msg_icon.Visible = False
            Main_Task.tmrNoti.Stop()
            Main_Task.new_msg_icon.Icon = My.Resources.noti_msg
            tmrReload.Stop()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lbl_select_wxtips_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Clear action: disposes the rows, clears the shared list and hides the indicator. Me.Close
    ''' then raises FormClosing, whose handler also calls NotiCenterClose and resets the icon.
    ''' </summary>
    Private Sub NotiForm_close(sender As Object, e As EventArgs) Handles lbl_clear.Click, PictureBox2.Click

        Try
            flpNotificationMsg.SuspendLayout()
            While (flpNotificationMsg.Controls.Count > 0)
                removeCtr = flpNotificationMsg.Controls(0)

                While (removeCtr.Controls.Count > 0)
                    removeCtr.Dispose()

                End While

                flpNotificationMsg.Controls.Remove(removeCtr)
                removeCtr.Dispose()
            End While
            flpNotificationMsg.ResumeLayout()
            flpNotificationMsg.Dispose()

            Main_Task.NotiCenterClose()

            Main_Task.Notification_message_List.Clear()

            Main_Task.new_msg_icon.Visible = False

            Me.Close()
        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "notification_center_form", ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Repaints and forces a layout pass of the flow panel after each scroll step so the rows
    ''' redraw at their new positions.
    ''' </summary>
    Private Sub pnlNotiWxWarn_Scroll(sender As Object, e As ScrollEventArgs) Handles pnlNotiWxWarn.Scroll

        Me.Invalidate(False)
        flpNotificationMsg.SuspendLayout()
        flpNotificationMsg.ResumeLayout()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' Index 3 stores 20; any other index stores the selected item parsed as a whole
            ' number. The list is then rebuilt with the new limit.
            If ComboBox1.SelectedIndex <> 3 Then
                UserSettings.user_settings.notificaiton_show = CInt(ComboBox1.SelectedItem)
            Else
                UserSettings.user_settings.notificaiton_show = 20
            End If

            flpNotificationMsg.Visible = False
            updateList()


        Catch ex As Exception
            Helper.WriteToErrorLog("ERROR", "notification_center_form", ex.ToString)
        End Try

    End Sub
End Class
