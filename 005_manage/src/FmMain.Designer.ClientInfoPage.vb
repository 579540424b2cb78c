Option Strict On

Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports System.Drawing

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Style36 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style37 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style38 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style39 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style40 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style41 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style42 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style43 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style44 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style45 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style46 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style47 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style48 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style49 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style50 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style51 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style52 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style53 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style54 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style55 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style56 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        '
        'GRClientDoctors
        '
        Me.GRClientDoctors.GroupStyle = Style36
        Me.GRClientDoctors.HeadingStyle = Style37
        Me.GRClientDoctors.HighLightRowStyle = Style38
        Me.GRClientDoctors.Images.Add(CType(resources.GetObject("GRClientDoctors.Images"), System.Drawing.Image))
        Me.GRClientDoctors.InactiveStyle = Style39
        Me.GRClientDoctors.Location = New System.Drawing.Point(471, 278)
        Me.GRClientDoctors.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientDoctors.Name = "GRClientDoctors"
        Me.GRClientDoctors.OddRowStyle = Style40
        Me.GRClientDoctors.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientDoctors.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientDoctors.PreviewInfo.ZoomFactor = 75
        Me.GRClientDoctors.PrintInfo.PageSettings = CType(resources.GetObject("GRClientDoctors.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientDoctors.RecordSelectorStyle = Style41
        Me.GRClientDoctors.RecordSelectorWidth = 17
        Me.GRClientDoctors.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientDoctors.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientDoctors.RowHeight = 15
        Me.GRClientDoctors.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientDoctors.SelectedStyle = Style42
        Me.GRClientDoctors.Size = New System.Drawing.Size(222, 72)
        Me.GRClientDoctors.Style = Style43
        Me.GRClientDoctors.TabIndex = 33
        Me.GRClientDoctors.Text = "C1TrueDBGrid18"
        Me.GRClientDoctors.PropBag = resources.GetString("GRClientDoctors.PropBag")
        '
        'GRClientPhone
        '
        Me.GRClientPhone.AllowColMove = False
        Me.GRClientPhone.AllowColSelect = False
        Me.GRClientPhone.AllowUpdate = False
        Me.GRClientPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientPhone.CaptionHeight = 17
        Me.GRClientPhone.CaptionStyle = Style44
        Me.GRClientPhone.CollapseColor = System.Drawing.Color.Black
        Me.GRClientPhone.EditorStyle = Style45
        Me.GRClientPhone.EvenRowStyle = Style46
        Me.GRClientPhone.ExpandColor = System.Drawing.Color.Black
        Me.GRClientPhone.FilterBarStyle = Style47
        Me.GRClientPhone.FooterStyle = Style48
        Me.GRClientPhone.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientPhone.GroupStyle = Style49
        Me.GRClientPhone.HeadingStyle = Style50
        Me.GRClientPhone.HighLightRowStyle = Style51
        Me.GRClientPhone.Images.Add(CType(resources.GetObject("GRClientPhone.Images"), System.Drawing.Image))
        Me.GRClientPhone.InactiveStyle = Style52
        Me.GRClientPhone.Location = New System.Drawing.Point(92, 234)
        Me.GRClientPhone.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientPhone.Name = "GRClientPhone"
        Me.GRClientPhone.OddRowStyle = Style53
        Me.GRClientPhone.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientPhone.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientPhone.PreviewInfo.ZoomFactor = 75
        Me.GRClientPhone.PrintInfo.PageSettings = CType(resources.GetObject("GRClientPhone.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientPhone.RecordSelectorStyle = Style54
        Me.GRClientPhone.RecordSelectorWidth = 17
        Me.GRClientPhone.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientPhone.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientPhone.RowHeight = 15
        Me.GRClientPhone.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientPhone.SelectedStyle = Style55
        Me.GRClientPhone.Size = New System.Drawing.Size(180, 52)
        Me.GRClientPhone.Style = Style56
        Me.GRClientPhone.TabIndex = 99
        Me.GRClientPhone.Text = "C1TrueDBGrid16"
        Me.GRClientPhone.PropBag = resources.GetString("GRClientPhone.PropBag")
        '
        'CmClientAfter
        '
        Me.CmClientAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientAfter.DateButtons.Add(DateButton4)
        Me.CmClientAfter.Location = New System.Drawing.Point(612, 174)
        Me.CmClientAfter.Name = "CmClientAfter"
        Me.CmClientAfter.NonAutoSizeHeight = 20
        Me.CmClientAfter.Size = New System.Drawing.Size(80, 21)
        Me.CmClientAfter.TabIndex = 29
        Me.CmClientAfter.Value = CType(resources.GetObject("CmClientAfter.Value"), Object)
        '
        'CmClientBefore
        '
        Me.CmClientBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientBefore.DateButtons.Add(DateButton5)
        Me.CmClientBefore.Location = New System.Drawing.Point(462, 174)
        Me.CmClientBefore.Name = "CmClientBefore"
        Me.CmClientBefore.NonAutoSizeHeight = 20
        Me.CmClientBefore.Size = New System.Drawing.Size(80, 21)
        Me.CmClientBefore.TabIndex = 28
        Me.CmClientBefore.Value = CType(resources.GetObject("CmClientBefore.Value"), Object)
        '
        'CBClientNoMail
        '
        Me.CBClientNoMail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBClientNoMail.BackColor = System.Drawing.Color.Transparent
        Me.CBClientNoMail.Location = New System.Drawing.Point(246, 358)
        Me.CBClientNoMail.Name = "CBClientNoMail"
        Me.CBClientNoMail.Size = New System.Drawing.Size(176, 14)
        Me.CBClientNoMail.TabIndex = 21
        Me.CBClientNoMail.Text = "Do not mail/Email to this client"
        Me.CBClientNoMail.UseVisualStyleBackColor = False
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(544, 168)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 28)
        Me.Label62.TabIndex = 72
        Me.Label62.Text = "After Picture Date:"
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(390, 168)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(70, 28)
        Me.Label42.TabIndex = 70
        Me.Label42.Text = "Before Picture Date:"
        '
        'CmClientTrainer
        '
        Me.CmClientTrainer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientTrainer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientTrainer.Location = New System.Drawing.Point(196, 14)
        Me.CmClientTrainer.Name = "CmClientTrainer"
        Me.CmClientTrainer.Size = New System.Drawing.Size(108, 21)
        Me.CmClientTrainer.TabIndex = 1
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label66.Location = New System.Drawing.Point(154, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(44, 16)
        Me.Label66.TabIndex = 68
        Me.Label66.Text = "Trainer:"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label31.Location = New System.Drawing.Point(92, 441)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 18)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "= Required Field"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(178, 96)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 16)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "*"
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(222, 118)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 16)
        Me.Label28.TabIndex = 64
        Me.Label28.Text = "*"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(276, 72)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 16)
        Me.Label27.TabIndex = 63
        Me.Label27.Text = "*"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(274, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 16)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "*"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(80, 443)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 16)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "*"
        '
        'LCustomerSince
        '
        Me.LCustomerSince.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LCustomerSince.Location = New System.Drawing.Point(196, 441)
        Me.LCustomerSince.Name = "LCustomerSince"
        Me.LCustomerSince.Size = New System.Drawing.Size(90, 18)
        Me.LCustomerSince.TabIndex = 60
        Me.LCustomerSince.Text = "Customer Since:"
        '
        'EnClientNotes
        '
        Me.EnClientNotes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientNotes.Location = New System.Drawing.Point(3, 374)
        Me.EnClientNotes.Multiline = True
        Me.EnClientNotes.Name = "EnClientNotes"
        Me.EnClientNotes.Size = New System.Drawing.Size(688, 32)
        Me.EnClientNotes.TabIndex = 37
        '
        'PBClientAddNote
        '
        Me.PBClientAddNote.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientAddNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientAddNote.Image = My.Resources.ManageRes._63X39_add_note
        Me.PBClientAddNote.Location = New System.Drawing.Point(6, 424)
        Me.PBClientAddNote.Name = "PBClientAddNote"
        Me.PBClientAddNote.Size = New System.Drawing.Size(65, 39)
        Me.PBClientAddNote.TabIndex = 38
        Me.PBClientAddNote.UseVisualStyleBackColor = False
        '
        'PBClientPrint
        '
        Me.PBClientPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientPrint.Image = My.Resources.ManageRes._63X39_print
        Me.PBClientPrint.Location = New System.Drawing.Point(484, 424)
        Me.PBClientPrint.Name = "PBClientPrint"
        Me.PBClientPrint.Size = New System.Drawing.Size(65, 39)
        Me.PBClientPrint.TabIndex = 40
        Me.PBClientPrint.UseVisualStyleBackColor = False
        '
        'PBClientView
        '
        Me.PBClientView.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientView.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientView.Image = My.Resources.ManageRes._63X39_view
        Me.PBClientView.Location = New System.Drawing.Point(556, 424)
        Me.PBClientView.Name = "PBClientView"
        Me.PBClientView.Size = New System.Drawing.Size(65, 39)
        Me.PBClientView.TabIndex = 41
        Me.PBClientView.UseVisualStyleBackColor = False
        '
        'PBClientHelp
        '
        Me.PBClientHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBClientHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBClientHelp.Location = New System.Drawing.Point(628, 424)
        Me.PBClientHelp.Name = "PBClientHelp"
        Me.PBClientHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBClientHelp.TabIndex = 42
        Me.PBClientHelp.UseVisualStyleBackColor = False
        '
        'PBRemoveAfter
        '
        Me.PBRemoveAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveAfter.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveAfter.Image = CType(resources.GetObject("PBRemoveAfter.Image"), System.Drawing.Image)
        Me.PBRemoveAfter.Location = New System.Drawing.Point(640, 146)
        Me.PBRemoveAfter.Name = "PBRemoveAfter"
        Me.PBRemoveAfter.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveAfter.TabIndex = 27
        Me.PBRemoveAfter.UseVisualStyleBackColor = False
        '
        'PBLoadAfter
        '
        Me.PBLoadAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadAfter.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLoadAfter.Image = My.Resources.ManageRes._55X20_load
        Me.PBLoadAfter.Location = New System.Drawing.Point(576, 146)
        Me.PBLoadAfter.Name = "PBLoadAfter"
        Me.PBLoadAfter.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadAfter.TabIndex = 26
        Me.PBLoadAfter.UseVisualStyleBackColor = False
        '
        'PBRemoveBefore
        '
        Me.PBRemoveBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveBefore.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveBefore.Image = CType(resources.GetObject("PBRemoveBefore.Image"), System.Drawing.Image)
        Me.PBRemoveBefore.Location = New System.Drawing.Point(510, 146)
        Me.PBRemoveBefore.Name = "PBRemoveBefore"
        Me.PBRemoveBefore.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveBefore.TabIndex = 25
        Me.PBRemoveBefore.UseVisualStyleBackColor = False
        '
        'PBLoadBefore
        '
        Me.PBLoadBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadBefore.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLoadBefore.Image = My.Resources.ManageRes._55X20_load
        Me.PBLoadBefore.Location = New System.Drawing.Point(446, 146)
        Me.PBLoadBefore.Name = "PBLoadBefore"
        Me.PBLoadBefore.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadBefore.TabIndex = 24
        Me.PBLoadBefore.UseVisualStyleBackColor = False
        '
        'PBRemoveFace
        '
        Me.PBRemoveFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveFace.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveFace.Image = CType(resources.GetObject("PBRemoveFace.Image"), System.Drawing.Image)
        Me.PBRemoveFace.Location = New System.Drawing.Point(380, 146)
        Me.PBRemoveFace.Name = "PBRemoveFace"
        Me.PBRemoveFace.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveFace.TabIndex = 23
        Me.PBRemoveFace.UseVisualStyleBackColor = False
        '
        'PBLoadFace
        '
        Me.PBLoadFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadFace.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLoadFace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLoadFace.Image = My.Resources.ManageRes._55X20_load
        Me.PBLoadFace.Location = New System.Drawing.Point(316, 146)
        Me.PBLoadFace.Name = "PBLoadFace"
        Me.PBLoadFace.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadFace.TabIndex = 22
        Me.PBLoadFace.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(577, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(108, 15)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "After Picture"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(447, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 15)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "Before Picture"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(321, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 15)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Face Picture"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ImAfter
        '
        Me.ImAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImAfter.BackColor = System.Drawing.Color.Transparent
        Me.ImAfter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImAfter.Location = New System.Drawing.Point(574, 20)
        Me.ImAfter.Name = "ImAfter"
        Me.ImAfter.Size = New System.Drawing.Size(120, 120)
        Me.ImAfter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImAfter.TabIndex = 45
        Me.ImAfter.TabStop = False
        '
        'ImBefore
        '
        Me.ImBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImBefore.BackColor = System.Drawing.Color.Transparent
        Me.ImBefore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImBefore.Location = New System.Drawing.Point(443, 20)
        Me.ImBefore.Name = "ImBefore"
        Me.ImBefore.Size = New System.Drawing.Size(120, 120)
        Me.ImBefore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImBefore.TabIndex = 44
        Me.ImBefore.TabStop = False
        '
        'ImFace
        '
        Me.ImFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImFace.BackColor = System.Drawing.Color.Transparent
        Me.ImFace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImFace.Location = New System.Drawing.Point(316, 20)
        Me.ImFace.Name = "ImFace"
        Me.ImFace.Size = New System.Drawing.Size(120, 120)
        Me.ImFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImFace.TabIndex = 43
        Me.ImFace.TabStop = False
        '
        'PBRemoveDoctor
        '
        Me.PBRemoveDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveDoctor.Image = CType(resources.GetObject("PBRemoveDoctor.Image"), System.Drawing.Image)
        Me.PBRemoveDoctor.Location = New System.Drawing.Point(628, 352)
        Me.PBRemoveDoctor.Name = "PBRemoveDoctor"
        Me.PBRemoveDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveDoctor.TabIndex = 36
        Me.PBRemoveDoctor.UseVisualStyleBackColor = False
        '
        'PBAddDoctor
        '
        Me.PBAddDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddDoctor.Image = CType(resources.GetObject("PBAddDoctor.Image"), System.Drawing.Image)
        Me.PBAddDoctor.Location = New System.Drawing.Point(506, 352)
        Me.PBAddDoctor.Name = "PBAddDoctor"
        Me.PBAddDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBAddDoctor.TabIndex = 34
        Me.PBAddDoctor.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(350, 280)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 18)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Doctor Name && Phone:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBRemoveEmail
        '
        Me.PBRemoveEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveEmail.Image = CType(resources.GetObject("PBRemoveEmail.Image"), System.Drawing.Image)
        Me.PBRemoveEmail.Location = New System.Drawing.Point(276, 330)
        Me.PBRemoveEmail.Name = "PBRemoveEmail"
        Me.PBRemoveEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveEmail.TabIndex = 20
        Me.PBRemoveEmail.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(6, 288)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 18)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Email:"
        '
        'PBRemovePhone
        '
        Me.PBRemovePhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemovePhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemovePhone.Image = CType(resources.GetObject("PBRemovePhone.Image"), System.Drawing.Image)
        Me.PBRemovePhone.Location = New System.Drawing.Point(276, 270)
        Me.PBRemovePhone.Name = "PBRemovePhone"
        Me.PBRemovePhone.Size = New System.Drawing.Size(55, 20)
        Me.PBRemovePhone.TabIndex = 16
        Me.PBRemovePhone.UseVisualStyleBackColor = False
        '
        'PBAddPhone
        '
        Me.PBAddPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddPhone.Image = My.Resources.ManageRes._55X20_add
        Me.PBAddPhone.Location = New System.Drawing.Point(276, 230)
        Me.PBAddPhone.Name = "PBAddPhone"
        Me.PBAddPhone.Size = New System.Drawing.Size(55, 20)
        Me.PBAddPhone.TabIndex = 14
        Me.PBAddPhone.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(6, 234)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 18)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Phone:"
        '
        'GClientStatus
        '
        Me.GClientStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GClientStatus.BackColor = System.Drawing.Color.Transparent
        Me.GClientStatus.Controls.Add(Me.RBClientInactive)
        Me.GClientStatus.Controls.Add(Me.RBClientActive)
        Me.GClientStatus.Location = New System.Drawing.Point(6, 6)
        Me.GClientStatus.Name = "GClientStatus"
        Me.GClientStatus.Size = New System.Drawing.Size(146, 38)
        Me.GClientStatus.TabIndex = 0
        Me.GClientStatus.TabStop = False
        Me.GClientStatus.Text = "Client Status:"
        '
        'RBClientInactive
        '
        Me.RBClientInactive.Location = New System.Drawing.Point(76, 18)
        Me.RBClientInactive.Name = "RBClientInactive"
        Me.RBClientInactive.Size = New System.Drawing.Size(62, 14)
        Me.RBClientInactive.TabIndex = 1
        Me.RBClientInactive.Text = "Inactive"
        '
        'RBClientActive
        '
        Me.RBClientActive.Location = New System.Drawing.Point(8, 18)
        Me.RBClientActive.Name = "RBClientActive"
        Me.RBClientActive.Size = New System.Drawing.Size(62, 14)
        Me.RBClientActive.TabIndex = 0
        Me.RBClientActive.Text = "Active"
        '
        'EnClientZip
        '
        Me.EnClientZip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientZip.Location = New System.Drawing.Point(333, 186)
        Me.EnClientZip.Name = "EnClientZip"
        Me.EnClientZip.Size = New System.Drawing.Size(57, 20)
        Me.EnClientZip.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(264, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 18)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Postal Code:"
        '
        'EnClientState
        '
        Me.EnClientState.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientState.Location = New System.Drawing.Point(233, 188)
        Me.EnClientState.Name = "EnClientState"
        Me.EnClientState.Size = New System.Drawing.Size(27, 20)
        Me.EnClientState.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(170, 190)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 18)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "State/Prov:"
        '
        'EnClientCity
        '
        Me.EnClientCity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientCity.Location = New System.Drawing.Point(92, 188)
        Me.EnClientCity.Name = "EnClientCity"
        Me.EnClientCity.Size = New System.Drawing.Size(78, 20)
        Me.EnClientCity.TabIndex = 10
        '
        'CmClientHeight
        '
        Me.CmClientHeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientHeight.Location = New System.Drawing.Point(132, 118)
        Me.CmClientHeight.Name = "CmClientHeight"
        Me.CmClientHeight.Size = New System.Drawing.Size(88, 21)
        Me.CmClientHeight.TabIndex = 7
        '
        'CmClientGender
        '
        Me.CmClientGender.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmClientGender.Location = New System.Drawing.Point(233, 96)
        Me.CmClientGender.Name = "CmClientGender"
        Me.CmClientGender.Size = New System.Drawing.Size(71, 21)
        Me.CmClientGender.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(189, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 18)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Gender:"
        '
        'CmClientDOB
        '
        Me.CmClientDOB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientDOB.DateButtons.Add(DateButton2)
        Me.CmClientDOB.Location = New System.Drawing.Point(92, 96)
        Me.CmClientDOB.Name = "CmClientDOB"
        Me.CmClientDOB.NonAutoSizeHeight = 20
        Me.CmClientDOB.Size = New System.Drawing.Size(80, 21)
        Me.CmClientDOB.TabIndex = 4
        Me.CmClientDOB.Value = CType(resources.GetObject("CmClientDOB.Value"), Object)
        '
        'EnClientHeight
        '
        Me.EnClientHeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientHeight.Location = New System.Drawing.Point(92, 118)
        Me.EnClientHeight.Name = "EnClientHeight"
        Me.EnClientHeight.Size = New System.Drawing.Size(32, 20)
        Me.EnClientHeight.TabIndex = 6
        '
        'EnClientPhone
        '
        Me.EnClientPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientPhone.Location = New System.Drawing.Point(471, 250)
        Me.EnClientPhone.Name = "EnClientPhone"
        Me.EnClientPhone.Size = New System.Drawing.Size(180, 20)
        Me.EnClientPhone.TabIndex = 32
        '
        'EnClientContact
        '
        Me.EnClientContact.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientContact.Location = New System.Drawing.Point(471, 226)
        Me.EnClientContact.Name = "EnClientContact"
        Me.EnClientContact.Size = New System.Drawing.Size(180, 20)
        Me.EnClientContact.TabIndex = 31
        '
        'EnClientReferred
        '
        Me.EnClientReferred.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientReferred.Location = New System.Drawing.Point(471, 204)
        Me.EnClientReferred.Name = "EnClientReferred"
        Me.EnClientReferred.Size = New System.Drawing.Size(180, 20)
        Me.EnClientReferred.TabIndex = 30
        '
        'EnClientOccupation
        '
        Me.EnClientOccupation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientOccupation.Location = New System.Drawing.Point(92, 335)
        Me.EnClientOccupation.Name = "EnClientOccupation"
        Me.EnClientOccupation.Size = New System.Drawing.Size(180, 20)
        Me.EnClientOccupation.TabIndex = 16
        '
        'EnClientAddress2
        '
        Me.EnClientAddress2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientAddress2.Location = New System.Drawing.Point(92, 166)
        Me.EnClientAddress2.Name = "EnClientAddress2"
        Me.EnClientAddress2.Size = New System.Drawing.Size(180, 20)
        Me.EnClientAddress2.TabIndex = 9
        '
        'EnClientAddress1
        '
        Me.EnClientAddress1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientAddress1.Location = New System.Drawing.Point(92, 142)
        Me.EnClientAddress1.Name = "EnClientAddress1"
        Me.EnClientAddress1.Size = New System.Drawing.Size(180, 20)
        Me.EnClientAddress1.TabIndex = 8
        '
        'EnClientId
        '
        Me.EnClientId.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientId.Location = New System.Drawing.Point(92, 72)
        Me.EnClientId.Name = "EnClientId"
        Me.EnClientId.Size = New System.Drawing.Size(180, 20)
        Me.EnClientId.TabIndex = 3
        '
        'EnClientName
        '
        Me.EnClientName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientName.Location = New System.Drawing.Point(92, 48)
        Me.EnClientName.Name = "EnClientName"
        Me.EnClientName.Size = New System.Drawing.Size(180, 20)
        Me.EnClientName.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(362, 230)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 18)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Emergency Contact:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(325, 252)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 18)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Emergency Contact Phone:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(4, 360)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 18)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Notes:"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(6, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 18)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Billing Address 2:"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(6, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 18)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "City:"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(4, 335)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Occupation:"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(362, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 18)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Referred By:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Billing Address 1:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Height:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Date of Birth:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 18)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Client Id:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(6, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Client Name:"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(303, 94)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(12, 16)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "*"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(697, 466)
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.GrSessions)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(697, 466)
        Me.Panel1.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Label97)
        Me.Panel8.Controls.Add(Me.Label98)
        Me.Panel8.Controls.Add(Me.Label99)
        Me.Panel8.Controls.Add(Me.Label100)
        Me.Panel8.Controls.Add(Me.Label102)
        Me.Panel8.Controls.Add(Me.Label103)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(697, 466)
        Me.Panel8.TabIndex = 66
        '
        'Panel11
        '
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.Controls.Add(Me.pnlClientBilling)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(697, 466)
        Me.Panel11.TabIndex = 66
        '
        'pnlClientBilling
        '
        Me.pnlClientBilling.BackColor = System.Drawing.SystemColors.Control
        Me.pnlClientBilling.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlClientBilling.Controls.Add(Me.PBVoidInvoice)
        Me.pnlClientBilling.Controls.Add(Me.GroupBox23)
        Me.pnlClientBilling.Controls.Add(Me.PBClientExportInvoice)
        Me.pnlClientBilling.Controls.Add(Me.PBClientPayment)
        Me.pnlClientBilling.Controls.Add(Me.PBClientPrintEnvelope)
        Me.pnlClientBilling.Controls.Add(Me.CBClientEnvelopes)
        Me.pnlClientBilling.Controls.Add(Me.CBClientDuplicate)
        Me.pnlClientBilling.Controls.Add(Me.PBClientAddCredit)
        Me.pnlClientBilling.Controls.Add(Me.LClientTotal)
        Me.pnlClientBilling.Controls.Add(Me.Label113)
        Me.pnlClientBilling.Controls.Add(Me.PBClientCustomItem)
        Me.pnlClientBilling.Controls.Add(Me.LClientDaysOverdue)
        Me.pnlClientBilling.Controls.Add(Me.Label112)
        Me.pnlClientBilling.Controls.Add(Me.PBClientViewInvoice)
        Me.pnlClientBilling.Controls.Add(Me.PBClientReprintInvoice)
        Me.pnlClientBilling.Controls.Add(Me.PBClientGenerateInvoice)
        Me.pnlClientBilling.Controls.Add(Me.PBClientHelp2)
        Me.pnlClientBilling.Controls.Add(Me.PBClientRemoveItem)
        Me.pnlClientBilling.Controls.Add(Me.PBClientPurchaseItem)
        Me.pnlClientBilling.Controls.Add(Me.LClientOverdue)
        Me.pnlClientBilling.Controls.Add(Me.Label114)
        Me.pnlClientBilling.Controls.Add(Me.LClientOwed)
        Me.pnlClientBilling.Controls.Add(Me.Label117)
        Me.pnlClientBilling.Controls.Add(Me.GRClientPurchaseInformation)
        Me.pnlClientBilling.Controls.Add(Me.GRClientInvoices)
        Me.pnlClientBilling.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClientBilling.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientBilling.Name = "pnlClientBilling"
        Me.pnlClientBilling.Size = New System.Drawing.Size(697, 466)
        Me.pnlClientBilling.TabIndex = 1
        '
        'PBVoidInvoice
        '
        Me.PBVoidInvoice.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBVoidInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBVoidInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBVoidInvoice.Image = My.Resources.ManageRes._95X30_void_invoice
        Me.PBVoidInvoice.Location = New System.Drawing.Point(227, 411)
        Me.PBVoidInvoice.Name = "PBVoidInvoice"
        Me.PBVoidInvoice.Size = New System.Drawing.Size(96, 32)
        Me.PBVoidInvoice.TabIndex = 69
        Me.PBVoidInvoice.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox23.Controls.Add(Me.LMembership)
        Me.GroupBox23.Controls.Add(Me.PBAddFee)
        Me.GroupBox23.Location = New System.Drawing.Point(190, 8)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(426, 68)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Membership Information:"
        '
        'LMembership
        '
        Me.LMembership.Location = New System.Drawing.Point(10, 21)
        Me.LMembership.Name = "LMembership"
        Me.LMembership.Size = New System.Drawing.Size(410, 14)
        Me.LMembership.TabIndex = 20
        Me.LMembership.Text = "This Client Has No Membership Information"
        Me.LMembership.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PBAddFee
        '
        Me.PBAddFee.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddFee.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddFee.Image = My.Resources.ManageRes._55X20_add
        Me.PBAddFee.Location = New System.Drawing.Point(177, 40)
        Me.PBAddFee.Name = "PBAddFee"
        Me.PBAddFee.Size = New System.Drawing.Size(55, 20)
        Me.PBAddFee.TabIndex = 17
        Me.PBAddFee.UseVisualStyleBackColor = False
        '
        'PBClientExportInvoice
        '
        Me.PBClientExportInvoice.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientExportInvoice.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientExportInvoice.Image = My.Resources.ManageRes._95X30_export_invoice
        Me.PBClientExportInvoice.Location = New System.Drawing.Point(326, 411)
        Me.PBClientExportInvoice.Name = "PBClientExportInvoice"
        Me.PBClientExportInvoice.Size = New System.Drawing.Size(96, 32)
        Me.PBClientExportInvoice.TabIndex = 12
        Me.PBClientExportInvoice.UseVisualStyleBackColor = False
        '
        'PBClientPayment
        '
        Me.PBClientPayment.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientPayment.Image = My.Resources.ManageRes._95X30_make_payment
        Me.PBClientPayment.Location = New System.Drawing.Point(524, 411)
        Me.PBClientPayment.Name = "PBClientPayment"
        Me.PBClientPayment.Size = New System.Drawing.Size(96, 32)
        Me.PBClientPayment.TabIndex = 14
        Me.PBClientPayment.UseVisualStyleBackColor = False
        '
        'PBClientPrintEnvelope
        '
        Me.PBClientPrintEnvelope.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientPrintEnvelope.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClientPrintEnvelope.Image = My.Resources.ManageRes._95X30_print_envelope
        Me.PBClientPrintEnvelope.Location = New System.Drawing.Point(425, 411)
        Me.PBClientPrintEnvelope.Name = "PBClientPrintEnvelope"
        Me.PBClientPrintEnvelope.Size = New System.Drawing.Size(96, 32)
        Me.PBClientPrintEnvelope.TabIndex = 13
        Me.PBClientPrintEnvelope.UseVisualStyleBackColor = False
        '
        'CBClientEnvelopes
        '
        Me.CBClientEnvelopes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBClientEnvelopes.Location = New System.Drawing.Point(172, 247)
        Me.CBClientEnvelopes.Name = "CBClientEnvelopes"
        Me.CBClientEnvelopes.Size = New System.Drawing.Size(122, 24)
        Me.CBClientEnvelopes.TabIndex = 8
        Me.CBClientEnvelopes.Text = "Print Envelope"
        '
        'CBClientDuplicate
        '
        Me.CBClientDuplicate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBClientDuplicate.Location = New System.Drawing.Point(6, 247)
        Me.CBClientDuplicate.Name = "CBClientDuplicate"
        Me.CBClientDuplicate.Size = New System.Drawing.Size(187, 24)
        Me.CBClientDuplicate.TabIndex = 7
        Me.CBClientDuplicate.Text = "Print all Invoices in Duplicate"
        '
        'PBClientAddCredit
        '
        Me.PBClientAddCredit.Anchor = System.Windows.Forms.AnchorStyles.Top
    End Sub

#End Region

End Class
