' Prints a one-meal recipe page with ActiveReports. The caller must set rptSettings before the
' report runs. ReportStart applies its margins, FetchData builds the meal from its MealCode and
' MealId, and the header, detail and footer handlers fill controls from that meal. The detail
' handler also passes the meal to an RPSubMeal subreport.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class RPNutEntree

    ''' <summary>
    ''' Must be assigned before the report starts, because ReportStart reads it immediately.
    ''' </summary>
    Public rptSettings As CReport
    Dim Meal As CFood

    Private Sub RPNutEntree_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        '   setup page parameters
        rptSettings.GetMargins(Document.Printer.PrinterSettings, PageSettings)

    End Sub

    Private Sub RPNutEntree_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        ' Only MealCode and MealId come from the settings; the other constructor arguments are
        ' fixed for every meal.
        Meal = New CFood(0, "E", 0, 0S, "Z", rptSettings.MealCode, rptSettings.MealId)

    End Sub

   
    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        EnDate.Text = Format(Date.Now, "short date")    'set date field
        ' With Page = -1 the report's own page count is shown. Otherwise the shared counter
        ' advances on each header, so Page = 3 prints 4 on the first page and the count carries
        ' across reports.
        If rptSettings.Page = -1 Then 'see if we want continuous page numbers
            EnPage.Text = PageNumber.ToString 'this is cumulative
        Else
            rptSettings.Page += 1
            EnPage.Text = rptSettings.Page.ToString 'use report value for page
        End If

        LTitle.Text = Meal.Description
        ImLogo.Image = rptSettings.GetLogoImage

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        Dim subRPT As New RPSubMeal

        If Meal Is Nothing Then
            LServing.Text = "No Recipes Found"
            Exit Sub
        End If

        subRPT.Meal = Meal
        SubMealReport.Report = subRPT

        LMake.Text = "This recipe makes " & Meal.MealAmount.ToString & " " & Meal.WeightDescription & "."
        LNumber.Text = "This recipe makes " & Meal.Serving.ToString & " servings."
        LServing.Text = "1 Serving = " & Meal.ServingUnits & "."
        EnInstructions.Text = Meal.Recipe

        ' An empty tip hides both the caption and the field, so no bare tip heading is printed.
        If Meal.Tip.Length = 0 Then
            LTip.Visible = False
            EnTip.Visible = False
        Else
            EnTip.Text = Meal.Tip
        End If

        ' Math.Round with 0 digits rounds halves to even, so 12.5 prints as 12 and 13.5 as 14.
        EnCalories.Text = (System.Math.Round(Meal.Calories, 0)).ToString & " kCal"
        EnFat.Text = (System.Math.Round(Meal.Fat, 0)).ToString & " grams"
        EnCarbs.Text = (System.Math.Round(Meal.Carbs, 0)).ToString & " grams"
        EnProtein.Text = (System.Math.Round(Meal.Protein, 0)).ToString & " grams"
        EnSatFat.Text = (System.Math.Round(Meal.SatFat, 0)).ToString & " grams"
        EnCholesterol.Text = (System.Math.Round(Meal.Cholesterol, 0)).ToString & " mgs"
        EnFiber.Text = (System.Math.Round(Meal.Fiber, 0)).ToString & " grams"
        EnSodium.Text = (System.Math.Round(Meal.Sodium, 0)).ToString & " mgs"


    End Sub


    ''' <summary>
    ''' Runs for every page, so the facility and practitioner are read again each time.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        LFacility.Text = GetReg("Facility", "") 'get facility info
        EnProvidedBy.Text = Security.Practitioner
    End Sub
End Class
