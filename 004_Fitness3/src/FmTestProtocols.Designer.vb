<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTestProtocols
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
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.PBDeleteTest = New System.Windows.Forms.Button
        Me.PBEditTest = New System.Windows.Forms.Button
        Me.PBAddTest = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.LBProtocols = New System.Windows.Forms.ListBox
        Me.PBUp = New System.Windows.Forms.Button
        Me.PBDown = New System.Windows.Forms.Button
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(53, 356)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 4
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
        Me.PBCancel.Location = New System.Drawing.Point(142, 356)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 5
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PBDeleteTest)
        Me.Frame2.Controls.Add(Me.PBEditTest)
        Me.Frame2.Controls.Add(Me.PBAddTest)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(61, 290)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(227, 60)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Test Protocols:"
        '
        'PBDeleteTest
        '
        Me.PBDeleteTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteTest.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDeleteTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteTest.Location = New System.Drawing.Point(152, 14)
        Me.PBDeleteTest.Name = "PBDeleteTest"
        Me.PBDeleteTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteTest.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteTest.TabIndex = 2
        Me.PBDeleteTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteTest.UseVisualStyleBackColor = False
        '
        'PBEditTest
        '
        Me.PBEditTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBEditTest.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEditTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEditTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEditTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEditTest.Location = New System.Drawing.Point(80, 14)
        Me.PBEditTest.Name = "PBEditTest"
        Me.PBEditTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEditTest.Size = New System.Drawing.Size(66, 38)
        Me.PBEditTest.TabIndex = 1
        Me.PBEditTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEditTest.UseVisualStyleBackColor = False
        '
        'PBAddTest
        '
        Me.PBAddTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBAddTest.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAddTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAddTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAddTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAddTest.Location = New System.Drawing.Point(7, 14)
        Me.PBAddTest.Name = "PBAddTest"
        Me.PBAddTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAddTest.Size = New System.Drawing.Size(66, 38)
        Me.PBAddTest.TabIndex = 0
        Me.PBAddTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAddTest.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(229, 356)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 6
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'LBProtocols
        '
        Me.LBProtocols.FormattingEnabled = True
        Me.LBProtocols.Location = New System.Drawing.Point(12, 12)
        Me.LBProtocols.Name = "LBProtocols"
        Me.LBProtocols.Size = New System.Drawing.Size(298, 264)
        Me.LBProtocols.TabIndex = 0
        '
        'PBUp
        '
        Me.PBUp.BackColor = System.Drawing.SystemColors.Control
        Me.PBUp.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUp.Location = New System.Drawing.Point(316, 39)
        Me.PBUp.Name = "PBUp"
        Me.PBUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUp.Size = New System.Drawing.Size(26, 27)
        Me.PBUp.TabIndex = 1
        Me.PBUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUp.UseVisualStyleBackColor = False
        '
        'PBDown
        '
        Me.PBDown.BackColor = System.Drawing.SystemColors.Control
        Me.PBDown.BackgroundImage = My.Resources.Resources.down_arrow
        Me.PBDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDown.Location = New System.Drawing.Point(316, 72)
        Me.PBDown.Name = "PBDown"
        Me.PBDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDown.Size = New System.Drawing.Size(26, 27)
        Me.PBDown.TabIndex = 2
        Me.PBDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDown.UseVisualStyleBackColor = False
        '
        'FmTestProtocols
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(348, 400)
        Me.Controls.Add(Me.PBUp)
        Me.Controls.Add(Me.PBDown)
        Me.Controls.Add(Me.LBProtocols)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmTestProtocols"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Test Protocols"
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents PBDeleteTest As System.Windows.Forms.Button
    Public WithEvents PBEditTest As System.Windows.Forms.Button
    Public WithEvents PBAddTest As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents LBProtocols As System.Windows.Forms.ListBox
    Public WithEvents PBUp As System.Windows.Forms.Button
    Public WithEvents PBDown As System.Windows.Forms.Button
End Class
