' Works out a client's daily calorie and macronutrient plan and shows it on the main form. The
' button and activity handlers all end in RefreshClientWeight. It reads the client row's RMR
' formula code, the last weight record and its matching scale row, and the form's height, gender,
' birth date and activity controls. It computes a resting calorie figure and scales it by
' activity, then subtracts a daily deficit taken from either a target date or a weekly rate. The
' result is floored at a rate computed at ideal weight, written to Client and the recommendation
' labels, and the target date and weekly-rate controls are updated to match. The report handler
' saves the weight, refreshes the plan, and only then prints or previews.
Option Strict Off
Option Explicit On

Partial Public Class FmMain
	Inherits System.Windows.Forms.Form
	

    ''' <summary>
    ''' Recomputes the plan from the current form and database state.
    ''' </summary>
    Private Sub PBCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        RefreshClientWeight()
    End Sub
	
    ''' <summary>
    ''' Saves the weight before the nutrient-balance dialog opens for this client, and recomputes
    ''' after the modal dialog closes so the plan reflects whatever changed there.
    ''' </summary>
    Private Sub PBNutBalance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNutBalance.Click
        Dim FmNutBalance As FmNutBalance = New FmNutBalance
		SaveClientWeight()
		FmNutBalance.ClientId = Client.ClientId
		FmNutBalance.ShowDialog(Me)
		RefreshClientWeight()
	End Sub

    ''' <summary>
    ''' Shared by the print and view buttons; the sender's Name selects the path.
    ''' </summary>
    Private Sub PBPrintWeight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrintWeight.Click, PBViewWeight.Click
        Dim ViewReport As Boolean
		Dim Index As Short
		Dim RptSettings As New CReport
		Dim FmReport As FmReport
		Dim IdealWeight As Double
		Dim Recomendation As String
		
		' ViewReport ends up True only for PBPrintWeight, and that True path sends the report
		' straight to the printer. The view button leaves it False, which opens FmReport instead.
		ViewReport = False
		
		If eventSender.Name = "PBPrintWeight" Then
			ViewReport = True
		End If
		
		' Only the printing path is blocked in the demonstration copy; previewing still works.
		If (Security.Demo And ViewReport = True) Then
			MsgBox("Reports may not be printed from the Demonstration Copy. Please contact " & GetReg("Supplier", "Example Distributor Co.") & " at " & GetReg("SupplierPhone", "(555)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		
		SaveClientWeight()
		
		' RefreshClientWeight returns False when there is no client, no weight rows, no activity
		' level, or no body-fat test on the body-fat path, so no report is built from an
		' incomplete plan.
		If RefreshClientWeight() = False Then
			MsgBox("Weight and Activity Level must be added.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		
		RptSettings.Client = Client
		RptSettings.RPNutInfo = True
		
		If ViewReport Then
			RptSettings.GetReport.Document.Print(True, True)
		Else
			FmReport = New FmReport
			FmReport.RptSettings = RptSettings
			FmReport.ShowDialog(Me)
		End If
	End Sub
	
	''' <summary>
	''' Returns True only after every recommendation label and Client's Calories, Fat, Carbs and
	''' Protein have been set; each early exit returns False with the labels left blank.
	''' </summary>
	Public Function RefreshClientWeight() As Boolean
		Dim KatchMcArdleRMR As Double
		Dim IdealWeightMetric As Double
		Dim IdealWeight As Short
		Dim Recomendation As String
		Dim TotalCalories As Double
		Dim Carbohydrate As Double
		Dim CalChoose As Double
		Dim Fat As Double
		Dim Protein As Double
		Dim YearDifference As Integer
		Dim CreateDateGoal As Date
		Dim NewTotalCalories As Integer
		Dim Difference As Double
		Dim AverageGoalWeight As Double
		Dim AverageWeight As Double
		Dim GoalWeightMetric As Double
		Dim GoalWeight As Double
		Dim NewDate As Date
		Dim CalOneWeek As Double
		Dim calOneWeek2 As Double
		Dim DailyUserCalories As Double
		Dim activityLevel As Double
		Dim WeeklyWeightChange As Double
		Dim IdealWeightText As Object
		Dim CalCheck As Double
		Dim ClientHeight As Double

		
		TotalCalories = 0
		Carbohydrate = 0
		activityLevel = 1
		
		' Cleared first so a failed calculation never leaves an earlier client's figures on
		' screen.
		LRecom0.Text = ""
		LRecom1.Text = ""
		LRecom2.Text = ""
		LRecom3.Text = ""
		LRecom4.Text = ""
		LRecom5.Text = ""
		
		RefreshClientWeight = False
		
		If Me.Client Is Nothing Then
			Exit Function
		End If
		
		Dim SQL As String
		SQL = "Select RMR, RMRCalories, ActivityLevelCode, NoIdealWeight from Client where ClientId = "
		SQL = SQL & Client.ClientId.ToString
		Dim ActivityLevelCode As String
		
		Dim DsRMR As New CADORecordset

		DsRMR.Open(SQL, DB)
		
		' The NoIdealWeight flag is synced to Client and the checkbox before any early exit, so it
		' updates even when no weight has been entered.
		If DsRMR.Fields("NoIdealWeight").value Then
			Client.NoIdealWeight = True
			Me.CBNoIdealWeight.Checked = True
		Else
			Client.NoIdealWeight = False
			Me.CBNoIdealWeight.Checked = False
		End If
		
		If DsClientWeight.RecordCount = 0 Then
			DsRMR.Close()
			Exit Function
		End If
		
		' Make sure the user has put the activity
		' level and weight in the database at least once
		If IsDBNull(DsRMR.Fields("ActivityLevelCode").value) Then
			' A client with no ActivityLevelCode stops here; RBActivity_CheckedChanged is what
			' writes this column.
			DsRMR.Close()
			Exit Function
        ElseIf DsRMR.Fields("ActivityLevelCode").value.ToString.Trim.Length = 0 Then
			DsRMR.Close()
			Exit Function
		End If
		
		' The local ActivityLevelCode holds the RMR formula code here, not the activity column. An
		' empty code falls back to "M", and "C" takes the stored RMRCalories as the resting
		' figure.
		If IsDBNull(DsRMR.Fields("RMR").value) OrElse DsRMR.Fields("RMR").value.ToString.Trim.Length = 0 Then
			ActivityLevelCode = "M"
        ElseIf DsRMR.Fields("RMR").value = "C" Then
			ActivityLevelCode = "C"
			TotalCalories = DsRMR.Fields("RMRCalories").value
		Else
			ActivityLevelCode = DsRMR.Fields("RMR").value
		End If
		
		DsRMR.Close()
		' Uses the last record of DsClientWeight, then scans DsScale for the row whose Description
		' equals that record's unit; a matching row must exist for the loop to stop.
		DsClientWeight.MoveLast()
		DsScale.MoveFirst()
		
		'UPGRADE_WARNING: Couldn't resolve default property of object DsScale.Fields(Description). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object DsClientWeight.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object DsClientWeight.Fields(Description). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Do Until DsScale.Fields("Description").Value = DsClientWeight.Fields("Description").value
			DsScale.MoveNext()
		Loop 
		
		'UPGRADE_WARNING: Couldn't resolve default property of object DsClientWeight.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object DsScale.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		AverageWeight = CDbl(DsClientWeight.Fields("Value").value) * IIf(DsScale.Fields("Conversion").Value = 1, 0.4535924, 1)
		' AverageWeight is in kilograms when the scale's Conversion is 1 (200 × 0.4535924 =
		' 90.72), otherwise the value as stored. AverageGoalWeight and GoalWeight are multiplied
		' by Conversion, so with 1 they stay in the entered unit (200).
		AverageGoalWeight = CDbl(DsClientWeight.Fields("Value").value) * DsScale.Fields("Conversion").Value
		
		If IsDBNull(DsClientWeight.Fields("Goal").value) = True Then
			' A missing goal counts as 0, so the weight difference used below becomes the whole
			' current weight.
			GoalWeightMetric = 0
			GoalWeight = 0
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object DsScale.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object DsClientWeight.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			GoalWeightMetric = CDbl(DsClientWeight.Fields("Goal").value) * IIf(DsScale.Fields("Conversion").Value = 1, 0.4535924, 1)
			'UPGRADE_WARNING: Couldn't resolve default property of object DsScale.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object DsClientWeight.Fields(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			GoalWeight = CDbl(DsClientWeight.Fields("Goal").value) * DsScale.Fields("Conversion").Value
		End If
		
		YearDifference = Age(CMClientDOB.Value)
		
		' The ideal weight comes back as a Short in pounds and is converted to kilograms for the
		' floor formulas.
		IdealWeight = GetIdealWeight(CDbl(EnClientHeight.Text), CmClientHeight.SelectedItem, CmClientGender.SelectedItem)
		
		' Multiply the ideal Weight by 0.4535924 to convert the weight to kilograms.
		IdealWeightMetric = IdealWeight * 0.4535924
		
		' Zero means no custom figure was stored. A "C" client whose RMRCalories is 0 also lands
		' here and, matching neither "B" nor "M", takes the body-fat path.
		If TotalCalories = 0 Then
			' Use the Formula to get the total number of calories
			DsMeasure.MoveFirst()
			Do Until DsMeasure.Fields("Description").Value = CmClientHeight.SelectedItem
				DsMeasure.MoveNext()
			Loop 
			
			' Height index 0 is used unchanged; any other unit is multiplied by 2.54, e.g. 70
			' becomes 177.8.
			ClientHeight = CDbl(EnClientHeight.Text) * IIf(CmClientHeight.SelectedIndex = 0, 1, 2.54)

			
			If ActivityLevelCode = "B" Then
				If Client.Gender = "M" Then
					' Each "B" or "M" formula is evaluated twice: once at current weight for
					' TotalCalories, and once at ideal weight for the floor KatchMcArdleRMR.
					TotalCalories = 66 + 13.75 * AverageWeight + 5 * ClientHeight - 6.76 * YearDifference
					KatchMcArdleRMR = 66 + 13.75 * IdealWeightMetric + 5 * ClientHeight - 6.76 * YearDifference
				Else
					TotalCalories = 655 + 9.56 * AverageWeight + 1.85 * ClientHeight - 4.68 * YearDifference
					KatchMcArdleRMR = 655 + 9.56 * IdealWeightMetric + 1.85 * ClientHeight - 4.68 * YearDifference
				End If
			ElseIf ActivityLevelCode = "M" Then
				If Client.Gender = "M" Then
					' Example: 90.72 kg, 177.8 cm, age 40 gives 5 + 907.2 + 1111.25 − 200 =
					' 1823.45.
					TotalCalories = 5 + 10 * AverageWeight + 6.25 * ClientHeight - (5 * YearDifference)
					KatchMcArdleRMR = 5 + 10 * IdealWeightMetric + 6.25 * ClientHeight - (5 * YearDifference)
				Else
					TotalCalories = -161 + 10 * AverageWeight + 6.25 * ClientHeight - (5 * YearDifference)
					KatchMcArdleRMR = -161 + 10 * IdealWeightMetric + 6.25 * ClientHeight - (5 * YearDifference)
				End If
			Else
				
				' Sorted newest first, so the first row read is the latest body-fat test.
				SQL = "Select ClientTests.CreateDate, Value from Tests, ClientTests where Tests.TestId = ClientTests.TestId and "
				SQL = SQL & "Tests.TestCode = ClientTests.TestCode and SubDescription = 'Body Fat' and ClientId = "
				SQL = SQL & Client.ClientId.ToString & " order by ClientTests.CreateDate Desc "
				
				DsRMR.Open(SQL, DB)
				
				If DsRMR.EOF Then
					LRecom5.Text = "Unable to calculate caloric requirements because the Katch-McArdle RMR equation requires a Body Fat test. Please go to the Test tab and perform a Body Fat test."
					DsRMR.Close()
					Exit Function
				End If
				
				
				' Lean mass times 21.6 plus 370. Example: 20% fat at 90.72 kg gives 72.576 × 21.6
				' + 370 = 1937.64.
				TotalCalories = 370 + (21.6 * ((1 - (DsRMR.Fields("Value").value * 0.01)) * AverageWeight))
				DsRMR.Close()
			End If
		End If
		
		' KatchMcArdleRMR is still 0 on the custom-calorie and body-fat paths, so the Mifflin-St
		' Jeor form at ideal weight serves as the floor. ClientHeight is set here from the height
		' field, since the custom-calorie path skips it.
		If KatchMcArdleRMR = 0 Then
			ClientHeight = CDbl(EnClientHeight.Text) * IIf(CmClientHeight.SelectedIndex = 0, 1, 2.54)
			If Client.Gender = "M" Then
				KatchMcArdleRMR = 5 + 10 * IdealWeightMetric + 6.25 * ClientHeight - (5 * YearDifference)
			Else
				KatchMcArdleRMR = -161 + 10 * IdealWeightMetric + 6.25 * ClientHeight - (5 * YearDifference)
			End If
		End If
		
		' Men's multipliers are 1.3/1.6/1.7/2.1 and women's 1.3/1.5/1.6/1.9, chosen by
		' Client.Gender; any gender other than "M" gets the second set.
		If RBActivityVeryLight.Checked Or RBActivityLight.Checked Or RBActivityModerate.Checked Or RBActivityHeavy.Checked Then
			If Client.Gender = "M" Then
				If RBActivityVeryLight.Checked = True Then
					activityLevel = 1.3
				ElseIf RBActivityLight.Checked Then 
					activityLevel = 1.6
				ElseIf RBActivityModerate.Checked Then 
					activityLevel = 1.7
				Else
					activityLevel = 2.1
				End If
			Else
				If RBActivityVeryLight.Checked = True Then
					activityLevel = 1.3
				ElseIf RBActivityLight.Checked Then 
					activityLevel = 1.5
				ElseIf RBActivityModerate.Checked = True Then 
					activityLevel = 1.6
				Else
					activityLevel = 1.9
				End If
			End If
		Else
			' With none of the four buttons checked, the multiplier comes from GetCustomActivity.
			activityLevel = GetCustomActivity
		End If
		
		' total Calorie requirements
		DailyUserCalories = Math.Round(TotalCalories * activityLevel, 0)
		' Example: 1823.45 × 1.6 rounds to 2918. NewTotalCalories keeps this pre-deficit figure
		' for the floor check further down.
		NewTotalCalories = DailyUserCalories
		
		CreateDateGoal = CDate(DsClientWeight.Fields("CreateDate").value)
		' At 2 units a week the goal takes (current − goal) / 2 × 7 days, e.g. 20 gives 70 days
		' after the weigh-in. Times 1000, the same expression feeds the clamp below.
		CreateDateGoal = CreateDateGoal.AddDays(Math.Abs(((AverageGoalWeight - GoalWeight) / 2 * 7)))
		
		' Convert to kilos and grams if metric.
		WeeklyWeightChange = RoundUp(((AverageGoalWeight - GoalWeight) / 2 * 7) * 1000)
		
		' A half a kilo to 2 kilos a week
		If WeeklyWeightChange > 1000 Then
			' The deficit is clamped to ±1000 calories a day, which is 2 units a week at 3500 per
			' unit; a 20-unit gap (70000) clamps to 1000.
			Difference = 1000
		ElseIf WeeklyWeightChange < -1000 Then 
			Difference = -1000
		Else
			Difference = WeeklyWeightChange
		End If
		
		' 12/1/2099 serves as the "no target date" marker, which the floor check below compares
		' against.
		NewDate = IIf(IsDBNull(EnTargetWeightDate.Value), CDate("12/1/2099"), EnTargetWeightDate.Value)
		
		' NoInfo stays True while the controls are being rewritten and is reset only on success.
		NoInfo = True
		If RBLoseDate.Checked Then
			If IsDate(EnTargetWeightDate.Value) Then
				' A target earlier than the 2-a-week date is moved out to that date, and the full
				' clamped deficit is used.
				If CreateDateGoal.Date > EnTargetWeightDate.Value Then
					If (TBMain.SelectedTab.Index = 4) And EnTargetWeightDate.Value <> CDate("1/1/1900") Then
						MsgBox("It is not safe to lose the weight by the Target Date specified. The target date has been updated to reflect the soonest possible date.", MsgBoxStyle.OkOnly, Security.Title)
					End If
					NewDate = CDate("12/1/2099")
					EnTargetWeightDate.Value = CreateDateGoal
					
					DailyUserCalories = DailyUserCalories - Difference
				ElseIf CreateDateGoal = EnTargetWeightDate.Value Then 
					DailyUserCalories = DailyUserCalories - Difference
				Else
					WeeklyWeightChange = RoundUp(((AverageGoalWeight - GoalWeight) / 2 * 7) * 1000)
					' For a later target the deficit is spread over the days between weigh-in and
					' target: 70000 over 100 days gives 700 calories a day.
					Difference = Int(WeeklyWeightChange / DateDiff(DateInterval.Day, CDate(DsClientWeight.Fields("CreateDate").value), CDate(EnTargetWeightDate.Value)))
					
                    DailyUserCalories = DailyUserCalories - Difference
				End If
			Else
				' Without a valid target date, the date is set to the 2-a-week date and a fixed
				' 1000 is subtracted.
				NewDate = CDate("12/1/2099")
				EnTargetWeightDate.Value = CreateDateGoal
				
                DailyUserCalories = DailyUserCalories - 1000
			End If
		Else
            ' EnTargetWeight is the weekly rate: 500 calories a day per pound a week, e.g. 1.5
            ' gives 750. A metric kilogram is first scaled by 2.20462262.
            If GetReg("Metric", "False") = "True" Then
                Difference = (EnTargetWeight.Value * 500) * 2.20462262
            Else
                Difference = (EnTargetWeight.Value * 500)
            End If
			
			DailyUserCalories = DailyUserCalories - Difference
			
			If Difference = 0 Then
				WeeklyWeightChange = 0
			Else
				' Here WeeklyWeightChange holds days to goal: 20 × 3500 / 750 ≈ 93.3 before
				' RoundUp. A zero rate gives 0 days, so the target date becomes the weigh-in date.
				WeeklyWeightChange = RoundUp(((AverageGoalWeight - GoalWeight) / 2 * 7) * 1000 / Difference)
			End If
			
			CreateDateGoal = CDate(DsClientWeight.Fields("CreateDate").value)
			CreateDateGoal = CreateDateGoal.AddDays(Math.Abs(WeeklyWeightChange))
			
			EnTargetWeightDate.Value = CreateDateGoal
		End If
		
		' The plan may not drop below the ideal-weight resting rate. Difference becomes the
		' largest allowed deficit, and the days to goal are recomputed from it, e.g. 2918 − 2000 =
		' 918 gives about 76 days for a 20-unit gap.
		If DailyUserCalories < KatchMcArdleRMR Then
			Difference = NewTotalCalories - KatchMcArdleRMR
			WeeklyWeightChange = RoundUp(((AverageGoalWeight - GoalWeight) / 2 * 7) * 1000 / Difference)
			
			CreateDateGoal = CDate(DsClientWeight.Fields("CreateDate").value)
			CreateDateGoal = CreateDateGoal.AddDays(WeeklyWeightChange)
			
			' A user target earlier than the floor allows is pushed later. A target left at the
			' 2099 marker is also replaced, but only with a warning when on tab 4 and losing by
			' date.
			If NewDate < CreateDateGoal Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TBMain.SelectedTab. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If TBMain.SelectedTab.Index = 4 And RBLoseDate.Checked = True Then
					MsgBox("It is not safe to lose the weight by the Target Date specified. The target date has been updated to reflect the soonest possible date.", MsgBoxStyle.OkOnly, Security.Title)
				End If
				EnTargetWeightDate.Value = CreateDateGoal
			ElseIf NewDate = CDate("12/1/2099") Then 
				EnTargetWeightDate.Value = CreateDateGoal
			End If
			
			' Only give this warning on the target tab.
			'UPGRADE_WARNING: Couldn't resolve default property of object TBMain.SelectedTab. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            If TBMain.SelectedTab.Index = 4 Then
                MsgBox("The maximum of 2 lbs per week can not be achieved because of this clients minimal calorie requirements.", MsgBoxStyle.OkOnly, Security.Title)
            End If
			
			' The floor wins over any deficit chosen above.
			DailyUserCalories = KatchMcArdleRMR
		End If
		' Stored macro percentages are whole numbers; 0 means use the registry default (25 fat, 55
		' carbs, 20 protein).
		SQL = "Select Fat, Protein, Carbohydrates from Client where ClientId = " & Client.ClientId
		DsRMR.Open(SQL, DB)
		
		' Calorie Recomendation
		DailyUserCalories = Math.Round(DailyUserCalories, 0)
		CalCheck = Math.Round(DailyUserCalories, 0)
		LRecom0.Text = DailyUserCalories & " Calories"
		Client.Calories = DailyUserCalories
		
		' Fat Recommendation
		If DsRMR.Fields("Fat").Value = 0 Then
			CalChoose = 0.01 * GetReg("Fat", "25")
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object DsClient.Fields(Fat).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			CalChoose = DsRMR.Fields("Fat").Value * 0.01
		End If
		' Fat has 9 calories per gram, while carbs and protein have 4. Example at 2000 calories:
		' fat 2000 / 9 × 0.25 ≈ 56 g, carbs 275 g, protein 100 g.
		Client.Fat = Math.Round(Math.Round(DailyUserCalories / 9 * CalChoose, 0))
		LRecom1.Text = Client.Fat.ToString & " grams"
		
		' Carb Recomendation
		If DsRMR.Fields("Carbohydrates").Value = 0 Then
			CalChoose = 0.01 * GetReg("Carbs", "55")
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object DsClient.Fields(Carbohydrates).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			CalChoose = DsRMR.Fields("Carbohydrates").Value * 0.01
		End If
		Client.Carbs = Math.Round(Math.Round(DailyUserCalories / 4 * CalChoose, 0))
		LRecom2.Text = Client.Carbs.ToString & " grams"
		
		' Protein Recommendation
		If DsRMR.Fields("Protein").Value = 0 Then
			CalChoose = 0.01 * GetReg("Protein", "20")
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object DsClient.Fields(Protein).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			CalChoose = DsRMR.Fields("Protein").Value * 0.01
		End If
		Client.Protein = Math.Round(Math.Round(DailyUserCalories / 4 * CalChoose, 0))
		LRecom3.Text = Client.Protein.ToString & " grams"
		
		' A positive Difference is a daily deficit (loss); a negative one means gain.
		If (Difference < 0) Then
			LClientLose.Text = "On this plan the Client will gain:"
		Else
			LClientLose.Text = "On this plan the Client will lose:"
		End If
		
		If GetReg("Metric", "False") = "True" Then
			' Weekly change is Difference × 7 / 3500 pounds: 1000 gives 2 lbs, or 0.91 kilos after
			' × 0.453592.
			LRecom4.Text = CStr(Math.Abs(Math.Round((Difference * 7 / 3500) * 0.453592, 2))) & " kilos a week."
            ' The metric summary uses the kilogram weights, while the other branch uses the
            ' Conversion-scaled ones.
            LRecom5.Text = "All calculations are based on a current weight of " & CStr(Math.Round(AverageWeight, 1)) & " kilos, a target of " & CStr(Math.Round(GoalWeightMetric, 1)) & " kilos, and a target date of " & Format(EnTargetWeightDate.Text, "short date") & "."
			If DailyUserCalories >= CalCheck Then
				CalOneWeek = Math.Round((Difference * 7 / 3500) * 0.453592, 2)
			End If
		Else
			LRecom4.Text = CStr(Math.Abs(Math.Round((Difference * 7 / 3500), 2))) & " lbs a week."
            LRecom5.Text = "All calculations are based on a current weight of " & CStr(Math.Round(AverageGoalWeight, 1)) & " lbs, a target of " & CStr(Math.Round(GoalWeight, 1)) & " lbs, and a target date of " & Format(EnTargetWeightDate.Text, "short date") & "."
			If DailyUserCalories >= CalCheck Then
				CalOneWeek = Math.Round((Difference * 7 / 3500), 2)
			End If
		End If
		
		' Recomends 2 pounds at a time.
		If CalOneWeek > 2 Then CalOneWeek = 2
		' The weekly rate is clamped to ±2 and written back to EnTargetWeight, which the rate
		' branch reads on the next refresh.
		If CalOneWeek < -2 Then CalOneWeek = -2
		EnTargetWeight.Value = CalOneWeek
		
		DsRMR.Close()
		
		NoInfo = False
		RefreshClientWeight = True
	End Function
	
	' activity level
    Private Sub RBActivity_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RBActivityLight.CheckedChanged, RBActivityVeryLight.CheckedChanged, RBActivityModerate.CheckedChanged, RBActivityHeavy.CheckedChanged
        Dim SQL As String

		' CheckedChanged also fires for the button being unchecked, so only the newly checked one
		' writes its code (I, S, M or A) and recalculates. The multiplier itself is read from the
		' buttons, not from this code.
		If eventSender.Checked Then
			SQL = "Update Client Set ActivityLevelCode = '"
			If eventSender.Name = "RBActivityVeryLight" Then
				SQL = SQL & "I"
			ElseIf eventSender.Name = "RBActivityLight" Then 
				SQL = SQL & "S"
			ElseIf eventSender.Name = "RBActivityModerate" Then 
				SQL = SQL & "M"
			Else
				SQL = SQL & "A"
			End If
			SQL = SQL & "' where ClientId = " & Client.ClientId.ToString
			DC.Execute(SQL)
			
			' update everything
			RefreshClientWeight()
		End If
	End Sub
End Class
