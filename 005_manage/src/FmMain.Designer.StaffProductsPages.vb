Imports C1.Win.C1TrueDBGrid
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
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
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Style27 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style28 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style29 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style30 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style31 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style32 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style33 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style34 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style35 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style36 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style37 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style38 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style39 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Me.PBClientHelp4.Image = My.Resources.ManageRes._63X39_help
        Me.PBClientHelp4.Location = New System.Drawing.Point(626, 421)
        Me.PBClientHelp4.Name = "PBClientHelp4"
        Me.PBClientHelp4.Size = New System.Drawing.Size(65, 39)
        Me.PBClientHelp4.TabIndex = 8
        Me.PBClientHelp4.UseVisualStyleBackColor = False
        '
        'GRClientSchedule
        '
        Me.GRClientSchedule.AllowUpdate = False
        Me.GRClientSchedule.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientSchedule.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClientSchedule.CaptionHeight = 17
        Me.GRClientSchedule.CaptionStyle = Style1
        Me.GRClientSchedule.CollapseColor = System.Drawing.Color.Black
        Me.GRClientSchedule.EditorStyle = Style2
        Me.GRClientSchedule.EvenRowStyle = Style3
        Me.GRClientSchedule.ExpandColor = System.Drawing.Color.Black
        Me.GRClientSchedule.FilterBarStyle = Style4
        Me.GRClientSchedule.FooterStyle = Style5
        Me.GRClientSchedule.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientSchedule.GroupStyle = Style6
        Me.GRClientSchedule.HeadingStyle = Style7
        Me.GRClientSchedule.HighLightRowStyle = Style8
        Me.GRClientSchedule.Images.Add(CType(resources.GetObject("GRClientSchedule.Images"), System.Drawing.Image))
        Me.GRClientSchedule.InactiveStyle = Style9
        Me.GRClientSchedule.Location = New System.Drawing.Point(11, 178)
        Me.GRClientSchedule.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientSchedule.Name = "GRClientSchedule"
        Me.GRClientSchedule.OddRowStyle = Style10
        Me.GRClientSchedule.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientSchedule.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientSchedule.PreviewInfo.ZoomFactor = 75
        Me.GRClientSchedule.PrintInfo.PageSettings = CType(resources.GetObject("GRClientSchedule.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientSchedule.RecordSelectorStyle = Style11
        Me.GRClientSchedule.RecordSelectorWidth = 17
        Me.GRClientSchedule.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientSchedule.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientSchedule.RowHeight = 15
        Me.GRClientSchedule.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientSchedule.SelectedStyle = Style12
        Me.GRClientSchedule.Size = New System.Drawing.Size(515, 235)
        Me.GRClientSchedule.Style = Style13
        Me.GRClientSchedule.TabIndex = 1
        Me.GRClientSchedule.Text = "C1TrueDBGrid3"
        Me.GRClientSchedule.PropBag = resources.GetString("GRClientSchedule.PropBag")
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.PnlStaff)
        Me.UltraTabPageControl10.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(111, 4)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(663, 518)
        '
        'PnlStaff
        '
        Me.PnlStaff.BackColor = System.Drawing.Color.White
        Me.PnlStaff.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.PnlStaff.Controls.Add(Me.Label110)
        Me.PnlStaff.Controls.Add(Me.EnStaffStart)
        Me.PnlStaff.Controls.Add(Me.EnStaffCity)
        Me.PnlStaff.Controls.Add(Me.Label59)
        Me.PnlStaff.Controls.Add(Me.Label52)
        Me.PnlStaff.Controls.Add(Me.PBStaffPassword)
        Me.PnlStaff.Controls.Add(Me.EnStaffPhone)
        Me.PnlStaff.Controls.Add(Me.EnUserName)
        Me.PnlStaff.Controls.Add(Me.Label56)
        Me.PnlStaff.Controls.Add(Me.EnStaffEmail)
        Me.PnlStaff.Controls.Add(Me.GWorkHours)
        Me.PnlStaff.Controls.Add(Me.CmStaffColor)
        Me.PnlStaff.Controls.Add(Me.Label71)
        Me.PnlStaff.Controls.Add(Me.GStaffLevel)
        Me.PnlStaff.Controls.Add(Me.EnStaffSSN)
        Me.PnlStaff.Controls.Add(Me.Label61)
        Me.PnlStaff.Controls.Add(Me.Label44)
        Me.PnlStaff.Controls.Add(Me.Label45)
        Me.PnlStaff.Controls.Add(Me.EnStaffNotes)
        Me.PnlStaff.Controls.Add(Me.PBAddStaffNote)
        Me.PnlStaff.Controls.Add(Me.PBStaffPrintSchedule)
        Me.PnlStaff.Controls.Add(Me.PBStaffViewSchedule)
        Me.PnlStaff.Controls.Add(Me.PBStaffHelp)
        Me.PnlStaff.Controls.Add(Me.Label46)
        Me.PnlStaff.Controls.Add(Me.Label47)
        Me.PnlStaff.Controls.Add(Me.EnStaffZip)
        Me.PnlStaff.Controls.Add(Me.Label48)
        Me.PnlStaff.Controls.Add(Me.EnStaffState)
        Me.PnlStaff.Controls.Add(Me.Label49)
        Me.PnlStaff.Controls.Add(Me.CmStaffGender)
        Me.PnlStaff.Controls.Add(Me.Label50)
        Me.PnlStaff.Controls.Add(Me.CmStaffDOB)
        Me.PnlStaff.Controls.Add(Me.EnStaffEmergencyPhone)
        Me.PnlStaff.Controls.Add(Me.EnStaffEmergencyContact)
        Me.PnlStaff.Controls.Add(Me.EnStaffAddress2)
        Me.PnlStaff.Controls.Add(Me.EnStaffAddress1)
        Me.PnlStaff.Controls.Add(Me.EnStaffName)
        Me.PnlStaff.Controls.Add(Me.Label51)
        Me.PnlStaff.Controls.Add(Me.Label)
        Me.PnlStaff.Controls.Add(Me.Label53)
        Me.PnlStaff.Controls.Add(Me.Label54)
        Me.PnlStaff.Controls.Add(Me.Label55)
        Me.PnlStaff.Controls.Add(Me.Label57)
        Me.PnlStaff.Controls.Add(Me.Label58)
        Me.PnlStaff.Controls.Add(Me.Label60)
        Me.PnlStaff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlStaff.Location = New System.Drawing.Point(0, 68)
        Me.PnlStaff.Name = "PnlStaff"
        Me.PnlStaff.Size = New System.Drawing.Size(663, 450)
        Me.PnlStaff.TabIndex = 2
        '
        'Label110
        '
        Me.Label110.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label110.Location = New System.Drawing.Point(17, 215)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(71, 16)
        Me.Label110.TabIndex = 127
        Me.Label110.Text = "Start Date:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnStaffStart
        '
        Me.EnStaffStart.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.EnStaffStart.Location = New System.Drawing.Point(90, 215)
        Me.EnStaffStart.Name = "EnStaffStart"
        Me.EnStaffStart.Size = New System.Drawing.Size(100, 20)
        Me.EnStaffStart.TabIndex = 12
        '
        'EnStaffCity
        '
        Me.EnStaffCity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffCity.Location = New System.Drawing.Point(90, 123)
        Me.EnStaffCity.Name = "EnStaffCity"
        Me.EnStaffCity.Size = New System.Drawing.Size(78, 20)
        Me.EnStaffCity.TabIndex = 6
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Red
        Me.Label59.Location = New System.Drawing.Point(270, 31)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(12, 16)
        Me.Label59.TabIndex = 125
        Me.Label59.Text = "*"
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(270, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 16)
        Me.Label52.TabIndex = 124
        Me.Label52.Text = "*"
        '
        'PBStaffPassword
        '
        Me.PBStaffPassword.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBStaffPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffPassword.Image = My.Resources.ManageRes._63X39_change_password
        Me.PBStaffPassword.Location = New System.Drawing.Point(290, 178)
        Me.PBStaffPassword.Name = "PBStaffPassword"
        Me.PBStaffPassword.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffPassword.TabIndex = 14
        Me.PBStaffPassword.UseVisualStyleBackColor = False
        '
        'EnStaffPhone
        '
        Me.EnStaffPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffPhone.Location = New System.Drawing.Point(90, 146)
        Me.EnStaffPhone.Name = "EnStaffPhone"
        Me.EnStaffPhone.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffPhone.TabIndex = 9
        '
        'EnUserName
        '
        Me.EnUserName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnUserName.Location = New System.Drawing.Point(90, 30)
        Me.EnUserName.Name = "EnUserName"
        Me.EnUserName.Size = New System.Drawing.Size(180, 20)
        Me.EnUserName.TabIndex = 1
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label56.Location = New System.Drawing.Point(20, 30)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(64, 18)
        Me.Label56.TabIndex = 120
        Me.Label56.Text = "User Name:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnStaffEmail
        '
        Me.EnStaffEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffEmail.Location = New System.Drawing.Point(90, 169)
        Me.EnStaffEmail.Name = "EnStaffEmail"
        Me.EnStaffEmail.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffEmail.TabIndex = 10
        '
        'GWorkHours
        '
        Me.GWorkHours.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GWorkHours.Controls.Add(Me.PBDeleteWorkHours)
        Me.GWorkHours.Controls.Add(Me.PBEditWorkHours)
        Me.GWorkHours.Controls.Add(Me.PBAddWorkHours)
        Me.GWorkHours.Controls.Add(Me.GRWorkHours)
        Me.GWorkHours.Location = New System.Drawing.Point(382, 100)
        Me.GWorkHours.Name = "GWorkHours"
        Me.GWorkHours.Size = New System.Drawing.Size(286, 184)
        Me.GWorkHours.TabIndex = 18
        Me.GWorkHours.TabStop = False
        Me.GWorkHours.Text = "Work Hours:"
        '
        'PBDeleteWorkHours
        '
        Me.PBDeleteWorkHours.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeleteWorkHours.Image = My.Resources.ManageRes._70X32_delete_hours
        Me.PBDeleteWorkHours.Location = New System.Drawing.Point(183, 146)
        Me.PBDeleteWorkHours.Name = "PBDeleteWorkHours"
        Me.PBDeleteWorkHours.Size = New System.Drawing.Size(70, 32)
        Me.PBDeleteWorkHours.TabIndex = 3
        Me.PBDeleteWorkHours.UseVisualStyleBackColor = False
        '
        'PBEditWorkHours
        '
        Me.PBEditWorkHours.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditWorkHours.Image = My.Resources.ManageRes._70X32_edit_hours
        Me.PBEditWorkHours.Location = New System.Drawing.Point(106, 146)
        Me.PBEditWorkHours.Name = "PBEditWorkHours"
        Me.PBEditWorkHours.Size = New System.Drawing.Size(70, 32)
        Me.PBEditWorkHours.TabIndex = 2
        Me.PBEditWorkHours.UseVisualStyleBackColor = False
        '
        'PBAddWorkHours
        '
        Me.PBAddWorkHours.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddWorkHours.Image = My.Resources.ManageRes._70X32_add_hours
        Me.PBAddWorkHours.Location = New System.Drawing.Point(29, 146)
        Me.PBAddWorkHours.Name = "PBAddWorkHours"
        Me.PBAddWorkHours.Size = New System.Drawing.Size(70, 32)
        Me.PBAddWorkHours.TabIndex = 1
        Me.PBAddWorkHours.UseVisualStyleBackColor = False
        '
        'GRWorkHours
        '
        Me.GRWorkHours.AllowUpdate = False
        Me.GRWorkHours.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRWorkHours.CaptionHeight = 17
        Me.GRWorkHours.CaptionStyle = Style14
        Me.GRWorkHours.CollapseColor = System.Drawing.Color.Black
        Me.GRWorkHours.EditorStyle = Style15
        Me.GRWorkHours.EvenRowStyle = Style16
        Me.GRWorkHours.ExpandColor = System.Drawing.Color.Black
        Me.GRWorkHours.FilterBarStyle = Style17
        Me.GRWorkHours.FooterStyle = Style18
        Me.GRWorkHours.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRWorkHours.GroupStyle = Style19
        Me.GRWorkHours.HeadingStyle = Style20
        Me.GRWorkHours.HighLightRowStyle = Style21
        Me.GRWorkHours.Images.Add(CType(resources.GetObject("GRWorkHours.Images"), System.Drawing.Image))
        Me.GRWorkHours.InactiveStyle = Style22
        Me.GRWorkHours.Location = New System.Drawing.Point(6, 19)
        Me.GRWorkHours.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRWorkHours.Name = "GRWorkHours"
        Me.GRWorkHours.OddRowStyle = Style23
        Me.GRWorkHours.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRWorkHours.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRWorkHours.PreviewInfo.ZoomFactor = 75
        Me.GRWorkHours.PrintInfo.PageSettings = CType(resources.GetObject("GRWorkHours.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRWorkHours.RecordSelectorStyle = Style24
        Me.GRWorkHours.RecordSelectorWidth = 17
        Me.GRWorkHours.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRWorkHours.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRWorkHours.RowHeight = 15
        Me.GRWorkHours.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRWorkHours.SelectedStyle = Style25
        Me.GRWorkHours.Size = New System.Drawing.Size(269, 126)
        Me.GRWorkHours.Style = Style26
        Me.GRWorkHours.TabIndex = 0
        Me.GRWorkHours.Text = "C1TrueDBGrid2"
        Me.GRWorkHours.PropBag = resources.GetString("GRWorkHours.PropBag")
        '
        'CmStaffColor
        '
        Me.CmStaffColor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmStaffColor.Location = New System.Drawing.Point(90, 238)
        Me.CmStaffColor.Name = "CmStaffColor"
        Me.CmStaffColor.Size = New System.Drawing.Size(88, 21)
        Me.CmStaffColor.TabIndex = 13
        Me.CmStaffColor.Text = "Control"
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label71.Location = New System.Drawing.Point(3, 238)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(83, 21)
        Me.Label71.TabIndex = 115
        Me.Label71.Text = "Calendar Color:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GStaffLevel
        '
        Me.GStaffLevel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GStaffLevel.Controls.Add(Me.RBStaffAdministrator)
        Me.GStaffLevel.Controls.Add(Me.RBStaffUser)
        Me.GStaffLevel.Controls.Add(Me.Label119)
        Me.GStaffLevel.Location = New System.Drawing.Point(480, 6)
        Me.GStaffLevel.Name = "GStaffLevel"
        Me.GStaffLevel.Size = New System.Drawing.Size(176, 38)
        Me.GStaffLevel.TabIndex = 15
        Me.GStaffLevel.TabStop = False
        Me.GStaffLevel.Text = "Staff Level:"
        '
        'RBStaffAdministrator
        '
        Me.RBStaffAdministrator.Location = New System.Drawing.Point(76, 18)
        Me.RBStaffAdministrator.Name = "RBStaffAdministrator"
        Me.RBStaffAdministrator.Size = New System.Drawing.Size(92, 14)
        Me.RBStaffAdministrator.TabIndex = 1
        Me.RBStaffAdministrator.Text = "Administrator"
        '
        'RBStaffUser
        '
        Me.RBStaffUser.Location = New System.Drawing.Point(8, 18)
        Me.RBStaffUser.Name = "RBStaffUser"
        Me.RBStaffUser.Size = New System.Drawing.Size(62, 14)
        Me.RBStaffUser.TabIndex = 0
        Me.RBStaffUser.Text = "User"
        '
        'Label119
        '
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Red
        Me.Label119.Location = New System.Drawing.Point(65, -1)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(12, 16)
        Me.Label119.TabIndex = 126
        Me.Label119.Text = "*"
        '
        'EnStaffSSN
        '
        Me.EnStaffSSN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffSSN.Location = New System.Drawing.Point(90, 192)
        Me.EnStaffSSN.Name = "EnStaffSSN"
        Me.EnStaffSSN.Size = New System.Drawing.Size(86, 20)
        Me.EnStaffSSN.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label61.Location = New System.Drawing.Point(50, 192)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(36, 18)
        Me.Label61.TabIndex = 109
        Me.Label61.Text = "SSN:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label44.Location = New System.Drawing.Point(97, 420)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(88, 18)
        Me.Label44.TabIndex = 108
        Me.Label44.Text = "= Required Field"
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(85, 419)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(12, 16)
        Me.Label45.TabIndex = 107
        Me.Label45.Text = "*"
        '
        'EnStaffNotes
        '
        Me.EnStaffNotes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffNotes.Location = New System.Drawing.Point(2, 286)
        Me.EnStaffNotes.Multiline = True
        Me.EnStaffNotes.Name = "EnStaffNotes"
        Me.EnStaffNotes.Size = New System.Drawing.Size(658, 98)
        Me.EnStaffNotes.TabIndex = 19
        '
        'PBAddStaffNote
        '
        Me.PBAddStaffNote.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBAddStaffNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddStaffNote.Image = My.Resources.ManageRes._63X39_add_note
        Me.PBAddStaffNote.Location = New System.Drawing.Point(11, 406)
        Me.PBAddStaffNote.Name = "PBAddStaffNote"
        Me.PBAddStaffNote.Size = New System.Drawing.Size(65, 39)
        Me.PBAddStaffNote.TabIndex = 20
        Me.PBAddStaffNote.UseVisualStyleBackColor = False
        '
        'PBStaffPrintSchedule
        '
        Me.PBStaffPrintSchedule.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBStaffPrintSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffPrintSchedule.Image = My.Resources.ManageRes._63X39_print_schedule
        Me.PBStaffPrintSchedule.Location = New System.Drawing.Point(446, 408)
        Me.PBStaffPrintSchedule.Name = "PBStaffPrintSchedule"
        Me.PBStaffPrintSchedule.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffPrintSchedule.TabIndex = 21
        Me.PBStaffPrintSchedule.UseVisualStyleBackColor = False
        '
        'PBStaffViewSchedule
        '
        Me.PBStaffViewSchedule.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBStaffViewSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffViewSchedule.Image = My.Resources.ManageRes._63X39_view_schedule
        Me.PBStaffViewSchedule.Location = New System.Drawing.Point(518, 408)
        Me.PBStaffViewSchedule.Name = "PBStaffViewSchedule"
        Me.PBStaffViewSchedule.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffViewSchedule.TabIndex = 22
        Me.PBStaffViewSchedule.UseVisualStyleBackColor = False
        '
        'PBStaffHelp
        '
        Me.PBStaffHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp.Location = New System.Drawing.Point(591, 408)
        Me.PBStaffHelp.Name = "PBStaffHelp"
        Me.PBStaffHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp.TabIndex = 23
        Me.PBStaffHelp.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label46.Location = New System.Drawing.Point(48, 169)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(36, 18)
        Me.Label46.TabIndex = 99
        Me.Label46.Text = "Email:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label47.Location = New System.Drawing.Point(44, 146)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(40, 18)
        Me.Label47.TabIndex = 95
        Me.Label47.Text = "Phone:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnStaffZip
        '
        Me.EnStaffZip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffZip.Location = New System.Drawing.Point(327, 123)
        Me.EnStaffZip.Name = "EnStaffZip"
        Me.EnStaffZip.Size = New System.Drawing.Size(55, 20)
        Me.EnStaffZip.TabIndex = 8
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label48.Location = New System.Drawing.Point(260, 123)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(72, 18)
        Me.Label48.TabIndex = 91
        Me.Label48.Text = "Postal Code:"
        '
        'EnStaffState
        '
        Me.EnStaffState.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffState.Location = New System.Drawing.Point(231, 123)
        Me.EnStaffState.Name = "EnStaffState"
        Me.EnStaffState.Size = New System.Drawing.Size(29, 20)
        Me.EnStaffState.TabIndex = 7
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label49.Location = New System.Drawing.Point(169, 123)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(75, 18)
        Me.Label49.TabIndex = 89
        Me.Label49.Text = "State/Prov:"
        '
        'CmStaffGender
        '
        Me.CmStaffGender.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmStaffGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmStaffGender.Items.AddRange(New Object() {"Female", "Male"})
        Me.CmStaffGender.Location = New System.Drawing.Point(257, 53)
        Me.CmStaffGender.Name = "CmStaffGender"
        Me.CmStaffGender.Size = New System.Drawing.Size(98, 21)
        Me.CmStaffGender.TabIndex = 3
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label50.Location = New System.Drawing.Point(213, 53)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 18)
        Me.Label50.TabIndex = 86
        Me.Label50.Text = "Gender:"
        '
        'CmStaffDOB
        '
        Me.CmStaffDOB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmStaffDOB.DateButtons.Add(DateButton1)
        Me.CmStaffDOB.Location = New System.Drawing.Point(90, 53)
        Me.CmStaffDOB.Name = "CmStaffDOB"
        Me.CmStaffDOB.NonAutoSizeHeight = 20
        Me.CmStaffDOB.Size = New System.Drawing.Size(80, 21)
        Me.CmStaffDOB.TabIndex = 2
        Me.CmStaffDOB.Value = resources.GetObject("CmStaffDOB.Value")
        '
        'EnStaffEmergencyPhone
        '
        Me.EnStaffEmergencyPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffEmergencyPhone.Location = New System.Drawing.Point(480, 72)
        Me.EnStaffEmergencyPhone.Name = "EnStaffEmergencyPhone"
        Me.EnStaffEmergencyPhone.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffEmergencyPhone.TabIndex = 17
        '
        'EnStaffEmergencyContact
        '
        Me.EnStaffEmergencyContact.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffEmergencyContact.Location = New System.Drawing.Point(480, 50)
        Me.EnStaffEmergencyContact.Name = "EnStaffEmergencyContact"
        Me.EnStaffEmergencyContact.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffEmergencyContact.TabIndex = 16
        '
        'EnStaffAddress2
        '
        Me.EnStaffAddress2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffAddress2.Location = New System.Drawing.Point(90, 100)
        Me.EnStaffAddress2.Name = "EnStaffAddress2"
        Me.EnStaffAddress2.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffAddress2.TabIndex = 5
        '
        'EnStaffAddress1
        '
        Me.EnStaffAddress1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffAddress1.Location = New System.Drawing.Point(90, 77)
        Me.EnStaffAddress1.Name = "EnStaffAddress1"
        Me.EnStaffAddress1.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffAddress1.TabIndex = 4
        '
        'EnStaffName
        '
        Me.EnStaffName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnStaffName.Location = New System.Drawing.Point(90, 7)
        Me.EnStaffName.Name = "EnStaffName"
        Me.EnStaffName.Size = New System.Drawing.Size(180, 20)
        Me.EnStaffName.TabIndex = 0
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label51.Location = New System.Drawing.Point(370, 52)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(108, 18)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "Emergency Contact:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label
        '
        Me.Label.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label.Location = New System.Drawing.Point(370, 74)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(108, 18)
        Me.Label.TabIndex = 76
        Me.Label.Text = "Contact Phone:"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label53.Location = New System.Drawing.Point(3, 268)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 18)
        Me.Label53.TabIndex = 75
        Me.Label53.Text = "Notes:"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label54.Location = New System.Drawing.Point(26, 100)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(58, 18)
        Me.Label54.TabIndex = 74
        Me.Label54.Text = "Address 2:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label55.Location = New System.Drawing.Point(56, 123)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(28, 18)
        Me.Label55.TabIndex = 73
        Me.Label55.Text = "City:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label57.Location = New System.Drawing.Point(24, 77)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 18)
        Me.Label57.TabIndex = 71
        Me.Label57.Text = "Address 1:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label58.Location = New System.Drawing.Point(14, 53)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 18)
        Me.Label58.TabIndex = 70
        Me.Label58.Text = "Date of Birth:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label60.Location = New System.Drawing.Point(20, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(64, 18)
        Me.Label60.TabIndex = 68
        Me.Label60.Text = "Staff Name:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Panel5.Controls.Add(Me.PBDeleteStaff)
        Me.Panel5.Controls.Add(Me.CmStaff)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Controls.Add(Me.PBAddStaff)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(663, 68)
        Me.Panel5.TabIndex = 1
        '
        'PBDeleteStaff
        '
        Me.PBDeleteStaff.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeleteStaff.Image = My.Resources.ManageRes._63X39_delete_staff
        Me.PBDeleteStaff.Location = New System.Drawing.Point(6, 14)
        Me.PBDeleteStaff.Name = "PBDeleteStaff"
        Me.PBDeleteStaff.Size = New System.Drawing.Size(63, 39)
        Me.PBDeleteStaff.TabIndex = 0
        Me.PBDeleteStaff.UseVisualStyleBackColor = False
        '
        'CmStaff
        '
        Me.CmStaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmStaff.Location = New System.Drawing.Point(250, 20)
        Me.CmStaff.Name = "CmStaff"
        Me.CmStaff.Size = New System.Drawing.Size(236, 21)
        Me.CmStaff.TabIndex = 2
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(164, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(82, 18)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "Staff Name:"
        '
        'PBAddStaff
        '
        Me.PBAddStaff.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddStaff.Image = My.Resources.ManageRes._63X39_add_staff
        Me.PBAddStaff.Location = New System.Drawing.Point(84, 14)
        Me.PBAddStaff.Name = "PBAddStaff"
        Me.PBAddStaff.Size = New System.Drawing.Size(63, 39)
        Me.PBAddStaff.TabIndex = 1
        Me.PBAddStaff.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.pnlClasses)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(663, 518)
        '
        'pnlClasses
        '
        Me.pnlClasses.BackColor = System.Drawing.Color.Transparent
        Me.pnlClasses.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlClasses.Controls.Add(Me.PBDeleteItem)
        Me.pnlClasses.Controls.Add(Me.PBEditItem)
        Me.pnlClasses.Controls.Add(Me.PBAddItem)
        Me.pnlClasses.Controls.Add(Me.PBStaffHelp2)
        Me.pnlClasses.Controls.Add(Me.GRItems)
        Me.pnlClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClasses.Location = New System.Drawing.Point(0, 0)
        Me.pnlClasses.Name = "pnlClasses"
        Me.pnlClasses.Size = New System.Drawing.Size(663, 518)
        Me.pnlClasses.TabIndex = 0
        '
        'PBDeleteItem
        '
        Me.PBDeleteItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBDeleteItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeleteItem.Image = My.Resources.ManageRes._63X39_delete
        Me.PBDeleteItem.Location = New System.Drawing.Point(402, 461)
        Me.PBDeleteItem.Name = "PBDeleteItem"
        Me.PBDeleteItem.Size = New System.Drawing.Size(65, 39)
        Me.PBDeleteItem.TabIndex = 3
        Me.PBDeleteItem.UseVisualStyleBackColor = False
        '
        'PBEditItem
        '
        Me.PBEditItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBEditItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditItem.Image = My.Resources.ManageRes._63X39_edit
        Me.PBEditItem.Location = New System.Drawing.Point(299, 461)
        Me.PBEditItem.Name = "PBEditItem"
        Me.PBEditItem.Size = New System.Drawing.Size(65, 39)
        Me.PBEditItem.TabIndex = 2
        Me.PBEditItem.UseVisualStyleBackColor = False
        '
        'PBAddItem
        '
        Me.PBAddItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBAddItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddItem.Image = My.Resources.ManageRes._63X39_add
        Me.PBAddItem.Location = New System.Drawing.Point(196, 461)
        Me.PBAddItem.Name = "PBAddItem"
        Me.PBAddItem.Size = New System.Drawing.Size(65, 39)
        Me.PBAddItem.TabIndex = 1
        Me.PBAddItem.UseVisualStyleBackColor = False
        '
        'PBStaffHelp2
        '
        Me.PBStaffHelp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp2.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp2.Location = New System.Drawing.Point(592, 473)
        Me.PBStaffHelp2.Name = "PBStaffHelp2"
        Me.PBStaffHelp2.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp2.TabIndex = 4
        Me.PBStaffHelp2.UseVisualStyleBackColor = False
        '
        'GRItems
        '
        Me.GRItems.AllowUpdate = False
        Me.GRItems.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRItems.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRItems.CaptionHeight = 17
        Me.GRItems.CaptionStyle = Style27
        Me.GRItems.CollapseColor = System.Drawing.Color.Black
        Me.GRItems.EditorStyle = Style28
        Me.GRItems.EvenRowStyle = Style29
        Me.GRItems.ExpandColor = System.Drawing.Color.Black
        Me.GRItems.FilterBarStyle = Style30
        Me.GRItems.FooterStyle = Style31
        Me.GRItems.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRItems.GroupStyle = Style32
        Me.GRItems.HeadingStyle = Style33
        Me.GRItems.HighLightRowStyle = Style34
        Me.GRItems.Images.Add(CType(resources.GetObject("GRItems.Images"), System.Drawing.Image))
        Me.GRItems.InactiveStyle = Style35
        Me.GRItems.Location = New System.Drawing.Point(46, 54)
        Me.GRItems.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRItems.Name = "GRItems"
        Me.GRItems.OddRowStyle = Style36
        Me.GRItems.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRItems.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRItems.PreviewInfo.ZoomFactor = 75
        Me.GRItems.PrintInfo.PageSettings = CType(resources.GetObject("GRItems.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRItems.RecordSelectorStyle = Style37
        Me.GRItems.RecordSelectorWidth = 17
        Me.GRItems.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRItems.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRItems.RowHeight = 15
        Me.GRItems.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRItems.SelectedStyle = Style38
        Me.GRItems.Size = New System.Drawing.Size(582, 376)
        Me.GRItems.Style = Style39
        Me.GRItems.TabIndex = 0
        Me.GRItems.Text = "C1TrueDBGrid6"
        Me.GRItems.PropBag = resources.GetString("GRItems.PropBag")
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(663, 518)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.Panel3.Controls.Add(Me.GroupBox25)
        Me.Panel3.Controls.Add(Me.Label106)
        Me.Panel3.Controls.Add(Me.EnFacilityEmail)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.PBStaffHelp3)
        Me.Panel3.Controls.Add(Me.EnFacilityInfo)
        Me.Panel3.Controls.Add(Me.Label75)
        Me.Panel3.Controls.Add(Me.PBLogos)
        Me.Panel3.Controls.Add(Me.EnFax)
        Me.Panel3.Controls.Add(Me.Label76)
        Me.Panel3.Controls.Add(Me.EnZip)
        Me.Panel3.Controls.Add(Me.Label77)
        Me.Panel3.Controls.Add(Me.EnState)
        Me.Panel3.Controls.Add(Me.Label78)
        Me.Panel3.Controls.Add(Me.EnWebsite)
        Me.Panel3.Controls.Add(Me.Label79)
        Me.Panel3.Controls.Add(Me.EnPhone)
        Me.Panel3.Controls.Add(Me.Label80)
        Me.Panel3.Controls.Add(Me.EnCity)
        Me.Panel3.Controls.Add(Me.Label81)
        Me.Panel3.Controls.Add(Me.EnAddress3)
        Me.Panel3.Controls.Add(Me.Label82)
        Me.Panel3.Controls.Add(Me.EnAddress2)
        Me.Panel3.Controls.Add(Me.Label83)
        Me.Panel3.Controls.Add(Me.EnAddress1)
        Me.Panel3.Controls.Add(Me.Label84)
        Me.Panel3.Controls.Add(Me.EnSlogan)
        Me.Panel3.Controls.Add(Me.Label85)
        Me.Panel3.Controls.Add(Me.EnFacility)
        Me.Panel3.Controls.Add(Me.Label86)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(663, 518)
        Me.Panel3.TabIndex = 0
        '
        'GroupBox25
        '
        Me.GroupBox25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox25.BackColor = System.Drawing.Color.White
        Me.GroupBox25.Controls.Add(Me.LNoLogo)
        Me.GroupBox25.Controls.Add(Me.ImLogo)
        Me.GroupBox25.Location = New System.Drawing.Point(244, 373)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(266, 90)
        Me.GroupBox25.TabIndex = 134
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Default Logo:"
        '
        'LNoLogo
        '
        Me.LNoLogo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LNoLogo.BackColor = System.Drawing.Color.Transparent
        Me.LNoLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNoLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNoLogo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LNoLogo.Location = New System.Drawing.Point(6, 34)
        Me.LNoLogo.Name = "LNoLogo"
        Me.LNoLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNoLogo.Size = New System.Drawing.Size(252, 35)
        Me.LNoLogo.TabIndex = 134
        Me.LNoLogo.Text = "No Default Logo has been specified."
        Me.LNoLogo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LNoLogo.Visible = False
        '
        'ImLogo
        '
        Me.ImLogo.BackColor = System.Drawing.Color.Transparent
        Me.ImLogo.Location = New System.Drawing.Point(6, 19)
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.Size = New System.Drawing.Size(252, 64)
        Me.ImLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImLogo.TabIndex = 25
        Me.ImLogo.TabStop = False
        '
        'Label106
        '
        Me.Label106.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label106.Location = New System.Drawing.Point(3, 96)
        Me.Label106.Name = "Label106"
        Me.Label106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label106.Size = New System.Drawing.Size(307, 22)
        Me.Label106.TabIndex = 133
        Me.Label106.Text = "Information that prints on the invoices and the cover page:"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnFacilityEmail
        '
        Me.EnFacilityEmail.AcceptsReturn = True
        Me.EnFacilityEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnFacilityEmail.BackColor = System.Drawing.Color.White
        Me.EnFacilityEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFacilityEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFacilityEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFacilityEmail.Location = New System.Drawing.Point(175, 322)
        Me.EnFacilityEmail.MaxLength = 0
        Me.EnFacilityEmail.Name = "EnFacilityEmail"
        Me.EnFacilityEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFacilityEmail.Size = New System.Drawing.Size(464, 20)
        Me.EnFacilityEmail.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label39.Location = New System.Drawing.Point(57, 322)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(112, 17)
        Me.Label39.TabIndex = 132
        Me.Label39.Text = "Facility Email:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBStaffHelp3
        '
        Me.PBStaffHelp3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp3.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp3.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp3.Location = New System.Drawing.Point(594, 473)
        Me.PBStaffHelp3.Name = "PBStaffHelp3"
        Me.PBStaffHelp3.Size = New System.Drawing.Size(63, 39)
        Me.PBStaffHelp3.TabIndex = 14
        Me.PBStaffHelp3.UseVisualStyleBackColor = False
        '
        'EnFacilityInfo
        '
        Me.EnFacilityInfo.AcceptsReturn = True
        Me.EnFacilityInfo.Anchor = System.Windows.Forms.AnchorStyles.Top
    End Sub

#End Region

End Class
