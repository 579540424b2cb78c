<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddResult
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
        Me.GCriteria = New System.Windows.Forms.GroupBox
        Me.EnEndResult = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.EnStartResult = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.EnEnd = New System.Windows.Forms.NumericUpDown
        Me.EnStart = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBAll = New System.Windows.Forms.RadioButton
        Me.RBFemale = New System.Windows.Forms.RadioButton
        Me.RBMale = New System.Windows.Forms.RadioButton
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.EnResult = New System.Windows.Forms.TextBox
        Me.GCriteria.SuspendLayout()
        CType(Me.EnEndResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStartResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GCriteria
        '
        Me.GCriteria.BackColor = System.Drawing.Color.Transparent
        Me.GCriteria.Controls.Add(Me.EnEndResult)
        Me.GCriteria.Controls.Add(Me.Label4)
        Me.GCriteria.Controls.Add(Me.EnStartResult)
        Me.GCriteria.Controls.Add(Me.Label3)
        Me.GCriteria.Controls.Add(Me.EnEnd)
        Me.GCriteria.Controls.Add(Me.EnStart)
        Me.GCriteria.Controls.Add(Me.Label2)
        Me.GCriteria.Controls.Add(Me.Label1)
        Me.GCriteria.Controls.Add(Me.GroupBox2)
        Me.GCriteria.Location = New System.Drawing.Point(195, 11)
        Me.GCriteria.Name = "GCriteria"
        Me.GCriteria.Size = New System.Drawing.Size(259, 163)
        Me.GCriteria.TabIndex = 0
        Me.GCriteria.TabStop = False
        Me.GCriteria.Text = "This Result applies to Clients with:"
        '
        'EnEndResult
        '
        Me.EnEndResult.DecimalPlaces = 2
        Me.EnEndResult.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnEndResult.Location = New System.Drawing.Point(191, 130)
        Me.EnEndResult.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.EnEndResult.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.EnEndResult.Name = "EnEndResult"
        Me.EnEndResult.Size = New System.Drawing.Size(57, 20)
        Me.EnEndResult.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(159, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 15)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "and"
        '
        'EnStartResult
        '
        Me.EnStartResult.DecimalPlaces = 2
        Me.EnStartResult.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnStartResult.Location = New System.Drawing.Point(97, 130)
        Me.EnStartResult.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.EnStartResult.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.EnStartResult.Name = "EnStartResult"
        Me.EnStartResult.Size = New System.Drawing.Size(57, 20)
        Me.EnStartResult.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 15)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "A result between "
        '
        'EnEnd
        '
        Me.EnEnd.Location = New System.Drawing.Point(121, 100)
        Me.EnEnd.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Size = New System.Drawing.Size(57, 20)
        Me.EnEnd.TabIndex = 2
        Me.EnEnd.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'EnStart
        '
        Me.EnStart.Location = New System.Drawing.Point(121, 74)
        Me.EnStart.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Size = New System.Drawing.Size(57, 20)
        Me.EnStart.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(37, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "End Age:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(37, 76)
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
        Me.GroupBox2.Location = New System.Drawing.Point(43, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(179, 48)
        Me.GroupBox2.TabIndex = 0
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
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(203, 320)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 2
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(291, 320)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(379, 320)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 4
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 15)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Result Text:"
        '
        'EnResult
        '
        Me.EnResult.Location = New System.Drawing.Point(13, 197)
        Me.EnResult.Multiline = True
        Me.EnResult.Name = "EnResult"
        Me.EnResult.Size = New System.Drawing.Size(624, 117)
        Me.EnResult.TabIndex = 1
        '
        'FmAddResult
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(649, 367)
        Me.Controls.Add(Me.EnResult)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GCriteria)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddResult"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Custom Result"
        Me.GCriteria.ResumeLayout(False)
        CType(Me.EnEndResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStartResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents EnEndResult As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EnStartResult As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EnEnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents RBFemale As System.Windows.Forms.RadioButton
    Friend WithEvents RBMale As System.Windows.Forms.RadioButton
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EnResult As System.Windows.Forms.TextBox

End Class
