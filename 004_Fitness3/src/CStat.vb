' Sorts a list of numbers once, in the constructor, then reads it for median, mean, count and a
' five-band spread. The sort reorders the caller's own ArrayList, and the other members rely on
' that ascending order.
Imports Fitness3.Lists
Imports Infragistics.Win.UltraWinGrid
Imports TXTextControl

#Region "General Classes"

Public Class CStat
    Dim Array As ArrayList
    Public Sub New(ByVal Arr As ArrayList)
        ' On an empty list an event is written and Array holds the empty list, so the other
        ' members read no items.
        If Arr.Count = 0 Then
            WriteEvent("Invalid Array passed to CStat")
            Array = Arr
        Else
            Array = Arr
            Array.Sort()
        End If
    End Sub
    Public Function Median() As Double
        If Array.Count = 0 Then
            Return Double.NaN
        ElseIf Array.Count = 1 Then
            Return Array.Item(0)
        ElseIf Array.Count Mod 2 = 0 Then
            ' An even count takes the mean of the two middle items: {1,3,5,7} gives (3+5)/2 = 4.
            Return (Array.Item(Array.Count \ 2 - 1) + Array.Item(Array.Count \ 2)) / 2
        Else
            Return Array.Item(Array.Count \ 2)
        End If


    End Function

    Public Function Average() As Double
        Dim retVal As Double = 0
        For x As Long = 0 To Array.Count - 1
            retVal += Array.Item(x)
        Next
        Return retVal / Array.Count
    End Function

    ''' <summary>
    ''' Counts items in five equal bands from First to Last; a value exactly on a band edge stays in
    ''' the lower band, since the test is strict.
    ''' </summary>
    Public Function GetPercentCount() As ArrayList
        Dim Last As Double = Array.Item(Array.Count - 1)
        Dim First As Double = Array.Item(0)
        Dim Ctr As Long = 0
        Dim RetVal As New ArrayList
        Dim Pct As Double = 0.2
        RetVal.Add(0)
        RetVal.Add(0)
        ' A single item has no range to divide, so it goes only in the middle band.
        RetVal.Add(IIf(Array.Count = 1, 1, 0))
        RetVal.Add(0)
        RetVal.Add(0)
        If Array.Count = 1 Then Return RetVal
        For x As Long = 0 To Array.Count - 1
            Ctr += 1

            ' Ctr-1 counts the items before the crossing one, which starts the next band at 1. One
            ' item can pass several edges, which leaves the skipped bands at 0: {0,5,10} gives
            ' {1,0,1,0,1}.
            If (Array.Item(x) - First) / (Last - First) > Pct And Pct = 0.2 Then
                RetVal.Item(0) = Ctr - 1
                Pct = 0.4
                Ctr = 1
            End If
            If (Array.Item(x) - First) / (Last - First) > Pct And Pct = 0.4 Then
                RetVal.Item(1) = Ctr - 1
                Pct = 0.6
                Ctr = 1
            End If
            If (Array.Item(x) - First) / (Last - First) > Pct And Pct = 0.6 Then
                RetVal.Item(2) = Ctr - 1
                Pct = 0.8
                Ctr = 1
            End If
            If (Array.Item(x) - First) / (Last - First) > Pct And Pct = 0.8 Then
                RetVal.Item(3) = Ctr - 1
                Pct = 1.0
                Ctr = 1
            End If
        Next
        ' Items after the last edge crossed remain in Ctr.
        RetVal.Item(4) = Ctr
        Return RetVal
    End Function
    Public Function Count() As Long
        Return Array.Count
    End Function

End Class

#End Region
