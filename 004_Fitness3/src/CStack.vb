Option Strict Off
Option Explicit On
''' <summary>
''' Last-in first-out stack of Object values in a growable array; slots 1 to m_nCurrPos hold items
''' and slot 0 is never filled.
''' </summary>
Friend Class CStack

    Private m_StackArray() As Object
    Private m_nStackSize As Short 'Can be modified as necessary
    ''' <summary>
    ''' Serves as both the item count and the index of the top item, so 0 means empty.
    ''' </summary>
    Private m_nCurrPos As Short
    Private Const INC_SIZE As Short = 10

    ReadOnly Property StackSize() As Short
        Get
            StackSize = m_nCurrPos
        End Get
    End Property

    Public Sub Push(ByRef Value As Object)
        m_nCurrPos = m_nCurrPos + 1
        ' Grows by INC_SIZE while keeping existing items: the first push raises the size from 0 to
        ' 10, and the eleventh from 10 to 20.
        If m_nCurrPos > m_nStackSize Then
            m_nStackSize = m_nStackSize + INC_SIZE
            ReDim Preserve m_StackArray(0 To m_nStackSize)
        End If
        m_StackArray(m_nCurrPos) = Value
    End Sub

    Public Function Pop() As Object
        If m_nCurrPos > 0 Then
            Pop = m_StackArray(m_nCurrPos)
            m_nCurrPos = m_nCurrPos - 1
        Else
            Err.Raise(-2147220493, , "Pop method invoked on empty stack")
            Pop = Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads the top item as Pop does but leaves the count unchanged.
    ''' </summary>
    Public Function GetPopValue() As Object
        If m_nCurrPos > 0 Then
            GetPopValue = m_StackArray(m_nCurrPos)
        Else
            Err.Raise(-2147220492, , "GetPopValue method invoked on empty stack")
            GetPopValue = Nothing
        End If
    End Function

    ''' <summary>
    ''' Starts empty with no array allocated; the first Push creates it.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        m_nStackSize = 0
        m_nCurrPos = 0
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub

End Class
