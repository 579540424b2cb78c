''' <summary>
''' A checked-list dialog for choosing one or more staff members. On load it lists every entry in
''' Staffs and ticks those already in MStaff and, when ItemId is set, those whose Practitioner_Code
''' appears in ItemsStaff rows for that item. On OK it requires at least one tick. It then either
''' rewrites the ItemsStaff rows for ItemId or, with ItemId left at -1, replaces the contents of
''' MStaff. It reports the number picked through StaffCount and closes with DialogResult.OK. Load
''' reads ItemId and MStaff, so callers set them before showing the form.
''' </summary>
Public Class FmMultiStaff

    Public ItemId As Long = -1
    Public StaffCount As Long = -1

    Public MStaff As CStaffs

    Private Sub FmMultiStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim RS As New CADORecordset

        For Each St As CStaff In Staffs
            LBStaff.Items.Add(St)
            If Not MStaff Is Nothing Then
                If MStaff.Contains(St) Then
                    LBStaff.SetItemChecked(LBStaff.Items.Count - 1, True)
                End If
            End If
        Next

        If Not ItemId = -1 Then
            Dim X As Integer
            Dim SQL As String
            SQL = "Select Practitioner_Code from ItemsStaff where ItemId = " & ItemId
            RS.Open(SQL, DB)
            Try
                While Not RS.EOF
                    X = 0
                    ' Linear search for the listed staff whose Id equals the row's code; codes
                    ' with no listed staff are skipped. With list Ids 3, 5, 7 and rows 5 and 9,
                    ' index 1 is ticked, while 9 runs X up to Count and ticks nothing.
                    Do While X < LBStaff.Items.Count AndAlso LBStaff.Items.Item(X).Id <> RS.Fields(0).Value
                        X = X + 1
                    Loop
                    If X < LBStaff.Items.Count Then
                        LBStaff.SetItemChecked(X, True)
                    End If
                    RS.MoveNext()
                End While
            Finally
                RS.Close()
            End Try
        End If

    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click

        If LBStaff.CheckedItems.Count < 1 Then
            MsgBox("At least one staff member must be selected.", , Security.Title)
            Exit Sub
        End If

        If Not ItemId = -1 Then
            ' Deleting first and then inserting one row per ticked staff leaves the table holding
            ' exactly the ticked set.
            DC.Execute("Delete from ItemsStaff where ItemId = " & ItemId)
            For Each Staff As CStaff In LBStaff.CheckedItems
                Dim SQL As String = "Insert into ItemsStaff (ItemId, Practitioner_Code) Values (" & ItemId
                SQL &= ", " & Staff.Id & ")"
                DC.Execute(SQL)
            Next
        Else
            MStaff.Clear()
            For Each Staff As CStaff In LBStaff.CheckedItems
                MStaff.Add(Staff)
            Next
        End If
        ' StaffCount is set only on this path, so it stays -1 after Cancel or a rejected OK.
        StaffCount = LBStaff.CheckedItems.Count


        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_schedule_manage.html")
    End Sub
End Class
