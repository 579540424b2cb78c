' Provides the window for adding a test or editing an existing one, moving values between a CTest
' object and the form's controls. Load fills the category, unit and calculator lists from
' recordsets, then calls GetTestInfo when the test already has an id, which selects combo entries
' by matching recordset text. Edits set the Changed flag. ValidTest must pass before SaveTest maps
' the controls back through the same recordsets and saves. The OK button and the buttons that open
' child dialogs first require an admin user, then validate and save, so each child dialog receives
' a saved test's id.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FmEditTest
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set by the edit handlers and cleared at the end of Load and after SaveTest; closing prompts
	''' to save only while it is True.
	''' </summary>
	Dim Changed As Boolean
	''' <summary>
	''' Opened once in Load and kept open, so GetTestInfo and SaveTest can translate between
	''' CategoryId and Description.
	''' </summary>
	Dim DsCatagories As New CADORecordset
	''' <summary>
	''' Left as Nothing by the caller to add a test; Load then creates a new CTest and retitles the
	''' form.
	''' </summary>
	Public Test As CTest
	
    ''' <summary>
    ''' Cancel keeps the form open, and so does Yes when validation fails; No closes without saving.
    ''' Non-admin users are never asked.
    ''' </summary>
    Private Sub FmEditTest_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Changed And Security.IsAdmin Then
            Select Case MsgBox("Do you wish to save the changes before exiting", MsgBoxStyle.YesNoCancel, Security.Title)
                Case MsgBoxResult.Cancel
                    eventArgs.Cancel = True
                Case MsgBoxResult.Yes
                    If ValidTest() = False Then
                        eventArgs.Cancel = True
                        Exit Sub
                    End If
                    SaveTest()
            End Select
        End If
    End Sub

    Private Sub FmEditTest_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        If Test Is Nothing Then
            Test = New CTest
            Me.Text = "Add Test"
        End If

        Dim StrSql As String
        ' Module 0 is always listed, and each role adds an OR clause, e.g. with both roles: "...
        ' where [Module] = 0 or [Module] = 20 or [Module] = 17".
        StrSql = "Select CategoryId, Description from TestCategories where [Module] = 0 "
        If Security.IsFunctional() Then StrSql = StrSql & "or [Module] = 20 "
        If Security.IsNutrition() Then StrSql = StrSql & "or [Module] = 17 "
        DsCatagories.Open(StrSql, DB)
        While Not DsCatagories.EOF
            CmCategories.Items.Add(DsCatagories.Fields("Description").value)
            DsCatagories.MoveNext()
        End While
        CmCategories.SelectedIndex = 0

        ' The unit and calculator recordsets are rewound before listing, so a cursor left at the
        ' end does not shorten the lists.
        DsUnits.MoveFirst()
        While Not DsUnits.EOF
            CMUnits.Items.Add(DsUnits.Fields("Description").Value)
            DsUnits.MoveNext()
        End While

        ' "<None>" sits at index 0 ahead of the calculator names, and SaveTest checks for this
        ' exact text to store CalculatorId 0.
        CMCalculator.Items.Add("<None>")
        DsCalculators.MoveFirst()
        While Not DsCalculators.EOF
            CMCalculator.Items.Add(DsCalculators.Fields("CalcName").Value)
            DsCalculators.MoveNext()
        End While
        CMCalculator.SelectedIndex = 0
        ' Direction index 0 means up and 1 means down, both here and in SaveTest.
        CMDirection.SelectedIndex = 0

        If Test.TestId > 0 Then
            GetTestInfo()
        End If

        ' Filling the text boxes fires their TextChanged handlers, so the flag is reset once
        ' loading is done.
        Changed = False
    End Sub

	Public Function GetTestInfo() As Boolean

		' The id and code are joined with no separator, e.g. TestId 12 with code "A" shows "12A".
		LNumber.Text = Test.TestId.ToString & Test.TestCode
		EnName.Text = Test.Description
		' If the conversion or the Rtf assignment throws, the stored help text is shown as plain
		' text instead.
		Try
			EnHelp.Rtf = GetRTF(Test.HelpText)
		Catch
			EnHelp.Text = Test.HelpText
		End Try

		' Rewound before each lookup so that the search begins at the first row.
		DsCatagories.MoveFirst()
		DsCatagories.FindandMove("CategoryId=" & Test.CategoryId.ToString)
		Dim I As Short
		I = 0
		' Finds the combo index whose text equals the category description the lookup landed on.
		' This works because Load filled the combo from this same recordset in the same order.
		' If the category is not listed, the first category stays selected.
		If Not DsCatagories.EOF Then
			Do While DsCatagories.Fields("Description").value <> CmCategories.Items.Item(I)
				I = I + 1
				If I = CmCategories.Items.Count Then
					I = 0
					Exit Do
				End If
			Loop
		End If
		CmCategories.SelectedIndex = I

		' A CalculatorId of 0 leaves "<None>" selected, as set in Load.
		If Test.CalculatorId <> 0 Then
            DsCalculators.MoveFirst()
            DsCalculators.FindandMove("CalcId=" & Test.CalculatorId.ToString)
            I = 0
            ' With no calculators left, "<None>" stays selected.
            If Not DsCalculators.EOF Then
                Do While DsCalculators.Fields("CalcName").Value <> CMCalculator.Items.Item(I)
                    I = I + 1
                    If I = CMCalculator.Items.Count Then
                        I = 0
                        Exit Do
                    End If
                Loop
            End If
            CMCalculator.SelectedIndex = I
        End If


        EnDescription.Text = Test.SubDescription
		' A UnitId of 0 leaves the unit selection as Load left it.
		If Test.UnitId <> 0 Then
			DsUnits.MoveFirst()
			DsUnits.FindandMove("Code=" & Test.UnitId.ToString)
			I = 0
			If Not DsUnits.EOF Then
				Do While DsUnits.Fields("Description").Value <> CMUnits.Items.Item(I)
					I = I + 1
					If I = CMUnits.Items.Count Then
						I = 0
						Exit Do
					End If
				Loop
			End If
			CMUnits.SelectedIndex = I
		End If
		
		If Test.TestDirectionUp Then
			CMDirection.SelectedIndex = 0
		Else
			CMDirection.SelectedIndex = 1
		End If

		EnTestDescription.Text = Test.Description2
		EnCongrats.Text = Test.PlusDescription
		EnEncourage.Text = Test.NegDescription

		' The norms button image shows whether the test already has population norms.
		If Test.HasNorms() Then
			PBNorms.BackgroundImage = My.Resources.viewpopnorrms_63x35
		Else
			PBNorms.BackgroundImage = My.Resources.enter_pop_norms_A
		End If
	End Function
	
    ''' <summary>
    ''' Changed is set only when focus leaves a combo that has a selection, not at the moment the
    ''' selection changes.
    ''' </summary>
    Private Sub CMCalculator_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMCalculator.Leave
        If CMCalculator.SelectedIndex > -1 Then
            Changed = True
        End If
    End Sub

    Private Sub CmUnits_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CMUnits.Leave
        If CMUnits.SelectedIndex > -1 Then
            Changed = True
        End If
    End Sub

    Private Sub EnCongrats_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnCongrats.TextChanged
        Changed = True
    End Sub

    Private Sub EnDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnDescription.TextChanged
        Changed = True
    End Sub

    Private Sub EnEncourage_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnEncourage.TextChanged
        Changed = True
    End Sub

    Private Sub EnHelp_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Changed = True
    End Sub

    Private Sub EnName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnName.TextChanged
        Changed = True
    End Sub

    Private Sub EnTestDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnTestDescription.TextChanged
        Changed = True
    End Sub

	Private Sub EnSource_TextChanged(sender As System.Object, e As System.EventArgs)
		Changed = True
	End Sub
	
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Close()
    End Sub

	''' <summary>
	''' Shows only the first failing message, focuses that control and returns False. Only the name
	''' and description are trimmed before checking, so a text of one space passes the later length
	''' checks.
	''' </summary>
	Function ValidTest() As Boolean
		
		Dim TestRec As New CADORecordset
		Dim Where As String
		
		ValidTest = False
		
		' Each text field is passed through DeQuote and written back into its control before any
		' check. The help text is written back only when DeQuote changes it, so its formatting is
		' otherwise kept.
		EnDescription.Text = DeQuote(EnDescription.Text)
		If DeQuote((EnHelp.Text)) <> EnHelp.Text Then EnHelp.Text = DeQuote(EnHelp.Text)
		EnName.Text = DeQuote(EnName.Text)
		EnTestDescription.Text = DeQuote(EnTestDescription.Text)
		EnCongrats.Text = DeQuote(EnCongrats.Text)
		EnEncourage.Text = DeQuote(EnEncourage.Text)
		
		If Len(Trim(EnName.Text)) < 1 Then
			MsgBox("A valid Test name must be entered.",  , Security.Title)
			EnName.Focus()
			
		ElseIf Len(Trim(EnDescription.Text)) < 1 Then 
			MsgBox("A valid Description must be entered.",  , Security.Title)
			EnDescription.Focus()
			
		ElseIf CMUnits.SelectedIndex = - 1 Then 
			MsgBox("Valid Units must be entered.",  , Security.Title)
			CMUnits.Focus()
			
		ElseIf Len(EnHelp.Text) = 0 Then 
			MsgBox("Valid help text must be entered for the test.",  , Security.Title)
			EnHelp.Focus()
			
		ElseIf Len(EnTestDescription.Text) = 0 Then 
			MsgBox("Valid description text must be entered for the test.",  , Security.Title)
			EnTestDescription.Focus()
			
		ElseIf Len(EnCongrats.Text) = 0 Then 
			MsgBox("Valid congratulatory text must be entered for the test.",  , Security.Title)
			EnCongrats.Focus()
			
		ElseIf Len(EnEncourage.Text) = 0 Then 
			MsgBox("Valid encouragement text must be entered for the test.",  , Security.Title)
			EnEncourage.Focus()
			
		Else
			' The duplicate-name check runs only for a new test (TestId 0). Renaming an existing
			' test is not checked.
			If Test.TestId = 0 Then
				' The name in this query has already gone through DeQuote above.
				Where = "Select TestId from Tests where Description = '" & Trim(EnName.Text) & "'"
				TestRec.Open(Where, DB)
				If Not (TestRec.EOF) Then
					MsgBox("A Test with this name already exists. Please give the Test a new name.",  , Security.Title)
					EnName.Focus()
					TestRec.Close()
					Exit Function
                End If
                TestRec.Close()
            End If
            ValidTest = True
		End If

	End Function

	''' <summary>
	''' Reverses GetTestInfo by looking up ids through the selected combo text, then saves and
	''' clears Changed. Every caller in this form runs ValidTest first.
	''' </summary>
	Function SaveTest() As Boolean
		
		Test.Description = EnName.Text
		DsCatagories.MoveFirst()
        DsCatagories.FindandMove("Description = '" & CmCategories.SelectedItem & "'")
        Test.CategoryId = DsCatagories.Fields("CategoryId").value
		
		' Help text is stored as RTF markup, whatever form it was loaded in.
		Test.HelpText = EnHelp.Rtf
		If CMCalculator.SelectedItem = "<None>" Then
            Test.CalculatorId = 0
        Else
            DsCalculators.MoveFirst()
            DsCalculators.FindandMove("CalcName='" & CMCalculator.SelectedItem & "'")
            Test.CalculatorId = DsCalculators.Fields("CalcId").Value
        End If

        Test.SubDescription = EnDescription.Text
		If CMUnits.SelectedIndex = - 1 Then
			Test.UnitId = 0
		Else
			DsUnits.MoveFirst()
			DsUnits.FindandMove("Description='" & CMUnits.SelectedItem & "'")
			Test.UnitId = DsUnits.Fields("Code").Value
		End If
		
		Test.TestDirectionUp = IIf(CMDirection.SelectedIndex = 0, True, False)
		Test.Description2 = EnTestDescription.Text
		Test.PlusDescription = EnCongrats.Text
		Test.NegDescription = EnEncourage.Text
		' Source is cleared on every save.
		Test.Source = ""
        ' The child dialogs opened below read Test.TestId after this save.
        Test.Save()
		Changed = False
		Return True
	End Function

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        ' The help topic depends on whether the test already exists.
        If Test.TestId > 0 Then
            AppHelp(Me, "Editing_Tests.htm", "F")
        Else
            AppHelp(Me, "Add_Tests.htm", "F")
        End If
    End Sub

    ''' <summary>
    ''' The norms dialog needs a stored test, so the test is validated and saved before the dialog
    ''' opens. If validation fails, nothing opens.
    ''' </summary>
    Private Sub PBNorms_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNorms.Click
        Dim Fm As New FmNorms
        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add Population Norms.")
        Else
            If ValidTest() Then
                SaveTest()
                Fm.TestId = Test.TestId
                Fm.TestCode = Test.TestCode
                Fm.TestName = Test.Description
                Fm.ShowDialog(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' For admins the form closes only after a successful validation and save.
    ''' </summary>
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

		If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may edit Tests.")
        Else
            If ValidTest() Then
                SaveTest()
                Me.Close()
            End If
        End If
	End Sub

    ''' <summary>
    ''' Follows the same admin, validate and save sequence as the norms button, passing the test's
    ''' id and code.
    ''' </summary>
    Private Sub PBChartAnn_Click(sender As Object, e As EventArgs) Handles PBChartAnn.Click

        Dim Fm = New FmAnnotations

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add/edit chart annotations.")
        Else
            If ValidTest() Then
                SaveTest()
                Fm.TestId = Me.Test.TestId
                Fm.TestCode = Me.Test.TestCode
                Fm.ShowDialog(Me)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the custom results dialog through the same admin, validate and save sequence.
    ''' </summary>
    Private Sub PBCustomResults_Click(sender As Object, e As EventArgs) Handles PBCustomResults.Click

        Dim Fm = New FmResults

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add/edit chart annotations.")
        Else
            If ValidTest() Then
                SaveTest()
                Fm.TestId = Me.Test.TestId
                Fm.TestCode = Me.Test.TestCode
                Fm.ShowDialog(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The name passed here equals Test.Description, because SaveTest has just copied EnName.Text
    ''' into it.
    ''' </summary>
    Private Sub PBAlternatives_Click(sender As Object, e As EventArgs) Handles PBAlternatives.Click

        Dim Fm As New FmTestAlternative

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may add/edit test alternatives.")
        Else
            If ValidTest() Then
                SaveTest()
                Fm.TestId = Test.TestId
                Fm.TestCode = Test.TestCode
                Fm.TestName = EnName.Text
                Fm.ShowDialog(Me)
            End If
        End If

    End Sub

End Class
