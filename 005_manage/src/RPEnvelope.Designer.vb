<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPEnvelope
    Inherits DataDynamics.ActiveReports.ActiveReport3

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReport Designer.
    'It can be modified using the ActiveReport Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPEnvelope))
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
        Me.Detail1.Height = 2.895833!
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
        Me.EnFrom.Height = 0.75!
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
        Me.EnTo.Height = 0.6875!
        Me.EnTo.Left = 3.75!
        Me.EnTo.Name = "EnTo"
        Me.EnTo.Style = ""
        Me.EnTo.Text = "TextBox1"
        Me.EnTo.Top = 2.125!
        Me.EnTo.Width = 2.25!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        '
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.25!
        Me.PageSettings.Margins.Left = 0.25!
        Me.PageSettings.Margins.Right = 0.25!
        Me.PageSettings.Margins.Top = 0.25!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 9.5!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Number10Envelope
        Me.PageSettings.PaperWidth = 4.125!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fon" & _
                    "t-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.EnFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents EnTo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents EnFrom As DataDynamics.ActiveReports.TextBox
End Class
