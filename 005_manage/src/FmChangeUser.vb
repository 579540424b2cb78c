''' <summary>
''' Lists the practitioners that can be switched to and returns the chosen one's code to the caller
''' through PractitionerId. Load keeps only rows with a login that are not code 1, not front-office,
''' not deleted and not ExcludeId. The recordset it opens stays open until the form closes, because
''' OK scans it to turn the selected name back into a code. Cancel, or closing without OK, leaves
''' PractitionerId at -1.
''' </summary>
Public Class FmChangeUser
    Dim DsTemp As New CADORecordset
    Public PractitionerId As Long = -1
    Public ExcludeId As Long = -1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FmChangeUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StrSql As String

        StrSql = "Select Practitioner_Name, Practitioner_Code from Practitioner where "
        StrSql = StrSql & "Len(PractitionerLogin) > 0 and Practitioner_Code <> 1 and "
        StrSql = StrSql & "FrontOfficeFlag = False and DeleteFlag = False and Practitioner_Code <> "
        ' ExcludeId must be set before the form loads. Left at -1, it excludes no one.
        StrSql = StrSql & ExcludeId.ToString
        DsTemp.Open(StrSql, DB)
        LBPractitioner.Items.Clear()
        ' List positions follow recordset order, but OK matches by name rather than by index.
        While Not DsTemp.EOF
            LBPractitioner.Items.Add(DsTemp.Fields("Practitioner_Name").value)
            DsTemp.MoveNext()
        End While
    End Sub

    Private Sub FmChangeUser_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        DsTemp.Close()
    End Sub

    Private Sub PBCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBCancel.Click
        ' A value of -1 tells the caller that no practitioner was chosen.
        PractitionerId = -1
        Me.Close()
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        'make sure a name is selected.
        If LBPractitioner.SelectedIndex = -1 Then
            MsgBox("A user name must be selected.", MsgBoxStyle.OkOnly, Security.Title)
            Exit Sub
        End If
        DsTemp.MoveFirst()
        ' This finds the first row whose name equals the selection, so if two practitioners share
        ' a name, the first one's code is returned.
        While DsTemp.Fields("Practitioner_Name").value <> LBPractitioner.SelectedItem
            DsTemp.MoveNext()
        End While
        PractitionerId = DsTemp.Fields("Practitioner_Code").value
        Me.Close()
    End Sub

    Private Sub PBHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBHelp.Click
        Help.ShowHelp(Me, HelpPath, "html\managementMakerhelp copy\admin_clientmgmt_database.html#edit")
    End Sub
End Class
