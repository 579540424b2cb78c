' Lets the user view and edit nutrient parameter rows, either for the default age and gender
' groups (ClientId zero, with the group picked from CmGroup) or for one client's own set. Load
' chooses the mode. For a client with no rows yet, it first copies the matching default group into
' client rows; otherwise it fills the group list. GetNutInfo reloads DsNut and binds its table to
' GRNut, and the grid events convert between the numeric Amount code and the AmountType dropdown
' and set Changed. SaveScreen writes each modified row back as a delete followed by an insert, and
' the close and group-change handlers prompt for it when Changed is set.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports System.Data.Odbc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
#End Region

Friend Class FmNutParams
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero means the form edits default groups, and a positive value means it edits that client's
    ''' rows; the caller must set it before the form loads.
    ''' </summary>
    Public ClientId As Short = 0
    ''' <summary>
    ''' Set by any grid cell update and cleared after loading or saving; the save prompts on closing
    ''' and on group change depend on it.
    ''' </summary>
    Dim Changed As Boolean
    ''' <summary>
    ''' Its DataTable is bound to the grid, and SaveScreen reads the modified rows from it.
    ''' </summary>
    Dim DsNut As New CADORecordset
    ''' <summary>
    ''' Id of the selected default group, used by SaveScreen only when ClientId is zero.
    ''' </summary>
    Dim GroupId As Short = 0

    ''' <summary>
    ''' Cancel keeps the form open, Yes saves and then closes, and No closes and discards the edits.
    ''' </summary>
    Private Sub FmNutParams_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Changed Then
            Dim Result As MsgBoxResult = MsgBox("Do you wish to save before exiting?", MsgBoxStyle.YesNoCancel, Security.Title)
            If Result = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Result = MsgBoxResult.Yes Then
                SaveScreen()
            End If
        End If
    End Sub

    Private Sub FmNutParams_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ds As New CADORecordset
        Dim SQLStr As String
        Dim Temp As String

        ' In client mode the group picker is hidden and the grid moves up into its place.
        If ClientId > 0 Then
            LGroup.Visible = False
            CmGroup.Visible = False
            GRNut.Top = LGroup.Top

            SQLStr = "Select NutId, ClientId, Monitor, Minus, Plus, UnitsId, Amount, Id, StartAge, "
            SQLStr = SQLStr & "EndAge, Gender from NutParams where ClientId = " & CStr(ClientId)
            Ds.Open(SQLStr, DB)

            ' A client with no rows gets a copy of the default group for their age and gender. For
            ' example, a woman aged 34 matches the group with StartAge <= 34, EndAge >= 34 and
            ' Gender 'F', and each of its rows is inserted under her ClientId.
            If Ds.EOF Then    ' No client specific records
                Ds.Close()

                SQLStr = "Select DOB, Gender from Client where ClientId = " & CStr(ClientId)
                Ds.Open(SQLStr, DB)

                ' Get the default group id.
                SQLStr = "Select Id from NutParams where ClientId = 0 and Description is null and "
                ' The client recordset must stay open until this SQL is built from DOB and Gender,
                ' which is why Close comes after it.
                SQLStr = SQLStr & "StartAge <= " & CStr(Age(Ds.Fields("DOB").Value)) & " and EndAge >= "
                SQLStr = SQLStr & CStr(Age(Ds.Fields("DOB").Value)) & " and Gender = '" & Ds.Fields("Gender").Value & "'"

                Ds.Close()

                ' Get the default group.
                Ds.Open(SQLStr, DB)

                ' If no default group matches, nothing is copied and the grid shows the nutrients
                ' with empty parameters.
                If Not Ds.EOF Then
                    SQLStr = "Select NutId, ClientId, Monitor, Minus, Plus, UnitsId, Amount, Id, "
                    SQLStr = SQLStr & "StartAge, EndAge, Gender from NutParams where ClientId = 0 and "
                    SQLStr = SQLStr & "Id = " & CStr(Ds.Fields("Id").Value)

                    Ds.Close()
                    Ds.Open(SQLStr, DB)
                    While Not Ds.EOF
                        SQLStr = "Insert into NutParams (NutId, ClientId, Monitor, Minus, Plus, UnitsId, "
                        SQLStr = SQLStr & "Amount, Id, StartAge, EndAge, Gender) "
                        SQLStr = SQLStr & "Values (" & CStr(Ds.Fields("NutId").Value) & ", " & CStr(ClientId) & ", "
                        SQLStr = SQLStr & CStr(Ds.Fields("Monitor").Value) & ", " & CStr(Ds.Fields("Minus").Value) & ", "
                        SQLStr = SQLStr & CStr(Ds.Fields("Plus").Value) & ", " & CStr(Ds.Fields("UnitsId").Value) & ", "
                        ' Copied rows get Id 0, so GetNutInfo's client query, which joins on
                        ' ClientId and Id = 0, finds them.
                        SQLStr = SQLStr & CStr(Ds.Fields("Amount").Value) & ", 0, 0, 0, 'M')"

                        DC.Execute(SQLStr)
                        Ds.MoveNext()
                    End While
                End If
                Ds.Close()
            End If
        Else
            ' Distinct gives one entry per group even though a group holds one row per nutrient.
            ' Sorting Gender descending lists 'M' groups before 'F', each ordered by StartAge.
            SQLStr = "Select distinct Id, StartAge, EndAge, Gender, Description from NutParams "
            SQLStr = SQLStr & "where ClientId = 0 order by Gender desc, StartAge "
            Ds.Open(SQLStr, DB)
            While Not Ds.EOF
                ' This builds a label such as "Female (19 - 30 years old) " followed by the
                ' description. Any gender other than M is shown as Female.
                Temp = IIf(UCase(Ds.Fields("Gender").Value) = "M", "Male", "Female") & " ("
                Temp = Temp & CStr(Ds.Fields("StartAge").Value) & " - " & CStr(Ds.Fields("EndAge").Value)
                Temp = Temp & " years old) " & Ds.Fields("Description").Value
                CmGroup.Items.Add(New CDesc(Temp, CShort(Ds.Fields("Id").Value)))
                Ds.MoveNext()
            End While
            ' Selecting the first entry raises SelectedIndexChanged, which sets GroupId and loads
            ' that group. It needs at least one default group in the list.
            CmGroup.SelectedIndex = 0
        End If

        GetNutInfo()
        Changed = False
    End Sub

    ''' <summary>
    ''' Returns False without loading when the group picker is visible but nothing is selected.
    ''' </summary>
    Public Function GetNutInfo() As Boolean
        Dim DataStr As EditorWithMask
        Dim AmountList As New ValueList

        If CmGroup.Visible And CmGroup.SelectedItem Is Nothing Then
            Exit Function
        End If

        Dim SQLStr As String

        SQLStr = "SELECT NutDef.NutId, NutDef.Units, NutDef.Description, NutParams.Monitor, NutParams.Plus, "
        SQLStr = SQLStr & "NutParams.Minus, NutParams.UnitsId, Amount FROM NutParams RIGHT JOIN "
        SQLStr = SQLStr & "NutDef ON (NutParams.NutId = NutDef.NutId and ClientId = "
        ' The ClientId and Id filters sit inside the ON clause of the right join, so every listed
        ' NutDef nutrient still appears, with null parameters, when it has no matching NutParams
        ' row.
        If ClientId = 0 Then
            SQLStr = SQLStr & "0 and Id = " & CmGroup.SelectedItem.id.ToString()
        Else
            SQLStr = SQLStr & ClientId.ToString() & " and Id = 0 "
        End If
        SQLStr = SQLStr & ") where NutOrder > -1 and NutDef.NutId Not In (203,204,205,208) "
        SQLStr = SQLStr & "order by NutOrder "

        DsNut.Open(SQLStr, DB)

        ' The grid's DataSource is assigned only on the first call.
        If GRNut.DataSource Is Nothing Then
            GRNut.DataSource = DsNut.DataTable
        End If

        ' Description and Units are read-only; the parameter columns stay editable.
        GRNut.DisplayLayout.Bands(0).Columns("Description").CellActivation = Activation.NoEdit
        GRNut.DisplayLayout.Bands(0).Columns("Units").CellActivation = Activation.NoEdit

        GRNut.DisplayLayout.Bands(0).Columns("Minus").Style = ColumnStyle.EmbeddableSpinner
        GRNut.DisplayLayout.Bands(0).Columns("Plus").Style = ColumnStyle.EmbeddableSpinner


        ' The spinner editor is cast to EditorWithMask so the step for Plus and Minus can be set
        ' to 1.
        DataStr = CType(GRNut.DisplayLayout.Bands(0).Columns("Plus").Editor, EditorWithMask)
        DataStr.SpinIncrement = 1


        DataStr = CType(GRNut.DisplayLayout.Bands(0).Columns("Minus").Editor, EditorWithMask)
        DataStr.SpinIncrement = 1

        ' These three choices map to Amount codes 0, 1 and 2 in the row events below.
        AmountList.ValueListItems.Add("Total")
        AmountList.ValueListItems.Add("Per Kilo")
        AmountList.ValueListItems.Add("Per Pound")
        GRNut.DisplayLayout.Bands(0).Columns("AmountType").ValueList = AmountList

        GRNut.DisplayLayout.Bands(0).Columns("AmountType").Style = ColumnStyle.DropDownList

        ' A freshly loaded set counts as unchanged.
        Changed = False
        Return True
    End Function

    ''' <summary>
    ''' Null Minus and Plus become 0. A null or 0 Amount shows as Total, 1 as Per Kilo and 2 as Per
    ''' Pound; any other code leaves AmountType as it was.
    ''' </summary>
    Private Sub GRNut_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GRNut.InitializeRow
        If IsDBNull(e.Row.Cells("Minus").Value) Then
            e.Row.Cells("Minus").Value = 0
        End If

        If IsDBNull(e.Row.Cells("Plus").Value) Then
            e.Row.Cells("Plus").Value = 0
        End If

        If IsDBNull(e.Row.Cells("Amount").Value) OrElse e.Row.Cells("Amount").Value = 0 Then
            e.Row.Cells("AmountType").Value = "Total"
        ElseIf e.Row.Cells("Amount").Value = 1 Then
            e.Row.Cells("AmountType").Value = "Per Kilo"
        ElseIf e.Row.Cells("Amount").Value = 2 Then
            e.Row.Cells("AmountType").Value = "Per Pound"
        End If
    End Sub

    ''' <summary>
    ''' This is the reverse mapping, and any choice other than Total or Per Kilo stores 2. An update
    ''' to any column marks the form changed.
    ''' </summary>
    Private Sub GRNut_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GRNut.AfterCellUpdate
        If e.Cell.Column.Key = "AmountType" Then
            If e.Cell.Value = "Total" Then
                e.Cell.Row.Cells("Amount").Value = 0
            ElseIf e.Cell.Value = "Per Kilo" Then
                e.Cell.Row.Cells("Amount").Value = 1
            Else
                e.Cell.Row.Cells("Amount").Value = 2
            End If
        End If
        Changed = True
    End Sub

    ''' <summary>
    ''' The save runs before GroupId moves, so edits go to the group being left. Answering No
    ''' discards them.
    ''' </summary>
    Private Sub CmGroup_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmGroup.SelectedIndexChanged
        If Changed Then
            If MsgBoxResult.Yes = MsgBox("Do you wish to save before changing?", MsgBoxStyle.YesNo, Security.Title) Then
                SaveScreen()
            End If
        End If
        GroupId = CmGroup.SelectedItem.id
        GetNutInfo()
    End Sub

    ''' <summary>
    ''' Opens the description editor for the nutrient in the active grid row, and requires a row to
    ''' be selected.
    ''' </summary>
    Private Sub PBEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBEdit.Click
        Dim Fm As New FmNutDescription

        If GRNut.ActiveRow Is Nothing Then
            MsgBox("A nutritional item must be selected.", , Security.Title)
            Exit Sub
        End If

        Fm.NutId = CType(GRNut.ActiveRow.Cells("NutId").Value, Short)
        Fm.Description = CStr(GRNut.ActiveRow.Cells("Description").Value)
        Fm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, which offers to save pending edits.
    ''' </summary>
    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        If ClientId = 0 Then
            AppHelp(Me, "Nutritional_Defaults.htm", "B")
        Else
            AppHelp(Me, "Client_Nutritional_Goals.htm", "N")
        End If
    End Sub

    ''' <summary>
    ''' Like Cancel, this only closes; saving happens through the FormClosing prompt.
    ''' </summary>
    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes back only rows whose RowState is Modified, replacing each stored row with a delete
    ''' and an insert. Returns False when the user is not an administrator, in either mode.
    ''' </summary>
    Private Function SaveScreen() As Boolean
        Dim DataRow As DataRow
        Dim DataTable As DataTable = DsNut.DataTable
        Dim Ds As New CADORecordset
        Dim SQLStr As String
        Dim Gender As String = "M"
        Dim StartAge As Short
        Dim EndAge As Short

        If Not Security.IsAdmin Then
            MsgBox("Only Administrative users may change defaults.")
            Exit Function
        End If

        For Each DataRow In DataTable.Rows
            If DataRow.RowState = DataRowState.Modified Then
                If ClientId = 0 Then
                    ' The group's Gender, StartAge and EndAge are read from its first row so the
                    ' inserted row keeps the same values.
                    SQLStr = "Select Gender, StartAge, EndAge from NutParams where ClientId = 0 and Id = "
                    SQLStr = SQLStr & GroupId.ToString()
                    Ds.Open(SQLStr, DB)
                    Gender = Ds.Fields("Gender").Value
                    StartAge = Ds.Fields("StartAge").Value
                    EndAge = Ds.Fields("EndAge").Value
                    Ds.Close()

                    SQLStr = "Delete from NutParams where ClientId = " & CStr(ClientId) & " and Id = "
                    SQLStr = SQLStr & GroupId.ToString() & " and NutId = " & DataRow("NutId").ToString()
                    DC.Execute(SQLStr)
                Else
                    ' Client rows are matched by ClientId and NutId alone, since they all carry Id
                    ' 0.
                    SQLStr = "Delete from NutParams where ClientId = " & CStr(ClientId) & " and NutId = " & DataRow("NutId").ToString()
                    DC.Execute(SQLStr)
                End If

                SQLStr = "Insert into NutParams (NutId, ClientId, Monitor, Minus, Plus, UnitsId, Amount, "
                SQLStr = SQLStr & "Id, StartAge, EndAge, Gender) "
                SQLStr = SQLStr & "Values (" & DataRow("NutId").ToString & ", " & ClientId.ToString() & ", "
                ' A null Monitor is written as False. Minus and Plus use the invariant culture so
                ' a value like 1.5 is written with a dot, not "1,5".
                SQLStr += IIf(Not IsDBNull(DataRow("Monitor")) AndAlso CBool(DataRow("Monitor")), "True", "False") & ", " & Convert.ToString(DataRow("Minus"), System.Globalization.CultureInfo.InvariantCulture)
                ' A null UnitsId is written as 0.
                SQLStr += ", " & Convert.ToString(DataRow("Plus"), System.Globalization.CultureInfo.InvariantCulture) & ", " & IIf(IsDBNull(DataRow("UnitsId")), "0", DataRow("UnitsId").ToString()) & ", "
                SQLStr = SQLStr & DataRow("Amount").ToString() & ", "
                If ClientId = 0 Then
                    SQLStr = SQLStr & GroupId.ToString() & ", " & StartAge.ToString() & ", "
                    SQLStr = SQLStr & EndAge.ToString() & ", '" & Gender & "') "
                Else
                    SQLStr = SQLStr & "0, 0, 0, 'M') "
                End If

                DC.Execute(SQLStr)
            End If
        Next

        ' Only the flag is reset here; the rows' RowState is left as it is.
        Changed = False
        SaveScreen = True
    End Function
End Class
