''' <summary>
''' Shows the report built by RptSettings in the viewer VR. When SaveAndPrint is set, it turns the
''' toolbar into a confirmation step. CancelFlag starts True and is cleared only by choosing Save
''' and Print, by confirming Save Without Printing, or by answering No on close. RptSettings and
''' Owner must be assigned before the form loads, since both are used without checks.
''' </summary>
Public Class FmPreview
    Public RptSettings As CReport
    Private Sub FmPreview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs only in save-and-print mode when no toolbar action has cleared CancelFlag.
        ' Cancel keeps the form open, No closes it with CancelFlag cleared, and Yes closes it
        ' leaving CancelFlag True.
        If RptSettings.SaveAndPrint And CancelFlag Then
            Dim Msgres As MsgBoxResult = MsgBox("Do you want to cancel the generation of the invoice?", MsgBoxStyle.YesNoCancel, Module1.Security.Title)
            If Msgres = MsgBoxResult.Cancel Then
                e.Cancel = True
            ElseIf Msgres = MsgBoxResult.No Then
                CancelFlag = False
            End If
        End If
    End Sub

    Private Sub FmPreview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Owner is dereferenced without a null check, so the form must be shown with an owner.
        If Not IsNothing(Me.Owner.Icon) Then
            Me.Icon = Me.Owner.Icon
        End If

        Dim R As DataDynamics.ActiveReports.ActiveReport3
        ' The viewer displays only the report's Document, not the report object.
        R = RptSettings.GetReport
        VR.Document = R.Document

        If Module1.Security.Demo Then
            VR.Toolbar.Tools(2).Visible = False 'save
            VR.Toolbar.Tools(4).Visible = False 'find
            VR.Toolbar.Tools(2).Enabled = False 'save
            VR.Toolbar.Tools(4).Enabled = False 'find
        End If

        ' Inserting at positions 3 and 4 shifts the later tools, so the new button is recognised
        ' by its Id 1004 in VR_ToolClick rather than by its position.
        If RptSettings.SaveAndPrint Then
            VR.Toolbar.Tools(2).Caption = "Save and Print"
            Dim sep As New DataDynamics.ActiveReports.Toolbar.Separator
            sep.Id = 1003
            Dim SaveNoPrint As New DataDynamics.ActiveReports.Toolbar.Button
            SaveNoPrint.Caption = "Save Without Printing"
            SaveNoPrint.Id = 1004
            VR.Toolbar.Tools.Insert(3, sep)
            VR.Toolbar.Tools.Insert(4, SaveNoPrint)
            Me.Text = "Preview Invoice"
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub VR_ToolClick(ByVal sender As Object, ByVal e As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles VR.ToolClick

        ' Demo checks run first, so in demo mode Ids 2 and 4 never reach the save-and-print
        ' handling below.
        If Module1.Security.Demo And e.Tool.Id = 2 Then
            MsgBox("Handouts may not be printed while running the demo. Please call " & GetReg("Supplier", "Example Supplier Ltd.") & " at " & GetReg("SupplierPhone", "1-800-555-0100") & " to order to program.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If
        If Module1.Security.Demo And e.Tool.Id = 4 Then
            MsgBox("Handouts may not be copied while running the demo. Please call " & GetReg("Supplier", "Example Supplier Ltd.") & " at " & GetReg("SupplierPhone", "1-800-555-0100") & " to order to program.", MsgBoxStyle.OkOnly, Module1.Security.Title)
            Exit Sub
        End If
        Dim msgres As MsgBoxResult
        ' Id 2 closes at once, while Id 1004 asks first and leaves the form open on No. Clearing
        ' CancelFlag before Close makes FormClosing skip its prompt.
        If RptSettings.SaveAndPrint And e.Tool.Id = 2 Then
            CancelFlag = False
            Me.Close()
        ElseIf RptSettings.SaveAndPrint And e.Tool.Id = 1004 Then
            msgres = MsgBox("Are you sure you want to generate this invoice without printing?", MsgBoxStyle.YesNo, Module1.Security.Title)
            If msgres = MsgBoxResult.No Then
                Exit Sub
            End If
            CancelFlag = False
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Each new form starts cancelled, so closing by any other route counts as cancelled unless the
    ''' close prompt is answered No.
    ''' </summary>
    Public CancelFlag As Boolean = True
End Class
