<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMultiStaff
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents LBStaff As System.Windows.Forms.CheckedListBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.LBStaff = New System.Windows.Forms.CheckedListBox
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(179, 220)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 3
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(94, 220)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 2
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(9, 220)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 1
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'LBStaff
        '
        Me.LBStaff.CheckOnClick = True
        Me.LBStaff.Location = New System.Drawing.Point(12, 8)
        Me.LBStaff.Name = "LBStaff"
        Me.LBStaff.Size = New System.Drawing.Size(222, 199)
        Me.LBStaff.TabIndex = 0
        '
        'FmMultiStaff
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(252, 266)
        Me.Controls.Add(Me.LBStaff)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMultiStaff"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Staff"
        Me.ResumeLayout(False)

    End Sub
End Class
