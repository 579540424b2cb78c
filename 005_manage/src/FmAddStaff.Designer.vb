<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddStaff
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EnUserId As System.Windows.Forms.TextBox
    Friend WithEvents EnReminder As System.Windows.Forms.TextBox
    Friend WithEvents EnPassword As System.Windows.Forms.TextBox
    Friend WithEvents EnPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents RBAdministrator As System.Windows.Forms.RadioButton
    Friend WithEvents RBUser As System.Windows.Forms.RadioButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.EnUserId = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.EnReminder = New System.Windows.Forms.TextBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.EnPassword2 = New System.Windows.Forms.TextBox
        Me.EnName = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBUser = New System.Windows.Forms.RadioButton
        Me.RBAdministrator = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.EnStart = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.CBFrontOffice = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(266, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter the Staff Name, User Id, and Password."
        '
        'EnUserId
        '
        Me.EnUserId.Location = New System.Drawing.Point(108, 51)
        Me.EnUserId.Name = "EnUserId"
        Me.EnUserId.Size = New System.Drawing.Size(176, 20)
        Me.EnUserId.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(62, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "User Id:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(46, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Verify Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(44, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 14)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Full Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(-4, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Password Reminder:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnReminder
        '
        Me.EnReminder.Location = New System.Drawing.Point(108, 123)
        Me.EnReminder.Name = "EnReminder"
        Me.EnReminder.Size = New System.Drawing.Size(176, 20)
        Me.EnReminder.TabIndex = 4
        '
        'EnPassword
        '
        Me.EnPassword.Location = New System.Drawing.Point(108, 75)
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword.Size = New System.Drawing.Size(176, 20)
        Me.EnPassword.TabIndex = 2
        '
        'EnPassword2
        '
        Me.EnPassword2.Location = New System.Drawing.Point(108, 99)
        Me.EnPassword2.Name = "EnPassword2"
        Me.EnPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword2.Size = New System.Drawing.Size(176, 20)
        Me.EnPassword2.TabIndex = 3
        '
        'EnName
        '
        Me.EnName.Location = New System.Drawing.Point(108, 27)
        Me.EnName.Name = "EnName"
        Me.EnName.Size = New System.Drawing.Size(176, 20)
        Me.EnName.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBUser)
        Me.GroupBox1.Controls.Add(Me.RBAdministrator)
        Me.GroupBox1.Location = New System.Drawing.Point(57, 178)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 42)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Staff Rights:"
        '
        'RBUser
        '
        Me.RBUser.Checked = True
        Me.RBUser.Location = New System.Drawing.Point(118, 20)
        Me.RBUser.Name = "RBUser"
        Me.RBUser.Size = New System.Drawing.Size(50, 16)
        Me.RBUser.TabIndex = 1
        Me.RBUser.TabStop = True
        Me.RBUser.Text = "User"
        '
        'RBAdministrator
        '
        Me.RBAdministrator.Location = New System.Drawing.Point(10, 20)
        Me.RBAdministrator.Name = "RBAdministrator"
        Me.RBAdministrator.Size = New System.Drawing.Size(96, 16)
        Me.RBAdministrator.TabIndex = 0
        Me.RBAdministrator.Text = "Administrator"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(274, 40)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Note: An Administrator can modify other staff information, review financial infor" & _
            "mation, and perform other administrative tasks."
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(30, 348)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 7
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(113, 348)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 8
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(196, 348)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 9
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'EnStart
        '
        Me.EnStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnStart.Location = New System.Drawing.Point(108, 149)
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Size = New System.Drawing.Size(100, 20)
        Me.EnStart.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(-4, 149)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Start Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBFrontOffice
        '
        Me.CBFrontOffice.Location = New System.Drawing.Point(71, 267)
        Me.CBFrontOffice.Name = "CBFrontOffice"
        Me.CBFrontOffice.Size = New System.Drawing.Size(171, 18)
        Me.CBFrontOffice.TabIndex = 15
        Me.CBFrontOffice.Text = "Front Office Staff Member"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 288)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(274, 57)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "If you choose Front Office Staff Member this user will not show up on the Schedul" & _
            "e and they will not count as a licensed user.  Up to two Front Office Staff Memb" & _
            "ers may be added."
        '
        'FmAddStaff
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(292, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CBFrontOffice)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.EnStart)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.EnPassword2)
        Me.Controls.Add(Me.EnPassword)
        Me.Controls.Add(Me.EnReminder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EnUserId)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddStaff"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Staff Member"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EnStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CBFrontOffice As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
