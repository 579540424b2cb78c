' Prints a list of goals, test protocols or tests with their categories, chosen by
' rptSettings.Type: "G", "P", or any other value for tests. ReportStart applies the stored
' margins. FetchData opens one recordset on its first call and steps through it on later calls.
' Detail1_Format prints the current row, and ReportEnd closes the recordset. The page header and
' the detail section branch on the same Type code.
Option Strict Off
Option Explicit On
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPTestList

    ''' <summary>
    ''' The caller must assign this before the report runs, because ReportStart and every format
    ''' event read it.
    ''' </summary>
    Public rptSettings As CReport
    ''' <summary>
    ''' Created on the first FetchData call, read by Detail1_Format and released in ReportEnd.
    ''' </summary>
    Dim DsTests As CADORecordset

    Private Sub RPTestList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        rptSettings.GetMargins(Document.Printer.PrinterSettings, PageSettings)

    End Sub

    Private Sub RPTestList_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If DsTests IsNot Nothing Then
            DsTests.Close()
            DsTests = Nothing
        End If

    End Sub

    ''' <summary>
    ''' A Nothing recordset marks the first call, which builds and opens the query; each later call
    ''' moves one row ahead.
    ''' </summary>
    Private Sub RPTestList_FetchData(ByVal sender As Object, ByVal eArgs As ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        If DsTests Is Nothing Then
            Dim ssql As String
            If rptSettings.Type = "G" Then
                ssql = "Select Description from Goals where "
                ssql = ssql & "([Module] = 0 "
                ' Module 0 is always included, and 20 and 17 are added by the security flags, so a
                ' nutrition-only user gets "([Module] = 0 or [Module] = 17 )".
                If Security.IsFunctional Then ssql = ssql & "or [Module] = 20 "
                If Security.IsNutrition Then ssql = ssql & "or [Module] = 17 "
                ssql = ssql & ") order by Description"
            ElseIf rptSettings.Type = "P" Then
                ssql = "Select Description from TestProtocols order by Description"
            Else
                ssql = "Select Tests.Description, TestCategories.Description from Tests, TestCategories where "
                ssql = ssql & "Tests.CategoryId = TestCategories.CategoryId and "
                ssql = ssql & "([Tests.Module] = 0 "
                If Security.IsFunctional Then ssql = ssql & "or [Tests.Module] = 20 "
                If Security.IsNutrition Then ssql = ssql & "or [Tests.Module] = 17 "
                ssql = ssql & ") order by Tests.Description"

            End If

            DsTests = New CADORecordset
            DsTests.Open(ssql, db)
        Else
            DsTests.MoveNext()
        End If

        ' Setting EOF to True ends the detail rows, and Detail1_Format checks the same flag to
        ' print a placeholder.
        eArgs.EOF = DsTests.EOF

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnPage.Text = PageNumber.ToString
        EnDate.Text = Format$(Now, "short date")
        ImLogo.Image = rptSettings.GetLogoImage

        If rptSettings.Type = "G" Then
            LTitle.Text = "Goals List"
            LSubHeader.Text = "Goals"
            LCategory.Visible = False
        ElseIf rptSettings.Type = "P" Then
            LTitle.Text = "Test Protocols List"
            LSubHeader.Text = "Test Protocols"
            LCategory.Visible = False
        Else
            LTitle.Text = "Tests List"
            LSubHeader.Text = "Tests"
            LCategory.Visible = True
        End If

    End Sub


    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        If DsTests.EOF Then
            EnName.Text = "No Tests Found"
        Else
            ' Description is the first column in all three queries, but the second column exists
            ' only in the tests query.
            EnName.Text = DsTests.Fields(0).Value
            If rptSettings.Type = "P" Or rptSettings.Type = "G" Then
                ' Widens the name field to use the space left by the hidden category field.
                EnName.Width = 8
                EnCat.Visible = False
            Else
                EnCat.Text = DsTests.Fields(1).Value
            End If
        End If

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner

    End Sub

End Class
