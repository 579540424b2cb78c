<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmForms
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
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBEdit As System.Windows.Forms.Button
	Public WithEvents PBDelete As System.Windows.Forms.Button
	Public WithEvents PBDone As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents LBForms As System.Windows.Forms.ListBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBEdit = New System.Windows.Forms.Button
		Me.PBDelete = New System.Windows.Forms.Button
		Me.PBDone = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.LBForms = New System.Windows.Forms.ListBox
		Me.SuspendLayout()
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = My.Resources.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAdd.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAdd.Location = New System.Drawing.Point(10, 299)
		Me.PBAdd.Name = "PBAdd"
		Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAdd.Size = New System.Drawing.Size(66, 38)
		Me.PBAdd.TabIndex = 1
		Me.PBAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAdd.UseVisualStyleBackColor = False
		Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
		Me.PBEdit.BackgroundImage = My.Resources.Resources.edit_A
		Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEdit.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEdit.Location = New System.Drawing.Point(88, 299)
		Me.PBEdit.Name = "PBEdit"
		Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEdit.Size = New System.Drawing.Size(66, 38)
		Me.PBEdit.TabIndex = 2
		Me.PBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEdit.UseVisualStyleBackColor = False
		Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
		Me.PBDelete.BackgroundImage = My.Resources.Resources.delete_A
		Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDelete.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDelete.Location = New System.Drawing.Point(166, 299)
		Me.PBDelete.Name = "PBDelete"
		Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDelete.Size = New System.Drawing.Size(66, 38)
		Me.PBDelete.TabIndex = 3
		Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDelete.UseVisualStyleBackColor = False
		Me.PBDone.BackColor = System.Drawing.SystemColors.Control
		Me.PBDone.BackgroundImage = My.Resources.Resources.done_A
		Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBDone.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDone.Location = New System.Drawing.Point(244, 299)
		Me.PBDone.Name = "PBDone"
		Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDone.Size = New System.Drawing.Size(66, 38)
		Me.PBDone.TabIndex = 4
		Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDone.UseVisualStyleBackColor = False
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(322, 299)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(66, 38)
		Me.PBHelp.TabIndex = 5
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.LBForms.BackColor = System.Drawing.SystemColors.Window
		Me.LBForms.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBForms.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LBForms.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LBForms.ItemHeight = 14
		Me.LBForms.Location = New System.Drawing.Point(12, 12)
		Me.LBForms.Name = "LBForms"
		Me.LBForms.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBForms.Size = New System.Drawing.Size(379, 270)
		Me.LBForms.TabIndex = 0
		Me.AcceptButton = Me.PBDone
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBDone
		Me.ClientSize = New System.Drawing.Size(404, 349)
		Me.Controls.Add(PBAdd)
		Me.Controls.Add(PBEdit)
		Me.Controls.Add(PBDelete)
		Me.Controls.Add(PBDone)
		Me.Controls.Add(PBHelp)
		Me.Controls.Add(LBForms)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmForms"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "View/Edit Forms"
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
