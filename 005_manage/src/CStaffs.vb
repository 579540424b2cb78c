''' <summary>
''' Holds a list of CStaff records loaded from the Practitioner table, with lookups, saving,
''' deletion and licence checks against it. GetAllStaff reloads the whole list, Add(StaffId) appends
''' one row, and the lookup members match on each item's Id. DeleteStaff writes to the database and
''' then clears and reloads the list through GetAllStaff. Queries are built as strings with dates
''' written as #MM/dd/yyyy# literals and run on the shared DB connection or through DC.
''' Practitioner_Code -1 acts as the unassigned owner that takes appointments moved off deleted
''' staff, and both IsVisible and DeleteStaff treat it specially.
''' </summary>
Public Class CStaffs
	Inherits CollectionBase
	''' <summary>
	''' For code -1, it first checks whether the scheduler holds any appointments for owner "-1"
	''' from 60 days back to 365 days ahead, and returns False without querying if there are none.
	''' Otherwise it needs a Practitioner row whose StartDate is on or before CurrentDate and whose
	''' EndDate is null or on or after it. No row gives False, code -1 gives True whatever Visible
	''' holds, and any other code returns the Visible column.
	''' </summary>
	Public Function IsVisible(ByVal Practitioner_Code As Short, ByVal CurrentDate As Date) As Boolean
        Dim rs As New CADORecordset
        Dim Apps As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
        If Practitioner_Code = -1 Then
            Dim D As Date = Now.Date.AddDays(-60)
            Dim D1 As Date = Now.Date.AddDays(365)
            Apps = FMain.DInfo.GetAppointmentsInRange(D, D1, FMain.DInfo.Owners("-1"))
            If Apps.Count = 0 Then
                IsVisible = False
                Exit Function
            End If
        End If


		Dim Q As String = "Select Visible from Practitioner where Practitioner_Code = " & Practitioner_Code.ToString
		' Format escapes # and /, so the date becomes a #month/day/year# literal that the database
		' compares directly.
		Q = Q & " and StartDate <= " & Format(CurrentDate, "\#MM\/dd\/yyyy\#")
		Q = Q & " and (EndDate is null or EndDate >= " & Format(CurrentDate, "\#MM\/dd\/yyyy\#") & ")"
		rs.Open(Q, DB)
		If rs.EOF Then
			IsVisible = False
		ElseIf Practitioner_Code = -1 Then
			IsVisible = True
		Else
			IsVisible = rs.Fields(0).Value
		End If
		rs.Close()
	End Function
	''' <summary>
	''' Removes only the first item with a matching id; an unknown id leaves the list unchanged.
	''' </summary>
	Public Sub Remove(ByVal StaffId As Integer)

        Dim Index As Integer = 0
        For Index = 0 To List.Count - 1
            If StaffId = List(Index).id Then
                RemoveAt(Index)
                Exit Sub
            End If
        Next

	End Sub
	''' <summary>
	''' Loads one row by code without the DeleteFlag and login filters that GetAllStaff applies. A
	''' missing code adds nothing, and no check is made for an item that already has this id.
	''' </summary>
	Public Sub Add(ByVal StaffId As Integer)
		Dim rs As New CADORecordset
		' Same column list as GetAllStaff, so CStaff's constructor receives rows of the same shape
		' from both.
		Dim Q As String = "Select Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerPassword, "
		Q = Q & "PractitionerLogin, Question, Email, Visible, Address1, Address2, City, State, "
        Q = Q & "Zip, EmergencyContact, EmergencyPhone, DOB, SSN, GenderCode, Notes, Phone, "
        Q = Q & "CalendarColor, StartDate, FrontOfficeFlag from Practitioner Where "
        Q = Q & "Practitioner_Code = " & StaffId.ToString
		rs.Open(Q, DB)
		If rs.EOF Then
			rs.Close()
			Exit Sub
		End If

		Dim NewItem As New CStaff(rs)
		List.Add(NewItem)
		rs.Close()
	End Sub
	''' <summary>
	''' Returns Nothing when Index is at or past Count.
	''' </summary>
	Public Function GetStaffbyOrd(ByVal Index As Integer) As CStaff
		If Index > List.Count - 1 Then
			GetStaffbyOrd = Nothing
		Else
			GetStaffbyOrd = CType(List(Index), CStaff)
		End If
	End Function

    ''' <summary>
    ''' Starts from 10000, so an empty list, or one whose ids are all 10000 or higher, yields 10000;
    ''' ids 5, 3 and 8 yield 3.
    ''' </summary>
    Public ReadOnly Property MinPractitionerCode() As Long
        Get
            Dim Code As Long = 10000
            For Index As Integer = 0 To List.Count - 1
                If Code > List(Index).id Then
                    Code = List(Index).id
                End If
            Next

            MinPractitionerCode = Code
        End Get
    End Property


	''' <summary>
	''' Matches by Id rather than by reference, so a separate CStaff object with the same Id counts
	''' as contained.
	''' </summary>
	Public Function Contains(ByRef S As CStaff) As Boolean
		Dim Index As Integer = 0

		For Index = 0 To List.Count - 1
			If S.Id = List(Index).id Then
				Contains = True
				Exit Function
			End If
		Next
		Contains = False
	End Function
	Public Sub Add(ByRef S As CStaff)
		List.Add(S)
	End Sub
	''' <summary>
	''' Replaces the list with staff ordered by name. In demo mode it loads only code 1, otherwise
	''' only codes above 1, which leaves out -1. Rows marked deleted and rows without a login are
	''' skipped.
	''' </summary>
	Public Sub GetAllStaff()
		Dim rs As New CADORecordset
		List.Clear()
		Dim Q As String = "Select Practitioner_Code, Practitioner_Name, PractitionerType, PractitionerPassword, "
        Q = Q & "PractitionerLogin, Question, Email, Visible, Address1, Address2, City, State, "
		Q = Q & "Zip, EmergencyContact, EmergencyPhone, DOB, SSN, GenderCode, Notes, Phone, "
		Q = Q & "CalendarColor, StartDate, FrontOfficeFlag from Practitioner Where "
        If Security.Demo Then
            Q = Q & "Practitioner_Code = 1 "
        Else
            Q = Q & "Practitioner_Code > 1 "
        End If

		Q = Q & " and DeleteFlag = False"
		Q = Q & " and not PractitionerLogin is null "
		Q = Q & "order by Practitioner_Name "
		rs.Open(Q, DB)

		While Not rs.EOF
			Dim NewItem As New CStaff(rs)
			List.Add(NewItem)
			rs.MoveNext()
		End While
		rs.Close()
	End Sub


	''' <summary>
	''' When None is True, "&lt;None&gt;" becomes index 0 and shifts every staff entry by one. The
	''' items added are the CStaff objects themselves, so the combo shows their ToString text.
	''' NoFrontOffice skips staff whose FrontOfficeFlag is set.
	''' </summary>
	Public Sub PopulateCombo(ByRef CM As ComboBox, Optional ByVal None As Boolean = True, Optional ByVal NoFrontOffice As Boolean = False)
		Dim Index As Integer = 0
		CM.Items.Clear()
		If None Then
			CM.Items.Add("<None>")
		End If
		Do Until Index = List.Count
            If NoFrontOffice Then
                If Not List(Index).FrontOfficeFlag Then
                    CM.Items.Add(List(Index))
                End If
            Else
                CM.Items.Add(List(Index))
            End If
            Index = Index + 1
		Loop
	End Sub
	''' <summary>
	''' Passes pnl to the first item with a matching Id and returns that item's Save result; no
	''' match returns False.
	''' </summary>
	Public Function Save(ByVal StaffId As Short, ByVal pnl As Panel) As Boolean
		Dim Index As Integer = 0
		Do Until Index = List.Count
			If List(Index).Id = StaffId Then
				If List(Index).Save(pnl) Then
					Save = True
					Exit Function
				Else
					Save = False
					Exit Function
				End If
			End If
			Index = Index + 1
		Loop
		Save = False
	End Function



    ''' <summary>
    ''' Counts administrators in the loaded list other than StaffId and returns True only when there
    ''' are none. With admins 4 and 7 and StaffId 4, the count is 1, so the result is False.
    ''' </summary>
    Private Function IsOnlyAdmin(ByVal StaffId As Short) As Boolean
        Dim Index As Short
        For Each S As CStaff In List
            If S.AdministratorFlag And Not S.Id = StaffId Then
                Index = Index + 1
            End If
        Next
        If Index = 0 Then
            Return True
        End If
        Return False
    End Function


	''' <summary>
	''' Returns the first item with a matching Id, or Nothing.
	''' </summary>
	Public Function GetStaff(ByVal StaffId As Short) As CStaff
		Dim Index As Integer = 0
		Do Until Index = List.Count
			If List(Index).Id = StaffId Then
				GetStaff = CType(List(Index), CStaff)
				Exit Function
			End If
			Index = Index + 1
		Loop
		GetStaff = Nothing
	End Function
    ''' <summary>
    ''' Runs in order: reject -1, refuse if no other administrator would remain, ask for
    ''' confirmation, then act on the row. Front office rows are deleted outright. Other rows have
    ''' their future appointments reassigned and are then flagged deleted with today's EndDate. The
    ''' method returns True only after one of these writes.
    ''' </summary>
    Public Function DeleteStaff(ByVal StaffId As Short) As Boolean

		Dim rs As New CADORecordset
        Dim Q As String
		If StaffId = -1 Then
            MsgBox("Select a User to delete.", MsgBoxStyle.OkOnly, Security.Title)
			Return False
        End If
        If IsOnlyAdmin(StaffId) Then
            MsgBox("Unable to delete, there must be at least one Administrative User. Set another user to be an Adminstrative User.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        End If
        If MsgBox("Are you sure you wish to delete the Staff Member?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.No Then
            Return False
        End If
        Q = "Select FrontOfficeFlag from Practitioner where Practitioner_Code = " & StaffId.ToString
        rs.Open(Q, DB)
        If rs.Fields(0).Value Then
            Q = "Delete from Practitioner where Practitioner_Code = " & StaffId.ToString
            DC.Execute(Q)
        Else
            Dim Apps As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
            Dim App As CAppointment
            ' Only appointments from tomorrow through ten years ahead are reassigned; earlier ones
            ' stay with the departing owner.
            Apps = FMain.DInfo.GetAppointmentsInRange(Now.Date.AddDays(1), Now.AddYears(10), FMain.DInfo.Owners.Item(StaffId.ToString))
            If Apps.Count > 0 Then
                Dim Resp As MsgBoxResult = MsgBox("This Staff Member has future appointments/classes. Would you like to move the existing appointments/classes to an existing Staff Member? Select Yes to move to an existing Staff Member. If you select No the appointments/Classes will be moved to an unassigned column so they can be reassigned at a later date.", MsgBoxStyle.YesNoCancel, Security.Title)
                Dim PCode As Long
                Dim Fm As FmChangeUser

                If Resp = MsgBoxResult.Yes Then
                    Fm = New FmChangeUser

                    PCode = -1
                    Fm.ExcludeId = StaffId
                    ' A PractitionerId of -1 from the dialog abandons the whole delete, so this
                    ' loop body runs at most once.
                    Do While PCode = -1
                        Fm.ShowDialog()
                        PCode = Fm.PractitionerId
                        If PCode = -1 Then
                            Return False
                        End If
                    Loop
                ElseIf Resp = MsgBoxResult.Cancel Then
                    Return False
                Else
                    PCode = -1
                End If
                ' For the unassigned owner, when its StartDate is null or before today, StartDate
                ' is moved to the date of its earliest appointment before today, or else to today.
                ' IsVisible needs StartDate on or before the date being shown.
                If PCode = -1 Then
                    Q = "Select StartDate from Practitioner where Practitioner_Code = -1 "
                    rs.Open(Q, DB)
                    If IsDBNull(rs.Fields(0).Value) OrElse rs.Fields(0).Value < Now.Date Then
                        Dim Apps2 As Infragistics.Win.UltraWinSchedule.AppointmentsSubsetCollection
                        Apps2 = FMain.DInfo.GetAppointmentsInRange(IIf(IsDBNull(rs.Fields(0).Value), Now.AddYears(-10), rs.Fields(0).Value), Now.AddYears(10), FMain.DInfo.Owners.Item(PCode.ToString))
                        If Apps2.Count > 0 AndAlso Apps2(0).StartDateTime < Now.Date Then
                            Q = "Update Practitioner Set StartDate = " & Format(Apps2(0).StartDateTime.Date, "\#MM\/dd\/yyyy\#")
                            Q = Q & " where Practitioner_Code = -1 "
                        Else
                            Q = "Update Practitioner Set StartDate = " & Format(Now.Date, "\#MM\/dd\/yyyy\#")
                            Q = Q & " where Practitioner_Code = -1 "

                        End If
                        DC.Execute(Q)
                    End If
                End If

                ' Each pass handles only Apps(0) and then queries again, until the staff member
                ' has nothing left in range. A single appointment just changes Owner. A recurring
                ' one is split at Now by DivideRecurrence with the new owner and then saved.
                Do
                    App = New CAppointment(Apps.Item(0), DialogStatus.UNKNOWN)
                    If App.IsSingleAppointment Then
                        Apps.Item(0).Owner = FMain.DInfo.Owners.Item(PCode.ToString)
                    Else
                        App.SetStatus = DialogStatus.EDIT_RECURRING_DLG
                        Call App.DivideRecurrence(Now, PCode)
                        Call FMain.SaveAppointments()
                    End If
                    Apps = FMain.DInfo.GetAppointmentsInRange(Now.Date.AddDays(1), Now.AddYears(10), FMain.DInfo.Owners.Item(StaffId.ToString))
                Loop Until Apps.Count = 0

            End If
            ' Soft delete: DeleteFlag -1 is the database's true value, which GetAllStaff's
            ' DeleteFlag = False filter excludes.
            Q = "Update Practitioner Set DeleteFlag = -1, EndDate = " & Format(Now, "\#MM\/dd\/yyyy\#") & " where "
            Q = Q + "Practitioner_Code = " & StaffId
            DC.Execute(Q)
        End If

        ' Reloads so the flagged row drops out of the list.
        List.Clear()
        GetAllStaff()
        Return True
    End Function


	''' <summary>
	''' With FrontOffice, it allows the change only while fewer than two front office rows exist,
	''' counting deleted rows too. Otherwise it counts non-front-office staff above code 1 who have
	''' a login and are active on SDate, and compares that count with Security.Licenses. When
	''' adding, a count of 5 against 5 licences already fails; when not adding, only a count above
	''' the limit, such as 6 against 5, fails.
	''' </summary>
	Public Function CheckStartDate(ByVal SDate As Date, ByVal Add As Boolean, ByVal FrontOffice As Boolean) As Boolean
		Dim rs As New CADORecordset
        Dim Q As String
        If FrontOffice Then
            Q = "Select Count(*) from Practitioner where FrontOfficeFlag = True "
            rs.Open(Q, DB)
            If IsDBNull(rs.Fields(0).Value) Then
                Return True
            ElseIf rs.Fields(0).Value >= 2 Then
                Return False
            Else
                Return True
            End If
        End If
        Q = "Select Count(*) from Practitioner where StartDate <= " & Format(SDate.Date, "\#MM\/dd\/yyyy\#") & " and ("
        ' EndDate must fall after 23:59:59 on SDate, so staff whose EndDate is SDate itself are
        ' not counted.
        Q = Q & "EndDate is null or EndDate > " & Format(SDate.Date, "\#MM\/dd\/yyyy") & " 23:59:59#) and Practitioner_Code > 1 "
        Q = Q & "and FrontOfficeFlag = False "
        Q = Q & "and not PractitionerLogin is null "


        rs.Open(Q, DB)

        If IsDBNull(rs.Fields(0).Value) Then
            Return True
        ElseIf Add And rs.Fields(0).Value >= Security.Licenses Then
            Return False
        ElseIf Not Add And rs.Fields(0).Value > Security.Licenses Then
            Return False
        End If
        Return True
    End Function
End Class
