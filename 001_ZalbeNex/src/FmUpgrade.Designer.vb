<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmUpgrade
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents LText1 As System.Windows.Forms.Label
    Friend WithEvents LText2 As System.Windows.Forms.Label
    Friend WithEvents PBar As System.Windows.Forms.ProgressBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Timer1 = New System.Timers.Timer
        Me.PBar = New System.Windows.Forms.ProgressBar
        Me.LText1 = New System.Windows.Forms.Label
        Me.LText2 = New System.Windows.Forms.Label
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        Me.Timer1.SynchronizingObject = Me
        '
        'PBar
        '
        Me.PBar.Location = New System.Drawing.Point(8, 12)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(378, 26)
        Me.PBar.TabIndex = 0
        '
        'LText1
        '
        Me.LText1.BackColor = System.Drawing.Color.Transparent
        Me.LText1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LText1.Location = New System.Drawing.Point(8, 48)
        Me.LText1.Name = "LText1"
        Me.LText1.Size = New System.Drawing.Size(378, 22)
        Me.LText1.TabIndex = 1
        Me.LText1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LText2
        '
        Me.LText2.BackColor = System.Drawing.Color.Transparent
        Me.LText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LText2.Location = New System.Drawing.Point(8, 82)
        Me.LText2.Name = "LText2"
        Me.LText2.Size = New System.Drawing.Size(378, 22)
        Me.LText2.TabIndex = 2
        Me.LText2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FmUpgrade
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(396, 124)
        Me.Controls.Add(Me.LText2)
        Me.Controls.Add(Me.LText1)
        Me.Controls.Add(Me.PBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmUpgrade"
        Me.Text = "Upgrade and Link ElteTo Software"
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
