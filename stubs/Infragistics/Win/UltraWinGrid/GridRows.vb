' Stand-in for the UltraGrid rows and cells (Infragistics.Win assembly): each row stands for one
' object of the bound list (its ListObject); a bound cell reads and writes that object's property,
' an unbound cell keeps its own value; child bands give a row's child rows.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Class RowsCollection
        Implements IEnumerable
        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mBand As UltraGridBand
        Private ReadOnly mParent As UltraGridRow
        Private mList As IList
        Private mRows As New List(Of UltraGridRow)
        Private mLoaded As Boolean

        Friend Sub New(grid As UltraGrid, band As UltraGridBand, parentRow As UltraGridRow, list As IList)
            mGrid = grid : mBand = band : mParent = parentRow : mList = list
            If TypeOf list Is IBindingList Then
                AddHandler CType(list, IBindingList).ListChanged, AddressOf OnListChanged
                grid.Listeners.Add(Me)
            End If
        End Sub
        Friend Sub Detach()
            If TypeOf mList Is IBindingList Then RemoveHandler CType(mList, IBindingList).ListChanged, AddressOf OnListChanged
        End Sub
        Friend ReadOnly Property Grid As UltraGrid
            Get
                Return mGrid
            End Get
        End Property
        Friend ReadOnly Property List As IList
            Get
                Return mList
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mBand
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return mParent
            End Get
        End Property
        Private Sub EnsureLoaded()
            If Not mLoaded Then Load(True)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                EnsureLoaded()
                Return mRows.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                EnsureLoaded()
                Return mRows(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            EnsureLoaded()
            Return New List(Of UltraGridRow)(mRows).GetEnumerator()
        End Function
        Friend Function IndexOf(row As UltraGridRow) As Integer
            EnsureLoaded()
            Return mRows.IndexOf(row)
        End Function
        Friend Function FindRow(listObject As Object) As UltraGridRow
            For Each r As UltraGridRow In mRows
                If r.ListObject Is listObject Then Return r
            Next
            Return Nothing
        End Function

        ''' <summary>(Re)makes the rows from the list, keeping the row of an object already shown.</summary>
        Friend Sub Load(fireInitialize As Boolean)
            mLoaded = True
            Dim newRows As New List(Of UltraGridRow)
            Dim created As New List(Of UltraGridRow)
            If mList IsNot Nothing Then
                If mBand.Columns.Count = 0 OrElse Not mBand.Columns.Cast(Of UltraGridColumn).Any(Function(c) c.IsBound) Then
                    If mList.Count > 0 Then mBand.BindColumns(UltraGrid.ItemProperties(mList, Nothing), False)
                End If
                For i As Integer = 0 To mList.Count - 1
                    Dim o As Object = mList(i)
                    Dim r As UltraGridRow = FindRow(o)
                    If r Is Nothing Then
                        r = New UltraGridRow(Me, o)
                        created.Add(r)
                    End If
                    newRows.Add(r)
                Next
            End If
            If mBand.SortedColumns.Count > 0 Then
                Dim keys As List(Of UltraGridColumn) = mBand.SortedColumns.ToList()
                newRows = newRows.Select(Function(r, i) New KeyValuePair(Of UltraGridRow, Integer)(r, i)).ToList() _
                    .OrderBy(Function(p) p, New RowComparer(keys)).Select(Function(p) p.Key).ToList()
            End If
            mRows = newRows
            If fireInitialize Then
                For Each r As UltraGridRow In created
                    mGrid.FireInitializeRow(r, False)
                Next
            End If
        End Sub

        Private Class RowComparer
            Implements IComparer(Of KeyValuePair(Of UltraGridRow, Integer))
            Private ReadOnly mKeys As List(Of UltraGridColumn)
            Public Sub New(keys As List(Of UltraGridColumn))
                mKeys = keys
            End Sub
            Public Function Compare(x As KeyValuePair(Of UltraGridRow, Integer), y As KeyValuePair(Of UltraGridRow, Integer)) As Integer Implements IComparer(Of KeyValuePair(Of UltraGridRow, Integer)).Compare
                For Each c As UltraGridColumn In mKeys
                    Dim a As Object = x.Key.Cells(c).Value, b As Object = y.Key.Cells(c).Value
                    Dim n As Integer
                    If IsNothingOrNull(a) OrElse IsNothingOrNull(b) Then
                        n = If(IsNothingOrNull(a), 0, 1) - If(IsNothingOrNull(b), 0, 1)
                    Else
                        Try
                            n = Comparer.Default.Compare(a, b)
                        Catch
                            n = String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
                        End Try
                    End If
                    If c.SortIndicator = SortIndicator.Descending Then n = -n
                    If n <> 0 Then Return n
                Next
                Return x.Value.CompareTo(y.Value)
            End Function
            Private Shared Function IsNothingOrNull(o As Object) As Boolean
                Return o Is Nothing OrElse IsDBNull(o)
            End Function
        End Class

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If Not mLoaded Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < mList.Count Then
                Dim r As UltraGridRow = FindRow(mList(e.NewIndex))
                If r IsNot Nothing Then
                    If Not r.InInitializeRowEvent Then mGrid.FireInitializeRow(r, True)
                    mGrid.RefreshRowDisplay(r)
                    Return
                End If
            End If
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged OrElse
               e.ListChangedType = ListChangedType.PropertyDescriptorDeleted Then Return
            If mGrid.AddingNew Then
                Load(False)
                Return
            End If
            Dim wasEmpty As Boolean = mRows.Count = 0
            Load(True)
            ' The first object added to an empty top list becomes the active row (the list's current position).
            If wasEmpty AndAlso mParent Is Nothing AndAlso e.ListChangedType = ListChangedType.ItemAdded Then mGrid.ActivateFirst()
            ' A reload that drops the active row's object (a refill, a delete) leaves no row active.
            If mGrid.ActiveRow IsNot Nothing AndAlso mGrid.ActiveRow.ParentCollection Is Me AndAlso Not mRows.Contains(mGrid.ActiveRow) Then mGrid.ActiveRow = Nothing
            mGrid.InvalidateView()
        End Sub

        ''' <summary>Re-reads the rows (ReloadData), fires InitializeRow again, or just redraws them.</summary>
        Public Sub Refresh(action As RefreshRow, Optional recursive As Boolean = False)
            Select Case action
                Case RefreshRow.ReloadData
                    Load(True)
                Case RefreshRow.FireInitializeRow
                    EnsureLoaded()
                    For Each r As UltraGridRow In mRows
                        mGrid.FireInitializeRow(r, True)
                    Next
            End Select
            If recursive Then
                For Each r As UltraGridRow In mRows
                    If r.HasChildBandsLoaded Then
                        For Each cb As UltraGridChildBand In r.ChildBands
                            cb.Rows.Refresh(action, True)
                        Next
                    End If
                Next
            End If
            mGrid.InvalidateView()
        End Sub
        Public Sub Refresh(action As RefreshRow)
            Refresh(action, False)
        End Sub

        Public Sub ExpandAll(recursive As Boolean)
            For Each r As UltraGridRow In Me
                If recursive Then r.ExpandAll() Else r.Expanded = True
            Next
        End Sub
        Public Sub CollapseAll(recursive As Boolean)
            For Each r As UltraGridRow In Me
                If recursive Then r.CollapseAll() Else r.Expanded = False
            Next
        End Sub
    End Class

    Public Class UltraGridChildBand
        Private ReadOnly mRow As UltraGridRow
        Private ReadOnly mBand As UltraGridBand
        Private mRows As RowsCollection
        Friend Sub New(row As UltraGridRow, band As UltraGridBand)
            mRow = row : mBand = band
        End Sub
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mBand
            End Get
        End Property
        Public ReadOnly Property Key As String
            Get
                Return mBand.Key
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
        Public ReadOnly Property Rows As RowsCollection
            Get
                If mRows Is Nothing Then
                    Dim l As Object = Nothing
                    Try
                        If mBand.Accessor IsNot Nothing Then l = mBand.Accessor.GetValue(mRow.ListObject)
                    Catch
                    End Try
                    If TypeOf l Is IListSource Then l = CType(l, IListSource).GetList()
                    mRows = New RowsCollection(mRow.Grid, mBand, mRow, TryCast(l, IList))
                End If
                Return mRows
            End Get
        End Property
    End Class

    Public Class ChildBandsCollection
        Implements IEnumerable
        Private ReadOnly mList As New List(Of UltraGridChildBand)
        Friend Sub New(row As UltraGridRow)
            Dim layout As UltraGridLayout = row.Band.Layout
            If layout Is Nothing Then Return
            For Each b As UltraGridBand In layout.Bands
                If b.Index > 0 AndAlso b.ParentBand Is row.Band AndAlso b.Accessor IsNot Nothing Then mList.Add(New UltraGridChildBand(row, b))
            Next
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridChildBand
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridChildBand
            Get
                Return mList.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>One row: one object of the bound list.</summary>
    Public Class UltraGridRow
        Implements Infragistics.Shared.ISelectableItem
        Private ReadOnly mRows As RowsCollection
        Private ReadOnly mObj As Object
        Private mCells As CellsCollection
        Private mChildBands As ChildBandsCollection
        Private mExpanded As Boolean
        Private mAppearance As Appearance
        Friend mInInit As Boolean
        Friend ViewRow As DataGridViewRow

        Friend Sub New(rows As RowsCollection, listObject As Object)
            mRows = rows : mObj = listObject
        End Sub
        Friend ReadOnly Property Grid As UltraGrid
            Get
                Return mRows.Grid
            End Get
        End Property
        Public ReadOnly Property ListObject As Object
            Get
                Return mObj
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mRows.Band
            End Get
        End Property
        Public ReadOnly Property ParentCollection As RowsCollection
            Get
                Return mRows
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return mRows.ParentRow
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return mRows.IndexOf(Me)
            End Get
        End Property
        Public ReadOnly Property ListIndex As Integer
            Get
                Return If(mRows.List Is Nothing, -1, mRows.List.IndexOf(mObj))
            End Get
        End Property
        Public ReadOnly Property Cells As CellsCollection
            Get
                If mCells Is Nothing Then mCells = New CellsCollection(Me)
                Return mCells
            End Get
        End Property
        Public ReadOnly Property ChildBands As ChildBandsCollection
            Get
                If mChildBands Is Nothing Then mChildBands = New ChildBandsCollection(Me)
                Return mChildBands
            End Get
        End Property
        Friend ReadOnly Property HasChildBandsLoaded As Boolean
            Get
                Return mChildBands IsNot Nothing
            End Get
        End Property
        Public ReadOnly Property InInitializeRowEvent As Boolean
            Get
                Return mInInit
            End Get
        End Property
        ''' <summary>True while a bound cell holds an edit not yet ended on the list object.</summary>
        Public Property DataChanged As Boolean
        Public Property Hidden As Boolean
        Public Property Selected As Boolean
        Public ReadOnly Property IsSelected As Boolean Implements Infragistics.Shared.ISelectableItem.IsSelected
            Get
                Return Selected
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then
                    mAppearance = New Appearance
                    AddHandler mAppearance.Changed, Sub(s, e) Grid.RefreshRowDisplay(Me)
                End If
                Return mAppearance
            End Get
            Set(value As Appearance)
                mAppearance = value
                Grid.RefreshRowDisplay(Me)
            End Set
        End Property
        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return mAppearance
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                If mExpanded = value Then Return
                mExpanded = value
                Grid.InvalidateView()
            End Set
        End Property

        ''' <summary>True when a child band of this row holds rows.</summary>
        Public Function HasChild(Optional band As UltraGridBand = Nothing) As Boolean
            For Each cb As UltraGridChildBand In ChildBands
                If band IsNot Nothing AndAlso cb.Band IsNot band Then Continue For
                If cb.Rows.Count > 0 Then Return True
            Next
            Return False
        End Function
        Public Sub ExpandAll()
            Expanded = True
            For Each cb As UltraGridChildBand In ChildBands
                For Each r As UltraGridRow In cb.Rows
                    r.ExpandAll()
                Next
            Next
        End Sub
        Public Sub CollapseAll()
            Expanded = False
            For Each cb As UltraGridChildBand In ChildBands
                For Each r As UltraGridRow In cb.Rows
                    r.CollapseAll()
                Next
            Next
        End Sub

        ''' <summary>Commits the row: the cell being edited, then the pending edit of its object.</summary>
        Public Function Update() As Boolean
            Grid.CommitEditorOf(Me)
            Return Grid.UpdateRow(Me)
        End Function
        Public Sub CancelUpdate()
            If TypeOf mObj Is IEditableObject Then CType(mObj, IEditableObject).CancelEdit()
            DataChanged = False
            Grid.RefreshRowDisplay(Me)
        End Sub
        Public Sub Refresh(Optional action As RefreshRow = RefreshRow.RefreshDisplay)
            If action = RefreshRow.FireInitializeRow Then Grid.FireInitializeRow(Me, True)
            Grid.RefreshRowDisplay(Me)
        End Sub
        Public Sub Activate()
            Grid.ActiveRow = Me
        End Sub
        ''' <summary>
        ''' In this stub the row is removed at once: a DataRowView row is deleted from its table,
        ''' and any other object is taken out of the bound list. The result is always True. In
        ''' Infragistics, Delete() first asks the user to confirm and fires the grid's delete
        ''' events. It returns False when the deletion is cancelled.
        ''' </summary>
        Public Function Delete() As Boolean
            If TypeOf mObj Is DataRowView Then
                CType(mObj, DataRowView).Delete()
            ElseIf mRows.List IsNot Nothing Then
                mRows.List.Remove(mObj)
            End If
            Return True
        End Function
    End Class

    Public Class CellsCollection
        Implements IEnumerable
        Private ReadOnly mRow As UltraGridRow
        Private ReadOnly mCells As New Dictionary(Of UltraGridColumn, UltraGridCell)
        Friend Sub New(row As UltraGridRow)
            mRow = row
        End Sub
        Default Public ReadOnly Property Item(column As UltraGridColumn) As UltraGridCell
            Get
                Dim c As UltraGridCell = Nothing
                If Not mCells.TryGetValue(column, c) Then
                    c = New UltraGridCell(mRow, column)
                    mCells(column) = c
                End If
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return Item(mRow.Band.Columns(key))
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return Item(mRow.Band.Columns(index))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mRow.Band.Columns.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return mRow.Band.Columns.Exists(key)
        End Function
        Friend Function IfCreated(column As UltraGridColumn) As UltraGridCell
            Dim c As UltraGridCell = Nothing
            mCells.TryGetValue(column, c)
            Return c
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim l As New List(Of UltraGridCell)
            For Each col As UltraGridColumn In mRow.Band.Columns
                l.Add(Item(col))
            Next
            Return l.GetEnumerator()
        End Function
    End Class

    ''' <summary>One cell: a bound cell reads and writes its object's property, an unbound one keeps its value.</summary>
    Public Class UltraGridCell
        Implements Infragistics.Shared.ISelectableItem
        Private ReadOnly mRow As UltraGridRow
        Private ReadOnly mColumn As UltraGridColumn
        Private mValue As Object
        Private mAppearance As Appearance
        Private mStyle As ColumnStyle
        Private mValueList As Object
        Private mActivation As Activation
        Private mButtonAppearance As Appearance

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            mRow = row : mColumn = column
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return mColumn
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mRow.Band
            End Get
        End Property
        Public Property Selected As Boolean
        Public ReadOnly Property IsSelected As Boolean Implements Infragistics.Shared.ISelectableItem.IsSelected
            Get
                Return Selected
            End Get
        End Property

        Public Property Value As Object
            Get
                If mColumn.Prop IsNot Nothing Then
                    Try
                        Return mColumn.Prop.GetValue(mRow.ListObject)
                    Catch
                        Return Nothing
                    End Try
                End If
                Return mValue
            End Get
            Set(value As Object)
                mRow.Grid.SetCellValue(Me, value, False)
            End Set
        End Property
        ''' <summary>Writes the value to the object (bound) or keeps it (unbound), converted to the column's type.</summary>
        Friend Sub Store(value As Object)
            If mColumn.Prop Is Nothing Then
                mValue = value
                Return
            End If
            Dim p As PropertyDescriptor = mColumn.Prop
            Dim t As Type = If(System.Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            Dim v As Object = value
            If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "" AndAlso t IsNot GetType(String)) Then
                v = If(TypeOf mRow.ListObject Is DataRowView, DBNull.Value, Nothing)
            ElseIf t IsNot GetType(Object) AndAlso Not t.IsInstanceOfType(v) Then
                v = UltraGrid.ConvertTo(v, t)
            End If
            If TypeOf mRow.ListObject Is IEditableObject AndAlso Not mRow.DataChanged Then CType(mRow.ListObject, IEditableObject).BeginEdit()
            p.SetValue(mRow.ListObject, v)
            mRow.DataChanged = True
        End Sub
        ''' <summary>
        ''' In this stub this returns the current Value, so after an edit it gives the new value. In
        ''' Infragistics, OriginalValue keeps the value the cell had before the edit began.
        ''' </summary>
        Public ReadOnly Property OriginalValue As Object
            Get
                Return Value
            End Get
        End Property
        Public ReadOnly Property DataChanged As Boolean
            Get
                Return mRow.DataChanged
            End Get
        End Property

        ''' <summary>The text shown; while the cell is edited, the text being typed.</summary>
        Public ReadOnly Property Text As String
            Get
                Dim edited As Object = Nothing
                If mRow.Grid.TryGetEditText(Me, edited) Then Return Convert.ToString(edited)
                Return DisplayText
            End Get
        End Property
        Friend ReadOnly Property DisplayText As String
            Get
                Dim v As Object = Value
                Dim vl As ValueList = TryCast(EffectiveValueList, ValueList)
                If vl IsNot Nothing Then Return vl.GetText(v)
                Return UltraGrid.FormatValue(v, mColumn.Format)
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                If mAppearance Is Nothing Then
                    mAppearance = New Appearance
                    AddHandler mAppearance.Changed, Sub(s, e) mRow.Grid.RefreshCellDisplay(Me, False)
                End If
                Return mAppearance
            End Get
            Set(value As Appearance)
                mAppearance = value
                mRow.Grid.RefreshCellDisplay(Me, False)
            End Set
        End Property
        Friend ReadOnly Property AppearanceIfSet As Appearance
            Get
                Return mAppearance
            End Get
        End Property
        Public Property Style As ColumnStyle
            Get
                Return mStyle
            End Get
            Set(value As ColumnStyle)
                If mStyle = value Then Return
                mStyle = value
                mRow.Grid.RefreshCellDisplay(Me, True)
            End Set
        End Property
        Public Property ValueList As Object
            Get
                Return mValueList
            End Get
            Set(value As Object)
                mValueList = value
                mRow.Grid.RefreshCellDisplay(Me, True)
            End Set
        End Property
        Public Property Activation As Activation
            Get
                Return mActivation
            End Get
            Set(value As Activation)
                mActivation = value
                mRow.Grid.RefreshCellDisplay(Me, False)
            End Set
        End Property
        Friend ReadOnly Property EffectiveStyle As ColumnStyle
            Get
                Return If(mStyle <> ColumnStyle.Default, mStyle, mColumn.Style)
            End Get
        End Property
        Friend ReadOnly Property EffectiveValueList As Object
            Get
                Return If(mValueList, mColumn.ValueList)
            End Get
        End Property

        Public Sub Activate()
            mRow.Grid.ActiveCell = Me
        End Sub
        Public Sub Refresh()
            mRow.Grid.RefreshCellDisplay(Me, False)
        End Sub
        ''' <summary>Drops the edit being typed in this cell.</summary>
        Public Sub CancelUpdate()
            mRow.Grid.CancelEditOf(Me)
        End Sub
    End Class

End Namespace
