''' <summary>
''' Holds one practitioner's login, display name and code, and list boxes show it as the login
''' followed by the name in parentheses.
''' </summary>
Public Class CUser
    Public Name As String
    Public Userid As String
    Public Practitioner_Code As Long

    Public Overrides Function ToString() As String
        ToString = Userid & " (" & Name & ")"
    End Function

    Public Sub New(ByVal U As String, ByVal N As String, ByVal C As Long)
        Name = N
        Userid = U
        Practitioner_Code = C
    End Sub

End Class
