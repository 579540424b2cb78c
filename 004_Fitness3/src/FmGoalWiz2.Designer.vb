<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmGoalWiz2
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
    Friend WithEvents TRTests As Infragistics.Win.UltraWinTree.UltraTree

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents LBSelected As System.Windows.Forms.ListBox
    Public WithEvents PBLeft As System.Windows.Forms.Button
    Public WithEvents PBRight As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents PBNext As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBBack As System.Windows.Forms.Button
    Public WithEvents PBUpTest As System.Windows.Forms.Button
    Public WithEvents PBDownTest As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Me.LBSelected = New System.Windows.Forms.ListBox
        Me.PBLeft = New System.Windows.Forms.Button
        Me.PBRight = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PBNext = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBBack = New System.Windows.Forms.Button
        Me.PBUpTest = New System.Windows.Forms.Button
        Me.PBDownTest = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TRTests = New Infragistics.Win.UltraWinTree.UltraTree
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LBSelected
        '
        Me.LBSelected.BackColor = System.Drawing.SystemColors.Window
        Me.LBSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBSelected.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBSelected.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBSelected.ItemHeight = 14
        Me.LBSelected.Location = New System.Drawing.Point(334, 40)
        Me.LBSelected.Name = "LBSelected"
        Me.LBSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBSelected.Size = New System.Drawing.Size(229, 200)
        Me.LBSelected.TabIndex = 5
        '
        'PBLeft
        '
        Me.PBLeft.BackColor = System.Drawing.SystemColors.Control
        Me.PBLeft.BackgroundImage = My.Resources.Resources.remove_test_E
        Me.PBLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLeft.Location = New System.Drawing.Point(234, 115)
        Me.PBLeft.Name = "PBLeft"
        Me.PBLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLeft.Size = New System.Drawing.Size(94, 32)
        Me.PBLeft.TabIndex = 3
        Me.PBLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBLeft.UseVisualStyleBackColor = False
        '
        'PBRight
        '
        Me.PBRight.BackColor = System.Drawing.SystemColors.Control
        Me.PBRight.BackgroundImage = My.Resources.Resources.select_test_E
        Me.PBRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBRight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBRight.Location = New System.Drawing.Point(235, 76)
        Me.PBRight.Name = "PBRight"
        Me.PBRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBRight.Size = New System.Drawing.Size(94, 32)
        Me.PBRight.TabIndex = 2
        Me.PBRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBRight.UseVisualStyleBackColor = False
        '
        'PBNext
        '
        Me.PBNext.BackColor = System.Drawing.SystemColors.Control
        Me.PBNext.BackgroundImage = My.Resources.Resources.next_A
        Me.PBNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNext.Location = New System.Drawing.Point(501, 254)
        Me.PBNext.Name = "PBNext"
        Me.PBNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNext.Size = New System.Drawing.Size(67, 39)
        Me.PBNext.TabIndex = 8
        Me.PBNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNext.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(418, 254)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 7
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBBack
        '
        Me.PBBack.BackColor = System.Drawing.SystemColors.Control
        Me.PBBack.BackgroundImage = My.Resources.Resources.back_A
        Me.PBBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBBack.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBBack.Location = New System.Drawing.Point(334, 254)
        Me.PBBack.Name = "PBBack"
        Me.PBBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBBack.Size = New System.Drawing.Size(67, 39)
        Me.PBBack.TabIndex = 6
        Me.PBBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBBack.UseVisualStyleBackColor = False
        '
        'PBUpTest
        '
        Me.PBUpTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBUpTest.BackgroundImage = My.Resources.Resources.up_arrow
        Me.PBUpTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBUpTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBUpTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBUpTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBUpTest.Location = New System.Drawing.Point(303, 43)
        Me.PBUpTest.Name = "PBUpTest"
        Me.PBUpTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBUpTest.Size = New System.Drawing.Size(26, 27)
        Me.PBUpTest.TabIndex = 1
        Me.PBUpTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBUpTest.UseVisualStyleBackColor = False
        '
        'PBDownTest
        '
        Me.PBDownTest.BackColor = System.Drawing.SystemColors.Control
        Me.PBDownTest.BackgroundImage = My.Resources.Resources.down_arrow
        Me.PBDownTest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDownTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDownTest.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDownTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDownTest.Location = New System.Drawing.Point(303, 153)
        Me.PBDownTest.Name = "PBDownTest"
        Me.PBDownTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDownTest.Size = New System.Drawing.Size(26, 27)
        Me.PBDownTest.TabIndex = 4
        Me.PBDownTest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDownTest.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(333, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(119, 18)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Tests Related to Goal:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(139, 18)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Complete List of Tests:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(176, 18)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Select the tests for the Goal:"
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
        Me.TRTests.Location = New System.Drawing.Point(9, 46)
        Me.TRTests.Name = "TRTests"
        Me.TRTests.NodeConnectorColor = System.Drawing.SystemColors.ControlDark
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.None
        Me.TRTests.Override = Override1
        Me.TRTests.Size = New System.Drawing.Size(219, 257)
        Me.TRTests.TabIndex = 0
        '
        'FmGoalWiz2
        '
        Me.AcceptButton = Me.PBNext
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(584, 309)
        Me.Controls.Add(Me.TRTests)
        Me.Controls.Add(Me.LBSelected)
        Me.Controls.Add(Me.PBLeft)
        Me.Controls.Add(Me.PBRight)
        Me.Controls.Add(Me.PBNext)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBBack)
        Me.Controls.Add(Me.PBUpTest)
        Me.Controls.Add(Me.PBDownTest)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmGoalWiz2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Goal Wizard"
        CType(Me.TRTests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
