<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNutReport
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents CBMPMicroNutr As System.Windows.Forms.CheckBox
    Public WithEvents CBDeficienciesReport As System.Windows.Forms.CheckBox
    Public WithEvents CBShoppingReport As System.Windows.Forms.CheckBox
    Public WithEvents CBRecipesReport As System.Windows.Forms.CheckBox
    Public WithEvents CBMPNutrReport As System.Windows.Forms.CheckBox
    Public WithEvents CBMPReport As System.Windows.Forms.CheckBox
    Public WithEvents CBNutrReport As System.Windows.Forms.CheckBox
    Public WithEvents CBExcessesReport As System.Windows.Forms.CheckBox
    Public WithEvents CBMPSummaryReport As System.Windows.Forms.CheckBox
    Public WithEvents PBPrintReports As System.Windows.Forms.Button
    Public WithEvents PBViewReports As System.Windows.Forms.Button
    Public WithEvents PBExportReports As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmNutReport))
        Me.PBCancel = New System.Windows.Forms.Button
        Me.CBMPMicroNutr = New System.Windows.Forms.CheckBox
        Me.CBDeficienciesReport = New System.Windows.Forms.CheckBox
        Me.CBShoppingReport = New System.Windows.Forms.CheckBox
        Me.CBRecipesReport = New System.Windows.Forms.CheckBox
        Me.CBMPNutrReport = New System.Windows.Forms.CheckBox
        Me.CBMPReport = New System.Windows.Forms.CheckBox
        Me.CBNutrReport = New System.Windows.Forms.CheckBox
        Me.CBExcessesReport = New System.Windows.Forms.CheckBox
        Me.CBMPSummaryReport = New System.Windows.Forms.CheckBox
        Me.PBPrintReports = New System.Windows.Forms.Button
        Me.PBViewReports = New System.Windows.Forms.Button
        Me.PBExportReports = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Image = CType(resources.GetObject("PBCancel.Image"), System.Drawing.Image)
        Me.PBCancel.Location = New System.Drawing.Point(213, 259)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(65, 34)
        Me.PBCancel.TabIndex = 15
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'CBMPMicroNutr
        '
        Me.CBMPMicroNutr.BackColor = System.Drawing.Color.Transparent
        Me.CBMPMicroNutr.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPMicroNutr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPMicroNutr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPMicroNutr.Location = New System.Drawing.Point(12, 90)
        Me.CBMPMicroNutr.Name = "CBMPMicroNutr"
        Me.CBMPMicroNutr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPMicroNutr.Size = New System.Drawing.Size(236, 20)
        Me.CBMPMicroNutr.TabIndex = 19
        Me.CBMPMicroNutr.Tag = "RPNutPlanDetail"
        Me.CBMPMicroNutr.Text = "Meal Plan w/ Micro Nutrient Detail"
        Me.CBMPMicroNutr.UseVisualStyleBackColor = False
        '
        'CBDeficienciesReport
        '
        Me.CBDeficienciesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBDeficienciesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBDeficienciesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBDeficienciesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBDeficienciesReport.Location = New System.Drawing.Point(12, 220)
        Me.CBDeficienciesReport.Name = "CBDeficienciesReport"
        Me.CBDeficienciesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBDeficienciesReport.Size = New System.Drawing.Size(166, 20)
        Me.CBDeficienciesReport.TabIndex = 24
        Me.CBDeficienciesReport.Tag = "RPNutDef"
        Me.CBDeficienciesReport.Text = "Nutritional Deficiencies"
        Me.CBDeficienciesReport.UseVisualStyleBackColor = False
        '
        'CBShoppingReport
        '
        Me.CBShoppingReport.BackColor = System.Drawing.Color.Transparent
        Me.CBShoppingReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBShoppingReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBShoppingReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBShoppingReport.Location = New System.Drawing.Point(12, 142)
        Me.CBShoppingReport.Name = "CBShoppingReport"
        Me.CBShoppingReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBShoppingReport.Size = New System.Drawing.Size(114, 20)
        Me.CBShoppingReport.TabIndex = 21
        Me.CBShoppingReport.Tag = "RPNutList"
        Me.CBShoppingReport.Text = "Shopping List"
        Me.CBShoppingReport.UseVisualStyleBackColor = False
        '
        'CBRecipesReport
        '
        Me.CBRecipesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBRecipesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBRecipesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRecipesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBRecipesReport.Location = New System.Drawing.Point(12, 116)
        Me.CBRecipesReport.Name = "CBRecipesReport"
        Me.CBRecipesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBRecipesReport.Size = New System.Drawing.Size(117, 20)
        Me.CBRecipesReport.TabIndex = 20
        Me.CBRecipesReport.Tag = "RPNutEntree"
        Me.CBRecipesReport.Text = "Recipes"
        Me.CBRecipesReport.UseVisualStyleBackColor = False
        '
        'CBMPNutrReport
        '
        Me.CBMPNutrReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPNutrReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPNutrReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPNutrReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPNutrReport.Location = New System.Drawing.Point(12, 64)
        Me.CBMPNutrReport.Name = "CBMPNutrReport"
        Me.CBMPNutrReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPNutrReport.Size = New System.Drawing.Size(185, 20)
        Me.CBMPNutrReport.TabIndex = 18
        Me.CBMPNutrReport.Tag = "RPNutPlanDetail"
        Me.CBMPNutrReport.Text = "Meal Plan w/ Nutrient Info."
        Me.CBMPNutrReport.UseVisualStyleBackColor = False
        '
        'CBMPReport
        '
        Me.CBMPReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPReport.Location = New System.Drawing.Point(12, 38)
        Me.CBMPReport.Name = "CBMPReport"
        Me.CBMPReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPReport.Size = New System.Drawing.Size(94, 20)
        Me.CBMPReport.TabIndex = 17
        Me.CBMPReport.Tag = "RPNutPlan"
        Me.CBMPReport.Text = "Meal Plan"
        Me.CBMPReport.UseVisualStyleBackColor = False
        '
        'CBNutrReport
        '
        Me.CBNutrReport.BackColor = System.Drawing.Color.Transparent
        Me.CBNutrReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBNutrReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBNutrReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBNutrReport.Location = New System.Drawing.Point(12, 168)
        Me.CBNutrReport.Name = "CBNutrReport"
        Me.CBNutrReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBNutrReport.Size = New System.Drawing.Size(131, 20)
        Me.CBNutrReport.TabIndex = 22
        Me.CBNutrReport.Tag = "RPNutDetail"
        Me.CBNutrReport.Text = "Nutritional Detail"
        Me.CBNutrReport.UseVisualStyleBackColor = False
        '
        'CBExcessesReport
        '
        Me.CBExcessesReport.BackColor = System.Drawing.Color.Transparent
        Me.CBExcessesReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBExcessesReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBExcessesReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBExcessesReport.Location = New System.Drawing.Point(12, 194)
        Me.CBExcessesReport.Name = "CBExcessesReport"
        Me.CBExcessesReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBExcessesReport.Size = New System.Drawing.Size(172, 20)
        Me.CBExcessesReport.TabIndex = 23
        Me.CBExcessesReport.Tag = "RPNutExcess"
        Me.CBExcessesReport.Text = "Nutritional Excesses"
        Me.CBExcessesReport.UseVisualStyleBackColor = False
        '
        'CBMPSummaryReport
        '
        Me.CBMPSummaryReport.BackColor = System.Drawing.Color.Transparent
        Me.CBMPSummaryReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBMPSummaryReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMPSummaryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBMPSummaryReport.Location = New System.Drawing.Point(12, 12)
        Me.CBMPSummaryReport.Name = "CBMPSummaryReport"
        Me.CBMPSummaryReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBMPSummaryReport.Size = New System.Drawing.Size(152, 20)
        Me.CBMPSummaryReport.TabIndex = 16
        Me.CBMPSummaryReport.Tag = "RPNutPlanSummary"
        Me.CBMPSummaryReport.Text = "Meal Plan Summary"
        Me.CBMPSummaryReport.UseVisualStyleBackColor = False
        '
        'PBPrintReports
        '
        Me.PBPrintReports.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PBPrintReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintReports.BackgroundImage = My.Resources.Resources.print_selected
        Me.PBPrintReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPrintReports.Location = New System.Drawing.Point(2, 259)
        Me.PBPrintReports.Name = "PBPrintReports"
        Me.PBPrintReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintReports.Size = New System.Drawing.Size(65, 34)
        Me.PBPrintReports.TabIndex = 25
        Me.PBPrintReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintReports.UseVisualStyleBackColor = False
        '
        'PBViewReports
        '
        Me.PBViewReports.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PBViewReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewReports.BackgroundImage = My.Resources.Resources.view_selected
        Me.PBViewReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewReports.Location = New System.Drawing.Point(72, 259)
        Me.PBViewReports.Name = "PBViewReports"
        Me.PBViewReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewReports.Size = New System.Drawing.Size(65, 34)
        Me.PBViewReports.TabIndex = 26
        Me.PBViewReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewReports.UseVisualStyleBackColor = False
        '
        'PBExportReports
        '
        Me.PBExportReports.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PBExportReports.BackColor = System.Drawing.SystemColors.Control
        Me.PBExportReports.BackgroundImage = My.Resources.Resources.ExporttoPDF
        Me.PBExportReports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBExportReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBExportReports.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBExportReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBExportReports.Location = New System.Drawing.Point(142, 259)
        Me.PBExportReports.Name = "PBExportReports"
        Me.PBExportReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBExportReports.Size = New System.Drawing.Size(65, 34)
        Me.PBExportReports.TabIndex = 27
        Me.PBExportReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBExportReports.UseVisualStyleBackColor = False
        '
        'FmNutReport
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Int32), CType(CType(165, Byte), Int32), CType(CType(165, Byte), Int32))
        Me.ClientSize = New System.Drawing.Size(285, 297)
        Me.Controls.Add(Me.PBPrintReports)
        Me.Controls.Add(Me.PBViewReports)
        Me.Controls.Add(Me.PBExportReports)
        Me.Controls.Add(Me.CBMPMicroNutr)
        Me.Controls.Add(Me.CBDeficienciesReport)
        Me.Controls.Add(Me.CBShoppingReport)
        Me.Controls.Add(Me.CBRecipesReport)
        Me.Controls.Add(Me.CBMPNutrReport)
        Me.Controls.Add(Me.CBMPReport)
        Me.Controls.Add(Me.CBNutrReport)
        Me.Controls.Add(Me.CBExcessesReport)
        Me.Controls.Add(Me.CBMPSummaryReport)
        Me.Controls.Add(Me.PBCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNutReport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Reports to Print"
        Me.ResumeLayout(False)

    End Sub
End Class
