<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPPayments
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPPayments))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.LPage = New DataDynamics.ActiveReports.Label
        Me.LDate = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnDate = New DataDynamics.ActiveReports.TextBox
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox
        Me.EnType = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LFacility = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.EnTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.LPage, Me.LDate, Me.Label3, Me.Label2, Me.Label1, Me.Label4, Me.ImLogo})
        Me.PageHeader1.Height = 1.0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.LTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Location = CType(resources.GetObject("LTitle.Location"), System.Drawing.PointF)
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Size = New System.Drawing.SizeF(3.375!, 0.6875!)
        Me.LTitle.Text = "Payments from 12/12/2009 through 12/12/2009"
        '
        'LPage
        '
        Me.LPage.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPage.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPage.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPage.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPage.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.LPage.HyperLink = Nothing
        Me.LPage.Location = CType(resources.GetObject("LPage.Location"), System.Drawing.PointF)
        Me.LPage.Name = "LPage"
        Me.LPage.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.LPage.Text = "Label4"
        '
        'LDate
        '
        Me.LDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.LDate.HyperLink = Nothing
        Me.LDate.Location = CType(resources.GetObject("LDate.Location"), System.Drawing.PointF)
        Me.LDate.Name = "LDate"
        Me.LDate.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.LDate.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label3.Text = "Amount"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label2.Text = "Client Name"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label1.Text = "Date"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.Label4.Text = "Payment Type"
        '
        'ImLogo
        '
        Me.ImLogo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.ImLogo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.ImLogo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.ImLogo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.ImLogo.Image = Nothing
        Me.ImLogo.ImageData = Nothing
        Me.ImLogo.LineWeight = 0.0!
        Me.ImLogo.Location = CType(resources.GetObject("ImLogo.Location"), System.Drawing.PointF)
        Me.ImLogo.Name = "ImLogo"
        Me.ImLogo.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.TopLeft
        Me.ImLogo.Size = New System.Drawing.SizeF(1.8125!, 0.75!)
        Me.ImLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnDate, Me.EnName, Me.EnAmount, Me.EnType})
        Me.Detail1.Height = 0.2083333!
        Me.Detail1.Name = "Detail1"
        '
        'EnDate
        '
        Me.EnDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnDate.DistinctField = Nothing
        Me.EnDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnDate.Location = CType(resources.GetObject("EnDate.Location"), System.Drawing.PointF)
        Me.EnDate.Name = "EnDate"
        Me.EnDate.OutputFormat = Nothing
        Me.EnDate.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.EnDate.Text = "TextBox1"
        '
        'EnName
        '
        Me.EnName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnName.DistinctField = Nothing
        Me.EnName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnName.Location = CType(resources.GetObject("EnName.Location"), System.Drawing.PointF)
        Me.EnName.Name = "EnName"
        Me.EnName.OutputFormat = Nothing
        Me.EnName.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.EnName.Text = "TextBox1"
        '
        'EnAmount
        '
        Me.EnAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.EnAmount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAmount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAmount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAmount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnAmount.DistinctField = Nothing
        Me.EnAmount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnAmount.Location = CType(resources.GetObject("EnAmount.Location"), System.Drawing.PointF)
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.OutputFormat = Nothing
        Me.EnAmount.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.EnAmount.Text = "TextBox1"
        '
        'EnType
        '
        Me.EnType.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnType.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnType.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnType.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnType.DistinctField = Nothing
        Me.EnType.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnType.Location = CType(resources.GetObject("EnType.Location"), System.Drawing.PointF)
        Me.EnType.Name = "EnType"
        Me.EnType.OutputFormat = Nothing
        Me.EnType.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.EnType.Text = "TextBox1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LFacility})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'LFacility
        '
        Me.LFacility.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Location = CType(resources.GetObject("LFacility.Location"), System.Drawing.PointF)
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Size = New System.Drawing.SizeF(6.4375!, 0.1875!)
        Me.LFacility.Text = "Label4"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label5, Me.EnTotal, Me.Line1})
        Me.GroupFooter1.Height = 0.2916667!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label5.Text = "Total:"
        '
        'EnTotal
        '
        Me.EnTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.EnTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTotal.DistinctField = Nothing
        Me.EnTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnTotal.Location = CType(resources.GetObject("EnTotal.Location"), System.Drawing.PointF)
        Me.EnTotal.Name = "EnTotal"
        Me.EnTotal.OutputFormat = Nothing
        Me.EnTotal.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.EnTotal.Text = "TextBox1"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 6.5!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'PageSettings
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTotal, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents LTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents LPage As DataDynamics.ActiveReports.Label
    Friend WithEvents LDate As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents LFacility As DataDynamics.ActiveReports.Label
    Friend WithEvents EnDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents EnTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents ImLogo As DataDynamics.ActiveReports.Picture
End Class
