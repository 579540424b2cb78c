<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RPSubMealDetail
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RPSubMealDetail))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.EnName = New DataDynamics.ActiveReports.TextBox
        Me.EnAmount = New DataDynamics.ActiveReports.TextBox
        Me.EnUnits = New DataDynamics.ActiveReports.TextBox
        Me.LCalories = New DataDynamics.ActiveReports.Label
        Me.LFat = New DataDynamics.ActiveReports.Label
        Me.LCarbs = New DataDynamics.ActiveReports.Label
        Me.LProtein = New DataDynamics.ActiveReports.Label
        Me.LSatFat = New DataDynamics.ActiveReports.Label
        Me.LCholesterol = New DataDynamics.ActiveReports.Label
        Me.LFiber = New DataDynamics.ActiveReports.Label
        Me.LSodium = New DataDynamics.ActiveReports.Label
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.LMeal = New DataDynamics.ActiveReports.Label
        Me.EnNotes = New DataDynamics.ActiveReports.TextBox
        Me.Box = New DataDynamics.ActiveReports.CrossSectionBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.LTCalories = New DataDynamics.ActiveReports.Label
        Me.LTFat = New DataDynamics.ActiveReports.Label
        Me.LTCarbs = New DataDynamics.ActiveReports.Label
        Me.LTProtein = New DataDynamics.ActiveReports.Label
        Me.LTSatFat = New DataDynamics.ActiveReports.Label
        Me.LTCholesterol = New DataDynamics.ActiveReports.Label
        Me.LTFiber = New DataDynamics.ActiveReports.Label
        Me.LTSodium = New DataDynamics.ActiveReports.Label
        Me.LTotal = New DataDynamics.ActiveReports.Label
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LMeal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTSatFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTCholesterol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTFiber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTSodium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.EnName, Me.EnAmount, Me.EnUnits, Me.LCalories, Me.LFat, Me.LCarbs, Me.LProtein, Me.LSatFat, Me.LCholesterol, Me.LFiber, Me.LSodium, Me.Line})
        Me.Detail1.Height = 0.198!
        Me.Detail1.Name = "Detail1"
        '
        'EnName
        '
        Me.EnName.Height = 0.2!
        Me.EnName.Left = 0.094!
        Me.EnName.Name = "EnName"
        Me.EnName.Text = "TextBox1"
        Me.EnName.Top = 0.0!
        Me.EnName.Width = 2.65!
        '
        'EnAmount
        '
        Me.EnAmount.Height = 0.2!
        Me.EnAmount.Left = 2.744!
        Me.EnAmount.Name = "EnAmount"
        Me.EnAmount.Style = "text-align: right"
        Me.EnAmount.Text = "TextBox1"
        Me.EnAmount.Top = 0.0!
        Me.EnAmount.Width = 0.7920004!
        '
        'EnUnits
        '
        Me.EnUnits.Height = 0.2!
        Me.EnUnits.Left = 3.64!
        Me.EnUnits.Name = "EnUnits"
        Me.EnUnits.Text = "TextBox1"
        Me.EnUnits.Top = 0.0!
        Me.EnUnits.Width = 1.26!
        '
        'LCalories
        '
        Me.LCalories.Height = 0.2!
        Me.LCalories.HyperLink = Nothing
        Me.LCalories.Left = 4.900001!
        Me.LCalories.Name = "LCalories"
        Me.LCalories.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LCalories.Text = ""
        Me.LCalories.Top = 0.0!
        Me.LCalories.Width = 0.7!
        '
        'LFat
        '
        Me.LFat.Height = 0.2!
        Me.LFat.HyperLink = Nothing
        Me.LFat.Left = 5.600001!
        Me.LFat.Name = "LFat"
        Me.LFat.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LFat.Text = ""
        Me.LFat.Top = 0.0!
        Me.LFat.Width = 0.55!
        '
        'LCarbs
        '
        Me.LCarbs.Height = 0.2!
        Me.LCarbs.HyperLink = Nothing
        Me.LCarbs.Left = 6.150001!
        Me.LCarbs.Name = "LCarbs"
        Me.LCarbs.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LCarbs.Text = ""
        Me.LCarbs.Top = 0.0!
        Me.LCarbs.Width = 1.0!
        '
        'LProtein
        '
        Me.LProtein.Height = 0.2!
        Me.LProtein.HyperLink = Nothing
        Me.LProtein.Left = 7.150001!
        Me.LProtein.Name = "LProtein"
        Me.LProtein.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LProtein.Text = ""
        Me.LProtein.Top = 0.0!
        Me.LProtein.Width = 0.55!
        '
        'LSatFat
        '
        Me.LSatFat.Height = 0.2!
        Me.LSatFat.HyperLink = Nothing
        Me.LSatFat.Left = 7.700001!
        Me.LSatFat.Name = "LSatFat"
        Me.LSatFat.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LSatFat.Text = ""
        Me.LSatFat.Top = 0.0!
        Me.LSatFat.Width = 0.6499999!
        '
        'LCholesterol
        '
        Me.LCholesterol.Height = 0.2!
        Me.LCholesterol.HyperLink = Nothing
        Me.LCholesterol.Left = 8.350001!
        Me.LCholesterol.Name = "LCholesterol"
        Me.LCholesterol.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LCholesterol.Text = ""
        Me.LCholesterol.Top = 0.0!
        Me.LCholesterol.Width = 0.8!
        '
        'LFiber
        '
        Me.LFiber.Height = 0.2!
        Me.LFiber.HyperLink = Nothing
        Me.LFiber.Left = 9.150001!
        Me.LFiber.Name = "LFiber"
        Me.LFiber.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LFiber.Text = ""
        Me.LFiber.Top = 0.0!
        Me.LFiber.Width = 0.6499999!
        '
        'LSodium
        '
        Me.LSodium.Height = 0.2!
        Me.LSodium.HyperLink = Nothing
        Me.LSodium.Left = 9.800001!
        Me.LSodium.Name = "LSodium"
        Me.LSodium.Style = "font-size: 9.75pt; font-weight: normal; text-align: right"
        Me.LSodium.Text = ""
        Me.LSodium.Top = 0.0!
        Me.LSodium.Width = 0.65!
        '
        'Line
        '
        Me.Line.Height = 0.0!
        Me.Line.Left = 0.0!
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.Top = 0.19!
        Me.Line.Width = 10.5!
        Me.Line.X1 = 0.0!
        Me.Line.X2 = 10.5!
        Me.Line.Y1 = 0.19!
        Me.Line.Y2 = 0.19!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.CanShrink = True
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LMeal, Me.EnNotes, Me.Box})
        Me.GroupHeader1.Height = 0.4166667!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'LMeal
        '
        Me.LMeal.Height = 0.2!
        Me.LMeal.HyperLink = Nothing
        Me.LMeal.Left = 0.0!
        Me.LMeal.Name = "LMeal"
        Me.LMeal.Style = "font-size: 9.75pt; font-weight: bold"
        Me.LMeal.Text = "Label1"
        Me.LMeal.Top = 0.0!
        Me.LMeal.Width = 4.041!
        '
        'EnNotes
        '
        Me.EnNotes.Height = 0.2!
        Me.EnNotes.Left = 0.0!
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Text = "TextBox1"
        Me.EnNotes.Top = 0.2!
        Me.EnNotes.Width = 10.45!
        '
        'Box
        '
        Me.Box.Bottom = 0.2!
        Me.Box.Left = 0.0!
        Me.Box.LineWeight = 1.0!
        Me.Box.Name = "Box"
        Me.Box.Right = 10.49!
        Me.Box.Top = 0.01!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LTCalories, Me.LTFat, Me.LTCarbs, Me.LTProtein, Me.LTSatFat, Me.LTCholesterol, Me.LTFiber, Me.LTSodium, Me.LTotal})
        Me.GroupFooter1.Height = 0.2!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'LTCalories
        '
        Me.LTCalories.Height = 0.2!
        Me.LTCalories.HyperLink = Nothing
        Me.LTCalories.Left = 4.900001!
        Me.LTCalories.Name = "LTCalories"
        Me.LTCalories.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCalories.Text = ""
        Me.LTCalories.Top = 0.0!
        Me.LTCalories.Width = 0.7!
        '
        'LTFat
        '
        Me.LTFat.Height = 0.2!
        Me.LTFat.HyperLink = Nothing
        Me.LTFat.Left = 5.600001!
        Me.LTFat.Name = "LTFat"
        Me.LTFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTFat.Text = ""
        Me.LTFat.Top = 0.0!
        Me.LTFat.Width = 0.55!
        '
        'LTCarbs
        '
        Me.LTCarbs.Height = 0.2!
        Me.LTCarbs.HyperLink = Nothing
        Me.LTCarbs.Left = 6.150002!
        Me.LTCarbs.Name = "LTCarbs"
        Me.LTCarbs.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCarbs.Text = ""
        Me.LTCarbs.Top = 0.0!
        Me.LTCarbs.Width = 1.0!
        '
        'LTProtein
        '
        Me.LTProtein.Height = 0.2!
        Me.LTProtein.HyperLink = Nothing
        Me.LTProtein.Left = 7.15!
        Me.LTProtein.Name = "LTProtein"
        Me.LTProtein.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTProtein.Text = ""
        Me.LTProtein.Top = 0.0!
        Me.LTProtein.Width = 0.55!
        '
        'LTSatFat
        '
        Me.LTSatFat.Height = 0.2!
        Me.LTSatFat.HyperLink = Nothing
        Me.LTSatFat.Left = 7.7!
        Me.LTSatFat.Name = "LTSatFat"
        Me.LTSatFat.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTSatFat.Text = ""
        Me.LTSatFat.Top = 0.0!
        Me.LTSatFat.Width = 0.6499999!
        '
        'LTCholesterol
        '
        Me.LTCholesterol.Height = 0.2!
        Me.LTCholesterol.HyperLink = Nothing
        Me.LTCholesterol.Left = 8.35!
        Me.LTCholesterol.Name = "LTCholesterol"
        Me.LTCholesterol.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTCholesterol.Text = ""
        Me.LTCholesterol.Top = 0.0!
        Me.LTCholesterol.Width = 0.8!
        '
        'LTFiber
        '
        Me.LTFiber.Height = 0.2!
        Me.LTFiber.HyperLink = Nothing
        Me.LTFiber.Left = 9.15!
        Me.LTFiber.Name = "LTFiber"
        Me.LTFiber.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTFiber.Text = ""
        Me.LTFiber.Top = 0.0!
        Me.LTFiber.Width = 0.6499999!
        '
        'LTSodium
        '
        Me.LTSodium.Height = 0.2!
        Me.LTSodium.HyperLink = Nothing
        Me.LTSodium.Left = 9.8!
        Me.LTSodium.Name = "LTSodium"
        Me.LTSodium.Style = "font-size: 9.75pt; font-weight: bold; text-align: right"
        Me.LTSodium.Text = ""
        Me.LTSodium.Top = 0.0!
        Me.LTSodium.Width = 0.65!
        '
        'LTotal
        '
        Me.LTotal.Height = 0.2!
        Me.LTotal.HyperLink = Nothing
        Me.LTotal.Left = 3.328!
        Me.LTotal.Name = "LTotal"
        Me.LTotal.Style = "font-size: 11.25pt; font-weight: bold; text-align: right"
        Me.LTotal.Text = "Meal Total:"
        Me.LTotal.Top = 0.0!
        Me.LTotal.Width = 1.572001!
        '
        'RPSubMealDetail
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.5!
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.EnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LMeal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCalories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCarbs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTProtein, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTSatFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTCholesterol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTFiber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTSodium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents LMeal As DataDynamics.ActiveReports.Label
    Private WithEvents EnName As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents EnUnits As DataDynamics.ActiveReports.TextBox
    Private WithEvents LCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LFat As DataDynamics.ActiveReports.Label
    Private WithEvents LCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LProtein As DataDynamics.ActiveReports.Label
    Private WithEvents LSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents LCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents LFiber As DataDynamics.ActiveReports.Label
    Private WithEvents LSodium As DataDynamics.ActiveReports.Label
    Private WithEvents LTCalories As DataDynamics.ActiveReports.Label
    Private WithEvents LTFat As DataDynamics.ActiveReports.Label
    Private WithEvents LTCarbs As DataDynamics.ActiveReports.Label
    Private WithEvents LTProtein As DataDynamics.ActiveReports.Label
    Private WithEvents LTSatFat As DataDynamics.ActiveReports.Label
    Private WithEvents LTCholesterol As DataDynamics.ActiveReports.Label
    Private WithEvents LTFiber As DataDynamics.ActiveReports.Label
    Private WithEvents LTSodium As DataDynamics.ActiveReports.Label
    Private WithEvents LTotal As DataDynamics.ActiveReports.Label
    Private WithEvents EnNotes As DataDynamics.ActiveReports.TextBox
    Private WithEvents Box As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Line As DataDynamics.ActiveReports.Line
End Class
