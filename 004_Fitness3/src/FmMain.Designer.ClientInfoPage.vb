Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim CboBtnTemp As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value1")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value2")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ListId")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim ColScrollRegion1 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(266)
        Dim ColScrollRegion2 As Infragistics.Win.UltraWinGrid.ColScrollRegion = New Infragistics.Win.UltraWinGrid.ColScrollRegion(-7)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value1")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value2")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ListId")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CboBtnTemp0 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value1")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value2")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Value3")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ListId")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ClientId")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        _FHRQ_16.SuspendLayout()
        _FHRQ_17.SuspendLayout()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.TPMedCustom.SuspendLayout()
        Me.UltraTabPageControl34.SuspendLayout()
        Me.UltraTabPageControl31.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(EnTargetWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnTargetWeightDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GRWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        GActivityLevel.SuspendLayout()
        _Frame_5.SuspendLayout()
        Me.UltraTabPageControl32.SuspendLayout()
        CType(ChWeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CHNorms.SuspendLayout()
        CType(ChNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl29.SuspendLayout()
        CType(GRTests, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_7.SuspendLayout()
        CType(Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl33.SuspendLayout()
        GPhysioReportType.SuspendLayout()
        CType(ChPhysio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TPGeneralReports.SuspendLayout()
        GGeneralReports.SuspendLayout()
        GFitnessReports.SuspendLayout()
        GBookReports.SuspendLayout()
        Me.TPNutritionReports.SuspendLayout()
        GHistoryReport.SuspendLayout()
        GMPReports.SuspendLayout()
        GNutrReport.SuspendLayout()
        Me.TPGroup.SuspendLayout()
        GGroupA.SuspendLayout()
        CType(EnREndAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnRStartAge, System.ComponentModel.ISupportInitialize).BeginInit()
        GCompareGroup.SuspendLayout()
        GSingleGroup.SuspendLayout()
        Me.TPGroup2.SuspendLayout()
        GroupBox3.SuspendLayout()
        CType(EnBEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnBStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnBEndAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnBStartAge, System.ComponentModel.ISupportInitialize).BeginInit()
        GGroup.SuspendLayout()
        GroupBox2.SuspendLayout()
        CType(EnAEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnAStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnAEndAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnAStartAge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(TBClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBClient.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(TBMedical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBMedical.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(GRGoals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(TBNutrInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBNutrInfo.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(GRHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TBHistoryDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBHistoryDays.SuspendLayout()
        CType(GRHistoryList, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_13.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(GRPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_15.SuspendLayout()
        CType(TBPlanDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBPlanDays.SuspendLayout()
        _Frame_12.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(TRSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TRTests, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_0.SuspendLayout()
        _Frame_16.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(EnTestEndDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnTestStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TBTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBTests.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(TRCoolDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TRWorkout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TRWarmUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TRExercise, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_8.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        CType(GRExercises, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(TRRExercise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnReps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnSets, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_9.SuspendLayout()
        Me.TPReports.SuspendLayout()
        CType(EnReportEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EnReportStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TBReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBReports.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        CType(GRTopics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GRForms, System.ComponentModel.ISupportInitialize).BeginInit()
        _Frame_10.SuspendLayout()
        _Frame_11.SuspendLayout()
        ABMain.SuspendLayout()
        FmMain_Fill_Panel.SuspendLayout()
        FmMain_Fill_Panel_Fill_Panel.SuspendLayout()
        SplitContainer1.Panel1.SuspendLayout()
        SplitContainer1.Panel2.SuspendLayout()
        SplitContainer1.SuspendLayout()
        CType(TBMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBMain.SuspendLayout()
        CType(TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.GClientStatus)
        Me.UltraTabPageControl24.Controls.Add(Me.CmClientSince)
        Me.UltraTabPageControl24.Controls.Add(Me.Label31)
        Me.UltraTabPageControl24.Controls.Add(Me.Label25)
        Me.UltraTabPageControl24.Controls.Add(Me.LCustomerSince)
        Me.UltraTabPageControl24.Controls.Add(Me.GRClientEmail)
        Me.UltraTabPageControl24.Controls.Add(Me.GRClientPhone)
        Me.UltraTabPageControl24.Controls.Add(Me.CMClientDOB)
        Me.UltraTabPageControl24.Controls.Add(Me.GRClientDoctors)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientCountry)
        Me.UltraTabPageControl24.Controls.Add(Me.Label72)
        Me.UltraTabPageControl24.Controls.Add(Me.PBEditEmail)
        Me.UltraTabPageControl24.Controls.Add(Me.PBAddEmail)
        Me.UltraTabPageControl24.Controls.Add(Me.PBEditDoctor)
        Me.UltraTabPageControl24.Controls.Add(Me.PBEditPhone)
        Me.UltraTabPageControl24.Controls.Add(Me.Label28)
        Me.UltraTabPageControl24.Controls.Add(Me.Label27)
        Me.UltraTabPageControl24.Controls.Add(Me.Label26)
        Me.UltraTabPageControl24.Controls.Add(Me.PBRemoveDoctor)
        Me.UltraTabPageControl24.Controls.Add(Me.PBAddDoctor)
        Me.UltraTabPageControl24.Controls.Add(Me.PBRemoveEmail)
        Me.UltraTabPageControl24.Controls.Add(Me.Label19)
        Me.UltraTabPageControl24.Controls.Add(Me.PBRemovePhone)
        Me.UltraTabPageControl24.Controls.Add(Me.PBAddPhone)
        Me.UltraTabPageControl24.Controls.Add(Me.Label18)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientZip)
        Me.UltraTabPageControl24.Controls.Add(Me.Label17)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientState)
        Me.UltraTabPageControl24.Controls.Add(Me.Label16)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientCity)
        Me.UltraTabPageControl24.Controls.Add(Me.CmClientHeight)
        Me.UltraTabPageControl24.Controls.Add(Me.CmClientGender)
        Me.UltraTabPageControl24.Controls.Add(Me.Label15)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientHeight)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientPhone)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientContact)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientReferred)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientOccupation)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientAddress2)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientAddress1)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientId)
        Me.UltraTabPageControl24.Controls.Add(Me.EnClientName)
        Me.UltraTabPageControl24.Controls.Add(Me.Label14)
        Me.UltraTabPageControl24.Controls.Add(Me.Label13)
        Me.UltraTabPageControl24.Controls.Add(Me.Label11)
        Me.UltraTabPageControl24.Controls.Add(Me.Label10)
        Me.UltraTabPageControl24.Controls.Add(Me.Label9)
        Me.UltraTabPageControl24.Controls.Add(Me.Label8)
        Me.UltraTabPageControl24.Controls.Add(Me.Label7)
        Me.UltraTabPageControl24.Controls.Add(Me.Label6)
        Me.UltraTabPageControl24.Controls.Add(Me.Label5)
        Me.UltraTabPageControl24.Controls.Add(Me.Label4)
        Me.UltraTabPageControl24.Controls.Add(Me.Label3)
        Me.UltraTabPageControl24.Controls.Add(Me.Label30)
        Me.UltraTabPageControl24.Controls.Add(Me.Label29)
        Me.UltraTabPageControl24.Controls.Add(Me.Label20)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(26, 4)
        Me.UltraTabPageControl24.Margin = New System.Windows.Forms.Padding(3, 3, 3, 304)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(753, 378)
        '
        'GClientStatus
        '
        Me.GClientStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GClientStatus.BackColor = System.Drawing.Color.Transparent
        Me.GClientStatus.Controls.Add(Me.RBClientInactive)
        Me.GClientStatus.Controls.Add(Me.RBClientActive)
        Me.GClientStatus.Controls.Add(Me.Label120)
        Me.GClientStatus.Location = New System.Drawing.Point(132, 3)
        Me.GClientStatus.Name = "GClientStatus"
        Me.GClientStatus.Size = New System.Drawing.Size(146, 33)
        Me.GClientStatus.TabIndex = 0
        Me.GClientStatus.TabStop = False
        Me.GClientStatus.Text = "Client Status:"
        '
        'RBClientInactive
        '
        Me.RBClientInactive.Location = New System.Drawing.Point(76, 14)
        Me.RBClientInactive.Name = "RBClientInactive"
        Me.RBClientInactive.Size = New System.Drawing.Size(64, 16)
        Me.RBClientInactive.TabIndex = 1
        Me.RBClientInactive.Text = "Inactive"
        '
        'RBClientActive
        '
        Me.RBClientActive.Location = New System.Drawing.Point(8, 14)
        Me.RBClientActive.Name = "RBClientActive"
        Me.RBClientActive.Size = New System.Drawing.Size(62, 16)
        Me.RBClientActive.TabIndex = 0
        Me.RBClientActive.Text = "Active"
        '
        'Label120
        '
        Me.Label120.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(72, -2)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(12, 16)
        Me.Label120.TabIndex = 331
        Me.Label120.Text = "*"
        '
        'CmClientSince
        '
        Me.CmClientSince.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientSince.AutoSize = False
        Me.CmClientSince.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CmClientSince.DateButtons.Add(CboBtnTemp)
        Me.CmClientSince.Location = New System.Drawing.Point(132, 329)
        Me.CmClientSince.Name = "CmClientSince"
        Me.CmClientSince.NonAutoSizeHeight = 21
        Me.CmClientSince.Size = New System.Drawing.Size(149, 21)
        Me.CmClientSince.TabIndex = 23
        Me.CmClientSince.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.CmClientSince.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(314, 351)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(88, 18)
        Me.Label31.TabIndex = 345
        Me.Label31.Text = "= Required Field"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(301, 349)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 16)
        Me.Label25.TabIndex = 344
        Me.Label25.Text = "*"
        '
        'LCustomerSince
        '
        Me.LCustomerSince.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LCustomerSince.BackColor = System.Drawing.Color.Transparent
        Me.LCustomerSince.Location = New System.Drawing.Point(25, 332)
        Me.LCustomerSince.Name = "LCustomerSince"
        Me.LCustomerSince.Size = New System.Drawing.Size(90, 18)
        Me.LCustomerSince.TabIndex = 343
        Me.LCustomerSince.Text = "Customer Since:"
        '
        'GRClientEmail
        '
        Me.GRClientEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRClientEmail.DisplayLayout.Appearance = Appearance1
        Me.GRClientEmail.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 118
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 131
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn3.Width = 40
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 53
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        UltraGridBand1.GroupHeadersVisible = False
        Me.GRClientEmail.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.GRClientEmail.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRClientEmail.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientEmail.DisplayLayout.ColScrollRegions.Add(ColScrollRegion1)
        Me.GRClientEmail.DisplayLayout.ColScrollRegions.Add(ColScrollRegion2)
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientEmail.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientEmail.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.GRClientEmail.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientEmail.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.GRClientEmail.DisplayLayout.MaxColScrollRegions = 1
        Me.GRClientEmail.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRClientEmail.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRClientEmail.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GRClientEmail.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GRClientEmail.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientEmail.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientEmail.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRClientEmail.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.GRClientEmail.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRClientEmail.DisplayLayout.Override.CellAppearance = Appearance8
        Me.GRClientEmail.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRClientEmail.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientEmail.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.GRClientEmail.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.GRClientEmail.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRClientEmail.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.GRClientEmail.DisplayLayout.Override.RowAppearance = Appearance11
        Me.GRClientEmail.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRClientEmail.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.GRClientEmail.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRClientEmail.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRClientEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRClientEmail.Location = New System.Drawing.Point(404, 81)
        Me.GRClientEmail.Name = "GRClientEmail"
        Me.GRClientEmail.Size = New System.Drawing.Size(268, 74)
        Me.GRClientEmail.TabIndex = 28
        Me.GRClientEmail.Text = "UltraGrid3"
        '
        'GRClientPhone
        '
        Me.GRClientPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRClientPhone.DisplayLayout.Appearance = Appearance25
        Me.GRClientPhone.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand2.CardSettings.AutoFit = True
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn9.Header.VisiblePosition = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(86, 0)
        UltraGridColumn9.Width = 50
        UltraGridColumn10.Header.VisiblePosition = 1
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(88, 0)
        UltraGridColumn11.Header.VisiblePosition = 2
        UltraGridColumn11.Hidden = True
        UltraGridColumn12.Header.VisiblePosition = 3
        UltraGridColumn12.Hidden = True
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        UltraGridBand2.GroupHeadersVisible = False
        UltraGridBand2.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.GRClientPhone.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.GRClientPhone.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRClientPhone.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientPhone.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientPhone.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.GRClientPhone.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientPhone.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.GRClientPhone.DisplayLayout.MaxColScrollRegions = 1
        Me.GRClientPhone.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRClientPhone.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRClientPhone.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.GRClientPhone.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GRClientPhone.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientPhone.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientPhone.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRClientPhone.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.GRClientPhone.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRClientPhone.DisplayLayout.Override.CellAppearance = Appearance32
        Me.GRClientPhone.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRClientPhone.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientPhone.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.GRClientPhone.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.GRClientPhone.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRClientPhone.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.GRClientPhone.DisplayLayout.Override.RowAppearance = Appearance35
        Me.GRClientPhone.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRClientPhone.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.GRClientPhone.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRClientPhone.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRClientPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRClientPhone.Location = New System.Drawing.Point(404, 3)
        Me.GRClientPhone.Name = "GRClientPhone"
        Me.GRClientPhone.Size = New System.Drawing.Size(268, 74)
        Me.GRClientPhone.TabIndex = 24
        Me.GRClientPhone.Text = "UltraGrid2"
        '
        'CMClientDOB
        '
        Me.CMClientDOB.AllowNull = False
        Me.CMClientDOB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CMClientDOB.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CMClientDOB.DateButtons.Add(CboBtnTemp0)
        Me.CMClientDOB.Location = New System.Drawing.Point(134, 88)
        Me.CMClientDOB.Name = "CMClientDOB"
        Me.CMClientDOB.NonAutoSizeHeight = 21
        Me.CMClientDOB.Size = New System.Drawing.Size(88, 21)
        Me.CMClientDOB.TabIndex = 3
        Me.CMClientDOB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.CMClientDOB.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        '
        'GRClientDoctors
        '
        Me.GRClientDoctors.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GRClientDoctors.DisplayLayout.Appearance = Appearance37
        Me.GRClientDoctors.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridBand3.ColHeadersVisible = False
        UltraGridColumn16.Header.VisiblePosition = 0
        UltraGridColumn16.Width = 88
        UltraGridColumn13.Header.VisiblePosition = 1
        UltraGridColumn13.Width = 90
        UltraGridColumn14.Header.VisiblePosition = 2
        UltraGridColumn14.Width = 88
        UltraGridColumn15.Header.VisiblePosition = 3
        UltraGridColumn15.Hidden = True
        UltraGridColumn15.Width = 50
        UltraGridColumn20.Header.VisiblePosition = 4
        UltraGridColumn20.Hidden = True
        UltraGridColumn20.Width = 62
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn16, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn20})
        UltraGridBand3.GroupHeadersVisible = False
        Me.GRClientDoctors.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.GRClientDoctors.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRClientDoctors.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientDoctors.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientDoctors.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.GRClientDoctors.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GRClientDoctors.DisplayLayout.GroupByBox.Hidden = True
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GRClientDoctors.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.GRClientDoctors.DisplayLayout.MaxColScrollRegions = 1
        Me.GRClientDoctors.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GRClientDoctors.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Highlight
        Appearance42.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GRClientDoctors.DisplayLayout.Override.ActiveRowAppearance = Appearance42
        Me.GRClientDoctors.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.GRClientDoctors.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientDoctors.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.GRClientDoctors.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GRClientDoctors.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.GRClientDoctors.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GRClientDoctors.DisplayLayout.Override.CellAppearance = Appearance44
        Me.GRClientDoctors.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GRClientDoctors.DisplayLayout.Override.CellPadding = 0
        Appearance45.BackColor = System.Drawing.SystemColors.Control
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.GRClientDoctors.DisplayLayout.Override.GroupByRowAppearance = Appearance45
        Appearance46.TextHAlignAsString = "Left"
        Me.GRClientDoctors.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.GRClientDoctors.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GRClientDoctors.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.GRClientDoctors.DisplayLayout.Override.RowAppearance = Appearance47
        Me.GRClientDoctors.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GRClientDoctors.DisplayLayout.Override.TemplateAddRowAppearance = Appearance48
        Me.GRClientDoctors.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GRClientDoctors.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GRClientDoctors.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GRClientDoctors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRClientDoctors.Location = New System.Drawing.Point(404, 217)
        Me.GRClientDoctors.Name = "GRClientDoctors"
        Me.GRClientDoctors.Size = New System.Drawing.Size(268, 80)
        Me.GRClientDoctors.TabIndex = 32
        Me.GRClientDoctors.Text = "UltraGrid1"
        '
        'EnClientCountry
        '
        Me.EnClientCountry.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientCountry.Location = New System.Drawing.Point(132, 209)
        Me.EnClientCountry.Name = "EnClientCountry"
        Me.EnClientCountry.Size = New System.Drawing.Size(156, 20)
        Me.EnClientCountry.TabIndex = 18
        '
        'Label72
        '
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Location = New System.Drawing.Point(25, 212)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(108, 18)
        Me.Label72.TabIndex = 332
        Me.Label72.Text = "Country:"
        '
        'PBEditEmail
        '
        Me.PBEditEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditEmail.BackgroundImage = Global.Fitness3.My.Resources.Resources.modify_54x20
        Me.PBEditEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditEmail.Location = New System.Drawing.Point(675, 106)
        Me.PBEditEmail.Name = "PBEditEmail"
        Me.PBEditEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBEditEmail.TabIndex = 30
        Me.PBEditEmail.UseVisualStyleBackColor = False
        '
        'PBAddEmail
        '
        Me.PBAddEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddEmail.Image = Global.Fitness3.My.Resources.Resources.add_tiny
        Me.PBAddEmail.Location = New System.Drawing.Point(675, 87)
        Me.PBAddEmail.Name = "PBAddEmail"
        Me.PBAddEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBAddEmail.TabIndex = 29
        Me.PBAddEmail.UseVisualStyleBackColor = False
        '
        'PBEditDoctor
        '
        Me.PBEditDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditDoctor.BackgroundImage = Global.Fitness3.My.Resources.Resources.modify_54x20
        Me.PBEditDoctor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditDoctor.Location = New System.Drawing.Point(675, 233)
        Me.PBEditDoctor.Name = "PBEditDoctor"
        Me.PBEditDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBEditDoctor.TabIndex = 34
        Me.PBEditDoctor.UseVisualStyleBackColor = False
        '
        'PBEditPhone
        '
        Me.PBEditPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditPhone.BackgroundImage = Global.Fitness3.My.Resources.Resources.modify_54x20
        Me.PBEditPhone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBEditPhone.Location = New System.Drawing.Point(675, 23)
        Me.PBEditPhone.Name = "PBEditPhone"
        Me.PBEditPhone.Size = New System.Drawing.Size(55, 20)
        Me.PBEditPhone.TabIndex = 26
        Me.PBEditPhone.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(262, 107)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 16)
        Me.Label28.TabIndex = 324
        Me.Label28.Text = "*"
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(316, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 16)
        Me.Label27.TabIndex = 323
        Me.Label27.Text = "*"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(314, 38)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 16)
        Me.Label26.TabIndex = 322
        Me.Label26.Text = "*"
        '
        'PBRemoveDoctor
        '
        Me.PBRemoveDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveDoctor.Image = Global.Fitness3.My.Resources.Resources.remove_tiny
        Me.PBRemoveDoctor.Location = New System.Drawing.Point(675, 253)
        Me.PBRemoveDoctor.Name = "PBRemoveDoctor"
        Me.PBRemoveDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveDoctor.TabIndex = 35
        Me.PBRemoveDoctor.UseVisualStyleBackColor = False
        '
        'PBAddDoctor
        '
        Me.PBAddDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddDoctor.Image = Global.Fitness3.My.Resources.Resources.add_tiny
        Me.PBAddDoctor.Location = New System.Drawing.Point(675, 213)
        Me.PBAddDoctor.Name = "PBAddDoctor"
    End Sub

End Class
