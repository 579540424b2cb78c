' Stand-in for Infragistics.Win.UltraWinTree (Infragistics.Win assembly), built on the WinForms
' TreeView: keyed nodes (a key is unique in the tree), node overrides (bold / colour), data binding
' to a list with child lists (DataSet relations) where a node's cells are its row's columns, the
' select/expand events and a point-to-node element for drag and drop.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTree

    Public Enum SelectType
        None = 1
        [Single] = 2
    End Enum
    Public Enum ShowExpansionIndicator
        Never = 2
        CheckOnExpand = 3
        CheckOnDisplay = 4
    End Enum
    Public Enum NodeConnectorStyle
        None = 1
    End Enum
    Public Enum AutoFitColumns
        None = 1
        ResizeAllColumns = 2
    End Enum
    Public Enum NodeLayoutLabelPosition
        None = 1
    End Enum
    Public Enum ExpandAllType
        Always = 0
        OnlyNodesWithChildren = 1
    End Enum

    ''' <summary>Settings of a tree, a level or a node: the node appearance is applied to the node's look.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class Override
        Friend Event Changed As EventHandler
        Private mNodeAppearance As Appearance
        Public Property NodeAppearance As Appearance
            Get
                If mNodeAppearance Is Nothing Then
                    mNodeAppearance = New Appearance
                    AddHandler mNodeAppearance.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
                End If
                Return mNodeAppearance
            End Get
            Set(value As Appearance)
                mNodeAppearance = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Friend ReadOnly Property NodeAppearanceIfSet As Appearance
            Get
                Return mNodeAppearance
            End Get
        End Property
        ''' <summary>
        ''' SelectionType, ShowExpansionIndicator and Sort are only stored here. The TreeView keeps
        ''' one selected node, shows its own plus signs and keeps nodes in insertion order, whereas
        ''' the library honours these settings.
        ''' </summary>
        Public Property SelectionType As SelectType
        Public Property ShowExpansionIndicator As ShowExpansionIndicator
        Public Property Sort As Integer
    End Class

    Public Class OverridesCollection
        Private ReadOnly mList As New Dictionary(Of Integer, Override)
        ''' <summary>
        ''' A level's Override is made on first access but never applied here. Only a node's own
        ''' Override reaches its look, whereas the library applies level overrides to every node of
        ''' that level.
        ''' </summary>
        Default Public ReadOnly Property Item(level As Integer) As Override
            Get
                If Not mList.ContainsKey(level) Then mList(level) = New Override
                Return mList(level)
            End Get
        End Property
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class UltraTreeColumnSettings
        ''' <summary>
        ''' These column settings are only stored. Bound nodes here have no columns or headers, only
        ''' one text made of their visible cells joined by two spaces, whereas the library lays the
        ''' cells out in columns.
        ''' </summary>
        Public Property AutoFitColumns As AutoFitColumns
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleColumnHeader As UIElementBorderStyle
        Public Property LabelPosition As NodeLayoutLabelPosition
    End Class

    Public Class UltraTreeNodeColumnLayoutInfo
        Public Property LabelPosition As NodeLayoutLabelPosition
        ''' <summary>
        ''' Cell sizes are only stored, as cells are not laid out in columns here.
        ''' </summary>
        Public Property MinimumCellSize As Size
        Public Property PreferredCellSize As Size
    End Class

    ''' <summary>A column of bound nodes (one property of the bound rows).</summary>
    Public Class UltraTreeNodeColumn
        Private ReadOnly mSet As UltraTreeColumnSet
        Friend ReadOnly Prop As PropertyDescriptor
        Private mVisible As Boolean = True
        Friend Sub New(owner As UltraTreeColumnSet, prop As PropertyDescriptor)
            mSet = owner : Me.Prop = prop
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return Prop.Name
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return mSet.Columns.IndexOf(Me)
            End Get
        End Property
        ''' <summary>
        ''' Text is only stored; no column header shows it here.
        ''' </summary>
        Public Property Text As String
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mSet.Changed()
            End Set
        End Property
        Public ReadOnly Property LayoutInfo As New UltraTreeNodeColumnLayoutInfo
    End Class

    Public Class UltraTreeNodeColumnsCollection
        Implements IEnumerable
        Private ReadOnly mList As New List(Of UltraTreeNodeColumn)
        Friend Sub Add(c As UltraTreeNodeColumn)
            mList.Add(c)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNodeColumn
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTreeNodeColumn
            Get
                Return mList.First(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Friend Function IndexOf(c As UltraTreeNodeColumn) As Integer
            Return mList.IndexOf(c)
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    ''' <summary>The columns of one level of bound nodes; a node shows its visible cells' text.</summary>
    Public Class UltraTreeColumnSet
        Private ReadOnly mTree As UltraTree
        Private ReadOnly mColumns As New UltraTreeNodeColumnsCollection
        Friend ReadOnly Nodes As New List(Of UltraTreeNode)
        Friend Sub New(tree As UltraTree, props As PropertyDescriptorCollection)
            mTree = tree
            If props IsNot Nothing Then
                For Each p As PropertyDescriptor In props
                    If Not UltraTree.IsListProperty(p) Then mColumns.Add(New UltraTreeNodeColumn(Me, p))
                Next
            End If
        End Sub
        Public ReadOnly Property Columns As UltraTreeNodeColumnsCollection
            Get
                Return mColumns
            End Get
        End Property
        Public Property Key As String
        Friend Sub Changed()
            For Each n As UltraTreeNode In Nodes
                n.RefreshText()
            Next
        End Sub
    End Class

    Public Class UltraTreeNodeCell
        Private ReadOnly mNode As UltraTreeNode
        Private ReadOnly mColumn As UltraTreeNodeColumn
        Friend Sub New(node As UltraTreeNode, column As UltraTreeNodeColumn)
            mNode = node : mColumn = column
        End Sub
        Public ReadOnly Property Column As UltraTreeNodeColumn
            Get
                Return mColumn
            End Get
        End Property
        Public Property Value As Object
            Get
                Return mColumn.Prop.GetValue(mNode.ListObject)
            End Get
            Set(value As Object)
                mColumn.Prop.SetValue(mNode.ListObject, If(value, DBNull.Value))
                mNode.RefreshText()
            End Set
        End Property
        Public ReadOnly Property Text As String
            Get
                Dim v As Object = Value
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                Return Convert.ToString(v)
            End Get
        End Property
    End Class

    Public Class NodeCellsCollection
        Private ReadOnly mNode As UltraTreeNode
        Friend Sub New(node As UltraTreeNode)
            mNode = node
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNodeCell
            Get
                Return New UltraTreeNodeCell(mNode, mNode.ColumnSet.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTreeNodeCell
            Get
                Return New UltraTreeNodeCell(mNode, mNode.ColumnSet.Columns(key))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return If(mNode.ColumnSet Is Nothing, 0, mNode.ColumnSet.Columns.Count)
            End Get
        End Property
    End Class

    ''' <summary>A node of the tree (a WinForms TreeNode underneath).</summary>
    Public Class UltraTreeNode
        Implements Infragistics.Shared.ISelectableItem
        Friend ReadOnly TN As New TreeNode
        Private mKey As String
        Private mNodes As TreeNodesCollection
        Private mOverride As Override
        Private mCells As NodeCellsCollection
        Friend ListObject As Object
        Friend ColumnSet As UltraTreeColumnSet
        Friend ChildSet As UltraTreeColumnSet

        Public Sub New()
            TN.Tag = Me
        End Sub
        Public Sub New(key As String)
            Me.New()
            mKey = key
        End Sub
        Public Sub New(key As String, text As String)
            Me.New(key)
            TN.Text = text
        End Sub

        Public ReadOnly Property Control As UltraTree
            Get
                Return TryCast(TN.TreeView, UltraTree)
            End Get
        End Property
        Public Property Key As String
            Get
                Return mKey
            End Get
            Set(value As String)
                Dim t As UltraTree = Control
                If t IsNot Nothing Then t.ChangeKey(Me, value)
                mKey = value
            End Set
        End Property
        Public Property Text As String
            Get
                Return TN.Text
            End Get
            Set(value As String)
                TN.Text = value
            End Set
        End Property
        Public Property Tag As Object
        Public ReadOnly Property DataKey As Object
            Get
                Return ListObject
            End Get
        End Property
        Public ReadOnly Property Nodes As TreeNodesCollection
            Get
                If mNodes Is Nothing Then mNodes = New TreeNodesCollection(TN.Nodes, Me, Nothing)
                Return mNodes
            End Get
        End Property
        Public ReadOnly Property Parent As UltraTreeNode
            Get
                Return If(TN.Parent Is Nothing, Nothing, TryCast(TN.Parent.Tag, UltraTreeNode))
            End Get
        End Property
        Public ReadOnly Property ParentNodesCollection As TreeNodesCollection
            Get
                If Parent IsNot Nothing Then Return Parent.Nodes
                Return If(Control Is Nothing, Nothing, Control.Nodes)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return TN.Index
            End Get
        End Property
        Public ReadOnly Property Level As Integer
            Get
                Return TN.Level
            End Get
        End Property
        Public ReadOnly Property HasNodes As Boolean
            Get
                Return TN.Nodes.Count > 0
            End Get
        End Property
        Public ReadOnly Property FullPath As String
            Get
                Return TN.FullPath
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return TN.IsExpanded
            End Get
            Set(value As Boolean)
                If value Then TN.Expand() Else TN.Collapse()
            End Set
        End Property
        Public Property Selected As Boolean
            Get
                Return TN.TreeView IsNot Nothing AndAlso TN.TreeView.SelectedNode Is TN
            End Get
            Set(value As Boolean)
                If TN.TreeView Is Nothing Then Return
                If value Then
                    TN.TreeView.SelectedNode = TN
                ElseIf TN.TreeView.SelectedNode Is TN Then
                    TN.TreeView.SelectedNode = Nothing
                End If
            End Set
        End Property
        Public ReadOnly Property IsSelected As Boolean Implements Infragistics.Shared.ISelectableItem.IsSelected
            Get
                Return Selected
            End Get
        End Property
        ''' <summary>
        ''' IsActive is the same as Selected here, whereas the library keeps the active node and the
        ''' selected nodes apart, so a node can be active without being selected.
        ''' </summary>
        Public ReadOnly Property IsActive As Boolean
            Get
                Return Selected
            End Get
        End Property
        ''' <summary>
        ''' Visible and Enabled are only stored, so the node stays shown and selectable here,
        ''' whereas the library hides a node whose Visible is False and disables one whose Enabled
        ''' is False.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Override As Override
            Get
                If mOverride Is Nothing Then
                    mOverride = New Override
                    AddHandler mOverride.Changed, Sub(s, e) ApplyLook()
                End If
                Return mOverride
            End Get
            Set(value As Override)
                mOverride = value
                If value IsNot Nothing Then AddHandler value.Changed, Sub(s, e) ApplyLook()
                ApplyLook()
            End Set
        End Property
        Public ReadOnly Property Cells As NodeCellsCollection
            Get
                If mCells Is Nothing Then mCells = New NodeCellsCollection(Me)
                Return mCells
            End Get
        End Property

        ''' <summary>Shows the node's appearance (bold, colours) on the TreeNode.</summary>
        Friend Sub ApplyLook()
            Dim a As Appearance = If(mOverride Is Nothing, Nothing, mOverride.NodeAppearanceIfSet)
            ' Only ForeColor, BackColor and bold are taken from the appearance here; its image and
            ' other font settings are ignored, unlike the library.
            If a Is Nothing Then Return
            TN.ForeColor = If(a.ForeColor.IsEmpty, Color.Empty, a.ForeColor)
            TN.BackColor = If(a.BackColor.IsEmpty, Color.Empty, Color.FromArgb(255, a.BackColor))
            Dim baseFont As Font = If(TN.TreeView IsNot Nothing, TN.TreeView.Font, System.Windows.Forms.Control.DefaultFont)
            TN.NodeFont = If(a.FontData.Bold = DefaultableBoolean.True, New Font(baseFont, FontStyle.Bold), Nothing)
            If a.FontData.Bold = DefaultableBoolean.True Then TN.Text = TN.Text
        End Sub
        ''' <summary>A bound node's text: its visible cells.</summary>
        Friend Sub RefreshText()
            If ColumnSet Is Nothing Then Return
            Dim parts As New List(Of String)
            For Each c As UltraTreeNodeColumn In ColumnSet.Columns
                If c.Visible Then parts.Add(New UltraTreeNodeCell(Me, c).Text)
            Next
            TN.Text = String.Join("  ", parts.Where(Function(p) p <> ""))
        End Sub

        Public Sub ExpandAll()
            TN.ExpandAll()
        End Sub
        Public Sub ExpandAll(type As ExpandAllType)
            If type = ExpandAllType.OnlyNodesWithChildren AndAlso TN.Nodes.Count = 0 Then Return
            TN.ExpandAll()
        End Sub
        Public Sub CollapseAll()
            TN.Collapse(False)
        End Sub
        Public Sub Remove()
            Dim pc As TreeNodesCollection = ParentNodesCollection
            If pc IsNot Nothing Then pc.Remove(Me) Else TN.Remove()
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class TreeNodesCollection
        Implements IEnumerable
        Private ReadOnly mNodes As TreeNodeCollection
        Private ReadOnly mParent As UltraTreeNode
        Private ReadOnly mTree As UltraTree
        Private mOverride As Override
        Friend ColumnSet As UltraTreeColumnSet

        Friend Sub New(nodes As TreeNodeCollection, parent As UltraTreeNode, tree As UltraTree)
            mNodes = nodes : mParent = parent : mTree = tree
        End Sub
        Private ReadOnly Property Tree As UltraTree
            Get
                Return If(mTree, If(mParent Is Nothing, Nothing, mParent.Control))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mNodes.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return CType(mNodes(index).Tag, UltraTreeNode)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTreeNode
            Get
                For Each tn As TreeNode In mNodes
                    Dim n As UltraTreeNode = CType(tn.Tag, UltraTreeNode)
                    If String.Equals(n.Key, key, StringComparison.OrdinalIgnoreCase) Then Return n
                Next
                Throw New ArgumentException("Key not found: " & key, "key")
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            For Each tn As TreeNode In mNodes
                If String.Equals(CType(tn.Tag, UltraTreeNode).Key, key, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function
        Public Function IndexOf(node As UltraTreeNode) As Integer
            Return mNodes.IndexOf(node.TN)
        End Function
        ''' <summary>
        ''' This Override is kept but never read here, so it changes no node's look, whereas the
        ''' library applies it to the nodes of the collection.
        ''' </summary>
        Public ReadOnly Property Override As Override
            Get
                If mOverride Is Nothing Then mOverride = New Override
                Return mOverride
            End Get
        End Property
        ''' <summary>The column set of the bound nodes in this collection.</summary>
        Public ReadOnly Property ColumnSetResolved As UltraTreeColumnSet
            Get
                If ColumnSet IsNot Nothing Then Return ColumnSet
                If mParent IsNot Nothing AndAlso mParent.ChildSet IsNot Nothing Then Return mParent.ChildSet
                If mNodes.Count > 0 Then Return CType(mNodes(0).Tag, UltraTreeNode).ColumnSet
                Return Nothing
            End Get
        End Property

        Public Function Add() As UltraTreeNode
            Return Add(New UltraTreeNode())
        End Function
        Public Function Add(key As String) As UltraTreeNode
            Return Add(New UltraTreeNode(key, key))
        End Function
        Public Function Add(key As String, text As String) As UltraTreeNode
            Return Add(New UltraTreeNode(key, text))
        End Function
        Public Function Add(node As UltraTreeNode) As UltraTreeNode
            Insert(mNodes.Count, node)
            Return node
        End Function
        Public Sub AddRange(nodes() As UltraTreeNode)
            For Each n As UltraTreeNode In nodes
                Add(n)
            Next
        End Sub
        ''' <summary>Inserts a node; a key already in the tree is refused (ArgumentException).</summary>
        Public Sub Insert(index As Integer, node As UltraTreeNode)
            Dim t As UltraTree = Tree
            If t IsNot Nothing Then t.RegisterKeys(node)
            mNodes.Insert(index, node.TN)
            node.ApplyLook()
        End Sub
        Public Function Insert(index As Integer, key As String, text As String) As UltraTreeNode
            Dim n As New UltraTreeNode(key, text)
            Insert(index, n)
            Return n
        End Function
        Public Sub Remove(node As UltraTreeNode)
            Dim t As UltraTree = Tree
            If t IsNot Nothing Then t.UnregisterKeys(node)
            mNodes.Remove(node.TN)
        End Sub
        Public Sub RemoveAt(index As Integer)
            Remove(Item(index))
        End Sub
        Public Sub Clear()
            Dim t As UltraTree = Tree
            If t IsNot Nothing Then
                For Each tn As TreeNode In mNodes
                    t.UnregisterKeys(CType(tn.Tag, UltraTreeNode))
                Next
            End If
            mNodes.Clear()
        End Sub
        Public Function GetEnumerator() As NodeEnumerator
            Dim l As New List(Of UltraTreeNode)
            For Each tn As TreeNode In mNodes
                l.Add(CType(tn.Tag, UltraTreeNode))
            Next
            Return New NodeEnumerator(l)
        End Function
        Private Function GetIEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ' The enumerator of a TreeNodesCollection: the nodes as they stood when it was made.
    Public Class NodeEnumerator
        Implements IEnumerator
        Private ReadOnly mList As List(Of UltraTreeNode)
        Private mIndex As Integer = -1
        Friend Sub New(list As List(Of UltraTreeNode))
            mList = list
        End Sub
        Public ReadOnly Property Current As UltraTreeNode
            Get
                Return mList(mIndex)
            End Get
        End Property
        Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            mIndex += 1
            Return mIndex < mList.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            mIndex = -1
        End Sub
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs
        Private ReadOnly mNode As UltraTreeNode
        Public Sub New(node As UltraTreeNode)
            mNode = node
        End Sub
        Public ReadOnly Property TreeNode As UltraTreeNode
            Get
                Return mNode
            End Get
        End Property
    End Class
    Public Delegate Sub AfterNodeChangedEventHandler(sender As Object, e As NodeEventArgs)


    Public Class SelectEventArgs
        Inherits EventArgs
        Private ReadOnly mNew As SelectedNodesCollection
        Friend Sub New(nodes As SelectedNodesCollection)
            mNew = nodes
        End Sub
        Public ReadOnly Property NewSelections As SelectedNodesCollection
            Get
                Return mNew
            End Get
        End Property
    End Class
    Public Delegate Sub AfterNodeSelectEventHandler(sender As Object, e As SelectEventArgs)

    Public Class BeforeSelectEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mNew As SelectedNodesCollection
        Friend Sub New(nodes As SelectedNodesCollection)
            mNew = nodes
        End Sub
        Public ReadOnly Property NewSelections As SelectedNodesCollection
            Get
                Return mNew
            End Get
        End Property
    End Class
    Public Delegate Sub BeforeNodeSelectEventHandler(sender As Object, e As BeforeSelectEventArgs)

    ''' <summary>A fixed list of nodes (the selection an event is about).</summary>
    Public Class SelectedNodesCollection
        Implements IEnumerable
        Private ReadOnly mList As New List(Of UltraTreeNode)
        Friend Sub New(node As UltraTreeNode)
            If node IsNot Nothing Then mList.Add(node)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return mList(index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class InitializeDataNodeEventArgs
        Inherits EventArgs
        Private ReadOnly mNode As UltraTreeNode
        Private ReadOnly mRe As Boolean
        Public Sub New(node As UltraTreeNode, reinitialize As Boolean)
            mNode = node : mRe = reinitialize
        End Sub
        Public ReadOnly Property Node As UltraTreeNode
            Get
                Return mNode
            End Get
        End Property
        Public ReadOnly Property Reinitialize As Boolean
            Get
                Return mRe
            End Get
        End Property
    End Class
    Public Delegate Sub InitializeDataNodeEventHandler(sender As Object, e As InitializeDataNodeEventArgs)

    ''' <summary>The tree's main element: maps a point to the node there.</summary>
    Public Class UltraTreeUIElement
        Inherits ControlUIElementBase
        Private ReadOnly mTree As UltraTree
        Friend Sub New(tree As UltraTree)
            MyBase.New(tree)
            mTree = tree
        End Sub
        Public Overrides Function ElementFromPoint(pt As Point) As UIElement
            Dim n As UltraTreeNode = mTree.GetNodeFromPoint(pt)
            If n Is Nothing Then Return Me
            ' The element returned for a node is always a text element over the node's whole
            ' bounds, even at its expansion sign or image, whereas the library returns the element
            ' actually under the point.
            Dim ne As New NodeUIElement(Me, n) With {.Rect = n.TN.Bounds}
            Dim te As New TextUIElement(ne, n.Text) With {.Rect = n.TN.Bounds}
            ne.ChildElements.Add(te)
            Return te
        End Function
    End Class
    Public Class NodeUIElement
        Inherits UIElement
        Friend Sub New(parent As UIElement, node As UltraTreeNode)
            MyBase.New(parent, node)
        End Sub
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Public Shadows Event AfterSelect As AfterNodeSelectEventHandler
        Public Shadows Event BeforeSelect As BeforeNodeSelectEventHandler
        Public Shadows Event AfterExpand As AfterNodeChangedEventHandler
        Public Event InitializeDataNode As InitializeDataNodeEventHandler

        Private ReadOnly mNodes As TreeNodesCollection
        Private ReadOnly mKeys As New Dictionary(Of String, UltraTreeNode)(StringComparer.OrdinalIgnoreCase)
        Private mOverride As New Override
        Private ReadOnly mLevelOverrides As New OverridesCollection
        Private ReadOnly mColumnSettings As New UltraTreeColumnSettings
        Private mUIElement As UltraTreeUIElement
        Private mDataSource As Object
        Private mDataMember As String = ""

        Public Sub New()
            mNodes = New TreeNodesCollection(MyBase.Nodes, Nothing, Me)
            HideSelection = False
            ' Made now so it follows the mouse from the first move on.
            mUIElement = New UltraTreeUIElement(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return mNodes
            End Get
        End Property
        Public Property ActiveNode As UltraTreeNode
            Get
                Return If(SelectedNode Is Nothing, Nothing, TryCast(SelectedNode.Tag, UltraTreeNode))
            End Get
            Set(value As UltraTreeNode)
                SelectedNode = If(value Is Nothing, Nothing, value.TN)
            End Set
        End Property
        ''' <summary>
        ''' At most one node, the active one, is ever selected here; the library can hold a
        ''' selection apart from the active node.
        ''' </summary>
        Public ReadOnly Property SelectedNodes As SelectedNodesCollection
            Get
                Return New SelectedNodesCollection(ActiveNode)
            End Get
        End Property
        ''' <summary>
        ''' The tree's Override is kept but never applied to nodes here, whereas the library applies
        ''' its settings, such as NodeAppearance, to every node.
        ''' </summary>
        Public Property Override As Override
            Get
                Return mOverride
            End Get
            Set(value As Override)
                mOverride = If(value, New Override)
            End Set
        End Property
        Public ReadOnly Property NodeLevelOverrides As OverridesCollection
            Get
                Return mLevelOverrides
            End Get
        End Property
        Public ReadOnly Property ColumnSettings As UltraTreeColumnSettings
            Get
                Return mColumnSettings
            End Get
        End Property
        ''' <summary>
        ''' Connector colour and style and ImageTransparentColor are only stored. The TreeView draws
        ''' its own lines, whereas the library draws connectors in this style and colour, or none
        ''' for None.
        ''' </summary>
        Public Property NodeConnectorColor As Color
        Public Property NodeConnectorStyle As NodeConnectorStyle
        Public Property ImageTransparentColor As Color
        Public ReadOnly Property UIElement As UltraTreeUIElement
            Get
                If mUIElement Is Nothing Then mUIElement = New UltraTreeUIElement(Me)
                Return mUIElement
            End Get
        End Property
        Public Function GetNodeFromPoint(pt As Point) As UltraTreeNode
            Dim tn As TreeNode = GetNodeAt(pt)
            Return If(tn Is Nothing, Nothing, TryCast(tn.Tag, UltraTreeNode))
        End Function
        Public Function GetNodeFromPoint(x As Integer, y As Integer) As UltraTreeNode
            Return GetNodeFromPoint(New Point(x, y))
        End Function

#Region "Keys"
        Friend Sub RegisterKeys(node As UltraTreeNode)
            Dim all As New List(Of UltraTreeNode)
            Collect(node, all)
            For Each n As UltraTreeNode In all
                If Not String.IsNullOrEmpty(n.Key) AndAlso mKeys.ContainsKey(n.Key) AndAlso mKeys(n.Key) IsNot n Then
                    Throw New ArgumentException("Key already exists: " & n.Key, "key")
                End If
            Next
            For Each n As UltraTreeNode In all
                If Not String.IsNullOrEmpty(n.Key) Then mKeys(n.Key) = n
            Next
        End Sub
        Friend Sub UnregisterKeys(node As UltraTreeNode)
            Dim all As New List(Of UltraTreeNode)
            Collect(node, all)
            For Each n As UltraTreeNode In all
                If Not String.IsNullOrEmpty(n.Key) AndAlso mKeys.ContainsKey(n.Key) AndAlso mKeys(n.Key) Is n Then mKeys.Remove(n.Key)
            Next
        End Sub
        Friend Sub ChangeKey(node As UltraTreeNode, newKey As String)
            If Not String.IsNullOrEmpty(newKey) AndAlso mKeys.ContainsKey(newKey) AndAlso mKeys(newKey) IsNot node Then
                Throw New ArgumentException("Key already exists: " & newKey, "key")
            End If
            If Not String.IsNullOrEmpty(node.Key) Then mKeys.Remove(node.Key)
            If Not String.IsNullOrEmpty(newKey) Then mKeys(newKey) = node
        End Sub
        Private Shared Sub Collect(node As UltraTreeNode, all As List(Of UltraTreeNode))
            all.Add(node)
            For Each tn As TreeNode In node.TN.Nodes
                Collect(CType(tn.Tag, UltraTreeNode), all)
            Next
        End Sub
#End Region

#Region "Binding"
        Friend Shared Function IsListProperty(p As PropertyDescriptor) As Boolean
            Dim t As Type = p.PropertyType
            If t Is GetType(String) OrElse t.IsArray Then Return False
            Return GetType(IList).IsAssignableFrom(t) OrElse GetType(IListSource).IsAssignableFrom(t)
        End Function

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                SetDataBinding(value, mDataMember)
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return mDataMember
            End Get
            Set(value As String)
                mDataMember = If(value, "")
            End Set
        End Property

        ''' <summary>Makes a node per row of the list (with its child rows under it); InitializeDataNode for each.</summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            mDataSource = dataSource
            mDataMember = If(dataMember, "")
            BeginUpdate()
            Try
                mNodes.Clear()
                mNodes.ColumnSet = Nothing
                If dataSource Is Nothing Then Return
                Dim l As Object = If(TypeOf dataSource Is DataTable AndAlso mDataMember = "", CType(dataSource, DataTable).DefaultView, ListBindingHelper.GetList(dataSource, mDataMember))
                If TypeOf l Is IListSource Then l = CType(l, IListSource).GetList()
                Dim list As IList = TryCast(l, IList)
                If list Is Nothing Then Return
                Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(list)
                Dim cs As New UltraTreeColumnSet(Me, props)
                mNodes.ColumnSet = cs
                AddBoundNodes(mNodes, list, cs, props, 1)
            Finally
                EndUpdate()
            End Try
        End Sub

        Private Sub AddBoundNodes(target As TreeNodesCollection, list As IList, cs As UltraTreeColumnSet, props As PropertyDescriptorCollection, depth As Integer)
            Dim childProps As New List(Of PropertyDescriptor)
            For Each p As PropertyDescriptor In props
                If IsListProperty(p) Then childProps.Add(p)
            Next
            Dim childSets As New Dictionary(Of PropertyDescriptor, UltraTreeColumnSet)
            For Each o As Object In list
                Dim n As New UltraTreeNode
                n.ListObject = o
                n.ColumnSet = cs
                cs.Nodes.Add(n)
                n.RefreshText()
                target.Add(n)
                If depth < 10 Then
                    For Each cp As PropertyDescriptor In childProps
                        Dim v As Object = cp.GetValue(o)
                        If TypeOf v Is IListSource Then v = CType(v, IListSource).GetList()
                        Dim cl As IList = TryCast(v, IList)
                        If cl Is Nothing Then Continue For
                        Dim cprops As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(cl)
                        If Not childSets.ContainsKey(cp) Then childSets(cp) = New UltraTreeColumnSet(Me, cprops) With {.Key = cp.Name}
                        n.ChildSet = childSets(cp)
                        AddBoundNodes(n.Nodes, cl, childSets(cp), cprops, depth + 1)
                    Next
                End If
                RaiseEvent InitializeDataNode(Me, New InitializeDataNodeEventArgs(n, False))
            Next
        End Sub

        ''' <summary>Drops the nodes and the binding (the settings go back to their defaults).</summary>
        Public Sub Reset()
            mDataSource = Nothing
            mDataMember = ""
            mNodes.Clear()
            mNodes.ColumnSet = Nothing
        End Sub
#End Region

#Region "Events"
        Protected Overrides Sub OnBeforeSelect(e As TreeViewCancelEventArgs)
            MyBase.OnBeforeSelect(e)
            Dim n As UltraTreeNode = If(e.Node Is Nothing, Nothing, TryCast(e.Node.Tag, UltraTreeNode))
            Dim be As New BeforeSelectEventArgs(New SelectedNodesCollection(n))
            RaiseEvent BeforeSelect(Me, be)
            If be.Cancel Then e.Cancel = True
        End Sub
        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            Dim n As UltraTreeNode = If(e.Node Is Nothing, Nothing, TryCast(e.Node.Tag, UltraTreeNode))
            RaiseEvent AfterSelect(Me, New SelectEventArgs(New SelectedNodesCollection(n)))
        End Sub
        Protected Overrides Sub OnAfterExpand(e As TreeViewEventArgs)
            MyBase.OnAfterExpand(e)
            RaiseEvent AfterExpand(Me, New NodeEventArgs(TryCast(e.Node.Tag, UltraTreeNode)))
        End Sub
        ''' <summary>A click selects the node under the mouse at once (before a drag starts from it).</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim tn As TreeNode = GetNodeAt(e.Location)
            If tn IsNot Nothing AndAlso tn IsNot SelectedNode Then SelectedNode = tn
            MyBase.OnMouseDown(e)
        End Sub
#End Region
    End Class

End Namespace
