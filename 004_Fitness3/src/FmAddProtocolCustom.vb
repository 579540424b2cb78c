''' <summary>
''' Dialog that adds or edits one custom result row of a protocol in TestProtocolCustom. The caller
''' sets ProtocolId, and also CustomKey, CustomName, CustomVal and Description when editing, then
''' shows the form. Load chooses add or edit mode from CustomName and fills the fields. OK validates
''' the input, picks the row key, writes the row and clears CancelFlag, which the caller reads
''' afterwards to learn whether anything was saved.
''' </summary>
Public Class FmAddProtocolCustom

    Public ProtocolId As Short
    ''' <summary>
    ''' -1 marks a new row, so OK takes the next free key for this protocol.
    ''' </summary>
    Public CustomKey As Short = -1
    Public CustomVal As Double = 0
    Public CustomName As String = ""
    Public Description As String = ""
    ''' <summary>
    ''' Stays True whenever the form closes any way other than a successful OK.
    ''' </summary>
    Public CancelFlag As Boolean = True

    Private Sub FmAddProtocolCustom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If CustomName = "" Then
            Text = "Add Custom Protocol Result"
        Else
            Text = "Edit Custom Protocol Result"
            EnName.Text = CustomName
            EnValue.Text = CustomVal.ToString
            EnDescription.Text = Description
        End If
    End Sub

    Private Sub PBOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBOk.Click
        Dim qry As String, RS As New CADORecordset, NewCustomKey As Short

        EnName.Text = DeQuote(EnName.Text, False)
        EnDescription.Text = DeQuote(EnDescription.Text, False)

        If EnName.Text.Length = 0 Then
            MsgBox("A valid name must be entered.", , Security.Title)
            Exit Sub
        End If
        If EnDescription.Text.Length = 0 Then
            MsgBox("A valid description must be entered.", , Security.Title)
            Exit Sub
        End If
        If Not IsNumber(EnValue.Text) Then
            MsgBox("A valid number must be entered for value.", _
                MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If

        If CustomKey = -1 Then
            ' assume it is a new one
            qry = "Select Max(CustomKey) from TestProtocolCustom where ProtocolId = " & ProtocolId.ToString
            RS.Open(qry, DB)
            ' No rows or a null maximum means this protocol has no custom rows yet, giving key 1;
            ' a maximum of 4 gives 5.
            If RS.EOF OrElse IsDBNull(RS.Fields(0).Value) Then NewCustomKey = 1 Else _
                NewCustomKey = RS.Fields(0).Value + 1
            RS.Close()
        Else
            ' Editing deletes the old row and then inserts it again under the same key.
            qry = "Delete from TestProtocolCustom where ProtocolId = " & ProtocolId.ToString & " and "
            qry = qry & "CustomKey = " & CustomKey.ToString
            DC.Execute(qry)
            NewCustomKey = CustomKey
        End If


        qry = "Insert into TestProtocolCustom (ProtocolId, CustomKey, CustomVal, CustomName, Description, "
        qry = qry & "CustomType) Values (" & ProtocolId.ToString & ", " & NewCustomKey.ToString & ", "
        ' The value goes in unquoted as a numeric literal, relying on the IsNumber check above.
        qry = qry & EnValue.Text & ", '" & EnName.Text & "', " & "'" & EnDescription.Text & "', 'M')"
        DC.Execute(qry)
        CancelFlag = False
        Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBCancel.Click
        Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PBHelp.Click
        Call AppHelp(Me, "TestsCreateEditProtocol.htm", "B")
    End Sub

End Class
