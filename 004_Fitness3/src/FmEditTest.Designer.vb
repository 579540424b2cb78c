<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmEditTest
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
    Public WithEvents CmCategories As System.Windows.Forms.ComboBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents PBChartAnn As System.Windows.Forms.Button
    Public WithEvents PBCustomResults As System.Windows.Forms.Button
    Friend WithEvents EnHelp As System.Windows.Forms.RichTextBox
    Public WithEvents PBAlternatives As System.Windows.Forms.Button
    Public WithEvents LNumber As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public WithEvents PBOk As System.Windows.Forms.Button
    Public WithEvents PBCancel As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Public WithEvents CMCalculator As System.Windows.Forms.ComboBox
    Public WithEvents PBNorms As System.Windows.Forms.Button
    Public WithEvents EnName As System.Windows.Forms.TextBox
    Public WithEvents CMUnits As System.Windows.Forms.ComboBox
    Public WithEvents EnDescription As System.Windows.Forms.TextBox
    Public WithEvents CMDirection As System.Windows.Forms.ComboBox
    Public WithEvents EnTestDescription As System.Windows.Forms.TextBox
    Public WithEvents EnCongrats As System.Windows.Forms.TextBox
    Public WithEvents EnEncourage As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmEditTest))
        Me.PBOk = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.CMCalculator = New System.Windows.Forms.ComboBox()
        Me.PBNorms = New System.Windows.Forms.Button()
        Me.EnName = New System.Windows.Forms.TextBox()
        Me.CMUnits = New System.Windows.Forms.ComboBox()
        Me.EnDescription = New System.Windows.Forms.TextBox()
        Me.CMDirection = New System.Windows.Forms.ComboBox()
        Me.EnTestDescription = New System.Windows.Forms.TextBox()
        Me.EnCongrats = New System.Windows.Forms.TextBox()
        Me.EnEncourage = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CmCategories = New System.Windows.Forms.ComboBox()
        Me.PBChartAnn = New System.Windows.Forms.Button()
        Me.PBCustomResults = New System.Windows.Forms.Button()
        Me.EnHelp = New System.Windows.Forms.RichTextBox()
        Me.PBAlternatives = New System.Windows.Forms.Button()
        Me.LNumber = New System.Windows.Forms.Label()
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
        Me.PBOk.Location = New System.Drawing.Point(212, 494)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(67, 39)
        Me.PBOk.TabIndex = 14
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(300, 494)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(67, 39)
        Me.PBCancel.TabIndex = 15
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
        Me.PBHelp.Location = New System.Drawing.Point(388, 494)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(67, 39)
        Me.PBHelp.TabIndex = 16
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'CMCalculator
        '
        Me.CMCalculator.BackColor = System.Drawing.SystemColors.Window
        Me.CMCalculator.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMCalculator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMCalculator.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMCalculator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMCalculator.Location = New System.Drawing.Point(282, 144)
        Me.CMCalculator.Name = "CMCalculator"
        Me.CMCalculator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMCalculator.Size = New System.Drawing.Size(185, 22)
        Me.CMCalculator.TabIndex = 4
        '
        'PBNorms
        '
        Me.PBNorms.BackColor = System.Drawing.SystemColors.Control
        Me.PBNorms.BackgroundImage = My.Resources.Resources.enter_pop_norms_A
        Me.PBNorms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNorms.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNorms.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNorms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNorms.Location = New System.Drawing.Point(581, 449)
        Me.PBNorms.Name = "PBNorms"
        Me.PBNorms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNorms.Size = New System.Drawing.Size(67, 39)
        Me.PBNorms.TabIndex = 13
        Me.PBNorms.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNorms.UseVisualStyleBackColor = False
        '
        'EnName
        '
        Me.EnName.AcceptsReturn = True
        Me.EnName.BackColor = System.Drawing.SystemColors.Window
        Me.EnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnName.Location = New System.Drawing.Point(73, 4)
        Me.EnName.MaxLength = 0
        Me.EnName.Name = "EnName"
        Me.EnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnName.Size = New System.Drawing.Size(334, 20)
        Me.EnName.TabIndex = 0
        Me.EnName.Tag = "Test Name:"
        '
        'CMUnits
        '
        Me.CMUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CMUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMUnits.Location = New System.Drawing.Point(388, 74)
        Me.CMUnits.Name = "CMUnits"
        Me.CMUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMUnits.Size = New System.Drawing.Size(168, 22)
        Me.CMUnits.TabIndex = 3
        '
        'EnDescription
        '
        Me.EnDescription.AcceptsReturn = True
        Me.EnDescription.BackColor = System.Drawing.SystemColors.Window
        Me.EnDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDescription.Location = New System.Drawing.Point(168, 73)
        Me.EnDescription.MaxLength = 50
        Me.EnDescription.Name = "EnDescription"
        Me.EnDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDescription.Size = New System.Drawing.Size(183, 20)
        Me.EnDescription.TabIndex = 2
        '
        'CMDirection
        '
        Me.CMDirection.BackColor = System.Drawing.SystemColors.Window
        Me.CMDirection.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMDirection.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDirection.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMDirection.Items.AddRange(New Object() {"Increase", "Decrease"})
        Me.CMDirection.Location = New System.Drawing.Point(212, 446)
        Me.CMDirection.Name = "CMDirection"
        Me.CMDirection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMDirection.Size = New System.Drawing.Size(104, 22)
        Me.CMDirection.TabIndex = 9
        '
        'EnTestDescription
        '
        Me.EnTestDescription.AcceptsReturn = True
        Me.EnTestDescription.BackColor = System.Drawing.SystemColors.Window
        Me.EnTestDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnTestDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnTestDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnTestDescription.Location = New System.Drawing.Point(4, 216)
        Me.EnTestDescription.MaxLength = 0
        Me.EnTestDescription.Multiline = True
        Me.EnTestDescription.Name = "EnTestDescription"
        Me.EnTestDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnTestDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnTestDescription.Size = New System.Drawing.Size(651, 34)
        Me.EnTestDescription.TabIndex = 5
        '
        'EnCongrats
        '
        Me.EnCongrats.AcceptsReturn = True
        Me.EnCongrats.BackColor = System.Drawing.SystemColors.Window
        Me.EnCongrats.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnCongrats.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCongrats.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnCongrats.Location = New System.Drawing.Point(4, 356)
        Me.EnCongrats.MaxLength = 0
        Me.EnCongrats.Multiline = True
        Me.EnCongrats.Name = "EnCongrats"
        Me.EnCongrats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnCongrats.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnCongrats.Size = New System.Drawing.Size(649, 34)
        Me.EnCongrats.TabIndex = 7
        '
        'EnEncourage
        '
        Me.EnEncourage.AcceptsReturn = True
        Me.EnEncourage.BackColor = System.Drawing.SystemColors.Window
        Me.EnEncourage.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnEncourage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnEncourage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnEncourage.Location = New System.Drawing.Point(4, 406)
        Me.EnEncourage.MaxLength = 0
        Me.EnEncourage.Multiline = True
        Me.EnEncourage.Name = "EnEncourage"
        Me.EnEncourage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnEncourage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EnEncourage.Size = New System.Drawing.Size(649, 34)
        Me.EnEncourage.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(4, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Test Instructions:"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(196, 147)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Use Calculator:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 449)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(203, 15)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Most people perfoming this test will wish to "
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(319, 449)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(110, 15)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "their test results."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Test Description:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(4, 340)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(540, 16)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Congratulatory Text (Printed on reports when the client meets or exceeds their go" & _
    "al or the normative value):"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 390)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(540, 16)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "Encouragement Text (Printed on reports when the client fails to meet their goal o" & _
    "r the normative value):"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(350, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(36, 16)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Units:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(93, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(6, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(651, 40)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(651, 45)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(649, 27)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(3, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(64, 17)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Test Name:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(413, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(85, 17)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Test Category:"
        '
        'CmCategories
        '
        Me.CmCategories.BackColor = System.Drawing.SystemColors.Window
        Me.CmCategories.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmCategories.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategories.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmCategories.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmCategories.Location = New System.Drawing.Point(495, 4)
        Me.CmCategories.Name = "CmCategories"
        Me.CmCategories.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmCategories.Size = New System.Drawing.Size(153, 22)
        Me.CmCategories.TabIndex = 1
        '
        'PBChartAnn
        '
        Me.PBChartAnn.BackColor = System.Drawing.SystemColors.Control
        Me.PBChartAnn.BackgroundImage = My.Resources.Resources.chartannotation_63x35
        Me.PBChartAnn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBChartAnn.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBChartAnn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBChartAnn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBChartAnn.Location = New System.Drawing.Point(508, 449)
        Me.PBChartAnn.Name = "PBChartAnn"
        Me.PBChartAnn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBChartAnn.Size = New System.Drawing.Size(67, 39)
        Me.PBChartAnn.TabIndex = 12
        Me.PBChartAnn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBChartAnn.UseVisualStyleBackColor = False
        '
        'PBCustomResults
        '
        Me.PBCustomResults.BackColor = System.Drawing.SystemColors.Control
        Me.PBCustomResults.BackgroundImage = My.Resources.Resources.customresults_63x35
        Me.PBCustomResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCustomResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCustomResults.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCustomResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCustomResults.Location = New System.Drawing.Point(435, 449)
        Me.PBCustomResults.Name = "PBCustomResults"
        Me.PBCustomResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCustomResults.Size = New System.Drawing.Size(67, 39)
        Me.PBCustomResults.TabIndex = 11
        Me.PBCustomResults.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCustomResults.UseVisualStyleBackColor = False
        '
        'EnHelp
        '
        Me.EnHelp.AcceptsTab = True
        Me.EnHelp.Location = New System.Drawing.Point(4, 272)
        Me.EnHelp.Name = "EnHelp"
        Me.EnHelp.RightMargin = 800
        Me.EnHelp.Size = New System.Drawing.Size(651, 65)
        Me.EnHelp.TabIndex = 6
        Me.EnHelp.Text = ""
        Me.EnHelp.WordWrap = False
        '
        'PBAlternatives
        '
        Me.PBAlternatives.BackColor = System.Drawing.SystemColors.Control
        Me.PBAlternatives.BackgroundImage = My.Resources.Resources.alternativetests_63x35
        Me.PBAlternatives.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAlternatives.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAlternatives.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAlternatives.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAlternatives.Location = New System.Drawing.Point(4, 467)
        Me.PBAlternatives.Name = "PBAlternatives"
        Me.PBAlternatives.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAlternatives.Size = New System.Drawing.Size(67, 39)
        Me.PBAlternatives.TabIndex = 10
        Me.PBAlternatives.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAlternatives.UseVisualStyleBackColor = False
        '
        'LNumber
        '
        Me.LNumber.BackColor = System.Drawing.Color.Transparent
        Me.LNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LNumber.Location = New System.Drawing.Point(600, 518)
        Me.LNumber.Name = "LNumber"
        Me.LNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNumber.Size = New System.Drawing.Size(57, 15)
        Me.LNumber.TabIndex = 56
        Me.LNumber.Text = "101E"
        Me.LNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FmEditTest
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(660, 537)
        Me.Controls.Add(Me.LNumber)
        Me.Controls.Add(Me.PBAlternatives)
        Me.Controls.Add(Me.EnHelp)
        Me.Controls.Add(Me.PBCustomResults)
        Me.Controls.Add(Me.PBChartAnn)
        Me.Controls.Add(Me.CmCategories)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.CMCalculator)
        Me.Controls.Add(Me.PBNorms)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.CMUnits)
        Me.Controls.Add(Me.EnDescription)
        Me.Controls.Add(Me.CMDirection)
        Me.Controls.Add(Me.EnTestDescription)
        Me.Controls.Add(Me.EnCongrats)
        Me.Controls.Add(Me.EnEncourage)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmEditTest"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Test"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
