#Region "Imports"

Imports System.IO
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Math
Imports System.Data.OleDb
Imports System.Net.Mail

Imports TXTextControl
Imports TXTextControl.Tools

Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinCalcManager
Imports System.Globalization


Imports C1.Win.C1TrueDBGrid

Imports ActiveReports

#End Region


Partial Public Class FmMain

    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance418 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab

        Me.PBAdminDeleteSchedule.Visible = False

        Me.PBSavePath.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBSavePath.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBSavePath.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBSavePath.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBSavePath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBSavePath.Location = New System.Drawing.Point(522, 265)
        Me.PBSavePath.Name = "PBSavePath"
        Me.PBSavePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBSavePath.Size = New System.Drawing.Size(63, 39)
        Me.PBSavePath.TabIndex = 126
        Me.PBSavePath.Text = "Save"
        Me.PBSavePath.UseVisualStyleBackColor = False
        Me.PBSavePath.Visible = False
        '
        'EnHelp
        '
        Me.EnHelp.AcceptsReturn = True
        Me.EnHelp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnHelp.BackColor = System.Drawing.Color.White
        Me.EnHelp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnHelp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnHelp.Location = New System.Drawing.Point(176, 319)
        Me.EnHelp.MaxLength = 0
        Me.EnHelp.Name = "EnHelp"
        Me.EnHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnHelp.Size = New System.Drawing.Size(312, 20)
        Me.EnHelp.TabIndex = 125
        Me.EnHelp.Visible = False
        '
        'LHelp
        '
        Me.LHelp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LHelp.BackColor = System.Drawing.Color.Transparent
        Me.LHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHelp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LHelp.Location = New System.Drawing.Point(78, 320)
        Me.LHelp.Name = "LHelp"
        Me.LHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHelp.Size = New System.Drawing.Size(92, 17)
        Me.LHelp.TabIndex = 129
        Me.LHelp.Text = "Help Path:"
        Me.LHelp.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LHelp.Visible = False
        '
        'EnPic
        '
        Me.EnPic.AcceptsReturn = True
        Me.EnPic.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnPic.BackColor = System.Drawing.Color.White
        Me.EnPic.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPic.Location = New System.Drawing.Point(176, 294)
        Me.EnPic.MaxLength = 0
        Me.EnPic.Name = "EnPic"
        Me.EnPic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPic.Size = New System.Drawing.Size(312, 20)
        Me.EnPic.TabIndex = 124
        Me.EnPic.Visible = False
        '
        'LPic
        '
        Me.LPic.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LPic.BackColor = System.Drawing.Color.Transparent
        Me.LPic.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPic.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LPic.Location = New System.Drawing.Point(78, 294)
        Me.LPic.Name = "LPic"
        Me.LPic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPic.Size = New System.Drawing.Size(92, 17)
        Me.LPic.TabIndex = 128
        Me.LPic.Text = "Picture Path:"
        Me.LPic.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LPic.Visible = False
        '
        'EnDB
        '
        Me.EnDB.AcceptsReturn = True
        Me.EnDB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnDB.BackColor = System.Drawing.Color.White
        Me.EnDB.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnDB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnDB.Location = New System.Drawing.Point(176, 269)
        Me.EnDB.MaxLength = 0
        Me.EnDB.Name = "EnDB"
        Me.EnDB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnDB.Size = New System.Drawing.Size(312, 20)
        Me.EnDB.TabIndex = 123
        Me.EnDB.Visible = False
        '
        'LDB
        '
        Me.LDB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LDB.BackColor = System.Drawing.Color.Transparent
        Me.LDB.Cursor = System.Windows.Forms.Cursors.Default
        Me.LDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LDB.Location = New System.Drawing.Point(78, 270)
        Me.LDB.Name = "LDB"
        Me.LDB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LDB.Size = New System.Drawing.Size(92, 17)
        Me.LDB.TabIndex = 127
        Me.LDB.Text = "Database Path:"
        Me.LDB.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LDB.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.LLicense)
        Me.GroupBox7.Controls.Add(Me.PBLicenses)
        Me.GroupBox7.Location = New System.Drawing.Point(202, 150)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(259, 75)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Staff License Information:"

        '
        'LLicense
        '
        Me.LLicense.Location = New System.Drawing.Point(6, 28)
        Me.LLicense.Name = "LLicense"
        Me.LLicense.Size = New System.Drawing.Size(120, 28)
        Me.LLicense.TabIndex = 71
        Me.LLicense.Text = "This program is licensed for 5 staff."
        '
        'PBLicenses
        '
        Me.PBLicenses.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLicenses.Image = My.Resources.ManageRes._63X39_add_staff_licenses
        Me.PBLicenses.Location = New System.Drawing.Point(167, 19)
        Me.PBLicenses.Name = "PBLicenses"
        Me.PBLicenses.Size = New System.Drawing.Size(66, 39)
        Me.PBLicenses.TabIndex = 0
        Me.PBLicenses.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.LAddNetwork)
        Me.GroupBox5.Controls.Add(Me.PBAddNetwork)
        Me.GroupBox5.Location = New System.Drawing.Point(202, 69)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(259, 59)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Network Information:"
        '
        'LAddNetwork
        '
        Me.LAddNetwork.Location = New System.Drawing.Point(6, 16)
        Me.LAddNetwork.Name = "LAddNetwork"
        Me.LAddNetwork.Size = New System.Drawing.Size(156, 34)
        Me.LAddNetwork.TabIndex = 104
        Me.LAddNetwork.Text = "Number of Concurrent Network Copies: 5"
        '
        'PBAddNetwork
        '
        Me.PBAddNetwork.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddNetwork.Image = My.Resources.ManageRes._63X39_add_network
        Me.PBAddNetwork.Location = New System.Drawing.Point(168, 14)
        Me.PBAddNetwork.Name = "PBAddNetwork"
        Me.PBAddNetwork.Size = New System.Drawing.Size(65, 39)
        Me.PBAddNetwork.TabIndex = 0
        Me.PBAddNetwork.UseVisualStyleBackColor = False
        '
        'PBStaffHelp7
        '
        Me.PBStaffHelp7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp7.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp7.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp7.Location = New System.Drawing.Point(591, 476)
        Me.PBStaffHelp7.Name = "PBStaffHelp7"
        Me.PBStaffHelp7.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp7.TabIndex = 2
        Me.PBStaffHelp7.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(663, 518)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.Panel10.Controls.Add(Me.EnEmailFrom)
        Me.Panel10.Controls.Add(Me.EnPassword)
        Me.Panel10.Controls.Add(Me.Label96)
        Me.Panel10.Controls.Add(Me.EnEmailUserName)
        Me.Panel10.Controls.Add(Me.Label95)
        Me.Panel10.Controls.Add(Me.CBPassword)
        Me.Panel10.Controls.Add(Me.EnServer)
        Me.Panel10.Controls.Add(Me.Label91)
        Me.Panel10.Controls.Add(Me.Label41)
        Me.Panel10.Controls.Add(Me.PBStaffHelp8)
        Me.Panel10.Controls.Add(Me.Label38)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(663, 518)
        Me.Panel10.TabIndex = 1
        '
        'EnEmailFrom
        '
        Me.EnEmailFrom.AcceptsReturn = True
        Me.EnEmailFrom.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnEmailFrom.BackColor = System.Drawing.SystemColors.Window
        Me.EnEmailFrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnEmailFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnEmailFrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnEmailFrom.Location = New System.Drawing.Point(132, 258)
        Me.EnEmailFrom.MaxLength = 0
        Me.EnEmailFrom.Name = "EnEmailFrom"
        Me.EnEmailFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnEmailFrom.Size = New System.Drawing.Size(282, 20)
        Me.EnEmailFrom.TabIndex = 4
        '
        'EnPassword
        '
        Me.EnPassword.AcceptsReturn = True
        Me.EnPassword.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnPassword.BackColor = System.Drawing.SystemColors.Window
        Me.EnPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPassword.Location = New System.Drawing.Point(231, 199)
        Me.EnPassword.MaxLength = 0
        Me.EnPassword.Name = "EnPassword"
        Me.EnPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPassword.Size = New System.Drawing.Size(282, 20)
        Me.EnPassword.TabIndex = 3
        Me.EnPassword.UseSystemPasswordChar = True
        '
        'Label96
        '
        Me.Label96.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label96.Location = New System.Drawing.Point(129, 202)
        Me.Label96.Name = "Label96"
        Me.Label96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label96.Size = New System.Drawing.Size(96, 20)
        Me.Label96.TabIndex = 138
        Me.Label96.Text = "Password:"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnEmailUserName
        '
        Me.EnEmailUserName.AcceptsReturn = True
        Me.EnEmailUserName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnEmailUserName.BackColor = System.Drawing.SystemColors.Window
        Me.EnEmailUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnEmailUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnEmailUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnEmailUserName.Location = New System.Drawing.Point(231, 169)
        Me.EnEmailUserName.MaxLength = 0
        Me.EnEmailUserName.Name = "EnEmailUserName"
        Me.EnEmailUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnEmailUserName.Size = New System.Drawing.Size(282, 20)
        Me.EnEmailUserName.TabIndex = 2
        '
        'Label95
        '
        Me.Label95.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label95.Location = New System.Drawing.Point(129, 172)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(96, 20)
        Me.Label95.TabIndex = 136
        Me.Label95.Text = "Username:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBPassword
        '
        Me.CBPassword.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBPassword.Location = New System.Drawing.Point(132, 141)
        Me.CBPassword.Name = "CBPassword"
        Me.CBPassword.Size = New System.Drawing.Size(336, 28)
        Me.CBPassword.TabIndex = 1
        Me.CBPassword.Text = "Check here if your server requires a username and password"
        '
        'EnServer
        '
        Me.EnServer.AcceptsReturn = True
        Me.EnServer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnServer.BackColor = System.Drawing.SystemColors.Window
        Me.EnServer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnServer.Location = New System.Drawing.Point(132, 105)
        Me.EnServer.MaxLength = 0
        Me.EnServer.Name = "EnServer"
        Me.EnServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnServer.Size = New System.Drawing.Size(282, 20)
        Me.EnServer.TabIndex = 0
        '
        'Label91
        '
        Me.Label91.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label91.Location = New System.Drawing.Point(16, 110)
        Me.Label91.Name = "Label91"
        Me.Label91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label91.Size = New System.Drawing.Size(110, 20)
        Me.Label91.TabIndex = 133
        Me.Label91.Text = "Email Server:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label41.Location = New System.Drawing.Point(16, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(621, 75)
        Me.Label41.TabIndex = 131
        Me.Label41.Text = resources.GetString("Label41.Text")
        '
        'PBStaffHelp8
        '
        Me.PBStaffHelp8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp8.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp8.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp8.Location = New System.Drawing.Point(591, 476)
        Me.PBStaffHelp8.Name = "PBStaffHelp8"
        Me.PBStaffHelp8.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp8.TabIndex = 5
        Me.PBStaffHelp8.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label38.Location = New System.Drawing.Point(3, 263)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(123, 20)
        Me.Label38.TabIndex = 140
        Me.Label38.Text = "From Email Address:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TPSchedule
        '
        Me.TPSchedule.Controls.Add(Me.pnlRight)
        Me.TPSchedule.Controls.Add(Me.pnlleft)
        Me.TPSchedule.Location = New System.Drawing.Point(2, 24)
        Me.TPSchedule.Name = "TPSchedule"
        Me.TPSchedule.Size = New System.Drawing.Size(778, 526)
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRight.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlRight.Controls.Add(Me.DMonth)
        Me.pnlRight.Controls.Add(Me.DWeek)
        Me.pnlRight.Controls.Add(Me.DDay)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(162, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(616, 526)
        Me.pnlRight.TabIndex = 2
        '
        'DMonth
        '
        Me.DMonth.CalendarInfo = Me.DInfo
        Me.DMonth.CalendarLook = Me.DLook
        Me.DMonth.ContextMenu = Me.MCalendar
        Me.DMonth.Location = New System.Drawing.Point(310, 98)
        Me.DMonth.Name = "DMonth"
        Me.DMonth.Size = New System.Drawing.Size(70, 158)
        Me.DMonth.TabIndex = 4
        Me.DMonth.Visible = False
        Me.DMonth.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Full
        '
        'DInfo
        '
        Me.DInfo.AllowAllDayEvents = False
        Me.DInfo.AllowRecurringAppointments = True
        '
        'DInfo.DataBindingsForAppointments
        '
        Me.DInfo.DataBindingsForAppointments.BindingContextControl = Me
        '
        'DInfo.DataBindingsForOwners
        '
        Me.DInfo.DataBindingsForOwners.BindingContextControl = Me
        '
        'DLook
        '
        Appearance1.FontData.BoldAsString = "True"
        Me.DLook.DayHeaderAppearance = Appearance1
        Appearance7.FontData.BoldAsString = "True"
        Me.DLook.SelectedDayAppearance = Appearance7
        Me.DLook.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2007
        '
        'MCalendar
        '
        Me.MCalendar.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ABNewAppointment, Me.MenuItem9, Me.ABAttended, Me.ABDelete, Me.ABEdit, Me.ABPrintRoster})
        '
        'ABNewAppointment
        '
        Me.ABNewAppointment.Index = 0
        Me.ABNewAppointment.Text = "&New Appointment"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 1
        Me.MenuItem9.Text = "-"
        '
        'ABAttended
        '
        Me.ABAttended.Index = 2
        Me.ABAttended.Text = "&Client Attended"
        '
        'ABDelete
        '
        Me.ABDelete.Index = 3
        Me.ABDelete.Text = "&Delete/Cancel Appointment"
        '
        'ABEdit
        '
        Me.ABEdit.Index = 4
        Me.ABEdit.Text = "&Edit Appointment"
        '
        'ABPrintRoster
        '
        Me.ABPrintRoster.Index = 5
        Me.ABPrintRoster.Text = "&Print Class Roster"
        Me.ABPrintRoster.Visible = False
        '
        'DWeek
        '
        Me.DWeek.CalendarInfo = Me.DInfo
        Me.DWeek.CalendarLook = Me.DLook
        Me.DWeek.ContextMenu = Me.MCalendar
        Me.DWeek.Location = New System.Drawing.Point(48, 338)
        Me.DWeek.Name = "DWeek"
        Me.DWeek.Size = New System.Drawing.Size(268, 160)
        Me.DWeek.TabIndex = 5
        Me.DWeek.Visible = False
        '
        'DDay
        '
        Me.DDay.CalendarInfo = Me.DInfo
        Me.DDay.CalendarLook = Me.DLook
        Me.DDay.ContextMenu = Me.MCalendar
        Me.DDay.GroupingStyle = Infragistics.Win.UltraWinSchedule.DayViewGroupingStyle.OwnerWithinDate
        Me.DDay.Location = New System.Drawing.Point(33, 79)
        Me.DDay.MaximumVisibleDays = 1
        Me.DDay.Name = "DDay"
        Me.DDay.Size = New System.Drawing.Size(253, 224)
        Me.DDay.TabIndex = 3
        Me.DDay.Text = "Daily View"
        Me.DDay.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThirtyMinutes
        Me.TTip.SetToolTip(Me.DDay, "Double Click to Add/Edit Appointment")
        Me.DDay.Visible = False
        '
        'pnlleft
        '
        Me.pnlleft.BackColor = System.Drawing.SystemColors.Control
        Me.pnlleft.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlleft.Controls.Add(Me.LBOwners)
        Me.pnlleft.Controls.Add(Me.lblCaption)
        Me.pnlleft.Controls.Add(Me.DCalendar)
        Me.pnlleft.Controls.Add(Me.GCalendarView)
        Me.pnlleft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlleft.Location = New System.Drawing.Point(0, 0)
        Me.pnlleft.Name = "pnlleft"
        Me.pnlleft.Size = New System.Drawing.Size(162, 526)
        Me.pnlleft.TabIndex = 1
        '
        'LBOwners
        '
        Me.LBOwners.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LBOwners.Location = New System.Drawing.Point(2, 120)
        Me.LBOwners.Name = "LBOwners"
        Me.LBOwners.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LBOwners.Size = New System.Drawing.Size(158, 156)
        Me.LBOwners.TabIndex = 1
        Me.LBOwners.TabStop = False

        '
        'Appearance8
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(150, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 12.0!
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance8
        Me.lblCaption.Location = New System.Drawing.Point(0, 94)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(162, 24)
        Me.lblCaption.TabIndex = 10
        Me.lblCaption.Text = "Staff"
        '
        'DCalendar
        '
        Me.DCalendar.BackColor = System.Drawing.SystemColors.Window
        Me.DCalendar.CalendarInfo = Me.DInfo
        Me.DCalendar.CalendarLook = Me.DLook
        Me.DCalendar.Location = New System.Drawing.Point(10, 280)
        Me.DCalendar.MonthDimensions = New System.Drawing.Size(1, 2)
        Me.DCalendar.Name = "DCalendar"
        Me.DCalendar.Size = New System.Drawing.Size(142, 248)
        Me.DCalendar.TabIndex = 2
        '
        'GCalendarView
        '
        Me.GCalendarView.Controls.Add(Me.RBMonthly)
        Me.GCalendarView.Controls.Add(Me.RBWeekly)
        Me.GCalendarView.Controls.Add(Me.RBDaily)
        Me.GCalendarView.Location = New System.Drawing.Point(20, 4)
        Me.GCalendarView.Name = "GCalendarView"
        Me.GCalendarView.Size = New System.Drawing.Size(98, 84)
        Me.GCalendarView.TabIndex = 0
        Me.GCalendarView.TabStop = False
        Me.GCalendarView.Text = "Calendar View:"
        '
        'RBMonthly
        '
        Me.RBMonthly.Location = New System.Drawing.Point(12, 60)
        Me.RBMonthly.Name = "RBMonthly"
        Me.RBMonthly.Size = New System.Drawing.Size(64, 18)
        Me.RBMonthly.TabIndex = 2
        Me.RBMonthly.Text = "Monthly"
        '
        'RBWeekly
        '
        Me.RBWeekly.Location = New System.Drawing.Point(12, 40)
        Me.RBWeekly.Name = "RBWeekly"
        Me.RBWeekly.Size = New System.Drawing.Size(62, 18)
        Me.RBWeekly.TabIndex = 1
        Me.RBWeekly.Text = "Weekly"
        '
        'RBDaily
        '
        Me.RBDaily.Location = New System.Drawing.Point(12, 20)
        Me.RBDaily.Name = "RBDaily"
        Me.RBDaily.Size = New System.Drawing.Size(50, 18)
        Me.RBDaily.TabIndex = 0
        Me.RBDaily.Text = "Daily"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.pnlClientBottom)
        Me.UltraTabPageControl2.Controls.Add(Me.pnlClientTop)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(778, 526)
        '
        'pnlClientBottom
        '
        Me.pnlClientBottom.Controls.Add(Me.TBClient)
        Me.pnlClientBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClientBottom.Location = New System.Drawing.Point(0, 52)
        Me.pnlClientBottom.Name = "pnlClientBottom"
        Me.pnlClientBottom.Size = New System.Drawing.Size(778, 474)
        Me.pnlClientBottom.TabIndex = 6
        '
        'Appearance378
        '
        Appearance378.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(34, Byte), Integer))
        '
        'Appearance418
        '
        Appearance418.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(194, Byte), Integer))
        Appearance418.BackColor2 = System.Drawing.Color.White
        Appearance418.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        '
        'TBClient
        '
        Me.TBClient.ActiveTabAppearance = Appearance378
        Me.TBClient.Appearance = Appearance418
        Me.TBClient.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(97, Byte), Integer))
        Appearance90.BackColor = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance90.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(73, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TBClient.ClientAreaAppearance = Appearance90
        Me.TBClient.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl1)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl6)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl7)
        Me.TBClient.Controls.Add(Me.UltraTabPageControl16)
        Me.TBClient.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBClient.Location = New System.Drawing.Point(0, 0)
        Me.TBClient.Name = "TBClient"
        Me.TBClient.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TBClient.Size = New System.Drawing.Size(778, 474)
        Me.TBClient.TabIndex = 1
        Me.TBClient.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.TBClient.TabPageMargins.Bottom = 2
        Me.TBClient.TabPageMargins.Left = 2
        Me.TBClient.TabPageMargins.Right = 2
        Me.TBClient.TabPageMargins.Top = 2
        UltraTab6.TabPage = Me.UltraTabPageControl1
        UltraTab6.Text = "Client Info"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Billing && Purchasing"
        UltraTab8.TabPage = Me.UltraTabPageControl16
        UltraTab8.Text = "Payment History"
        UltraTab10.TabPage = Me.UltraTabPageControl7
        UltraTab10.Text = "Client Schedule"
        Me.TBClient.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab10})
        Me.TBClient.TabSize = New System.Drawing.Size(100, 71)
        Me.TBClient.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.TBClient.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(697, 466)
        '
        'pnlClientTop
        '
        Me.pnlClientTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlClientTop.Controls.Add(Me.LClientName)
        Me.pnlClientTop.Controls.Add(Me.PBClientSearch)
        Me.pnlClientTop.Controls.Add(Me.PBAddClient)
        Me.pnlClientTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlClientTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientTop.Name = "pnlClientTop"
        Me.pnlClientTop.Size = New System.Drawing.Size(778, 52)
        Me.pnlClientTop.TabIndex = 0
        '
        'LClientName
        '
        Me.LClientName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LClientName.ForeColor = System.Drawing.Color.Blue
        Me.LClientName.Location = New System.Drawing.Point(231, 19)
        Me.LClientName.Name = "LClientName"
        Me.LClientName.Size = New System.Drawing.Size(408, 18)
        Me.LClientName.TabIndex = 8
        Me.LClientName.Text = "<None>"
        '
        'PBClientSearch
        '
        Me.PBClientSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientSearch.Image = My.Resources.ManageRes._63X39_client_search
        Me.PBClientSearch.Location = New System.Drawing.Point(147, 8)
        Me.PBClientSearch.Name = "PBClientSearch"
        Me.PBClientSearch.Size = New System.Drawing.Size(65, 39)
        Me.PBClientSearch.TabIndex = 2
        Me.PBClientSearch.UseVisualStyleBackColor = False
        '
        'PBAddClient
        '
        Me.PBAddClient.BackColor = System.Drawing.Color.Transparent
        Me.PBAddClient.Image = My.Resources.ManageRes._63X39_add_client
        Me.PBAddClient.Location = New System.Drawing.Point(76, 8)
        Me.PBAddClient.Name = "PBAddClient"
        Me.PBAddClient.Size = New System.Drawing.Size(65, 39)
        Me.PBAddClient.TabIndex = 1
        Me.PBAddClient.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.pnlReports)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Padding = New System.Windows.Forms.Padding(2)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(778, 526)
        '
        'pnlReports
        '
        Me.pnlReports.BackColor = System.Drawing.SystemColors.Control
        Me.pnlReports.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlReports.Controls.Add(Me.PBPrintReport)
        Me.pnlReports.Controls.Add(Me.PBViewReport)
        Me.pnlReports.Controls.Add(Me.PBReportsHelp)
        Me.pnlReports.Controls.Add(Me.GroupBox3)
        Me.pnlReports.Controls.Add(Me.GroupBox8)
        Me.pnlReports.Controls.Add(Me.GroupBox24)
        Me.pnlReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReports.Location = New System.Drawing.Point(2, 2)
        Me.pnlReports.Name = "pnlReports"
        Me.pnlReports.Size = New System.Drawing.Size(774, 522)
        Me.pnlReports.TabIndex = 0
        '
        'PBPrintReport
        '
        Me.PBPrintReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBPrintReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBPrintReport.Image = My.Resources.ManageRes._63X39_print
        Me.PBPrintReport.Location = New System.Drawing.Point(317, 229)
        Me.PBPrintReport.Name = "PBPrintReport"
        Me.PBPrintReport.Size = New System.Drawing.Size(65, 37)
        Me.PBPrintReport.TabIndex = 5
        Me.PBPrintReport.UseVisualStyleBackColor = False
        '
        'PBViewReport
        '
        Me.PBViewReport.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBViewReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBViewReport.Image = My.Resources.ManageRes._63X39_view
        Me.PBViewReport.Location = New System.Drawing.Point(392, 229)
        Me.PBViewReport.Name = "PBViewReport"
        Me.PBViewReport.Size = New System.Drawing.Size(65, 37)
        Me.PBViewReport.TabIndex = 6
        Me.PBViewReport.UseVisualStyleBackColor = False
        '
        'PBReportsHelp
        '
        Me.PBReportsHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBReportsHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBReportsHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBReportsHelp.Location = New System.Drawing.Point(700, 478)
        Me.PBReportsHelp.Name = "PBReportsHelp"
        Me.PBReportsHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBReportsHelp.TabIndex = 8
        Me.PBReportsHelp.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox3.Controls.Add(Me.GPostcardOptions)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.PBViewList)
        Me.GroupBox3.Controls.Add(Me.Label107)
        Me.GroupBox3.Controls.Add(Me.RBSendWeek)
        Me.GroupBox3.Controls.Add(Me.RBSendSome)
        Me.GroupBox3.Controls.Add(Me.RBSendAll)
        Me.GroupBox3.Controls.Add(Me.EnSendWeek)
        Me.GroupBox3.Controls.Add(Me.PBSendPrint)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Controls.Add(Me.CmSendSome)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.CmSendAll)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.CmSendWeek)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 266)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(662, 235)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Client Retention && Recruitment:"
        '
        'GPostcardOptions
        '
        Me.GPostcardOptions.Controls.Add(Me.CBPrintText)
        Me.GPostcardOptions.Controls.Add(Me.CBPrintAddress)
        Me.GPostcardOptions.Location = New System.Drawing.Point(164, 48)
        Me.GPostcardOptions.Name = "GPostcardOptions"
        Me.GPostcardOptions.Size = New System.Drawing.Size(202, 42)
        Me.GPostcardOptions.TabIndex = 1
        Me.GPostcardOptions.TabStop = False
        Me.GPostcardOptions.Text = "Postcard Options:"
        '
        'CBPrintText
        '
        Me.CBPrintText.Location = New System.Drawing.Point(104, 20)
        Me.CBPrintText.Name = "CBPrintText"
        Me.CBPrintText.Size = New System.Drawing.Size(92, 16)
        Me.CBPrintText.TabIndex = 1
        Me.CBPrintText.Text = "Print Text"
        '
        'CBPrintAddress
        '
        Me.CBPrintAddress.Location = New System.Drawing.Point(8, 20)
        Me.CBPrintAddress.Name = "CBPrintAddress"
        Me.CBPrintAddress.Size = New System.Drawing.Size(92, 16)
        Me.CBPrintAddress.TabIndex = 0
        Me.CBPrintAddress.Text = "Print Address"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RBClientEmails)
        Me.GroupBox4.Controls.Add(Me.RBClientPostcards)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(140, 44)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Contact clients by:"
        '
        'RBClientEmails
        '
        Me.RBClientEmails.Location = New System.Drawing.Point(82, 16)
        Me.RBClientEmails.Name = "RBClientEmails"
        Me.RBClientEmails.Size = New System.Drawing.Size(52, 20)
        Me.RBClientEmails.TabIndex = 1
        Me.RBClientEmails.Text = "Email"
        '
        'RBClientPostcards
        '
        Me.RBClientPostcards.Location = New System.Drawing.Point(6, 18)
        Me.RBClientPostcards.Name = "RBClientPostcards"
        Me.RBClientPostcards.Size = New System.Drawing.Size(86, 18)
        Me.RBClientPostcards.TabIndex = 0
        Me.RBClientPostcards.Text = "Postcards"
        '
        'PBViewList
        '
        Me.PBViewList.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBViewList.Image = My.Resources.ManageRes._63X39_view_recipients
        Me.PBViewList.Location = New System.Drawing.Point(300, 193)
        Me.PBViewList.Name = "PBViewList"
        Me.PBViewList.Size = New System.Drawing.Size(65, 39)
        Me.PBViewList.TabIndex = 13
        Me.PBViewList.UseVisualStyleBackColor = False
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(6, 16)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(516, 37)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "Recruit and retain clients with special offers, announcements and other mailings. " & _
            "(Set up options and text in Admin > Client Communications.)"
        '
        'RBSendWeek
        '
        Me.RBSendWeek.Location = New System.Drawing.Point(6, 167)
        Me.RBSendWeek.Name = "RBSendWeek"
        Me.RBSendWeek.Size = New System.Drawing.Size(56, 18)
        Me.RBSendWeek.TabIndex = 6
        Me.RBSendWeek.Text = "Send"
        '
        'RBSendSome
        '
        Me.RBSendSome.Location = New System.Drawing.Point(6, 136)
        Me.RBSendSome.Name = "RBSendSome"
        Me.RBSendSome.Size = New System.Drawing.Size(56, 18)
        Me.RBSendSome.TabIndex = 4
        Me.RBSendSome.Text = "Send"
        '
        'RBSendAll
        '
        Me.RBSendAll.Checked = True
        Me.RBSendAll.Location = New System.Drawing.Point(6, 104)
        Me.RBSendAll.Name = "RBSendAll"
        Me.RBSendAll.Size = New System.Drawing.Size(56, 18)
        Me.RBSendAll.TabIndex = 2
        Me.RBSendAll.TabStop = True
        Me.RBSendAll.Text = "Send"
        '
        'EnSendWeek
        '
        Me.EnSendWeek.Location = New System.Drawing.Point(546, 165)
        Me.EnSendWeek.Name = "EnSendWeek"
        Me.EnSendWeek.Size = New System.Drawing.Size(40, 20)
        Me.EnSendWeek.TabIndex = 8
        Me.EnSendWeek.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'PBSendPrint
        '
        Me.PBSendPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBSendPrint.Image = My.Resources.ManageRes._63X39_send_print
        Me.PBSendPrint.Location = New System.Drawing.Point(374, 193)
        Me.PBSendPrint.Name = "PBSendPrint"
        Me.PBSendPrint.Size = New System.Drawing.Size(65, 39)
        Me.PBSendPrint.TabIndex = 9
        Me.PBSendPrint.UseVisualStyleBackColor = False
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(263, 136)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(96, 18)
        Me.Label90.TabIndex = 11
        Me.Label90.Text = "to specific clients."
        '
        'CmSendSome
        '
        Me.CmSendSome.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmSendSome.Enabled = False
        Me.CmSendSome.Location = New System.Drawing.Point(68, 133)
        Me.CmSendSome.Name = "CmSendSome"
        Me.CmSendSome.Size = New System.Drawing.Size(194, 21)
        Me.CmSendSome.TabIndex = 5
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(263, 104)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(104, 18)
        Me.Label89.TabIndex = 8
        Me.Label89.Text = "to all active clients."
        '
        'CmSendAll
        '
        Me.CmSendAll.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmSendAll.Location = New System.Drawing.Point(68, 101)
        Me.CmSendAll.Name = "CmSendAll"
        Me.CmSendAll.Size = New System.Drawing.Size(194, 21)
        Me.CmSendAll.TabIndex = 3
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(592, 167)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(48, 14)
        Me.Label88.TabIndex = 5
        Me.Label88.Text = "week(s)."
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(263, 168)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(290, 22)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "to all clients who have not had a session/class in the last "
        '
        'CmSendWeek
        '
        Me.CmSendWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmSendWeek.Enabled = False
        Me.CmSendWeek.Location = New System.Drawing.Point(68, 165)
        Me.CmSendWeek.Name = "CmSendWeek"
        Me.CmSendWeek.Size = New System.Drawing.Size(194, 21)
        Me.CmSendWeek.TabIndex = 7
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox8.Controls.Add(Me.CBMembershipReport)
        Me.GroupBox8.Controls.Add(Me.CBMailingList)
        Me.GroupBox8.Controls.Add(Me.CBInactiveClientList)
        Me.GroupBox8.Controls.Add(Me.CBActiveClientList)
        Me.GroupBox8.Location = New System.Drawing.Point(18, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(553, 42)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Client Reports"
        '
        'CBMembershipReport
        '
        Me.CBMembershipReport.Location = New System.Drawing.Point(425, 17)
        Me.CBMembershipReport.Name = "CBMembershipReport"
        Me.CBMembershipReport.Size = New System.Drawing.Size(112, 18)
        Me.CBMembershipReport.TabIndex = 3
        Me.CBMembershipReport.Text = "Membership List"
        '
        'CBMailingList
        '
        Me.CBMailingList.Location = New System.Drawing.Point(244, 17)
        Me.CBMailingList.Name = "CBMailingList"
        Me.CBMailingList.Size = New System.Drawing.Size(204, 18)
        Me.CBMailingList.TabIndex = 2
        Me.CBMailingList.Text = "Mailing List (Avery 5160 Labels)"
        '
        'CBInactiveClientList
        '
        Me.CBInactiveClientList.Location = New System.Drawing.Point(129, 17)
        Me.CBInactiveClientList.Name = "CBInactiveClientList"
        Me.CBInactiveClientList.Size = New System.Drawing.Size(118, 18)
        Me.CBInactiveClientList.TabIndex = 1
        Me.CBInactiveClientList.Text = "Inactive Client List"
        '
        'CBActiveClientList
        '
        Me.CBActiveClientList.Location = New System.Drawing.Point(12, 17)
        Me.CBActiveClientList.Name = "CBActiveClientList"
    End Sub
End Class
