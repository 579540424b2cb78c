<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents VR As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents TX As TXTextControl.TextControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Selection3 As TXTextControl.Selection = New TXTextControl.Selection
        Dim ListFormat1 As TXTextControl.ListFormat = New TXTextControl.ListFormat
        Dim ParagraphFormat3 As TXTextControl.ParagraphFormat = New TXTextControl.ParagraphFormat
        Me.VR = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.TX = New TXTextControl.TextControl
        Me.SuspendLayout()
        '
        'VR
        '
        Me.VR.BackColor = System.Drawing.SystemColors.Control
        Me.VR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VR.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.VR.Location = New System.Drawing.Point(0, 0)
        Me.VR.Name = "VR"
        '
        'VR.ReportViewer
        '
        Me.VR.ReportViewer.BackColor = System.Drawing.SystemColors.Control
        Me.VR.ReportViewer.CurrentPage = 0
        Me.VR.ReportViewer.MultiplePageCols = 3
        Me.VR.ReportViewer.MultiplePageRows = 2
        Me.VR.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.VR.Size = New System.Drawing.Size(782, 506)
        Me.VR.TabIndex = 0
        Me.VR.TableOfContents.Text = "Contents"
        Me.VR.TableOfContents.Width = 200
        Me.VR.TabTitleLength = 35
        '
        'VR.Toolbar
        '
        Me.VR.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'TX
        '
        Me.TX.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TX.Location = New System.Drawing.Point(162, 340)
        Me.TX.Name = "TX"
        Selection3.FontName = "Arial"
        Selection3.FontSize = 200
        Selection3.ForeColor = System.Drawing.SystemColors.WindowText
        Selection3.FormattingStyle = "[Normal]"
        ListFormat1.CharAfterNumber = Global.Microsoft.VisualBasic.ChrW(0)
        ListFormat1.HangingIndent = 0
        Selection3.ListFormat = ListFormat1
        ParagraphFormat3.AbsoluteLineSpacing = 231
        Selection3.ParagraphFormat = ParagraphFormat3
        Selection3.Text = "TextControl1"
        Selection3.TextBackColor = System.Drawing.SystemColors.Window
        Me.TX.Selection = Selection3
        Me.TX.Size = New System.Drawing.Size(75, 23)
        Me.TX.TabIndex = 1
        Me.TX.Text = "TextControl1"
        Me.TX.ViewMode = TXTextControl.ViewMode.Normal
        Me.TX.Visible = False
        '
        'FmPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(782, 506)
        Me.Controls.Add(Me.TX)
        Me.Controls.Add(Me.VR)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 200)
        Me.Name = "FmPreview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)

    End Sub

End Class
