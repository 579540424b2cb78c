''' <summary>
''' Summary of the test protocol rptSettings.ProtocolId(ProtocolIdx) for the client: each of its
''' tests (in TestOrder) with the latest result in the dates, the goal, the percentile among the
''' norms of the client's age band and whether the goal is met. The protocol's custom result whose
''' value (CustomVal) is the highest not above the tests' average percentile is shown, then the
''' protocol's encouragement (PlusDescription) when every goal set is met, else NegDescription.
''' </summary>
Public Class RPPhysioSummary
    Public rptSettings As CReport
    Private ProtocolId As Short
    Private Protocol As DataRow = Nothing
    Private Tests As DataTable = Nothing
    Private Row As Integer = -1
    Private PercentSum As Double, PercentCount As Integer
    Private AllMet As Boolean = True, AnyGoal As Boolean = False

    Private Sub RPPhysioSummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim T As DataTable
        rptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
        ProtocolId = rptSettings.ProtocolId(rptSettings.ProtocolIdx)
        T = DBTable("Select Description, Description2, PlusDescription, NegDescription from TestProtocols where ProtocolId = ?", ProtocolId)
        If T.Rows.Count > 0 Then Protocol = T.Rows(0)
        Tests = DBTable("Select Tests.TestId, Tests.TestCode, Tests.Description, Tests.TestDirectionUp, A.Description as Units, A.SubList from " & _
            "(TestProtocolTests inner join Tests on Tests.TestId = TestProtocolTests.TestId and Tests.TestCode = TestProtocolTests.TestCode) " & _
            "left join ListCode A on A.ListCode = 2 and A.Code = Tests.UnitId where ProtocolId = ? order by TestOrder", ProtocolId)
    End Sub

    Private Sub RPPhysioSummary_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Row += 1
        eArgs.EOF = Row > 0 And Row >= Tests.Rows.Count
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        EnProtocolText.Text = If(Protocol Is Nothing, "", Protocol("Description2") & "")
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Now, "short date")
        ' A Page of -1 numbers this report's own pages; otherwise the count runs on from the
        ' reports before it in a book.
        If rptSettings.Page = -1 Then
            EnPage.Text = PageNumber.ToString
        Else
            rptSettings.Page += 1
            EnPage.Text = rptSettings.Page.ToString
        End If
        ImLogo.Image = rptSettings.GetLogoImage()
        LTitle.Text = If(Protocol Is Nothing, "Protocol Summary", Protocol("Description") & "")
        EnClient.Text = rptSettings.Client.Name
        EnId.Text = rptSettings.Client.ClientPTId
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim T As DataRow, R As DataRow, Results As DataTable, Units As String, Conversion As Double = 1, P As Short
        Dim Higher As Boolean
        EnDate2.Text = "" : EnResult.Text = "" : EnGoal.Text = "" : EnPercentile.Text = "" : EnMet.Text = ""
        If Row >= Tests.Rows.Count Then
            EnTest.Text = "No Tests in the Protocol"
            Exit Sub
        End If
        T = Tests.Rows(Row)
        EnTest.Text = T("Description") & ""
        Results = DBTable("Select Value, Value2, Goal, Goal2, CreateDate, TestUnitsCode from ClientTests where ClientId = ? and TestId = ? and TestCode = ? and " & _
            "CreateDate >= ? and CreateDate < ? order by CreateDate desc", rptSettings.Client.ClientId, T("TestId"), T("TestCode"), _
            rptSettings.StartDate.Date, rptSettings.EndDate.Date.AddDays(1))
        If Results.Rows.Count = 0 Then
            EnResult.Text = "Not tested"
            Exit Sub
        End If
        R = Results.Rows(0)
        Units = T("Units") & ""
        ' A result entered in another unit of the test's list (TestUnitsCode) is compared with the
        ' norms, which are in the base unit, through that unit's Conversion, as RPTest does.
        If Val(T("SubList") & "") > 0 Then
            For Each U As DataRow In DBTable("Select Code, Description, Conversion, [Default] from ListCode where ListCode = ?", T("SubList")).Rows
                If U("Code") = R("TestUnitsCode") OrElse (R("TestUnitsCode") = -1 AndAlso Not IsDBNull(U("Default")) AndAlso CBool(U("Default"))) Then
                    Units = U("Description") & ""
                    If Val(U("Conversion") & "") > 0 Then Conversion = 1 / Val(U("Conversion") & "")
                    Exit For
                End If
            Next
        End If
        Higher = Not IsDBNull(T("TestDirectionUp")) AndAlso CBool(T("TestDirectionUp"))
        EnDate2.Text = Format(R("CreateDate"), "short date")
        EnResult.Text = R("Value") & If(IsDBNull(R("Value2")), "", "/" & R("Value2")) & " " & Units
        If Not IsDBNull(R("Goal")) Then
            AnyGoal = True
            EnGoal.Text = R("Goal") & If(IsDBNull(R("Goal2")), "", "/" & R("Goal2"))
            If If(Higher, R("Value") >= R("Goal"), R("Value") <= R("Goal")) Then
                EnMet.Text = "Yes"
            Else
                EnMet.Text = "No"
                AllMet = False
            End If
        End If
        P = Percentile(T("TestId"), T("TestCode"), R("Value"), Conversion, Higher)
        If P >= 0 Then
            EnPercentile.Text = P.ToString
            PercentSum += P
            PercentCount += 1
        End If
    End Sub

    ''' <summary>
    ''' The highest norm percentile the value reaches in the client's age band (norms scaled by
    ''' Conversion), 10 when it reaches none, -1 with fewer than two norms.
    ''' </summary>
    Private Function Percentile(ByVal TestId As Short, ByVal TestCode As String, ByVal Value As Double, ByVal Conversion As Double, ByVal Higher As Boolean) As Short
        Dim Age As Short = Common.Age(rptSettings.Client.DOB), Norm As Double
        Dim Norms As DataTable = DBTable("Select MaleValue, FemaleValue, Percent from TestNorms where TestId = ? and TestCode = ? and StartAge <= ? and EndAge >= ? order by Percent", _
            TestId, TestCode, Age, Age)
        If Norms.Rows.Count < 2 Then Return -1
        Percentile = 10
        For Each N As DataRow In Norms.Rows
            Norm = Val(N(If(rptSettings.Client.Gender = "M", "MaleValue", "FemaleValue")) & "") * Conversion
            If If(Higher, Value < Norm, Value > Norm) Then Exit For
            Percentile = N("Percent")
        Next
    End Function

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        Dim Custom As DataTable
        LCustom.Visible = False
        EnCustom.Visible = False
        If PercentCount > 0 Then
            Custom = DBTable("Select CustomName, Description from TestProtocolCustom where ProtocolId = ? and CustomVal <= ? order by CustomVal desc", ProtocolId, PercentSum / PercentCount)
            If Custom.Rows.Count > 0 Then
                LCustom.Text = Custom.Rows(0)("CustomName") & ""
                EnCustom.Text = Custom.Rows(0)("Description") & ""
                LCustom.Visible = True
                EnCustom.Visible = True
            End If
        End If
        If Protocol Is Nothing OrElse Not AnyGoal Then
            LSummary.Visible = False
            EnSummary.Visible = False
        Else
            EnSummary.Text = Protocol(If(AllMet, "PlusDescription", "NegDescription")) & ""
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
