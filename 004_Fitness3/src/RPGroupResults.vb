' Builds a grouped report of client test results within a date range, showing one row per client
' per test with that client's latest result and rank, plus each test's median, average and unit.
' FetchData opens a single sorted recordset on its first call, and on each later call moves the
' shared cursor to the last row of the next test-and-client run. GroupHeader2 and Detail1 read
' that same cursor. GetArray and GetRanking scan the whole test block from it and then restore its
' position. RptSettings must be set before the report runs, because the margins, the query's date
' range and criteria, and the header texts all come from it.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPGroupResults
    ''' <summary>
    ''' Read from ReportStart onwards, so it must be assigned before the report is run.
    ''' </summary>
    Public RptSettings As CReport

    ''' <summary>
    ''' Single cursor shared by every handler. It is created on the first FetchData and left on the
    ''' row of a client's latest result for a test.
    ''' </summary>
    Private DsTests As CADORecordset
    ''' <summary>
    ''' Count and sum of the detail values in the current test group. GroupHeader2 resets them and
    ''' GroupFooter2 uses them for the average result.
    ''' </summary>
    Private Counter As Int16 = 0
    Private TValue As Double = 0
    ''' <summary>
    ''' Unit text for the current test, looked up in GroupHeader2 and appended to values in the
    ''' detail and footer. It is empty when no unit row is found.
    ''' </summary>
    Private TestUnits As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub RPGroupResults_DataInitialize(ByVal sender As Object, ByVal eArgs As EventArgs) Handles MyBase.DataInitialize
        ' Unbound field that FetchData fills with the test description of each delivered row.
        Me.Fields.Add("Description")
    End Sub

    Private Sub RPGroupResults_ReportStart(ByVal sender As Object, ByVal eArgs As EventArgs) Handles MyBase.ReportStart

        RptSettings.GetMargins(Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPGroupResults_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Dim strSQL As String
        Dim TestId As Int16
        Dim TestCode As String
        Dim NewIteration As Boolean
        Dim ClientId As Long

        ' The first call builds and opens the query; later calls step past the row delivered last
        ' time.
        If DsTests Is Nothing Then

            strSQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, Value, Key, ClientTests.CreateDate, "
            strSQL = strSQL & "Tests.TestDirectionUp, Client.ClientId, Client.Name, ClientPTId, UnitId, Client.DOB, "
            strSQL = strSQL & "Practitioner_Name from Tests, ClientTests, Client, Practitioner where "
            strSQL = strSQL & "Practitioner.Practitioner_Code = Client.Practitioner_Code and "
            strSQL = strSQL & "Client.ClientId = ClientTests.ClientId and Tests.TestId = ClientTests.TestId and "
            strSQL = strSQL & "Tests.TestCode = ClientTests.TestCode and ClientTests.CreateDate >= #"

            ' The backslash makes the slash literal, so the date reads month/day/year inside the #
            ' delimiters whatever the culture's separator. The end bound is the day after EndDate
            ' with a strict less-than, so results from any time on EndDate are included; an
            ' EndDate of 10 March gives < 11 March.
            strSQL = strSQL & Format(RptSettings.StartDate, "MM\/dd\/yyyy") & "# and ClientTests.CreateDate < #"
            strSQL = strSQL & Format(DateAdd(DateInterval.Day, 1, RptSettings.EndDate), "MM\/dd\/yyyy") & "# and "
            strSQL = strSQL & RptSettings.GetGroupSQLCriteria()

            ' Sorting by test, then client, then date keeps each client's results for a test
            ' together and oldest first. The run-skipping loops here and in GetArray and
            ' GetRanking depend on this order.
            strSQL = strSQL & " order by Tests.Description, Tests.TestId, Tests.TestCode, Client.Name, Client.ClientId, "
            strSQL = strSQL & "ClientTests.CreateDate "

            DsTests = New CADORecordset


            DsTests.Open(strSQL, DB)

        Else
            If Not DsTests.EOF Then DsTests.MoveNext()
        End If

        If Not DsTests.EOF Then
            TestId = DsTests.Fields("TestId").value
            TestCode = DsTests.Fields("TestCode").value
            ClientId = DsTests.Fields("ClientId").value

            NewIteration = False

            ' The current row always matches itself, so at least one step is taken before the test
            ' or client changes. Stepping back then lands on that client's newest row: rows dated
            ' 1, 5 and 9 Jan for one client leave the cursor on 9 Jan.
            Do Until DsTests.EOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode Or DsTests.Fields("ClientId").value <> ClientId)

                DsTests.MoveNext()
                NewIteration = True
            Loop
            If NewIteration Then DsTests.MovePrevious()
        End If

        ' The report ends once the cursor has run off the end.
        eArgs.EOF = DsTests.EOF

        If Not DsTests.EOF Then

            Me.Fields("Description").Value = DsTests.Fields("Description").value
        End If

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = Me.PageNumber.ToString()

        EnDate.Text = Format(Now, "short date")

        ImLogo.Image = RptSettings.GetLogoImage()
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader1.Format

        ' Any gender value other than M or F is shown as All.
        EnGender.Text = CStr(IIf(RptSettings.Gender = "M", "Male", IIf(RptSettings.Gender = "F", "Female", "All")))
        EnStart.Text = RptSettings.StartAge.ToString()
        EnEnd.Text = RptSettings.EndAge.ToString()

        EnCategory1.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId1)
        EnCategory2.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId2)
        EnCategory3.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId3)
        EnCategory4.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId4)
        EnCategory5.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId5)
        EnCategory6.Text = RptSettings.GetCategoryDescription(RptSettings.CategoryId6)

        EnTotalClients.Text = RptSettings.GetTotalClients()

    End Sub

    Private Sub GroupHeader2_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader2.Format
        Dim DsDescription As New CADORecordset()
        Dim SubList As Int16
        Dim strSQL As String
        Dim DStats As CStat

        If DsTests.EOF Then
            EnTestName.Text = "NO DATA FOUND"
        Else
            EnTestName.Text = DsTests.Fields("Description").value
            '-----------------------------
            'Compute the Statistics
            '-----------------------------

            DStats = New CStat(GetArray())

            '-----------------------------
            'Get the Unit for this test
            '-----------------------------
            strSQL = "Select Description, SubList from ListCode where ListCode = 2 and Code = " & DsTests.Fields("UnitId").value
            ' Unit codes live in ListCode list 2. A positive SubList points to another list, whose
            ' Default row gives the unit. Without a Default row its Code 0 row is used, and
            ' failing that the unit is left empty.
            DsDescription.Open(strSQL, DB)

            If DsDescription.EOF Then
                TestUnits = ""
            Else

                If DsDescription.Fields("SubList").value > 0 Then
                    SubList = DsDescription.Fields("SubList").value

                    DsDescription.Close()

                    strSQL = "Select Description from ListCode where ListCode = " & SubList
                    strSQL = strSQL & " and Default = True "

                    DsDescription.Open(strSQL, DB)

                    If DsDescription.EOF Then
                        DsDescription.Close()

                        strSQL = "Select Description from ListCode where ListCode = " & SubList
                        strSQL = strSQL & " and Code = 0 "

                        DsDescription.Open(strSQL, DB)

                        If Not DsDescription.EOF Then TestUnits = DsDescription.Fields("Description").value Else TestUnits = ""
                    Else
                        TestUnits = DsDescription.Fields("Description").value
                    End If
                Else
                    TestUnits = DsDescription.Fields("Description").value
                End If
            End If
            DsDescription.Close()
            EnMedian.Text = Math.Round(DStats.Median(), 2).ToString() & " " & TestUnits
            EnAverage.Text = Math.Round(DStats.Average(), 2).ToString() & " " & TestUnits
        End If
        ' Starts the per-group count and sum afresh, before this test's detail rows add to them.
        Counter = 0
        TValue = 0

    End Sub

    ''' <summary>
    ''' Collects one value per client for the current test, the newest result of each, to feed the
    ''' median and average. It walks back to the test's first row, then forward one client run at a
    ''' time, taking the last row of each run. Client A with 10 then 12 and client B with 8 yields
    ''' [12, 8]. The cursor row is restored at the end so FetchData continues from the same place.
    ''' </summary>
    Private Function GetArray() As ArrayList
        Dim Data As New ArrayList
        Dim TestId As Int16
        Dim TestCode As String
        Dim CurrentRow As Int16
        Dim ClientId As Int16
        Dim NewIteration As Boolean
        Dim StartRow As Int64
        Dim OriginalRow As Int16

        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        OriginalRow = DsTests.RowValue

        StartRow = 0

        ' Stops at BOF or on the previous test's last row, so the MoveNext below lands on this
        ' test's first row.
        Do Until DsTests.BOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode)
            DsTests.MovePrevious()
        Loop

        DsTests.MoveNext()

        Do Until DsTests.EOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode)
            ClientId = DsTests.Fields("ClientId").value
            NewIteration = False

            Do Until DsTests.EOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode Or DsTests.Fields("ClientId").value <> ClientId)

                NewIteration = True
                DsTests.MoveNext()
            Loop

            If NewIteration Then DsTests.MovePrevious()

            Data.Add(DsTests.Fields("Value").value)

            DsTests.MoveNext()
        Loop
        DsTests.RowValue = OriginalRow

        GetArray = Data

    End Function

    ''' <summary>
    ''' Returns rank/total for the current row's value among the newest values of all clients on
    ''' this test. The rank starts at 1 and grows by one for each client with a better value: higher
    ''' when TestDirectionUp is true, lower otherwise. Values 10, 12 and 8 with direction up and a
    ''' current value of 10 give 2/3. Equal values share a rank, and the current client counts in
    ''' the total.
    ''' </summary>
    Private Function GetRanking() As String
        Dim TestId As Int16
        Dim TestCode As String
        Dim CurrentRow As Int16
        Dim TotalWins As Int16
        Dim ClientId As Int16
        Dim NewIteration As Boolean
        Dim OriginalRow As Int16
        Dim TestValue As Double

        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        OriginalRow = DsTests.RowValue

        TotalWins = 0
        CurrentRow = 1

        TestValue = DsTests.Fields("Value").value
        Do Until DsTests.BOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode)
            DsTests.MovePrevious()
        Loop

        DsTests.MoveNext()

        Do Until DsTests.EOF OrElse (DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode)
            ClientId = DsTests.Fields("ClientId").value
            NewIteration = False

            Do Until DsTests.EOF OrElse (ClientId <> DsTests.Fields("ClientId").value Or
                TestId <> DsTests.Fields("TestId").value Or
                TestCode <> DsTests.Fields("TestCode").value)

                DsTests.MoveNext()
                NewIteration = True
            Loop

            If NewIteration Then DsTests.MovePrevious()

            If DsTests.Fields("TestDirectionUp").value Then
                If TestValue < DsTests.Fields("Value").value Then
                    CurrentRow += 1
                End If
            Else
                If TestValue > DsTests.Fields("Value").value Then
                    CurrentRow += 1
                End If
            End If
            TotalWins += 1

            DsTests.MoveNext()
        Loop
        ' Restores the cursor so the detail row and later FetchData calls see the row they expect.
        DsTests.RowValue = OriginalRow

        Return CurrentRow.ToString() & "/" & TotalWins.ToString()

    End Function

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format
        Dim TotalWins As Int16 = 0
        Dim CurrentRow As Int16 = 1
        Dim TestValue As Double

        ' Nothing is shown when the query returned no rows.
        If DsTests.EOF Then Exit Sub
        EnId.Text = DsTests.Fields("ClientPTId").value
        EnTestDate.Text = Format(DsTests.Fields("CreateDate").value, "short date")
        EnName.Text = DsTests.Fields("Name").value

        EnResult.Text = DsTests.Fields("Value").value.ToString() & " " & TestUnits
        EnRanking.Text = GetRanking()
        EnTrainer.Text = DsTests.Fields("Practitioner_Name").value
        EnAge.Text = Age(DsTests.Fields("DOB").value).ToString()
        ' Only delivered rows are summed, so the footer average covers each client's newest
        ' result.
        Counter += 1
        TValue += DsTests.Fields("Value").value

    End Sub

    Private Sub GroupFooter2_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupFooter2.Format
        ' Skips the average when no detail row was counted, which avoids dividing by zero.
        If Counter > 0 Then EnAverageResult.Text = Math.Round(TValue / Counter, 2).ToString() & " " & TestUnits

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter1.Format
        'Get the Facility Name
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
