<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPyramids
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
	Friend WithEvents GRPyramids As Infragistics.Win.UltraWinGrid.UltraGrid
	Public WithEvents PBAdd As System.Windows.Forms.Button
	Public WithEvents PBRemove As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRSet")
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRRepetitions")
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRWeight")
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRUnits")
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRActualReps")
		Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRActualWeight")
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.LExercise = New System.Windows.Forms.Label
		Me.GRPyramids = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.PBAdd = New System.Windows.Forms.Button
		Me.PBRemove = New System.Windows.Forms.Button
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		CType(Me.GRPyramids, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'LExercise
		'
		Me.LExercise.BackColor = System.Drawing.Color.Transparent
		Me.LExercise.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LExercise.Location = New System.Drawing.Point(10, 8)
		Me.LExercise.Name = "LExercise"
		Me.LExercise.Size = New System.Drawing.Size(440, 18)
		Me.LExercise.TabIndex = 0
		'
		'GRPyramids
		'
		UltraGridColumn1.Header.Caption = "Set"
		UltraGridColumn1.Header.VisiblePosition = 0
		UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn1.Width = 40
		UltraGridColumn2.Header.Caption = "Repetitions"
		UltraGridColumn2.Header.VisiblePosition = 1
		UltraGridColumn2.Width = 80
		UltraGridColumn3.Header.Caption = "Weight"
		UltraGridColumn3.Header.VisiblePosition = 2
		UltraGridColumn3.Width = 70
		UltraGridColumn4.Header.Caption = "Units"
		UltraGridColumn4.Header.VisiblePosition = 3
		UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
		UltraGridColumn4.Width = 80
		UltraGridColumn5.Header.Caption = "Actual Reps"
		UltraGridColumn5.Header.VisiblePosition = 4
		UltraGridColumn5.Width = 80
		UltraGridColumn6.Header.Caption = "Actual Weight"
		UltraGridColumn6.Header.VisiblePosition = 5
		UltraGridColumn6.Width = 85
		UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
		Me.GRPyramids.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.GRPyramids.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
		Me.GRPyramids.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.GRPyramids.Location = New System.Drawing.Point(10, 30)
		Me.GRPyramids.Name = "GRPyramids"
		Me.GRPyramids.Size = New System.Drawing.Size(440, 200)
		Me.GRPyramids.TabIndex = 1
		'
		'PBAdd
		'
		Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
		Me.PBAdd.BackgroundImage = My.Resources.add_A
		Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAdd.Location = New System.Drawing.Point(10, 240)
		Me.PBAdd.Name = "PBAdd"
		Me.PBAdd.Size = New System.Drawing.Size(67, 39)
		Me.PBAdd.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.PBAdd, "Adds a set after the last one.")
		Me.PBAdd.UseVisualStyleBackColor = False
		'
		'PBRemove
		'
		Me.PBRemove.BackColor = System.Drawing.SystemColors.Control
		Me.PBRemove.BackgroundImage = My.Resources.remove_A
		Me.PBRemove.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRemove.Location = New System.Drawing.Point(85, 240)
		Me.PBRemove.Name = "PBRemove"
		Me.PBRemove.Size = New System.Drawing.Size(67, 39)
		Me.PBRemove.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.PBRemove, "Removes the selected set.")
		Me.PBRemove.UseVisualStyleBackColor = False
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(215, 240)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 4
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Location = New System.Drawing.Point(299, 240)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 5
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(383, 240)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 6
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'FmPyramids
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(460, 288)
		Me.Controls.Add(Me.LExercise)
		Me.Controls.Add(Me.GRPyramids)
		Me.Controls.Add(Me.PBAdd)
		Me.Controls.Add(Me.PBRemove)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmPyramids"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Pyramids"
		CType(Me.GRPyramids, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
