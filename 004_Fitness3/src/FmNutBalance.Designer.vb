<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNutBalance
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
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents RBBalance0 As System.Windows.Forms.RadioButton
	Public WithEvents RBBalance1 As System.Windows.Forms.RadioButton
	Public WithEvents RBBalance2 As System.Windows.Forms.RadioButton
	Public WithEvents RBBalance3 As System.Windows.Forms.RadioButton
	Public WithEvents LFat As System.Windows.Forms.Label
	Public WithEvents LCarbs As System.Windows.Forms.Label
	Public WithEvents LProtein As System.Windows.Forms.Label
	Public WithEvents LFatP As System.Windows.Forms.Label
	Public WithEvents LCarbP As System.Windows.Forms.Label
	Public WithEvents LProteinP As System.Windows.Forms.Label
    Friend WithEvents EnProtein As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnCarbs As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnFat As System.Windows.Forms.NumericUpDown
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.EnProtein = New System.Windows.Forms.NumericUpDown()
        Me.EnCarbs = New System.Windows.Forms.NumericUpDown()
        Me.EnFat = New System.Windows.Forms.NumericUpDown()
        Me.RBBalance0 = New System.Windows.Forms.RadioButton()
        Me.RBBalance1 = New System.Windows.Forms.RadioButton()
        Me.RBBalance2 = New System.Windows.Forms.RadioButton()
        Me.RBBalance3 = New System.Windows.Forms.RadioButton()
        Me.LFat = New System.Windows.Forms.Label()
        Me.LCarbs = New System.Windows.Forms.Label()
        Me.LProtein = New System.Windows.Forms.Label()
        Me.LFatP = New System.Windows.Forms.Label()
        Me.LCarbP = New System.Windows.Forms.Label()
        Me.LProteinP = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(260, 174)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 3
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = Global.Fitness3.My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(177, 174)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 2
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = Global.Fitness3.My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(93, 174)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 1
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.EnProtein)
        Me.Frame1.Controls.Add(Me.EnCarbs)
        Me.Frame1.Controls.Add(Me.EnFat)
        Me.Frame1.Controls.Add(Me.RBBalance0)
        Me.Frame1.Controls.Add(Me.RBBalance1)
        Me.Frame1.Controls.Add(Me.RBBalance2)
        Me.Frame1.Controls.Add(Me.RBBalance3)
        Me.Frame1.Controls.Add(Me.LFat)
        Me.Frame1.Controls.Add(Me.LCarbs)
        Me.Frame1.Controls.Add(Me.LProtein)
        Me.Frame1.Controls.Add(Me.LFatP)
        Me.Frame1.Controls.Add(Me.LCarbP)
        Me.Frame1.Controls.Add(Me.LProteinP)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(7, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(403, 155)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Select the nutritional balance for the client:"
        '
        'EnProtein
        '
        Me.EnProtein.Location = New System.Drawing.Point(324, 121)
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Size = New System.Drawing.Size(49, 22)
        Me.EnProtein.TabIndex = 6
        '
        'EnCarbs
        '
        Me.EnCarbs.Location = New System.Drawing.Point(206, 121)
        Me.EnCarbs.Name = "EnCarbs"
        Me.EnCarbs.Size = New System.Drawing.Size(49, 22)
        Me.EnCarbs.TabIndex = 5
        '
        'EnFat
        '
        Me.EnFat.Location = New System.Drawing.Point(50, 121)
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Size = New System.Drawing.Size(49, 22)
        Me.EnFat.TabIndex = 4
        '
        'RBBalance0
        '
        Me.RBBalance0.BackColor = System.Drawing.Color.Transparent
        Me.RBBalance0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBBalance0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBBalance0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBBalance0.Location = New System.Drawing.Point(3, 16)
        Me.RBBalance0.Name = "RBBalance0"
        Me.RBBalance0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBBalance0.Size = New System.Drawing.Size(381, 27)
        Me.RBBalance0.TabIndex = 0
        Me.RBBalance0.TabStop = True
        Me.RBBalance0.Text = "High Carbohydrates (15% Fat, 70% Carbs, 15% Protein)"
        Me.RBBalance0.UseVisualStyleBackColor = False
        '
        'RBBalance1
        '
        Me.RBBalance1.BackColor = System.Drawing.Color.Transparent
        Me.RBBalance1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBBalance1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBBalance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBBalance1.Location = New System.Drawing.Point(3, 44)
        Me.RBBalance1.Name = "RBBalance1"
        Me.RBBalance1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBBalance1.Size = New System.Drawing.Size(395, 27)
        Me.RBBalance1.TabIndex = 1
        Me.RBBalance1.TabStop = True
        Me.RBBalance1.Text = "Carbohydrate/Protein Mix (25% Fat, 55% Carbs, 20% Protein)"
        Me.RBBalance1.UseVisualStyleBackColor = False
        '
        'RBBalance2
        '
        Me.RBBalance2.BackColor = System.Drawing.Color.Transparent
        Me.RBBalance2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBBalance2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBBalance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBBalance2.Location = New System.Drawing.Point(3, 71)
        Me.RBBalance2.Name = "RBBalance2"
        Me.RBBalance2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBBalance2.Size = New System.Drawing.Size(381, 25)
        Me.RBBalance2.TabIndex = 2
        Me.RBBalance2.TabStop = True
        Me.RBBalance2.Text = "High Protein (30% Fat, 40% Carbs, 30% Protein)"
        Me.RBBalance2.UseVisualStyleBackColor = False
        '
        'RBBalance3
        '
        Me.RBBalance3.BackColor = System.Drawing.Color.Transparent
        Me.RBBalance3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBBalance3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBBalance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBBalance3.Location = New System.Drawing.Point(3, 96)
        Me.RBBalance3.Name = "RBBalance3"
        Me.RBBalance3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBBalance3.Size = New System.Drawing.Size(122, 25)
        Me.RBBalance3.TabIndex = 3
        Me.RBBalance3.TabStop = True
        Me.RBBalance3.Text = "Custom:"
        Me.RBBalance3.UseVisualStyleBackColor = False
        '
        'LFat
        '
        Me.LFat.BackColor = System.Drawing.Color.Transparent
        Me.LFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFat.Enabled = False
        Me.LFat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFat.Location = New System.Drawing.Point(18, 124)
        Me.LFat.Name = "LFat"
        Me.LFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFat.Size = New System.Drawing.Size(33, 19)
        Me.LFat.TabIndex = 13
        Me.LFat.Text = "Fat:"
        '
        'LCarbs
        '
        Me.LCarbs.BackColor = System.Drawing.Color.Transparent
        Me.LCarbs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCarbs.Enabled = False
        Me.LCarbs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCarbs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCarbs.Location = New System.Drawing.Point(114, 124)
        Me.LCarbs.Name = "LCarbs"
        Me.LCarbs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCarbs.Size = New System.Drawing.Size(99, 19)
        Me.LCarbs.TabIndex = 12
        Me.LCarbs.Text = "Carbohydrates:"
        '
        'LProtein
        '
        Me.LProtein.BackColor = System.Drawing.Color.Transparent
        Me.LProtein.Cursor = System.Windows.Forms.Cursors.Default
        Me.LProtein.Enabled = False
        Me.LProtein.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LProtein.Location = New System.Drawing.Point(272, 124)
        Me.LProtein.Name = "LProtein"
        Me.LProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LProtein.Size = New System.Drawing.Size(58, 19)
        Me.LProtein.TabIndex = 11
        Me.LProtein.Text = "Protein:"
        '
        'LFatP
        '
        Me.LFatP.BackColor = System.Drawing.Color.Transparent
        Me.LFatP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFatP.Enabled = False
        Me.LFatP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFatP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFatP.Location = New System.Drawing.Point(100, 124)
        Me.LFatP.Name = "LFatP"
        Me.LFatP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFatP.Size = New System.Drawing.Size(15, 19)
        Me.LFatP.TabIndex = 10
        Me.LFatP.Text = "%"
        '
        'LCarbP
        '
        Me.LCarbP.BackColor = System.Drawing.Color.Transparent
        Me.LCarbP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCarbP.Enabled = False
        Me.LCarbP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCarbP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCarbP.Location = New System.Drawing.Point(256, 124)
        Me.LCarbP.Name = "LCarbP"
        Me.LCarbP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCarbP.Size = New System.Drawing.Size(15, 19)
        Me.LCarbP.TabIndex = 9
        Me.LCarbP.Text = "%"
        '
        'LProteinP
        '
        Me.LProteinP.BackColor = System.Drawing.Color.Transparent
        Me.LProteinP.Cursor = System.Windows.Forms.Cursors.Default
        Me.LProteinP.Enabled = False
        Me.LProteinP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProteinP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LProteinP.Location = New System.Drawing.Point(372, 124)
        Me.LProteinP.Name = "LProteinP"
        Me.LProteinP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LProteinP.Size = New System.Drawing.Size(15, 21)
        Me.LProteinP.TabIndex = 8
        Me.LProteinP.Text = "%"
        '
        'FmNutBalance
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(417, 222)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNutBalance"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Nutritional Balance"
        Me.Frame1.ResumeLayout(False)
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
