' Lists other active practitioners so one can be chosen for MergeUsers alongside SourceUser. The
' caller must set SourceUser, DB and Trans before the form loads, since both the load query and
' the OK handler use them. OK passes the source and selected codes with the same connection and
' transaction to MergeUsers.
Imports System.Data.OleDb
Public Class FmMoveToUser
    Public SourceUser As CUser
    Public DB As OleDbConnection
    Public Trans As OleDbTransaction
    Private Sub FmMoveToUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RecUsers As New CADORecordset
        Dim SQL As String
        SQL = "Select Practitioner_Name, PractitionerLogin, Practitioner_Code from Practitioner "
        ' Only rows that are not deleted, have a code above 1 and have a PractitionerType are
        ' offered.
        SQL = SQL & "where DeleteFlag = False and Practitioner_Code > 1 and not PractitionerType is null "
        SQL = SQL & "order by Practitioner_Name "
        RecUsers.Open(SQL, DB)
        Do While Not RecUsers.EOF
            ' The source practitioner is left out so it cannot be paired with itself.
            If RecUsers.Fields("Practitioner_Code").Value <> _
                SourceUser.Practitioner_Code Then
                Dim ThisUser As New CUser(RecUsers.Fields("PractitionerLogin").Value, _
                                          RecUsers.Fields("Practitioner_Name").Value, _
                                          RecUsers.Fields("Practitioner_Code").Value)
                ' Items are CUser objects, so PBOk_Click can read Practitioner_Code from
                ' SelectedItem.
                LBUsers.Items.Add(ThisUser)
            End If
            RecUsers.MoveNext()
        Loop
        RecUsers.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        If Me.LBUsers.SelectedIndex = -1 Then
            MsgBox("A user must be selected.")
            Exit Sub
        End If
        ' SelectedItem is typed as Object, so Practitioner_Code is resolved late-bound at runtime.
        MergeUsers(SourceUser.Practitioner_Code, Me.LBUsers.SelectedItem.Practitioner_Code, DB, Trans)
        Me.Close()
    End Sub
End Class
