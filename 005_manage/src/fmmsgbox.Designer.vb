<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMsgBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PB1 As System.Windows.Forms.Button
    Friend WithEvents PB2 As System.Windows.Forms.Button
    Friend WithEvents PB3 As System.Windows.Forms.Button
    Friend WithEvents LMsg As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LMsg = New System.Windows.Forms.Label
        Me.PB1 = New System.Windows.Forms.Button
        Me.PB2 = New System.Windows.Forms.Button
        Me.PB3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LMsg
        '
        Me.LMsg.BackColor = System.Drawing.Color.Transparent
        Me.LMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMsg.Location = New System.Drawing.Point(8, 8)
        Me.LMsg.Name = "LMsg"
        Me.LMsg.Size = New System.Drawing.Size(414, 44)
        Me.LMsg.TabIndex = 0
        Me.LMsg.Text = "LMsg"
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PB1.Location = New System.Drawing.Point(50, 62)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(92, 36)
        Me.PB1.TabIndex = 0
        Me.PB1.Text = "Button1"
        Me.PB1.UseVisualStyleBackColor = False
        '
        'PB2
        '
        Me.PB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PB2.Location = New System.Drawing.Point(168, 62)
        Me.PB2.Name = "PB2"
        Me.PB2.Size = New System.Drawing.Size(92, 36)
        Me.PB2.TabIndex = 1
        Me.PB2.Text = "Button2"
        Me.PB2.UseVisualStyleBackColor = False
        '
        'PB3
        '
        Me.PB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PB3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PB3.Location = New System.Drawing.Point(286, 62)
        Me.PB3.Name = "PB3"
        Me.PB3.Size = New System.Drawing.Size(92, 36)
        Me.PB3.TabIndex = 2
        Me.PB3.Text = "Button3"
        Me.PB3.UseVisualStyleBackColor = False
        '
        'FmMsgBox
        '
        Me.AcceptButton = Me.PB1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PB3
        Me.ClientSize = New System.Drawing.Size(428, 108)
        Me.Controls.Add(Me.PB3)
        Me.Controls.Add(Me.PB2)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.LMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMsgBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FmMsgBox"
        Me.ResumeLayout(False)

    End Sub

End Class
