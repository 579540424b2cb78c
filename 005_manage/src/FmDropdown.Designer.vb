<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmDropdown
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
        Me.LText = New System.Windows.Forms.Label
        Me.CmDropDown = New System.Windows.Forms.ComboBox
        Me.LCaption = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(241, 85)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 6
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(156, 85)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 5
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'LText
        '
        Me.LText.AutoSize = True
        Me.LText.Location = New System.Drawing.Point(7, 7)
        Me.LText.Name = "LText"
        Me.LText.Size = New System.Drawing.Size(39, 13)
        Me.LText.TabIndex = 7
        Me.LText.Text = "Label1"
        '
        'CmDropDown
        '
        Me.CmDropDown.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmDropDown.FormattingEnabled = True
        Me.CmDropDown.Location = New System.Drawing.Point(180, 46)
        Me.CmDropDown.Name = "CmDropDown"
        Me.CmDropDown.Size = New System.Drawing.Size(276, 21)
        Me.CmDropDown.TabIndex = 8
        '
        'LCaption
        '
        Me.LCaption.Location = New System.Drawing.Point(7, 46)
        Me.LCaption.Name = "LCaption"
        Me.LCaption.Size = New System.Drawing.Size(167, 22)
        Me.LCaption.TabIndex = 9
        Me.LCaption.Text = "Label1"
        Me.LCaption.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmDropdown
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.ClientSize = New System.Drawing.Size(477, 136)
        Me.Controls.Add(Me.LCaption)
        Me.Controls.Add(Me.CmDropDown)
        Me.Controls.Add(Me.LText)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmDropdown"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Value"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents LText As System.Windows.Forms.Label
    Friend WithEvents CmDropDown As System.Windows.Forms.ComboBox
    Friend WithEvents LCaption As System.Windows.Forms.Label
End Class
