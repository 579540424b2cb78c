<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNorms
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents PBHelp As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents GRNorms As Infragistics.Win.UltraWinGrid.UltraGrid
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmNorms))
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
		Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestId")
		Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TestCode")
		Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StartAge", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
		Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EndAge")
		Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Percent")
		Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MaleValue")
		Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FemaleValue")
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Me.PBHelp = New System.Windows.Forms.Button
		Me.PBCancel = New System.Windows.Forms.Button
		Me.PBOk = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.GRNorms = New Infragistics.Win.UltraWinGrid.UltraGrid
		Me.EnNorms = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		CType(Me.GRNorms, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PBHelp
		'
		Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
		Me.PBHelp.BackgroundImage = My.Resources.help_A
		Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBHelp.Location = New System.Drawing.Point(256, 420)
		Me.PBHelp.Name = "PBHelp"
		Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBHelp.Size = New System.Drawing.Size(67, 39)
		Me.PBHelp.TabIndex = 3
		Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBHelp.UseVisualStyleBackColor = False
		'
		'PBCancel
		'
		Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
		Me.PBCancel.BackgroundImage = My.Resources.cancel_A
		Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBCancel.Location = New System.Drawing.Point(169, 420)
		Me.PBCancel.Name = "PBCancel"
		Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBCancel.Size = New System.Drawing.Size(67, 39)
		Me.PBCancel.TabIndex = 2
		Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBCancel.UseVisualStyleBackColor = False
		'
		'PBOk
		'
		Me.PBOk.BackColor = System.Drawing.SystemColors.Control
		Me.PBOk.BackgroundImage = My.Resources.ok_A
		Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PBOk.Location = New System.Drawing.Point(80, 420)
		Me.PBOk.Name = "PBOk"
		Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PBOk.Size = New System.Drawing.Size(67, 39)
		Me.PBOk.TabIndex = 1
		Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.PBOk.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 2)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(377, 86)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = resources.GetString("Label1.Text")
		'
		'GRNorms
		'
		Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.GRNorms.DisplayLayout.Appearance = Appearance1
		Me.GRNorms.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
		UltraGridColumn1.Header.VisiblePosition = 0
		UltraGridColumn1.Hidden = True
		UltraGridColumn1.Width = 36
		UltraGridColumn2.Header.VisiblePosition = 2
		UltraGridColumn2.Hidden = True
		UltraGridColumn2.Width = 76
		UltraGridColumn3.Header.Caption = "Start Age"
		UltraGridColumn3.Header.VisiblePosition = 1
		UltraGridColumn3.Width = 57
		UltraGridColumn4.Header.Caption = "End Age"
		UltraGridColumn4.Header.VisiblePosition = 3
		UltraGridColumn4.Width = 67
		UltraGridColumn5.Header.VisiblePosition = 4
		UltraGridColumn5.Width = 72
		UltraGridColumn6.Header.Caption = "Male Value"
		UltraGridColumn6.Header.VisiblePosition = 5
		UltraGridColumn6.Width = 79
		UltraGridColumn7.Header.Caption = "Female Value"
		UltraGridColumn7.Header.VisiblePosition = 6
		UltraGridColumn7.Width = 83
		UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
		Me.GRNorms.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.GRNorms.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.GRNorms.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		Me.GRNorms.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GRNorms.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.GRNorms.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		Me.GRNorms.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.GRNorms.DisplayLayout.MaxColScrollRegions = 1
		Me.GRNorms.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GRNorms.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Appearance6.BackColor = System.Drawing.SystemColors.Highlight
		Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.GRNorms.DisplayLayout.Override.ActiveRowAppearance = Appearance6
		Me.GRNorms.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
		Me.GRNorms.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
		Me.GRNorms.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
		Me.GRNorms.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.GRNorms.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		Me.GRNorms.DisplayLayout.Override.CardAreaAppearance = Appearance7
		Appearance8.BorderColor = System.Drawing.Color.Silver
		Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.GRNorms.DisplayLayout.Override.CellAppearance = Appearance8
		Me.GRNorms.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.GRNorms.DisplayLayout.Override.CellPadding = 0
		Appearance9.BackColor = System.Drawing.SystemColors.Control
		Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance9.BorderColor = System.Drawing.SystemColors.Window
		Me.GRNorms.DisplayLayout.Override.GroupByRowAppearance = Appearance9
		Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
		Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
		Appearance10.TextHAlignAsString = "Left"
		Me.GRNorms.DisplayLayout.Override.HeaderAppearance = Appearance10
		Me.GRNorms.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.GRNorms.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance11.BackColor = System.Drawing.SystemColors.Window
		Appearance11.BorderColor = System.Drawing.Color.Silver
		Me.GRNorms.DisplayLayout.Override.RowAppearance = Appearance11
		Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
		Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
		Me.GRNorms.DisplayLayout.Override.RowSelectorAppearance = Appearance12
		Me.GRNorms.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
		Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
		Me.GRNorms.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
		Me.GRNorms.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.GRNorms.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.GRNorms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GRNorms.Location = New System.Drawing.Point(11, 105)
		Me.GRNorms.Name = "GRNorms"
		Me.GRNorms.Size = New System.Drawing.Size(379, 309)
		Me.GRNorms.TabIndex = 1
		Me.GRNorms.Text = "UltraGrid1"
		'
		'EnNorms
		'
		Me.EnNorms.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.EnNorms.Location = New System.Drawing.Point(98, 79)
		Me.EnNorms.Name = "EnNorms"
		Me.EnNorms.Size = New System.Drawing.Size(292, 20)
		Me.EnNorms.TabIndex = 0
		'
		'Label7
		'
		Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Location = New System.Drawing.Point(12, 81)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(88, 18)
		Me.Label7.TabIndex = 282
		Me.Label7.Text = "Name of Norms:"
		'
		'FmNorms
		'
		Me.AcceptButton = Me.PBOk
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
		Me.CancelButton = Me.PBCancel
		Me.ClientSize = New System.Drawing.Size(401, 462)
		Me.Controls.Add(Me.EnNorms)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.GRNorms)
		Me.Controls.Add(Me.PBHelp)
		Me.Controls.Add(Me.PBCancel)
		Me.Controls.Add(Me.PBOk)
		Me.Controls.Add(Me.Label1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FmNorms"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Exercise Normative Values"
		CType(Me.GRNorms, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
	Friend WithEvents EnNorms As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
