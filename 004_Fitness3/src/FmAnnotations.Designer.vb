<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAnnotations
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
        Me.PBAdd = New System.Windows.Forms.Button
        Me.PBEdit = New System.Windows.Forms.Button
        Me.PBDelete = New System.Windows.Forms.Button
        Me.PBDone = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.LBAnn = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'PBAdd
        '
        Me.PBAdd.BackColor = System.Drawing.SystemColors.Control
        Me.PBAdd.BackgroundImage = My.Resources.Resources.add_A
        Me.PBAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdd.Location = New System.Drawing.Point(10, 299)
        Me.PBAdd.Name = "PBAdd"
        Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdd.Size = New System.Drawing.Size(66, 38)
        Me.PBAdd.TabIndex = 1
        Me.PBAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAdd.UseVisualStyleBackColor = False
        '
        'PBEdit
        '
        Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
        Me.PBEdit.BackgroundImage = My.Resources.Resources.edit_A
        Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEdit.Location = New System.Drawing.Point(88, 299)
        Me.PBEdit.Name = "PBEdit"
        Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEdit.Size = New System.Drawing.Size(66, 38)
        Me.PBEdit.TabIndex = 2
        Me.PBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEdit.UseVisualStyleBackColor = False
        '
        'PBDelete
        '
        Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
        Me.PBDelete.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDelete.Location = New System.Drawing.Point(166, 299)
        Me.PBDelete.Name = "PBDelete"
        Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDelete.Size = New System.Drawing.Size(66, 38)
        Me.PBDelete.TabIndex = 3
        Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDelete.UseVisualStyleBackColor = False
        '
        'PBDone
        '
        Me.PBDone.BackColor = System.Drawing.SystemColors.Control
        Me.PBDone.BackgroundImage = My.Resources.Resources.done_A
        Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDone.Location = New System.Drawing.Point(244, 299)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(66, 38)
        Me.PBDone.TabIndex = 4
        Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(322, 299)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 5
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'LBAnn
        '
        Me.LBAnn.BackColor = System.Drawing.SystemColors.Window
        Me.LBAnn.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBAnn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBAnn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBAnn.ItemHeight = 14
        Me.LBAnn.Location = New System.Drawing.Point(12, 12)
        Me.LBAnn.Name = "LBAnn"
        Me.LBAnn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBAnn.Size = New System.Drawing.Size(379, 270)
        Me.LBAnn.TabIndex = 0
        '
        'FmAnnotations
        '
        Me.AcceptButton = Me.PBDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBDone
        Me.ClientSize = New System.Drawing.Size(405, 348)
        Me.Controls.Add(Me.PBAdd)
        Me.Controls.Add(Me.PBEdit)
        Me.Controls.Add(Me.PBDelete)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.LBAnn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAnnotations"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Annotations for Body Fat (3 site)"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents PBAdd As System.Windows.Forms.Button
    Public WithEvents PBEdit As System.Windows.Forms.Button
    Public WithEvents PBDelete As System.Windows.Forms.Button
    Public WithEvents PBDone As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents LBAnn As System.Windows.Forms.ListBox
End Class
