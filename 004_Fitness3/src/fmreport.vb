' Shows an ActiveReports document in a viewer, adds an "Export to PDF" button to its toolbar, and
' handles toolbar clicks. In demo mode it blocks printing, copying and exporting with a message.
' The caller either sets rpt to a built report or sets RptSettings before the form loads. Load
' then binds the document to the viewer, and VR_ToolClick reads the same rpt when exporting.
Imports DataDynamics
Friend Class FmReport
    ''' <summary>
    ''' Consulted only when rpt is still Nothing at load time.
    ''' </summary>
    Public RptSettings As CReport
    Public CancelFlag As Boolean = True
    ''' <summary>
    ''' Set before showing to display an already built report; otherwise Load fills it from
    ''' RptSettings.
    ''' </summary>
    Public rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub FmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Btn24 As New ActiveReports.Toolbar.Button
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Icon = FMain.Icon
        ' If rpt is left Nothing, RptSettings must be set, or this call fails.
        If rpt Is Nothing Then rpt = RptSettings.GetReport
        ARV.Document = rpt.Document

        Btn24.Caption = "&Export to PDF..."

        ' VR_ToolClick recognizes the export button by this id.
        Btn24.Id = 24
        ' Inserting at index 3 shifts later tools right, so Tools(4) below counts positions after
        ' this insertion.
        ARV.Toolbar.Tools.Insert(3, Btn24)

        ' Hidden and disabled tools are one layer of protection; VR_ToolClick separately refuses
        ' ids 2 and 4 in demo mode.
        If Security.Demo Then
            ARV.Toolbar.Tools(2).Visible = False
            ARV.Toolbar.Tools(4).Visible = False
            ARV.Toolbar.Tools(2).Enabled = False
            ARV.Toolbar.Tools(4).Enabled = False
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub VR_ToolClick(ByVal sender As Object, _
        ByVal e As ActiveReports.Toolbar.ToolClickEventArgs) _
        Handles ARV.ToolClick
        ' The demo branches come before the export branch, so id 24 in demo mode shows a message
        ' instead of exporting.
        If Security.Demo And e.Tool.Id = 2 Then
            MsgBox("Handouts may not be printed while running the demo. Please call " _
                & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " _
                & GetReg("SupplierPhone", "1-800-555-0100") _
                & " to order program.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Security.Demo And e.Tool.Id = 4 Then
            MsgBox("Handouts may not be copied while running the demo. Please call " _
                & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " _
                & GetReg("SupplierPhone", "1-800-555-0100") _
                & " to order program.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf Security.Demo And e.Tool.Id = 24 Then
            MsgBox("Handouts may not be exported while running the demo. Please call " _
                & GetReg("Supplier", "ElteTo Systems, Inc.") & " at " _
                & GetReg("SupplierPhone", "1-800-555-0100") _
                & " to order program.", MsgBoxStyle.OkOnly, Security.Title)
        ElseIf e.Tool.Id = 24 Then ' export to PDF
            Dim fsd As New System.Windows.Forms.SaveFileDialog
            fsd.CheckPathExists = True
            fsd.AddExtension = True
            fsd.DefaultExt = ".pdf"
            fsd.FileName = Security.Title & ".pdf"
            fsd.Filter = "PDF Files (*.pdf)|*.pdf"
            fsd.OverwritePrompt = True
            fsd.Title = "Specify where to save the exported report:"
            fsd.ValidateNames = True
            ' Cancelling exits before the wait cursor is set.
            If fsd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim P1 As New ActiveReports.Export.Pdf.PdfExport
            Try
                P1.Export(rpt.Document, fsd.FileName)
            Catch ex As Exception
                MsgBox("Unable to export. " & ex.Message, MsgBoxStyle.OkOnly, Security.Title)
            End Try

        End If
    End Sub

End Class
