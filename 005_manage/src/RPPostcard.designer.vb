<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPPostcard
Inherits DataDynamics.ActiveReports.ActiveReport3

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPPostcard))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnFrom = New DataDynamics.ActiveReports.TextBox
        Me.EnTo = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        CType(Me.EnFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnFrom, Me.EnTo})
        Me.Detail1.Height = 2.5!
        Me.Detail1.Name = "Detail1"
        '
        'EnFrom
        '
        Me.EnFrom.Border.BottomColor = System.Drawing.Color.Black
        Me.EnFrom.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnFrom.Border.LeftColor = System.Drawing.Color.Black
        Me.EnFrom.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnFrom.Border.RightColor = System.Drawing.Color.Black
        Me.EnFrom.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnFrom.Border.TopColor = System.Drawing.Color.Black
        Me.EnFrom.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnFrom.Height = 1.375!
        Me.EnFrom.Left = 0.0!
        Me.EnFrom.Name = "EnFrom"
        Me.EnFrom.Style = ""
        Me.EnFrom.Text = "TextBox1"
        Me.EnFrom.Top = 0.0625!
        Me.EnFrom.Width = 2.5625!
        '
        'EnTo
        '
        Me.EnTo.Border.BottomColor = System.Drawing.Color.Black
        Me.EnTo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTo.Border.LeftColor = System.Drawing.Color.Black
        Me.EnTo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTo.Border.RightColor = System.Drawing.Color.Black
        Me.EnTo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTo.Border.TopColor = System.Drawing.Color.Black
        Me.EnTo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnTo.Height = 1.0625!
        Me.EnTo.Left = 2.1875!
        Me.EnTo.Name = "EnTo"
        Me.EnTo.Style = ""
        Me.EnTo.Text = "TextBox1"
        Me.EnTo.Top = 1.4375!
        Me.EnTo.Width = 2.25!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'RPPostcard
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.DefaultPaperSource = False
        Me.PageSettings.Margins.Bottom = 0.25!
        Me.PageSettings.Margins.Left = 0.25!
        Me.PageSettings.Margins.Right = 0.25!
        Me.PageSettings.Margins.Top = 0.25!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 9.5!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Number10Envelope
        Me.PageSettings.PaperSource = System.Drawing.Printing.PaperSourceKind.Custom
        Me.PageSettings.PaperSourceName = "Auto Select"
        Me.PageSettings.PaperWidth = 4.125!
        Me.PrintWidth = 4.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weig" & _
                    "ht: normal; font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style" & _
                    ": italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))

        CType(Me.EnFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents EnTo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnFrom As DataDynamics.ActiveReports.TextBox
End Class
