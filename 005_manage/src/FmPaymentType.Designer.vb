<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPaymentType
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
        Me.components = New System.ComponentModel.Container()
        Dim UltraCalendarDateButton10 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GCreditCard = New System.Windows.Forms.GroupBox()
        Me.RBOther = New System.Windows.Forms.RadioButton()
        Me.RBDiscover = New System.Windows.Forms.RadioButton()
        Me.RBVisa = New System.Windows.Forms.RadioButton()
        Me.RBMasterCard = New System.Windows.Forms.RadioButton()
        Me.RBAmex = New System.Windows.Forms.RadioButton()
        Me.GCheck = New System.Windows.Forms.GroupBox()
        Me.EnCheckNumber = New System.Windows.Forms.TextBox()
        Me.LCheckNumber = New System.Windows.Forms.Label()
        Me.RBCreditCard = New System.Windows.Forms.RadioButton()
        Me.RBCheck = New System.Windows.Forms.RadioButton()
        Me.RBCash = New System.Windows.Forms.RadioButton()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EnAmount = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor()
        Me.CmDate = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.LClient = New System.Windows.Forms.Label()
        Me.CmClient = New System.Windows.Forms.ComboBox()
        Me.LSelectClient = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GCreditCard.SuspendLayout()
        Me.GCheck.SuspendLayout()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GCreditCard)
        Me.GroupBox2.Controls.Add(Me.GCheck)
        Me.GroupBox2.Controls.Add(Me.RBCreditCard)
        Me.GroupBox2.Controls.Add(Me.RBCheck)
        Me.GroupBox2.Controls.Add(Me.RBCash)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 82)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(339, 91)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Paid via:"
        '
        'GCreditCard
        '
        Me.GCreditCard.Controls.Add(Me.RBOther)
        Me.GCreditCard.Controls.Add(Me.RBDiscover)
        Me.GCreditCard.Controls.Add(Me.RBVisa)
        Me.GCreditCard.Controls.Add(Me.RBMasterCard)
        Me.GCreditCard.Controls.Add(Me.RBAmex)
        Me.GCreditCard.Location = New System.Drawing.Point(7, 43)
        Me.GCreditCard.Name = "GCreditCard"
        Me.GCreditCard.Size = New System.Drawing.Size(325, 42)
        Me.GCreditCard.TabIndex = 3
        Me.GCreditCard.TabStop = False
        Me.GCreditCard.Text = "Credit Card Type:"
        Me.GCreditCard.Visible = False
        '
        'RBOther
        '
        Me.RBOther.AutoSize = True
        Me.RBOther.Location = New System.Drawing.Point(267, 15)
        Me.RBOther.Name = "RBOther"
        Me.RBOther.Size = New System.Drawing.Size(51, 17)
        Me.RBOther.TabIndex = 4
        Me.RBOther.Text = "Other"
        Me.RBOther.UseVisualStyleBackColor = True
        '
        'RBDiscover
        '
        Me.RBDiscover.AutoSize = True
        Me.RBDiscover.Location = New System.Drawing.Point(194, 15)
        Me.RBDiscover.Name = "RBDiscover"
        Me.RBDiscover.Size = New System.Drawing.Size(67, 17)
        Me.RBDiscover.TabIndex = 3
        Me.RBDiscover.Text = "Discover"
        Me.RBDiscover.UseVisualStyleBackColor = True
        '
        'RBVisa
        '
        Me.RBVisa.AutoSize = True
        Me.RBVisa.Location = New System.Drawing.Point(143, 15)
        Me.RBVisa.Name = "RBVisa"
        Me.RBVisa.Size = New System.Drawing.Size(45, 17)
        Me.RBVisa.TabIndex = 2
        Me.RBVisa.Text = "Visa"
        Me.RBVisa.UseVisualStyleBackColor = True
        '
        'RBMasterCard
        '
        Me.RBMasterCard.AutoSize = True
        Me.RBMasterCard.Location = New System.Drawing.Point(60, 15)
        Me.RBMasterCard.Name = "RBMasterCard"
        Me.RBMasterCard.Size = New System.Drawing.Size(79, 17)
        Me.RBMasterCard.TabIndex = 1
        Me.RBMasterCard.Text = "MasterCard"
        Me.RBMasterCard.UseVisualStyleBackColor = True
        '
        'RBAmex
        '
        Me.RBAmex.AutoSize = True
        Me.RBAmex.Checked = True
        Me.RBAmex.Location = New System.Drawing.Point(5, 15)
        Me.RBAmex.Name = "RBAmex"
        Me.RBAmex.Size = New System.Drawing.Size(55, 17)
        Me.RBAmex.TabIndex = 0
        Me.RBAmex.TabStop = True
        Me.RBAmex.Text = "AMEX"
        Me.RBAmex.UseVisualStyleBackColor = True
        '
        'GCheck
        '
        Me.GCheck.Controls.Add(Me.EnCheckNumber)
        Me.GCheck.Controls.Add(Me.LCheckNumber)
        Me.GCheck.Location = New System.Drawing.Point(7, 43)
        Me.GCheck.Name = "GCheck"
        Me.GCheck.Size = New System.Drawing.Size(181, 42)
        Me.GCheck.TabIndex = 10
        Me.GCheck.TabStop = False
        Me.GCheck.Text = "Check Information:"
        Me.GCheck.Visible = False
        '
        'EnCheckNumber
        '
        Me.EnCheckNumber.Location = New System.Drawing.Point(95, 16)
        Me.EnCheckNumber.Name = "EnCheckNumber"
        Me.EnCheckNumber.Size = New System.Drawing.Size(75, 20)
        Me.EnCheckNumber.TabIndex = 2
        '
        'LCheckNumber
        '
        Me.LCheckNumber.AutoSize = True
        Me.LCheckNumber.Location = New System.Drawing.Point(8, 20)
        Me.LCheckNumber.Name = "LCheckNumber"
        Me.LCheckNumber.Size = New System.Drawing.Size(81, 13)
        Me.LCheckNumber.TabIndex = 9
        Me.LCheckNumber.Text = "Check Number:"
        Me.LCheckNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RBCreditCard
        '
        Me.RBCreditCard.AutoSize = True
        Me.RBCreditCard.Location = New System.Drawing.Point(133, 19)
        Me.RBCreditCard.Name = "RBCreditCard"
        Me.RBCreditCard.Size = New System.Drawing.Size(77, 17)
        Me.RBCreditCard.TabIndex = 2
        Me.RBCreditCard.Text = "Credit Card"
        Me.RBCreditCard.UseVisualStyleBackColor = True
        '
        'RBCheck
        '
        Me.RBCheck.AutoSize = True
        Me.RBCheck.Location = New System.Drawing.Point(71, 19)
        Me.RBCheck.Name = "RBCheck"
        Me.RBCheck.Size = New System.Drawing.Size(56, 17)
        Me.RBCheck.TabIndex = 1
        Me.RBCheck.Text = "Check"
        Me.RBCheck.UseVisualStyleBackColor = True
        '
        'RBCash
        '
        Me.RBCash.AutoSize = True
        Me.RBCash.Checked = True
        Me.RBCash.Location = New System.Drawing.Point(16, 19)
        Me.RBCash.Name = "RBCash"
        Me.RBCash.Size = New System.Drawing.Size(49, 17)
        Me.RBCash.TabIndex = 0
        Me.RBCash.TabStop = True
        Me.RBCash.Text = "Cash"
        Me.RBCash.UseVisualStyleBackColor = True
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(236, 184)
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
        Me.PBCancel.Location = New System.Drawing.Point(151, 184)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 5
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(66, 184)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 4
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(94, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Payment Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(125, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "Amount:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAmount
        '
        Me.EnAmount.Location = New System.Drawing.Point(177, 60)
        Me.EnAmount.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
        Me.EnAmount.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.EnAmount.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EnAmount.Size = New System.Drawing.Size(94, 21)
        Me.EnAmount.TabIndex = 2
        '
        'CmDate
        '
        Me.CmDate.AllowNull = False
        Me.CmDate.AutoSelect = False
        Me.CmDate.AutoSelectionUpdate = True
        Me.CmDate.BackColor = System.Drawing.SystemColors.Window
        Me.CmDate.DateButtons.Add(UltraCalendarDateButton10)
        Me.CmDate.Format = "M/d/yyyy"
        Me.CmDate.Location = New System.Drawing.Point(177, 33)
        Me.CmDate.Name = "CmDate"
        Me.CmDate.NonAutoSizeHeight = 21
        Me.CmDate.Size = New System.Drawing.Size(94, 21)
        Me.CmDate.TabIndex = 1
        Me.CmDate.Value = New Date(2007, 2, 20, 0, 0, 0, 0)
        '
        'LClient
        '
        Me.LClient.Location = New System.Drawing.Point(7, 9)
        Me.LClient.Name = "LClient"
        Me.LClient.Size = New System.Drawing.Size(243, 13)
        Me.LClient.TabIndex = 132
        Me.LClient.Text = "Payment from Pat Example"
        '
        'CmClient
        '
        Me.CmClient.FormattingEnabled = True
        Me.CmClient.Location = New System.Drawing.Point(87, 6)
        Me.CmClient.Name = "CmClient"
        Me.CmClient.Size = New System.Drawing.Size(239, 21)
        Me.CmClient.TabIndex = 0
        '
        'LSelectClient
        '
        Me.LSelectClient.AutoSize = True
        Me.LSelectClient.Location = New System.Drawing.Point(12, 9)
        Me.LSelectClient.Name = "LSelectClient"
        Me.LSelectClient.Size = New System.Drawing.Size(69, 13)
        Me.LSelectClient.TabIndex = 134
        Me.LSelectClient.Text = "Select Client:"
        Me.LSelectClient.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmPaymentType
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(365, 240)
        Me.Controls.Add(Me.LSelectClient)
        Me.Controls.Add(Me.CmClient)
        Me.Controls.Add(Me.LClient)
        Me.Controls.Add(Me.EnAmount)
        Me.Controls.Add(Me.CmDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmPaymentType"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Payment Information"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GCreditCard.ResumeLayout(False)
        Me.GCreditCard.PerformLayout()
        Me.GCheck.ResumeLayout(False)
        Me.GCheck.PerformLayout()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GCreditCard As System.Windows.Forms.GroupBox
    Friend WithEvents RBOther As System.Windows.Forms.RadioButton
    Friend WithEvents RBDiscover As System.Windows.Forms.RadioButton
    Friend WithEvents RBVisa As System.Windows.Forms.RadioButton
    Friend WithEvents RBMasterCard As System.Windows.Forms.RadioButton
    Friend WithEvents RBAmex As System.Windows.Forms.RadioButton
    Friend WithEvents GCheck As System.Windows.Forms.GroupBox
    Friend WithEvents EnCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents LCheckNumber As System.Windows.Forms.Label
    Friend WithEvents RBCreditCard As System.Windows.Forms.RadioButton
    Friend WithEvents RBCheck As System.Windows.Forms.RadioButton
    Friend WithEvents RBCash As System.Windows.Forms.RadioButton
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnAmount As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CmDate As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LClient As System.Windows.Forms.Label
    Friend WithEvents CmClient As System.Windows.Forms.ComboBox
    Friend WithEvents LSelectClient As System.Windows.Forms.Label
End Class
