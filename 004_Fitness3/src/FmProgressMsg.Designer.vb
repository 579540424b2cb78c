' 004's designer part of FmProgressMsg; the code part is 005's FmProgressMsg.vb, linked into the
' project (005's designer part uses 005's own resources).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmProgressMsg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents LMsg As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LMsg = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LMsg
        '
        Me.LMsg.BackColor = System.Drawing.Color.Transparent
        Me.LMsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMsg.Location = New System.Drawing.Point(4, 6)
        Me.LMsg.Name = "LMsg"
        Me.LMsg.Size = New System.Drawing.Size(286, 76)
        Me.LMsg.TabIndex = 0
        Me.LMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FmProgressMsg
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 88)
        Me.ControlBox = False
        Me.Controls.Add(Me.LMsg)
        Me.Name = "FmProgressMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
