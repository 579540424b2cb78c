' Builds a report that prints one bar chart per distinct test a client took between the report's
' start and end dates. FetchData opens and walks a recordset of distinct TestId/TestCode pairs,
' and Detail1_Format reads the current row of that same shared recordset to query results, norms,
' units and annotations for that test. Each detail band reuses the one chart control, so its
' series, legend, wall ranges and axis settings are reset per test. rptSettings must be assigned
' before the report runs, because every handler reads the client, dates, margins or logo from it.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Chart
Public Class RPTestSummary
    ''' <summary>
    ''' Supplies the client, date range, logo and margins; every handler dereferences it, so it must
    ''' be set before ReportStart fires.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Stays Nothing until the first FetchData call, so it doubles as a first-call flag; afterwards
    ''' its current row tells Detail1_Format which test to chart.
    ''' </summary>
    Private DsTests As CADORecordset = Nothing
    Private Sub RPTestSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Margins are handled here, before any band is formatted.
        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub
    Private Sub RPTestSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim StrSQL As String
        ' When there are no more records in the table eArgs.EOF will be set to True 
        ' to let the ActiveReports engine know that all records have been processed.
        If DsTests Is Nothing Then
            StrSQL = "Select distinct TestId, TestCode from ClientTests where ClientId = " & rptSettings.Client.ClientId.ToString
            ' Dates go out as en-US MM/dd/yyyy inside # delimiters, the Jet/Access literal form,
            ' so the SQL does not depend on the machine's culture; the end date gets 23:59:59 so
            ' tests created at any time on the last day are included.
            StrSQL = StrSQL & " and CreateDate >= #" & rptSettings.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
            StrSQL = StrSQL & "# and CreateDate <= #" & rptSettings.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59# order by TestId "
            DsTests = New CADORecordset
            DsTests.Open(StrSQL, DB)
            eArgs.EOF = False
        Else
            ' Later calls step to the next test; once past the last row the engine is told to stop
            ' and the recordset is closed.
            If Not (DsTests.EOF) Then DsTests.MoveNext()
            eArgs.EOF = DsTests.EOF
            If DsTests.EOF Then DsTests.Close()
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        ' Uses the current culture's short date format, unlike the fixed en-US format in the SQL.
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = Me.rptSettings.GetLogoImage
        EnClient.Text = Me.rptSettings.Client.Name
        EnId.Text = Me.rptSettings.Client.ClientPTId
    End Sub

    ''' <summary>
    ''' Draws one chart for the test at DsTests' current row.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim StrSQL As String
        Dim ZSeries = New Chart.Series
        Dim ZSeries2 = New Chart.Series
        Dim ZSeries3 = New Chart.Series
        Dim DsValues As New CADORecordset
        Dim DsUnits As New CADORecordset
        Dim CDataPoint As Chart.DataPoint
        Dim I As Short
        Dim Factor As Double
        Dim ZValue As Double
        Dim LegendText As String

        If DsTests.EOF Then
            LNoData.Visible = True
            ChTests.Visible = False
            Exit Sub
        End If
        ' The same chart control serves every detail band, so everything left from the previous
        ' test is cleared first.
        Me.ChTests.ChartAreas(0).WallRanges.Clear()
        Me.ChTests.Legends(0).LegendItems.Clear()
        Me.ChTests.Series.Clear()
        Me.ChTests.ChartAreas(0).Axes(0).Title = ""
        ZSeries.Type = Chart.ChartType.Bar
        ZSeries.LegendText = "Client Result"
        ZSeries2.Type = Chart.ChartType.Bar
        ZSeries2.LegendText = "Client Goal"
        ZSeries3.Type = Chart.ChartType.Bar
        ZSeries3.LegendText = "Normative Value"
        ' First UNION branch joins the 50th-percentile norm whose StartAge..EndAge bracket holds
        ' the client's age, where age is only the current year minus the birth year; the second
        ' branch returns the same columns with NULL norms for tests with no norm in that bracket,
        ' so results still chart without a norm.
        StrSQL = "SELECT ClientTests.Value, ClientTests.Goal, TestNorms.MaleValue, "
        StrSQL = StrSQL & "TestNorms.FemaleValue, ClientTests.CreateDate, Tests.Description, "
        StrSQL = StrSQL & "Tests.SubDescription, A.Description, Client.Gender, A.SubList, "
        StrSQL = StrSQL & "ClientTests.TestDirectionUp, DOB, ClientPTId, Name, TestUnitsCode, NormDescription FROM Tests, "
        StrSQL = StrSQL & "TestNorms, ClientTests, Client, ListCode A where TestNorms.TestCode = "
        StrSQL = StrSQL & "ClientTests.TestCode AND TestNorms.TestId = ClientTests.TestId and "
        StrSQL = StrSQL & "Tests.TestCode = TestNorms.TestCode AND Tests.TestId = "
        StrSQL = StrSQL & "TestNorms.TestId and ClientTests.ClientId = Client.ClientId and "
        StrSQL = StrSQL & "(DatePart('yyyy',now()) - DatePart('yyyy',DOB)) <= TestNorms.EndAge "
        StrSQL = StrSQL & "and (DatePart('yyyy',now()) - DatePart('yyyy',DOB)) >= TestNorms.StartAge "
        StrSQL = StrSQL & "and ClientTests.ClientId= " & Me.rptSettings.Client.ClientId.ToString & " and "
        StrSQL = StrSQL & "TestNorms.Percent = 50 and Tests.TestId "
        StrSQL = StrSQL & "= " & Me.DsTests.Fields("TestId").value.ToString & " and Tests.TestCode = '"
        ' Single quotes are doubled so the test code stays inside the SQL string literal.
        StrSQL += Replace(DsTests.Fields("TestCode").value.ToString, "'", "''") & "' and "
        StrSQL = StrSQL & "A.Code = Tests.UnitId And A.ListCode = 2 and ("
        StrSQL = StrSQL & "ClientTests.CreateDate >= #" & Me.rptSettings.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        StrSQL = StrSQL & "# and ClientTests.CreateDate <= #" & Me.rptSettings.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) "
        StrSQL = StrSQL & "UNION ALL "
        StrSQL = StrSQL & "SELECT ClientTests.Value, ClientTests.Goal, NULL, NULL, "
        StrSQL = StrSQL & "ClientTests.CreateDate, Tests.Description, Tests.SubDescription, "
        StrSQL = StrSQL & "A.Description, Client.Gender, A.Sublist, ClientTests.TestDirectionUp, DOB, "
        StrSQL = StrSQL & "ClientPTId, Name, TestUnitsCode, NormDescription From Tests, ClientTests, Client, "
        StrSQL = StrSQL & "ListCode A where ClientTests.ClientId = Client.ClientId and "
        StrSQL = StrSQL & "ClientTests.ClientId=" & Me.rptSettings.Client.ClientId.ToString & " and Tests.TestId = "
        StrSQL = StrSQL + DsTests.Fields("TestId").value.ToString & " and Tests.TestCode = '"
        StrSQL += Replace(DsTests.Fields("TestCode").value.ToString, "'", "''") & "' and "
        StrSQL = StrSQL & "A.Code = Tests.UnitId And A.ListCode = 2 "
        ' TestCode joined to str(TestId) lets one NOT IN compare the code/id pair against the norm
        ' rows.
        StrSQL = StrSQL & "and Tests.TestCode + str(Tests.TestId) Not in (Select TestCode + "
        StrSQL = StrSQL & "str(TestId) from TestNorms where TestId = " & Me.DsTests.Fields("TestId").value.ToString & " and "
        StrSQL += "TestCode = '" & Replace(Me.DsTests.Fields("TestCode").value.ToString, "'", "''") & "' and "
        StrSQL = StrSQL & "(DatePart('yyyy',now()) - DatePart('yyyy',DOB)) <= TestNorms.EndAge "
        StrSQL = StrSQL & "and (DatePart('yyyy',now()) - DatePart('yyyy',DOB)) >= TestNorms.StartAge "
        StrSQL = StrSQL & ") and ClientTests.TestId = Tests.TestId "
        StrSQL = StrSQL & "and ClientTests.TestCode = Tests.TestCode and ("
        StrSQL = StrSQL & "ClientTests.CreateDate >= #" & Me.rptSettings.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        StrSQL = StrSQL & "# and ClientTests.CreateDate <= #" & Me.rptSettings.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) "
        ' Column 5 is CreateDate, so rows come oldest first.
        StrSQL = StrSQL & "order by 5"
        DsValues.Open(StrSQL, DB)
        ' Going to the last row and then up to seven rows back leaves the cursor so that at most
        ' the latest eight results are charted: with 10 rows it stops on row 3 and plots rows 3 to
        ' 10; with 5 rows it hits BOF, steps forward to row 1 and plots all 5.
        DsValues.MoveLast()
        For I = 0 To 6
            DsValues.MovePrevious()
            If DsValues.BOF Then
                DsValues.MoveNext()
                Exit For
            End If
        Next
        ' Fields 9 and 14 are A.SubList and TestUnitsCode; the matching unit row's Conversion
        ' gives Factor = 1 / Conversion when positive, else 1, e.g. Conversion 4 gives 0.25.
        StrSQL = "Select Description, Conversion from ListCode where ListCode = " & DsValues.Fields(9).Value.ToString & " and "
        StrSQL = StrSQL & "Code = " & DsValues.Fields(14).Value.ToString & " and ListCode > 0 "
        DsUnits.Open(StrSQL, DB)
        If Not (DsUnits.EOF) Then
            If DsUnits.Fields("Conversion").value > 0 Then
                Factor = 1 / (DsUnits.Fields("Conversion").value)
            Else
                Factor = 1
            End If
        Else
            Factor = 1
        End If
        DsUnits.Close()
        Do While Not (DsValues.EOF)
            ' Each bar is labelled by its short-date CreateDate, so the three series line up by
            ' date; the result always gets a bar, the goal only when not NULL.
            CDataPoint = New Chart.DataPoint(Format(DsValues.Fields(4).Value, "short date"), New Chart.DoubleArray(New Double() {DsValues.Fields(0).Value}), False)
            ZSeries.Points.Add(CDataPoint)

            If Not (IsDBNull(DsValues.Fields(1).Value)) Then
                CDataPoint = New Chart.DataPoint(Format(DsValues.Fields(4).Value, "short date"), New Chart.DoubleArray(New Double() {DsValues.Fields(1).Value}), False)
                ZSeries2.Points.Add(CDataPoint)
            End If

            If Not (IsDBNull(DsValues.Fields(2).Value)) Then
                ' Chooses between MaleValue and FemaleValue from rptSettings.Client rather than
                ' the query's Gender column; any value other than "M" uses the female norm. Only
                ' norms are scaled by Factor.
                If Me.rptSettings.Client.Gender = "M" Then
                    ZValue = DsValues.Fields(2).Value * Factor
                Else
                    ZValue = DsValues.Fields(3).Value * Factor
                End If
                CDataPoint = New Chart.DataPoint(Format(DsValues.Fields(4).Value, "short date"), New Chart.DoubleArray(New Double() {ZValue}), False)
                ' The legend text is overwritten on each row, so the last row with a norm decides
                ' it.
                If Not (IsDBNull(DsValues.Fields("NormDescription").value)) AndAlso DsValues.Fields("NormDescription").value <> "" Then
                    LegendText = DsValues.Fields("NormDescription").value
                Else
                    LegendText = "Normative Value"
                End If
                ZSeries3.LegendText = LegendText
                ZSeries3.Points.Add(CDataPoint)
            End If
            DsValues.MoveNext()
        Loop
        ' The loop ends past the last row, so stepping back puts the cursor on the newest result,
        ' which supplies the title, Y-axis caption and the norm check below.
        DsValues.MovePrevious()
        Me.ChTests.Titles(0).Font = New Chart.FontInfo(System.Drawing.Color.Black, New System.Drawing.Font("Arial", 16, System.Drawing.FontStyle.Bold), 0)
        Me.ChTests.Titles(0).Text = DsValues.Fields(5).Value
        Me.ChTests.ChartAreas(0).Axes(2).Title = DsValues.Fields(7).Value
        'Put list in here
        If DsValues.Fields("SubList").value > 0 Then
            StrSQL = "Select Description, ListOrder, Code, Other from ListCode where ListCode = " & DsValues.Fields("SubList").value
            StrSQL = StrSQL & " order by ListOrder "
            DsUnits.Open(StrSQL, DB)
            ChTests.ChartAreas(0).Axes(2).Labels.Clear()
            If Not (DsUnits.EOF) AndAlso Not (IsDBNull(DsUnits.Fields("Other").value)) AndAlso DsUnits.Fields("Other").value = -1 Then
                If DsUnits.Fields("Code").value = 1 Then
                    Me.ChTests.ChartAreas(0).Axes(2).Labels.Add(" ")
                End If
                Do While Not (DsUnits.EOF)
                    ChTests.ChartAreas(0).Axes(2).Labels.Add(DsUnits.Fields("Description").value)
                    DsUnits.MoveNext()
                Loop
                DsUnits.MovePrevious()
                Me.ChTests.ChartAreas(0).Axes(2).Min = 0.0
                Me.ChTests.ChartAreas(0).Axes(2).Max = DsUnits.Fields("Code").value
                ChTests.ChartAreas(0).Axes(2).SmartLabels = False
                ChTests.ChartAreas(0).Axes(2).TickOffset = 1
            End If
            DsUnits.Close()
        Else
            ' NaN returns the axis to automatic scaling and SmartLabels undoes list labels left
            ' from an earlier test.
            ChTests.ChartAreas(0).Axes(2).Min = Double.NaN
            ChTests.ChartAreas(0).Axes(2).Max = Double.NaN
            ChTests.ChartAreas(0).Axes(2).Labels.Clear()
            ChTests.ChartAreas(0).Axes(2).TickOffset = 0.0
            ChTests.ChartAreas(0).Axes(2).SmartLabels = True
        End If

        Me.ChTests.Series.Add(ZSeries)
        Me.ChTests.Series.Add(ZSeries2)
        ' The norm series is added only when the newest result has a norm value.
        If Not (IsDBNull(DsValues.Fields(2).Value)) Then
            Me.ChTests.Series.Add(ZSeries3)
        End If
        DsValues.Close()
        'Annotations
        StrSQL = "Select AnnKey, AnnType, AnnValue, AnnTopValue, AnnColor, AnnText from Annotations where "
        StrSQL += "TestId = " & Me.DsTests.Fields("TestId").value.ToString & " and TestCode = '" & Replace(DsTests.Fields("TestCode").value.ToString, "'", "''")
        StrSQL = StrSQL & "' and (ClientId = 0 or ClientId = " & Me.rptSettings.Client.ClientId.ToString & ") "
        DsUnits.Open(StrSQL, DB)
        Do While Not (DsUnits.EOF)
            ' Type "L" is a horizontal line: a wall range whose start and end are both AnnValue,
            ' shown by its border, with a line marker in the legend.
            If DsUnits.Fields("AnnType").value = "L" Then
                Dim Wall As Chart.WallRange = New WallRange()
                'setting WallRange's primary axis 
                Wall.PrimaryAxis = Me.ChTests.ChartAreas(0).Axes("AxisY")
                Wall.StartValue = DsUnits.Fields("AnnValue").value
                Wall.EndValue = DsUnits.Fields("AnnValue").value
                Wall.Border = New Chart.Border(New Chart.Graphics.Line(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value), 2))
                Wall.DrawOnTopOfGridLines = True
                Wall.Backdrop = New Chart.Graphics.Backdrop(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value))
                Me.ChTests.ChartAreas(0).WallRanges.Add(Wall)
                Dim item As Chart.LegendItem = New Chart.LegendItem
                item.Text = DsUnits.Fields("AnnText").value
                item.Style = Chart.StdLegendMarker.Line
                item.Marker.Style = MarkerStyle.None
                item.Line = New Chart.Graphics.Line(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value), 2)
                Me.ChTests.Legends(0).LegendItems.Add(item)
            Else
                ' Any other type is a shaded band from AnnTopValue to AnnValue with a bar marker
                ' in the legend.
                Dim Wall As Chart.WallRange = New WallRange()
                'setting WallRange's primary axis 
                Wall.PrimaryAxis = Me.ChTests.ChartAreas(0).Axes("AxisY")
                Wall.StartValue = DsUnits.Fields("AnnTopValue").value
                Wall.EndValue = DsUnits.Fields("AnnValue").value
                Wall.Border = New Chart.Border(New Chart.Graphics.Line(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value), 2))
                Wall.DrawOnTopOfGridLines = True
                Wall.Backdrop = New Chart.Graphics.Backdrop(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value))
                Me.ChTests.ChartAreas(0).WallRanges.Add(Wall)
                Dim item As Chart.LegendItem = New Chart.LegendItem
                item.Text = DsUnits.Fields("AnnText").value
                item.Style = Chart.StdLegendMarker.Bar
                item.Marker.Style = MarkerStyle.None
                item.Backdrop = New Chart.Graphics.Backdrop(System.Drawing.Color.FromArgb(DsUnits.Fields("AnnColor").value))
                Me.ChTests.Legends(0).LegendItems.Add(item)
            End If
            DsUnits.MoveNext()
        Loop
        DsUnits.Close()
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' Falls back to empty text when no Facility value is stored.
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
