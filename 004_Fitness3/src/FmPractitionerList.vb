' Lists active practitioners who have a login, asks the user to pick one, and returns the chosen
' Practitioner_Code through a public field. Load fills the list box from a recordset that stays
' open while the form is open. OK walks that same recordset to find the row whose name matches the
' selection. The recordset is closed when the form closes, and Practitioner_Code stays -1 after
' Cancel.
Option Strict Off
Option Explicit On

Friend Class FmPractitionerList
    Inherits System.Windows.Forms.Form
    Dim DsTemp As New CADORecordset
    Public Practitioner_Code As Short = -1

    Private Sub FmPractitionerList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Leaves out codes 0 and 1, deleted and front-office records, and anyone without a login
        ' name.
        Dim SQL As String = "Select Practitioner_Name, Practitioner_Code from Practitioner where "
        SQL = SQL + "Len(PractitionerLogin) > 0 and Practitioner_Code > 1 and "
        SQL = SQL + "DeleteFlag = False and FrontOfficeFlag = False "
        DsTemp.Open(SQL, DB)
        Do While DsTemp.EOF = False
            LBPractitioner.Items.Add(DsTemp.Fields("Practitioner_Name").Value)
            DsTemp.MoveNext()
        Loop
        If (LBPractitioner.Items.Count > 0) Then
            LBPractitioner.SelectedIndex = 0
        End If

    End Sub

    Private Sub FmPractitionerList_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DsTemp.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBHelp.Click
        Call AppHelp(Me, "Changing_Trainers.htm", "B")
    End Sub

    Private Sub PBOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBOk.Click

        If LBPractitioner.SelectedIndex = -1 Then
            MsgBox("A user name must be selected.", , Security.Title)
            Exit Sub
        End If

        DsTemp.MoveFirst()
        ' Matches by name, so if two rows share a name, the first one's code is returned.
        Do While DsTemp.Fields("Practitioner_Name").Value <> LBPractitioner.SelectedItem.ToString
            DsTemp.MoveNext()
        Loop
        Practitioner_Code = DsTemp.Fields("Practitioner_Code").Value

        Me.Close()

    End Sub

End Class
