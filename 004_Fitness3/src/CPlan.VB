Option Strict Off
Option Explicit On

Imports Infragistics.Win.Misc

Public Class CPlan
    Inherits CollectionBase
	
	Public PlanId As Long = 0
	Public PlanCode As String
	Public ClientId As Long = 0
	Public Description As String = " "
	Public Explanation As String = ""
	Public StartDate As Date
	Public Days As Short = 0
    Private PlanReadOnly As Boolean
    Private ModuleCode As Short


    Public ReadOnly Property Calories() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Calories
            Next
            Calories = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Fat() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Fat
            Next
            Fat = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Carbs() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Carbs
            Next
            Carbs = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Protein() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Protein
            Next
            Protein = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property SatFat() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.SatFat
            Next
            SatFat = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Cholesterol() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Cholesterol
            Next
            Cholesterol = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Fiber() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Fiber
            Next
            Fiber = VirtValue / List.Count
        End Get
    End Property

    Public ReadOnly Property Sodium() As Double
        Get
            Dim DayValue As CDay
            Dim VirtValue As Double

            For Each DayValue In List
                VirtValue = VirtValue + DayValue.Sodium
            Next
            Sodium = VirtValue / List.Count
        End Get
    End Property

    Public Sub New(ByVal PId As Long, ByVal PCode As String, ByVal CId As Long, ByVal ROnly As Boolean)

        ' retrieve a previously saved plan
        MyBase.New()
        Initialize(PId, PCode, CId, ROnly)

    End Sub

    Public Sub New(ByVal CId As Long, ByVal PCode As String, ByVal ROnly As Boolean)

        ' create a new plan
        MyBase.New()
        ClientId = CId
        PlanReadOnly = ROnly
        StartDate = Now
        PlanCode = PCode

        ' add the empty days
        AddDay(True)
    End Sub

    Private Function SqlText(ByVal Value As String) As String

        ' double the quotes for use inside a sql string literal
        Return Replace(Value, "'", "''")

    End Function

    Private Sub Initialize(ByVal PId As Long, ByVal PCode As String, ByVal CId As Long, ByVal ROnly As Boolean)
        ' get the plan record
        Dim RS As New CADORecordset
        Dim SQLString As String ' temp for constructing sql
        Dim i As Long

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        SQLString = "Select Description, Explanation, StartDate, ModuleCode from Plan " & _
            "where PlanId = " & PId.ToString & " and PlanCode = '" & SqlText(PCode) & "' and ClientId = " & CId.ToString
        RS.Open(SQLString, DB)

        If RS.EOF Then
        Else
            ' populate the values
            PlanId = PId
            PlanCode = PCode
            ClientId = CId
            PlanReadOnly = ROnly
            Description = RS.Fields("Description").value
            Explanation = IIf(IsDBNull(RS.Fields("Explanation").value), "", RS.Fields("Explanation").value)
            StartDate = RS.Fields("StartDate").value
            RS.Close()

            ' get the max days added
            SQLString = "Select Max(Day) from PlanFood where PlanId = " & PlanId.ToString & " and PlanCode = '"
            SQLString = SQLString & SqlText(PlanCode) & "' and ClientId = " & ClientId.ToString
            RS.Open(SQLString, DB)

            Days = RS.Fields(0).Value  ' max # of days
            If Not RS.EOF Then
                For i = 1 To Days
                    List.Add(New CDay(PlanId, PlanCode, ClientId, CShort(i), PlanReadOnly, False))
                Next
            End If
            RS.Close()

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    Sub AddDay(Optional ByVal Empty As Boolean = False)

        ' check if there
        List.Add(New CDay(PlanId, PlanCode, ClientId, CShort(List.Count + 1), PlanReadOnly, Empty))
        Days = Days + 1

    End Sub

    Sub RemoveDay(ByVal D As Short)

        Dim DayObject As CDay = Nothing

        For Each DayObject In List

            ' change the days if needed
            If DayObject.DayNumber > D Then
                DayObject.ChangeDayNumber(DayObject.DayNumber - 1)

            End If

        Next

        List.RemoveAt(D)
        Days = Days - 1

    End Sub

    Sub CopyDay(ByVal DNum As Short)

        ' get the day passed
        Dim DayObject As CDay = Nothing
        Dim NewDay As CDay = Nothing

        For Each DayObject In List
            If DayObject.DayNumber = DNum + 1 Then
                Exit For
            End If
        Next

        ' copy
        NewDay = DayObject.Clone()

        ' set the number
        NewDay.ChangeDayNumber(List.Count + 1)

        ' add 
        List.Add(NewDay)
        Days = Days + 1

    End Sub

    Sub Randomize()

        ' change all the days to the same random day number
        Dim rNum As New Random
        Dim NewNum As Short
        Dim tDay As Short
        Dim DayOb1 As CDay
        Dim DayOb2 As CDay
        Dim i As Short

        For i = 0 To List.Count - 1
            DayOb1 = CType(List.Item(i), CDay)
            tDay = DayOb1.DayNumber
            NewNum = CShort(rNum.Next(0, List.Count - 1))
            DayOb2 = GetDay(NewNum)
            DayOb1.ChangeDayNumber(DayOb2.DayNumber)
            DayOb2.ChangeDayNumber(tDay)
        Next


    End Sub


    Function GetDay(ByVal DNum As Short) As CDay

        ' get the day passed
        Dim DayObject As CDay = Nothing

        For Each DayObject In List
            If DayObject.DayNumber = DNum Then
                Exit For
            End If
        Next

        GetDay = DayObject

    End Function


    Sub GetNuts(ByRef Nuts As CNuts)

        ' iterate through the days
        Dim DayObject As CDay

        ' iterate thru the days
        For Each DayObject In List
            DayObject.GetNuts(Nuts, List.Count)
        Next

    End Sub

    Function AllDaysHaveFood() As Boolean

        ' checks if all days have food 
        Dim DayObject As CDay

        For Each DayObject In List
            If Not DayObject.HasFood() Then ' one has no food
                Return False
            End If
        Next

        ' if we get here all days have food
        Return True

    End Function


    Sub SaveTemplate(ByVal Desc As String)

        Dim DayObject As CDay
        Dim RS As New CADORecordset
        Dim NewId As Short
        Dim SQLString As String ' temp for constructing sql
        Dim Trans As OleDb.OleDbTransaction


        Trans = DB.BeginTransaction

        ' save the plan
        SQLString = "Select Max(PlanId) from Plan where PlanCode = 'U' "
        RS.Open(SQLString, DB, Trans)

        If IsDBNull(RS.Fields(0).Value) Then
            NewId = 1
        Else
            NewId = RS.Fields(0).Value + 1
        End If
        RS.Close()

        ' create the insert statement
        ' Source must be something other than '', can not be null
        ' StartDate must be non-null
        SQLString = "Insert Into Plan (PlanId, PlanCode, Description, Source, Explanation, "
        SQLString = SQLString & "StartDate, ClientId) Values (" & NewId & ", 'U', '"
        SQLString = SQLString & SqlText(Desc) & "', ' ', '" & SqlText(Explanation)
        SQLString = SQLString & "', #" & StartDate & "#, 0) "

        ' execute 
        DC.Execute(SQLString, Trans)


        RS.Close()

        ' save each day
        For Each DayObject In List
            DayObject.SaveTemplate(NewId, Trans)
        Next

        Trans.Commit()

    End Sub
    Sub Save()

        ' save all the days
        Dim DayObject As CDay
        Dim RS As New CADORecordset
        Dim SQLString As String ' temp for constructing sql
        Dim Trans As OleDb.OleDbTransaction

        Trans = DB.BeginTransaction

        If PlanId = 0 Then
            ' save the plan
            ' Get the next PlanId
            If ClientId <> 0 Then
                SQLString = "Select Max(PlanId) from Plan where PlanCode = '" & SqlText(PlanCode) & "' and ClientId = " & ClientId.ToString
            Else
                ' a template
                SQLString = "Select Max(PlanId) from Plan where PlanCode = 'U' "
            End If

            RS.Open(SQLString, DB, Trans)
            If IsDBNull(RS.Fields(0).Value) Then
                PlanId = 1
            Else
                PlanId = RS.Fields(0).Value + 1
            End If
            RS.Close()

            ' create the insert statement
            ' Source must be something other than '', can not be null
            ' StartDate must be non-null
            SQLString = "Insert Into Plan (PlanId, PlanCode, Description, Source, Explanation, " & _
                "StartDate, ClientId) Values (" & CStr(PlanId) & _
                ", '" & SqlText(PlanCode) & "', '" & SqlText(Description) & "', ' ', '" & SqlText(Explanation) & _
                "', #" & StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#, " & ClientId.ToString & ") "

            ' execute 
            DC.Execute(SQLString, Trans)

            ' close the recordset
            RS.Close()

            ' save each day
            For Each DayObject In List
                DayObject.SetPlanId(PlanId)
            Next
        Else

            SQLString = "Update Plan Set Description = '" & SqlText(Description) & "', Explanation = '"
            SQLString = SQLString & SqlText(Explanation) & "', StartDate = #" & _
                StartDate.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "# where "
            SQLString = SQLString & "ClientId = " & ClientId & " And PlanId = "
            SQLString = SQLString & PlanId & " and PlanCode = '" & SqlText(PlanCode) & "' "
            DC.Execute(SQLString, Trans)


            ' next delete the PlanFoods
            SQLString = "Delete From PlanFood where PlanId = " & PlanId & " and PlanCode = '"
            SQLString = SQLString & SqlText(PlanCode) & "' and ClientId = " & ClientId
            DC.Execute(SQLString, Trans)

        End If

        ' save each day
        For Each DayObject In List
            DayObject.Save(Trans)
        Next

        Trans.Commit()

    End Sub

#Region "Grid Processing"

    Sub GetGR(ByRef GR As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal DNum As Short)

        Dim DayObject As CDay = Nothing
        Dim Ed As Infragistics.Win.EditorWithMask

        If Days = 0 Then
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' get a day object
        For Each DayObject In List
            If DayObject.DayNumber = DNum Then
                Exit For
            End If
        Next

        If DayObject.DayNumber <> DNum Then
            Exit Sub
        End If

        DayObject.SetSelectedMeal("B")


        ' get the virtual list of nuts for this client
        GR.DisplayLayout.MaxBandDepth = 5
        GR.DataSource = DayObject.GetIList()
        GR.DisplayLayout.Appearance.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)

        ' format the grid, start with day band
        GR.DisplayLayout.Bands(0).HeaderVisible = False
        GR.DisplayLayout.Bands(0).ColHeadersVisible = False

        ' set the columns not hidden
        GR.DisplayLayout.Bands(0).Columns("AllowEdit").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("AllowNew").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("AllowRemove").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("IsSorted").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SortDirection").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SortProperty").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsSearching").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsChangeNotification").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SupportsSorting").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Capacity").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Count").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Calories").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Fat").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Carbs").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Protein").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("SatFat").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Cholesterol").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Fiber").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Sodium").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Sugars").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Iron").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("VitaminA").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Zinc").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Calcium").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Selenium").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Magnesium").Hidden = True
        GR.DisplayLayout.Bands(0).Columns("Potassium").Hidden = True

        ' the first column, make small
        GR.DisplayLayout.Bands(0).Columns("MealSelected").Width = 15
        GR.DisplayLayout.Bands(0).Columns("MealSelected").MinWidth = 15
        GR.DisplayLayout.Bands(0).Columns("MealSelected").MaxWidth = 15

        ' set the color
        GR.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = System.Drawing.Color.FromArgb(209, 224, 241)
        GR.DisplayLayout.Bands(0).Override.RowAppearance.BackColor2 = System.Drawing.Color.FromArgb(209, 224, 241)

        ' expand all
        GR.DisplayLayout.Bands(0).Layout.Rows.ExpandAll(False)

        ' set a click event for the meal
        GR.DisplayLayout.Bands(0).Columns("MealDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' set notes not hidden
        GR.DisplayLayout.Bands(0).Columns("GRNotes").Hidden = True

        If PlanReadOnly Then
            ' dont need the check box
            GR.DisplayLayout.Bands(0).Columns("MealSelected").Hidden = True

            ' format the second band
            GR.DisplayLayout.Bands(1).ColHeadersVisible = False

        Else
            GR.DisplayLayout.Bands(0).Columns("MealDescription").Width = 275
            GR.DisplayLayout.Bands(0).Columns("MealDescription").MinWidth = 275
            GR.DisplayLayout.Bands(0).Columns("MealDescription").MaxWidth = 275
            If Not GR.DisplayLayout.Bands(0).Columns.Exists("GRButton") Then
                GR.DisplayLayout.Bands(0).Columns.Add("GRButton", "GRButton")
            End If

            GR.DisplayLayout.Bands(0).Columns("GRButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            GR.DisplayLayout.Bands(0).Columns("GRButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            GR.DisplayLayout.Bands(0).Columns("GRButton").CellButtonAppearance.BackColor = System.Drawing.Color.FromArgb(209, 224, 241)
            GR.DisplayLayout.Bands(0).Columns("GRButton").CellButtonAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End If

        ' format the second band
        GR.DisplayLayout.Bands(1).HeaderVisible = False

        ' set the columns not hidden
        GR.DisplayLayout.Bands(1).Columns("AllowEdit").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("AllowNew").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("AllowRemove").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("IsSorted").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("SortDirection").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("SortProperty").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("SupportsSearching").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("SupportsChangeNotification").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("SupportsSorting").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("Capacity").Hidden = True
        GR.DisplayLayout.Bands(1).Columns("Count").Hidden = True

        ' Make the GRDescription, amount and units sortable
        GR.DisplayLayout.Bands(1).Columns("GRDescription").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GR.DisplayLayout.Bands(1).Columns("GRAmount").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
        GR.DisplayLayout.Bands(1).Columns("GRUnits").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

        ' column headings
        GR.DisplayLayout.Bands(1).Columns(10).Header.Caption = "Entree/Food"
        GR.DisplayLayout.Bands(1).Columns(11).Header.Caption = "Amount"
        GR.DisplayLayout.Bands(1).Columns(12).Header.Caption = "Units"

        ' the third band has no header
        GR.DisplayLayout.Bands(2).HeaderVisible = False

        If PlanReadOnly Then

            ' the amount, units columns are fixed size
            GR.DisplayLayout.Bands(1).Columns(11).MinWidth = 30
            GR.DisplayLayout.Bands(1).Columns(11).MaxWidth = 30
            GR.DisplayLayout.Bands(1).Columns(12).MinWidth = 80
            GR.DisplayLayout.Bands(1).Columns(12).MaxWidth = 80

            ' set a behavior on the amount and units
            GR.DisplayLayout.Bands(1).Columns("GRAmount").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            GR.DisplayLayout.Bands(1).Columns("GRUnits").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

            ' no header for 
            GR.DisplayLayout.Bands(2).ColHeadersVisible = False
        Else
            ' the amount, units columns are fixed size
            GR.DisplayLayout.Bands(1).Columns(11).MinWidth = 50
            GR.DisplayLayout.Bands(1).Columns(11).MaxWidth = 50
            GR.DisplayLayout.Bands(1).Columns(12).MinWidth = 80
            GR.DisplayLayout.Bands(1).Columns(12).MaxWidth = 80

            ' the food column to have cell select
            GR.DisplayLayout.Bands(1).Columns("GRDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            ' do the special handling of the field input mask
            ' the GRAmountColumn is a masked edit
            GR.DisplayLayout.Bands(1).Columns("GRAmount").Style = 25
            GR.DisplayLayout.Bands(1).Columns("GRAmount").MaskInput = "{double:5.3}"

            Ed = GR.DisplayLayout.Bands(1).Columns("GRAmount").Editor
            ' increment is .25
            Ed.SpinIncrement = 0.25

            ' needs to be a picklist, set the appropriate style
            GR.DisplayLayout.Bands(1).Columns("GRUnits").Style = _
                Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        End If
        ' set the columns not hidden
        GR.DisplayLayout.Bands(2).Columns("AllowEdit").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("AllowNew").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("AllowRemove").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("IsSorted").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("SortDirection").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("SortProperty").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("SupportsSearching").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("SupportsChangeNotification").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("SupportsSorting").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("Capacity").Hidden = True
        GR.DisplayLayout.Bands(2).Columns("Count").Hidden = True

        ' column headings
        GR.DisplayLayout.Bands(2).Columns(10).Header.Caption = "Entree/Food"
        GR.DisplayLayout.Bands(2).Columns(11).Header.Caption = "Amount"
        GR.DisplayLayout.Bands(2).Columns(11).MinWidth = 50
        GR.DisplayLayout.Bands(2).Columns(11).MaxWidth = 50
        GR.DisplayLayout.Bands(2).Columns(12).Header.Caption = "Units"
        GR.DisplayLayout.Bands(2).Columns(12).MinWidth = 80
        GR.DisplayLayout.Bands(2).Columns(12).MaxWidth = 80

        ' the food column to have cell select
        GR.DisplayLayout.Bands(2).Columns("GRDescription").CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' set a behavior on the amount and units
        GR.DisplayLayout.Bands(2).Columns("GRAmount").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        GR.DisplayLayout.Bands(2).Columns("GRUnits").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly

        ' expand all
        GR.DisplayLayout.Bands(2).Layout.Rows.ExpandAll(False)

        ' set the default appearances for the grid
        GR.DisplayLayout.Override.HeaderAppearance.BackColor = System.Drawing.Color.FromArgb(209, 224, 241)
        GR.DisplayLayout.Override.HeaderAppearance.BackColor2 = System.Drawing.Color.FromArgb(209, 224, 241)
        GR.DisplayLayout.Override.RowSelectorAppearance.BackColor = System.Drawing.Color.FromArgb(209, 224, 241)
        GR.DisplayLayout.Override.RowSelectorAppearance.BackColor2 = System.Drawing.Color.FromArgb(209, 224, 241)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

#End Region

End Class
