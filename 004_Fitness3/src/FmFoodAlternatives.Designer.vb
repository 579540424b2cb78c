<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmFoodAlternatives
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me._Frame_13 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PBViewDetails = New System.Windows.Forms.Button
        Me._Label_72 = New System.Windows.Forms.Label
        Me._Label_73 = New System.Windows.Forms.Label
        Me._Label_75 = New System.Windows.Forms.Label
        Me._Label_76 = New System.Windows.Forms.Label
        Me._Label_85 = New System.Windows.Forms.Label
        Me._Label_86 = New System.Windows.Forms.Label
        Me._Label_87 = New System.Windows.Forms.Label
        Me.LChol = New System.Windows.Forms.Label
        Me.LFiber = New System.Windows.Forms.Label
        Me.LCal = New System.Windows.Forms.Label
        Me.LFat = New System.Windows.Forms.Label
        Me.LCarb = New System.Windows.Forms.Label
        Me.LProtein = New System.Windows.Forms.Label
        Me.LSatFat = New System.Windows.Forms.Label
        Me.LSodium = New System.Windows.Forms.Label
        Me._Label_42 = New System.Windows.Forms.Label
        Me.GRFoods = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBSelect = New System.Windows.Forms.Button
        Me._Frame_13.SuspendLayout()
        CType(Me.GRFoods, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Frame_13
        '
        Me._Frame_13.BackColor = System.Drawing.Color.Transparent
        Me._Frame_13.Controls.Add(Me.Label1)
        Me._Frame_13.Controls.Add(Me.PBViewDetails)
        Me._Frame_13.Controls.Add(Me._Label_72)
        Me._Frame_13.Controls.Add(Me._Label_73)
        Me._Frame_13.Controls.Add(Me._Label_75)
        Me._Frame_13.Controls.Add(Me._Label_76)
        Me._Frame_13.Controls.Add(Me._Label_85)
        Me._Frame_13.Controls.Add(Me._Label_86)
        Me._Frame_13.Controls.Add(Me._Label_87)
        Me._Frame_13.Controls.Add(Me.LChol)
        Me._Frame_13.Controls.Add(Me.LFiber)
        Me._Frame_13.Controls.Add(Me.LCal)
        Me._Frame_13.Controls.Add(Me.LFat)
        Me._Frame_13.Controls.Add(Me.LCarb)
        Me._Frame_13.Controls.Add(Me.LProtein)
        Me._Frame_13.Controls.Add(Me.LSatFat)
        Me._Frame_13.Controls.Add(Me.LSodium)
        Me._Frame_13.Controls.Add(Me._Label_42)
        Me._Frame_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_13.Location = New System.Drawing.Point(6, 356)
        Me._Frame_13.Name = "_Frame_13"
        Me._Frame_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_13.Size = New System.Drawing.Size(395, 95)
        Me._Frame_13.TabIndex = 1
        Me._Frame_13.Text = "Frame22"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(308, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number in () shows difference in selected and original food."
        '
        'PBViewDetails
        '
        Me.PBViewDetails.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewDetails.BackgroundImage = My.Resources.Resources.addl_details
        Me.PBViewDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewDetails.Location = New System.Drawing.Point(320, 3)
        Me.PBViewDetails.Name = "PBViewDetails"
        Me.PBViewDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewDetails.Size = New System.Drawing.Size(72, 22)
        Me.PBViewDetails.TabIndex = 1
        Me.PBViewDetails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewDetails.UseVisualStyleBackColor = False
        '
        '_Label_72
        '
        Me._Label_72.BackColor = System.Drawing.Color.Transparent
        Me._Label_72.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_72.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_72.Location = New System.Drawing.Point(216, 71)
        Me._Label_72.Name = "_Label_72"
        Me._Label_72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_72.Size = New System.Drawing.Size(56, 15)
        Me._Label_72.TabIndex = 33
        Me._Label_72.Text = "Sodium:"
        Me._Label_72.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_73
        '
        Me._Label_73.BackColor = System.Drawing.Color.Transparent
        Me._Label_73.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_73.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_73.Location = New System.Drawing.Point(200, 56)
        Me._Label_73.Name = "_Label_73"
        Me._Label_73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_73.Size = New System.Drawing.Size(72, 15)
        Me._Label_73.TabIndex = 32
        Me._Label_73.Text = "Fiber:"
        Me._Label_73.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_75
        '
        Me._Label_75.BackColor = System.Drawing.Color.Transparent
        Me._Label_75.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_75.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_75.Location = New System.Drawing.Point(213, 25)
        Me._Label_75.Name = "_Label_75"
        Me._Label_75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_75.Size = New System.Drawing.Size(59, 15)
        Me._Label_75.TabIndex = 31
        Me._Label_75.Text = "Sat. Fat:"
        Me._Label_75.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_76
        '
        Me._Label_76.BackColor = System.Drawing.Color.Transparent
        Me._Label_76.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_76.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_76.Location = New System.Drawing.Point(50, 71)
        Me._Label_76.Name = "_Label_76"
        Me._Label_76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_76.Size = New System.Drawing.Size(56, 15)
        Me._Label_76.TabIndex = 30
        Me._Label_76.Text = "Protein:"
        Me._Label_76.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_85
        '
        Me._Label_85.BackColor = System.Drawing.Color.Transparent
        Me._Label_85.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_85.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_85.Location = New System.Drawing.Point(21, 56)
        Me._Label_85.Name = "_Label_85"
        Me._Label_85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_85.Size = New System.Drawing.Size(85, 15)
        Me._Label_85.TabIndex = 29
        Me._Label_85.Text = "Carbohydrates:"
        Me._Label_85.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_86
        '
        Me._Label_86.BackColor = System.Drawing.Color.Transparent
        Me._Label_86.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_86.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_86.Location = New System.Drawing.Point(69, 41)
        Me._Label_86.Name = "_Label_86"
        Me._Label_86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_86.Size = New System.Drawing.Size(37, 15)
        Me._Label_86.TabIndex = 28
        Me._Label_86.Text = "Fat:"
        Me._Label_86.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label_87
        '
        Me._Label_87.BackColor = System.Drawing.Color.Transparent
        Me._Label_87.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_87.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_87.Location = New System.Drawing.Point(32, 26)
        Me._Label_87.Name = "_Label_87"
        Me._Label_87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_87.Size = New System.Drawing.Size(74, 15)
        Me._Label_87.TabIndex = 27
        Me._Label_87.Text = "Calories:"
        Me._Label_87.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LChol
        '
        Me.LChol.BackColor = System.Drawing.Color.Transparent
        Me.LChol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LChol.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LChol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LChol.Location = New System.Drawing.Point(278, 41)
        Me.LChol.Name = "LChol"
        Me.LChol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LChol.Size = New System.Drawing.Size(90, 14)
        Me.LChol.TabIndex = 26
        '
        'LFiber
        '
        Me.LFiber.BackColor = System.Drawing.Color.Transparent
        Me.LFiber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFiber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFiber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFiber.Location = New System.Drawing.Point(278, 56)
        Me.LFiber.Name = "LFiber"
        Me.LFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFiber.Size = New System.Drawing.Size(90, 14)
        Me.LFiber.TabIndex = 25
        '
        'LCal
        '
        Me.LCal.BackColor = System.Drawing.Color.Transparent
        Me.LCal.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCal.Location = New System.Drawing.Point(105, 26)
        Me.LCal.Name = "LCal"
        Me.LCal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCal.Size = New System.Drawing.Size(90, 14)
        Me.LCal.TabIndex = 24
        '
        'LFat
        '
        Me.LFat.BackColor = System.Drawing.Color.Transparent
        Me.LFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFat.Location = New System.Drawing.Point(105, 41)
        Me.LFat.Name = "LFat"
        Me.LFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFat.Size = New System.Drawing.Size(90, 14)
        Me.LFat.TabIndex = 23
        '
        'LCarb
        '
        Me.LCarb.BackColor = System.Drawing.Color.Transparent
        Me.LCarb.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCarb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCarb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCarb.Location = New System.Drawing.Point(105, 56)
        Me.LCarb.Name = "LCarb"
        Me.LCarb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCarb.Size = New System.Drawing.Size(90, 14)
        Me.LCarb.TabIndex = 22
        '
        'LProtein
        '
        Me.LProtein.BackColor = System.Drawing.Color.Transparent
        Me.LProtein.Cursor = System.Windows.Forms.Cursors.Default
        Me.LProtein.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LProtein.Location = New System.Drawing.Point(105, 72)
        Me.LProtein.Name = "LProtein"
        Me.LProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LProtein.Size = New System.Drawing.Size(90, 14)
        Me.LProtein.TabIndex = 21
        '
        'LSatFat
        '
        Me.LSatFat.BackColor = System.Drawing.Color.Transparent
        Me.LSatFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSatFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSatFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSatFat.Location = New System.Drawing.Point(278, 25)
        Me.LSatFat.Name = "LSatFat"
        Me.LSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSatFat.Size = New System.Drawing.Size(90, 14)
        Me.LSatFat.TabIndex = 20
        '
        'LSodium
        '
        Me.LSodium.BackColor = System.Drawing.Color.Transparent
        Me.LSodium.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSodium.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSodium.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSodium.Location = New System.Drawing.Point(278, 71)
        Me.LSodium.Name = "LSodium"
        Me.LSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSodium.Size = New System.Drawing.Size(90, 14)
        Me.LSodium.TabIndex = 19
        '
        '_Label_42
        '
        Me._Label_42.BackColor = System.Drawing.Color.Transparent
        Me._Label_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_42.Location = New System.Drawing.Point(201, 41)
        Me._Label_42.Name = "_Label_42"
        Me._Label_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_42.Size = New System.Drawing.Size(71, 15)
        Me._Label_42.TabIndex = 18
        Me._Label_42.Text = "Cholesterol:"
        Me._Label_42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GRFoods
        '
        Me.GRFoods.AllowDrop = True
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance10.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRFoods.DisplayLayout.Appearance = Appearance10
        Me.GRFoods.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GRFoods.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRFoods.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.GRFoods.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRFoods.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.GRFoods.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRFoods.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.GRFoods.DisplayLayout.MaxColScrollRegions = 1
        Me.GRFoods.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRFoods.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRFoods.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.GRFoods.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRFoods.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.GRFoods.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRFoods.DisplayLayout.Override.CellAppearance = Appearance17
        Me.GRFoods.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRFoods.DisplayLayout.Override.CellPadding = 0
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.GRFoods.DisplayLayout.Override.GroupByRowAppearance = Appearance20
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance13.TextHAlignAsString = "Left"
        Me.GRFoods.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.GRFoods.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRFoods.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.GRFoods.DisplayLayout.Override.RowAppearance = Appearance14
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRFoods.DisplayLayout.Override.RowSelectorAppearance = Appearance21
        Me.GRFoods.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRFoods.DisplayLayout.Override.TemplateAddRowAppearance = Appearance22
        Me.GRFoods.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRFoods.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRFoods.Location = New System.Drawing.Point(23, 12)
        Me.GRFoods.Name = "GRFoods"
        Me.GRFoods.Size = New System.Drawing.Size(360, 338)
        Me.GRFoods.TabIndex = 0
        Me.GRFoods.Text = "UltraGrid1"
        Me.GRFoods.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnUpdate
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
        Me.PBCancel.Location = New System.Drawing.Point(169, 457)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(68, 40)
        Me.PBCancel.TabIndex = 3
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(257, 457)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(68, 40)
        Me.PBHelp.TabIndex = 4
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBSelect
        '
        Me.PBSelect.BackColor = System.Drawing.SystemColors.Control
        Me.PBSelect.BackgroundImage = My.Resources.Resources.select_food
        Me.PBSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSelect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelect.Location = New System.Drawing.Point(78, 457)
        Me.PBSelect.Name = "PBSelect"
        Me.PBSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelect.Size = New System.Drawing.Size(66, 38)
        Me.PBSelect.TabIndex = 2
        Me.PBSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSelect.UseVisualStyleBackColor = False
        '
        'FmFoodAlternatives
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(406, 497)
        Me.Controls.Add(Me.PBSelect)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me._Frame_13)
        Me.Controls.Add(Me.GRFoods)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmFoodAlternatives"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Alternative Food:"
        Me._Frame_13.ResumeLayout(False)
        CType(Me.GRFoods, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _Frame_13 As System.Windows.Forms.Panel
    Public WithEvents PBViewDetails As System.Windows.Forms.Button
    Public WithEvents _Label_72 As System.Windows.Forms.Label
    Public WithEvents _Label_73 As System.Windows.Forms.Label
    Public WithEvents _Label_75 As System.Windows.Forms.Label
    Public WithEvents _Label_76 As System.Windows.Forms.Label
    Public WithEvents _Label_85 As System.Windows.Forms.Label
    Public WithEvents _Label_86 As System.Windows.Forms.Label
    Public WithEvents _Label_87 As System.Windows.Forms.Label
    Public WithEvents LChol As System.Windows.Forms.Label
    Public WithEvents LFiber As System.Windows.Forms.Label
    Public WithEvents LCal As System.Windows.Forms.Label
    Public WithEvents LFat As System.Windows.Forms.Label
    Public WithEvents LCarb As System.Windows.Forms.Label
    Public WithEvents LProtein As System.Windows.Forms.Label
    Public WithEvents LSatFat As System.Windows.Forms.Label
    Public WithEvents LSodium As System.Windows.Forms.Label
    Public WithEvents _Label_42 As System.Windows.Forms.Label
    Friend WithEvents GRFoods As Infragistics.Win.UltraWinGrid.UltraGrid
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents PBSelect As System.Windows.Forms.Button

End Class
