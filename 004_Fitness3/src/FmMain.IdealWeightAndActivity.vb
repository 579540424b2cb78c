' Computes the client's ideal body weight for display and an average activity multiplier from
' their latest saved activity plan. RefreshClientIdealWeight reads height and gender from the
' form, shows the result from Common.GetIdealWeight as pounds or, when the Metric setting is
' "True", as kilograms, with a plus-or-minus 10% range. GetCustomActivity reads only the
' ClientActivity rows with the newest CreateDate.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Math


Partial Public Class FmMain
	Inherits System.Windows.Forms.Form


    Function RefreshClientIdealWeight() As Boolean

        Dim strCmClientHeight As String
        Dim strCmClientGender As String
        Dim dblIdealWeight As Double
        Dim sinClientHeight As Double

        ' With Option Strict Off the text converts implicitly, so empty or non-numeric input
        ' throws a conversion error here.
        sinClientHeight = EnClientHeight.Text
        strCmClientHeight = CmClientHeight.SelectedItem
        strCmClientGender = CmClientGender.SelectedItem
        Dim intCalcWeight As Short = Common.GetIdealWeight(sinClientHeight, strCmClientHeight, strCmClientGender)
        CmClientGender.SelectedItem = strCmClientGender
        CmClientHeight.SelectedItem = strCmClientHeight

        dblIdealWeight = intCalcWeight
        If GetReg("Metric", "False") = "True" Then
            ' Pounds to kilograms, rounded to one decimal: 150 lbs gives 68 kilos, shown as 61.2 -
            ' 74.8.
            dblIdealWeight = dblIdealWeight * 0.453592
            dblIdealWeight = Math.Round(dblIdealWeight, 1)
            LIdealWeight.Text = "Ideal Body Weight: " & dblIdealWeight & " kilos" & " plus or minus 10% (" & dblIdealWeight - (dblIdealWeight * 0.1) & " kilos - " & dblIdealWeight + (dblIdealWeight * 0.1) & " kilos)"
        Else
            LIdealWeight.Text = "Ideal Body Weight: " & dblIdealWeight & " lbs" & " plus or minus 10% (" & dblIdealWeight - (dblIdealWeight * 0.1) & " lbs - " & dblIdealWeight + (dblIdealWeight * 0.1) & " lbs)"
        End If

        Return True

    End Function

    Function GetCustomActivity() As Double


        Dim Rs As CADORecordset
        Dim Days As Double
        Dim DayValMax As Short
        Dim CurDate As Date

        Days = 0
        Rs = New CADORecordset
        DayValMax = 0

        Dim strSQL = "Select DayVal, Key, Hours, CreateDate from ClientActivity where ClientId = "
        strSQL = strSQL & Client.ClientId.ToString & " order by CreateDate Desc, Key, DayVal "

        Rs.Open(strSQL, DB)
        ' With no rows the loop never runs and DayValMax stays 0, so the function returns 1.
        If Not Rs.EOF Then
            CurDate = Rs.Fields("CreateDate").value
        End If

        'Get last planned activity
        Do While Not Rs.EOF AndAlso CurDate = Rs.Fields("CreateDate").value
            Dim key As Object
            ' The largest DayVal in the latest plan becomes the divisor at the end.
            If Rs.Fields("DayVal").value > DayValMax Then
                DayValMax = CShort(Rs.Fields("DayVal").value)
            End If

            key = Rs.Fields("Key").value
            ' Each key weights hours by a multiplier, then divides by 24, so 8 hours at key 1 adds
            ' 0.45. Keys outside 0 to 5 add nothing.
            If key = 0 Then
                Days = Days + Rs.Fields("Hours").value / 24
            ElseIf key = 1 Then
                Days = Days + Rs.Fields("Hours").value * 1.35 / 24
            ElseIf key = 2 Then
                Days = Days + Rs.Fields("Hours").value * 2.3 / 24
            ElseIf key = 3 Then
                Days = Days + Rs.Fields("Hours").value * 4 / 24
            ElseIf key = 4 Then
                Days = Days + Rs.Fields("Hours").value * 6 / 24
            ElseIf key = 5 Then
                Days = Days + Rs.Fields("Hours").value * 8.2 / 24
            End If

            Rs.MoveNext()
        Loop

        If DayValMax = 0 Then
            GetCustomActivity = 1
        Else
            ' Example: Days 2.7 with DayValMax 3 gives 0.9.
            GetCustomActivity = Days / DayValMax
        End If

    End Function

End Class
