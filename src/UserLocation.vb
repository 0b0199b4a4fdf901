''' <summary>
''' Loads the selected language's locations from embedded resources into a shared dictionary keyed
''' by id, once when the type is first used. Each non-empty line is 'id#name#lat#lon'. Coordinates
''' are parsed in invariant culture, so a '.' decimal point works under any system locale. A
''' repeated id makes Add throw, and calling ReadLocations again rebuilds the dictionary.
''' </summary>
Public Class UserLocation
    Public Shared location_list As Dictionary(Of Integer, UserLocation)
	
    Public Shared Sub ReadLocations()
        Dim location_raw As String = String.Empty

        Select Case UserSettings.user_settings.selected_language
            Case "en"
                location_raw = My.Resources.location_en
            Case "tc"
                location_raw = My.Resources.location_tc
            Case "sc"
                location_raw = My.Resources.location_sc
        End Select

        location_list = New Dictionary(Of Integer, UserLocation)()

        Dim arr() As String = location_raw.Replace(vbCr, String.Empty).Split(vbLf(0))

        For Each line As String In arr
            If line = "" Then
                Continue For
            End If

            Dim arrSplit() As String = line.Split("#"c)

            Dim location As New UserLocation()
            location.id = CInt(arrSplit(0))
            location.name = arrSplit(1)
            location.lat = Double.Parse(arrSplit(2), Globalization.CultureInfo.InvariantCulture)
            location.lon = Double.Parse(arrSplit(3), Globalization.CultureInfo.InvariantCulture)
            location_list.Add(location.id, location)
        Next
    End Sub
    Shared Sub New()
        ReadLocations()
    End Sub
    Public id As Integer
    Public name As String
    Public lat As Double
    Public lon As Double
End Class
