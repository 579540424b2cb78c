Option Strict Off
Option Explicit On

Public Class FmUsers
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The caller must set the open connection and transaction before showing the form; every query
    ''' and update here and in the move dialog runs on them.
    ''' </summary>
    Public DB As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Number of users the license allows; a valid new code raises it, and it is compared with
    ''' Count to decide when the form may close.
    ''' </summary>
    Public LicCount As Short = 0
    ''' <summary>
    ''' MakerSerial and ManageSerial are the two serials a license code can be bound to;
    ''' PBLicense_Click tries MakerSerial first, then ManageSerial.
    ''' </summary>
    Public MakerSerial As String
    Public ManageSerial As String
    Public Trans As System.Data.OleDb.OleDbTransaction

    ''' <summary>
    ''' Number of users currently listed; every RefreshScreen recomputes it.
    ''' </summary>
    Private Count As Short = 0
    ''' <summary>
    ''' Reloads the list with undeleted, non-front-office practitioners that have a type, skipping
    ''' codes 0 and 1, and then rebuilds the message text; with a license for 5 and 7 listed users
    ''' the text reports both numbers.
    ''' </summary>
    Private Sub RefreshScreen()
        Dim Rec As CADORecordset
        Dim C As CUser
        Dim S As String

        Rec = New CADORecordset
        LBUsers.Items.Clear()
        S = "Select Practitioner_Name, PractitionerLogin, Practitioner_Code from Practitioner "
        S = S & "where DeleteFlag = False and Practitioner_Code > 1 and not PractitionerType is null "
        S = S & "and FrontOfficeFlag = False order by Practitioner_Name "
        Rec.Open(S, DB)
        ' Reset before counting so that repeated refreshes don't accumulate.
        Count = 0
        Do While Not Rec.EOF
            C = New CUser(CStr(Rec.Fields("PractitionerLogin").value), CStr(Rec.Fields("Practitioner_Name").value), CLng(Rec.Fields("Practitioner_Code").value))
            LBUsers.Items.Add(C)
            Count = Count + 1
            Rec.MoveNext()
        Loop
        Rec.Close()
        LText.Text = "When the ElteTo programs were merged you exceeded you user license.  You are "
        LText.Text = LText.Text & "licensed for " & LicCount.ToString & " users and you have " & Count.ToString
        LText.Text = LText.Text & " users.  Either add more licenses or remove users.  When you remove a user "
        LText.Text = LText.Text & "you will be asked to move their data to another user.  No client "
        LText.Text = LText.Text & "information will be lost."
    End Sub
    Private Sub FmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshScreen()
    End Sub

    Private Sub PBLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBLicense.Click
        Dim S, T, US, Used As String
        Dim L As Long
        Dim I As Short
        Dim Comm As CADOCommand

        Used = ""
        S = InputBox("Enter your License Code")
        If S = "" Then Exit Sub

        ' Dashes are dropped so that a code typed in grouped form decodes the same as the plain
        ' hex.
        For I = 1 To S.Length
            If Mid(S, I, 1) <> "-" Then
                Used = Used & Mid(S, I, 1)
            End If
        Next

        S = Used

        ' A code made for MakerSerial is accepted but re-encoded for ManageSerial before it is
        ' stored; a code made for ManageSerial is stored as typed.
        L = DecryptNetwork(S, MakerSerial)
        If L = 0 Then
            L = DecryptNetwork(S, ManageSerial)
        Else
            ' Builds serial + "N" + count, the layout DecryptNetwork splits apart again, then
            ' encrypts it and turns it into hex.
            US = ManageSerial & "N" & L.ToString.Trim
            T = Crypt(US)
            S = BinHex(T)
        End If

        If L = 0 Then
            MsgBox("Invalid User License Code. Please reenter.")
            Exit Sub
        End If

        ' Only a code for more users than are already licensed is taken.
        If L <= LicCount Then
            MsgBox("This license code is a license for " & L.ToString & " users you already have a license for " & LicCount.ToString & " users. Please enter a code for more users.")
            Exit Sub
        End If

        Comm = New CADOCommand(DB)
        ' The code is saved in ListCode row 32/0 inside the shared transaction, and single quotes
        ' are doubled to keep the SQL literal intact.
        T = "Update ListCode Set Description = '" & Replace(S, "'", "''") & "' where ListCode = 32 and Code = 0 "
        Comm.Execute(T, Trans)
        LicCount = CShort(L)
        ' Once the license covers every listed user the form closes; otherwise the list and text
        ' are refreshed with the new count.
        If LicCount >= Count Then
            Me.Close()
            Exit Sub
        End If
        RefreshScreen()
    End Sub

    Private Sub PBRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBRemove.Click
        Dim S As String
        Dim SourceUser As CUser
        Dim F As FmMoveToUser
        If LBUsers.SelectedIndex = -1 Then
            MsgBox("A user must be selected to remove.")
            Exit Sub
        End If

        ' RefreshScreen fills the list with CUser objects only, so this cast holds.
        SourceUser = CType(LBUsers.SelectedItem, CUser)
        S = "Are you sure you want to remove " & SourceUser.ToString & "? (No data will be lost.)"
        If MsgBox(S, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The move dialog gets the same connection and transaction, so its changes join the same
        ' transaction as the license update.
        F = New FmMoveToUser
        F.SourceUser = SourceUser
        F.DB = DB
        F.Trans = Trans
        F.ShowDialog(Me)
        ' The refresh recounts the users, which is how a completed removal lowers Count before the
        ' license check.
        RefreshScreen()

        If LicCount >= Count Then
            Me.Close()
        End If

    End Sub
End Class
