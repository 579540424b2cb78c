' A form for viewing and editing one food: its name, category, serving units and nutrient list.
' Load fills the category list, then GetFoodInfo reads the food, its serving weights and its
' nutrients into the Weights and Nuts collections, which back the two grids and the weight combo.
' Picking a serving row rescales every nutrient from its per-100-gram original by that serving's
' grams. SyncFields copies the eight main nutrients into their edit boxes, and edits in those
' boxes flow back into Nuts through SyncList. Edits set Changed, which the closing handler checks
' before offering ValidScreen and SaveFood.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class FmAddFood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The categories must be bound before GetFoodInfo runs, because GetFoodInfo selects the food's
    ''' group by scanning CmCategory.Items. Changed is cleared last because filling the text boxes
    ''' raises their change handlers, which set it.
    ''' </summary>
    Private Sub FmAddFood_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim SQL As String
        SQL = "Select GroupId, Description from FoodGroups order by Description "
        DsCategories.Open(SQL, DB)
        CmCategory.DataSource = DsCategories.DataTable
        CmCategory.DisplayMember = "Description"

        ' With the "Master" setting on, the navigation and ounce buttons are shown and no accept
        ' button is set. Otherwise pressing Enter clicks PBOk.
        If GetReg("Master", "False") = "True" Then
            PBNext.Visible = True
            PBPrev.Visible = True
            PBOunces.Visible = True
        Else
            AcceptButton = PBOk
        End If
        GetFoodInfo()
        Changed = False
    End Sub

    ''' <summary>
    ''' Both grids are bound to Weights and Nuts on every call. The database is read only when
    ''' FoodId is nonzero, so a new food starts with empty lists. In every path shown the function
    ''' returns True.
    ''' </summary>
    Function GetFoodInfo() As Boolean
        Dim Weight As CWeight
        Dim FoodNut As CNutInfo
        Dim A As CADORecordset
        Dim Cat As DataRowView
        Dim Wt As Short
        Dim SQL As String

        A = New CADORecordset
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        GRNutInfo.DataSource = Nuts
        GRAmount.DataSource = Weights
        If FoodId <> 0 Then
            Text = "Edit Food"
            'UPGRADE_WARNING: Couldn't resolve default property of object FmAddFood.LId. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            LId.Text = FoodId & FoodCode
            SQL = "Select Description, Common, Original, DefaultWeightId, "
            SQL = SQL & "DefaultWeightAmt, GroupId from Food where FoodId = " & FoodId
            ' Single quotes in the code are doubled so that it stays inside the SQL string
            ' literal; the same is done in the two later queries.
            SQL = SQL & " and FoodCode = '" & Replace(FoodCode, "'", "''") & "'"
            A.Open(SQL, DB)
            ' The Original name wins unless it is null or blank, in which case Description is
            ' used.
            If VB.IsDBNull(A.Fields("Original").Value) Then
                EnName.Text = A.Fields("Description").Value
            Else
                EnName.Text = IIf(Len(Trim(A.Fields("Original").Value)) = 0, A.Fields("Description").Value, A.Fields("Original").Value)
            End If
            EnCommon.Text = IIf(VB.IsDBNull(A.Fields("Common").Value), "", A.Fields("Common").Value)
            ' A null default amount shows as 1.
            EnWeight.Value = CDec(IIf(VB.IsDBNull(A.Fields("DefaultWeightAmt").Value), 1, A.Fields("DefaultWeightAmt").Value))

            ' -1 marks a food with no default weight, so the loop below selects nothing and the
            ' first unit is chosen afterward.
            Wt = IIf(VB.IsDBNull(A.Fields("DefaultWeightId").Value), -1, A.Fields("DefaultWeightId").Value)

            ' A GroupId of 0 leaves the category unselected and asks the user to pick one.
            If A.Fields("GroupId").value = 0 Then
                VB.MsgBox("No Food Category Found.  Make sure to select one.")
            Else
                Dim EnumHelper As System.Collections.IEnumerator
                EnumHelper = CmCategory.Items.GetEnumerator()
                Do While EnumHelper.MoveNext()
                    Cat = CType(EnumHelper.Current, DataRowView)
                    ' Linear search of the bound rows; if no GroupId matches, the combo keeps its
                    ' current selection.
                    If Cat.Item("GroupId") = A.Fields("GroupId").value Then
                        CmCategory.SelectedItem = Cat
                        Exit Do
                    End If
                Loop
            End If
            A.Close()
            'Now the Select Amount
            SQL = "Select WeightId, Amount, Description, Grams from FoodWeight where "
            SQL = SQL & "FoodId = " & FoodId & " and FoodCode = '"
            SQL = SQL & Replace(FoodCode, "'", "''") & "' order by WeightId"
            A.Open(SQL, DB)
            Do While Not A.EOF
                Weight = New CWeight(A.Fields("WeightId").value, A.Fields("Amount").value, _
                     A.Fields("Description").value, A.Fields("Grams").value)

                Weights.Add(Weight)
                CmWeight.Items.Add(Weight)
                ' Each unit is added in WeightId order, so the default unit is selected at its
                ' position in the combo.
                If A.Fields("WeightId").Value = Wt Then
                    CmWeight.SelectedIndex = CmWeight.Items.Count - 1
                End If
                A.MoveNext()
            Loop
            If Wt = -1 Then
                CmWeight.SelectedIndex = 0
            End If
            A.Close()
            'Now the Nut Info
            SQL = "Select A.NutId, [Value], Units, Description, NutOrder from FoodNutDef A, "
            SQL = SQL & "NutDef B where FoodId = " & FoodId & " and FoodCode = '"
            ' Nutrients whose NutOrder is -1 are left out, and the rest are listed in NutOrder.
            SQL = SQL & Replace(FoodCode, "'", "''") & "' and A.NutId = B.NutId and NutOrder <> -1 order by NutOrder"
            A.Open(SQL, DB)
            Do While Not A.EOF
                FoodNut = New CNutInfo(A.Fields("NutId").value, A.Fields("Value").value, _
                     A.Fields("Units").value, A.Fields("Description").value, A.Fields("NutOrder").value)
                Nuts.Add(FoodNut)
                A.MoveNext()
            Loop
            A.Close()
            ' This scales the just-loaded values to the active serving row; with no active row,
            ' the values stay as read.
            RefreshAmounts()
        End If
        ' Cleared here as well because filling the fields above fired handlers that set Changed.
        Changed = False
        System.Windows.Forms.Cursor.Current = Cursors.Arrow
        GetFoodInfo = True
    End Function

    ''' <summary>
    ''' Each time the user activates a serving row, the nutrient values are recomputed for that
    ''' serving.
    ''' </summary>
    Private Sub GRAmount_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles GRAmount.AfterRowActivate
        RefreshAmounts()
    End Sub

    ''' <summary>
    ''' Scales each nutrient from its per-100-gram original to the active serving. For example, a
    ''' 250 gram serving gives Ratio 2.5, so an original of 4 becomes 10. The grid is then reloaded,
    ''' the main edit boxes are updated, and the portion label is rewritten. Nothing happens when no
    ''' serving row is active.
    ''' </summary>
    Sub RefreshAmounts()
        Dim Wt As CWeight

        If GRAmount.ActiveRow Is Nothing Then Exit Sub
        Wt = GRAmount.ActiveRow.ListObject
        Dim Ratio As Double
        Ratio = Wt.Grams / 100
        For Each Mine As CNutInfo In Nuts
            Mine.Value = Mine.OriginalValue * Ratio
        Next
        GRNutInfo.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        SyncFields()
        LUnits.Text = "All nutrient measurements are for a " & Wt.Grams.ToString & " gram portion."
    End Sub

    ''' <summary>
    ''' Only the eight main nutrients have edit boxes, and any not present in Nuts leave their box
    ''' unchanged. Setting a box raises its ValueChanged handler, which writes the value back
    ''' through SyncList and sets Changed. The InitializeFlag check then clears Changed once, on the
    ''' first pass.
    ''' </summary>
    Private Function SyncFields() As Boolean
        Dim Mine As CNutInfo

        For Each Mine In Nuts
            Select Case Mine.NutId
                Case MainNuts.Protein
                    EnProtein.Value = CDec(Mine.Value)
                Case MainNuts.Fat
                    Enfat.Value = CDec(Mine.Value)
                Case MainNuts.Carbs
                    EnCarb.Value = CDec(Mine.Value)
                Case MainNuts.Calories
                    EnCalorie.Value = CDec(Mine.Value)
                Case MainNuts.Fiber
                    EnFiber.Value = CDec(Mine.Value)
                Case MainNuts.Sodium
                    EnSodium.Value = CDec(Mine.Value)
                Case MainNuts.SatFat
                    EnSat.Value = CDec(Mine.Value)
                Case MainNuts.Cholesterol
                    EnCholesterol.Value = CDec(Mine.Value)
            End Select
        Next
        If InitializeFlag Then
            Changed = False
            InitializeFlag = False
        End If
    End Function

    ''' <summary>
    ''' Updates the first nutrient whose NutId matches Item. If none matches, it reads the units,
    ''' description and order from NutDef and appends a new entry with value Amt. Either way the
    ''' nutrient grid is reloaded.
    ''' </summary>
    Private Function SyncList(ByRef Item As Short, ByRef Amt As Double) As Boolean
        Dim B As CNutInfo
        Dim Found As Boolean
        Dim SQL As String
        Dim A As CADORecordset
        Dim Mine As CNutInfo

        Found = False
        A = New CADORecordset
        For Each Mine In Nuts
            If Mine.NutId = Item Then
                Mine.Value = Amt
                Found = True
                Exit For
            End If
        Next
        If Not Found Then
            ' This expects a NutDef row for Item, because its fields are read without an
            ' end-of-file check.
            SQL = "Select Units, Description, NutOrder from NutDef where NutId = " & Item
            A.Open(SQL, DB)
            B = New CNutInfo(Item, Amt, A.Fields("Units").value, A.Fields("Description").value, A.Fields("NutOrder").value)
            Nuts.Add(B)
            A.Close()
        End If
        GRNutInfo.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
        SyncList = True
    End Function
    ''' <summary>
    ''' Every main-nutrient box follows this rule. When there are no units yet, a nonzero entry is
    ''' forced back to 0 and NeedsUnits is called. That reset raises this handler again with 0,
    ''' which matches neither branch. When at least one unit exists, the value is stored in Nuts and
    ''' the form is marked changed.
    ''' </summary>
    Private Sub EnCalorie_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnCalorie.ValueChanged
        If Weights.Count = 0 And EnCalorie.Value <> 0 Then
            EnCalorie.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Calories, EnCalorie.Value)
        End If
    End Sub
    ''' <summary>
    ''' Same rule as calories, applied to carbohydrates.
    ''' </summary>
    Private Sub EnCarb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnCarb.ValueChanged
        If Weights.Count = 0 And EnCarb.Value <> 0 Then
            EnCarb.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Carbs, EnCarb.Value)
        End If
    End Sub
    Private Sub EnCholesterol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnCholesterol.ValueChanged
        If Weights.Count = 0 And EnCholesterol.Value <> 0 Then
            EnCholesterol.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Cholesterol, EnCholesterol.Value)
        End If
    End Sub
    ''' <summary>
    ''' Same rule, applied to fat.
    ''' </summary>
    Private Sub Enfat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enfat.ValueChanged
        If Weights.Count = 0 And EnFat.Value <> 0 Then
            EnFat.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Fat, EnFat.Value)
        End If
    End Sub
    Private Sub EnFiber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnFiber.ValueChanged
        If Weights.Count = 0 And EnFiber.Value <> 0 Then
            EnFiber.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Fiber, EnFiber.Value)
        End If
    End Sub
    Private Sub EnName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnName.TextChanged
        Changed = True
    End Sub
    ''' <summary>
    ''' Same rule, applied to protein.
    ''' </summary>
    Private Sub EnProtein_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnProtein.ValueChanged
        If Weights.Count = 0 And EnProtein.Value <> 0 Then
            EnProtein.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Protein, EnProtein.Value)
        End If
    End Sub
    Private Sub EnSat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnSat.ValueChanged
        If Weights.Count = 0 And EnSat.Value <> 0 Then
            EnSat.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.SatFat, EnSat.Value)
        End If
    End Sub
    ''' <summary>
    ''' Same rule, applied to sodium.
    ''' </summary>
    Private Sub EnSodium_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnSodium.ValueChanged
        If Weights.Count = 0 And EnSodium.Value <> 0 Then
            EnSodium.Value = 0
            NeedsUnits()
        ElseIf Weights.Count > 0 Then
            Changed = True
            SyncList(MainNuts.Sodium, EnSodium.Value)
        End If
    End Sub
    Private Sub EnWeight_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnWeight.TextChanged
        Changed = True
    End Sub

    ''' <summary>
    ''' MsgBox returns 7 for No and 2 for Cancel. No closes the form without saving, and Cancel
    ''' keeps it open. Yes saves only if ValidScreen passes; otherwise the close is cancelled so the
    ''' user can correct the screen.
    ''' </summary>
    Private Sub FmAddFood_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim GotoComment As Short
        If Changed Then
            GotoComment = MsgBox("Nutritional information has been changed. Do you wish to save the changes?", MsgBoxStyle.YesNoCancel, Security.Title)
            If GotoComment = 7 Then 'No was selected
                Exit Sub
            ElseIf GotoComment = 2 Then ' cancel
                eventArgs.Cancel = True
            ElseIf ValidScreen() Then
                SaveFood()
            Else
                eventArgs.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty Description from the dialog means nothing was entered, so nothing is added.
    ''' Duplicates are detected by an exact match on the description.
    ''' </summary>
    Private Sub PBAddInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddInfo.Click
        Dim MyFood As FmNutInfo
        Dim Nut As CNutInfo
        Dim A As CADORecordset
        Dim SQL As String

        MyFood = New FmNutInfo
        A = New CADORecordset
        MyFood.AddFlag = True
        MyFood.ShowDialog(Me)
        If MyFood.Description <> "" Then
            For Each Nut In Nuts
                If Nut.Description = MyFood.Description Then
                    MsgBox("This nutritional item already exists in the list. Click Edit Info to change the value.", MsgBoxStyle.OkOnly, Security.Title)
                    Exit Sub
                End If
            Next
            ' NutId and NutOrder come from the NutDef row whose description matches the one chosen
            ' in the dialog, while the value and units come from the dialog itself.
            SQL = "Select NutId, NutOrder from NutDef where Description = '" & Replace(Trim(MyFood.Description), "'", "''") & "'"
            A.Open(SQL, DB)
            Nut = New CNutInfo(A.Fields("NutId").value, MyFood.Value, MyFood.Units, MyFood.Description, _
                   A.Fields("NutOrder").value)
            Nuts.Add(Nut)
            A.Close()
            Changed = True
            SyncFields()
        End If
    End Sub

    ''' <summary>
    ''' Moving focus onto the add button while the nutrient list is empty calls NeedsUnits.
    ''' </summary>
    Private Sub PBAddInfo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddInfo.Enter
        If Nuts.Count = 0 Then
            NeedsUnits()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens with the value rounded to 3 decimals. On confirmation the same CNutInfo
    ''' object is changed in place, so Nuts and the grid already hold the new values.
    ''' </summary>
    Private Sub PBEditInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditInfo.Click
        Dim A As CNutInfo
        Dim MyForm As FmNutInfo
        MyForm = New FmNutInfo
        If GRNutInfo.ActiveRow Is Nothing Then
            MsgBox("A row must be selected to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        A = GRNutInfo.ActiveRow.ListObject
        MyForm.AddFlag = False
        MyForm.Description = A.Description
        MyForm.Units = A.Units
        MyForm.Value = Math.Round(A.Value, 3)
        MyForm.ShowDialog(Me)
        If MyForm.Description <> "" Then
            A.Description = MyForm.Description
            A.Value = MyForm.Value
            A.Units = MyForm.Units
            Changed = True
            SyncFields()
        End If
    End Sub

    ''' <summary>
    ''' The removed nutrient leaves Nuts, and the remaining main nutrients are copied back into
    ''' their boxes.
    ''' </summary>
    Private Sub PBDeleteInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteInfo.Click
        Dim A As CNutInfo
        Dim Ans As Short
        If GRNutInfo.ActiveRow Is Nothing Then
            MsgBox("A row must be selected to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Ans = MsgBox("Are you sure you want to delete the nutrition information?", MsgBoxStyle.YesNo, Security.Title)
        If Ans = MsgBoxResult.Yes Then
            A = GRNutInfo.ActiveRow.ListObject
            Nuts.Remove(A)
            Changed = True
            SyncFields()
        End If
    End Sub

    ''' <summary>
    ''' An empty Val1 means no unit was entered. A new unit gets WeightId -1 and is added to both
    ''' Weights and the combo.
    ''' </summary>
    Private Sub PBAddUnit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBAddUnit.Click
        Dim Wt As CWeight
        Dim Mine As FmInput
        Mine = New FmInput
        Mine.InputType = "U"
        Mine.ShowDialog(Me)
        If Not Mine.Val1 = "" Then
            Wt = New CWeight(-1, CDbl(Mine.Val1), Mine.Val2, CDbl(Mine.Val3))
            Weights.Add(Wt)
            RefreshAmounts()
            CmWeight.Items.Add(Wt)
            ' When the first unit is added, all eight main nutrients are seeded at 0. This makes
            ' sure SyncList already has an entry for each of them before any box is edited.
            If Weights.Count = 1 Then
                SyncList(MainNuts.Calories, 0)
                SyncList(MainNuts.Carbs, 0)
                SyncList(MainNuts.Protein, 0)
                SyncList(MainNuts.Fat, 0)
                SyncList(MainNuts.Fiber, 0)
                SyncList(MainNuts.Cholesterol, 0)
                SyncList(MainNuts.SatFat, 0)
                SyncList(MainNuts.Sodium, 0)
            End If
            Changed = True
        End If
    End Sub

    ''' <summary>
    ''' The dialog is pre-filled with the selected unit's amount, description and grams. An empty
    ''' Val1 on return leaves the unit unchanged.
    ''' </summary>
    Private Sub PBEditUnit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEditUnit.Click
        Dim Wt As CWeight
        Dim Mine As FmInput
        Mine = New FmInput
        If GRAmount.ActiveRow Is Nothing Then
            MsgBox("Select a unit to edit.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Wt = GRAmount.ActiveRow.ListObject
        'UPGRADE_WARNING: Couldn't resolve default property of object Mine.Val1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Mine.Val1 = Wt.Amount
        'UPGRADE_WARNING: Couldn't resolve default property of object Mine.Val2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Mine.Val2 = Wt.Description
        'UPGRADE_WARNING: Couldn't resolve default property of object Mine.Val3. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Mine.Val3 = Wt.Grams
        Mine.InputType = "U"
        Mine.ShowDialog(Me)
        If Not Mine.Val1 = "" Then
            ' The unit is removed and added again so that the combo shows the edited text. As a
            ' result, it moves to the end of the list.
            CmWeight.Items.Remove(Wt)
            Wt.Amount = CDbl(Mine.Val1)
            Wt.Description = Mine.Val2
            Wt.Grams = CDbl(Mine.Val3)
            CmWeight.Items.Add(Wt)
            Changed = True
            RefreshAmounts()
        End If
    End Sub

    ''' <summary>
    ''' At least one unit must remain. After a deletion the first row becomes active and the
    ''' nutrients are rescaled to it.
    ''' </summary>
    Private Sub PBDeleteUnit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBDeleteUnit.Click
        Dim Wt As CWeight
        Dim Ans As Short
        If GRAmount.ActiveRow Is Nothing Then
            MsgBox("Select a unit to delete.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        If Weights.Count = 1 Then
            MsgBox("The last weight may not be removed.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        Ans = MsgBox("Are you sure you want to delete the unit information?", MsgBoxStyle.YesNo, Security.Title)
        If Ans = MsgBoxResult.Yes Then
            Wt = GRAmount.ActiveRow.ListObject
            CmWeight.Items.Remove(Wt)
            Weights.Remove(Wt)
            GRAmount.ActiveRow = GRAmount.Rows(0)
            RefreshAmounts()
            Changed = True
        End If
    End Sub

    ''' <summary>
    ''' Saves only when ValidScreen passes, then closes the form, which still runs the FormClosing
    ''' check.
    ''' </summary>
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        If Not ValidScreen() Then Exit Sub
        SaveFood()
        Me.Close()
    End Sub

End Class
