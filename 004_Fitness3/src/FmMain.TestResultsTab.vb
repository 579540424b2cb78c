' Drives the Test Results tab of the main form, where the active tab (charts, list or physiologic
' age) decides which view is refilled. Tab changes, date range changes and chosen test dates all
' go through GetClientTestResults. Charts get annotation lines and bands drawn from the
' Annotations table, keyed by a chart Tag whose first character is the test code and whose
' remainder is the test id. Physiologic age comes from placing the last result of each test
' between the 50th-percentile norms of adjacent age bands, then averaging across tests. Buttons
' open FmTest or FmAnnotations on the chosen results and refill the view once the dialog closes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Shared.Styles
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Private Sub Ch_FillSceneGraph(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.FillSceneGraphEventArgs)

        ' The Tag packs the test code into its first character and the test id into the rest, so
        ' "F12" is code F with id 12; PBTestView_Click and PBAnnotatePhysioAge_Click split it the
        ' same way.
        Dim ChartTag As String = sender.tag
        Dim Ds As New CADORecordset
        Dim SQL As String

        ' An annotation applies when it belongs to this client or to every client (ClientId -1),
        ' its age range holds the client's current age, and its gender is the client's or A.
        SQL = "Select AnnType, AnnValue, AnnTopValue, AnnColor, AnnText from Annotations where TestId = "
        SQL = SQL & ChartTag.Substring(1) & " and TestCode = '" & ChartTag.Substring(0, 1).Replace("'", "''") & "' and (ClientId = -1 or "
        SQL = SQL & "ClientId = " & Client.ClientId.ToString & ") and StartAge <= " & Age(Client.DOB) & " and "
        SQL = SQL & "EndAge >= " & Age(Client.DOB) & " and (Gender = 'A' or Gender = '" & Replace(Client.Gender, "'", "''") & "') "
        Ds.Open(SQL, DB)
        ' With no matching annotations the chart is left as drawn.
        If Ds.EOF Then Ds.Close() : Exit Sub

        Dim XAxis As IAdvanceAxis = e.Grid("X")
        Dim YAxis As IAdvanceAxis = e.Grid("Y")
        Dim p As Point
        Dim p2 As Point

        Do While Not Ds.EOF
            ' Type L draws a horizontal line at AnnValue from the X axis origin to its right edge;
            ' any other type draws a filled band between AnnValue and AnnTopValue.
            If Ds.Fields("AnnType").value = "L" Then
                p = New Point(CInt(XAxis.Map(0)), CInt(YAxis.Map(Ds.Fields("AnnValue").value)))
                Dim l As New Line(p, (New Point(CInt(XAxis.MapMaximum), CInt(YAxis.Map(Ds.Fields("AnnValue").value)))))
                l.PE.StrokeWidth = 2
                l.PE.Fill = Color.FromArgb(Ds.Fields("AnnColor").value)
                e.SceneGraph.Add(l)

                ' The label starts 3 pixels right of the axis origin and 20 pixels above the line,
                ' so the text stays clear of it.
                p2 = New Point(CInt(XAxis.Map(0) + 3), CInt(YAxis.Map(Ds.Fields("AnnValue").value) - 20))
                Dim t As New Text(p2, Ds.Fields("AnnText").value, New LabelStyle(New Font("Arial", 10, FontStyle.Bold), Color.Black, True, True, True, StringAlignment.Near, StringAlignment.Near, TextOrientation.VerticalLeftFacing))
                e.SceneGraph.Add(t)
            Else
                ' Screen Y grows downward, so the band's top edge is at AnnTopValue and its height
                ' is Map(AnnValue) minus Map(AnnTopValue), which is positive only when AnnTopValue
                ' is the higher value.
                Dim B As New Rectangle(CInt(XAxis.Map(0)), CInt(YAxis.Map(Ds.Fields("AnnTopValue").value)), (XAxis.MapMaximum) - (XAxis.Map(0)), CInt(YAxis.Map(Ds.Fields("AnnValue").value) - YAxis.Map(Ds.Fields("AnnTopValue").value)))
                Dim Box = New Box(B)
                Box.PE.FillOpacity = 100
                Box.PE.FillStopOpacity = 100
                Box.PE.Fill = Color.FromArgb(Ds.Fields("AnnColor").value)
                Box.PE.FillStopColor = Color.FromArgb(Ds.Fields("AnnColor").value)
                e.SceneGraph.Add(Box)
                ' The band's label sits 3 pixels inside its top-left corner.
                p2 = New Point(CInt(XAxis.Map(0) + 3), CInt(YAxis.Map(Ds.Fields("AnnTopValue").value) + 3))
                Dim t As New Text(p2, Ds.Fields("AnnText").value, New LabelStyle(New Font("Arial", 10, FontStyle.Bold), Color.Black, True, True, True, StringAlignment.Near, StringAlignment.Near, TextOrientation.VerticalLeftFacing))
                e.SceneGraph.Add(t)

            End If
            Ds.MoveNext()
        Loop
        Ds.Close()
    End Sub
    Private Sub PBTestView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim F As New FmTest
        Dim SQL As String
        Dim T As CTest, TestId As Long, TestCode As String, Ds As New CADORecordset
        Dim ChartTag As String

        ChartTag = eventSender.tag
        TestId = ChartTag.Substring(1)
        TestCode = ChartTag.Substring(0, 1)

        Dim Tests As New CTests
        SQL = "Select Key from ClientTests where TestId = " & TestId.ToString & " and TestCode = '"
        SQL = SQL & TestCode.Replace("'", "''") & "' and "
        ' Dates are written as #MM/dd/yyyy# in the en-US format so the literal reads the same in
        ' any user culture; the end is the day after EnTestEndDate with a strict less-than, so
        ' results on the end day itself are included.
        SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and ClientTests.CreateDate >= #"
        SQL = SQL & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #"
        SQL = SQL & CDate(EnTestEndDate.Value.AddDays(1)).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# "
        Ds.Open(SQL, DB)
        Do While Not Ds.EOF
            T = New CTest(TestId, TestCode, Client.ClientId, Ds.Fields("Key").value)
            Tests.Add(T)
            Ds.MoveNext()
        Loop
        Ds.Close()
        F.Tests = Tests
        F.ShowDialog(Me)
        ' Charts are rebuilt after the dialog closes, since results may have been edited in it.
        GetClientCharts()
    End Sub
    Private Sub RBPhysio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBPhysioLine.CheckedChanged, RBPhysioBar.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so
        ' acting only on the checked one redraws once per switch.
        If sender.checked Then
            GetClientPhysioCharts()
        End If
    End Sub
    ''' <summary>
    ''' Ds must list the client's results with the rows of each TestId/TestCode adjacent, and must
    ''' allow MovePrevious. Each group gives one physiologic age from its last row, and the result
    ''' is the integer average, so ages 40, 45 and 52 give 137 \ 3 = 45.
    ''' </summary>
    Private Function GetPhysioAge(ByRef Ds As CADORecordset) As Short
        Dim Ds1 As New CADORecordset, StartAge As Short, Percent As Double, SQL As String
        Dim TestCode As String, TestId As Short, Ndx As Short, AgeSum As Short, PhysioAge As Short
        TestId = 0
        TestCode = ""
        Ndx = 0
        Do While Not Ds.EOF
            Ndx = Ndx + 1
            TestId = Ds.Fields("TestId").value
            TestCode = Ds.Fields("TestCode").value
            ' AndAlso stops before fields are read once EOF is reached; the loop leaves Ds one row
            ' past the group, MovePrevious lands on the group's last row, and the outer MoveNext
            ' then starts the next group.
            Do While Ds.EOF = False AndAlso (TestId = Ds.Fields("TestId").value) AndAlso TestCode = Ds.Fields("TestCode").value
                Ds.MoveNext()
            Loop
            Ds.MovePrevious()

            ' Joins that one result (by Key) to the test's 50th-percentile norms, one row per age
            ' band in StartAge order; column 4 is the norm for the client's gender, and Value is
            ' the client's result repeated on every row.
            SQL = "Select Value, StartAge, EndAge, CreateDate, "
            SQL = SQL & IIf(Client.Gender = "M", "MaleValue", "FemaleValue") & ", TestDirectionUp from ClientTests, "
            SQL = SQL & "TestNorms where ClientTests.TestId = TestNorms.TestId and "
            SQL = SQL & "ClientTests.TestCode = TestNorms.TestCode and Percent = 50 and "
            SQL = SQL & "ClientId = " & Client.ClientId.ToString & " and Key = "
            SQL = SQL & Ds.Fields("Key").value.ToString & " and ClientTests.TestId = " & Ds.Fields("TestId").value.ToString
            SQL = SQL & " and ClientTests.TestCode = '" & Replace(Ds.Fields("TestCode").value, "'", "''") & "' order by TestNorms.TestId, "
            SQL = SQL & "StartAge "
            Ds1.Open(SQL, DB)
            PhysioAge = 0
            ' Percent holds the previous band's norm and StartAge holds its start; each pass
            ' checks the result against the span from that norm to the next band's norm.
            Do While Not Ds1.EOF
                Percent = Ds1.Fields(4).Value
                StartAge = Ds1.Fields("StartAge").value
                Ds1.MoveNext()
                If Not Ds1.EOF Then
                    ' Rising norms: with a previous norm of 40, a next norm of 50 and a result of
                    ' 45, in a band starting at 30, the age is 30 + Int(0.5 * 10) = 35. Equal
                    ' norms take half the next band's width instead.
                    If (Ds1.Fields("Value").value >= Percent And Ds1.Fields("Value").value <= Ds1.Fields(4).Value) Then
                        If Ds1.Fields(4).Value = Percent Then
                            PhysioAge = StartAge + (Ds1.Fields("EndAge").value - Ds1.Fields("StartAge").value) \ 2
                        Else
                            PhysioAge = StartAge + Int(((Ds1.Fields("Value").value - Percent) / (Ds1.Fields(4).Value - Percent)) * 10)
                        End If
                        Exit Do
                    ElseIf (Ds1.Fields("Value").value < Percent And Ds1.Fields("Value").value >= Ds1.Fields(4).Value) Then
                        If Ds1.Fields("Value").value = Ds1.Fields(4).Value Then
                            PhysioAge = Ds1.Fields("StartAge").value + (Ds1.Fields("EndAge").value - Ds1.Fields("StartAge").value) \ 2
                        Else
                            PhysioAge = StartAge + Int(((Percent - Ds1.Fields("Value").value) / (Percent - Ds1.Fields(4).Value)) * 10)
                        End If
                        Exit Do
                    End If
                End If
            Loop
            ' No span held the result, so the loop ran to EOF; MovePrevious reads the oldest band,
            ' MoveFirst reads the youngest, and the age is clamped to one end.
            If PhysioAge = 0 Then
                Ds1.MovePrevious()
                Percent = Ds1.Fields(4).Value
                StartAge = Ds1.Fields("StartAge").value
                Ds1.MoveFirst()
                ' When TestDirectionUp is set, norms fall with age and the result is below the
                ' oldest band's norm, the age is that band's start; in every other case it is the
                ' youngest band's start. The other direction is the mirror image.
                If Ds1.Fields("TestDirectionUp").value Then
                    If Percent < Ds1.Fields(4).Value And Ds1.Fields("Value").value < Percent Then
                        PhysioAge = StartAge
                    Else
                        PhysioAge = Ds1.Fields("StartAge").value
                    End If
                Else
                    If Percent > Ds1.Fields(4).Value And Ds1.Fields("Value").value > Percent Then
                        PhysioAge = StartAge
                    Else
                        PhysioAge = Ds1.Fields("StartAge").value
                    End If
                End If
            End If
            Ds1.Close()
            AgeSum = AgeSum + PhysioAge
            Ds.MoveNext()
        Loop
        GetPhysioAge = AgeSum \ Ndx
    End Function
    ''' <summary>
    ''' Fills the view of the Test Results tab that is shown (Charts, List or Physiologic Age) for
    ''' the client and the chosen dates.
    ''' </summary>
    Public Sub GetClientTestResults()
        ' Nothing is filled until a client is loaded and a tab is active; tab indexes 0, 1 and 2
        ' are the Charts, List and Physiologic Age views.
        If Client Is Nothing OrElse TBTests.SelectedTab Is Nothing Then Exit Sub
        Select Case TBTests.SelectedTab.Index
            Case 0
                GetClientCharts()
            Case 1
                GetClientTestResultsList()
            Case 2
                GetClientPhysioCharts()
        End Select
    End Sub

    Private Sub TBTests_ActiveTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangedEventArgs) Handles TBTests.ActiveTabChanged
        GetClientTestResults()
    End Sub

    Private Sub EnTestDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnTestStartDate.ValueChanged, EnTestEndDate.ValueChanged
        ' A new range replaces the dates chosen with Choose Test Dates.
        TestDates = Nothing
        GetClientTestResults()
    End Sub

    Private Sub PBChooseTestDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBChooseTestDates.Click
        Dim F As New FmTestDates
        F.ClientId = Client.ClientId
        ' The dialog starts from the current selection, and only a confirmed choice replaces
        ' TestDates and refills the view, so Cancel keeps the old selection.
        F.TestDates = TestDates
        F.ShowDialog(Me)
        If Not F.CancelFlag Then
            TestDates = F.TestDates
            GetClientTestResults()
        End If
    End Sub

    ''' <summary>
    ''' Result rows show their unbound columns from the hidden ones: the value and goal (a blood
    ''' pressure as Value/Value2), the units the result was entered in, and whether the goal was
    ''' met (Picture1) or not (Picture2).
    ''' </summary>
    Private Sub GRTests_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRTests.InitializeRow
        Dim R As DataRowView = e.Row.ListObject
        Dim Units As DataTable

        ' The grouped list's test rows hold no result.
        If Not R.Row.Table.Columns.Contains("Key") Then Exit Sub
        ' A blood pressure of 120 and 80 shows as 120/80; a single value shows alone.
        e.Row.Cells("ValueVal").Value = R("Value") & IIf(IsDBNull(R("Value2")), "", "/" & R("Value2"))
        ' The goal gets its second part only when Goal2 is present and Goal is not empty, so a
        ' blank goal never shows as a lone slash.
        e.Row.Cells("GoalVal").Value = R("Goal") & IIf(IsDBNull(R("Goal2")) Or R("Goal") & "" = "", "", "/" & R("Goal2"))
        e.Row.Cells("UnitsVal").Value = R("Units")
        If Not IsDBNull(R("SubList")) AndAlso R("SubList") > 0 Then
            ' TestUnitsCode -1 is the list's default unit.
            Units = DBTable("Select Description from ListCode where ListCode = ? and (Code = ? or (? = -1 and [Default] = True))", R("SubList"), R("TestUnitsCode"), R("TestUnitsCode"))
            If Units.Rows.Count > 0 Then e.Row.Cells("UnitsVal").Value = Units.Rows(0)(0)
        End If
        ' No mark is shown without a goal, a numeric value and a known direction. With
        ' TestDirectionUp set, a value of 10 against a goal of 8 meets the goal and shows
        ' Picture1; with it clear, the value must be at or below the goal.
        If R("Goal") & "" = "" OrElse Not IsNumeric(R("Value")) OrElse IsDBNull(R("TestDirectionUp")) Then
            e.Row.Cells("Pic").Value = DBNull.Value
        ElseIf If(CBool(R("TestDirectionUp")), CDbl(R("Value")) >= CDbl(R("Goal")), CDbl(R("Value")) <= CDbl(R("Goal"))) Then
            e.Row.Cells("Pic").Value = Picture1.Image
        Else
            e.Row.Cells("Pic").Value = Picture2.Image
        End If
    End Sub

    ''' <summary>
    ''' The result row selected in the list, or Nothing (with a message) when none is.
    ''' </summary>
    Private Function SelectedTestResult(ByVal Msg As String) As DataRowView
        ' Only rows from a table with a Key column are results, so the grouped list's test rows
        ' fall through to the message.
        If Not GRTests.ActiveRow Is Nothing Then
            SelectedTestResult = GRTests.ActiveRow.ListObject
            If SelectedTestResult.Row.Table.Columns.Contains("Key") Then Exit Function
        End If
        MsgBox(Msg, MsgBoxStyle.OkOnly, Security.Title)
        Return Nothing
    End Function

    Private Sub PBViewTest2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewTest2.Click
        Dim F As New FmTest
        Dim Tests As New CTests
        Dim R As DataRowView = SelectedTestResult("Select a test result to view or edit.")
        If R Is Nothing Then Exit Sub
        ' One CTest keyed by the row's test id, code and Key opens just that result, and the list
        ' is refilled afterwards to show any edits.
        Tests.Add(New CTest(CShort(R("TestId")), CStr(R("TestCode")), Client.ClientId, R("Key")))
        F.Tests = Tests
        F.ShowDialog(Me)
        GetClientTestResultsList()
    End Sub

    Private Sub PBDeleteTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBDeleteTest.Click
        Dim R As DataRowView = SelectedTestResult("Select a test result to delete.")
        If R Is Nothing Then Exit Sub
        If MsgBox("Are you sure you want to delete the test result?", MsgBoxStyle.YesNo, Security.Title) = MsgBoxResult.Yes Then
            ' All four columns together pick out the single result; the deletion is audited under
            ' the client before the list is refilled.
            DBExecute("Delete from ClientTests where ClientId = ? and TestId = ? and TestCode = ? and [Key] = ?", Client.ClientId, R("TestId"), R("TestCode"), R("Key"))
            Audit.Add(Client.ClientId, "Test results have been deleted for " & Client.Name)
            GetClientTestResultsList()
        End If
    End Sub

    ''' <summary>
    ''' Views and edits the client's results, within the dates shown, of the tests of the
    ''' physiologic age protocol (protocol 1, as Tasks > Physiologic Test).
    ''' </summary>
    Private Sub PBViewPhysioAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBViewPhysioAge.Click
        Dim F As New FmTest
        Dim Tests As New CTests
        Dim SQL As String
        SQL = "Select ClientTests.TestId, ClientTests.TestCode, ClientTests.[Key] from ClientTests, TestProtocolTests "
        SQL = SQL & "where TestProtocolTests.ProtocolId = 1 and ClientTests.TestId = TestProtocolTests.TestId and "
        SQL = SQL & "ClientTests.TestCode = TestProtocolTests.TestCode and ClientTests.ClientId = ? and "
        SQL = SQL & "ClientTests.CreateDate >= ? and ClientTests.CreateDate < ? order by TestProtocolTests.TestOrder, ClientTests.CreateDate"
        ' The parameter dates use only the date part, and the day after the end date with a strict
        ' less-than covers the whole end day; results come in protocol test order, then by date.
        For Each R As DataRow In DBTable(SQL, Client.ClientId, CDate(EnTestStartDate.Value).Date, CDate(EnTestEndDate.Value).Date.AddDays(1)).Rows
            Tests.Add(New CTest(CShort(R("TestId")), CStr(R("TestCode")), Client.ClientId, R("Key")))
        Next
        F.Tests = Tests
        F.ShowDialog(Me)
        ' The physiologic view is refilled after the dialog, so an edited result updates the
        ' computed age.
        GetClientPhysioCharts()
    End Sub

    ''' <summary>
    ''' Chart annotations of the physiologic age chart; its Tag holds the test code and id, as the
    ''' test charts' do (PBTestAnnotate_Click).
    ''' </summary>
    Private Sub PBAnnotatePhysioAge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBAnnotatePhysioAge.Click
        Dim frm As New FmAnnotations
        ' Without a Tag no test is attached to the chart, so there is nothing to annotate.
        If ChPhysio.Tag Is Nothing Then Exit Sub
        frm.TestCode = ChPhysio.Tag.ToString.Substring(0, 1)
        frm.TestId = ChPhysio.Tag.ToString.Substring(1)
        frm.ClientId = Client.ClientId
        frm.ShowDialog(Me)
        ' Refilling the physiologic charts after the dialog closes redraws them with the
        ' annotations as they now stand.
        GetClientPhysioCharts()
    End Sub
End Class
