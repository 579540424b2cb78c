' Stand-in for ComponentOne True DBGrid (namespace C1.Win.C1TrueDBGrid), built on the WinForms
' DataGridView: binding, columns by name or index with the current row's value, number formats,
' one split with display columns, the current and selected rows, FetchCellStyle and the split
' caption. Styles other than a column's alignment and colour are stored only.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace C1.Win.C1TrueDBGrid

    Public Enum AlignHorzEnum
        General = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Enum SortDirEnum
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    Public Enum ScrollBarStyleEnum
        None = 0
        Always = 1
        Automatic = 2
    End Enum

    Public Enum MultiSelectEnum
        None = 0
        Simple = 1
        Extended = 2
    End Enum

    Public Enum LineStyleEnum
        None = 0
        [Single] = 1
    End Enum

    Public Enum MarqueeEnum
        DottedCellBorder = 0
    End Enum

    ''' <summary>A cell style. Taken from a display column it writes through to that column's cells or heading.</summary>
    Public Class Style
        Friend Target As DataGridViewCellStyle
        Private Fore As Color
        Private Align As AlignHorzEnum

        Public Property ForeColor As Color
            Get
                Return If(Target Is Nothing, Fore, Target.ForeColor)
            End Get
            Set(ByVal value As Color)
                Fore = value
                If Target IsNot Nothing Then Target.ForeColor = value
            End Set
        End Property

        Public Property HorizontalAlignment As AlignHorzEnum
            Get
                Return Align
            End Get
            Set(ByVal value As AlignHorzEnum)
                Align = value
                If Target IsNot Nothing Then
                    ' General maps to NotSet, so the cell keeps the column's default alignment
                    ' whatever its value; in True DBGrid, General aligns text to the left and
                    ' numbers to the right.
                    Target.Alignment = If(value = AlignHorzEnum.Center, DataGridViewContentAlignment.MiddleCenter,
                        If(value = AlignHorzEnum.Far, DataGridViewContentAlignment.MiddleRight,
                        If(value = AlignHorzEnum.Near, DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.NotSet)))
                End If
            End Set
        End Property
    End Class

    Public Class FetchCellStyleEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Col As Integer
        Public ReadOnly Property CellStyle As Style

        Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal cellStyle As Style)
            Me.Row = row
            Me.Col = col
            Me.CellStyle = cellStyle
        End Sub
    End Class

    Public Delegate Sub FetchCellStyleEventHandler(ByVal sender As Object, ByVal e As FetchCellStyleEventArgs)

    ''' <summary>A column of the data: the current row's value, caption and number format.</summary>
    Public Class C1DataColumn
        Friend ReadOnly Grid As C1TrueDBGrid
        Friend Column As DataGridViewColumn
        Public Property NumberFormat As String = ""
        Private Sort As SortDirEnum

        Friend Sub New(ByVal grid As C1TrueDBGrid, ByVal column As DataGridViewColumn)
            Me.Grid = grid
            Me.Column = column
        End Sub

        Public Property Caption As String
            Get
                Return Column.HeaderText
            End Get
            Set(ByVal value As String)
                Column.HeaderText = value
            End Set
        End Property

        ''' <summary>The value in the current row; written straight into the bound row.</summary>
        Public Property Value As Object
            Get
                If Grid.Row < 0 Then Return Nothing
                Return Grid.Rows(Grid.Row).Cells(Column.Index).Value
            End Get
            Set(ByVal value As Object)
                If Grid.Row < 0 Then Return
                Dim R As DataGridViewRow = Grid.Rows(Grid.Row)
                Dim V As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                If V IsNot Nothing AndAlso Column.DataPropertyName <> "" Then
                    V(Column.DataPropertyName) = If(value, DBNull.Value)
                    V.EndEdit()
                    Grid.InvalidateRow(R.Index)
                Else
                    R.Cells(Column.Index).Value = value
                End If
            End Set
        End Property

        ''' <summary>The text the cell of the given row shows.</summary>
        Public Function CellText(ByVal row As Integer) As String
            Return Grid.FormatValue(Me, Grid.Rows(row).Cells(Column.Index).Value)
        End Function

        Public Property SortDirection As SortDirEnum
            Get
                Return Sort
            End Get
            Set(ByVal value As SortDirEnum)
                Sort = value
                Column.HeaderCell.SortGlyphDirection = If(value = SortDirEnum.Ascending, SortOrder.Ascending, If(value = SortDirEnum.Descending, SortOrder.Descending, SortOrder.None))
            End Set
        End Property
    End Class

    Public Class C1DataColumnCollection
        Private ReadOnly Grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Grid.GridColumns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C1DataColumn
            Get
                Return Grid.DataColumn(Grid.GridColumns(index))
            End Get
        End Property

        ''' <summary>By data field, else by caption.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As C1DataColumn
            Get
                Return Grid.DataColumn(Grid.FindColumn(name))
            End Get
        End Property
    End Class

    ''' <summary>How a column shows in the split.</summary>
    Public Class C1DisplayColumn
        Friend Column As DataGridViewColumn
        Friend Fetch As Boolean

        Friend Sub New(ByVal column As DataGridViewColumn)
            Me.Column = column
            Style = New Style With {.Target = column.DefaultCellStyle}
            HeadingStyle = New Style With {.Target = column.HeaderCell.Style}
        End Sub

        Public ReadOnly Property Style As Style
        Public ReadOnly Property HeadingStyle As Style

        Public Property Width As Integer
            Get
                Return Column.Width
            End Get
            Set(ByVal value As Integer)
                Column.Width = Math.Max(value, Column.MinimumWidth)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Column.Visible
            End Get
            Set(ByVal value As Boolean)
                Column.Visible = value
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return Column.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Column.ReadOnly = value
            End Set
        End Property

        ''' <summary>Raise FetchCellStyle for this column's cells.</summary>
        Public Property FetchStyle As Boolean
            Get
                Return Fetch
            End Get
            Set(ByVal value As Boolean)
                Fetch = value
                Column.DataGridView?.InvalidateColumn(Column.Index)
            End Set
        End Property

        ''' <summary>Widens or narrows the column to its heading and cells.</summary>
        Public Sub AutoSize()
            Column.DataGridView?.AutoResizeColumn(Column.Index, DataGridViewAutoSizeColumnMode.AllCells)
        End Sub
    End Class

    Public Class C1DisplayColumnCollection
        Private ReadOnly Grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As C1DisplayColumn
            Get
                Return Grid.DisplayColumn(Grid.GridColumns(index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As C1DisplayColumn
            Get
                Return Grid.DisplayColumn(Grid.FindColumn(name))
            End Get
        End Property
    End Class

    Public Class SplitRows
        Private ReadOnly Grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Grid.Rows.Count
            End Get
        End Property
    End Class

    ''' <summary>The grid's one split: its columns, rows and caption.</summary>
    Public Class Split
        Private ReadOnly Grid As C1TrueDBGrid
        Private Cap As String = ""

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
            DisplayColumns = New C1DisplayColumnCollection(grid)
            Rows = New SplitRows(grid)
        End Sub

        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
        Public ReadOnly Property Rows As SplitRows

        ''' <summary>Shown in a band above the column headings.</summary>
        Public Property Caption As String
            Get
                Return Cap
            End Get
            Set(ByVal value As String)
                Cap = If(value, "")
                Grid.LayoutCaption(Cap <> "")
            End Set
        End Property

        Public Property ColumnCaptionHeight As Integer
            Get
                Return Grid.ColumnHeadersHeight - Grid.CaptionPad
            End Get
            Set(ByVal value As Integer)
                Grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
                Grid.ColumnHeadersHeight = value + Grid.CaptionPad
            End Set
        End Property
    End Class

    Public Class SplitCollection
        Private ReadOnly Only As Split

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Only = New Split(grid)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Split
            Get
                ' Only split 0 exists in this stub, and any other index throws
                ' ArgumentOutOfRangeException; True DBGrid itself can hold several splits side by
                ' side, each with its own columns.
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return Only
            End Get
        End Property
    End Class

    ''' <summary>The indices of the rows selected through the record selectors.</summary>
    Public Class SelectedRowCollection
        Friend ReadOnly List As New List(Of Integer)
        Private ReadOnly Grid As C1TrueDBGrid

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Integer
            Get
                Return List(index)
            End Get
        End Property

        Public Sub Clear()
            List.Clear()
            Grid.ClearRowSelection()
        End Sub
    End Class

    Public Class GridScrollBar
        Private ReadOnly Grid As C1TrueDBGrid
        Private S As ScrollBarStyleEnum = ScrollBarStyleEnum.Automatic

        Friend Sub New(ByVal grid As C1TrueDBGrid)
            Me.Grid = grid
        End Sub

        Public Property Style As ScrollBarStyleEnum
            Get
                Return S
            End Get
            Set(ByVal value As ScrollBarStyleEnum)
                S = value
                ' Always and Automatic both just add the horizontal bar to the DataGridView's
                ' ScrollBars, and DataGridView shows it only while the columns overflow; under
                ' Always, True DBGrid shows the bar at all times.
                Grid.ScrollBars = If(value = ScrollBarStyleEnum.None, Grid.ScrollBars And Not ScrollBars.Horizontal, Grid.ScrollBars Or ScrollBars.Horizontal)
            End Set
        End Property
    End Class

    Public Class GridLines
        Public Property Color As Color
        Public Property Style As LineStyleEnum
    End Class

    Public Class PrintPreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class GridPrintInfo
        Public Property PageSettings As PageSettings
    End Class

    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Event FetchCellStyle As FetchCellStyleEventHandler

        Private ReadOnly ColumnList As C1DataColumnCollection
        Private ReadOnly Selected As SelectedRowCollection
        Private ReadOnly Data As New Dictionary(Of DataGridViewColumn, C1DataColumn)
        Private ReadOnly Display As New Dictionary(Of DataGridViewColumn, C1DisplayColumn)
        Private Sorting As Boolean = True
        Private Multi As MultiSelectEnum = MultiSelectEnum.Simple
        Private Quiet As Boolean
        Friend CaptionPad As Integer

        Public Sub New()
            ColumnList = New C1DataColumnCollection(Me)
            Selected = New SelectedRowCollection(Me)
            Splits = New SplitCollection(Me)
            HScrollBar = New GridScrollBar(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.EnableResizing
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
            SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        End Sub

        Public ReadOnly Property Splits As SplitCollection
        Public ReadOnly Property HScrollBar As GridScrollBar
        Public ReadOnly Property Images As New List(Of Image)
        Public ReadOnly Property PreviewInfo As New PrintPreviewInfo
        Public ReadOnly Property PrintInfo As New GridPrintInfo
        Public ReadOnly Property RowDivider As New GridLines
        Public Property CaptionHeight As Integer = 17

        ' Appearance the designers set; stored only.
        Public Property CaptionStyle As Style
        Public Property EditorStyle As Style
        Public Property EvenRowStyle As Style
        Public Property FilterBarStyle As Style
        Public Property FooterStyle As Style
        Public Property GroupStyle As Style
        Public Property HeadingStyle As Style
        Public Property HighLightRowStyle As Style
        Public Property InactiveStyle As Style
        Public Property OddRowStyle As Style
        Public Property RecordSelectorStyle As Style
        Public Property SelectedStyle As Style
        Public Property Style As Style
        Public Property CollapseColor As Color
        Public Property ExpandColor As Color
        Public Property RowSubDividerColor As Color
        Public Property GroupByCaption As String
        Public Property MarqueeStyle As MarqueeEnum
        Public Property PropBag As String
        Public Property AllowFilter As Boolean
        Public Property AllowColSelect As Boolean

        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return ColumnList
            End Get
        End Property

        Friend ReadOnly Property GridColumns As DataGridViewColumnCollection
            Get
                Return MyBase.Columns
            End Get
        End Property

        Public Shadows ReadOnly Property SelectedRows As SelectedRowCollection
            Get
                Return Selected
            End Get
        End Property

        Friend Function DataColumn(ByVal C As DataGridViewColumn) As C1DataColumn
            If Not Data.ContainsKey(C) Then Data(C) = New C1DataColumn(Me, C)
            Return Data(C)
        End Function

        Friend Function DisplayColumn(ByVal C As DataGridViewColumn) As C1DisplayColumn
            If Not Display.ContainsKey(C) Then Display(C) = New C1DisplayColumn(C)
            Return Display(C)
        End Function

        Friend Function FindColumn(ByVal Name As String) As DataGridViewColumn
            For Each C As DataGridViewColumn In MyBase.Columns
                If String.Equals(C.DataPropertyName, Name, StringComparison.OrdinalIgnoreCase) Then Return C
            Next
            For Each C As DataGridViewColumn In MyBase.Columns
                If String.Equals(C.HeaderText, Name, StringComparison.OrdinalIgnoreCase) Then Return C
            Next
            Throw New ArgumentException("No column named " & Name & ".")
        End Function

        Friend Function FormatValue(ByVal C As C1DataColumn, ByVal Value As Object) As String
            If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
            ' VB's Format also formats text holding a number or date.
            If C.NumberFormat <> "" Then Return Strings.Format(Value, C.NumberFormat)
            Return CStr(Value)
        End Function

#Region "Binding and rows"

        Public Sub SetDataBinding(ByVal dataSource As Object, ByVal dataMember As String, Optional ByVal holdFields As Boolean = False)
            If holdFields AndAlso dataSource Is Me.DataSource Then
                Rebind(True)
                Return
            End If
            ' In this stub, a different data source is bound afresh even when holdFields is True,
            ' so the base grid can generate new columns; True DBGrid keeps the current column
            ' layout when holdFields is True.
            Me.DataSource = Nothing
            Me.DataMember = If(dataMember, "")
            Me.DataSource = dataSource
        End Sub

        ''' <summary>Reads the rows from the data source again.</summary>
        Public Sub Rebind(Optional ByVal holdFields As Boolean = False)
            ' holdFields is ignored here: the currency manager is only refreshed, and the columns
            ' stay as they are; in True DBGrid, Rebind without holdFields rebuilds the column
            ' layout from the data source.
            If DataSource Is Nothing Then Return
            CType(BindingContext(DataSource, DataMember), CurrencyManager).Refresh()
        End Sub

        ''' <summary>The current row; -1 when there is none.</summary>
        Public Property Row As Integer
            Get
                Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex)
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Rows.Count Then Return
                ' The current column stays; else the first one shown.
                Dim C As DataGridViewColumn = If(CurrentCell IsNot Nothing, MyBase.Columns(CurrentCell.ColumnIndex),
                    MyBase.Columns.Cast(Of DataGridViewColumn)().Where(Function(X) X.Visible).OrderBy(Function(X) X.DisplayIndex).FirstOrDefault())
                If C Is Nothing Then Return
                Quiet = True
                Try
                    CurrentCell = Rows(value).Cells(C.Index)
                Finally
                    Quiet = False
                End Try
            End Set
        End Property

        Friend Sub ClearRowSelection()
            Quiet = True
            ClearSelection()
            Quiet = False
        End Sub

        ''' <summary>A click on a record selector makes its row the current row as well (Mono's
        ''' DataGridView only selects it); the current column stays if shown, else the first one shown.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim Hit As HitTestInfo = HitTest(e.X, e.Y)
            If Hit.Type <> DataGridViewHitTestType.RowHeader Then Return
            Dim C As DataGridViewColumn = If(CurrentCell IsNot Nothing AndAlso CurrentCell.OwningColumn.Visible, CurrentCell.OwningColumn,
                MyBase.Columns.Cast(Of DataGridViewColumn)().Where(Function(X) X.Visible).OrderBy(Function(X) X.DisplayIndex).FirstOrDefault())
            If C IsNot Nothing Then SetCurrentCellAddressCore(C.Index, Hit.RowIndex, False, True, True)
        End Sub

        Protected Overrides Sub OnSelectionChanged(ByVal e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If Quiet Then Return
            Selected.List.Clear()
            For Each R As DataGridViewRow In MyBase.SelectedRows
                Selected.List.Add(R.Index)
            Next
            Selected.List.Sort()
        End Sub

        ''' <summary>Mono binds the columns again when the grid's handle is made or its binding
        ''' context changes: the new columns take over what was set on the old ones (hidden columns,
        ''' widths, captions, formats, styles).</summary>
        Private Sub KeepColumns(ByVal Bind As Action)
            Dim Old As New List(Of DataGridViewColumn)(MyBase.Columns.Cast(Of DataGridViewColumn)())
            Dim OldData As New Dictionary(Of DataGridViewColumn, C1DataColumn)(Data)
            Dim OldDisplay As New Dictionary(Of DataGridViewColumn, C1DisplayColumn)(Display)
            Bind()
            For Each O As DataGridViewColumn In Old
                If MyBase.Columns.Contains(O) OrElse O.DataPropertyName = "" Then Continue For
                Dim N As DataGridViewColumn = MyBase.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(C) C.DataPropertyName = O.DataPropertyName AndAlso Not Old.Contains(C))
                If N Is Nothing Then Continue For
                N.Visible = O.Visible : N.Width = O.Width : N.HeaderText = O.HeaderText : N.ReadOnly = O.ReadOnly : N.SortMode = O.SortMode
                N.DefaultCellStyle = O.DefaultCellStyle : N.HeaderCell.Style = O.HeaderCell.Style
                If OldData.ContainsKey(O) Then Data(N) = OldData(O) : Data(N).Column = N
                If OldDisplay.ContainsKey(O) Then Display(N) = OldDisplay(O) : Display(N).Column = N
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            KeepColumns(Sub() MyBase.OnHandleCreated(e))
        End Sub

        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            KeepColumns(Sub() MyBase.OnBindingContextChanged(e))
        End Sub

        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            Selected.List.Clear()
        End Sub

        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            e.Column.SortMode = If(Sorting, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
        End Sub

        Protected Overrides Sub OnColumnRemoved(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnRemoved(e)
            Data.Remove(e.Column)
            Display.Remove(e.Column)
        End Sub

        ''' <summary>Number formats, then the FetchCellStyle handlers of columns that ask for them.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim C As DataGridViewColumn = MyBase.Columns(e.ColumnIndex)
            If Data.ContainsKey(C) AndAlso Data(C).NumberFormat <> "" Then
                e.Value = FormatValue(Data(C), e.Value)
                e.FormattingApplied = True
            End If
            If Display.ContainsKey(C) AndAlso Display(C).Fetch Then
                Dim S As New Style With {.ForeColor = e.CellStyle.ForeColor}
                RaiseEvent FetchCellStyle(Me, New FetchCellStyleEventArgs(e.RowIndex, e.ColumnIndex, S))
                ' Only the foreground colour goes to the handler and comes back to the cell in
                ' this stub; in True DBGrid, a FetchCellStyle handler can also change the cell's
                ' back colour and font.
                e.CellStyle.ForeColor = S.ForeColor
            End If
        End Sub

#End Region

#Region "Options"

        Public Property AllowUpdate As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        Public Property AllowSort As Boolean
            Get
                Return Sorting
            End Get
            Set(ByVal value As Boolean)
                Sorting = value
                For Each C As DataGridViewColumn In MyBase.Columns
                    C.SortMode = If(value, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                Next
            End Set
        End Property

        Public Property AllowColMove As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(ByVal value As Boolean)
                AllowUserToOrderColumns = value
            End Set
        End Property

        Public Shadows Property MultiSelect As MultiSelectEnum
            Get
                Return Multi
            End Get
            Set(ByVal value As MultiSelectEnum)
                Multi = value
                ' Simple and Extended both just turn on the base MultiSelect, so rows are selected
                ' the same way under either; in True DBGrid, Simple toggles a row with a plain
                ' click, while Extended selects with Ctrl and Shift.
                MyBase.MultiSelect = value <> MultiSelectEnum.None
            End Set
        End Property

        Public Property ColumnHeaders As Boolean
            Get
                Return ColumnHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                ColumnHeadersVisible = value
            End Set
        End Property

        Public Property RecordSelectors As Boolean
            Get
                Return RowHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                RowHeadersVisible = value
            End Set
        End Property

        Public Property RecordSelectorWidth As Integer
            Get
                Return If(RowHeadersVisible, RowHeadersWidth, 0)
            End Get
            Set(ByVal value As Integer)
                RowHeadersWidth = Math.Max(value, 4)
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return RowTemplate.Height
            End Get
            Set(ByVal value As Integer)
                ' Mono's cells draw no text that doesn't fit their height (at the top of a grid
                ' without column headings, a row of Font.Height + 5 shows none).
                RowTemplate.Height = Math.Max(value, Font.Height + 6)
            End Set
        End Property

#End Region

#Region "Split caption"

        ''' <summary>Makes room for the caption band above the headings (or takes it away).</summary>
        Friend Sub LayoutCaption(ByVal Show As Boolean)
            Dim Pad As Integer = If(Show, CaptionHeight, 0)
            If Pad = CaptionPad Then
                Invalidate()
                Return
            End If
            ColumnHeadersHeight = Math.Max(ColumnHeadersHeight - CaptionPad + Pad, 4)
            ColumnHeadersDefaultCellStyle.Padding = New Padding(0, Pad, 0, 0)
            CaptionPad = Pad
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim Cap As String = Splits(0).Caption
            If Cap = "" OrElse Not ColumnHeadersVisible Then Return
            Dim Band As New Rectangle(0, 0, ClientSize.Width, CaptionPad)
            e.Graphics.FillRectangle(SystemBrushes.Control, Band)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Band.Width - 1, Band.Height - 1)
            TextRenderer.DrawText(e.Graphics, Cap, Font, Band, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

#End Region

    End Class

End Namespace
