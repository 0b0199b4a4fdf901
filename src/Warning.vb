' Keeps a stored table of current warnings keyed by code, and turns a raw feed string into
' warnings. The shared constructor loads the table from warning.data under Common.local_path.
' ProcessNewWarning parses a feed through ProcessWarningList and merges new or changed entries
' into the table. It then drops entries the feed no longer lists and writes the table back through
' SaveWarning when anything changed.
Imports System.IO

<Serializable()>
Public Class Warning
    Public Shared warning_list As Dictionary(Of String, Warning)
    Public code As String
    Public desc As String
    Public action As String
    Public issue_time As Nullable(Of DateTime)
    Public icon As String
    Public tips As String
    ''' <summary>
    ''' Runs before the first use of any shared member, so warning_list is loaded before
    ''' ProcessNewWarning reads it.
    ''' </summary>
    Shared Sub New()
        ReadWarning()
    End Sub
    Public Shared Function ProcessWarningList(ByVal data As String) As Dictionary(Of String, Warning)
        Dim result As New Dictionary(Of String, Warning)()
        ' Records are split on "@" and fields on "#" in the order description, code, action, time;
        ' a record with fewer than four fields throws IndexOutOfRangeException.
        data = data.Replace(Chr(13), "").Replace(Chr(10), "")
        Dim data_list() As String = data.Split("@")
        For Each item As String In data_list
            If item = String.Empty Then
                Continue For
            End If

            Dim w() As String = item.Split("#")
            Dim warn As Warning = New Warning()
            warn.desc = w(0)
            warn.code = w(1)
            warn.action = w(2)
            warn.issue_time = DateTime.ParseExact(w(3), "yyyyMMddHHmm", Common.format)

            ' Every code starting with WMSGNL collapses to one key, so two such records in one
            ' feed make Add throw on the duplicate key.
            If warn.code.IndexOf("WMSGNL") = 0 Then
                warn.code = "WMSGNL"
            End If

            warn.icon = warn.code
            result.Add(warn.code, warn)
        Next

        Return result
    End Function

    Public Shared Function ProcessNewWarning(ByVal data As String) As List(Of Warning)
        Dim timeDiff As Long = MainForm.varTimeDiff
        Dim now_hk_time As DateTime
        If MainForm.varTimeZone = "tz_HKT" Then
            now_hk_time = Now.ToUniversalTime().AddSeconds(timeDiff)
        Else
            now_hk_time = DateTime.Now
        End If
        Dim result As New List(Of Warning)()

        Dim hasChange As Boolean = False
        Dim new_warning_dict As Dictionary(Of String, Warning) = ProcessWarningList(data)

        For Each warn_item As Warning In new_warning_dict.Values
            ' Only actions I, C, R and U pass, plus E and X for WTS; other records are neither
            ' returned nor stored, yet their codes still shield an existing entry from removal
            ' below.
            If Not (warn_item.action = "I" OrElse warn_item.action = "C" OrElse warn_item.action = "R" OrElse warn_item.action = "U") Then
                If warn_item.code = "WTS" AndAlso warn_item.action = "E" Then
                ElseIf warn_item.code = "WTS" AndAlso warn_item.action = "X" Then
                Else
                    Continue For
                End If
            End If

            Dim old_warn_item As Warning = Nothing
            If Warning.warning_list.ContainsKey(warn_item.code) Then
                old_warn_item = Warning.warning_list(warn_item.code)
            End If

            ' A record matching the stored entry's action and issue time is unchanged and not
            ' returned.
            If Not old_warn_item Is Nothing AndAlso old_warn_item.action = warn_item.action AndAlso old_warn_item.issue_time = warn_item.issue_time Then
                Continue For
            End If

            result.Add(warn_item)
        Next

        For Each warn_item As Warning In result
            Warning.warning_list(warn_item.code) = warn_item
            hasChange = True
        Next

        ' Removals are gathered first because removing from warning_list while enumerating its
        ' Values would throw.
        Dim remove_list As New List(Of Warning)
        For Each item As Warning In Warning.warning_list.Values
            If new_warning_dict.ContainsKey(item.code) = False Then
                remove_list.Add(item)
            End If
        Next

        For Each item As Warning In remove_list
            Warning.warning_list.Remove(item.code)
            hasChange = True
        Next

        If hasChange = True Then
            SaveWarning()
        End If

        ' Callers get only new or changed warnings.
        Return result
    End Function
    Public Shared Sub SaveWarning()
        Dim warning_path = Common.local_path & "warning.data"
        Helper.WriteObject(warning_path, warning_list)
    End Sub

    Public Shared Sub ReadWarning()
        Dim warning_path = Common.local_path & "warning.data"
        If File.Exists(warning_path) Then
            warning_list = Helper.ReadObject(warning_path)
        Else
            warning_list = New Dictionary(Of String, Warning)
        End If
    End Sub
End Class
