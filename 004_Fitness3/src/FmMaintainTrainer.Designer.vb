<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMaintainTrainer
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
	Public WithEvents PBAddTrainer As System.Windows.Forms.Button
	Public WithEvents LBTrainers As System.Windows.Forms.ListBox
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBEdit As System.Windows.Forms.Button
	Public WithEvents PBDelete As System.Windows.Forms.Button
	Public WithEvents PBDone As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents LLicense As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
		Me.PBAddTrainer = New System.Windows.Forms.Button
		Me.LBTrainers = New System.Windows.Forms.ListBox
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBEdit = New System.Windows.Forms.Button
		Me.PBDelete = New System.Windows.Forms.Button
		Me.PBDone = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.LLicense = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.PBAddTrainer.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddTrainer.BackgroundImage = My.Resources.Resources.add_trainer_license
		Me.PBAddTrainer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddTrainer.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAddTrainer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAddTrainer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAddTrainer.Location = New System.Drawing.Point(191, 9)
		Me.PBAddTrainer.Name = "PBAddTrainer"
		Me.PBAddTrainer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAddTrainer.Size = New System.Drawing.Size(79, 33)
		Me.PBAddTrainer.TabIndex = 0
		Me.PBAddTrainer.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAddTrainer.UseVisualStyleBackColor = False
		Me.LBTrainers.BackColor = System.Drawing.SystemColors.Window
		Me.LBTrainers.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBTrainers.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LBTrainers.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LBTrainers.ItemHeight = 14
		Me.LBTrainers.Location = New System.Drawing.Point(11, 47)
		Me.LBTrainers.Name = "LBTrainers"
		Me.LBTrainers.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBTrainers.Size = New System.Drawing.Size(333, 116)
		Me.LBTrainers.TabIndex = 1
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = My.Resources.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAdd.Location = New System.Drawing.Point(6, 175)
		Me.PBAdd.Name = "PBAdd"
		Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAdd.Size = New System.Drawing.Size(67, 39)
		Me.PBAdd.TabIndex = 2
		Me.PBAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAdd.UseVisualStyleBackColor = False
		Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
		Me.PBEdit.BackgroundImage = My.Resources.Resources.edit_A
		Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEdit.Location = New System.Drawing.Point(76, 175)
		Me.PBEdit.Name = "PBEdit"
		Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEdit.Size = New System.Drawing.Size(67, 39)
		Me.PBEdit.TabIndex = 3
		Me.PBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEdit.UseVisualStyleBackColor = False
		Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
		Me.PBDelete.BackgroundImage = My.Resources.Resources.delete_A
		Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDelete.Location = New System.Drawing.Point(145, 175)
		Me.PBDelete.Name = "PBDelete"
		Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDelete.Size = New System.Drawing.Size(67, 39)
		Me.PBDelete.TabIndex = 4
		Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDelete.UseVisualStyleBackColor = False
		Me.PBDone.BackColor = System.Drawing.SystemColors.Control
		Me.PBDone.BackgroundImage = My.Resources.Resources.done_A
		Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDone.Location = New System.Drawing.Point(214, 175)
		Me.PBDone.Name = "PBDone"
		Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDone.Size = New System.Drawing.Size(67, 39)
		Me.PBDone.TabIndex = 5
		Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDone.UseVisualStyleBackColor = False
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(284, 175)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 6
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.LLicense.BackColor = System.Drawing.Color.Transparent
		Me.LLicense.Cursor = System.Windows.Forms.Cursors.Default
		Me.LLicense.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LLicense.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LLicense.Location = New System.Drawing.Point(14, 13)
		Me.LLicense.Name = "LLicense"
		Me.LLicense.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LLicense.Size = New System.Drawing.Size(177, 31)
		Me.LLicense.TabIndex = 15
		Me.LLicense.Text = "This copy of Fitness Maker is licensed for 5 Trainers."
		Me.AcceptButton = Me.PBDone
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBDone
		Me.ClientSize = New System.Drawing.Size(356, 227)
		Me.Controls.Add(Me.PBAddTrainer)
		Me.Controls.Add(Me.LBTrainers)
		Me.Controls.Add(Me.PBAdd)
		Me.Controls.Add(Me.PBEdit)
		Me.Controls.Add(Me.PBDelete)
		Me.Controls.Add(Me.PBDone)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.LLicense)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "FmMaintainTrainer"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
