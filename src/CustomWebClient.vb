' Extends WebClient so that each request gets a 30-second timeout and, when one is set, the proxy
' held in WebProxy. The parameterless constructor builds that proxy from
' UserSettings.user_settings; the other two take the address, port and credentials directly.
Imports System.Net

Public Class CustomWebClient
    Inherits System.Net.WebClient
    Private _objProxy As System.Net.WebProxy = Nothing
    Property WebProxy() As System.Net.WebProxy
        Get
            Return _objProxy
        End Get

        Set(ByVal Value As System.Net.WebProxy)
            _objProxy = Value
        End Set
    End Property

    Protected Overrides Function GetWebRequest(ByVal address As System.Uri) As System.Net.WebRequest
        Dim objRequest As System.Net.WebRequest = MyBase.GetWebRequest(address)
        ' Timeout is in milliseconds, so 30000 is 30 seconds; with no proxy set, the request keeps
        ' whatever proxy the base class assigned.
        objRequest.Timeout = 30000

        If Not WebProxy Is Nothing Then
            objRequest.Proxy = WebProxy
        End If

        Return objRequest
    End Function

    Sub New()

        Dim intPort As Integer = 80
        Dim strPWD As String = ""

        ' Any exception inside, such as a non-numeric port in CInt, is caught and ignored, which
        ' leaves the client without a proxy.
        Try
            If UserSettings.user_settings.strProxyAddress <> "" Then

                If Not IsDBNull(UserSettings.user_settings.strProxyPort) Then
                    intPort = CInt(UserSettings.user_settings.strProxyPort.ToString)
                End If

                If UserSettings.user_settings.strProxyUserName <> "" Then
                    If UserSettings.user_settings.strProxyPassword <> "" Then
                        strPWD = UserSettings.user_settings.strProxyPassword
                    End If
                    ' The proxy address is "address:port", so host with port 8080 gives
                    ' "host:8080"; a user name with no password sends an empty password.
                    WebProxy() = New System.Net.WebProxy(UserSettings.user_settings.strProxyAddress + ":" + intPort.ToString) With {.Credentials = New System.Net.NetworkCredential(UserSettings.user_settings.strProxyUserName, strPWD)}
                Else
                    WebProxy() = New System.Net.WebProxy(UserSettings.user_settings.strProxyAddress + ":" + intPort.ToString)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Sub New(ByVal strProxyAddress As String, Optional ByVal intProxyPort As Integer = 80)
        WebProxy() = New System.Net.WebProxy(strProxyAddress + ":" + intProxyPort.ToString)
    End Sub

    Sub New(ByVal strProxyAddress As String, ByVal strUserName As String, Optional ByVal strPassword As String = "", Optional ByVal intProxyPort As Integer = 80)
        WebProxy() = New System.Net.WebProxy(strProxyAddress + ":" + intProxyPort.ToString) With {.Credentials = New System.Net.NetworkCredential(strUserName, strPassword)}
    End Sub
End Class
