' Keeps an ordered list of CExercise items for one program segment, exposes it to data binding
' through IBindingList and ITypedList, and offers reordering, substitution, tree display and
' saving. Items enter through Add, which stamps each with the collection's common-name flag;
' setting CommonFlag later pushes the new value to every item already held. List order matters:
' MoveUp and MoveDown shift one item a slot, Vary swaps items in place for database alternatives,
' and Save passes each item's current position as its index. The binding members report editing as
' allowed and new, remove, sort, search and change notification as unsupported.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinTree
Public Class CExercisePrograms
    Inherits CollectionBase
    Implements System.ComponentModel.IBindingList, System.ComponentModel.ITypedList

    Public Program As String
    ''' <summary>
    ''' Backing value for CommonFlag; it is also handed to every CExercise built by Add and Vary, so
    ''' new items match the items already held.
    ''' </summary>
    Private CFlag As Boolean = False
    Public Property CommonFlag() As Boolean
        Get
            Return CFlag
        End Get
        Set(ByVal value As Boolean)
            ' The value is stored before the loop so items added later through Add receive the
            ' same flag as the existing ones updated here.
            CFlag = value
            For Each MyExercise As CExercise In List
                MyExercise.CommonFlag = value
            Next
        End Set
    End Property
    Public ReadOnly Property AllowEdit() As Boolean Implements System.ComponentModel.IBindingList.AllowEdit
        Get
            Return True
        End Get
    End Property
    Public ReadOnly Property AllowNew() As Boolean Implements System.ComponentModel.IBindingList.AllowNew
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property AllowRemove() As Boolean Implements System.ComponentModel.IBindingList.AllowRemove
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property IsSorted() As Boolean Implements System.ComponentModel.IBindingList.IsSorted
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property SortDirection() As System.ComponentModel.ListSortDirection Implements System.ComponentModel.IBindingList.SortDirection
        Get
            ' A newly constructed enum holds its zero value, which is Ascending, even though
            ' sorting is reported as unsupported.
            Return New System.ComponentModel.ListSortDirection
        End Get
    End Property
    Public ReadOnly Property SortProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.IBindingList.SortProperty
        Get
            ' Throws instead of returning Nothing, so binding code must check SupportsSorting or
            ' IsSorted before reading this.
            Throw New NotSupportedException
        End Get
    End Property
    Public ReadOnly Property SupportsChangeNotification() As Boolean Implements System.ComponentModel.IBindingList.SupportsChangeNotification
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property SupportsSearching() As Boolean Implements System.ComponentModel.IBindingList.SupportsSearching
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property SupportsSorting() As Boolean Implements System.ComponentModel.IBindingList.SupportsSorting
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Returns the collection's own list view rather than a copy, so adding or removing through it
    ''' changes this collection directly.
    ''' </summary>
    Public ReadOnly Property Exercises() As System.Collections.IList
        Get
            Return List
        End Get
    End Property
    Public ReadOnly Property GRProgram() As String
        Get
            ' Only "U" and "M" are recognised; any other code, including Nothing or lower case,
            ' reads as "Cool Down".
            If Program = "U" Then
                Return "Warm Up"
            ElseIf Program = "M" Then
                Return "Workout"
            Else
                Return "Cool Down"
            End If
        End Get
    End Property
    Public Sub New(ByVal P As String, ByVal Common As Boolean)
        Program = P
        CFlag = Common
    End Sub
    ''' <summary>
    ''' The item receives the Program argument, not the collection's Program field, so the two can
    ''' differ.
    ''' </summary>
    Public Sub Add(ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Program As String, ByVal ClientId As Long)
        Dim MyExercise As New CExercise(ExerciseCounter, ExerciseCode, Program, ClientId, CFlag)
        List.Add(MyExercise)
    End Sub
    Public Sub Remove(ByVal ExerciseCounter As Short, ByVal ExerciseCode As String, ByVal Program As String)
        ' Removing inside For Each is followed at once by Exit Sub, so the loop never advances
        ' past the change; only the first item matching all three keys is removed.
        For Each MyExercise As CExercise In List
            If MyExercise.ExerciseCounter = ExerciseCounter And MyExercise.ExerciseCode = ExerciseCode And MyExercise.Program = Program Then
                List.Remove(MyExercise)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Matches on counter and code only, ignoring Program. Example: [A,B,C] with B at index 1
    ''' becomes [B,A,C]; an item already first, or not found, leaves the list unchanged.
    ''' </summary>
    Public Sub MoveUp(ByVal ExerciseCounter As Short, ByVal ExerciseCode As String)
        Dim Index As Short
        For Index = 0 To List.Count - 1
            Dim MyExercise As CExercise = List.Item(Index)
            If MyExercise.ExerciseCounter = ExerciseCounter And MyExercise.ExerciseCode = ExerciseCode Then
                If Index = 0 Then Exit Sub
                List.RemoveAt(Index)
                List.Insert(Index - 1, MyExercise)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Example: [A,B,C] with B at index 1 is removed to give [A,C] and reinserted at index 2,
    ''' giving [A,C,B]; the last item, or one not found, leaves the list unchanged.
    ''' </summary>
    Public Sub MoveDown(ByVal ExerciseCounter As Short, ByVal ExerciseCode As String)
        Dim Index As Short
        For Index = 0 To List.Count - 1
            Dim MyExercise As CExercise = List.Item(Index)
            If MyExercise.ExerciseCounter = ExerciseCounter And MyExercise.ExerciseCode = ExerciseCode Then
                If Index = List.Count - 1 Then Exit Sub
                List.RemoveAt(Index)
                List.Insert(Index + 1, MyExercise)
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' For each item, looks up the non-primary member with ExerciseOrder 1 in the group where the
    ''' current exercise is primary; the join with Picture means an alternative with no picture row
    ''' is never chosen.
    ''' </summary>
    Public Sub Vary()
        Dim RS As New CADORecordset
        For Index As Integer = 0 To List.Count - 1
            Dim MyExercise As CExercise = List.Item(Index)
            Dim Sql As String
            Sql = "SELECT ExerciseAlternative.Exercise_Counter, "
            Sql = Sql & "ExerciseAlternative.Exercise_Code, Picture.Picture, "
            Sql = Sql & "Picture.Alignment FROM ExerciseAlternative, Picture Where "
            Sql = Sql & "ExerciseAlternative.Exercise_Code = Picture.Exercise_Code "
            Sql = Sql & "AND ExerciseAlternative.Exercise_Counter = "
            Sql = Sql & "Picture.Exercise_Counter and ExerciseAlternative.Primary=False "
            Sql = Sql & "AND ExerciseAlternative.ExerciseOrder=1 and "
            Sql = Sql & "ExerciseAlternative.GroupId = (Select GroupId from "
            Sql = Sql & "ExerciseAlternative where Primary = True and Exercise_Counter = "
            Sql = Sql & MyExercise.ExerciseCounter.ToString & " and Exercise_Code = '"
            ' Apostrophes in the code are doubled so the string literal stays intact; the counter
            ' is numeric and is inserted unquoted.
            Sql = Sql & Replace(MyExercise.ExerciseCode, "'", "''") & "')"
            RS.Open(Sql, DB)
            ' Only the first returned row is used; with no row the original item stays where it
            ' is.
            If Not RS.EOF Then
                Dim MyNewExercise As New CExercise(CShort(RS.Fields("Exercise_Counter").value), RS.Fields("Exercise_Code").value, MyExercise.Program, MyExercise.ClientId, CFlag)
                ' If the alternative already appears anywhere in the list, the original is kept,
                ' so no exercise appears twice; otherwise it takes the same slot, keeping order
                ' and the original's Program and ClientId.
                If Not Contains(MyNewExercise.ExerciseCounter, MyNewExercise.ExerciseCode) Then
                    List.RemoveAt(Index)
                    List.Insert(Index, MyNewExercise)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Compares counter and code only, so an item with the same pair under another Program still
    ''' counts as present.
    ''' </summary>
    Public Function Contains(ByVal ExerciseCounter As Short, ByVal ExerciseCode As String) As Boolean
        For Each MyExercise As CExercise In List
            If MyExercise.ExerciseCounter = ExerciseCounter And MyExercise.ExerciseCode = ExerciseCode Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' The CommonFlag argument, not the field, picks each node's text; the tree is cleared first,
    ''' so each call rebuilds it from the list order.
    ''' </summary>
    Public Sub GetList(ByRef TR As UltraTree, ByVal CommonFlag As Boolean)
        TR.Nodes.Clear()
        Dim ENode As UltraTreeNode
        For Each MyExercise As CExercise In List
            Try
                ' The key joins code and counter with no separator, so code "A1" with counter 1
                ' and code "A" with counter 11 both give "A11". IIf evaluates both name properties
                ' for every item.
                ENode = New UltraTreeNode(MyExercise.ExerciseCode & MyExercise.ExerciseCounter.ToString, IIf(CommonFlag, MyExercise.CommonName, MyExercise.ExerciseDescription))
                TR.Nodes.Add(ENode)
                ' Items for which HasVary returns true are shown in bold.
                If MyExercise.HasVary() Then
                    ENode.Override.NodeAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End If
            Catch ex As Exception
                ' Do Nothing, immedieately
            End Try
        Next
    End Sub

    Public Sub AddIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.AddIndex

    End Sub

    Public Function AddNew() As Object Implements System.ComponentModel.IBindingList.AddNew
        Throw New NotSupportedException

    End Function

    Public Sub ApplySort(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal direction As System.ComponentModel.ListSortDirection) Implements System.ComponentModel.IBindingList.ApplySort

    End Sub

    Public Function Find(ByVal [property] As System.ComponentModel.PropertyDescriptor, ByVal key As Object) As Integer Implements System.ComponentModel.IBindingList.Find

    End Function

    Public Event ListChanged As System.ComponentModel.ListChangedEventHandler Implements System.ComponentModel.IBindingList.ListChanged

    Public Sub RemoveIndex(ByVal [property] As System.ComponentModel.PropertyDescriptor) Implements System.ComponentModel.IBindingList.RemoveIndex

    End Sub

    Public Sub RemoveSort() Implements System.ComponentModel.IBindingList.RemoveSort

    End Sub

    ''' <summary>
    ''' With no accessors the bound columns come from CExercise's browsable properties rather than
    ''' from this list type; with accessors, the last one's property type describes the nested
    ''' list's items.
    ''' </summary>
    Public Function GetItemProperties(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ITypedList.GetItemProperties
        Dim propCol As System.ComponentModel.PropertyDescriptorCollection = Nothing
        If listAccessors Is Nothing Then
            propCol = System.ComponentModel.TypeDescriptor.GetProperties(GetType(CExercise), New System.Attribute() {New System.ComponentModel.BrowsableAttribute(True)})
        Else
            propCol = System.Windows.Forms.ListBindingHelper.GetListItemProperties(listAccessors(listAccessors.Length - 1).PropertyType)
        End If
        Return propCol
    End Function

    Public Function GetListName(ByVal listAccessors() As System.ComponentModel.PropertyDescriptor) As String Implements System.ComponentModel.ITypedList.GetListName
        Throw New NotSupportedException
    End Function
    ''' <summary>
    ''' Each item is saved with its zero-based list position, so reorder or Vary before calling; all
    ''' writes share the caller's transaction, and committing or rolling back stays with the caller.
    ''' </summary>
    Public Sub Save(ByVal HistoryKey As Long, ByRef Tran As OleDbTransaction)
        Dim Index As Short
        For Index = 0 To List.Count - 1
            Dim MyExercise As CExercise = List.Item(Index)
            MyExercise.Save(HistoryKey, Index, Tran)
        Next
    End Sub
    ''' <summary>
    ''' The index is zero-based; an out-of-range value raises an exception from the underlying list.
    ''' </summary>
    Public Function GetExercise(ByVal index As Short) As CExercise
        Return CType(List.Item(index), CExercise)
    End Function
End Class
