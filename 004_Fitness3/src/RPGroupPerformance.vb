' Builds a group performance report with one chart block per test. On its first fetch the report
' reads every client test in the settings' date range and group into one shared recordset, sorted
' by test description, client name and date, and each later fetch moves one row. For each test,
' the detail section collects one value per client, shows the median and average with the unit's
' description, and draws a five-band stacked bar. It then leaves the cursor on the test's last
' row, so the next fetch lands on the next test. The headers and footer show the page number,
' date, logo, group filters and facility details.
Imports System.text.regularexpressions
Imports System.Data.SqlClient
Public Class RPGroupPerformance
    ''' <summary>
    ''' Must be assigned before the report runs, since every section reads its dates, group
    ''' criteria, filters and logo from it.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Stays Nothing until the first FetchData, which uses that to tell the first call apart; after
    ''' that it is the one cursor that FetchData, GetArray and Detail1_Format all move.
    ''' </summary>
    Private DsTests As CADORecordset


    Private Sub RPGroupPerformance_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        With Me
            ' Copies the configured margins onto the printer and page settings when the report
            ' starts.
            RptSettings.GetMargins(.Document.Printer.PrinterSettings, .PageSettings)
        End With
    End Sub

    Private Sub RPGroupPerformance_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim Sql As String

        If DsTests Is Nothing Then
            'Get the data here
            Sql = "Select Tests.TestId, Tests.TestCode, Tests.Description, Value, Key, ClientTests.CreateDate, "
            Sql = Sql & "ClientTests.TestDirectionUp, Client.ClientId, Client.Name, ClientPTId, UnitId from Tests, ClientTests, Client "
            Sql = Sql & "where Client.ClientId = ClientTests.ClientId and Tests.TestId = ClientTests.TestId and "
            Sql = Sql & "Tests.TestCode = ClientTests.TestCode and ClientTests.CreateDate >= #"
            ' The backslash makes each slash literal, so the date text keeps slashes whatever the
            ' machine's date separator is, as the # date literal needs.
            Sql = Sql & Format(RptSettings.StartDate, "MM\/dd\/yyyy") & "# and ClientTests.CreateDate < #"
            ' One day is added to the end date so that rows created during the end date still pass
            ' the < test.
            Sql = Sql & Format(DateAdd(DateInterval.Day, 1, RptSettings.EndDate), "MM\/dd\/yyyy") & "# and "
            ' The group criteria follow the trailing "and" directly, so they must form one
            ' complete condition.
            Sql = Sql & RptSettings.GetGroupSQLCriteria
            Sql = Sql & " order by Tests.Description, Client.Name, ClientTests.CreateDate "
            DsTests = New CADORecordset
            DsTests.Open(Sql, DB)
            ' EOF is set to False even when the query found nothing, and Detail1_Format then
            ' prints NO DATA FOUND for that single pass.
            eArgs.EOF = False
        Else
            ' The first call only opens the recordset, so the first row is used as it stands. Each
            ' later call moves one row forward.
            If Not DsTests.EOF Then
                DsTests.MoveNext()
            End If
            eArgs.EOF = DsTests.EOF
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage
    End Sub
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' Any gender value other than M or F is shown as All.
        EnGender.Text = IIf(RptSettings.Gender = "M", "Male", IIf(RptSettings.Gender = "F", "Female", "All"))
        EnStart.Text = RptSettings.StartAge.ToString
        EnEnd.Text = RptSettings.EndAge.ToString

        EnCategory1.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId1)
        EnCategory2.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId2)
        EnCategory3.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId3)
        EnCategory4.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId4)
        EnCategory5.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId5)
        EnCategory6.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId6)
        EnTotalClients.Text = RptSettings.GetTotalClients
    End Sub
    ''' <summary>
    ''' Returns one Value per client for the test on the current row. It takes each client's last
    ''' row, which the sort makes the latest by CreateDate. For example, rows X d1, X d2 and Y d1
    ''' give the values of X d2 and Y d1. The cursor is restored before returning, so the caller
    ''' stays on its own row.
    ''' </summary>
    Private Function GetArray() As ArrayList
        Dim ClientId As Short
        Dim Count As Long
        Dim UseCount As Short
        Dim TestId As Short
        Dim TestCode As String
        Dim ArrValues As New ArrayList
        Dim DeletePreviousRecord As Boolean


        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value

        'Back up here temporarily so we can reload the control within the active report later
        UseCount = DsTests.RowValue
        Count = 0

        'Back up just the value (not the count) - in case we are working through an array
        While Not DsTests.BOF And DsTests.Fields("TestId").value = TestId And DsTests.Fields("TestCode").value = TestCode
            DsTests.MovePrevious()
        End While
        ' The backward walk stops on the row before this test, or at BOF, so one step forward
        ' lands on the test's first row.
        DsTests.MoveNext()
        'Go until we find a change in the control or EOF file
        While Not DsTests.EOF And DsTests.Fields("TestId").value = TestId And DsTests.Fields("TestCode").value = TestCode
            'Get a stack of tests for one Client at a time
            ClientId = DsTests.Fields("ClientId").value
            DeletePreviousRecord = False
            ' On leaving this loop, the cursor is on the first row of the next client, the next
            ' test, or EOF.
            While Not DsTests.EOF = True And DsTests.Fields("TestId").value = TestId And DsTests.Fields("TestCode").value = TestCode And DsTests.Fields("ClientId").value = ClientId
                DeletePreviousRecord = True
                DsTests.MoveNext()
            End While
            ' Steps back to the client's last row. The flag is always set by this point, because
            ' the loop's first check matches the ClientId just read.
            If DeletePreviousRecord Then DsTests.MovePrevious()
            ArrValues.Add(DsTests.Fields("Value").value)
            ' Moves to the first row of the next client so that the outer loop can read its
            ' ClientId.
            DsTests.MoveNext()
        End While

        'Reset the original background book marks - for the next item in the detailed section
        DsTests.RowValue = UseCount
        Return ArrValues

    End Function


    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim RsUnit As New CADORecordset
        Dim AryList As ArrayList
        Dim ListCodeIndex As Short
        Dim Series As DataDynamics.ActiveReports.Chart.Series
        Dim Sql As String
        Dim St As CStat
        Dim Description As String = ""
        Dim TestId As Long
        Dim TestCode As String

        If DsTests.EOF Then
            EnTestName.Text = "NO DATA FOUND"
            Exit Sub
        End If
        ' Unit list 2 is searched by the row's UnitId; when nothing matches, the unit description
        ' stays empty.
        Sql = "Select Description, SubList from ListCode where ListCode = 2 and Code = " & DsTests.Fields("UnitId").value
        RsUnit.Open(Sql, DB)
        If RsUnit.EOF Then
            Description = ""
        Else
            ' A positive SubList points to another list, whose Default row gives the description.
            ' When no row there is marked default, the row with Code 0 is used, and if that is
            ' missing too the description stays empty.
            If RsUnit.Fields("SubList").value > 0 Then
                ListCodeIndex = RsUnit.Fields("SubList").value
                RsUnit.Close()
                Sql = "Select Description from ListCode where ListCode = " & ListCodeIndex
                Sql = Sql & " and Default = True "
                RsUnit.Open(Sql, DB)
                If RsUnit.EOF Then
                    RsUnit.Close()
                    Sql = "Select Description from ListCode where ListCode = " & ListCodeIndex
                    Sql = Sql & " and Code = 0 "
                    RsUnit.Open(Sql, DB)
                    If Not RsUnit.EOF Then Description = RsUnit.Fields("Description").value
                Else
                    Description = RsUnit.Fields("Description").value
                End If
            Else
                Description = RsUnit.Fields("Description").value
            End If
        End If

        RsUnit.Close()
        EnTestName.Text = DsTests.Fields("Description").value

        ' The statistics cover one value per client, not every row of the test.
        St = New CStat(GetArray)
        EnMedian.Text = Math.Round(St.Median, 2).ToString & " " & Description
        EnAverage.Text = Math.Round(St.Average, 2).ToString & " " & Description
        AryList = St.GetPercentCount
        ChPerformance.Series.Clear()

        Series = New DataDynamics.ActiveReports.Chart.Series()
        Series.Type = DataDynamics.ActiveReports.Chart.ChartType.StackedBar
        Series.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Gold
        Dim dataPointTopFar = New DataDynamics.ActiveReports.Chart.DataPoint()
        ' GetPercentCount's five counts are used in order from index 0 to 4 when TestDirectionUp
        ' is true. Otherwise the order is reversed, so index 4 becomes the top band and index 0
        ' the bottom, while index 2 always stays in the middle. The same choice sets each legend's
        ' count.
        dataPointTopFar.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {IIf(DsTests.Fields("TestDirectionUp").value, AryList(0), AryList(4))})
        dataPointTopFar.XValue = 0
        dataPointTopFar.LegendText = "Top 20 Percent (Count = " & IIf(DsTests.Fields("TestDirectionUp").value, AryList(0).ToString, AryList(4).ToString) & ")"
        Series.Points.Add(dataPointTopFar)

        Dim dataPointTop = New DataDynamics.ActiveReports.Chart.DataPoint()
        dataPointTop.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {IIf(DsTests.Fields("TestDirectionUp").value, AryList(1), AryList(3))})
        dataPointTop.XValue = 0
        dataPointTop.LegendText = "20 to 40 Percent (Count = " & IIf(DsTests.Fields("TestDirectionUp").value, AryList(1).ToString, AryList(3).ToString) & ")"
        Series.Points.Add(dataPointTop)

        Dim dataPointMiddle = New DataDynamics.ActiveReports.Chart.DataPoint()
        dataPointMiddle.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {AryList(2)})
        dataPointMiddle.XValue = 0
        dataPointMiddle.LegendText = "40 to 60 Percent (Count = " & AryList(2).ToString & ")"
        Series.Points.Add(dataPointMiddle)

        Dim dataPointBottom = New DataDynamics.ActiveReports.Chart.DataPoint()
        dataPointBottom.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {IIf(DsTests.Fields("TestDirectionUp").value, AryList(3), AryList(1))})
        dataPointBottom.XValue = 0
        dataPointBottom.LegendText = "60 to 80 Percent (Count = " & IIf(DsTests.Fields("TestDirectionUp").value, AryList(3).ToString, AryList(1).ToString) & ")"
        Series.Points.Add(dataPointBottom)


        Dim dataPointBottomFar = New DataDynamics.ActiveReports.Chart.DataPoint()
        dataPointBottomFar.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double() {IIf(DsTests.Fields("TestDirectionUp").value, AryList(4), AryList(0))})
        dataPointBottomFar.XValue = 0
        dataPointBottomFar.LegendText = "Bottom 20 Percent (Count = " & IIf(DsTests.Fields("TestDirectionUp").value, AryList(4).ToString, AryList(0).ToString) & ")"
        Series.Points.Add(dataPointBottomFar)

        ChPerformance.Series.Add(Series)
        ' Skips past every row of this test, then steps back one row, so that FetchData's next
        ' MoveNext lands on the next test's first row. At the end of the data, the step back
        ' returns to the last row and the next fetch reports EOF.
        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        While Not DsTests.EOF And TestId = DsTests.Fields("TestId").value And TestCode = DsTests.Fields("TestCode").value
            DsTests.MoveNext()
        End While
        DsTests.MovePrevious()
    End Sub


    ''' <summary>
    ''' The facility label and the practitioner name are read again each time a page footer is
    ''' formatted.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
