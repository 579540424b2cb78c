<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmRecurrence
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim CalendarCombo_DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.pnlDaily = New System.Windows.Forms.Panel
        Me.lblPatternIntervalDaily = New Infragistics.Win.Misc.UltraLabel
        Me.EnPatternIntervalDaily = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GPatternDaysOfWeek_Daily = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.pnlMonthly = New System.Windows.Forms.Panel
        Me.lblPatternInterval4Monthly = New Infragistics.Win.Misc.UltraLabel
        Me.lblPatternInterval3Monthly = New Infragistics.Win.Misc.UltraLabel
        Me.lblPatternInterval2Monthly = New Infragistics.Win.Misc.UltraLabel
        Me.lblPatternInterval1Monthly = New Infragistics.Win.Misc.UltraLabel
        Me.EnPatternIntervalCalculatedMonthly = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CMDayOfWeekMonthly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CMOccurrenceOfDayInMonthMonthly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.EnPatternIntervalExplicitMonthly = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.EnPatternDayOfMonthMonthly = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GPatternType_Monthly = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.pnlYearly = New System.Windows.Forms.Panel
        Me.lblCalculatedYearly = New Infragistics.Win.Misc.UltraLabel
        Me.CMMonthOfYearCalculatedYearly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CMDayOfWeekYearly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CMOccurrenceOfDayInMonthYearly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.EnPatternDayOfMonthYearly = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.CMMonthOfYearExplicitYearly = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.GPatternType_Yearly = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.pnlWeekly = New System.Windows.Forms.Panel
        Me.lblPatternInterval2Weekly = New Infragistics.Win.Misc.UltraLabel
        Me.lblPatternInterval1_Weekly = New Infragistics.Win.Misc.UltraLabel
        Me.CBSaturday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBFriday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBThursday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBWednesday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBTuesday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBMonday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.CBSunday = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.EnPatternIntervalWeekly = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GRecurrenceRange = New System.Windows.Forms.GroupBox
        Me.LStartDate = New System.Windows.Forms.Label
        Me.lblRangeStartDate = New Infragistics.Win.Misc.UltraLabel
        Me.lblRangeMaxOccurrences = New Infragistics.Win.Misc.UltraLabel
        Me.CmEndDateRange = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.EnRangeMaxOccurrences = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.GRangeLimit = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.fraRecurrencePattern = New System.Windows.Forms.GroupBox
        Me.lblSepDark = New Infragistics.Win.Misc.UltraLabel
        Me.lblSepLight = New Infragistics.Win.Misc.UltraLabel
        Me.GPatternFrequency = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.LApptText = New System.Windows.Forms.Label
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.PBGetDescription = New System.Windows.Forms.Button
        Me.pnlDaily.SuspendLayout()
        CType(Me.EnPatternIntervalDaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GPatternDaysOfWeek_Daily, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonthly.SuspendLayout()
        CType(Me.EnPatternIntervalCalculatedMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMDayOfWeekMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMOccurrenceOfDayInMonthMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPatternIntervalExplicitMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPatternDayOfMonthMonthly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GPatternType_Monthly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYearly.SuspendLayout()
        CType(Me.CMMonthOfYearCalculatedYearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMDayOfWeekYearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMOccurrenceOfDayInMonthYearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPatternDayOfMonthYearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMMonthOfYearExplicitYearly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GPatternType_Yearly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWeekly.SuspendLayout()
        CType(Me.EnPatternIntervalWeekly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GRecurrenceRange.SuspendLayout()
        CType(Me.CmEndDateRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnRangeMaxOccurrences, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRangeLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraRecurrencePattern.SuspendLayout()
        CType(Me.GPatternFrequency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDaily
        '
        Me.pnlDaily.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDaily.Controls.Add(Me.lblPatternIntervalDaily)
        Me.pnlDaily.Controls.Add(Me.EnPatternIntervalDaily)
        Me.pnlDaily.Controls.Add(Me.GPatternDaysOfWeek_Daily)
        Me.pnlDaily.Location = New System.Drawing.Point(492, -25)
        Me.pnlDaily.Name = "pnlDaily"
        Me.pnlDaily.Size = New System.Drawing.Size(350, 96)
        Me.pnlDaily.TabIndex = 4
        Me.pnlDaily.Visible = False
        '
        'lblPatternIntervalDaily
        '
        Me.lblPatternIntervalDaily.Location = New System.Drawing.Point(120, 20)
        Me.lblPatternIntervalDaily.Name = "lblPatternIntervalDaily"
        Me.lblPatternIntervalDaily.Size = New System.Drawing.Size(36, 14)
        Me.lblPatternIntervalDaily.TabIndex = 12
        Me.lblPatternIntervalDaily.Text = "day(s)"
        '
        'EnPatternIntervalDaily
        '
        Me.EnPatternIntervalDaily.AutoSize = True
        Me.EnPatternIntervalDaily.Location = New System.Drawing.Point(80, 16)
        Me.EnPatternIntervalDaily.Name = "EnPatternIntervalDaily"
        Me.EnPatternIntervalDaily.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternIntervalDaily.TabIndex = 1
        Me.EnPatternIntervalDaily.Text = "1"
        '
        'GPatternDaysOfWeek_Daily
        '
        Me.GPatternDaysOfWeek_Daily.BackColor = System.Drawing.SystemColors.Control
        Me.GPatternDaysOfWeek_Daily.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GPatternDaysOfWeek_Daily.ItemAppearance = Appearance1
        ValueListItem12.DataValue = "Every"
        ValueListItem12.DisplayText = ""
        ValueListItem14.DataValue = "Every weekday"
        ValueListItem14.DisplayText = ""
        Me.GPatternDaysOfWeek_Daily.Items.Add(ValueListItem12)
        Me.GPatternDaysOfWeek_Daily.Items.Add(ValueListItem14)
        Me.GPatternDaysOfWeek_Daily.ItemSpacingVertical = 12
        Me.GPatternDaysOfWeek_Daily.Location = New System.Drawing.Point(16, 15)
        Me.GPatternDaysOfWeek_Daily.Name = "GPatternDaysOfWeek_Daily"
        Me.GPatternDaysOfWeek_Daily.Size = New System.Drawing.Size(96, 54)
        Me.GPatternDaysOfWeek_Daily.TabIndex = 0
        '
        'pnlMonthly
        '
        Me.pnlMonthly.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMonthly.Controls.Add(Me.lblPatternInterval4Monthly)
        Me.pnlMonthly.Controls.Add(Me.lblPatternInterval3Monthly)
        Me.pnlMonthly.Controls.Add(Me.lblPatternInterval2Monthly)
        Me.pnlMonthly.Controls.Add(Me.lblPatternInterval1Monthly)
        Me.pnlMonthly.Controls.Add(Me.EnPatternIntervalCalculatedMonthly)
        Me.pnlMonthly.Controls.Add(Me.CMDayOfWeekMonthly)
        Me.pnlMonthly.Controls.Add(Me.CMOccurrenceOfDayInMonthMonthly)
        Me.pnlMonthly.Controls.Add(Me.EnPatternIntervalExplicitMonthly)
        Me.pnlMonthly.Controls.Add(Me.EnPatternDayOfMonthMonthly)
        Me.pnlMonthly.Controls.Add(Me.GPatternType_Monthly)
        Me.pnlMonthly.Location = New System.Drawing.Point(492, 185)
        Me.pnlMonthly.Name = "pnlMonthly"
        Me.pnlMonthly.Size = New System.Drawing.Size(350, 96)
        Me.pnlMonthly.TabIndex = 6
        Me.pnlMonthly.Visible = False
        '
        'lblPatternInterval4Monthly
        '
        Me.lblPatternInterval4Monthly.Location = New System.Drawing.Point(297, 50)
        Me.lblPatternInterval4Monthly.Name = "lblPatternInterval4Monthly"
        Me.lblPatternInterval4Monthly.Size = New System.Drawing.Size(49, 14)
        Me.lblPatternInterval4Monthly.TabIndex = 16
        Me.lblPatternInterval4Monthly.Text = "month(s)"
        '
        'lblPatternInterval3Monthly
        '
        Me.lblPatternInterval3Monthly.Location = New System.Drawing.Point(217, 50)
        Me.lblPatternInterval3Monthly.Name = "lblPatternInterval3Monthly"
        Me.lblPatternInterval3Monthly.Size = New System.Drawing.Size(44, 14)
        Me.lblPatternInterval3Monthly.TabIndex = 15
        Me.lblPatternInterval3Monthly.Text = "of every"
        '
        'lblPatternInterval2Monthly
        '
        Me.lblPatternInterval2Monthly.Location = New System.Drawing.Point(204, 18)
        Me.lblPatternInterval2Monthly.Name = "lblPatternInterval2Monthly"
        Me.lblPatternInterval2Monthly.Size = New System.Drawing.Size(49, 14)
        Me.lblPatternInterval2Monthly.TabIndex = 14
        Me.lblPatternInterval2Monthly.Text = "month(s)"
        '
        'lblPatternInterval1Monthly
        '
        Me.lblPatternInterval1Monthly.Location = New System.Drawing.Point(104, 18)
        Me.lblPatternInterval1Monthly.Name = "lblPatternInterval1Monthly"
        Me.lblPatternInterval1Monthly.Size = New System.Drawing.Size(44, 14)
        Me.lblPatternInterval1Monthly.TabIndex = 13
        Me.lblPatternInterval1Monthly.Text = "of every"
        '
        'EnPatternIntervalCalculatedMonthly
        '
        Me.EnPatternIntervalCalculatedMonthly.AutoSize = True
        Me.EnPatternIntervalCalculatedMonthly.Location = New System.Drawing.Point(261, 48)
        Me.EnPatternIntervalCalculatedMonthly.Name = "EnPatternIntervalCalculatedMonthly"
        Me.EnPatternIntervalCalculatedMonthly.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternIntervalCalculatedMonthly.TabIndex = 5
        '
        'CMDayOfWeekMonthly
        '
        Me.CMDayOfWeekMonthly.AutoSize = True
        Me.CMDayOfWeekMonthly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMDayOfWeekMonthly.Location = New System.Drawing.Point(130, 48)
        Me.CMDayOfWeekMonthly.MaxDropDownItems = 10
        Me.CMDayOfWeekMonthly.Name = "CMDayOfWeekMonthly"
        Me.CMDayOfWeekMonthly.Size = New System.Drawing.Size(86, 21)
        Me.CMDayOfWeekMonthly.TabIndex = 4
        '
        'CMOccurrenceOfDayInMonthMonthly
        '
        Me.CMOccurrenceOfDayInMonthMonthly.AutoSize = True
        Me.CMOccurrenceOfDayInMonthMonthly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMOccurrenceOfDayInMonthMonthly.Location = New System.Drawing.Point(58, 48)
        Me.CMOccurrenceOfDayInMonthMonthly.Name = "CMOccurrenceOfDayInMonthMonthly"
        Me.CMOccurrenceOfDayInMonthMonthly.Size = New System.Drawing.Size(70, 21)
        Me.CMOccurrenceOfDayInMonthMonthly.TabIndex = 3
        '
        'EnPatternIntervalExplicitMonthly
        '
        Me.EnPatternIntervalExplicitMonthly.AutoSize = True
        Me.EnPatternIntervalExplicitMonthly.Location = New System.Drawing.Point(158, 14)
        Me.EnPatternIntervalExplicitMonthly.Name = "EnPatternIntervalExplicitMonthly"
        Me.EnPatternIntervalExplicitMonthly.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternIntervalExplicitMonthly.TabIndex = 2
        '
        'EnPatternDayOfMonthMonthly
        '
        Me.EnPatternDayOfMonthMonthly.AutoSize = True
        Me.EnPatternDayOfMonthMonthly.Location = New System.Drawing.Point(58, 14)
        Me.EnPatternDayOfMonthMonthly.Name = "EnPatternDayOfMonthMonthly"
        Me.EnPatternDayOfMonthMonthly.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternDayOfMonthMonthly.TabIndex = 1
        '
        'GPatternType_Monthly
        '
        Me.GPatternType_Monthly.BackColor = System.Drawing.SystemColors.Control
        Me.GPatternType_Monthly.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GPatternType_Monthly.ItemAppearance = Appearance2
        ValueListItem7.DataValue = "Day"
        ValueListItem7.DisplayText = "Day"
        ValueListItem8.DataValue = "The"
        ValueListItem8.DisplayText = "The"
        Me.GPatternType_Monthly.Items.Add(ValueListItem7)
        Me.GPatternType_Monthly.Items.Add(ValueListItem8)
        Me.GPatternType_Monthly.ItemSpacingVertical = 16
        Me.GPatternType_Monthly.Location = New System.Drawing.Point(16, 12)
        Me.GPatternType_Monthly.Name = "GPatternType_Monthly"
        Me.GPatternType_Monthly.Size = New System.Drawing.Size(40, 54)
        Me.GPatternType_Monthly.TabIndex = 0
        '
        'pnlYearly
        '
        Me.pnlYearly.BackColor = System.Drawing.SystemColors.Control
        Me.pnlYearly.Controls.Add(Me.lblCalculatedYearly)
        Me.pnlYearly.Controls.Add(Me.CMMonthOfYearCalculatedYearly)
        Me.pnlYearly.Controls.Add(Me.CMDayOfWeekYearly)
        Me.pnlYearly.Controls.Add(Me.CMOccurrenceOfDayInMonthYearly)
        Me.pnlYearly.Controls.Add(Me.EnPatternDayOfMonthYearly)
        Me.pnlYearly.Controls.Add(Me.CMMonthOfYearExplicitYearly)
        Me.pnlYearly.Controls.Add(Me.GPatternType_Yearly)
        Me.pnlYearly.Location = New System.Drawing.Point(492, 293)
        Me.pnlYearly.Name = "pnlYearly"
        Me.pnlYearly.Size = New System.Drawing.Size(350, 96)
        Me.pnlYearly.TabIndex = 7
        Me.pnlYearly.Visible = False
        '
        'lblCalculatedYearly
        '
        Me.lblCalculatedYearly.Location = New System.Drawing.Point(233, 51)
        Me.lblCalculatedYearly.Name = "lblCalculatedYearly"
        Me.lblCalculatedYearly.Size = New System.Drawing.Size(14, 14)
        Me.lblCalculatedYearly.TabIndex = 14
        Me.lblCalculatedYearly.Text = "of"
        '
        'CMMonthOfYearCalculatedYearly
        '
        Me.CMMonthOfYearCalculatedYearly.AutoSize = True
        Me.CMMonthOfYearCalculatedYearly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMMonthOfYearCalculatedYearly.Location = New System.Drawing.Point(252, 48)
        Me.CMMonthOfYearCalculatedYearly.MaxDropDownItems = 12
        Me.CMMonthOfYearCalculatedYearly.Name = "CMMonthOfYearCalculatedYearly"
        Me.CMMonthOfYearCalculatedYearly.Size = New System.Drawing.Size(88, 21)
        Me.CMMonthOfYearCalculatedYearly.TabIndex = 5
        '
        'CMDayOfWeekYearly
        '
        Me.CMDayOfWeekYearly.AutoSize = True
        Me.CMDayOfWeekYearly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMDayOfWeekYearly.Location = New System.Drawing.Point(142, 48)
        Me.CMDayOfWeekYearly.MaxDropDownItems = 10
        Me.CMDayOfWeekYearly.Name = "CMDayOfWeekYearly"
        Me.CMDayOfWeekYearly.Size = New System.Drawing.Size(86, 21)
        Me.CMDayOfWeekYearly.TabIndex = 4
        '
        'CMOccurrenceOfDayInMonthYearly
        '
        Me.CMOccurrenceOfDayInMonthYearly.AutoSize = True
        Me.CMOccurrenceOfDayInMonthYearly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMOccurrenceOfDayInMonthYearly.Location = New System.Drawing.Point(70, 48)
        Me.CMOccurrenceOfDayInMonthYearly.Name = "CMOccurrenceOfDayInMonthYearly"
        Me.CMOccurrenceOfDayInMonthYearly.Size = New System.Drawing.Size(70, 21)
        Me.CMOccurrenceOfDayInMonthYearly.TabIndex = 3
        '
        'EnPatternDayOfMonthYearly
        '
        Me.EnPatternDayOfMonthYearly.AutoSize = True
        Me.EnPatternDayOfMonthYearly.Location = New System.Drawing.Point(160, 14)
        Me.EnPatternDayOfMonthYearly.Name = "EnPatternDayOfMonthYearly"
        Me.EnPatternDayOfMonthYearly.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternDayOfMonthYearly.TabIndex = 2
        '
        'CMMonthOfYearExplicitYearly
        '
        Me.CMMonthOfYearExplicitYearly.AutoSize = True
        Me.CMMonthOfYearExplicitYearly.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CMMonthOfYearExplicitYearly.Location = New System.Drawing.Point(70, 14)
        Me.CMMonthOfYearExplicitYearly.MaxDropDownItems = 12
        Me.CMMonthOfYearExplicitYearly.Name = "CMMonthOfYearExplicitYearly"
        Me.CMMonthOfYearExplicitYearly.Size = New System.Drawing.Size(88, 21)
        Me.CMMonthOfYearExplicitYearly.TabIndex = 1
        '
        'GPatternType_Yearly
        '
        Me.GPatternType_Yearly.BackColor = System.Drawing.SystemColors.Control
        Me.GPatternType_Yearly.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GPatternType_Yearly.ItemAppearance = Appearance4
        ValueListItem1.DataValue = "Every"
        ValueListItem1.DisplayText = "Every"
        ValueListItem2.DataValue = "The"
        ValueListItem2.DisplayText = "The"
        Me.GPatternType_Yearly.Items.Add(ValueListItem1)
        Me.GPatternType_Yearly.Items.Add(ValueListItem2)
        Me.GPatternType_Yearly.ItemSpacingVertical = 18
        Me.GPatternType_Yearly.Location = New System.Drawing.Point(8, 10)
        Me.GPatternType_Yearly.Name = "GPatternType_Yearly"
        Me.GPatternType_Yearly.Size = New System.Drawing.Size(56, 70)
        Me.GPatternType_Yearly.TabIndex = 0
        '
        'pnlWeekly
        '
        Me.pnlWeekly.BackColor = System.Drawing.SystemColors.Control
        Me.pnlWeekly.Controls.Add(Me.lblPatternInterval2Weekly)
        Me.pnlWeekly.Controls.Add(Me.lblPatternInterval1_Weekly)
        Me.pnlWeekly.Controls.Add(Me.CBSaturday)
        Me.pnlWeekly.Controls.Add(Me.CBFriday)
        Me.pnlWeekly.Controls.Add(Me.CBThursday)
        Me.pnlWeekly.Controls.Add(Me.CBWednesday)
        Me.pnlWeekly.Controls.Add(Me.CBTuesday)
        Me.pnlWeekly.Controls.Add(Me.CBMonday)
        Me.pnlWeekly.Controls.Add(Me.CBSunday)
        Me.pnlWeekly.Controls.Add(Me.EnPatternIntervalWeekly)
        Me.pnlWeekly.Location = New System.Drawing.Point(492, 81)
        Me.pnlWeekly.Name = "pnlWeekly"
        Me.pnlWeekly.Size = New System.Drawing.Size(350, 96)
        Me.pnlWeekly.TabIndex = 5
        Me.pnlWeekly.Visible = False
        '
        'lblPatternInterval2Weekly
        '
        Me.lblPatternInterval2Weekly.Location = New System.Drawing.Point(132, 14)
        Me.lblPatternInterval2Weekly.Name = "lblPatternInterval2Weekly"
        Me.lblPatternInterval2Weekly.Size = New System.Drawing.Size(63, 14)
        Me.lblPatternInterval2Weekly.TabIndex = 11
        Me.lblPatternInterval2Weekly.Text = "week(s) on:"
        '
        'lblPatternInterval1_Weekly
        '
        Me.lblPatternInterval1_Weekly.Location = New System.Drawing.Point(6, 14)
        Me.lblPatternInterval1_Weekly.Name = "lblPatternInterval1_Weekly"
        Me.lblPatternInterval1_Weekly.Size = New System.Drawing.Size(71, 14)
        Me.lblPatternInterval1_Weekly.TabIndex = 10
        Me.lblPatternInterval1_Weekly.Text = "Repeat every"
        '
        'CBSaturday
        '
        Me.CBSaturday.Location = New System.Drawing.Point(176, 70)
        Me.CBSaturday.Name = "CBSaturday"
        Me.CBSaturday.Size = New System.Drawing.Size(72, 16)
        Me.CBSaturday.TabIndex = 7
        Me.CBSaturday.Text = "Saturday"
        '
        'CBFriday
        '
        Me.CBFriday.Location = New System.Drawing.Point(96, 70)
        Me.CBFriday.Name = "CBFriday"
        Me.CBFriday.Size = New System.Drawing.Size(72, 16)
        Me.CBFriday.TabIndex = 6
        Me.CBFriday.Text = "Friday"
        '
        'CBThursday
        '
        Me.CBThursday.Location = New System.Drawing.Point(16, 70)
        Me.CBThursday.Name = "CBThursday"
        Me.CBThursday.Size = New System.Drawing.Size(72, 16)
        Me.CBThursday.TabIndex = 5
        Me.CBThursday.Text = "Thursday"
        '
        'CBWednesday
        '
        Me.CBWednesday.Location = New System.Drawing.Point(253, 46)
        Me.CBWednesday.Name = "CBWednesday"
        Me.CBWednesday.Size = New System.Drawing.Size(88, 16)
        Me.CBWednesday.TabIndex = 4
        Me.CBWednesday.Text = "Wednesday"
        '
        'CBTuesday
        '
        Me.CBTuesday.Location = New System.Drawing.Point(176, 46)
        Me.CBTuesday.Name = "CBTuesday"
        Me.CBTuesday.Size = New System.Drawing.Size(72, 16)
        Me.CBTuesday.TabIndex = 3
        Me.CBTuesday.Text = "Tuesday"
        '
        'CBMonday
        '
        Me.CBMonday.Location = New System.Drawing.Point(96, 46)
        Me.CBMonday.Name = "CBMonday"
        Me.CBMonday.Size = New System.Drawing.Size(64, 16)
        Me.CBMonday.TabIndex = 2
        Me.CBMonday.Text = "Monday"
        '
        'CBSunday
        '
        Me.CBSunday.Location = New System.Drawing.Point(16, 46)
        Me.CBSunday.Name = "CBSunday"
        Me.CBSunday.Size = New System.Drawing.Size(64, 16)
        Me.CBSunday.TabIndex = 1
        Me.CBSunday.Text = "Sunday"
        '
        'EnPatternIntervalWeekly
        '
        Me.EnPatternIntervalWeekly.AutoSize = True
        Me.EnPatternIntervalWeekly.Location = New System.Drawing.Point(88, 10)
        Me.EnPatternIntervalWeekly.Name = "EnPatternIntervalWeekly"
        Me.EnPatternIntervalWeekly.Size = New System.Drawing.Size(35, 21)
        Me.EnPatternIntervalWeekly.TabIndex = 0
        Me.EnPatternIntervalWeekly.Text = "1"
        '
        'GRecurrenceRange
        '
        Me.GRecurrenceRange.BackColor = System.Drawing.SystemColors.Control
        Me.GRecurrenceRange.Controls.Add(Me.LStartDate)
        Me.GRecurrenceRange.Controls.Add(Me.lblRangeStartDate)
        Me.GRecurrenceRange.Controls.Add(Me.lblRangeMaxOccurrences)
        Me.GRecurrenceRange.Controls.Add(Me.CmEndDateRange)
        Me.GRecurrenceRange.Controls.Add(Me.EnRangeMaxOccurrences)
        Me.GRecurrenceRange.Controls.Add(Me.GRangeLimit)
        Me.GRecurrenceRange.Location = New System.Drawing.Point(12, 119)
        Me.GRecurrenceRange.Name = "GRecurrenceRange"
        Me.GRecurrenceRange.Size = New System.Drawing.Size(464, 100)
        Me.GRecurrenceRange.TabIndex = 3
        Me.GRecurrenceRange.TabStop = False
        Me.GRecurrenceRange.Text = "Range of recurrence"
        '
        'LStartDate
        '
        Me.LStartDate.Location = New System.Drawing.Point(48, 22)
        Me.LStartDate.Name = "LStartDate"
        Me.LStartDate.Size = New System.Drawing.Size(154, 20)
        Me.LStartDate.TabIndex = 14
        '
        'lblRangeStartDate
        '
        Me.lblRangeStartDate.Location = New System.Drawing.Point(12, 22)
        Me.lblRangeStartDate.Name = "lblRangeStartDate"
        Me.lblRangeStartDate.Size = New System.Drawing.Size(31, 14)
        Me.lblRangeStartDate.TabIndex = 13
        Me.lblRangeStartDate.Text = "&Start:"
        '
        'lblRangeMaxOccurrences
        '
        Me.lblRangeMaxOccurrences.Location = New System.Drawing.Point(336, 46)
        Me.lblRangeMaxOccurrences.Name = "lblRangeMaxOccurrences"
        Me.lblRangeMaxOccurrences.Size = New System.Drawing.Size(66, 14)
        Me.lblRangeMaxOccurrences.TabIndex = 12
        Me.lblRangeMaxOccurrences.Text = "occurrences"
        '
        'CmEndDateRange
        '
        Me.CmEndDateRange.AllowNull = False
        Me.CmEndDateRange.AutoSelect = False
        Me.CmEndDateRange.AutoSelectionUpdate = True
        Me.CmEndDateRange.BackColor = System.Drawing.SystemColors.Window
        Me.CmEndDateRange.DateButtons.Add(CalendarCombo_DateButton1)
        Me.CmEndDateRange.Format = "M/d/yyyy"
        Me.CmEndDateRange.Location = New System.Drawing.Point(296, 67)
        Me.CmEndDateRange.Name = "CmEndDateRange"
        Me.CmEndDateRange.NonAutoSizeHeight = 21
        Me.CmEndDateRange.Size = New System.Drawing.Size(128, 21)
        Me.CmEndDateRange.TabIndex = 2
        Me.CmEndDateRange.Value = New Date(2005, 5, 16, 0, 0, 0, 0)
        '
        'EnRangeMaxOccurrences
        '
        Me.EnRangeMaxOccurrences.AutoSize = True
        Me.EnRangeMaxOccurrences.Location = New System.Drawing.Point(296, 43)
        Me.EnRangeMaxOccurrences.Name = "EnRangeMaxOccurrences"
        Me.EnRangeMaxOccurrences.Size = New System.Drawing.Size(35, 21)
        Me.EnRangeMaxOccurrences.TabIndex = 1
        '
        'GRangeLimit
        '
        Me.GRangeLimit.BackColor = System.Drawing.Color.Transparent
        Me.GRangeLimit.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GRangeLimit.ItemAppearance = Appearance5
        ValueListItem9.DataValue = "No End Date"
        ValueListItem9.DisplayText = ""
        ValueListItem10.DataValue = "End after"
        ValueListItem10.DisplayText = ""
        ValueListItem11.DataValue = "End by"
        ValueListItem11.DisplayText = ""
        Me.GRangeLimit.Items.Add(ValueListItem9)
        Me.GRangeLimit.Items.Add(ValueListItem10)
        Me.GRangeLimit.Items.Add(ValueListItem11)
        Me.GRangeLimit.ItemSpacingVertical = 6
        Me.GRangeLimit.Location = New System.Drawing.Point(208, 23)
        Me.GRangeLimit.Name = "GRangeLimit"
        Me.GRangeLimit.Size = New System.Drawing.Size(88, 64)
        Me.GRangeLimit.TabIndex = 0
        '
        'fraRecurrencePattern
        '
        Me.fraRecurrencePattern.BackColor = System.Drawing.SystemColors.Control
        Me.fraRecurrencePattern.Controls.Add(Me.lblSepDark)
        Me.fraRecurrencePattern.Controls.Add(Me.lblSepLight)
        Me.fraRecurrencePattern.Controls.Add(Me.GPatternFrequency)
        Me.fraRecurrencePattern.Location = New System.Drawing.Point(12, 3)
        Me.fraRecurrencePattern.Name = "fraRecurrencePattern"
        Me.fraRecurrencePattern.Size = New System.Drawing.Size(464, 116)
        Me.fraRecurrencePattern.TabIndex = 2
        Me.fraRecurrencePattern.TabStop = False
        Me.fraRecurrencePattern.Text = "Recurrence pattern"
        '
        'lblSepDark
        '
        Me.lblSepDark.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblSepDark.Location = New System.Drawing.Point(80, 16)
        Me.lblSepDark.Name = "lblSepDark"
        Me.lblSepDark.Size = New System.Drawing.Size(1, 92)
        Me.lblSepDark.TabIndex = 14
        '
        'lblSepLight
        '
        Me.lblSepLight.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblSepLight.Location = New System.Drawing.Point(80, 16)
        Me.lblSepLight.Name = "lblSepLight"
        Me.lblSepLight.Size = New System.Drawing.Size(1, 92)
        Me.lblSepLight.TabIndex = 13
        '
        'GPatternFrequency
        '
        Me.GPatternFrequency.BackColor = System.Drawing.SystemColors.Control
        Me.GPatternFrequency.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.GPatternFrequency.ItemAppearance = Appearance6
        ValueListItem15.DataValue = "Daily"
        ValueListItem16.DataValue = "Weekly"
        ValueListItem16.DisplayText = ""
        ValueListItem17.DataValue = "Monthly"
        ValueListItem17.DisplayText = ""
        ValueListItem18.DataValue = "Yearly"
        ValueListItem18.DisplayText = ""
        Me.GPatternFrequency.Items.Add(ValueListItem15)
        Me.GPatternFrequency.Items.Add(ValueListItem16)
        Me.GPatternFrequency.Items.Add(ValueListItem17)
        Me.GPatternFrequency.Items.Add(ValueListItem18)
        Me.GPatternFrequency.ItemSpacingVertical = 4
        Me.GPatternFrequency.Location = New System.Drawing.Point(8, 18)
        Me.GPatternFrequency.Name = "GPatternFrequency"
        Me.GPatternFrequency.Size = New System.Drawing.Size(64, 90)
        Me.GPatternFrequency.TabIndex = 0
        '
        'LApptText
        '
        Me.LApptText.BackColor = System.Drawing.SystemColors.Control
        Me.LApptText.Location = New System.Drawing.Point(12, 222)
        Me.LApptText.Name = "LApptText"
        Me.LApptText.Size = New System.Drawing.Size(390, 42)
        Me.LApptText.TabIndex = 33
        Me.LApptText.Text = "This appointment repeats every other week on Monday and Thursday ending by 12/31/0" & _
            "7."
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(297, 267)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 43
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(212, 267)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 42
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(127, 267)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 41
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBGetDescription
        '
        Me.PBGetDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBGetDescription.Image = My.Resources.ManageRes._65X39_view_description
        Me.PBGetDescription.Location = New System.Drawing.Point(408, 225)
        Me.PBGetDescription.Name = "PBGetDescription"
        Me.PBGetDescription.Size = New System.Drawing.Size(70, 39)
        Me.PBGetDescription.TabIndex = 44
        Me.PBGetDescription.UseVisualStyleBackColor = False
        '
        'FmRecurrence
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(488, 316)
        Me.Controls.Add(Me.PBGetDescription)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.LApptText)
        Me.Controls.Add(Me.pnlDaily)
        Me.Controls.Add(Me.pnlMonthly)
        Me.Controls.Add(Me.pnlYearly)
        Me.Controls.Add(Me.pnlWeekly)
        Me.Controls.Add(Me.GRecurrenceRange)
        Me.Controls.Add(Me.fraRecurrencePattern)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmRecurrence"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Recurrence Information"
        Me.pnlDaily.ResumeLayout(False)
        CType(Me.EnPatternIntervalDaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GPatternDaysOfWeek_Daily, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonthly.ResumeLayout(False)
        CType(Me.EnPatternIntervalCalculatedMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMDayOfWeekMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMOccurrenceOfDayInMonthMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPatternIntervalExplicitMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPatternDayOfMonthMonthly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GPatternType_Monthly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYearly.ResumeLayout(False)
        CType(Me.CMMonthOfYearCalculatedYearly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMDayOfWeekYearly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMOccurrenceOfDayInMonthYearly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPatternDayOfMonthYearly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMMonthOfYearExplicitYearly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GPatternType_Yearly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWeekly.ResumeLayout(False)
        CType(Me.EnPatternIntervalWeekly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GRecurrenceRange.ResumeLayout(False)
        CType(Me.CmEndDateRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnRangeMaxOccurrences, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GRangeLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraRecurrencePattern.ResumeLayout(False)
        CType(Me.GPatternFrequency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDaily As System.Windows.Forms.Panel
    Friend WithEvents lblPatternIntervalDaily As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EnPatternIntervalDaily As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GPatternDaysOfWeek_Daily As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents pnlMonthly As System.Windows.Forms.Panel
    Friend WithEvents lblPatternInterval4Monthly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPatternInterval3Monthly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPatternInterval2Monthly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPatternInterval1Monthly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EnPatternIntervalCalculatedMonthly As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CMDayOfWeekMonthly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CMOccurrenceOfDayInMonthMonthly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents EnPatternIntervalExplicitMonthly As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents EnPatternDayOfMonthMonthly As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GPatternType_Monthly As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents pnlYearly As System.Windows.Forms.Panel
    Friend WithEvents lblCalculatedYearly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CMMonthOfYearCalculatedYearly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CMDayOfWeekYearly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CMOccurrenceOfDayInMonthYearly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents EnPatternDayOfMonthYearly As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CMMonthOfYearExplicitYearly As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GPatternType_Yearly As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents pnlWeekly As System.Windows.Forms.Panel
    Friend WithEvents lblPatternInterval2Weekly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPatternInterval1_Weekly As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CBSaturday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBFriday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBThursday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBWednesday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBTuesday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBMonday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CBSunday As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents EnPatternIntervalWeekly As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GRecurrenceRange As System.Windows.Forms.GroupBox
    Friend WithEvents LStartDate As System.Windows.Forms.Label
    Friend WithEvents lblRangeStartDate As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRangeMaxOccurrences As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmEndDateRange As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents EnRangeMaxOccurrences As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GRangeLimit As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents fraRecurrencePattern As System.Windows.Forms.GroupBox
    Friend WithEvents lblSepDark As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblSepLight As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GPatternFrequency As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents LApptText As System.Windows.Forms.Label
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBGetDescription As System.Windows.Forms.Button
End Class
