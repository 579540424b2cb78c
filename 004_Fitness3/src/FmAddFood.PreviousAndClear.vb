' Form part for entering a food's names, serving weights and eight nutrient values. The Previous
' button validates and saves the shown food, then clears the screen. It then picks the closest
' lower FoodId in the same FoodCode group, stepping the group from C to F or F to U when none is
' lower, and reloads through GetFoodInfo. ClearScreen empties both the controls and the Weights
' and Nuts lists.
Partial Friend Class FmAddFood
	Inherits System.Windows.Forms.Form

    Friend WithEvents EnCalorie As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnFat As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnSat As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnCholesterol As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnCarb As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnProtein As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnFiber As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnSodium As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmWeight As System.Windows.Forms.ComboBox
    Friend WithEvents EnWeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents PBAddUnit As System.Windows.Forms.Button
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Friend WithEvents EnCommon As System.Windows.Forms.TextBox
    Public WithEvents LId As System.Windows.Forms.Label

    Public FoodId As Integer
    Public FoodCode As String 'String code (C, F, or U)

    Dim Weights As CWeights
    'Store laoded or added units in weights object.  Compare to screen for new, deleted, or changed items
    Dim Nuts As CNutsInfo

    Private Sub PBPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBPrev.Click
        Dim RSF As CADORecordset = New CADORecordset
        Dim SQLStr As String

        If ValidScreen() Then
            SaveFood()  'save new info in database

            ' FoodId still holds the food just saved, because the query below uses it as the upper
            ' bound.
            ClearScreen()   'remove screen data

            'Finds the previous max food id of the same foodgroup
            SQLStr = "Select Max(FoodId) from Food where FoodId < " & FoodId
            ' Doubling single quotes keeps the code inside its SQL string literal.
            SQLStr = SQLStr & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
            RSF.Open(SQLStr, DB)
            ' Max returns NULL when the group has no lower id, so the search moves to the next
            ' group and takes its highest id. Example: at the lowest C food, FoodCode becomes F. A
            ' U food stays U, so the search wraps to the highest U id.
            If IsDBNull(RSF.Fields(0).Value) Then
                If FoodCode = "C" Then
                    FoodCode = "F"
                ElseIf FoodCode = "F" Then
                    FoodCode = "U"
                End If
                RSF.Close()
                SQLStr = "Select Max(FoodId) from Food where "
                SQLStr = SQLStr & "FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
                RSF.Open(SQLStr, DB)
            End If
            FoodId = RSF.Fields(0).Value
            RSF.Close()

            GetFoodInfo()
        End If
    End Sub

    Public Sub NeedsUnits()
        MsgBox("Units must be added before Nutrition information.", MsgBoxStyle.OkOnly, Security.Title)
        PBAddUnit.Focus()
    End Sub

    Public Function ClearScreen() As Boolean
        EnName.Text = ""
        EnCommon.Text = ""
        Weights.Clear()
        Nuts.Clear()

        ' The amount is reset to one serving, and the unit list is emptied with Weights.
        EnWeight.Text = 1
        CmWeight.Items.Clear()

        EnCalorie.Value = 0
        EnFat.Value = 0
        EnCarb.Value = 0
        EnSat.Value = 0
        EnFiber.Value = 0
        EnCholesterol.Value = 0
        EnSodium.Value = 0
        EnProtein.Value = 0

        LId.Text = ""
        Return True
    End Function

End Class
