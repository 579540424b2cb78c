<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmGoalWiz3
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
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EnSearch As System.Windows.Forms.TextBox
	Public WithEvents PBSearch As System.Windows.Forms.Button
	Public WithEvents LBExercises As System.Windows.Forms.ListBox
	Public WithEvents PBRight As System.Windows.Forms.Button
	Public WithEvents PBLeft As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents LBSelected As System.Windows.Forms.ListBox
	Public WithEvents PBUpExercise As System.Windows.Forms.Button
	Public WithEvents PBDownExercise As System.Windows.Forms.Button
	Public WithEvents PBBack As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBFinish As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.EnSearch = New System.Windows.Forms.TextBox
		Me.PBSearch = New System.Windows.Forms.Button
		Me.LBExercises = New System.Windows.Forms.ListBox
		Me.PBRight = New System.Windows.Forms.Button
		Me.PBLeft = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.LBSelected = New System.Windows.Forms.ListBox
		Me.PBUpExercise = New System.Windows.Forms.Button
		Me.PBDownExercise = New System.Windows.Forms.Button
		Me.PBBack = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBFinish = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(10, 8)
		Me.Label3.Size = New System.Drawing.Size(400, 15)
		Me.Label3.Text = "Select the exercises for the Goal:"
		Me.Label3.Name = "Label3"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 30)
		Me.Label1.Size = New System.Drawing.Size(200, 15)
		Me.Label1.Text = "Exercise:"
		Me.Label1.Name = "Label1"
		'
		'EnSearch
		'
		Me.EnSearch.Location = New System.Drawing.Point(10, 48)
		Me.EnSearch.Size = New System.Drawing.Size(160, 20)
		Me.EnSearch.TabIndex = 0
		Me.EnSearch.Name = "EnSearch"
		'
		'PBSearch
		'
		Me.PBSearch.Location = New System.Drawing.Point(176, 44)
		Me.PBSearch.Size = New System.Drawing.Size(54, 28)
		Me.PBSearch.TabIndex = 1
		Me.PBSearch.BackgroundImage = My.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Name = "PBSearch"
		'
		'LBExercises
		'
		Me.LBExercises.Location = New System.Drawing.Point(10, 76)
		Me.LBExercises.Size = New System.Drawing.Size(220, 170)
		Me.LBExercises.TabIndex = 2
		Me.LBExercises.IntegralHeight = False
		Me.LBExercises.HorizontalScrollbar = True
		Me.LBExercises.Name = "LBExercises"
		'
		'PBRight
		'
		Me.PBRight.Location = New System.Drawing.Point(236, 90)
		Me.PBRight.Size = New System.Drawing.Size(94, 32)
		Me.PBRight.TabIndex = 3
		Me.PBRight.BackgroundImage = My.Resources.Resources.select_exercise_E
		Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRight.UseVisualStyleBackColor = False
		Me.PBRight.Name = "PBRight"
		'
		'PBLeft
		'
		Me.PBLeft.Location = New System.Drawing.Point(236, 130)
		Me.PBLeft.Size = New System.Drawing.Size(94, 32)
		Me.PBLeft.TabIndex = 4
		Me.PBLeft.BackgroundImage = My.Resources.Resources.remove_exercise_E
		Me.PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBLeft.UseVisualStyleBackColor = False
		Me.PBLeft.Name = "PBLeft"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(340, 30)
		Me.Label2.Size = New System.Drawing.Size(230, 15)
		Me.Label2.Text = "Exercises Related to Goal:"
		Me.Label2.Name = "Label2"
		'
		'LBSelected
		'
		Me.LBSelected.Location = New System.Drawing.Point(340, 48)
		Me.LBSelected.Size = New System.Drawing.Size(200, 198)
		Me.LBSelected.TabIndex = 5
		Me.LBSelected.IntegralHeight = False
		Me.LBSelected.HorizontalScrollbar = True
		Me.LBSelected.Name = "LBSelected"
		'
		'PBUpExercise
		'
		Me.PBUpExercise.Location = New System.Drawing.Point(546, 48)
		Me.PBUpExercise.Size = New System.Drawing.Size(26, 27)
		Me.PBUpExercise.TabIndex = 6
		Me.PBUpExercise.BackgroundImage = My.Resources.Resources.up_arrow
		Me.PBUpExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBUpExercise.UseVisualStyleBackColor = False
		Me.PBUpExercise.Name = "PBUpExercise"
		'
		'PBDownExercise
		'
		Me.PBDownExercise.Location = New System.Drawing.Point(546, 218)
		Me.PBDownExercise.Size = New System.Drawing.Size(26, 27)
		Me.PBDownExercise.TabIndex = 7
		Me.PBDownExercise.BackgroundImage = My.Resources.Resources.down_arrow
		Me.PBDownExercise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDownExercise.UseVisualStyleBackColor = False
		Me.PBDownExercise.Name = "PBDownExercise"
		'
		'PBBack
		'
		Me.PBBack.BackColor = System.Drawing.SystemColors.Control
		Me.PBBack.BackgroundImage = My.Resources.back_A
		Me.PBBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBBack.Location = New System.Drawing.Point(334, 254)
		Me.PBBack.Size = New System.Drawing.Size(67, 39)
		Me.PBBack.TabIndex = 8
		Me.PBBack.UseVisualStyleBackColor = False
		Me.PBBack.Name = "PBBack"
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Location = New System.Drawing.Point(418, 254)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 9
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Name = "PBCancel"
		'
		'PBFinish
		'
		Me.PBFinish.BackColor = System.Drawing.SystemColors.Control
		Me.PBFinish.BackgroundImage = My.Resources.done_A
		Me.PBFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBFinish.Location = New System.Drawing.Point(501, 254)
		Me.PBFinish.Size = New System.Drawing.Size(67, 39)
		Me.PBFinish.TabIndex = 10
		Me.PBFinish.UseVisualStyleBackColor = False
		Me.PBFinish.Name = "PBFinish"
		'
		'FmGoalWiz3
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(584, 309)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.EnSearch)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.LBExercises)
		Me.Controls.Add(Me.PBRight)
		Me.Controls.Add(Me.PBLeft)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.LBSelected)
		Me.Controls.Add(Me.PBUpExercise)
		Me.Controls.Add(Me.PBDownExercise)
		Me.Controls.Add(Me.PBBack)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBFinish)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmGoalWiz3"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add Goal Wizard"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
