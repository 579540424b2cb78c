<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmTestAlternative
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
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Me.TRTests = New Infragistics.Win.UltraWinTree.UltraTree
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBRight = New System.Windows.Forms.Button
        Me.PBLeft = New System.Windows.Forms.Button
        Me.PBDown = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.PBUp = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.LTest = New System.Windows.Forms.Label
        Me.LBSelected = New System.Windows.Forms.ListBox
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TRTests
        '
        Me.TRTests.AllowDrop = True
        Me.TRTests.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.None
        Me.TRTests.ColumnSettings.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.BorderStyleColumnHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.TRTests.ColumnSettings.LabelPosition = Infragistics.Win.UltraWinTree.NodeLayoutLabelPosition.None
        Me.TRTests.FullRowSelect = True
        Me.TRTests.HideSelection = False
        Me.TRTests.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TRTests.Location = New System.Drawing.Point(12, 50)
        Me.TRTests.Name = "TRTests"
        Me.TRTests.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRTests.Override = Override1
        Me.TRTests.Size = New System.Drawing.Size(286, 376)
        Me.TRTests.TabIndex = 0
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(567, 388)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 38)
        Me.PBHelp.TabIndex = 8
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(495, 388)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 38)
        Me.PBCancel.TabIndex = 7
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(422, 388)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 38)
        Me.PBOk.TabIndex = 6
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBRight
        '
        Me.PBRight.BackColor = System.Drawing.SystemColors.Control
        Me.PBRight.BackgroundImage = My.Resources.Resources.selecttest_91x29
        Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRight.Location = New System.Drawing.Point(305, 82)
        Me.PBRight.Name = "PBRight"
        Me.PBRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRight.Size = New System.Drawing.Size(94, 32)
        Me.PBRight.TabIndex = 2
        Me.PBRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRight.UseVisualStyleBackColor = False
        '
        'PBLeft
        '
        Me.PBLeft.BackColor = System.Drawing.SystemColors.Control
        Me.PBLeft.BackgroundImage = My.Resources.Resources.removetest_91x29
        Me.PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLeft.Location = New System.Drawing.Point(305, 118)
        Me.PBLeft.Name = "PBLeft"
        Me.PBLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLeft.Size = New System.Drawing.Size(94, 32)
        Me.PBLeft.TabIndex = 3
        Me.PBLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBLeft.UseVisualStyleBackColor = False
        '
        'PBDown
        '
        Me.PBDown.BackColor = System.Drawing.SystemColors.Control
        Me.PBDown.BackgroundImage = My.Resources.Resources.down_arrow
        Me.PBDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDown.Location = New System.Drawing.Point(374, 155)
        Me.PBDown.Name = "PBDown"
        Me.PBDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDown.Size = New System.Drawing.Size(26, 27)
        Me.PBDown.TabIndex = 4
        Me.PBDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDown.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(170, 18)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Complete List of Tests:"
        '
        'PBUp
        '
        Me.PBUp.BackColor = System.Drawing.SystemColors.Control
        Me.PBUp.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUp.Location = New System.Drawing.Point(374, 50)
        Me.PBUp.Name = "PBUp"
        Me.PBUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUp.Size = New System.Drawing.Size(26, 27)
        Me.PBUp.TabIndex = 1
        Me.PBUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUp.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(402, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(124, 18)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Alternative Tests:"
        '
        'LTest
        '
        Me.LTest.BackColor = System.Drawing.Color.Transparent
        Me.LTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.LTest.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LTest.Location = New System.Drawing.Point(7, 7)
        Me.LTest.Name = "LTest"
        Me.LTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LTest.Size = New System.Drawing.Size(627, 21)
        Me.LTest.TabIndex = 72
        Me.LTest.Text = "Select an alternative test for "
        '
        'LBSelected
        '
        Me.LBSelected.AllowDrop = True
        Me.LBSelected.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LBSelected.BackColor = System.Drawing.SystemColors.Window
        Me.LBSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBSelected.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBSelected.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBSelected.ItemHeight = 16
        Me.LBSelected.Location = New System.Drawing.Point(405, 50)
        Me.LBSelected.Name = "LBSelected"
        Me.LBSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBSelected.Size = New System.Drawing.Size(299, 324)
        Me.LBSelected.TabIndex = 5
        '
        'FmTestAlternative
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(707, 431)
        Me.Controls.Add(Me.LBSelected)
        Me.Controls.Add(Me.TRTests)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBRight)
        Me.Controls.Add(Me.PBLeft)
        Me.Controls.Add(Me.PBDown)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PBUp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LTest)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmTestAlternative"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Alternative Tests"
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TRTests As Infragistics.Win.UltraWinTree.UltraTree
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBRight As System.Windows.Forms.Button
    Public WithEvents PBLeft As System.Windows.Forms.Button
    Public WithEvents PBDown As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents PBUp As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents LTest As System.Windows.Forms.Label
    Public WithEvents LBSelected As System.Windows.Forms.ListBox
End Class
