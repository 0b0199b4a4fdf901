' Holds the controls of a Windows Forms user-settings window and disposes its designer component
' container together with the form. Two groups of controls are declared: checkboxes whose suffixes
' match picture boxes, and checkboxes for pop-up, sound, warning, rainfall and special-tips
' options, each paired with a label of the same suffix. WithEvents lets handler methods bind to
' these controls with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class UserSettingsForm
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose, not during finalization, and
            ' only if one was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running this in Finally lets the base form release its own resources even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each chk_ checkbox with a W-prefixed suffix has a pbx_ picture box sharing that suffix.
    ''' </summary>
    Friend WithEvents chk_WL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WMSGNL_ALL As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFROST As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFIREY As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WFIRER As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WCOLD As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WHOT As System.Windows.Forms.CheckBox
    Friend WithEvents chk_WTM As System.Windows.Forms.CheckBox
    Friend WithEvents pbx_WMSGNL_ALL As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFIRER As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WTM As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFROST As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WCOLD As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WFIREY As System.Windows.Forms.PictureBox
    Friend WithEvents pbx_WHOT As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From here, each chk_ option checkbox has an lbl_ label sharing its suffix.
    ''' </summary>
    Friend WithEvents chk_noti_pop As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_special_weather_tips As System.Windows.Forms.Label
    Friend WithEvents lbl_noti_pop As System.Windows.Forms.Label
    Friend WithEvents chk_special_weather_tips As System.Windows.Forms.CheckBox
    Friend WithEvents chk_warning_notification As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_warning_notification As System.Windows.Forms.Label
    Friend WithEvents lbl_noti_sound As System.Windows.Forms.Label
    Friend WithEvents chk_noti_sound As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_rainfall_sound As System.Windows.Forms.Label
    Friend WithEvents chk_rainfall_sound As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_rainfall_pop As System.Windows.Forms.Label
    Friend WithEvents chk_rainfall_pop As System.Windows.Forms.CheckBox

End Class
