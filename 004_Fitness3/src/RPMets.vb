''' <summary>
''' Prints every activity in the Mets table, ordered by description, with the calories the report's
''' client burns doing it for one, thirty and sixty minutes. FetchData opens the activity recordset
''' on its first call and moves one row on each later call, and ReportEnd closes it. The group
''' header reads the client's latest weight, converts it to kilograms and stores it in Weight, which
''' FetchData and the detail section both read. A Weight of -1 means no weight was found, and
''' rptSettings must be set before the report runs.
''' </summary>
Public Class RPMets
    Public rptSettings As CReport
    Dim DsActivity As CADORecordset
    Dim Weight As Double = 0
    Private Sub RPMets_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        With rptSettings
            .GetMargins(Document.Printer.PrinterSettings, PageSettings)
        End With
    End Sub

    ''' <summary>
    ''' The first call opens the recordset, so the report begins at its first row; ReportEnd clears
    ''' it so a later run queries again.
    ''' </summary>
    Private Sub RPMets_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Dim Sql As String
        If DsActivity Is Nothing Then
            Sql = "Select Code, Description, Met from Mets order by Description"

            DsActivity = New CADORecordset
            DsActivity.Open(Sql, DB)
        Else
            DsActivity.MoveNext()
        End If
        eArgs.EOF = DsActivity.EOF
        ' With no weight, the next fetch ends the data, so only one detail row prints, carrying
        ' the message.
        If Weight = -1 Then eArgs.EOF = True
    End Sub

    Private Sub RPMets_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If DsActivity IsNot Nothing Then
            DsActivity.Close()
            DsActivity = Nothing
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")
        EnPage.Text = PageNumber.ToString
        LTitle.Text = "Calories Expended By Activity For " & rptSettings.Client.Name
        ImLogo.Image = rptSettings.GetLogoImage

    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        Dim DsWeight As CADORecordset = New CADORecordset
        EnId.Text = rptSettings.Client.ClientPTId
        EnHeight.Text = rptSettings.Client.GetHeight
        EnAge.Text = rptSettings.Client.GetAge
        EnGender.Text = IIf(rptSettings.Client.Gender = "M", "Male", "Female")
        Dim Sql As String = "SELECT ClientTests.Value, ClientTests.Goal, CreateDate, ListCode.Description, Key from "
        Sql &= "ClientTests, ListCode where TestId = 2 and TestCode = 'E' and "
        Sql &= "ListCode = 14 and Code = TestUnitsCode and ClientId = " & rptSettings.Client.ClientId
        Sql &= " order by CreateDate "
        DsWeight.Open(Sql, DB)
        ' Setting Weight to -1 tells FetchData and Detail1_Format that no calorie figures can be
        ' worked out.
        If DsWeight.EOF Then
            Weight = -1
            LDescription.Text = ""
            DsWeight.Close()
        Else
            ' The query is ordered by CreateDate, so the last row holds the most recent weight.
            DsWeight.MoveLast()
            EnWeight.Text = DsWeight.Fields("Value").value.ToString & " " & DsWeight.Fields("Description").value
            ' DsScale is searched for the row whose unit description matches the weight's unit, to
            ' find its Conversion factor.
            DsScale.MoveFirst()
            Do While DsWeight.Fields("Description").value <> DsScale.Fields("Description").value
                DsScale.MoveNext()
            Loop
            ' For example, a Conversion of 1 and a Value of 150 give 150 × 0.4535924 ≈ 68.04.
            Weight = DsScale.Fields("Conversion").value * DsWeight.Fields("Value").value * 0.4535924 ' dbl pounds * 0.4535924
            DsWeight.Close()
            LDescription.Text = "All Calorie calculations are based upon a " & EnWeight.Text & " " & EnGender.Text & "."
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim Kcals As Double
        If Weight = -1 Then
            EnExercise.Text = "Unable to calculate - Add weight information for client." : Exit Sub
        Else
            EnExercise.Text = DsActivity.Fields("Description").value
            ' Kcal per minute is MET × 3.5 × kg / 200; for example, MET 4 at 68 kg gives 4.76,
            ' which prints as 142.8 for thirty minutes and 285.6 for sixty.
            Kcals = (DsActivity.Fields("Met").value * 3.5 * Weight) / 200
            EnOne.Text = Math.Round(Kcals, 1).ToString & " kcals"
            EnThirty.Text = Math.Round(Kcals * 30, 1).ToString & " kcals"
            EnSixty.Text = Math.Round(Kcals * 60, 1).ToString & " kcals"
        End If
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
