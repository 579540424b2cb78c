' Lets the user edit the norm rows (age band, percent, male and female values) for one test, plus
' a norm description stored on the test itself. Callers set TestId, TestCode and TestName before
' the form loads, because Load builds its queries and caption from them. Load reads the
' description through a recordset and fills DT through an OleDb adapter whose insert, update and
' delete commands come from a command builder; the grid is bound to DT. Grid events check cells
' and rows during editing, and OK runs ValidateNorms, writes DT back through the adapter, then
' updates the description.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

Friend Class FmNorms
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' TestId and TestCode together select the test; both appear in every query here and are copied
    ''' into newly added rows.
    ''' </summary>
    Public TestId As Short
	Public TestCode As String
	Public TestName As String
	
	''' <summary>
	''' Shared state: created and filled in Load, then validated and saved from DT in PBOk_Click.
	''' </summary>
	Dim DA As System.Data.OleDb.OleDbDataAdapter
	Dim DT As New DataTable
	Dim Builder As System.Data.OleDb.OleDbCommandBuilder   'Build Insert, Update and Delete Commands
	
	Private Sub FmNorms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim TS As String
		Dim RS As CADORecordset
		
		RS = New CADORecordset
		Me.Text = "Add Norms for " & TestName
		' Single quotes in TestCode are doubled so they stay inside the SQL string literal; TestId
		' is numeric and goes in unquoted.
		TS = "Select NormDescription from Tests where TestId = " & TestId.ToString & " and TestCode = '"
		TS = TS & Replace(TestCode, "'", "''") & "' "
		RS.Open(TS, DB)
		' OrElse keeps the string comparison from running on a DBNull value; either null or empty
		' falls back to the default caption.
		If IsDBNull(RS.Fields(0).Value) = True OrElse RS.Fields(0).Value = "" Then
			EnNorms.Text = "Normative Value"
		Else
			EnNorms.Text = RS.Fields(0).Value
		End If
		RS.Close()
		
		
		' TestId and TestCode are selected so the generated insert command can write them, and
		' ordering by StartAge then Percent keeps each age band's rows together.
		TS = "Select TestId, TestCode, StartAge, EndAge, Percent, MaleValue, FemaleValue from TestNorms where "
		TS = TS & "TestId=" & TestId.ToString & " and TestCode ='" & Replace(TestCode, "'", "''")
		TS = TS & "' order by StartAge, Percent"
		
		DA = New System.Data.OleDb.OleDbDataAdapter(TS, DB)
		Builder = New System.Data.OleDb.OleDbCommandBuilder(DA)
		DA.Fill(DT)
		' The quote characters are set before the Get*Command calls, so column names in the
		' generated SQL are wrapped in brackets.
		Builder.QuotePrefix = "["
		Builder.QuoteSuffix = "]"
		DA.InsertCommand = Builder.GetInsertCommand
		DA.UpdateCommand = Builder.GetUpdateCommand
		DA.DeleteCommand = Builder.GetDeleteCommand
		GRNorms.DataSource = DT
        GRNorms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop

    End Sub
    
	''' <summary>
	''' Each arrow key moves to the neighbouring cell and reopens edit mode there; marking the key
	''' handled stops the grid's own handling of the same key.
	''' </summary>
	Private Sub GRNorms_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GRNorms.KeyDown
		Select Case e.KeyValue
            Case System.Windows.Forms.Keys.Up
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)
                e.Handled = True
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case System.Windows.Forms.Keys.Down
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case System.Windows.Forms.Keys.Right
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCell, False, False)
                e.Handled = True
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case System.Windows.Forms.Keys.Left
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCell, False, False)
                e.Handled = True
                GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        End Select

	End Sub

    Private Sub GRNorms_BeforeExitEditMode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeExitEditModeEventArgs) Handles GRNorms.BeforeExitEditMode
        Dim Bad As Boolean = False
        ' A new row has no TestId until AfterRowUpdate fills it, so a blank cell in a new row is
        ' let through.
        If GRNorms.ActiveCell.Row.Cells("TestId").Text = "" And GRNorms.ActiveCell.Text = "" Then Exit Sub
        If Not IsNumber(GRNorms.ActiveCell.Text) Then
            MsgBox("Value must be numeric.", , Security.Title)
            e.Cancel = True
            Exit Sub
        End If
        Dim Value As Double = GRNorms.ActiveCell.Text
        ' Indexes follow the SELECT column order: 2 is StartAge, 3 EndAge, 4 Percent. MaleValue
        ' and FemaleValue only have to be numeric. For example, a Percent of 120 sets Bad and
        ' keeps the cell in edit mode.
        Select Case GRNorms.ActiveCell.Column.Index
            Case 2, 3 'Start Age, End Age
                If Value < 0 Or Value > 150 Then Bad = True
            Case 4  'Percent
                If Value < 0 Or Value > 100 Then Bad = True
        End Select
        If Bad Then
            MsgBox("Value is out of range.", , Security.Title)
            e.Cancel = True
        End If
    End Sub

    Private Sub GRNorms_BeforeRowDeactivate(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GRNorms.BeforeRowDeactivate
        ' A row with all five cells empty, such as an untouched add row, may be left.
        If GRNorms.ActiveRow.Cells("StartAge").Text = "" And _
            GRNorms.ActiveRow.Cells("EndAge").Text = "" And _
            GRNorms.ActiveRow.Cells("Percent").Text = "" And _
        GRNorms.ActiveRow.Cells("MaleValue").Text = "" And _
        GRNorms.ActiveRow.Cells("FemaleValue").Text = "" Then Exit Sub
        If GRNorms.ActiveRow.Cells("StartAge").Text = "" Or _
            GRNorms.ActiveRow.Cells("EndAge").Text = "" Or _
            GRNorms.ActiveRow.Cells("Percent").Text = "" Or _
        GRNorms.ActiveRow.Cells("MaleValue").Text = "" Or _
        GRNorms.ActiveRow.Cells("FemaleValue").Text = "" Then
            MsgBox("All fields must be entered.", , Security.Title)
            ' Each empty cell is activated in turn, so the last empty one in this order ends up
            ' active.
            If GRNorms.ActiveRow.Cells("StartAge").Text = "" Then GRNorms.ActiveRow.Cells("StartAge").Activate()
            If GRNorms.ActiveRow.Cells("EndAge").Text = "" Then GRNorms.ActiveRow.Cells("EndAge").Activate()
            If GRNorms.ActiveRow.Cells("Percent").Text = "" Then GRNorms.ActiveRow.Cells("Percent").Activate()
            If GRNorms.ActiveRow.Cells("MaleValue").Text = "" Then GRNorms.ActiveRow.Cells("MaleValue").Activate()
            If GRNorms.ActiveRow.Cells("FemaleValue").Text = "" Then GRNorms.ActiveRow.Cells("FemaleValue").Activate()
            e.Cancel = True
            Exit Sub
        End If
        ' Equal ages pass, so a one-year band such as 30 to 30 is accepted.
        If GRNorms.ActiveRow.Cells("StartAge").Value > GRNorms.ActiveRow.Cells("EndAge").Value Then
            MsgBox("Start Age must be before End Age.", , Security.Title)
            e.Cancel = True
        End If

    End Sub

    Private Sub GRNorms_BeforeRowUpdate(ByVal sender As Object, ByVal e As CancelableRowEventArgs) Handles GRNorms.BeforeRowUpdate
        ' An incomplete row is never committed to DT, so it cannot reach DA.Update.
        If e.Row.Cells("StartAge").Text = "" Or e.Row.Cells("EndAge").Text = "" Or _
            e.Row.Cells("Percent").Text = "" Or e.Row.Cells("MaleValue").Text = "" Or _
            e.Row.Cells("FemaleValue").Text = "" Then
            e.Cancel = True
        Else

        End If

    End Sub

    Private Sub GRNorms_AfterRowUpdate(ByVal sender As Object, ByVal e As RowEventArgs) Handles GRNorms.AfterRowUpdate
        ' Stamps the test's keys onto a newly committed row so the adapter's insert stores it
        ' under this test.
        If e.Row.Cells("TestId").Text = "" Then
            e.Row.Cells("TestId").Value = TestId
            e.Row.Cells("TestCode").Value = TestCode
        End If
    End Sub

	''' <summary>
	''' For every non-deleted row, scans all rows with the same StartAge and EndAge and a different
	''' Percent, noting whether the band has a 50, a below-50 and an above-50 row. Example: a band
	''' with 25, 50 and 75 passes; one with 50 and 75 fails with the below-50 message.
	''' </summary>
	Private Function ValidateNorms() As Boolean

        Dim Ctr As Short
        Dim Ctr2 As Short
        Dim C50 As Boolean
        Dim CBelow50 As Boolean
        Dim CAbove50 As Boolean
        Dim Empty As Boolean = True
        ' The description is cleaned before the empty check and stays cleaned in EnNorms, which
        ' PBOk_Click later writes.
        EnNorms.Text = DeQuote(EnNorms.Text, False)
        If EnNorms.Text.Trim.Length = 0 Then
            MsgBox("A description for the normative values must be entered.")
            Return False
        End If
        For Ctr = 0 To DT.Rows.Count - 1
            C50 = False
            CBelow50 = False
            CAbove50 = False
            If DT.Rows(Ctr).RowState <> DataRowState.Deleted Then
                If DT.Rows(Ctr).Item("Percent") = 50 Then
                    C50 = True
                ElseIf DT.Rows(Ctr).Item("Percent") < 50 Then
                    CBelow50 = True
                Else
                    CAbove50 = True
                End If

                For Ctr2 = 0 To DT.Rows.Count - 1
                    If DT.Rows(Ctr2).RowState <> DataRowState.Deleted Then
                        If DT.Rows(Ctr2).Item("StartAge") = DT.Rows(Ctr).Item("StartAge") And _
                            DT.Rows(Ctr2).Item("EndAge") = DT.Rows(Ctr).Item("EndAge") And _
                            DT.Rows(Ctr2).Item("Percent") <> DT.Rows(Ctr).Item("Percent") Then
                            If DT.Rows(Ctr2).Item("Percent") = 50 Then
                                C50 = True
                            ElseIf DT.Rows(Ctr2).Item("Percent") < 50 Then
                                CBelow50 = True
                            Else
                                CAbove50 = True
                            End If
                        End If
                        ' Stops scanning once all three kinds are found for this band.
                        If C50 And CBelow50 And CAbove50 Then Exit For
                    End If
                Next

				If Not C50 Then
                    MsgBox("All groups must have a normative value of 50%.  Please check the age group of " & DT.Rows(Ctr).Item("StartAge").ToString & " to " & DT.Rows(Ctr).Item("EndAge").ToString & " to verify it has a 50 percent row.", , Security.Title)
					Return False
				End If
				' A band with only a 50 row is accepted but leaves Empty set; only a band with
				' both sides clears it.
				If Not CBelow50 And Not CAbove50 Then
                ElseIf Not CBelow50 Then
                    MsgBox("All groups must have a normative value below 50%.  Please check the age group of " & DT.Rows(Ctr).Item("StartAge").ToString & " to " & DT.Rows(Ctr).Item("EndAge").ToString & " to verify it has a row below 50 percent.", , Security.Title)
					Return False
				ElseIf Not CAbove50 Then
                    MsgBox("All groups must have a normative value above 50%.  Please check the age group of " & DT.Rows(Ctr).Item("StartAge").ToString & " to " & DT.Rows(Ctr).Item("EndAge").ToString & " to verify it has a row above 50 percent.", , Security.Title)
					Return False
				Else
					Empty = False
				End If
                
            End If
        Next Ctr

        ' Empty is still true when no band has rows on both sides of 50, including when DT has no
        ' rows, and saving still goes ahead.
        If Empty Then MsgBox("Only values for 50 percent have been entered.  They will be used for goals but without normative values above and below 50 percent they can not be used for calculating normative values.", , Security.Title)
        Return True

    End Function

    ''' <summary>
    ''' Closes without calling DA.Update, so edits held only in DT are dropped.
    ''' </summary>
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
		Me.Close()
		
	End Sub
	
    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Tests.htm", "F")
    End Sub

	Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        ' Moving to another cell and back into edit mode makes the grid leave the current cell so
        ' its edit is committed before validation.
        GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)
        GRNorms.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
        If Not ValidateNorms() Then Exit Sub
        Try

            ' The rows are saved before the description. If the description update throws, the row
            ' changes are already written and the dialog stays open.
            DA.Update(DT)
            Dim STR As String = "Update Tests Set NormDescription = '" & EnNorms.Text.Trim & "' where TestId = " & TestId.ToString
            STR = STR & " and TestCode = '" & Replace(TestCode, "'", "''") & "' "
            DC.Execute(STR)

        Catch ex As Exception

            ' The error is logged and shown, and the dialog stays open.
            WriteEvent(ex.Message)
            MsgBox(ex.Message, , Security.Title)
            Exit Sub

        End Try

        ' Reached only after both writes succeed.
        Me.Close()

    End Sub

End Class
