''' <summary>
''' Prints rows of four text columns from Activity, a weight note and a rounded calorie total. The
''' caller sets Activity, Activity_Lent, Weight and Answer first, then FetchData advances the shared
''' index i and Detail1_Format reads that row.
''' </summary>
Public Class RPMetsCalc

    ''' <summary>
    ''' Holds rows 0 to 7 and columns 0 to 4, and Activity_Lent counts the filled rows, so it must
    ''' not exceed 8.
    ''' </summary>
    Public Activity(7, 4) As String
    Public Activity_Lent As Short = 0
    Public Weight As String
    Public Answer As Double

    ''' <summary>
    ''' Starts at -1 so that the first FetchData moves it to row 0.
    ''' </summary>
    Dim i As Short = -1
    Private rptSettings As New CReport

    Private Sub RPMetsCalc_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)

    End Sub

    Private Sub RPMetsCalc_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        i = i + 1
        ' With Activity_Lent = 3, fetches at i = 0, 1 and 2 give rows and i = 3 ends the data;
        ' with 0, no rows print.
        If i = Activity_Lent Then
            eArgs.EOF = True
            Exit Sub
        Else
            eArgs.EOF = False
        End If
    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Now, "short date")
        EnPage.Text = PageNumber.ToString
        ImLogo.Image = rptSettings.GetLogoImage
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        LDescription.Text = "All Calorie calculations are based upon a weight of " + Weight + "."
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        EnActivity.Text = Activity(i, 0)
        EnTime.Text = Activity(i, 1)
        EnWeek.Text = Activity(i, 2)
        EnCalories.Text = Activity(i, 3)
    End Sub


    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        ' Rounds to two places, so 123.456 becomes "123.46 kCals".
        EnTotal.Text = Math.Round(Answer, 2).ToString + " kCals"
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "")
        EnProvidedBy.Text = Security.Practitioner
    End Sub

End Class
