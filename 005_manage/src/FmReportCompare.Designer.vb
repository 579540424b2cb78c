<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmReportCompare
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
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.GRange = New System.Windows.Forms.GroupBox
        Me.RBMonth = New System.Windows.Forms.RadioButton
        Me.RBQuarter = New System.Windows.Forms.RadioButton
        Me.RBYear = New System.Windows.Forms.RadioButton
        Me.RBCustom = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmStart1 = New System.Windows.Forms.DateTimePicker
        Me.CmStart2 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmEnd1 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmEnd2 = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.GRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = Global.manage.My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(261, 184)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 5
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = Global.manage.My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(176, 184)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 4
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'GRange
        '
        Me.GRange.Controls.Add(Me.CmEnd2)
        Me.GRange.Controls.Add(Me.Label4)
        Me.GRange.Controls.Add(Me.CmEnd1)
        Me.GRange.Controls.Add(Me.Label3)
        Me.GRange.Controls.Add(Me.CmStart2)
        Me.GRange.Controls.Add(Me.Label2)
        Me.GRange.Controls.Add(Me.CmStart1)
        Me.GRange.Controls.Add(Me.Label1)
        Me.GRange.Controls.Add(Me.RBCustom)
        Me.GRange.Controls.Add(Me.RBYear)
        Me.GRange.Controls.Add(Me.RBQuarter)
        Me.GRange.Controls.Add(Me.RBMonth)
        Me.GRange.Location = New System.Drawing.Point(8, 12)
        Me.GRange.Name = "GRange"
        Me.GRange.Size = New System.Drawing.Size(488, 161)
        Me.GRange.TabIndex = 6
        Me.GRange.TabStop = False
        Me.GRange.Text = "Select Time Frame:"
        '
        'RBMonth
        '
        Me.RBMonth.AutoSize = True
        Me.RBMonth.Checked = True
        Me.RBMonth.Location = New System.Drawing.Point(14, 21)
        Me.RBMonth.Name = "RBMonth"
        Me.RBMonth.Size = New System.Drawing.Size(181, 17)
        Me.RBMonth.TabIndex = 0
        Me.RBMonth.TabStop = True
        Me.RBMonth.Text = "Compare this month to last month"
        Me.RBMonth.UseVisualStyleBackColor = True
        '
        'RBQuarter
        '
        Me.RBQuarter.AutoSize = True
        Me.RBQuarter.Location = New System.Drawing.Point(14, 44)
        Me.RBQuarter.Name = "RBQuarter"
        Me.RBQuarter.Size = New System.Drawing.Size(189, 17)
        Me.RBQuarter.TabIndex = 1
        Me.RBQuarter.Text = "Compare this quarter to last quarter"
        Me.RBQuarter.UseVisualStyleBackColor = True
        '
        'RBYear
        '
        Me.RBYear.AutoSize = True
        Me.RBYear.Location = New System.Drawing.Point(14, 67)
        Me.RBYear.Name = "RBYear"
        Me.RBYear.Size = New System.Drawing.Size(163, 17)
        Me.RBYear.TabIndex = 2
        Me.RBYear.Text = "Compare this year to last year"
        Me.RBYear.UseVisualStyleBackColor = True
        '
        'RBCustom
        '
        Me.RBCustom.AutoSize = True
        Me.RBCustom.Location = New System.Drawing.Point(14, 90)
        Me.RBCustom.Name = "RBCustom"
        Me.RBCustom.Size = New System.Drawing.Size(60, 17)
        Me.RBCustom.TabIndex = 3
        Me.RBCustom.Text = "Custom"
        Me.RBCustom.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(21, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Start First Range Date:"
        '
        'CmStart1
        '
        Me.CmStart1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmStart1.Enabled = False
        Me.CmStart1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmStart1.Location = New System.Drawing.Point(137, 109)
        Me.CmStart1.Name = "CmStart1"
        Me.CmStart1.Size = New System.Drawing.Size(100, 20)
        Me.CmStart1.TabIndex = 8
        '
        'CmStart2
        '
        Me.CmStart2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmStart2.Enabled = False
        Me.CmStart2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmStart2.Location = New System.Drawing.Point(137, 135)
        Me.CmStart2.Name = "CmStart2"
        Me.CmStart2.Size = New System.Drawing.Size(100, 20)
        Me.CmStart2.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Location = New System.Drawing.Point(4, 139)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Start Second Range Date:"
        '
        'CmEnd1
        '
        Me.CmEnd1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmEnd1.Enabled = False
        Me.CmEnd1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmEnd1.Location = New System.Drawing.Point(373, 109)
        Me.CmEnd1.Name = "CmEnd1"
        Me.CmEnd1.Size = New System.Drawing.Size(100, 20)
        Me.CmEnd1.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(261, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "End First Range Date:"
        '
        'CmEnd2
        '
        Me.CmEnd2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CmEnd2.Enabled = False
        Me.CmEnd2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.CmEnd2.Location = New System.Drawing.Point(373, 135)
        Me.CmEnd2.Name = "CmEnd2"
        Me.CmEnd2.Size = New System.Drawing.Size(100, 20)
        Me.CmEnd2.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Location = New System.Drawing.Point(243, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "End Second Range Date:"
        '
        'FmReportCompare
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.manage.My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(503, 231)
        Me.Controls.Add(Me.GRange)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmReportCompare"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Comparison Time Frame"
        Me.GRange.ResumeLayout(False)
        Me.GRange.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents GRange As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RBCustom As System.Windows.Forms.RadioButton
    Friend WithEvents RBYear As System.Windows.Forms.RadioButton
    Friend WithEvents RBQuarter As System.Windows.Forms.RadioButton
    Friend WithEvents RBMonth As System.Windows.Forms.RadioButton
    Friend WithEvents CmEnd2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmEnd1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmStart2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmStart1 As System.Windows.Forms.DateTimePicker
End Class
