''' <summary>
''' Loads the '#'-separated key/value translation table for 'en', 'tc' or 'sc' from embedded
''' resources when first used; any other language parses empty text.
''' </summary>
Public Class Translate
    Public Shared translate As Dictionary(Of String, String)
	
    Public Shared Sub ReadTranslate()
        Dim translate_raw As String = String.Empty

        Select Case UserSettings.user_settings.selected_language
            Case "en"
                translate_raw = My.Resources.translate_en
            Case "tc"
                translate_raw = My.Resources.translate_tc
            Case "sc"
                translate_raw = My.Resources.translate_sc
        End Select

        translate = Helper.StringToKeyValues(translate_raw, "#")
    End Sub

    Shared Sub New()
        ReadTranslate()
    End Sub
End Class
