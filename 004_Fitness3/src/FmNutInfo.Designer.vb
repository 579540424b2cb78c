<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FmNutInfo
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
	Public WithEvents CmItems As System.Windows.Forms.ComboBox
	Public WithEvents EnValue As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LUnits As System.Windows.Forms.Label
	Public WithEvents LNut As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.CmItems = New System.Windows.Forms.ComboBox
        Me.EnValue = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LUnits = New System.Windows.Forms.Label
        Me.LNut = New System.Windows.Forms.Label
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
        Me.PBHelp.Location = New System.Drawing.Point(217, 70)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 5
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
        Me.PBCancel.Location = New System.Drawing.Point(134, 70)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 4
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
        Me.PBOk.Location = New System.Drawing.Point(50, 70)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 3
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'CmItems
        '
        Me.CmItems.BackColor = System.Drawing.SystemColors.Window
        Me.CmItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmItems.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmItems.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmItems.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmItems.Location = New System.Drawing.Point(5, 34)
        Me.CmItems.Name = "CmItems"
        Me.CmItems.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmItems.Size = New System.Drawing.Size(169, 22)
        Me.CmItems.TabIndex = 1
        '
        'EnValue
        '
        Me.EnValue.AcceptsReturn = True
        Me.EnValue.BackColor = System.Drawing.SystemColors.Window
        Me.EnValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnValue.Location = New System.Drawing.Point(184, 33)
        Me.EnValue.MaxLength = 0
        Me.EnValue.Name = "EnValue"
        Me.EnValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnValue.Size = New System.Drawing.Size(94, 20)
        Me.EnValue.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(246, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Select the nutritional item and enter value:"
        '
        'LUnits
        '
        Me.LUnits.BackColor = System.Drawing.Color.Transparent
        Me.LUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LUnits.Location = New System.Drawing.Point(284, 36)
        Me.LUnits.Name = "LUnits"
        Me.LUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LUnits.Size = New System.Drawing.Size(40, 15)
        Me.LUnits.TabIndex = 12
        '
        'LNut
        '
        Me.LNut.BackColor = System.Drawing.Color.Transparent
        Me.LNut.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LNut.Location = New System.Drawing.Point(2, 33)
        Me.LNut.Name = "LNut"
        Me.LNut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNut.Size = New System.Drawing.Size(172, 23)
        Me.LNut.TabIndex = 13
        Me.LNut.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmNutInfo
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(325, 116)
        Me.Controls.Add(Me.LUnits)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.CmItems)
        Me.Controls.Add(Me.EnValue)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LNut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNutInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Additional Nutritional Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
