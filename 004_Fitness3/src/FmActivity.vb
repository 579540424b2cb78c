Option Strict Off
Option Explicit On
''' <summary>
''' The client's custom activity level: for each of 1 to 7 typical days, the hours spent sleeping
''' and at five levels of activity (ClientActivity Key 0 to 5, which FmMain.GetCustomActivity
''' weights). OK replaces the client's rows with these and sets the client's activity level to
''' custom ("C").
''' </summary>
Friend Class FmActivity
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The client whose activity rows are loaded and replaced; the caller sets it before the form
	''' loads.
	''' </summary>
	Public ClientId As Long

	''' <summary>
	''' The grid's hour columns, where the position in the array is the ClientActivity Key, so
	''' Levels(0) is Key 0 when loading and saving.
	''' </summary>
	Private Shared ReadOnly Levels() As String = {"Sleeping", "Sitting", "Light Activity", "Moderate Activity", "Heavy Activity", "Intense Activity"}
	''' <summary>
	''' One row per typical day: Day (1-based), one hour column per entry of Levels, and the
	''' computed Total.
	''' </summary>
	Private Days As New DataTable
	' Set until the Load has built the table: the designer's EnDays.Minimum already raises ValueChanged.
	Private Loading As Boolean = True

	Private Sub FmActivity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim R As DataRow, D As Integer
		Days.Columns.Add("Day", GetType(Integer))
		For Each L As String In Levels
			Days.Columns.Add(L, GetType(Double))
		Next
		' Total is an expression column that DataTable recomputes as cells change; for example 8 +
		' 8 + 4 + 2 + 1 + 1 gives 24.
		Days.Columns.Add("Total", GetType(Double), "[" & String.Join("] + [", Levels) & "]")
		' The rows saved last (one CreateDate), as GetCustomActivity reads them.
		For Each A As DataRow In DBTable("Select DayVal, [Key], Hours from ClientActivity where ClientId = ? and CreateDate = (Select Max(CreateDate) from ClientActivity where ClientId = ?) order by DayVal, [Key]", ClientId, ClientId).Rows
			D = A("DayVal")
			' Rows come in DayVal order, and padding with zero days puts day D at index D - 1 even
			' when earlier days have no rows; a first row with DayVal 3 adds days 1, 2 and 3.
			While Days.Rows.Count < D
				AddDay()
			End While
			' Rows with a DayVal below 1 or a Key outside 0 to 5 are ignored.
			If D >= 1 AndAlso A("Key") >= 0 AndAlso A("Key") <= 5 Then Days.Rows(D - 1)(Levels(A("Key"))) = A("Hours")
		Next
		' A client with no saved rows starts with one day of zero hours.
		If Days.Rows.Count = 0 Then AddDay()
		Loading = True
		' The spinner shows at most 7, but the table keeps every loaded day, because Loading stops
		' ValueChanged from trimming it.
		EnDays.Value = Math.Min(7, Days.Rows.Count)
		Loading = False
		GRActivity.SetDataBinding(Days, "")
		GRActivity.DisplayLayout.Bands(0).Columns("Day").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		GRActivity.DisplayLayout.Bands(0).Columns("Total").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
	End Sub

	Private Sub AddDay()
		Dim R As DataRow = Days.NewRow
		R("Day") = Days.Rows.Count + 1
		For Each L As String In Levels
			R(L) = 0
		Next
		Days.Rows.Add(R)
	End Sub

	Private Sub EnDays_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnDays.ValueChanged
		If Loading Then Exit Sub
		' Days are added or removed only at the end, so lowering the count discards the last days'
		' hours.
		While Days.Rows.Count < EnDays.Value
			AddDay()
		End While
		While Days.Rows.Count > EnDays.Value
			Days.Rows.RemoveAt(Days.Rows.Count - 1)
		End While
	End Sub

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		Dim R As DataRow, K As Short, Created As Date = Now
		' Commits the cell being edited so its value is in Days before the checks run.
		GRActivity.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
		For Each R In Days.Rows
			For K = 0 To 5
				If IsDBNull(R(Levels(K))) OrElse R(Levels(K)) < 0 Then
					MsgBox("Enter the hours of each activity on day " & R("Day") & ".", MsgBoxStyle.OkOnly, Security.Title)
					Exit Sub
				End If
			Next
			' The 0.01 tolerance allows fractional hours: a total of 23.995 passes, but 23.9 does
			' not.
			If Math.Abs(R("Total") - 24) > 0.01 Then
				MsgBox("The hours of day " & R("Day") & " must add up to 24.", MsgBoxStyle.OkOnly, Security.Title)
				Exit Sub
			End If
		Next
		' Cuts Created to whole seconds (10:15:30.750 becomes 10:15:30); every row written below
		' gets this one value.
		Created = Created.AddTicks(-(Created.Ticks Mod TimeSpan.TicksPerSecond))
		' All of the client's earlier rows go, so only the set written next remains.
		DBExecute("Delete from ClientActivity where ClientId = ?", ClientId)
		For Each R In Days.Rows
			For K = 0 To 5
				' Writes six rows per day, where Key K holds the hours of Levels(K).
				DBExecute("Insert into ClientActivity (ClientId, CreateDate, DayVal, [Key], Hours) Values (?, ?, ?, ?, ?)", ClientId, Created, R("Day"), K, R(Levels(K)))
			Next
		Next
		DBExecute("Update Client set ActivityLevelCode = 'C' where ClientId = ?", ClientId)
		Audit.Add(ClientId, "Custom Activity Level Saved")
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Custom_Activity.htm", "B")
	End Sub

End Class
