Imports System.Reflection

Public Class NotificationTests
    ''' <summary>
    ''' A main form with a weather panel ready and no messages or stored warnings and tips.
    ''' </summary>
    Private Shared Function FreshNotifications() As MainForm
        ' The form is shared by every test that calls MainFormForTasks, and it is created only
        ' once.
        Dim form = StandIns.MainFormForTasks()
        ' StopTasks sets main_task to Nothing, so a test that ran before this one may have left
        ' the form without a task.
        If form.main_task Is Nothing Then form.main_task = New Main_Task(New NotifyIcon)
        form.main_task.is_form_ready = True
        Main_Task.Notification_message_List.Clear()
        ' warning_list is shared and loaded from warning.data. Clearing it means ProcessNewWarning
        ' finds no stored entry, so it returns every accepted feed item as new.
        Warning.warning_list.Clear()
        SpecialWeatherTips.swt_list.Clear()
        ' With any value other than tz_HKT, ProcessNewWarning takes DateTime.Now rather than UTC
        ' plus varTimeDiff. That keeps the test off the time server.
        MainForm.varTimeZone = "tz_LOCAL"
        UserSettings.user_settings.notificaiton_pop = True
        Return form
    End Function

    Private Shared Function Messages() As List(Of NotificationMsg)
        Return Main_Task.Notification_message_List.Cast(Of NotificationMsg).ToList()
    End Function

    Private Shared Function FeedTime(minutes_ago As Integer) As String
        ' This uses the same yyyyMMddHHmm pattern and culture that ProcessWarningList gives to
        ' ParseExact, so each generated time parses back. A call with 180 gives the time three
        ' hours ago, to the minute.
        Return Now.AddMinutes(-minutes_ago).ToString("yyyyMMddHHmm", Common.format)
    End Function

    Private Shared Sub CloseCentre()
        ' Closing the centre and clearing blnNoti lets the next test, or the next menu click, open
        ' a new centre.
        If Main_Task.popNoti IsNot Nothing Then Main_Task.popNoti.Close()
        Main_Task.blnNoti = False
    End Sub

    <Fact>
    Public Sub FollowedWarningsFromTheFeedBecomeMessagesAndPanelIcons()
        Dim form = FreshNotifications()
        Dim task As New Warning_Task(form.main_task)
        Try
            ' ProcessNewWarning stores both warnings and saves them, then passes only new or
            ' changed items to UITask.
            task.UITask(Warning_Task.NOTIFY_WARNING, Warning.ProcessNewWarning(StandIns.Feed("warning_tc.txt")))
            Assert.Equal({"WTS", "WL"}, Messages().Select(Function(m) m.code))
            Assert.Equal("雷暴警告", Messages()(0).desc)
            Assert.True(Main_Task.popNoti.Visible)
            Dim panel = form.main_task.tooltip_form
            Assert.Same(Common.warning_images("WTS"), panel.pbx_warn_1.Image)
            Assert.Same(Common.warning_images("WL"), panel.pbx_warn_2.Image)
            ' The same feed again brings nothing new.
            task.UITask(Warning_Task.NOTIFY_WARNING, Warning.ProcessNewWarning(StandIns.Feed("warning_tc.txt")))
            ' On the second pass each stored warning has the same action and issue time, so
            ' ProcessNewWarning returns an empty list and no message is added.
            Assert.Equal(2, Messages().Count)
        Finally
            CloseCentre()
        End Try
    End Sub

    <Fact>
    Public Sub WarningRulesFollowingAgeActionsAndCancel()
        Dim form = FreshNotifications()
        Dim task As New Warning_Task(form.main_task)
        Dim feed = Sub(text As String) task.UITask(Warning_Task.NOTIFY_WARNING, Warning.ProcessNewWarning(text))
        Try
            UserSettings.user_settings.notificaiton_pop = False
            ' WHOT unfollowed; TC8SE followed through TC8_ALL; WRAINA issued 3 hours ago; WL reissued (R).
            UserSettings.user_settings.selected_warning.Remove("WHOT")
            feed("Hot#WHOT#I#" & FeedTime(5) & "@Gale#TC8SE#I#" & FeedTime(5) & "@Rain#WRAINA#I#" & FeedTime(180) & "@Slip#WL#R#" & FeedTime(5) & "@")
            Assert.Equal({"TC8SE"}, Messages().Select(Function(m) m.code))
            Assert.True(Main_Task.new_msg_icon.Visible)
            ' The stored list holds every accepted code whether or not the user follows it,
            ' because ProcessNewWarning does not look at the user's choices.
            Assert.Equal(4, Warning.warning_list.Count)
            Assert.Same(Common.warning_images("WL"), form.main_task.tooltip_form.pbx_warn_4.Image)

            ' Cancelling TC8SE gives a cancel message; WL and WHOT leave the feed and are dropped.
            feed("Hot#WHOT#I#" & FeedTime(5) & "@Gale#TC8SE#C#" & FeedTime(1) & "@Rain#WRAINA#I#" & FeedTime(180) & "@")
            ' Messages build up across feeds, so the cancel message follows the earlier issue
            ' message for the same code.
            Assert.Equal({"TC8SE", "TC8SE"}, Messages().Select(Function(m) m.code))
            Assert.Equal("C", Messages()(1).action)
            Assert.False(Warning.warning_list.ContainsKey("WL"))
            Assert.Same(Common.warning_images("WHOT"), form.main_task.tooltip_form.pbx_warn_1.Image)
            Assert.Same(Common.warning_images("WRAINA"), form.main_task.tooltip_form.pbx_warn_2.Image)
            Assert.False(form.main_task.tooltip_form.pbx_warn_3.Visible)
        Finally
            ' user_settings is shared by every test, so the unfollowed code and the popup setting
            ' are put back even when an assertion fails.
            UserSettings.user_settings.selected_warning.Add("WHOT")
            UserSettings.user_settings.notificaiton_pop = True
            Main_Task.new_msg_icon.Visible = False
            CloseCentre()
        End Try
    End Sub

    <Fact>
    Public Sub NewSpecialWeatherTipBecomesAMessageOnceAndOldOnesAreSkipped()
        Dim form = FreshNotifications()
        Dim task As New SpecialWeatherTips_Task(form.main_task)
        Try
            task.UITask(SpecialWeatherTips_Task.NOTIFY_SWT, SpecialWeatherTips.ProcessNewSWT(StandIns.Feed("swt_tc.txt")))
            Assert.Equal("驟雨正影響本港，外出人士請小心。", Messages().Single().desc)
            Assert.Equal("wxtips", Messages().Single().type)
            ' The same tip fed again is not new, so nothing is returned the second time.
            Assert.Empty(SpecialWeatherTips.ProcessNewSWT(StandIns.Feed("swt_tc.txt")))
            ' The tip is built in the SWT feed layout: a yyyyMMddHHmmss time, then the code and
            ' the text, separated by '#' and ended by '@'. It is dated two days back so that it
            ' counts as old.
            Dim old_tip = Now.AddDays(-2).ToString("yyyyMMddHHmmss", Common.format) & "#SWT9#Tip from two days ago@"
            Assert.Empty(SpecialWeatherTips.ProcessNewSWT(old_tip))
            ' The unchanged tip was left out of that feed, so it is dropped.
            Assert.False(SpecialWeatherTips.swt_list.ContainsKey("SWT1"))
        Finally
            CloseCentre()
        End Try
    End Sub

    <Fact>
    Public Sub RainfallNowcastPanelShowsTheNearestGridPointAndRainComingGivesAMessage()
        Dim form = FreshNotifications()
        StandIns.StartFeedServer()
        Dim task As New RainFallNowcast_Task
        Dim release As New Timer With {.Interval = 100}
        ' Every 100 ms the timer checks for a rainfc message, and once one exists it clears
        ' RainFallNowcast_Task.is_new.
        AddHandler release.Tick, Sub() If Messages().Any(Function(m) m.code = "rainfc") Then RainFallNowcast_Task.is_new = False
        release.Start()
        task.StartTask()
        Try
            ' This pumps the UI thread for up to the default 20 seconds while the task's own
            ' thread downloads and posts the message.
            Assert.True(StandIns.PumpUntil(Function() Messages().Any(Function(m) m.code = "rainfc")))
            Assert.Equal("油尖旺：將有雨", task.tooltip_form.lbl_message.Text)
            Assert.Equal("油尖旺：將有雨", Messages().Single().desc)
            Assert.Equal("FC", Messages().Single().action)
        Finally
            release.Stop()
            task.StopTask()
            CloseCentre()
        End Try
        ' Yau Tsim Mong (22.312, 114.17) is nearest to the grid point 22.3, 114.2.
        Dim lat, lon As Double
        ' The results go into lat and lon through the ByRef arguments.
        RainfallNowcast.GetNeareastLatLon(lat, lon)
        Assert.Equal({22.3, 114.2}, {lat, lon})
        Dim dry = RainfallNowcast.ProcessData("202612150800@0#202612150830@0.1#202612150900@0#202612150930@0.4#202612151000@No rain@無雨@无雨")
        Dim wet = RainfallNowcast.ProcessData(StandIns.Feed("nowcast/22.3_114.2.xml"))
        Assert.Equal(1.5, wet.value3)
        ' Two readings compared with themselves must report no change, and a dry reading against
        ' the sample feed's wet one must report a change.
        Assert.True(RainfallNowcast.CompareSavedRainfall(dry, dry).is_same)
        Assert.False(RainfallNowcast.CompareSavedRainfall(dry, wet).is_same)
    End Sub

    <Fact>
    Public Sub NotificationCentreListsNewestFirstLimitsClearsAndReopensWhereItWasLeft()
        Dim form = FreshNotifications()
        Try
            ' Seven tips are added, which is more than the five that the first choice in the combo
            ' box shows, so the limit test later has rows to drop.
            For i = 1 To 7
                Main_Task.WxTips2NotiMsg(New SpecialWeatherTips With {.code = "T" & i, .desc = "tip number " & i, .issue_time = Now})
            Next
            ' The centre is closed first so the menu click builds a new one from the whole message
            ' list.
            CloseCentre()
            form.tsm_Noti.PerformClick()
            Dim centre = Main_Task.popNoti
            Assert.True(centre.Visible)
            Assert.Equal(7, centre.flpNotificationMsg.Controls.Count)
            ' The list flows bottom-up, so the newest message is the last row added.
            Assert.Contains("tip number 7", Texts(centre.flpNotificationMsg.Controls(6)))

            ' A scroll of the list leaves the rows of the next rebuild laid out.
            GetType(ScrollableControl).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(centre.pnlNotiWxWarn, {New ScrollEventArgs(ScrollEventType.SmallIncrement, 1)})
            ' Choosing the first entry sets notificaiton_show to 5, and the list is rebuilt with
            ' only 5 rows.
            centre.ComboBox1.SelectedIndex = 0
            Assert.Equal(5, UserSettings.user_settings.notificaiton_show)
            Assert.Equal(5, centre.flpNotificationMsg.Controls.Count)
            StandIns.PumpUntil(Function() centre.flpNotificationMsg.Visible, 2)
            ' Five distinct Top values mean no two rows overlap once the list has been laid out.
            Assert.Equal(5, centre.flpNotificationMsg.Controls.Cast(Of Control).Select(Function(c) c.Top).Distinct().Count())

            centre.Location = New Point(40, 60)
            ' OnResizeEnd is raised through reflection, as a drag of the window would raise it, so
            ' the centre records where it was left. msgIconClick then has to reopen it at that
            ' point.
            GetType(Form).GetMethod("OnResizeEnd", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(centre, {EventArgs.Empty})
            Main_Task.msgIconClick(Nothing, Nothing)
            Assert.Equal(New Point(40, 60), Main_Task.popNoti.Location)

            StandIns.ClickOn(Main_Task.popNoti.lbl_clear)
            Assert.Empty(Messages())
            Assert.False(Main_Task.popNoti.Visible)
            CloseCentre()
            form.tsm_Noti.PerformClick()
            Assert.Equal(Translate.translate("txt_no_msg"), Main_Task.popNoti.flpNotificationMsg.Controls("blankMsg").Text)
        Finally
            ' The message count goes back to 20, so later tests do not get the five-row limit.
            UserSettings.user_settings.notificaiton_show = 20
            CloseCentre()
        End Try
    End Sub

    Private Shared Function Texts(row As Control) As String
        ' This adds the text of the row and all its nested controls, depth first, so text held in
        ' a child label can still be found.
        Return row.Text & String.Concat(row.Controls.Cast(Of Control).Select(Function(c) Texts(c)))
    End Function
End Class
