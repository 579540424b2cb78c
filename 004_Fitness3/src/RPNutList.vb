''' <summary>
''' Builds a shopping-list report for one meal plan by feeding rows from a single shared recordset,
''' DsFood, to the report engine. The first FetchData call runs the query and later calls step to
''' the next row. The group header and detail handlers read whatever row DsFood currently holds, so
''' they depend on FetchData having moved it there first. The page header and footer do their own
''' lookups for the title, plan name, page number and facility. rptSettings must be assigned before
''' the report runs, because every handler reads it.
''' </summary>
Public Class RPNutList
	Public rptSettings As CReport
	''' <summary>
	''' Stays Nothing until the first fetch, and that Nothing check is what separates the first
	''' FetchData call from later ones.
	''' </summary>
	Dim DsFood As CADORecordset
	Dim GroupId As Short

    Private Sub RPNutList_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        ' Registers an unbound GroupId field, which FetchData sets from each row.
        Fields.Add("GroupId")
    End Sub

	Private Sub RPNutList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		' Applies the stored margins to the printer and page settings before any section is
		' formatted.
		rptSettings.GetMargins(Me.Document.Printer.PrinterSettings, Me.PageSettings)
	End Sub

	Private Sub RPNutList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
		Dim SQL As String
		Dim ClientId As Short

		If DsFood Is Nothing Then
			' Without a client, ClientId 0 is used, the same value the page header uses for its
			' plan lookup.
			If rptSettings.Client Is Nothing Then ClientId = 0 Else ClientId = rptSettings.Client.ClientId
			' The first half of the union sums PlanFood amounts per food, weight unit and group
			' for the selected plan. The second half takes plan 0 foods whose meal, keyed by
			' MealCode plus MealId, appears in the selected plan.
			SQL = "Select Food.Description, sum(PlanFood.Amount), FoodWeight.Description, " & _
				  "Food.Common, FoodGroups.Description, FoodGroups.GroupId from Food, " & _
				  "FoodWeight, PlanFood, FoodGroups where PlanFood.FoodId = " & _
				  "Food.FoodId and PlanFood.FoodCode = Food.FoodCode and Food.FoodId = " & _
				  "FoodWeight.FoodId and Food.FoodCode = FoodWeight.FoodCode and Food.GroupId = FoodGroups.GroupId and " & _
				  "PlanFood.WeightId = FoodWeight.WeightId and ((PlanId = " & rptSettings.PlanId.ToString & " and PlanCode = '" & Replace(rptSettings.PlanCode, "'", "''") & "' and ClientId = " & ClientId.ToString & ")) group by FoodGroups.Description, FoodGroups.GroupId, Food.Description, FoodWeight.Description, Common " & _
				  "Union " & _
				  "Select Food.Description, sum(PlanFood.Amount), FoodWeight.Description, " & _
				  "Food.Common, FoodGroups.Description, FoodGroups.GroupId from Food, " & _
				  "FoodWeight, PlanFood, FoodGroups where PlanFood.FoodId = " & _
				  "Food.FoodId and PlanFood.FoodCode = Food.FoodCode and Food.FoodId = " & _
				  "FoodWeight.FoodId and Food.FoodCode = FoodWeight.FoodCode and FoodGroups.GroupId = Food.GroupId and " & _
				  "PlanFood.WeightId = FoodWeight.WeightId and (PlanId = 0 "


			'Adding in check for the deletion of a MealPlan if a PlanFood exists in a Plan (with PlanId > 0)
			SQL = SQL & " and MealCode + cstr(MealId) in (Select MealCode + Cstr(MealId) from " & _
			"PlanFood where PlanId = " & rptSettings.PlanId.ToString & " and PlanCode = '" & Replace(rptSettings.PlanCode, "'", "''") & "' and ClientId = " & ClientId.ToString & ")) "


			' Ordering by column 5 and then column 1 sorts by group description and then food, so
			' each group's rows come together.
			SQL = SQL & "group by FoodGroups.Description, FoodGroups.GroupId, Food.Description, " & _
				  "FoodWeight.Description, Common order by 5,1 "
			DsFood = New CADORecordset
			DsFood.Open(SQL, DB)
			If Not DsFood.EOF Then
				GroupId = DsFood.Fields("GroupId").value
			End If
		Else
			DsFood.MoveNext()
		End If
		' Setting EOF true tells the engine there are no more rows, and the recordset is then
		' closed.
		eArgs.EOF = DsFood.EOF
		If Not DsFood.EOF Then
			Fields("GroupId").Value = DsFood.Fields("GroupId").value
		Else
			DsFood.Close()
		End If
	End Sub

	Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
		' When a new group starts, the current row is that group's first row, so its group
		' description becomes the heading.
		LFood.Text = "Food (" & DsFood.Fields("FoodGroups.Description").value & ")"
	End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
		Dim DS As CADORecordset
		Dim SQL As String

		DS = New CADORecordset

		EnDate.Text = Format(Date.Now, "short date")
		' A Page of -1 uses the report's own page number. Otherwise a running count in rptSettings
		' is raised once per page header, so a stored 4 prints as 5.
		If rptSettings.Page = -1 Then
			EnPage.Text = PageNumber.ToString
		Else
			rptSettings.Page = rptSettings.Page + 1
			EnPage.Text = rptSettings.Page.ToString
        End If
        ImLogo.Image = rptSettings.GetLogoImage
		If rptSettings.Client Is Nothing Then
			LTitle.Text = "Shopping List"
			SQL = "Select Description from Plan where PlanId = " & rptSettings.PlanId.ToString & " and PlanCode = '"
			' Apostrophes in PlanCode are doubled for the SQL literal, so A'B becomes A''B.
			SQL = SQL & Replace(rptSettings.PlanCode, "'", "''") & "' and ClientId = 0"
		Else
			LTitle.Text = "Shopping List For " & rptSettings.Client.Name
			SQL = "Select Description from Plan where PlanId = " & rptSettings.PlanId.ToString & " and PlanCode = '"
			SQL = SQL & Replace(rptSettings.PlanCode, "'", "''") & "' and ClientId = " & rptSettings.Client.ClientId.ToString
		End If

		DS.Open(SQL, DB)
		' If no plan row matches, EnPlan keeps its existing text.
		If Not DS.EOF Then EnPlan.Text = DS.Fields("Description").value

		DS.Close()

    End Sub

	Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
		' The Common name is used when it is present and not empty; otherwise Food.Description is
		' used.
		If IsDBNull(DsFood.Fields("Common").value) OrElse Not DsFood.Fields("Common").value.Length > 0 Then
			EnFood.Text = DsFood.Fields("Food.Description").value
		Else
			EnFood.Text = DsFood.Fields("Common").value
		End If
		' Index 1 is the unnamed summed amount, which is shown through NumtoFrac.
		EnAmount.Text = NumtoFrac(DsFood.Fields(1).Value)
		EnUnits.Text = DsFood.Fields("FoodWeight.Description").value
	End Sub


	Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
		LFacility.Text = GetReg("Facility", "")
		EnProvidedBy.Text = Security.Practitioner
	End Sub
End Class
