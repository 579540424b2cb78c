' Stand-in for Infragistics.Win value lists and editors (Infragistics.Win assembly): the items a grid
' cell or combo offers (data value + display text) and the masked editor a grid column edits with.
Namespace Infragistics.Win

    ''' <summary>
    ''' Keeps drop-down choices as data values paired with display texts. Items added through the
    ''' collection record it as their owner, so setting an item's check state, like inserting,
    ''' removing or clearing items, raises the collection's Changed event. GetText returns the
    ''' display text of the first item whose value is equal or has the same string form, else the
    ''' value's own text, or empty for null or DBNull.
    ''' </summary>
    Public Class ValueListItem
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object)
            Me.DataValue = dataValue
        End Sub
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub
        Public Property DataValue As Object
        Private mDisplayText As String
        Public Property DisplayText As String
            Get
                If String.IsNullOrEmpty(mDisplayText) AndAlso DataValue IsNot Nothing Then Return Convert.ToString(DataValue)
                Return mDisplayText
            End Get
            Set(value As String)
                mDisplayText = value
            End Set
        End Property
        Friend Owner As ValueListItemsCollection
        Private mCheck As CheckState
        Public Property CheckState As CheckState
            Get
                Return mCheck
            End Get
            Set(value As CheckState)
                mCheck = value
                If Owner IsNot Nothing Then Owner.OnItemChanged()
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits CollectionBase
        Friend Event Changed As EventHandler
        Public Function Add(dataValue As Object) As ValueListItem
            Return Add(New ValueListItem(dataValue))
        End Function
        Public Function Add(dataValue As Object, displayText As String) As ValueListItem
            Return Add(New ValueListItem(dataValue, displayText))
        End Function
        Public Function Add(item As ValueListItem) As ValueListItem
            item.Owner = Me
            List.Add(item)
            Return item
        End Function
        Friend Sub OnItemChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub AddRange(items() As ValueListItem)
            For Each i As ValueListItem In items
                Add(i)
            Next
        End Sub
        Public Sub Remove(item As ValueListItem)
            List.Remove(item)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As ValueListItem
            Get
                Return CType(List(index), ValueListItem)
            End Get
        End Property
        Public Function IndexOf(item As ValueListItem) As Integer
            Return List.IndexOf(item)
        End Function
        Protected Overrides Sub OnClearComplete()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnInsertComplete(index As Integer, value As Object)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnRemoveComplete(index As Integer, value As Object)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A list of data values with display texts (a drop-down's choices).</summary>
    Public Class ValueList
        Private ReadOnly mItems As New ValueListItemsCollection
        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public ReadOnly Property ValueListItems As ValueListItemsCollection
            Get
                Return mItems
            End Get
        End Property
        ''' <summary>The display text of a data value (the value itself when no item holds it).</summary>
        Public Function GetText(dataValue As Object) As String
            For Each i As ValueListItem In mItems
                If Object.Equals(i.DataValue, dataValue) OrElse (i.DataValue IsNot Nothing AndAlso dataValue IsNot Nothing AndAlso i.DataValue.ToString() = dataValue.ToString()) Then Return i.DisplayText
            Next
            Return If(dataValue Is Nothing OrElse IsDBNull(dataValue), "", dataValue.ToString())
        End Function
    End Class



    ''' <summary>Base of the editors a grid column edits its cells with.</summary>
    Public MustInherit Class EmbeddableEditorBase
    End Class

    ''' <summary>The masked/numeric editor; SpinIncrement is the step of its spin buttons.</summary>
    Public Class EditorWithMask
        Inherits EmbeddableEditorBase
        Public Property SpinIncrement As Object = 1
    End Class

End Namespace
