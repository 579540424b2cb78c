' Stand-in for Infragistics.Win.UltraWinToolbars (Infragistics.Win assembly): a toolbars manager
' whose root tools (captions, images) have instances in toolbars and popup menus. Each toolbar shows
' as a WinForms ToolStrip in the dock area of its side; a click raises ToolClick with the clicked
' instance (Key, Tag, and Index = its position in its toolbar or menu). A state button is checked
' by the click before ToolClick.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class AppearancesHolder
        Public Property Appearance As Appearance = New Appearance
    End Class

    ''' <summary>What all instances of a root tool share.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class SharedProps
        Friend Owner As ToolBase
        Private mCaption As String
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                If Owner IsNot Nothing Then Owner.Changed()
            End Set
        End Property
        Public Property AppearancesSmall As New AppearancesHolder
        ''' <summary>
        ''' AppearancesLarge is never read here, so toolbars and menus show only the small image,
        ''' whereas the library uses the large image where large images are shown.
        ''' </summary>
        Public Property AppearancesLarge As New AppearancesHolder
        ''' <summary>
        ''' ToolTipText, Enabled and Visible are read only when the strips are built. A change made
        ''' afterwards shows only at the next rebuild, which comes from a caption change or an added
        ''' or removed tool or toolbar; the library updates the tool at once.
        ''' </summary>
        Public Property ToolTipText As String
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Category is only stored here; the library uses it to group tools in its customize
        ''' dialog.
        ''' </summary>
        Public Property Category As String
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Caption As String
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class PopupMenuSettings
        Public Property ToolAppearance As Appearance = New Appearance
        ''' <summary>
        ''' This Appearance is never applied to the menu here, since BuildMenu takes only
        ''' ToolAppearance's back colour, whereas the library draws the popup with both.
        ''' </summary>
        Public Property Appearance As Appearance = New Appearance
    End Class

    ''' <summary>A tool: a root tool of the manager or an instance of it in a toolbar or menu.</summary>
    Public MustInherit Class ToolBase
        Private ReadOnly mKey As String
        Private mShared As New SharedProps
        Private ReadOnly mInstance As New InstanceProps
        Friend Manager As UltraToolbarsManager
        Friend OwnerTools As ToolsCollection
        Friend Item As ToolStripItem

        Protected Sub New(key As String)
            mKey = key
            mShared.Owner = Me
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return mKey
            End Get
        End Property
        Public Property Tag As Object
        Public Property CustomizedCaption As String
        ''' <summary>The root tool of the same key (the tool itself when it is a root tool).</summary>
        Friend ReadOnly Property Root As ToolBase
            Get
                If Manager Is Nothing OrElse (OwnerTools IsNot Nothing AndAlso OwnerTools.IsRoot) Then Return Me
                Dim r As ToolBase = Manager.Tools.Find(mKey)
                Return If(r, Me)
            End Get
        End Property
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return Root.mShared
            End Get
        End Property
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return mShared
            End Get
        End Property
        Public ReadOnly Property InstanceProps As InstanceProps
            Get
                Return mInstance
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(OwnerTools Is Nothing, -1, OwnerTools.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property OwnerIsMenu As Boolean
            Get
                Return OwnerTools IsNot Nothing AndAlso TypeOf OwnerTools.Owner Is PopupMenuTool
            End Get
        End Property
        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
        Public ReadOnly Property CaptionResolved As String
            Get
                If Not String.IsNullOrEmpty(CustomizedCaption) Then Return CustomizedCaption
                If Not String.IsNullOrEmpty(mInstance.Caption) Then Return mInstance.Caption
                Dim c As String = SharedProps.Caption
                If String.IsNullOrEmpty(c) AndAlso Root IsNot Me Then c = Root.CustomizedCaption
                Return If(String.IsNullOrEmpty(c), mKey, c)
            End Get
        End Property
        ''' <summary>A fresh instance of this tool (for a toolbar or menu).</summary>
        Friend MustOverride Function MakeInstance() As ToolBase
        Friend Sub Changed()
            If Manager IsNot Nothing Then Manager.Rebuild()
        End Sub
        ''' <summary>Clicks the tool: a state button flips, then ToolClick is raised.</summary>
        Friend Overridable Sub Click()
            If Manager IsNot Nothing Then Manager.RaiseToolClick(Me)
        End Sub
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Friend Overrides Function MakeInstance() As ToolBase
            Return New ButtonTool(Key)
        End Function
    End Class

    Public Class StateButtonTool
        Inherits ToolBase
        Private mChecked As Boolean
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Sub New(key As String, optionSetKey As String)
            MyBase.New(key)
            Me.OptionSetKey = optionSetKey
        End Sub
        ''' <summary>
        ''' OptionSetKey is only stored: a click toggles a state button alone and leaves other
        ''' buttons with the same key as they are, whereas in the library the buttons of one option
        ''' set act like radio buttons.
        ''' </summary>
        Public Property OptionSetKey As String
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                mChecked = value
                If TypeOf Item Is ToolStripButton Then CType(Item, ToolStripButton).Checked = value
                If TypeOf Item Is ToolStripMenuItem Then CType(Item, ToolStripMenuItem).Checked = value
            End Set
        End Property
        Friend Overrides Function MakeInstance() As ToolBase
            Return New StateButtonTool(Key, OptionSetKey)
        End Function
        Friend Overrides Sub Click()
            Checked = Not Checked
            MyBase.Click()
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Private ReadOnly mTools As ToolsCollection
        Public Sub New(key As String)
            MyBase.New(key)
            mTools = New ToolsCollection(Me, False)
        End Sub
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return mTools
            End Get
        End Property
        Public ReadOnly Property Settings As New PopupMenuSettings
        Friend Overrides Function MakeInstance() As ToolBase
            Dim p As New PopupMenuTool(Key)
            Return p
        End Function
        ''' <summary>The menu of this popup's tools (clicks raise the manager's ToolClick).</summary>
        Friend Function BuildMenu() As ContextMenuStrip
            Dim m As New ContextMenuStrip
            If Not Settings.ToolAppearance.BackColor.IsEmpty Then m.BackColor = Settings.ToolAppearance.BackColor
            For Each t As ToolBase In mTools
                If t.InstanceProps.IsFirstInGroup AndAlso m.Items.Count > 0 Then m.Items.Add(New ToolStripSeparator)
                Dim it As New ToolStripMenuItem(t.CaptionResolved)
                Dim tool As ToolBase = t
                If TypeOf t Is StateButtonTool Then it.Checked = CType(t, StateButtonTool).Checked
                AddHandler it.Click, Sub(s, e) tool.Click()
                t.Item = it
                m.Items.Add(it)
            Next
            Return m
        End Function
    End Class

    Public Class ToolsCollection
        Implements IEnumerable
        Friend ReadOnly Owner As Object
        Friend ReadOnly IsRoot As Boolean
        Private ReadOnly mList As New List(Of ToolBase)
        Friend Sub New(owner As Object, isRoot As Boolean)
            Me.Owner = owner : Me.IsRoot = isRoot
        End Sub
        Private ReadOnly Property Manager As UltraToolbarsManager
            Get
                If TypeOf Owner Is UltraToolbarsManager Then Return CType(Owner, UltraToolbarsManager)
                If TypeOf Owner Is UltraToolbar Then Return CType(Owner, UltraToolbar).Manager
                If TypeOf Owner Is PopupMenuTool Then Return CType(Owner, PopupMenuTool).Manager
                Return Nothing
            End Get
        End Property
        Friend Function Find(key As String) As ToolBase
            Return mList.FirstOrDefault(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Default Public ReadOnly Property Item(index As Integer) As ToolBase
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t As ToolBase = Find(key)
                If t Is Nothing Then Throw New KeyNotFoundException("Key not found: " & key)
                Return t
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function IndexOf(tool As ToolBase) As Integer
            Return mList.IndexOf(tool)
        End Function
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        ''' <summary>Adds a tool (a root tool's key must be new in the manager).</summary>
        Public Function Add(tool As ToolBase) As Integer
            If IsRoot AndAlso Find(tool.Key) IsNot Nothing Then Throw New ArgumentException("Key already exists: " & tool.Key, "tool")
            tool.OwnerTools = Me
            tool.Manager = Manager
            mList.Add(tool)
            If TypeOf tool Is PopupMenuTool Then
                For Each t As ToolBase In CType(tool, PopupMenuTool).Tools
                    t.Manager = tool.Manager
                Next
            End If
            If Manager IsNot Nothing Then Manager.Rebuild()
            Return mList.Count - 1
        End Function
        Public Sub AddRange(tools() As ToolBase)
            For Each t As ToolBase In tools
                Add(t)
            Next
        End Sub
        ''' <summary>Adds an instance of the manager's root tool with this key.</summary>
        Public Function AddTool(key As String) As ToolBase
            Dim m As UltraToolbarsManager = Manager
            Dim root As ToolBase = If(m Is Nothing, Nothing, m.Tools.Find(key))
            If root Is Nothing Then Throw New ArgumentException("No tool has the key " & key, "key")
            Dim inst As ToolBase = root.MakeInstance()
            Add(inst)
            Return inst
        End Function
        ''' <summary>Removes a tool; removing a root tool removes its instances as well.</summary>
        Public Sub Remove(tool As ToolBase)
            If Not mList.Remove(tool) Then Return
            tool.OwnerTools = Nothing
            Dim m As UltraToolbarsManager = Manager
            If IsRoot AndAlso m IsNot Nothing Then m.RemoveInstances(tool.Key)
            If m IsNot Nothing Then m.Rebuild()
        End Sub
        Friend Sub RemoveKey(key As String)
            mList.RemoveAll(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Sub
        Public Sub RemoveAt(index As Integer)
            Remove(mList(index))
        End Sub
        Public Sub Clear()
            For Each t As ToolBase In mList.ToList()
                Remove(t)
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.ToList().GetEnumerator()
        End Function
    End Class

    Public Class UltraToolbar
        Private ReadOnly mKey As String
        Private ReadOnly mTools As ToolsCollection
        Friend Manager As UltraToolbarsManager
        Friend Strip As ToolStrip
        Public Sub New(key As String)
            mKey = key
            mTools = New ToolsCollection(Me, False)
        End Sub
        Public ReadOnly Property Key As String
            Get
                Return mKey
            End Get
        End Property
        Public Property Text As String
        ''' <summary>
        ''' DockedColumn and DockedRow are only stored. Each toolbar here takes a row of its own in
        ''' its side's dock area, in the order the toolbars were added, whereas the library places
        ''' toolbars by these values.
        ''' </summary>
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition = DockedPosition.Top
        Private mVisible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Strip IsNot Nothing Then Strip.Visible = value
            End Set
        End Property
        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return mTools
            End Get
        End Property
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return mTools
            End Get
        End Property
    End Class

    Public Class UltraToolbarsCollection
        Implements IEnumerable
        Private ReadOnly mManager As UltraToolbarsManager
        Private ReadOnly mList As New List(Of UltraToolbar)
        Friend Sub New(manager As UltraToolbarsManager)
            mManager = manager
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UltraToolbar
            Get
                Return mList(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraToolbar
            Get
                Return mList.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property
        Public Function Add(key As String) As UltraToolbar
            Dim t As New UltraToolbar(key)
            Add(t)
            Return t
        End Function
        Private Sub Add(t As UltraToolbar)
            t.Manager = mManager
            For Each tool As ToolBase In t.Tools
                tool.Manager = mManager
            Next
            mList.Add(t)
            mManager.Rebuild()
        End Sub
        Public Sub AddRange(toolbars() As UltraToolbar)
            For Each t As UltraToolbar In toolbars
                Add(t)
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Private ReadOnly mTool As ToolBase
        Public Sub New(tool As ToolBase)
            mTool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
            Get
                Return mTool
            End Get
        End Property
    End Class
    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)

    ''' <summary>The strip area on one side of the container; it holds the toolbars docked there.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private mManager As UltraToolbarsManager
        Public Property DockedPosition As DockedPosition
        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return mManager
            End Get
            Set(value As UltraToolbarsManager)
                mManager = value
                If value IsNot Nothing Then value.AddDockArea(Me)
            End Set
        End Property
        Friend Sub Fill(strips As List(Of ToolStrip))
            SuspendLayout()
            Controls.Clear()
            Dim horizontal As Boolean = DockedPosition = DockedPosition.Top OrElse DockedPosition = DockedPosition.Bottom
            Dock = If(DockedPosition = DockedPosition.Top, DockStyle.Top, If(DockedPosition = DockedPosition.Bottom, DockStyle.Bottom, If(DockedPosition = DockedPosition.Left, DockStyle.Left, DockStyle.Right)))
            Dim total As Integer = 0
            For i As Integer = strips.Count - 1 To 0 Step -1
                Dim s As ToolStrip = strips(i)
                s.Dock = If(horizontal, DockStyle.Top, DockStyle.Left)
                s.LayoutStyle = If(horizontal, ToolStripLayoutStyle.HorizontalStackWithOverflow, ToolStripLayoutStyle.VerticalStackWithOverflow)
                Controls.Add(s)
                total += If(horizontal, s.PreferredSize.Height, s.PreferredSize.Width)
            Next
            If horizontal Then Height = total Else Width = total
            ResumeLayout()
        End Sub
    End Class

    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Public Event ToolClick As ToolClickEventHandler

        Private ReadOnly mTools As ToolsCollection
        Private ReadOnly mToolbars As UltraToolbarsCollection
        Private ReadOnly mAreas As New List(Of UltraToolbarsDockArea)
        Private mInit As Boolean

        Public Sub New()
            mTools = New ToolsCollection(Me, True)
            mToolbars = New UltraToolbarsCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return mTools
            End Get
        End Property
        Public ReadOnly Property Toolbars As UltraToolbarsCollection
            Get
                Return mToolbars
            End Get
        End Property
        ''' <summary>
        ''' DockWithinContainer and DockWithinContainerBaseType are only stored and no dock areas
        ''' are made here. Toolbars appear only in an UltraToolbarsDockArea whose ToolbarsManager is
        ''' set to this manager, whereas the library creates the dock areas in that container
        ''' itself.
        ''' </summary>
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property DesignerFlags As Integer
        Public Property Appearance As Appearance = New Appearance
        Public Property ImageSizeSmall As Size
        ''' <summary>
        ''' ImageTransparentColor is only stored, so images are shown as they are, without the
        ''' library's treatment of that colour as transparent.
        ''' </summary>
        Public Property ImageTransparentColor As Color
        ''' <summary>
        ''' LockToolbars, ShowFullMenusDelay and ShowQuickCustomizeButton are only stored. Strips
        ''' here have no grip, so toolbars can never be moved, and no quick customize button is
        ''' shown, whatever these say.
        ''' </summary>
        Public Property LockToolbars As Boolean
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Rebuild()
        End Sub

        Friend Sub AddDockArea(area As UltraToolbarsDockArea)
            If Not mAreas.Contains(area) Then mAreas.Add(area)
            Rebuild()
        End Sub
        Friend Sub RaiseToolClick(tool As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(tool))
        End Sub
        Friend Sub RemoveInstances(key As String)
            For Each tb As UltraToolbar In mToolbars
                tb.Tools.RemoveKey(key)
            Next
            For Each t As ToolBase In mTools
                If TypeOf t Is PopupMenuTool Then CType(t, PopupMenuTool).Tools.RemoveKey(key)
            Next
        End Sub

        ''' <summary>Makes the toolbars' ToolStrips again and puts them in their dock areas.</summary>
        Friend Sub Rebuild()
            If mInit Then Return
            For Each area As UltraToolbarsDockArea In mAreas
                Dim strips As New List(Of ToolStrip)
                For Each tb As UltraToolbar In mToolbars
                    If tb.DockedPosition <> area.DockedPosition Then Continue For
                    If tb.Strip Is Nothing Then tb.Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = True}
                    FillStrip(tb)
                    strips.Add(tb.Strip)
                Next
                area.Fill(strips)
            Next
        End Sub

        Private Sub FillStrip(tb As UltraToolbar)
            Dim s As ToolStrip = tb.Strip
            s.SuspendLayout()
            s.Items.Clear()
            s.Visible = tb.Visible
            If Not Appearance.BackColor.IsEmpty Then s.BackColor = Color.FromArgb(255, Appearance.BackColor)
            If ImageSizeSmall.Width > 0 Then s.ImageScalingSize = ImageSizeSmall
            For Each t As ToolBase In tb.Tools
                If t.InstanceProps.IsFirstInGroup AndAlso s.Items.Count > 0 Then s.Items.Add(New ToolStripSeparator)
                Dim img As Image = TryCast(t.SharedProps.AppearancesSmall.Appearance.Image, Image)
                Dim tool As ToolBase = t
                Dim item As ToolStripItem
                If TypeOf t Is PopupMenuTool Then
                    Dim dd As New ToolStripDropDownButton(t.CaptionResolved, img)
                    AddHandler dd.DropDownOpening, Sub(o, e) dd.DropDown = CType(tool.Root, PopupMenuTool).BuildMenu()
                    item = dd
                Else
                    Dim b As New ToolStripButton(t.CaptionResolved, img)
                    If TypeOf t Is StateButtonTool Then b.Checked = CType(t, StateButtonTool).Checked
                    AddHandler b.Click, Sub(o, e) tool.Click()
                    item = b
                End If
                item.DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText)
                item.ToolTipText = t.SharedProps.ToolTipText
                item.Enabled = t.SharedProps.Enabled
                item.Visible = t.SharedProps.Visible
                t.Item = item
                s.Items.Add(item)
            Next
            s.ResumeLayout()
        End Sub
    End Class

End Namespace
