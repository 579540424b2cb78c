' Calculates weekly calorie expenditure for up to seven activity rows from a body weight and, for
' each row, a MET value, a duration, a time unit and the number of sessions per week. Load fills
' the unit and activity combos from recordsets and, when a client is open, fills in that client's
' most recent recorded weight. Ticking a row's checkbox enables the other controls that share its
' Tag. Calculate, Print and View each call ValidScreen first, convert the weight to kilograms, and
' sum MET × 3.5 × kg / 200 × weekly minutes over the checked rows. DsMets stays open after Load
' because every calculation scans it again to find the selected activity's MET.
Option Strict Off
Option Explicit On
Friend Class FmMETCalc
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Opened in Load and never closed here. The calculate and print handlers rewind it with
	''' MoveFirst and scan by Description to read the MET of the chosen activity.
	''' </summary>
	Public DsMets As New CADORecordset
	
	''' <summary>
	''' One handler serves all seven row checkboxes. Rows are identified only by a shared Tag, so
	''' the checkbox and its row's combos and edits must carry the same Tag value for enabling to
	''' work.
	''' </summary>
	Private Sub CBActivity_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CBActivity6.CheckedChanged, CBActivity5.CheckedChanged, CBActivity4.CheckedChanged, CBActivity3.CheckedChanged, CBActivity2.CheckedChanged, CBActivity1.CheckedChanged, CBActivity0.CheckedChanged
		
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender . Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Dim Ctl As System.Windows.Forms.Control
		
		' Every other control whose Tag equals the sender's gets Enabled set to the checkbox
		' state. The sender itself is skipped by name so it never disables itself.
		For	Each Ctl In Me.Controls
			'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.tag. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If Ctl.Tag = eventSender.tag And eventSender.name <> Ctl.Name Then
				'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Ctl.Enabled = eventSender.Checked
			End If
		Next Ctl
	End Sub
	
	''' <summary>
	''' Populates the combos before the form is shown. The weight-unit and time-unit lists come from
	''' the DsScale and DsTime recordsets, and the activity list comes from a fresh query that
	''' leaves DsMets open for later lookups.
	''' </summary>
	Private Sub FmMETCalc_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DsTemp As New CADORecordset
		Dim Sql As String
		
		'Load the weight units combos
		DsScale.MoveFirst()
		Do Until DsScale.EOF
			' The combo text later has to match a DsScale Description exactly, because the
			' calculation scans DsScale for the row whose Description equals CmWeightUnits.Text.
			CmWeightUnits.Items.Add(DsScale.Fields("Description").Value)
			DsScale.MoveNext()
		Loop 
		' With the Metric registry setting "True", the second unit in DsScale order becomes the
		' default selection. Otherwise nothing is preselected.
		If GetReg("Metric", "False") = "True" Then CmWeightUnits.SelectedIndex = 1
		'Load time combos
		DsTime.MoveFirst()
		Do Until DsTime.EOF
			' Only rows with LanguageCode 0 are listed. All seven time combos get the same items
			' in the same order.
			If DsTime.Fields("LanguageCode").Value = 0 Then
				CmTimeUnits0.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits1.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits2.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits3.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits4.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits5.Items.Add(DsTime.Fields("Description").Value)
				CmTimeUnits6.Items.Add(DsTime.Fields("Description").Value)
			End If 
			DsTime.MoveNext()
		Loop 
		'Load the activities list
		Sql = "Select Description, MET from METs order by Description"
		' Ordering by Description keeps the combo items alphabetical. The seven activity combos
		' get identical lists, so any selection can be found again by scanning DsMets for its
		' Description.
		DsMets.Open(Sql, DB)
		Do Until DsMets.EOF
			CmActivity0.Items.Add(DsMets.Fields("Description").Value)
			CmActivity1.Items.Add(DsMets.Fields("Description").Value)
			CmActivity2.Items.Add(DsMets.Fields("Description").Value)
			CmActivity3.Items.Add(DsMets.Fields("Description").Value)
			CmActivity4.Items.Add(DsMets.Fields("Description").Value)
			CmActivity5.Items.Add(DsMets.Fields("Description").Value)
			CmActivity6.Items.Add(DsMets.Fields("Description").Value)
			DsMets.MoveNext()
		Loop 
		' Skipped when no client is loaded. The weight edit then starts empty, and ValidScreen
		' will demand a value.
		If Not FMain.NoClient Then
			Sql = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description from "
			Sql = Sql & "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
			Sql = Sql & "ListCode = 14 and Default = True and ClientId = " & FMain.Client.ClientId
			Sql = Sql & " order by CreateDate Desc"
			' Rows are sorted newest first, so only the first row is read below and the latest
			' recorded weight and its unit description win.
			DsTemp.Open(Sql, DB)
			If Not DsTemp.EOF Then
				EnWeight.Text = DsTemp.Fields("Value").Value
                ' Sets the unit by text, so the selection only takes hold if the stored
                ' description matches one of the combo items.
                CmWeightUnits.Text = DsTemp.Fields("Description").Value
			End If 
			DsTemp.Close()
		End If 
		'Set initial conditions
		CBActivity0.Checked = True
	End Sub
	
	''' <summary>
	''' Sums calories over the checked rows and shows the total. Each row repeats the same steps
	''' with its own controls: find the MET, normalize the time to minutes, multiply by sessions per
	''' week, then apply the MET formula.
	''' </summary>
	Private Sub PBCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCalculate.Click
		Dim Weight, TotalCals, Met, Minutes As Double
		
		If Not ValidScreen Then
			Exit Sub
		End If
		DsScale.MoveFirst()
		' Walks DsScale from the top until the Description matches the chosen unit, leaving the
		' cursor on that unit's row for the Conversion read below.
		Do Until CmWeightUnits.Text = DsScale.Fields("Description").Value
			DsScale.MoveNext()
		Loop 
		' The unit's Conversion factor is applied and 0.4535924 (kilograms per pound) gives
		' kilograms. For example, 154 with a factor of 1 gives about 69.85 kg.
		Weight = DsScale.Fields("Conversion").Value * CDbl(EnWeight.Text) * 0.4535924
		TotalCals = 0
		If CBActivity0.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity0.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			' The unit is chosen by the first letter of the time combo item: "S" divides by 60,
			' "H" multiplies by 60, and anything else is taken as minutes. For example, 2 hours
			' becomes 120 minutes.
			If UCase(CmTimeUnits0.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime0.Text) / 60
			ElseIf UCase(CmTimeUnits0.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime0.Text) * 60
			Else
				Minutes = CDbl(EnTime0.Text)
			End If
			' CShort makes the sessions per week a whole number, so the result is minutes per
			' week.
			Minutes = Minutes * CShort(EnWeek0.Text)
			' MET × 3.5 × kg / 200 is kcal per minute. With MET 8 and 70 kg that is 9.8, and 30
			' minutes three times a week (90 minutes) adds 882 kcal.
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		If CBActivity1.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity1.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits1.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime1.Text) / 60
			ElseIf UCase(CmTimeUnits1.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime1.Text) * 60
			Else
				Minutes = CDbl(EnTime1.Text)
			End If
			Minutes = Minutes * CShort(EnWeek1.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		' Rows 2 to 6 repeat row 0's steps with their own combos and edits. Only checked rows add
		' to the total.
		If CBActivity2.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity2.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits2.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime2.Text) / 60
			ElseIf UCase(CmTimeUnits2.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime2.Text) * 60
			Else
				Minutes = CDbl(EnTime2.Text)
			End If
			Minutes = Minutes * CShort(EnWeek2.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		If CBActivity3.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity3.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits3.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime3.Text) / 60
			ElseIf UCase(CmTimeUnits3.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime3.Text) * 60
			Else
				Minutes = CDbl(EnTime3.Text)
			End If
			Minutes = Minutes * CShort(EnWeek3.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		If CBActivity4.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity4.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits4.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime4.Text) / 60
			ElseIf UCase(CmTimeUnits4.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime4.Text) * 60
			Else
				Minutes = CDbl(EnTime4.Text)
			End If
			Minutes = Minutes * CShort(EnWeek4.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		If CBActivity5.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity5.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits5.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime5.Text) / 60
			ElseIf UCase(CmTimeUnits5.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime5.Text) * 60
			Else
				Minutes = CDbl(EnTime5.Text)
			End If
			Minutes = Minutes * CShort(EnWeek5.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		If CBActivity6.Checked Then
			DsMets.MoveFirst()
			Do Until CmActivity6.Text = DsMets.Fields("Description").Value
				DsMets.MoveNext()
			Loop 
			Met = DsMets.Fields("MET").Value
			If UCase(CmTimeUnits6.SelectedItem.substring(0, 1)) = "S" Then
				Minutes = CDbl(EnTime6.Text) / 60
			ElseIf UCase(CmTimeUnits6.SelectedItem.substring(0, 1)) = "H" Then
				Minutes = CDbl(EnTime6.Text) * 60
			Else
				Minutes = CDbl(EnTime6.Text)
			End If
			Minutes = Minutes * CShort(EnWeek6.Text)
			TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
		End If 
		' Math.Round to two places uses the default midpoint-to-even rounding. The displayed total
		' is per week.
		LAnswer.Text = CStr(System.Math.Round(TotalCals, 2)) & " kcals"
	End Sub
	
	''' <summary>
	''' Returns True only when the weight is numeric, a weight unit is present, and every checked
	''' row has both an activity and a time unit selected. On the first failure it shows a message,
	''' focuses the offending control and returns False.
	''' </summary>
	Function ValidScreen() As Boolean
		Dim Ctl As System.Windows.Forms.Control
		Dim TestTime As Short
		Dim CBox As System.Windows.Forms.ComboBox
		
		' Starts as False so that each early Exit Function reports failure without setting it
		' again.
		ValidScreen = False
		If Not Common.IsNumber(EnWeight.Text) Then
			MsgBox("A valid weight must be entered.", MsgBoxStyle.OkOnly, Security.Title)
			EnWeight.Focus()
			Exit Function
		End If 
		' Only checks that the text is non-empty, not that it matches a listed unit.
		If Len(CmWeightUnits.Text) = 0 Then
			MsgBox("A valid weight unit must be entered.", MsgBoxStyle.OkOnly, Security.Title)
			CmWeightUnits.Focus()
			Exit Function
		End If 
		' TestTime is set again inside the loop below to each checked row in turn, so the two
		' combos of every checked row are validated.
		If CBActivity0.Checked Then TestTime = 0
		If CBActivity1.Checked Then TestTime = 1
		If CBActivity2.Checked Then TestTime = 2
		If CBActivity3.Checked Then TestTime = 3
		If CBActivity4.Checked Then TestTime = 4
		If CBActivity5.Checked Then TestTime = 5
		If CBActivity6.Checked Then TestTime = 6
		' Scans every control on the form and keeps only those whose Tag is a number naming a
		' checked row. Within those, only the CmActivityN and CmTimeUnitsN combos are tested.
		For	Each Ctl In Me.Controls
			If Not Ctl.Tag Is Nothing Then
				' The numeric check must come first. The next line converts the Tag with CDbl,
				' and a non-numeric Tag would fail to convert.
				If Common.IsNumber(CStr(Ctl.Tag)) Then
					If RowChecked(CDbl(Ctl.Tag)) Then
						TestTime = CShort(Ctl.Tag)
						If Ctl.Name = "CmActivity" & TestTime.ToString Then
							CBox = CType(Ctl, System.Windows.Forms.ComboBox)
							' SelectedItem is Nothing when the user has typed text that is not one
							' of the listed activities, so typed free text fails here.
							If CBox.SelectedItem Is Nothing Then
								MsgBox("A valid activity must be entered.", MsgBoxStyle.OkOnly, Security.Title)
								CBox.Focus()
								Exit Function
							End If
						Else
							If Ctl.Name = "CmTimeUnits" & TestTime.ToString Then
								CBox = CType(Ctl, System.Windows.Forms.ComboBox)
								If CBox.SelectedItem Is Nothing Then
									MsgBox("A valid time unit must be entered.", MsgBoxStyle.OkOnly, Security.Title)
									CBox.Focus()
									Exit Function
								End If
							End If							
						End If
					End If
				End If
			End If
		Next Ctl
		ValidScreen = True
	End Function
	
	''' <summary>
	''' Maps a row number taken from a control's Tag to that row's checkbox state.
	''' </summary>
	Private Function RowChecked(ByVal Row As Double) As Boolean
		Select Case Row
			Case 0 : Return CBActivity0.Checked
			Case 1 : Return CBActivity1.Checked
			Case 2 : Return CBActivity2.Checked
			Case 3 : Return CBActivity3.Checked
			Case 4 : Return CBActivity4.Checked
			Case 5 : Return CBActivity5.Checked
			Case 6 : Return CBActivity6.Checked
			' Any Tag outside 0–6, including a fractional one such as 2.5, counts as an unchecked
			' row and is ignored by ValidScreen.
			Case Else : Return False
		End Select
	End Function
	
	''' <summary>
	''' Closes the form without changing any data.
	''' </summary>
	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Me.Close()
	End Sub
	
	''' <summary>
	''' Shared by the Print and View buttons. It validates and calculates like PBCalculate, but it
	''' also fills a RPMetsCalc report with one line per checked row and then either prints it or
	''' shows it in a preview dialog.
	''' </summary>
	Private Sub PBPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrint.Click, PBView.Click
		Dim Met, Minutes, Weight, TotalCals As Double
		Dim Print As Boolean
		
		' Print is True only for the PBPrint button, so the View button always takes the preview
		' path.
		If CType(eventSender, System.Windows.Forms.Control).Name = "PBPrint" Then Print = True
		' In demonstration mode printing is refused with a message that reads the supplier name
		' and phone from the registry, with built-in defaults. Viewing is still allowed.
		If Security.Demo And Print Then
			MsgBox("Reports may not be printed or exported from the Demonstration Copy. Please contact " & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " & GetReg("SupplierPhone", "(800)555-0100") & " to purchase " & Security.Title & ".", MsgBoxStyle.OkOnly, Security.Title)
		Else
			If Not ValidScreen Then
				Exit Sub
			End If
			' The report object is filled field by field below, and Run must be called after all
			' fields are set.
			Dim Rpt As New RPMetsCalc
			DsScale.MoveFirst()
			Do Until CmWeightUnits.Text = DsScale.Fields("Description").Value
				DsScale.MoveNext()
			Loop 
			Weight = DsScale.Fields("Conversion").Value * CDbl(EnWeight.Text) * 0.4535924
			' The report shows the weight as entered with its unit, not the converted kilograms.
			Rpt.Weight = EnWeight.Text & " " & CmWeightUnits.SelectedItem.ToString
			If CBActivity0.Checked Then
				' Activity_Lent counts the checked rows, but each row is written at its own fixed
				' index. With rows 0 and 3 checked, the count is 2 and the entries sit at indexes
				' 0 and 3.
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(0, 0) = CmActivity0.SelectedItem.ToString
				' Column 0 holds the activity, column 1 the duration with its unit, column 2 the
				' frequency text and column 3 the row's calories. The numeric Value properties of
				' the edits are used here instead of their Text.
				Rpt.Activity(0, 1) = EnTime0.Value.ToString & " " & CmTimeUnits0.SelectedItem.ToString
				Rpt.Activity(0, 2) = EnWeek0.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity0.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits0.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime0.Value / 60
				ElseIf UCase(CmTimeUnits0.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime0.Value * 60
				Else
					Minutes = EnTime0.Value
				End If
				Minutes = Minutes * EnWeek0.Value
                ' The row's calories are rounded for display, while the unrounded figure goes into
                ' the running total, so the report's total can differ slightly from the sum of the
                ' shown row values.
                Rpt.Activity(0, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			' Rows 1 to 6 follow row 0's steps and fill their own report rows.
			If CBActivity1.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(1, 0) = CmActivity1.SelectedItem.ToString
				Rpt.Activity(1, 1) = EnTime1.Value.ToString & " " & CmTimeUnits1.SelectedItem.ToString
				Rpt.Activity(1, 2) = EnWeek1.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity1.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits1.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime1.Value / 60
				ElseIf UCase(CmTimeUnits1.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime1.Value * 60
				Else
					Minutes = EnTime1.Value
				End If
				Minutes = Minutes * EnWeek1.Value
                Rpt.Activity(1, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			If CBActivity2.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(2, 0) = CmActivity2.SelectedItem.ToString
				Rpt.Activity(2, 1) = EnTime2.Value.ToString & " " & CmTimeUnits2.SelectedItem.ToString
				Rpt.Activity(2, 2) = EnWeek2.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity2.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits2.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime2.Value / 60
				ElseIf UCase(CmTimeUnits2.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime2.Value * 60
				Else
					Minutes = EnTime2.Value
				End If
				Minutes = Minutes * EnWeek2.Value
                Rpt.Activity(2, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			If CBActivity3.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(3, 0) = CmActivity3.SelectedItem.ToString
				Rpt.Activity(3, 1) = EnTime3.Value.ToString & " " & CmTimeUnits3.SelectedItem.ToString
				Rpt.Activity(3, 2) = EnWeek3.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity3.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits3.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime3.Value / 60
				ElseIf UCase(CmTimeUnits3.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime3.Value * 60
				Else
					Minutes = EnTime3.Value
				End If
				Minutes = Minutes * EnWeek3.Value
                Rpt.Activity(3, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			If CBActivity4.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(4, 0) = CmActivity4.SelectedItem.ToString
				Rpt.Activity(4, 1) = EnTime4.Value.ToString & " " & CmTimeUnits4.SelectedItem.ToString
				Rpt.Activity(4, 2) = EnWeek4.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity4.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits4.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime4.Value / 60
				ElseIf UCase(CmTimeUnits4.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime4.Value * 60
				Else
					Minutes = EnTime4.Value
				End If
				Minutes = Minutes * EnWeek4.Value
                Rpt.Activity(4, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			If CBActivity5.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(5, 0) = CmActivity5.SelectedItem.ToString
				Rpt.Activity(5, 1) = EnTime5.Value.ToString & " " & CmTimeUnits5.SelectedItem.ToString
				Rpt.Activity(5, 2) = EnWeek5.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity5.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits5.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime5.Value / 60
				ElseIf UCase(CmTimeUnits5.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime5.Value * 60
				Else
					Minutes = EnTime5.Value
				End If
				Minutes = Minutes * EnWeek5.Value
                Rpt.Activity(5, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			If CBActivity6.Checked Then
				Rpt.Activity_Lent = Rpt.Activity_Lent + 1
				Rpt.Activity(6, 0) = CmActivity6.SelectedItem.ToString
				Rpt.Activity(6, 1) = EnTime6.Value.ToString & " " & CmTimeUnits6.SelectedItem.ToString
				Rpt.Activity(6, 2) = EnWeek6.Value.ToString & " time(s) per week"
				DsMets.MoveFirst()
				Do Until CmActivity6.Text = DsMets.Fields("Description").Value
					DsMets.MoveNext()
				Loop 
				Met = DsMets.Fields("MET").Value
				If UCase(CmTimeUnits6.SelectedItem.substring(0, 1)) = "S" Then
					Minutes = EnTime6.Value / 60
				ElseIf UCase(CmTimeUnits6.SelectedItem.substring(0, 1)) = "H" Then
					Minutes = EnTime6.Value * 60
				Else
					Minutes = EnTime6.Value
				End If
				Minutes = Minutes * EnWeek6.Value
                Rpt.Activity(6, 3) = (System.Math.Round(Met * 3.5 * Weight / 200 * Minutes, 2)).ToString & " kCals"
				TotalCals = TotalCals + Met * 3.5 * Weight / 200 * Minutes
			End If 
			' Passes the unrounded weekly total to the report for its own formatting.
			Rpt.Answer = TotalCals
			Rpt.Run()
			' Printing sends the rendered document straight to the printer. Viewing hands the same
			' report to a modal FmReport owned by this form.
			If Print Then
				Rpt.Document.Print(True, True)
			Else
				' RptV receives the already-run report through its rpt field before ShowDialog, so
				' the preview shows exactly what was calculated above.
				Dim RptV As New FmReport
				RptV.rpt = Rpt
				RptV.ShowDialog(Me)
			End If
		End If 
	End Sub
End Class
