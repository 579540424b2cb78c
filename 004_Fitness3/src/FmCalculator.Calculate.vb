Option Strict Off
Option Explicit On
''' <summary>
''' The calculator's behaviour: the Calculator row CalcId names the input slots (FnDesc), their unit
''' or choice lists (FnListCode, ListCode lists), the male and female formulas and the answer's
''' unit (AnswerUnitCode, a ListCode 2 code) or choice list (AnswerListCode).
''' </summary>
Partial Friend Class FmCalculator

    ''' <summary>
    ''' ListCode rows of language 0; each visible slot's combo shows the rows of its own list.
    ''' </summary>
    Private Sub FmCalculator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim T As DataTable = DBTable("Select * from Calculator where CalcId = ?", CalcId)
        Dim R As DataRow = T.Rows(0)
        Dim N As Short, ListCode As Short, BP As Short = 0
        Dim L As Label, En As TextBox, Cm As ComboBox

        Me.Text = R("CalcName") & ""
        MFormula = R("MFormula") & ""
        FFormula = R("FFormula") & ""
        AnswerUnitCode = Val(R("AnswerUnitCode") & "")
        AnswerListCode = Val(R("AnswerListCode") & "")
        Try
            EnDescription.Rtf = GetRTF(R("Description") & "")
        Catch
            EnDescription.Text = R("Description") & ""
        End Try
        EnDescription.ReadOnly = True
        PBCancel.Visible = ShowCancel
        DsList.Open("Select ListCode, Code, Description, Conversion, Other, ListOrder from ListCode where LanguageCode = 0", DB)

        For N = 0 To 20
            L = GCalc.ClientArea.Controls("LField" & N)
            En = GCalc.ClientArea.Controls("EnField" & N)
            Cm = GCalc.ClientArea.Controls("CmUnits" & N)
            ListCode = Val(R("F" & N & "ListCode") & "")
            L.Visible = (R("F" & N & "Desc") & "").Length > 0
            En.Visible = L.Visible
            Cm.Visible = L.Visible And ListCode > 0
            If Not L.Visible Then Continue For
            L.Text = R("F" & N & "Desc")
            If Cm.Visible Then
                Cm.DropDownStyle = ComboBoxStyle.DropDownList
                Cm.DataSource = New DataView(DsList.DataTable, "ListCode = " & ListCode, "ListOrder, Code", DataViewRowState.CurrentRows)
                Cm.DisplayMember = "Description"
                Cm.ValueMember = "Code"
                ' A list whose entries are marked Other is a choice on its own, with no value to enter
                ' (RPTestCalculations prints such an entry without a value).
                If Cm.Items.Count > 0 AndAlso Not IsDBNull(Cm.Items(0)("Other")) AndAlso CBool(Cm.Items(0)("Other")) Then En.Visible = False
            End If
            If Test Is Nothing Then Continue For
            Dim V As Double? = CallByName(Test, "F" & N, CallType.Get)
            Dim Code As Short? = CallByName(Test, "F" & N & "Code", CallType.Get)
            If Cm.Visible AndAlso Code.HasValue Then Cm.SelectedValue = Code.Value
            If En.Visible AndAlso V.HasValue Then
                En.Text = V.Value.ToString
                ' Blood pressure slots were entered as "a/b"; the first one's second half is in FSub0,
                ' the next one's in FSub1 (as RPTestCalculations prints them).
                If L.Text.ToUpper.Contains("BLOOD PRESSURE") Then
                    Dim S As Double? = If(BP = 0, Test.FSub0, Test.FSub1)
                    If S.HasValue Then En.Text &= "/" & S.Value.ToString
                    BP += 1
                End If
            End If
        Next

        If Test IsNot Nothing Then EnNotes.Text = Test.Notes
        Label1.Visible = Test IsNot Nothing
        EnNotes.Visible = Test IsNot Nothing
        If Not FMain Is Nothing AndAlso Not FMain.NoClient AndAlso Not FMain.Client Is Nothing Then
            If FMain.Client.Gender = "F" Then RBFemale.Checked = True Else RBMale.Checked = True
        Else
            RBMale.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The ListCode code of the entry chosen in a slot's list, 0 when none is.
    ''' </summary>
    Private Function GetCode(ByVal Cm As ComboBox) As Short
        If Cm.SelectedIndex < 0 OrElse Cm.SelectedValue Is Nothing Then Return 0
        Return CShort(Cm.SelectedValue)
    End Function

    ''' <summary>
    ''' Sets the formula's variables from the visible slots and shows the answer. A value is taken
    ''' in the list's base unit: multiplied by the chosen unit's Conversion (none or 0 = 1). A choice
    ''' with no value stands for its Conversion, or its Code when it has none. "a/b" gives Fn = a and
    ''' FSub0 (FSub1 for a later slot) = b. Returns False after telling the user what is missing.
    ''' </summary>
    Private Function Calculate() As Boolean
        Dim N As Short, L As Label, En As TextBox, Cm As ComboBox
        Dim V As Double, Conv As Double, SubN As Short = 0
        Dim Formula As String

        eval.Variables.Clear()
        For N = 0 To 20
            L = GCalc.ClientArea.Controls("LField" & N)
            If Not L.Visible Then Continue For
            En = GCalc.ClientArea.Controls("EnField" & N)
            Cm = GCalc.ClientArea.Controls("CmUnits" & N)
            Conv = 1
            If Cm.Visible Then
                If Cm.SelectedIndex < 0 Then
                    MsgBox("Select a value for " & L.Text, MsgBoxStyle.OkOnly, Security.Title)
                    Cm.Focus()
                    Return False
                End If
                Dim Row As DataRowView = Cm.SelectedItem
                If Val(Row("Conversion") & "") <> 0 Then
                    Conv = Val(Row("Conversion") & "")
                ElseIf Not En.Visible Then
                    Conv = Row("Code")
                End If
            End If
            V = 1
            If En.Visible Then
                Dim Parts() As String = En.Text.Trim.Split("/"c)
                If Parts.Length > 2 OrElse Not Parts.All(Function(P) IsNumeric(P)) Then
                    MsgBox("Enter a valid number for " & L.Text, MsgBoxStyle.OkOnly, Security.Title)
                    En.Focus()
                    Return False
                End If
                V = CDbl(Parts(0))
                If Parts.Length = 2 Then
                    eval.Variables("FSub" & SubN) = CDbl(Parts(1)) * Conv
                    SubN = 1
                End If
            End If
            eval.Variables("F" & N) = V * Conv
        Next

        Formula = If(RBFemale.Checked, FFormula, MFormula)
        If Formula.Trim = "" Then Formula = If(RBFemale.Checked, MFormula, FFormula)
        Try
            Answer = eval.Evaluate(Formula)
        Catch ex As ArgumentException
            MsgBox("The calculation could not be done. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            Return False
        End Try
        If Double.IsNaN(Answer) OrElse Double.IsInfinity(Answer) Then
            MsgBox("The values entered cannot be calculated.", MsgBoxStyle.OkOnly, Security.Title)
            Return False
        End If
        Answer = Math.Round(Answer, 2)

        If AnswerListCode > 0 Then
            Dim Rows() As DataRow = DsList.DataTable.Select("ListCode = " & AnswerListCode & " and Code = " & CInt(Answer))
            LAnswer.Text = If(Rows.Length > 0, Rows(0)("Description") & "", UNANSWERED)
        Else
            Dim Rows() As DataRow = DsList.DataTable.Select("ListCode = 2 and Code = " & AnswerUnitCode)
            LAnswer.Text = Answer.ToString & If(Rows.Length > 0, " " & Rows(0)("Description"), "")
        End If
        Return True
    End Function

    Private Sub PBCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCalculate.Click
        Calculate()
    End Sub

    ''' <summary>
    ''' Calculates, hands the inputs and notes to Test and closes.
    ''' </summary>
    Private Sub PBCalcExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBCalcExit.Click
        If Not Calculate() Then Exit Sub
        If Test IsNot Nothing Then
            GetFValues()
            Test.Notes = EnNotes.Text
        End If
        CancelFlag = False
        Close()
    End Sub

End Class
