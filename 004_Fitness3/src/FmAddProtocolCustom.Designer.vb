<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddProtocolCustom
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
        Me.LBottom = New System.Windows.Forms.Label
        Me.EnDescription = New System.Windows.Forms.TextBox
        Me.LTop = New System.Windows.Forms.Label
        Me.EnValue = New System.Windows.Forms.TextBox
        Me.LDescription = New System.Windows.Forms.Label
        Me.EnName = New System.Windows.Forms.TextBox
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LBottom
        '
        Me.LBottom.BackColor = System.Drawing.Color.Transparent
        Me.LBottom.Location = New System.Drawing.Point(-10, 57)
        Me.LBottom.Name = "LBottom"
        Me.LBottom.Size = New System.Drawing.Size(78, 15)
        Me.LBottom.TabIndex = 44
        Me.LBottom.Text = "Description:"
        Me.LBottom.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnDescription
        '
        Me.EnDescription.AcceptsReturn = True
        Me.EnDescription.BackColor = System.Drawing.SystemColors.Window
        Me.EnDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDescription.Location = New System.Drawing.Point(10, 75)
        Me.EnDescription.MaxLength = 0
        Me.EnDescription.Multiline = True
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDescription.Size = New System.Drawing.Size(464, 140)
        Me.EnDescription.TabIndex = 38
        Me.EnDescription.Tag = ""
        '
        'LTop
        '
        Me.LTop.BackColor = System.Drawing.Color.Transparent
        Me.LTop.Location = New System.Drawing.Point(7, 33)
        Me.LTop.Name = "LTop"
        Me.LTop.Size = New System.Drawing.Size(78, 15)
        Me.LTop.TabIndex = 43
        Me.LTop.Text = "Value:"
        Me.LTop.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnValue
        '
        Me.EnValue.AcceptsReturn = True
        Me.EnValue.BackColor = System.Drawing.SystemColors.Window
        Me.EnValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnValue.Location = New System.Drawing.Point(91, 30)
        Me.EnValue.MaxLength = 0
        Me.EnValue.Name = "EnValue"
        Me.EnValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnValue.Size = New System.Drawing.Size(111, 20)
        Me.EnValue.TabIndex = 37
        Me.EnValue.Tag = ""
        '
        'LDescription
        '
        Me.LDescription.BackColor = System.Drawing.Color.Transparent
        Me.LDescription.Location = New System.Drawing.Point(7, 9)
        Me.LDescription.Name = "LDescription"
        Me.LDescription.Size = New System.Drawing.Size(78, 15)
        Me.LDescription.TabIndex = 42
        Me.LDescription.Text = "Name:"
        Me.LDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnName
        '
        Me.EnName.AcceptsReturn = True
        Me.EnName.BackColor = System.Drawing.SystemColors.Window
        Me.EnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnName.Location = New System.Drawing.Point(91, 6)
        Me.EnName.MaxLength = 0
        Me.EnName.Name = "EnName"
        Me.EnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnName.Size = New System.Drawing.Size(272, 20)
        Me.EnName.TabIndex = 36
        Me.EnName.Tag = ""
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(122, 221)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 39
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
        Me.PBCancel.Location = New System.Drawing.Point(210, 221)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 40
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
        Me.PBHelp.Location = New System.Drawing.Point(298, 221)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 41
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'FmAddProtocolCustom
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(486, 262)
        Me.Controls.Add(Me.LBottom)
        Me.Controls.Add(Me.EnDescription)
        Me.Controls.Add(Me.LTop)
        Me.Controls.Add(Me.EnValue)
        Me.Controls.Add(Me.LDescription)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddProtocolCustom"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Custom Protocol Result"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBottom As System.Windows.Forms.Label
    Friend WithEvents EnDescription As System.Windows.Forms.TextBox
    Friend WithEvents LTop As System.Windows.Forms.Label
    Friend WithEvents EnValue As System.Windows.Forms.TextBox
    Friend WithEvents LDescription As System.Windows.Forms.Label
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
End Class
