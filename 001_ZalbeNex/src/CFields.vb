''' <summary>
''' Holds one column's value and metadata as filled by CADORecordset.Fields; ValueType renders Value
''' as SQL literal text: numbers and booleans as they are, dates between # signs, other values
''' single-quoted with inner quotes doubled. DBNull gives Null, or ' ' for text columns that
''' disallow nulls, as empty text also does there; a conversion error shows a message box and ends
''' the program.
''' </summary>
Public Class CFields

    Public Value As Object
    Public Count As Short
    Public Name As String
    Public FieldType As System.Type
    Public AllowDBNull As Boolean

    Function ValueType() As String
        Try
            Select Case FieldType.ToString
                Case "System.Double", "System.Int32", "System.Int16", "System.Boolean"
                    If IsDBNull(Value) Then ValueType = "Null" Else ValueType = Value
                Case "System.DateTime"
                    If IsDBNull(Value) Then ValueType = "Null" Else ValueType = "#" & Value & "#"
                Case Else
                    If IsDBNull(Value) And Not AllowDBNull Then
                        ValueType = "' '"
                    ElseIf IsDBNull(Value) And AllowDBNull Then
                        ValueType = "Null"
                    ElseIf Len(Value) = 0 And Not AllowDBNull Then
                        ValueType = "' '"
                    Else
                        ValueType = "'" & Replace(CStr(Value), "'", "''") & "'"
                    End If
            End Select
        Catch ex As Exception
            MsgBox("Error in field conversion. Value = " & Value.ToString & " Error: " & ex.Message)
            End
        End Try
    End Function

End Class
