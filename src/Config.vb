Public Class Config
    Public Shared config As Dictionary(Of String, String)

    ''' <summary>
    ''' Loads once, on first use of Config.
    ''' </summary>
    Shared Sub New()
        ReadConfig()
    End Sub

    ''' <summary>
    ''' Replaces config with a new dictionary parsed from the embedded resource.
    ''' </summary>
    Public Shared Sub ReadConfig()
        ' Any change in config file require program restart
        config = Helper.StringToKeyValues(My.Resources.config, "#")
    End Sub

End Class
