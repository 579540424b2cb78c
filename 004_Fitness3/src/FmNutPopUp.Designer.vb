<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNutPopUp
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
	Public WithEvents PBFavorite As System.Windows.Forms.Button
    Friend WithEvents EnAmount As System.Windows.Forms.NumericUpDown
	Public WithEvents PBDone As System.Windows.Forms.Button
    Public WithEvents CmUnits As System.Windows.Forms.ComboBox
	Public WithEvents PBCalculate As System.Windows.Forms.Button
	Public WithEvents LCalories As System.Windows.Forms.Label
	Public WithEvents LFat As System.Windows.Forms.Label
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents LCarbs As System.Windows.Forms.Label
	Public WithEvents LProtein As System.Windows.Forms.Label
	Public WithEvents LSatFat As System.Windows.Forms.Label
	Public WithEvents LFiber As System.Windows.Forms.Label
	Public WithEvents LSodium As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents LCholesterol As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PBDone = New System.Windows.Forms.Button
        Me.CmUnits = New System.Windows.Forms.ComboBox
        Me.PBCalculate = New System.Windows.Forms.Button
        Me.LCalories = New System.Windows.Forms.Label
        Me.LFat = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label19 = New System.Windows.Forms.Label
        Me.LCarbs = New System.Windows.Forms.Label
        Me.LProtein = New System.Windows.Forms.Label
        Me.LSatFat = New System.Windows.Forms.Label
        Me.LFiber = New System.Windows.Forms.Label
        Me.LSodium = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LCholesterol = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.EnAmount = New System.Windows.Forms.NumericUpDown
        Me.PBFavorite = New System.Windows.Forms.Button
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBDone
        '
        Me.PBDone.BackColor = System.Drawing.SystemColors.Control
        Me.PBDone.BackgroundImage = Global.Fitness3.My.Resources.Resources.done_A
        Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDone.Location = New System.Drawing.Point(135, 157)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(66, 38)
        Me.PBDone.TabIndex = 4
        Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'CmUnits
        '
        Me.CmUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CmUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmUnits.Location = New System.Drawing.Point(135, 86)
        Me.CmUnits.Name = "CmUnits"
        Me.CmUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmUnits.Size = New System.Drawing.Size(121, 22)
        Me.CmUnits.TabIndex = 1
        '
        'PBCalculate
        '
        Me.PBCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.PBCalculate.BackgroundImage = Global.Fitness3.My.Resources.Resources.re_calculate
        Me.PBCalculate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCalculate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCalculate.Location = New System.Drawing.Point(262, 76)
        Me.PBCalculate.Name = "PBCalculate"
        Me.PBCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCalculate.Size = New System.Drawing.Size(63, 32)
        Me.PBCalculate.TabIndex = 2
        Me.PBCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCalculate.UseVisualStyleBackColor = False
        '
        'LCalories
        '
        Me.LCalories.BackColor = System.Drawing.Color.Transparent
        Me.LCalories.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCalories.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCalories.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCalories.Location = New System.Drawing.Point(79, 8)
        Me.LCalories.Name = "LCalories"
        Me.LCalories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCalories.Size = New System.Drawing.Size(92, 15)
        Me.LCalories.TabIndex = 42
        Me.LCalories.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LFat
        '
        Me.LFat.BackColor = System.Drawing.Color.Transparent
        Me.LFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFat.Location = New System.Drawing.Point(79, 21)
        Me.LFat.Name = "LFat"
        Me.LFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFat.Size = New System.Drawing.Size(92, 14)
        Me.LFat.TabIndex = 41
        Me.LFat.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(167, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(79, 13)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Cholesterol:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LCarbs
        '
        Me.LCarbs.BackColor = System.Drawing.Color.Transparent
        Me.LCarbs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCarbs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCarbs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCarbs.Location = New System.Drawing.Point(79, 34)
        Me.LCarbs.Name = "LCarbs"
        Me.LCarbs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCarbs.Size = New System.Drawing.Size(92, 13)
        Me.LCarbs.TabIndex = 40
        Me.LCarbs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LProtein
        '
        Me.LProtein.BackColor = System.Drawing.Color.Transparent
        Me.LProtein.Cursor = System.Windows.Forms.Cursors.Default
        Me.LProtein.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LProtein.Location = New System.Drawing.Point(79, 48)
        Me.LProtein.Name = "LProtein"
        Me.LProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LProtein.Size = New System.Drawing.Size(92, 14)
        Me.LProtein.TabIndex = 39
        Me.LProtein.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LSatFat
        '
        Me.LSatFat.BackColor = System.Drawing.Color.Transparent
        Me.LSatFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSatFat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSatFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSatFat.Location = New System.Drawing.Point(253, 9)
        Me.LSatFat.Name = "LSatFat"
        Me.LSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSatFat.Size = New System.Drawing.Size(66, 15)
        Me.LSatFat.TabIndex = 38
        Me.LSatFat.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LFiber
        '
        Me.LFiber.BackColor = System.Drawing.Color.Transparent
        Me.LFiber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFiber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFiber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFiber.Location = New System.Drawing.Point(253, 36)
        Me.LFiber.Name = "LFiber"
        Me.LFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFiber.Size = New System.Drawing.Size(66, 15)
        Me.LFiber.TabIndex = 37
        Me.LFiber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LSodium
        '
        Me.LSodium.BackColor = System.Drawing.Color.Transparent
        Me.LSodium.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSodium.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSodium.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSodium.Location = New System.Drawing.Point(253, 50)
        Me.LSodium.Name = "LSodium"
        Me.LSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSodium.Size = New System.Drawing.Size(66, 15)
        Me.LSodium.TabIndex = 36
        Me.LSodium.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Calories:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(74, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Fat:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(-5, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(88, 15)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Carbohydrates:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(74, 15)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Protein:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(167, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Saturated Fat:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(167, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(79, 15)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Fiber:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(167, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(79, 15)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Sodium:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LCholesterol
        '
        Me.LCholesterol.BackColor = System.Drawing.Color.Transparent
        Me.LCholesterol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCholesterol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCholesterol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCholesterol.Location = New System.Drawing.Point(253, 23)
        Me.LCholesterol.Name = "LCholesterol"
        Me.LCholesterol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCholesterol.Size = New System.Drawing.Size(66, 13)
        Me.LCholesterol.TabIndex = 28
        Me.LCholesterol.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Amount:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAmount
        '
        Me.EnAmount.DecimalPlaces = 3
        Me.EnAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAmount.Location = New System.Drawing.Point(62, 85)
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.Size = New System.Drawing.Size(67, 21)
        Me.EnAmount.TabIndex = 0
        Me.EnAmount.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PBFavorite
        '
        Me.PBFavorite.BackColor = System.Drawing.SystemColors.Control
        Me.PBFavorite.BackgroundImage = Global.Fitness3.My.Resources.Resources.addtofavorites_63x35
        Me.PBFavorite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBFavorite.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBFavorite.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBFavorite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBFavorite.Location = New System.Drawing.Point(135, 114)
        Me.PBFavorite.Name = "PBFavorite"
        Me.PBFavorite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBFavorite.Size = New System.Drawing.Size(66, 38)
        Me.PBFavorite.TabIndex = 3
        Me.PBFavorite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBFavorite.UseVisualStyleBackColor = False
        '
        'FmNutPopUp
        '
        Me.AcceptButton = Me.PBDone
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBDone
        Me.ClientSize = New System.Drawing.Size(336, 199)
        Me.Controls.Add(Me.PBFavorite)
        Me.Controls.Add(Me.EnAmount)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.CmUnits)
        Me.Controls.Add(Me.PBCalculate)
        Me.Controls.Add(Me.LCalories)
        Me.Controls.Add(Me.LFat)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LCarbs)
        Me.Controls.Add(Me.LProtein)
        Me.Controls.Add(Me.LSatFat)
        Me.Controls.Add(Me.LFiber)
        Me.Controls.Add(Me.LSodium)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LCholesterol)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNutPopUp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nutritional Values"
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
