<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmWorkHours
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SpinEditorButton1 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Dim SpinEditorButton2 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.CmStartTime = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.CmEndTime = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CBSaturday = New System.Windows.Forms.CheckBox
        Me.CBFriday = New System.Windows.Forms.CheckBox
        Me.CBThursday = New System.Windows.Forms.CheckBox
        Me.CBWednesday = New System.Windows.Forms.CheckBox
        Me.CBTuesday = New System.Windows.Forms.CheckBox
        Me.CBMonday = New System.Windows.Forms.CheckBox
        Me.CBSunday = New System.Windows.Forms.CheckBox
        CType(Me.CmStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(199, 196)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 5
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(114, 196)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 4
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(29, 196)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 3
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'CmStartTime
        '
        Me.CmStartTime.ButtonsRight.Add(SpinEditorButton1)
        Me.CmStartTime.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.CmStartTime.Location = New System.Drawing.Point(110, 10)
        Me.CmStartTime.MaskInput = "{time}"
        Me.CmStartTime.Name = "CmStartTime"
        Me.CmStartTime.Nullable = False
        Me.CmStartTime.Size = New System.Drawing.Size(136, 21)
        Me.CmStartTime.SpinWrap = True
        Me.CmStartTime.TabIndex = 0
        '
        'CmEndTime
        '
        Me.CmEndTime.ButtonsRight.Add(SpinEditorButton2)
        Me.CmEndTime.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.CmEndTime.Location = New System.Drawing.Point(110, 37)
        Me.CmEndTime.MaskInput = "{time}"
        Me.CmEndTime.Name = "CmEndTime"
        Me.CmEndTime.Nullable = False
        Me.CmEndTime.Size = New System.Drawing.Size(136, 21)
        Me.CmEndTime.SpinWrap = True
        Me.CmEndTime.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Start Time:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(50, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "End Time:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CBSaturday)
        Me.GroupBox1.Controls.Add(Me.CBFriday)
        Me.GroupBox1.Controls.Add(Me.CBThursday)
        Me.GroupBox1.Controls.Add(Me.CBWednesday)
        Me.GroupBox1.Controls.Add(Me.CBTuesday)
        Me.GroupBox1.Controls.Add(Me.CBMonday)
        Me.GroupBox1.Controls.Add(Me.CBSunday)
        Me.GroupBox1.Location = New System.Drawing.Point(47, 75)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 115)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Days of Week:"
        '
        'CBSaturday
        '
        Me.CBSaturday.AutoSize = True
        Me.CBSaturday.Location = New System.Drawing.Point(113, 69)
        Me.CBSaturday.Name = "CBSaturday"
        Me.CBSaturday.Size = New System.Drawing.Size(68, 17)
        Me.CBSaturday.TabIndex = 6
        Me.CBSaturday.Text = "Saturday"
        Me.CBSaturday.UseVisualStyleBackColor = True
        '
        'CBFriday
        '
        Me.CBFriday.AutoSize = True
        Me.CBFriday.Location = New System.Drawing.Point(113, 46)
        Me.CBFriday.Name = "CBFriday"
        Me.CBFriday.Size = New System.Drawing.Size(54, 17)
        Me.CBFriday.TabIndex = 5
        Me.CBFriday.Text = "Friday"
        Me.CBFriday.UseVisualStyleBackColor = True
        '
        'CBThursday
        '
        Me.CBThursday.AutoSize = True
        Me.CBThursday.Location = New System.Drawing.Point(113, 23)
        Me.CBThursday.Name = "CBThursday"
        Me.CBThursday.Size = New System.Drawing.Size(70, 17)
        Me.CBThursday.TabIndex = 4
        Me.CBThursday.Text = "Thursday"
        Me.CBThursday.UseVisualStyleBackColor = True
        '
        'CBWednesday
        '
        Me.CBWednesday.AutoSize = True
        Me.CBWednesday.Location = New System.Drawing.Point(9, 92)
        Me.CBWednesday.Name = "CBWednesday"
        Me.CBWednesday.Size = New System.Drawing.Size(83, 17)
        Me.CBWednesday.TabIndex = 3
        Me.CBWednesday.Text = "Wednesday"
        Me.CBWednesday.UseVisualStyleBackColor = True
        '
        'CBTuesday
        '
        Me.CBTuesday.AutoSize = True
        Me.CBTuesday.Location = New System.Drawing.Point(9, 69)
        Me.CBTuesday.Name = "CBTuesday"
        Me.CBTuesday.Size = New System.Drawing.Size(67, 17)
        Me.CBTuesday.TabIndex = 2
        Me.CBTuesday.Text = "Tuesday"
        Me.CBTuesday.UseVisualStyleBackColor = True
        '
        'CBMonday
        '
        Me.CBMonday.AutoSize = True
        Me.CBMonday.Location = New System.Drawing.Point(9, 46)
        Me.CBMonday.Name = "CBMonday"
        Me.CBMonday.Size = New System.Drawing.Size(64, 17)
        Me.CBMonday.TabIndex = 1
        Me.CBMonday.Text = "Monday"
        Me.CBMonday.UseVisualStyleBackColor = True
        '
        'CBSunday
        '
        Me.CBSunday.AutoSize = True
        Me.CBSunday.Location = New System.Drawing.Point(9, 23)
        Me.CBSunday.Name = "CBSunday"
        Me.CBSunday.Size = New System.Drawing.Size(62, 17)
        Me.CBSunday.TabIndex = 0
        Me.CBSunday.Text = "Sunday"
        Me.CBSunday.UseVisualStyleBackColor = True
        '
        'FmWorkHours
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(292, 244)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmEndTime)
        Me.Controls.Add(Me.CmStartTime)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmWorkHours"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Staff Hours"
        CType(Me.CmStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents CmStartTime As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents CmEndTime As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CBSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents CBFriday As System.Windows.Forms.CheckBox
    Friend WithEvents CBThursday As System.Windows.Forms.CheckBox
    Friend WithEvents CBWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents CBTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents CBMonday As System.Windows.Forms.CheckBox
    Friend WithEvents CBSunday As System.Windows.Forms.CheckBox
End Class
