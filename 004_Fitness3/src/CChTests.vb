' Loads one client's test results from the database into a bindable collection of CChTest items,
' keeping at most the seven newest results for each TestId and TestCode pair within a date range
' or a set of single days. The Filter property narrows the visible items: DoFilter saves the full
' set in original before filtering and restores it when the filter is cleared, so the filter must
' be changed only through that property. The remaining methods serve charting: GetNormChartData
' pivots norms into one row per date, GetMinMax widens an axis range with annotations read from
' the database, and several getters take their answer from the first item, so they need a
' non-empty list.
Imports System.ComponentModel

Public Class CChTests
    Inherits CollectionBase
    Implements IBindingList
    Implements ICloneable

    ''' <summary>
    ''' Both dates are stored with the time of day stripped by the loading constructor; the query
    ''' itself adds 23:59:59 to the end date.
    ''' </summary>
    Private StartDate As Date
    Private EndDate As Date
    Private ClientId As Long
    Private Gender As String
    Private Age As Short
    ''' <summary>
    ''' Comma-separated filter tokens; empty or Nothing means no filtering.
    ''' </summary>
    Private filterClause As String
    ''' <summary>
    ''' Snapshot of the full item set taken when a filter is applied; DoFilter rebuilds List from it
    ''' when the filter changes or is cleared.
    ''' </summary>
    Private original As BindingList(Of CChTest) = New BindingList(Of CChTest)

    ''' <summary>
    ''' Copies the query criteria and adds each currently visible item to the new collection;
    ''' filterClause and the original snapshot are not copied, so the clone starts unfiltered with
    ''' whatever items were visible.
    ''' </summary>
    Public Overloads Function Clone() As Object Implements System.ICloneable.Clone
        Dim c As New CChTests()
        c.StartDate = StartDate
        c.EndDate = EndDate
        c.ClientId = ClientId
        c.Gender = Gender
        c.Age = Age
        'Copy the inner list aswell
        Dim item As CChTest
        For Each item In List
            c.List.Add(item)
        Next
        Return c
    End Function

    ''' <summary>
    ''' Rebuilds List from the filter text. HASNORMS keeps items that have norms but are not
    ''' Has1Norm items, HAS1NORM keeps Has1Norm items, TESTID=n and TESTCODE=x must match exactly,
    ''' and #date# tokens keep items created on any listed day. Example: "TESTID=12,#03/04/2021#"
    ''' keeps the results for test 12 created on that day.
    ''' </summary>
    Private Sub DoFilter()
        Dim item As CChTest
        Dim val As String()
        Dim i As Short
        Dim normFlag As Boolean = False, has1Norm As Boolean = False
        Dim testId As Long = -1, testCode As String = ""
        ' Up to 11 dates fit (indexes 0 to 10); d counts how many were parsed.
        Dim dates(10) As Date, d As Short = 0
        ReDim val(50)

        ' An empty filter restores the full set saved by the last filtering pass.
        If String.IsNullOrEmpty(filterClause) Then
            List.Clear()
            For Each item In original
                List.Add(item)
            Next
        Else
            ' The current List is taken as the full set, which holds only because the Filter
            ' setter clears any previous filter first.
            original.Clear()
            For Each item In List
                original.Add(item)
            Next
            List.Clear()

            'Let's split the filter value in its elements:
            val = filterClause.Split(New Char() {","})
            For i = 0 To val.Length - 1
                'Exit the loop if the array element is empty.
                If val(i).Length = 0 Then
                    ' Parsing stops at the first empty token, so "HASNORMS,,TESTID=3" ignores the
                    ' test id.
                    Exit For
                End If

                ' Keywords must match exactly and in upper case; the TESTID and TESTCODE values
                ' start after a one-character separator, which is why 7 and 9 characters are
                ' skipped.
                If val(i) = "HASNORMS" Then normFlag = True
                If val(i) = "HAS1NORM" Then has1Norm = True

                'Are specifing a TestId
                If val(i).Contains("TESTID") Then testId = CLng(val(i).Substring(7))
               'Are we specifing a TestCode?
                If val(i).Contains("TESTCODE") Then testCode = val(i).Substring(9)

                'Test Dates?
                If val(i).Contains("#") Then
                    ' Drops the first and last characters, so "#03/04/2021#" becomes "03/04/2021",
                    ' which CDate then parses under the current culture.
                    dates(d) = CDate(val(i).Substring(1, val(i).Length - 2))
                    d += 1
                End If
            Next

            'Now filter the items
            For Each item In original
                If normFlag And Not item.HasNorm Then Continue For
                ' Together with the line above, HASNORMS keeps only items that have norms and are
                ' not Has1Norm items.
                If normFlag And item.Has1Norm Then Continue For
                If has1Norm And Not item.Has1Norm Then Continue For
                If testId <> -1 AndAlso item.TestId <> testId Then Continue For
                If testCode <> "" AndAlso item.TestCode <> testCode Then Continue For
                ' Without date tokens, any item passing the other checks is kept; otherwise only
                ' the calendar day of CreateDate is compared, and Exit For stops the same item
                ' from being added twice when a date is repeated.
                If d = 0 Then
                    List.Add(item)
                Else
                    'Compare the dates and add the Test if any of the quried dates matches
                    'the CreateDate of the Test.
                    For i = 0 To d - 1
                        If item.CreateDate.Date = dates(i).Date Then
                            List.Add(item) : Exit For
                        End If
                    Next
                End If
            Next
        End If
    End Sub

    Public Property Filter() As String
        Get
            Return filterClause
        End Get
        Set(ByVal value As String)
            ' Setting the same text again does nothing, so no new snapshot is taken.
            If filterClause = value Then Exit Property
            ' Clearing an active filter first restores List from original, so the next DoFilter
            ' snapshots the complete set rather than an already filtered one.
            If Not String.IsNullOrEmpty(filterClause) Then
                filterClause = ""
                Me.DoFilter()
            End If
            filterClause = value
            Me.DoFilter()
        End Set
    End Property

    Public Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex

    End Sub

    ''' <summary>
    ''' Bound controls cannot add rows, which matches AllowNew returning False.
    ''' </summary>
    Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
        Throw New NotSupportedException
    End Function

    Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
        Get

        End Get
    End Property

    Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
        Get

        End Get
    End Property

    Public Sub ApplySort(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort
        ' Sorts with the items' own IComparable implementation; the requested property and
        ' direction are not used.
        InnerList.Sort()
    End Sub

    Public Function Find(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find

    End Function

    Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
        Get

        End Get
    End Property

    Public Event ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Implements System.ComponentModel.IBindingList.ListChanged

    Public Sub RemoveIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex

    End Sub

    Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort

    End Sub

    Public ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
        Get

        End Get
    End Property

    Public ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
        Get
            Throw New NotSupportedException
        End Get
    End Property

    Public ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
        Get

        End Get
    End Property

    Public ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
        Get

        End Get
    End Property

    Public ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
        Get
            Return True
        End Get
    End Property

    Public Sub New()
    End Sub

    ' Inicializa una nueva coleccion CChTests
    Sub New(ByVal CId As Long, ByVal G As String, ByVal A As Short, ByVal SDate As Date, ByVal EDate As Date, Optional ByRef TDates() As Date = Nothing)
        Dim Test As CChTest
        Dim rs As CADORecordset
        ' i counts the rows already taken for the current TestId/TestCode group; starting at -1
        ' lets the first row reach 0 through the Else branch below.
        Dim i As Short, TestId As Long, lastCode As String = ""
        Dim s As String

        rs = New CADORecordset()
        ClientId = CId : Gender = G : Age = A
        ' The time of day is dropped so that the range covers whole days.
        StartDate = SDate.Date : EndDate = EDate.Date

        ' The ORDER BY at the end keeps each test's rows together, newest first, and the per-test
        ' limit below relies on that order.
        s = "Select Tests.TestId, Tests.TestCode, ClientTests.CreateDate, Value, Value2, Goal, Goal2, TestUnitsCode, Description "
        s = s & "From ClientTests, Tests where Tests.TestId = ClientTests.TestId and Tests.TestCode = "
        s = s & "ClientTests.TestCode and ClientId = " & ClientId.ToString() & " and ("
        If TDates Is Nothing Then
            'Add only the "custom" range...
            s = s & "ClientTests.CreateDate >= #"
            ' Dates are written as #MM/dd/yyyy# with en-US formatting so the query reads them
            ' month first on any machine culture; the end bound adds 23:59:59 to include the whole
            ' last day.
            s += StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and " & _
                         "ClientTests.CreateDate <= #"
            s += EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) "
        Else
            'Addr all the ranges..
            For i = 0 To TDates.Count - 1
                ' Each requested date becomes a one-day range, and the ranges are joined with or.
                s = s & _
                        "(ClientTests.CreateDate >= #" & TDates(i).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & _
                        "# and ClientTests.CreateDate <= #"
                s = s & TDates(i).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) or "
            Next
            ' Removes the trailing " or " (4 characters) and closes the parenthesis. For example,
            ' one date gives (ClientTests.CreateDate >= #03/04/2021# and ClientTests.CreateDate <=
            ' #03/04/2021 23:59:59#).
            s = s.Substring(0, s.Length - 4) & ") "
        End If
        s = s & "order by Description, Tests.TestId, Tests.TestCode, ClientTests.CreateDate desc"

        rs.Open(s, DB)

        If Not rs.EOF Then TestId = rs.Fields("TestId").value : lastCode = rs.Fields("TestCode").value : i = -1

        While Not rs.EOF
            ' A null Value2, Goal or Goal2 becomes 0; Age and Gender are passed on to each item.
            Test = New CChTest(ClientId, rs.Fields("TestId").value, rs.Fields("TestCode").value, _
                            rs.Fields("CreateDate").value, rs.Fields("Value").value, IIf(IsDBNull(rs.Fields("Value2").value), 0, rs.Fields("Value2").value), IIf(IsDBNull(rs.Fields("Goal").value), 0, rs.Fields("Goal").value), _
                            IIf(IsDBNull(rs.Fields("Goal2").value), 0, rs.Fields("Goal2").value), rs.Fields("TestUnitsCode").value, _
                            Age, Gender)
            If TestId <> rs.Fields("TestId").value Or lastCode <> rs.Fields("TestCode").value Then
                TestId = rs.Fields("TestId").value : lastCode = rs.Fields("TestCode").value : i = 0
            Else
                i += 1
                ' The seventh row of a group (i = 6) is still added. The loop then skips the
                ' group's older rows and steps back one row, so the MoveNext at the end of the
                ' outer loop lands on the next group's first row or on EOF.
                If i = 6 Then
                    Do
                        rs.MoveNext()
                    Loop Until rs.EOF OrElse _
                                (TestId <> rs.Fields("TestId").value Or lastCode <> rs.Fields("TestCode").value)
                    rs.MovePrevious()
                End If
            End If

            List.Add(Test)
            rs.MoveNext()
        End While
        rs.Close()
    End Sub

    ''' <summary>
    ''' Pivots the items into one row per TestDate, with an Int32 column per TestName holding
    ''' TestNorm. Items that share a date fill the same row: tests A and B on one date give a single
    ''' row with both columns set. Matching rows are found by a linear scan.
    ''' </summary>
    Public Function GetNormChartData() As System.Data.DataTable
        Dim dt As New System.Data.DataTable
        Dim Test As CChTest
        Dim drow As System.Data.DataRow
        Dim found As Boolean

        dt.Columns.Add("TestDate")
        For Each Test In List
            If Not dt.Columns.Contains(Test.TestName) Then
                dt.Columns.Add(Test.TestName, System.Type.GetType("System.Int32"))
            End If
            For Each drow In dt.Rows
                found = False
                If drow("TestDate") = Test.TestDate Then
                    drow(Test.TestName) = Test.TestNorm
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                drow = dt.NewRow()
                drow("TestDate") = Test.TestDate
                drow(Test.TestName) = Test.TestNorm
                dt.Rows.Add(drow)
            End If
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Leaves Min and Max untouched when the list is empty. Otherwise it starts from the first
    ''' item's value and widens the range over every value, every goal and, where HasNorm is set,
    ''' TestNorm50.
    ''' </summary>
    Public Sub GetMinMax(ByRef Min As Double, ByRef Max As Double)

        Dim rs As New CADORecordset, Test As CChTest, s As String
        If List.Count = 0 Then Exit Sub

        Min = List.Item(0).TestValue : Max = List.Item(0).Testvalue

        For Each Test In List
            If Test.TestNorm50 < Min And Test.HasNorm Then Min = Test.TestNorm50
            If Test.TestValue < Min Then Min = Test.TestValue
            If Test.TestGoal < Min Then Min = Test.TestGoal

            If Test.TestNorm50 > Max And Test.HasNorm Then Max = Test.TestNorm50
            If Test.TestValue > Max Then Max = Test.TestValue
            If Test.TestGoal > Max Then Max = Test.TestGoal
        Next

        ' Get any annotation ranges available for this test
        ' so they can be included in scaling the chart.
        Test = List.Item(0)
        ' Annotations are read only for the first item's TestId and TestCode; quotes in the code
        ' are doubled for the SQL literal.
        s = "Select AnnValue, AnnTopValue, AnnType from Annotations where TestId = " & Test.TestId.ToString()
        s = s & " and TestCode = '" & Replace(Test.TestCode, "'", "''") & "' and ClientId = " & ClientId.ToString()

        rs.Open(s, DB)
        While Not rs.EOF
            ' Range annotations widen Min by their bottom value and Max by their top value; point
            ' annotations use their single value for both.
            If rs.Fields("AnnType").value = "R" Then
                ' This is an annotation range - check to see if we should adjust our limits.
                If rs.Fields("AnnValue").value < Min Then Min = rs.Fields("AnnValue").value
                If rs.Fields("AnnTopValue").value > Max Then Max = rs.Fields("AnnTopValue").value
            Else
                ' This is just a point, so use AnnotationValue for our evaluation
                If rs.Fields("AnnValue").value < Min Then Min = rs.Fields("AnnValue").value
                If rs.Fields("AnnValue").value > Max Then Max = rs.Fields("AnnValue").value
            End If
            rs.MoveNext()
        End While
        rs.Close()

        'Now we'll give 15% margin to the Min and 5% to the Max.
        Min = Min * 0.85 : Max = Max * 1.05
        If Max < 0 Then Max = 0

        ' Small ranges keep fractional limits; Truncate moves Min toward zero and Ceiling moves
        ' Max up.
        If Max > 4 Then
            Min = Math.Truncate(Min)
            Max = Math.Ceiling(Max)
        End If
    End Sub

    ''' <summary>
    ''' Like the getters that follow, this needs a non-empty list, because Item(0) throws on an
    ''' empty collection.
    ''' </summary>
    Public Function GetYTitle() As String
        Dim Test As CChTest

        Test = List.Item(0)
        Return Test.UnitsDescription
    End Function

    Public Function GetSubList() As Short
        Dim Test As CChTest

        Test = List.Item(0)
        Return Test.SubList
    End Function

    Public Function HasTextUnits() As Boolean
        Dim Test As CChTest

        Test = List.Item(0)
        ' True only when the first item's Other is -1.
        Return Test.Other = -1
    End Function

    Public Function GetMaxSubList() As Short
        Dim rs As New CADORecordset, Test As CChTest, s As String

        Test = List.Item(0)
        ' Takes the largest Code for the first item's SubList; with no matching rows the aggregate
        ' is DBNull, and 0 is returned.
        s = "Select Max(Code) from ListCode where ListCode = " & Test.SubList.ToString()
        rs.Open(s, DB)
        Dim v As Object = rs.Fields(0).value
        rs.Close()
        If IsDBNull(v) Then Return 0 Else Return v
    End Function
End Class
