' Merges two clients after prompting for the ClientId to keep and the ClientId to remove. Tables
' whose rows only carry ClientId are updated in place. ClientTests, Payments and Purchases rows
' are instead copied to the kept client under newly numbered keys, and then the originals are
' deleted. The removed client's Client row is deleted last, after which RecalcInvoices runs for
' the kept client and a message reports completion.
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

    Private Sub PBMerge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBMerge.Click
        Dim RS As New CADORecordset, S As String
        Dim KeptClientId As Long, RemovedClientId As Long
        Dim NewId As Long
        Dim RS2 As New CADORecordset
        ' Cancel, or any text that IsNumber rejects, ends the merge before anything is changed.
        S = InputBox("Enter the ClientId for the Target Client (the one you want to keep):", Security.Title)
        If IsNumber(S) = False Then Exit Sub
        ' Every statement below moves rows from RemovedClientId to KeptClientId.
        KeptClientId = S
        S = InputBox("Enter the ClientId for the Source Client (the one to be removed):", Security.Title)
        If IsNumber(S) = False Then Exit Sub
        RemovedClientId = S
        ' With equal ids, the final deletes would remove that one client's tests, payments,
        ' purchases and Client row, so the merge stops here.
        If RemovedClientId = KeptClientId Then Exit Sub

        S = "Update AppointmentClients Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Update ClientForms Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Update ClientGoals Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Update ClientHistory Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        ' ClientTests keys are numbered per TestId, TestCode and ClientId, so each copied row gets
        ' the next key within its own test for the kept client.
        S = "Select * from ClientTests where ClientId = " & RemovedClientId.ToString
        RS.Open(S, DB)
        While RS.EOF = False
            S = "Select Max(Key) from ClientTests where TestId = " & RS.Fields("TestId").value & " and TestCode = '"
            S += RS.Fields("TestCode").value & "' and ClientId = " & KeptClientId.ToString
            RS2.Open(S, DB)
            ' No row, or Max over no rows giving Null, starts numbering at 0; otherwise the new
            ' key is one past the current maximum.
            If RS2.EOF OrElse IsDBNull(RS2.Fields(0).Value) Then
                NewId = 0
            Else
                ' Example: the kept client has keys 0, 1 and 2 for a test, so Max gives 2 and the
                ' copy is stored as 3. The maximum is re-read for every source row, so a second
                ' copy for the same test gets 4.
                NewId = RS2.Fields(0).Value + 1
            End If
            ' The remaining columns are filled from each source field's ValueType, in the same
            ' order as the column list.
            S = "Insert Into ClientTests (TestId, TestCode, ClientId, [Key], [CreateDate], [Value], Value2, [Notes], [Goal], "
            S += "Goal2, TestDirectionUp, TestUnitsCode) Values (" & RS.Fields("TestId").valuetype & ","
            S += RS.Fields("TestCode").ValueType & ", " & KeptClientId.ToString & ", " & NewId.ToString
            S += ", " & RS.Fields("CreateDate").ValueType & ", " & RS.Fields("Value").ValueType & ", "
            S += RS.Fields("Value2").ValueType & ", " & RS.Fields("Notes").ValueType & ", "
            S += RS.Fields("Goal").ValueType & ", " & RS.Fields("Goal2").ValueType & ", "
            S += RS.Fields("TestDirectionUp").Valuetype & ", " & RS.Fields("TestUnitsCode").ValueType & ")"
            DC.Execute(S)
            RS.MoveNext()
        End While
        ' Source rows are deleted only after all have been copied, because the loop reads them
        ' while it runs.
        S = "Delete from ClientTests where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Update History Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Select * from Payments where ClientId = " & RemovedClientId.ToString
        RS.Open(S, DB)
        While RS.EOF = False
            ' PaymentIds are numbered per client, so only the kept client's payments set the next
            ' id.
            S = "Select Max(PaymentId) from Payments where ClientId = " & KeptClientId.ToString
            RS2.Open(S, DB)
            If RS2.EOF OrElse IsDBNull(RS2.Fields(0).Value) Then
                NewId = 0
            Else
                NewId = RS2.Fields(0).Value + 1
            End If
            S = "Insert into Payments (PaymentId, ClientId, [Amount], PaymentCode, CheckNumber, PaymentDate) Values ("
            S += NewId.ToString & ", " & KeptClientId.ToString & ", " & RS.Fields("Amount").ValueType & ", "
            S += RS.Fields("PaymentCode").valuetype & ", " & RS.Fields("CheckNumber").valuetype & ", "
            S += RS.Fields("PaymentDate").valueType & ")"
            DC.Execute(S)
            RS.MoveNext()
        End While
        S = "Delete from Payments where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Update Plan Set ClientId = " & KeptClientId.ToString & " where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        S = "Select * from Purchases where ClientId = " & RemovedClientId.ToString
        RS.Open(S, DB)
        While RS.EOF = False
            ' PurchaseIds follow the same per-client numbering as payments.
            S = "Select Max(PurchaseId) from Purchases where ClientId = " & KeptClientId.ToString
            RS2.Open(S, DB)
            If RS2.EOF OrElse IsDBNull(RS2.Fields(0).Value) Then
                NewId = 0
            Else
                NewId = RS2.Fields(0).Value + 1
            End If
            S = "Insert into Purchases (PurchaseId, ClientId, ItemId, PriceId, InvoiceId, [DateTime], [Description], [Price], "
            S += "[Quantity], Tax, MembershipDate) Values (" & NewId.ToString & ", " & KeptClientId.ToString & ", "
            S += RS.Fields("ItemId").valuetype & ", " & RS.Fields("PriceId").ValueType & ", "
            S += RS.Fields("InvoiceId").ValueType & ", " & RS.Fields("DateTime").ValueType & ", "
            S += RS.Fields("Description").ValueType & ", " & RS.Fields("Price").valueType & ", "
            S += RS.Fields("Quantity").valuetype & ", " & RS.Fields("Tax").valuetype & ", "
            S += RS.Fields("MembershipDate").valueType & ")"
            DC.Execute(S)
            RS.MoveNext()
        End While
        S = "Delete from Purchases where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        ' The Client row goes last, after every dependent table listed above no longer refers to
        ' the removed ClientId.
        S = "Delete from Client where ClientId = " & RemovedClientId.ToString
        DC.Execute(S)
        ' Called only once every moved row is under KeptClientId.
        RecalcInvoices(KeptClientId)
        MsgBox("Done.", , Security.Title)
    End Sub

End Class
