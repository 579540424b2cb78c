' Holds CTest objects in a CollectionBase list and offers them to data binding through
' IBindingList, which reports changes but offers no sorting, searching, adding or removing. Items
' enter through the Add overloads. The CollectionBase hooks overridden at the end turn each
' completed insert, removal or clear into a ListChanged event, so bound controls refresh. Save
' asks each test to save itself, while Contains and Remove identify a test by its TestId and
' TestCode pair rather than by reference.
Imports System.ComponentModel

Public Class CTests
    Inherits CollectionBase
    Implements IBindingList

    Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged

    ''' <summary>
    ''' Returns the inner list typed as IBindingList; changes made through it still pass through the
    ''' CollectionBase hooks below.
    ''' </summary>
    Public ReadOnly Property TestList() As IBindingList
        Get
            Return Me.List
        End Get
    End Property

    Public ReadOnly Property SortDirection() As ListSortDirection Implements IBindingList.SortDirection
        Get
        End Get
    End Property

    Public ReadOnly Property SortProperty() As PropertyDescriptor Implements IBindingList.SortProperty
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    ''' <summary>
    ''' True because the overrides at the end of the class raise ListChanged for inserts, removals
    ''' and clears.
    ''' </summary>
    Public ReadOnly Property SupportsChangeNotification() As Boolean Implements IBindingList.SupportsChangeNotification
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property SupportsSearching() As Boolean Implements IBindingList.SupportsSearching
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property SupportsSorting() As Boolean Implements IBindingList.SupportsSorting
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowEdit() As Boolean Implements IBindingList.AllowEdit
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' With AllowNew and AllowRemove False, bound grids offer no add or delete rows, so code adds
    ''' and removes through the methods below.
    ''' </summary>
    Public ReadOnly Property AllowNew() As Boolean Implements IBindingList.AllowNew
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property AllowRemove() As Boolean Implements IBindingList.AllowRemove
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property IsSorted() As Boolean Implements IBindingList.IsSorted
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' T is not reassigned, so ByRef leaves the caller's variable as it was; the insert raises
    ''' ItemAdded through OnInsertComplete.
    ''' </summary>
    Public Overloads Sub Add(ByRef T As CTest)
        Me.List.Add(T)
    End Sub

    ''' <summary>
    ''' Builds a new CTest from the three values and appends it without checking for an equal test,
    ''' so callers wanting uniqueness ask Contains first.
    ''' </summary>
    Public Overloads Sub Add(ByVal TestId As Short, ByVal TestCode As String, ByVal ClientId As Long)
        Dim T As CTest

        T = New CTest(TestId, TestCode, ClientId)
        Me.List.Add(T)
    End Sub

    Public Sub AddIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.AddIndex
    End Sub

    Public Function AddNew() As Object Implements IBindingList.AddNew
        Throw New NotSupportedException()
    End Function

    Public Sub ApplySort(ByVal [property] As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
    End Sub

    Public Function Find(ByVal [property] As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
    End Function

    Public Sub RemoveIndex(ByVal [property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
    End Sub

    Public Sub RemoveSort() Implements IBindingList.RemoveSort
    End Sub

    ''' <summary>
    ''' Saves tests in list order; an exception from one test's Save ends the loop and leaves the
    ''' later tests unsaved.
    ''' </summary>
    Public Sub Save()
        Dim T As CTest

        For Each T In Me.List
            T.Save()
        Next

    End Sub

    ''' <summary>
    ''' Returns True at the first test whose TestId and TestCode both equal the arguments; an empty
    ''' list gives False.
    ''' </summary>
    Public Function Contains(ByVal TId As Short, ByVal TCode As String) As Boolean
        Dim T As CTest

        For Each T In Me.List
            If T.TestId = TId And T.TestCode = TCode Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' Removes only the first test equal by TestId and TestCode, which may be a different object
    ''' than Test. Exit For ends the loop right after the removal, because moving on with the
    ''' enumerator of a changed list would throw.
    ''' </summary>
    Public Sub Remove(ByRef Test As CTest)
        Dim T As CTest

        For Each T In Me.List
            If T.TestId = Test.TestId And T.TestCode = Test.TestCode Then
                Me.List.Remove(T)
                Exit For
            End If
        Next T

    End Sub

    ''' <summary>
    ''' Runs after the item is stored, so the index in ItemAdded is its real position.
    ''' </summary>
    Protected Overrides Sub OnInsertComplete(ByVal index As Integer, ByVal value As Object)
        MyBase.OnInsertComplete(index, value)
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemAdded, index))
    End Sub

    Protected Overrides Sub OnRemoveComplete(ByVal index As Integer, ByVal value As Object)
        MyBase.OnRemoveComplete(index, value)
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.ItemDeleted, index))
    End Sub

    ''' <summary>
    ''' Reset with index -1 tells bound controls to reload the whole list rather than one row.
    ''' </summary>
    Protected Overrides Sub OnClearComplete()
        MyBase.OnClearComplete()
        RaiseEvent ListChanged(Me, New ListChangedEventArgs(ListChangedType.Reset, -1))
    End Sub

End Class
