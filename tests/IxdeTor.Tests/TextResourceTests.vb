''' <summary>
''' Checks that each supported language file loads the same keys as English and that its locations
''' are all in range. The test switches the shared selected language, reloads the translation and
''' location tables, and checks the texts against the English key set. It then places every location
''' on the weather-station map. The Finally block restores the saved language and reloads both
''' tables, so later tests see the original texts and locations. Each location must fall inside Hong
''' Kong and map to a station key that has five entries.
''' </summary>
Public Class TextResourceTests
    Private Shared ReadOnly English As Dictionary(Of String, String) = Helper.StringToKeyValues(IO.File.ReadAllText(IO.Path.Combine(StandIns.RepoRoot, "src", "Resources", "translate_en.txt")), "#")

    <Theory>
    <InlineData("en", "Settings")>
    <InlineData("tc", "設定")>
    <InlineData("sc", "设定")>
    Public Sub EachLanguageLoadsItsTextsAndTheSameLocations(lang As String, settings As String)
        Dim saved = UserSettings.user_settings.selected_language
        Try
            UserSettings.user_settings.selected_language = lang
            Translate.ReadTranslate()
            UserLocation.ReadLocations()
            Assert.Equal(settings, Translate.translate("tsm_settings"))
            Assert.Contains("[version]", Translate.translate("msg_update"))
            Assert.Equal(English.Keys.OrderBy(Function(k) k), Translate.translate.Keys.OrderBy(Function(k) k))
            Assert.True(UserLocation.location_list.ContainsKey(UserSettings.user_settings.selected_region))
            Assert.Equal(Enumerable.Range(1, 18), UserLocation.location_list.Keys.OrderBy(Function(k) k))
            For Each location In UserLocation.location_list.Values
                AWSData.LocateAWSStation(location.lat, location.lon)
                Assert.False(AWSData.is_outside_hk, location.name)
                Assert.True(AWSData.aws_mapping.ContainsKey(AWSData.aws_key), location.name & " " & AWSData.aws_key)
                Assert.Equal(5, AWSData.aws_mapping(AWSData.aws_key).Count)
            Next
        Finally
            UserSettings.user_settings.selected_language = saved
            Translate.ReadTranslate()
            UserLocation.ReadLocations()
        End Try
    End Sub
End Class
