<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FMTestList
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
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents PBCopy As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBDeleteTest As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents PBEditTest As System.Windows.Forms.Button
    Public WithEvents PBAddTest As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents TRTests As Infragistics.Win.UltraWinTree.UltraTree
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Me.PBOk = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PBCopy = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBDeleteTest = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.PBEditTest = New System.Windows.Forms.Button
        Me.PBAddTest = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.TRTests = New Infragistics.Win.UltraWinTree.UltraTree
        Me.Frame2.SuspendLayout()
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PBOk.Location = New System.Drawing.Point(107, 360)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 2
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBCopy
        '
        Me.PBCopy.BackColor = System.Drawing.SystemColors.Control
        Me.PBCopy.BackgroundImage = My.Resources.Resources.copy_A
        Me.PBCopy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCopy.Location = New System.Drawing.Point(153, 14)
        Me.PBCopy.Name = "PBCopy"
        Me.PBCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCopy.Size = New System.Drawing.Size(66, 38)
        Me.PBCopy.TabIndex = 2
        Me.PBCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCopy.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(196, 360)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBDeleteTest
        '
        Me.PBDeleteTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeleteTest.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDeleteTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeleteTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeleteTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeleteTest.Location = New System.Drawing.Point(226, 14)
        Me.PBDeleteTest.Name = "PBDeleteTest"
        Me.PBDeleteTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeleteTest.Size = New System.Drawing.Size(66, 38)
        Me.PBDeleteTest.TabIndex = 3
        Me.PBDeleteTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeleteTest.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PBCopy)
        Me.Frame2.Controls.Add(Me.PBDeleteTest)
        Me.Frame2.Controls.Add(Me.PBEditTest)
        Me.Frame2.Controls.Add(Me.PBAddTest)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(77, 290)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(305, 60)
        Me.Frame2.TabIndex = 1
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Tests:"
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
        Me.PBHelp.Location = New System.Drawing.Point(283, 360)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 4
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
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
        Me.TRTests.Location = New System.Drawing.Point(12, 12)
        Me.TRTests.Name = "TRTests"
        Me.TRTests.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.CheckOnExpand
        Me.TRTests.Override = Override1
        Me.TRTests.Size = New System.Drawing.Size(435, 272)
        Me.TRTests.TabIndex = 0
        '
        'FMTestList
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(459, 404)
        Me.Controls.Add(Me.TRTests)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMTestList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Tests"
        Me.Frame2.ResumeLayout(False)
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
