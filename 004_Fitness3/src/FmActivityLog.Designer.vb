<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmActivityLog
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
        Me.EnEnd = New System.Windows.Forms.DateTimePicker
        Me.EnStart = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LBActivity = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBDone = New System.Windows.Forms.Button
        Me.PBPrint = New System.Windows.Forms.Button
        Me.PBView = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'EnEnd
        '
        Me.EnEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnEnd.Location = New System.Drawing.Point(248, 30)
        Me.EnEnd.Name = "EnEnd"
        Me.EnEnd.Size = New System.Drawing.Size(88, 20)
        Me.EnEnd.TabIndex = 1
        '
        'EnStart
        '
        Me.EnStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnStart.Location = New System.Drawing.Point(248, 4)
        Me.EnStart.Name = "EnStart"
        Me.EnStart.Size = New System.Drawing.Size(88, 20)
        Me.EnStart.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(170, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 19)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "End Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(164, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(79, 19)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Start Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBActivity
        '
        Me.LBActivity.HorizontalScrollbar = True
        Me.LBActivity.Location = New System.Drawing.Point(12, 68)
        Me.LBActivity.Name = "LBActivity"
        Me.LBActivity.Size = New System.Drawing.Size(468, 225)
        Me.LBActivity.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "List of all activities by date:"
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(250, 299)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 6
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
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
        Me.PBDone.Location = New System.Drawing.Point(177, 299)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(67, 39)
        Me.PBDone.TabIndex = 5
        Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'PBPrint
        '
        Me.PBPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrint.BackgroundImage = My.Resources.Resources.print_D
        Me.PBPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrint.Location = New System.Drawing.Point(4, 299)
        Me.PBPrint.Name = "PBPrint"
        Me.PBPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBPrint.TabIndex = 3
        Me.PBPrint.UseVisualStyleBackColor = False
        '
        'PBView
        '
        Me.PBView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBView.BackColor = System.Drawing.Color.Transparent
        Me.PBView.BackgroundImage = My.Resources.Resources.view_D
        Me.PBView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBView.Location = New System.Drawing.Point(75, 299)
        Me.PBView.Name = "PBView"
        Me.PBView.Size = New System.Drawing.Size(65, 34)
        Me.PBView.TabIndex = 4
        Me.PBView.UseVisualStyleBackColor = False
        '
        'FmActivityLog
        '
        Me.AcceptButton = Me.PBDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBDone
        Me.ClientSize = New System.Drawing.Size(494, 343)
        Me.Controls.Add(Me.PBPrint)
        Me.Controls.Add(Me.PBView)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.EnEnd)
        Me.Controls.Add(Me.EnStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LBActivity)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmActivityLog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Activity Log"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents EnEnd As System.Windows.Forms.DateTimePicker
    Public WithEvents EnStart As System.Windows.Forms.DateTimePicker
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LBActivity As System.Windows.Forms.ListBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBDone As System.Windows.Forms.Button
    Friend WithEvents PBPrint As System.Windows.Forms.Button
    Friend WithEvents PBView As System.Windows.Forms.Button
End Class
