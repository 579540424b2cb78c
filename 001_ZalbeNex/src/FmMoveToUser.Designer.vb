<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMoveToUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.LBUsers = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PBOk
        '
        Me.PBOk.Location = New System.Drawing.Point(69, 212)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(68, 42)
        Me.PBOk.TabIndex = 0
        Me.PBOk.Text = "Ok"
        Me.PBOk.UseVisualStyleBackColor = True
        '
        'PBCancel
        '
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Location = New System.Drawing.Point(155, 212)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(68, 42)
        Me.PBCancel.TabIndex = 1
        Me.PBCancel.Text = "Cancel"
        Me.PBCancel.UseVisualStyleBackColor = True
        '
        'LBUsers
        '
        Me.LBUsers.FormattingEnabled = True
        Me.LBUsers.Location = New System.Drawing.Point(20, 37)
        Me.LBUsers.Name = "LBUsers"
        Me.LBUsers.Size = New System.Drawing.Size(253, 160)
        Me.LBUsers.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Choose the user to move all the client information to:"
        '
        'FmMoveToUser
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LBUsers)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMoveToUser"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose User to Move Data To"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents LBUsers As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
