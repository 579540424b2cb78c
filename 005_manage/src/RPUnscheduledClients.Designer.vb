<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPUnscheduledClients
   Inherits DataDynamics.ActiveReports.ActiveReport3

   'Required by the ActiveReports Designer
   Private components As System.ComponentModel.IContainer

   Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
   Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
   Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

   'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer 
    'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPUnscheduledClients))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.LTitle = New DataDynamics.ActiveReports.Label
        Me.LDate = New DataDynamics.ActiveReports.Label
        Me.LPage = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.ImLogo = New DataDynamics.ActiveReports.Picture
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnItem = New DataDynamics.ActiveReports.TextBox
        Me.EnQuantity = New DataDynamics.ActiveReports.TextBox
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.LFacility = New DataDynamics.ActiveReports.Label
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTitle, Me.LDate, Me.LPage, Me.Label3, Me.Label2, Me.Label1, Me.ImLogo})
        Me.PageHeader1.Height = 1.010417!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'LTitle
        '
        Me.LTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.LTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTitle.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTitle.HyperLink = Nothing
        Me.LTitle.Location = CType(resources.GetObject("LTitle.Location"), System.Drawing.PointF)
        Me.LTitle.Name = "LTitle"
        Me.LTitle.Size = New System.Drawing.SizeF(3.0!, 0.6875!)
        Me.LTitle.Text = "Unscheduled Sessions/Classes"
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
        Me.Label3.Text = "Item"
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
        Me.Label2.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label2.Text = "Quantity"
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
        Me.Label1.Text = "Name"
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnItem, Me.EnQuantity, Me.EnName})
        Me.Detail1.Height = 0.2291667!
        Me.Detail1.Name = "Detail1"
        '
        'EnItem
        '
        Me.EnItem.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnItem.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnItem.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnItem.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnItem.DistinctField = Nothing
        Me.EnItem.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnItem.Location = CType(resources.GetObject("EnItem.Location"), System.Drawing.PointF)
        Me.EnItem.Name = "EnItem"
        Me.EnItem.OutputFormat = Nothing
        Me.EnItem.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.EnItem.Text = "TextBox1"
        '
        'EnQuantity
        '
        Me.EnQuantity.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.EnQuantity.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnQuantity.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnQuantity.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnQuantity.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnQuantity.DistinctField = Nothing
        Me.EnQuantity.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnQuantity.Location = CType(resources.GetObject("EnQuantity.Location"), System.Drawing.PointF)
        Me.EnQuantity.Name = "EnQuantity"
        Me.EnQuantity.OutputFormat = Nothing
        Me.EnQuantity.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.EnQuantity.Text = "TextBox1"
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
        Me.EnName.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.EnName.Text = "TextBox1"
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
        'RPUnscheduledClients
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.46875!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.LTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFacility, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
   Friend WithEvents LTitle As DataDynamics.ActiveReports.Label
   Friend WithEvents LDate As DataDynamics.ActiveReports.Label
   Friend WithEvents LPage As DataDynamics.ActiveReports.Label
   Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
   Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
   Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
   Friend WithEvents ImLogo As DataDynamics.ActiveReports.Picture
   Friend WithEvents LFacility As DataDynamics.ActiveReports.Label
   Friend WithEvents EnItem As DataDynamics.ActiveReports.TextBox
   Friend WithEvents EnQuantity As DataDynamics.ActiveReports.TextBox
   Friend WithEvents EnName As DataDynamics.ActiveReports.TextBox
End Class
