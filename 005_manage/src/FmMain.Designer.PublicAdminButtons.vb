' Declares part of the main form class: two labels and nine administration buttons, each as a
' public field that other code can reach and that is declared WithEvents.
Imports System.Data.OleDb

Imports Infragistics.Win.UltraWinSchedule
Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    Public WithEvents Label106 As Label
    Public WithEvents LNoLogo As Label
    ''' <summary>
    ''' Because these fields are WithEvents, any method with a matching Handles clause gets their
    ''' events, and assigning a new control to a field moves those handlers to that control.
    ''' </summary>
    Public WithEvents PBAdminDeleteItems As System.Windows.Forms.Button
    Public WithEvents PBAdminDeleteStaff As System.Windows.Forms.Button
    Public WithEvents PBAdminDeleteSchedule As System.Windows.Forms.Button
    Public WithEvents PBAdminDeleteClients As System.Windows.Forms.Button
    Public WithEvents PBAdminDeleteInvoices As System.Windows.Forms.Button
    Public WithEvents PBLinkPrograms As System.Windows.Forms.Button
    Public WithEvents PBAdminCleanUpSchedule As System.Windows.Forms.Button
    Public WithEvents PBMerge As System.Windows.Forms.Button
    Public WithEvents PBAdminFix As Button
End Class
