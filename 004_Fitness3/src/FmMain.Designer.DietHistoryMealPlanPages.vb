Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Text
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DateVal")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Days")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PlanId")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PlanCode")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'GRHistory
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1.ForeColor = System.Drawing.SystemColors.HighlightText
        GRHistory.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        GRHistory.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        GRHistory.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        GRHistory.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        GRHistory.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        GRHistory.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        GRHistory.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        GRHistory.DisplayLayout.Override.CellAppearance = Appearance2
        GRHistory.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        GRHistory.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        GRHistory.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance6.TextHAlignAsString = "Left"
        GRHistory.DisplayLayout.Override.HeaderAppearance = Appearance6
        GRHistory.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        GRHistory.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Silver
        GRHistory.DisplayLayout.Override.RowAppearance = Appearance7
        GRHistory.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        GRHistory.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        GRHistory.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        GRHistory.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRHistory.Location = New System.Drawing.Point(321, 41)
        Me.GRHistory.Name = "GRHistory"
        Me.GRHistory.Size = New System.Drawing.Size(454, 243)
        Me.GRHistory.TabIndex = 6
        Me.GRHistory.Text = "UltraGrid1"
        '
        'TBHistoryDays
        '
        Me.TBHistoryDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.TBHistoryDays.Appearance = Appearance9
        Me.TBHistoryDays.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TBHistoryDays.Controls.Add(Me.UltraTabPageControl18)
        Me.TBHistoryDays.Controls.Add(Me.UltraTabPageControl19)
        Me.TBHistoryDays.Controls.Add(Me.UltraTabPageControl20)
        Me.TBHistoryDays.Location = New System.Drawing.Point(321, 21)
        Me.TBHistoryDays.Name = "TBHistoryDays"
        Appearance4.BackColor = System.Drawing.Color.Silver
        Appearance4.BackColor2 = System.Drawing.Color.Silver
        Me.TBHistoryDays.SelectedTabAppearance = Appearance4
        Me.TBHistoryDays.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TBHistoryDays.Size = New System.Drawing.Size(454, 21)
        Me.TBHistoryDays.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TBHistoryDays.TabHeaderAreaAppearance = Appearance13
        Me.TBHistoryDays.TabIndex = 5
        UltraTab4.TabPage = Me.UltraTabPageControl18
        UltraTab4.Text = "Day 1"
        UltraTab5.TabPage = Me.UltraTabPageControl19
        UltraTab5.Text = "Day 2"
        UltraTab6.TabPage = Me.UltraTabPageControl20
        UltraTab6.Text = "Day 3"
        Me.TBHistoryDays.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(450, 0)
        '
        'GRHistoryList
        '
        Me.GRHistoryList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRHistoryList.DisplayLayout.Appearance = Appearance38
        Me.GRHistoryList.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn44.Header.Caption = "Date"
        UltraGridColumn44.Header.VisiblePosition = 0
        UltraGridColumn44.Width = 75
        UltraGridColumn45.Header.VisiblePosition = 1
        UltraGridColumn45.Width = 60
        UltraGridColumn47.Header.VisiblePosition = 2
        UltraGridColumn47.Width = 113
        UltraGridColumn48.Header.VisiblePosition = 3
        UltraGridColumn48.Hidden = True
        UltraGridColumn48.Width = 47
        UltraGridColumn49.Header.VisiblePosition = 4
        UltraGridColumn49.Hidden = True
        UltraGridColumn49.Width = 57
        UltraGridColumn50.Header.VisiblePosition = 5
        UltraGridColumn50.Hidden = True
        UltraGridColumn50.Width = 75
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn44, UltraGridColumn45, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50})
        Me.GRHistoryList.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GRHistoryList.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRHistoryList.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance39.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.GRHistoryList.DisplayLayout.GroupByBox.Appearance = Appearance39
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRHistoryList.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance40
        Me.GRHistoryList.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance41.BackColor2 = System.Drawing.SystemColors.Control
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRHistoryList.DisplayLayout.GroupByBox.PromptAppearance = Appearance41
        Me.GRHistoryList.DisplayLayout.MaxColScrollRegions = 1
        Me.GRHistoryList.DisplayLayout.MaxRowScrollRegions = 1
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRHistoryList.DisplayLayout.Override.ActiveCellAppearance = Appearance42
        Appearance43.BackColor = System.Drawing.SystemColors.Highlight
        Appearance43.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRHistoryList.DisplayLayout.Override.ActiveRowAppearance = Appearance43
        Me.GRHistoryList.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.GRHistoryList.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.GRHistoryList.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.GRHistoryList.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRHistoryList.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Me.GRHistoryList.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRHistoryList.DisplayLayout.Override.CellAppearance = Appearance45
        Me.GRHistoryList.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRHistoryList.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.GRHistoryList.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance47.TextHAlignAsString = "Left"
        Me.GRHistoryList.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.GRHistoryList.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRHistoryList.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.GRHistoryList.DisplayLayout.Override.RowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRHistoryList.DisplayLayout.Override.RowSelectorAppearance = Appearance25
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.GRHistoryList.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance32
        Me.GRHistoryList.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Appearance30.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRHistoryList.DisplayLayout.Override.TemplateAddRowAppearance = Appearance30
        Me.GRHistoryList.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRHistoryList.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRHistoryList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRHistoryList.Location = New System.Drawing.Point(13, 108)
        Me.GRHistoryList.Name = "GRHistoryList"
        Me.GRHistoryList.Size = New System.Drawing.Size(269, 201)
        Me.GRHistoryList.TabIndex = 0
        Me.GRHistoryList.Text = "UltraGrid6"
        '
        '_Frame_13
        '
        Me._Frame_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._Frame_13.BackColor = System.Drawing.Color.Transparent
        Me._Frame_13.Controls.Add(Me.RBHisPlan)
        Me._Frame_13.Controls.Add(Me.RBHisDay)
        Me._Frame_13.Controls.Add(Me.PBViewDetails)
        Me._Frame_13.Controls.Add(Me._Label_72)
        Me._Frame_13.Controls.Add(Me._Label_73)
        Me._Frame_13.Controls.Add(Me._Label_75)
        Me._Frame_13.Controls.Add(Me._Label_76)
        Me._Frame_13.Controls.Add(Me._Label_85)
        Me._Frame_13.Controls.Add(Me._Label_86)
        Me._Frame_13.Controls.Add(Me._Label_87)
        Me._Frame_13.Controls.Add(Me.LHisChol)
        Me._Frame_13.Controls.Add(Me.LHisFiber)
        Me._Frame_13.Controls.Add(Me.LHisCal)
        Me._Frame_13.Controls.Add(Me.LHisFat)
        Me._Frame_13.Controls.Add(Me.LHisCarb)
        Me._Frame_13.Controls.Add(Me.LHisProtein)
        Me._Frame_13.Controls.Add(Me.LHisSatFat)
        Me._Frame_13.Controls.Add(Me.LHisSodium)
        Me._Frame_13.Controls.Add(Me._Label_42)
        Me._Frame_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_13.Location = New System.Drawing.Point(373, 288)
        Me._Frame_13.Name = "_Frame_13"
        Me._Frame_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_13.Size = New System.Drawing.Size(355, 92)
        Me._Frame_13.TabIndex = 7
        Me._Frame_13.Text = "Frame22"
        '
        'RBHisPlan
        '
        Me.RBHisPlan.BackColor = System.Drawing.Color.Transparent
        Me.RBHisPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBHisPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBHisPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBHisPlan.Location = New System.Drawing.Point(11, 2)
        Me.RBHisPlan.Name = "RBHisPlan"
        Me.RBHisPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBHisPlan.Size = New System.Drawing.Size(137, 18)
        Me.RBHisPlan.TabIndex = 0
        Me.RBHisPlan.TabStop = True
        Me.RBHisPlan.Text = "Plan (Daily Average)"
        Me.RBHisPlan.UseVisualStyleBackColor = False
        '
        'RBHisDay
        '
        Me.RBHisDay.BackColor = System.Drawing.Color.Transparent
        Me.RBHisDay.Checked = True
        Me.RBHisDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBHisDay.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBHisDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBHisDay.Location = New System.Drawing.Point(154, 2)
        Me.RBHisDay.Name = "RBHisDay"
        Me.RBHisDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBHisDay.Size = New System.Drawing.Size(45, 18)
        Me.RBHisDay.TabIndex = 1
        Me.RBHisDay.TabStop = True
        Me.RBHisDay.Text = "Day"
        Me.RBHisDay.UseVisualStyleBackColor = False
        '
        'PBViewDetails
        '
        Me.PBViewDetails.BackColor = System.Drawing.SystemColors.Control
        Me.PBViewDetails.BackgroundImage = Global.Fitness3.My.Resources.Resources.addl_details
        Me.PBViewDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBViewDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBViewDetails.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBViewDetails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBViewDetails.Location = New System.Drawing.Point(280, 2)
        Me.PBViewDetails.Name = "PBViewDetails"
        Me.PBViewDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBViewDetails.Size = New System.Drawing.Size(72, 22)
        Me.PBViewDetails.TabIndex = 2
        Me.PBViewDetails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBViewDetails.UseVisualStyleBackColor = False
        '
        '_Label_72
        '
        Me._Label_72.BackColor = System.Drawing.Color.Transparent
        Me._Label_72.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_72.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_72.Location = New System.Drawing.Point(192, 74)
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
        Me._Label_73.Location = New System.Drawing.Point(176, 59)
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
        Me._Label_75.Location = New System.Drawing.Point(189, 28)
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
        Me._Label_76.Location = New System.Drawing.Point(26, 74)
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
        Me._Label_85.Location = New System.Drawing.Point(-3, 59)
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
        Me._Label_86.Location = New System.Drawing.Point(45, 44)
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
        Me._Label_87.Location = New System.Drawing.Point(8, 29)
        Me._Label_87.Name = "_Label_87"
        Me._Label_87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_87.Size = New System.Drawing.Size(74, 15)
        Me._Label_87.TabIndex = 27
        Me._Label_87.Text = "Calories:"
        Me._Label_87.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LHisChol
        '
        Me.LHisChol.BackColor = System.Drawing.Color.Transparent
        Me.LHisChol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisChol.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisChol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisChol.Location = New System.Drawing.Point(254, 44)
        Me.LHisChol.Name = "LHisChol"
        Me.LHisChol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisChol.Size = New System.Drawing.Size(90, 14)
        Me.LHisChol.TabIndex = 26
        '
        'LHisFiber
        '
        Me.LHisFiber.BackColor = System.Drawing.Color.Transparent
        Me.LHisFiber.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisFiber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisFiber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisFiber.Location = New System.Drawing.Point(254, 59)
        Me.LHisFiber.Name = "LHisFiber"
        Me.LHisFiber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisFiber.Size = New System.Drawing.Size(90, 14)
        Me.LHisFiber.TabIndex = 25
        '
        'LHisCal
        '
        Me.LHisCal.BackColor = System.Drawing.Color.Transparent
        Me.LHisCal.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisCal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisCal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisCal.Location = New System.Drawing.Point(81, 29)
        Me.LHisCal.Name = "LHisCal"
        Me.LHisCal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisCal.Size = New System.Drawing.Size(90, 14)
        Me.LHisCal.TabIndex = 24
        '
        'LHisFat
        '
        Me.LHisFat.BackColor = System.Drawing.Color.Transparent
        Me.LHisFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisFat.Location = New System.Drawing.Point(81, 44)
        Me.LHisFat.Name = "LHisFat"
        Me.LHisFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisFat.Size = New System.Drawing.Size(90, 14)
        Me.LHisFat.TabIndex = 23
        '
        'LHisCarb
        '
        Me.LHisCarb.BackColor = System.Drawing.Color.Transparent
        Me.LHisCarb.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisCarb.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisCarb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisCarb.Location = New System.Drawing.Point(81, 59)
        Me.LHisCarb.Name = "LHisCarb"
        Me.LHisCarb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisCarb.Size = New System.Drawing.Size(90, 14)
        Me.LHisCarb.TabIndex = 22
        '
        'LHisProtein
        '
        Me.LHisProtein.BackColor = System.Drawing.Color.Transparent
        Me.LHisProtein.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisProtein.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisProtein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisProtein.Location = New System.Drawing.Point(81, 75)
        Me.LHisProtein.Name = "LHisProtein"
        Me.LHisProtein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisProtein.Size = New System.Drawing.Size(90, 14)
        Me.LHisProtein.TabIndex = 21
        '
        'LHisSatFat
        '
        Me.LHisSatFat.BackColor = System.Drawing.Color.Transparent
        Me.LHisSatFat.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisSatFat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisSatFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisSatFat.Location = New System.Drawing.Point(254, 28)
        Me.LHisSatFat.Name = "LHisSatFat"
        Me.LHisSatFat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisSatFat.Size = New System.Drawing.Size(90, 14)
        Me.LHisSatFat.TabIndex = 20
        '
        'LHisSodium
        '
        Me.LHisSodium.BackColor = System.Drawing.Color.Transparent
        Me.LHisSodium.Cursor = System.Windows.Forms.Cursors.Default
        Me.LHisSodium.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LHisSodium.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LHisSodium.Location = New System.Drawing.Point(254, 74)
        Me.LHisSodium.Name = "LHisSodium"
        Me.LHisSodium.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LHisSodium.Size = New System.Drawing.Size(90, 14)
        Me.LHisSodium.TabIndex = 19
        '
        '_Label_42
        '
        Me._Label_42.BackColor = System.Drawing.Color.Transparent
        Me._Label_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_42.Location = New System.Drawing.Point(177, 44)
        Me._Label_42.Name = "_Label_42"
        Me._Label_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_42.Size = New System.Drawing.Size(71, 15)
        Me._Label_42.TabIndex = 18
        Me._Label_42.Text = "Cholesterol:"
        Me._Label_42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBHisDeletePlan
        '
        Me.PBHisDeletePlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHisDeletePlan.BackColor = System.Drawing.SystemColors.Control
        Me.PBHisDeletePlan.BackgroundImage = Global.Fitness3.My.Resources.Resources.delete_history
        Me.PBHisDeletePlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHisDeletePlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHisDeletePlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHisDeletePlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHisDeletePlan.Location = New System.Drawing.Point(178, 314)
        Me.PBHisDeletePlan.Name = "PBHisDeletePlan"
        Me.PBHisDeletePlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHisDeletePlan.Size = New System.Drawing.Size(64, 33)
        Me.PBHisDeletePlan.TabIndex = 3
        Me.PBHisDeletePlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHisDeletePlan.UseVisualStyleBackColor = False
        '
        'PBHisAddPlan
        '
        Me.PBHisAddPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHisAddPlan.BackColor = System.Drawing.SystemColors.Control
        Me.PBHisAddPlan.BackgroundImage = Global.Fitness3.My.Resources.Resources.enter_history
        Me.PBHisAddPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHisAddPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHisAddPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHisAddPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHisAddPlan.Location = New System.Drawing.Point(30, 313)
        Me.PBHisAddPlan.Name = "PBHisAddPlan"
        Me.PBHisAddPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHisAddPlan.Size = New System.Drawing.Size(64, 33)
        Me.PBHisAddPlan.TabIndex = 1
        Me.PBHisAddPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHisAddPlan.UseVisualStyleBackColor = False
        '
        'PBHisEditPlan
        '
        Me.PBHisEditPlan.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHisEditPlan.BackColor = System.Drawing.SystemColors.Control
        Me.PBHisEditPlan.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_edit_history
        Me.PBHisEditPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHisEditPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHisEditPlan.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHisEditPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHisEditPlan.Location = New System.Drawing.Point(104, 314)
        Me.PBHisEditPlan.Name = "PBHisEditPlan"
        Me.PBHisEditPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHisEditPlan.Size = New System.Drawing.Size(64, 33)
        Me.PBHisEditPlan.TabIndex = 2
        Me.PBHisEditPlan.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHisEditPlan.UseVisualStyleBackColor = False
        '
        'PBHisPrint
        '
        Me.PBHisPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHisPrint.BackColor = System.Drawing.SystemColors.Control
        Me.PBHisPrint.BackgroundImage = Global.Fitness3.My.Resources.Resources.print_D
        Me.PBHisPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHisPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHisPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHisPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHisPrint.Location = New System.Drawing.Point(558, 386)
        Me.PBHisPrint.Name = "PBHisPrint"
        Me.PBHisPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHisPrint.Size = New System.Drawing.Size(65, 34)
        Me.PBHisPrint.TabIndex = 8
        Me.PBHisPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHisPrint.UseVisualStyleBackColor = False
        '
        'PBHelpHistory
        '
        Me.PBHelpHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHelpHistory.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelpHistory.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_D
        Me.PBHelpHistory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelpHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelpHistory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelpHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelpHistory.Location = New System.Drawing.Point(704, 386)
        Me.PBHelpHistory.Name = "PBHelpHistory"
        Me.PBHelpHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelpHistory.Size = New System.Drawing.Size(65, 34)
        Me.PBHelpHistory.TabIndex = 10
        Me.PBHelpHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelpHistory.UseVisualStyleBackColor = False
        '
        'PBHisView
        '
        Me.PBHisView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBHisView.BackColor = System.Drawing.SystemColors.Control
        Me.PBHisView.BackgroundImage = Global.Fitness3.My.Resources.Resources.view_D
        Me.PBHisView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHisView.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHisView.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHisView.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHisView.Location = New System.Drawing.Point(632, 386)
        Me.PBHisView.Name = "PBHisView"
        Me.PBHisView.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHisView.Size = New System.Drawing.Size(65, 34)
        Me.PBHisView.TabIndex = 9
        Me.PBHisView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHisView.UseVisualStyleBackColor = False
        '
        'PBNutGoals
        '
        Me.PBNutGoals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBNutGoals.BackColor = System.Drawing.SystemColors.Control
        Me.PBNutGoals.BackgroundImage = Global.Fitness3.My.Resources.Resources.client_nutri_goals
        Me.PBNutGoals.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBNutGoals.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBNutGoals.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBNutGoals.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBNutGoals.Location = New System.Drawing.Point(233, 371)
        Me.PBNutGoals.Name = "PBNutGoals"
        Me.PBNutGoals.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBNutGoals.Size = New System.Drawing.Size(106, 29)
        Me.PBNutGoals.TabIndex = 4
        Me.PBNutGoals.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBNutGoals.UseVisualStyleBackColor = False
        '
        'LNutGoals
        '
        Me.LNutGoals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LNutGoals.BackColor = System.Drawing.Color.Transparent
        Me.LNutGoals.Cursor = System.Windows.Forms.Cursors.Default
        Me.LNutGoals.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LNutGoals.ForeColor = System.Drawing.Color.Red
        Me.LNutGoals.Location = New System.Drawing.Point(12, 368)
        Me.LNutGoals.Name = "LNutGoals"
        Me.LNutGoals.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LNutGoals.Size = New System.Drawing.Size(215, 34)
        Me.LNutGoals.TabIndex = 60
        Me.LNutGoals.Text = "This plan does not fall within the client's nutritional goals."
        Me.LNutGoals.Visible = False
        '
        '_Label_89
        '
        Me._Label_89.BackColor = System.Drawing.Color.Transparent
        Me._Label_89.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label_89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label_89.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label_89.Location = New System.Drawing.Point(10, 9)
        Me._Label_89.Name = "_Label_89"
        Me._Label_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label_89.Size = New System.Drawing.Size(285, 96)
        Me._Label_89.TabIndex = 59
        Me._Label_89.Text = resources.GetString("_Label_89.Text")
        '
        'LDietHistoryDate
        '
        Me.LDietHistoryDate.BackColor = System.Drawing.Color.Transparent
        Me.LDietHistoryDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.LDietHistoryDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LDietHistoryDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LDietHistoryDate.Location = New System.Drawing.Point(409, 0)
        Me.LDietHistoryDate.Name = "LDietHistoryDate"
        Me.LDietHistoryDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LDietHistoryDate.Size = New System.Drawing.Size(358, 18)
        Me.LDietHistoryDate.TabIndex = 52
        Me.LDietHistoryDate.Text = "Client Diet History starting 1/1/2003:"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.GRPlan)
        Me.UltraTabPageControl7.Controls.Add(Me._Frame_15)
        Me.UltraTabPageControl7.Controls.Add(Me.LBPlans)
        Me.UltraTabPageControl7.Controls.Add(Me.PBSelectPlan)
        Me.UltraTabPageControl7.Controls.Add(Me.PBRemovePlan)
        Me.UltraTabPageControl7.Controls.Add(Me.TBPlanDays)
        Me.UltraTabPageControl7.Controls.Add(Me.PBPlanView)
        Me.UltraTabPageControl7.Controls.Add(Me.PBDeletePlan)
        Me.UltraTabPageControl7.Controls.Add(Me._Label_98)
        Me.UltraTabPageControl7.Controls.Add(Me._Label_90)
        Me.UltraTabPageControl7.Controls.Add(Me.PBEditPlan)
        Me.UltraTabPageControl7.Controls.Add(Me.PBPlanPrint)
        Me.UltraTabPageControl7.Controls.Add(Me.PBSelectedPlan)
        Me.UltraTabPageControl7.Controls.Add(Me.PBHelpMealPlan)
        Me.UltraTabPageControl7.Controls.Add(Me._Frame_12)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(783, 426)
        '
        'GRPlan
        '
        Me.GRPlan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRPlan.DisplayLayout.Appearance = Appearance28
        Me.GRPlan.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.GRPlan.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRPlan.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.GRPlan.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRPlan.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.GRPlan.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRPlan.DisplayLayout.GroupByBox.Hidden = True
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRPlan.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.GRPlan.DisplayLayout.MaxColScrollRegions = 1
        Me.GRPlan.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRPlan.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRPlan.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.GRPlan.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRPlan.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.GRPlan.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRPlan.DisplayLayout.Override.CellAppearance = Appearance21
        Me.GRPlan.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRPlan.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.GRPlan.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.GRPlan.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.GRPlan.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRPlan.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.GRPlan.DisplayLayout.Override.RowAppearance = Appearance29
        Me.GRPlan.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRPlan.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.GRPlan.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRPlan.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRPlan.Location = New System.Drawing.Point(353, 24)
        Me.GRPlan.Name = "GRPlan"
        Me.GRPlan.Size = New System.Drawing.Size(428, 260)
        Me.GRPlan.TabIndex = 7
    End Sub
End Class
