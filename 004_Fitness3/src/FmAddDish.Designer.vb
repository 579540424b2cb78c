<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddDish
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
	Public WithEvents EnDescription As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents EnAmount As System.Windows.Forms.TextBox
	Public WithEvents EnWeightUnits As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents EnServing As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents EnServingUnits As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents LBIngredients As System.Windows.Forms.ListBox
	Public WithEvents PBRemoveFood As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents EnFood As System.Windows.Forms.TextBox
	Public WithEvents PBSearch As System.Windows.Forms.Button
	Public WithEvents LBFoods As System.Windows.Forms.ListBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents EnFoodAmount As System.Windows.Forms.TextBox
	Public WithEvents CmFoodUnit As System.Windows.Forms.ComboBox
	Public WithEvents PBAddFood As System.Windows.Forms.Button
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents EnRecipe As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents EnTip As System.Windows.Forms.TextBox
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.EnDescription = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.EnAmount = New System.Windows.Forms.TextBox
		Me.EnWeightUnits = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.EnServing = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.EnServingUnits = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.LBIngredients = New System.Windows.Forms.ListBox
		Me.PBRemoveFood = New System.Windows.Forms.Button
		Me.Label6 = New System.Windows.Forms.Label
		Me.EnFood = New System.Windows.Forms.TextBox
		Me.PBSearch = New System.Windows.Forms.Button
		Me.LBFoods = New System.Windows.Forms.ListBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.EnFoodAmount = New System.Windows.Forms.TextBox
		Me.CmFoodUnit = New System.Windows.Forms.ComboBox
		Me.PBAddFood = New System.Windows.Forms.Button
		Me.Label8 = New System.Windows.Forms.Label
		Me.EnRecipe = New System.Windows.Forms.TextBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.EnTip = New System.Windows.Forms.TextBox
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 12)
		Me.Label1.Size = New System.Drawing.Size(110, 15)
		Me.Label1.Text = "Recipe Name:"
		Me.Label1.Name = "Label1"
		'
		'EnDescription
		'
		Me.EnDescription.Location = New System.Drawing.Point(120, 8)
		Me.EnDescription.Size = New System.Drawing.Size(390, 20)
		Me.EnDescription.TabIndex = 0
		Me.EnDescription.Name = "EnDescription"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(10, 38)
		Me.Label2.Size = New System.Drawing.Size(110, 15)
		Me.Label2.Text = "This recipe makes:"
		Me.Label2.Name = "Label2"
		'
		'EnAmount
		'
		Me.EnAmount.Location = New System.Drawing.Point(120, 34)
		Me.EnAmount.Size = New System.Drawing.Size(60, 20)
		Me.EnAmount.TabIndex = 1
		Me.EnAmount.Name = "EnAmount"
		'
		'EnWeightUnits
		'
		Me.EnWeightUnits.Location = New System.Drawing.Point(186, 34)
		Me.EnWeightUnits.Size = New System.Drawing.Size(120, 20)
		Me.EnWeightUnits.TabIndex = 2
		Me.EnWeightUnits.Name = "EnWeightUnits"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Location = New System.Drawing.Point(320, 38)
		Me.Label3.Size = New System.Drawing.Size(60, 15)
		Me.Label3.Text = "Servings:"
		Me.Label3.Name = "Label3"
		'
		'EnServing
		'
		Me.EnServing.Location = New System.Drawing.Point(380, 34)
		Me.EnServing.Size = New System.Drawing.Size(50, 20)
		Me.EnServing.TabIndex = 3
		Me.EnServing.Name = "EnServing"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Location = New System.Drawing.Point(10, 64)
		Me.Label4.Size = New System.Drawing.Size(110, 15)
		Me.Label4.Text = "One serving is:"
		Me.Label4.Name = "Label4"
		'
		'EnServingUnits
		'
		Me.EnServingUnits.Location = New System.Drawing.Point(120, 60)
		Me.EnServingUnits.Size = New System.Drawing.Size(186, 20)
		Me.EnServingUnits.TabIndex = 4
		Me.EnServingUnits.Name = "EnServingUnits"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Location = New System.Drawing.Point(10, 90)
		Me.Label5.Size = New System.Drawing.Size(200, 15)
		Me.Label5.Text = "Ingredients:"
		Me.Label5.Name = "Label5"
		'
		'LBIngredients
		'
		Me.LBIngredients.Location = New System.Drawing.Point(10, 108)
		Me.LBIngredients.Size = New System.Drawing.Size(300, 160)
		Me.LBIngredients.TabIndex = 5
		Me.LBIngredients.IntegralHeight = False
		Me.LBIngredients.HorizontalScrollbar = True
		Me.LBIngredients.Name = "LBIngredients"
		'
		'PBRemoveFood
		'
		Me.PBRemoveFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBRemoveFood.BackgroundImage = My.Resources.remove_A
		Me.PBRemoveFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBRemoveFood.Location = New System.Drawing.Point(10, 274)
		Me.PBRemoveFood.Size = New System.Drawing.Size(67, 39)
		Me.PBRemoveFood.TabIndex = 6
		Me.PBRemoveFood.UseVisualStyleBackColor = False
		Me.PBRemoveFood.Name = "PBRemoveFood"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Location = New System.Drawing.Point(320, 90)
		Me.Label6.Size = New System.Drawing.Size(190, 15)
		Me.Label6.Text = "Food:"
		Me.Label6.Name = "Label6"
		'
		'EnFood
		'
		Me.EnFood.Location = New System.Drawing.Point(320, 108)
		Me.EnFood.Size = New System.Drawing.Size(130, 20)
		Me.EnFood.TabIndex = 7
		Me.EnFood.Name = "EnFood"
		'
		'PBSearch
		'
		Me.PBSearch.Location = New System.Drawing.Point(456, 104)
		Me.PBSearch.Size = New System.Drawing.Size(54, 28)
		Me.PBSearch.TabIndex = 8
		Me.PBSearch.BackgroundImage = My.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Name = "PBSearch"
		'
		'LBFoods
		'
		Me.LBFoods.Location = New System.Drawing.Point(320, 136)
		Me.LBFoods.Size = New System.Drawing.Size(190, 100)
		Me.LBFoods.TabIndex = 9
		Me.LBFoods.IntegralHeight = False
		Me.LBFoods.HorizontalScrollbar = True
		Me.LBFoods.Name = "LBFoods"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Location = New System.Drawing.Point(320, 246)
		Me.Label7.Size = New System.Drawing.Size(50, 15)
		Me.Label7.Text = "Amount:"
		Me.Label7.Name = "Label7"
		'
		'EnFoodAmount
		'
		Me.EnFoodAmount.Location = New System.Drawing.Point(370, 242)
		Me.EnFoodAmount.Size = New System.Drawing.Size(40, 20)
		Me.EnFoodAmount.TabIndex = 10
		Me.EnFoodAmount.Name = "EnFoodAmount"
		'
		'CmFoodUnit
		'
		Me.CmFoodUnit.Location = New System.Drawing.Point(414, 242)
		Me.CmFoodUnit.Size = New System.Drawing.Size(96, 22)
		Me.CmFoodUnit.TabIndex = 11
		Me.CmFoodUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmFoodUnit.Name = "CmFoodUnit"
		'
		'PBAddFood
		'
		Me.PBAddFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddFood.BackgroundImage = My.Resources.add_A
		Me.PBAddFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddFood.Location = New System.Drawing.Point(443, 270)
		Me.PBAddFood.Size = New System.Drawing.Size(67, 39)
		Me.PBAddFood.TabIndex = 12
		Me.PBAddFood.UseVisualStyleBackColor = False
		Me.PBAddFood.Name = "PBAddFood"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Location = New System.Drawing.Point(10, 320)
		Me.Label8.Size = New System.Drawing.Size(200, 15)
		Me.Label8.Text = "Directions:"
		Me.Label8.Name = "Label8"
		'
		'EnRecipe
		'
		Me.EnRecipe.Location = New System.Drawing.Point(10, 338)
		Me.EnRecipe.Size = New System.Drawing.Size(500, 80)
		Me.EnRecipe.TabIndex = 13
		Me.EnRecipe.Multiline = True
		Me.EnRecipe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.EnRecipe.AcceptsReturn = True
		Me.EnRecipe.Name = "EnRecipe"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Location = New System.Drawing.Point(10, 424)
		Me.Label9.Size = New System.Drawing.Size(200, 15)
		Me.Label9.Text = "Tip:"
		Me.Label9.Name = "Label9"
		'
		'EnTip
		'
		Me.EnTip.Location = New System.Drawing.Point(10, 442)
		Me.EnTip.Size = New System.Drawing.Size(500, 44)
		Me.EnTip.TabIndex = 14
		Me.EnTip.Multiline = True
		Me.EnTip.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.EnTip.AcceptsReturn = True
		Me.EnTip.Name = "EnTip"
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(140, 496)
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 15
		Me.PBOk.UseVisualStyleBackColor = False
		Me.PBOk.Name = "PBOk"
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Location = New System.Drawing.Point(225, 496)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 16
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Name = "PBCancel"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(310, 496)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 17
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmAddDish
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(520, 544)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.EnDescription)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.EnAmount)
		Me.Controls.Add(Me.EnWeightUnits)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.EnServing)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.EnServingUnits)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.LBIngredients)
		Me.Controls.Add(Me.PBRemoveFood)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.EnFood)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.LBFoods)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.EnFoodAmount)
		Me.Controls.Add(Me.CmFoodUnit)
		Me.Controls.Add(Me.PBAddFood)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.EnRecipe)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.EnTip)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmAddDish"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Recipe"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
