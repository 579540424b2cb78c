<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAlternative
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
	Public WithEvents LExercise As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LBAlternatives As System.Windows.Forms.ListBox
	Public WithEvents PBRemove As System.Windows.Forms.Button
	Public WithEvents PBUp As System.Windows.Forms.Button
	Public WithEvents PBDown As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents EnSearch As System.Windows.Forms.TextBox
	Public WithEvents PBSearch As System.Windows.Forms.Button
	Public WithEvents LBExercises As System.Windows.Forms.ListBox
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.LExercise = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.LBAlternatives = New System.Windows.Forms.ListBox
		Me.PBRemove = New System.Windows.Forms.Button
		Me.PBUp = New System.Windows.Forms.Button
		Me.PBDown = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.EnSearch = New System.Windows.Forms.TextBox
		Me.PBSearch = New System.Windows.Forms.Button
		Me.LBExercises = New System.Windows.Forms.ListBox
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'LExercise
		'
		Me.LExercise.BackColor = System.Drawing.Color.Transparent
		Me.LExercise.Location = New System.Drawing.Point(10, 8)
		Me.LExercise.Size = New System.Drawing.Size(600, 18)
		Me.LExercise.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LExercise.Name = "LExercise"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 30)
		Me.Label1.Size = New System.Drawing.Size(280, 15)
		Me.Label1.Text = "Alternatives, in the order they are offered:"
		Me.Label1.Name = "Label1"
		'
		'LBAlternatives
		'
		Me.LBAlternatives.Location = New System.Drawing.Point(10, 48)
		Me.LBAlternatives.Size = New System.Drawing.Size(280, 260)
		Me.LBAlternatives.TabIndex = 0
		Me.LBAlternatives.IntegralHeight = False
		Me.LBAlternatives.HorizontalScrollbar = True
		Me.LBAlternatives.Name = "LBAlternatives"
		'
		'PBRemove
		'
		Me.PBRemove.BackColor = System.Drawing.SystemColors.Control
		Me.PBRemove.BackgroundImage = My.Resources.remove_A
		Me.PBRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRemove.Location = New System.Drawing.Point(10, 314)
		Me.PBRemove.Size = New System.Drawing.Size(67, 39)
		Me.PBRemove.TabIndex = 1
		Me.PBRemove.UseVisualStyleBackColor = False
		Me.PBRemove.Name = "PBRemove"
		'
		'PBUp
		'
		Me.PBUp.BackColor = System.Drawing.SystemColors.Control
		Me.PBUp.BackgroundImage = My.Resources.up_arrow
		Me.PBUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBUp.Location = New System.Drawing.Point(85, 314)
		Me.PBUp.Size = New System.Drawing.Size(67, 39)
		Me.PBUp.TabIndex = 2
		Me.PBUp.UseVisualStyleBackColor = False
		Me.PBUp.Name = "PBUp"
		'
		'PBDown
		'
		Me.PBDown.BackColor = System.Drawing.SystemColors.Control
		Me.PBDown.BackgroundImage = My.Resources.down_arrow
		Me.PBDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDown.Location = New System.Drawing.Point(160, 314)
		Me.PBDown.Size = New System.Drawing.Size(67, 39)
		Me.PBDown.TabIndex = 3
		Me.PBDown.UseVisualStyleBackColor = False
		Me.PBDown.Name = "PBDown"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(310, 30)
		Me.Label2.Size = New System.Drawing.Size(200, 15)
		Me.Label2.Text = "Exercise:"
		Me.Label2.Name = "Label2"
		'
		'EnSearch
		'
		Me.EnSearch.Location = New System.Drawing.Point(310, 48)
		Me.EnSearch.Size = New System.Drawing.Size(240, 20)
		Me.EnSearch.TabIndex = 4
		Me.EnSearch.Name = "EnSearch"
		'
		'PBSearch
		'
		Me.PBSearch.Location = New System.Drawing.Point(556, 44)
		Me.PBSearch.Size = New System.Drawing.Size(54, 28)
		Me.PBSearch.TabIndex = 5
		Me.PBSearch.BackgroundImage = My.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Name = "PBSearch"
		'
		'LBExercises
		'
		Me.LBExercises.Location = New System.Drawing.Point(310, 76)
		Me.LBExercises.Size = New System.Drawing.Size(300, 232)
		Me.LBExercises.TabIndex = 6
		Me.LBExercises.IntegralHeight = False
		Me.LBExercises.HorizontalScrollbar = True
		Me.LBExercises.Name = "LBExercises"
		'
		'PBAdd
		'
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = My.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Location = New System.Drawing.Point(310, 314)
		Me.PBAdd.Size = New System.Drawing.Size(67, 39)
		Me.PBAdd.TabIndex = 7
		Me.PBAdd.UseVisualStyleBackColor = False
		Me.PBAdd.Name = "PBAdd"
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(200, 370)
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 8
		Me.PBOk.UseVisualStyleBackColor = False
		Me.PBOk.Name = "PBOk"
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Location = New System.Drawing.Point(285, 370)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 9
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Name = "PBCancel"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(370, 370)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 10
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmAlternative
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(620, 418)
		Me.Controls.Add(Me.LExercise)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.LBAlternatives)
		Me.Controls.Add(Me.PBRemove)
		Me.Controls.Add(Me.PBUp)
		Me.Controls.Add(Me.PBDown)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.EnSearch)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.LBExercises)
		Me.Controls.Add(Me.PBAdd)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmAlternative"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Exercise Alternatives"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
