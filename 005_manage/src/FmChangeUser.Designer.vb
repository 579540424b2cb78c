Partial Class FmChangeUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents LBPractitioner As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.LBPractitioner = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(176, 124)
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
        Me.PBCancel.Location = New System.Drawing.Point(93, 124)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 2
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(10, 124)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 1
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'LBPractitioner
        '
        Me.LBPractitioner.Location = New System.Drawing.Point(14, 8)
        Me.LBPractitioner.Name = "LBPractitioner"
        Me.LBPractitioner.Size = New System.Drawing.Size(222, 108)
        Me.LBPractitioner.TabIndex = 0
        '
        'FmChangeUser
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(250, 170)
        Me.Controls.Add(Me.LBPractitioner)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmChangeUser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change User"
        Me.ResumeLayout(False)

    End Sub
End Class
