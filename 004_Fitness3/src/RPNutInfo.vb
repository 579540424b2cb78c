' Fills a one-client nutritional information report from database queries and registry settings.
' The header shows the date, the page number, the client's name and a logo. The detail band finds
' the latest weight test and the target weight, works out a resting calorie figure and multiplies
' it by an activity factor. It then adjusts that figure toward the goal weight by a goal date and
' splits the calories into fat, carbohydrate and protein grams for a pie chart. rptSettings must
' be assigned before the report runs, because the start, header and detail handlers all read it.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports DataDynamics.ActiveReports.Chart

Public Class RPNutInfo

    ''' <summary>
    ''' Shared settings object that supplies margins, the page counter, the client and the logo; it
    ''' must be set before the report starts.
    ''' </summary>
    Public rptSettings As CReport

    Private Sub RPNutInfo_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Copies the configured margins into the report's printer and page settings before any
        ' band is formatted.
        rptSettings.GetMargins(Document.Printer.PrinterSettings, PageSettings)
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Now, "short date")

        ' A Page of -1 means the report's own page number is shown. Any other value is a counter
        ' that grows by one on every header, so numbering continues across reports that share the
        ' same CReport.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page = rptSettings.Page + 1
            EnPage.Text = rptSettings.Page.ToString
        End If

        LTitle.Text = "Nutritional Information For " & rptSettings.Client.Name
        ImLogo.Image = rptSettings.GetLogoImage

    End Sub

    ''' <summary>
    ''' Returns an activity multiplier from the client's most recent set of custom activity rows.
    ''' Each row's hours are weighted by its Key, keys outside 0 to 5 add nothing, and the weighted
    ''' total is divided by the largest DayVal.
    ''' </summary>
    Public Function GetCustomActivity() As Double

        Dim Ds As CADORecordset
        Dim HoursPerDay As Double
        Dim Days As Short
        'Calculate the average of all custom activity levels they selected for the last
        ' day that was input
        Dim StrSql As String
        Dim LastDate As Date

        HoursPerDay = 0
        Ds = New CADORecordset
        Days = 0

        ' Newest CreateDate comes first, so the loop can stop as soon as the date changes and read
        ' only the latest entry set.
        StrSql = "Select DayVal, Key, Hours, CreateDate from ClientActivity where ClientId = "
        StrSql = StrSql & rptSettings.Client.ClientId.ToString & " order by CreateDate Desc, Key, DayVal "

        Ds.Open(StrSql, DB)

        If Not Ds.EOF Then LastDate = Ds.Fields("CreateDate").value

        Do While Not Ds.EOF

            ' Days holds the largest DayVal seen, not a count of rows, so gaps in DayVal still
            ' divide by the highest day number.
            If Ds.Fields("DayVal").value > Days Then Days = Ds.Fields("DayVal").value

            Select Case CShort(Ds.Fields("Key").value)
                Case 0
                    HoursPerDay = HoursPerDay + (Ds.Fields("Hours").value / 24)
                Case 1
                    HoursPerDay = HoursPerDay + ((Ds.Fields("Hours").value * 1.35) / 24)
                Case 2
                    HoursPerDay = HoursPerDay + ((Ds.Fields("Hours").value * 2.3) / 24)
                Case 3
                    HoursPerDay = HoursPerDay + ((Ds.Fields("Hours").value * 4) / 24)
                Case 4
                    HoursPerDay = HoursPerDay + ((Ds.Fields("Hours").value * 6) / 24)
                Case 5
                    HoursPerDay = HoursPerDay + ((Ds.Fields("Hours").value * 8.2) / 24)
            End Select

            Ds.MoveNext()

            ' The EOF test must come before CreateDate is read from the next row, since reading
            ' fields past the end is not possible.
            If Ds.EOF Then Exit Do

            If LastDate <> Ds.Fields("CreateDate").value Then Exit Do

        Loop

        ' Days is the largest DayVal seen, so the weighted hours become an average per day. For
        ' example, 8 hours at key 3 plus 16 hours at key 0 on one day gives (32 + 16) / 24 = 2.0.
        ' With no rows, Days stays 0 and the multiplier is 1.
        Ds.Close()
        If Days = 0 Then
            GetCustomActivity = 1
        Else
            GetCustomActivity = HoursPerDay / Days
        End If

    End Function

    ''' <summary>
    ''' Main calculation for the detail band. It attaches the weight subreport, shows the client
    ''' facts and the latest weight, and works out resting calories, the activity multiplier and the
    ''' daily adjustment toward the goal. It then fills the macronutrient labels and the pie chart.
    ''' It stops early, leaving the later fields as designed, when the activity code is blank or a
    ''' needed body-fat test is missing.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        Dim V As Short
        Dim ClientAge As Short
        Dim Ds As New CADORecordset
        Dim Calories As Short
        Dim Fats As Double
        Dim Carbs As Double
        Dim Proteins As Double
        Dim StrSql As String
        Dim ClientWeight As Double
        Dim BestWeight As Double
        Dim CurrentDate As Date
        Dim Dif As Double
        Dim StartingDate As Date
        Dim DaysToSpend As Double
        Dim ActivityLevel As String
        Dim WeightChange As Double
        Dim IdealWeight As Double
        Dim CurrentHeight As Double
        Dim LastDate As Date
        Dim ActivityMultiplier As Double
        Dim ClientTargetWeight As Double
        Dim RecentWeight As Double
        Dim RestingCalories As Short
        Dim WeightUnits As String
        Dim SubRep As RPSubNutWeight

        RecentWeight = 0
        ClientTargetWeight = 0

        ' The subreport gets the client id before it is attached, so it can load that client's
        ' weights.
        SubRep = New RPSubNutWeight

        SubRep.ClientId = rptSettings.Client.ClientId
        SubWeight.Report = SubRep

        EnHeight.Text = rptSettings.Client.GetHeight()
        EnAge.Text = rptSettings.Client.GetAge()
        EnGender.Text = rptSettings.Client.GetGender()
        EnId.Text = rptSettings.Client.ClientPTId

        ' Weight tests are sorted oldest first with their unit description, so MoveLast below
        ' lands on the latest reading.
        StrSql = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description, Key from "
        StrSql = StrSql & "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
        StrSql = StrSql & "ListCode = 14 and ListCode.Code = ClientTests.TestUnitsCode and "
        StrSql = StrSql & "ClientId = " & rptSettings.Client.ClientId.ToString & " order by CreateDate "

        Ds.Open(StrSql, DB)

        ' With no weight test, every weight label shows 0 and WeightUnits is empty, so the unit
        ' search below falls back to the first scale row.
        If Ds.EOF Then
            EnWeight.Text = 0
            EnWeight2.Text = 0
            EnTWeight.Text = 0
            EnTarget2.Text = 0
            WeightUnits = ""
        Else
            Ds.MoveLast()
            LastDate = Ds.Fields("CreateDate").value
            RecentWeight = Ds.Fields("Value").value
            EnWeight.Text = Ds.Fields("Value").value.ToString & " " & Ds.Fields("Description").value
            EnWeight2.Text = Ds.Fields("Value").value.ToString & " " & Ds.Fields("Description").value
            ClientTargetWeight = Ds.Fields("Goal").value
            EnTWeight.Text = Ds.Fields("Goal").value.ToString & " " & Ds.Fields("Description").value
            EnTarget2.Text = Ds.Fields("Goal").value.ToString & " " & Ds.Fields("Description").value
            WeightUnits = Ds.Fields("Description").value
        End If
        Ds.Close()

        ' The metric branch divides by 2.2046224, which treats IdealWeight as pounds. For example,
        ' 150 shows as 68 kilos with a range of 61.23 to 74.84 kilos, or in pounds as 150 with a
        ' range of 135 to 165.
        IdealWeight = GetIdealWeight(rptSettings.Client.Height, rptSettings.Client.GetHeightUnits, rptSettings.Client.GetGender)

        If GetReg("Metric", "False") = "True" Then
            EnIdeal.Text = Math.Round(IdealWeight / 2.2046224, 1).ToString & " kilos plus or minus 10% (" & Math.Round((IdealWeight - (IdealWeight * 0.1)) / 2.2046224, 2).ToString & " kilos - " & Math.Round((IdealWeight + (IdealWeight * 0.1)) / 2.2046224, 2).ToString & " kilos)"
        Else
            EnIdeal.Text = IdealWeight.ToString & " lbs plus or minus 10% (" & IdealWeight - (IdealWeight * 0.1) & " lbs - " & IdealWeight + (IdealWeight * 0.1) & " lbs)"
        End If

        ' Hides both the caption and the value, though the text was already built above.
        If rptSettings.Client.NoIdealWeight = True Then
            EnIdeal.Visible = False
            LIdeal.Visible = False
        End If
        CurrentHeight = rptSettings.Client.Height

        ' Height is scaled by the current DsMeasure row's Conversion and by 2.54, and the
        ' resting-calorie formulas below use this product.
        CurrentHeight = CurrentHeight * DsMeasure.Fields("Conversion").value * 2.54

        DsScale.MoveFirst()
        ' DsScale is searched for a row whose Description equals the latest weight's units. With
        ' no match the first row is used.
        While Not DsScale.EOF AndAlso DsScale.Fields("Description").value <> WeightUnits
            DsScale.MoveNext()
        End While
        If DsScale.EOF Then DsScale.MoveFirst()

        ' ClientWeight and BestWeight keep the scaled display units. RecentWeight and
        ' ClientTargetWeight are multiplied by 0.4535924 only when Conversion is exactly 1,
        ' otherwise they stay as read. For example, 200 at Conversion 1 gives ClientWeight 200 and
        ' RecentWeight 90.72.
        ClientWeight = RecentWeight * DsScale.Fields("Conversion").value
        RecentWeight = RecentWeight * IIf(DsScale.Fields("Conversion").value = 1, 0.4535924, 1)
        BestWeight = ClientTargetWeight * DsScale.Fields("Conversion").value
        ClientTargetWeight = ClientTargetWeight * IIf(DsScale.Fields("Conversion").value = 1, 0.4535924, 1)

        StrSql = "Select RMR, RMRCalories, ActivityLevelCode from Client where ClientId = "
        StrSql = StrSql & rptSettings.Client.ClientId.ToString

        Ds.Open(StrSql, DB)

        ' When ActivityLevelCode is null or blank, the recordset is closed and none of the
        ' calorie, macronutrient or chart output is produced.
        If Not IsDBNull(Ds.Fields("ActivityLevelCode").value) Then
            If Ds.Fields("ActivityLevelCode").value.ToString.Trim.Length = 0 Then
                Ds.Close()
            Else

                ' A blank RMR chooses the "M" formula, "C" takes a stored calorie value, and any
                ' other code is used as it stands to pick the formula below.
                If IsDBNull(Ds.Fields("RMR").value) OrElse Ds.Fields("RMR").value.ToString.Trim.Length = 0 Then
                    ActivityLevel = "M"
                ElseIf Ds.Fields("RMR").value = "C" Then
                    ActivityLevel = "C"
                    RestingCalories = Ds.Fields("RMRCalories").value
                Else : ActivityLevel = Ds.Fields("RMR").value

                End If
                Ds.Close()

                ClientAge = Age(rptSettings.Client.DOB)

                ' RestingCalories is only nonzero here for a "C" client with a stored value. A "C"
                ' with 0 stored is neither "B" nor "M", so it falls to the body-fat branch.
                If RestingCalories = 0 Then
                    If ActivityLevel = "B" Then
                        If rptSettings.Client.Gender = "M" Then
                            ' The result is stored in a Short, so fractions are rounded. Formula
                            ' "M" for a male of 90.72 kg, height value 180 and age 40 gives 5 +
                            ' 907.2 + 1125 - 200 = 1837.2, stored as 1837.
                            RestingCalories = 66 + (13.75 * RecentWeight) + (5 * CurrentHeight) - (6.76 * ClientAge)
                        Else
                            RestingCalories = 655 + (9.56 * RecentWeight) + (1.85 * CurrentHeight) - (4.68 * ClientAge)
                        End If
                    ElseIf ActivityLevel = "M" Then
                        If rptSettings.Client.Gender = "M" Then
                            RestingCalories = 5 + (10 * RecentWeight) + (6.25 * CurrentHeight) - (5 * ClientAge)
                        Else
                            RestingCalories = -161 + (10 * RecentWeight) + (6.25 * CurrentHeight) - (5 * ClientAge)
                        End If
                    Else
                        ' Uses the client's most recent Body Fat test. With none, the sub exits
                        ' and the calorie and chart fields stay unset.
                        StrSql = "Select ClientTests.CreateDate, Value from Tests, ClientTests where Tests.TestId = ClientTests.TestId and "
                        StrSql = StrSql & "Tests.TestCode = ClientTests.TestCode and SubDescription = 'Body Fat' and ClientId = "
                        StrSql = StrSql & (rptSettings.Client.ClientId.ToString) & " order by ClientTests.CreateDate Desc "
                        Ds.Open(StrSql, DB)
                        If Ds.EOF Then
                            Ds.Close()
                            Exit Sub
                        End If
                        ' Lean mass is the weight times (1 - fat percent / 100). For example, 20%
                        ' fat at 90.72 gives 72.576 lean, and 370 + 21.6 × 72.576 = 1937.6, stored
                        ' as 1938.
                        RestingCalories = 370 + (21.6 * ((1 - (Ds.Fields("Value").value * 0.01)) * RecentWeight))
                        Ds.Close()

                    End If
                End If
                ' ActivityLevel is reused here for the client's activity code, with different
                ' factors for male and other genders. Any code other than I, S, M or A uses the
                ' custom activity average.
                If rptSettings.Client.Gender = "M" Then
                    ActivityLevel = rptSettings.Client.GetActivityLevel

                    If ActivityLevel = "I" Then
                        ActivityMultiplier = 1.3

                    ElseIf ActivityLevel = "S" Then
                        ActivityMultiplier = 1.6

                    ElseIf ActivityLevel = "M" Then
                        ActivityMultiplier = 1.7

                    ElseIf ActivityLevel = "A" Then
                        ActivityMultiplier = 2.1

                    Else
                        ActivityMultiplier = GetCustomActivity()

                    End If

                Else
                    ActivityLevel = rptSettings.Client.GetActivityLevel

                    If ActivityLevel = "I" Then
                        ActivityMultiplier = 1.3

                    ElseIf ActivityLevel = "S" Then
                        ActivityMultiplier = 1.5

                    ElseIf ActivityLevel = "M" Then
                        ActivityMultiplier = 1.6

                    ElseIf ActivityLevel = "A" Then
                        ActivityMultiplier = 1.9

                    Else
                        ActivityMultiplier = GetCustomActivity()

                    End If
                End If
                ' For example, 1837 resting calories with a factor of 1.7 gives 3122.9, rounded to
                ' 3123.
                Calories = Math.Round((RestingCalories * ActivityMultiplier), 0)
                V = Calories

                ' The weight gap is divided by 2 and multiplied by 7 to get days. For example, 200
                ' - 180 = 20 gives 70 days, and Dif is that value times 1000, here 70000.
                StartingDate = DateAdd("d", Math.Abs(((ClientWeight - BestWeight) / 2) * 7), LastDate)

                Dif = RoundUp((((ClientWeight - BestWeight) / 2) * 7) * 1000)

                'Check to see if greater than 1 kilo or less than 1kilo (2 pounds)
                If Dif > 1000 Then
                    WeightChange = 1000
                ElseIf Dif < -1000 Then
                    WeightChange = -1000
                Else
                    WeightChange = Dif
                End If

                CurrentDate = rptSettings.Client.GetTargetWeightDate()
                ' An unset target date equals the default Date value. In that case the daily
                ' change is the target amount times 500, and the goal date is LastDate plus the
                ' days needed. For example, an amount of 1 and a 20-pound gap give 70000 / 500 =
                ' 140 days.
                If CurrentDate = #12:00:00 AM# Then
                    WeightChange = rptSettings.Client.GetTargetWeightAmount() * 500
                    If WeightChange = 0 Then
                        DaysToSpend = 0
                    Else
                        If GetReg("Metric", "False") = "True" Then
                            DaysToSpend = RoundUp((((RecentWeight - ClientTargetWeight) / 2) * 7) * 1000 / WeightChange)
                        Else
                            DaysToSpend = RoundUp((((ClientWeight - BestWeight) / 2) * 7) * 1000 / WeightChange)
                        End If

                    End If
                    CurrentDate = LastDate
                    StartingDate = CurrentDate.AddDays(Math.Abs(DaysToSpend))
                    CurrentDate = StartingDate
                End If
                EnGoalDate.Text = Format(CurrentDate, "short date")
                ' When the goal date differs from LastDate, WeightChange becomes Dif spread over
                ' the days between them, rounded down by Int. For example, 70000 over 140 days
                ' gives 500.
                If CurrentDate = LastDate Then

                Else
                    WeightChange = Int(Dif / DateDiff("d", LastDate, CurrentDate, FirstDayOfWeek.Sunday))

                End If

                ' A positive WeightChange lowers the daily calorie target and a negative one
                ' raises it.
                Calories = Calories - WeightChange

                StrSql = "Select Fat, Protein, Carbohydrates from Client where ClientId = " & rptSettings.Client.ClientId.ToString
                Ds.Open(StrSql, DB)
                EnCalories.Text = Calories & " Calories"
                ' A stored percentage of 0 falls back to the registry defaults of 25 fat, 55 carbs
                ' and 20 protein. Grams are calories times the fraction, divided by 9 for fat and
                ' by 4 for the others. For example, 2623 × 0.25 / 9 = 72.86 gives 73 grams of fat.
                If Ds.Fields("Fat").Value = 0 Then
                    Fats = GetReg("Fat", "25") * 0.01
                Else
                    Fats = Ds.Fields("Fat").Value * 0.01
                End If
                EnFat.Text = Math.Round(Calories * Fats / 9, 0).ToString & " grams" & " (" & Fats * 100 & "%)"

                If Ds.Fields("Carbohydrates").Value = 0 Then
                    Carbs = GetReg("Carbs", "55") * 0.01
                Else
                    Carbs = Ds.Fields("Carbohydrates").Value * 0.01
                End If
                EnCarbs.Text = Math.Round(Calories * Carbs / 4, 0).ToString & " grams" & " (" & Carbs * 100 & "%)"

                If Ds.Fields("Protein").Value = 0 Then
                    Proteins = GetReg("Protein", "20") * 0.01
                Else
                    Proteins = Ds.Fields("Protein").Value * 0.01
                End If
                EnProtein.Text = Math.Round(Calories * Proteins / 4, 0).ToString & " grams" & " (" & Proteins * 100 & "%)"
                If GetReg("Metric", "False") = "True" Then
                    ' WeightChange times 7 over 3500 is shown as the weekly amount. For example,
                    ' 500 gives 1 lb a week, or 0.45 kilos with the metric setting.
                    EnLoss.Text = Math.Abs(Math.Round((WeightChange * 7 / 3500) / 2.2046224, 2)).ToString & " kilos a week."
                    EnCalcs.Text = "All calculations based on a current weight of " & Math.Round(RecentWeight, 2).ToString & " kilos, a target weight of " & Math.Round(ClientTargetWeight, 2).ToString & " kilos, and a target date of " & Format(CurrentDate, "short date") & "."
                Else
                    EnLoss.Text = Math.Abs(Math.Round(WeightChange * 7 / 3500, 2)).ToString & " lbs a week."
                    EnCalcs.Text = "All calculations based on a current weight of " & Math.Round(ClientWeight, 2).ToString & " lbs, a target weight of " & Math.Round(BestWeight, 2).ToString & " lbs, and a target date of " & Format(CurrentDate, "short date") & "."
                End If
                ' Only the caption changes for a gain; the amount is shown as an absolute value
                ' above.
                If WeightChange < 0 Then
                    LLoss.Text = "This Plan Will Result in a Gain of:"
                End If

                ' Reloaded because ActivityLevel may still hold the RMR code from earlier.
                ActivityLevel = rptSettings.Client.GetActivityLevel

                If ActivityLevel = "I" Then
                    EnActivity.Text = "These calculations are based upon a very light activity level (One day or less or aerobic or active exercise for 30 minutes or more)."

                ElseIf ActivityLevel = "S" Then
                    EnActivity.Text = "These calculations are based upon a light activity level (2 to 3 days of aerobic or active exercise for 30 minutes or more)."

                ElseIf ActivityLevel = "M" Then
                    EnActivity.Text = "These calculations are based upon a moderate activity level (3 to 5 days of aerobic or active exercise for 30 minutes or more)."

                ElseIf ActivityLevel = "A" Then
                    EnActivity.Text = "These calculations are based upon a heavy activity level (More than 5 days of aerobic or active exercise)."

                Else
                    EnActivity.Text = "These calculations are based upon the custom activity level specified for the client."

                End If

                Ds.Close()
                ' The chart is rebuilt on each format, and Series.Clear keeps repeated formatting
                ' from stacking pies.
                Chart.Titles(0).Font = New FontInfo(Color.Black, New System.Drawing.Font("Arial", 16, FontStyle.Bold), 0)
                Chart.Titles(0).Text = "Recommended Nutritional Breakdown for Client"
                Chart.Titles(1).Text = ""
                Chart.Backdrop.Color = Color.Transparent
                Chart.Backdrop.Color2 = Color.Transparent

                Chart.Series.Clear()

                Dim s As New DataDynamics.ActiveReports.Chart.Series
                s.Type = ChartType.Pie
                s.Properties("OutsideLabels") = False

                ' Each slice's value is its fraction of the calories, for example 0.2 for protein.
                ' The marker text shows the matching percentage.
                Dim Pro As New DataPoint
                Pro.YValues = New DoubleArray(Proteins)
                Pro.XValue = 0
                Pro.LegendText = "Protein"
                Pro.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.Red)
                Pro.Properties("ExplodeFactor") = 0.1
                Pro.LegendText = "Protein"
                Dim Marker1 As New Marker
                Marker1.Label.Format = Proteins * 100 & "%"
                Marker1.Style = MarkerStyle.ValueAndName
                Pro.Marker = Marker1
                s.Points.Add(Pro)

                Dim Cbs As New DataPoint
                Cbs.YValues = New DoubleArray(Carbs)
                Cbs.XValue = 0
                Cbs.LegendText = "Carbohydrates"
                Cbs.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.LightGreen)
                Cbs.Properties("ExplodeFactor") = 0.1
                Dim Marker2 As New Marker
                Marker2.Label.Format = Carbs * 100 & "%"
                Marker2.Style = MarkerStyle.ValueAndName
                Cbs.Marker = Marker2
                s.Points.Add(Cbs)

                Dim Fts As New DataPoint
                Fts.YValues = New DoubleArray(Fats)
                Fts.XValue = 0
                Fts.LegendText = "Fat"
                Fts.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Color.Blue)
                Fts.Properties("ExplodeFactor") = 0.1
                Dim Marker3 As New Marker
                Marker3.Label.Format = Fats * 100 & "%"
                Marker3.Style = MarkerStyle.ValueAndName
                Fts.Marker = Marker3
                s.Points.Add(Fts)

                Dim Marker4 As Marker
                Marker4 = New Marker
                Marker4.Style = MarkerStyle.ValueAndName
                s.Marker = Marker4

                Chart.Series.Add(s)
            End If
        Else
            ' Closes the client recordset when ActivityLevelCode is null, so nothing else is
            ' calculated.
            Ds.Close()
        End If

    End Sub

    ''' <summary>
    ''' The footer shows the facility name from the registry, empty if it is not set, and the
    ''' current practitioner.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
