' Fills one report detail section from the DsTests recordset. It walks the rows from the current
' one to EOF, filling up to seven dated columns of value, goal and norm labels and adding result,
' goal and norm points to the ChTests line chart. It then steps back onto the last row, and that
' row drives everything after the loop. This covers the axis title and labels from ListCode, the
' wall-range annotations from Annotations, the percentile doughnut on ChNorms from TestNorms, the
' result-versus-goal bars on ChResult, and the custom result and summary texts. One CADORecordset,
' oData2, is reused for each of these lookups. Controls left without data are hidden, and the
' controls below them are moved up by stacking each one under the one above.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Math
Imports System.Drawing.Printing
Imports DataDynamics.ActiveReports.Chart
Imports ARChart = DataDynamics.ActiveReports.Chart

Partial Public Class RPTest
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Sections "

    ''' <summary>
    ''' This handler consumes DsTests: the loop moves it to EOF and MovePrevious returns it to the
    ''' last row. Every field read after the loop therefore comes from that last row, not from the
    ''' row the section started on.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        
        ' ****************************************************************************
        ' Variables
        ' ****************************************************************************
        Dim oDP As ARChart.DataPoint
        Dim oData2 As New CADORecordset
        Dim sResults As String = ""
        Dim sSQL As String
        Dim dConversion As Double
        Dim nCtr As Integer
        Dim bUseMale As Boolean
        Dim dNorm As Double
        Dim bAbove50 As Boolean = False
        Dim oS1, oS2, oS3 As New Series
        Dim oSForTests As New Series
        Dim sPercent As String
        Dim oSForNorms As New Series
        Dim oSForG As New Series
        Dim bNeg As Boolean = False
        Dim oL As ARChart.LegendItem
        Dim oW, oWR As ARChart.WallRange
        Dim [oR] As ARChart.LegendItem
        Dim dValue As Double
        Dim oAn As ARChart.Annotations.AnnotationLine
        Dim oLe As ARChart.LegendItem

        ' ****************************************************************************

        '--------------------------------------------------------------------
        ' If no records found then exit
        '--------------------------------------------------------------------
        If DsTests.EOF Then Exit Sub

        '--------------------------------------------------------------------
        ' Get Units Conversion
        '--------------------------------------------------------------------
        sSQL = "Select Description, Conversion from ListCode where ListCode = " & DsTests.Fields(9).Value.ToString & " and "
        ' The ListCode row matched on fields 9 and 14 supplies the units description and the
        ' conversion divisor applied to every norm value below. The field values are concatenated
        ' into the SQL as plain text.
        sSQL = sSQL & "Code = " & DsTests.Fields(14).Value.ToString & " and ListCode > 0 "
        oData2.Open(sSQL, DB)
        If Not oData2.EOF Then
            sResults = oData2.Fields("Description").value
            If oData2.Fields("Conversion").value > 0 Then
                ' A positive Conversion is inverted so later code can multiply. For example,
                ' Conversion 2 gives dConversion 0.5, so a stored norm of 80 shows as 40. A zero
                ' or negative Conversion, or no matching row, leaves values unscaled at 1.
                dConversion = 1 / oData2.Fields("Conversion").value
            Else
                dConversion = 1
            End If
        Else
            dConversion = 1
        End If
        oData2.Close()

        '--------------------------------------------------------------------
        ' Get whether to use Male or Female
        '--------------------------------------------------------------------
        If Left(DsTests.Fields(8).Value, 1) = "M" Then
            ' Only the first character of field 8 is tested. Any first letter other than "M"
            ' selects the field 3 norm column instead of field 2.
            bUseMale = True
            ' This rounded seed value is replaced, unrounded, by every row in the loop that has
            ' field 2 set.
            If Not IsDBNull(DsTests.Fields(2).Value) Then dNorm = Math.Round(DsTests.Fields(2).Value * dConversion, 2)
        Else
            bUseMale = False
            If Not IsDBNull(DsTests.Fields(3).Value) Then dNorm = Math.Round(DsTests.Fields(3).Value * dConversion, 2)
        End If

        ' Existing series are removed before the result, goal and norm line series are added again
        ' after the loop.
        ChTests.Series.Clear()
        ChTests.ChartAreas(0).Axes(0).Title = ""
        oS1.Type = DataDynamics.ActiveReports.Chart.ChartType.LineAnnotation
        oS1.LegendText = "Client Result"
        oS2.Type = DataDynamics.ActiveReports.Chart.ChartType.LineAnnotation
        oS2.LegendText = "Client Goal"
        ' The norm series is only given a type and legend text when the first row has field 2. The
        ' same check on the last row later decides whether the series is added to the chart.
        If Not IsDBNull(DsTests.Fields(2).Value) Then
            oS3.Type = DataDynamics.ActiveReports.Chart.ChartType.LineAnnotation
            ' OrElse stops the empty-string comparison from running on a DBNull description, which
            ' then falls back to "Normative Value".
            If IsDBNull(DsTests.Fields("NormDescription").value) OrElse DsTests.Fields("NormDescription").value = "" Then
                sPercent = "Normative Value"
            Else
                sPercent = DsTests.Fields("NormDescription").value
            End If
            oS3.LegendText = sPercent
        End If

        ' nCtr counts the rows read. Cases 0 to 6 fill label sets 1 to 7, and any later rows only
        ' add chart points.
        nCtr = 0
        While Not DsTests.EOF
            Select Case nCtr

                Case 0
                    ' Each case writes one column: the date in short date form, then
                    ' FormatValue(False) for the value and FormatValue(True) for the goal, with
                    ' "-" shown when the goal is null.
                    LDate1.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue1.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal1.Text = "-"
                    Else
                        LGoal1.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm1.Text = "-"
                    Else
                        ' IIf evaluates both arguments, so fields 2 and 3 are both multiplied and
                        ' rounded whichever gender applies. The result is rounded to 2 places; for
                        ' example, 33.333 with dConversion 1 shows 33.33.
                        LNorm1.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                ' Cases 1 to 6 repeat case 0 exactly, differing only in which numbered label
                ' controls they write.
                Case 1
                    LDate2.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue2.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal2.Text = "-"
                    Else
                        LGoal2.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm2.Text = "-"
                    Else
                        LNorm2.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                Case 2
                    LDate3.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue3.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal3.Text = "-"
                    Else
                        LGoal3.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm3.Text = "-"
                    Else
                        LNorm3.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                Case 3
                    LDate4.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue4.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal4.Text = "-"
                    Else
                        LGoal4.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm4.Text = "-"
                    Else
                        LNorm4.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                Case 4
                    LDate5.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue5.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal5.Text = "-"
                    Else
                        LGoal5.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm5.Text = "-"
                    Else
                        LNorm5.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                Case 5
                    LDate6.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue6.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal6.Text = "-"
                    Else
                        LGoal6.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm6.Text = "-"
                    Else
                        LNorm6.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
                Case 6
                    LDate7.Text = Format(DsTests.Fields(4).Value, "Short Date")
                    LValue7.Text = FormatValue(False)
                    If IsDBNull(DsTests.Fields(1).Value) Then
                        LGoal7.Text = "-"
                    Else
                        LGoal7.Text = FormatValue(True)
                    End If
                    If IsDBNull(DsTests.Fields(2).Value) Then
                        LNorm7.Text = "-"
                    Else
                        LNorm7.Text = IIf(bUseMale, Math.Round(DsTests.Fields(2).Value * dConversion, 2), Math.Round(DsTests.Fields(3).Value * dConversion, 2))
                    End If
            End Select
            ' The counter is advanced after the labels are written, so the next row fills the next
            ' set. After the loop nCtr equals the number of rows read.
            nCtr += 1

            ' Every row adds a result point labelled with its short date. A negative result, goal
            ' or norm sets bNeg, which later moves axis 0 on ChTests.
            oDP = New ARChart.DataPoint(Format(DsTests.Fields(4).Value, "short date"), New ARChart.DoubleArray(New Double() {DsTests.Fields(0).Value}), False)
            oS1.Points.Add(oDP)
            If DsTests.Fields(0).Value < 0 Then bNeg = True
            If Not IsDBNull(DsTests.Fields(1).Value) Then
                oDP = New ARChart.DataPoint(Format(DsTests.Fields(4).Value, "short date"), New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False)
                oS2.Points.Add(oDP)
                If DsTests.Fields(1).Value < 0 Then bNeg = True
            Else
                ' A missing goal is plotted as 0, so the goal series keeps one point for each date
                ' alongside the result series.
                oDP = New ARChart.DataPoint(Format(DsTests.Fields(4).Value, "short date"), New ARChart.DoubleArray(New Double() {0}), False)
                oS2.Points.Add(oDP)
            End If
            If Not IsDBNull(DsTests.Fields(2).Value) Then
                If bUseMale Then
                    ' The chart norm is scaled but not rounded, unlike the labels. A stored 33.333
                    ' plots as 33.333 while its label reads 33.33.
                    dNorm = DsTests.Fields(2).Value * dConversion
                Else
                    dNorm = DsTests.Fields(3).Value * dConversion
                End If
                oDP = New ARChart.DataPoint(Format(DsTests.Fields(4).Value, "short date"), New ARChart.DoubleArray(New Double() {dNorm}), False)
                oS3.Points.Add(oDP)
                If dNorm < 0 Then bNeg = True
            End If

            ' The loop only stops once DsTests reaches EOF.
            DsTests.MoveNext()
        End While
        ' Stepping back from EOF puts DsTests on the last row, which every later field read
        ' depends on.
        DsTests.MovePrevious()

        '--------------------------------------------------------------------
        ' Set Axis Title
        '--------------------------------------------------------------------
        If DsTests.Fields("SubList").value > 0 Then
            ' With a positive SubList, the title comes from that list. TestUnitsCode -1 selects
            ' the row flagged Default; any other value selects the row with that Code. No matching
            ' row gives an empty title.
            sSQL = "Select Description from ListCode where ListCode = " & DsTests.Fields("SubList").value & " and "
            If DsTests.Fields("TestUnitsCode").value = -1 Then
                sSQL &= "[Default] = True "
            Else
                sSQL += "Code = " & DsTests.Fields("TestUnitsCode").value
            End If
            oData2.Open(sSQL, DB)
            If oData2.EOF Then
                sResults = ""
            Else
                sResults = oData2.Fields("Description").value
            End If
        Else
            ' Without a sub-list, field 7 of the last row is the title text.
            sResults = DsTests.Fields(7).Value
        End If
        ' When IsNumber rejects the first value label's text, the units text is blanked for both
        ' the labels and the axis title.
        If Not IsNumber(LValue1.Text) Then sResults = ""

        ' nCtr - 1 indexes the last filled set, and the set after it receives the units text. For
        ' example, three rows give nCtr 3, which selects Case 2 and writes set 4. Eight or more
        ' rows match no case, so nothing is written.
        Select Case nCtr - 1

            Case 0
                LValue2.Text = sResults
                LGoal2.Text = sResults
                LNorm2.Text = sResults
            Case 1
                LValue3.Text = sResults
                LGoal3.Text = sResults
                LNorm3.Text = sResults
            Case 2
                LValue4.Text = sResults
                LGoal4.Text = sResults
                LNorm4.Text = sResults
            Case 3
                LValue5.Text = sResults
                LGoal5.Text = sResults
                LNorm5.Text = sResults
            Case 4
                LValue6.Text = sResults
                LGoal6.Text = sResults
                LNorm6.Text = sResults
            Case 5
                LValue7.Text = sResults
                LGoal7.Text = sResults
                LNorm7.Text = sResults
            Case 6
                LValue8.Text = sResults
                LGoal8.Text = sResults
                LNorm8.Text = sResults
        End Select

        ' ChResult later copies this axis title from ChTests.
        ChTests.ChartAreas(0).Axes(2).Title = sResults
        ChTests.Series.Add(oS1)
        ChTests.Series.Add(oS2)
        ' If any plotted value was negative, axis 0 is positioned at 0 and its labels are drawn at
        ' the bottom.
        If bNeg Then
            ChTests.ChartAreas(0).Axes(0).Position = 0
            ChTests.ChartAreas(0).Axes(0).LabelsAtBottom = True
        End If

        '--------------------------------------------------------------------
        ' Process Axis Labels
        '--------------------------------------------------------------------
        If DsTests.Fields("SubList").value > 0 Then
            ' Sub-list rows are read in ListOrder order and become category labels on both charts,
            ' but only when the first row has Other = -1.
            sSQL = "Select Description, ListOrder, Code, Other from ListCode where ListCode = " & DsTests.Fields("SubList").value
            sSQL &= " order by ListOrder "
            oData2.Open(sSQL, DB)
            If Not oData2.EOF AndAlso Not IsDBNull(oData2.Fields("Other").value) AndAlso oData2.Fields("Other").value = -1 Then
                ' When the first row's Code is 1, a blank label is added first, so every
                ' description lands one label position later.
                If oData2.Fields("Code").value = 1 Then
                    ChTests.ChartAreas(0).Axes(2).Labels.Add(" ")
                    ChResult.ChartAreas(0).Axes(2).Labels.Add(" ")
                End If
                While Not oData2.EOF
                    ChTests.ChartAreas(0).Axes(2).Labels.Add(oData2.Fields("Description").value)
                    ChResult.ChartAreas(0).Axes(2).Labels.Add(oData2.Fields("Description").value)
                    oData2.MoveNext()
                End While
                ' After the label loop reaches EOF, MovePrevious returns to the last sub-list row.
                ' Its Code becomes the axis maximum on both charts; for example, codes 1 to 5 give
                ' a range of 0 to 5.
                oData2.MovePrevious()
                ChResult.ChartAreas(0).Axes(2).Min = 0
                ChResult.ChartAreas(0).Axes(2).Max = oData2.Fields("Code").value
                ChResult.ChartAreas(0).Axes(2).SmartLabels = False
                ChResult.ChartAreas(0).Axes(2).TickOffset = 1
                ' A major tick step of 1 is set on ChResult only; ChTests keeps its own step.
                ChResult.ChartAreas(0).Axes(2).MajorTick.Step = 1
                ChTests.ChartAreas(0).Axes(2).Min = 0
                ChTests.ChartAreas(0).Axes(2).Max = oData2.Fields("Code").value
                ChTests.ChartAreas(0).Axes(2).SmartLabels = False
                ChTests.ChartAreas(0).Axes(2).TickOffset = 1
            End If
            oData2.Close()
        End If

        '--------------------------------------------------------------------
        ' Add series for normative range if necessary
        '--------------------------------------------------------------------
        If Not IsDBNull(DsTests.Fields(2).Value) Then ChTests.Series.Add(oS3)

        '--------------------------------------------------------------------
        ' Process Annotations
        '--------------------------------------------------------------------
        sSQL = "Select AnnKey, AnnType, AnnValue, AnnTopValue, AnnColor, AnnText from Annotations where "
        ' Embedded single quotes in text values are doubled. Rows match this test, either ClientId
        ' -1 or this client, an age range containing the client's age, and gender 'A' or the
        ' client's gender.
        sSQL &= "TestId = " & RptSettings.TestId & " and TestCode = '" & Replace(RptSettings.TestCode, "'", "''")
        sSQL &= "' and (ClientId = -1 or ClientId = " & RptSettings.Client.ClientId.ToString & ") "
        sSQL &= "and StartAge <= " & Age(RptSettings.Client.DOB).ToString & " and "
        sSQL &= "EndAge >= " & Age(RptSettings.Client.DOB).ToString & " and (Gender = 'A' or Gender = '"
        ' Rows are sorted by AnnType descending, which sets the order in which wall ranges and
        ' legend entries are added.
        sSQL &= Replace(RptSettings.Client.Gender, "'", "''") & "') order by AnnType Desc"
        oData2.Open(sSQL, DB)
        While Not oData2.EOF
            ' Type "L" draws a line as a wall range whose start and end are both AnnValue, with a
            ' line marker in the legend. Any other type fills a band from AnnValue to AnnTopValue,
            ' with a box marker.
            If oData2.Fields("AnnType").value = "L" Then
                oW = New ARChart.WallRange
                oW.PrimaryAxis = ChTests.ChartAreas(0).Axes("AxisY")
                oW.StartValue = oData2.Fields("AnnValue").value
                oW.EndValue = oData2.Fields("AnnValue").value
                ' AnnColor is passed to Color.FromArgb as a packed ARGB integer, so a stored value
                ' with a zero alpha byte is fully transparent.
                oW.Border = New ARChart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value), 2))
                oW.DrawOnTopOfGridLines = True
                oW.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value))
                ChTests.ChartAreas(0).WallRanges.Add(oW)
                oL = New ARChart.LegendItem
                oL.Text = oData2.Fields("AnnText").value
                oL.Style = DataDynamics.ActiveReports.Chart.StdLegendMarker.Line
                oL.Marker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
                oL.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value), 2)
                ChTests.Legends(0).LegendItems.Add(oL)
            Else
                oWR = New ARChart.WallRange
                oWR.PrimaryAxis = ChTests.ChartAreas(0).Axes("AxisY")
                oWR.StartValue = oData2.Fields("AnnValue").value
                oWR.EndValue = oData2.Fields("AnnTopValue").value
                oWR.Border = New ARChart.Border(New DataDynamics.ActiveReports.Chart.Graphics.Line(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value), 2))
                oWR.DrawOnTopOfGridLines = True
                oWR.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value))
                oWR.Visible = True
                ChTests.ChartAreas(0).WallRanges.Add(oWR)
                [oR] = New ARChart.LegendItem
                [oR].Text = oData2.Fields("AnnText").value
                [oR].Style = DataDynamics.ActiveReports.Chart.StdLegendMarker.Box
                [oR].Marker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
                [oR].Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.FromArgb(oData2.Fields("AnnColor").value))
                ChTests.Legends(0).LegendItems.Add([oR])
            End If
            oData2.MoveNext()
        End While
        oData2.Close()

        '--------------------------------------------------------------------
        ' Process Normative Data
        '--------------------------------------------------------------------
        If Not IsDBNull(DsTests.Fields(2).Value) Then
            ' The norm age comes from field 11 of the last row, whereas the other lookups use the
            ' client's DOB from RptSettings. Rows are sorted by Percent.
            sSQL = "Select MaleValue, FemaleValue, Percent from TestNorms where TestId = "
            sSQL &= RptSettings.TestId.ToString & " and TestCode = '" & Replace(RptSettings.TestCode, "'", "''") & "' And StartAge <= "
            sSQL &= Age(DsTests.Fields(11).Value) & " and EndAge >= " & Age(DsTests.Fields(11).Value)
            sSQL &= " order by Percent"
            oData2.Open(sSQL, DB)
            ' At least two norm rows are required; otherwise ChNorms is hidden and the controls
            ' below it move up.
            If Not oData2.EOF AndAlso oData2.RecordCount > 1 Then
                ' The loop scans rows in Percent order. With field 10 true, it stops at the first
                ' row whose scaled gender value is above the result; with field 10 false, it stops
                ' at the first row whose value is below the result. It also stops at EOF.
                Do Until (DsTests.Fields(10).Value And DsTests.Fields(0).Value < IIf(bUseMale, oData2.Fields("MaleValue").value * dConversion, oData2.Fields("FemaleValue").value * dConversion)) Or (Not DsTests.Fields(10).Value And DsTests.Fields(0).Value > IIf(bUseMale, oData2.Fields("MaleValue").value * dConversion, oData2.Fields("FemaleValue").value * dConversion))
                    oData2.MoveNext()
                    If oData2.EOF Then Exit Do
                Loop
                ' Stepping back picks the row before the stopping row. For example, with field 10
                ' true, Percent 10/50/90, values 20/30/40 and a result of 35, the loop stops at 40
                ' and backs up to 50. Stopping on the first row reaches BOF, so the 10 fallback is
                ' used; reaching EOF gives the last row's Percent.
                oData2.MovePrevious()
                If oData2.BOF Then
                    dNorm = 10
                Else
                    dNorm = oData2.Fields("Percent").value
                End If
                ChNorms.Series.Clear()
                oSForNorms.Type = DataDynamics.ActiveReports.Chart.ChartType.Doughnut2D
                oSForNorms.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {dNorm}), False))
                ChNorms.ChartAreas(0).Axes(0).Title = Format(DsTests.Fields(4).Value, "short date")
                ' A percentile of 50 or more colours the doughnut green and sets bAbove50. When a
                ' goal exists, that forces the positive summary text whatever the goal comparison
                ' gives.
                If dNorm >= 50 Then
                    bAbove50 = True
                    oSForNorms.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Green)
                Else
                    oSForNorms.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                End If
                ChNorms.Series.Add(oSForNorms)
            Else
                ' Only ChResult, LSummary and EnSummary are restacked here. Each one is placed at
                ' the bottom edge of the control above it.
                ChNorms.Visible = False
                ChResult.Top = ChNorms.Top
                LSummary.Top = ChResult.Top + ChResult.Height
                EnSummary.Top = LSummary.Top + LSummary.Height
            End If
            oData2.Close()
        Else
            ' Without a norm, the custom result label and text are also restacked between ChResult
            ' and the summary.
            ChNorms.Visible = False
            ChResult.Top = ChNorms.Top
            LCustomResult.Top = ChResult.Top + ChResult.Height
            EnCustomResult.Top = LCustomResult.Top + LCustomResult.Height
            LSummary.Top = EnCustomResult.Top + EnCustomResult.Height
            EnSummary.Top = LSummary.Top + LSummary.Height
        End If

        '***************************
        ChResult.Series.Clear()
        ' Field 10 chooses the "Higher" or "Lower" wording and the branch below that builds the
        ' bars.
        ChResult.Titles(0).Text = "Result Relative to Goal (" & IIf(DsTests.Fields(10).Value, "Higher", "Lower") & " is better)"
        ChResult.ChartAreas(0).Axes(2).Title = ChTests.ChartAreas(0).Axes(2).Title
        ChResult.ChartAreas(0).Axes(2).TitleFont.Angle = 0
        ChResult.ChartAreas(0).Axes(0).Title = Format(DsTests.Fields(4).Value, "short date")
        oSForTests.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar2D
        oSForG.Type = DataDynamics.ActiveReports.Chart.ChartType.Bar2D
        oSForG.LegendText = ""
        ' Higher is better. Normally the result is drawn as a bar, with a red gap bar up to the
        ' goal. For example, result 30 and goal 45 give a 30 bar and a 15 "Client Deficiency" bar.
        ' A result at or above the goal gets no gap bar.
        If DsTests.Fields(10).Value Then
            oSForTests.LegendText = "Client Amount"
            oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.LightGreen)
            ' A negative result below the goal is coloured red. If the goal is also negative, the
            ' series becomes a doughnut and axis 0 is placed at the goal value.
            If Not IsDBNull(DsTests.Fields(1).Value) AndAlso ((DsTests.Fields(0).Value < 0) And (DsTests.Fields(1).Value > DsTests.Fields(0).Value)) Then
                If DsTests.Fields(1).Value < 0 Then
                    oSForTests.Type = DataDynamics.ActiveReports.Chart.ChartType.Doughnut2D
                    oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                    ChResult.ChartAreas(0).Axes(0).Position = DsTests.Fields(1).Value
                    ChResult.ChartAreas(0).Axes(0).LabelsAtBottom = True
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(0).Value}), False))
                    oSForTests.LegendText = "Client Deficiency"
                Else
                    oSForTests.LegendText = "Client Deficiency"
                    oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(0).Value}), False))
                End If
            Else
                ' When the goal is even lower than a negative result, the doughnut shows the goal
                ' in light green and axis 0 is placed at the result.
                If Not IsDBNull(DsTests.Fields(1).Value) AndAlso ((DsTests.Fields(0).Value < 0) And (DsTests.Fields(1).Value < DsTests.Fields(0).Value)) Then
                    oSForTests.Type = DataDynamics.ActiveReports.Chart.ChartType.Doughnut2D
                    oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.LightGreen)
                    ChResult.ChartAreas(0).Axes(0).Position = DsTests.Fields(0).Value
                    ChResult.ChartAreas(0).Axes(0).LabelsAtBottom = True
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                    oSForTests.LegendText = "Client Amount"
                Else
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(0).Value}), False))
                End If
            End If
            ' The gap bar is only built for bar layouts that have a goal. Leaving its LegendText
            ' empty later keeps it off the chart.
            If Not IsDBNull(DsTests.Fields(1).Value) And oSForTests.Type <> DataDynamics.ActiveReports.Chart.ChartType.Doughnut2D Then
                oSForG.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                oSForG.LegendText = "Client Deficiency"
                ' A negative goal below the result is drawn as the green "Client Amount" instead
                ' of a deficiency.
                If DsTests.Fields(1).Value < 0 And DsTests.Fields(0).Value > DsTests.Fields(1).Value Then
                    oSForG.LegendText = "Client Amount"
                    oSForG.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.LightGreen)
                    oSForG.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                Else
                    If DsTests.Fields(0).Value < 0 Then
                        oSForG.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                    Else
                        If DsTests.Fields(1).Value > DsTests.Fields(0).Value Then
                            ' The gap is the goal minus the result; for example, goal 45 and
                            ' result 30 give 15.
                            oSForG.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value - DsTests.Fields(0).Value}), False))
                        Else
                            oSForG.LegendText = ""
                        End If
                    End If
                End If
            Else
                oSForG.LegendText = ""
            End If
        Else
            ' Lower is better. A zero or missing goal adds no bars at all. Otherwise the goal is
            ' the light green base bar.
            If Not IsDBNull(DsTests.Fields(1).Value) AndAlso DsTests.Fields(1).Value <> 0 Then
                If (DsTests.Fields(0).Value < 0) And (DsTests.Fields(1).Value < DsTests.Fields(0).Value) Then
                    oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                Else
                    oSForTests.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                End If
                oSForTests.LegendText = "Client Goal"
                oSForTests.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.LightGreen)
                ' A result above the goal adds a red excess bar equal to the difference. For
                ' example, result 60 and goal 45 give 15. A negative goal instead adds the goal
                ' itself in green.
                If DsTests.Fields(0).Value > DsTests.Fields(1).Value Then
                    oSForG.LegendText = "Client Excess"
                    oSForG.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Red)
                    If DsTests.Fields(1).Value < 0 Then
                        oSForG.LegendText = "Client Goal"
                        oSForG.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(Drawing.Color.Green)
                        oSForG.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {DsTests.Fields(1).Value}), False))
                    Else
                        dValue = Convert.ToDouble(DsTests.Fields(0).Value - DsTests.Fields(1).Value)
                        oSForG.Points.Add(New ARChart.DataPoint(0, New ARChart.DoubleArray(New Double() {dValue}), False))
                    End If
                End If
            End If
        End If
        ChResult.Series.Add(oSForTests)
        ' Whenever a goal exists, a dashed blue line at the goal value is drawn from x 0 to x 1
        ' across the result chart, with a matching "Goal" legend entry.
        If Not IsDBNull(DsTests.Fields(1).Value) Then
            oAn = New ARChart.Annotations.AnnotationLine
            oAn.StartPoint = New DataDynamics.ActiveReports.Chart.Graphics.Point2d(0, DsTests.Fields(1).Value)
            oAn.EndPoint = New DataDynamics.ActiveReports.Chart.Graphics.Point2d(1, DsTests.Fields(1).Value)
            oAn.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(Drawing.Color.Blue, 5, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dashed)
            oSForTests.Annotations.Add(oAn)
            oLe = New ARChart.LegendItem
            oLe.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(Drawing.Color.Blue, 5, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dashed)
            oLe.Text = "Goal"
            oLe.Style = DataDynamics.ActiveReports.Chart.StdLegendMarker.Line
            oLe.Marker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.None
            ChResult.Legends(0).LegendItems.Add(oLe)
        End If
        ' Empty legend text is the signal that no gap or excess bar was built.
        If oSForG.LegendText <> "" Then ChResult.Series.Add(oSForG)
        ' Only the bar layouts swap axes direction; the doughnut layouts keep the default
        ' orientation.
        If oSForTests.Type <> DataDynamics.ActiveReports.Chart.ChartType.Doughnut2D Then ChResult.ChartAreas(0).SwapAxesDirection = True

        '--------------------------------------------------------------------
        ' Process Custom Result
        '--------------------------------------------------------------------
        sSQL = "Select Description from TestResults where TestId = " & RptSettings.TestId.ToString & " and TestCode = '"
        sSQL &= Replace(RptSettings.TestCode, "'", "''") & "' and StartAge <= " & Age(RptSettings.Client.DOB).ToString & " and EndAge >= "
        sSQL &= Age(RptSettings.Client.DOB).ToString & " and (Gender = 'A' or Gender = '"
        ' Commas in the result text are replaced with dots, so a culture that uses a decimal comma
        ' still yields a SQL numeric literal; for example, 12,5 becomes 12.5.
        sSQL &= Replace(RptSettings.Client.Gender.ToUpper, "'", "''") & "') and StartResult <= " & DsTests.Fields(0).Value.ToString.Replace(",", ".")
        sSQL &= " and EndResult >= " & DsTests.Fields(0).Value.ToString.Replace(",", ".")
        oData2.Open(sSQL, DB)
        ' If no result range matches, the custom result controls are hidden and the summary
        ' controls take over their positions.
        If oData2.EOF Then
            LCustomResult.Visible = False
            LSummary.Top = LCustomResult.Top
            EnCustomResult.Visible = False
            EnSummary.Top = EnCustomResult.Top
        Else
            EnCustomResult.Text = oData2.Fields("Description").value
        End If
        oData2.Close()

        '――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――
        ' Process description
        '――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――
        EnDescription.Text = IIf(IsDBNull(DsTests.Fields("Description2").Value), "", DsTests.Fields("Description2").Value)

        '――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――
        ' Process summary (for this case DsTest fields must be:
        ' 0 = the current value (TestValues.Value)
        ' 1 = Goal
        ' 10 = Invert Graph (for bucket case)
        ' Summary must be:
        ' PlusDescription to say it's ok
        ' NegDescription to say it's bad
        '――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――
        If Not IsDBNull(DsTests.Fields(1).Value) Then
            ' The goal counts as met when field 10 is false and goal is at least the result, or
            ' when field 10 is true and goal is at most the result. For example, lower is better
            ' with goal 45 and result 40 is met. A true bAbove50 set by the percentile is never
            ' cleared here.
            If ((Not DsTests.Fields(10).Value) And DsTests.Fields(1).Value >= DsTests.Fields(0).Value) Or ((DsTests.Fields(10).Value) And DsTests.Fields(1).Value <= DsTests.Fields(0).Value) Then bAbove50 = True
            If bAbove50 Then
                sSQL = "Select PlusDescription, Description2 from Tests where TestId = " & RptSettings.TestId.ToString & " and "
                sSQL &= "TestCode = '" & Replace(RptSettings.TestCode, "'", "''") & "'"
            Else
                sSQL = "Select NegDescription, Description2 from Tests where TestId = " & RptSettings.TestId.ToString & " and "
                sSQL &= "TestCode = '" & Replace(RptSettings.TestCode, "'", "''") & "'"
            End If
            oData2.Open(sSQL, DB)
            ' Column 0 is PlusDescription or NegDescription, depending on which query was built; a
            ' null value shows as empty text.
            EnSummary.Text = IIf(IsDBNull(oData2.Fields(0).Value), "", oData2.Fields(0).Value)
            oData2.Close()
        Else
            ' With no goal there is nothing to compare, so the summary and the result chart are
            ' hidden.
            EnSummary.Visible = False
            ChResult.Visible = False
            LSummary.Visible = False
        End If

    End Sub

#End Region

End Class
