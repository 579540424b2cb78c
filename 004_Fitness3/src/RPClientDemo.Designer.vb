<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPClientDemo
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    'DO NOT MODIFY with the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPClientDemo))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.ImLogo = New DataDynamics.ActiveReports.Picture()
        Me.LTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.EnPage = New DataDynamics.ActiveReports.TextBox()
        Me.EnDate = New DataDynamics.ActiveReports.TextBox()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.ImFace = New DataDynamics.ActiveReports.Picture()
        Me.ImBefore = New DataDynamics.ActiveReports.Picture()
        Me.ImAfter = New DataDynamics.ActiveReports.Picture()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.Label16 = New DataDynamics.ActiveReports.Label()
        Me.Label17 = New DataDynamics.ActiveReports.Label()
        Me.Label18 = New DataDynamics.ActiveReports.Label()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.Label20 = New DataDynamics.ActiveReports.Label()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.Label24 = New DataDynamics.ActiveReports.Label()
        Me.LNotes = New DataDynamics.ActiveReports.Label()
        Me.EnAddress = New DataDynamics.ActiveReports.TextBox()
        Me.EnEmergencyContact = New DataDynamics.ActiveReports.TextBox()
        Me.EnReferredBy = New DataDynamics.ActiveReports.TextBox()
        Me.EnTrainer = New DataDynamics.ActiveReports.TextBox()
        Me.EnCountry = New DataDynamics.ActiveReports.TextBox()
        Me.EnOccupation = New DataDynamics.ActiveReports.TextBox()
        Me.EnEmergencyPhone = New DataDynamics.ActiveReports.TextBox()
        Me.EnDOB = New DataDynamics.ActiveReports.TextBox()
        Me.EnGender = New DataDynamics.ActiveReports.TextBox()
        Me.EnHeight = New DataDynamics.ActiveReports.TextBox()
        Me.EnStatus = New DataDynamics.ActiveReports.TextBox()
        Me.EnCustomerSince = New DataDynamics.ActiveReports.TextBox()
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox()
        Me.EnCity = New DataDynamics.ActiveReports.TextBox()
        Me.Label26 = New DataDynamics.ActiveReports.Label()
        Me.EnState = New DataDynamics.ActiveReports.TextBox()
        Me.Label27 = New DataDynamics.ActiveReports.Label()
        Me.EnZip = New DataDynamics.ActiveReports.TextBox()
        Me.EnName = New DataDynamics.ActiveReports.TextBox()
        Me.EnId = New DataDynamics.ActiveReports.TextBox()
        Me.SubPhone = New DataDynamics.ActiveReports.SubReport()
        Me.SubDoctor = New DataDynamics.ActiveReports.SubReport()
        Me.SubEmail = New DataDynamics.ActiveReports.SubReport()
        Me.LCategory1 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory1 = New DataDynamics.ActiveReports.TextBox()
        Me.EnCategory2 = New DataDynamics.ActiveReports.TextBox()
        Me.LCategory2 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory4 = New DataDynamics.ActiveReports.TextBox()
        Me.LCategory4 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory3 = New DataDynamics.ActiveReports.TextBox()
        Me.LCategory3 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory5 = New DataDynamics.ActiveReports.TextBox()
        Me.LCategory5 = New DataDynamics.ActiveReports.Label()
        Me.EnCategory6 = New DataDynamics.ActiveReports.TextBox()
        Me.LCategory6 = New DataDynamics.ActiveReports.Label()
        Me.EnBefore = New DataDynamics.ActiveReports.TextBox()
        Me.EnAfter = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.EnProvidedBy = New DataDynamics.ActiveReports.TextBox()
        Me.LFacility = New DataDynamics.ActiveReports.Label()
        Me.Label25 = New DataDynamics.ActiveReports.Label()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImFace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnEmergencyContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnReferredBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTrainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCountry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnOccupation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnEmergencyPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCustomerSince, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCategory6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ImLogo, Me.LTitle, Me.Label2, Me.Label3, Me.EnPage, Me.EnDate})
        Me.PageHeader1.Height = 0.7604167!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'ImLogo
        '
        Me.ImLogo.Height = 0.74!
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.Left = 0!
        Me.ImLogo.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImLogo.Top = 0!
        Me.ImLogo.Width = 1.989!
        '
        'LTitle
        '
        Me.LTitle.Height = 0.729!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 1.989!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 15.75pt; font-weight: bold; text-align: center; text-justify: auto"
        Me.LTitle.Text = "Client Information for Really Long Name Jones"
        Me.LTitle.Top = 0.011!
        Me.LTitle.Width = 4.0!
        '
        'Label2
        '
        Me.Label2.Height = 0.1879167!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.583835!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Page:"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.5830002!
        '
        'Label3
        '
        Me.Label3.Height = 0.1879167!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 6.583835!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date:"
        Me.Label3.Top = 0.188!
        Me.Label3.Width = 0.5830002!
        '
        'EnPage
        '
        Me.EnPage.Height = 0.1770833!
        Me.EnPage.Left = 7.229!
        Me.EnPage.Name = "EnPage"
        Me.EnPage.Text = "TextBox1"
        Me.EnPage.Top = 0!
        Me.EnPage.Width = 0.770834!
        '
        'EnDate
        '
        Me.EnDate.Height = 0.1770833!
        Me.EnDate.Left = 7.228833!
        Me.EnDate.Name = "EnDate"
        Me.EnDate.Text = "12/31/2010"
        Me.EnDate.Top = 0.199!
        Me.EnDate.Width = 0.7710007!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label4, Me.Label5, Me.ImFace, Me.ImBefore, Me.ImAfter, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.LNotes, Me.EnAddress, Me.EnEmergencyContact, Me.EnReferredBy, Me.EnTrainer, Me.EnCountry, Me.EnOccupation, Me.EnEmergencyPhone, Me.EnDOB, Me.EnGender, Me.EnHeight, Me.EnStatus, Me.EnCustomerSince, Me.EnNotes, Me.EnCity, Me.Label26, Me.EnState, Me.Label27, Me.EnZip, Me.EnName, Me.EnId, Me.SubPhone, Me.SubDoctor, Me.SubEmail, Me.LCategory1, Me.EnCategory1, Me.EnCategory2, Me.LCategory2, Me.EnCategory4, Me.LCategory4, Me.EnCategory3, Me.LCategory3, Me.EnCategory5, Me.LCategory5, Me.EnCategory6, Me.LCategory6, Me.EnBefore, Me.EnAfter})
        Me.Detail1.Height = 7.642334!
        Me.Detail1.Name = "Detail1"
        '
        'Label4
        '
        Me.Label4.Height = 0.177!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "City:"
        Me.Label4.Top = 2.378313!
        Me.Label4.Width = 1.5!
        '
        'Label5
        '
        Me.Label5.Height = 0.177!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label5.Text = "Client Id:"
        Me.Label5.Top = 0.229!
        Me.Label5.Width = 1.5!
        '
        'ImFace
        '
        Me.ImFace.Height = 1.125!
        Me.ImFace.ImageData = Nothing
        Me.ImFace.Left = 1.208!
        Me.ImFace.Name = "ImFace"
        Me.ImFace.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImFace.Top = 0.458!
        Me.ImFace.Width = 1.125!
        '
        'ImBefore
        '
        Me.ImBefore.Height = 1.125!
        Me.ImBefore.ImageData = Nothing
        Me.ImBefore.Left = 3.333!
        Me.ImBefore.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImBefore.Name = "ImBefore"
        Me.ImBefore.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImBefore.Top = 0.458!
        Me.ImBefore.Width = 1.125!
        '
        'ImAfter
        '
        Me.ImAfter.Height = 1.125!
        Me.ImAfter.ImageData = Nothing
        Me.ImAfter.Left = 5.542!
        Me.ImAfter.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ImAfter.Name = "ImAfter"
        Me.ImAfter.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.ImAfter.Top = 0.458!
        Me.ImAfter.Width = 1.125!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.208!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "color: Blue; font-size: 9.75pt; font-weight: bold; text-align: center; text-justi" & _
            "fy: auto"
        Me.Label6.Text = "Face"
        Me.Label6.Top = 1.635!
        Me.Label6.Width = 1.125!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 3.333!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "color: Blue; font-size: 9.75pt; font-weight: bold; text-align: center; text-justi" & _
            "fy: auto"
        Me.Label7.Text = "Before"
        Me.Label7.Top = 1.635!
        Me.Label7.Width = 1.125!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 5.542!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "color: Blue; font-size: 9.75pt; font-weight: bold; text-align: center; text-justi" & _
            "fy: auto"
        Me.Label8.Text = "After"
        Me.Label8.Top = 1.635!
        Me.Label8.Width = 1.125!
        '
        'Label9
        '
        Me.Label9.Height = 0.177!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Address:"
        Me.Label9.Top = 2.142!
        Me.Label9.Width = 1.5!
        '
        'Label10
        '
        Me.Label10.Height = 0.177!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Height:"
        Me.Label10.Top = 4.505124!
        Me.Label10.Width = 1.5!
        '
        'Label11
        '
        Me.Label11.Height = 0.177!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "Gender:"
        Me.Label11.Top = 4.268812!
        Me.Label11.Width = 1.5!
        '
        'Label12
        '
        Me.Label12.Height = 0.177!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label12.Text = "Emergency Phone:"
        Me.Label12.Top = 3.796187!
        Me.Label12.Width = 1.5!
        '
        'Label13
        '
        Me.Label13.Height = 0.177!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 0!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label13.Text = "Referred By:"
        Me.Label13.Top = 3.323562!
        Me.Label13.Width = 1.5!
        '
        'Label14
        '
        Me.Label14.Height = 0.177!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label14.Text = "Occupation:"
        Me.Label14.Top = 3.08725!
        Me.Label14.Width = 1.5!
        '
        'Label15
        '
        Me.Label15.Height = 0.177!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label15.Text = "Trainer:"
        Me.Label15.Top = 2.850937!
        Me.Label15.Width = 1.5!
        '
        'Label16
        '
        Me.Label16.Height = 0.177!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label16.Text = "Country:"
        Me.Label16.Top = 2.614625!
        Me.Label16.Width = 1.5!
        '
        'Label17
        '
        Me.Label17.Height = 0.177!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label17.Text = "Emergency Contact:"
        Me.Label17.Top = 3.559875!
        Me.Label17.Width = 1.5!
        '
        'Label18
        '
        Me.Label18.Height = 0.177!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label18.Text = "Date of Birth:"
        Me.Label18.Top = 4.032499!
        Me.Label18.Width = 1.5!
        '
        'Label19
        '
        Me.Label19.Height = 0.177!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label19.Text = "Client Name:"
        Me.Label19.Top = 0!
        Me.Label19.Width = 1.5!
        '
        'Label20
        '
        Me.Label20.Height = 0.177!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 0!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label20.Text = "Email:"
        Me.Label20.Top = 5.450374!
        Me.Label20.Width = 1.5!
        '
        'Label21
        '
        Me.Label21.Height = 0.177!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label21.Text = "Doctor Information:"
        Me.Label21.Top = 5.686686!
        Me.Label21.Width = 1.5!
        '
        'Label22
        '
        Me.Label22.Height = 0.177!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label22.Text = "Status:"
        Me.Label22.Top = 4.741437!
        Me.Label22.Width = 1.5!
        '
        'Label23
        '
        Me.Label23.Height = 0.177!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label23.Text = "Customer Since:"
        Me.Label23.Top = 4.977749!
        Me.Label23.Width = 1.5!
        '
        'Label24
        '
        Me.Label24.Height = 0.177!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 0!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label24.Text = "Phone:"
        Me.Label24.Top = 5.214062!
        Me.Label24.Width = 1.5!
        '
        'LNotes
        '
        Me.LNotes.Height = 0.177!
        Me.LNotes.HyperLink = Nothing
        Me.LNotes.Left = 0!
        Me.LNotes.Name = "LNotes"
        Me.LNotes.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LNotes.Text = "Notes:"
        Me.LNotes.Top = 7.448!
        Me.LNotes.Width = 1.5!
        '
        'EnAddress
        '
        Me.EnAddress.Height = 0.1943335!
        Me.EnAddress.Left = 1.552!
        Me.EnAddress.Name = "EnAddress"
        Me.EnAddress.Text = Nothing
        Me.EnAddress.Top = 2.142!
        Me.EnAddress.Width = 6.020833!
        '
        'EnEmergencyContact
        '
        Me.EnEmergencyContact.Height = 0.1943335!
        Me.EnEmergencyContact.Left = 1.552!
        Me.EnEmergencyContact.Name = "EnEmergencyContact"
        Me.EnEmergencyContact.Text = Nothing
        Me.EnEmergencyContact.Top = 3.56!
        Me.EnEmergencyContact.Width = 6.020833!
        '
        'EnReferredBy
        '
        Me.EnReferredBy.Height = 0.1943335!
        Me.EnReferredBy.Left = 1.552!
        Me.EnReferredBy.Name = "EnReferredBy"
        Me.EnReferredBy.Text = Nothing
        Me.EnReferredBy.Top = 3.324!
        Me.EnReferredBy.Width = 6.020833!
        '
        'EnTrainer
        '
        Me.EnTrainer.Height = 0.1943335!
        Me.EnTrainer.Left = 1.552!
        Me.EnTrainer.Name = "EnTrainer"
        Me.EnTrainer.Text = Nothing
        Me.EnTrainer.Top = 2.851!
        Me.EnTrainer.Width = 6.020833!
        '
        'EnCountry
        '
        Me.EnCountry.Height = 0.1943335!
        Me.EnCountry.Left = 1.552!
        Me.EnCountry.Name = "EnCountry"
        Me.EnCountry.Text = Nothing
        Me.EnCountry.Top = 2.615!
        Me.EnCountry.Width = 6.020833!
        '
        'EnOccupation
        '
        Me.EnOccupation.Height = 0.1943335!
        Me.EnOccupation.Left = 1.552!
        Me.EnOccupation.Name = "EnOccupation"
        Me.EnOccupation.Text = Nothing
        Me.EnOccupation.Top = 3.087!
        Me.EnOccupation.Width = 6.020833!
        '
        'EnEmergencyPhone
        '
        Me.EnEmergencyPhone.Height = 0.1943335!
        Me.EnEmergencyPhone.Left = 1.552!
        Me.EnEmergencyPhone.Name = "EnEmergencyPhone"
        Me.EnEmergencyPhone.Text = Nothing
        Me.EnEmergencyPhone.Top = 3.796!
        Me.EnEmergencyPhone.Width = 6.020833!
        '
        'EnDOB
        '
        Me.EnDOB.Height = 0.1943335!
        Me.EnDOB.Left = 1.552!
        Me.EnDOB.Name = "EnDOB"
        Me.EnDOB.Text = Nothing
        Me.EnDOB.Top = 4.032001!
        Me.EnDOB.Width = 6.020833!
        '
        'EnGender
        '
        Me.EnGender.Height = 0.1943335!
        Me.EnGender.Left = 1.552!
        Me.EnGender.Name = "EnGender"
        Me.EnGender.Text = Nothing
        Me.EnGender.Top = 4.269!
        Me.EnGender.Width = 6.020833!
        '
        'EnHeight
        '
        Me.EnHeight.Height = 0.1943335!
        Me.EnHeight.Left = 1.552!
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.Text = Nothing
        Me.EnHeight.Top = 4.505!
        Me.EnHeight.Width = 6.020833!
        '
        'EnStatus
        '
        Me.EnStatus.Height = 0.1943335!
        Me.EnStatus.Left = 1.552!
        Me.EnStatus.Name = "EnStatus"
        Me.EnStatus.Text = Nothing
        Me.EnStatus.Top = 4.741!
        Me.EnStatus.Width = 6.020833!
        '
        'EnCustomerSince
        '
        Me.EnCustomerSince.Height = 0.1943335!
        Me.EnCustomerSince.Left = 1.552!
        Me.EnCustomerSince.Name = "EnCustomerSince"
        Me.EnCustomerSince.Text = Nothing
        Me.EnCustomerSince.Top = 4.978!
        Me.EnCustomerSince.Width = 6.020833!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.1943335!
        Me.EnNotes.Left = 1.552!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Text = Nothing
        Me.EnNotes.Top = 7.448!
        Me.EnNotes.Width = 6.020833!
        '
        'EnCity
        '
        Me.EnCity.Height = 0.1943335!
        Me.EnCity.Left = 1.552!
        Me.EnCity.Name = "EnCity"
        Me.EnCity.Text = Nothing
        Me.EnCity.Top = 2.378!
        Me.EnCity.Width = 1.729!
        '
        'Label26
        '
        Me.Label26.Height = 0.177!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 3.333!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label26.Text = "State/Prov:"
        Me.Label26.Top = 2.378!
        Me.Label26.Width = 0.7809999!
        '
        'EnState
        '
        Me.EnState.Height = 0.1943336!
        Me.EnState.Left = 4.187!
        Me.EnState.Name = "EnState"
        Me.EnState.Text = Nothing
        Me.EnState.Top = 2.378!
        Me.EnState.Width = 1.219!
        '
        'Label27
        '
        Me.Label27.Height = 0.177!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 5.459!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.Label27.Text = "Postal Code:"
        Me.Label27.Top = 2.378!
        Me.Label27.Width = 0.8639997!
        '
        'EnZip
        '
        Me.EnZip.Height = 0.1943335!
        Me.EnZip.Left = 6.354!
        Me.EnZip.Name = "EnZip"
        Me.EnZip.Text = Nothing
        Me.EnZip.Top = 2.378!
        Me.EnZip.Width = 1.219!
        '
        'EnName
        '
        Me.EnName.Height = 0.1943335!
        Me.EnName.Left = 1.552!
        Me.EnName.Name = "EnName"
        Me.EnName.Text = Nothing
        Me.EnName.Top = 0!
        Me.EnName.Width = 6.020833!
        '
        'EnId
        '
        Me.EnId.Height = 0.1943335!
        Me.EnId.Left = 1.552!
        Me.EnId.Name = "EnId"
        Me.EnId.Text = Nothing
        Me.EnId.Top = 0.229!
        Me.EnId.Width = 6.020833!
        '
        'SubPhone
        '
        Me.SubPhone.CloseBorder = False
        Me.SubPhone.Height = 0.177!
        Me.SubPhone.Left = 1.552!
        Me.SubPhone.Name = "SubPhone"
        Me.SubPhone.Report = Nothing
        Me.SubPhone.ReportName = "SubReport1"
        Me.SubPhone.Top = 5.214!
        Me.SubPhone.Width = 6.021!
        '
        'SubDoctor
        '
        Me.SubDoctor.CloseBorder = False
        Me.SubDoctor.Height = 0.1770001!
        Me.SubDoctor.Left = 1.552!
        Me.SubDoctor.Name = "SubDoctor"
        Me.SubDoctor.Report = Nothing
        Me.SubDoctor.ReportName = "SubReport1"
        Me.SubDoctor.Top = 5.687!
        Me.SubDoctor.Width = 6.021!
        '
        'SubEmail
        '
        Me.SubEmail.CloseBorder = False
        Me.SubEmail.Height = 0.1770001!
        Me.SubEmail.Left = 1.552!
        Me.SubEmail.Name = "SubEmail"
        Me.SubEmail.Report = Nothing
        Me.SubEmail.ReportName = "SubReport1"
        Me.SubEmail.Top = 5.45!
        Me.SubEmail.Width = 6.021!
        '
        'LCategory1
        '
        Me.LCategory1.Height = 0.177!
        Me.LCategory1.HyperLink = Nothing
        Me.LCategory1.Left = 1.192093E-07!
        Me.LCategory1.Name = "LCategory1"
        Me.LCategory1.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory1.Text = "Category 1:"
        Me.LCategory1.Top = 5.918124!
        Me.LCategory1.Width = 1.5!
        '
        'EnCategory1
        '
        Me.EnCategory1.Height = 0.1943335!
        Me.EnCategory1.Left = 1.552!
        Me.EnCategory1.Name = "EnCategory1"
        Me.EnCategory1.Text = Nothing
        Me.EnCategory1.Top = 5.918!
        Me.EnCategory1.Width = 6.020833!
        '
        'EnCategory2
        '
        Me.EnCategory2.Height = 0.1943335!
        Me.EnCategory2.Left = 1.552!
        Me.EnCategory2.Name = "EnCategory2"
        Me.EnCategory2.Text = Nothing
        Me.EnCategory2.Top = 6.167!
        Me.EnCategory2.Width = 6.020833!
        '
        'LCategory2
        '
        Me.LCategory2.Height = 0.177!
        Me.LCategory2.HyperLink = Nothing
        Me.LCategory2.Left = 0!
        Me.LCategory2.Name = "LCategory2"
        Me.LCategory2.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory2.Text = "Category 2:"
        Me.LCategory2.Top = 6.167124!
        Me.LCategory2.Width = 1.5!
        '
        'EnCategory4
        '
        Me.EnCategory4.Height = 0.1943335!
        Me.EnCategory4.Left = 1.552!
        Me.EnCategory4.Name = "EnCategory4"
        Me.EnCategory4.Text = Nothing
        Me.EnCategory4.Top = 6.668!
        Me.EnCategory4.Width = 6.020833!
        '
        'LCategory4
        '
        Me.LCategory4.Height = 0.177!
        Me.LCategory4.HyperLink = Nothing
        Me.LCategory4.Left = 0!
        Me.LCategory4.Name = "LCategory4"
        Me.LCategory4.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory4.Text = "Category 4:"
        Me.LCategory4.Top = 6.668124!
        Me.LCategory4.Width = 1.5!
        '
        'EnCategory3
        '
        Me.EnCategory3.Height = 0.1943335!
        Me.EnCategory3.Left = 1.552!
        Me.EnCategory3.Name = "EnCategory3"
        Me.EnCategory3.Text = Nothing
        Me.EnCategory3.Top = 6.418!
        Me.EnCategory3.Width = 6.020833!
        '
        'LCategory3
        '
        Me.LCategory3.Height = 0.177!
        Me.LCategory3.HyperLink = Nothing
        Me.LCategory3.Left = 0!
        Me.LCategory3.Name = "LCategory3"
        Me.LCategory3.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory3.Text = "Category 3:"
        Me.LCategory3.Top = 6.418124!
        Me.LCategory3.Width = 1.5!
        '
        'EnCategory5
        '
        Me.EnCategory5.Height = 0.1943335!
        Me.EnCategory5.Left = 1.552!
        Me.EnCategory5.Name = "EnCategory5"
        Me.EnCategory5.Text = Nothing
        Me.EnCategory5.Top = 6.918!
        Me.EnCategory5.Width = 6.020833!
        '
        'LCategory5
        '
        Me.LCategory5.Height = 0.177!
        Me.LCategory5.HyperLink = Nothing
        Me.LCategory5.Left = 0!
        Me.LCategory5.Name = "LCategory5"
        Me.LCategory5.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory5.Text = "Category 5:"
        Me.LCategory5.Top = 6.918124!
        Me.LCategory5.Width = 1.5!
        '
        'EnCategory6
        '
        Me.EnCategory6.Height = 0.1943335!
        Me.EnCategory6.Left = 1.552!
        Me.EnCategory6.Name = "EnCategory6"
        Me.EnCategory6.Text = Nothing
        Me.EnCategory6.Top = 7.188!
        Me.EnCategory6.Width = 6.020833!
        '
        'LCategory6
        '
        Me.LCategory6.Height = 0.177!
        Me.LCategory6.HyperLink = Nothing
        Me.LCategory6.Left = 2.384186E-07!
        Me.LCategory6.Name = "LCategory6"
        Me.LCategory6.Style = "color: #0000C0; font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LCategory6.Text = "Category 6:"
        Me.LCategory6.Top = 7.188124!
        Me.LCategory6.Width = 1.5!
        '
        'EnBefore
        '
        Me.EnBefore.Height = 0.1943335!
        Me.EnBefore.Left = 3.333!
        Me.EnBefore.Name = "EnBefore"
        Me.EnBefore.Style = "text-align: center"
        Me.EnBefore.Text = Nothing
        Me.EnBefore.Top = 1.822!
        Me.EnBefore.Width = 1.125!
        '
        'EnAfter
        '
        Me.EnAfter.Height = 0.1943335!
        Me.EnAfter.Left = 5.542!
        Me.EnAfter.Name = "EnAfter"
        Me.EnAfter.Style = "text-align: center"
        Me.EnAfter.Text = Nothing
        Me.EnAfter.Top = 1.822!
        Me.EnAfter.Width = 1.125!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.EnProvidedBy, Me.LFacility, Me.Label25})
        Me.PageFooter1.Height = 0.3540001!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1879167!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label1.Text = "Provided By:"
        Me.Label1.Top = 0!
        Me.Label1.Width = 0.896!
        '
        'EnProvidedBy
        '
        Me.EnProvidedBy.Height = 0.1770833!
        Me.EnProvidedBy.Left = 0.896!
        Me.EnProvidedBy.Name = "EnProvidedBy"
        Me.EnProvidedBy.Text = "TextBox1"
        Me.EnProvidedBy.Top = 0.011!
        Me.EnProvidedBy.Width = 5.219!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.1351667!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 0!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.LFacility.Text = "Facility Info"
        Me.LFacility.Top = 0.188!
        Me.LFacility.Width = 4.521!
        '
        'Label25
        '
        Me.Label25.Height = 0.1351667!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 4.521!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 7pt; ddo-char-set: 1"
        Me.Label25.Text = "Except as to user supplied materials, Copyright 1995-2019 ElteTo Systems, Inc."
        Me.Label25.Top = 0.188!
        Me.Label25.Width = 3.479!
        '
        'RPClientDemo
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImFace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnEmergencyContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnReferredBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTrainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCountry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnOccupation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnEmergencyPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCustomerSince, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnCategory6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCategory6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnProvidedBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ImLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents LTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents EnPage As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents ImFace As DataDynamics.ActiveReports.Picture
    Friend WithEvents ImBefore As DataDynamics.ActiveReports.Picture
    Friend WithEvents ImAfter As DataDynamics.ActiveReports.Picture
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents LNotes As DataDynamics.ActiveReports.Label
    Private WithEvents EnAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnEmergencyContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnReferredBy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnTrainer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnCountry As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnOccupation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnEmergencyPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnDOB As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnGender As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnHeight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnCustomerSince As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents EnState As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents EnZip As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnId As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubPhone As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubDoctor As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubEmail As DataDynamics.ActiveReports.SubReport
    Private WithEvents LCategory1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnCategory2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCategory2 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCategory4 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCategory3 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCategory5 As DataDynamics.ActiveReports.Label
    Private WithEvents EnCategory6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCategory6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents EnProvidedBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents EnBefore As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAfter As DataDynamics.ActiveReports.TextBox
End Class
