''' <summary>
''' Pairs display text with a short value, showing only the text through ToString.
''' </summary>
Public Class CStatus
    Public Text As String
    Public Value As Short
    Public Overrides Function ToString() As String
        Return Text
    End Function
    Public Sub New(ByVal T As String, ByVal V As Short)
        Text = T
        Value = V
    End Sub
End Class
