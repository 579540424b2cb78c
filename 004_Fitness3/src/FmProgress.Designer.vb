<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmProgress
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
	Public WithEvents LMessage As System.Windows.Forms.Label
	Public WithEvents PBProgress As System.Windows.Forms.ProgressBar
	Public WithEvents PBCancel As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.LMessage = New System.Windows.Forms.Label
		Me.PBProgress = New System.Windows.Forms.ProgressBar
		Me.PBCancel = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'LMessage
		'
		Me.LMessage.BackColor = System.Drawing.Color.Transparent
		Me.LMessage.Location = New System.Drawing.Point(10, 12)
		Me.LMessage.Size = New System.Drawing.Size(330, 30)
		Me.LMessage.Text = "Preparing the email..."
		Me.LMessage.Name = "LMessage"
		'
		'PBProgress
		'
		Me.PBProgress.Location = New System.Drawing.Point(10, 48)
		Me.PBProgress.Size = New System.Drawing.Size(330, 18)
		Me.PBProgress.TabIndex = 0
		Me.PBProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
		Me.PBProgress.Name = "PBProgress"
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Location = New System.Drawing.Point(142, 76)
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 1
		Me.PBCancel.UseVisualStyleBackColor = False
		Me.PBCancel.Name = "PBCancel"
		'
		'FmProgress
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(350, 124)
		Me.Controls.Add(Me.LMessage)
		Me.Controls.Add(Me.PBProgress)
		Me.Controls.Add(Me.PBCancel)
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmProgress"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Email"
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
