Imports DataDynamics.ActiveReports
''' <summary>
''' The data of the test report: one record, the client's results of RptSettings.TestId/TestCode
''' between StartDate and EndDate in date order, which Detail1_Format walks. Fields by position:
''' 0 Value, 1 Goal, 2 and 3 the male and female norms (50th percentile of the client's age band),
''' 4 CreateDate, 5 and 6 the test's names, 7 the unit, 8 Gender, 9 SubList, 10 TestDirectionUp
''' (higher is better), 11 DOB, 12 ClientPTId, 13 Name, 14 TestUnitsCode, 15 NormDescription,
''' 16 Description2.
''' </summary>
Partial Public Class RPTest

    Public RptSettings As CReport
    Private DsTests As CADORecordset = Nothing

    Private Sub RPTest_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPTest_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQL As String, Age As Short = Common.Age(RptSettings.Client.DOB)
        If DsTests IsNot Nothing Then
            eArgs.EOF = True
            Exit Sub
        End If
        SQL = "Select ClientTests.Value, ClientTests.Goal, N.MaleValue, N.FemaleValue, ClientTests.CreateDate, Tests.Description, "
        SQL &= "Tests.SubDescription, A.Description as Units, Client.Gender, A.SubList, Tests.TestDirectionUp, Client.DOB, Client.ClientPTId, "
        SQL &= "Client.Name, ClientTests.TestUnitsCode, Tests.NormDescription, Tests.Description2 from ((ClientTests inner join Tests on "
        SQL &= "Tests.TestId = ClientTests.TestId and Tests.TestCode = ClientTests.TestCode) inner join Client on Client.ClientId = ClientTests.ClientId) "
        SQL &= "inner join ListCode A on A.ListCode = 2 and A.Code = Tests.UnitId left join TestNorms N on N.TestId = ClientTests.TestId and "
        SQL &= "N.TestCode = ClientTests.TestCode and N.Percent = 50 and N.StartAge <= ? and N.EndAge >= ? where ClientTests.ClientId = ? and "
        SQL &= "ClientTests.TestId = ? and ClientTests.TestCode = ? and ClientTests.CreateDate >= ? and ClientTests.CreateDate < ? order by ClientTests.CreateDate"
        DsTests = New CADORecordset
        DsTests.DataTable.Merge(DBTable(SQL, Age, Age, RptSettings.Client.ClientId, RptSettings.TestId, RptSettings.TestCode, _
            RptSettings.StartDate.Date, RptSettings.EndDate.Date.AddDays(1)))
        If Not DsTests.EOF Then LTitle.Text = DsTests.Fields(5).Value & ""
        eArgs.EOF = False
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' A Page of -1 numbers this report's own pages; otherwise the count runs on from the
        ' reports before it in a book.
        If RptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            RptSettings.Page += 1
            EnPage.Text = RptSettings.Page.ToString
        End If
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = RptSettings.GetLogoImage()
        EnClient.Text = RptSettings.Client.Name
        EnId.Text = RptSettings.Client.ClientPTId
    End Sub

    ''' <summary>
    ''' The current row's result (or goal) as printed: the name of the list entry with that code when
    ''' the test's units are a list of choices (its first entry marked Other), else the number.
    ''' </summary>
    Private Function FormatValue(ByVal Goal As Boolean) As String
        Dim V As Object = DsTests.Fields(If(Goal, 1, 0)).Value
        If IsDBNull(V) Then Return "-"
        If Val(DsTests.Fields("SubList").Value & "") > 0 Then
            Dim T As DataTable = DBTable("Select Code, Description, Other from ListCode where ListCode = ? order by ListOrder", DsTests.Fields("SubList").Value)
            If T.Rows.Count > 0 AndAlso Not IsDBNull(T.Rows(0)("Other")) AndAlso CBool(T.Rows(0)("Other")) Then
                For Each R As DataRow In T.Rows
                    If R("Code") = Math.Round(CDbl(V)) Then Return R("Description") & ""
                Next
            End If
        End If
        Return Math.Round(CDbl(V), 2).ToString
    End Function

End Class
