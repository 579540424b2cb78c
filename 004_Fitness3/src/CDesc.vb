''' <summary>
''' Holds a description with a 16-bit id, and converts to text as the description alone.
''' </summary>
Friend Class CDesc
    Public Description As String
    Public Id As Int16

    Public Sub New(ByVal D As String, ByVal I As Int16)
        Description = D
        Id = I
    End Sub

    Public Overrides Function ToString() As String
        Return Description
    End Function
End Class
