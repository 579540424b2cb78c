''' <summary>
''' Prints a list of exercise descriptions from a recordset, one detail row per record. The first
''' FetchData call opens a query for exercises matching ModuleSearchCriteria with Pediatrics_Flag
''' False, sorted by description, and later calls step through it. Detail1_Format reads the record
''' the fetch left current. The page header and footer add the page number, date, logo, facility and
''' practitioner. RptSettings is used in ReportStart and every page header, so it must be set before
''' the report runs.
''' </summary>
Public Class RPAdminExercises

    Public RptSettings As CReport
    Private DsExercises As CADORecordset

    Private Sub RPAdminExercises_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        '
        'This rtn is called when the report is starting
        '
        RptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
    End Sub

    Private Sub RPAdminExercises_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Dim strSort As String
        Dim SQL As String

        ' A Nothing recordset marks the first fetch. EOF is reported False even when the query
        ' returns no rows, so one detail still prints and Detail1_Format turns it into the "No
        ' Exercises Found" line.
        If DsExercises Is Nothing Then
            strSort = "Select Exercise_Counter, Exercise_Code, Exercise_Description from Exercise where "
            strSort = strSort & ModuleSearchCriteria() & " and Pediatrics_Flag = False order by "
            strSort = strSort & "Exercise_Description "
            DsExercises = New CADORecordset

            SQL = strSort
            DsExercises.Open(SQL, DB)
            eArgs.EOF = False
        Else
            ' Each later fetch advances one record, and the guard stops MoveNext from being called
            ' once the end is reached.
            If Not DsExercises.EOF Then
                DsExercises.MoveNext()
            End If

            If DsExercises.EOF Then
                eArgs.EOF = True
            Else
                eArgs.EOF = False
            End If
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        '
        'This routine is called on every new page.
        '
        EnPage.Text = PageNumber.ToString()
        EnDate.Text = CStr(Format(Now, "short date"))
        ImLogo.Image = RptSettings.GetLogoImage()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If DsExercises.EOF Then
            EnName.Text = "No Exercises Found"
        Else
            EnName.Text = DsExercises.Fields("Exercise_Description").value
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
