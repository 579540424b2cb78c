<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmClientHistory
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
	Public WithEvents LClient As System.Windows.Forms.Label
	Public WithEvents LBHistory As System.Windows.Forms.ListBox
	Public WithEvents PBDone As System.Windows.Forms.Button
	Public WithEvents PBHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.LClient = New System.Windows.Forms.Label
		Me.LBHistory = New System.Windows.Forms.ListBox
		Me.PBDone = New System.Windows.Forms.Button
		Me.PBHelp = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'LClient
		'
		Me.LClient.BackColor = System.Drawing.Color.Transparent
		Me.LClient.Location = New System.Drawing.Point(10, 8)
		Me.LClient.Size = New System.Drawing.Size(520, 18)
		Me.LClient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LClient.Name = "LClient"
		'
		'LBHistory
		'
		Me.LBHistory.Location = New System.Drawing.Point(10, 30)
		Me.LBHistory.Size = New System.Drawing.Size(520, 330)
		Me.LBHistory.TabIndex = 0
		Me.LBHistory.IntegralHeight = False
		Me.LBHistory.HorizontalScrollbar = True
		Me.LBHistory.Name = "LBHistory"
		'
		'PBDone
		'
		Me.PBDone.BackColor = System.Drawing.SystemColors.Control
		Me.PBDone.BackgroundImage = My.Resources.done_A
		Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBDone.Location = New System.Drawing.Point(190, 370)
		Me.PBDone.Size = New System.Drawing.Size(67, 39)
		Me.PBDone.TabIndex = 1
		Me.PBDone.UseVisualStyleBackColor = False
		Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBDone.Name = "PBDone"
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Location = New System.Drawing.Point(280, 370)
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 2
		Me.PBHelp.UseVisualStyleBackColor = False
		Me.PBHelp.Name = "PBHelp"
		'
		'FmClientHistory
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBDone
		Me.ClientSize = New System.Drawing.Size(540, 418)
		Me.Controls.Add(Me.LClient)
		Me.Controls.Add(Me.LBHistory)
		Me.Controls.Add(Me.PBDone)
		Me.Controls.Add(Me.PBHelp)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmClientHistory"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Client History"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
