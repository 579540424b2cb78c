Option Explicit On 

Imports System.Drawing.Color
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports manage.Common
Imports manage.Common.RegEx

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Nothing until a CClient is assigned; members read through it before then throw.
    ''' </summary>
    Private ClientReg As CClient

    ''' <summary>
    ''' Point is a structure, so P is never Nothing. Until it is assigned it holds (0, 0), which
    ''' cannot be told apart from a real point at the origin.
    ''' </summary>
    Private P As Point


    'declare the schedule dataset objects to hold schedule data

    'Declare up the dataadapters we need for each of the tables in the datasets

    Private DA As OleDb.OleDbDataAdapter



#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Declares the objects behind the main form's controls, menus, grids, tab pages and schedule
    ''' components, alongside three plain fields: a CClient reference, a Point and an OleDb data
    ''' adapter. The class is Partial and holds no methods in this part, so creating, placing,
    ''' wiring and reading these objects all happen in other parts of the same class. Every control
    ''' field is Friend WithEvents, so any code in the same assembly can reach it directly. A
    ''' handler bound with a Handles clause follows whatever object the field currently holds:
    ''' assigning a new object moves the handler to it, and assigning Nothing detaches it. The
    ''' components container stays Private, so only this class can add to it or dispose it.
    ''' </summary>
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PBStaffHelp5 As System.Windows.Forms.Button
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' PictureBox.Image holds whatever Image is assigned. Assigning a new one does not dispose the
    ''' old one, and an image read with Image.FromFile keeps its file open until that Image is
    ''' disposed.
    ''' </summary>
    Friend WithEvents ImLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox26 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' With ThreeState off, Checked is True or False. With ThreeState on, Checked is True for both
    ''' Checked and Indeterminate, so only CheckState tells those two apart.
    ''' </summary>
    Friend WithEvents CBSchedulePrompt As System.Windows.Forms.CheckBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents PBViewList As System.Windows.Forms.Button
    ''' <summary>
    ''' DateTimePicker.Value is a full DateTime, never Nothing, and it carries a time of day. A
    ''' picker set to 5 March at 14:30 compares later than 5 March at midnight, so comparisons meant
    ''' to use only the date need .Date. Setting Value outside MinDate to MaxDate throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents CmReportEndDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' This picker and CmReportEndDate each keep their own Value. Nothing in these declarations
    ''' links them, so the start can hold a later date than the end.
    ''' </summary>
    Friend WithEvents CmReportStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike radio buttons, check boxes in one group box do not clear each other, so any number of
    ''' the report boxes declared from here on can be checked at the same time.
    ''' </summary>
    Friend WithEvents CBReportPriceList As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportSalesItem As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportSalesDate As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CBClassReport As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportCanceled As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportUnpurchased As System.Windows.Forms.CheckBox
    Friend WithEvents CBUnscheduledReport As System.Windows.Forms.CheckBox
    Friend WithEvents CBScheduleAllStaff As System.Windows.Forms.CheckBox
    Friend WithEvents PBAddFee As System.Windows.Forms.Button
    ''' <summary>
    ''' A MenuItem is a Component, not a Control, so it has no Parent or position of its own. It
    ''' lives in the MenuItems collection of its parent menu and is bound through WithEvents just
    ''' like the controls.
    ''' </summary>
    Friend WithEvents ABContents As System.Windows.Forms.MenuItem
    Friend WithEvents ABAdminFaq As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents ABAdminGSG As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents ABWebsite As System.Windows.Forms.MenuItem
    Friend WithEvents ABTechSupport As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' This is a grid control even though it is declared among menu items. The order of fields in
    ''' this list has no effect on layout, tab order or which container a control sits in.
    ''' </summary>
    Friend WithEvents GRClientEmail As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents ABStaffGSG As System.Windows.Forms.MenuItem
    Friend WithEvents ABManual As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents ABStaffFAQ As System.Windows.Forms.MenuItem
    Friend WithEvents CBDailyAllStaff As System.Windows.Forms.CheckBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    ''' <summary>
    ''' With ShowCheckBox off, a DateTimePicker always holds a date, so Value alone cannot show that
    ''' no start date was chosen. With ShowCheckBox on, Checked tells whether a date was picked,
    ''' while Value still holds one.
    ''' </summary>
    Friend WithEvents EnStaffStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBWeeklyAllStaff As System.Windows.Forms.CheckBox
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ABTutorial1 through ABTutorial9 are nine separate fields, not an array, so code cannot loop
    ''' over them by index without naming each one. ABTutorial9 and ABTutorial8 are declared further
    ''' down, in that order.
    ''' </summary>
    Friend WithEvents ABTutorial1 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial2 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial3 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial4 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial5 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial6 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial7 As System.Windows.Forms.MenuItem
    Friend WithEvents PBVoidInvoice As System.Windows.Forms.Button
    Friend WithEvents CBReportSalesCompare As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportSalesTrainer As System.Windows.Forms.CheckBox
    Friend WithEvents CBSessionSummary As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportClassRoster As System.Windows.Forms.CheckBox
    Friend WithEvents CBReportSessionsByTrainer As System.Windows.Forms.CheckBox
    Friend WithEvents ABPrintRoster As System.Windows.Forms.MenuItem
    Friend WithEvents CBUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents CBInvoiceDoNotPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' UltraCalendarInfo is a Component, not a Control, so it draws nothing itself and has no place
    ''' on the form's surface.
    ''' </summary>
    Friend WithEvents DInfo As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents CBReportClientPurchases As System.Windows.Forms.CheckBox
    Friend WithEvents LMembership As System.Windows.Forms.Label
    Friend WithEvents CBMembershipReport As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
    Friend WithEvents CBClientApptReport As System.Windows.Forms.CheckBox
    Friend WithEvents CBClientScheduleReport As System.Windows.Forms.CheckBox
    Friend WithEvents CBAutoSync As System.Windows.Forms.CheckBox
    Friend WithEvents ABTutorial9 As System.Windows.Forms.MenuItem
    Friend WithEvents ABTutorial8 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Private, unlike the controls, so only this class can reach the container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PBPrintBatchEnvelope As System.Windows.Forms.Button
    Friend WithEvents LCheckNumber As System.Windows.Forms.Label
    ''' <summary>
    ''' GCheck and GCreditCard are containers. Hiding or disabling a GroupBox hides or disables
    ''' every control inside it, and the child's Visible property then reads False even if it was
    ''' set to True.
    ''' </summary>
    Friend WithEvents GCheck As System.Windows.Forms.GroupBox
    Friend WithEvents GCreditCard As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButtons clear each other only when they share a parent container. Buttons placed in
    ''' different group boxes or panels can be checked at the same time.
    ''' </summary>
    Friend WithEvents RBOther As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' When the check moves from one radio button to another in the same container, CheckedChanged
    ''' is raised on both buttons: once for the button being cleared and once for the button being
    ''' set. A handler therefore has to read Checked to tell which case it is in.
    ''' </summary>
    Friend WithEvents RBDiscover As System.Windows.Forms.RadioButton
    Friend WithEvents RBVisa As System.Windows.Forms.RadioButton
    Friend WithEvents RBMasterCard As System.Windows.Forms.RadioButton
    Friend WithEvents RBAmex As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The number in an UltraTabPageControl name is only part of its name. Nothing here ties page
    ''' 14 to the fourteenth tab or to any particular tab control.
    ''' </summary>
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LAddNetwork As System.Windows.Forms.Label
    Friend WithEvents PBAddNetwork As System.Windows.Forms.Button
    Friend WithEvents PBStaffHelp7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents LLicense As System.Windows.Forms.Label
    Friend WithEvents PBLicenses As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents PBStaffHelp6 As System.Windows.Forms.Button
    Friend WithEvents RBEmails As System.Windows.Forms.RadioButton
    Friend WithEvents RBPostcards As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents RBPostcard46 As System.Windows.Forms.RadioButton
    Friend WithEvents RBPostcard35 As System.Windows.Forms.RadioButton
    Friend WithEvents PBDeletePostcard As System.Windows.Forms.Button
    Friend WithEvents PBEditPostcard As System.Windows.Forms.Button
    Friend WithEvents PBAddPostcard As System.Windows.Forms.Button
    ''' <summary>
    ''' ListBox.SelectedIndex is -1 and SelectedItem is Nothing whenever no row is selected, which
    ''' is always the case for an empty list. With two rows and the second one selected,
    ''' SelectedIndex is 1.
    ''' </summary>
    Friend WithEvents LBPostcards As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents CBAdminPrintText As System.Windows.Forms.CheckBox
    Friend WithEvents CBAdminPrintAddress As System.Windows.Forms.CheckBox
    Friend WithEvents PBDeleteEmails As System.Windows.Forms.Button
    Friend WithEvents PBEditEmails As System.Windows.Forms.Button
    Friend WithEvents PBAddEmails As System.Windows.Forms.Button
    Friend WithEvents LBEmails As System.Windows.Forms.ListBox
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Names here mix styles: pnlClientPayment starts in lower case, while Panel12 and Panel13 keep
    ''' numbered names. VB names are not case sensitive, so pnlClientPayment and PnlClientPayment
    ''' would name this same field.
    ''' </summary>
    Friend WithEvents pnlClientPayment As System.Windows.Forms.Panel
    Friend WithEvents PBAddClientPayment As System.Windows.Forms.Button
    ''' <summary>
    ''' A Label's Text is only a String. A number written into it must be converted back, for
    ''' example with Decimal.Parse, before any arithmetic can use it.
    ''' </summary>
    Friend WithEvents LClientPOverdue As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents PBClientHelp3 As System.Windows.Forms.Button
    Friend WithEvents LClientPAmount As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents LClientPOwed As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents GRClientPayments As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBDeleteClientPayment As System.Windows.Forms.Button
    Friend WithEvents PBEditClientPayment As System.Windows.Forms.Button
    Friend WithEvents PBMakePayment As System.Windows.Forms.Button
    Friend WithEvents PBDeleteWorkHours As System.Windows.Forms.Button
    Friend WithEvents PBEditWorkHours As System.Windows.Forms.Button
    Friend WithEvents PBAddWorkHours As System.Windows.Forms.Button
    Friend WithEvents GRWorkHours As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' TextBox.MaxLength defaults to 32767 characters. The box accepts any characters typed into
    ''' it, since a TextBox applies no format of its own.
    ''' </summary>
    Friend WithEvents EnFacilityEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum, which default to 0 and
    ''' 100. With those defaults, typing 150 leaves a value of 100.
    ''' </summary>
    Friend WithEvents EnInvoicesDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents RBOverdueDays As System.Windows.Forms.RadioButton
    Friend WithEvents RBInvoiceOverdue As System.Windows.Forms.RadioButton
    Friend WithEvents PBPrintAllInvoices As System.Windows.Forms.Button
    Friend WithEvents INDoc As Infragistics.Win.UltraWinSchedule.UltraSchedulePrintDocument
    Friend WithEvents INPrintPreview As Infragistics.Win.Printing.UltraPrintPreviewDialog
    ''' <summary>
    ''' A second UltraCalendarInfo, separate from DInfo; appointments and owners added to one are
    ''' not in the other.
    ''' </summary>
    Friend WithEvents DInfoReport As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents CBEnvelopes As System.Windows.Forms.CheckBox
    Friend WithEvents CBInvoiceEnvelopes As System.Windows.Forms.CheckBox
    Friend WithEvents CBInvoiceDuplicate As System.Windows.Forms.CheckBox
    Friend WithEvents CBEnvelopeReturn As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MainMenu is the older menu class. A form shows it only while it is assigned to the form's
    ''' Menu property, and its entries appear in the order of its MenuItems collection, not the
    ''' order of these fields.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 when nothing is chosen. In the default DropDown style the user
    ''' can also type text that matches no item, so Text can differ from SelectedItem.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' TBMain, TBClient and TBAdmin are three separate tab controls. Each has its own shared
    ''' controls page field declared just after it.
    ''' </summary>
    Friend WithEvents TBMain As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TPSchedule As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlleft As System.Windows.Forms.Panel
    Friend WithEvents GCalendarView As System.Windows.Forms.GroupBox
    Friend WithEvents RBMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents RBWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents RBDaily As System.Windows.Forms.RadioButton
    Friend WithEvents DCalendar As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents DDay As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents DLook As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents DWeek As Infragistics.Win.UltraWinSchedule.UltraWeekView
    Friend WithEvents DMonth As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    ''' <summary>
    ''' A ContextMenu appears only for controls whose ContextMenu property points to it, or when its
    ''' Show method is called with a control and a position.
    ''' </summary>
    Friend WithEvents MCalendar As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ABNewAppointment As System.Windows.Forms.MenuItem
    Friend WithEvents ABAttended As System.Windows.Forms.MenuItem
    Friend WithEvents ABDelete As System.Windows.Forms.MenuItem
    Friend WithEvents ABEdit As System.Windows.Forms.MenuItem
    Friend WithEvents lblCaption As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pnlClientTop As System.Windows.Forms.Panel
    Friend WithEvents LClientName As System.Windows.Forms.Label
    Friend WithEvents PBClientSearch As System.Windows.Forms.Button
    Friend WithEvents PBAddClient As System.Windows.Forms.Button
    Friend WithEvents pnlClientBottom As System.Windows.Forms.Panel
    Friend WithEvents TBClient As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlClientInfo As System.Windows.Forms.Panel
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The numbered Label fields skip numbers, for example Label3, Label6, Label7 and Label9, and
    ''' are scattered through the list. Each is a separate field, and the gaps carry no meaning for
    ''' code.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GClientStatus As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents GrSessions As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents C1TrueDBGrid1 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents C1TrueDBGrid2 As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents pnlClientSchedule As System.Windows.Forms.Panel
    Friend WithEvents PBClientHelp4 As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents PBClientSchPrint As System.Windows.Forms.Button
    Friend WithEvents PBClientSchView As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlInvoices As System.Windows.Forms.Panel
    Friend WithEvents PBClientSchAdd As System.Windows.Forms.Button
    Friend WithEvents PBClientSchEdit As System.Windows.Forms.Button
    Friend WithEvents PBClientSchDelete As System.Windows.Forms.Button
    Friend WithEvents GRInvoices As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBInvoiceView As System.Windows.Forms.Button
    Friend WithEvents PBInvoiceReprint As System.Windows.Forms.Button
    Friend WithEvents LInvoiceStatus As System.Windows.Forms.Label
    Friend WithEvents PBInvoiceHelp As System.Windows.Forms.Button
    Friend WithEvents TBAdmin As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents pnlClasses As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    ''' <summary>
    ''' PBGenerateInvoices and PBGenerateInvoice differ only by a final s. They are separate buttons
    ''' with separate Click events, so a handler bound to one does not run for the other.
    ''' </summary>
    Friend WithEvents PBGenerateInvoices As System.Windows.Forms.Button
    Friend WithEvents GRClientScheduleSummary As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PBStaffHelp2 As System.Windows.Forms.Button
    Friend WithEvents PBStaffHelp4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Panel and GroupBox both contain controls. A GroupBox draws a titled frame, while a Panel can
    ''' also scroll its contents when AutoScroll is on.
    ''' </summary>
    Friend WithEvents pnlReports As System.Windows.Forms.Panel
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CBActiveClientList As System.Windows.Forms.CheckBox
    Friend WithEvents CBInactiveClientList As System.Windows.Forms.CheckBox
    Friend WithEvents CBMailingList As System.Windows.Forms.CheckBox
    Friend WithEvents PBPrintReport As System.Windows.Forms.Button
    Friend WithEvents PBReportsHelp As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PBStaffHelp3 As System.Windows.Forms.Button
    Friend WithEvents EnClientCity As System.Windows.Forms.TextBox
    Friend WithEvents EnClientState As System.Windows.Forms.TextBox
    Friend WithEvents EnClientZip As System.Windows.Forms.TextBox
    Friend WithEvents EnClientOccupation As System.Windows.Forms.TextBox
    Friend WithEvents EnClientContact As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A plain TextBox applies no mask, so digits typed with dashes or without them both reach Text
    ''' exactly as typed.
    ''' </summary>
    Friend WithEvents EnClientPhone As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This name differs from EnClientReferred by one letter. They are two separate text boxes, so
    ''' reading one does not read the other.
    ''' </summary>
    Friend WithEvents EnClientRefered As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CmClientSince As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents GRClientDoctors As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents GRClientPhone As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents CmClientAfter As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CmClientBefore As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CBClientNoMail As System.Windows.Forms.CheckBox
    Friend WithEvents LCustomerSince As System.Windows.Forms.Label
    Friend WithEvents PBClientAddNote As System.Windows.Forms.Button
    Friend WithEvents PBClientPrint As System.Windows.Forms.Button
    Friend WithEvents PBClientView As System.Windows.Forms.Button
    Friend WithEvents PBClientHelp As System.Windows.Forms.Button
    Friend WithEvents PBRemoveAfter As System.Windows.Forms.Button
    Friend WithEvents PBLoadAfter As System.Windows.Forms.Button
    Friend WithEvents PBRemoveBefore As System.Windows.Forms.Button
    Friend WithEvents PBLoadBefore As System.Windows.Forms.Button
    Friend WithEvents PBRemoveFace As System.Windows.Forms.Button
    Friend WithEvents PBLoadFace As System.Windows.Forms.Button
    ''' <summary>
    ''' SizeMode decides how a picture fits its box. Normal shows a 400 by 300 image in a 200 by 150
    ''' box as its top-left quarter, while Zoom scales it down to 200 by 150 and keeps its 4:3
    ''' shape.
    ''' </summary>
    Friend WithEvents ImBefore As System.Windows.Forms.PictureBox
    Friend WithEvents ImFace As System.Windows.Forms.PictureBox
    Friend WithEvents PBRemoveDoctor As System.Windows.Forms.Button
    Friend WithEvents PBAddDoctor As System.Windows.Forms.Button
    Friend WithEvents PBRemoveEmail As System.Windows.Forms.Button
    Friend WithEvents PBRemovePhone As System.Windows.Forms.Button
    Friend WithEvents PBAddPhone As System.Windows.Forms.Button
    ''' <summary>
    ''' Setting Checked to True in code on one of these also clears the other if they share a
    ''' container, and it raises CheckedChanged on both, just as a click would.
    ''' </summary>
    Friend WithEvents RBClientInactive As System.Windows.Forms.RadioButton
    Friend WithEvents RBClientActive As System.Windows.Forms.RadioButton
    Friend WithEvents CmClientTrainer As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Items holds Objects. The text shown for each item is its ToString result, or its
    ''' DisplayMember value when a DataSource is set, so the visible text and the stored item can
    ''' differ.
    ''' </summary>
    Friend WithEvents LBOwners As System.Windows.Forms.ListBox
    Friend WithEvents ImAfter As System.Windows.Forms.PictureBox
    Friend WithEvents CmClientHeight As System.Windows.Forms.ComboBox
    Friend WithEvents CmClientGender As System.Windows.Forms.ComboBox
    Friend WithEvents CmClientDOB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents EnClientHeight As System.Windows.Forms.TextBox
    Friend WithEvents EnClientReferred As System.Windows.Forms.TextBox
    Friend WithEvents EnClientId As System.Windows.Forms.TextBox
    Friend WithEvents GRClientSchedule As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBViewReport As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents PBStaffPassword As System.Windows.Forms.Button
    Friend WithEvents EnStaffPhone As System.Windows.Forms.TextBox
    Friend WithEvents EnUserName As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffEmail As System.Windows.Forms.TextBox
    Friend WithEvents GWorkHours As System.Windows.Forms.GroupBox
    Friend WithEvents CmStaffColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents GStaffLevel As System.Windows.Forms.GroupBox
    Friend WithEvents RBStaffAdministrator As System.Windows.Forms.RadioButton
    Friend WithEvents RBStaffUser As System.Windows.Forms.RadioButton
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents EnStaffSSN As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TextBox keeps line breaks the user types only when Multiline is on. With Multiline off,
    ''' pressing Enter does not start a new line.
    ''' </summary>
    Friend WithEvents EnStaffNotes As System.Windows.Forms.TextBox
    Friend WithEvents PBAddStaffNote As System.Windows.Forms.Button
    Friend WithEvents PBStaffPrintSchedule As System.Windows.Forms.Button
    Friend WithEvents PBStaffHelp As System.Windows.Forms.Button
    Friend WithEvents EnStaffZip As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffState As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffCity As System.Windows.Forms.TextBox
    Friend WithEvents CmStaffGender As System.Windows.Forms.ComboBox
    Friend WithEvents CmStaffDOB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents EnStaffEmergencyPhone As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffEmergencyContact As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents EnStaffAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents PBDeleteItem As System.Windows.Forms.Button
    Friend WithEvents PBEditItem As System.Windows.Forms.Button
    Friend WithEvents PBAddItem As System.Windows.Forms.Button
    Friend WithEvents GRItems As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' This field is named Label, the same name as the System.Windows.Forms.Label type. Code in
    ''' this class that says Label needs a careful read to tell whether it means this field or the
    ''' type.
    ''' </summary>
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents ABBackup As System.Windows.Forms.MenuItem
    Friend WithEvents ABRestore As System.Windows.Forms.MenuItem
    Friend WithEvents ABExit As System.Windows.Forms.MenuItem
    Friend WithEvents ABTasks As System.Windows.Forms.MenuItem
    Friend WithEvents ABAddStaff As System.Windows.Forms.MenuItem
    Friend WithEvents ABAddItems As System.Windows.Forms.MenuItem
    Friend WithEvents ABNewClient As System.Windows.Forms.MenuItem
    Friend WithEvents ABHelp As System.Windows.Forms.MenuItem
    Friend WithEvents ABAbout As System.Windows.Forms.MenuItem
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ABFile As System.Windows.Forms.MenuItem
    Friend WithEvents ABLogin As System.Windows.Forms.MenuItem
    Friend WithEvents ABLogoff As System.Windows.Forms.MenuItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents EnEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents EnPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents EnEmailUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents CBPassword As System.Windows.Forms.CheckBox
    Friend WithEvents EnServer As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents PBStaffHelp8 As System.Windows.Forms.Button
    Friend WithEvents pnlRegister As System.Windows.Forms.Panel
    Friend WithEvents RBCreditCard As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Text keeps exactly what was typed, so a value entered as 00123 stays 00123. Converting it to
    ''' a number would turn it into 123 and drop the leading zeros.
    ''' </summary>
    Friend WithEvents EnCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents RBCheck As System.Windows.Forms.RadioButton
    Friend WithEvents RBCash As System.Windows.Forms.RadioButton
    Friend WithEvents LRegClient As System.Windows.Forms.Label
    Friend WithEvents PBRegClientSearch As System.Windows.Forms.Button
    Friend WithEvents PBRegComplete As System.Windows.Forms.Button
    Friend WithEvents EnRegPaid As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents CBRegDup As System.Windows.Forms.CheckBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents PBRegCredit As System.Windows.Forms.Button
    Friend WithEvents LRegOwed As System.Windows.Forms.Label
    Friend WithEvents PBRegCustom As System.Windows.Forms.Button
    Friend WithEvents PBRegRemove As System.Windows.Forms.Button
    Friend WithEvents PBRegPurchase As System.Windows.Forms.Button
    Friend WithEvents GRRegister As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBRegisterHelp As System.Windows.Forms.Button
    ''' <summary>
    ''' The three Send radio buttons have matching ComboBox fields CmSendWeek, CmSendSome and
    ''' CmSendAll declared below. Only their names match; nothing in these declarations links a
    ''' button to its box.
    ''' </summary>
    Friend WithEvents RBSendWeek As System.Windows.Forms.RadioButton
    Friend WithEvents RBSendSome As System.Windows.Forms.RadioButton
    Friend WithEvents RBSendAll As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' This is also a NumericUpDown, so its Value is a Decimal held within Minimum and Maximum.
    ''' </summary>
    Friend WithEvents EnSendWeek As System.Windows.Forms.NumericUpDown
    Friend WithEvents CBPrintText As System.Windows.Forms.CheckBox
    Friend WithEvents CBPrintAddress As System.Windows.Forms.CheckBox
    Friend WithEvents PBSendPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' Clearing Items resets SelectedIndex to -1. If an item was selected, it also raises
    ''' SelectedIndexChanged, so reloading the list fires that event.
    ''' </summary>
    Friend WithEvents CmSendSome As System.Windows.Forms.ComboBox
    Friend WithEvents CmSendAll As System.Windows.Forms.ComboBox
    Friend WithEvents CmSendWeek As System.Windows.Forms.ComboBox
    Friend WithEvents RBClientEmails As System.Windows.Forms.RadioButton
    Friend WithEvents RBClientPostcards As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PBGenerateInvoice As System.Windows.Forms.Button
    Friend WithEvents GRClientPurchases As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents PBClientAddClass As System.Windows.Forms.Button
    ''' <summary>
    ''' PBEditDoctor and PBEditPhone sit apart from the matching Add and Remove buttons in this
    ''' list. As with every field here, that order has no bearing on where they appear.
    ''' </summary>
    Friend WithEvents PBEditDoctor As System.Windows.Forms.Button
    Friend WithEvents PBEditPhone As System.Windows.Forms.Button
    ''' <summary>
    ''' Like every field in this list, this page is Nothing until an object is assigned to it. Any
    ''' member access before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

#End Region
End Class
