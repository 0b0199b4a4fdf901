Public Class frmRetry

    Private Sub frmRetry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Translate.translate("app_name") + " " + Application.ProductVersion.Substring(0, 5)
        btnGoSetting.Text = Translate.translate("tsm_settings")
        btnRetry.Text = Translate.translate("btnErrorRetry")
        btnClose.Text = Translate.translate("btnErrorClose")
        With lblErrorMsg
            .TabStop = False
            .BorderStyle = BorderStyle.None
            .Text = Translate.translate("connection_error")
        End With
        btnRetry.Select()

    End Sub
    Private Sub btnGoSetting_Click(sender As Object, e As EventArgs) Handles btnGoSetting.Click
        ' Hidden first so the settings dialog is not opened on top of this one.
        Me.Visible = False
        Me.Close()
        MainForm.user_settings_form = New UserSettingsForm()
        MainForm.user_settings_form.ShowDialog()
        Me.Close()
    End Sub

    Private Sub btnRetry_Click(sender As Object, e As EventArgs) Handles btnRetry.Click
        MainForm.intRetry = 0
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        ' Ends the process at once without returning to the caller.
        Environment.Exit(0)
    End Sub
End Class
