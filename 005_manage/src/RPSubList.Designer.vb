<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RPSubList
    Inherits DataDynamics.ActiveReports.ActiveReport3

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RPSubList))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.En1 = New DataDynamics.ActiveReports.TextBox
        Me.En3 = New DataDynamics.ActiveReports.TextBox
        Me.En2 = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        CType(Me.En1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.En2, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.En1, Me.En3, Me.En2})
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        '
        'En1
        '
        Me.En1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En1.DistinctField = Nothing
        Me.En1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.En1.Location = CType(resources.GetObject("En1.Location"), System.Drawing.PointF)
        Me.En1.Name = "En1"
        Me.En1.OutputFormat = Nothing
        Me.En1.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.En1.Text = Nothing
        '
        'En3
        '
        Me.En3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En3.DistinctField = Nothing
        Me.En3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.En3.Location = CType(resources.GetObject("En3.Location"), System.Drawing.PointF)
        Me.En3.Name = "En3"
        Me.En3.OutputFormat = Nothing
        Me.En3.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.En3.Text = Nothing
        '
        'En2
        '
        Me.En2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.En2.DistinctField = Nothing
        Me.En2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.En2.Location = CType(resources.GetObject("En2.Location"), System.Drawing.PointF)
        Me.En2.Name = "En2"
        Me.En2.OutputFormat = Nothing
        Me.En2.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.En2.Text = Nothing
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'RPSubList
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 4.8125!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.En1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.En2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents En1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents En3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents En2 As DataDynamics.ActiveReports.TextBox
End Class
