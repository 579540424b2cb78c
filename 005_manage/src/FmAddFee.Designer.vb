<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddFee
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.CmClientFee = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.CmClientStartDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label109 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmClientEndDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnDescription = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.CmClientFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(295, 113)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 6
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(210, 113)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 5
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(125, 113)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 4
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'CmClientFee
        '
        Me.CmClientFee.Location = New System.Drawing.Point(137, 32)
        Me.CmClientFee.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.CmClientFee.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.CmClientFee.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.CmClientFee.Name = "CmClientFee"
        Me.CmClientFee.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.CmClientFee.Size = New System.Drawing.Size(94, 21)
        Me.CmClientFee.TabIndex = 1
        '
        'CmClientStartDate
        '
        Me.CmClientStartDate.AllowNull = False
        Me.CmClientStartDate.AutoSelect = False
        Me.CmClientStartDate.AutoSelectionUpdate = True
        Me.CmClientStartDate.BackColor = System.Drawing.SystemColors.Window
        Me.CmClientStartDate.DateButtons.Add(DateButton1)
        Me.CmClientStartDate.Format = ""
        Me.CmClientStartDate.Location = New System.Drawing.Point(137, 59)
        Me.CmClientStartDate.Name = "CmClientStartDate"
        Me.CmClientStartDate.NonAutoSizeHeight = 21
        Me.CmClientStartDate.Size = New System.Drawing.Size(94, 21)
        Me.CmClientStartDate.TabIndex = 2
        Me.CmClientStartDate.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(-4, 36)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(135, 14)
        Me.Label109.TabIndex = 22
        Me.Label109.Text = "Monthly Membership Fee:"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label115
        '
        Me.Label115.Location = New System.Drawing.Point(7, 62)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(124, 14)
        Me.Label115.TabIndex = 21
        Me.Label115.Text = "Membership Start Date:"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 14)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Membership End Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmClientEndDate
        '
        Me.CmClientEndDate.AllowNull = False
        Me.CmClientEndDate.AutoSelect = False
        Me.CmClientEndDate.AutoSelectionUpdate = True
        Me.CmClientEndDate.BackColor = System.Drawing.SystemColors.Window
        Me.CmClientEndDate.DateButtons.Add(DateButton4)
        Me.CmClientEndDate.Format = ""
        Me.CmClientEndDate.Location = New System.Drawing.Point(137, 86)
        Me.CmClientEndDate.Name = "CmClientEndDate"
        Me.CmClientEndDate.NonAutoSizeHeight = 21
        Me.CmClientEndDate.Size = New System.Drawing.Size(94, 21)
        Me.CmClientEndDate.TabIndex = 3
        Me.CmClientEndDate.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(-10, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 17)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Membership Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnDescription
        '
        Me.EnDescription.Location = New System.Drawing.Point(137, 6)
        Me.EnDescription.MaxLength = 255
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.Size = New System.Drawing.Size(335, 20)
        Me.EnDescription.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(237, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 32)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "The membership fee will be billed on the Start Date day every month until the end " & _
            "date."
        '
        'FmAddFee
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(484, 162)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.EnDescription)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmClientEndDate)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.CmClientFee)
        Me.Controls.Add(Me.CmClientStartDate)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddFee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Membership Fee"
        CType(Me.CmClientFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientStartDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmClientEndDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents CmClientFee As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CmClientStartDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmClientEndDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
