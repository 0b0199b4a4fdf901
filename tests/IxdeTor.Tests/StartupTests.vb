<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartupTests
    <Fact>
    Public Sub CommonLoadsEveryImageTableFromTheResources()
        Assert.Equal(29, Common.weather_images.Count)
        Assert.Equal(29, Common.gov_weather_images.Count)
        Assert.Equal(11, Common.wind_images.Count)
        Assert.Equal(24, Common.warning_images.Count)
        Assert.Equal(23, Common.cancel_warning_images.Count)
        For Each table In {Common.weather_images, Common.gov_weather_images, Common.wind_images, Common.warning_images, Common.cancel_warning_images}
            For Each kvp In table
                Assert.True(kvp.Value IsNot Nothing, "no image for " & kvp.Key)
            Next
        Next
        Assert.True(IO.Directory.Exists(Common.satellite_image_path))
        ' Main_Task's shared sound player reads the alert_long sound resource.
        Assert.NotNull(Main_Task.Notification_message_List)
    End Sub
End Class
