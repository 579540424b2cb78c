<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmFoodCalc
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

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CMSearch As System.Windows.Forms.ComboBox
    Public WithEvents PBSearch As System.Windows.Forms.Button
    Public WithEvents EnFood As System.Windows.Forms.TextBox
    Public WithEvents LBFoods As System.Windows.Forms.ListBox
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCalculate As System.Windows.Forms.Button
    Public WithEvents PBViewDetails As System.Windows.Forms.Button
    Public WithEvents LSearch As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents CmUnits As System.Windows.Forms.ComboBox
    Public WithEvents EnAmount As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents LCholesterol As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents LSodium As System.Windows.Forms.Label
    Public WithEvents LFiber As System.Windows.Forms.Label
    Public WithEvents LSatFat As System.Windows.Forms.Label
    Public WithEvents LProtein As System.Windows.Forms.Label
    Public WithEvents LCarbs As System.Windows.Forms.Label
    Public WithEvents LFat As System.Windows.Forms.Label
    Public WithEvents LCalories As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmFoodCalc))
        Me.CMSearch = New System.Windows.Forms.ComboBox()
        Me.PBSearch = New System.Windows.Forms.Button()
        Me.EnFood = New System.Windows.Forms.TextBox()
        Me.LBFoods = New System.Windows.Forms.ListBox()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.PBCalculate = New System.Windows.Forms.Button()
        Me.PBViewDetails = New System.Windows.Forms.Button()
        Me.LSearch = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmUnits = New System.Windows.Forms.ComboBox()
        Me.EnAmount = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LCholesterol = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LSodium = New System.Windows.Forms.Label()
        Me.LFiber = New System.Windows.Forms.Label()
        Me.LSatFat = New System.Windows.Forms.Label()
        Me.LProtein = New System.Windows.Forms.Label()
        Me.LCarbs = New System.Windows.Forms.Label()
        Me.LFat = New System.Windows.Forms.Label()
        Me.LCalories = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'CMSearch
        '
        Me.CMSearch.BackColor = System.Drawing.SystemColors.Window
        Me.CMSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMSearch.Items.AddRange(New Object() {"Contains All Words", "Begins With", "Contains Phrase"})
        Me.CMSearch.Location = New System.Drawing.Point(154, 23)
        Me.CMSearch.Name = "CMSearch"
        Me.CMSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMSearch.Size = New System.Drawing.Size(133, 22)
        Me.CMSearch.TabIndex = 0
        Me.CMSearch.Text = "Contains All Words"
        '
        'PBSearch
        '
        Me.PBSearch.BackColor = System.Drawing.SystemColors.Control
        Me.PBSearch.BackgroundImage = My.Resources.search
        Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSearch.Image = CType(resources.GetObject("PBSearch.Image"), System.Drawing.Image)
        Me.PBSearch.Location = New System.Drawing.Point(295, 40)
        Me.PBSearch.Name = "PBSearch"
        Me.PBSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSearch.Size = New System.Drawing.Size(63, 32)
        Me.PBSearch.TabIndex = 2
        Me.PBSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSearch.UseVisualStyleBackColor = False
        '
        'EnFood
        '
        Me.EnFood.AcceptsReturn = True
        Me.EnFood.BackColor = System.Drawing.SystemColors.Window
        Me.EnFood.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFood.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFood.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFood.Location = New System.Drawing.Point(92, 49)
        Me.EnFood.MaxLength = 0
        Me.EnFood.Name = "EnFood"
        Me.EnFood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFood.Size = New System.Drawing.Size(197, 20)
        Me.EnFood.TabIndex = 1
        '
        'LBFoods
        '
        Me.LBFoods.BackColor = System.Drawing.SystemColors.Window
        Me.LBFoods.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBFoods.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBFoods.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LBFoods.ItemHeight = 14
        Me.LBFoods.Location = New System.Drawing.Point(12, 78)
        Me.LBFoods.Name = "LBFoods"
        Me.LBFoods.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBFoods.Size = New System.Drawing.Size(422, 256)
        Me.LBFoods.TabIndex = 3
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.done_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(187, 445)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 8
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBCalculate
        '
        Me.PBCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.PBCalculate.BackgroundImage = My.Resources.re_calculate
        Me.PBCalculate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCalculate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCalculate.Location = New System.Drawing.Point(294, 407)
        Me.PBCalculate.Name = "PBCalculate"
        Me.PBCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCalculate.Size = New System.Drawing.Size(63, 32)
        Me.PBCalculate.TabIndex = 7
        Me.PBCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCalculate.UseVisualStyleBackColor = False
        '
        'PBViewDetails
        '
        Me.PBViewDetails.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewDetails.BackgroundImage = My.Resources.addl_details
        Me.PBViewDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewDetails.Location = New System.Drawing.Point(378, 345)
        Me.PBViewDetails.Name = "PBViewDetails"
        Me.PBViewDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewDetails.Size = New System.Drawing.Size(71, 21)
        Me.PBViewDetails.TabIndex = 4
        Me.PBViewDetails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewDetails.UseVisualStyleBackColor = False
        '
        'LSearch
        '
        Me.LSearch.BackColor = System.Drawing.Color.Transparent
        Me.LSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSearch.Location = New System.Drawing.Point(72, 25)
        Me.LSearch.Name = "LSearch"
        Me.LSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSearch.Size = New System.Drawing.Size(77, 16)
        Me.LSearch.TabIndex = 55
        Me.LSearch.Text = "Food Name"
        Me.LSearch.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(92, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(261, 15)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Enter the food you wish to find and Click Search."
        '
        'CmUnits
        '
        Me.CmUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CmUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmUnits.Location = New System.Drawing.Point(164, 415)
        Me.CmUnits.Name = "CmUnits"
        Me.CmUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmUnits.Size = New System.Drawing.Size(121, 22)
        Me.CmUnits.TabIndex = 6
        '
        'EnAmount
        '
        Me.EnAmount.AcceptsReturn = True
        Me.EnAmount.BackColor = System.Drawing.SystemColors.Window
        Me.EnAmount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAmount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAmount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAmount.Location = New System.Drawing.Point(122, 415)
        Me.EnAmount.MaxLength = 0
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAmount.Size = New System.Drawing.Size(33, 20)
        Me.EnAmount.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(67, 419)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(52, 16)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "Amount:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LCholesterol
        '
        Me.LCholesterol.BackColor = System.Drawing.Color.Transparent
        Me.LCholesterol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCholesterol.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCholesterol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCholesterol.Location = New System.Drawing.Point(311, 362)
        Me.LCholesterol.Name = "LCholesterol"
        Me.LCholesterol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCholesterol.Size = New System.Drawing.Size(66, 13)
        Me.LCholesterol.TabIndex = 52
        Me.LCholesterol.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(259, 389)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(45, 12)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Sodium:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(232, 375)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(72, 15)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Fiber:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(236, 348)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(68, 15)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Saturated Fat:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(92, 389)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Protein:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(49, 374)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "Carbohydrates:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(97, 362)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Fat:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(70, 348)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(65, 14)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Calories:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LSodium
        '
        Me.LSodium.BackColor = System.Drawing.Color.Transparent
        Me.LSodium.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSodium.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSodium.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSodium.Location = New System.Drawing.Point(311, 389)
        Me.LSodium.Name = "LSodium"
        Me.LSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSodium.Size = New System.Drawing.Size(66, 15)
        Me.LSodium.TabIndex = 44
        Me.LSodium.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LFiber
        '
        Me.LFiber.BackColor = System.Drawing.Color.Transparent
        Me.LFiber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFiber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFiber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFiber.Location = New System.Drawing.Point(311, 375)
        Me.LFiber.Name = "LFiber"
        Me.LFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFiber.Size = New System.Drawing.Size(66, 15)
        Me.LFiber.TabIndex = 43
        Me.LFiber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LSatFat
        '
        Me.LSatFat.BackColor = System.Drawing.Color.Transparent
        Me.LSatFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LSatFat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSatFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LSatFat.Location = New System.Drawing.Point(311, 348)
        Me.LSatFat.Name = "LSatFat"
        Me.LSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LSatFat.Size = New System.Drawing.Size(66, 15)
        Me.LSatFat.TabIndex = 42
        Me.LSatFat.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LProtein
        '
        Me.LProtein.BackColor = System.Drawing.Color.Transparent
        Me.LProtein.Cursor = System.Windows.Forms.Cursors.Default
        Me.LProtein.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LProtein.Location = New System.Drawing.Point(137, 387)
        Me.LProtein.Name = "LProtein"
        Me.LProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LProtein.Size = New System.Drawing.Size(94, 14)
        Me.LProtein.TabIndex = 41
        Me.LProtein.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LCarbs
        '
        Me.LCarbs.BackColor = System.Drawing.Color.Transparent
        Me.LCarbs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCarbs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCarbs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCarbs.Location = New System.Drawing.Point(137, 373)
        Me.LCarbs.Name = "LCarbs"
        Me.LCarbs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCarbs.Size = New System.Drawing.Size(94, 13)
        Me.LCarbs.TabIndex = 40
        Me.LCarbs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LFat
        '
        Me.LFat.BackColor = System.Drawing.Color.Transparent
        Me.LFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LFat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LFat.Location = New System.Drawing.Point(137, 360)
        Me.LFat.Name = "LFat"
        Me.LFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LFat.Size = New System.Drawing.Size(94, 14)
        Me.LFat.TabIndex = 39
        Me.LFat.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LCalories
        '
        Me.LCalories.BackColor = System.Drawing.Color.Transparent
        Me.LCalories.Cursor = System.Windows.Forms.Cursors.Default
        Me.LCalories.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCalories.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LCalories.Location = New System.Drawing.Point(137, 347)
        Me.LCalories.Name = "LCalories"
        Me.LCalories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LCalories.Size = New System.Drawing.Size(94, 15)
        Me.LCalories.TabIndex = 38
        Me.LCalories.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(242, 362)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Cholesterol:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmFoodCalc
        '
        Me.AcceptButton = Me.PBSearch
        Me.BackColor = System.Drawing.Color.FromArgb(165, 165, 165)
        Me.CancelButton = Me.PBOk
        Me.ClientSize = New System.Drawing.Size(455, 490)
        Me.Controls.Add(Me.CMSearch)
        Me.Controls.Add(Me.PBSearch)
        Me.Controls.Add(Me.EnFood)
        Me.Controls.Add(Me.LBFoods)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCalculate)
        Me.Controls.Add(Me.PBViewDetails)
        Me.Controls.Add(Me.LSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmUnits)
        Me.Controls.Add(Me.EnAmount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LCholesterol)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LSodium)
        Me.Controls.Add(Me.LFiber)
        Me.Controls.Add(Me.LSatFat)
        Me.Controls.Add(Me.LProtein)
        Me.Controls.Add(Me.LCarbs)
        Me.Controls.Add(Me.LFat)
        Me.Controls.Add(Me.LCalories)
        Me.Controls.Add(Me.Label19)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmFoodCalc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Food Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
