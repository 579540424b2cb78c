<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPassword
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
    Friend WithEvents EnPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents EnPassword As System.Windows.Forms.TextBox
    Friend WithEvents EnReminder As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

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
        Me.EnPassword2 = New System.Windows.Forms.TextBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.EnReminder = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(195, 122)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 5
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(111, 122)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 4
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(29, 122)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 3
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'EnPassword2
        '
        Me.EnPassword2.Location = New System.Drawing.Point(104, 34)
        Me.EnPassword2.Name = "EnPassword2"
        Me.EnPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword2.Size = New System.Drawing.Size(108, 20)
        Me.EnPassword2.TabIndex = 1
        '
        'EnPassword
        '
        Me.EnPassword.Location = New System.Drawing.Point(104, 10)
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword.Size = New System.Drawing.Size(108, 20)
        Me.EnPassword.TabIndex = 0
        '
        'EnReminder
        '
        Me.EnReminder.Location = New System.Drawing.Point(6, 92)
        Me.EnReminder.Name = "EnReminder"
        Me.EnReminder.Size = New System.Drawing.Size(276, 20)
        Me.EnReminder.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(0, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(288, 28)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Enter a statement which will help you remember your password if you forget it:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 14)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Verify Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(40, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 14)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmPassword
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(292, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.EnPassword2)
        Me.Controls.Add(Me.EnPassword)
        Me.Controls.Add(Me.EnReminder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmPassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modify Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
