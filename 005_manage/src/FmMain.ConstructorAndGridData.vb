' Holds the main form's constructor, its disposal, and form-level fields (a dataset, grid tables,
' flags, counters and ids), all created empty or set to defaults when the form is built.
Imports C1.Win.C1TrueDBGrid
Imports MailBee
Imports MailBee.Mime
Imports MailBee.ImapMail
Imports manage.Utilities

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form
    Dim counter As Long = 0
    Dim SyncDone As Boolean = False
    Dim Changed As Boolean = False

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The base form is built first, then InitializeComponent creates the designer's controls, so
    ''' any setup that touches controls must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True; the Nothing check covers a
        ' form with no designer components.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Grids data"
    ''' <summary>
    ''' Every table is created with New, so code that reads one finds an empty table with zero rows
    ''' rather than Nothing.
    ''' </summary>
    Dim DsSchedule As New DataSet
    Dim GRClientScheduleGridData As New DataTable
    Dim GRClientScheduleSummaryGridData As New DataTable
    Dim GRClientBillingGridData As New DataTable
    Dim GRClientInvoicesGridData As New DataTable
    Dim GRClientPaymentsGridData As New DataTable
    Dim GrInvoicesGridData As New DataTable
    Dim GRPurchasesGridData As New DataTable
    Dim GRRegisterGridData As New DataTable
    Dim GRPaymentsGridData As New DataTable
    ''' <summary>
    ''' Declared Friend, unlike the other tables, so other code in the same assembly can reach it.
    ''' </summary>
    Friend GRWorkHoursGridData As New DataTable
    Dim ItemData As New DataTable
    Dim LogoffFlag As Boolean = False
    Dim StaffChanged As Boolean = False
    Dim ClientIds As String = ""

#End Region


    Dim RegTotal As Double = 0
    Private StaffId As Integer = 0



#Region "Client Payment History Tabs"

#End Region


#Region "Client Group Billing Tab"



#End Region

#Region "Group Invoices Tab"

#End Region


#Region "Group Payments Tab"

#End Region

#Region "Staff Work Hours Tab"

#End Region


    Dim OnStart As Boolean = True
End Class
