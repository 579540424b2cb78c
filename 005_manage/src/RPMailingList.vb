' Prints active clients as mailing labels, three columns filled across then down, each label one
' inch tall. FetchData opens the client query on its first call and advances one row on each later
' call. Detail1_Format builds the label text from the current row. CloseClients releases the
' recordset at report end or on dispose.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class RPMailingList
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Private components As System.ComponentModel.IContainer

    Dim DsClients As CADORecordset

    'Report overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        ' CloseClients skips the close when ReportEnd has already cleared the recordset.
        If disposing Then
            CloseClients()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPMailingList))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnAddress = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        CType(Me.EnAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.CanGrow = False
        Me.Detail1.ColumnCount = 3
        Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail1.ColumnSpacing = 0.125!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnAddress})
        Me.Detail1.Height = 1.0!
        Me.Detail1.Name = "Detail1"
        '
        'EnAddress
        '
        Me.EnAddress.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAddress.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAddress.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAddress.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAddress.CanGrow = False
        Me.EnAddress.CanShrink = True
        Me.EnAddress.DistinctField = Nothing
        Me.EnAddress.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnAddress.Location = CType(resources.GetObject("EnAddress.Location"), System.Drawing.PointF)
        Me.EnAddress.Name = "EnAddress"
        Me.EnAddress.OutputFormat = Nothing
        Me.EnAddress.Size = New System.Drawing.SizeF(2.375!, 0.9375!)
        Me.EnAddress.Text = "TextBox1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'RPMailingList
        '
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.19!
        Me.PageSettings.Margins.Right = 0.19!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.12!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.EnAddress, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents EnAddress As DataDynamics.ActiveReports.TextBox

    Private Sub RPMailingList_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport3.FetchEventArgs) Handles Me.FetchData

        ' A Nothing recordset means this is the first fetch or a rerun after closing.
        If DsClients Is Nothing Then
            DsClients = New CADORecordset
            Dim SQL As String

            SQL = "Select Name, Address1, Address2, City, State, Zip, Country from Client where Status = 'A' "
            ' Outside demo mode, the client with id 1 is left off the labels.
            If Not Security.Demo Then
                SQL = SQL + " and ClientId > 1 "
            End If
            SQL = SQL + "order by Name"
            DsClients.Open(SQL, DB)
        Else
            DsClients.MoveNext()
        End If

        ' Setting EOF to true stops the report, so an empty query prints no labels.
        If DsClients.EOF Then
            eArgs.EOF = True
        Else
            eArgs.EOF = False
        End If

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        Dim S As String

        If DsClients.EOF Then Exit Sub

        S = DsClients.Fields("Name").value & vbCrLf
        S = S + (DsClients.Fields("Address1").value & vbCrLf)
        ' Address2 and Country each add a line only when not empty. For example, a row missing
        ' both gives three lines: Name, Address1, and "City, State Zip".
        If DsClients.Fields("Address2").length > 0 Then
            S = S + (DsClients.Fields("Address2").value & vbCrLf)
        End If
        S = S + (DsClients.Fields("City").value & ", " & DsClients.Fields("State").value & " " & DsClients.Fields("zip").value)
        If DsClients.Fields("Country").length > 0 Then
            S = S + (vbCrLf & DsClients.Fields("Country").value)
        End If
        EnAddress.Text = S


    End Sub

    Private Sub RPMailingList_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        CloseClients()
    End Sub

    Private Sub CloseClients()
        If Not DsClients Is Nothing Then
            DsClients.Close()
            ' Clearing the field makes repeat closes harmless and lets a new run reopen the query.
            DsClients = Nothing
        End If
    End Sub
End Class
