' Builds the client's test-results panel: an optional summary column chart of tests that have
' normative values, then one chart per distinct test the client took in the selected dates, each
' with a view button and an annotate button beside it. GetClientCharts first disposes the controls
' left in the shared Ch, PBTestView and PBTestAnnotate arrays, then refills them by index in step
' with ChBarTests. A running offset H stacks each new chart below the previous one. The annotate
' button's Tag carries that shared index, so PBTestAnnotate_Click can find the chart and its data
' again and refresh the chart after annotation.
Option Strict Off
Option Explicit On

Imports C1.C1PrintDocument
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dates come either from the start and end pickers or, when TestDates is set, from that list
    ''' of single days; the same rule filters both the CChTests data and the SQL queries.
    ''' </summary>
    Private Sub GetClientCharts()
        Dim ChartTests As CChTests
        Dim DsTests As New CADORecordset
        Dim dsChTests As New CADORecordset
        Dim SQl As String
        Dim I As Short
        Dim X As Short
        Dim H As Long
        Dim AnnotateParam As Hashtable
        Dim ILBDYDate As Integer

        I = 0
        X = 0
        ' The test set is built from the client's gender, their age computed from DOB, the date
        ' range and TestDates; the HASNORMS filter limits it to normed tests for the summary chart
        ' only.
        ChartTests = New CChTests(Client.ClientId, Client.Gender, Common.Age(Client.DOB), EnTestStartDate.Value, EnTestEndDate.Value, TestDates)
        ChartTests.Filter = "HASNORMS"
        ChartTests.ApplySort(Nothing, System.ComponentModel.ListSortDirection.Ascending)
        ' Cleanup covers indices 0 to 150, while the fill loop stops after 150 charts (0 to 149).
        ' The annotate button is removed under the view-button check because both are always
        ' created together for the same index.
        For I = 0 To 150
            If Not (Ch(I) Is Nothing) Then
                Me.CHNorms.Controls.Remove(Ch(I))
                Ch(I).Dispose()
                Ch(I) = Nothing
            End If
            If Not (PBTestView(I) Is Nothing) Then
                Me.CHNorms.Controls.Remove(PBTestView(I))
                PBTestView(I).Dispose()
                PBTestView(I) = Nothing
                Me.CHNorms.Controls.Remove(PBTestAnnotate(I))
                PBTestAnnotate(I).Dispose()
                PBTestAnnotate(I) = Nothing
            End If
        Next
        ' H becomes the top of the first per-test chart: 30 px below the summary chart when it is
        ' shown, otherwise 30 px below its top so the label sits in its place.
        If ChartTests.Count > 0 Then
            ChNorm.ChartType = ChartType.ColumnChart
            ChNorm.DataSource = ChartTests.GetNormChartData
            ChNorm.ColorModel.CustomPalette = New System.Drawing.Color() { _
                                  System.Drawing.Color.Red, _
                                  System.Drawing.Color.Green, _
                                  System.Drawing.Color.Blue, _
                                  System.Drawing.Color.Orange, _
                                  System.Drawing.Color.Violet, _
                                  System.Drawing.Color.Yellow, _
                                  System.Drawing.Color.Aqua, _
                                  System.Drawing.Color.DimGray, _
                                  System.Drawing.Color.DarkRed, _
                                  System.Drawing.Color.YellowGreen, _
                                  System.Drawing.Color.Beige, _
                                  System.Drawing.Color.Black, _
                                  System.Drawing.Color.Brown, _
                                  System.Drawing.Color.BlueViolet, _
                                  System.Drawing.Color.Chocolate, _
                                  System.Drawing.Color.DarkGoldenrod, _
                                  System.Drawing.Color.BlanchedAlmond}
            ChNorm.Axis.X.Extent = 10
            ChNorm.Axis.Y.Extent = 15
            ChNorm.Axis.X.MajorGridLines.Visible = False
            ChNorm.TitleLeft.Visible = True
            ChNorm.TitleLeft.Text = "Score vs Population Percentage"
            ChNorm.TitleLeft.HorizontalAlign = StringAlignment.Center
            ChNorm.TitleLeft.Orientation = TextOrientation.Horizontal

            ChNorm.TitleTop.Text = "Summary of Test Scores Over Time (Higher is better)"
            ChNorm.TitleTop.Font = New Font("Arial", 12, FontStyle.Bold)
            ChNorm.TitleTop.HorizontalAlign = StringAlignment.Center

            ChNorm.Legend.Visible = True
            ChNorm.Legend.Location = LegendLocation.Top
            ChNorm.Legend.DataAssociation = ChartTypeData.Series
            ChNorm.Legend.Margins.Top = 1
            ChNorm.Legend.Margins.Bottom = 1
            ChNorm.Legend.SpanPercentage = 32
            ChNorm.Axis.X.Labels.Visible = False
            ' The summary axis is pinned to 0 to 100 with a custom range, so every normed test is
            ' scaled the same way.
            ChNorm.Axis.Y.RangeMin = 0
            ChNorm.Axis.Y.RangeMax = 100
            ChNorm.Axis.Y.RangeType = AxisRangeType.Custom
            ChNorm.Visible = True
            ChNorm.Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)
            LNorm.Text = "Only Tests with normative values will be shown on the above chart. See below for full test details."
            LNorm.Top = ChNorm.Top + 271
            LNorm.Anchor = (AnchorStyles.Top Or AnchorStyles.Left)
            H = ChNorm.Top + ChNorm.Height + 30
        Else
            ChNorm.Visible = False
            LNorm.Text = "No Tests with Normative value found for the selected date range"
            LNorm.Top = ChNorm.Top + 3
            H = ChNorm.Top + 30
        End If

        ' Distinct tests the client has rows for, ordered by description, which sets the
        ' top-to-bottom order of the per-test charts.
        SQl = "Select distinct Tests.Testid, Tests.Testcode, Tests.Description, NormDescription from Tests, ClientTests "
        SQl = SQl & "where Tests.TestId = ClientTests.TestId and Tests.TestCode = ClientTests.TestCode and "
        SQl = SQl & "ClientId = " & Client.ClientId.ToString & " and ("
        If TestDates Is Nothing Then
            ' The range runs from the start date at midnight through 23:59:59 on the end date,
            ' both inclusive. Dates use the en-US MM/dd/yyyy form inside # delimiters so the
            ' literal reads month-first whatever the machine's locale.
            SQl = SQl & "ClientTests.CreateDate >= #" & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
            SQl = SQl & CDate(EnTestEndDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) + " 23:59:59#) "
        Else
            ' Each listed day becomes its own whole-day clause ending in " or ". With two days the
            ' result is "((day1 range) or (day2 range)) " after the trailing four characters are
            ' cut off and the outer parenthesis is closed.
            For I = 0 To TestDates.Count - 1
                SQl = SQl & "(ClientTests.CreateDate >= #" & TestDates(I).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
                SQl = SQl & TestDates(I).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) or "
            Next I
            SQl = SQl.Substring(0, SQl.Length - 4) & ") "
        End If
        SQl = SQl & "order by Tests.Description "
        DsTests.Open(SQl, DB)


        ' The filter is cleared so the clones below start from every test rather than only the
        ' normed ones.
        ChartTests.Filter = ""
        I = 0
        While Not DsTests.EOF
            ChBarTests(I) = New CChTests
            ChBarTests(I) = ChartTests.Clone
            ' Each clone is narrowed to one test by id and code, matching the row read from
            ' DsTests.
            ChBarTests(I).Filter = "TESTID=" & DsTests.Fields("TestId").value.ToString & ",TESTCODE=" & DsTests.Fields("TestCode").value
            ChBarTests(I).ApplySort(Nothing, System.ComponentModel.ListSortDirection.Ascending)
            Ch(I) = New Infragistics.Win.UltraWinChart.UltraChart
            Ch(I).Top = H
            Ch(I).Left = 3
            ' Charts take 85% of the panel width, which leaves room on the right for the buttons.
            Ch(I).Width = CHNorms.Width * 0.85
            Ch(I).Height = CHNorms.Height

            ' Test 53 with code E is drawn as a two-line chart of Value and Value2, labelled
            ' Systolic and Diastolic. Its rows are read straight from ClientTests with the same
            ' date rule instead of coming from CChTests.
            If DsTests.Fields("TestId").value = 53 And DsTests.Fields("TestCode").value = "E" Then
                Ch(I).ChartType = ChartType.LineChart
                Ch(I).ColorModel.ModelStyle = ColorModels.CustomLinear
                Ch(I).ColorModel.CustomPalette = New System.Drawing.Color() { _
                                      System.Drawing.Color.Green, _
                                      System.Drawing.Color.Blue}

                SQl = "Select CreateDate, Value, Value2 from ClientTests where ClientId = " & Client.ClientId.ToString
                SQl = SQl & " and TestId = 53 and TestCode = 'E' and ("
                If TestDates Is Nothing Then
                    SQl = SQl & "ClientTests.CreateDate >= #" & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
                    SQl = SQl & CDate(EnTestEndDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) + " 23:59:59#) "
                Else
                    For X = 0 To TestDates.Count - 1
                        SQl = SQl & "(ClientTests.CreateDate >= #" & TestDates(X).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
                        SQl = SQl & TestDates(X).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) or "
                    Next X
                    SQl = SQl.Substring(0, SQl.Length - 4) & ") "
                End If


                DsBloodPressure.Open(SQl, DB)
                If Not DsBloodPressure.EOF Then
                    Ch(I).DataSource = DsBloodPressure.DataTable
                    Ch(I).Data.SwapRowsAndColumns = True
                    Ch(I).Data.SetColumnLabels(New String() {"Systolic", "Diastolic"})
                    Ch(I).Axis.X.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.Custom
                    Ch(I).Axis.X.Labels.ItemFormatString = "<ITEM_LABEL:MM-dd-yyyy>"
                    ' The Y range starts at 85 to 145 and only widens. Any Value above the current
                    ' max sets max to Value + 5, and any Value2 below the current min sets min to
                    ' Value2 - 5. For example, Value 150 gives a max of 155, and Value2 80 gives a
                    ' min of 75.
                    Ch(I).Axis.Y.RangeMin = 85
                    Ch(I).Axis.Y.RangeMax = 145
                    ' The scan starts from the first row so that every reading is checked.
                    DsBloodPressure.MoveFirst()
                    While Not DsBloodPressure.EOF
                        If DsBloodPressure.Fields("Value").value > Ch(I).Axis.Y.RangeMax Then
                            Ch(I).Axis.Y.RangeMax = DsBloodPressure.Fields("Value").value + 5
                        End If
                        If DsBloodPressure.Fields("Value2").value < Ch(I).Axis.Y.RangeMin Then
                            Ch(I).Axis.Y.RangeMin = DsBloodPressure.Fields("Value2").value - 5
                        End If
                        DsBloodPressure.MoveNext()
                    End While

                    Ch(I).Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
                    Ch(I).Axis.Y.RangeType = AxisRangeType.Custom
                    Ch(I).Legend.Visible = True
                    Ch(I).Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
                End If
            Else
                Ch(I).ChartType = ChartType.ColumnChart
                Ch(I).DataSource = ChBarTests(I)
                Ch(I).ColorModel.ModelStyle = ColorModels.CustomLinear
                Ch(I).ColorModel.CustomPalette = New System.Drawing.Color() { _
                                      System.Drawing.Color.Red, _
                                      System.Drawing.Color.Green, _
                                      System.Drawing.Color.Blue}

                ' Tests with text units draw the Y axis from 0 to the size of the sub list. Each
                ' tick's text comes from CLabelRenderer through the MY_VALUE key in LabelHash.
                If ChBarTests(I).HasTextUnits Then
                    Ch(I).Axis.Y.Labels.ItemFormatString = "<MY_VALUE>"
                    Ch(I).Axis.Y.RangeType = AxisRangeType.Custom
                    Ch(I).Axis.Y.RangeMin = 0
                    Ch(I).Axis.Y.RangeMax = ChBarTests(I).GetMaxSubList
                    AnnotateParam = New Hashtable()
                    AnnotateParam.Add("MY_VALUE", New CLabelRenderer(ChBarTests(I).GetSubList))
                    Ch(I).LabelHash = AnnotateParam
                Else
                    ' The axis properties are passed ByRef, so VB copies the values that GetMinMax
                    ' sets back into RangeMin and RangeMax.
                    Call ChBarTests(I).GetMinMax(Ch(I).Axis.Y.RangeMin, Ch(I).Axis.Y.RangeMax)

                    Ch(I).Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
                    Ch(I).Axis.Y.RangeType = AxisRangeType.Custom
                    Ch(I).TitleLeft.Text = ChBarTests(I).GetYTitle
                    Ch(I).TitleLeft.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
                    Ch(I).TitleLeft.Visible = True
                    Ch(I).TitleLeft.HorizontalAlign = StringAlignment.Center
                    Ch(I).Axis.Y.Extent = 25

                    ' Zero alignment is only turned on when the computed minimum is negative.
                    If Ch(I).Axis.Y.RangeMin < 0 Then
                        Ch(I).Data.ZeroAligned = True
                    End If
                End If
                Ch(I).Axis.X.Extent = 100
                ' The flag is 0 when NormDescription is present and not empty, and 1 otherwise.
                ' AndAlso keeps a DBNull value from reaching the string comparison.
                If Not IsDBNull(DsTests.Fields("NormDescription").value) AndAlso DsTests.Fields("NormDescription").value <> "" Then
                    ILBDYDate = 0
                Else
                    ILBDYDate = 1
                End If
                ' SQl is reused here only to hold the third series label, either the norm
                ' description or the default "Norm Value".
                If ILBDYDate Then
                    SQl = "Norm Value"
                Else
                    SQl = DsTests.Fields("NormDescription").value
                End If
                Ch(I).Data.SetColumnLabels(New String() {"Test Value", "Test Goal", SQl})
            End If
            Ch(I).TitleTop.Text = DsTests.Fields("Description").value
            Ch(I).TitleTop.Font = New Font("Arial", 12, FontStyle.Bold)
            Ch(I).TitleTop.HorizontalAlign = StringAlignment.Center

            ' The tag is TestCode followed by TestId, e.g. "E53". PBTestAnnotate_Click splits it
            ' after the first character, so it relies on a one-character test code.
            Ch(I).Tag = DsTests.Fields("TestCode").value & DsTests.Fields("TestId").value.ToString


            Ch(I).Anchor = (AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right)
            AddHandler Ch(I).FillSceneGraph, AddressOf Ch_FillSceneGraph
            'Do this last... weired things happen if done earlier.
            Me.CHNorms.Controls.Add(Ch(I))
            ' The width is set again after the chart joins the panel, from the panel's width at
            ' that moment.
            Ch(I).Width = CHNorms.Width * 0.85

            PBTestView(I) = New Button
            PBTestView(I).Width = 65
            PBTestView(I).Height = 34
            PBTestView(I).BackgroundImage = My.Resources.view_edit_results_D
            PBTestView(I).BackgroundImageLayout = ImageLayout.Center
            PBTestView(I).BackColor = Color.Silver
            ' The view button sits 5 px right of the chart and 5 px below its top. The annotate
            ' button is stacked 5 px under it, and both are anchored right so they follow the
            ' chart when the panel resizes.
            PBTestView(I).Top = Ch(I).Top + 5
            PBTestView(I).Left = Ch(I).Left + Ch(I).Width + 5
            PBTestView(I).Tag = DsTests.Fields("TestCode").value & DsTests.Fields("TestId").value.ToString
            PBTestView(I).Anchor = (AnchorStyles.Top Or AnchorStyles.Right)
            AddHandler PBTestView(I).Click, AddressOf PBTestView_Click
            Me.CHNorms.Controls.Add(PBTestView(I))

            PBTestAnnotate(I) = New Button
            PBTestAnnotate(I).Width = 65
            PBTestAnnotate(I).Height = 34
            PBTestAnnotate(I).BackgroundImage = My.Resources.annotatechart_60x29
            PBTestAnnotate(I).BackgroundImageLayout = ImageLayout.Center
            PBTestAnnotate(I).BackColor = Color.Silver
            PBTestAnnotate(I).Top = PBTestView(I).Top + PBTestView(I).Height + 5
            PBTestAnnotate(I).Left = PBTestView(I).Left
            ' The annotate button stores the array index, not the test key, so the click handler
            ' can reach Ch and ChBarTests directly.
            PBTestAnnotate(I).Tag = I
            PBTestAnnotate(I).Anchor = (AnchorStyles.Top Or AnchorStyles.Right)
            AddHandler PBTestAnnotate(I).Click, AddressOf PBTestAnnotate_Click
            Me.CHNorms.Controls.Add(PBTestAnnotate(I))

            ' Each chart takes its own height plus a 10 px gap from the running offset.
            H = H + Ch(I).Height + 10
            I = I + 1
            ' At most 150 charts are built. The loop exits before MoveNext, so any later tests are
            ' not shown.
            If I = 150 Then
                Exit While
            End If
            DsTests.MoveNext()
        End While
        DsTests.Close()
    End Sub
    ''' <summary>
    ''' Opens the annotation dialog modally for the chart whose index is held in the sender's Tag,
    ''' passing it that test and the current client.
    ''' </summary>
    Private Sub PBTestAnnotate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim frm As New FmAnnotations
        Dim I As Short
        I = eventSender.tag

        ' The chart's tag is split as in GetClientCharts: "E53" gives TestCode "E" and TestId
        ' "53".
        frm.TestCode = Ch(I).Tag.ToString.Substring(0, 1)
        frm.TestId = Ch(I).Tag.ToString.Substring(1)
        frm.ClientId = Client.ClientId
        frm.ShowDialog(Me)
        ' Annotations may change the data, so the Y range of numeric column charts is recomputed
        ' and the chart redrawn after the dialog closes.
        If Ch(I).ChartType = ChartType.ColumnChart AndAlso Not ChBarTests(I).HasTextUnits Then
            ChBarTests(I).GetMinMax(Ch(I).Axis.Y.RangeMin, Ch(I).Axis.Y.RangeMax)
        End If
        Ch(I).InvalidateLayers()
    End Sub

End Class
