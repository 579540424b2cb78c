Public Class FmAddFee
    Public ClientId As Long
    Public MembershipId As Long = -1
    Public Description As String
    Public StartDate As Date
    Public EndDate As Date
    Public Fee As Double

    Private Sub FmAddFee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' which is it?  Membership fee addition or edit?
        'use current dateformat for start and end dates
        CmClientStartDate.Format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        CmClientEndDate.Format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' A MembershipId of -1 means a new fee; otherwise the caller must fill Description, Fee,
        ' StartDate and EndDate before showing the form, because Load copies them in.
        If MembershipId = -1 Then     'new fee - pass MembershipId of -1 from caller
            Me.Text = "Add Membership"        ' set header correctly
            CmClientStartDate.Value = Now
            ' "1/1/2099" reads the same month-first or day-first, so CDate gives 1 January 2099 in
            ' either culture.
            CmClientEndDate.Value = CDate("1/1/2099")

        Else 'edit fee. Set the values from the form data
            Me.Text = "Edit Membership Fee"        ' set header correctly
            EnDescription.Text = Description
            CmClientFee.Value = Fee
            CmClientStartDate.Value = StartDate
            CmClientEndDate.Value = EndDate
        End If
    End Sub

    Private Sub PBOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBOk.Click
        'set it to ok and drop right out.

        ' replace quotes to avoid SQL problems
        EnDescription.Text = DeQuote(EnDescription.Text, False)

        'Verify Data
        If EnDescription.Text.Trim() = "" Then
            MsgBox("A valid Description must be entered.")
            Exit Sub
        End If
        ' The editor already limits input to 0 through 99999, so zero is the only low value left
        ' to reject.
        If CmClientFee.Value <= 0 Then
            MsgBox("A valid Client Fee must be entered.")
            Exit Sub
        End If
        If Not IsDate(CmClientStartDate.Value) Then
            MsgBox("A valid start date must be entered.")
            Exit Sub
        End If
        If Not IsDate(CmClientEndDate.Value) Then
            MsgBox("A valid end date must be entered.")
            Exit Sub
        End If
        ' update values for return
        Description = EnDescription.Text
        StartDate = CmClientStartDate.Value
        EndDate = CmClientEndDate.Value
        Fee = CmClientFee.Value
        'set result
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' PBOk has no DialogResult of its own, so each Exit Sub above keeps the dialog open for
        ' correction.
        Me.Close()

    End Sub
End Class
