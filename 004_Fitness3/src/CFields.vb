Public Class CFields
    Public Value As Object
    Public Count As Int16
    Public Name As String
    Public FieldType As Type
    Public AllowDBNull As Boolean
    Public MaxLength As Int64
    ' The recordset that made this object through Fields(), so Item can read its columns.
    Friend Recordset As CADORecordset

    ''' <summary>
    ''' A column of the recordset's current row by name, as rs.Fields.Item("Name").
    ''' </summary>
    Public Function Item(ByVal ColName As String) As CFields
        Return Recordset.Fields(ColName)
    End Function

    ''' <summary>
    ''' A column of the recordset's current row by position, as rs.Fields.Item(0).
    ''' </summary>
    Public Function Item(ByVal Col As Integer) As CFields
        Return Recordset.Fields(Col)
    End Function
    ''' <summary>
    ''' Returns the value as literal text for an SQL statement. DBNull becomes Null except for
    ''' non-nullable text.
    ''' </summary>
    Function ValueType() As String
        Select Case FieldType.ToString
            Case "System.Double", "System.Int32", "System.Int16", "System.Boolean"
                If IsDBNull(Value) Then
                    Return "Null"
                Else
                    Return Convert.ToString(Value, System.Globalization.CultureInfo.InvariantCulture)
                End If
            Case "System.DateTime"
                If IsDBNull(Value) Then
                    Return "Null"
                Else
                    Dim d As Date = Value
                    ' Only the en-US month/day/year date goes between the # delimiters, so the
                    ' time of day is dropped.
                    Return "#" & d.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.GetCultureInfo("en-US").DateTimeFormat) & "#"
                End If
            Case Else
                ' Non-nullable text that is null or empty is written as a single space.
                If IsDBNull(Value) And Not AllowDBNull Then
                    Return "' '"
                ElseIf IsDBNull(Value) And AllowDBNull Then
                    Return "Null"
                ElseIf Len(Value) = 0 And Not AllowDBNull Then
                    Return "' '"
                Else
                    Return "'" & DBQuote(Value) & "'"
                End If
        End Select

    End Function

End Class
