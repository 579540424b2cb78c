<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmDishList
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LBDishes As System.Windows.Forms.ListBox
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBEdit As System.Windows.Forms.Button
	Public WithEvents PBDelete As System.Windows.Forms.Button
	Public WithEvents PBDone As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.LBDishes = New System.Windows.Forms.ListBox
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBEdit = New System.Windows.Forms.Button
		Me.PBDelete = New System.Windows.Forms.Button
		Me.PBDone = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 8)
		Me.Label1.Size = New System.Drawing.Size(320, 15)
		Me.Label1.Text = "Recipes:"
		Me.Label1.Name = "Label1"
		'
		'LBDishes
		'
		Me.LBDishes.Location = New System.Drawing.Point(10, 26)
		Me.LBDishes.Size = New System.Drawing.Size(320, 300)
		Me.LBDishes.TabIndex = 0
		Me.LBDishes.IntegralHeight = False
		Me.LBDishes.Sorted = True
		Me.LBDishes.Name = "LBDishes"
		'
		'PBAdd
		'
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = My.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Location = New System.Drawing.Point(340, 26)
		Me.PBAdd.Size = New System.Drawing.Size(67, 39)
		Me.PBAdd.TabIndex = 1
		Me.PBAdd.UseVisualStyleBackColor = False
		Me.PBAdd.Name = "PBAdd"
		'
		'PBEdit
		'
		Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
		Me.PBEdit.BackgroundImage = My.Resources.edit_A
		Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEdit.Location = New System.Drawing.Point(340, 72)
		Me.PBEdit.Size = New System.Drawing.Size(67, 39)
		Me.PBEdit.TabIndex = 2
		Me.PBEdit.UseVisualStyleBackColor = False
		Me.PBEdit.Name = "PBEdit"
		'
		'PBDelete
		'
		Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
		Me.PBDelete.BackgroundImage = My.Resources.delete_A
		Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDelete.Location = New System.Drawing.Point(340, 118)
		Me.PBDelete.Size = New System.Drawing.Size(67, 39)
		Me.PBDelete.TabIndex = 3
		Me.PBDelete.UseVisualStyleBackColor = False
		Me.PBDelete.Name = "PBDelete"
		'
		'PBDone
		'
		Me.PBDone.BackColor = System.Drawing.SystemColors.Control
		Me.PBDone.BackgroundImage = My.Resources.done_A
		Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDone.Location = New System.Drawing.Point(110, 336)
		Me.PBDone.Size = New System.Drawing.Size(67, 39)
		Me.PBDone.TabIndex = 4
		Me.PBDone.UseVisualStyleBackColor = False
		Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBDone.Name = "PBDone"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(200, 336)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 5
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmDishList
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBDone
		Me.ClientSize = New System.Drawing.Size(420, 384)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.LBDishes)
		Me.Controls.Add(Me.PBAdd)
		Me.Controls.Add(Me.PBEdit)
		Me.Controls.Add(Me.PBDelete)
		Me.Controls.Add(Me.PBDone)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmDishList"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Recipes"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
