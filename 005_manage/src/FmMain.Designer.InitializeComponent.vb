Option Strict Off
Option Explicit On

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style10 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style11 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style12 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style14 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style15 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style16 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style17 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style18 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlClientInfo = New System.Windows.Forms.Panel
        Me.GRClientEmail = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.EnClientCountry = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.PBEditEmail = New System.Windows.Forms.Button
        Me.PBAddEmail = New System.Windows.Forms.Button
        Me.PBEditDoctor = New System.Windows.Forms.Button
        Me.PBEditPhone = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.CmClientSince = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.GRClientDoctors = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.GRClientPhone = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.CmClientAfter = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CmClientBefore = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CBClientNoMail = New System.Windows.Forms.CheckBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.CmClientTrainer = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.LCustomerSince = New System.Windows.Forms.Label
        Me.EnClientNotes = New System.Windows.Forms.TextBox
        Me.PBClientAddNote = New System.Windows.Forms.Button
        Me.PBClientPrint = New System.Windows.Forms.Button
        Me.PBClientView = New System.Windows.Forms.Button
        Me.PBClientHelp = New System.Windows.Forms.Button
        Me.PBRemoveAfter = New System.Windows.Forms.Button
        Me.PBLoadAfter = New System.Windows.Forms.Button
        Me.PBRemoveBefore = New System.Windows.Forms.Button
        Me.PBLoadBefore = New System.Windows.Forms.Button
        Me.PBRemoveFace = New System.Windows.Forms.Button
        Me.PBLoadFace = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.ImAfter = New System.Windows.Forms.PictureBox
        Me.ImBefore = New System.Windows.Forms.PictureBox
        Me.ImFace = New System.Windows.Forms.PictureBox
        Me.PBRemoveDoctor = New System.Windows.Forms.Button
        Me.PBAddDoctor = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.PBRemoveEmail = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.PBRemovePhone = New System.Windows.Forms.Button
        Me.PBAddPhone = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.GClientStatus = New System.Windows.Forms.GroupBox
        Me.RBClientInactive = New System.Windows.Forms.RadioButton
        Me.RBClientActive = New System.Windows.Forms.RadioButton
        Me.EnClientZip = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.EnClientState = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.EnClientCity = New System.Windows.Forms.TextBox
        Me.CmClientHeight = New System.Windows.Forms.ComboBox
        Me.CmClientGender = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmClientDOB = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.EnClientHeight = New System.Windows.Forms.TextBox
        Me.EnClientPhone = New System.Windows.Forms.TextBox
        Me.EnClientContact = New System.Windows.Forms.TextBox
        Me.EnClientReferred = New System.Windows.Forms.TextBox
        Me.EnClientOccupation = New System.Windows.Forms.TextBox
        Me.EnClientAddress2 = New System.Windows.Forms.TextBox
        Me.EnClientAddress1 = New System.Windows.Forms.TextBox
        Me.EnClientId = New System.Windows.Forms.TextBox
        Me.EnClientName = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.pnlClientBilling = New System.Windows.Forms.Panel
        Me.PBVoidInvoice = New System.Windows.Forms.Button
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.LMembership = New System.Windows.Forms.Label
        Me.PBAddFee = New System.Windows.Forms.Button
        Me.PBClientExportInvoice = New System.Windows.Forms.Button
        Me.PBClientPayment = New System.Windows.Forms.Button
        Me.PBClientPrintEnvelope = New System.Windows.Forms.Button
        Me.CBClientEnvelopes = New System.Windows.Forms.CheckBox
        Me.CBClientDuplicate = New System.Windows.Forms.CheckBox
        Me.PBClientAddCredit = New System.Windows.Forms.Button
        Me.LClientTotal = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.PBClientCustomItem = New System.Windows.Forms.Button
        Me.LClientDaysOverdue = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.PBClientViewInvoice = New System.Windows.Forms.Button
        Me.PBClientReprintInvoice = New System.Windows.Forms.Button
        Me.PBClientGenerateInvoice = New System.Windows.Forms.Button
        Me.PBClientHelp2 = New System.Windows.Forms.Button
        Me.PBClientRemoveItem = New System.Windows.Forms.Button
        Me.PBClientPurchaseItem = New System.Windows.Forms.Button
        Me.LClientOverdue = New System.Windows.Forms.Label
        Me.Label114 = New System.Windows.Forms.Label
        Me.LClientOwed = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.GRClientPurchaseInformation = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.GRClientInvoices = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.GrSessions = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlClientPayment = New System.Windows.Forms.Panel
        Me.PBPrintClientPayment = New System.Windows.Forms.Button
        Me.PBViewClientPayment = New System.Windows.Forms.Button
        Me.PBDeleteClientPayment = New System.Windows.Forms.Button
        Me.PBEditClientPayment = New System.Windows.Forms.Button
        Me.GRClientPayments = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.PBAddClientPayment = New System.Windows.Forms.Button
        Me.LClientPOverdue = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.PBClientHelp3 = New System.Windows.Forms.Button
        Me.LClientPAmount = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.LClientPOwed = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlClientSchedule = New System.Windows.Forms.Panel
        Me.GroupBox27 = New System.Windows.Forms.GroupBox
        Me.CBClientApptReport = New System.Windows.Forms.CheckBox
        Me.CBClientScheduleReport = New System.Windows.Forms.CheckBox
        Me.PBClientSchPrint = New System.Windows.Forms.Button
        Me.PBClientSchView = New System.Windows.Forms.Button
        Me.Label105 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.CmClientEnd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CmClientStart = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.PBClientAddClass = New System.Windows.Forms.Button
        Me.GRClientScheduleSummary = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.PBClientSchDelete = New System.Windows.Forms.Button
        Me.PBClientSchEdit = New System.Windows.Forms.Button
        Me.PBClientSchAdd = New System.Windows.Forms.Button
        Me.PBClientHelp4 = New System.Windows.Forms.Button
        Me.GRClientSchedule = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PnlStaff = New System.Windows.Forms.Panel
        Me.Label110 = New System.Windows.Forms.Label
        Me.EnStaffStart = New System.Windows.Forms.DateTimePicker
        Me.EnStaffCity = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.PBStaffPassword = New System.Windows.Forms.Button
        Me.EnStaffPhone = New System.Windows.Forms.TextBox
        Me.EnUserName = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.EnStaffEmail = New System.Windows.Forms.TextBox
        Me.GWorkHours = New System.Windows.Forms.GroupBox
        Me.PBDeleteWorkHours = New System.Windows.Forms.Button
        Me.PBEditWorkHours = New System.Windows.Forms.Button
        Me.PBAddWorkHours = New System.Windows.Forms.Button
        Me.GRWorkHours = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.CmStaffColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label71 = New System.Windows.Forms.Label
        Me.GStaffLevel = New System.Windows.Forms.GroupBox
        Me.RBStaffAdministrator = New System.Windows.Forms.RadioButton
        Me.RBStaffUser = New System.Windows.Forms.RadioButton
        Me.Label119 = New System.Windows.Forms.Label
        Me.EnStaffSSN = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.EnStaffNotes = New System.Windows.Forms.TextBox
        Me.PBAddStaffNote = New System.Windows.Forms.Button
        Me.PBStaffPrintSchedule = New System.Windows.Forms.Button
        Me.PBStaffViewSchedule = New System.Windows.Forms.Button
        Me.PBStaffHelp = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.EnStaffZip = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.EnStaffState = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.CmStaffGender = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.CmStaffDOB = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.EnStaffEmergencyPhone = New System.Windows.Forms.TextBox
        Me.EnStaffEmergencyContact = New System.Windows.Forms.TextBox
        Me.EnStaffAddress2 = New System.Windows.Forms.TextBox
        Me.EnStaffAddress1 = New System.Windows.Forms.TextBox
        Me.EnStaffName = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.PBDeleteStaff = New System.Windows.Forms.Button
        Me.CmStaff = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.PBAddStaff = New System.Windows.Forms.Button
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlClasses = New System.Windows.Forms.Panel
        Me.PBDeleteItem = New System.Windows.Forms.Button
        Me.PBEditItem = New System.Windows.Forms.Button
        Me.PBAddItem = New System.Windows.Forms.Button
        Me.PBStaffHelp2 = New System.Windows.Forms.Button
        Me.GRItems = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.LNoLogo = New System.Windows.Forms.Label
        Me.ImLogo = New System.Windows.Forms.PictureBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.EnFacilityEmail = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.PBStaffHelp3 = New System.Windows.Forms.Button
        Me.EnFacilityInfo = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.PBLogos = New System.Windows.Forms.Button
        Me.EnFax = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.EnZip = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.EnState = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.EnWebsite = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.EnPhone = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.EnCity = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.EnAddress3 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.EnAddress2 = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.EnAddress1 = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.EnSlogan = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.EnFacility = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.CBEnvelopeReturn = New System.Windows.Forms.CheckBox
        Me.CBEnvelopes = New System.Windows.Forms.CheckBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.CBDuplicateInvoices = New System.Windows.Forms.CheckBox
        Me.EnStartInvoice = New System.Windows.Forms.NumericUpDown
        Me.Label34 = New System.Windows.Forms.Label
        Me.EnSalesTax = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.EnOverdueDays = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.PBStaffHelp4 = New System.Windows.Forms.Button
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CBUpdates = New System.Windows.Forms.CheckBox
        Me.GroupBox26 = New System.Windows.Forms.GroupBox
        Me.CBAutoSync = New System.Windows.Forms.CheckBox
        Me.CBSchedulePrompt = New System.Windows.Forms.CheckBox
        Me.PBStaffHelp5 = New System.Windows.Forms.Button
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.RBEmails = New System.Windows.Forms.RadioButton
        Me.RBPostcards = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RBPostcard46 = New System.Windows.Forms.RadioButton
        Me.RBPostcard35 = New System.Windows.Forms.RadioButton
        Me.PBDeletePostcard = New System.Windows.Forms.Button
        Me.PBEditPostcard = New System.Windows.Forms.Button
        Me.PBAddPostcard = New System.Windows.Forms.Button
        Me.LBPostcards = New System.Windows.Forms.ListBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.CBAdminPrintText = New System.Windows.Forms.CheckBox
        Me.CBAdminPrintAddress = New System.Windows.Forms.CheckBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.PBDeleteEmails = New System.Windows.Forms.Button
        Me.PBEditEmails = New System.Windows.Forms.Button
        Me.PBAddEmails = New System.Windows.Forms.Button
        Me.LBEmails = New System.Windows.Forms.ListBox
        Me.PBStaffHelp6 = New System.Windows.Forms.Button
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.PBAdminFix = New System.Windows.Forms.Button
        Me.PBMerge = New System.Windows.Forms.Button
        Me.PBAdminCleanUpSchedule = New System.Windows.Forms.Button
        Me.PBLinkPrograms = New System.Windows.Forms.Button
        Me.PBAdminDeleteInvoices = New System.Windows.Forms.Button
        Me.PBAdminDeleteClients = New System.Windows.Forms.Button
        Me.PBAdminDeleteItems = New System.Windows.Forms.Button
        Me.PBAdminDeleteStaff = New System.Windows.Forms.Button
        Me.PBAdminDeleteSchedule = New System.Windows.Forms.Button
        Me.PBSavePath = New System.Windows.Forms.Button
        Me.EnHelp = New System.Windows.Forms.TextBox
        Me.LHelp = New System.Windows.Forms.Label
        Me.EnPic = New System.Windows.Forms.TextBox
        Me.LPic = New System.Windows.Forms.Label
        Me.EnDB = New System.Windows.Forms.TextBox
        Me.LDB = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.LLicense = New System.Windows.Forms.Label
        Me.PBLicenses = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.LAddNetwork = New System.Windows.Forms.Label
        Me.PBAddNetwork = New System.Windows.Forms.Button
        Me.PBStaffHelp7 = New System.Windows.Forms.Button
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.EnEmailFrom = New System.Windows.Forms.TextBox
        Me.EnPassword = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.EnEmailUserName = New System.Windows.Forms.TextBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.CBPassword = New System.Windows.Forms.CheckBox
        Me.EnServer = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.PBStaffHelp8 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.TPSchedule = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlRight = New System.Windows.Forms.Panel
        Me.DMonth = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.DInfo = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.DLook = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.MCalendar = New System.Windows.Forms.ContextMenu
        Me.ABNewAppointment = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.ABAttended = New System.Windows.Forms.MenuItem
        Me.ABDelete = New System.Windows.Forms.MenuItem
        Me.ABEdit = New System.Windows.Forms.MenuItem
        Me.ABPrintRoster = New System.Windows.Forms.MenuItem
        Me.DWeek = New Infragistics.Win.UltraWinSchedule.UltraWeekView
        Me.DDay = New Infragistics.Win.UltraWinSchedule.UltraDayView
        Me.pnlleft = New System.Windows.Forms.Panel
        Me.LBOwners = New System.Windows.Forms.ListBox
        Me.lblCaption = New Infragistics.Win.Misc.UltraLabel
        Me.DCalendar = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.GCalendarView = New System.Windows.Forms.GroupBox
        Me.RBMonthly = New System.Windows.Forms.RadioButton
        Me.RBWeekly = New System.Windows.Forms.RadioButton
        Me.RBDaily = New System.Windows.Forms.RadioButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlClientBottom = New System.Windows.Forms.Panel
        Me.TBClient = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnlClientTop = New System.Windows.Forms.Panel
        Me.LClientName = New System.Windows.Forms.Label
        Me.PBClientSearch = New System.Windows.Forms.Button
        Me.PBAddClient = New System.Windows.Forms.Button
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlReports = New System.Windows.Forms.Panel
        Me.PBPrintReport = New System.Windows.Forms.Button
        Me.PBViewReport = New System.Windows.Forms.Button
        Me.PBReportsHelp = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GPostcardOptions = New System.Windows.Forms.GroupBox
        Me.CBPrintText = New System.Windows.Forms.CheckBox
        Me.CBPrintAddress = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RBClientEmails = New System.Windows.Forms.RadioButton
        Me.RBClientPostcards = New System.Windows.Forms.RadioButton
        Me.PBViewList = New System.Windows.Forms.Button
        Me.Label107 = New System.Windows.Forms.Label
        Me.RBSendWeek = New System.Windows.Forms.RadioButton
        Me.RBSendSome = New System.Windows.Forms.RadioButton
        Me.RBSendAll = New System.Windows.Forms.RadioButton
        Me.EnSendWeek = New System.Windows.Forms.NumericUpDown
        Me.PBSendPrint = New System.Windows.Forms.Button
        Me.Label90 = New System.Windows.Forms.Label
        Me.CmSendSome = New System.Windows.Forms.ComboBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.CmSendAll = New System.Windows.Forms.ComboBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.CmSendWeek = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CBMembershipReport = New System.Windows.Forms.CheckBox
        Me.CBMailingList = New System.Windows.Forms.CheckBox
        Me.CBInactiveClientList = New System.Windows.Forms.CheckBox
        Me.CBActiveClientList = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CBReportPriceList = New System.Windows.Forms.CheckBox
        Me.CBReportClientPurchases = New System.Windows.Forms.CheckBox
        Me.CBReportSalesCompare = New System.Windows.Forms.CheckBox
        Me.CBReportSalesTrainer = New System.Windows.Forms.CheckBox
        Me.CBReportSalesItem = New System.Windows.Forms.CheckBox
        Me.CBReportSalesDate = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CBClassReport = New System.Windows.Forms.CheckBox
        Me.CBReportCanceled = New System.Windows.Forms.CheckBox
        Me.CBScheduleAllStaff = New System.Windows.Forms.CheckBox
        Me.CBReportUnpurchased = New System.Windows.Forms.CheckBox
        Me.CBUnscheduledReport = New System.Windows.Forms.CheckBox
        Me.CBWeeklyAllStaff = New System.Windows.Forms.CheckBox
        Me.CBDailyAllStaff = New System.Windows.Forms.CheckBox
        Me.CBSessionSummary = New System.Windows.Forms.CheckBox
        Me.CBReportClassRoster = New System.Windows.Forms.CheckBox
        Me.CBReportSessionsByTrainer = New System.Windows.Forms.CheckBox
        Me.CmReportEndDate = New System.Windows.Forms.DateTimePicker
        Me.CmReportStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.CBReportCover = New System.Windows.Forms.CheckBox
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlInvoices = New System.Windows.Forms.Panel
        Me.PBExportInvoice = New System.Windows.Forms.Button
        Me.PBMakePayment = New System.Windows.Forms.Button
        Me.PBPrintBatchEnvelope = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CBInvoiceDoNotPrint = New System.Windows.Forms.CheckBox
        Me.CBInvoiceEnvelopes = New System.Windows.Forms.CheckBox
        Me.CBInvoiceDuplicate = New System.Windows.Forms.CheckBox
        Me.PBGenerateInvoice = New System.Windows.Forms.Button
        Me.GRClientPurchases = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PBPrintAllInvoices = New System.Windows.Forms.Button
        Me.EnInvoicesDays = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.RBOverdueDays = New System.Windows.Forms.RadioButton
        Me.RBInvoiceOverdue = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.CmEndInvoice = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CmStartInvoice = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.RBPast = New System.Windows.Forms.RadioButton
        Me.RBOverdue = New System.Windows.Forms.RadioButton
        Me.RBOutstanding = New System.Windows.Forms.RadioButton
        Me.Label92 = New System.Windows.Forms.Label
        Me.PBGenerateInvoices = New System.Windows.Forms.Button
        Me.PBInvoiceHelp = New System.Windows.Forms.Button
        Me.LInvoiceStatus = New System.Windows.Forms.Label
        Me.PBInvoiceView = New System.Windows.Forms.Button
        Me.PBInvoiceReprint = New System.Windows.Forms.Button
        Me.GRInvoices = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlRevenueSummary = New System.Windows.Forms.Panel
        Me.PBPrintPayment = New System.Windows.Forms.Button
        Me.PBViewPayment = New System.Windows.Forms.Button
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.PBPaymentSearch = New System.Windows.Forms.Button
        Me.LRevenue = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.EnPaymentEnd = New System.Windows.Forms.DateTimePicker
        Me.EnPaymentStart = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.PBDeletePayment = New System.Windows.Forms.Button
        Me.PBEditPayment = New System.Windows.Forms.Button
        Me.GRPayments = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.PBAddPayment = New System.Windows.Forms.Button
        Me.PBPaymentHelp = New System.Windows.Forms.Button
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnlRegister = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GCreditCard = New System.Windows.Forms.GroupBox
        Me.RBOther = New System.Windows.Forms.RadioButton
        Me.RBDiscover = New System.Windows.Forms.RadioButton
        Me.RBVisa = New System.Windows.Forms.RadioButton
        Me.RBMasterCard = New System.Windows.Forms.RadioButton
        Me.RBAmex = New System.Windows.Forms.RadioButton
        Me.GCheck = New System.Windows.Forms.GroupBox
        Me.EnCheckNumber = New System.Windows.Forms.TextBox
        Me.LCheckNumber = New System.Windows.Forms.Label
        Me.RBCreditCard = New System.Windows.Forms.RadioButton
        Me.RBCheck = New System.Windows.Forms.RadioButton
        Me.RBCash = New System.Windows.Forms.RadioButton
        Me.LRegClient = New System.Windows.Forms.Label
        Me.PBRegClientSearch = New System.Windows.Forms.Button
        Me.PBRegComplete = New System.Windows.Forms.Button
        Me.EnRegPaid = New Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
        Me.CBRegDup = New System.Windows.Forms.CheckBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.PBRegCredit = New System.Windows.Forms.Button
        Me.LRegOwed = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.PBRegCustom = New System.Windows.Forms.Button
        Me.PBRegRemove = New System.Windows.Forms.Button
        Me.PBRegPurchase = New System.Windows.Forms.Button
        Me.GRRegister = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.PBRegisterHelp = New System.Windows.Forms.Button
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TBAdmin = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.ABFile = New System.Windows.Forms.MenuItem
        Me.ABLogin = New System.Windows.Forms.MenuItem
        Me.ABLogoff = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.ABBackup = New System.Windows.Forms.MenuItem
        Me.ABRestore = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.ABExit = New System.Windows.Forms.MenuItem
        Me.ABRegLine = New System.Windows.Forms.MenuItem
        Me.ABRegister = New System.Windows.Forms.MenuItem
        Me.ABTasks = New System.Windows.Forms.MenuItem
        Me.ABAddStaff = New System.Windows.Forms.MenuItem
        Me.ABAddItems = New System.Windows.Forms.MenuItem
        Me.ABNewClient = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.ABTutorial1 = New System.Windows.Forms.MenuItem
        Me.ABTutorial2 = New System.Windows.Forms.MenuItem
        Me.ABTutorial3 = New System.Windows.Forms.MenuItem
        Me.ABTutorial4 = New System.Windows.Forms.MenuItem
        Me.ABTutorial5 = New System.Windows.Forms.MenuItem
        Me.ABTutorial6 = New System.Windows.Forms.MenuItem
        Me.ABTutorial7 = New System.Windows.Forms.MenuItem
        Me.ABHelp = New System.Windows.Forms.MenuItem
        Me.ABContents = New System.Windows.Forms.MenuItem
        Me.ABAdminFaq = New System.Windows.Forms.MenuItem
        Me.ABStaffFAQ = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.ABAdminGSG = New System.Windows.Forms.MenuItem
        Me.ABStaffGSG = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.ABManual = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.ABWebsite = New System.Windows.Forms.MenuItem
        Me.ABTechSupport = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.ABAbout = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.TBMain = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.INDoc = New Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument(Me.components)
        Me.DInfoReport = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.INPrintPreview = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.TTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ABTutorial9 = New System.Windows.Forms.MenuItem
        Me.ABTutorial8 = New System.Windows.Forms.MenuItem
        Me.UltraTabPageControl1.SuspendLayout()
        Me.pnlClientInfo.SuspendLayout()
        CType(Me.GRClientEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientSince, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClientDoctors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClientPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImFace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GClientStatus.SuspendLayout()
        CType(Me.CmClientDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlClientBilling.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.GRClientPurchaseInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClientInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl16.SuspendLayout()
        Me.pnlClientPayment.SuspendLayout()
        CType(Me.GRClientPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.pnlClientSchedule.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.CmClientEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmClientStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClientScheduleSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRClientSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.PnlStaff.SuspendLayout()
        Me.GWorkHours.SuspendLayout()
        CType(Me.GRWorkHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmStaffColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GStaffLevel.SuspendLayout()
        CType(Me.CmStaffDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.pnlClasses.SuspendLayout()
        CType(Me.GRItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.EnStartInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.TPSchedule.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        CType(Me.DMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlleft.SuspendLayout()
        CType(Me.DCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCalendarView.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.pnlClientBottom.SuspendLayout()
        CType(Me.TBClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBClient.SuspendLayout()
        Me.pnlClientTop.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.pnlReports.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GPostcardOptions.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.EnSendWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.pnlInvoices.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GRClientPurchases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EnInvoicesDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox14.SuspendLayout()
        CType(Me.CmEndInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmStartInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.pnlRevenueSummary.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.GRPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.pnlRegister.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GCreditCard.SuspendLayout()
        Me.GCheck.SuspendLayout()
        CType(Me.EnRegPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GRRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.TBAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBAdmin.SuspendLayout()
        CType(Me.TBMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.pnlClientInfo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(77, 4)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(697, 466)
        '
        'pnlClientInfo
        '
        Me.pnlClientInfo.BackColor = System.Drawing.SystemColors.Control
        Me.pnlClientInfo.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.pnlClientInfo.Controls.Add(Me.GRClientEmail)
        Me.pnlClientInfo.Controls.Add(Me.EnClientCountry)
        Me.pnlClientInfo.Controls.Add(Me.Label72)
        Me.pnlClientInfo.Controls.Add(Me.PBEditEmail)
        Me.pnlClientInfo.Controls.Add(Me.PBAddEmail)
        Me.pnlClientInfo.Controls.Add(Me.PBEditDoctor)
        Me.pnlClientInfo.Controls.Add(Me.PBEditPhone)
        Me.pnlClientInfo.Controls.Add(Me.Label24)
        Me.pnlClientInfo.Controls.Add(Me.Label120)
        Me.pnlClientInfo.Controls.Add(Me.CmClientSince)
        Me.pnlClientInfo.Controls.Add(Me.GRClientDoctors)
        Me.pnlClientInfo.Controls.Add(Me.GRClientPhone)
        Me.pnlClientInfo.Controls.Add(Me.CmClientAfter)
        Me.pnlClientInfo.Controls.Add(Me.CmClientBefore)
        Me.pnlClientInfo.Controls.Add(Me.CBClientNoMail)
        Me.pnlClientInfo.Controls.Add(Me.Label62)
        Me.pnlClientInfo.Controls.Add(Me.Label42)
        Me.pnlClientInfo.Controls.Add(Me.CmClientTrainer)
        Me.pnlClientInfo.Controls.Add(Me.Label66)
        Me.pnlClientInfo.Controls.Add(Me.Label31)
        Me.pnlClientInfo.Controls.Add(Me.Label29)
        Me.pnlClientInfo.Controls.Add(Me.Label28)
        Me.pnlClientInfo.Controls.Add(Me.Label27)
        Me.pnlClientInfo.Controls.Add(Me.Label26)
        Me.pnlClientInfo.Controls.Add(Me.Label25)
        Me.pnlClientInfo.Controls.Add(Me.LCustomerSince)
        Me.pnlClientInfo.Controls.Add(Me.EnClientNotes)
        Me.pnlClientInfo.Controls.Add(Me.PBClientAddNote)
        Me.pnlClientInfo.Controls.Add(Me.PBClientPrint)
        Me.pnlClientInfo.Controls.Add(Me.PBClientView)
        Me.pnlClientInfo.Controls.Add(Me.PBClientHelp)
        Me.pnlClientInfo.Controls.Add(Me.PBRemoveAfter)
        Me.pnlClientInfo.Controls.Add(Me.PBLoadAfter)
        Me.pnlClientInfo.Controls.Add(Me.PBRemoveBefore)
        Me.pnlClientInfo.Controls.Add(Me.PBLoadBefore)
        Me.pnlClientInfo.Controls.Add(Me.PBRemoveFace)
        Me.pnlClientInfo.Controls.Add(Me.PBLoadFace)
        Me.pnlClientInfo.Controls.Add(Me.Label23)
        Me.pnlClientInfo.Controls.Add(Me.Label22)
        Me.pnlClientInfo.Controls.Add(Me.Label21)
        Me.pnlClientInfo.Controls.Add(Me.ImAfter)
        Me.pnlClientInfo.Controls.Add(Me.ImBefore)
        Me.pnlClientInfo.Controls.Add(Me.ImFace)
        Me.pnlClientInfo.Controls.Add(Me.PBRemoveDoctor)
        Me.pnlClientInfo.Controls.Add(Me.PBAddDoctor)
        Me.pnlClientInfo.Controls.Add(Me.Label20)
        Me.pnlClientInfo.Controls.Add(Me.PBRemoveEmail)
        Me.pnlClientInfo.Controls.Add(Me.Label19)
        Me.pnlClientInfo.Controls.Add(Me.PBRemovePhone)
        Me.pnlClientInfo.Controls.Add(Me.PBAddPhone)
        Me.pnlClientInfo.Controls.Add(Me.Label18)
        Me.pnlClientInfo.Controls.Add(Me.GClientStatus)
        Me.pnlClientInfo.Controls.Add(Me.EnClientZip)
        Me.pnlClientInfo.Controls.Add(Me.Label17)
        Me.pnlClientInfo.Controls.Add(Me.EnClientState)
        Me.pnlClientInfo.Controls.Add(Me.Label16)
        Me.pnlClientInfo.Controls.Add(Me.EnClientCity)
        Me.pnlClientInfo.Controls.Add(Me.CmClientHeight)
        Me.pnlClientInfo.Controls.Add(Me.CmClientGender)
        Me.pnlClientInfo.Controls.Add(Me.Label15)
        Me.pnlClientInfo.Controls.Add(Me.CmClientDOB)
        Me.pnlClientInfo.Controls.Add(Me.EnClientHeight)
        Me.pnlClientInfo.Controls.Add(Me.EnClientPhone)
        Me.pnlClientInfo.Controls.Add(Me.EnClientContact)
        Me.pnlClientInfo.Controls.Add(Me.EnClientReferred)
        Me.pnlClientInfo.Controls.Add(Me.EnClientOccupation)
        Me.pnlClientInfo.Controls.Add(Me.EnClientAddress2)
        Me.pnlClientInfo.Controls.Add(Me.EnClientAddress1)
        Me.pnlClientInfo.Controls.Add(Me.EnClientId)
        Me.pnlClientInfo.Controls.Add(Me.EnClientName)
        Me.pnlClientInfo.Controls.Add(Me.Label14)
        Me.pnlClientInfo.Controls.Add(Me.Label13)
        Me.pnlClientInfo.Controls.Add(Me.Label12)
        Me.pnlClientInfo.Controls.Add(Me.Label11)
        Me.pnlClientInfo.Controls.Add(Me.Label10)
        Me.pnlClientInfo.Controls.Add(Me.Label9)
        Me.pnlClientInfo.Controls.Add(Me.Label8)
        Me.pnlClientInfo.Controls.Add(Me.Label7)
        Me.pnlClientInfo.Controls.Add(Me.Label6)
        Me.pnlClientInfo.Controls.Add(Me.Label5)
        Me.pnlClientInfo.Controls.Add(Me.Label4)
        Me.pnlClientInfo.Controls.Add(Me.Label3)
        Me.pnlClientInfo.Controls.Add(Me.Label30)
        Me.pnlClientInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlClientInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnlClientInfo.Name = "pnlClientInfo"
        Me.pnlClientInfo.Size = New System.Drawing.Size(697, 466)
        Me.pnlClientInfo.TabIndex = 0
        '
        'GRClientEmail
        '
        Me.GRClientEmail.AllowUpdate = False
        Me.GRClientEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientEmail.CaptionHeight = 17
        Me.GRClientEmail.CaptionStyle = Style9
        Me.GRClientEmail.CollapseColor = System.Drawing.Color.Black
        Me.GRClientEmail.EditorStyle = Style10
        Me.GRClientEmail.EvenRowStyle = Style11
        Me.GRClientEmail.ExpandColor = System.Drawing.Color.Black
        Me.GRClientEmail.FilterBarStyle = Style12
        Me.GRClientEmail.FooterStyle = Style13
        Me.GRClientEmail.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClientEmail.GroupStyle = Style14
        Me.GRClientEmail.HeadingStyle = Style15
        Me.GRClientEmail.HighLightRowStyle = Style16
        Me.GRClientEmail.Images.Add(CType(resources.GetObject("GRClientEmail.Images"), System.Drawing.Image))
        Me.GRClientEmail.InactiveStyle = Style1
        Me.GRClientEmail.Location = New System.Drawing.Point(92, 288)
        Me.GRClientEmail.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClientEmail.Name = "GRClientEmail"
        Me.GRClientEmail.OddRowStyle = Style2
        Me.GRClientEmail.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClientEmail.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClientEmail.PreviewInfo.ZoomFactor = 75
        Me.GRClientEmail.PrintInfo.PageSettings = CType(resources.GetObject("GRClientEmail.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClientEmail.RecordSelectorStyle = Style3
        Me.GRClientEmail.RecordSelectorWidth = 17
        Me.GRClientEmail.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClientEmail.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClientEmail.RowHeight = 15
        Me.GRClientEmail.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClientEmail.SelectedStyle = Style4
        Me.GRClientEmail.Size = New System.Drawing.Size(180, 44)
        Me.GRClientEmail.Style = Style5
        Me.GRClientEmail.TabIndex = 100
        Me.GRClientEmail.Text = "C1TrueDBGrid3"
        Me.GRClientEmail.PropBag = resources.GetString("GRClientEmail.PropBag")
        '
        'EnClientCountry
        '
        Me.EnClientCountry.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientCountry.Location = New System.Drawing.Point(92, 211)
        Me.EnClientCountry.Name = "EnClientCountry"
        Me.EnClientCountry.Size = New System.Drawing.Size(156, 20)
        Me.EnClientCountry.TabIndex = 13
        '
        'Label72
        '
        Me.Label72.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Location = New System.Drawing.Point(6, 211)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(108, 18)
        Me.Label72.TabIndex = 84
        Me.Label72.Text = "Country:"
        '
        'PBEditEmail
        '
        Me.PBEditEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditEmail.Image = My.Resources.ManageRes._55X20_modify
        Me.PBEditEmail.Location = New System.Drawing.Point(276, 310)
        Me.PBEditEmail.Name = "PBEditEmail"
        Me.PBEditEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBEditEmail.TabIndex = 19
        Me.PBEditEmail.UseVisualStyleBackColor = False
        '
        'PBAddEmail
        '
        Me.PBAddEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddEmail.Image = My.Resources.ManageRes._55X20_add
        Me.PBAddEmail.Location = New System.Drawing.Point(276, 290)
        Me.PBAddEmail.Name = "PBAddEmail"
        Me.PBAddEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBAddEmail.TabIndex = 18
        Me.PBAddEmail.UseVisualStyleBackColor = False
        '
        'PBEditDoctor
        '
        Me.PBEditDoctor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditDoctor.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditDoctor.Image = My.Resources.ManageRes._55X20_modify
        Me.PBEditDoctor.Location = New System.Drawing.Point(567, 352)
        Me.PBEditDoctor.Name = "PBEditDoctor"
        Me.PBEditDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBEditDoctor.TabIndex = 35
        Me.PBEditDoctor.UseVisualStyleBackColor = False
        '
        'PBEditPhone
        '
        Me.PBEditPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBEditPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditPhone.Image = My.Resources.ManageRes._55X20_modify
        Me.PBEditPhone.Location = New System.Drawing.Point(276, 250)
        Me.PBEditPhone.Name = "PBEditPhone"
        Me.PBEditPhone.Size = New System.Drawing.Size(55, 20)
        Me.PBEditPhone.TabIndex = 15
        Me.PBEditPhone.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(305, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 10)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "*"
        '
        'Label120
        '
        Me.Label120.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Red
        Me.Label120.Location = New System.Drawing.Point(83, 4)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(12, 16)
        Me.Label120.TabIndex = 83
        Me.Label120.Text = "*"
        '
        'CmClientSince
        '
        Me.CmClientSince.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CmClientSince.DateButtons.Add(DateButton1)
        Me.CmClientSince.Location = New System.Drawing.Point(290, 439)
        Me.CmClientSince.Name = "CmClientSince"
        Me.CmClientSince.NonAutoSizeHeight = 20
        Me.CmClientSince.Size = New System.Drawing.Size(92, 21)
        Me.CmClientSince.TabIndex = 39
        Me.CmClientSince.Value = resources.GetObject("CmClientSince.Value")
        '
        'GRClientDoctors
        '
        Me.GRClientDoctors.AllowUpdate = False
        Me.GRClientDoctors.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GRClientDoctors.CaptionHeight = 17
        Me.GRClientDoctors.CaptionStyle = Style6
        Me.GRClientDoctors.CollapseColor = System.Drawing.Color.Black
        Me.GRClientDoctors.EditorStyle = Style7
        Me.GRClientDoctors.EvenRowStyle = Style8
        Me.GRClientDoctors.ExpandColor = System.Drawing.Color.Black
        Me.GRClientDoctors.FilterBarStyle = Style17
        Me.GRClientDoctors.FooterStyle = Style18
        Me.GRClientDoctors.GroupByCaption = "Drag a column header here to group by that column"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
    End Sub
#End Region

End Class
