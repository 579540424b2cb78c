''' <summary>
''' Writes audit text into ClientHistory and reads entries back for display. Add builds one of two
''' insert forms, chosen by an ini setting. GetList shows a date range, newest first.
''' </summary>
Public Class CAudit
    Sub Add(ByVal S As String)
        Dim S1 As String
        
        Dim UserId As String = System.Security.Principal.WindowsIdentity.GetCurrent.Name
        If UserId = "" Then UserId = " "

        If Pic.GetIni("ElteTo", "SQLServer", Application.StartupPath + "\ElteTo.ini") = "True" Then
            S1 = "Select Max(Id) from ClientHistory"
            Dim R As New CADORecordset
            Dim Id As Long
            R.Open(S1, DB)
            ' On an empty table Max returns Null, so the first row gets Id 1; otherwise a Max of
            ' 41 gives 42.
            If IsDBNull(R.Fields(0).Value) Then
                Id = 1
            Else
                Id = R.Fields(0).Value + 1
            End If
            S1 = "Insert into ClientHistory (Id, CreateDate, Description) Values (" & Id & _
                ", " & Format(Now, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '" & Replace(S, "'", "''") & "')"
        Else
            ' Here no Id is given, but the Windows user is stored, with single quotes doubled.
            S1 = "Insert into ClientHistory (CreateDate, Description, UserId) Values (" & _
                Format(Now, "\#MM\/dd\/yyyy HH\:mm\:ss\#") & ", '" & Replace(S, "'", "''") & "', '" & Replace(UserId, "'", "''") + "')"
        End If
        DC.Execute(S1)
    End Sub

    Sub GetList(ByRef LB As System.Windows.Forms.ListBox, ByVal StartDate As String, ByVal EndDate As String)
        Dim R As New CADORecordset
        LB.Items.Clear()
        ' Comparing against the day after EndDate keeps the whole end day: 01/05 to 01/05 covers
        ' 01/05 00:00 up to 01/06.
        Dim S1 As String = "Select UserId, CreateDate, Description from ClientHistory where CreateDate >= " & Format(CDate(StartDate), "\#MM\/dd\/yyyy\#") & _
            " and CreateDate < " & Format(CDate(EndDate).AddDays(1), "\#MM\/dd\/yyyy\#") & " order by CreateDate DESC "
        R.Open(S1, DB)
        While Not R.EOF
            LB.Items.Add(R.Fields("UserId").Value & " - " & R.Fields("CreateDate").Value & " - " & R.Fields("Description").Value)
            R.MoveNext()
        End While
    End Sub
End Class
