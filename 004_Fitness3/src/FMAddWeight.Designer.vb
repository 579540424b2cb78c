<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Friend Partial Class FmAddWeight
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
    Friend WithEvents EnWeight As System.Windows.Forms.TextBox
    Friend WithEvents EnTarget As System.Windows.Forms.TextBox
    Friend WithEvents CmWeight As System.Windows.Forms.ComboBox
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.EnWeight = New System.Windows.Forms.TextBox
        Me.EnTarget = New System.Windows.Forms.TextBox
        Me.CmWeight = New System.Windows.Forms.ComboBox
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnWeight
        '
        Me.EnWeight.AcceptsReturn = True
        Me.EnWeight.BackColor = System.Drawing.SystemColors.Window
        Me.EnWeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnWeight.Location = New System.Drawing.Point(107, 43)
        Me.EnWeight.MaxLength = 0
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnWeight.Size = New System.Drawing.Size(65, 20)
        Me.EnWeight.TabIndex = 1
        Me.EnWeight.Tag = "Weight:"
        '
        'EnTarget
        '
        Me.EnTarget.AcceptsReturn = True
        Me.EnTarget.BackColor = System.Drawing.SystemColors.Window
        Me.EnTarget.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnTarget.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnTarget.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnTarget.Location = New System.Drawing.Point(107, 76)
        Me.EnTarget.MaxLength = 0
        Me.EnTarget.Name = "EnTarget"
        Me.EnTarget.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnTarget.Size = New System.Drawing.Size(65, 20)
        Me.EnTarget.TabIndex = 2
        Me.EnTarget.Tag = "Target Weight:"
        '
        'CmWeight
        '
        Me.CmWeight.BackColor = System.Drawing.SystemColors.Window
        Me.CmWeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmWeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmWeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmWeight.Location = New System.Drawing.Point(107, 109)
        Me.CmWeight.Name = "CmWeight"
        Me.CmWeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmWeight.Size = New System.Drawing.Size(171, 22)
        Me.CmWeight.TabIndex = 3
        Me.CmWeight.Tag = "Weight Units:"
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(207, 155)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(69, 41)
        Me.PBHelp.TabIndex = 6
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(118, 155)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(69, 41)
        Me.PBCancel.TabIndex = 5
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(30, 155)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(69, 41)
        Me.PBOk.TabIndex = 4
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 15)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Weight Units:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Target Weight:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Weight:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmDate
        '
        Me.CmDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmDate.DateButtons.Add(DateButton1)
        Me.CmDate.Location = New System.Drawing.Point(107, 12)
        Me.CmDate.Name = "CmDate"
        Me.CmDate.NonAutoSizeHeight = 21
        Me.CmDate.Size = New System.Drawing.Size(108, 21)
        Me.CmDate.TabIndex = 0
        Me.CmDate.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'FmAddWeight
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(309, 203)
        Me.Controls.Add(Me.CmDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.EnWeight)
        Me.Controls.Add(Me.EnTarget)
        Me.Controls.Add(Me.CmWeight)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddWeight"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Weight"
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
