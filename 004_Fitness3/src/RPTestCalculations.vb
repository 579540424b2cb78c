''' <summary>
''' Prints one row for each stored result of a single test for one client, filtered by a date range
''' or a list of dates, with up to 21 labelled calculator values under each row. FetchData opens the
''' test query on its first call and, if the first row has a calculator, loads that calculator's
''' labels once; later calls only advance the row. Detail1_Format writes the current result and
''' goal, lays out the label/value pairs, and fills them through PopulateCalc from F0 to F20,
''' stopping at the first gap. ReportStart records the designed positions of those pairs so that
''' rows with notes can restore them after a compacted row.
''' </summary>
Public Class RPTestCalculations

    ''' <summary>
    ''' Must be assigned before the report runs, because ReportStart, FetchData and the header all
    ''' read margins, test, dates, client and logo from it.
    ''' </summary>
    Public RptSettings As CReport
    ''' <summary>
    ''' Stays Nothing until the first FetchData, and FetchData uses that null check to decide
    ''' between building the query and moving to the next row.
    ''' </summary>
    Private DsTests As CADORecordset
    ''' <summary>
    ''' Opened once, from the first test row's CalculatorId, so every detail row uses that
    ''' calculator's labels and list codes.
    ''' </summary>
    Private DsCalcs As New CADORecordset
    ''' <summary>
    ''' Holds the designed Top of each control returned by FieldBoxes, in the same index order,
    ''' captured in ReportStart.
    ''' </summary>
    Private FieldTops() As Single

    Private Sub RPTestCalculations_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
        Dim Boxes() As DataDynamics.ActiveReports.ARControl = FieldBoxes()
        ' FieldBoxes returns 42 controls (EnF0..EnF20 and LF0..LF20), so indexes run from 0 to 41.
        ReDim FieldTops(Boxes.Length - 1)
        For N As Integer = 0 To Boxes.Length - 1
            FieldTops(N) = Boxes(N).Top
        Next
    End Sub

    Private Function FieldBoxes() As DataDynamics.ActiveReports.ARControl()
        ' Each index gives a value box followed by its label; ReportStart and RestoreFieldTops
        ' both call this, which keeps their order matched.
        Return New DataDynamics.ActiveReports.ARControl() {Me.EnF0, Me.LF0, Me.EnF1, Me.LF1, Me.EnF2, Me.LF2, Me.EnF3, Me.LF3, _
            Me.EnF4, Me.LF4, Me.EnF5, Me.LF5, Me.EnF6, Me.LF6, Me.EnF7, Me.LF7, Me.EnF8, Me.LF8, Me.EnF9, Me.LF9, _
            Me.EnF10, Me.LF10, Me.EnF11, Me.LF11, Me.EnF12, Me.LF12, Me.EnF13, Me.LF13, Me.EnF14, Me.LF14, _
            Me.EnF15, Me.LF15, Me.EnF16, Me.LF16, Me.EnF17, Me.LF17, Me.EnF18, Me.LF18, Me.EnF19, Me.LF19, _
            Me.EnF20, Me.LF20}
    End Function

    ''' <summary>
    ''' Undoes the compaction done for rows without notes by putting each control back at the
    ''' position captured in ReportStart.
    ''' </summary>
    Private Sub RestoreFieldTops()
        Dim Boxes() As DataDynamics.ActiveReports.ARControl = FieldBoxes()
        For N As Integer = 0 To Boxes.Length - 1
            Boxes(N).Top = FieldTops(N)
        Next
    End Sub

    Private Sub RPTestCalculations_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim SQ As String
        Dim N As Short

        ' On the first call, the test id and code, the date filter and the client id are
        ' concatenated into the SQL, with single quotes in the test code doubled.
        If DsTests Is Nothing Then
            SQ = "Select ClientTests.CreateDate, Tests.Description, Value, Value2, Goal, Goal2, F0, F1, F2, F3, F4, F5, F6, F7, "
            SQ &= "F8, F9, F10, F11, F12, F13, F14, F15, F16, F17, F18, F19, F20, FSub0, FSub1, ListCode.Description, "
            SQ &= "CalculatorId, F0Code, F1Code, F2Code, F3Code, F4Code, F5Code, F6Code, "
            SQ &= "F7Code, F8Code, F9Code, F10Code, F11Code, F12Code, F13Code, F14Code, F15Code, F16Code, F17Code, "
            ' The ListCode row matched by ListCode = 2 and Code = UnitId supplies the text that
            ' Detail1_Format appends after result and goal values.
            SQ &= "F18Code, F19Code, F20Code, Notes from Tests, ClientTests, ListCode where ListCode = 2 and Code = "
            SQ &= "UnitId and Tests.TestId = ClientTests.TestId and Tests.TestCode = ClientTests.TestCode and Tests.TestId = "
            SQ &= Me.RptSettings.TestId.ToString() & " and Tests.TestCode = '" & Replace(Me.RptSettings.TestCode, "'", "''") & "' and ("

            If RptSettings.TestDates Is Nothing Then
                ' Dates are written as en-US MM/dd/yyyy between # delimiters so the query text
                ' does not depend on the machine culture; the end bound gets 23:59:59 so the whole
                ' last day is included.
                SQ &= "ClientTests.CreateDate >= #" & Me.RptSettings.StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
                SQ &= Me.RptSettings.EndDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) "
            Else
                ' Each listed date becomes its own whole-day range, and the ranges are joined with
                ' or.
                For N = 0 To RptSettings.TestDates.Count - 1
                    SQ &= "(ClientTests.CreateDate >= #" & RptSettings.TestDates(N).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# and ClientTests.CreateDate <= #"
                    SQ &= RptSettings.TestDates(N).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & " 23:59:59#) or "
                Next
                ' With a non-empty list, this drops the trailing " or " (4 characters) and closes
                ' the parenthesis opened before the date filter, so "(A) or (B) or " becomes "(A)
                ' or (B)) ".
                SQ = SQ.Substring(0, SQ.Length - 4) & ") "
            End If

            ' Ordering by date makes rows print in chronological order.
            SQ &= "and ClientId = " & Me.RptSettings.Client.ClientId.ToString() & " order by ClientTests.CreateDate "
            'get the date and the tests units

            DsTests = New CADORecordset
            DsTests.Open(SQ, Module1.DB)

            ' Calculator labels come from the first row only; AndAlso keeps CalculatorId from
            ' being read on an empty result.
            If DsTests.EOF = False AndAlso Not DsTests.Fields("CalculatorId").value = 0 Then

                ''get the calculator value and units
                SQ = "Select F0Desc, F0ListCode, F1Desc, F1ListCode, F2Desc, F2ListCode, F3Desc, F3ListCode, "
                SQ &= "F4Desc, F4ListCode, F5Desc, F5ListCode, F6Desc, F6ListCode, F7Desc, F7ListCode, "
                SQ &= "F8Desc, F8ListCode, F9Desc, F9ListCode, F10Desc, F10ListCode, F11Desc, F11ListCode, "
                SQ &= "F12Desc, F12ListCode, F13Desc, F13ListCode, F14Desc, F14ListCode, F15Desc, F15ListCode, "
                SQ &= "F16Desc, F16ListCode, F17Desc, F17ListCode, F18Desc, F18ListCode, F19Desc, F19ListCode, "
                SQ &= "F20Desc, F20ListCode from Calculator where CalcId = "
                SQ &= DsTests.Fields("CalculatorId").value.ToString
                Me.DsCalcs.Open(SQ, Module1.DB)
            End If

        Else
            ' Calls after the first only advance the already open recordset.
            Me.DsTests.MoveNext()
        End If
        ' Setting EOF to true ends the report, so an empty result ends it on the first call and no
        ' detail rows print.
        eArgs.EOF = Me.DsTests.EOF

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format(Now, "short date")
        ImLogo.Image = Me.RptSettings.GetLogoImage()
        ' Skipped at EOF, which leaves the designed title text.
        If DsTests.EOF = False Then
            LTitle.Text = "Raw Data for " & Me.DsTests.Fields("Tests.Description").value.ToString
        End If
        EnClient.Text = Me.RptSettings.Client.Name
        EnId.Text = Me.RptSettings.Client.ClientPTId
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.BeforePrint
        ' The frame is resized on every row because Detail1_Format changes the section height
        ' depending on how many fields are shown.
        Me.Box.Left = 0
        Me.Box.Top = 0
        Me.Box.Height = Me.Detail1.Height
        Me.Box.Width = Me.PrintWidth

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim FSubUsed As Boolean = False

        EnTestDate.Text = Format(Me.DsTests.Fields("CreateDate").value, "short date")
        ' A nonzero Value2 marks a two-part result, printed as Value/Value2 plus the unit, e.g.
        ' 120 and 80 with unit U give "120/80 U"; the goal is shown only when it is nonzero.
        If Not IsDBNull(Me.DsTests.Fields("Value2").value) AndAlso Me.DsTests.Fields("Value2").value <> 0 Then
            EnResult.Text = Me.DsTests.Fields("Value").value & "/" & Me.DsTests.Fields("Value2").value & " " & Me.DsTests.Fields("ListCode.Description").value
            If Not IsDBNull(Me.DsTests.Fields("Goal").value) AndAlso Me.DsTests.Fields("Goal").value <> 0 Then
                EnGoal.Text = Me.DsTests.Fields("Goal").value & "/" & Me.DsTests.Fields("Goal2").value & " " & Me.DsTests.Fields("ListCode.Description").value
            Else
                EnGoal.Text = ""
            End If
        Else
            EnResult.Text = Me.DsTests.Fields("Value").value & " " & Me.DsTests.Fields("ListCode.Description").value
            ' For single-part results, the goal is printed whenever it is not null, including
            ' zero.
            If Not IsDBNull(Me.DsTests.Fields("Goal").value) Then
                EnGoal.Text = Me.DsTests.Fields("Goal").value & " " & Me.DsTests.Fields("ListCode.Description").value
            Else
                EnGoal.Text = ""
            End If
        End If

        ' Tests without a calculator show only notes, and the section is cut at the first field
        ' row so none of the pairs print.
        If Me.DsTests.Fields("CalculatorId").value = 0 Then
            Me.EnNotes.Text = Me.DsTests.Fields("Notes").value.ToString
            Me.Detail1.Height = Me.EnF0.Top
            Exit Sub
        Else
            ' Notes that are empty or a single space count as none; otherwise positions are
            ' restored, because an earlier row may have moved them up.
            If Me.DsTests.Fields("Notes").value.ToString.Length > 0 AndAlso Me.DsTests.Fields("Notes").value <> " " Then
                Me.EnNotes.Text = Me.DsTests.Fields("Notes").value
                Me.LNotes.Visible = True
                Me.EnNotes.Visible = True
                RestoreFieldTops()
            Else
                ' Without notes, the first pair moves into the notes slot and each later pair
                ' stacks under the previous one with a 0.01 gap, e.g. EnF1.Top = EnF0.Top +
                ' EnF0.Height + 0.01; these positions persist into later rows until
                ' RestoreFieldTops runs.
                Me.EnF0.Top = Me.EnNotes.Top
                Me.LF0.Top = Me.EnNotes.Top
                Me.EnF1.Top = Me.EnF0.Top + Me.EnF0.Height + 0.01
                Me.LF1.Top = Me.LF0.Top + Me.LF0.Height + 0.01
                Me.EnF2.Top = Me.EnF1.Top + Me.EnF1.Height + 0.01
                Me.LF2.Top = Me.LF1.Top + Me.LF1.Height + 0.01
                Me.EnF3.Top = Me.EnF2.Top + Me.EnF2.Height + 0.01
                Me.LF3.Top = Me.LF2.Top + Me.LF2.Height + 0.01
                Me.EnF4.Top = Me.EnF3.Top + Me.EnF3.Height + 0.01
                Me.LF4.Top = Me.LF3.Top + Me.LF3.Height + 0.01
                Me.EnF5.Top = Me.EnF4.Top + Me.EnF4.Height + 0.01
                Me.LF5.Top = Me.LF4.Top + Me.LF4.Height + 0.01
                Me.EnF6.Top = Me.EnF5.Top + Me.EnF5.Height + 0.01
                Me.LF6.Top = Me.LF5.Top + Me.LF5.Height + 0.01
                Me.EnF7.Top = Me.EnF6.Top + Me.EnF6.Height + 0.01
                Me.LF7.Top = Me.LF6.Top + Me.LF6.Height + 0.01
                Me.EnF8.Top = Me.EnF7.Top + Me.EnF7.Height + 0.01
                Me.LF8.Top = Me.LF7.Top + Me.LF7.Height + 0.01
                Me.EnF9.Top = Me.EnF8.Top + Me.EnF8.Height + 0.01
                Me.LF9.Top = Me.LF8.Top + Me.LF8.Height + 0.01
                Me.EnF10.Top = Me.EnF9.Top + Me.EnF9.Height + 0.01
                Me.LF10.Top = Me.LF9.Top + Me.LF9.Height + 0.01
                Me.EnF11.Top = Me.EnF10.Top + Me.EnF10.Height + 0.01
                Me.LF11.Top = Me.LF10.Top + Me.LF10.Height + 0.01
                Me.EnF12.Top = Me.EnF11.Top + Me.EnF11.Height + 0.01
                Me.LF12.Top = Me.LF11.Top + Me.LF11.Height + 0.01
                Me.EnF13.Top = Me.EnF12.Top + Me.EnF12.Height + 0.01
                Me.LF13.Top = Me.LF12.Top + Me.LF12.Height + 0.01
                Me.EnF14.Top = Me.EnF13.Top + Me.EnF13.Height + 0.01
                Me.LF14.Top = Me.LF13.Top + Me.LF13.Height + 0.01
                Me.EnF15.Top = Me.EnF14.Top + Me.EnF14.Height + 0.01
                Me.LF15.Top = Me.LF14.Top + Me.LF14.Height + 0.01
                Me.EnF16.Top = Me.EnF15.Top + Me.EnF15.Height + 0.01
                Me.LF16.Top = Me.LF15.Top + Me.LF15.Height + 0.01
                Me.EnF17.Top = Me.EnF16.Top + Me.EnF16.Height + 0.01
                Me.LF17.Top = Me.LF16.Top + Me.LF16.Height + 0.01
                Me.EnF18.Top = Me.EnF17.Top + Me.EnF17.Height + 0.01
                Me.LF18.Top = Me.LF17.Top + Me.LF17.Height + 0.01
                Me.EnF19.Top = Me.EnF18.Top + Me.EnF18.Height + 0.01
                Me.LF19.Top = Me.LF18.Top + Me.LF18.Height + 0.01
                Me.EnF20.Top = Me.EnF19.Top + Me.EnF19.Height + 0.01
                Me.LF20.Top = Me.LF19.Top + Me.LF19.Height + 0.01
                Me.LNotes.Visible = False
                Me.EnNotes.Visible = False
            End If

            'populate fields until something is found not in a field
            If Me.DsCalcs.EOF Then Me.Detail1.Height = Me.EnF0.Top : Exit Sub
            ' Stops at the first field PopulateCalc rejects, which has already cut the section at
            ' that field; FSubUsed is passed by reference so blood-pressure fields in the same row
            ' take FSub0 first and FSub1 next.
            If Not PopulateCalc(Me.LF0, Me.EnF0, "F0", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF1, Me.EnF1, "F1", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF2, Me.EnF2, "F2", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF3, Me.EnF3, "F3", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF4, Me.EnF4, "F4", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF5, Me.EnF5, "F5", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF6, Me.EnF6, "F6", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF7, Me.EnF7, "F7", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF8, Me.EnF8, "F8", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF9, Me.EnF9, "F9", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF10, Me.EnF10, "F10", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF11, Me.EnF11, "F11", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF12, Me.EnF12, "F12", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF13, Me.EnF13, "F13", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF14, Me.EnF14, "F14", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF15, Me.EnF15, "F15", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF16, Me.EnF16, "F16", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF17, Me.EnF17, "F17", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF18, Me.EnF18, "F18", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF19, Me.EnF19, "F19", FSubUsed) = True Then Exit Sub
            If Not PopulateCalc(Me.LF20, Me.EnF20, "F20", FSubUsed) = True Then Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' Returns True after filling label L and value En for field prefix S when the test row has a
    ''' value or a code for it and the calculator has a non-empty description; otherwise it hides
    ''' both, cuts the section at En.Top and returns False.
    ''' </summary>
    Private Function PopulateCalc(ByRef L As DataDynamics.ActiveReports.TextBox, ByRef En As DataDynamics.ActiveReports.TextBox, ByVal S As String, ByRef FSub0 As Boolean) As Boolean
        Dim ListCodeDs As New CADORecordset
        Dim Q As String
        Dim ListCodeValue As Short = 0
        Dim ListCodeDesc As Object = ""

        ' Either the raw value or its code is enough; AndAlso keeps length from being read on a
        ' null description.
        If (Not IsDBNull(Me.DsTests.Fields(S).value) Or Not IsDBNull(Me.DsTests.Fields(S & "Code").value)) And (Not IsDBNull(Me.DsCalcs.Fields(S & "Desc").value) AndAlso Me.DsCalcs.Fields(S & "Desc").value.length > 0) Then
            L.Visible = True
            L.Text = Me.DsCalcs.Fields(S & "Desc").value & ":"
            En.Visible = True
            ' Looks up the code's text in the list named by the calculator's S & "ListCode"; a
            ' null code becomes "Code = Null", which matches no row and leaves the description
            ' empty.
            Q = "Select Description, Other from ListCode where ListCode = " & Me.DsCalcs.Fields(S & "ListCode").value & " and Code = "
            Q &= IIf(IsDBNull(Me.DsTests.Fields(S & "Code").value), "Null", Me.DsTests.Fields(S & "Code").value.ToString)
            ListCodeDs.Open(Q, Module1.DB)
            If ListCodeDs.EOF = False Then ListCodeDesc = ListCodeDs.Fields("Description").value
            ' Other = -1 marks the code text itself as the value, so the numeric value is not
            ' printed in front of it.
            If ListCodeDs.EOF = False AndAlso Not IsDBNull(ListCodeDs.Fields("Other").value) AndAlso ListCodeDs.Fields("Other").value = -1 Then ListCodeValue = -1
            ' For labels containing BLOOD PRESSURE, the second part comes from FSub0 on the first
            ' such field in a row and from FSub1 after that, e.g. value 120 with FSub0 80 gives
            ' "120/80" plus the code text.
            If L.Text.ToUpper.Contains("BLOOD PRESSURE") Then
                'special handling for blood pressure
                En.Text = Me.DsTests.Fields(S).value.ToString & "/" & IIf(FSub0, Me.DsTests.Fields("FSub1").value.ToString, Me.DsTests.Fields("FSub0").value.ToString) & " " & ListCodeDesc
                FSub0 = True
            Else
                ' Otherwise the value comes before the code text; only the code text shows when
                ' the value is null or the code is a list value.
                If Not IsDBNull(Me.DsTests.Fields(S).value) And Not ListCodeValue = -1 Then
                    'check if the value is a list code (-1) 
                    En.Text = Me.DsTests.Fields(S).value.ToString & " " & ListCodeDesc
                Else
                    En.Text = ListCodeDesc
                End If
            End If
            ListCodeDs.Close()
            Return True
        Else
            ' Cutting the section at this field's Top hides it and every later field for this row.
            Me.Detail1.Height = En.Top
            L.Visible = False
            En.Visible = False
            Return False
        End If

    End Function

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

        ' The facility name is read through GetReg with an empty default; the practitioner comes
        ' from Security.
        Me.LFacility.Text = GetReg("Facility", "")
        Me.EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
