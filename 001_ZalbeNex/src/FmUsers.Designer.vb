<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmUsers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmUsers))
        Me.LBUsers = New System.Windows.Forms.ListBox
        Me.LText = New System.Windows.Forms.Label
        Me.PBLicense = New System.Windows.Forms.Button
        Me.PBRemove = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LBUsers
        '
        Me.LBUsers.FormattingEnabled = True
        Me.LBUsers.Location = New System.Drawing.Point(27, 113)
        Me.LBUsers.Name = "LBUsers"
        Me.LBUsers.Size = New System.Drawing.Size(354, 160)
        Me.LBUsers.TabIndex = 0
        '
        'LText
        '
        Me.LText.Location = New System.Drawing.Point(14, 12)
        Me.LText.Name = "LText"
        Me.LText.Size = New System.Drawing.Size(380, 58)
        Me.LText.TabIndex = 1
        Me.LText.Text = resources.GetString("LText.Text")
        '
        'PBLicense
        '
        Me.PBLicense.Location = New System.Drawing.Point(123, 73)
        Me.PBLicense.Name = "PBLicense"
        Me.PBLicense.Size = New System.Drawing.Size(162, 34)
        Me.PBLicense.TabIndex = 2
        Me.PBLicense.Text = "Add User License"
        Me.PBLicense.UseVisualStyleBackColor = True
        '
        'PBRemove
        '
        Me.PBRemove.Location = New System.Drawing.Point(106, 280)
        Me.PBRemove.Name = "PBRemove"
        Me.PBRemove.Size = New System.Drawing.Size(196, 34)
        Me.PBRemove.TabIndex = 3
        Me.PBRemove.Text = "Remove User (No Data will be lost)"
        Me.PBRemove.UseVisualStyleBackColor = True
        '
        'FmUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 326)
        Me.ControlBox = False
        Me.Controls.Add(Me.PBRemove)
        Me.Controls.Add(Me.PBLicense)
        Me.Controls.Add(Me.LText)
        Me.Controls.Add(Me.LBUsers)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmUsers"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Too Many Users"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LBUsers As System.Windows.Forms.ListBox
    Friend WithEvents LText As System.Windows.Forms.Label
    Friend WithEvents PBLicense As System.Windows.Forms.Button
    Friend WithEvents PBRemove As System.Windows.Forms.Button
End Class
