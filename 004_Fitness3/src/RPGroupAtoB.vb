''' <summary>
''' Compares the custom groups A (GetGroupSQLCriteria, StartDate to EndDate) and B
''' (GetGroupBSQLCriteria, BStartDate to BEndDate): for each test either group took, the average of
''' each client's latest result in the group's dates, and the change from A to B.
''' </summary>
Public Class RPGroupAtoB
    ''' <summary>
    ''' Must be set before the report runs, and it supplies both groups' criteria and dates.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Built once in ReportStart, before any fetch reads it.
    ''' </summary>
    Private Rows As List(Of GroupTest) = Nothing
    Private Row As Integer = -1

    ''' <summary>
    ''' One test's results in the two groups.
    ''' </summary>
    Friend Class GroupTest
        Public Description As String, Units As String
        ''' <summary>
        ''' The number of clients in each group who had a result for this test.
        ''' </summary>
        Public ACount, BCount As Integer
        ''' <summary>
        ''' The sums of those clients' latest values, which the averages divide by the counts.
        ''' </summary>
        Public ASum, BSum As Double
        Public ReadOnly Property AAverage As Double
            Get
                ' With ACount 0 this Double division yields NaN, so Detail1_Format checks the
                ' count before using it. The same holds for BAverage.
                Return ASum / ACount
            End Get
        End Property
        Public ReadOnly Property BAverage As Double
            Get
                Return BSum / BCount
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The tests of the two groups in description order.
    ''' </summary>
    Friend Shared Function Compare(ByVal S As CReport) As List(Of GroupTest)
        ' The dictionary is keyed by description first, so its values come out in description
        ' order. A test appears once with both groups' figures, because group B adds into the
        ' entries group A made.
        Dim Tests As New SortedDictionary(Of String, GroupTest)
        Add(Tests, S.GetGroupSQLCriteria(), S.StartDate, S.EndDate, False)
        Add(Tests, S.GetGroupBSQLCriteria(), S.BStartDate, S.BEndDate, True)
        Return Tests.Values.ToList
    End Function

    ''' <summary>
    ''' Adds each client's latest result of each test in the dates (the query's last row for the
    ''' client and test) to group A or B.
    ''' </summary>
    Private Shared Sub Add(ByVal Tests As SortedDictionary(Of String, GroupTest), ByVal Criteria As String, ByVal StartDate As Date, ByVal EndDate As Date, ByVal B As Boolean)
        Dim SQL As String, T As DataTable, R As DataRow, I As Integer, Key As String, G As GroupTest
        ' ListCode 2 gives the unit's description, and the left join keeps tests that have no
        ' unit.
        SQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, ListCode.Description as Units, Client.ClientId, Value from ((ClientTests inner join Tests on "
        SQL &= "Tests.TestId = ClientTests.TestId and Tests.TestCode = ClientTests.TestCode) inner join Client on Client.ClientId = ClientTests.ClientId) "
        SQL &= "left join ListCode on ListCode.ListCode = 2 and ListCode.Code = Tests.UnitId where ClientTests.CreateDate >= ? and ClientTests.CreateDate < ? and "
        ' Criteria is a SQL condition joined with "and". The sort by test, then client, then date
        ' is what the last-row check below depends on.
        SQL &= Criteria & " order by Tests.TestId, Tests.TestCode, Client.ClientId, ClientTests.CreateDate"
        ' The end bound is the day after EndDate and is exclusive, so all of EndDate is included.
        T = DBTable(SQL, StartDate.Date, EndDate.Date.AddDays(1))
        For I = 0 To T.Rows.Count - 1
            R = T.Rows(I)
            ' A row is skipped when the next row has the same test and client, so only each
            ' client's latest result is added. For example, a client with results on the 1st, 5th
            ' and 9th adds only the one from the 9th.
            If I < T.Rows.Count - 1 AndAlso T.Rows(I + 1)("TestId") = R("TestId") AndAlso T.Rows(I + 1)("TestCode") = R("TestCode") AndAlso T.Rows(I + 1)("ClientId") = R("ClientId") Then Continue For
            Key = R("Description") & "|" & R("TestCode") & R("TestId")
            If Not Tests.TryGetValue(Key, G) Then
                ' Units come from the first row that creates the entry.
                G = New GroupTest With {.Description = R("Description") & "", .Units = R("Units") & ""}
                Tests.Add(Key, G)
            End If
            If B Then
                G.BCount += 1
                ' A null Value goes into the sum as 0 and is still counted.
                G.BSum += Val(R("Value") & "")
            Else
                G.ACount += 1
                G.ASum += Val(R("Value") & "")
            End If
        Next
    End Sub

    Private Sub RPGroupAtoB_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        Rows = Compare(rptSettings)
    End Sub

    Private Sub RPGroupAtoB_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        ' The first fetch never ends the report, so an empty list prints one detail with the
        ' message below.
        eArgs.EOF = Row > 0 And Row >= Rows.Count
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' Pages are always numbered within this report alone.
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim G As GroupTest
        If Row >= Rows.Count Then
            EnTest.Text = "No Test Results in the Groups"
            Exit Sub
        End If
        G = Rows(Row)
        EnTest.Text = G.Description
        EnACount.Text = G.ACount.ToString
        EnBCount.Text = G.BCount.ToString
        ' An average is rounded to two places, and it is blank for a group with no results so NaN
        ' is never shown.
        EnAAverage.Text = If(G.ACount > 0, Math.Round(G.AAverage, 2) & " " & G.Units, "")
        EnBAverage.Text = If(G.BCount > 0, Math.Round(G.BAverage, 2) & " " & G.Units, "")
        ' The change is B minus A and appears only when both groups have results. Averages of 80.5
        ' in A and 78.25 in B give -2.25.
        EnChange.Text = If(G.ACount > 0 And G.BCount > 0, Math.Round(G.BAverage - G.AAverage, 2).ToString, "")
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
