<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmGrid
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
	Public WithEvents LPrompt As System.Windows.Forms.Label
	Public WithEvents EnValue As System.Windows.Forms.TextBox
	Public WithEvents CmValue As System.Windows.Forms.ComboBox
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.LPrompt = New System.Windows.Forms.Label
		Me.EnValue = New System.Windows.Forms.TextBox
		Me.CmValue = New System.Windows.Forms.ComboBox
		Me.PBOk = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'LPrompt
		'
		Me.LPrompt.BackColor = System.Drawing.Color.Transparent
		Me.LPrompt.Location = New System.Drawing.Point(10, 10)
		Me.LPrompt.Size = New System.Drawing.Size(300, 30)
		Me.LPrompt.Name = "LPrompt"
		'
		'EnValue
		'
		Me.EnValue.Location = New System.Drawing.Point(10, 44)
		Me.EnValue.Size = New System.Drawing.Size(80, 20)
		Me.EnValue.TabIndex = 0
		Me.EnValue.Name = "EnValue"
		'
		'CmValue
		'
		Me.CmValue.Location = New System.Drawing.Point(10, 44)
		Me.CmValue.Size = New System.Drawing.Size(200, 22)
		Me.CmValue.TabIndex = 1
		Me.CmValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CmValue.Name = "CmValue"
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Location = New System.Drawing.Point(80, 78)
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
		Me.PBCancel.Location = New System.Drawing.Point(165, 78)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 3
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Name = "PBCancel"
		'
		'FmGrid
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.AcceptButton = Me.PBOk
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(320, 126)
		Me.Controls.Add(Me.LPrompt)
		Me.Controls.Add(Me.EnValue)
		Me.Controls.Add(Me.CmValue)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.PBCancel)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmGrid"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Set Column"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
