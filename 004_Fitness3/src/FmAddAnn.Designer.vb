<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddAnn
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.LDescription = New System.Windows.Forms.Label
        Me.EnDescription = New System.Windows.Forms.TextBox
        Me.GType = New System.Windows.Forms.GroupBox
        Me.RBRange = New System.Windows.Forms.RadioButton
        Me.RBLine = New System.Windows.Forms.RadioButton
        Me.LTop = New System.Windows.Forms.Label
        Me.EnTopValue = New System.Windows.Forms.TextBox
        Me.LBottom = New System.Windows.Forms.Label
        Me.EnBottomValue = New System.Windows.Forms.TextBox
        Me.CmColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.LRange = New System.Windows.Forms.Label
        Me.GCriteria = New System.Windows.Forms.GroupBox
        Me.EnEnd = New System.Windows.Forms.NumericUpDown
        Me.EnStart = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBAll = New System.Windows.Forms.RadioButton
        Me.RBFemale = New System.Windows.Forms.RadioButton
        Me.RBMale = New System.Windows.Forms.RadioButton
        Me.GType.SuspendLayout()
        CType(Me.CmColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCriteria.SuspendLayout()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = Global.Fitness3.My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(66, 314)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 5
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(154, 314)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 6
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(242, 314)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 7
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'LDescription
        '
        Me.LDescription.BackColor = System.Drawing.Color.Transparent
        Me.LDescription.Location = New System.Drawing.Point(12, 211)
        Me.LDescription.Name = "LDescription"
        Me.LDescription.Size = New System.Drawing.Size(78, 15)
        Me.LDescription.TabIndex = 30
        Me.LDescription.Text = "Description:"
        Me.LDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnDescription
        '
        Me.EnDescription.AcceptsReturn = True
        Me.EnDescription.BackColor = System.Drawing.SystemColors.Window
        Me.EnDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDescription.Location = New System.Drawing.Point(96, 208)
        Me.EnDescription.MaxLength = 0
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDescription.Size = New System.Drawing.Size(272, 20)
        Me.EnDescription.TabIndex = 1
        Me.EnDescription.Tag = ""
        '
        'GType
        '
        Me.GType.BackColor = System.Drawing.Color.Transparent
        Me.GType.Controls.Add(Me.RBRange)
        Me.GType.Controls.Add(Me.RBLine)
        Me.GType.Location = New System.Drawing.Point(96, 149)
        Me.GType.Name = "GType"
        Me.GType.Size = New System.Drawing.Size(159, 48)
        Me.GType.TabIndex = 0
        Me.GType.TabStop = False
        Me.GType.Text = "Annotation Type:"
        '
        'RBRange
        '
        Me.RBRange.AutoSize = True
        Me.RBRange.Location = New System.Drawing.Point(79, 19)
        Me.RBRange.Name = "RBRange"
        Me.RBRange.Size = New System.Drawing.Size(57, 17)
        Me.RBRange.TabIndex = 1
        Me.RBRange.TabStop = True
        Me.RBRange.Text = "Range"
        Me.RBRange.UseVisualStyleBackColor = True
        '
        'RBLine
        '
        Me.RBLine.AutoSize = True
        Me.RBLine.Location = New System.Drawing.Point(15, 19)
        Me.RBLine.Name = "RBLine"
        Me.RBLine.Size = New System.Drawing.Size(45, 17)
        Me.RBLine.TabIndex = 0
        Me.RBLine.TabStop = True
        Me.RBLine.Text = "Line"
        Me.RBLine.UseVisualStyleBackColor = True
        '
        'LTop
        '
        Me.LTop.BackColor = System.Drawing.Color.Transparent
        Me.LTop.Location = New System.Drawing.Point(12, 237)
        Me.LTop.Name = "LTop"
        Me.LTop.Size = New System.Drawing.Size(78, 15)
        Me.LTop.TabIndex = 33
        Me.LTop.Text = "Top Value:"
        Me.LTop.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnTopValue
        '
        Me.EnTopValue.AcceptsReturn = True
        Me.EnTopValue.BackColor = System.Drawing.SystemColors.Window
        Me.EnTopValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnTopValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnTopValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnTopValue.Location = New System.Drawing.Point(96, 234)
        Me.EnTopValue.MaxLength = 0
        Me.EnTopValue.Name = "EnTopValue"
        Me.EnTopValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnTopValue.Size = New System.Drawing.Size(111, 20)
        Me.EnTopValue.TabIndex = 2
        Me.EnTopValue.Tag = ""
        '
        'LBottom
        '
        Me.LBottom.BackColor = System.Drawing.Color.Transparent
        Me.LBottom.Location = New System.Drawing.Point(12, 263)
        Me.LBottom.Name = "LBottom"
        Me.LBottom.Size = New System.Drawing.Size(78, 15)
        Me.LBottom.TabIndex = 35
        Me.LBottom.Text = "Bottom Value:"
        Me.LBottom.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnBottomValue
        '
        Me.EnBottomValue.AcceptsReturn = True
        Me.EnBottomValue.BackColor = System.Drawing.SystemColors.Window
        Me.EnBottomValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnBottomValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnBottomValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnBottomValue.Location = New System.Drawing.Point(96, 260)
        Me.EnBottomValue.MaxLength = 0
        Me.EnBottomValue.Name = "EnBottomValue"
        Me.EnBottomValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnBottomValue.Size = New System.Drawing.Size(111, 20)
        Me.EnBottomValue.TabIndex = 3
        Me.EnBottomValue.Tag = ""
        '
        'CmColor
        '
        Me.CmColor.Location = New System.Drawing.Point(96, 287)
        Me.CmColor.Name = "CmColor"
        Me.CmColor.Size = New System.Drawing.Size(178, 21)
        Me.CmColor.TabIndex = 4
        Me.CmColor.Text = "Control"
        '
        'LRange
        '
        Me.LRange.BackColor = System.Drawing.Color.Transparent
        Me.LRange.Location = New System.Drawing.Point(14, 291)
        Me.LRange.Name = "LRange"
        Me.LRange.Size = New System.Drawing.Size(78, 15)
        Me.LRange.TabIndex = 37
        Me.LRange.Text = "Range Color:"
        Me.LRange.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GCriteria
        '
        Me.GCriteria.BackColor = System.Drawing.Color.Transparent
        Me.GCriteria.Controls.Add(Me.EnEnd)
        Me.GCriteria.Controls.Add(Me.EnStart)
        Me.GCriteria.Controls.Add(Me.Label2)
        Me.GCriteria.Controls.Add(Me.Label1)
        Me.GCriteria.Controls.Add(Me.GroupBox2)
        Me.GCriteria.Location = New System.Drawing.Point(75, 5)
        Me.GCriteria.Name = "GCriteria"
        Me.GCriteria.Size = New System.Drawing.Size(221, 135)
        Me.GCriteria.TabIndex = 38
        Me.GCriteria.TabStop = False
        Me.GCriteria.Text = "This Annotation applies to Clients with:"
        '
        'EnEnd
        '
        Me.EnEnd.Location = New System.Drawing.Point(99, 100)
        Me.EnEnd.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Size = New System.Drawing.Size(57, 20)
        Me.EnEnd.TabIndex = 39
        Me.EnEnd.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'EnStart
        '
        Me.EnStart.Location = New System.Drawing.Point(99, 74)
        Me.EnStart.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Size = New System.Drawing.Size(57, 20)
        Me.EnStart.TabIndex = 38
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(15, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "End Age:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(15, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Start Age:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.RBAll)
        Me.GroupBox2.Controls.Add(Me.RBFemale)
        Me.GroupBox2.Controls.Add(Me.RBMale)
        Me.GroupBox2.Location = New System.Drawing.Point(21, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Gender:"
        '
        'RBAll
        '
        Me.RBAll.AutoSize = True
        Me.RBAll.Checked = True
        Me.RBAll.Location = New System.Drawing.Point(133, 19)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.Size = New System.Drawing.Size(36, 17)
        Me.RBAll.TabIndex = 2
        Me.RBAll.TabStop = True
        Me.RBAll.Text = "All"
        Me.RBAll.UseVisualStyleBackColor = True
        '
        'RBFemale
        '
        Me.RBFemale.AutoSize = True
        Me.RBFemale.Location = New System.Drawing.Point(68, 19)
        Me.RBFemale.Name = "RBFemale"
        Me.RBFemale.Size = New System.Drawing.Size(59, 17)
        Me.RBFemale.TabIndex = 1
        Me.RBFemale.Text = "Female"
        Me.RBFemale.UseVisualStyleBackColor = True
        '
        'RBMale
        '
        Me.RBMale.AutoSize = True
        Me.RBMale.Location = New System.Drawing.Point(15, 19)
        Me.RBMale.Name = "RBMale"
        Me.RBMale.Size = New System.Drawing.Size(48, 17)
        Me.RBMale.TabIndex = 0
        Me.RBMale.Text = "Male"
        Me.RBMale.UseVisualStyleBackColor = True
        '
        'FmAddAnn
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(370, 363)
        Me.Controls.Add(Me.GCriteria)
        Me.Controls.Add(Me.LRange)
        Me.Controls.Add(Me.CmColor)
        Me.Controls.Add(Me.LBottom)
        Me.Controls.Add(Me.EnBottomValue)
        Me.Controls.Add(Me.LTop)
        Me.Controls.Add(Me.EnTopValue)
        Me.Controls.Add(Me.GType)
        Me.Controls.Add(Me.LDescription)
        Me.Controls.Add(Me.EnDescription)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddAnn"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Annotation"
        Me.GType.ResumeLayout(False)
        Me.GType.PerformLayout()
        CType(Me.CmColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCriteria.ResumeLayout(False)
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents LDescription As System.Windows.Forms.Label
    Friend WithEvents EnDescription As System.Windows.Forms.TextBox
    Friend WithEvents GType As System.Windows.Forms.GroupBox
    Friend WithEvents RBRange As System.Windows.Forms.RadioButton
    Friend WithEvents RBLine As System.Windows.Forms.RadioButton
    Friend WithEvents LTop As System.Windows.Forms.Label
    Friend WithEvents EnTopValue As System.Windows.Forms.TextBox
    Friend WithEvents LBottom As System.Windows.Forms.Label
    Friend WithEvents EnBottomValue As System.Windows.Forms.TextBox
    Friend WithEvents CmColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents LRange As System.Windows.Forms.Label
    Friend WithEvents GCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RBFemale As System.Windows.Forms.RadioButton
    Friend WithEvents RBMale As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents EnEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnStart As System.Windows.Forms.NumericUpDown
End Class
