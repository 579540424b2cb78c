<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPCover
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPCover))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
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
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Shape1, Me.Image, Me.LSlogan, Me.Label1, Me.LTrainer, Me.LFacility, Me.LPhone, Me.LFax, Me.LEmail, Me.LWebsite, Me.LAddress1, Me.LAddress2, Me.LAddress3, Me.LAddress4})
        Me.Detail.Height = 8.988194!
        Me.Detail.Name = "Detail"
        '
        'Shape1
        '
        Me.Shape1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Shape1.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Shape1.LineWeight = 6.0!
        Me.Shape1.Location = CType(resources.GetObject("Shape1.Location"), System.Drawing.PointF)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.SizeF(6.25!, 8.875!)
        '
        'Image
        '
        Me.Image.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Image.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Image.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Image.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Image.Image = Nothing
        Me.Image.ImageData = Nothing
        Me.Image.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Image.LineWeight = 0.0!
        Me.Image.Location = CType(resources.GetObject("Image.Location"), System.Drawing.PointF)
        Me.Image.Name = "Image"
        Me.Image.Size = New System.Drawing.SizeF(5.625!, 3.3125!)
        Me.Image.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        '
        'LSlogan
        '
        Me.LSlogan.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.LSlogan.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LSlogan.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LSlogan.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LSlogan.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LSlogan.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSlogan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LSlogan.HyperLink = Nothing
        Me.LSlogan.Location = CType(resources.GetObject("LSlogan.Location"), System.Drawing.PointF)
        Me.LSlogan.Name = "LSlogan"
        Me.LSlogan.Size = New System.Drawing.SizeF(5.625!, 1.4375!)
        Me.LSlogan.Text = "Software for Health and Fitness"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(5.625!, 0.5!)
        Me.Label1.Text = "Provided By:"
        '
        'LTrainer
        '
        Me.LTrainer.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.LTrainer.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTrainer.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTrainer.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTrainer.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LTrainer.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTrainer.ForeColor = System.Drawing.Color.Blue
        Me.LTrainer.HyperLink = Nothing
        Me.LTrainer.Location = CType(resources.GetObject("LTrainer.Location"), System.Drawing.PointF)
        Me.LTrainer.Name = "LTrainer"
        Me.LTrainer.Size = New System.Drawing.SizeF(5.625!, 0.5!)
        Me.LTrainer.Text = "Jordan Sample"
        '
        'LFacility
        '
        Me.LFacility.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.LFacility.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFacility.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFacility.ForeColor = System.Drawing.Color.Blue
        Me.LFacility.HyperLink = Nothing
        Me.LFacility.Location = CType(resources.GetObject("LFacility.Location"), System.Drawing.PointF)
        Me.LFacility.Name = "LFacility"
        Me.LFacility.Size = New System.Drawing.SizeF(5.625!, 0.9375!)
        Me.LFacility.Text = "Sample Fitness Studio"
        '
        'LPhone
        '
        Me.LPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LPhone.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPhone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LPhone.HyperLink = Nothing
        Me.LPhone.Location = CType(resources.GetObject("LPhone.Location"), System.Drawing.PointF)
        Me.LPhone.Name = "LPhone"
        Me.LPhone.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.LPhone.Text = "Label2"
        '
        'LFax
        '
        Me.LFax.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFax.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFax.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFax.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LFax.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LFax.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LFax.HyperLink = Nothing
        Me.LFax.Location = CType(resources.GetObject("LFax.Location"), System.Drawing.PointF)
        Me.LFax.Name = "LFax"
        Me.LFax.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.LFax.Text = "Label2"
        '
        'LEmail
        '
        Me.LEmail.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LEmail.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LEmail.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LEmail.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LEmail.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LEmail.HyperLink = Nothing
        Me.LEmail.Location = CType(resources.GetObject("LEmail.Location"), System.Drawing.PointF)
        Me.LEmail.Name = "LEmail"
        Me.LEmail.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.LEmail.Text = "Label2"
        '
        'LWebsite
        '
        Me.LWebsite.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LWebsite.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LWebsite.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LWebsite.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LWebsite.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LWebsite.HyperLink = Nothing
        Me.LWebsite.Location = CType(resources.GetObject("LWebsite.Location"), System.Drawing.PointF)
        Me.LWebsite.Name = "LWebsite"
        Me.LWebsite.Size = New System.Drawing.SizeF(2.875!, 0.1875!)
        Me.LWebsite.Text = "Label2"
        '
        'LAddress1
        '
        Me.LAddress1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAddress1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LAddress1.HyperLink = Nothing
        Me.LAddress1.Location = CType(resources.GetObject("LAddress1.Location"), System.Drawing.PointF)
        Me.LAddress1.Name = "LAddress1"
        Me.LAddress1.Size = New System.Drawing.SizeF(3.0625!, 0.1875!)
        Me.LAddress1.Text = "Label2"
        '
        'LAddress2
        '
        Me.LAddress2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAddress2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LAddress2.HyperLink = Nothing
        Me.LAddress2.Location = CType(resources.GetObject("LAddress2.Location"), System.Drawing.PointF)
        Me.LAddress2.Name = "LAddress2"
        Me.LAddress2.Size = New System.Drawing.SizeF(3.0625!, 0.1875!)
        Me.LAddress2.Text = "Label2"
        '
        'LAddress3
        '
        Me.LAddress3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAddress3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LAddress3.HyperLink = Nothing
        Me.LAddress3.Location = CType(resources.GetObject("LAddress3.Location"), System.Drawing.PointF)
        Me.LAddress3.Name = "LAddress3"
        Me.LAddress3.Size = New System.Drawing.SizeF(3.0625!, 0.1875!)
        Me.LAddress3.Text = "Label2"
        '
        'LAddress4
        '
        Me.LAddress4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.LAddress4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAddress4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LAddress4.HyperLink = Nothing
        Me.LAddress4.Location = CType(resources.GetObject("LAddress4.Location"), System.Drawing.PointF)
        Me.LAddress4.Name = "LAddress4"
        Me.LAddress4.Size = New System.Drawing.SizeF(3.0625!, 0.1875!)
        Me.LAddress4.Text = "Label2"
        '
        'RPCover
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.25!
        Me.Sections.Add(Me.Detail)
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

    End Sub
    Friend WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Image As DataDynamics.ActiveReports.Picture
    Friend WithEvents LSlogan As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents LTrainer As DataDynamics.ActiveReports.Label
    Friend WithEvents LFacility As DataDynamics.ActiveReports.Label
    Friend WithEvents LPhone As DataDynamics.ActiveReports.Label
    Friend WithEvents LFax As DataDynamics.ActiveReports.Label
    Friend WithEvents LEmail As DataDynamics.ActiveReports.Label
    Friend WithEvents LWebsite As DataDynamics.ActiveReports.Label
    Friend WithEvents LAddress1 As DataDynamics.ActiveReports.Label
    Friend WithEvents LAddress2 As DataDynamics.ActiveReports.Label
    Friend WithEvents LAddress3 As DataDynamics.ActiveReports.Label
    Friend WithEvents LAddress4 As DataDynamics.ActiveReports.Label
End Class
