Option Strict Off
Option Explicit On

''' <summary>
''' Six-step wizard that collects a new test's name, description and units, calculator, help text,
''' result direction and category, then inserts it into Tests. The controls L0, L1, L2, EnText and
''' CMCombo are shared by every step and are relabelled and repositioned for each one.
''' </summary>
Friend Class FmTestWiz
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Current wizard step, 0 to 5. Next raises it only after ValidateTest passes, and Back lowers
	''' it. Back is hidden on step 0, so the value cannot go below zero.
	''' </summary>
	Dim Screen As Short
	Dim TestName As String
	Dim TestDescription As String
	''' <summary>
	''' A value of -1 means no unit has been chosen yet. Step 1 writes this value back into the
	''' combo, so on the first visit no unit is selected.
	''' </summary>
	Dim DescriptionIdx As Short
	''' <summary>
	''' Index into the calculator combo. Index 0 is the "&lt;None&gt;" entry that
	''' PopulateCalculators adds first, so calculator records start at index 1.
	''' </summary>
	Dim CalcIdx As Short
	Dim HelpText As String
	''' <summary>
	''' Index 0 means "Increase" and 1 means "Decrease", matching the fixed order of the items on
	''' step 4. SaveTest stores TestDirectionUp as True only when this is 0.
	''' </summary>
	Dim DirectionIdx As Short
	''' <summary>
	''' Holds the chosen category's text, not its id. SaveTest finds the id by matching this text
	''' against DsCategories.
	''' </summary>
	Dim CategoryDesc As String
	''' <summary>
	''' Opened once in Load and closed in FormClosed. It is shared by PopulateCategories on step 5
	''' and by the id lookup in SaveTest.
	''' </summary>
	Dim DsCategories As New CADORecordset

    Public Sub New()
        MyBase.New()

        Screen = 0
        TestName = ""
        TestDescription = ""
        DescriptionIdx = -1
        CalcIdx = 0
        HelpText = ""
        DirectionIdx = 0
        CategoryDesc = ""

        InitializeComponent()

    End Sub

    Private Sub FmTestWiz_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Sql As String

        ' Module 0 categories are always listed, and each permission adds an OR clause. With both
        ' flags set the filter becomes "[Module] = 0 or [Module] = 20 or [Module] = 17".
        Sql = "Select CategoryId, Description from TestCategories where [Module] = 0 "
        If Security.IsFunctional Then
            Sql = Sql & "or [Module] = 20 "
        End If
        If Security.IsNutrition Then
            Sql = Sql & "or [Module] = 17 "
        End If

        DsCategories.Open(Sql, DB)

        UpdateScreen()

    End Sub

	''' <summary>
	''' Back does not validate, so text typed on the current step is lost. The fields change only
	''' when ValidateTest runs on Next.
	''' </summary>
	Private Sub PBBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBBack.Click
		Screen = Screen - 1
		UpdateScreen()
	End Sub

	Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
	End Sub

	Private Sub FmTestWiz_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		DsCategories.Close()
	End Sub
	
	''' <summary>
	''' Lays out the shared controls for the current step. Each label is measured so that the next
	''' control sits 5 pixels to its right. Values kept in the fields are put back into the
	''' controls, so moving Back and Next keeps earlier answers. It always returns True.
	''' </summary>
	Function UpdateScreen() As Boolean
		Dim g As System.Drawing.Graphics
		Dim s As System.Drawing.SizeF
		
		Select Case Screen
			Case 0
				L0.Text = "Enter the name for the Test:"
				
				L1.Text = "Test Name:"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				' The label width is set to the measured text width plus 2. The input control's
				' Left is then placed just past this width.
				L1.Width = s.Width + 2
				L1.Left = 25
				
				EnText.Visible = True
				EnText.Text = TestName
				EnText.Left = L1.Left + L1.Width + 5
				' The text box stretches to the form's right edge, leaving a 25-pixel margin.
				EnText.Width = Me.Width - EnText.Left - 25
				
				L2.Visible = False
				
				CMCombo.Visible = False
				
				PBBack.Visible = False
			Case 1
				L0.Text = "When creating a test, it is necessary to have a description of the tested item and a final value for the result of the test. Enter the description and the appropriate units. For example, a girth test may have Biceps Girth as the description and inches as the units of the result. When the test is administered, the trainer will enter the result of the biceps girth in inches."
				
				L1.Text = "Description:"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				L1.Width = s.Width + 2
				L1.Left = 25
				
				EnText.Visible = True
				EnText.Text = TestDescription
				EnText.Left = L1.Left + L1.Width + 5
				EnText.Width = 200
				
				L2.Visible = True
				L2.Text = "Units:"
				g = L2.CreateGraphics
				s = g.MeasureString(L2.Text, L2.Font)
				g.Dispose()
				L2.Width = s.Width + 2
				L2.Left = EnText.Left + EnText.Width + 5
				
				CMCombo.Visible = True
				CMCombo.Left = L2.Left + L2.Width + 5
				CMCombo.Width = Me.Width - CMCombo.Left - 25
				PopulateUnits()
				' This runs after PopulateUnits so that the restored index refers to the freshly
				' filled list.
				CMCombo.SelectedIndex = DescriptionIdx
				
				
				PBBack.Visible = True
			Case 2
				L0.Text = "If a calculation is needed to determine the final result of a test, a calculator may help to arrive at the final result. If desired, choose the appropriate calculator for the test. For example, a body fat caliper skin fold test may use the Body Fat Caliper Calculator to enter the client's skin fold measurements to provide the end result of percentage of body fat. Not all tests may use or need a calculator."
				
				L1.Text = "Use Calculator:"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				L1.Width = s.Width + 2
				L1.Left = 75
				
				CMCombo.Visible = True
				CMCombo.Left = L1.Left + L1.Width + 5
				CMCombo.Width = Me.Width - CMCombo.Left - 75
				PopulateCalculators()
				' PopulateCalculators selects "<None>", and this line replaces that with the
				' earlier choice.
				CMCombo.SelectedIndex = CalcIdx
				
				' The box is hidden on this step, but its height is reset to one line. Step 3
				' makes it three lines tall, so this restores it when Back returns to steps 1 and
				' 0.
				EnText.Height = s.Height + 5
				EnText.Visible = False
				
				L2.Visible = False
				
			Case 3
				L0.Text = "The Help Text field may be used as a reference by the trainer when administering a test. To use this feature, describe the correct method of administering the test. For example, a girth test may provide instructions on how and where to measure the girth."
				
				L1.Text = "Help Text:"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				L1.Width = s.Width + 2
				L1.Left = 25
				
				EnText.Visible = True
				EnText.Left = L1.Width + L1.Left + 5
				EnText.Width = Me.Width - EnText.Left - 25
				' Makes room for about three lines of help text, measured with the label's font.
				EnText.Height = s.Height * 3
				EnText.Text = HelpText
				
				L2.Visible = False
				
				CMCombo.Visible = False
				' Steps 3 and 4 put back the "next" image because step 5 swaps in "done". Going
				' Back from step 5 passes through them.
				PBNext.Image = My.Resources.next_A
			Case 4
				L0.Text = ""
				L1.Text = "Most people perfoming this test will wish to"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				L1.Width = s.Width + 2
				L1.Left = 25
				
				CMCombo.Visible = True
				CMCombo.Items.Clear()
				CMCombo.Items.Add("Increase")
				CMCombo.Items.Add("Decrease")
				CMCombo.SelectedIndex = DirectionIdx
				CMCombo.Left = L1.Left + L1.Width + 5
				CMCombo.Width = 100
				
				L2.Visible = True
				L2.Text = "their test results."
				g = L2.CreateGraphics
				s = g.MeasureString(L2.Text, L2.Font)
				g.Dispose()
				L2.Width = s.Width + 2
				L2.Left = CMCombo.Left + CMCombo.Width + 5
				
				EnText.Visible = False
				
				PBNext.Image = My.Resources.next_A
			Case 5
				L0.Text = ""
				L1.Text = "Select a category for this test:"
				g = L1.CreateGraphics
				s = g.MeasureString(L1.Text, L1.Font)
				g.Dispose()
				L1.Width = s.Width + 2
				L1.Left = 25
				
				CMCombo.Visible = True
				' PopulateCategories selects the first entry, so step 5 always starts with a
				' category chosen when any exist.
				PopulateCategories()
				CMCombo.Left = L1.Left + L1.Width + 5
				CMCombo.Width = 100
				
				L2.Visible = False
				EnText.Visible = False
				
				PBNext.Image = My.Resources.done_A
				
		End Select
		UpdateScreen = True
	End Function

	''' <summary>
	''' ValidateTest copies the current step's input into the fields. Only on step 5 does a
	''' successful validation save the test and close the form.
	''' </summary>
	Private Sub PBNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNext.Click
		
		If ValidateTest Then
			If Screen = 5 Then
				SaveTest()
				Me.Close()
			Else
				Screen = Screen + 1
				UpdateScreen()
			End If
		End If
		
	End Sub
	
	Function ValidateTest() As Boolean
		Dim Validated As Boolean
		
		Validated = False
		
		If EnText.Visible = True Then
			' The cleaned text is written back into the box, so the saved value matches what the
			' user sees.
			EnText.Text = DeQuote(Trim(EnText.Text), False)
		End If
		
		Select Case Screen
			Case 0
				If EnText.Text.Length < 1 Then
					MsgBox("A Name must given to the new Test.", vbOKOnly, Security.Title)
					' Exiting here leaves the result False, so Next stays on the current step.
					Exit Function
				End If
				TestName = EnText.Text
			Case 1
				If EnText.Text.Length < 1 Then
					MsgBox("A Description must given for the new Test.", vbOKOnly, Security.Title)
					Exit Function
				End If
				TestDescription = EnText.Text
				
				If CMCombo.SelectedIndex = -1 Then
					MsgBox("Description Units must given for the new Test.", vbOKOnly, Security.Title)
					Exit Function
				End If
				
				DescriptionIdx = CMCombo.SelectedIndex
			Case 2
				' Steps 2, 4 and 5 use combos that were given a selection when they were filled,
				' so their values are taken without checks.
				CalcIdx = CMCombo.SelectedIndex
			Case 3
				If EnText.Text.Length < 1 Then
					MsgBox("Help Text must given to the new Test.", vbOKOnly, Security.Title)
					Exit Function
				End If
				HelpText = EnText.Text
			Case 4
				DirectionIdx = CMCombo.SelectedIndex
				
			Case 5
				CategoryDesc = CMCombo.SelectedItem
		End Select
		Validated = True
		
		ValidateTest = Validated
		
	End Function
	
	Function SaveTest() As Boolean
		Dim Test As New CADORecordset
		Dim SQL As String
		Dim TestId As Short
		Dim idx As Short
		
		' The TestCode is "E" when the Master registry value is "True" and "U" otherwise. The new
		' id is the largest id for that code plus one. For example, a maximum of 41 gives 42, and
		' 1 is used when no row has that code.
		SQL = "Select Max(TestId) from Tests where TestCode = '" & IIf(GetReg("Master", "False") = "True", "E", "U") & "'"
		Test.Open(SQL, DB)
		If IsDBNull(Test.Fields(0).Value) Then
			TestId = 1
		Else
			TestId = Test.Fields(0).Value + 1
		End If
		Test.Close()
		
		SQL = "Insert into Tests (TestId, TestCode, Deleted, Description, HelpText, "
		SQL = SQL & "CalculatorId, SubDescription, UnitId, CreateDate, TestDirectionUp, Source, [Module], CategoryId"
		SQL = SQL & ") Values (" & TestId & ", '" & IIf(GetReg("Master", "False") = "True", "E", "U") & "', 0, '"
		SQL = SQL & Trim(TestName) & "', '" & Trim(HelpText) & "', "
		' CalculatorId 0 stands for no calculator. Otherwise the walk takes CalcIdx - 1 steps
		' because of the "<None>" entry. For example, CalcIdx 3 makes two MoveNext calls and lands
		' on the third record.
		If CalcIdx = 0 Then
			SQL = SQL & "0, '"
		Else
			DsCalculators.MoveFirst()
			idx = 0
			Do Until idx = CalcIdx - 1
				DsCalculators.MoveNext()
				idx = idx + 1
			Loop
			SQL = SQL & DsCalculators.Fields("CalcId").Value & ", '"
		End If
		
		SQL = SQL & Trim(TestDescription) & "', "
		
		If DescriptionIdx = -1 Then
			SQL = SQL & "0, #"
		Else
			' The units combo has no placeholder, so DescriptionIdx steps reach the matching
			' record directly.
			DsUnits.MoveFirst()
			idx = 0
			Do Until idx = DescriptionIdx
				DsUnits.MoveNext()
				idx = idx + 1
			Loop
			SQL = SQL & DsUnits.Fields("Code").Value & ", #"
		End If
		
		' CreateDate is written as a #-delimited literal. Source is always empty and Module is
		' always 0.
		SQL = SQL & Format(Now(), "MM\/dd\/yyyy HH:mm:ss") & "#, " & IIf(DirectionIdx = 0, True, False) & ", '', 0, "
		
		DsCategories.MoveFirst()
		' The category is found by its description text. The first record whose text matches
		' supplies the CategoryId.
		Do Until DsCategories.Fields("Description").value = Me.CategoryDesc
			DsCategories.MoveNext()
		Loop
		
		SQL = SQL & DsCategories.Fields("CategoryId").value.ToString & ")"
		
		
		DC.Execute(SQL)
		
		SaveTest = True
		
	End Function
	
	''' <summary>
	''' Adds "&lt;None&gt;" and then one item per calculator record in recordset order. Combo index
	''' n therefore corresponds to record n - 1.
	''' </summary>
	Function PopulateCalculators() As Boolean
		
		CMCombo.Items.Clear()
		
		CMCombo.Items.Add("<None>")
		DsCalculators.MoveFirst()
		Do Until DsCalculators.EOF
			CMCombo.Items.Add(DsCalculators.Fields("CalcName").Value)
			DsCalculators.MoveNext()
		Loop 
		CMCombo.SelectedIndex = 0
		
		PopulateCalculators = True
	End Function
	
	Function PopulateCategories() As Boolean
		
		CMCombo.Items.Clear()
		
		
		DsCategories.MoveFirst()
		Do Until DsCategories.EOF
			CMCombo.Items.Add(DsCategories.Fields("Description").Value)
			DsCategories.MoveNext()
		Loop 
		CMCombo.SelectedIndex = 0
		
		PopulateCategories = True
	End Function
	
	
	''' <summary>
	''' Unlike the other fill methods, this one sets no selection. Step 1 sets the selection itself
	''' from DescriptionIdx.
	''' </summary>
	Function PopulateUnits() As Boolean
		
		CMCombo.Items.Clear()
		
		DsUnits.MoveFirst()
		Do Until DsUnits.EOF
			CMCombo.Items.Add(DsUnits.Fields("Description").Value)
			DsUnits.MoveNext()
		Loop 
		PopulateUnits = True
	End Function
End Class
