<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmItems
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmItems))
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style10 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style11 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style12 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style14 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style15 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style16 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style17 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style18 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style19 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style20 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style21 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style22 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style23 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style24 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style25 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style26 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Me.Label1 = New System.Windows.Forms.Label
        Me.LFee = New System.Windows.Forms.Label
        Me.EnName = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EnSalesTax = New System.Windows.Forms.TextBox
        Me.RBUnique = New System.Windows.Forms.RadioButton
        Me.RBNone = New System.Windows.Forms.RadioButton
        Me.RBDefault = New System.Windows.Forms.RadioButton
        Me.GItemType = New System.Windows.Forms.GroupBox
        Me.RBItem = New System.Windows.Forms.RadioButton
        Me.RBClass = New System.Windows.Forms.RadioButton
        Me.RBSession = New System.Windows.Forms.RadioButton
        Me.GAttendance = New System.Windows.Forms.GroupBox
        Me.RBYes = New System.Windows.Forms.RadioButton
        Me.RBAutomatic = New System.Windows.Forms.RadioButton
        Me.RBNo = New System.Windows.Forms.RadioButton
        Me.GClass = New System.Windows.Forms.GroupBox
        Me.PBRemoveSchedule = New System.Windows.Forms.Button
        Me.PBEditSchedule = New System.Windows.Forms.Button
        Me.PBAddSchedule = New System.Windows.Forms.Button
        Me.GRClasses = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.EnMin = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.EnMax = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.CmColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.LColor = New System.Windows.Forms.Label
        Me.LDuration2 = New System.Windows.Forms.Label
        Me.EnDuration = New System.Windows.Forms.NumericUpDown
        Me.LDuration = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GRPrices = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.PBAddPrice = New System.Windows.Forms.Button
        Me.PBEditPrice = New System.Windows.Forms.Button
        Me.PBRemovePrice = New System.Windows.Forms.Button
        Me.EnFee = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.LPrice = New System.Windows.Forms.Label
        Me.EnPrice = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.CBDeactivate = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GItemType.SuspendLayout()
        Me.GAttendance.SuspendLayout()
        Me.GClass.SuspendLayout()
        CType(Me.GRClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        '
        'LFee
        '
        Me.LFee.Location = New System.Drawing.Point(267, 159)
        Me.LFee.Name = "LFee"
        Me.LFee.Size = New System.Drawing.Size(66, 18)
        Me.LFee.TabIndex = 1
        Me.LFee.Text = "Cancel Fee:"
        '
        'EnName
        '
        Me.EnName.Location = New System.Drawing.Point(78, 6)
        Me.EnName.Name = "EnName"
        Me.EnName.Size = New System.Drawing.Size(411, 20)
        Me.EnName.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EnSalesTax)
        Me.GroupBox1.Controls.Add(Me.RBUnique)
        Me.GroupBox1.Controls.Add(Me.RBNone)
        Me.GroupBox1.Controls.Add(Me.RBDefault)
        Me.GroupBox1.Location = New System.Drawing.Point(353, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 80)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sales Tax"
        '
        'EnSalesTax
        '
        Me.EnSalesTax.Enabled = False
        Me.EnSalesTax.Location = New System.Drawing.Point(68, 53)
        Me.EnSalesTax.Name = "EnSalesTax"
        Me.EnSalesTax.Size = New System.Drawing.Size(48, 20)
        Me.EnSalesTax.TabIndex = 3
        '
        'RBUnique
        '
        Me.RBUnique.Location = New System.Drawing.Point(8, 56)
        Me.RBUnique.Name = "RBUnique"
        Me.RBUnique.Size = New System.Drawing.Size(58, 16)
        Me.RBUnique.TabIndex = 2
        Me.RBUnique.Text = "Unique"
        '
        'RBNone
        '
        Me.RBNone.Location = New System.Drawing.Point(8, 37)
        Me.RBNone.Name = "RBNone"
        Me.RBNone.Size = New System.Drawing.Size(84, 16)
        Me.RBNone.TabIndex = 1
        Me.RBNone.Text = "None"
        '
        'RBDefault
        '
        Me.RBDefault.Checked = True
        Me.RBDefault.Location = New System.Drawing.Point(8, 19)
        Me.RBDefault.Name = "RBDefault"
        Me.RBDefault.Size = New System.Drawing.Size(84, 16)
        Me.RBDefault.TabIndex = 0
        Me.RBDefault.TabStop = True
        Me.RBDefault.Text = "Use Default"
        '
        'GItemType
        '
        Me.GItemType.Controls.Add(Me.RBItem)
        Me.GItemType.Controls.Add(Me.RBClass)
        Me.GItemType.Controls.Add(Me.RBSession)
        Me.GItemType.Location = New System.Drawing.Point(34, 32)
        Me.GItemType.Name = "GItemType"
        Me.GItemType.Size = New System.Drawing.Size(134, 82)
        Me.GItemType.TabIndex = 1
        Me.GItemType.TabStop = False
        Me.GItemType.Text = "Product Type:"
        '
        'RBItem
        '
        Me.RBItem.Location = New System.Drawing.Point(10, 60)
        Me.RBItem.Name = "RBItem"
        Me.RBItem.Size = New System.Drawing.Size(52, 16)
        Me.RBItem.TabIndex = 2
        Me.RBItem.Text = "Item"
        '
        'RBClass
        '
        Me.RBClass.Location = New System.Drawing.Point(10, 38)
        Me.RBClass.Name = "RBClass"
        Me.RBClass.Size = New System.Drawing.Size(52, 20)
        Me.RBClass.TabIndex = 1
        Me.RBClass.Text = "Class"
        '
        'RBSession
        '
        Me.RBSession.Checked = True
        Me.RBSession.Location = New System.Drawing.Point(10, 20)
        Me.RBSession.Name = "RBSession"
        Me.RBSession.Size = New System.Drawing.Size(116, 16)
        Me.RBSession.TabIndex = 0
        Me.RBSession.TabStop = True
        Me.RBSession.Text = "Individual Session"
        '
        'GAttendance
        '
        Me.GAttendance.Controls.Add(Me.RBYes)
        Me.GAttendance.Controls.Add(Me.RBAutomatic)
        Me.GAttendance.Controls.Add(Me.RBNo)
        Me.GAttendance.Location = New System.Drawing.Point(174, 32)
        Me.GAttendance.Name = "GAttendance"
        Me.GAttendance.Size = New System.Drawing.Size(172, 96)
        Me.GAttendance.TabIndex = 2
        Me.GAttendance.TabStop = False
        Me.GAttendance.Text = "Track Client Attendance:"
        '
        'RBYes
        '
        Me.RBYes.Location = New System.Drawing.Point(11, 78)
        Me.RBYes.Name = "RBYes"
        Me.RBYes.Size = New System.Drawing.Size(75, 16)
        Me.RBYes.TabIndex = 2
        Me.RBYes.Text = "Manual"
        '
        'RBAutomatic
        '
        Me.RBAutomatic.Location = New System.Drawing.Point(11, 34)
        Me.RBAutomatic.Name = "RBAutomatic"
        Me.RBAutomatic.Size = New System.Drawing.Size(155, 46)
        Me.RBAutomatic.TabIndex = 1
        Me.RBAutomatic.Text = "Auto Attendance (Marks client attended after session/class date)"
        '
        'RBNo
        '
        Me.RBNo.Checked = True
        Me.RBNo.Location = New System.Drawing.Point(11, 20)
        Me.RBNo.Name = "RBNo"
        Me.RBNo.Size = New System.Drawing.Size(44, 12)
        Me.RBNo.TabIndex = 0
        Me.RBNo.TabStop = True
        Me.RBNo.Text = "No"
        '
        'GClass
        '
        Me.GClass.Controls.Add(Me.PBRemoveSchedule)
        Me.GClass.Controls.Add(Me.PBEditSchedule)
        Me.GClass.Controls.Add(Me.PBAddSchedule)
        Me.GClass.Controls.Add(Me.GRClasses)
        Me.GClass.Controls.Add(Me.EnMin)
        Me.GClass.Controls.Add(Me.Label8)
        Me.GClass.Controls.Add(Me.EnMax)
        Me.GClass.Controls.Add(Me.Label7)
        Me.GClass.Location = New System.Drawing.Point(6, 337)
        Me.GClass.Name = "GClass"
        Me.GClass.Size = New System.Drawing.Size(483, 164)
        Me.GClass.TabIndex = 12
        Me.GClass.TabStop = False
        Me.GClass.Text = "Class Schedule  Information:"
        Me.GClass.Visible = False
        '
        'PBRemoveSchedule
        '
        Me.PBRemoveSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveSchedule.Image = My.Resources.ManageRes._70X32_remove
        Me.PBRemoveSchedule.Location = New System.Drawing.Point(285, 133)
        Me.PBRemoveSchedule.Name = "PBRemoveSchedule"
        Me.PBRemoveSchedule.Size = New System.Drawing.Size(60, 28)
        Me.PBRemoveSchedule.TabIndex = 5
        Me.PBRemoveSchedule.UseVisualStyleBackColor = False
        '
        'PBEditSchedule
        '
        Me.PBEditSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditSchedule.Image = My.Resources.ManageRes._70X32_edit
        Me.PBEditSchedule.Location = New System.Drawing.Point(211, 133)
        Me.PBEditSchedule.Name = "PBEditSchedule"
        Me.PBEditSchedule.Size = New System.Drawing.Size(60, 28)
        Me.PBEditSchedule.TabIndex = 4
        Me.PBEditSchedule.UseVisualStyleBackColor = False
        '
        'PBAddSchedule
        '
        Me.PBAddSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddSchedule.Image = My.Resources.ManageRes._70X32_add
        Me.PBAddSchedule.Location = New System.Drawing.Point(137, 133)
        Me.PBAddSchedule.Name = "PBAddSchedule"
        Me.PBAddSchedule.Size = New System.Drawing.Size(60, 28)
        Me.PBAddSchedule.TabIndex = 3
        Me.PBAddSchedule.UseVisualStyleBackColor = False
        '
        'GRClasses
        '
        Me.GRClasses.AllowUpdate = False
        Me.GRClasses.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClasses.CaptionHeight = 17
        Me.GRClasses.CaptionStyle = Style1
        Me.GRClasses.CollapseColor = System.Drawing.Color.Black
        Me.GRClasses.EditorStyle = Style2
        Me.GRClasses.EvenRowStyle = Style3
        Me.GRClasses.ExpandColor = System.Drawing.Color.Black
        Me.GRClasses.FilterBarStyle = Style4
        Me.GRClasses.FooterStyle = Style5
        Me.GRClasses.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClasses.GroupStyle = Style6
        Me.GRClasses.HeadingStyle = Style7
        Me.GRClasses.HighLightRowStyle = Style8
        Me.GRClasses.Images.Add(CType(resources.GetObject("GRClasses.Images"), System.Drawing.Image))
        Me.GRClasses.InactiveStyle = Style9
        Me.GRClasses.Location = New System.Drawing.Point(12, 45)
        Me.GRClasses.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClasses.Name = "GRClasses"
        Me.GRClasses.OddRowStyle = Style10
        Me.GRClasses.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClasses.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClasses.PreviewInfo.ZoomFactor = 75
        Me.GRClasses.PrintInfo.PageSettings = CType(resources.GetObject("GRClasses.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClasses.RecordSelectorStyle = Style11
        Me.GRClasses.RecordSelectorWidth = 17
        Me.GRClasses.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClasses.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClasses.RowHeight = 15
        Me.GRClasses.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClasses.SelectedStyle = Style12
        Me.GRClasses.Size = New System.Drawing.Size(465, 87)
        Me.GRClasses.Style = Style13
        Me.GRClasses.TabIndex = 2
        Me.GRClasses.Text = "C1TrueDBGrid2"
        Me.GRClasses.PropBag = resources.GetString("GRClasses.PropBag")
        '
        'EnMin
        '
        Me.EnMin.Location = New System.Drawing.Point(194, 20)
        Me.EnMin.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnMin.Name = "EnMin"
        Me.EnMin.Size = New System.Drawing.Size(40, 20)
        Me.EnMin.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(115, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Min Class Size:"
        '
        'EnMax
        '
        Me.EnMax.Location = New System.Drawing.Point(327, 21)
        Me.EnMax.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.EnMax.Name = "EnMax"
        Me.EnMax.Size = New System.Drawing.Size(40, 20)
        Me.EnMax.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(242, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Max Class Size:"
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(297, 527)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 15
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(212, 527)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 14
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(127, 527)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 13
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'CmColor
        '
        Me.CmColor.DefaultColor = System.Drawing.Color.Red
        Me.CmColor.Location = New System.Drawing.Point(321, 129)
        Me.CmColor.Name = "CmColor"
        Me.CmColor.Size = New System.Drawing.Size(88, 21)
        Me.CmColor.TabIndex = 5
        Me.CmColor.Text = "Red"
        '
        'LColor
        '
        Me.LColor.Location = New System.Drawing.Point(233, 133)
        Me.LColor.Name = "LColor"
        Me.LColor.Size = New System.Drawing.Size(84, 16)
        Me.LColor.TabIndex = 117
        Me.LColor.Text = "Calendar Color:"
        '
        'LDuration2
        '
        Me.LDuration2.Location = New System.Drawing.Point(180, 131)
        Me.LDuration2.Name = "LDuration2"
        Me.LDuration2.Size = New System.Drawing.Size(47, 18)
        Me.LDuration2.TabIndex = 121
        Me.LDuration2.Text = "minutes"
        '
        'EnDuration
        '
        Me.EnDuration.Location = New System.Drawing.Point(125, 129)
        Me.EnDuration.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.EnDuration.Name = "EnDuration"
        Me.EnDuration.Size = New System.Drawing.Size(55, 20)
        Me.EnDuration.TabIndex = 4
        '
        'LDuration
        '
        Me.LDuration.Location = New System.Drawing.Point(75, 133)
        Me.LDuration.Name = "LDuration"
        Me.LDuration.Size = New System.Drawing.Size(53, 16)
        Me.LDuration.TabIndex = 119
        Me.LDuration.Text = "Duration:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(133, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 19)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Enter the price for multiple quantities:"
        '
        'GRPrices
        '
        Me.GRPrices.AllowColSelect = False
        Me.GRPrices.AllowUpdate = False
        Me.GRPrices.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRPrices.CaptionHeight = 17
        Me.GRPrices.CaptionStyle = Style14
        Me.GRPrices.CollapseColor = System.Drawing.Color.Black
        Me.GRPrices.EditorStyle = Style15
        Me.GRPrices.EvenRowStyle = Style16
        Me.GRPrices.ExpandColor = System.Drawing.Color.Black
        Me.GRPrices.FilterBarStyle = Style17
        Me.GRPrices.FooterStyle = Style18
        Me.GRPrices.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRPrices.GroupStyle = Style19
        Me.GRPrices.HeadingStyle = Style20
        Me.GRPrices.HighLightRowStyle = Style21
        Me.GRPrices.Images.Add(CType(resources.GetObject("GRPrices.Images"), System.Drawing.Image))
        Me.GRPrices.InactiveStyle = Style22
        Me.GRPrices.Location = New System.Drawing.Point(136, 195)
        Me.GRPrices.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRPrices.Name = "GRPrices"
        Me.GRPrices.OddRowStyle = Style23
        Me.GRPrices.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRPrices.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRPrices.PreviewInfo.ZoomFactor = 75
        Me.GRPrices.PrintInfo.PageSettings = CType(resources.GetObject("GRPrices.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRPrices.RecordSelectorStyle = Style24
        Me.GRPrices.RecordSelectorWidth = 17
        Me.GRPrices.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRPrices.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRPrices.RowHeight = 15
        Me.GRPrices.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRPrices.SelectedStyle = Style25
        Me.GRPrices.Size = New System.Drawing.Size(226, 112)
        Me.GRPrices.Style = Style26
        Me.GRPrices.TabIndex = 8
        Me.GRPrices.Text = "C1TrueDBGrid1"
        Me.GRPrices.PropBag = resources.GetString("GRPrices.PropBag")
        '
        'PBAddPrice
        '
        Me.PBAddPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddPrice.Image = My.Resources.ManageRes._70X32_add
        Me.PBAddPrice.Location = New System.Drawing.Point(145, 308)
        Me.PBAddPrice.Name = "PBAddPrice"
        Me.PBAddPrice.Size = New System.Drawing.Size(60, 28)
        Me.PBAddPrice.TabIndex = 9
        Me.PBAddPrice.UseVisualStyleBackColor = False
        '
        'PBEditPrice
        '
        Me.PBEditPrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditPrice.Image = My.Resources.ManageRes._70X32_edit
        Me.PBEditPrice.Location = New System.Drawing.Point(219, 308)
        Me.PBEditPrice.Name = "PBEditPrice"
        Me.PBEditPrice.Size = New System.Drawing.Size(60, 28)
        Me.PBEditPrice.TabIndex = 10
        Me.PBEditPrice.UseVisualStyleBackColor = False
        '
        'PBRemovePrice
        '
        Me.PBRemovePrice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemovePrice.Image = My.Resources.ManageRes._70X32_remove
        Me.PBRemovePrice.Location = New System.Drawing.Point(293, 308)
        Me.PBRemovePrice.Name = "PBRemovePrice"
        Me.PBRemovePrice.Size = New System.Drawing.Size(60, 28)
        Me.PBRemovePrice.TabIndex = 11
        Me.PBRemovePrice.UseVisualStyleBackColor = False
        '
        'EnFee
        '
        Me.EnFee.Location = New System.Drawing.Point(330, 156)
        Me.EnFee.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.EnFee.MaskInput = ""
        Me.EnFee.Name = "EnFee"
        Me.EnFee.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EnFee.Size = New System.Drawing.Size(89, 21)
        Me.EnFee.TabIndex = 7
        '
        'LPrice
        '
        Me.LPrice.Location = New System.Drawing.Point(-1, 156)
        Me.LPrice.Name = "LPrice"
        Me.LPrice.Size = New System.Drawing.Size(142, 21)
        Me.LPrice.TabIndex = 128
        Me.LPrice.Text = "Price for a single session:"
        Me.LPrice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EnPrice
        '
        Me.EnPrice.Location = New System.Drawing.Point(147, 156)
        Me.EnPrice.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.EnPrice.MaskInput = ""
        Me.EnPrice.Name = "EnPrice"
        Me.EnPrice.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EnPrice.Size = New System.Drawing.Size(89, 21)
        Me.EnPrice.TabIndex = 6
        '
        'CBDeactivate
        '
        Me.CBDeactivate.AutoSize = True
        Me.CBDeactivate.Location = New System.Drawing.Point(104, 509)
        Me.CBDeactivate.Name = "CBDeactivate"
        Me.CBDeactivate.Size = New System.Drawing.Size(291, 17)
        Me.CBDeactivate.TabIndex = 129
        Me.CBDeactivate.Text = "Deactivate (This item will not show up in drop down lists)"
        Me.CBDeactivate.UseVisualStyleBackColor = True
        '
        'FmItems
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.ClientSize = New System.Drawing.Size(498, 568)
        Me.Controls.Add(Me.CBDeactivate)
        Me.Controls.Add(Me.EnPrice)
        Me.Controls.Add(Me.LPrice)
        Me.Controls.Add(Me.EnFee)
        Me.Controls.Add(Me.PBRemovePrice)
        Me.Controls.Add(Me.PBEditPrice)
        Me.Controls.Add(Me.PBAddPrice)
        Me.Controls.Add(Me.GRPrices)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LDuration2)
        Me.Controls.Add(Me.EnDuration)
        Me.Controls.Add(Me.LDuration)
        Me.Controls.Add(Me.GClass)
        Me.Controls.Add(Me.CmColor)
        Me.Controls.Add(Me.LColor)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.GAttendance)
        Me.Controls.Add(Me.GItemType)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.LFee)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmItems"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Products"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GItemType.ResumeLayout(False)
        Me.GAttendance.ResumeLayout(False)
        Me.GClass.ResumeLayout(False)
        CType(Me.GRClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPrice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LFee As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GItemType As System.Windows.Forms.GroupBox
    Friend WithEvents RBSession As System.Windows.Forms.RadioButton
    Friend WithEvents RBClass As System.Windows.Forms.RadioButton
    Friend WithEvents RBItem As System.Windows.Forms.RadioButton
    Friend WithEvents GClass As System.Windows.Forms.GroupBox
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LColor As System.Windows.Forms.Label
    Friend WithEvents GAttendance As System.Windows.Forms.GroupBox
    Friend WithEvents EnSalesTax As System.Windows.Forms.TextBox
    Friend WithEvents RBUnique As System.Windows.Forms.RadioButton
    Friend WithEvents RBNone As System.Windows.Forms.RadioButton
    Friend WithEvents RBDefault As System.Windows.Forms.RadioButton
    Friend WithEvents RBYes As System.Windows.Forms.RadioButton
    Friend WithEvents RBAutomatic As System.Windows.Forms.RadioButton
    Friend WithEvents RBNo As System.Windows.Forms.RadioButton
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Friend WithEvents CmColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents EnMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents EnMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents LDuration2 As System.Windows.Forms.Label
    Friend WithEvents EnDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GRPrices As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBAddPrice As System.Windows.Forms.Button
    Friend WithEvents PBEditPrice As System.Windows.Forms.Button
    Friend WithEvents PBRemovePrice As System.Windows.Forms.Button
    Friend WithEvents EnFee As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents LPrice As System.Windows.Forms.Label
    Friend WithEvents EnPrice As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents PBRemoveSchedule As System.Windows.Forms.Button
    Friend WithEvents PBEditSchedule As System.Windows.Forms.Button
    Friend WithEvents PBAddSchedule As System.Windows.Forms.Button
    Friend WithEvents GRClasses As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents CBDeactivate As System.Windows.Forms.CheckBox
    Friend WithEvents LDuration As System.Windows.Forms.Label
End Class
