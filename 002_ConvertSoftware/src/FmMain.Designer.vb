<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMain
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
        Me.LMain = New System.Windows.Forms.Label()
        Me.LUpgradeProducts = New System.Windows.Forms.Label()
        Me.PBUpgrade = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LMain
        '
        Me.LMain.AutoSize = True
        Me.LMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LMain.Location = New System.Drawing.Point(12, 18)
        Me.LMain.Name = "LMain"
        Me.LMain.Size = New System.Drawing.Size(327, 18)
        Me.LMain.TabIndex = 0
        Me.LMain.Text = "Push Upgrade to upgrade the following software:"
        '
        'LUpgradeProducts
        '
        Me.LUpgradeProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUpgradeProducts.Location = New System.Drawing.Point(15, 53)
        Me.LUpgradeProducts.Name = "LUpgradeProducts"
        Me.LUpgradeProducts.Size = New System.Drawing.Size(510, 250)
        Me.LUpgradeProducts.TabIndex = 1
        Me.LUpgradeProducts.Text = "Exercise Expert V6 will be upgraded to OBVETRA Exercise"
        '
        'PBUpgrade
        '
        Me.PBUpgrade.Enabled = False
        Me.PBUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpgrade.Location = New System.Drawing.Point(166, 329)
        Me.PBUpgrade.Name = "PBUpgrade"
        Me.PBUpgrade.Size = New System.Drawing.Size(86, 34)
        Me.PBUpgrade.TabIndex = 2
        Me.PBUpgrade.Text = "Upgrade"
        Me.PBUpgrade.UseVisualStyleBackColor = True
        '
        'PBCancel
        '
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.Location = New System.Drawing.Point(285, 329)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(86, 34)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.Text = "Cancel"
        Me.PBCancel.UseVisualStyleBackColor = True
        '
        'FmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(537, 375)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBUpgrade)
        Me.Controls.Add(Me.LUpgradeProducts)
        Me.Controls.Add(Me.LMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upgrade Software"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LMain As System.Windows.Forms.Label
    Friend WithEvents LUpgradeProducts As System.Windows.Forms.Label
    Friend WithEvents PBUpgrade As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button

End Class
