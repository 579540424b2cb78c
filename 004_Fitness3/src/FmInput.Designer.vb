<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents EnVal1 As System.Windows.Forms.TextBox
    Friend WithEvents EnVal2 As System.Windows.Forms.TextBox
    Friend WithEvents EnVal3 As System.Windows.Forms.TextBox
    Friend WithEvents LVal1 As System.Windows.Forms.Label
    Friend WithEvents LVal2 As System.Windows.Forms.Label
    Friend WithEvents LVal3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Modify it by using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.EnVal1 = New System.Windows.Forms.TextBox()
        Me.EnVal2 = New System.Windows.Forms.TextBox()
        Me.EnVal3 = New System.Windows.Forms.TextBox()
        Me.LVal1 = New System.Windows.Forms.Label()
        Me.LVal2 = New System.Windows.Forms.Label()
        Me.LVal3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.cancel_A
        Me.PBCancel.Location = New System.Drawing.Point(132, 102)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 4
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.Image = My.Resources.ok_A
        Me.PBOk.Location = New System.Drawing.Point(49, 102)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 3
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'EnVal1
        '
        Me.EnVal1.Location = New System.Drawing.Point(90, 11)
        Me.EnVal1.Name = "EnVal1"
        Me.EnVal1.Size = New System.Drawing.Size(152, 20)
        Me.EnVal1.TabIndex = 0
        '
        'EnVal2
        '
        Me.EnVal2.Location = New System.Drawing.Point(90, 39)
        Me.EnVal2.Name = "EnVal2"
        Me.EnVal2.Size = New System.Drawing.Size(152, 20)
        Me.EnVal2.TabIndex = 1
        '
        'EnVal3
        '
        Me.EnVal3.Location = New System.Drawing.Point(90, 67)
        Me.EnVal3.Name = "EnVal3"
        Me.EnVal3.Size = New System.Drawing.Size(152, 20)
        Me.EnVal3.TabIndex = 2
        '
        'LVal1
        '
        Me.LVal1.Location = New System.Drawing.Point(2, 11)
        Me.LVal1.Name = "LVal1"
        Me.LVal1.Size = New System.Drawing.Size(86, 18)
        Me.LVal1.TabIndex = 18
        '
        'LVal2
        '
        Me.LVal2.Location = New System.Drawing.Point(2, 39)
        Me.LVal2.Name = "LVal2"
        Me.LVal2.Size = New System.Drawing.Size(86, 18)
        Me.LVal2.TabIndex = 19
        '
        'LVal3
        '
        Me.LVal3.Location = New System.Drawing.Point(2, 67)
        Me.LVal3.Name = "LVal3"
        Me.LVal3.Size = New System.Drawing.Size(86, 18)
        Me.LVal3.TabIndex = 20
        '
        'FmInput
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(246, 148)
        Me.Controls.Add(Me.LVal3)
        Me.Controls.Add(Me.LVal2)
        Me.Controls.Add(Me.LVal1)
        Me.Controls.Add(Me.EnVal3)
        Me.Controls.Add(Me.EnVal2)
        Me.Controls.Add(Me.EnVal1)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
