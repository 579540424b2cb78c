''' <summary>
''' Edits one block of a practitioner's working hours: a start and end time shared by one
''' PractitionerHours row per weekday. The caller sets PractitionerCode, HourId, StartTime and
''' EndTime before showing the form. For an existing block, Load reads that row's times, then ticks
''' the weekday box for every row of the practitioner with the same times. OK deletes all rows
''' matching the original times and inserts one row per ticked day with the editors' times and fresh
''' HourIds. Only the OK path writes CancelFlag, setting it to False; Cancel just closes.
''' </summary>
Public Class FmWorkHours
    Public PractitionerCode As Long
    ''' <summary>
    ''' A value of -1 marks a new block, so Load reads nothing and OK deletes nothing.
    ''' </summary>
    Public HourId As Long
    ''' <summary>
    ''' For an existing block Load overwrites this with the stored value. OK then matches old rows
    ''' on this value, not on the editor, so changing the editor does not change which rows are
    ''' replaced.
    ''' </summary>
    Public StartTime As Date
    Public EndTime As Date
    Public CancelFlag As Boolean

    Private Sub FmWorkHours_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Rs As New CADORecordset()
        Dim SQLStr As String

        ' Existing block: first fetch its times, then collect its sibling rows.
        If HourId > -1 Then
            SQLStr = "Select StartHour, EndHour from PractitionerHours where HourId = "
            SQLStr = SQLStr & HourId.ToString() & " and PractitionerCode = " & PractitionerCode.ToString
            Rs.Open(SQLStr, DB)
            StartTime = Rs.Fields("StartHour").value
            EndTime = Rs.Fields("EndHour").value
            Rs.Close()
            ' Sibling rows have their own HourIds, so the block is regrouped by code plus
            ' identical start and end times.
            SQLStr = "Select WorkDay From PractitionerHours where StartHour = #" & StartTime.ToString
            SQLStr = SQLStr & "# and EndHour = #" & EndTime.ToString & "# and PractitionerCode = "
            SQLStr = SQLStr & PractitionerCode.ToString
            Rs.Open(SQLStr, DB)
            While Rs.EOF = False
                ' WorkDay 0 to 6 maps Sunday to Saturday. Any other value ticks no box.
                Select Case CInt(Rs.Fields("WorkDay").value)
                    Case 0
                        CBSunday.Checked = True
                    Case 1
                        CBMonday.Checked = True
                    Case 2
                        CBTuesday.Checked = True
                    Case 3
                        CBWednesday.Checked = True
                    Case 4
                        CBThursday.Checked = True
                    Case 5
                        CBFriday.Checked = True
                    Case 6
                        CBSaturday.Checked = True
                End Select
                Rs.MoveNext()
            End While
            Rs.Close()
        End If
        ' The editors show either the loaded times or the times the caller set for a new block.
        CmStartTime.Value = StartTime
        CmEndTime.Value = EndTime

    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        Dim Rs As New CADORecordset()
        Dim SQLStr As String
        Dim LastId As Short
        Dim WorkDays(7) As Short
        Dim WorkDayCount As Short
        Dim Ix1 As Short

        WorkDayCount = 0
        ' Make sure at least one workday is selected
        If Not (CBSunday.Checked Or CBMonday.Checked Or CBTuesday.Checked Or CBWednesday.Checked Or CBThursday.Checked Or CBFriday.Checked Or CBSaturday.Checked) Then
            MsgBox("At least one day must be selected.", , Security.Title)
            Exit Sub
        End If
        ' For example, a Mon/Wed block at 9:00 to 17:00 has two rows, and both are deleted here
        ' before the new set is inserted.
        If HourId <> -1 Then
            SQLStr = "Select HourId from PractitionerHours where PractitionerCode = " & PractitionerCode.ToString
            SQLStr = SQLStr & " and StartHour = #" & StartTime & "# and EndHour = #" & EndTime & "#"
            Rs.Open(SQLStr, DB)
            While Not Rs.EOF
                SQLStr = "Delete from PractitionerHours where PractitionerCode = " & PractitionerCode.ToString
                SQLStr += " and HourId = " & Rs.Fields("HourId").value
                ' Execute Delete
                DC.Execute(SQLStr)
                Rs.MoveNext()
            End While
        End If
        Rs.Close()
        ' New ids continue past the practitioner's highest HourId. With no rows, Max returns
        ' DBNull and numbering starts at 1. For example, max 12 with three ticked days inserts ids
        ' 13, 14 and 15.
        SQLStr = "Select Max(HourId) from PractitionerHours where PractitionerCode = " & PractitionerCode.ToString
        Rs.Open(SQLStr, DB)
        If IsDBNull(Rs.Fields(0).value) Then
            LastId = 1
        Else
            LastId = Rs.Fields(0).value + 1
        End If
        Rs.Close()
        ' The ticked days are packed into WorkDays in Sunday-to-Saturday order. The check above
        ' guarantees WorkDayCount ends between 1 and 7.
        If CBSunday.Checked Then
            WorkDays(WorkDayCount) = 0
            WorkDayCount = WorkDayCount + 1
        End If
        If CBMonday.Checked Then
            WorkDays(WorkDayCount) = 1
            WorkDayCount = WorkDayCount + 1
        End If
        If CBTuesday.Checked Then
            WorkDays(WorkDayCount) = 2
            WorkDayCount = WorkDayCount + 1
        End If
        If CBWednesday.Checked Then
            WorkDays(WorkDayCount) = 3
            WorkDayCount = WorkDayCount + 1
        End If
        If CBThursday.Checked Then
            WorkDays(WorkDayCount) = 4
            WorkDayCount = WorkDayCount + 1
        End If
        If CBFriday.Checked Then
            WorkDays(WorkDayCount) = 5
            WorkDayCount = WorkDayCount + 1
        End If
        If CBSaturday.Checked Then
            WorkDays(WorkDayCount) = 6
            WorkDayCount = WorkDayCount + 1
        End If
        ' One row per ticked day, all sharing the editors' current times, with LastId incremented
        ' per row.
        For Ix1 = 0 To WorkDayCount - 1
            SQLStr = "Insert into PractitionerHours (PractitionerCode, HourId, StartHour, EndHour, "
            SQLStr = SQLStr & "WorkDay) Values (" & PractitionerCode.ToString & ", " & LastId.ToString
            SQLStr += ", #" & CmStartTime.Value & "#, #" & CmEndTime.Value & "#, "
            SQLStr = SQLStr & WorkDays(Ix1).ToString & ")"
            ' Execute Insert
            DC.Execute(SQLStr)
            LastId = LastId + 1
        Next Ix1
        ' OK is the only place that writes CancelFlag.
        CancelFlag = False
        Close()
    End Sub

    Private Sub CmStartTime_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles CmStartTime.EditorSpinButtonClick
        Dim LdDate As Date
        LdDate = CmStartTime.Value
        ' The spin buttons step the time by exactly one hour. Any other button type leaves the
        ' value unchanged, though it is still written back.
        If e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.NextItem Then
            LdDate = LdDate.AddHours(1)
        ElseIf e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.PreviousItem Then
            LdDate = LdDate.AddHours(-1)
        End If
        CmStartTime.Value = LdDate
    End Sub

    ''' <summary>
    ''' This mirrors the start-time handler, stepping the end time by one hour.
    ''' </summary>
    Private Sub CmEndTime_EditorSpinButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs) Handles CmEndTime.EditorSpinButtonClick
        Dim LdDate As Date
        LdDate = CmEndTime.Value
        If e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.NextItem Then
            LdDate = LdDate.AddHours(1)
        ElseIf e.ButtonType = Infragistics.Win.UltraWinEditors.SpinButtonItem.PreviousItem Then
            LdDate = LdDate.AddHours(-1)
        End If
        CmEndTime.Value = LdDate
    End Sub

    Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBHelp.Click
        ' Opens the staff-setup page, given as a relative path under HelpPath.
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_adminsetup_staff.html")
    End Sub
End Class
