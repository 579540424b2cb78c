Partial Friend Class FmAddFood
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LUnits As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GRAmount As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GRNutInfo As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBEditUnit As System.Windows.Forms.Button
    Friend WithEvents PBDeleteUnit As System.Windows.Forms.Button
    Friend WithEvents PBAddInfo As System.Windows.Forms.Button
    Friend WithEvents PBEditInfo As System.Windows.Forms.Button
    Friend WithEvents PBDeleteInfo As System.Windows.Forms.Button
    Friend WithEvents PBPrev As System.Windows.Forms.Button
    Friend WithEvents PBNext As System.Windows.Forms.Button
    Friend WithEvents PBOunces As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CmCategory As System.Windows.Forms.ComboBox

    ' Food categories (FoodGroups) listed in CmCategory.
    Dim DsCategories As New CADORecordset
    ' Set by any edit; cleared after loading and after a save.
    Dim Changed As Boolean
    ' True until SyncFields first runs, so the marks made while loading are dropped once.
    Dim InitializeFlag As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Weights = New CWeights
        Nuts = New CNutsInfo
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' A food needs a name, a category, at least one unit, a default unit and a default amount
    ''' above 0. The first failure is shown and False returned.
    ''' </summary>
    Private Function ValidScreen() As Boolean
        If Len(Trim(EnName.Text)) = 0 Then
            MsgBox("A Food Name must be entered.", MsgBoxStyle.OkOnly, Security.Title)
            EnName.Focus()
            Return False
        End If
        If CmCategory.SelectedItem Is Nothing Then
            MsgBox("Select a Food Category.", MsgBoxStyle.OkOnly, Security.Title)
            CmCategory.Focus()
            Return False
        End If
        If Weights.Count = 0 Then
            NeedsUnits()
            Return False
        End If
        If CmWeight.SelectedItem Is Nothing Or EnWeight.Value <= 0 Then
            MsgBox("Select the Default Weight for the food and an amount above 0.", MsgBoxStyle.OkOnly, Security.Title)
            CmWeight.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Stores the food, its units and its nutrients. A new food (FoodId 0) becomes a user food
    ''' ("U", or the code already set) with the next FoodId of its code. Units keep their WeightId,
    ''' new ones get the next free one and removed ones are deleted. Nutrients are shown for the
    ''' active unit's grams (100 with none) and stored per 100 grams; hidden nutrients
    ''' (NutOrder -1), which the screen never loads, are kept.
    ''' </summary>
    Public Function SaveFood() As Boolean
        Dim T As DataTable
        Dim Wt As CWeight
        Dim Kept As String = ""
        Dim Grams As Double = 100
        Dim NextId As Long

        Cursor.Current = Cursors.WaitCursor
        If FoodId = 0 Then
            If FoodCode = "" Then FoodCode = "U"
            T = DBTable("Select Max(FoodId) from Food where FoodCode = ?", FoodCode)
            FoodId = IIf(IsDBNull(T.Rows(0)(0)), 0, T.Rows(0)(0)) + 1
            DBExecute("Insert into Food (FoodId, FoodCode, Favorite) Values (?, ?, False)", FoodId, FoodCode)
            LId.Text = FoodId & FoodCode
        End If

        T = DBTable("Select Max(WeightId) from FoodWeight where FoodId = ? and FoodCode = ?", FoodId, FoodCode)
        NextId = IIf(IsDBNull(T.Rows(0)(0)), 0, T.Rows(0)(0)) + 1
        For Each Wt In Weights
            If Wt.WeightId = -1 Then
                Wt.WeightId = NextId
                NextId += 1
                DBExecute("Insert into FoodWeight (FoodId, FoodCode, WeightId, Amount, Description, Grams) Values (?, ?, ?, ?, ?, ?)", _
                    FoodId, FoodCode, Wt.WeightId, Wt.Amount, Wt.Description, Wt.Grams)
            Else
                DBExecute("Update FoodWeight Set Amount = ?, Description = ?, Grams = ? where FoodId = ? and FoodCode = ? and WeightId = ?", _
                    Wt.Amount, Wt.Description, Wt.Grams, FoodId, FoodCode, Wt.WeightId)
            End If
            Kept = Kept & "," & Wt.WeightId
        Next
        DBExecute("Delete from FoodWeight where FoodId = ? and FoodCode = ? and WeightId not in (" & Mid(Kept, 2) & ")", FoodId, FoodCode)

        Wt = CmWeight.SelectedItem
        DBExecute("Update Food Set GroupId = ?, Description = ?, Original = ?, Common = ?, DefaultWeightId = ?, DefaultWeightAmt = ? where FoodId = ? and FoodCode = ?", _
            CType(CmCategory.SelectedItem, DataRowView).Item("GroupId"), Trim(EnName.Text), Trim(EnName.Text), Trim(EnCommon.Text), _
            Wt.WeightId, EnWeight.Value, FoodId, FoodCode)

        If GRAmount.ActiveRow IsNot Nothing Then Grams = CType(GRAmount.ActiveRow.ListObject, CWeight).Grams
        DBExecute("Delete from FoodNutDef where FoodId = ? and FoodCode = ? and NutId in (Select NutId from NutDef where NutOrder <> -1)", FoodId, FoodCode)
        For Each Nut As CNutInfo In Nuts
            DBExecute("Insert into FoodNutDef (FoodId, FoodCode, NutId, [Value]) Values (?, ?, ?, ?)", FoodId, FoodCode, Nut.NutId, Nut.Value * 100 / Grams)
        Next
        Changed = False
        Cursor.Current = Cursors.Default
        Return True
    End Function

    ''' <summary>
    ''' Saves, then moves to the next food by FoodId; past the last one of its code it goes on to the
    ''' first of the next code, U to F to C (the reverse of PBPrev).
    ''' </summary>
    Private Sub PBNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBNext.Click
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

    ' Adds a one-ounce unit (28.35 grams), as PBAddUnit does for a typed one.
    Private Sub PBOunces_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOunces.Click
        Dim Wt As New CWeight(-1, 1, "oz", 28.35)
        Weights.Add(Wt)
        CmWeight.Items.Add(Wt)
        RefreshAmounts()
        Changed = True
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        ' FormClosing asks about unsaved changes.
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        AppHelp(Me, "Editing_Foods.htm", "N")
    End Sub

End Class
