<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNewPract
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents RBUser As System.Windows.Forms.RadioButton
    Public WithEvents RBAdministrator As System.Windows.Forms.RadioButton
    Public WithEvents PBOK As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents EnUserId As System.Windows.Forms.TextBox
    Public WithEvents EnPassword As System.Windows.Forms.TextBox
    Public WithEvents EnFullName As System.Windows.Forms.TextBox
    Public WithEvents EnPassword2 As System.Windows.Forms.TextBox
    Public WithEvents EnQuestion As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.RBUser = New System.Windows.Forms.RadioButton
        Me.RBAdministrator = New System.Windows.Forms.RadioButton
        Me.PBOK = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.EnUserId = New System.Windows.Forms.TextBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.EnFullName = New System.Windows.Forms.TextBox
        Me.EnPassword2 = New System.Windows.Forms.TextBox
        Me.EnQuestion = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.RBUser)
        Me.Frame1.Controls.Add(Me.RBAdministrator)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(61, 191)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(167, 42)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Trainer Rights:"
        '
        'RBUser
        '
        Me.RBUser.BackColor = System.Drawing.Color.Transparent
        Me.RBUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBUser.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBUser.Location = New System.Drawing.Point(108, 17)
        Me.RBUser.Name = "RBUser"
        Me.RBUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBUser.Size = New System.Drawing.Size(50, 22)
        Me.RBUser.TabIndex = 1
        Me.RBUser.TabStop = True
        Me.RBUser.Text = "User"
        Me.RBUser.UseVisualStyleBackColor = False
        '
        'RBAdministrator
        '
        Me.RBAdministrator.BackColor = System.Drawing.Color.Transparent
        Me.RBAdministrator.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBAdministrator.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAdministrator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBAdministrator.Location = New System.Drawing.Point(6, 17)
        Me.RBAdministrator.Name = "RBAdministrator"
        Me.RBAdministrator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBAdministrator.Size = New System.Drawing.Size(113, 22)
        Me.RBAdministrator.TabIndex = 0
        Me.RBAdministrator.TabStop = True
        Me.RBAdministrator.Text = "Administrator"
        Me.RBAdministrator.UseVisualStyleBackColor = False
        '
        'PBOK
        '
        Me.PBOK.BackColor = System.Drawing.SystemColors.Control
        Me.PBOK.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOK.Location = New System.Drawing.Point(28, 269)
        Me.PBOK.Name = "PBOK"
        Me.PBOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOK.Size = New System.Drawing.Size(67, 39)
        Me.PBOK.TabIndex = 6
        Me.PBOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOK.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(109, 269)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 7
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(188, 269)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 8
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'EnUserId
        '
        Me.EnUserId.AcceptsReturn = True
        Me.EnUserId.BackColor = System.Drawing.SystemColors.Window
        Me.EnUserId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnUserId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnUserId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnUserId.Location = New System.Drawing.Point(98, 38)
        Me.EnUserId.MaxLength = 0
        Me.EnUserId.Name = "EnUserId"
        Me.EnUserId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnUserId.Size = New System.Drawing.Size(113, 20)
        Me.EnUserId.TabIndex = 0
        '
        'EnPassword
        '
        Me.EnPassword.AcceptsReturn = True
        Me.EnPassword.BackColor = System.Drawing.SystemColors.Window
        Me.EnPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.EnPassword.Location = New System.Drawing.Point(98, 62)
        Me.EnPassword.MaxLength = 0
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPassword.Size = New System.Drawing.Size(114, 20)
        Me.EnPassword.TabIndex = 1
        '
        'EnFullName
        '
        Me.EnFullName.AcceptsReturn = True
        Me.EnFullName.BackColor = System.Drawing.SystemColors.Window
        Me.EnFullName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFullName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFullName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFullName.Location = New System.Drawing.Point(98, 108)
        Me.EnFullName.MaxLength = 0
        Me.EnFullName.Name = "EnFullName"
        Me.EnFullName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFullName.Size = New System.Drawing.Size(168, 20)
        Me.EnFullName.TabIndex = 3
        '
        'EnPassword2
        '
        Me.EnPassword2.AcceptsReturn = True
        Me.EnPassword2.BackColor = System.Drawing.SystemColors.Window
        Me.EnPassword2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPassword2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPassword2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPassword2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.EnPassword2.Location = New System.Drawing.Point(98, 85)
        Me.EnPassword2.MaxLength = 0
        Me.EnPassword2.Name = "EnPassword2"
        Me.EnPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.EnPassword2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPassword2.Size = New System.Drawing.Size(114, 20)
        Me.EnPassword2.TabIndex = 2
        '
        'EnQuestion
        '
        Me.EnQuestion.AcceptsReturn = True
        Me.EnQuestion.BackColor = System.Drawing.SystemColors.Window
        Me.EnQuestion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnQuestion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnQuestion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnQuestion.Location = New System.Drawing.Point(1, 165)
        Me.EnQuestion.MaxLength = 254
        Me.EnQuestion.Name = "EnQuestion"
        Me.EnQuestion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnQuestion.Size = New System.Drawing.Size(280, 20)
        Me.EnQuestion.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(271, 34)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Enter the User Id, Password, and Trainer Name. The Trainer's Name is printed on " & _
            "client handouts."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(4, 236)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(282, 28)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Note: An Administrator has access to all clients. Users only have access to their" & _
            " own clients."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(47, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "User Id:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(25, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(67, 17)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Password:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(17, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(75, 15)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Full Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(-1, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(93, 17)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Verify Password:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(2, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(264, 37)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Enter a statement which will help you remember your password if you forget it:"
        '
        'FmNewPract
        '
        Me.AcceptButton = Me.PBOK
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(278, 316)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PBOK)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.EnUserId)
        Me.Controls.Add(Me.EnPassword)
        Me.Controls.Add(Me.EnFullName)
        Me.Controls.Add(Me.EnPassword2)
        Me.Controls.Add(Me.EnQuestion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNewPract"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add User"
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
