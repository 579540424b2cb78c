' Loads one client's test results into the GRTests grid, either grouped under a test-name row or
' as a flat list. GetClientTestResultsList first empties DsResultDataSet, then builds Jet-style
' SQL filtered by the client id and by either the EnTestStartDate/EnTestEndDate range or each day
' in TestDates. With CBTestGroup checked, a distinct test list becomes the parent table and the
' results become a child table linked by TestId and TestCode. Without it, only the results table
' is bound. In both cases the four unbound display columns are added, and the raw data columns are
' hidden, ordered, sized and captioned.
Imports System.Math
Imports GrDataProcessing
Imports TX_System.CParser
Imports CRpt_Tests.FmTestsParams

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True after the grid is rebuilt; with no Client it falls through without a Return, so
    ''' Visual Basic yields the Boolean default, False, and the grid and data set are left
    ''' untouched.
    ''' </summary>
    Public Function GetClientTestResultsList() As Boolean
        ' The empty Then branch makes a missing client a no-op.
        If Client Is Nothing Then
        Else
            ' The relation is removed first, then the constraints it created, then the tables,
            ' because a DataSet refuses to drop a table that still takes part in a relation.
            If DsResultDataSet.Tables.Count > 0 Then
                DsResultDataSet.Relations.Clear()
                DsResultDataSet.Tables(0).Constraints.Clear()
                ' Only the grouped load adds a second table, so Tables(1) is cleared only when it
                ' exists.
                If DsResultDataSet.Tables.Count > 1 Then
                    DsResultDataSet.Tables(1).Constraints.Clear()
                End If
                DsResultDataSet.Tables.Clear()
            End If

            ' S is rebuilt from scratch for each query and holds the complete SQL text that is
            ' passed to Open.
            Dim S As String


            ' Checked produces the two-level grouped view; unchecked produces the flat list in the
            ' Else branch.
            If CBTestGroup.Checked = True Then
                ' DISTINCT gives one parent row per TestId and TestCode pair, which the unique
                ' constraint on the parent side of the later relation needs.
                S = "Select distinct Tests.TestId, Tests.TestCode, Tests.Description from Tests, ClientTests where "
                S = S & "ClientId = " & Client.ClientId.ToString & " and Tests.TestId = ClientTests.TestId and "
                S = S & "Tests.TestCode = ClientTests.TestCode and ("

                ' Dates are written as #MM/dd/yyyy# literals with the en-US format, so the SQL
                ' text does not depend on the machine's culture; the upper bound is the end date
                ' plus one day and is exclusive, so the whole end day is included.
                If TestDates Is Nothing Then
                    S = S & "ClientTests.CreateDate >= #" & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & CDate(EnTestEndDate.Value.AddDays(1)).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) "
                Else
                    ' Each chosen day becomes its own half-open one-day range, joined with " or ";
                    ' two days D1 and D2 give "(>= D1 and < D1+1) or (>= D2 and < D2+1) or ".
                    For I As Int16 = 0 To TestDates.Count - 1
                        S = S & "(ClientTests.CreateDate >= #" & TestDates(I).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & TestDates(I).AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) or "
                    Next
                    ' Cutting 4 characters drops the trailing " or ", and the ") " closes the
                    ' bracket opened after "and (".
                    S = S.Substring(0, S.Length - 4) & ") "
                End If
                S = S & "order by Tests.Description"

                ' The parent table is renamed so the relation, the column lookups and
                ' SetDataBinding can refer to it by name.
                DsResultCategories.Open(S, DB)
                DsResultCategories.DataTable.TableName = "ResultCategories"
                DsResultDataSet.Tables.Add(DsResultCategories.DataTable)

                ' Value and Goal are cast to text, and a goal of zero length becomes '';
                ' ListCode=2 limits the join to the ListCode rows whose Description supplies the
                ' Units column.
                S = "SELECT Tests.TestId, Tests.TestCode, ClientTests.CreateDate, cstr(ClientTests.Value) as [Value], "
                S = S & "ClientTests.Value2, ClientTests.Goal2, iif(Len(ClientTests.Goal)>0,cstr(ClientTests.Goal),'') as [Goal],"
                S = S & "Tests.Description, Tests.SubDescription, ListCode.Description as Units, "
                S = S & "ClientTests.TestDirectionUp, ClientTests.Key, SubList, TestUnitsCode "
                S = S & "FROM ClientTests, Tests, ListCode Where ClientTests.TestCode "
                S = S & "= Tests.TestCode AND ClientTests.TestId = Tests.TestId and "
                S = S & "Tests.UnitId = ListCode.Code and ListCode=2 and ClientId = "
                S = S & Client.ClientId & " and ("

                ' The same date filter as the category query, so each result row falls in a period
                ' that also produced its parent category row.
                If TestDates Is Nothing Then
                    S = S & "ClientTests.CreateDate >= #" & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & CDate(EnTestEndDate.Value.AddDays(1)).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) "
                Else
                    For I As Int16 = 0 To TestDates.Count - 1
                        S = S & "(ClientTests.CreateDate >= #" & TestDates(I).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & TestDates(I).AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) or "
                    Next
                    S = S.Substring(0, S.Length - 4) & ") "
                End If

                ' Newest results come first, and rows from the same date are sorted by test name.
                S = S & "order by ClientTests.CreateDate desc, Tests.Description"
                DsTestResults.Open(S, DB)
                DsTestResults.DataTable.TableName = "TestResults"
                DsResultDataSet.Tables.Add(DsTestResults.DataTable)

                ' Both key columns are matched in pairs, TestId with TestId and TestCode with
                ' TestCode, so the order of the two arrays must agree.
                Dim dc(1) As DataColumn
                dc(0) = DsResultDataSet.Tables("ResultCategories").Columns("TestId")
                dc(1) = DsResultDataSet.Tables("ResultCategories").Columns("TestCode")

                Dim dd(1) As DataColumn
                dd(0) = DsResultDataSet.Tables("TestResults").Columns("TestId")
                dd(1) = DsResultDataSet.Tables("TestResults").Columns("TestCode")

                ' The relation lets the grid show each test's results as band 1 under its category
                ' row in band 0.
                DsResultDataSet.Relations.Add(New DataRelation("Category", dc, dd))

                ' Clears the band-1 layout left by an earlier load, including unbound columns,
                ' before the child columns are bound and set up.
                If GRTests.DisplayLayout.Bands.Count > 1 Then GRTests.DisplayLayout.Bands(1).Reset()
                ' Binding to the parent table name makes band 0 the categories and band 1 the
                ' related results.
                GRTests.SetDataBinding(DsResultDataSet, "ResultCategories")
                GRTests.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
                ' Band 0 shows only the test description, because its header, column headers and
                ' row selectors are hidden.
                GRTests.DisplayLayout.Bands(0).HeaderVisible = False
                GRTests.DisplayLayout.Bands(0).ColHeadersVisible = False
                GRTests.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                ' Columns 0 and 1 are TestId and TestCode, in the order of the SELECT; column 2 is
                ' Description, stretched to 90% of the grid's client width.
                GRTests.DisplayLayout.Bands(0).Columns(0).Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns(1).Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns(2).Width = GRTests.ClientSize.Width * 0.9
                ' These four columns are unbound, because no query returns them; Pic is typed as
                ' Bitmap so its cells can hold an image.
                GRTests.DisplayLayout.Bands(1).Columns.Add("ValueVal", "Results")
                GRTests.DisplayLayout.Bands(1).Columns.Add("GoalVal", "Goal")
                GRTests.DisplayLayout.Bands(1).Columns.Add("Pic", "")
                GRTests.DisplayLayout.Bands(1).Columns.Add("UnitsVal", "")
                GRTests.DisplayLayout.Bands(1).Columns("Pic").DataType = GetType(System.Drawing.Bitmap)

                ' Raw result fields stay in the row for code that reads them, but only the display
                ' columns are shown.
                GRTests.DisplayLayout.Bands(1).Columns("TestId").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("TestCode").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Value").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Value2").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Goal").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Goal2").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("TestDirectionUp").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Key").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("SubList").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("TestUnitsCode").Hidden = True
                GRTests.DisplayLayout.Bands(1).Columns("Units").Hidden = True

                ' The final visible order is picture, date, name, description, result, units,
                ' goal.
                GRTests.DisplayLayout.Bands(1).Columns("Pic").Header.VisiblePosition = 0
                GRTests.DisplayLayout.Bands(1).Columns("CreateDate").Header.VisiblePosition = 1
                GRTests.DisplayLayout.Bands(1).Columns("Description").Header.VisiblePosition = 2
                GRTests.DisplayLayout.Bands(1).Columns("SubDescription").Header.VisiblePosition = 3
                GRTests.DisplayLayout.Bands(1).Columns("ValueVal").Header.VisiblePosition = 4
                GRTests.DisplayLayout.Bands(1).Columns("UnitsVal").Header.VisiblePosition = 5
                GRTests.DisplayLayout.Bands(1).Columns("GoalVal").Header.VisiblePosition = 6

                ' The widths are fractions of the grid width that add up to 0.913; on a grid 1000
                ' pixels wide they come to 23, 100, 300, 150, 100, 150 and 90.
                GRTests.DisplayLayout.Bands(1).Columns("Pic").Width = GRTests.Width * 0.023
                GRTests.DisplayLayout.Bands(1).Columns("CreateDate").Width = GRTests.Width * 0.1
                GRTests.DisplayLayout.Bands(1).Columns("Description").Width = GRTests.Width * 0.3
                GRTests.DisplayLayout.Bands(1).Columns("SubDescription").Width = GRTests.Width * 0.15
                GRTests.DisplayLayout.Bands(1).Columns("ValueVal").Width = GRTests.Width * 0.1
                GRTests.DisplayLayout.Bands(1).Columns("UnitsVal").Width = GRTests.Width * 0.15
                GRTests.DisplayLayout.Bands(1).Columns("GoalVal").Width = GRTests.Width * 0.09

                ' Pic, ValueVal and GoalVal keep the captions given when they were added.
                GRTests.DisplayLayout.Bands(1).Columns("CreateDate").Header.Caption = "Test Date"
                GRTests.DisplayLayout.Bands(1).Columns("Description").Header.Caption = "Test Name"
                GRTests.DisplayLayout.Bands(1).Columns("SubDescription").Header.Caption = "Test Description"
                GRTests.DisplayLayout.Bands(1).Columns("UnitsVal").Header.Caption = "Test Units"
            Else
                ' The grid is detached from DsResultDataSet first, so no band or relation from a
                ' grouped load remains.
                GRTests.DataBindings.Clear()
                GRTests.DataSource = Nothing
                GRTests.DataMember = ""

                ' The query matches the grouped child query, so the flat grid exposes the same
                ' columns.
                S = "SELECT Tests.TestId, Tests.TestCode, ClientTests.CreateDate, cstr(ClientTests.Value) as [Value], "
                S = S & "ClientTests.Value2, ClientTests.Goal2, iif(Len(ClientTests.Goal)>0,cstr(ClientTests.Goal),'') as [Goal],"
                S = S & "Tests.Description, Tests.SubDescription, ListCode.Description as Units, "
                S = S & "ClientTests.TestDirectionUp, ClientTests.Key, SubList, TestUnitsCode "
                S = S & "FROM ClientTests, Tests, ListCode Where ClientTests.TestCode "
                S = S & "= Tests.TestCode AND ClientTests.TestId = Tests.TestId and "
                S = S & "Tests.UnitId = ListCode.Code and ListCode=2 and ClientId = "
                S = S & Client.ClientId & " and ("

                If TestDates Is Nothing Then
                    S = S & "ClientTests.CreateDate >= #" & CDate(EnTestStartDate.Value).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & CDate(EnTestEndDate.Value.AddDays(1)).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) "
                Else
                    For I As Int16 = 0 To TestDates.Count - 1
                        S = S & "(ClientTests.CreateDate >= #" & TestDates(I).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate < #" & TestDates(I).AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#) or "
                    Next
                    S = S.Substring(0, S.Length - 4) & ") "
                End If

                S = S & "order by ClientTests.CreateDate desc, Tests.Description"
                DsTestResults.Open(S, DB)
                ' Band 0 is reset and the unbound columns are added before the DataSource is set,
                ' so the bound schema comes in beside them.
                GRTests.DisplayLayout.Bands(0).Reset()
                GRTests.DisplayLayout.Bands(0).Columns.Add("ValueVal", "Results")
                GRTests.DisplayLayout.Bands(0).Columns.Add("GoalVal", "Goal")
                GRTests.DisplayLayout.Bands(0).Columns.Add("Pic", "")
                GRTests.DisplayLayout.Bands(0).Columns.Add("UnitsVal", "")
                GRTests.DisplayLayout.Bands(0).Columns("Pic").DataType = GetType(System.Drawing.Bitmap)

                ' The results table is bound directly, without a DataSet or relation, so there is
                ' only one band.
                GRTests.DataSource = DsTestResults.DataTable

                ' The same hiding, ordering, sizing and captioning as the grouped child band,
                ' applied here to band 0.
                GRTests.DisplayLayout.Bands(0).Columns("TestId").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("TestCode").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Value").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Value2").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Goal").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Goal2").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("TestDirectionUp").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Key").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("SubList").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("TestUnitsCode").Hidden = True
                GRTests.DisplayLayout.Bands(0).Columns("Units").Hidden = True

                GRTests.DisplayLayout.Bands(0).Columns("Pic").Header.VisiblePosition = 0
                GRTests.DisplayLayout.Bands(0).Columns("CreateDate").Header.VisiblePosition = 1
                GRTests.DisplayLayout.Bands(0).Columns("Description").Header.VisiblePosition = 2
                GRTests.DisplayLayout.Bands(0).Columns("SubDescription").Header.VisiblePosition = 3
                GRTests.DisplayLayout.Bands(0).Columns("ValueVal").Header.VisiblePosition = 4
                GRTests.DisplayLayout.Bands(0).Columns("UnitsVal").Header.VisiblePosition = 5
                GRTests.DisplayLayout.Bands(0).Columns("GoalVal").Header.VisiblePosition = 6

                ' Widths come from the same fractions used for band 1, so both views lay out their
                ' columns alike.
                GRTests.DisplayLayout.Bands(0).Columns("Pic").Width = GRTests.Width * 0.023
                GRTests.DisplayLayout.Bands(0).Columns("CreateDate").Width = GRTests.Width * 0.1
                GRTests.DisplayLayout.Bands(0).Columns("Description").Width = GRTests.Width * 0.3
                GRTests.DisplayLayout.Bands(0).Columns("SubDescription").Width = GRTests.Width * 0.15
                GRTests.DisplayLayout.Bands(0).Columns("ValueVal").Width = GRTests.Width * 0.1
                GRTests.DisplayLayout.Bands(0).Columns("UnitsVal").Width = GRTests.Width * 0.15
                GRTests.DisplayLayout.Bands(0).Columns("GoalVal").Width = GRTests.Width * 0.09

                GRTests.DisplayLayout.Bands(0).Columns("CreateDate").Header.Caption = "Test Date"
                GRTests.DisplayLayout.Bands(0).Columns("Description").Header.Caption = "Test Name"
                GRTests.DisplayLayout.Bands(0).Columns("SubDescription").Header.Caption = "Test Description"
                GRTests.DisplayLayout.Bands(0).Columns("UnitsVal").Header.Caption = "Test Units"

            End If
            ' Reached in both the grouped and the flat case once the grid is bound and laid out.
            Return True
        End If
    End Function

End Class
