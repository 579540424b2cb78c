' Drives the weight chart, the diet history tab and the plan filter buttons of the main form.
' GetClientWeight switches between drawing the chart from DsClientWeight and the calculation view,
' depending on which TBNutrInfo tab is active. For diet history, GetClientDietHistory fills the
' list grid, and GetHistoryInformation builds PlanHistory from the active row and creates one day
' tab per plan day. RefreshHistoryInfo then fills the nutrient labels from PlanHistory, either
' whole-plan or for the selected day. The add, edit, delete, print and detail buttons all work on
' PlanHistory or on the list grid's active row, and each change reloads the list.
Option Strict Off
Option Explicit On
#Region "Imports"
Imports System.Windows.Forms
Imports Infragistics
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Data.Style
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Style
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinDataSource
#End Region

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Hides the chart behind LWeightChart when there are no weight records, but still configures
	''' the chart either way. It then scans every record to fit the Y axis to the smallest and
	''' largest Value and Goal.
	''' </summary>
	Sub GetClientWeightChart()
		' With zero records the scan below finds nothing, so the axis ends at 995 to 5. That is
		' harmless only because the chart is hidden.
		If DsClientWeight.RecordCount = 0 Then
			ChWeight.Visible = False
			LWeightChart.Visible = True
		Else
			ChWeight.Visible = True
			LWeightChart.Visible = False
		End If
		
		'Set the chart type.
		ChWeight.ChartType = ChartType.LineChart
		
		'Set the data source of the chart.
		ChWeight.DataSource = DsClientWeight.DataTable
		
		'Exclude string columns from being charted.
		ChWeight.Data.IncludeColumn("Description", False)
		' Only the Description and Key columns are excluded. Every other column in
		' DsClientWeight.DataTable is charted.
		ChWeight.Data.IncludeColumn("Key", False)

		'Chart rows and columns are wrong so they need to be swapped.
		ChWeight.Data.SwapRowsAndColumns = True

		'Set the blue/teal key colors to the corresponding name.
		ChWeight.Data.SetColumnLabels(New String() {"Weight", "Goal Weight", "CreateDate"})

		'Set the y axis minimum to 1000.
		ChWeight.Axis.Y.RangeType = AxisRangeType.Custom
		' These are seeds, not limits. Min starts high and max starts at zero, so the first
		' record's values replace both.
		ChWeight.Axis.Y.RangeMin = 1000
		ChWeight.Axis.Y.RangeMax = 0
		
		'Figure out dynamic y axis for the graph.
		DsClientWeight.MoveFirst()
		' Values are compared untruncated but stored truncated. The loop leaves DsClientWeight at
		' EOF, so any later reader must call MoveFirst.
		Do While DsClientWeight.EOF = False
			'Set the smallest and largest value of the two key columns.
			If DsClientWeight.Fields("Value").value < ChWeight.Axis.Y.RangeMin Then ChWeight.Axis.Y.RangeMin = Math.Truncate(DsClientWeight.Fields("Value").value)
			If DsClientWeight.Fields("Value").value > ChWeight.Axis.Y.RangeMax Then ChWeight.Axis.Y.RangeMax = Math.Truncate(DsClientWeight.Fields("Value").value)
			If DsClientWeight.Fields("Goal").value < ChWeight.Axis.Y.RangeMin Then ChWeight.Axis.Y.RangeMin = Math.Truncate(DsClientWeight.Fields("Goal").value)
			If DsClientWeight.Fields("Goal").value > ChWeight.Axis.Y.RangeMax Then ChWeight.Axis.Y.RangeMax = Math.Truncate(DsClientWeight.Fields("Goal").value)
			DsClientWeight.MoveNext()
		Loop

		'Make sure the range is divisible by 5.
		ChWeight.Axis.Y.RangeMin -= 1
		' The bound always moves down one step before snapping, so a value already on a multiple
		' of 5 still gets padding. Example: lowest 170 goes to 169, then down to 165.
		Do Until ChWeight.Axis.Y.RangeMin Mod 5 = 0
			ChWeight.Axis.Y.RangeMin -= 1
		Loop
		ChWeight.Axis.Y.RangeMax += 1
		' Same rule upward. Example: highest weight 182.6 is truncated to 182, goes to 183, then
		' up to 185, giving an axis of 165 to 185.
		Do Until ChWeight.Axis.Y.RangeMax Mod 5 = 0
			ChWeight.Axis.Y.RangeMax += 1
		Loop

		'Format x-axis.
		ChWeight.Axis.X.Labels.ItemFormat = AxisItemLabelFormat.Custom
		' Shows each X item label as a month-day-year date.
		ChWeight.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL:MM-dd-yyyy>"

		'Set the chart title.
		ChWeight.TitleTop.Font = New Font("Arial", 12, FontStyle.Bold)
		ChWeight.TitleTop.HorizontalAlign = StringAlignment.Center
		ChWeight.TitleTop.Text = "Client Weight Over Time"
		
		'Set the legend.
		ChWeight.Legend.Location = LegendLocation.Bottom
		ChWeight.Legend.Visible = True

	End Sub

	Private Sub TBNutrInfo_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TBNutrInfo.ActiveTabChanged
		' Switching tabs reruns GetClientWeight, so the chart is rebuilt each time the Weight tab
		' is entered.
		GetClientWeight()
	End Sub

	'This gets called when the current client is changed.
	Function GetClientWeight() As Boolean
		' The function never assigns its result, so callers always receive False, including on
		' this early exit.
		If Client Is Nothing Then
			Exit Function
		End If

		' SaveClientWeight runs before GetClientWeightChart, so the chart is drawn only after that
		' call returns. Any tab other than Weight goes to GetClientWeightCalc instead.
		If Not TBNutrInfo.ActiveTab Is Nothing AndAlso TBNutrInfo.ActiveTab.Text = "Weight" Then
			SaveClientWeight()
			GetClientWeightChart()
		Else
			GetClientWeightCalc()
		End If
	End Function

	Private Sub PBHelpNutrInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpNutrInfo.Click
		AppHelp(Me, "Nutrition_Info.htm", "N")
	End Sub

	'Description: 
	'Ensures that all rows are expanded in the Diet History grid. This grid has a lot of child bands.
	Private Sub GRHistory_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRHistory.InitializeRow
        ' Runs as each row is initialized, so newly bound or refreshed rows also open every child
        ' band.
        e.Row.ExpandAll()
	End Sub

	Private Sub GRHistoryList_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRHistoryList.AfterRowActivate
		GetHistoryInformation()
	End Sub

	'Called when the user changes the selected day of the Diet History.
	Private Sub TBHistoryDays_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles TBHistoryDays.SelectedTabChanged
		' Tab index is zero-based and plan days are one-based. Example: the second tab, index 1,
		' loads day 2 into GRHistory.
		If PlanHistory Is Nothing = False And e.Tab Is Nothing = False Then
			PlanHistory.GetGR(GRHistory, e.Tab.Index + 1)
			RefreshHistoryInfo()
		End If
	End Sub

	Private Sub RBHistoryDay_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBHisDay.CheckedChanged
		' CheckedChanged fires for the button being unchecked as well, so only the newly checked
		' one refreshes. This keeps it to one refresh per switch. Checked is read late-bound under
		' Option Strict Off.
		If CBool(eventSender.Checked) Then
			RefreshHistoryInfo()
		End If
	End Sub

	Private Sub RBHistoryPlan_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBHisPlan.CheckedChanged
		If CBool(eventSender.Checked) Then
			RefreshHistoryInfo()
		End If
	End Sub
	
	''' <summary>
	''' Recomputes all eight nutrient labels. It needs Client to be set whenever PlanHistory is set,
	''' because CNuts is built from the client's profile.
	''' </summary>
	Sub RefreshHistoryInfo()
		Dim N As CNuts
		Dim Color As System.Drawing.Color
		
		' Only the text is cleared. ForeColor keeps whatever the last plan set.
		If PlanHistory Is Nothing Then
			LHisCal.Text = ""
			LHisFat.Text = ""
			LHisProtein.Text = ""
			LHisCarb.Text = ""
			LHisSatFat.Text = ""
			LHisChol.Text = ""
			LHisFiber.Text = ""
			LHisSodium.Text = ""
		Else
			'Initialize the nut class.
			N = New CNuts(Client.ClientId)
			' The client's DOB, gender and macro targets go to Populate before any GetString call.
			' Each GetString call compares one PlanHistory value against them.
			N.Populate(Client.DOB, Client.Gender, Client.Calories, Client.Fat, Client.Carbs, Client.Protein)
			
			If RBHisPlan.Checked Then
				' The Color variable passed to each GetString call is then applied as that label's
				' ForeColor, so each label takes the colour from its own call.
				LHisCal.Text = N.GetString(MainNuts.Calories, Color, PlanHistory.Calories, False, False)
				LHisCal.ForeColor = Color
				LHisFat.Text = N.GetString(MainNuts.Fat, Color, PlanHistory.Fat, False, False)
				LHisFat.ForeColor = Color
				LHisProtein.Text = N.GetString(MainNuts.Protein, Color, PlanHistory.Protein, False, False)
				LHisProtein.ForeColor = Color
				LHisCarb.Text = N.GetString(MainNuts.Carbs, Color, PlanHistory.Carbs, False, False)
				LHisCarb.ForeColor = Color
				LHisSatFat.Text = N.GetString(MainNuts.SatFat, Color, PlanHistory.SatFat, False, False)
				LHisSatFat.ForeColor = Color
				LHisChol.Text = N.GetString(MainNuts.Cholesterol, Color, PlanHistory.Cholesterol, False, False)
				LHisChol.ForeColor = Color
				LHisFiber.Text = N.GetString(MainNuts.Fiber, Color, PlanHistory.Fiber, False, False)
				LHisFiber.ForeColor = Color
				LHisSodium.Text = N.GetString(MainNuts.Sodium, Color, PlanHistory.Sodium, False, False)
				LHisSodium.ForeColor = Color
			Else
				' SelectedTab must exist for the day lookups below. If there are no tabs, a single
				' Day 1 tab is added and selected.
				If TBHistoryDays.Tabs.Count = 0 Then
					TBHistoryDays.Tabs.Add("1", "Day 1")
					TBHistoryDays.SelectedTab = TBHistoryDays.Tabs(0)
				End If
				
				' The selected tab index plus one is the day number. GetDay is called once per
				' nutrient for that same day.
				LHisCal.Text = N.GetString(MainNuts.Calories, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Calories, False, False)
				LHisCal.ForeColor = Color
				LHisFat.Text = N.GetString(MainNuts.Fat, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Fat, False, False)
				LHisFat.ForeColor = Color
				LHisProtein.Text = N.GetString(MainNuts.Protein, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Protein, False, False)
				LHisProtein.ForeColor = Color
				LHisCarb.Text = N.GetString(MainNuts.Carbs, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Carbs, False, False)
				LHisCarb.ForeColor = Color
				LHisSatFat.Text = N.GetString(MainNuts.SatFat, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).SatFat, False, False)
				LHisSatFat.ForeColor = Color
				LHisChol.Text = N.GetString(MainNuts.Cholesterol, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Cholesterol, False, False)
				LHisChol.ForeColor = Color
				LHisFiber.Text = N.GetString(MainNuts.Fiber, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Fiber, False, False)
				LHisFiber.ForeColor = Color
				LHisSodium.Text = N.GetString(MainNuts.Sodium, Color, PlanHistory.GetDay(TBHistoryDays.SelectedTab.Index + 1).Sodium, False, False)
				LHisSodium.ForeColor = Color
			End If
		End If
	End Sub

	''' <summary>
	''' Rebuilds the day tabs and PlanHistory from the list grid's active row. With no active row it
	''' clears PlanHistory so RefreshHistoryInfo blanks the labels.
	''' </summary>
	Sub GetHistoryInformation()
		Dim I As Short
		' Every tab is removed first, so tabs from a previously selected history never carry over.
		While TBHistoryDays.Tabs.Count <> 0
			TBHistoryDays.Tabs.RemoveAt(0)
		End While
		
		If Not GRHistoryList.ActiveRow Is Nothing Then
			' The plan is identified by the PlanId, PlanCode and ClientId cells of the active row.
			PlanHistory = New CPlan(GRHistoryList.ActiveRow.Cells.Item("PlanId").Value, GRHistoryList.ActiveRow.Cells.Item("PlanCode").Value, GRHistoryList.ActiveRow.Cells.Item("ClientId").Value, True)
			PlanHistory.GetGR(GRHistory, 1)
			LDietHistoryDate.Text = "Client Diet History starting: " & GRHistoryList.ActiveRow.Cells.Item("DateVal").Value
			' Tab keys are zero-based and captions one-based. Example: Days = 3 gives keys "0",
			' "1", "2" and captions Day 1 to Day 3, matching the Index + 1 lookups.
			For I = 0 To PlanHistory.Days - 1 'There will always be at least one.
				TBHistoryDays.Tabs.Add(I.ToString, "Day " & I + 1)
			Next 
			RefreshHistoryInfo()
		Else
			LDietHistoryDate.Text = ""
			PlanHistory = Nothing
			RefreshHistoryInfo()
		End If
	End Sub

	Function GetClientDietHistory() As Boolean
		Dim SQL As String
		' The query returns one row per history plan (PlanCode 'H') of the current client. Because
		' of the inner join with PlanFood, a plan with no food rows is left out. Days is the
		' highest Day number, and rows are ordered by the fourth column, DateVal.
		SQL = "Select Plan.PlanId, Plan.PlanCode, first(Description) As Description, "
		SQL = SQL & "first(StartDate) as DateVal, Max(Day) as Days, Plan.ClientId from Plan,PlanFood where "
		SQL = SQL & "Plan.ClientID = " & Client.ClientId & " and Plan.PlanId = "
		SQL = SQL & "PlanFood.PlanId and Plan.PlanCode = PlanFood.PlanCode and "
		SQL = SQL & "Plan.ClientId = PlanFood.ClientId and Plan.PlanCode = 'H' "
		SQL = SQL & "group by Plan.PlanId, Plan.PlanCode, Plan.ClientId order by 4 "
		
		' Reopens DsHistoryList each time, so the list reflects the latest adds, edits and
		' deletes.
		DsHistoryList.Open(SQL, DB)
		
        ' The grid is bound only when it has no source yet. Later calls leave the existing binding
        ' in place.
        If GRHistoryList.DataSource Is Nothing Then GRHistoryList.DataSource = DsHistoryList.DataTable
        ' With no history rows the detail grid is unbound. Otherwise the first row becomes active.
        If DsHistoryList.EOF Then
            GRHistory.DataSource = Nothing
        Else
            GRHistoryList.ActiveRow = GRHistoryList.Rows(0)
        End If
        ' Called in both cases, so an empty list also clears the tabs, the date label and
        ' PlanHistory. The result is always True.
        GetHistoryInformation()
        Return True

	End Function
	
	Private Sub PBNutGoals_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNutGoals.Click
		Dim FmNutParams As New FmNutParams
		FmNutParams.ClientId = Client.ClientId
		FmNutParams.ShowDialog(Me)

		' The audit entry is written once the dialog closes, whatever the user did in it.
		Audit.Add(Client.ClientId, "Nutritional Goals have been added or changed for " & Client.Name)
	End Sub
	
	Private Sub PBViewDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBViewDetails.Click
		Dim FmNutDetail As New FmNutDetail

		' The detail view needs a loaded history plan, which GetHistoryInformation sets from the
		' active row.
		If PlanHistory Is Nothing Then
			MsgBox("No Diet History Plan Selected.", , Security.Title)
			Exit Sub
		End If
		
		FmNutDetail.ClientId = Client.ClientId
		FmNutDetail.PlanId = PlanHistory.PlanId
		FmNutDetail.PlanCode = PlanHistory.PlanCode
		
		' DayNum is set only in per-day mode. In plan mode it keeps the form's default.
		If RBHisDay.Checked Then FmNutDetail.DayNum = TBHistoryDays.SelectedTab.Index + 1
		FmNutDetail.ShowDialog(Me)
	End Sub

	Private Sub PBHisAddPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHisAddPlan.Click
		Dim FmAddPlan As New FmAddPlan

		FmAddPlan.ClientId = Client.ClientId
		' Code "H" marks the plan as diet history, matching the 'H' filter in
		' GetClientDietHistory. Without it the new plan would not appear in the list.
		FmAddPlan.PlanCode = "H"
		FmAddPlan.ShowDialog(Me)
        ' The audit entry and reload happen however the dialog was closed.
        Audit.Add(Client.ClientId, "Client Diet History has been added for " & Client.Name)
		GetClientDietHistory()
	End Sub

	Private Sub PBHisEditPlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHisEditPlan.Click
		Dim FmAddPlan As New FmAddPlan

		If GRHistoryList.ActiveRow Is Nothing Then
			MsgBox("A history item must be selected to edit.", , Security.Title)
			Exit Sub
		End If
		
		' The plan key comes from the grid row rather than from PlanHistory.
		FmAddPlan.PlanId = GRHistoryList.ActiveRow.Cells.Item("PlanId").Value
		FmAddPlan.PlanCode = GRHistoryList.ActiveRow.Cells.Item("PlanCode").Value
		FmAddPlan.ClientId = Client.ClientId
		FmAddPlan.ShowDialog(Me)
        Audit.Add(Client.ClientId, "Client Diet History has been changed for " & Client.Name)
		GetClientDietHistory()
	End Sub

	Private Sub PBHisDeletePlan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHisDeletePlan.Click
		Dim SQL As String

		If GRHistoryList.ActiveRow Is Nothing Then
			MsgBox("A history must be selected to delete.", , Security.Title)
			Exit Sub
		End If
		
		' Child food rows are deleted before the plan row, then the plan notes. All three match on
		' the same PlanId, PlanCode and ClientId.
		If MsgBox("Are you sure you want to delete the history?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
			'Delete the plan food items
			SQL = "Delete from PlanFood where PlanId = "
			SQL += GRHistoryList.ActiveRow.Cells.Item("PlanId").Value.ToString
			' Single quotes in PlanCode are doubled so the value stays inside its SQL string
			' literal.
			SQL += " and PlanCode = '" & Replace(Convert.ToString(GRHistoryList.ActiveRow.Cells.Item("PlanCode").Value), "'", "''")
			SQL += "' and ClientId = " & Client.ClientId.ToString
			DC.Execute(SQL)
			
			'Delete the plan
			SQL = "Delete from Plan where PlanId = "
			SQL += GRHistoryList.ActiveRow.Cells.Item("PlanId").Value.ToString
			SQL += " and PlanCode = '" & Replace(Convert.ToString(GRHistoryList.ActiveRow.Cells.Item("PlanCode").Value), "'", "''")
			SQL += "' and ClientId = " & Client.ClientId.ToString
			DC.Execute(SQL)
			DBExecute("Delete from PlanNotes where PlanId = ? and PlanCode = ? and ClientId = ?", GRHistoryList.ActiveRow.Cells.Item("PlanId").Value, GRHistoryList.ActiveRow.Cells.Item("PlanCode").Value, Client.ClientId)
			
			Audit.Add(Client.ClientId, "Client Diet History has been removed for " & Client.Name)
			' Reloading reselects the first remaining history, or clears the view if none are
			' left.
			GetClientDietHistory()
		End If
	End Sub

	''' <summary>
	''' One handler serves both buttons. The sender's Name tells print from preview, read
	''' late-bound.
	''' </summary>
	Private Sub PBHisPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHisPrint.Click, PBHisView.Click
		Dim Print As Boolean = False 'True if the user clicked print and False if print preview.
		Dim Report As New CReport

		'Determine which click it was.
		If sender.Name = "PBHisPrint" Then
			Print = True
		End If
		
		If PlanHistory Is Nothing = True Then
			MsgBox("A history must be selected in order to print or view.", , Security.Title)
			Exit Sub
		End If
		
		' Demo mode blocks only printing. Preview is still allowed.
		If Security.Demo = True And Print = True Then
            MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Example Vendor Ltd.") & " at " & GetReg("SupplierPhone", "(555)010-0100") & " to purchase " & Security.Title & ".", , Security.Title)
			Exit Sub
		End If
		
		Report.PlanIdPlan = PlanHistory.PlanId
		Report.PlanCodePlan = PlanHistory.PlanCode
		Report.Client = Client
		
		'Specify the type of report to run.
		Report.RPNutPlanSummary = True
		' The report is built from PlanHistory's plan key, with both summary and detail sections
		' turned on.
		Report.RPNutPlanDetail = True

		'Print or show the information.
		If Print = True Then
			Report.GetReport().Document.Print(True, True)
		Else
			Dim Frm As New FmReport
			Frm.RptSettings = Report
			Frm.ShowDialog(Me)
		End If
	End Sub

	Private Sub PBHelpHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelpHistory.Click
		AppHelp(Me, "Diet_History.htm", "N")
	End Sub

	'Description: 
	'Ensures that all rows are expanded in the Current Diet Plan grid. This grid has child bands but not always.
	Private Sub GRPlan_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRPlan.InitializeRow
        ' Rows without child bands are left as they are.
        If e.Row.HasChild() Then e.Row.ExpandAll()
	End Sub

	Private Sub RBPlanAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPlanAll.CheckedChanged
		' Each filter button reloads plans only when it becomes checked and a client is loaded.
		' The one being unchecked does nothing.
		If RBPlanAll.Checked = True And Client Is Nothing = False Then GetDietPlans()
	End Sub

	Private Sub RBPlanRecommended_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPlanRecommended.CheckedChanged
		If RBPlanRecommended.Checked = True And Client Is Nothing = False Then GetDietPlans()
	End Sub

	Private Sub RBPlanPrevious_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPlanPrevious.CheckedChanged
		If RBPlanPrevious.Checked = True And Client Is Nothing = False Then GetDietPlans()
	End Sub
	
	'This Sub is called when the user selects a plan in the Published Dietary Plans screen.
    Sub PopulatePlan()
        ' Tabs are cleared before the Plan check, so with no plan the tabs stay empty and GRPlan
        ' is not reloaded.
        Dim I As Short
        TBPlanDays.Tabs.Clear()
        If Plan Is Nothing Then Exit Sub

        Plan.GetGR(GRPlan, 1)
        ' Unlike the history tabs, these tab keys start at 1. Example: three days give keys "1" to
        ' "3".
        For I = 1 To Plan.Days
            TBPlanDays.Tabs.Add(I.ToString, "Day " & I.ToString)
        Next
        ' Nutrient parameters are refreshed only after the day 1 grid and tabs are in place.
        RefreshNutParams()
    End Sub
End Class
