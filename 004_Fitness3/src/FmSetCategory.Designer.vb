<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSetCategory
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
	Public WithEvents EnFood As System.Windows.Forms.TextBox
	Public WithEvents PBSearch As System.Windows.Forms.Button
	Public WithEvents CLFoods As System.Windows.Forms.CheckedListBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents CmCategory As System.Windows.Forms.ComboBox
	Public WithEvents PBSet As System.Windows.Forms.Button
	Public WithEvents PBDone As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.EnFood = New System.Windows.Forms.TextBox
		Me.PBSearch = New System.Windows.Forms.Button
		Me.CLFoods = New System.Windows.Forms.CheckedListBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.CmCategory = New System.Windows.Forms.ComboBox
		Me.PBSet = New System.Windows.Forms.Button
		Me.PBDone = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 12)
		Me.Label1.Size = New System.Drawing.Size(50, 15)
		Me.Label1.Text = "Food:"
		Me.Label1.Name = "Label1"
		'
		'EnFood
		'
		Me.EnFood.Location = New System.Drawing.Point(60, 8)
		Me.EnFood.Size = New System.Drawing.Size(300, 20)
		Me.EnFood.TabIndex = 0
		Me.EnFood.Name = "EnFood"
		'
		'PBSearch
		'
		Me.PBSearch.Location = New System.Drawing.Point(366, 4)
		Me.PBSearch.Size = New System.Drawing.Size(54, 28)
		Me.PBSearch.TabIndex = 1
		Me.PBSearch.BackgroundImage = My.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Name = "PBSearch"
		'
		'CLFoods
		'
		Me.CLFoods.Location = New System.Drawing.Point(10, 38)
		Me.CLFoods.Size = New System.Drawing.Size(410, 260)
		Me.CLFoods.TabIndex = 2
		Me.CLFoods.IntegralHeight = False
		Me.CLFoods.HorizontalScrollbar = True
		Me.CLFoods.CheckOnClick = True
		Me.CLFoods.Name = "CLFoods"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(10, 310)
		Me.Label2.Size = New System.Drawing.Size(60, 15)
		Me.Label2.Text = "Category:"
		Me.Label2.Name = "Label2"
		'
		'CmCategory
		'
		Me.CmCategory.Location = New System.Drawing.Point(70, 306)
		Me.CmCategory.Size = New System.Drawing.Size(260, 22)
		Me.CmCategory.TabIndex = 3
		Me.CmCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmCategory.Name = "CmCategory"
		'
		'PBSet
		'
		Me.PBSet.BackColor = System.Drawing.SystemColors.Control
		Me.PBSet.BackgroundImage = My.Resources.ok_A
		Me.PBSet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSet.Location = New System.Drawing.Point(353, 300)
		Me.PBSet.Size = New System.Drawing.Size(67, 39)
		Me.PBSet.TabIndex = 4
		Me.PBSet.UseVisualStyleBackColor = False
		Me.PBSet.Name = "PBSet"
		'
		'PBDone
		'
		Me.PBDone.BackColor = System.Drawing.SystemColors.Control
		Me.PBDone.BackgroundImage = My.Resources.done_A
		Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDone.Location = New System.Drawing.Point(140, 344)
		Me.PBDone.Size = New System.Drawing.Size(67, 39)
		Me.PBDone.TabIndex = 5
		Me.PBDone.UseVisualStyleBackColor = False
		Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBDone.Name = "PBDone"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(225, 344)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 6
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmSetCategory
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBDone
		Me.ClientSize = New System.Drawing.Size(430, 392)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.EnFood)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.CLFoods)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.CmCategory)
		Me.Controls.Add(Me.PBSet)
		Me.Controls.Add(Me.PBDone)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmSetCategory"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Set Food Categories"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
