<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPCover
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPCover))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.LClient = New DataDynamics.ActiveReports.Label
        Me.Image = New DataDynamics.ActiveReports.Picture
        Me.LSlogan = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.LTrainer = New DataDynamics.ActiveReports.Label
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.LPhone = New DataDynamics.ActiveReports.Label
        Me.LFax = New DataDynamics.ActiveReports.Label
        Me.LEmail = New DataDynamics.ActiveReports.Label
        Me.LWebsite = New DataDynamics.ActiveReports.Label
        Me.LAddress1 = New DataDynamics.ActiveReports.Label
        Me.LAddress2 = New DataDynamics.ActiveReports.Label
        Me.LAddress3 = New DataDynamics.ActiveReports.Label
        Me.LAddress4 = New DataDynamics.ActiveReports.Label
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LSlogan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTrainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAddress3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LAddress4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.LTitle, Me.LClient, Me.Image, Me.LSlogan, Me.Label1, Me.LTrainer, Me.LFacility, Me.LPhone, Me.LFax, Me.LEmail, Me.LWebsite, Me.LAddress1, Me.LAddress2, Me.LAddress3, Me.LAddress4})
        Me.Detail1.Height = 8.875!
        Me.Detail1.Name = "Detail1"
        '
        'Shape1
        '
        Me.Shape1.Height = 8.875!
        Me.Shape1.Left = 0.0!
        Me.Shape1.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1.LineWeight = 6.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = 9.999999!
        Me.Shape1.Top = 0.0!
        Me.Shape1.Width = 6.25!
        '
        'LTitle
        '
        Me.LTitle.Height = 1.312!
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Left = 0.3125!
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Style = "font-size: 36pt; font-weight: bold; text-align: center"
        Me.LTitle.Text = "Fitness Assessment Report For: "
        Me.LTitle.Top = 0.125!
        Me.LTitle.Width = 5.625!
        '
        'LClient
        '
        Me.LClient.Height = 1.125!
        Me.LClient.HyperLink = Nothing
        Me.LClient.Left = 0.312!
        Me.LClient.Name = "LClient"
        Me.LClient.Style = "color: Blue; font-size: 36pt; font-weight: bold; text-align: center"
        Me.LClient.Text = "Jordan Lee Avery"
        Me.LClient.Top = 1.437!
        Me.LClient.Width = 5.625!
        '
        'Image
        '
        Me.Image.Height = 2.688!
        Me.Image.HyperLink = Nothing
        Me.Image.ImageData = Nothing
        Me.Image.Left = 0.3125!
        Me.Image.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Image.Name = "Image"
        Me.Image.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        Me.Image.Top = 2.562!
        Me.Image.Width = 5.625!
        '
        'LSlogan
        '
        Me.LSlogan.Height = 0.75!
        Me.LSlogan.HyperLink = Nothing
        Me.LSlogan.Left = 0.3125!
        Me.LSlogan.Name = "LSlogan"
        Me.LSlogan.Style = "font-size: 24pt; font-weight: normal; text-align: center"
        Me.LSlogan.Text = "Software for Health and Fitness"
        Me.LSlogan.Top = 5.3125!
        Me.LSlogan.Width = 5.625!
        '
        'Label1
        '
        Me.Label1.Height = 0.5!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.3125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 27.75pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "Provided By:"
        Me.Label1.Top = 6.0625!
        Me.Label1.Width = 5.625!
        '
        'LTrainer
        '
        Me.LTrainer.Height = 0.5!
        Me.LTrainer.HyperLink = Nothing
        Me.LTrainer.Left = 0.3125!
        Me.LTrainer.Name = "LTrainer"
        Me.LTrainer.Style = "color: Blue; font-size: 27.75pt; font-weight: bold; text-align: center"
        Me.LTrainer.Text = "Jordan Lee Avery"
        Me.LTrainer.Top = 6.5625!
        Me.LTrainer.Width = 5.625!
        '
        'LFacility
        '
        Me.LFacility.Height = 0.9375!
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Left = 0.3125!
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Style = "color: Blue; font-size: 27.75pt; font-weight: bold; text-align: center"
        Me.LFacility.Text = "Exercise Expert Double Line Train"
        Me.LFacility.Top = 7.0625!
        Me.LFacility.Width = 5.625!
        '
        'LPhone
        '
        Me.LPhone.Height = 0.1875!
        Me.LPhone.HyperLink = Nothing
        Me.LPhone.Left = 3.161!
        Me.LPhone.Name = "LPhone"
        Me.LPhone.Style = ""
        Me.LPhone.Text = "Label2"
        Me.LPhone.Top = 7.999001!
        Me.LPhone.Width = 2.875!
        '
        'LFax
        '
        Me.LFax.Height = 0.1875!
        Me.LFax.HyperLink = Nothing
        Me.LFax.Left = 3.161!
        Me.LFax.Name = "LFax"
        Me.LFax.Style = ""
        Me.LFax.Text = "Label2"
        Me.LFax.Top = 8.186501!
        Me.LFax.Width = 2.875!
        '
        'LEmail
        '
        Me.LEmail.Height = 0.1875!
        Me.LEmail.HyperLink = Nothing
        Me.LEmail.Left = 3.161!
        Me.LEmail.Name = "LEmail"
        Me.LEmail.Style = ""
        Me.LEmail.Text = "Label2"
        Me.LEmail.Top = 8.562!
        Me.LEmail.Width = 2.875!
        '
        'LWebsite
        '
        Me.LWebsite.Height = 0.1875!
        Me.LWebsite.HyperLink = Nothing
        Me.LWebsite.Left = 3.161!
        Me.LWebsite.Name = "LWebsite"
        Me.LWebsite.Style = ""
        Me.LWebsite.Text = "Label2"
        Me.LWebsite.Top = 8.374001!
        Me.LWebsite.Width = 2.875!
        '
        'LAddress1
        '
        Me.LAddress1.Height = 0.1875!
        Me.LAddress1.HyperLink = Nothing
        Me.LAddress1.Left = 0.083!
        Me.LAddress1.Name = "LAddress1"
        Me.LAddress1.Style = ""
        Me.LAddress1.Text = "Label2"
        Me.LAddress1.Top = 8.0!
        Me.LAddress1.Width = 3.0625!
        '
        'LAddress2
        '
        Me.LAddress2.Height = 0.1875!
        Me.LAddress2.HyperLink = Nothing
        Me.LAddress2.Left = 0.083!
        Me.LAddress2.Name = "LAddress2"
        Me.LAddress2.Style = ""
        Me.LAddress2.Text = "Label2"
        Me.LAddress2.Top = 8.1875!
        Me.LAddress2.Width = 3.0625!
        '
        'LAddress3
        '
        Me.LAddress3.Height = 0.1875!
        Me.LAddress3.HyperLink = Nothing
        Me.LAddress3.Left = 0.083!
        Me.LAddress3.Name = "LAddress3"
        Me.LAddress3.Style = ""
        Me.LAddress3.Text = "Label2"
        Me.LAddress3.Top = 8.375!
        Me.LAddress3.Width = 3.0625!
        '
        'LAddress4
        '
        Me.LAddress4.Height = 0.1875!
        Me.LAddress4.HyperLink = Nothing
        Me.LAddress4.Left = 0.083!
        Me.LAddress4.Name = "LAddress4"
        Me.LAddress4.Style = ""
        Me.LAddress4.Text = "Label2"
        Me.LAddress4.Top = 8.5625!
        Me.LAddress4.Width = 3.0625!
        '
        'RPCover
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LSlogan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTrainer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAddress3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LAddress4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents LTitle As DataDynamics.ActiveReports.Label
    Private WithEvents LClient As DataDynamics.ActiveReports.Label
    Private WithEvents Image As DataDynamics.ActiveReports.Picture
    Private WithEvents LSlogan As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents LTrainer As DataDynamics.ActiveReports.Label
    Private WithEvents LFacility As DataDynamics.ActiveReports.Label
    Private WithEvents LPhone As DataDynamics.ActiveReports.Label
    Private WithEvents LFax As DataDynamics.ActiveReports.Label
    Private WithEvents LEmail As DataDynamics.ActiveReports.Label
    Private WithEvents LWebsite As DataDynamics.ActiveReports.Label
    Private WithEvents LAddress1 As DataDynamics.ActiveReports.Label
    Private WithEvents LAddress2 As DataDynamics.ActiveReports.Label
    Private WithEvents LAddress3 As DataDynamics.ActiveReports.Label
    Private WithEvents LAddress4 As DataDynamics.ActiveReports.Label
End Class
