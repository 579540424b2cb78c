Option Strict Off
Option Explicit On
''' <summary>
''' Enters or edits the client's results of the tests in Tests, one test at a time: picked in the
''' list, explained by its help text, with date, result ("a/b" for a pair such as a blood pressure),
''' units, goal and notes, or a result from the test's calculator. OK saves the tests that have a
''' result through CTests.Save and clears CancelFlag; a new result left empty is not saved.
''' </summary>
Friend Class FmTest
	Inherits System.Windows.Forms.Form

	Public Tests As New CTests
	Public CancelFlag As Boolean = True

	''' <summary>
	''' Whether each test of Tests, by position, has a result; a saved one always has.
	''' </summary>
	Private Answered() As Boolean
	''' <summary>
	''' Position of the test shown, -1 before the first.
	''' </summary>
	Private Current As Integer = -1
	Private Loading As Boolean

	Private Sub FmTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim I As Integer, T As CTest
		ReDim Answered(Tests.Count - 1)
		Loading = True
		For I = 0 To Tests.Count - 1
			T = Test(I)
			Answered(I) = T.Key >= 0
			LBTests.Items.Add(T.Description & If(T.Key >= 0, " (" & Format(T.CreateDate, "short date") & ")", ""))
		Next
		Loading = False
		If Tests.Count > 0 Then LBTests.SelectedIndex = 0
	End Sub

	Private Function Test(ByVal I As Integer) As CTest
		Return Tests.TestList.Item(I)
	End Function

	Private Shared Function FormatPair(ByVal V As Double?, ByVal V2 As Double?) As String
		If Not V.HasValue Then Return ""
		Return V.Value.ToString & If(V2.HasValue, "/" & V2.Value.ToString, "")
	End Function

	''' <summary>
	''' Reads "", "a" or "a/b"; False when the text is none of these.
	''' </summary>
	Private Shared Function ReadPair(ByVal S As String, ByRef V As Double?, ByRef V2 As Double?) As Boolean
		Dim Parts() As String = S.Trim.Split("/"c)
		V = Nothing
		V2 = Nothing
		If S.Trim = "" Then Return True
		If Parts.Length > 2 OrElse Not Parts.All(Function(P) IsNumeric(P)) Then Return False
		V = CDbl(Parts(0))
		If Parts.Length = 2 Then V2 = CDbl(Parts(1))
		Return True
	End Function

	Private Sub ShowTest(ByVal I As Integer)
		Dim T As CTest = Test(I), U As DataTable
		Current = I
		LTestName.Text = T.Description & If(T.SubDescription <> "", " - " & T.SubDescription, "")
		Try
			EnHelp.Rtf = GetRTF(T.HelpText)
		Catch
			EnHelp.Text = T.HelpText
		End Try
		EnDate.Value = T.CreateDate
		EnValue.Text = If(Answered(I), FormatPair(T.Value, T.Value2), "")
		EnGoal.Text = FormatPair(T.Goal, T.Goal2)
		EnNotes.Text = T.Notes
		PBCalculator.Visible = T.CalculatorId <> 0
		' A unit with a list of alternatives (ListCode 2 SubList) is chosen; TestUnitsCode -1 is the
		' list's default entry.
		CmUnits.Visible = T.SubList > 0
		LUnits.Visible = Not CmUnits.Visible
		LUnits.Text = T.UnitDescription
		If CmUnits.Visible Then
			U = DBTable("Select Code, Description, [Default] from ListCode where ListCode = ? and LanguageCode = 0 order by ListOrder, Code", T.SubList)
			CmUnits.DataSource = U
			CmUnits.DisplayMember = "Description"
			CmUnits.ValueMember = "Code"
			CmUnits.SelectedIndex = If(U.Rows.Count > 0, 0, -1)
			For Each R As DataRow In U.Rows
				If R("Code") = T.TestUnitsCode OrElse (T.TestUnitsCode = -1 AndAlso Not IsDBNull(R("Default")) AndAlso CBool(R("Default"))) Then
					CmUnits.SelectedValue = R("Code")
					Exit For
				End If
			Next
		End If
		EnValue.Focus()
	End Sub

	''' <summary>
	''' Takes the entries into the test shown. False, after a message, when one is not valid.
	''' </summary>
	Private Function StoreTest() As Boolean
		Dim T As CTest, V, V2, G, G2 As Double?
		If Current < 0 Then Return True
		T = Test(Current)
		If Not ReadPair(EnValue.Text, V, V2) OrElse (Not V.HasValue And T.Key >= 0) Then
			MsgBox("Enter a valid result for " & T.Description & ": a number, or two as 120/80.", MsgBoxStyle.OkOnly, Security.Title)
			EnValue.Focus()
			Return False
		End If
		If Not ReadPair(EnGoal.Text, G, G2) Then
			MsgBox("Enter a valid goal for " & T.Description & ": a number, or two as 120/80.", MsgBoxStyle.OkOnly, Security.Title)
			EnGoal.Focus()
			Return False
		End If
		Answered(Current) = V.HasValue
		If V.HasValue Then T.Value = V.Value
		T.Value2 = V2
		T.Goal = G
		T.Goal2 = G2
		T.CreateDate = EnDate.Value.Date.Add(T.CreateDate.TimeOfDay)
		If CmUnits.Visible AndAlso CmUnits.SelectedIndex >= 0 Then T.TestUnitsCode = CmUnits.SelectedValue
		T.Notes = EnNotes.Text
		Return True
	End Function

	Private Sub LBTests_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBTests.SelectedIndexChanged
		If Loading OrElse LBTests.SelectedIndex < 0 OrElse LBTests.SelectedIndex = Current Then Exit Sub
		If Not StoreTest() Then
			Loading = True
			LBTests.SelectedIndex = Current
			Loading = False
			Exit Sub
		End If
		ShowTest(LBTests.SelectedIndex)
	End Sub

	''' <summary>
	''' The calculator fills the test's inputs (F0-F20) and notes; its answer becomes the result.
	''' </summary>
	Private Sub PBCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCalculator.Click
		Dim T As CTest = Test(Current)
		Dim F As New FmCalculator
		T.Notes = EnNotes.Text
		F.CalcId = T.CalculatorId
		F.Test = T
		F.ShowDialog(Me)
		If Not F.CancelFlag Then
			EnValue.Text = F.Answer.ToString
			EnNotes.Text = T.Notes
		End If
	End Sub

	Private Sub PBOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBOk.Click
		Dim Done As New CTests, Msgs As New List(Of String), I As Integer, T As CTest
		Dim CName As String = If(FMain Is Nothing OrElse FMain.Client Is Nothing, "", " for " & FMain.Client.Name)

		If Not StoreTest() Then Exit Sub
		For I = 0 To Tests.Count - 1
			If Not Answered(I) Then Continue For
			T = Test(I)
			Done.Add(T)
			Msgs.Add(If(T.Key < 0, "Performed Test: " & T.Description, "Updated Test: " & T.Description & CName))
		Next
		If Done.Count = 0 Then
			MsgBox("Enter a result for at least one Test.", MsgBoxStyle.OkOnly, Security.Title)
			Exit Sub
		End If
		Done.Save()
		For I = 0 To Done.Count - 1
			Audit.Add(Done.TestList.Item(I).ClientId, Msgs(I))
		Next
		CancelFlag = False
		Close()
	End Sub

	Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBHelp.Click
		AppHelp(Me, "Tests.htm", "B")
	End Sub

End Class
