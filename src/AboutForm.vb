''' <summary>
''' Shows an about dialog whose title, OK caption and HTML body follow the selected language,
''' closing when OK is clicked.
''' </summary>
Public Class AboutForm

    Private Sub AboutForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Text = Translate.translate("about")

        ' A language code other than en, tc or sc leaves the browser's page content unchanged.
        If UserSettings.user_settings.selected_language = "en" Then
            wb_about.DocumentText = My.Resources.about_en
        ElseIf UserSettings.user_settings.selected_language = "tc" Then
            wb_about.DocumentText = My.Resources.about_tc
        ElseIf UserSettings.user_settings.selected_language = "sc" Then
            wb_about.DocumentText = My.Resources.about_sc
        End If

        btn_ok.Text = Translate.translate("btn_ok")
        ' Focus starts on the OK button.
        btn_ok.Select()

    End Sub

    Private Sub btn_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        If sender Is btn_ok Then Me.Close()
    End Sub

End Class
