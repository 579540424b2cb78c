' Builds a group results report that prints one detail band per test: the median, average and
' count of the group's results, plus a chart bar for the group's average normative percent.
' FetchData opens one recordset of client test rows, sorted by test, client name and date, and
' each later fetch moves it one row. Detail1_Format treats the current row as the first row of a
' test. It calls GetArray and GetNorm to scan every row of that test, then leaves the cursor on
' the test's last row so the next fetch lands on the next test. GetArray and GetNorm move the
' shared DsTests cursor and restore it through RowValue before returning.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPGroupResults2
    ''' <summary>
    ''' Must be assigned before the report runs, because ReportStart and every format handler read
    ''' it without a Nothing check.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Stays Nothing until the first FetchData, then serves as the one cursor that all handlers and
    ''' helpers share.
    ''' </summary>
    Dim DsTests As CADORecordset

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub RPGroupResults2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub
    Private Sub RPGroupResults2_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim strSQL As String
        ' On the first fetch, EOF is set to False even when the query returns no rows, so one
        ' detail band always prints and Detail1_Format shows the no-data text.
        If DsTests Is Nothing Then
            strSQL = "Select Tests.TestId, Tests.TestCode, Tests.Description, Value, Key, ClientTests.CreateDate, "
            strSQL = strSQL & "ClientTests.TestDirectionUp, Client.ClientId, Client.Name, ClientPTId, DOB, Gender, TestUnitsCode, "
            strSQL = strSQL & "ListCode.SubList, UnitId from Tests, ClientTests, Client, ListCode where ListCode.ListCode = 2 and "
            strSQL = strSQL & "ListCode.Code = UnitId and "
            strSQL = strSQL & "Client.ClientId = ClientTests.ClientId and Tests.TestId = ClientTests.TestId and "
            ' The end date is pushed forward one day and compared with <, so results saved on the
            ' end date with a time of day are still included.
            strSQL = strSQL & "Tests.TestCode = ClientTests.TestCode and ClientTests.CreateDate >= #" & Format(Me.RptSettings.StartDate, "MM\/dd\/yyyy") & "# and ClientTests.CreateDate < #" & Format(DateAdd(DateInterval.Day, 1, Me.RptSettings.EndDate), "MM\/dd\/yyyy") & "# and "
            ' The criteria is appended after a trailing "and", so it has to supply at least one
            ' condition for the SQL to be valid.
            strSQL = strSQL & RptSettings.GetGroupSQLCriteria()
            ' This order keeps each test's rows together and each client's rows together in date
            ' order, which the scans in GetArray, GetNorm and Detail1_Format depend on.
            strSQL = strSQL & " order by Tests.Description, Client.Name, ClientTests.CreateDate "

            DsTests = New CADORecordset
            DsTests.Open(strSQL, DB)
            eArgs.EOF = False
        Else
            ' Detail1_Format leaves the cursor on the last row of the current test, so this
            ' MoveNext lands on the first row of the next test.
            If Not DsTests.EOF Then DsTests.MoveNext()
            eArgs.EOF = DsTests.EOF
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Me.EnPage.Text = Me.PageNumber.ToString
        Me.EnDate.Text = Format(Now(), "short date")
        ImLogo.Image = RptSettings.GetLogoImage
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' Any gender setting other than "M" or "F" prints as All.
        EnGender.Text = IIf(RptSettings.Gender = "M", "Male", IIf(RptSettings.Gender = "F", "Female", "All"))
        EnStart.Text = Me.RptSettings.StartAge.ToString
        EnEnd.Text = Me.RptSettings.EndAge.ToString
        EnCategory1.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId1)
        EnCategory2.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId2)
        EnCategory3.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId3)
        EnCategory4.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId4)
        EnCategory5.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId5)
        EnCategory6.Text = Me.RptSettings.GetCategoryDescription(Me.RptSettings.CategoryId6)
        EnTotalClients.Text = RptSettings.GetTotalClients
    End Sub

    ''' <summary>
    ''' Returns one Value per client for the current test, taken from that client's last row, which
    ''' is the latest date by the query's sort order.
    ''' </summary>
    Private Function GetArray() As ArrayList
        Dim RowValue As Short
        Dim ClientId As Short
        Dim alValues As ArrayList = New ArrayList
        Dim TestId As Short
        Dim TestCode As String
        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        RowValue = DsTests.RowValue
        ' Steps back until the cursor sits just before this test's rows, either on another test's
        ' row or at BOF.
        Do Until DsTests.BOF = True Or DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode
            DsTests.MovePrevious()
        Loop
        ' Moves forward onto the first row of this test.
        DsTests.MoveNext()
        Do Until DsTests.EOF = True Or DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode
            ClientId = DsTests.Fields("ClientId").value
            Dim again As Boolean = False
            ' The current row already belongs to ClientId, so this loop always runs at least once
            ' and again ends up True.
            Do Until (DsTests.EOF = True OrElse DsTests.Fields("TestId").value <> TestId) Or DsTests.Fields("TestCode").value <> TestCode Or DsTests.Fields("ClientId").value <> ClientId
                again = True
                DsTests.MoveNext()
            Loop
            ' Steps back from the first row past this client onto the client's last, and latest,
            ' row.
            If again Then DsTests.MovePrevious()
            alValues.Add(DsTests.Fields("Value").value)
            DsTests.MoveNext()
        Loop
        ' Puts the cursor back where it was, because Detail1_Format still reads the current row
        ' after this call.
        DsTests.RowValue = RowValue
        Return alValues
    End Function

    Public Function GetNorm() As Double
        'This function calculates the average normative percent of the group for the current test, using the last result
        'of each client. The RowValue is restored afterwards so the current record does not change.
        Dim Male As Boolean
        Dim Multiplier As Double
        Dim ClientId As Long
        Dim ResultPercent As Double = 0
        Dim DsNorm As CADORecordset
        Dim strSQL As String
        Dim TestId As Short
        Dim TestCode As String
        Dim RowValue As Short
        Dim Count As Long = 0
        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        RowValue = DsTests.RowValue
        DsNorm = New CADORecordset
        Do Until DsTests.BOF = True Or DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode
            DsTests.MovePrevious()
        Loop
        DsTests.MoveNext()
        ' Walks the test one client at a time in the same way as GetArray, using each client's
        ' latest row.
        Do Until DsTests.EOF = True Or DsTests.Fields("TestId").value <> TestId Or DsTests.Fields("TestCode").value <> TestCode
            Dim again As Boolean = False
            ClientId = DsTests.Fields("ClientId").value
            Do Until (DsTests.EOF = True OrElse DsTests.Fields("TestId").value <> TestId) Or DsTests.Fields("TestCode").value <> TestCode Or DsTests.Fields("ClientId").value <> ClientId
                again = True
                DsTests.MoveNext()
            Loop
            If again Then DsTests.MovePrevious()
            ' Looks up the unit conversion for the result's units; a Conversion above zero gives
            ' Multiplier = 1/Conversion, so a Conversion of 2 halves each norm threshold, and a
            ' missing row or a non-positive value leaves the thresholds unchanged.
            strSQL = "Select Description, Conversion from ListCode where ListCode = " & DsTests.Fields("SubList").Value.ToString & " and "
            strSQL = strSQL & "Code = " & DsTests.Fields("TestUnitsCode").Value.ToString & " and ListCode > 0 "
            DsNorm.Open(strSQL, DB)
            If Not DsNorm.EOF Then
                If DsNorm.Fields("Conversion").value > 0 Then
                    Multiplier = 1 / DsNorm.Fields("Conversion").value
                Else
                    Multiplier = 1
                End If
            Else
                Multiplier = 1
            End If
            DsNorm.Close()
            Male = (DsTests.Fields("Gender").value = "M")
            strSQL = "Select MaleValue, FemaleValue, Percent from TestNorms where TestId = "
            ' Selects the norm rows for the client's age band, ordered by ascending Percent.
            strSQL = strSQL & DsTests.Fields("TestId").value.ToString & " and TestCode = '" & Replace(DsTests.Fields("TestCode").value, "'", "''") & "' And StartAge <= " & Common.Age(DsTests.Fields("DOB").Value) & " and EndAge >= " & Common.Age(DsTests.Fields("DOB").Value)
            strSQL = strSQL & " order by Percent"
            DsNorm.Open(strSQL, DB)
            If Not DsNorm.EOF Then
                ' Advances while the value still meets the threshold: at least the threshold when
                ' direction is up, at most it when down. For example, with up thresholds 20, 30
                ' and 40 at percents 10, 50 and 90, a value of 35 stops on the 40 row.
                Do Until (DsTests.Fields("TestDirectionUp").Value And DsTests.Fields("Value").Value < IIf(Male, DsNorm.Fields("MaleValue").value * Multiplier, DsNorm.Fields("FemaleValue").value * Multiplier)) Or (Not DsTests.Fields("TestDirectionUp").Value And DsTests.Fields("Value").Value > IIf(Male, DsNorm.Fields("MaleValue").value * Multiplier, DsNorm.Fields("FemaleValue").value * Multiplier))
                    DsNorm.MoveNext()
                    If DsNorm.EOF Then Exit Do
                Loop
                ' Steps back to the last threshold the client reached; in the example that is 50.
                ' A value of 15 stops on the first row and falls back to BOF, which scores 10, and
                ' a value of 50 runs to EOF and scores 90.
                DsNorm.MovePrevious()
                If DsNorm.BOF Then ResultPercent += 10 Else ResultPercent += DsNorm.Fields("Percent").value
                DsNorm.Close()
            End If
            ' A client with no matching norm rows still counts but adds 0, which pulls the average
            ' down.
            Count += 1
            DsTests.MoveNext()
        Loop
        DsTests.RowValue = RowValue
        ' Returns 0 when no client was scanned.
        If Count > 0 Then ResultPercent = ResultPercent / Count
        Return ResultPercent
    End Function


    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim Am As DataDynamics.ActiveReports.Chart.DataPoint
        Dim DsConv As CADORecordset
        Dim alValues As ArrayList
        Dim Percent As Short
        Dim ResultPercent As Double
        Dim srs As DataDynamics.ActiveReports.Chart.Series
        Dim strUnits As String
        Dim stat As CStat
        Dim strSQL As String
        Dim TestId As Long
        Dim TestCode As String
        strUnits = ""
        DsConv = New CADORecordset
        ' Reached when the report prints its single band for an empty recordset.
        If DsTests.EOF Then
            EnTestName.Text = "NO DATA FOUND"
            Exit Sub
        End If
        ' Resolves the unit label: if the unit's SubList is positive, it uses that list's Default
        ' entry, then falls back to its Code 0 entry, then to an empty label; otherwise it uses
        ' the unit's own description.
        strSQL = "Select Description, SubList from ListCode where ListCode = 2 and Code = " & DsTests.Fields("UnitId").value
        DsConv.Open(strSQL, DB)
        If DsConv.EOF Then
            strUnits = ""
        ElseIf DsConv.Fields("SubList").value > 0 Then
            Percent = DsConv.Fields("SubList").value
            DsConv.Close()
            strSQL = "Select Description from ListCode where ListCode = " & Percent
            strSQL = strSQL & " and Default = True "
            DsConv.Open(strSQL, DB)
            If DsConv.EOF Then
                DsConv.Close()
                strSQL = "Select Description from ListCode where ListCode = " & Percent
                strSQL = strSQL & " and Code = 0 "
                DsConv.Open(strSQL, DB)
                If Not DsConv.EOF Then strUnits = DsConv.Fields("Description").value
            Else
                strUnits = DsConv.Fields("Description").value
            End If
        Else
            strUnits = DsConv.Fields("Description").value
        End If
        DsConv.Close()
        EnTestName.Text = DsTests.Fields("Description").value
        stat = New CStat(GetArray())
        EnMedian.Text = Math.Round(stat.Median, 2).ToString & " " & strUnits
        EnAverage.Text = Math.Round(stat.Average, 2).ToString & " " & strUnits
        EnCount.Text = stat.Count.ToString
        alValues = stat.GetPercentCount()
        ChPerformance.Series.Clear()
        srs = New DataDynamics.ActiveReports.Chart.Series()
        srs.Type = DataDynamics.ActiveReports.Chart.ChartType.ValueRange
        Am = New DataDynamics.ActiveReports.Chart.DataPoint()
        ' A result of exactly 0 is treated as no norm data, so it shows "-" and a zero bar.
        ResultPercent = GetNorm()
        If (ResultPercent = 0) Then
            EnNoData.Visible = True
            EnResult.Text = "-"
            Am.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double(0) {0.0})
            Am.XValue = 0
            srs.Points.Add(Am)
            ChPerformance.Series.Add(srs)
        Else
            EnResult.Text = Math.Round(ResultPercent, 2).ToString & "%"
            ChPerformance.Visible = True
            EnNoData.Visible = False
            Am.YValues = New DataDynamics.ActiveReports.Chart.DoubleArray(New Double(0) {ResultPercent})
            Am.XValue = 0
            srs.Points.Add(Am)
            ' Averages of 50 percent or above are drawn green, and lower ones red.
            If ResultPercent >= 50 Then
                srs.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(System.Drawing.Color.Green)
            Else
                srs.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(System.Drawing.Color.Red)
            End If
            ChPerformance.Series.Add(srs)

        End If
        TestId = DsTests.Fields("TestId").value
        TestCode = DsTests.Fields("TestCode").value
        ' Advances to the first row past this test, or to EOF, then steps back so the cursor rests
        ' on the test's last row for the next FetchData.
        Do Until DsTests.EOF = True OrElse (TestId <> DsTests.Fields("TestId").value Or TestCode <> DsTests.Fields("TestCode").value)
            DsTests.MoveNext()
        Loop
        DsTests.MovePrevious()

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The facility name comes from the stored "Facility" setting, with an empty default.
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
