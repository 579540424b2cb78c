' Stand-in for the Infragistics.Win.UltraWinGrid enums and event args (Infragistics.Win assembly).
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum ScrollStyle
        Immediate = 2
    End Enum
    Public Enum ScrollBounds
        ScrollToLastItem = 1
        ScrollToFill = 2
    End Enum
    Public Enum AutoFitStyle
        ResizeAllColumns = 1
    End Enum
    ''' <summary>
    ''' The library's HeaderClickAction also has Default, Select and external sort values; this stub
    ''' declares only the two sort values.
    ''' </summary>
    Public Enum HeaderClickAction
        SortSingle = 2
        SortMulti = 3
    End Enum
    Public Enum CellClickAction
        RowSelect = 2
        EditAndSelectText = 4
    End Enum
    Public Enum AllowAddNew
        [Default] = 0
        Yes = 1
        No = 2
        TemplateOnBottom = 3
        TemplateOnTop = 4
        TemplateOnTopWithTabRepeat = 5
        FixedAddRowOnTop = 6
        FixedAddRowOnBottom = 7
    End Enum
    Public Enum AllowColSizing
        Free = 3
    End Enum
    Public Enum Nullable
        EmptyString = 2
    End Enum
    ''' <summary>
    ''' The library's SortIndicator also has Default and Disabled; this stub declares only None,
    ''' Ascending and Descending, so a zero value has no named member here.
    ''' </summary>
    Public Enum SortIndicator
        None = 1
        Ascending = 2
        Descending = 3
    End Enum
    Public Enum ColumnStyle
        [Default] = 0
        Edit = 1
        CheckBox = 3
        TriStateCheckBox = 4
        DropDown = 5
        DropDownList = 6
        Button = 8
        DoubleNonNegative = 21
        Image = 34
        NumericValid = 39
        EmbeddableSpinner = 40
    End Enum
    Public Enum ButtonDisplayStyle
        Always = 1
        OnMouseEnter = 0
    End Enum
    Public Enum Activation
        AllowEdit = 0
        ActivateOnly = 1
        NoEdit = 2
        Disabled = 3
    End Enum
    Public Enum UltraGridAction
        FirstCellInRow = 0
        LastCellInRow = 1
        NextCell = 6
        PrevCell = 7
        NextCellByTab = 8
        PrevCellByTab = 9
        AboveCell = 10
        BelowCell = 11
        NextRow = 12
        PrevRow = 13
        EnterEditMode = 14
        ExitEditMode = 15
        CommitRow = 16
        UndoCell = 17
        DeleteRows = 19
    End Enum
    ''' <summary>
    ''' The library's SelectType also has Default, Extended and auto-drag values; this stub keeps
    ''' only None and Single.
    ''' </summary>
    Public Enum SelectType
        None = 1
        [Single] = 2
    End Enum
    Public Enum RefreshRow
        RefreshDisplay = 0
        ReloadData = 1
        FireInitializeRow = 2
    End Enum
    Public Enum UpdateMode
        OnUpdate = 4
    End Enum
    Public Enum RowLayoutStyle
        ColumnLayout = 1
    End Enum
    Public Enum ViewStyleBand
        OutlookGroupBy = 2
    End Enum
    Public Enum ViewStyle
        MultiBand = 1
    End Enum
    Public Enum ShowExpansionIndicator
        Never = 2
        CheckOnExpand = 3
    End Enum

    Public Class CellEventArgs
        Inherits EventArgs
        Private ReadOnly mCell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            mCell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
            Get
                Return mCell
            End Get
        End Property
    End Class
    Public Delegate Sub CellEventHandler(sender As Object, e As CellEventArgs)

    Public Class CancelableCellEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mCell As UltraGridCell
        Public Sub New(cell As UltraGridCell)
            mCell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
            Get
                Return mCell
            End Get
        End Property
    End Class
    Public Delegate Sub CancelableCellEventHandler(sender As Object, e As CancelableCellEventArgs)

    Public Class RowEventArgs
        Inherits EventArgs
        Private ReadOnly mRow As UltraGridRow
        Public Sub New(row As UltraGridRow)
            mRow = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
    End Class
    Public Delegate Sub RowEventHandler(sender As Object, e As RowEventArgs)

    Public Class CancelableRowEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mRow As UltraGridRow
        Public Sub New(row As UltraGridRow)
            mRow = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
    End Class
    Public Delegate Sub CancelableRowEventHandler(sender As Object, e As CancelableRowEventArgs)

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Private ReadOnly mRow As UltraGridRow
        Private ReadOnly mRe As Boolean
        Public Sub New(row As UltraGridRow, reInitialize As Boolean)
            mRow = row : mRe = reInitialize
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
        Public ReadOnly Property ReInitialize As Boolean
            Get
                Return mRe
            End Get
        End Property
    End Class
    Public Delegate Sub InitializeRowEventHandler(sender As Object, e As InitializeRowEventArgs)


    Public Class BeforeExitEditModeEventArgs
        Inherits CancelEventArgs
        Private ReadOnly mForce As Boolean
        Private ReadOnly mCancelling As Boolean
        Public Sub New(forceExit As Boolean, cancellingEditOperation As Boolean)
            mForce = forceExit : mCancelling = cancellingEditOperation
        End Sub
        Public ReadOnly Property ForceExit As Boolean
            Get
                Return mForce
            End Get
        End Property
        Public ReadOnly Property CancellingEditOperation As Boolean
            Get
                Return mCancelling
            End Get
        End Property
    End Class
    Public Delegate Sub BeforeExitEditModeEventHandler(sender As Object, e As BeforeExitEditModeEventArgs)

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Private ReadOnly mRow As UltraGridRow
        Public Sub New(row As UltraGridRow)
            mRow = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
            Get
                Return mRow
            End Get
        End Property
    End Class
    Public Delegate Sub DoubleClickRowEventHandler(sender As Object, e As DoubleClickRowEventArgs)

    ''' <summary>
    ''' Unlike the library's event args, this stub has no StayInEditMode or RestoreOriginalValue, so
    ''' a handler can only change RaiseErrorEvent.
    ''' </summary>
    Public Class CellDataErrorEventArgs
        Inherits EventArgs
        Public Sub New(forceExit As Boolean)
            Me.ForceExit = forceExit
        End Sub
        Public Property RaiseErrorEvent As Boolean = True
        Public ReadOnly Property ForceExit As Boolean
    End Class
    Public Delegate Sub CellDataErrorEventHandler(sender As Object, e As CellDataErrorEventArgs)

End Namespace
