' Jobs of the nutrition, client and to-do parts worked from the main window of a fresh database.
Public Class NutritionJobTests
    Inherits ClientTest

    ' Remove in the To Do List deletes the selected task (not the first), one with a quote too.
    <Fact>
    Public Sub ToDoRemoveDeletesTheSelectedTask()
        DBExecute("Insert into ToDoList (ListId, Practitioner_Code, Description, ListOrder) Values (1, ?, 'Buy food', 0), (2, ?, 'Call Ann''s mom', 1), (3, ?, 'Plan', 2)", Security.PractitionerCode, Security.PractitionerCode, Security.PractitionerCode)
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim T As FmToDo = X
                                 For Each I As Integer In {2, 1}
                                     T.LBToDo.SelectedIndex = I
                                     T.PBRemove.PerformClick()
                                 Next
                                 T.PBDone.PerformClick()
                             End Sub))
        Call New FmToDo().ShowDialog(FMain)
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal("Buy food", DBTable("Select Description from ToDoList").Rows.Cast(Of DataRow).Single()(0))
    End Sub

    ' Add stores a task with the time it was added, an afternoon one too (not twelve hours early).
    <Fact>
    Public Sub ToDoAddStoresTheTimeAdded()
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim T As FmToDo = X
                                 D.Drive.Enqueue(Sub(B As Form)
                                                     B.Controls.OfType(Of TextBox).Single().Text = "Call Ann"
                                                     CType(B.AcceptButton, Button).PerformClick()
                                                 End Sub)
                                 T.PBAdd.PerformClick()
                                 T.PBDone.PerformClick()
                             End Sub))
        Call New FmToDo().ShowDialog(FMain)
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.InRange(CDate(DBTable("Select CreateDate from ToDoList").Rows(0)(0)), Now.AddMinutes(-1), Now)
    End Sub

    ' The To Do List shows only the tasks of the practitioner logged in.
    <Fact>
    Public Sub ToDoListsOnlyOwnTasks()
        DBExecute("Insert into ToDoList (ListId, Practitioner_Code, Description, ListOrder) Values (1, ?, 'Buy food', 0), (1, ?, 'Not mine', 0)", Security.PractitionerCode, Security.PractitionerCode + 1)
        Dim Shown As String() = Nothing
        D.Drive.Enqueue(D.Safe(Sub(X As Form)
                                 Dim T As FmToDo = X
                                 Shown = T.LBToDo.Items.Cast(Of String).ToArray
                                 T.PBDone.PerformClick()
                             End Sub))
        Call New FmToDo().ShowDialog(FMain)
        If D.Failed IsNot Nothing Then Throw D.Failed
        Assert.Equal({"Buy food"}, Shown)
    End Sub
End Class
