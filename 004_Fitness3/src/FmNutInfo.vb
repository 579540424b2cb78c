' Collects one nutrient amount for a caller that sets AddFlag and, when editing, Description,
' Value and Units before showing the form. In add mode the combo is filled from NutDef, and
' leaving it copies the matching row's units into LUnits. OK validates and writes the three public
' fields back; Cancel empties Description.
Option Strict Off
Option Explicit On
Friend Class FmNutInfo
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True lists selectable nutrients; False shows the passed Description in a fixed label.
    ''' </summary>
    Public AddFlag As Boolean = True
    Public Description As String = ""
    Public Value As Double
    Public Units As String
    ''' <summary>
    ''' Opened only in add mode and kept open so the units lookup can rescan it.
    ''' </summary>
    Dim DsItems As New CADORecordset

    Private Sub FmNutInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        
        Dim SQL As String

        If AddFlag = True Then
            CmItems.Visible = True
            LNut.Visible = False
            SQL = "Select NutId, Units, Description, NutOrder from NutDef "
            ' Rows with NutOrder -1 are left out; the rest appear in NutOrder sequence.
            SQL = SQL & "where NutOrder <> -1 order by NutOrder "
            DsItems.Open(SQL, DB)
            Do While Not DsItems.EOF
                CmItems.Items.Add(DsItems.Fields("Description").Value)
                DsItems.MoveNext()
            Loop
        Else
            Me.Text = "Edit Additional Nutritional Information"
            CmItems.Visible = False
            LNut.Visible = True
            Me.LNut.Text = Description
            Me.EnValue.Text = Value
            LUnits.Text = Units
        End If

    End Sub

    Private Sub CmItems_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmItems.Leave

        If Trim(CmItems.Text) = "" Then Exit Sub
        DsItems.MoveFirst()
        ' The combo items came from this recordset, so scanning from the first row reaches the
        ' selected description's row.
        Do While DsItems.Fields("Description").Value <> CmItems.SelectedItem
            DsItems.MoveNext()
        Loop
        LUnits.Text = DsItems.Fields("Units").Value

    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click

        Description = ""
        Me.Close()

    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click

        AppHelp(Me, "Add_Addt_NutInfo.htm", "N")

    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        If CmItems.SelectedIndex = -1 And AddFlag = True Then
            MsgBox("A Nutritional item must be selected.", , Security.Title)
            CmItems.Focus()
        ElseIf IsNumber(EnValue.Text) = False Then
            MsgBox("A numeric value must be specified.", , Security.Title)
            EnValue.Focus()
        Else
            If AddFlag = True Then
                ' Repeats the units lookup so LUnits matches the selection even if focus never
                ' left the combo.
                CmItems_Leave(CmItems, New System.EventArgs())
                Description = CmItems.SelectedItem
            Else
                Description = LNut.Text
            End If
            ' With Option Strict Off the trimmed text converts implicitly to Double, after
            ' IsNumber passed.
            Value = Trim(EnValue.Text)
            Units = Trim(LUnits.Text)
            Me.Close()
        End If
    End Sub

    Private Sub FmNutInfo_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Matches Load, which opens the recordset only in add mode.
        If AddFlag = True Then DsItems.Close()

    End Sub

End Class
