<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmGoalWiz1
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
	Public WithEvents EnGoalName As System.Windows.Forms.TextBox
	Public WithEvents PBNext As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.EnGoalName = New System.Windows.Forms.TextBox
		Me.PBNext = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.EnGoalName.AcceptsReturn = True
		Me.EnGoalName.BackColor = System.Drawing.SystemColors.Window
		Me.EnGoalName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnGoalName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnGoalName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnGoalName.Location = New System.Drawing.Point(5, 23)
		Me.EnGoalName.MaxLength = 0
		Me.EnGoalName.Name = "EnGoalName"
		Me.EnGoalName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnGoalName.Size = New System.Drawing.Size(332, 20)
		Me.EnGoalName.TabIndex = 0
		Me.PBNext.BackColor = System.Drawing.SystemColors.Control
		Me.PBNext.BackgroundImage = My.Resources.Resources.next_A
		Me.PBNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBNext.Location = New System.Drawing.Point(282, 53)
		Me.PBNext.Name = "PBNext"
		Me.PBNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBNext.Size = New System.Drawing.Size(66, 38)
		Me.PBNext.TabIndex = 2
		Me.PBNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBNext.UseVisualStyleBackColor = False
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(200, 53)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(66, 38)
		Me.PBCancel.TabIndex = 1
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(6, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(215, 18)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = "Enter the name of the new Goal:"
		Me.AcceptButton = Me.PBNext
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(361, 101)
		Me.Controls.Add(EnGoalName)
		Me.Controls.Add(PBNext)
		Me.Controls.Add(PBCancel)
		Me.Controls.Add(Label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmGoalWiz1"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add Goal"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
