Partial Class FmPlanList
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents PBCopy As System.Windows.Forms.Button
	Public WithEvents PBPrint As System.Windows.Forms.Button
	Public WithEvents PBView As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBDelete As System.Windows.Forms.Button
	Public WithEvents LBPlans As System.Windows.Forms.ListBox
	Public WithEvents PBAddPlan As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents PBEditPlan As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCopy = New System.Windows.Forms.Button
        Me.PBPrint = New System.Windows.Forms.Button
        Me.PBView = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBDelete = New System.Windows.Forms.Button
        Me.LBPlans = New System.Windows.Forms.ListBox
        Me.PBAddPlan = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.PBEditPlan = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(159, 403)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 5
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCopy
        '
        Me.PBCopy.BackColor = System.Drawing.SystemColors.Control
        Me.PBCopy.BackgroundImage = My.Resources.Resources.copy_A
        Me.PBCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCopy.Location = New System.Drawing.Point(153, 14)
        Me.PBCopy.Name = "PBCopy"
        Me.PBCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCopy.Size = New System.Drawing.Size(66, 38)
        Me.PBCopy.TabIndex = 2
        Me.PBCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCopy.UseVisualStyleBackColor = False
        '
        'PBPrint
        '
        Me.PBPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrint.Location = New System.Drawing.Point(85, 363)
        Me.PBPrint.Name = "PBPrint"
        Me.PBPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrint.Size = New System.Drawing.Size(63, 32)
        Me.PBPrint.TabIndex = 2
        Me.PBPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrint.UseVisualStyleBackColor = False
        '
        'PBView
        '
        Me.PBView.BackColor = System.Drawing.SystemColors.Control
        Me.PBView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBView.Location = New System.Drawing.Point(154, 363)
        Me.PBView.Name = "PBView"
        Me.PBView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBView.Size = New System.Drawing.Size(63, 32)
        Me.PBView.TabIndex = 3
        Me.PBView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBView.UseVisualStyleBackColor = False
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
        Me.PBOk.Location = New System.Drawing.Point(77, 403)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 4
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBDelete
        '
        Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
        Me.PBDelete.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDelete.Location = New System.Drawing.Point(226, 14)
        Me.PBDelete.Name = "PBDelete"
        Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDelete.Size = New System.Drawing.Size(66, 38)
        Me.PBDelete.TabIndex = 3
        Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDelete.UseVisualStyleBackColor = False
        '
        'LBPlans
        '
        Me.LBPlans.BackColor = System.Drawing.SystemColors.Window
        Me.LBPlans.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBPlans.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBPlans.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBPlans.ItemHeight = 14
        Me.LBPlans.Location = New System.Drawing.Point(12, 12)
        Me.LBPlans.Name = "LBPlans"
        Me.LBPlans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBPlans.Size = New System.Drawing.Size(284, 270)
        Me.LBPlans.TabIndex = 0
        '
        'PBAddPlan
        '
        Me.PBAddPlan.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddPlan.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddPlan.Location = New System.Drawing.Point(7, 14)
        Me.PBAddPlan.Name = "PBAddPlan"
        Me.PBAddPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddPlan.Size = New System.Drawing.Size(66, 38)
        Me.PBAddPlan.TabIndex = 0
        Me.PBAddPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddPlan.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PBCopy)
        Me.Frame2.Controls.Add(Me.PBDelete)
        Me.Frame2.Controls.Add(Me.PBEditPlan)
        Me.Frame2.Controls.Add(Me.PBAddPlan)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(0, 299)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(305, 60)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Meal Plans:"
        '
        'PBEditPlan
        '
        Me.PBEditPlan.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditPlan.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditPlan.Location = New System.Drawing.Point(80, 14)
        Me.PBEditPlan.Name = "PBEditPlan"
        Me.PBEditPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditPlan.Size = New System.Drawing.Size(66, 38)
        Me.PBEditPlan.TabIndex = 1
        Me.PBEditPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditPlan.UseVisualStyleBackColor = False
        '
        'FmPlanList
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBOk
        Me.ClientSize = New System.Drawing.Size(307, 447)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBPrint)
        Me.Controls.Add(Me.PBView)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.LBPlans)
        Me.Controls.Add(Me.Frame2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmPlanList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Meal Plan List"
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
