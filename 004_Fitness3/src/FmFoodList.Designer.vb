<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmFoodList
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
	Friend WithEvents CmCategory As System.Windows.Forms.ComboBox
	Public WithEvents LCategory As System.Windows.Forms.Label
	Friend WithEvents CmDatabase As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Public WithEvents LDatabase As System.Windows.Forms.Label
	Friend WithEvents PBCategory As System.Windows.Forms.Button
	Public WithEvents LBFoods As System.Windows.Forms.ListBox
	Public WithEvents EnFood As System.Windows.Forms.TextBox
	Public WithEvents PBEditFood As System.Windows.Forms.Button
	Public WithEvents PBAddFood As System.Windows.Forms.Button
	Public WithEvents PBSearch As System.Windows.Forms.Button
	Public WithEvents CMSearch As System.Windows.Forms.ComboBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents PBDeleteFood As System.Windows.Forms.Button
	Public WithEvents PBCopyFood As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents LSearch As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.LBFoods = New System.Windows.Forms.ListBox
		Me.EnFood = New System.Windows.Forms.TextBox
		Me.PBEditFood = New System.Windows.Forms.Button
		Me.PBAddFood = New System.Windows.Forms.Button
		Me.PBSearch = New System.Windows.Forms.Button
		Me.CMSearch = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.PBHelp = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.PBDeleteFood = New System.Windows.Forms.Button
		Me.PBCopyFood = New System.Windows.Forms.Button
		Me.PBOk = New System.Windows.Forms.Button
		Me.LSearch = New System.Windows.Forms.Label
		Me.CmCategory = New System.Windows.Forms.ComboBox
		Me.LCategory = New System.Windows.Forms.Label
		Me.CmDatabase = New Infragistics.Win.UltraWinEditors.UltraComboEditor
		Me.LDatabase = New System.Windows.Forms.Label
		Me.PBCategory = New System.Windows.Forms.Button
		Me.Frame2.SuspendLayout()
		CType(Me.CmDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'LBFoods
		'
		Me.LBFoods.BackColor = System.Drawing.SystemColors.Window
		Me.LBFoods.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBFoods.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LBFoods.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LBFoods.ItemHeight = 14
		Me.LBFoods.Location = New System.Drawing.Point(12, 123)
		Me.LBFoods.Name = "LBFoods"
		Me.LBFoods.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBFoods.Size = New System.Drawing.Size(439, 228)
		Me.LBFoods.TabIndex = 5
		'
		'EnFood
		'
		Me.EnFood.AcceptsReturn = True
		Me.EnFood.BackColor = System.Drawing.SystemColors.Window
		Me.EnFood.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnFood.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnFood.Location = New System.Drawing.Point(84, 98)
		Me.EnFood.MaxLength = 0
		Me.EnFood.Name = "EnFood"
		Me.EnFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnFood.Size = New System.Drawing.Size(241, 20)
		Me.EnFood.TabIndex = 3
		'
		'PBEditFood
		'
		Me.PBEditFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBEditFood.BackgroundImage = My.Resources.Resources.edit_A
		Me.PBEditFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBEditFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBEditFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBEditFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBEditFood.Location = New System.Drawing.Point(80, 14)
		Me.PBEditFood.Name = "PBEditFood"
		Me.PBEditFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBEditFood.Size = New System.Drawing.Size(67, 39)
		Me.PBEditFood.TabIndex = 1
		Me.PBEditFood.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBEditFood.UseVisualStyleBackColor = False
		'
		'PBAddFood
		'
		Me.PBAddFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBAddFood.BackgroundImage = My.Resources.Resources.add_A
		Me.PBAddFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBAddFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBAddFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBAddFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBAddFood.Location = New System.Drawing.Point(7, 14)
		Me.PBAddFood.Name = "PBAddFood"
		Me.PBAddFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBAddFood.Size = New System.Drawing.Size(67, 39)
		Me.PBAddFood.TabIndex = 0
		Me.PBAddFood.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBAddFood.UseVisualStyleBackColor = False
		'
		'PBSearch
		'
		Me.PBSearch.BackColor = System.Drawing.SystemColors.Control
		Me.PBSearch.BackgroundImage = My.Resources.Resources.search
		Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBSearch.Location = New System.Drawing.Point(330, 86)
		Me.PBSearch.Name = "PBSearch"
		Me.PBSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBSearch.Size = New System.Drawing.Size(64, 33)
		Me.PBSearch.TabIndex = 4
		Me.PBSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBSearch.UseVisualStyleBackColor = False
		'
		'CMSearch
		'
		Me.CMSearch.BackColor = System.Drawing.SystemColors.Window
		Me.CMSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CMSearch.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMSearch.Items.AddRange(New Object() {"Contains All Words", "Begins With", "Contains Phrase"})
		Me.CMSearch.Location = New System.Drawing.Point(166, 72)
		Me.CMSearch.Name = "CMSearch"
		Me.CMSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMSearch.Size = New System.Drawing.Size(133, 22)
		Me.CMSearch.TabIndex = 2
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(91, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(261, 15)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "Enter the food you wish to find and click Search."
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(247, 421)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 8
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.Transparent
		Me.Frame2.Controls.Add(Me.PBAddFood)
		Me.Frame2.Controls.Add(Me.PBEditFood)
		Me.Frame2.Controls.Add(Me.PBDeleteFood)
		Me.Frame2.Controls.Add(Me.PBCopyFood)
		Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(79, 357)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(305, 60)
		Me.Frame2.TabIndex = 6
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Foods:"
		'
		'PBDeleteFood
		'
		Me.PBDeleteFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBDeleteFood.BackgroundImage = My.Resources.Resources.delete_A
		Me.PBDeleteFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDeleteFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBDeleteFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBDeleteFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBDeleteFood.Location = New System.Drawing.Point(226, 14)
		Me.PBDeleteFood.Name = "PBDeleteFood"
		Me.PBDeleteFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBDeleteFood.Size = New System.Drawing.Size(67, 39)
		Me.PBDeleteFood.TabIndex = 3
		Me.PBDeleteFood.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBDeleteFood.UseVisualStyleBackColor = False
		'
		'PBCopyFood
		'
		Me.PBCopyFood.BackColor = System.Drawing.SystemColors.Control
		Me.PBCopyFood.BackgroundImage = My.Resources.Resources.copy_A
		Me.PBCopyFood.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCopyFood.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCopyFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCopyFood.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCopyFood.Location = New System.Drawing.Point(153, 14)
		Me.PBCopyFood.Name = "PBCopyFood"
		Me.PBCopyFood.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCopyFood.Size = New System.Drawing.Size(67, 39)
		Me.PBCopyFood.TabIndex = 2
		Me.PBCopyFood.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCopyFood.UseVisualStyleBackColor = False
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.Resources.done_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBOk.Location = New System.Drawing.Point(148, 421)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 7
		Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'LSearch
		'
		Me.LSearch.BackColor = System.Drawing.Color.Transparent
		Me.LSearch.Cursor = System.Windows.Forms.Cursors.Default
		Me.LSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LSearch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LSearch.Location = New System.Drawing.Point(91, 75)
		Me.LSearch.Name = "LSearch"
		Me.LSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LSearch.Size = New System.Drawing.Size(77, 16)
		Me.LSearch.TabIndex = 20
		Me.LSearch.Text = "Food Name"
		Me.LSearch.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'CmCategory
		'
		Me.CmCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmCategory.FormattingEnabled = True
		Me.CmCategory.Location = New System.Drawing.Point(166, 49)
		Me.CmCategory.Name = "CmCategory"
		Me.CmCategory.Size = New System.Drawing.Size(228, 21)
		Me.CmCategory.TabIndex = 1
		'
		'LCategory
		'
		Me.LCategory.BackColor = System.Drawing.Color.Transparent
		Me.LCategory.Cursor = System.Windows.Forms.Cursors.Default
		Me.LCategory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LCategory.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LCategory.Location = New System.Drawing.Point(68, 53)
		Me.LCategory.Name = "LCategory"
		Me.LCategory.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LCategory.Size = New System.Drawing.Size(100, 18)
		Me.LCategory.TabIndex = 280
		Me.LCategory.Text = "Food Category:"
		Me.LCategory.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'CmDatabase
		'
		Me.CmDatabase.AutoSize = False
		Me.CmDatabase.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
		Me.CmDatabase.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
		Me.CmDatabase.CheckedListSettings.ListSeparator = ","
		Me.CmDatabase.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
		Me.CmDatabase.Location = New System.Drawing.Point(166, 26)
		Me.CmDatabase.Name = "CmDatabase"
		Me.CmDatabase.Size = New System.Drawing.Size(229, 21)
		Me.CmDatabase.TabIndex = 0
		Me.CmDatabase.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
		Me.CmDatabase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'LDatabase
		'
		Me.LDatabase.BackColor = System.Drawing.Color.Transparent
		Me.LDatabase.Cursor = System.Windows.Forms.Cursors.Default
		Me.LDatabase.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LDatabase.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LDatabase.Location = New System.Drawing.Point(80, 30)
		Me.LDatabase.Name = "LDatabase"
		Me.LDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LDatabase.Size = New System.Drawing.Size(88, 18)
		Me.LDatabase.TabIndex = 278
		Me.LDatabase.Text = "Food Database:"
		Me.LDatabase.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'PBCategory
		'
		Me.PBCategory.Location = New System.Drawing.Point(363, 423)
		Me.PBCategory.Name = "PBCategory"
		Me.PBCategory.Size = New System.Drawing.Size(88, 31)
		Me.PBCategory.TabIndex = 9
		Me.PBCategory.Text = "Set Category"
		Me.PBCategory.UseVisualStyleBackColor = True
		'
		'FmFoodList
		'
		Me.AcceptButton = Me.PBSearch
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBOk
		Me.ClientSize = New System.Drawing.Size(463, 466)
		Me.Controls.Add(Me.PBCategory)
		Me.Controls.Add(Me.CmCategory)
		Me.Controls.Add(Me.LCategory)
		Me.Controls.Add(Me.CmDatabase)
		Me.Controls.Add(Me.LDatabase)
		Me.Controls.Add(Me.LBFoods)
		Me.Controls.Add(Me.EnFood)
		Me.Controls.Add(Me.PBSearch)
		Me.Controls.Add(Me.CMSearch)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.LSearch)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmFoodList"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Food List"
		Me.Frame2.ResumeLayout(False)
		CType(Me.CmDatabase, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
