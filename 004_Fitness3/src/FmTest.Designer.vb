<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTest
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
	Public WithEvents LBTests As System.Windows.Forms.ListBox
	Public WithEvents LTestName As System.Windows.Forms.Label
	Public WithEvents EnHelp As System.Windows.Forms.RichTextBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents EnDate As System.Windows.Forms.DateTimePicker
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents EnValue As System.Windows.Forms.TextBox
	Public WithEvents CmUnits As System.Windows.Forms.ComboBox
	Public WithEvents LUnits As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents EnGoal As System.Windows.Forms.TextBox
	Public WithEvents PBCalculator As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents EnNotes As System.Windows.Forms.TextBox
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label5 = New System.Windows.Forms.Label
		Me.LBTests = New System.Windows.Forms.ListBox
		Me.LTestName = New System.Windows.Forms.Label
		Me.EnHelp = New System.Windows.Forms.RichTextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.EnDate = New System.Windows.Forms.DateTimePicker
		Me.Label2 = New System.Windows.Forms.Label
		Me.EnValue = New System.Windows.Forms.TextBox
		Me.CmUnits = New System.Windows.Forms.ComboBox
		Me.LUnits = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.EnGoal = New System.Windows.Forms.TextBox
		Me.PBCalculator = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me.EnNotes = New System.Windows.Forms.TextBox
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Location = New System.Drawing.Point(8, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(180, 15)
		Me.Label5.TabIndex = 0
		Me.Label5.Text = "Tests:"
		'
		'LBTests
		'
		Me.LBTests.IntegralHeight = False
		Me.LBTests.Location = New System.Drawing.Point(8, 26)
		Me.LBTests.Name = "LBTests"
		Me.LBTests.Size = New System.Drawing.Size(200, 400)
		Me.LBTests.TabIndex = 1
		'
		'LTestName
		'
		Me.LTestName.BackColor = System.Drawing.Color.Transparent
		Me.LTestName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LTestName.Location = New System.Drawing.Point(218, 8)
		Me.LTestName.Name = "LTestName"
		Me.LTestName.Size = New System.Drawing.Size(420, 18)
		Me.LTestName.TabIndex = 2
		'
		'EnHelp
		'
		Me.EnHelp.BackColor = System.Drawing.SystemColors.Window
		Me.EnHelp.Location = New System.Drawing.Point(218, 28)
		Me.EnHelp.Name = "EnHelp"
		Me.EnHelp.ReadOnly = True
		Me.EnHelp.Size = New System.Drawing.Size(420, 180)
		Me.EnHelp.TabIndex = 3
		Me.EnHelp.TabStop = False
		Me.EnHelp.Text = ""
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.EnDate)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.EnValue)
		Me.Frame1.Controls.Add(Me.CmUnits)
		Me.Frame1.Controls.Add(Me.LUnits)
		Me.Frame1.Controls.Add(Me.PBCalculator)
		Me.Frame1.Controls.Add(Me.Label3)
		Me.Frame1.Controls.Add(Me.EnGoal)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.EnNotes)
		Me.Frame1.Location = New System.Drawing.Point(218, 214)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(420, 212)
		Me.Frame1.TabIndex = 4
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Result:"
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(10, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(60, 15)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Date:"
		'
		'EnDate
		'
		Me.EnDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me.EnDate.Location = New System.Drawing.Point(76, 20)
		Me.EnDate.Name = "EnDate"
		Me.EnDate.Size = New System.Drawing.Size(110, 20)
		Me.EnDate.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(10, 54)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(60, 15)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Result:"
		'
		'EnValue
		'
		Me.EnValue.Location = New System.Drawing.Point(76, 50)
		Me.EnValue.Name = "EnValue"
		Me.EnValue.Size = New System.Drawing.Size(80, 20)
		Me.EnValue.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.EnValue, "Enter the result, or two results as 120/80.")
		'
		'CmUnits
		'
		Me.CmUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmUnits.Location = New System.Drawing.Point(162, 50)
		Me.CmUnits.Name = "CmUnits"
		Me.CmUnits.Size = New System.Drawing.Size(130, 22)
		Me.CmUnits.TabIndex = 4
		'
		'LUnits
		'
		Me.LUnits.Location = New System.Drawing.Point(162, 54)
		Me.LUnits.Name = "LUnits"
		Me.LUnits.Size = New System.Drawing.Size(130, 15)
		Me.LUnits.TabIndex = 5
		'
		'PBCalculator
		'
		Me.PBCalculator.BackColor = System.Drawing.SystemColors.Control
		Me.PBCalculator.BackgroundImage = My.Resources.calculate_A
		Me.PBCalculator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCalculator.Location = New System.Drawing.Point(320, 40)
		Me.PBCalculator.Name = "PBCalculator"
		Me.PBCalculator.Size = New System.Drawing.Size(67, 39)
		Me.PBCalculator.TabIndex = 6
		Me.ToolTip1.SetToolTip(Me.PBCalculator, "Calculates the result from the test's measurements.")
		Me.PBCalculator.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(10, 86)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(60, 15)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "Goal:"
		'
		'EnGoal
		'
		Me.EnGoal.Location = New System.Drawing.Point(76, 82)
		Me.EnGoal.Name = "EnGoal"
		Me.EnGoal.Size = New System.Drawing.Size(80, 20)
		Me.EnGoal.TabIndex = 8
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(10, 114)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(60, 15)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "Notes:"
		'
		'EnNotes
		'
		Me.EnNotes.AcceptsReturn = True
		Me.EnNotes.Location = New System.Drawing.Point(10, 132)
		Me.EnNotes.Multiline = True
		Me.EnNotes.Name = "EnNotes"
		Me.EnNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.EnNotes.Size = New System.Drawing.Size(400, 70)
		Me.EnNotes.TabIndex = 10
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(215, 436)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.PBOk, "Saves the results entered.")
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Location = New System.Drawing.Point(295, 436)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 6
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(375, 436)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 7
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'FmTest
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(646, 484)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.LBTests)
		Me.Controls.Add(Me.LTestName)
		Me.Controls.Add(Me.EnHelp)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmTest"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Perform Tests"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
