''' <summary>
''' Shows a localized version-notes dialog: on load it translates the title and OK button through
''' Translate.translate, sets the form icon, and fills the browser with notes matching the selected
''' language. Clicking OK closes it.
''' </summary>
Public Class VersionForm

    Private Sub VersionForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = Translate.translate("lblversion")


        Me.Icon = My.Resources.dorteto_online
        Me.ShowIcon = True

        ' Only en, tc and sc have version notes; any other language leaves the browser empty.
        If UserSettings.user_settings.selected_language = "en" Then
            wb_about.DocumentText = My.Resources.version_en
        ElseIf UserSettings.user_settings.selected_language = "tc" Then
            wb_about.DocumentText = My.Resources.version_tc
        ElseIf UserSettings.user_settings.selected_language = "sc" Then
            wb_about.DocumentText = My.Resources.version_sc
        End If

        btn_ok.Text = Translate.translate("btn_ok")
        ' Gives OK the initial keyboard focus.
        btn_ok.Select()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' The sender check means closing happens only when the click came from btn_ok.
        If sender Is btn_ok Then
            Me.Close()
        End If
    End Sub

End Class
