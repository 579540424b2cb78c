<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmSearch
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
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
	Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmGroup As System.Windows.Forms.ComboBox
	Friend WithEvents GRClient As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents EnDOB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents EnZip As System.Windows.Forms.TextBox
    Friend WithEvents EnPhone As System.Windows.Forms.TextBox
    Friend WithEvents EnId As System.Windows.Forms.TextBox
    Friend WithEvents EnName As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Friend WithEvents PBDeactivate As System.Windows.Forms.Button
    Friend WithEvents PBPractitioner As System.Windows.Forms.Button
    Friend WithEvents PBSelect As System.Windows.Forms.Button
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBInactive As System.Windows.Forms.RadioButton
    Friend WithEvents RBActive As System.Windows.Forms.RadioButton
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents PBSearch As System.Windows.Forms.Button
    Friend WithEvents PBReactivate As System.Windows.Forms.Button
    Friend WithEvents PBDelete As System.Windows.Forms.Button
    Friend WithEvents CBAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBClear As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientPTId")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DOB")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zip")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CalcStatus")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Practitioner_Code")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("OpenClient")
        Appearance1 = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Appearance16 = New Infragistics.Win.Appearance
        Appearance12 = New Infragistics.Win.Appearance
        Me.EnZip = New System.Windows.Forms.TextBox
        Me.EnPhone = New System.Windows.Forms.TextBox
        Me.EnId = New System.Windows.Forms.TextBox
        Me.EnName = New System.Windows.Forms.TextBox
        Me.PBDeactivate = New System.Windows.Forms.Button
        Me.PBPractitioner = New System.Windows.Forms.Button
        Me.PBSelect = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.RBAll = New System.Windows.Forms.RadioButton
        Me.RBInactive = New System.Windows.Forms.RadioButton
        Me.RBActive = New System.Windows.Forms.RadioButton
        Me.PBSearch = New System.Windows.Forms.Button
        Me.PBReactivate = New System.Windows.Forms.Button
        Me.PBDelete = New System.Windows.Forms.Button
        Me.CBAdmin = New System.Windows.Forms.CheckBox
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBClear = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.EnDOB = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.GRClient = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmGroup = New System.Windows.Forms.ComboBox
        Me.Frame1.SuspendLayout()
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnZip
        '
        Me.EnZip.AcceptsReturn = True
        Me.EnZip.BackColor = System.Drawing.SystemColors.Window
        Me.EnZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnZip.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnZip.Location = New System.Drawing.Point(152, 113)
        Me.EnZip.MaxLength = 0
        Me.EnZip.Name = "EnZip"
        Me.EnZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnZip.Size = New System.Drawing.Size(157, 20)
        Me.EnZip.TabIndex = 4
        Me.EnZip.Tag = "Zip Code:"
        '
        'EnPhone
        '
        Me.EnPhone.AcceptsReturn = True
        Me.EnPhone.BackColor = System.Drawing.SystemColors.Window
        Me.EnPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPhone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPhone.Location = New System.Drawing.Point(152, 86)
        Me.EnPhone.MaxLength = 0
        Me.EnPhone.Name = "EnPhone"
        Me.EnPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPhone.Size = New System.Drawing.Size(157, 20)
        Me.EnPhone.TabIndex = 3
        Me.EnPhone.Tag = "Phone Number:"
        '
        'EnId
        '
        Me.EnId.AcceptsReturn = True
        Me.EnId.BackColor = System.Drawing.SystemColors.Window
        Me.EnId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnId.Location = New System.Drawing.Point(152, 32)
        Me.EnId.MaxLength = 0
        Me.EnId.Name = "EnId"
        Me.EnId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnId.Size = New System.Drawing.Size(157, 20)
        Me.EnId.TabIndex = 1
        Me.EnId.Tag = "Id:"
        '
        'EnName
        '
        Me.EnName.AcceptsReturn = True
        Me.EnName.BackColor = System.Drawing.SystemColors.Window
        Me.EnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnName.Location = New System.Drawing.Point(152, 7)
        Me.EnName.MaxLength = 0
        Me.EnName.Name = "EnName"
        Me.EnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnName.Size = New System.Drawing.Size(157, 20)
        Me.EnName.TabIndex = 0
        Me.EnName.Tag = "Name:"
        '
        'PBDeactivate
        '
        Me.PBDeactivate.BackColor = System.Drawing.SystemColors.Control
        Me.PBDeactivate.BackgroundImage = My.Resources.Resources.deactivate_A
        Me.PBDeactivate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDeactivate.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDeactivate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDeactivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDeactivate.Location = New System.Drawing.Point(107, 388)
        Me.PBDeactivate.Name = "PBDeactivate"
        Me.PBDeactivate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDeactivate.Size = New System.Drawing.Size(68, 40)
        Me.PBDeactivate.TabIndex = 12
        Me.PBDeactivate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDeactivate.UseVisualStyleBackColor = False
        '
        'PBPractitioner
        '
        Me.PBPractitioner.BackColor = System.Drawing.SystemColors.Control
        Me.PBPractitioner.BackgroundImage = My.Resources.Resources.change_user
        Me.PBPractitioner.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPractitioner.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPractitioner.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPractitioner.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBPractitioner.Location = New System.Drawing.Point(327, 388)
        Me.PBPractitioner.Name = "PBPractitioner"
        Me.PBPractitioner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPractitioner.Size = New System.Drawing.Size(68, 40)
        Me.PBPractitioner.TabIndex = 15
        Me.PBPractitioner.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPractitioner.UseVisualStyleBackColor = False
        '
        'PBSelect
        '
        Me.PBSelect.BackColor = System.Drawing.SystemColors.Control
        Me.PBSelect.BackgroundImage = My.Resources.Resources.select_client_A
        Me.PBSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSelect.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSelect.Location = New System.Drawing.Point(35, 388)
        Me.PBSelect.Name = "PBSelect"
        Me.PBSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSelect.Size = New System.Drawing.Size(68, 40)
        Me.PBSelect.TabIndex = 11
        Me.PBSelect.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSelect.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.RBAll)
        Me.Frame1.Controls.Add(Me.RBInactive)
        Me.Frame1.Controls.Add(Me.RBActive)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(341, 7)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(191, 86)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Show:"
        '
        'RBAll
        '
        Me.RBAll.BackColor = System.Drawing.Color.Transparent
        Me.RBAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBAll.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBAll.Location = New System.Drawing.Point(9, 38)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBAll.Size = New System.Drawing.Size(82, 20)
        Me.RBAll.TabIndex = 1
        Me.RBAll.TabStop = True
        Me.RBAll.Text = "All Clients"
        Me.RBAll.UseVisualStyleBackColor = False
        '
        'RBInactive
        '
        Me.RBInactive.BackColor = System.Drawing.Color.Transparent
        Me.RBInactive.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBInactive.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBInactive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBInactive.Location = New System.Drawing.Point(9, 58)
        Me.RBInactive.Name = "RBInactive"
        Me.RBInactive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBInactive.Size = New System.Drawing.Size(169, 20)
        Me.RBInactive.TabIndex = 2
        Me.RBInactive.TabStop = True
        Me.RBInactive.Text = "Inactive Clients Only"
        Me.RBInactive.UseVisualStyleBackColor = False
        '
        'RBActive
        '
        Me.RBActive.BackColor = System.Drawing.Color.Transparent
        Me.RBActive.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBActive.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBActive.Location = New System.Drawing.Point(9, 18)
        Me.RBActive.Name = "RBActive"
        Me.RBActive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBActive.Size = New System.Drawing.Size(148, 20)
        Me.RBActive.TabIndex = 0
        Me.RBActive.TabStop = True
        Me.RBActive.Text = "Active Clients Only"
        Me.RBActive.UseVisualStyleBackColor = False
        '
        'PBSearch
        '
        Me.PBSearch.BackColor = System.Drawing.SystemColors.Control
        Me.PBSearch.BackgroundImage = My.Resources.Resources.client_search_A
        Me.PBSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSearch.Location = New System.Drawing.Point(328, 119)
        Me.PBSearch.Name = "PBSearch"
        Me.PBSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSearch.Size = New System.Drawing.Size(68, 40)
        Me.PBSearch.TabIndex = 7
        Me.PBSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBSearch.UseVisualStyleBackColor = False
        '
        'PBReactivate
        '
        Me.PBReactivate.BackColor = System.Drawing.SystemColors.Control
        Me.PBReactivate.BackgroundImage = My.Resources.Resources.reactivate_A
        Me.PBReactivate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBReactivate.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBReactivate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBReactivate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBReactivate.Location = New System.Drawing.Point(180, 388)
        Me.PBReactivate.Name = "PBReactivate"
        Me.PBReactivate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBReactivate.Size = New System.Drawing.Size(68, 40)
        Me.PBReactivate.TabIndex = 13
        Me.PBReactivate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBReactivate.UseVisualStyleBackColor = False
        '
        'PBDelete
        '
        Me.PBDelete.BackColor = System.Drawing.SystemColors.Control
        Me.PBDelete.BackgroundImage = My.Resources.Resources.delete_A
        Me.PBDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDelete.Location = New System.Drawing.Point(254, 388)
        Me.PBDelete.Name = "PBDelete"
        Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDelete.Size = New System.Drawing.Size(68, 40)
        Me.PBDelete.TabIndex = 14
        Me.PBDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDelete.UseVisualStyleBackColor = False
        '
        'CBAdmin
        '
        Me.CBAdmin.Cursor = System.Windows.Forms.Cursors.Default
        Me.CBAdmin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBAdmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CBAdmin.Location = New System.Drawing.Point(479, 121)
        Me.CBAdmin.Name = "CBAdmin"
        Me.CBAdmin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBAdmin.Size = New System.Drawing.Size(113, 33)
        Me.CBAdmin.TabIndex = 9
        Me.CBAdmin.Text = "Show Clients for All Trainers"
        Me.CBAdmin.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(474, 388)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(68, 40)
        Me.PBHelp.TabIndex = 17
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBClear
        '
        Me.PBClear.BackColor = System.Drawing.SystemColors.Control
        Me.PBClear.BackgroundImage = My.Resources.Resources.clear_A
        Me.PBClear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBClear.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBClear.Location = New System.Drawing.Point(401, 119)
        Me.PBClear.Name = "PBClear"
        Me.PBClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBClear.Size = New System.Drawing.Size(68, 40)
        Me.PBClear.TabIndex = 8
        Me.PBClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBClear.UseVisualStyleBackColor = False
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
        Me.PBCancel.Location = New System.Drawing.Point(401, 388)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(68, 40)
        Me.PBCancel.TabIndex = 16
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(54, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 17)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(54, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 19)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Id:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(54, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 17)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Date of Birth:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(54, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 17)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Phone Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(54, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 17)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Postal Code:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnDOB
        '
        Me.EnDOB.DateButtons.Add(DateButton1)
        Me.EnDOB.Location = New System.Drawing.Point(152, 59)
        Me.EnDOB.Name = "EnDOB"
        Me.EnDOB.NonAutoSizeHeight = 21
        Me.EnDOB.Size = New System.Drawing.Size(157, 21)
        Me.EnDOB.TabIndex = 2
        Me.EnDOB.Value = ""
        '
        'GRClient
        '
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRClient.DisplayLayout.Appearance = Appearance11
        Me.GRClient.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 216
        UltraGridColumn2.Header.Caption = "Client Id"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 85
        UltraGridColumn3.Header.Caption = "Date of Birth"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 84
        UltraGridColumn4.Header.Caption = "Postal Code"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 86
        UltraGridColumn5.Header.Caption = "Status"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 90
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8})
        Me.GRClient.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GRClient.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRClient.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClient.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClient.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.GRClient.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClient.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.GRClient.DisplayLayout.MaxColScrollRegions = 1
        Me.GRClient.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRClient.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRClient.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.GRClient.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClient.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRClient.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.GRClient.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRClient.DisplayLayout.Override.CellAppearance = Appearance7
        Me.GRClient.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRClient.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClient.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance9.TextHAlignAsString = "Left"
        Me.GRClient.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.GRClient.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRClient.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.GRClient.DisplayLayout.Override.RowAppearance = Appearance10
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GRClient.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.GRClient.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.GRClient.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRClient.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.GRClient.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRClient.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRClient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRClient.Location = New System.Drawing.Point(5, 165)
        Me.GRClient.Name = "GRClient"
        Me.GRClient.Size = New System.Drawing.Size(582, 223)
        Me.GRClient.TabIndex = 10
        Me.GRClient.Text = "UltraGrid1"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(12, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 17)
        Me.Label6.TabIndex = 258
        Me.Label6.Text = "Client Custom Group:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmGroup
        '
        Me.CmGroup.FormattingEnabled = True
        Me.CmGroup.Location = New System.Drawing.Point(152, 140)
        Me.CmGroup.Name = "CmGroup"
        Me.CmGroup.Size = New System.Drawing.Size(157, 21)
        Me.CmGroup.TabIndex = 5
        '
        'FmSearch
        '
        Me.AcceptButton = Me.PBSelect
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(593, 434)
        Me.Controls.Add(Me.CmGroup)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GRClient)
        Me.Controls.Add(Me.EnDOB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EnZip)
        Me.Controls.Add(Me.EnPhone)
        Me.Controls.Add(Me.EnId)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.PBSearch)
        Me.Controls.Add(Me.PBDeactivate)
        Me.Controls.Add(Me.PBReactivate)
        Me.Controls.Add(Me.PBDelete)
        Me.Controls.Add(Me.CBAdmin)
        Me.Controls.Add(Me.PBPractitioner)
        Me.Controls.Add(Me.PBSelect)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBClear)
        Me.Controls.Add(Me.PBCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmSearch"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search for Client"
        Me.Frame1.ResumeLayout(False)
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region



End Class
