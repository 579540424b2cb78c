<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddPrice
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
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.LNumber = New System.Windows.Forms.Label
        Me.EnNumber = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnPrice = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        CType(Me.EnPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = Global.manage.My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(198, 84)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 4
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = Global.manage.My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(113, 84)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = Global.manage.My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(28, 84)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 2
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'LNumber
        '
        Me.LNumber.Location = New System.Drawing.Point(17, 17)
        Me.LNumber.Name = "LNumber"
        Me.LNumber.Size = New System.Drawing.Size(145, 13)
        Me.LNumber.TabIndex = 28
        Me.LNumber.Text = "Number of Sessions/Classes:"
        Me.LNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnNumber
        '
        Me.EnNumber.Location = New System.Drawing.Point(168, 14)
        Me.EnNumber.Name = "EnNumber"
        Me.EnNumber.Size = New System.Drawing.Size(96, 20)
        Me.EnNumber.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(128, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Price:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnPrice
        '
        Me.EnPrice.Location = New System.Drawing.Point(168, 49)
        Me.EnPrice.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.EnPrice.MaskInput = "{LOC}$ n,nnn,nnn.nn"
        Me.EnPrice.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.EnPrice.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.EnPrice.Name = "EnPrice"
        Me.EnPrice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EnPrice.Size = New System.Drawing.Size(96, 21)
        Me.EnPrice.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.EnPrice.TabIndex = 1
        '
        'FmAddPrice
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.manage.My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(292, 130)
        Me.Controls.Add(Me.EnPrice)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EnNumber)
        Me.Controls.Add(Me.LNumber)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddPrice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Product Price"
        CType(Me.EnPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents LNumber As System.Windows.Forms.Label
    Friend WithEvents EnNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnPrice As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
End Class
