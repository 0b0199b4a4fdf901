''' <summary>
''' Shows weather tips in a small window, grouped into up to six type tabs (pbx_type_*), each
''' holding up to ten pages selected by dots (pbx_page_*). UpdateContent stores whichever source
''' list it is given and rebuilds the content dictionary from all stored lists. It then clamps the
''' current tab and page, shows that page's text, redraws tabs and dots, and sets the tray icon.
''' Hovering a dot or clicking a tab changes selected_page or selected_index and calls UpdateContent
''' with all Nothing, so the stored lists are rebuilt. The pin button allows dragging the window,
''' and the send-back button toggles TopMost.
''' </summary>
Public Class WeatherTips_ToolTip_Form
    ''' <summary>
    ''' Source data kept between UpdateContent calls; a call replaces at most one of these.
    ''' </summary>
    Dim swt_list As List(Of SpecialWeatherTips)
    Dim warn_list As List(Of Warning)
    Dim seven_days_forecast As SevenDaysForecast
    Dim n_days_forecast As DayForecastModels

    Dim pbx_page_list As List(Of PictureBox)
    Dim pbx_type_list As List(Of PictureBox)

    Dim page_icon_list As List(Of Image)
    Dim page_selected_icon_list As List(Of Image)

    ''' <summary>
    ''' Starts True, so the first send-back click takes the window out of TopMost.
    ''' </summary>
    Dim blnTop As Boolean = True

    ''' <summary>
    ''' Maps a tab index (0 to 5) to that tab's page texts; it is rebuilt from scratch on every
    ''' UpdateContent call.
    ''' </summary>
    Dim content As New Dictionary(Of Integer, List(Of String))

    ''' <summary>
    ''' Current tab and page; they persist across rebuilds and are clamped once content is known.
    ''' </summary>
    Dim selected_index As Integer = 0
    Dim selected_page As Integer = 0

    Private Sub WeatherTips_ToolTip_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = Translate.translate("lbl_weather_tips")

            Me.Icon = My.Resources.mainmenu_precaution_btn2
            Me.ShowIcon = True

            ' A language value other than these three leaves the logo image unchanged.
            If user_settings.selected_language = "en" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_en
            ElseIf user_settings.selected_language = "tc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2
            ElseIf user_settings.selected_language = "sc" Then
                pbx_logo.Image = My.Resources.dorteto_logo2_sc
            End If

            lbl_weather_tips.Text = Translate.translate("lbl_weather_tips")

            pbx_logo.Select()
        Catch ex As Exception
            WriteToErrorLog("ERROR", "WeatherTips_ToolTip_Form", ex.ToString)
        End Try

    End Sub

    Sub New()

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Tabs are filled in order: special tips first, then one per active warning, then the general
    ''' situation if a slot is still free.
    ''' </summary>
    Public Sub UpdateContent(ByVal swt_list As List(Of SpecialWeatherTips), ByVal warn_list As List(Of Warning), ByVal n_days_forecast As DayForecastModels)
        Try

            pbx_page_list = New List(Of PictureBox)({pbx_page_1, pbx_page_2, pbx_page_3, pbx_page_4, pbx_page_5, pbx_page_6, pbx_page_7, pbx_page_8, pbx_page_9, pbx_page_10})

            pbx_type_list = New List(Of PictureBox)({pbx_type_1, pbx_type_2, pbx_type_3, pbx_type_4, pbx_type_5, pbx_type_6})

            page_icon_list = New List(Of Image)({My.Resources.precauation_p1, My.Resources.precauation_p2, My.Resources.precauation_p3, My.Resources.precauation_p4, My.Resources.precauation_p5, My.Resources.precauation_p6, My.Resources.precauation_p7, My.Resources.precauation_p8, My.Resources.precauation_p9, My.Resources.precauation_p10})
            page_selected_icon_list = New List(Of Image)({My.Resources.precauation_sp1, My.Resources.precauation_sp2, My.Resources.precauation_sp3, My.Resources.precauation_sp4, My.Resources.precauation_sp5, My.Resources.precauation_sp6, My.Resources.precauation_sp7, My.Resources.precauation_sp8, My.Resources.precauation_sp9, My.Resources.precauation_sp10})
            ' Only the first non-Nothing argument is stored, so supplying several in one call
            ' keeps just the earliest; passing all Nothing reuses what was stored before.
            If Not swt_list Is Nothing Then
                Me.swt_list = swt_list
            ElseIf Not warn_list Is Nothing Then
                Me.warn_list = warn_list
            ElseIf Not n_days_forecast Is Nothing Then
                Me.n_days_forecast = n_days_forecast
            End If

            Dim type_index As Integer = 0

            content = New Dictionary(Of Integer, List(Of String))

            Dim has_content As Boolean = False

            ' Special tips always take tab 0 when the list is non-empty, even if every entry is
            ' skipped below, which leaves tab 0 with no pages.
            If Not Me.swt_list Is Nothing AndAlso Me.swt_list.Count > 0 Then
                pbx_type_list(type_index).Image = My.Resources.precaution_headline_btn1

                content.Add(type_index, New List(Of String))
                For Each swt In Me.swt_list
                    ' A Pre8 tip is left out when the user has both the warning notification
                    ' function and the TCPRE8UP warning selected.
                    If swt.code = "Pre8" AndAlso user_settings.selected_function.Contains(WARNING_NOTIFICATION) AndAlso user_settings.selected_warning.Contains("TCPRE8UP") Then
                        Continue For

                    End If
                    Dim warning_title As String = Translate.translate("warning_box_title")
                    ' issue_time is read through Value; if it has no value the outer Catch logs
                    ' the error and the rest of the update is abandoned.
                    Dim issue_datetime As String = swt.issue_time.Value.ToString(Translate.translate("last_update_time"), format)
                    Dim str As String = String.Format("{0}" & Environment.NewLine & Environment.NewLine & "{1}" & Environment.NewLine & Environment.NewLine & "{2}", warning_title, swt.desc, issue_datetime)
                    content(type_index).Add(str)

                Next

                type_index += 1
                has_content = True
            End If

            If Not Me.warn_list Is Nothing AndAlso Me.warn_list.Count > 0 Then
                For Each warn In Me.warn_list
                    ' Once all six tabs are used, the remaining warnings get no tab.
                    If type_index > pbx_type_list.Count - 1 Then Continue For
                    ' Cancelled warnings (TC_CANCEL, or action C or X) produce no tab and use no
                    ' index.
                    If warn.code = "TC_CANCEL" OrElse warn.action = "C" OrElse warn.action = "X" Then Continue For
                    pbx_type_list(type_index).Image = Common.warning_images(warn.code)
                    content.Add(type_index, New List(Of String))
                    If warn.tips Is Nothing OrElse warn.tips = String.Empty Then
                        content(type_index).Add(warn.desc)
                    Else
                        ' tips has the form "head@page#page#...". For "x@a##b", tips(1) is "a##b",
                        ' which gives pages a and b titled 1 and 2, because the empty piece is
                        ' skipped and page_index does not advance.
                        Dim tips As String() = warn.tips.Split("@"c)
                        ' With no '@' or nothing after it, the warning description becomes the
                        ' single page.
                        If tips.Length < 2 OrElse tips(1) = String.Empty Then
                            content(type_index).Add(warn.desc)
                        Else

                            Dim warning_title As String = Translate.translate("weather_tips_warn_title").Replace("[warn_name]", Translate.translate(warn.code))
                            Dim page_index As Integer = 1
                            Dim tips_desc As String() = tips(1).Split("#"c)
                            For Each desc In tips_desc
                                If desc = String.Empty Then Continue For
                                Dim page_title As String = Translate.translate("weather_tips_page_title").Replace("[index]", CStr(page_index))
                                Dim str As String = String.Format("{0}" & Environment.NewLine & Environment.NewLine & "{1}" & Environment.NewLine & Environment.NewLine & "{2}", warning_title, page_title, desc)

                                content(type_index).Add(str)
                                page_index += 1
                            Next
                        End If
                    End If
                    type_index += 1
                    has_content = True
                Next
            End If

            If Not Me.n_days_forecast Is Nothing Then

                ' The general situation tab is added only if a tab slot is left after the
                ' warnings.
                If type_index <= pbx_type_list.Count - 1 Then
                    pbx_type_list(type_index).Image = My.Resources.precaution_gensitbtn
                    content.Add(type_index, New List(Of String))
                    Dim warning_title As String = Translate.translate("weather_tips_gensit")
                    ' bulletin_datetime must match yyyyMMddHHmm exactly; otherwise ParseExact
                    ' throws and the outer Catch stops the update.
                    Dim dt As Date = Date.ParseExact(Me.n_days_forecast.bulletin_datetime, "yyyyMMddHHmm", Globalization.DateTimeFormatInfo.InvariantInfo)

                    Dim issue_datetime As String = dt.ToString(Translate.translate("last_update_time"), format)
                    Dim str As String = String.Format("{0}" & Environment.NewLine & Environment.NewLine & "{1}" & Environment.NewLine & Environment.NewLine & "{2}", warning_title, Me.n_days_forecast.general_situation, issue_datetime)
                    content(type_index).Add(str)
                End If
            End If

            ' A selection from an earlier call may point past the rebuilt tabs. For example, tab 3
            ' with only two tabs now resets to tab 0, page 0. An empty dictionary also resets,
            ' since 0 >= 0.
            If selected_index >= content.Count Then
                selected_index = 0
                selected_page = 0
            ElseIf selected_page > content(selected_index).Count - 1 Then
                selected_page = 0
            End If

            ' When there are no tabs or the selected tab has no pages, the lookup throws here and
            ' the text box keeps its previous text.
            Try
                txt_weather_tips.Text = content(selected_index)(selected_page)
            Catch ex As Exception

            End Try

            ' Only as many dots as the tab has pages are shown, so pages after the tenth cannot be
            ' reached. With no tab at all no dot is shown.
            For i As Integer = 0 To pbx_page_list.Count - 1
                If content.Count > 0 AndAlso i <= content(selected_index).Count - 1 Then
                    If i = selected_page Then
                        pbx_page_list(i).Image = page_selected_icon_list(i)
                    Else
                        pbx_page_list(i).Image = page_icon_list(i)
                    End If
                    pbx_page_list(i).Visible = True
                Else
                    pbx_page_list(i).Visible = False
                End If
            Next

            ' Only tabs that have content stay visible; the selected one is drawn Crimson and the
            ' others AliceBlue.
            For i As Integer = 0 To pbx_type_list.Count - 1
                If i <= content.Count - 1 Then
                    If i = selected_index Then
                        pbx_type_list(i).BackColor = Color.Crimson
                    Else
                        pbx_type_list(i).BackColor = Color.AliceBlue
                    End If
                    pbx_type_list(i).Visible = True
                Else
                    pbx_type_list(i).Visible = False
                End If
            Next

            ' Only special tips or warnings switch the tray icon to the headline icon; a general
            ' situation tab on its own does not.
            If has_content Then
                main_form.weather_tips_task.notify_icon.Icon = My.Resources.precaution_headline_btn
            Else
                main_form.weather_tips_task.notify_icon.Icon = My.Resources.mainmenu_precaution_btn2
            End If

            pbx_logo.Select()

            AutoReSize()
        Catch ex As Exception
            WriteToErrorLog("ERROR", "WeatherTips_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the label under the logo and the text box under the label, with 5 px gaps, and the
    ''' label spans the form's width.
    ''' </summary>
    Private Sub AutoReSize()
        Try

            lbl_weather_tips.Width = Me.Size.Width
            lbl_weather_tips.Location = New Point(0, pbx_logo.Location.Y + pbx_logo.Height + 5)

            txt_weather_tips.Location = New Point(3, lbl_weather_tips.Location.Y + lbl_weather_tips.Size.Height + 5)

            ' Raises the panel to the top of the z-order so overlapping controls do not cover it.
            FlowLayoutPanel1.BringToFront()
        Catch ex As Exception
            WriteToErrorLog("ERROR", "WeatherTips_ToolTip_Form", ex.ToString)
        End Try
    End Sub

    Private Sub pbx_page_MouseMove(sender As Object, e As MouseEventArgs) Handles pbx_page_1.MouseMove, pbx_page_10.MouseMove, pbx_page_2.MouseMove, pbx_page_3.MouseMove, pbx_page_4.MouseMove, pbx_page_5.MouseMove, pbx_page_6.MouseMove, pbx_page_7.MouseMove, pbx_page_8.MouseMove, pbx_page_9.MouseMove
        ' Hovering, not clicking, changes the page; the check stops every mouse move from
        ' rebuilding the content.
        If selected_page <> pbx_page_list.IndexOf(sender) Then
            selected_page = pbx_page_list.IndexOf(sender)
            UpdateContent(Nothing, Nothing, Nothing)
        End If

    End Sub

    Private Sub pbx_type_Click(sender As Object, e As EventArgs) Handles pbx_type_1.Click, pbx_type_2.Click, pbx_type_3.Click, pbx_type_4.Click, pbx_type_5.Click, pbx_type_6.Click
        ' selected_page is kept, so the same page number carries over to the new tab unless
        ' UpdateContent resets it for being out of range.
        selected_index = pbx_type_list.IndexOf(sender)
        UpdateContent(Nothing, Nothing, Nothing)
    End Sub

    Private Sub pbx_pin_Click(sender As Object, e As EventArgs) Handles pbx_pin.Click
        ' UpdatePin's result is taken as the new pin state; when it is False the window is hidden
        ' and the plain pin icon is shown.
        If Not main_form.weather_tips_task.UpdatePin() Then
            Me.Visible = False
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2

        End If
    End Sub

    Dim mouse_down_loc As Point
    ''' <summary>
    ''' Stores the press position relative to the control under the cursor; pin_MouseMove uses it as
    ''' the drag anchor.
    ''' </summary>
    Private Sub pin_MouseDown(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseDown, pbx_logo.MouseDown
        mouse_down_loc.X = e.X
        mouse_down_loc.Y = e.Y
    End Sub

    Private Sub pin_MouseMove(sender As Object, e As MouseEventArgs) Handles pnl_content.MouseMove, pbx_logo.MouseMove
        ' The window can be dragged only while pinned.
        If Not main_form.weather_tips_task.is_pin Then
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The form moves by the cursor's offset from the press point. Because the form follows
            ' the cursor, the offset stays small and the grab point stays under it.
            Me.Left = Me.Left + (e.X - mouse_down_loc.X)
            Me.Top = Me.Top + (e.Y - mouse_down_loc.Y)
        End If
    End Sub

    ''' <summary>
    ''' Lets outside code set the pin icon to match a pin state it already knows, without toggling
    ''' anything.
    ''' </summary>
    Public Sub UpdatePin(ByVal is_pin As Boolean)
        If is_pin Then
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin2
        Else
            pbx_pin.BackColor = Color.Transparent
            pbx_pin.Image = My.Resources.pin

        End If
    End Sub

    Private Sub lbl_weather_tips_Click(sender As Object, e As EventArgs) Handles lbl_weather_tips.Click

    End Sub

    Private Sub pnl_content_Paint(sender As Object, e As PaintEventArgs)
    End Sub

    Private Sub pbx_sendback_Click(sender As Object, e As EventArgs) Handles pbx_sendback.Click
        ' Each click flips between always-on-top and sent to back, and the button then shows the
        ' action the next click will do.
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
