<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmStart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ImStartup As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnUserId As System.Windows.Forms.TextBox
    Friend WithEvents EnPassword As System.Windows.Forms.TextBox
    Friend WithEvents PBLogin As System.Windows.Forms.Button
    Friend WithEvents PBExit As System.Windows.Forms.Button
    Friend WithEvents PBReminder As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ImStartup = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnUserId = New System.Windows.Forms.TextBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.PBLogin = New System.Windows.Forms.Button
        Me.PBExit = New System.Windows.Forms.Button
        Me.PBReminder = New System.Windows.Forms.Button
        CType(Me.ImStartup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImStartup
        '
        Me.ImStartup.Image = My.Resources.ManageRes.ManagementMakerStartup
        Me.ImStartup.Location = New System.Drawing.Point(0, 0)
        Me.ImStartup.Name = "ImStartup"
        Me.ImStartup.Size = New System.Drawing.Size(400, 150)
        Me.ImStartup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImStartup.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(40, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 16)
        Me.Label1.Text = "User Id:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(40, 194)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnUserId
        '
        Me.EnUserId.Location = New System.Drawing.Point(136, 163)
        Me.EnUserId.Name = "EnUserId"
        Me.EnUserId.Size = New System.Drawing.Size(150, 20)
        Me.EnUserId.TabIndex = 0
        '
        'EnPassword
        '
        Me.EnPassword.Location = New System.Drawing.Point(136, 191)
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword.Size = New System.Drawing.Size(150, 20)
        Me.EnPassword.TabIndex = 1
        '
        'PBLogin
        '
        Me.PBLogin.Image = My.Resources.ManageRes._95X35_login
        Me.PBLogin.Location = New System.Drawing.Point(40, 226)
        Me.PBLogin.Name = "PBLogin"
        Me.PBLogin.Size = New System.Drawing.Size(97, 37)
        Me.PBLogin.TabIndex = 2
        '
        'PBExit
        '
        Me.PBExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBExit.Image = My.Resources.ManageRes._95X35_exit
        Me.PBExit.Location = New System.Drawing.Point(152, 226)
        Me.PBExit.Name = "PBExit"
        Me.PBExit.Size = New System.Drawing.Size(97, 37)
        Me.PBExit.TabIndex = 3
        '
        'PBReminder
        '
        Me.PBReminder.Image = My.Resources.ManageRes._63X39_password_reminder
        Me.PBReminder.Location = New System.Drawing.Point(264, 225)
        Me.PBReminder.Name = "PBReminder"
        Me.PBReminder.Size = New System.Drawing.Size(65, 39)
        Me.PBReminder.TabIndex = 4
        '
        'FmStart
        '
        Me.AcceptButton = Me.PBLogin
        Me.CancelButton = Me.PBExit
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.ClientSize = New System.Drawing.Size(400, 280)
        Me.Controls.Add(Me.PBReminder)
        Me.Controls.Add(Me.PBExit)
        Me.Controls.Add(Me.PBLogin)
        Me.Controls.Add(Me.EnPassword)
        Me.Controls.Add(Me.EnUserId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ImStartup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.ImStartup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
