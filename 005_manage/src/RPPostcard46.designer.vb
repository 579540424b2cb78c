<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPPostcard46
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPPostcard46))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnText = New DataDynamics.ActiveReports.RichTextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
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
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnText})
        Me.Detail1.Height = 3.5!
        Me.Detail1.Name = "Detail1"
        '
        'EnText
        '
        Me.EnText.AutoReplaceFields = True
        Me.EnText.BackColor = System.Drawing.Color.Transparent
        Me.EnText.Border.BottomColor = System.Drawing.Color.Black
        Me.EnText.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnText.Border.LeftColor = System.Drawing.Color.Black
        Me.EnText.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnText.Border.RightColor = System.Drawing.Color.Black
        Me.EnText.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnText.Border.TopColor = System.Drawing.Color.Black
        Me.EnText.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.EnText.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EnText.ForeColor = System.Drawing.Color.Black
        Me.EnText.Height = 3.5!
        Me.EnText.Left = 6.25E-02!
        Me.EnText.Name = "EnText"
        Me.EnText.RTF = resources.GetString("EnText.RTF")
        Me.EnText.Top = 0.0!
        Me.EnText.Width = 5.4375!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'RPPostcard46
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
        Me.PageSettings.PaperSource = System.Drawing.Printing.PaperSourceKind.FormSource
        Me.PageSettings.PaperWidth = 4.125!
        Me.PrintWidth = 5.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weig" & _
                    "ht: normal; font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style" & _
                    ": italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents EnText As DataDynamics.ActiveReports.RichTextBox
End Class
