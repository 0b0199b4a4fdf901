''' <summary>
''' Builds track entries from several text feeds, matched to each other by code. ProcessTCList
''' creates one entry per quoted record, holding a code and a translated name. ProcessTCInfo then
''' fills description, movement, intensity and track time on those same objects. ProcessTCList
''' leaves tc_track_detail unset, so the caller must fill it before ProcessTCInfo, which calls
''' Replace on it. Movement text from tc_movement_data is applied last and overrides movement built
''' from the detail lines.
''' </summary>
Public Class TCTrack
    Public code As String
    Public name As String
    Public tc_track_detail As String
    Public tc_desc As String = String.Empty
    Public tc_movement As String = String.Empty
    Public tc_intensity As String = String.Empty
    Public tc_track_time As String = String.Empty
    Public issue_time As Date?
	
    Public Shared Function ProcessTCList(ByVal tc_track_name_data As String) As List(Of TCTrack)
        tc_track_name_data = tc_track_name_data.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
        Dim tc_list = New List(Of TCTrack)()

        While True
            ' Records look like X="01,ALPHA,B"; giving code 01. The search resumes from the
            ' closing '";' each pass, so a consumed record is never read twice.
            Dim start_index = tc_track_name_data.IndexOf("=""")
            If start_index = -1 Then
                Exit While
            End If

            start_index += 2

            Dim end_index = tc_track_name_data.IndexOf(""";", start_index)

            ' An opening '="' without a closing '";' ends parsing, and that unterminated record is
            ' dropped.
            If end_index = -1 Then
                Exit While
            End If

            Dim temp = tc_track_name_data.Substring(start_index, end_index - start_index)
            Dim temp_list() As String = temp.Split(","c)
            Dim tc = New TCTrack()
            tc.code = temp_list(0)
			
            ' English takes the name from the second comma field, any other language from the
            ' third, inserted into the tc_name_statement template.
            If UserSettings.user_settings.selected_language = "en" Then
                tc.name = Translate.translate("tc_name_statement").Replace("[name]", temp_list(1)).Replace("[new_line]", Environment.NewLine)
            Else
                tc.name = Translate.translate("tc_name_statement").Replace("[name]", temp_list(2)).Replace("[new_line]", Environment.NewLine)
            End If
			
            If tc.name = Translate.translate("tc_TD") OrElse tc.name = Translate.translate("tc_TS") OrElse tc.name = Translate.translate("tc_LOW") OrElse tc.name = Translate.translate("tc_TL") Then
            Else
                tc.name = tc.name
            End If

            tc_list.Add(tc)
            tc_track_name_data = tc_track_name_data.Substring(end_index)
        End While

        Return tc_list
    End Function
	
    Public Shared Sub ProcessTCInfo(ByVal tc_track_list As List(Of TCTrack), ByVal tc_desc_data As String, ByVal tc_movement_data As String)
        ' Lines are '@'-separated 'code#text'; doubled separators are collapsed before splitting.
        tc_desc_data = tc_desc_data.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Replace("@@", "@").Replace("##", "#")

        For Each line As String In tc_desc_data.Split("@"c)
            Dim line_split() As String = line.Split("#"c)

            ' Only the first entry with a matching code gets the text; lines whose code matches no
            ' entry are ignored.
            For Each tc As TCTrack In tc_track_list
                If tc.code = line_split(0) Then
                    tc.tc_desc = Translate.translate("tc_desc_statement").Replace("[desc]", line_split(1)).Replace("[new_line]", Environment.NewLine)
                    Exit For
                End If
            Next
        Next

        Dim direction As String
        Dim temp_movement As String
        Dim temp_desc As String

        For Each tc As TCTrack In tc_track_list
            Dim temp_tc_track_detail = tc.tc_track_detail.Replace(vbCr, String.Empty)
			
            ' Only detail lines whose first comma field is 'A' are used, and a later 'A' line
            ' overwrites values set by an earlier one.
            For Each line As String In temp_tc_track_detail.Split(vbLf(0))
                Dim line_split() As String = line.Split(","c)
                If line_split(0) <> "A" Then Continue For
                ' '-99' marks a missing field. Because AndAlso binds tighter than OrElse, movement
                ' is built only when field 14 (speed) is present and at least one of fields 13 and
                ' 15 is.
                If Not (line_split(13).Contains("-99") AndAlso line_split(15).Contains("-99") OrElse line_split(14).Contains("-99")) Then
                    temp_movement = Translate.translate("tc_movement_statement")
                    temp_desc = Translate.translate("tc_movement_syntax")
                    ' With both fields 13 and 15 present the direction reads '{13} or {15}', each
                    ' part translated; otherwise the one present is used alone.
                    If Not line_split(13).Contains("-99") AndAlso Not line_split(15).Contains("-99") Then
                        direction = String.Format("{0} {1} {2}", Translate.translate(line_split(13)), Translate.translate("or"), Translate.translate(line_split(15)))
                    ElseIf line_split(13).Contains("-99") Then
                        direction = Translate.translate(line_split(15))
                    Else
                        direction = Translate.translate(line_split(13))
                    End If
                    temp_desc = temp_desc.Replace("[direction]", direction).Replace("[speed]", line_split(14)).Replace("[new_line]", Environment.NewLine)
                    temp_movement = temp_movement.Replace("[desc]", temp_desc).Replace("[new_line]", Environment.NewLine)
                    tc.tc_movement = temp_movement
                End If

                If Not line_split(2).Contains("-99") Then
                    ' Intensity text is looked up under the key 'tc_' plus field 2.
                    tc.tc_intensity = Translate.translate("tc_" & line_split(2).ToString())
                End If

                ' Field 4 is kept only when it is present and exactly 10 characters long.
                If Not line_split(4).Contains("-99") AndAlso Not line_split(4).Length <> 10 Then
                    tc.tc_track_time = line_split(4).ToString()
                End If
            Next
        Next

        tc_movement_data = tc_movement_data.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Replace("@@", "@").Replace("##", "#")

        ' These movement lines replace any movement built from the detail lines for the same code.
        For Each line As String In tc_movement_data.Split("@"c)
            Dim line_split() As String = line.Split("#"c)

            For Each tc As TCTrack In tc_track_list
                If tc.code = line_split(0) Then
                    tc.tc_movement = Translate.translate("tc_movement_statement").Replace("[desc]", line_split(1)).Replace("[new_line]", Environment.NewLine)
                    Exit For
                End If
            Next
        Next
    End Sub
End Class
