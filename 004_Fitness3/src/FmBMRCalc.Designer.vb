<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmBMRCalc
	Inherits System.Windows.Forms.Form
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
	Friend WithEvents LAnswer As System.Windows.Forms.Label
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCalculate As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents RBFemale As System.Windows.Forms.RadioButton
	Public WithEvents RBMale As System.Windows.Forms.RadioButton
	Public WithEvents CmHeight As System.Windows.Forms.ComboBox
	Public WithEvents EnHeight As System.Windows.Forms.TextBox
	Public WithEvents EnAge As System.Windows.Forms.TextBox
	Public WithEvents CmWeight As System.Windows.Forms.ComboBox
	Public WithEvents EnWeight As System.Windows.Forms.TextBox
	Public WithEvents _LField_0 As System.Windows.Forms.Label
	Public WithEvents _LField_1 As System.Windows.Forms.Label
	Public WithEvents _LField_2 As System.Windows.Forms.Label
	Public WithEvents _LField_3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.PBOk = New System.Windows.Forms.Button
    Me.PBCalculate = New System.Windows.Forms.Button
    Me.Frame1 = New System.Windows.Forms.GroupBox
    Me.RBFemale = New System.Windows.Forms.RadioButton
    Me.RBMale = New System.Windows.Forms.RadioButton
    Me.CmHeight = New System.Windows.Forms.ComboBox
    Me.EnHeight = New System.Windows.Forms.TextBox
    Me.EnAge = New System.Windows.Forms.TextBox
    Me.CmWeight = New System.Windows.Forms.ComboBox
    Me.EnWeight = New System.Windows.Forms.TextBox
    Me._LField_0 = New System.Windows.Forms.Label
    Me._LField_1 = New System.Windows.Forms.Label
    Me._LField_2 = New System.Windows.Forms.Label
    Me._LField_3 = New System.Windows.Forms.Label
    Me.LAnswer = New System.Windows.Forms.Label
    Me.Frame1.SuspendLayout()
    Me.SuspendLayout()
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
    Me.PBOk.Location = New System.Drawing.Point(150, 250)
    Me.PBOk.Name = "PBOk"
    Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.PBOk.Size = New System.Drawing.Size(66, 38)
    Me.PBOk.TabIndex = 7
    Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.PBOk.UseVisualStyleBackColor = False
    '
    'PBCalculate
    '
    Me.PBCalculate.BackColor = System.Drawing.SystemColors.Control
    Me.PBCalculate.BackgroundImage = My.Resources.Resources.calculate_A
    Me.PBCalculate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
    Me.PBCalculate.Cursor = System.Windows.Forms.Cursors.Default
    Me.PBCalculate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PBCalculate.ForeColor = System.Drawing.SystemColors.ControlText
    Me.PBCalculate.Location = New System.Drawing.Point(68, 250)
    Me.PBCalculate.Name = "PBCalculate"
    Me.PBCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.PBCalculate.Size = New System.Drawing.Size(66, 38)
    Me.PBCalculate.TabIndex = 6
    Me.PBCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.PBCalculate.UseVisualStyleBackColor = False
    '
    'Frame1
    '
    Me.Frame1.BackColor = System.Drawing.Color.Transparent
    Me.Frame1.Controls.Add(Me.RBFemale)
    Me.Frame1.Controls.Add(Me.RBMale)
    Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame1.Location = New System.Drawing.Point(81, 12)
    Me.Frame1.Name = "Frame1"
    Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
    Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Frame1.Size = New System.Drawing.Size(126, 36)
    Me.Frame1.TabIndex = 0
    Me.Frame1.TabStop = False
    Me.Frame1.Text = "Gender:"
    '
    'RBFemale
    '
    Me.RBFemale.BackColor = System.Drawing.Color.Transparent
    Me.RBFemale.Cursor = System.Windows.Forms.Cursors.Default
    Me.RBFemale.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RBFemale.ForeColor = System.Drawing.SystemColors.ControlText
    Me.RBFemale.Location = New System.Drawing.Point(61, 16)
    Me.RBFemale.Name = "RBFemale"
    Me.RBFemale.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.RBFemale.Size = New System.Drawing.Size(63, 15)
    Me.RBFemale.TabIndex = 1
    Me.RBFemale.TabStop = True
    Me.RBFemale.Text = "Female"
    Me.RBFemale.UseVisualStyleBackColor = False
    '
    'RBMale
    '
    Me.RBMale.BackColor = System.Drawing.Color.Transparent
    Me.RBMale.Checked = True
    Me.RBMale.Cursor = System.Windows.Forms.Cursors.Default
    Me.RBMale.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.RBMale.ForeColor = System.Drawing.SystemColors.ControlText
    Me.RBMale.Location = New System.Drawing.Point(10, 16)
    Me.RBMale.Name = "RBMale"
    Me.RBMale.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.RBMale.Size = New System.Drawing.Size(48, 15)
    Me.RBMale.TabIndex = 0
    Me.RBMale.TabStop = True
    Me.RBMale.Text = "Male"
    Me.RBMale.UseVisualStyleBackColor = False
    '
    'CmHeight
    '
    Me.CmHeight.BackColor = System.Drawing.SystemColors.Window
    Me.CmHeight.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmHeight.ForeColor = System.Drawing.SystemColors.WindowText
    Me.CmHeight.Location = New System.Drawing.Point(127, 88)
    Me.CmHeight.Name = "CmHeight"
    Me.CmHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmHeight.Size = New System.Drawing.Size(100, 22)
    Me.CmHeight.TabIndex = 3
    Me.CmHeight.Text = "Combo1"
    '
    'EnHeight
    '
    Me.EnHeight.AcceptsReturn = True
    Me.EnHeight.BackColor = System.Drawing.SystemColors.Window
    Me.EnHeight.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.EnHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EnHeight.ForeColor = System.Drawing.SystemColors.WindowText
    Me.EnHeight.Location = New System.Drawing.Point(85, 88)
    Me.EnHeight.MaxLength = 0
    Me.EnHeight.Name = "EnHeight"
    Me.EnHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.EnHeight.Size = New System.Drawing.Size(37, 20)
    Me.EnHeight.TabIndex = 2
    Me.EnHeight.Tag = "Subscapular:"
    '
    'EnAge
    '
    Me.EnAge.AcceptsReturn = True
    Me.EnAge.BackColor = System.Drawing.SystemColors.Window
    Me.EnAge.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.EnAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EnAge.ForeColor = System.Drawing.SystemColors.WindowText
    Me.EnAge.Location = New System.Drawing.Point(84, 58)
    Me.EnAge.MaxLength = 0
    Me.EnAge.Name = "EnAge"
    Me.EnAge.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.EnAge.Size = New System.Drawing.Size(37, 20)
    Me.EnAge.TabIndex = 1
    Me.EnAge.Tag = "Subscapular:"
    '
    'CmWeight
    '
    Me.CmWeight.BackColor = System.Drawing.SystemColors.Window
    Me.CmWeight.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CmWeight.ForeColor = System.Drawing.SystemColors.WindowText
    Me.CmWeight.Location = New System.Drawing.Point(127, 118)
    Me.CmWeight.Name = "CmWeight"
    Me.CmWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmWeight.Size = New System.Drawing.Size(100, 22)
    Me.CmWeight.TabIndex = 5
    Me.CmWeight.Text = "Combo1"
    '
    'EnWeight
    '
    Me.EnWeight.AcceptsReturn = True
    Me.EnWeight.BackColor = System.Drawing.SystemColors.Window
    Me.EnWeight.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.EnWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.EnWeight.ForeColor = System.Drawing.SystemColors.WindowText
    Me.EnWeight.Location = New System.Drawing.Point(85, 118)
    Me.EnWeight.MaxLength = 0
    Me.EnWeight.Name = "EnWeight"
    Me.EnWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.EnWeight.Size = New System.Drawing.Size(37, 20)
    Me.EnWeight.TabIndex = 4
    Me.EnWeight.Tag = "Subscapular:"
    '
    '_LField_0
    '
    Me._LField_0.BackColor = System.Drawing.Color.Transparent
    Me._LField_0.Cursor = System.Windows.Forms.Cursors.Default
    Me._LField_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._LField_0.ForeColor = System.Drawing.SystemColors.ControlText
    Me._LField_0.Location = New System.Drawing.Point(39, 59)
    Me._LField_0.Name = "_LField_0"
    Me._LField_0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._LField_0.Size = New System.Drawing.Size(43, 26)
    Me._LField_0.TabIndex = 24
    Me._LField_0.Text = "Age:"
    Me._LField_0.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_LField_1
    '
    Me._LField_1.BackColor = System.Drawing.Color.Transparent
    Me._LField_1.Cursor = System.Windows.Forms.Cursors.Default
    Me._LField_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._LField_1.ForeColor = System.Drawing.SystemColors.ControlText
    Me._LField_1.Location = New System.Drawing.Point(37, 90)
    Me._LField_1.Name = "_LField_1"
    Me._LField_1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._LField_1.Size = New System.Drawing.Size(45, 26)
    Me._LField_1.TabIndex = 25
    Me._LField_1.Text = "Height:"
    Me._LField_1.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_LField_2
    '
    Me._LField_2.BackColor = System.Drawing.Color.Transparent
    Me._LField_2.Cursor = System.Windows.Forms.Cursors.Default
    Me._LField_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._LField_2.ForeColor = System.Drawing.SystemColors.ControlText
    Me._LField_2.Location = New System.Drawing.Point(35, 120)
    Me._LField_2.Name = "_LField_2"
    Me._LField_2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._LField_2.Size = New System.Drawing.Size(47, 26)
    Me._LField_2.TabIndex = 23
    Me._LField_2.Text = "Weight:"
    Me._LField_2.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    '_LField_3
    '
    Me._LField_3.BackColor = System.Drawing.Color.Transparent
    Me._LField_3.Cursor = System.Windows.Forms.Cursors.Default
    Me._LField_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me._LField_3.ForeColor = System.Drawing.SystemColors.ControlText
    Me._LField_3.Location = New System.Drawing.Point(125, 60)
    Me._LField_3.Name = "_LField_3"
    Me._LField_3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me._LField_3.Size = New System.Drawing.Size(35, 16)
    Me._LField_3.TabIndex = 22
    Me._LField_3.Text = "Years"
    '
    'LAnswer
    '
    Me.LAnswer.BackColor = System.Drawing.Color.Transparent
    Me.LAnswer.Location = New System.Drawing.Point(5, 147)
    Me.LAnswer.Name = "LAnswer"
    Me.LAnswer.Size = New System.Drawing.Size(272, 93)
    Me.LAnswer.TabIndex = 26
    '
    'FmBMRCalc
    '
    Me.AcceptButton = Me.PBCalculate
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
    Me.CancelButton = Me.PBOk
    Me.ClientSize = New System.Drawing.Size(284, 295)
    Me.Controls.Add(Me.LAnswer)
    Me.Controls.Add(Me.PBOk)
    Me.Controls.Add(Me.PBCalculate)
    Me.Controls.Add(Me.Frame1)
    Me.Controls.Add(Me.CmHeight)
    Me.Controls.Add(Me.EnHeight)
    Me.Controls.Add(Me.EnAge)
    Me.Controls.Add(Me.CmWeight)
    Me.Controls.Add(Me.EnWeight)
    Me.Controls.Add(Me._LField_0)
    Me.Controls.Add(Me._LField_1)
    Me.Controls.Add(Me._LField_2)
    Me.Controls.Add(Me._LField_3)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FmBMRCalc"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Basal Metabolic Rate"
    Me.Frame1.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
#End Region
End Class
