<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTestWiz
#Region "Windows Form Designer generated code "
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
	Public WithEvents CMCombo As System.Windows.Forms.ComboBox
	Public WithEvents EnText As System.Windows.Forms.TextBox
	Public WithEvents PBBack As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBNext As System.Windows.Forms.Button
	Public WithEvents L0 As System.Windows.Forms.Label
	Public WithEvents L1 As System.Windows.Forms.Label
	Public WithEvents L2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmTestWiz))
		Me.CMCombo = New System.Windows.Forms.ComboBox
		Me.EnText = New System.Windows.Forms.TextBox
		Me.PBBack = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBNext = New System.Windows.Forms.Button
		Me.L0 = New System.Windows.Forms.Label
		Me.L1 = New System.Windows.Forms.Label
		Me.L2 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'CMCombo
		'
		Me.CMCombo.BackColor = System.Drawing.SystemColors.Window
		Me.CMCombo.Cursor = System.Windows.Forms.Cursors.Default
		Me.CMCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CMCombo.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CMCombo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.CMCombo.Location = New System.Drawing.Point(218, 91)
		Me.CMCombo.Name = "CMCombo"
		Me.CMCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CMCombo.Size = New System.Drawing.Size(168, 22)
		Me.CMCombo.TabIndex = 1
		'
		'EnText
		'
		Me.EnText.AcceptsReturn = True
		Me.EnText.BackColor = System.Drawing.SystemColors.Window
		Me.EnText.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EnText.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.EnText.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EnText.Location = New System.Drawing.Point(77, 91)
		Me.EnText.MaxLength = 0
		Me.EnText.Multiline = True
		Me.EnText.Name = "EnText"
		Me.EnText.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EnText.Size = New System.Drawing.Size(132, 20)
		Me.EnText.TabIndex = 0
		Me.EnText.Tag = "Test Name:"
		'
		'PBBack
		'
		Me.PBBack.BackColor = System.Drawing.SystemColors.Control
		Me.PBBack.BackgroundImage = My.Resources.back_A
		Me.PBBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBBack.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBBack.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBBack.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBBack.Location = New System.Drawing.Point(236, 153)
		Me.PBBack.Name = "PBBack"
		Me.PBBack.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBBack.Size = New System.Drawing.Size(66, 38)
		Me.PBBack.TabIndex = 2
		Me.PBBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBBack.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(320, 153)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(66, 38)
		Me.PBCancel.TabIndex = 3
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'PBNext
		'
		Me.PBNext.BackColor = System.Drawing.SystemColors.Control
		Me.PBNext.BackgroundImage = My.Resources.next_A
		Me.PBNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBNext.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBNext.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBNext.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBNext.Location = New System.Drawing.Point(403, 153)
		Me.PBNext.Name = "PBNext"
		Me.PBNext.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBNext.Size = New System.Drawing.Size(66, 38)
		Me.PBNext.TabIndex = 4
		Me.PBNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBNext.UseVisualStyleBackColor = False
		'
		'L0
		'
		Me.L0.BackColor = System.Drawing.Color.Transparent
		Me.L0.Cursor = System.Windows.Forms.Cursors.Default
		Me.L0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.L0.Location = New System.Drawing.Point(12, 3)
		Me.L0.Name = "L0"
		Me.L0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L0.Size = New System.Drawing.Size(458, 85)
		Me.L0.TabIndex = 15
		Me.L0.Text = resources.GetString("L0.Text")
		'
		'L1
		'
		Me.L1.BackColor = System.Drawing.Color.Transparent
		Me.L1.Cursor = System.Windows.Forms.Cursors.Default
		Me.L1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.L1.Location = New System.Drawing.Point(12, 93)
		Me.L1.Name = "L1"
		Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L1.Size = New System.Drawing.Size(65, 15)
		Me.L1.TabIndex = 14
		Me.L1.Text = "Most people perfoming this test will wish to "
		'
		'L2
		'
		Me.L2.BackColor = System.Drawing.Color.Transparent
		Me.L2.Cursor = System.Windows.Forms.Cursors.Default
		Me.L2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.L2.Location = New System.Drawing.Point(388, 93)
		Me.L2.Name = "L2"
		Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L2.Size = New System.Drawing.Size(81, 15)
		Me.L2.TabIndex = 13
		Me.L2.Text = "their test results."
		'
		'FmTestWiz
		'
		Me.AcceptButton = Me.PBNext
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(481, 193)
		Me.Controls.Add(Me.CMCombo)
		Me.Controls.Add(Me.EnText)
		Me.Controls.Add(Me.PBBack)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBNext)
		Me.Controls.Add(Me.L0)
		Me.Controls.Add(Me.L1)
		Me.Controls.Add(Me.L2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmTestWiz"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Add New Test"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
