Option Strict Off
Option Explicit On
''' <summary>
''' The rest of the food form: the controls its designer part creates, its constructor, and saving.
''' A food is stored as a Food row, its units (FoodWeight) and its nutrients per 100 grams
''' (FoodNutDef); the screen shows the nutrients of the selected unit's portion (RefreshAmounts).
''' </summary>
Partial Friend Class FmAddFood

    Friend WithEvents CmCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents GRAmount As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GRNutInfo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LUnits As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PBAddInfo As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBDeleteInfo As System.Windows.Forms.Button
    Friend WithEvents PBDeleteUnit As System.Windows.Forms.Button
    Friend WithEvents PBEditInfo As System.Windows.Forms.Button
    Friend WithEvents PBEditUnit As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBNext As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBOunces As System.Windows.Forms.Button
    Friend WithEvents PBPrev As System.Windows.Forms.Button

    Dim Changed As Boolean
    Dim InitializeFlag As Boolean = True
    Dim DsCategories As New CADORecordset

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Weights = New CWeights
        Nuts = New CNutsInfo
    End Sub

    ''' <summary>
    ''' Grams of the portion the nutrients are shown for: the selected unit, else the first one.
    ''' </summary>
    Private Function PortionGrams() As Double
        If GRAmount.ActiveRow IsNot Nothing Then Return CType(GRAmount.ActiveRow.ListObject, CWeight).Grams
        If Weights.Count > 0 Then Return Weights(0).Grams
        Return 100
    End Function

    Function ValidScreen() As Boolean
        EnName.Text = Trim(DeQuote(EnName.Text))
        EnCommon.Text = Trim(DeQuote(EnCommon.Text))
        If EnName.Text = "" Then
            MsgBox("A name must be entered for the food.", MsgBoxStyle.OkOnly, Security.Title)
            EnName.Focus()
        ElseIf CmCategory.SelectedIndex < 0 Then
            MsgBox("Select a category for the food.", MsgBoxStyle.OkOnly, Security.Title)
            CmCategory.Focus()
        ElseIf Weights.Count = 0 Then
            NeedsUnits()
        ElseIf CmWeight.SelectedIndex < 0 Then
            MsgBox("Select the default unit of the food.", MsgBoxStyle.OkOnly, Security.Title)
            CmWeight.Focus()
        ElseIf PortionGrams() <= 0 Then
            MsgBox("The unit's weight in grams must be more than 0.", MsgBoxStyle.OkOnly, Security.Title)
        Else
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes the food; a new one (FoodId 0) gets the next id of code "E" on a master copy (registry
    ''' Master) or "U", so FoodId is then set. Units keep their WeightId, which plans refer to, and a
    ''' new unit gets the next one. Nutrients are stored per 100 grams.
    ''' </summary>
    Function SaveFood() As Boolean
        Dim T As DataTable, NextWeight As Long, Ratio As Double = 100 / PortionGrams()
        Dim Cat As DataRowView = CmCategory.SelectedItem

        If FoodId = 0 Then
            FoodCode = If(GetReg("Master", "False") = "True", "E", "U")
            T = DBTable("Select Max(FoodId) from Food where FoodCode = ?", FoodCode)
            FoodId = If(IsDBNull(T.Rows(0)(0)), 1, T.Rows(0)(0) + 1)
            DBExecute("Insert into Food (FoodId, FoodCode, GroupId, Description, Original, Common, Favorite) Values (?, ?, ?, ?, ?, ?, ?)", _
                FoodId, FoodCode, Cat("GroupId"), EnName.Text, EnName.Text, EnCommon.Text, False)
        Else
            DBExecute("Update Food set GroupId = ?, Description = ?, Original = ?, Common = ? where FoodId = ? and FoodCode = ?", _
                Cat("GroupId"), EnName.Text, EnName.Text, EnCommon.Text, FoodId, FoodCode)
        End If

        T = DBTable("Select Max(WeightId) from FoodWeight where FoodId = ? and FoodCode = ?", FoodId, FoodCode)
        NextWeight = If(IsDBNull(T.Rows(0)(0)), 0, T.Rows(0)(0)) + 1
        DBExecute("Delete from FoodWeight where FoodId = ? and FoodCode = ?", FoodId, FoodCode)
        For Each Wt As CWeight In Weights
            If Wt.WeightId < 0 Then
                Wt.WeightId = NextWeight
                NextWeight += 1
            End If
            DBExecute("Insert into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, Grams) Values (?, ?, ?, ?, ?, ?)", _
                FoodId, FoodCode, Wt.WeightId, Wt.Amount, Wt.Description, Wt.Grams)
        Next
        DBExecute("Update Food set DefaultWeightId = ?, DefaultWeightAmt = ? where FoodId = ? and FoodCode = ?", _
            CType(CmWeight.SelectedItem, CWeight).WeightId, CDbl(EnWeight.Value), FoodId, FoodCode)

        DBExecute("Delete from FoodNutDef where FoodId = ? and FoodCode = ?", FoodId, FoodCode)
        For Each N As CNutInfo In Nuts
            N.OriginalValue = N.Value * Ratio
            DBExecute("Insert into FoodNutDef (FoodId, FoodCode, NutId, [Value]) Values (?, ?, ?, ?)", FoodId, FoodCode, N.NutId, N.OriginalValue)
        Next
        LId.Text = FoodId & FoodCode
        Changed = False
        Return True
    End Function

    ''' <summary>
    ''' Saves and shows the next food: the lowest higher id of the code, else the lowest of the next
    ''' code (U to F to C), the reverse of PBPrev.
    ''' </summary>
    Private Sub PBNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBNext.Click
        Dim T As DataTable
        If Not ValidScreen() Then Exit Sub
        SaveFood()
        ClearScreen()
        T = DBTable("Select Min(FoodId) from Food where FoodId > ? and FoodCode = ?", FoodId, FoodCode)
        If IsDBNull(T.Rows(0)(0)) Then
            If FoodCode = "U" Then
                FoodCode = "F"
            ElseIf FoodCode = "F" Then
                FoodCode = "C"
            End If
            T = DBTable("Select Min(FoodId) from Food where FoodCode = ?", FoodCode)
        End If
        FoodId = T.Rows(0)(0)
        GetFoodInfo()
    End Sub

    ''' <summary>
    ''' Adds the unit one ounce (28.35 grams); as a first unit it seeds the nutrients of the entry
    ''' fields, as PBAddUnit does.
    ''' </summary>
    Private Sub PBOunces_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOunces.Click
        Dim Wt As New CWeight(-1, 1, "oz", 28.35)
        Weights.Add(Wt)
        CmWeight.Items.Add(Wt)
        If CmWeight.SelectedIndex < 0 Then CmWeight.SelectedItem = Wt
        RefreshAmounts()
        If Weights.Count = 1 Then
            For Each NutId As Short In New Short() {208, 205, 203, 204, 291, 601, 606, 307}
                SyncList(NutId, 0)
            Next
        End If
        Changed = True
    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Close()
    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Foods.htm", "N")
    End Sub

    Private Sub CmCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmCategory.SelectionChangeCommitted, CmWeight.SelectionChangeCommitted
        Changed = True
    End Sub

End Class
