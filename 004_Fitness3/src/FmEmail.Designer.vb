<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmEmail
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents LBBCC As System.Windows.Forms.ListBox
	Public WithEvents LBCC As System.Windows.Forms.ListBox
	Public WithEvents LBTo As System.Windows.Forms.ListBox
	Public WithEvents PBBCC As System.Windows.Forms.Button
	Public WithEvents PBCC As System.Windows.Forms.Button
	Public WithEvents PBTo As System.Windows.Forms.Button
	Public WithEvents EnAddress As System.Windows.Forms.TextBox
	Public WithEvents EnSubject As System.Windows.Forms.TextBox
	Public WithEvents EnFromEmail As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents LSubject As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents PBEmail As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBSet As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents ABDelete As System.Windows.Forms.MenuItem
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.EnAddress = New System.Windows.Forms.TextBox
        Me.EnSubject = New System.Windows.Forms.TextBox
        Me.EnFromEmail = New System.Windows.Forms.TextBox
        Me.LBBCC = New System.Windows.Forms.ListBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.ABDelete = New System.Windows.Forms.MenuItem
        Me.LBCC = New System.Windows.Forms.ListBox
        Me.LBTo = New System.Windows.Forms.ListBox
        Me.PBBCC = New System.Windows.Forms.Button
        Me.PBCC = New System.Windows.Forms.Button
        Me.PBTo = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.LSubject = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PBEmail = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBSet = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'EnAddress
        '
        Me.EnAddress.AcceptsReturn = True
        Me.EnAddress.AccessibleName = "Email Address"
        Me.EnAddress.BackColor = System.Drawing.Color.White
        Me.EnAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress.Location = New System.Drawing.Point(3, 105)
        Me.EnAddress.MaxLength = 125
        Me.EnAddress.Name = "EnAddress"
        Me.EnAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress.Size = New System.Drawing.Size(232, 22)
        Me.EnAddress.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.EnAddress, "Day to start the grid on the Grid Date report")
        '
        'EnSubject
        '
        Me.EnSubject.AcceptsReturn = True
        Me.EnSubject.BackColor = System.Drawing.Color.White
        Me.EnSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnSubject.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnSubject.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSubject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnSubject.Location = New System.Drawing.Point(6, 210)
        Me.EnSubject.MaxLength = 255
        Me.EnSubject.Multiline = True
        Me.EnSubject.Name = "EnSubject"
        Me.EnSubject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnSubject.Size = New System.Drawing.Size(535, 58)
        Me.EnSubject.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.EnSubject, "Day to start the grid on the Grid Date report")
        '
        'EnFromEmail
        '
        Me.EnFromEmail.AcceptsReturn = True
        Me.EnFromEmail.BackColor = System.Drawing.Color.White
        Me.EnFromEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EnFromEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFromEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFromEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFromEmail.Location = New System.Drawing.Point(111, 6)
        Me.EnFromEmail.MaxLength = 125
        Me.EnFromEmail.Name = "EnFromEmail"
        Me.EnFromEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFromEmail.Size = New System.Drawing.Size(310, 22)
        Me.EnFromEmail.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.EnFromEmail, "Day to start the grid on the Grid Date report")
        '
        'LBBCC
        '
        Me.LBBCC.AccessibleName = "Email BCC"
        Me.LBBCC.BackColor = System.Drawing.Color.White
        Me.LBBCC.ContextMenu = Me.ContextMenu1
        Me.LBBCC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBBCC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBBCC.ItemHeight = 14
        Me.LBBCC.Location = New System.Drawing.Point(303, 153)
        Me.LBBCC.Name = "LBBCC"
        Me.LBBCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBBCC.Size = New System.Drawing.Size(238, 46)
        Me.LBBCC.TabIndex = 7
        Me.LBBCC.TabStop = False
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABDelete})
        '
        'ABDelete
        '
        Me.ABDelete.Index = 0
        Me.ABDelete.Text = "&Delete"
        '
        'LBCC
        '
        Me.LBCC.AccessibleName = "Email CC"
        Me.LBCC.BackColor = System.Drawing.Color.White
        Me.LBCC.ContextMenu = Me.ContextMenu1
        Me.LBCC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBCC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBCC.ItemHeight = 14
        Me.LBCC.Location = New System.Drawing.Point(303, 105)
        Me.LBCC.Name = "LBCC"
        Me.LBCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBCC.Size = New System.Drawing.Size(238, 46)
        Me.LBCC.TabIndex = 6
        Me.LBCC.TabStop = False
        '
        'LBTo
        '
        Me.LBTo.AccessibleName = "Email To"
        Me.LBTo.BackColor = System.Drawing.Color.White
        Me.LBTo.ContextMenu = Me.ContextMenu1
        Me.LBTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBTo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBTo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBTo.ItemHeight = 14
        Me.LBTo.Location = New System.Drawing.Point(303, 57)
        Me.LBTo.Name = "LBTo"
        Me.LBTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBTo.Size = New System.Drawing.Size(238, 46)
        Me.LBTo.TabIndex = 5
        Me.LBTo.TabStop = False
        '
        'PBBCC
        '
        Me.PBBCC.AccessibleDescription = "BCC"
        Me.PBBCC.BackColor = System.Drawing.SystemColors.Control
        Me.PBBCC.BackgroundImage = My.Resources.Resources.bcc
        Me.PBBCC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBBCC.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBBCC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBBCC.Location = New System.Drawing.Point(243, 153)
        Me.PBBCC.Name = "PBBCC"
        Me.PBBCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBBCC.Size = New System.Drawing.Size(58, 29)
        Me.PBBCC.TabIndex = 4
        Me.PBBCC.UseVisualStyleBackColor = False
        '
        'PBCC
        '
        Me.PBCC.AccessibleDescription = "CC"
        Me.PBCC.BackColor = System.Drawing.SystemColors.Control
        Me.PBCC.BackgroundImage = My.Resources.Resources.cc
        Me.PBCC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCC.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCC.Location = New System.Drawing.Point(243, 105)
        Me.PBCC.Name = "PBCC"
        Me.PBCC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCC.Size = New System.Drawing.Size(58, 29)
        Me.PBCC.TabIndex = 3
        Me.PBCC.UseVisualStyleBackColor = False
        '
        'PBTo
        '
        Me.PBTo.AccessibleDescription = "To"
        Me.PBTo.BackColor = System.Drawing.SystemColors.Control
        Me.PBTo.BackgroundImage = My.Resources.Resources._to
        Me.PBTo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBTo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBTo.Location = New System.Drawing.Point(243, 57)
        Me.PBTo.Name = "PBTo"
        Me.PBTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBTo.Size = New System.Drawing.Size(58, 29)
        Me.PBTo.TabIndex = 2
        Me.PBTo.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(3, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(232, 69)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Enter the target email address and select the appropriate button to the right to " & _
            "specify the To, CC, and/or BCC address."
        '
        'LSubject
        '
        Me.LSubject.BackColor = System.Drawing.Color.Transparent
        Me.LSubject.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSubject.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSubject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LSubject.Location = New System.Drawing.Point(3, 192)
        Me.LSubject.Name = "LSubject"
        Me.LSubject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSubject.Size = New System.Drawing.Size(61, 21)
        Me.LSubject.TabIndex = 11
        Me.LSubject.Text = "Subject:"
        Me.LSubject.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(0, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(109, 21)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "From Email:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBEmail
        '
        Me.PBEmail.AccessibleDescription = "Email"
        Me.PBEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PBEmail.BackgroundImage = My.Resources.Resources.email_A
        Me.PBEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEmail.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEmail.Location = New System.Drawing.Point(172, 278)
        Me.PBEmail.Name = "PBEmail"
        Me.PBEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEmail.Size = New System.Drawing.Size(63, 39)
        Me.PBEmail.TabIndex = 9
        Me.PBEmail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEmail.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.AccessibleDescription = "Cancel"
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(318, 278)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(63, 39)
        Me.PBCancel.TabIndex = 11
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBSet
        '
        Me.PBSet.AccessibleDescription = "Mail Setup"
        Me.PBSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PBSet.BackgroundImage = My.Resources.Resources.settings_A
        Me.PBSet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSet.Location = New System.Drawing.Point(245, 278)
        Me.PBSet.Name = "PBSet"
        Me.PBSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSet.Size = New System.Drawing.Size(63, 39)
        Me.PBSet.TabIndex = 10
        Me.PBSet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSet.UseVisualStyleBackColor = False
        '
        'FmEmail
        '
        Me.AcceptButton = Me.PBEmail
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(552, 326)
        Me.Controls.Add(Me.PBSet)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBEmail)
        Me.Controls.Add(Me.LBBCC)
        Me.Controls.Add(Me.LBCC)
        Me.Controls.Add(Me.LBTo)
        Me.Controls.Add(Me.PBBCC)
        Me.Controls.Add(Me.PBCC)
        Me.Controls.Add(Me.PBTo)
        Me.Controls.Add(Me.EnAddress)
        Me.Controls.Add(Me.EnSubject)
        Me.Controls.Add(Me.EnFromEmail)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LSubject)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.Name = "FmEmail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email Exercise Program"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
