<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmToDo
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
	Public WithEvents LBToDo As System.Windows.Forms.ListBox
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBRemove As System.Windows.Forms.Button
	Public WithEvents PBDone As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.LBToDo = New System.Windows.Forms.ListBox
        Me.PBAdd = New System.Windows.Forms.Button
        Me.PBRemove = New System.Windows.Forms.Button
        Me.PBDone = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LBToDo
        '
        Me.LBToDo.BackColor = System.Drawing.SystemColors.Window
        Me.LBToDo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBToDo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBToDo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBToDo.ItemHeight = 14
        Me.LBToDo.Location = New System.Drawing.Point(12, 12)
        Me.LBToDo.Name = "LBToDo"
        Me.LBToDo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBToDo.Size = New System.Drawing.Size(337, 228)
        Me.LBToDo.TabIndex = 0
        '
        'PBAdd
        '
        Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
        Me.PBAdd.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdd.Location = New System.Drawing.Point(22, 245)
        Me.PBAdd.Name = "PBAdd"
        Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdd.Size = New System.Drawing.Size(67, 39)
        Me.PBAdd.TabIndex = 1
        Me.PBAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAdd.UseVisualStyleBackColor = False
        '
        'PBRemove
        '
        Me.PBRemove.BackColor = System.Drawing.SystemColors.Control
        Me.PBRemove.BackgroundImage = My.Resources.Resources.remove_A
        Me.PBRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRemove.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRemove.Location = New System.Drawing.Point(105, 245)
        Me.PBRemove.Name = "PBRemove"
        Me.PBRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRemove.Size = New System.Drawing.Size(67, 39)
        Me.PBRemove.TabIndex = 2
        Me.PBRemove.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRemove.UseVisualStyleBackColor = False
        '
        'PBDone
        '
        Me.PBDone.BackColor = System.Drawing.SystemColors.Control
        Me.PBDone.BackgroundImage = My.Resources.Resources.done_A
        Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDone.Location = New System.Drawing.Point(188, 245)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(67, 39)
        Me.PBDone.TabIndex = 3
        Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(270, 245)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 4
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'FmToDo
        '
        Me.AcceptButton = Me.PBDone
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBDone
        Me.ClientSize = New System.Drawing.Size(361, 290)
        Me.Controls.Add(Me.LBToDo)
        Me.Controls.Add(Me.PBAdd)
        Me.Controls.Add(Me.PBRemove)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmToDo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "To Do List"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
