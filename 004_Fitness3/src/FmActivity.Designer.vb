<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmActivity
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
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents EnDays As System.Windows.Forms.NumericUpDown
	Public WithEvents GRActivity As Infragistics.Win.UltraWinGrid.UltraGrid
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.EnDays = New System.Windows.Forms.NumericUpDown
		Me.GRActivity = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(10, 8)
		Me.Label1.Size = New System.Drawing.Size(560, 15)
		Me.Label1.Text = "Hours spent at each level of activity on a typical day (24 hours a day):"
		Me.Label1.Name = "Label1"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Location = New System.Drawing.Point(10, 32)
		Me.Label2.Size = New System.Drawing.Size(40, 15)
		Me.Label2.Text = "Days:"
		Me.Label2.Name = "Label2"
		'
		'EnDays
		'
		Me.EnDays.Location = New System.Drawing.Point(52, 28)
		Me.EnDays.Size = New System.Drawing.Size(50, 20)
		Me.EnDays.TabIndex = 0
		Me.EnDays.Minimum = 1
		Me.EnDays.Maximum = 7
		Me.EnDays.Value = 1
		Me.EnDays.Name = "EnDays"
		'
		'GRActivity
		'
		Me.GRActivity.Location = New System.Drawing.Point(10, 56)
		Me.GRActivity.Size = New System.Drawing.Size(560, 200)
		Me.GRActivity.TabIndex = 1
		Me.GRActivity.Name = "GRActivity"
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(165, 266)
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 2
		Me.PBOk.UseVisualStyleBackColor = False
		Me.PBOk.Name = "PBOk"
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Location = New System.Drawing.Point(255, 266)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 3
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Name = "PBCancel"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(345, 266)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 4
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmActivity
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(580, 314)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.EnDays)
		Me.Controls.Add(Me.GRActivity)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmActivity"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Custom Activity Level"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
