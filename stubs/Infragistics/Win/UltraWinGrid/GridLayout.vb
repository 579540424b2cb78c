' Stand-in for the UltraGrid layout (Infragistics.Win assembly): DisplayLayout, its bands and their
' columns, and the override settings. Layout changes ask the grid to redraw its rows.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>Settings a layout or band passes down (appearances are stored; the grid paints with them).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UltraGridOverride
        Friend Owner As Action
        Private mApps As New Dictionary(Of String, Appearance)
        Private Function App(name As String) As Appearance
            Dim a As Appearance = Nothing
            If Not mApps.TryGetValue(name, a) Then
                a = New Appearance
                AddHandler a.Changed, Sub(s, e) Changed()
                mApps(name) = a
            End If
            Return a
        End Function
        Private Sub SetApp(name As String, a As Appearance)
            mApps(name) = a
            If a IsNot Nothing Then AddHandler a.Changed, Sub(s, e) Changed()
            Changed()
        End Sub
        Friend Function HasApp(name As String) As Appearance
            Dim a As Appearance = Nothing
            mApps.TryGetValue(name, a)
            Return a
        End Function
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invoke()
        End Sub

        Public Property ActiveCellAppearance As Appearance
            Get
                Return App("ActiveCell")
            End Get
            Set(value As Appearance)
                SetApp("ActiveCell", value)
            End Set
        End Property
        Public Property ActiveRowAppearance As Appearance
            Get
                Return App("ActiveRow")
            End Get
            Set(value As Appearance)
                SetApp("ActiveRow", value)
            End Set
        End Property
        Public Property CardAreaAppearance As Appearance
            Get
                Return App("CardArea")
            End Get
            Set(value As Appearance)
                SetApp("CardArea", value)
            End Set
        End Property
        Public Property CellAppearance As Appearance
            Get
                Return App("Cell")
            End Get
            Set(value As Appearance)
                SetApp("Cell", value)
            End Set
        End Property
        Public Property GroupByRowAppearance As Appearance
            Get
                Return App("GroupByRow")
            End Get
            Set(value As Appearance)
                SetApp("GroupByRow", value)
            End Set
        End Property
        Public Property HeaderAppearance As Appearance
            Get
                Return App("Header")
            End Get
            Set(value As Appearance)
                SetApp("Header", value)
            End Set
        End Property
        Public Property RowAppearance As Appearance
            Get
                Return App("Row")
            End Get
            Set(value As Appearance)
                SetApp("Row", value)
            End Set
        End Property
        Public Property RowSelectorAppearance As Appearance
            Get
                Return App("RowSelector")
            End Get
            Set(value As Appearance)
                SetApp("RowSelector", value)
            End Set
        End Property
        Public Property RowSelectorHeaderAppearance As Appearance
            Get
                Return App("RowSelectorHeader")
            End Get
            Set(value As Appearance)
                SetApp("RowSelectorHeader", value)
            End Set
        End Property
        Public Property TemplateAddRowAppearance As Appearance
            Get
                Return App("TemplateAddRow")
            End Get
            Set(value As Appearance)
                SetApp("TemplateAddRow", value)
            End Set
        End Property

        Private mAllowAddNew As AllowAddNew
        Public Property AllowAddNew As AllowAddNew
            Get
                Return mAllowAddNew
            End Get
            Set(value As AllowAddNew)
                mAllowAddNew = value : Changed()
            End Set
        End Property
        Private mAllowUpdate As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
            Get
                Return mAllowUpdate
            End Get
            Set(value As DefaultableBoolean)
                mAllowUpdate = value : Changed()
            End Set
        End Property
        Public Property AllowDelete As DefaultableBoolean
        Private mRowSelectors As DefaultableBoolean
        Public Property RowSelectors As DefaultableBoolean
            Get
                Return mRowSelectors
            End Get
            Set(value As DefaultableBoolean)
                mRowSelectors = value : Changed()
            End Set
        End Property
        Private mCellClickAction As CellClickAction
        Public Property CellClickAction As CellClickAction
            Get
                Return mCellClickAction
            End Get
            Set(value As CellClickAction)
                mCellClickAction = value : Changed()
            End Set
        End Property
        Public Property AllowColSizing As AllowColSizing
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellPadding As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property SelectTypeRow As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeCell As SelectType
        Public Property ShowExpansionIndicator As ShowExpansionIndicator
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class GroupByBox
        Public Property Appearance As Appearance = New Appearance
        Public Property BandLabelAppearance As Appearance = New Appearance
        Public Property PromptAppearance As Appearance = New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
        Public Property Prompt As String
    End Class

    ''' <summary>A column scroll region (one region is all the grid shows).</summary>
    Public Class ColScrollRegion
        Public Sub New(position As Integer)
            Me.Position = position
        End Sub
        Public Property Position As Integer
    End Class
    Public Class ColScrollRegionsCollection
        Inherits CollectionBase
        Public Function Add(region As ColScrollRegion) As Integer
            Return List.Add(region)
        End Function
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class CardSettings
        Public Property AutoFit As Boolean
    End Class
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class RowLayoutColumnInfo
        Public Property PreferredCellSize As Size
    End Class

    ''' <summary>The designer's bands, handed to the layout before any data is bound.</summary>
    Public Class BandsSerializer
        Private ReadOnly mLayout As UltraGridLayout
        Friend Sub New(layout As UltraGridLayout)
            mLayout = layout
        End Sub
        Public Sub Add(band As UltraGridBand)
            mLayout.Bands.AddBand(band)
        End Sub
    End Class

    ''' <summary>The grid's whole layout (DisplayLayout).</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UltraGridLayout
        Private ReadOnly mGrid As UltraGrid
        Private ReadOnly mBands As BandsCollection
        Private ReadOnly mOverride As New UltraGridOverride
        Private mAppearance As New Appearance
        Private ReadOnly mGroupByBox As New GroupByBox
        Private ReadOnly mSerializer As BandsSerializer
        Private mUIElement As UltraGridUIElement

        Friend Sub New(grid As UltraGrid)
            mGrid = grid
            mBands = New BandsCollection(Me)
            mSerializer = New BandsSerializer(Me)
            mOverride.Owner = AddressOf Changed
            AddHandler mAppearance.Changed, Sub(s, e) Changed()
        End Sub
        Friend Sub Changed()
            If mGrid IsNot Nothing Then mGrid.InvalidateView()
        End Sub
        Public ReadOnly Property Grid As UltraGrid
            Get
                Return mGrid
            End Get
        End Property
        Public ReadOnly Property Bands As BandsCollection
            Get
                Return mBands
            End Get
        End Property
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public ReadOnly Property BandsSerializer As BandsSerializer
            Get
                Return mSerializer
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return mOverride
            End Get
        End Property
        Public Property Appearance As Appearance
            Get
                Return mAppearance
            End Get
            Set(value As Appearance)
                mAppearance = If(value, New Appearance)
                AddHandler mAppearance.Changed, Sub(s, e) Changed()
                Changed()
            End Set
        End Property
        Public ReadOnly Property GroupByBox As GroupByBox
            Get
                Return mGroupByBox
            End Get
        End Property
        Public ReadOnly Property ColScrollRegions As New ColScrollRegionsCollection
        Public Property CaptionAppearance As Appearance = New Appearance
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return mGrid.Rows
            End Get
        End Property
        Public ReadOnly Property UIElement As UltraGridUIElement
            Get
                If mUIElement Is Nothing Then mUIElement = New UltraGridUIElement(mGrid)
                Return mUIElement
            End Get
        End Property
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ScrollStyle As ScrollStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property MaxRowScrollRegions As Integer
        Public Property MaxColScrollRegions As Integer
        Public Property CaptionVisible As DefaultableBoolean
        Public Property ViewStyleBand As ViewStyleBand
        Public Property ViewStyle As ViewStyle = ViewStyle.MultiBand
        Public Property MaxBandDepth As Integer = 100
        Private mAutoFit As AutoFitStyle
        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return mAutoFit
            End Get
            Set(value As AutoFitStyle)
                mAutoFit = value : Changed()
            End Set
        End Property
    End Class

    Public Class BandsCollection
        Implements IEnumerable
        Private ReadOnly mLayout As UltraGridLayout
        Private ReadOnly mList As New List(Of UltraGridBand)
        Friend Sub New(layout As UltraGridLayout)
            mLayout = layout
        End Sub
        ''' <summary>Adds a band; a top band (parent -1) takes the place of the one made before any was given.</summary>
        Friend Sub AddBand(band As UltraGridBand)
            band.mLayout = mLayout
            If band.mParentIndex < 0 AndAlso mList.Count > 0 Then
                band.mIndex = 0
                mList(0) = band
                Return
            End If
            band.mIndex = mList.Count
            mList.Add(band)
        End Sub
        ''' <summary>The band at the index, made (empty) when the grid has none there yet.</summary>
        Friend Function Ensure(index As Integer) As UltraGridBand
            While mList.Count <= index
                AddBand(New UltraGridBand("Band " & mList.Count.ToString(), mList.Count - 1))
            End While
            Return mList(index)
        End Function
        Friend Sub TrimTo(count As Integer)
            If count < 1 Then count = 1
            While mList.Count > count
                mList.RemoveAt(mList.Count - 1)
            End While
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                If index = 0 Then Return Ensure(0)
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridBand
            Get
                For Each b As UltraGridBand In mList
                    If String.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase) Then Return b
                Next
                Return Nothing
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

    ''' <summary>One level of the grid's rows and its columns.</summary>
    Public Class UltraGridBand
        Friend mLayout As UltraGridLayout
        Friend mIndex As Integer
        Private ReadOnly mKey As String
        Friend mParentIndex As Integer
        Private ReadOnly mColumns As ColumnsCollection
        Private ReadOnly mOverride As New UltraGridOverride
        ''' <summary>The property of a parent row's object that gives this band's rows.</summary>
        Friend Accessor As PropertyDescriptor
        ''' <summary>The columns the band's rows are sorted by, in order.</summary>
        Friend ReadOnly SortedColumns As New List(Of UltraGridColumn)

        Public Sub New(key As String, parentIndex As Integer)
            mKey = key
            mParentIndex = parentIndex
            mColumns = New ColumnsCollection(Me)
            mOverride.Owner = AddressOf Changed
        End Sub
        Friend Sub Changed()
            If mLayout IsNot Nothing Then mLayout.Changed()
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return If(Accessor IsNot Nothing, Accessor.Name, mKey)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return mIndex
            End Get
        End Property
        Public ReadOnly Property Layout As UltraGridLayout
            Get
                Return mLayout
            End Get
        End Property
        Public ReadOnly Property ParentBand As UltraGridBand
            Get
                If mLayout Is Nothing OrElse mIndex = 0 Then Return Nothing
                Return mLayout.Bands(If(mParentIndex >= 0, mParentIndex, mIndex - 1))
            End Get
        End Property
        ''' <summary>How deep the band sits (0 for the top band).</summary>
        Friend ReadOnly Property HierarchicalLevel As Integer
            Get
                Dim n As Integer = 0
                Dim b As UltraGridBand = ParentBand
                While b IsNot Nothing
                    n += 1 : b = b.ParentBand
                End While
                Return n
            End Get
        End Property
        ''' <summary>
        ''' LevelCount is fixed at 1 and has no setter here, unlike the library, where a band can be
        ''' set to lay out each row over several levels.
        ''' </summary>
        Public ReadOnly Property LevelCount As Integer
            Get
                Return 1
            End Get
        End Property
        Public ReadOnly Property Columns As ColumnsCollection
            Get
                Return mColumns
            End Get
        End Property
        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return mOverride
            End Get
        End Property
        Private mHeaderVisible As Boolean
        Public Property HeaderVisible As Boolean
            Get
                Return mHeaderVisible
            End Get
            Set(value As Boolean)
                mHeaderVisible = value : Changed()
            End Set
        End Property
        Private mColHeadersVisible As Boolean = True
        Public Property ColHeadersVisible As Boolean
            Get
                Return mColHeadersVisible
            End Get
            Set(value As Boolean)
                mColHeadersVisible = value : Changed()
            End Set
        End Property
        Public Property GroupHeadersVisible As Boolean = True
        Private mHidden As Boolean
        Public Property Hidden As Boolean
            Get
                Return mHidden
            End Get
            Set(value As Boolean)
                mHidden = value : Changed()
            End Set
        End Property
        Public Property Indentation As Integer = -1
        Public Property Expandable As Boolean = True
        Public Property RowLayoutStyle As RowLayoutStyle
        Public ReadOnly Property CardSettings As New CardSettings

        ''' <summary>Drops the band's columns and settings (the next binding makes the bound columns again).</summary>
        Public Sub Reset()
            mColumns.Clear()
            mHeaderVisible = False
            mColHeadersVisible = True
            mHidden = False
            Changed()
        End Sub

        ''' <summary>The shown columns in their order (by VisiblePosition).</summary>
        Friend Function VisibleColumns() As List(Of UltraGridColumn)
            Dim l As New List(Of UltraGridColumn)
            For Each c As UltraGridColumn In mColumns
                If Not c.Hidden Then l.Add(c)
            Next
            Return l.OrderBy(Function(c) c.Header.VisiblePosition).ThenBy(Function(c) c.Index).ToList()
        End Function

        ''' <summary>Takes the bound properties of this band's objects as columns (unbound columns stay).</summary>
        Friend Sub BindColumns(props As PropertyDescriptorCollection, hideNew As Boolean)
            For Each c As UltraGridColumn In mColumns
                c.Prop = Nothing
            Next
            If props Is Nothing Then Return
            For Each p As PropertyDescriptor In props
                If UltraGrid.IsListProperty(p) Then Continue For
                Dim c As UltraGridColumn = mColumns.Find(p.Name)
                If c Is Nothing Then
                    c = New UltraGridColumn(p.Name)
                    If hideNew Then c.Hidden = True
                    mColumns.Add(c)
                End If
                c.Prop = p
            Next
        End Sub
    End Class

    Public Class ColumnsCollection
        Implements IEnumerable
        Private ReadOnly mBand As UltraGridBand
        Private ReadOnly mList As New List(Of UltraGridColumn)
        Friend Sub New(band As UltraGridBand)
            mBand = band
        End Sub
        Friend Function Find(key As String) As UltraGridColumn
            For Each c As UltraGridColumn In mList
                If String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function
        Friend Sub Clear()
            mList.Clear()
            mBand.SortedColumns.Clear()
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraGridColumn
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim c As UltraGridColumn = Find(key)
                If c Is Nothing Then Throw New ArgumentException("Key not found: " & key, "key")
                Return c
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public Function IndexOf(key As String) As Integer
            Return mList.IndexOf(Find(key))
        End Function
        Public Function Add(column As UltraGridColumn) As UltraGridColumn
            column.mBand = mBand
            column.mIndex = mList.Count
            If column.Sorted AndAlso Not mBand.SortedColumns.Contains(column) Then mBand.SortedColumns.Add(column)
            If column.Header.VisiblePosition < 0 Then column.Header.VisiblePosition = mList.Count
            mList.Add(column)
            mBand.Changed()
            Return column
        End Function
        ''' <summary>Adds an unbound column.</summary>
        Public Function Add(key As String) As UltraGridColumn
            Return Add(New UltraGridColumn(key))
        End Function
        Public Function Add(key As String, caption As String) As UltraGridColumn
            Dim c As UltraGridColumn = Add(New UltraGridColumn(key))
            c.Header.Caption = caption
            Return c
        End Function
        Public Sub AddRange(columns() As Object)
            For Each c As Object In columns
                Dim col As UltraGridColumn = CType(c, UltraGridColumn)
                If Find(col.Key) Is Nothing Then Add(col)
            Next
        End Sub
        Public Sub Remove(key As String)
            Dim c As UltraGridColumn = Find(key)
            If c IsNot Nothing Then mList.Remove(c)
            For i As Integer = 0 To mList.Count - 1
                mList(i).mIndex = i
            Next
            mBand.Changed()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>A column's header (caption and position).</summary>
    Public Class ColumnHeader
        Private ReadOnly mColumn As UltraGridColumn
        Private mCaption As String
        Private mPos As Integer = -1
        Friend Sub New(column As UltraGridColumn)
            mColumn = column
        End Sub
        Public ReadOnly Property Column As UltraGridColumn
            Get
                Return mColumn
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mColumn.Band
            End Get
        End Property
        Public Property Caption As String
            Get
                Return If(mCaption, mColumn.Key)
            End Get
            Set(value As String)
                mCaption = value : mColumn.Changed()
            End Set
        End Property
        Public Property VisiblePosition As Integer
            Get
                Return mPos
            End Get
            Set(value As Integer)
                mPos = value : mColumn.Changed()
            End Set
        End Property
        Public Property Appearance As Appearance = New Appearance
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>One column of a band: bound to a property of the band's objects, or unbound.</summary>
    Public Class UltraGridColumn
        Friend mBand As UltraGridBand
        Friend mIndex As Integer
        Private ReadOnly mKey As String
        Private ReadOnly mHeader As ColumnHeader
        Friend Prop As PropertyDescriptor
        Private mEditor As EmbeddableEditorBase

        Public Sub New(key As String)
            mKey = key
            mHeader = New ColumnHeader(Me)
        End Sub
        Public Sub New(key As String, index As Integer)
            Me.New(key)
        End Sub
        ''' <summary>
        ''' Of these arguments only key and sortIndicator are kept; index, valueList, sortIndex and
        ''' descending are ignored, so a value list or sort order passed here is lost, while the
        ''' library applies them to the new column.
        ''' </summary>
        Public Sub New(key As String, index As Integer, valueList As Object, sortIndex As Integer, sortIndicator As SortIndicator, descending As Boolean)
            Me.New(key)
            mSortIndicator = sortIndicator
        End Sub
        Friend ReadOnly Property Sorted As Boolean
            Get
                Return mSortIndicator = SortIndicator.Ascending OrElse mSortIndicator = SortIndicator.Descending
            End Get
        End Property
        Friend Sub Changed()
            If mBand IsNot Nothing Then mBand.Changed()
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return mKey
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return mIndex
            End Get
        End Property
        Public ReadOnly Property Band As UltraGridBand
            Get
                Return mBand
            End Get
        End Property
        Public ReadOnly Property Header As ColumnHeader
            Get
                Return mHeader
            End Get
        End Property
        Public ReadOnly Property IsBound As Boolean
            Get
                Return Prop IsNot Nothing
            End Get
        End Property
        Private mHidden As Boolean
        Public Property Hidden As Boolean
            Get
                Return mHidden
            End Get
            Set(value As Boolean)
                mHidden = value : Changed()
            End Set
        End Property
        Private mWidth As Integer = 100
        Public Property Width As Integer
            Get
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value : Changed()
            End Set
        End Property
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Private mDataType As Type
        Public Property DataType As Type
            Get
                If mDataType IsNot Nothing Then Return mDataType
                If Prop IsNot Nothing Then Return If(System.Nullable.GetUnderlyingType(Prop.PropertyType), Prop.PropertyType)
                Return GetType(String)
            End Get
            Set(value As Type)
                mDataType = value : Changed()
            End Set
        End Property
        Private mStyle As ColumnStyle
        Public Property Style As ColumnStyle
            Get
                Return mStyle
            End Get
            Set(value As ColumnStyle)
                mStyle = value : Changed()
            End Set
        End Property
        Private mValueList As Object
        Public Property ValueList As Object
            Get
                Return mValueList
            End Get
            Set(value As Object)
                mValueList = value : Changed()
            End Set
        End Property
        Private mActivation As Activation
        Public Property CellActivation As Activation
            Get
                Return mActivation
            End Get
            Set(value As Activation)
                mActivation = value : Changed()
            End Set
        End Property
        Private mClick As CellClickAction
        Public Property CellClickAction As CellClickAction
            Get
                Return mClick
            End Get
            Set(value As CellClickAction)
                mClick = value : Changed()
            End Set
        End Property
        Private mFormat As String
        Public Property Format As String
            Get
                Return mFormat
            End Get
            Set(value As String)
                mFormat = value : Changed()
            End Set
        End Property
        Public Property CellAppearance As Appearance = New Appearance
        Public Property CellButtonAppearance As Appearance = New Appearance
        Public Property ButtonDisplayStyle As ButtonDisplayStyle
        Public Property MaskInput As String
        Public Property PromptChar As Char = "_"c
        Public Property MinValue As Object
        Public Property MaxValue As Object
        Public Property Nullable As Nullable
        Public Property MaxLength As Integer
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        ''' <summary>A calculation formula (no calc manager is on the forms, so it is only kept).</summary>
        Public Property Formula As String
        Private mSortIndicator As SortIndicator
        Public Property SortIndicator As SortIndicator
            Get
                Return mSortIndicator
            End Get
            Set(value As SortIndicator)
                mSortIndicator = value
                If mBand IsNot Nothing Then
                    mBand.SortedColumns.Remove(Me)
                    If value = SortIndicator.Ascending OrElse value = SortIndicator.Descending Then mBand.SortedColumns.Add(Me)
                End If
                Changed()
            End Set
        End Property
        ''' <summary>The editor the column's cells edit with (its spin step is kept).</summary>
        Public ReadOnly Property Editor As EmbeddableEditorBase
            Get
                ' Every column gets an EditorWithMask on first read, whatever its Style or
                ' DataType, while the library chooses the editor to suit the column's style and
                ' data type.
                If mEditor Is Nothing Then mEditor = New EditorWithMask
                Return mEditor
            End Get
        End Property
    End Class

End Namespace
