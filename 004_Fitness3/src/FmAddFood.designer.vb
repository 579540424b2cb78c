Partial Class FmAddFood
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRWeightId")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRAmount")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRDescription", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRGrams")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRNutId")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRNutOrder")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRDescription")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRValue")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("GRUnits")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmWeight = New System.Windows.Forms.ComboBox
        Me.EnWeight = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LUnits = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.GRAmount = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GRNutInfo = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.EnCalorie = New System.Windows.Forms.NumericUpDown
        Me.EnFat = New System.Windows.Forms.NumericUpDown
        Me.EnSat = New System.Windows.Forms.NumericUpDown
        Me.EnCholesterol = New System.Windows.Forms.NumericUpDown
        Me.EnCarb = New System.Windows.Forms.NumericUpDown
        Me.EnProtein = New System.Windows.Forms.NumericUpDown
        Me.EnFiber = New System.Windows.Forms.NumericUpDown
        Me.EnSodium = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBAddUnit = New System.Windows.Forms.Button
        Me.PBEditUnit = New System.Windows.Forms.Button
        Me.PBDeleteUnit = New System.Windows.Forms.Button
        Me.PBAddInfo = New System.Windows.Forms.Button
        Me.PBEditInfo = New System.Windows.Forms.Button
        Me.PBDeleteInfo = New System.Windows.Forms.Button
        Me.EnName = New System.Windows.Forms.TextBox
        Me.EnCommon = New System.Windows.Forms.TextBox
        Me.PBPrev = New System.Windows.Forms.Button
        Me.PBNext = New System.Windows.Forms.Button
        Me.PBOunces = New System.Windows.Forms.Button
        Me.LId = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.CmCategory = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRNutInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCalorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCarb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(388, 78)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(181, 45)
        Me.Frame1.TabIndex = 40
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Default Weight for Food:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(4, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(43, 17)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Amount:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(4, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(123, 17)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Common Name (Optional):"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(154, 298)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(52, 16)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "milligram(s)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(93, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(383, 29)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "The below list contains all measurements and their gram equivalant for the food."
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(215, 219)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(281, 18)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Additional Nutritional Information:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(154, 271)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "gram(s)"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(154, 403)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(52, 16)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "milligram(s)"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(154, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(39, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "gram(s)"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(154, 349)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "gram(s)"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(154, 323)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(39, 16)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "gram(s)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(154, 242)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "gram(s)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(154, 216)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Kcal(s)"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmWeight)
        Me.GroupBox1.Controls.Add(Me.EnWeight)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(335, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(233, 45)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Default Weight for Food:"
        '
        'CmWeight
        '
        Me.CmWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmWeight.FormattingEnabled = True
        Me.CmWeight.Location = New System.Drawing.Point(119, 17)
        Me.CmWeight.Name = "CmWeight"
        Me.CmWeight.Size = New System.Drawing.Size(105, 22)
        Me.CmWeight.TabIndex = 2
        '
        'EnWeight
        '
        Me.EnWeight.DecimalPlaces = 2
        Me.EnWeight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnWeight.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnWeight.Location = New System.Drawing.Point(53, 17)
        Me.EnWeight.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnWeight.Name = "EnWeight"
        Me.EnWeight.Size = New System.Drawing.Size(62, 21)
        Me.EnWeight.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(2, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(52, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Amount:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(153, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(55, 17)
        Me.Label14.TabIndex = 72
        Me.Label14.Text = "Kcal(s)"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(153, 273)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(52, 17)
        Me.Label15.TabIndex = 71
        Me.Label15.Text = "gram(s)"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(153, 354)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(52, 17)
        Me.Label16.TabIndex = 70
        Me.Label16.Text = "gram(s)"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(153, 380)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(52, 17)
        Me.Label17.TabIndex = 69
        Me.Label17.Text = "gram(s)"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(153, 407)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(52, 17)
        Me.Label18.TabIndex = 68
        Me.Label18.Text = "gram(s)"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(153, 434)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(65, 16)
        Me.Label19.TabIndex = 67
        Me.Label19.Text = "milligram(s)"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(153, 302)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(52, 17)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "gram(s)"
        '
        'LUnits
        '
        Me.LUnits.BackColor = System.Drawing.Color.Transparent
        Me.LUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LUnits.Location = New System.Drawing.Point(4, 223)
        Me.LUnits.Name = "LUnits"
        Me.LUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LUnits.Size = New System.Drawing.Size(522, 18)
        Me.LUnits.TabIndex = 65
        Me.LUnits.Text = "All nutrient measurements are for a 100 gram portion."
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(214, 250)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(281, 18)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "Additional Nutritional Information:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(38, 88)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(403, 18)
        Me.Label23.TabIndex = 63
        Me.Label23.Text = "The below list contains all measurements and their gram equivalant for the food."
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(153, 329)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(65, 16)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "milligram(s)"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(-4, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(143, 16)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Common Name (Optional):"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(-4, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(143, 16)
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Food Name:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GRAmount
        '
        Appearance1.BackColor = System.Drawing.Color.Silver
        Appearance1.BackColor2 = System.Drawing.Color.Silver
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRAmount.DisplayLayout.Appearance = Appearance1
        Me.GRAmount.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn31.Header.VisiblePosition = 0
        UltraGridColumn31.Hidden = True
        UltraGridColumn31.Width = 34
        UltraGridColumn32.Header.Caption = "Amount"
        UltraGridColumn32.Header.VisiblePosition = 1
        UltraGridColumn32.Width = 55
        UltraGridColumn33.Header.Caption = "Description"
        UltraGridColumn33.Header.VisiblePosition = 2
        UltraGridColumn33.Width = 84
        UltraGridColumn34.Header.Caption = "Grams"
        UltraGridColumn34.Header.VisiblePosition = 3
        UltraGridColumn34.Width = 59
        UltraGridBand7.Columns.AddRange(New Object() {UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34})
        Me.GRAmount.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.GRAmount.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRAmount.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.GRAmount.DisplayLayout.GroupByBox.Appearance = Appearance36
        Appearance37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRAmount.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance37
        Me.GRAmount.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance38.BackColor2 = System.Drawing.SystemColors.Control
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRAmount.DisplayLayout.GroupByBox.PromptAppearance = Appearance38
        Me.GRAmount.DisplayLayout.MaxColScrollRegions = 1
        Me.GRAmount.DisplayLayout.MaxRowScrollRegions = 1
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRAmount.DisplayLayout.Override.ActiveCellAppearance = Appearance39
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Appearance40.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRAmount.DisplayLayout.Override.ActiveRowAppearance = Appearance40
        Me.GRAmount.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRAmount.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Me.GRAmount.DisplayLayout.Override.CardAreaAppearance = Appearance41
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRAmount.DisplayLayout.Override.CellAppearance = Appearance42
        Me.GRAmount.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GRAmount.DisplayLayout.Override.CellPadding = 0
        Appearance43.BackColor = System.Drawing.SystemColors.Control
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.GRAmount.DisplayLayout.Override.GroupByRowAppearance = Appearance43
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance44.TextHAlignAsString = "Left"
        Me.GRAmount.DisplayLayout.Override.HeaderAppearance = Appearance44
        Me.GRAmount.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GRAmount.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Me.GRAmount.DisplayLayout.Override.RowAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance46.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRAmount.DisplayLayout.Override.RowSelectorAppearance = Appearance46
        Me.GRAmount.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRAmount.DisplayLayout.Override.TemplateAddRowAppearance = Appearance22
        Me.GRAmount.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRAmount.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRAmount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRAmount.Location = New System.Drawing.Point(47, 109)
        Me.GRAmount.Name = "GRAmount"
        Me.GRAmount.Size = New System.Drawing.Size(219, 100)
        Me.GRAmount.TabIndex = 3
        Me.GRAmount.Text = "UltraGrid1"
        '
        'GRNutInfo
        '
        Appearance2.BackColor = System.Drawing.Color.Silver
        Appearance2.BackColor2 = System.Drawing.Color.Silver
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRNutInfo.DisplayLayout.Appearance = Appearance2
        Me.GRNutInfo.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 35
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 48
        UltraGridColumn3.Header.Caption = "Description"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 85
        UltraGridColumn4.Header.Caption = "Amount"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 81
        UltraGridColumn5.Header.Caption = "Units"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 88
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.GRNutInfo.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GRNutInfo.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRNutInfo.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.GRNutInfo.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRNutInfo.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.GRNutInfo.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRNutInfo.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.GRNutInfo.DisplayLayout.MaxColScrollRegions = 1
        Me.GRNutInfo.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRNutInfo.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRNutInfo.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.GRNutInfo.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRNutInfo.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.GRNutInfo.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRNutInfo.DisplayLayout.Override.CellAppearance = Appearance15
        Me.GRNutInfo.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.GRNutInfo.DisplayLayout.Override.CellPadding = 0
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.GRNutInfo.DisplayLayout.Override.GroupByRowAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance20.TextHAlignAsString = "Left"
        Me.GRNutInfo.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.GRNutInfo.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.GRNutInfo.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BorderColor = System.Drawing.Color.Silver
        Me.GRNutInfo.DisplayLayout.Override.RowAppearance = Appearance66
        Appearance67.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance67.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRNutInfo.DisplayLayout.Override.RowSelectorAppearance = Appearance67
        Me.GRNutInfo.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRNutInfo.DisplayLayout.Override.TemplateAddRowAppearance = Appearance7
        Me.GRNutInfo.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRNutInfo.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRNutInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRNutInfo.Location = New System.Drawing.Point(219, 272)
        Me.GRNutInfo.Name = "GRNutInfo"
        Me.GRNutInfo.Size = New System.Drawing.Size(275, 177)
        Me.GRNutInfo.TabIndex = 18
        Me.GRNutInfo.Text = "UltraGrid2"
        '
        'EnCalorie
        '
        Me.EnCalorie.DecimalPlaces = 2
        Me.EnCalorie.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCalorie.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnCalorie.Location = New System.Drawing.Point(88, 244)
        Me.EnCalorie.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnCalorie.Name = "EnCalorie"
        Me.EnCalorie.Size = New System.Drawing.Size(58, 21)
        Me.EnCalorie.TabIndex = 10
        '
        'EnFat
        '
        Me.EnFat.DecimalPlaces = 2
        Me.EnFat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFat.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnFat.Location = New System.Drawing.Point(88, 270)
        Me.EnFat.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnFat.Name = "EnFat"
        Me.EnFat.Size = New System.Drawing.Size(58, 21)
        Me.EnFat.TabIndex = 11
        '
        'EnSat
        '
        Me.EnSat.DecimalPlaces = 2
        Me.EnSat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSat.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnSat.Location = New System.Drawing.Point(88, 299)
        Me.EnSat.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnSat.Name = "EnSat"
        Me.EnSat.Size = New System.Drawing.Size(58, 21)
        Me.EnSat.TabIndex = 12
        '
        'EnCholesterol
        '
        Me.EnCholesterol.DecimalPlaces = 2
        Me.EnCholesterol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCholesterol.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnCholesterol.Location = New System.Drawing.Point(88, 326)
        Me.EnCholesterol.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnCholesterol.Name = "EnCholesterol"
        Me.EnCholesterol.Size = New System.Drawing.Size(58, 21)
        Me.EnCholesterol.TabIndex = 13
        '
        'EnCarb
        '
        Me.EnCarb.DecimalPlaces = 2
        Me.EnCarb.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCarb.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnCarb.Location = New System.Drawing.Point(88, 351)
        Me.EnCarb.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnCarb.Name = "EnCarb"
        Me.EnCarb.Size = New System.Drawing.Size(58, 21)
        Me.EnCarb.TabIndex = 14
        '
        'EnProtein
        '
        Me.EnProtein.DecimalPlaces = 2
        Me.EnProtein.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnProtein.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnProtein.Location = New System.Drawing.Point(88, 378)
        Me.EnProtein.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnProtein.Name = "EnProtein"
        Me.EnProtein.Size = New System.Drawing.Size(58, 21)
        Me.EnProtein.TabIndex = 15
        '
        'EnFiber
        '
        Me.EnFiber.DecimalPlaces = 2
        Me.EnFiber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFiber.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnFiber.Location = New System.Drawing.Point(88, 405)
        Me.EnFiber.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnFiber.Name = "EnFiber"
        Me.EnFiber.Size = New System.Drawing.Size(58, 21)
        Me.EnFiber.TabIndex = 16
        '
        'EnSodium
        '
        Me.EnSodium.DecimalPlaces = 2
        Me.EnSodium.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSodium.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.EnSodium.Location = New System.Drawing.Point(88, 431)
        Me.EnSodium.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.EnSodium.Name = "EnSodium"
        Me.EnSodium.Size = New System.Drawing.Size(58, 21)
        Me.EnSodium.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(3, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(79, 16)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Calories:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(3, 273)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(79, 16)
        Me.Label27.TabIndex = 85
        Me.Label27.Text = "Fat:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(3, 380)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(79, 16)
        Me.Label28.TabIndex = 86
        Me.Label28.Text = "Protein:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(-4, 354)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(86, 16)
        Me.Label29.TabIndex = 87
        Me.Label29.Text = "Carbohydrates:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(3, 329)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(79, 16)
        Me.Label30.TabIndex = 88
        Me.Label30.Text = "Cholesterol:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(-7, 302)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(89, 16)
        Me.Label31.TabIndex = 89
        Me.Label31.Text = "Saturated Fat:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(3, 434)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(79, 16)
        Me.Label32.TabIndex = 90
        Me.Label32.Text = "Sodium:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(3, 408)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(79, 16)
        Me.Label33.TabIndex = 91
        Me.Label33.Text = "Fiber:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBOk
        '
        Me.PBOk.BackgroundImage = My.Resources.Resources.save_exit_check
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Location = New System.Drawing.Point(168, 464)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(66, 38)
        Me.PBOk.TabIndex = 22
        Me.PBOk.UseVisualStyleBackColor = True
        '
        'PBCancel
        '
        Me.PBCancel.BackgroundImage = My.Resources.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Location = New System.Drawing.Point(252, 464)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(66, 38)
        Me.PBCancel.TabIndex = 23
        Me.PBCancel.UseVisualStyleBackColor = True
        '
        'PBHelp
        '
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Location = New System.Drawing.Point(337, 464)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 24
        Me.PBHelp.UseVisualStyleBackColor = True
        '
        'PBAddUnit
        '
        Me.PBAddUnit.BackgroundImage = My.Resources.Resources.add_unit
        Me.PBAddUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddUnit.Location = New System.Drawing.Point(266, 108)
        Me.PBAddUnit.Name = "PBAddUnit"
        Me.PBAddUnit.Size = New System.Drawing.Size(63, 32)
        Me.PBAddUnit.TabIndex = 4
        Me.PBAddUnit.UseVisualStyleBackColor = True
        '
        'PBEditUnit
        '
        Me.PBEditUnit.BackgroundImage = My.Resources.Resources.edit_unit
        Me.PBEditUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditUnit.Location = New System.Drawing.Point(266, 142)
        Me.PBEditUnit.Name = "PBEditUnit"
        Me.PBEditUnit.Size = New System.Drawing.Size(63, 32)
        Me.PBEditUnit.TabIndex = 5
        Me.PBEditUnit.UseVisualStyleBackColor = True
        '
        'PBDeleteUnit
        '
        Me.PBDeleteUnit.BackgroundImage = My.Resources.Resources.delete_unit
        Me.PBDeleteUnit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteUnit.Location = New System.Drawing.Point(266, 176)
        Me.PBDeleteUnit.Name = "PBDeleteUnit"
        Me.PBDeleteUnit.Size = New System.Drawing.Size(63, 32)
        Me.PBDeleteUnit.TabIndex = 6
        Me.PBDeleteUnit.UseVisualStyleBackColor = True
        '
        'PBAddInfo
        '
        Me.PBAddInfo.BackgroundImage = My.Resources.Resources.add_info
        Me.PBAddInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAddInfo.Location = New System.Drawing.Point(500, 293)
        Me.PBAddInfo.Name = "PBAddInfo"
        Me.PBAddInfo.Size = New System.Drawing.Size(63, 32)
        Me.PBAddInfo.TabIndex = 19
        Me.PBAddInfo.UseVisualStyleBackColor = True
        '
        'PBEditInfo
        '
        Me.PBEditInfo.BackgroundImage = My.Resources.Resources.edit_info
        Me.PBEditInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditInfo.Location = New System.Drawing.Point(500, 331)
        Me.PBEditInfo.Name = "PBEditInfo"
        Me.PBEditInfo.Size = New System.Drawing.Size(63, 32)
        Me.PBEditInfo.TabIndex = 20
        Me.PBEditInfo.UseVisualStyleBackColor = True
        '
        'PBDeleteInfo
        '
        Me.PBDeleteInfo.BackgroundImage = My.Resources.Resources.delete_info
        Me.PBDeleteInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeleteInfo.Location = New System.Drawing.Point(500, 371)
        Me.PBDeleteInfo.Name = "PBDeleteInfo"
        Me.PBDeleteInfo.Size = New System.Drawing.Size(63, 32)
        Me.PBDeleteInfo.TabIndex = 21
        Me.PBDeleteInfo.UseVisualStyleBackColor = True
        '
        'EnName
        '
        Me.EnName.Location = New System.Drawing.Point(145, 6)
        Me.EnName.Name = "EnName"
        Me.EnName.Size = New System.Drawing.Size(414, 20)
        Me.EnName.TabIndex = 0
        '
        'EnCommon
        '
        Me.EnCommon.Location = New System.Drawing.Point(145, 32)
        Me.EnCommon.Name = "EnCommon"
        Me.EnCommon.Size = New System.Drawing.Size(414, 20)
        Me.EnCommon.TabIndex = 1
        '
        'PBPrev
        '
        Me.PBPrev.Location = New System.Drawing.Point(402, 167)
        Me.PBPrev.Name = "PBPrev"
        Me.PBPrev.Size = New System.Drawing.Size(61, 24)
        Me.PBPrev.TabIndex = 8
        Me.PBPrev.Text = "<< Prev"
        Me.PBPrev.UseVisualStyleBackColor = True
        Me.PBPrev.Visible = False
        '
        'PBNext
        '
        Me.PBNext.Location = New System.Drawing.Point(469, 167)
        Me.PBNext.Name = "PBNext"
        Me.PBNext.Size = New System.Drawing.Size(61, 24)
        Me.PBNext.TabIndex = 9
        Me.PBNext.Text = "Next >>"
        Me.PBNext.UseVisualStyleBackColor = True
        Me.PBNext.Visible = False
        '
        'PBOunces
        '
        Me.PBOunces.Location = New System.Drawing.Point(416, 197)
        Me.PBOunces.Name = "PBOunces"
        Me.PBOunces.Size = New System.Drawing.Size(88, 24)
        Me.PBOunces.TabIndex = 105
        Me.PBOunces.Text = "Add Ounces"
        Me.PBOunces.UseVisualStyleBackColor = True
        Me.PBOunces.Visible = False
        '
        'LId
        '
        Me.LId.BackColor = System.Drawing.Color.Transparent
        Me.LId.Cursor = System.Windows.Forms.Cursors.Default
        Me.LId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LId.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LId.Location = New System.Drawing.Point(469, 476)
        Me.LId.Name = "LId"
        Me.LId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LId.Size = New System.Drawing.Size(96, 16)
        Me.LId.TabIndex = 106
        Me.LId.Text = "9400F"
        Me.LId.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(-4, 61)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(143, 16)
        Me.Label21.TabIndex = 107
        Me.Label21.Text = "Food Category:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmCategory
        '
        Me.CmCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory.FormattingEnabled = True
        Me.CmCategory.Location = New System.Drawing.Point(145, 58)
        Me.CmCategory.Name = "CmCategory"
        Me.CmCategory.Size = New System.Drawing.Size(258, 22)
        Me.CmCategory.TabIndex = 2
        '
        'FmAddFood
        '
        Me.AcceptButton = Me.PBNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(571, 505)
        Me.Controls.Add(Me.CmCategory)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.LId)
        Me.Controls.Add(Me.PBOunces)
        Me.Controls.Add(Me.PBNext)
        Me.Controls.Add(Me.PBPrev)
        Me.Controls.Add(Me.EnCommon)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.PBDeleteInfo)
        Me.Controls.Add(Me.PBEditInfo)
        Me.Controls.Add(Me.PBAddInfo)
        Me.Controls.Add(Me.PBDeleteUnit)
        Me.Controls.Add(Me.PBEditUnit)
        Me.Controls.Add(Me.PBAddUnit)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.EnSodium)
        Me.Controls.Add(Me.EnFiber)
        Me.Controls.Add(Me.EnProtein)
        Me.Controls.Add(Me.EnCarb)
        Me.Controls.Add(Me.EnCholesterol)
        Me.Controls.Add(Me.EnSat)
        Me.Controls.Add(Me.EnFat)
        Me.Controls.Add(Me.EnCalorie)
        Me.Controls.Add(Me.GRNutInfo)
        Me.Controls.Add(Me.GRAmount)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LUnits)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddFood"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Food"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.EnWeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRNutInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCalorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCarb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnSodium, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
