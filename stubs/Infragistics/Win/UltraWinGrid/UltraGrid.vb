' Stand-in for Infragistics.Win.UltraWinGrid.UltraGrid (Infragistics.Win assembly), built on the
' WinForms DataGridView: the bound list's rows (and, under an expanded row, its child band's rows
' with their own header line) are shown one DataGridView row each; edits go back to the list
' objects and raise the grid's cell and row events.
Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Shows bound list objects through a WinForms DataGridView, where UltraGrid draws its own
    ''' control. Bind turns the data source into an IList and makes a band for each list-valued
    ''' property. RebuildView then lays out DataGridView rows for top rows, expanded child rows,
    ''' child caption lines and add lines, and tags each row with what it shows. The DataGridView
    ''' cell, edit, key and mouse overrides map back from those tags to grid cells and raise the
    ''' grid's events. Rebuilds are queued with BeginInvoke and put off while a cell is edited.
    ''' mBuilding keeps the overrides quiet while the grid moves its own cells.
    ''' </summary>
    Public Class GridEventManager
        ''' <summary>
        ''' This stub offers only the all-events switch, while UltraGrid's GridEventManager can also
        ''' turn single events or event groups on and off.
        ''' </summary>
        Public Property AllEventsEnabled As Boolean = True
    End Class

    ''' <summary>Marks a DataGridView line that shows a child band's column captions.</summary>
    Friend Class HeaderLine
        Public Rows As RowsCollection
        Public Sub New(rows As RowsCollection)
            Me.Rows = rows
        End Sub
    End Class
    ''' <summary>Marks the DataGridView line where a new row is typed.</summary>
    Friend Class AddLine
        Public Rows As RowsCollection
        Public Sub New(rows As RowsCollection)
            Me.Rows = rows
        End Sub
    End Class

    ''' <summary>
    ''' Because this class inherits DataGridView, all of DataGridView's public members, such as
    ''' Columns, CurrentCell and its own events, can be reached on the grid, whereas UltraGrid
    ''' derives from Infragistics' own control base.
    ''' </summary>
    Public Class UltraGrid
        Inherits DataGridView

        Public Event InitializeRow As InitializeRowEventHandler
        Public Event CellChange As CellEventHandler
        Public Event AfterCellUpdate As CellEventHandler
        Public Event ClickCellButton As CellEventHandler
        Public Event BeforeCellActivate As CancelableCellEventHandler
        Public Event BeforeExitEditMode As BeforeExitEditModeEventHandler
        Public Event AfterRowActivate As EventHandler
        Public Event BeforeRowDeactivate As CancelEventHandler
        Public Event BeforeRowUpdate As CancelableRowEventHandler
        Public Event AfterRowUpdate As RowEventHandler
        Public Event DoubleClickRow As DoubleClickRowEventHandler
        Public Event CellDataError As CellDataErrorEventHandler

        Private ReadOnly mLayout As UltraGridLayout
        Private ReadOnly mEvents As New GridEventManager
        Private mDataSource As Object
        Private mDataMember As String = ""
        Private mRows As RowsCollection
        Private mActiveRow As UltraGridRow
        Private mActiveCell As UltraGridCell
        Friend ReadOnly Listeners As New List(Of RowsCollection)
        Private mViewDirty As Boolean = True
        Private mViewPending As Boolean
        Private mBuilding As Boolean
        Private mSettingDisplay As Boolean
        Private mAddingNew As Boolean
        ''' <summary>True while the grid itself adds or commits a row (the list's change notice is then its own).</summary>
        Friend ReadOnly Property AddingNew As Boolean
            Get
                Return mAddingNew
            End Get
        End Property
        Private mEditBox As Control
        Private mSlots As Integer

        Public Sub New()
            mLayout = New UltraGridLayout(Me)
            MyBase.AllowUserToAddRows = False
            MyBase.AllowUserToDeleteRows = False
            MyBase.AutoGenerateColumns = False
            MyBase.MultiSelect = False
            MyBase.RowHeadersWidth = 24
            MyBase.BackgroundColor = SystemColors.Window
            MyBase.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            MyBase.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ' Made now so it follows the mouse from the first move on.
            Dim el As UltraGridUIElement = mLayout.UIElement
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return mLayout
            End Get
        End Property
        Public ReadOnly Property EventManager As GridEventManager
            Get
                Return mEvents
            End Get
        End Property
        Public Property UpdateMode As UpdateMode

        Public Shadows Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                Bind(value, mDataMember, False)
            End Set
        End Property
        Public Shadows Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
                If mDataSource IsNot Nothing Then Bind(mDataSource, mDataMember, False)
            End Set
        End Property
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            Bind(dataSource, If(dataMember, ""), False)
        End Sub
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, hideNewColumns As Boolean)
            Bind(dataSource, If(dataMember, ""), hideNewColumns)
        End Sub
        ''' <summary>
        ''' hideNewBands is never read, so bands found by this binding are always bound and shown,
        ''' whereas UltraGrid hides newly added bands when the argument is True.
        ''' </summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, hideNewColumns As Boolean, hideNewBands As Boolean)
            Bind(dataSource, If(dataMember, ""), hideNewColumns)
        End Sub

        ''' <summary>The top band's rows.</summary>
        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                If mRows Is Nothing Then
                    mRows = New RowsCollection(Me, mLayout.Bands(0), Nothing, Nothing)
                    mRows.Load(False)
                End If
                Return mRows
            End Get
        End Property

#Region "Binding"
        Friend Shared Function IsListProperty(p As PropertyDescriptor) As Boolean
            Dim t As Type = p.PropertyType
            If t Is GetType(String) OrElse t.IsArray Then Return False
            Return GetType(IList).IsAssignableFrom(t) OrElse GetType(IListSource).IsAssignableFrom(t)
        End Function

        ''' <summary>The properties of a list's objects (ITypedList, typed indexer or first object).</summary>
        Friend Shared Function ItemProperties(list As Object, accessors() As PropertyDescriptor) As PropertyDescriptorCollection
            If list Is Nothing Then Return Nothing
            Dim listType As Type = list.GetType()
            If TypeOf list Is ITypedList Then
                Dim typed As PropertyDescriptorCollection = CType(list, ITypedList).GetItemProperties(accessors)
                ' A typed list that hands a nested list's type to Mono's ListBindingHelper gets System.Type's
                ' own properties back: that list type's items are meant.
                If accessors Is Nothing OrElse accessors.Length = 0 OrElse typed Is Nothing OrElse typed.Count = 0 OrElse
                    Not GetType(Reflection.MemberInfo).IsAssignableFrom(typed(0).ComponentType) Then Return typed
                listType = accessors(accessors.Length - 1).PropertyType
                list = Nothing
            End If
            Dim browsable() As Attribute = {New BrowsableAttribute(True)}
            Dim idx As Reflection.PropertyInfo = listType.GetProperties().FirstOrDefault(
                Function(p) p.Name = "Item" AndAlso p.GetIndexParameters().Length = 1 AndAlso p.PropertyType IsNot GetType(Object))
            If idx IsNot Nothing Then Return TypeDescriptor.GetProperties(idx.PropertyType, browsable)
            If TypeOf list Is IList AndAlso CType(list, IList).Count > 0 AndAlso CType(list, IList)(0) IsNot Nothing Then
                Return TypeDescriptor.GetProperties(CType(list, IList)(0), browsable)
            End If
            Return Nothing
        End Function

        Private Sub Bind(dataSource As Object, dataMember As String, hideNew As Boolean)
            If IsCurrentCellInEditMode Then CancelEdit()
            For Each rc As RowsCollection In Listeners
                rc.Detach()
            Next
            Listeners.Clear()
            mActiveRow = Nothing : mActiveCell = Nothing
            mDataSource = dataSource : mDataMember = dataMember
            Dim band0 As UltraGridBand = mLayout.Bands(0)
            band0.Accessor = Nothing
            Dim list As IList = Nothing
            If dataSource IsNot Nothing Then
                Dim l As Object = dataSource
                If TypeOf dataSource Is DataSet AndAlso dataMember = "" Then
                    If CType(dataSource, DataSet).Tables.Count > 0 Then l = CType(dataSource, DataSet).Tables(0).DefaultView
                ElseIf TypeOf dataSource Is DataTable AndAlso dataMember = "" Then
                    l = CType(dataSource, DataTable).DefaultView
                Else
                    l = ListBindingHelper.GetList(dataSource, dataMember)
                End If
                If TypeOf l Is IListSource Then l = CType(l, IListSource).GetList()
                list = TryCast(l, IList)
            End If
            If list IsNot Nothing Then
                band0.BindColumns(ItemProperties(list, Nothing), hideNew)
                Dim count As Integer = 1
                BindChildBands(band0, list, New List(Of PropertyDescriptor), count, hideNew)
                mLayout.Bands.TrimTo(count)
            Else
                band0.BindColumns(Nothing, False)
            End If
            mRows = New RowsCollection(Me, band0, Nothing, list)
            mRows.Load(True)
            InvalidateView()
        End Sub

        ''' <summary>Makes the first top row active when none is.</summary>
        Friend Sub ActivateFirst()
            If mActiveRow Is Nothing AndAlso mRows IsNot Nothing AndAlso mRows.Count > 0 Then ActiveRow = mRows(0)
        End Sub

        Private Sub BindChildBands(parent As UltraGridBand, list As IList, chain As List(Of PropertyDescriptor), ByRef count As Integer, hideNew As Boolean)
            If parent.HierarchicalLevel + 1 >= mLayout.MaxBandDepth Then Return
            Dim props As PropertyDescriptorCollection = ItemProperties(list, If(chain.Count = 0, Nothing, chain.ToArray()))
            If props Is Nothing Then Return
            For Each p As PropertyDescriptor In props
                If Not IsListProperty(p) Then Continue For
                Dim band As UltraGridBand = mLayout.Bands.Ensure(count)
                count += 1
                band.mParentIndex = parent.Index
                band.Accessor = p
                Dim sub_chain As New List(Of PropertyDescriptor)(chain) From {p}
                ' The child objects' properties: through the typed list, else from a parent object's child list.
                Dim childList As IList = Nothing
                Dim childProps As PropertyDescriptorCollection = Nothing
                If TypeOf list Is ITypedList Then childProps = ItemProperties(list, sub_chain.ToArray())
                If list IsNot Nothing Then
                    For Each o As Object In list
                        Dim v As Object = Nothing
                        Try
                            v = p.GetValue(o)
                        Catch
                        End Try
                        If TypeOf v Is IListSource Then v = CType(v, IListSource).GetList()
                        If TypeOf v Is IList Then
                            childList = CType(v, IList)
                            If childList.Count > 0 Then Exit For
                        End If
                    Next
                End If
                If (childProps Is Nothing OrElse childProps.Count = 0) AndAlso childList IsNot Nothing Then childProps = ItemProperties(childList, Nothing)
                band.BindColumns(childProps, hideNew)
                If childList IsNot Nothing AndAlso Not TypeOf list Is ITypedList Then
                    BindChildBands(band, childList, New List(Of PropertyDescriptor), count, hideNew)
                Else
                    BindChildBands(band, If(TypeOf list Is ITypedList, list, childList), If(TypeOf list Is ITypedList, sub_chain, New List(Of PropertyDescriptor)), count, hideNew)
                End If
            Next
        End Sub

        Friend Shared Function ConvertTo(v As Object, t As Type) As Object
            If t.IsEnum Then Return [Enum].ToObject(t, Convert.ToInt32(v))
            If TypeOf v Is String Then
                Dim s As String = CStr(v).Trim()
                If t Is GetType(Boolean) Then Return Boolean.Parse(s)
                If t Is GetType(DateTime) Then Return DateTime.Parse(s, CultureInfo.CurrentCulture)
            End If
            Return Convert.ChangeType(v, t, CultureInfo.CurrentCulture)
        End Function

        Friend Shared Function FormatValue(v As Object, format As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If Not String.IsNullOrEmpty(format) AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(format, CultureInfo.CurrentCulture)
            If TypeOf v Is DateTime Then
                Dim d As DateTime = CDate(v)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function
#End Region

#Region "Events and values"
        Private ReadOnly Property EventsOn As Boolean
            Get
                Return mEvents.AllEventsEnabled
            End Get
        End Property

        Friend Sub FireInitializeRow(r As UltraGridRow, reInitialize As Boolean)
            If Not EventsOn OrElse r.mInInit Then Return
            r.mInInit = True
            Try
                RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(r, reInitialize))
            Finally
                r.mInInit = False
            End Try
        End Sub

        ''' <summary>Sets a cell's value (from code or from the editor) and raises AfterCellUpdate.</summary>
        Friend Sub SetCellValue(c As UltraGridCell, value As Object, fromEditor As Boolean)
            If Not fromEditor AndAlso IsEditing(c) Then CancelEdit()
            c.Store(value)
            RefreshCellDisplay(c, False)
            If EventsOn Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(c))
        End Sub

        ''' <summary>Ends the pending edit of a row's object (BeforeRowUpdate may stop it).</summary>
        Friend Function UpdateRow(r As UltraGridRow) As Boolean
            If EventsOn Then
                Dim e As New CancelableRowEventArgs(r)
                RaiseEvent BeforeRowUpdate(Me, e)
                If e.Cancel Then Return False
            End If
            EndRowEdit(r)
            If EventsOn Then RaiseEvent AfterRowUpdate(Me, New RowEventArgs(r))
            ' What AfterRowUpdate writes into the row is committed with it.
            EndRowEdit(r)
            Return True
        End Function
        Private Sub EndRowEdit(r As UltraGridRow)
            If r.DataChanged AndAlso TypeOf r.ListObject Is IEditableObject Then
                mAddingNew = True
                Try
                    CType(r.ListObject, IEditableObject).EndEdit()
                Finally
                    mAddingNew = False
                End Try
            End If
            r.DataChanged = False
        End Sub


        Public Property ActiveRow As UltraGridRow
            Get
                Return mActiveRow
            End Get
            Set(value As UltraGridRow)
                If value Is mActiveRow Then Return
                mActiveRow = value
                mActiveCell = Nothing
                If value IsNot Nothing Then
                    Dim p As UltraGridRow = value.ParentRow
                    While p IsNot Nothing
                        p.Expanded = True
                        p = p.ParentRow
                    End While
                End If
                SyncCurrentCell()
                If value IsNot Nothing AndAlso EventsOn Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ActiveCell As UltraGridCell
            Get
                Return mActiveCell
            End Get
            Set(value As UltraGridCell)
                If value IsNot Nothing AndAlso value.Row IsNot mActiveRow Then ActiveRow = value.Row
                mActiveCell = value
                SyncCurrentCell()
            End Set
        End Property
#End Region

#Region "View"
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If mViewDirty Then RebuildView()
        End Sub

        ''' <summary>Asks for the rows to be drawn again once the current work is done.</summary>
        Friend Sub InvalidateView()
            mViewDirty = True
            If mViewPending OrElse mBuilding OrElse Not IsHandleCreated Then Return
            mViewPending = True
            BeginInvoke(New MethodInvoker(Sub()
                                              mViewPending = False
                                              If mViewDirty Then RebuildView()
                                          End Sub))
        End Sub

        Private Function VisibleOf(band As UltraGridBand) As List(Of UltraGridColumn)
            Return band.VisibleColumns()
        End Function

        ''' <summary>The lines to show: rows, expanded children (after a caption line) and add-row lines.</summary>
        Private Sub CollectLines(rc As RowsCollection, lines As List(Of Object), isTop As Boolean)
            If rc.Band.Hidden Then Return
            If Not isTop AndAlso rc.Band.ColHeadersVisible AndAlso rc.Count > 0 Then lines.Add(New HeaderLine(rc))
            Dim add As AllowAddNew = EffectiveAddNew(rc.Band)
            ' Only the top band ever gets an add line, and only when its list is an IBindingList
            ' with AllowNew; UltraGrid can also give child bands add rows through their own
            ' overrides.
            Dim canAdd As Boolean = isTop AndAlso (add = AllowAddNew.Yes OrElse add = AllowAddNew.FixedAddRowOnTop OrElse add = AllowAddNew.FixedAddRowOnBottom OrElse
                                                   add = AllowAddNew.TemplateOnBottom OrElse add = AllowAddNew.TemplateOnTop OrElse add = AllowAddNew.TemplateOnTopWithTabRepeat) AndAlso
                                    TypeOf rc.List Is IBindingList AndAlso CType(rc.List, IBindingList).AllowNew
            Dim onTop As Boolean = add = AllowAddNew.FixedAddRowOnTop OrElse add = AllowAddNew.TemplateOnTop OrElse add = AllowAddNew.TemplateOnTopWithTabRepeat
            If canAdd AndAlso onTop Then lines.Add(New AddLine(rc))
            For Each r As UltraGridRow In rc
                If r.Hidden Then Continue For
                lines.Add(r)
                If r.Expanded Then
                    For Each cb As UltraGridChildBand In r.ChildBands
                        CollectLines(cb.Rows, lines, False)
                    Next
                End If
            Next
            If canAdd AndAlso Not onTop Then lines.Add(New AddLine(rc))
        End Sub

        Private Function EffectiveAddNew(band As UltraGridBand) As AllowAddNew
            Return If(band.Override.AllowAddNew <> AllowAddNew.Default, band.Override.AllowAddNew, mLayout.Override.AllowAddNew)
        End Function

        Friend Sub RebuildView()
            If mBuilding Then Return
            If IsCurrentCellInEditMode Then
                mViewDirty = True
                Return
            End If
            mViewDirty = False
            mBuilding = True
            Try
                Dim lines As New List(Of Object)
                CollectLines(Rows, lines, True)
                Dim band0 As UltraGridBand = mLayout.Bands(0)
                Dim vis0 As List(Of UltraGridColumn) = VisibleOf(band0)
                Dim slots As Integer = vis0.Count
                Dim shownBands As New HashSet(Of UltraGridBand)
                For Each o As Object In lines
                    If TypeOf o Is UltraGridRow Then shownBands.Add(CType(o, UltraGridRow).Band)
                Next
                For Each b As UltraGridBand In shownBands
                    slots = Math.Max(slots, VisibleOf(b).Count)
                Next
                MyBase.Rows.Clear()
                If slots <> mSlots OrElse MyBase.Columns.Count <> slots Then
                    MyBase.Columns.Clear()
                    For i As Integer = 0 To slots - 1
                        MyBase.Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.Programmatic})
                    Next
                    mSlots = slots
                End If
                ' Captions and widths from the top band (or the first child band when the top one shows no headers).
                Dim headBand As UltraGridBand = band0
                If Not band0.ColHeadersVisible Then headBand = shownBands.FirstOrDefault(Function(b) b IsNot band0 AndAlso b.ColHeadersVisible)
                Dim headCols As List(Of UltraGridColumn) = If(headBand Is Nothing, New List(Of UltraGridColumn), VisibleOf(headBand))
                MyBase.ColumnHeadersVisible = band0.ColHeadersVisible AndAlso vis0.Count > 0
                ' Only ResizeAllColumns changes column sizing here; ExtendLastColumn is treated
                ' like None, whereas UltraGrid stretches the last column to fill the grid.
                Dim fill As Boolean = mLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
                For i As Integer = 0 To slots - 1
                    Dim dc As DataGridViewColumn = MyBase.Columns(i)
                    Dim hc As UltraGridColumn = If(i < headCols.Count, headCols(i), If(i < vis0.Count, vis0(i), Nothing))
                    dc.HeaderText = If(hc Is Nothing, "", hc.Header.Caption)
                    dc.HeaderCell.SortGlyphDirection = If(hc IsNot Nothing AndAlso hc.SortIndicator = SortIndicator.Ascending, SortOrder.Ascending,
                                                          If(hc IsNot Nothing AndAlso hc.SortIndicator = SortIndicator.Descending, SortOrder.Descending, SortOrder.None))
                    ' Widths come from the header band alone, so child bands' own column widths
                    ' are never applied, unlike UltraGrid, where each band sizes its own columns.
                    Dim w As Integer = If(hc Is Nothing, 60, hc.Width)
                    If hc IsNot Nothing AndAlso hc.MinWidth > 0 Then w = Math.Max(w, hc.MinWidth)
                    If hc IsNot Nothing AndAlso hc.MaxWidth > 0 Then w = Math.Min(w, hc.MaxWidth)
                    dc.AutoSizeMode = If(fill, DataGridViewAutoSizeColumnMode.Fill, DataGridViewAutoSizeColumnMode.NotSet)
                    If fill Then dc.FillWeight = Math.Max(1, w) Else dc.Width = Math.Max(5, w)
                Next
                MyBase.RowHeadersVisible = mLayout.Override.RowSelectors <> DefaultableBoolean.False
                Dim rowSel As Boolean = mLayout.Override.CellClickAction = CellClickAction.RowSelect
                MyBase.SelectionMode = If(rowSel, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
                If Not mLayout.Appearance.BackColor.IsEmpty Then MyBase.BackgroundColor = Color.FromArgb(255, mLayout.Appearance.BackColor)
                Dim hdr As Appearance = mLayout.Override.HasApp("Header")
                If hdr IsNot Nothing AndAlso Not hdr.BackColor.IsEmpty Then
                    MyBase.EnableHeadersVisualStyles = False
                    MyBase.ColumnHeadersDefaultCellStyle.BackColor = Color.FromArgb(255, hdr.BackColor)
                End If
                For Each o As Object In lines
                    Dim vr As New DataGridViewRow
                    vr.Tag = o
                    If TypeOf o Is UltraGridRow Then
                        Dim r As UltraGridRow = CType(o, UltraGridRow)
                        ' Child rows fill the slots from slot 0, as top rows do, with no indent,
                        ' whereas UltraGrid indents each child band under its parent row.
                        Dim vis As List(Of UltraGridColumn) = VisibleOf(r.Band)
                        For i As Integer = 0 To slots - 1
                            vr.Cells.Add(If(i < vis.Count, MakeCell(r.Cells(vis(i))), Blank()))
                        Next
                        r.ViewRow = vr
                    ElseIf TypeOf o Is HeaderLine Then
                        Dim vis As List(Of UltraGridColumn) = VisibleOf(CType(o, HeaderLine).Rows.Band)
                        For i As Integer = 0 To slots - 1
                            Dim c As DataGridViewCell = Blank()
                            If i < vis.Count Then c.Value = vis(i).Header.Caption
                            vr.Cells.Add(c)
                        Next
                        vr.ReadOnly = True
                        vr.DefaultCellStyle.BackColor = If(hdr IsNot Nothing AndAlso Not hdr.BackColor.IsEmpty, Color.FromArgb(255, hdr.BackColor), SystemColors.Control)
                        vr.DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
                    Else
                        For i As Integer = 0 To slots - 1
                            vr.Cells.Add(New DataGridViewTextBoxCell)
                        Next
                        Dim ta As Appearance = mLayout.Override.HasApp("TemplateAddRow")
                        If ta IsNot Nothing AndAlso Not ta.BackColor.IsEmpty Then vr.DefaultCellStyle.BackColor = Color.FromArgb(255, ta.BackColor)
                    End If
                    MyBase.Rows.Add(vr)
                Next
                If mActiveRow Is Nothing Then
                    Try
                        CurrentCell = Nothing
                    Catch
                    End Try
                Else
                    SyncCurrentCell()
                End If
            Finally
                mBuilding = False
            End Try
        End Sub

        Private Shared Function Blank() As DataGridViewCell
            Return New DataGridViewTextBoxCell With {.Value = ""}
        End Function

        Private Function IsEditable(c As UltraGridCell) As Boolean
            Dim act As Activation = If(c.Activation <> Activation.AllowEdit, c.Activation, c.Column.CellActivation)
            If act <> Activation.AllowEdit Then Return False
            Dim upd As DefaultableBoolean = If(c.Band.Override.AllowUpdate <> DefaultableBoolean.Default, c.Band.Override.AllowUpdate, mLayout.Override.AllowUpdate)
            If upd = DefaultableBoolean.False Then Return False
            If c.Column.Prop IsNot Nothing AndAlso c.Column.Prop.IsReadOnly Then Return False
            If c.Column.CellClickAction = CellClickAction.RowSelect Then Return False
            Return True
        End Function

        ''' <summary>The DataGridView cell that shows a grid cell (check box, drop-down, button, image or text).</summary>
        Private Function MakeCell(c As UltraGridCell) As DataGridViewCell
            Dim st As ColumnStyle = c.EffectiveStyle
            Dim vl As ValueList = TryCast(c.EffectiveValueList, ValueList)
            Dim t As Type = c.Column.DataType
            Dim v As Object = c.Value
            Dim cell As DataGridViewCell
            If st = ColumnStyle.Button Then
                cell = New DataGridViewButtonCell With {.Value = UltraGrid.FormatValue(v, Nothing), .FlatStyle = FlatStyle.Flat}
            ElseIf st = ColumnStyle.CheckBox OrElse st = ColumnStyle.TriStateCheckBox OrElse (st = ColumnStyle.Default AndAlso vl Is Nothing AndAlso t Is GetType(Boolean)) Then
                cell = New DataGridViewCheckBoxCell With {.Value = ToBool(v)}
            ElseIf GetType(Image).IsAssignableFrom(t) OrElse st = ColumnStyle.Image OrElse TypeOf v Is Image Then
                cell = New DataGridViewImageCell With {.Value = If(TryCast(v, Image), EmptyImage), .ImageLayout = DataGridViewImageCellLayout.Zoom}
            ElseIf vl IsNot Nothing Then
                Dim cb As New DataGridViewComboBoxCell With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton, .FlatStyle = FlatStyle.Flat}
                For Each it As ValueListItem In vl.ValueListItems
                    If Not cb.Items.Contains(it.DisplayText) Then cb.Items.Add(it.DisplayText)
                Next
                Dim txt As String = c.DisplayText
                If Not cb.Items.Contains(txt) Then cb.Items.Add(txt)
                cb.Value = txt
                cell = cb
            Else
                cell = New DataGridViewTextBoxCell With {.Value = c.DisplayText}
            End If
            cell.ReadOnly = Not IsEditable(c) AndAlso st <> ColumnStyle.Button
            ApplyStyle(cell, c)
            Return cell
        End Function

        Private Shared ReadOnly EmptyImage As New Bitmap(1, 1)
        Private Shared Function ToBool(v As Object) As Boolean
            If v Is Nothing OrElse IsDBNull(v) Then Return False
            Try
                Return Convert.ToBoolean(v)
            Catch
                Return False
            End Try
        End Function

        Private Sub ApplyStyle(cell As DataGridViewCell, c As UltraGridCell)
            Dim d As New AppearanceData
            d.Merge(mLayout.Override.HasApp("Row"))
            d.Merge(c.Band.Override.HasApp("Row"))
            d.Merge(mLayout.Override.HasApp("Cell"))
            d.Merge(c.Band.Override.HasApp("Cell"))
            d.Merge(c.Column.CellAppearance)
            d.Merge(c.Row.AppearanceIfSet)
            d.Merge(c.AppearanceIfSet)
            ' Only back color, fore color, bold (from the row or cell appearance) and the column's
            ' horizontal alignment are applied; UltraGrid's other appearance settings, such as
            ' gradients, images and font names, have no effect in this stub.
            If Not d.BackColor.IsEmpty Then cell.Style.BackColor = Color.FromArgb(255, d.BackColor)
            If Not d.ForeColor.IsEmpty Then cell.Style.ForeColor = d.ForeColor
            Dim bold As Boolean = (c.AppearanceIfSet IsNot Nothing AndAlso c.AppearanceIfSet.FontData.Bold = DefaultableBoolean.True) OrElse
                                  (c.Row.AppearanceIfSet IsNot Nothing AndAlso c.Row.AppearanceIfSet.FontData.Bold = DefaultableBoolean.True)
            cell.Style.Font = If(bold, New Font(Font, FontStyle.Bold), Nothing)
            Select Case c.Column.CellAppearance.TextHAlign
                Case HAlign.Center : cell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HAlign.Right : cell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub

        Private Function SlotOf(c As UltraGridCell) As Integer
            Return VisibleOf(c.Band).IndexOf(c.Column)
        End Function
        Private Function ViewCellOf(c As UltraGridCell) As DataGridViewCell
            Dim vr As DataGridViewRow = c.Row.ViewRow
            If vr Is Nothing OrElse vr.DataGridView IsNot Me OrElse vr.Index < 0 Then Return Nothing
            Dim s As Integer = SlotOf(c)
            If s < 0 OrElse s >= vr.Cells.Count Then Return Nothing
            Return vr.Cells(s)
        End Function
        Private Function CellAt(rowIndex As Integer, colIndex As Integer) As UltraGridCell
            If rowIndex < 0 OrElse colIndex < 0 OrElse rowIndex >= MyBase.Rows.Count Then Return Nothing
            Dim r As UltraGridRow = TryCast(MyBase.Rows(rowIndex).Tag, UltraGridRow)
            If r Is Nothing Then Return Nothing
            Dim vis As List(Of UltraGridColumn) = VisibleOf(r.Band)
            If colIndex >= vis.Count Then Return Nothing
            Return r.Cells(vis(colIndex))
        End Function
        Friend Function ViewLineTag(rowIndex As Integer) As Object
            If rowIndex < 0 OrElse rowIndex >= MyBase.Rows.Count Then Return Nothing
            Return MyBase.Rows(rowIndex).Tag
        End Function
        Private Function RowAt(rowIndex As Integer) As UltraGridRow
            If rowIndex < 0 OrElse rowIndex >= MyBase.Rows.Count Then Return Nothing
            Return TryCast(MyBase.Rows(rowIndex).Tag, UltraGridRow)
        End Function

        ''' <summary>Shows a cell's value again (or makes its DataGridView cell anew when its kind changed).</summary>
        Friend Sub RefreshCellDisplay(c As UltraGridCell, retype As Boolean)
            Dim vc As DataGridViewCell = ViewCellOf(c)
            If vc Is Nothing OrElse mBuilding Then Return
            If vc.IsInEditMode Then
                If retype Then BeginInvoke(New MethodInvoker(Sub() RetypeCurrent(c)))
                Return
            End If
            mSettingDisplay = True
            Try
                Dim nc As DataGridViewCell = MakeCell(c)
                If retype OrElse nc.GetType() IsNot vc.GetType() Then
                    PutCell(c.Row.ViewRow, vc.ColumnIndex, nc)
                Else
                    vc.Value = nc.Value
                    vc.ReadOnly = nc.ReadOnly
                    vc.Style = nc.Style
                End If
            Finally
                mSettingDisplay = False
            End Try
        End Sub
        ''' <summary>Puts a new cell in a line's slot (Mono's Cells(i) = cell inserts it beside the old one).</summary>
        Private Sub PutCell(vr As DataGridViewRow, i As Integer, cell As DataGridViewCell)
            Dim wasCurrent As Boolean = vr.Cells(i) Is CurrentCell
            vr.Cells.RemoveAt(i)
            vr.Cells.Insert(i, cell)
            If Not wasCurrent Then Return
            Dim was As Boolean = mBuilding
            mBuilding = True
            Try
                CurrentCell = cell
            Finally
                mBuilding = was
            End Try
        End Sub
        Private Sub RetypeCurrent(c As UltraGridCell)
            Dim vc As DataGridViewCell = ViewCellOf(c)
            If vc Is Nothing Then Return
            Dim wasCurrent As Boolean = vc Is CurrentCell
            If vc.IsInEditMode Then
                If IsCurrentCellDirty Then Return
                CancelEdit()
                EndEdit()
            End If
            mSettingDisplay = True
            mBuilding = True
            Try
                PutCell(c.Row.ViewRow, vc.ColumnIndex, MakeCell(c))
                If wasCurrent Then CurrentCell = c.Row.ViewRow.Cells(vc.ColumnIndex)
            Finally
                mSettingDisplay = False
                mBuilding = False
            End Try
            If wasCurrent AndAlso Not CurrentCell.ReadOnly Then BeginEdit(True)
        End Sub
        Friend Sub RefreshRowDisplay(r As UltraGridRow)
            If r.ViewRow Is Nothing OrElse r.ViewRow.DataGridView IsNot Me Then Return
            For Each col As UltraGridColumn In VisibleOf(r.Band)
                RefreshCellDisplay(r.Cells(col), False)
            Next
        End Sub

        Private Sub SyncCurrentCell()
            If mBuilding AndAlso Not IsHandleCreated Then Return
            If MyBase.Rows.Count = 0 Then Return
            Dim target As DataGridViewCell = Nothing
            If mActiveCell IsNot Nothing Then target = ViewCellOf(mActiveCell)
            If target Is Nothing AndAlso mActiveRow IsNot Nothing AndAlso mActiveRow.ViewRow IsNot Nothing AndAlso mActiveRow.ViewRow.DataGridView Is Me AndAlso mActiveRow.ViewRow.Cells.Count > 0 Then
                Dim s As Integer = If(CurrentCell IsNot Nothing AndAlso CurrentCell.ColumnIndex < mActiveRow.ViewRow.Cells.Count, CurrentCell.ColumnIndex, 0)
                target = mActiveRow.ViewRow.Cells(s)
            End If
            If target Is Nothing OrElse target Is CurrentCell Then Return
            Dim was As Boolean = mBuilding
            mBuilding = True
            Try
                If IsCurrentCellInEditMode Then EndEdit()
                CurrentCell = target
            Catch
            Finally
                mBuilding = was
            End Try
        End Sub
#End Region

#Region "Editing"
        Friend Function IsEditing(c As UltraGridCell) As Boolean
            Return IsCurrentCellInEditMode AndAlso CurrentCell IsNot Nothing AndAlso CellAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex) Is c
        End Function
        Friend Function TryGetEditText(c As UltraGridCell, ByRef text As Object) As Boolean
            If Not IsEditing(c) Then Return False
            text = CurrentCell.EditedFormattedValue
            Return True
        End Function
        Friend Sub CancelEditOf(c As UltraGridCell)
            If IsEditing(c) Then
                CancelEdit()
                RefreshCellDisplay(c, False)
            End If
        End Sub
        ''' <summary>Writes what is being typed in the row's edited cell to its object (the editor stays open).</summary>
        Friend Sub CommitEditorOf(r As UltraGridRow)
            If Not IsCurrentCellInEditMode OrElse CurrentCell Is Nothing Then Return
            Dim c As UltraGridCell = CellAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex)
            If c Is Nothing OrElse c.Row IsNot r Then Return
            Dim v As Object = Nothing
            If TryParseEdit(c, CurrentCell.EditedFormattedValue, v) Then
                Try
                    c.Store(v)
                Catch
                End Try
            End If
        End Sub

        ''' <summary>The value an edited text / check / choice stands for in the cell's column.</summary>
        Private Function TryParseEdit(c As UltraGridCell, edited As Object, ByRef value As Object) As Boolean
            Dim vl As ValueList = TryCast(c.EffectiveValueList, ValueList)
            If TypeOf CurrentCell Is DataGridViewCheckBoxCell Then
                value = ToBool(edited)
                Return True
            End If
            Dim s As String = Convert.ToString(edited)
            If vl IsNot Nothing Then
                For Each it As ValueListItem In vl.ValueListItems
                    If it.DisplayText = s Then
                        value = it.DataValue
                        Return True
                    End If
                Next
            End If
            Dim t As Type = c.Column.DataType
            If s = "" Then
                value = If(t Is GetType(String) AndAlso c.Column.Prop IsNot Nothing AndAlso Not TypeOf c.Row.ListObject Is DataRowView, "", DBNull.Value)
                Return True
            End If
            If t Is GetType(String) OrElse t Is GetType(Object) OrElse c.Column.Prop Is Nothing Then
                value = s
                Return True
            End If
            Try
                value = ConvertTo(s, t)
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Commits an edit to the model: CellDataError on a bad value, else the value and AfterCellUpdate.</summary>
        Private Function CommitEdit(c As UltraGridCell, edited As Object) As Boolean
            Dim v As Object = Nothing
            If Not TryParseEdit(c, edited, v) Then
                Dim e As New CellDataErrorEventArgs(False)
                If EventsOn Then RaiseEvent CellDataError(Me, e)
                If e.RaiseErrorEvent Then MessageBox.Show("Unable to update the data value: " & Convert.ToString(edited) & " is not a valid " & c.Column.DataType.Name & ".", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Dim old As Object = c.Value
            If Object.Equals(old, v) OrElse (IsDBNull(old) AndAlso IsDBNull(v)) Then Return True
            Try
                c.Store(v)
            Catch ex As Exception
                Dim e As New CellDataErrorEventArgs(False)
                If EventsOn Then RaiseEvent CellDataError(Me, e)
                If e.RaiseErrorEvent Then MessageBox.Show("Unable to update the data value: " & ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            If EventsOn Then RaiseEvent AfterCellUpdate(Me, New CellEventArgs(c))
            Return True
        End Function

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If mBuilding OrElse e.RowIndex < 0 Then Return
            If TypeOf MyBase.Rows(e.RowIndex).Tag Is AddLine Then Return
            Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
            If c Is Nothing OrElse Not IsEditable(c) Then e.Cancel = True
        End Sub

        ''' <summary>Something typed in the add line makes a new object in the list; the line becomes its row.</summary>
        Private Function CreateAddRow(rowIndex As Integer) As UltraGridRow
            Dim vr As DataGridViewRow = MyBase.Rows(rowIndex)
            Dim rc As RowsCollection = CType(vr.Tag, AddLine).Rows
            Dim o As Object = Nothing
            mAddingNew = True
            Try
                o = CType(rc.List, IBindingList).AddNew()
                rc.Load(False)
            Catch
            Finally
                mAddingNew = False
            End Try
            Dim r As UltraGridRow = If(o Is Nothing, Nothing, rc.FindRow(o))
            If r Is Nothing Then Return Nothing
            vr.Tag = r
            r.ViewRow = vr
            r.DataChanged = True
            FireInitializeRow(r, False)
            mActiveRow = r
            If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = rowIndex Then mActiveCell = CellAt(rowIndex, CurrentCell.ColumnIndex)
            Dim fresh As New DataGridViewRow With {.Tag = New AddLine(rc)}
            For i As Integer = 0 To MyBase.Columns.Count - 1
                fresh.Cells.Add(New DataGridViewTextBoxCell)
            Next
            fresh.DefaultCellStyle = vr.DefaultCellStyle.Clone()
            vr.DefaultCellStyle = New DataGridViewCellStyle
            BeginInvoke(New MethodInvoker(Sub()
                                              If vr.Index < 0 Then Return
                                              MyBase.Rows.Insert(If(EffectiveAddNew(rc.Band) = AllowAddNew.FixedAddRowOnTop, vr.Index, vr.Index + 1), fresh)
                                              ' Mono keeps the current cell's address apart from the cell: a line put above moves the cell, not the address.
                                              If CurrentCell IsNot Nothing Then SetCurrentCellAddressCore(CurrentCell.ColumnIndex, CurrentCell.RowIndex, False, False, False)
                                          End Sub))
            Return r
        End Function

        ''' <summary>A click on an editable cell starts editing it (CellClickAction Edit).</summary>
        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse IsCurrentCellInEditMode Then Return
            ' Every CellClickAction other than RowSelect starts editing when the current cell is
            ' clicked, so CellSelect behaves like Edit here; in UltraGrid, CellSelect selects the
            ' cell without entering edit mode.
            If mLayout.Override.CellClickAction = CellClickAction.RowSelect Then Return
            Dim vc As DataGridViewCell = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If vc Is CurrentCell AndAlso Not vc.ReadOnly AndAlso Not TypeOf vc Is DataGridViewButtonCell Then BeginEdit(True)
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            If mEditBox IsNot Nothing Then
                RemoveHandler mEditBox.TextChanged, AddressOf EditBox_TextChanged
                RemoveHandler mEditBox.KeyDown, AddressOf EditBox_KeyDown
            End If
            If TypeOf mEditBox Is ComboBox Then RemoveHandler CType(mEditBox, ComboBox).SelectedIndexChanged, AddressOf EditBox_TextChanged
            mEditBox = e.Control
            If TypeOf mEditBox Is TextBox Then AddHandler mEditBox.TextChanged, AddressOf EditBox_TextChanged
            If TypeOf mEditBox Is ComboBox Then AddHandler CType(mEditBox, ComboBox).SelectedIndexChanged, AddressOf EditBox_TextChanged
            AddHandler mEditBox.KeyDown, AddressOf EditBox_KeyDown
        End Sub
        Private Sub EditBox_TextChanged(sender As Object, e As EventArgs)
            If mBuilding OrElse Not IsCurrentCellInEditMode OrElse CurrentCell Is Nothing Then Return
            Dim c As UltraGridCell = CellAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex)
            If c IsNot Nothing AndAlso EventsOn Then RaiseEvent CellChange(Me, New CellEventArgs(c))
        End Sub
        ''' <summary>Keys typed in the editor reach the grid's KeyDown, as the grid's own keys do.</summary>
        Private Sub EditBox_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyData = mKeyRaised Then
                mKeyRaised = Keys.None
                Return
            End If
            RaiseKeyDown(e)
        End Sub
        Private mKeyRaised As Keys = Keys.None
        Private mRaisingKey As Boolean
        ''' <summary>Raises KeyDown; DataGridView.OnKeyDown then asks ProcessDataGridViewKey, which leaves the key to the caller.</summary>
        Private Sub RaiseKeyDown(e As KeyEventArgs)
            mRaisingKey = True
            Try
                OnKeyDown(e)
            Finally
                mRaisingKey = False
            End Try
        End Sub
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If mRaisingKey OrElse e.Handled Then Return e.Handled
            mKeyRaised = Keys.None
            If IsCurrentCellInEditMode Then
                RaiseKeyDown(e)
                If e.Handled Then Return True
                If MyBase.ProcessDataGridViewKey(e) Then Return True
                mKeyRaised = e.KeyData
                Return False
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnCurrentCellDirtyStateChanged(e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If mBuilding OrElse mSettingDisplay OrElse Not IsCurrentCellDirty OrElse CurrentCell Is Nothing Then Return
            If TypeOf CurrentCell Is DataGridViewCheckBoxCell OrElse TypeOf CurrentCell Is DataGridViewComboBoxCell Then
                Dim c As UltraGridCell = CellAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex)
                If c Is Nothing Then Return
                If EventsOn Then RaiseEvent CellChange(Me, New CellEventArgs(c))
                If IsCurrentCellInEditMode AndAlso IsCurrentCellDirty Then MyBase.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If mBuilding OrElse mSettingDisplay OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim vc As DataGridViewCell = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If TypeOf vc Is DataGridViewCheckBoxCell OrElse TypeOf vc Is DataGridViewComboBoxCell Then
                Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
                If c IsNot Nothing Then CommitEdit(c, vc.Value)
            End If
        End Sub

        Protected Overrides Sub OnCellValidating(e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            If mBuilding OrElse Not IsCurrentCellInEditMode OrElse e.RowIndex < 0 Then Return
            If TypeOf MyBase.Rows(e.RowIndex).Tag Is AddLine Then
                If Convert.ToString(e.FormattedValue) = "" OrElse CreateAddRow(e.RowIndex) Is Nothing Then Return
            End If
            Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
            If c Is Nothing Then Return
            If EventsOn Then
                Dim be As New BeforeExitEditModeEventArgs(False, False)
                RaiseEvent BeforeExitEditMode(Me, be)
                If be.Cancel Then
                    e.Cancel = True
                    Return
                End If
            End If
            Dim vc As DataGridViewCell = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)
            If TypeOf vc Is DataGridViewButtonCell Then Return
            If Not CommitEdit(c, e.FormattedValue) Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
            If c IsNot Nothing AndAlso Not mBuilding Then
                BeginInvoke(New MethodInvoker(Sub() RefreshCellDisplay(c, False)))
            End If
            If mViewDirty Then InvalidateView()
        End Sub

        ''' <summary>A click on the row already current (but not yet active) activates it.</summary>
        Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDown(e)
            If mBuilding OrElse e.RowIndex < 0 OrElse CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> e.RowIndex Then Return
            If RowAt(e.RowIndex) IsNot mActiveRow OrElse (e.ColumnIndex = CurrentCell.ColumnIndex AndAlso mActiveCell Is Nothing) Then
                OnCellEnter(New DataGridViewCellEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex))
            End If
        End Sub

        Protected Overrides Sub OnCellEnter(e As DataGridViewCellEventArgs)
            MyBase.OnCellEnter(e)
            If mBuilding Then Return
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            ' Another line (the add line too) takes the changes of the row left.
            If r IsNot mActiveRow AndAlso mActiveRow IsNot Nothing AndAlso mActiveRow.DataChanged AndAlso Not mAddingNew Then UpdateRow(mActiveRow)
            If r IsNot Nothing AndAlso r IsNot mActiveRow Then
                mActiveRow = r
                mActiveCell = Nothing
                If EventsOn Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
            End If
            Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
            If c IsNot Nothing Then
                Dim st As ColumnStyle = c.EffectiveStyle
                Dim vl As Object = c.EffectiveValueList
                ' The event's Cancel flag is never read, so the cell becomes active anyway,
                ' whereas in UltraGrid a cancelled BeforeCellActivate keeps the cell from being
                ' activated.
                If EventsOn Then RaiseEvent BeforeCellActivate(Me, New CancelableCellEventArgs(c))
                mActiveCell = c
                If c.EffectiveStyle <> st OrElse c.EffectiveValueList IsNot vl Then BeginInvoke(New MethodInvoker(Sub() RetypeCurrent(c)))
            End If
        End Sub

        Protected Overrides Sub OnRowValidating(e As DataGridViewCellCancelEventArgs)
            MyBase.OnRowValidating(e)
            If mBuilding OrElse mAddingNew Then Return
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            If r Is Nothing OrElse r IsNot mActiveRow Then Return
            If EventsOn Then
                Dim ce As New CancelEventArgs
                RaiseEvent BeforeRowDeactivate(Me, ce)
                If ce.Cancel Then
                    e.Cancel = True
                    Return
                End If
            End If
            If r.DataChanged Then UpdateRow(r)
        End Sub
        ''' <summary>Leaving the grid ends the active row's edit too, unless the form set another UpdateMode.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If Not mBuilding AndAlso Not mAddingNew AndAlso CInt(UpdateMode) = 0 AndAlso mActiveRow IsNot Nothing AndAlso mActiveRow.DataChanged Then UpdateRow(mActiveRow)
        End Sub

        ''' <summary>A check box toggled by click or space: CellChange, then the value goes to the object.</summary>
        Private Sub CheckToggled()
            If CurrentCell Is Nothing OrElse Not TypeOf CurrentCell Is DataGridViewCheckBoxCell OrElse Not IsCurrentCellInEditMode Then Return
            Dim c As UltraGridCell = CellAt(CurrentCell.RowIndex, CurrentCell.ColumnIndex)
            If c Is Nothing OrElse ToBool(CurrentCell.EditedFormattedValue) = ToBool(c.Value) Then Return
            If EventsOn Then RaiseEvent CellChange(Me, New CellEventArgs(c))
            If IsEditing(c) Then CommitEdit(c, CurrentCell.EditedFormattedValue)
        End Sub
        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            If e.KeyCode = Keys.Space Then BeginInvoke(New MethodInvoker(AddressOf CheckToggled))
        End Sub

        Protected Overrides Sub OnCellContentClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellContentClick(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            If TypeOf MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then BeginInvoke(New MethodInvoker(AddressOf CheckToggled))
            If TypeOf MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewButtonCell Then
                Dim c As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
                If c IsNot Nothing AndAlso EventsOn Then RaiseEvent ClickCellButton(Me, New CellEventArgs(c))
            End If
        End Sub

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            If r IsNot Nothing AndAlso EventsOn Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(r))
        End Sub

        ''' <summary>A click on a row's selector opens or closes its child rows (Mono's DataGridView raises no RowHeaderMouseClick).</summary>
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim h As HitTestInfo = HitTest(e.X, e.Y)
            If h.Type <> DataGridViewHitTestType.RowHeader Then Return
            Dim r As UltraGridRow = RowAt(h.RowIndex)
            If r IsNot Nothing AndAlso r.ChildBands.Count > 0 Then r.Expanded = Not r.Expanded
        End Sub

        Protected Overrides Sub OnRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
            MyBase.OnRowPostPaint(e)
            Dim r As UltraGridRow = RowAt(e.RowIndex)
            If r Is Nothing OrElse Not RowHeadersVisible OrElse r.ChildBands.Count = 0 Then Return
            Dim b As New Rectangle(e.RowBounds.Left + 6, e.RowBounds.Top + (e.RowBounds.Height - 9) \ 2, 9, 9)
            e.Graphics.FillRectangle(Brushes.White, b)
            e.Graphics.DrawRectangle(Pens.Gray, b)
            e.Graphics.DrawLine(Pens.Black, b.Left + 2, b.Top + 4, b.Right - 2, b.Top + 4)
            If Not r.Expanded Then e.Graphics.DrawLine(Pens.Black, b.Left + 4, b.Top + 2, b.Left + 4, b.Bottom - 2)
        End Sub

        ''' <summary>A header click sorts the top band by that column (again: the other way).</summary>
        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            Dim act As HeaderClickAction = mLayout.Override.HeaderClickAction
            ' SortMulti is handled like SortSingle: every other column's indicator is cleared, so
            ' only one column sorts, whereas UltraGrid lets Ctrl+click add further sort columns.
            ' Only the top band's headers sort, since child captions sit in ordinary lines.
            If act <> HeaderClickAction.SortMulti AndAlso act <> HeaderClickAction.SortSingle Then Return
            Dim vis As List(Of UltraGridColumn) = VisibleOf(mLayout.Bands(0))
            If e.ColumnIndex < 0 OrElse e.ColumnIndex >= vis.Count Then Return
            Dim col As UltraGridColumn = vis(e.ColumnIndex)
            Dim dirn As SortIndicator = If(col.SortIndicator = SortIndicator.Ascending, SortIndicator.Descending, SortIndicator.Ascending)
            For Each c As UltraGridColumn In mLayout.Bands(0).Columns
                If c IsNot col Then c.SortIndicator = SortIndicator.None
            Next
            col.SortIndicator = dirn
            Rows.Load(False)
            InvalidateView()
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
#End Region

        ''' <summary>Moves the active cell or edits it, as the grid's keyboard actions do.</summary>
        Public Function PerformAction(action As UltraGridAction, shift As Boolean, control As Boolean) As Boolean
            ' shift and control are never read here, whereas UltraGrid uses them as the key states
            ' that decide how an action applies, for example when extending a selection.
            Dim cur As DataGridViewCell = CurrentCell
            Select Case action
                Case UltraGridAction.EnterEditMode
                    Return cur IsNot Nothing AndAlso BeginEdit(True)
                Case UltraGridAction.ExitEditMode
                    Return EndEdit()
                Case UltraGridAction.UndoCell
                    Return CancelEdit()
                Case UltraGridAction.CommitRow
                    Return mActiveRow IsNot Nothing AndAlso mActiveRow.Update()
                Case UltraGridAction.DeleteRows
                    Return mActiveRow IsNot Nothing AndAlso mActiveRow.Delete()
            End Select
            If cur Is Nothing Then Return False
            Dim ri As Integer = cur.RowIndex, ci As Integer = cur.ColumnIndex
            Select Case action
                Case UltraGridAction.AboveCell, UltraGridAction.PrevRow
                    ri = NextDataLine(ri, -1)
                Case UltraGridAction.BelowCell, UltraGridAction.NextRow
                    ri = NextDataLine(ri, 1)
                Case UltraGridAction.NextCell, UltraGridAction.NextCellByTab
                    If ci + 1 < MyBase.Columns.Count AndAlso CellAt(ri, ci + 1) IsNot Nothing Then
                        ci += 1
                    Else
                        Dim n As Integer = NextDataLine(ri, 1)
                        If n <> ri Then ri = n : ci = 0
                    End If
                Case UltraGridAction.PrevCell, UltraGridAction.PrevCellByTab
                    If ci > 0 Then
                        ci -= 1
                    Else
                        Dim n As Integer = NextDataLine(ri, -1)
                        If n <> ri Then ri = n : ci = MyBase.Columns.Count - 1
                    End If
                Case UltraGridAction.FirstCellInRow : ci = 0
                Case UltraGridAction.LastCellInRow : ci = MyBase.Columns.Count - 1
                ' Actions not listed here do nothing and return False, whereas UltraGrid carries
                ' out many more, such as expanding or collapsing rows.
                Case Else
                    Return False
            End Select
            If ri = cur.RowIndex AndAlso ci = cur.ColumnIndex Then Return False
            Try
                CurrentCell = MyBase.Rows(ri).Cells(ci)
                Return CurrentCell Is MyBase.Rows(ri).Cells(ci)
            Catch
                Return False
            End Try
        End Function
        Private Function NextDataLine(from As Integer, dirn As Integer) As Integer
            Dim i As Integer = from + dirn
            While i >= 0 AndAlso i < MyBase.Rows.Count
                If Not TypeOf MyBase.Rows(i).Tag Is HeaderLine Then Return i
                i += dirn
            End While
            Return from
        End Function
    End Class

    ''' <summary>The grid's main element: maps a point to a header, row or cell element.</summary>
    Public Class UltraGridUIElement
        Inherits ControlUIElementBase
        Private ReadOnly mGrid As UltraGrid
        Friend Sub New(grid As UltraGrid)
            MyBase.New(grid)
            mGrid = grid
        End Sub
        Public Overrides Function ElementFromPoint(pt As Point) As UIElement
            Dim h As DataGridView.HitTestInfo = mGrid.HitTest(pt.X, pt.Y)
            If h.ColumnIndex < 0 AndAlso h.RowIndex < 0 Then Return Me
            Dim rect As Rectangle = If(h.RowIndex >= 0 AndAlso h.ColumnIndex >= 0, mGrid.GetCellDisplayRectangle(h.ColumnIndex, h.RowIndex, False), Rectangle.Empty)
            If h.Type = DataGridViewHitTestType.ColumnHeader Then
                Dim vis As List(Of UltraGridColumn) = mGrid.DisplayLayout.Bands(0).VisibleColumns()
                If h.ColumnIndex >= vis.Count Then Return Me
                Dim he As New HeaderUIElement(Me, vis(h.ColumnIndex).Header, mGrid.Rows) With {.Rect = mGrid.GetCellDisplayRectangle(h.ColumnIndex, -1, False)}
                Dim te As New TextUIElement(he, vis(h.ColumnIndex).Header.Caption) With {.Rect = he.Rect}
                he.ChildElements.Add(te)
                Return te
            End If
            If h.RowIndex < 0 Then Return Me
            Dim tag As Object = mGrid.ViewLineTag(h.RowIndex)
            If TypeOf tag Is HeaderLine Then
                Dim rc As RowsCollection = CType(tag, HeaderLine).Rows
                Dim vis As List(Of UltraGridColumn) = rc.Band.VisibleColumns()
                Dim he As New HeaderUIElement(Me, If(h.ColumnIndex >= 0 AndAlso h.ColumnIndex < vis.Count, vis(h.ColumnIndex).Header, Nothing), rc) With {.Rect = rect}
                Dim te As New TextUIElement(he, "") With {.Rect = rect}
                he.ChildElements.Add(te)
                Return te
            End If
            Dim r As UltraGridRow = TryCast(tag, UltraGridRow)
            If r Is Nothing Then Return Me
            Dim re As New RowUIElement(Me, r) With {.Rect = mGrid.GetRowDisplayRectangle(h.RowIndex, False)}
            Dim vcols As List(Of UltraGridColumn) = r.Band.VisibleColumns()
            If h.ColumnIndex < 0 OrElse h.ColumnIndex >= vcols.Count Then Return re
            Dim cell As UltraGridCell = r.Cells(vcols(h.ColumnIndex))
            Dim ce As New CellUIElement(re, cell) With {.Rect = rect}
            re.ChildElements.Add(ce)
            Dim t As New TextUIElement(ce, cell.DisplayText) With {.Rect = rect}
            ce.ChildElements.Add(t)
            Return t
        End Function
    End Class

    Public Class HeaderUIElement
        Inherits UIElement
        Friend Sub New(parent As UIElement, header As ColumnHeader, rows As RowsCollection)
            MyBase.New(parent, header, rows)
        End Sub
        Public ReadOnly Property Header As ColumnHeader
            Get
                Return CType(GetContext(GetType(ColumnHeader), False), ColumnHeader)
            End Get
        End Property
    End Class
    Public Class RowUIElement
        Inherits UIElement
        Friend Sub New(parent As UIElement, row As UltraGridRow)
            MyBase.New(parent, row, row.ParentCollection)
        End Sub
    End Class
    Public Class CellUIElement
        Inherits UIElement
        Friend Sub New(parent As UIElement, cell As UltraGridCell)
            MyBase.New(parent, cell, cell.Column)
        End Sub
    End Class

End Namespace
