''' <summary>
''' About dialog that fills the title and serial labels from Security on load, opens a web page when
''' the link label is clicked, and closes itself on cancel.
''' </summary>
Friend Class FmAbout
    Inherits System.Windows.Forms.Form

    Private Sub FmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim RS As CADORecordset
        RS = New CADORecordset

        Label1.Text = Security.Title
        Label2.Text = Chr(169) & " ElteTo Systems, Inc. 2007-2016"
        ' Mid is 1-based, so any serial whose first four characters are "AAAA" is shown as
        ' "(none)" instead.
        If Mid(Security.SerialNumber, 1, 4) = "AAAA" Then
            LSerial.Text = "(none)"
        Else
            LSerial.Text = Security.SerialNumber
        End If
    End Sub

    Private Sub PBCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PBCancel.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.softvend.example/support-license_info.aspx")
        ' Set after Process.Start so the label is drawn in its visited-link colour.
        LinkLabel1.LinkVisited = True

    End Sub
End Class
