' Keeps a dictionary of tips keyed by code, saved to swt.data under Common.local_path and loaded
' by the shared constructor, so swt_list is set before any other member runs. ProcessSWTList
' parses a raw feed into fresh objects. ProcessNewSWT compares that parse against the stored
' dictionary and returns the new or changed entries. It then updates or drops stored entries to
' match the feed and saves when anything changed.
Imports System.IO

<Serializable()> _
Public Class SpecialWeatherTips
    Shared Sub New()
        ReadSWTList()
    End Sub

    Public Shared swt_list As Dictionary(Of String, SpecialWeatherTips)
    Public Shared full_swt_list As Dictionary(Of String, SpecialWeatherTips)
    Public code As String
    Public desc As String
    Public issue_time As Date?

    Public Shared Function ProcessSWTList(ByVal data As String) As Dictionary(Of String, SpecialWeatherTips)
        Dim swt_list_temp = New Dictionary(Of String, SpecialWeatherTips)()

        ' The DORTETO^^ markers are stripped and "##" is collapsed before splitting, so a doubled
        ' separator never yields an empty field.
        data = data.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Replace("DORTETO^^", String.Empty).Replace("^^DORTETO", String.Empty).Replace("##", "#")

        ' Records are separated by '@'; empty pieces, such as the one after a trailing '@', are
        ' skipped.
        For Each line As String In data.Split("@"c)
            If line = String.Empty Then
                Continue For
            End If

            ' Each record is 'timestamp#code#desc', where the timestamp is 14 digits in
            ' yyyyMMddHHmmss form.
            Dim line_split() As String = line.Split("#"c)

            Dim swt As New SpecialWeatherTips()
            swt.code = line_split(1)
            swt.desc = line_split(2)
            swt.issue_time = DateTime.ParseExact(line_split(0), "yyyyMMddHHmmss", Common.format)
            ' Add throws on a code repeated within one feed, so codes must be unique per call.
            swt_list_temp.Add(swt.code, swt)
        Next

        Return swt_list_temp
    End Function
	
    Public Shared Function ProcessNewSWT(ByVal data As String) As List(Of SpecialWeatherTips)
        Dim current_date As Date
        
        ' For tz_HKT the clock is UTC plus varTimeDiff seconds, otherwise local time; it only
        ' feeds the one-day cut-off below.
        If MainForm.varTimeZone = "tz_HKT" Then
            current_date = Now.ToUniversalTime.AddSeconds(MainForm.varTimeDiff)
        Else
            current_date = DateTime.Now
        End If

        Dim result As New List(Of SpecialWeatherTips)()
        Dim haveChanges As Boolean = False

        Dim swt_list_temp = ProcessSWTList(data)

        For Each swt_temp As SpecialWeatherTips In swt_list_temp.Values
            Dim swt As SpecialWeatherTips = Nothing

            If swt_list.ContainsKey(swt_temp.code) Then
                swt = swt_list(swt_temp.code)
            End If

            'compare swt (continue if swt existed and same as swt_temp, or 24h)
            If swt IsNot Nothing AndAlso swt.desc.Substring(8) = swt_temp.desc.Substring(8) Then
                Continue For
            Else
                ' A new or changed tip is still dropped when issued more than a day ago: issued 30
                ' hours earlier gives TotalDays 1.25, which exceeds 1.
                If current_date.Subtract(swt_temp.issue_time.Value).TotalDays > 1 Then
                    Continue For
                End If
            End If

            'swt_temp not the same as swt (and <24h or no swt before), push to result
            result.Add(swt_temp)
        Next

        For Each swt As SpecialWeatherTips In result
            swt_list(swt.code) = swt
            haveChanges = True
        Next

        ' Removals are collected first because removing from swt_list while enumerating its Values
        ' would throw.
        Dim data_to_remove = New List(Of SpecialWeatherTips)()

        'remove swt if not in swt_list_temp
        For Each swt As SpecialWeatherTips In swt_list.Values
            If swt_list_temp.ContainsKey(swt.code) = False Then
                data_to_remove.Add(swt)
            End If
        Next

        For Each swt As SpecialWeatherTips In data_to_remove
            swt_list.Remove(swt.code)
            haveChanges = True
        Next

        ' The file is rewritten only when an entry was added, replaced or removed.
        If haveChanges = True Then
            SaveSWTList()
        End If

        Return result
    End Function
	
    Public Shared Sub SaveSWTList()
        Dim dataFile As String
        dataFile = Common.local_path & "swt.data"
        Helper.WriteObject(dataFile, swt_list)
    End Sub

    Public Shared Sub ReadSWTList()
        Dim dataFile As String
        dataFile = Common.local_path & "swt.data"
        If File.Exists(dataFile) Then
            SpecialWeatherTips.swt_list = Helper.ReadObject(dataFile)
        Else
            SpecialWeatherTips.swt_list = New Dictionary(Of String, SpecialWeatherTips)()
        End If
    End Sub
End Class
