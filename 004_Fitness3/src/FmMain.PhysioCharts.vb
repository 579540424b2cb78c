Imports Infragistics.UltraChart.Shared.Styles
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Private PhysioAnnotations As Boolean = False

    ''' <summary>
    ''' Charts the client's physiologic age on each test day (in the dates shown, or the dates
    ''' chosen) on which every normed test of the physiologic age protocol (protocol 1) was done,
    ''' next to the actual age, as a bar or line graph. With no such day the chart is hidden and
    ''' LPhysioMessage shown. The chart's Tag "P-1" names its annotations (TestId -1).
    ''' </summary>
    Public Sub GetClientPhysioCharts()
        Dim T, Day As DataTable
        Dim Rs As CADORecordset
        Dim Needed As Integer
        Dim SQL As String
        Dim Dates As New List(Of Date)

        If Client Is Nothing Then Exit Sub
        Const Normed As String = "TestProtocolTests.ProtocolId = 1 and exists (Select * from TestNorms where TestNorms.TestId = TestProtocolTests.TestId " & _
            "and TestNorms.TestCode = TestProtocolTests.TestCode and TestNorms.Percent = 50)"
        Needed = DBTable("Select Count(*) from TestProtocolTests where " & Normed).Rows(0)(0)
        SQL = "Select ClientTests.TestId, ClientTests.TestCode, ClientTests.[Key], ClientTests.CreateDate from ClientTests, TestProtocolTests where " & Normed & _
            " and ClientTests.TestId = TestProtocolTests.TestId and ClientTests.TestCode = TestProtocolTests.TestCode and ClientTests.ClientId = ? " & _
            "and ClientTests.CreateDate >= ? and ClientTests.CreateDate < ? order by ClientTests.TestId, ClientTests.TestCode, ClientTests.CreateDate, ClientTests.[Key]"
        If TestDates Is Nothing Then
            T = DBTable(SQL, Client.ClientId, CDate(EnTestStartDate.Value).Date, CDate(EnTestEndDate.Value).Date.AddDays(1))
            For Each R As DataRow In T.Rows
                If Not Dates.Contains(CDate(R("CreateDate")).Date) Then Dates.Add(CDate(R("CreateDate")).Date)
            Next
        Else
            Dates.AddRange(TestDates)
        End If
        Dates.Sort()

        DTPhysio = New DataTable
        DTPhysio.Columns.Add("Date", GetType(String))
        DTPhysio.Columns.Add("Physiologic Age", GetType(Double))
        DTPhysio.Columns.Add("Actual Age", GetType(Double))
        For Each D As Date In Dates
            Day = DBTable(SQL, Client.ClientId, D.Date, D.Date.AddDays(1))
            If Needed = 0 OrElse Day.DefaultView.ToTable(True, "TestId", "TestCode").Rows.Count < Needed Then Continue For
            Rs = New CADORecordset
            Rs.DataTable.Merge(Day)
            DTPhysio.Rows.Add(D.ToShortDateString, GetPhysioAge(Rs), Age(Client.DOB))
        Next

        LPhysioMessage.Visible = DTPhysio.Rows.Count = 0
        ChPhysio.Visible = DTPhysio.Rows.Count > 0
        If DTPhysio.Rows.Count = 0 Then Exit Sub
        ChPhysio.Tag = "P-1"
        If Not PhysioAnnotations Then
            AddHandler ChPhysio.FillSceneGraph, AddressOf Ch_FillSceneGraph
            PhysioAnnotations = True
        End If
        ChPhysio.ChartType = IIf(RBPhysioLine.Checked, ChartType.LineChart, ChartType.ColumnChart)
        ChPhysio.DataSource = DTPhysio
    End Sub

End Class
