' Holds the main form's per-instance state: one recordset object per data area, two DataSets,
' Boolean flags starting False, and four equally sized arrays of charts, chart helpers and
' buttons. The constructor builds the designer controls, and Dispose releases the designer
' component list before handing off to the base form.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class FmMain
    Inherits System.Windows.Forms.Form

#Region "Classes"

    Private DsPhone As CADORecordset = New CADORecordset
    Private DsDoctor As CADORecordset = New CADORecordset
    Private DsEmail As CADORecordset = New CADORecordset
    Private DsGoals As CADORecordset = New CADORecordset
    Private DsClientWeight As CADORecordset = New CADORecordset
    Private DsTests As CADORecordset = New CADORecordset
    Private DsCategories As CADORecordset = New CADORecordset
    Private DsTestDataSet As DataSet = New DataSet
    Private DsResultCategories As CADORecordset = New CADORecordset
    Private DsTestResults As CADORecordset = New CADORecordset
    Private DsResultDataSet As DataSet = New DataSet
    Private DsForms As CADORecordset = New CADORecordset
    Private DsHandouts As CADORecordset = New CADORecordset
    Private DsAReports As CADORecordset = New CADORecordset
    Private DsPlans As CADORecordset = New CADORecordset
    Private DsClientCategories As CADORecordset = New CADORecordset
    Private Logout As Boolean = False
    Private Tests As CTests = New CTests
    Private NoUpdate As Boolean = False
    Private DsHistoryList As CADORecordset = New CADORecordset
    Private MouseIsDown As Boolean = False
    Private Exercises As New CExercises
    ''' <summary>
    ''' VB array bounds are upper indices, so each of these four arrays holds 152 slots, 0 through
    ''' 151, and any index valid in one is valid in all four.
    ''' </summary>
    Private Ch(151) As Infragistics.Win.UltraWinChart.UltraChart
    Private ChBarTests(151) As CChTests
    Private PBTestView(151) As Button
    Private PBTestAnnotate(151) As Button
    Private DTPhysio As New DataTable
    Private DsBloodPressure As CADORecordset = New CADORecordset
    Private NoInfo As Boolean = False
#End Region

    'Required by the Windows Form Designer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The component list is released only on an explicit dispose, not during finalization; the
        ' base call below runs in both cases.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
