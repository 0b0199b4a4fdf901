' Newtonsoft.Json maps a forecast JSON string onto DayForecastModels, whose property names match
' the JSON keys. The result holds a general situation, a bulletin time and a collection of per-day
' entries. NDayForecastDataSource keeps one such instance.
Imports System.Collections.ObjectModel
Imports Newtonsoft.Json

Public Class NDayForecastDataSource
    Private _mDayForecastData As New DayForecastModels

    Public Property NDayForecast() As DayForecastModels
        Get
            Return _mDayForecastData
        End Get

        Set(ByVal valueNDayForecast As DayForecastModels)
            ' The stored instance is replaced only when Equals reports a difference.
            If Not _mDayForecastData.Equals(valueNDayForecast) Then
                _mDayForecastData = valueNDayForecast
            End If
        End Set
    End Property

    Public Shared Function ProcessData(ByVal data As String) As DayForecastModels
        Dim ndd As New DayForecastModels
        Try
            Dim s As String = data
            ' Any deserialization error is swallowed, and the empty DayForecastModels created
            ' above is returned instead.
            ndd = JsonConvert.DeserializeObject(Of DayForecastModels)(s)

            Return ndd
        Catch ex As Exception
        End Try

        Return ndd
    End Function
End Class

Public Class DayForecastModels

    Public Property forecast_detail() As ObservableCollection(Of DayForecastModel)
        Get
            Return _mLstDayForecastModel
        End Get

        Set(ByVal valueForecast_detail As ObservableCollection(Of DayForecastModel))
            ' The collection is swapped only when Equals reports a different value.
            If Not valueForecast_detail.Equals(_mLstDayForecastModel) Then
                _mLstDayForecastModel = valueForecast_detail
            End If
        End Set
    End Property

    Public Property general_situation() As String

    Public Property bulletin_datetime As String

    ''' <summary>
    ''' Starts as an empty collection, so forecast_detail is not Nothing before anything assigns it.
    ''' </summary>
    Private _mLstDayForecastModel As New ObservableCollection(Of DayForecastModel)
End Class
Public Class DayForecastModel
    Public Property forecast_day_of_week As Int32

    Public Property forecast_date As String

    Public Property wx_icon As String

    Public Property max_temp As Int32

    Public Property min_temp As Int32

    Public Property max_rh As Int32

    Public Property min_rh As Int32

    Public Property wind_info As String

    Public Property wx_desc As String
End Class
