<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmNutParams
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
	Public WithEvents PBOk As System.Windows.Forms.Button
	Public WithEvents PBCancel As System.Windows.Forms.Button
	Public WithEvents PBEdit As System.Windows.Forms.Button
	Public WithEvents CmGroup As System.Windows.Forms.ComboBox
	Public WithEvents _Label_52 As System.Windows.Forms.Label
	Public WithEvents LGroup As System.Windows.Forms.Label
	Friend WithEvents GRNut As Infragistics.Win.UltraWinGrid.UltraGrid
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmNutParams))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NutId")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("UnitsId")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Amount")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monitor")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Minus")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Plus")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Units")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("AmountType", 0)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBEdit = New System.Windows.Forms.Button
        Me.CmGroup = New System.Windows.Forms.ComboBox
        Me._Label_52 = New System.Windows.Forms.Label
        Me.LGroup = New System.Windows.Forms.Label
        Me.GRNut = New Infragistics.Win.UltraWinGrid.UltraGrid
        CType(Me.GRNut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(319, 377)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 5
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = Global.Fitness3.My.Resources.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(150, 377)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 3
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = Global.Fitness3.My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(236, 377)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 4
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBEdit
        '
        Me.PBEdit.BackColor = System.Drawing.SystemColors.Control
        Me.PBEdit.BackgroundImage = Global.Fitness3.My.Resources.Resources.edit_description
        Me.PBEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEdit.Location = New System.Drawing.Point(3, 377)
        Me.PBEdit.Name = "PBEdit"
        Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEdit.Size = New System.Drawing.Size(66, 38)
        Me.PBEdit.TabIndex = 2
        Me.PBEdit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBEdit.UseVisualStyleBackColor = False
        '
        'CmGroup
        '
        Me.CmGroup.BackColor = System.Drawing.SystemColors.Window
        Me.CmGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmGroup.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmGroup.Location = New System.Drawing.Point(191, 62)
        Me.CmGroup.Name = "CmGroup"
        Me.CmGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmGroup.Size = New System.Drawing.Size(273, 22)
        Me.CmGroup.TabIndex = 0
        '
        '_Label_52
        '
        Me._Label_52.BackColor = System.Drawing.Color.Transparent
        Me._Label_52.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_52.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_52.Location = New System.Drawing.Point(2, 9)
        Me._Label_52.Name = "_Label_52"
        Me._Label_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_52.Size = New System.Drawing.Size(553, 49)
        Me._Label_52.TabIndex = 13
        Me._Label_52.Text = resources.GetString("_Label_52.Text")
        '
        'LGroup
        '
        Me.LGroup.BackColor = System.Drawing.Color.Transparent
        Me.LGroup.Cursor = System.Windows.Forms.Cursors.Default
        Me.LGroup.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LGroup.Location = New System.Drawing.Point(41, 64)
        Me.LGroup.Name = "LGroup"
        Me.LGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LGroup.Size = New System.Drawing.Size(142, 19)
        Me.LGroup.TabIndex = 12
        Me.LGroup.Text = "Population Group:"
        Me.LGroup.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GRNut
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRNut.DisplayLayout.Appearance = Appearance15
        Me.GRNut.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 177
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 86
        UltraGridColumn5.Header.Caption = "Report Exceptions"
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn5.Width = 99
        UltraGridColumn6.Header.Caption = "Min Amount"
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Width = 72
        UltraGridColumn7.Header.Caption = "Max Amount"
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 76
        UltraGridColumn8.Header.VisiblePosition = 8
        UltraGridColumn8.Width = 45
        UltraGridColumn9.Header.Caption = "Amount Type"
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn9.Width = 87
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.GRNut.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GRNut.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRNut.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.GRNut.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRNut.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.GRNut.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRNut.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.GRNut.DisplayLayout.MaxColScrollRegions = 1
        Me.GRNut.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRNut.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRNut.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.GRNut.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRNut.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.GRNut.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRNut.DisplayLayout.Override.CellAppearance = Appearance7
        Me.GRNut.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRNut.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.GRNut.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance11.TextHAlignAsString = "Left"
        Me.GRNut.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.GRNut.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRNut.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.GRNut.DisplayLayout.Override.RowAppearance = Appearance13
        Me.GRNut.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRNut.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.GRNut.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRNut.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRNut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRNut.Location = New System.Drawing.Point(6, 90)
        Me.GRNut.Name = "GRNut"
        Me.GRNut.Size = New System.Drawing.Size(558, 272)
        Me.GRNut.TabIndex = 1
        Me.GRNut.Text = "UltraGrid1"
        '
        'FmNutParams
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(567, 422)
        Me.Controls.Add(Me.GRNut)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBEdit)
        Me.Controls.Add(Me.CmGroup)
        Me.Controls.Add(Me._Label_52)
        Me.Controls.Add(Me.LGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmNutParams"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nutrition Goals"
        CType(Me.GRNut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
