' Stand-in for the Infragistics.Win.UltraWinGrid enums and event args (Infragistics.Win assembly).
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum ScrollStyle
        [Default] = 0
        Deferred = 1
        Immediate = 2
    End Enum
    Public Enum ScrollBounds
        [Default] = 0
        ScrollToLastItem = 1
        ScrollToFill = 2
    End Enum
    Public Enum AutoFitStyle
        None = 0
        ResizeAllColumns = 1
        ExtendLastColumn = 2
    End Enum
    Public Enum HeaderClickAction
        [Default] = 0
        [Select] = 1
        SortSingle = 2
        SortMulti = 3
        ExternalSortSingle = 4
        ExternalSortMulti = 5
    End Enum
    Public Enum CellClickAction
        [Default] = 0
        Edit = 1
        RowSelect = 2
        CellSelect = 3
        EditAndSelectText = 4
        ActivateOnly = 5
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
        [Default] = 0
        None = 1
        Synchronized = 2
        Free = 3
    End Enum
    Public Enum Nullable
        Automatic = 0
        Null = 1
        EmptyString = 2
        [Nothing] = 3
        Disallow = 4
    End Enum
    Public Enum SortIndicator
        [Default] = 0
        None = 1
        Ascending = 2
        Descending = 3
        Disabled = 4
    End Enum
    Public Enum ColumnStyle
        [Default] = 0
        Edit = 1
        EditButton = 2
        CheckBox = 3
        TriStateCheckBox = 4
        DropDown = 5
        DropDownList = 6
        DropDownValidate = 7
        Button = 8
        DropDownCalendar = 9
        [Date] = 10
        DateWithoutDropDown = 11
        DateWithSpin = 12
        DateTime = 13
        DateTimeWithoutDropDown = 14
        DateTimeWithSpin = 15
        Color = 16
        Currency = 17
        CurrencyNonNegative = 18
        CurrencyPositive = 19
        [Double] = 20
        DoubleNonNegative = 21
        DoublePositive = 22
        DoubleWithSpin = 23
        DoubleNonNegativeWithSpin = 24
        DoublePositiveWithSpin = 25
        [Integer] = 26
        IntegerNonNegative = 27
        IntegerPositive = 28
        IntegerWithSpin = 29
        IntegerNonNegativeWithSpin = 30
        IntegerPositiveWithSpin = 31
        Time = 32
        TimeWithSpin = 33
        Image = 34
        URL = 35
        FormattedText = 36
        TimeZone = 37
        Font = 38
        NumericValid = 39
        EmbeddableSpinner = 40
    End Enum
    Public Enum ButtonDisplayStyle
        OnMouseEnter = 0
        Always = 1
        OnCellActivate = 2
        OnRowActivate = 3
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
        FirstCellInBand = 2
        LastCellInBand = 3
        FirstCellInGrid = 4
        LastCellInGrid = 5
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
        UndoRow = 18
        DeleteRows = 19
        ToggleCheckbox = 20
    End Enum
    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
        SingleAutoDrag = 4
        ExtendedAutoDrag = 5
    End Enum
    Public Enum RefreshRow
        RefreshDisplay = 0
        ReloadData = 1
        FireInitializeRow = 2
    End Enum
    Public Enum UpdateMode
        OnRowChangeOrLostFocus = 0
        OnCellChangeOrLostFocus = 1
        OnRowChange = 2
        OnCellChange = 3
        OnUpdate = 4
    End Enum
    Public Enum RowLayoutStyle
        None = 0
        ColumnLayout = 1
        GroupLayout = 2
    End Enum
    Public Enum ViewStyleBand
        Vertical = 0
        Horizontal = 1
        OutlookGroupBy = 2
    End Enum
    Public Enum ViewStyle
        SingleBand = 0
        MultiBand = 1
    End Enum
    Public Enum ShowExpansionIndicator
        [Default] = 0
        Always = 1
        Never = 2
        CheckOnExpand = 3
        CheckOnDisplay = 4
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

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Private ReadOnly mLayout As UltraGridLayout
        Public Sub New(layout As UltraGridLayout)
            mLayout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
            Get
                Return mLayout
            End Get
        End Property
    End Class
    Public Delegate Sub InitializeLayoutEventHandler(sender As Object, e As InitializeLayoutEventArgs)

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

    Public Class CellDataErrorEventArgs
        Inherits EventArgs
        Public Sub New(forceExit As Boolean)
            Me.ForceExit = forceExit
        End Sub
        Public Property RaiseErrorEvent As Boolean = True
        Public Property RestoreOriginalValue As Boolean = True
        Public Property StayInEditMode As Boolean = True
        Public ReadOnly Property ForceExit As Boolean
    End Class
    Public Delegate Sub CellDataErrorEventHandler(sender As Object, e As CellDataErrorEventArgs)

End Namespace
