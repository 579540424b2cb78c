' Lets the user add, edit or clear the note stored for one meal slot of a client's plan day. The
' caller fills the public key fields and Notes before showing the form, and Load uses them to
' build the caption. OK replaces the stored row by deleting any match on all five keys, then
' inserting the new text only when it is non-empty. Afterwards CancelFlag tells whether OK was
' pressed, and Notes holds the saved text, or an empty string after Cancel.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Public Class FmPlanNote
    Public PlanId As Short
    Public PlanCode As String
    Public ClientId As Long
    Public DayNumber As Short
    Public MealTimeCode As String
    Public Notes As String = ""
    ''' <summary>
    ''' Stays True unless OK completes, so closing the window any other way reads as a cancel.
    ''' </summary>
    Public CancelFlag As Boolean = True
    Private Sub FmPlanNote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        EnNote.text = Notes
        ' An empty incoming note means no row exists yet, so the caption says Add; for example,
        ' code "L" on day 3 gives "Add notes for Lunch on Day 3".
        If (Notes.Length = 0) Then
            Me.Text = "Add"
        Else
            Me.Text = "Edit"
        End If
        Me.Text = Me.Text + " notes for "
        Select Case MealTimeCode
            Case "B" : Me.Text = Me.Text + "Breakfast"
            Case "S" : Me.Text = Me.Text + "Morning Snack"
            Case "L" : Me.Text = Me.Text + "Lunch"
            Case "T" : Me.Text = Me.Text + "Afternoon Snack"
            Case "D" : Me.Text = Me.Text + "Dinner"
            Case "U" : Me.Text = Me.Text + "After Dinner Snack"
        End Select
        Me.Text = Me.Text + " on Day " + DayNumber.ToString()
    End Sub
    Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBCancel.Click
        Notes = ""
        Me.Close()
    End Sub
    Private Sub PBOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBOk.Click

        ' Deleting first turns OK into a replace, so clearing the text removes the note instead of
        ' storing an empty description.
        Dim SQl As String = "Delete from PlanNotes where PlanId = " + PlanId.ToString()
        SQl = SQl + " and PlanCode = '" + Replace(PlanCode, "'", "''")
        SQl = SQl + "' and ClientId = " + ClientId.ToString()
        SQl = SQl + " and Day = " + DayNumber.ToString()
        SQl = SQl + " and "
        SQl = SQl + "MealTimeCode = '" + Replace(MealTimeCode, "'", "''") + "' "
        DC.Execute(SQl)
        Notes = Common.DeQuote(EnNote.Text, False).Trim()
        If (Notes.Length > 0) Then
            SQl = "Insert into PlanNotes (PlanId, PlanCode, ClientId, [Day], MealTimeCode, Description) Values ("
            SQl = SQl + PlanId.ToString()
            SQl = SQl + ", '" + Replace(PlanCode, "'", "''") + "', " + ClientId.ToString()
            SQl = SQl + ", " + DayNumber.ToString()
            SQl = SQl + ", '" + Replace(MealTimeCode, "'", "''") + "', '" + Notes + "')"
            DC.Execute(SQl)
        End If
        CancelFlag = False
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBHelp.Click
        Call AppHelp(Me, "Editing_Meal_Plans.htm", "N")
    End Sub
End Class
