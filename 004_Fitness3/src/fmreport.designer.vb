Partial Friend Class FmReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ARV As DataDynamics.ActiveReports.Viewer.Viewer
    Private Sub InitializeComponent()
        Me.ARV = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.SuspendLayout()
        '
        'ARV
        '
        Me.ARV.BackColor = System.Drawing.SystemColors.Control
        Me.ARV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ARV.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.ARV.Location = New System.Drawing.Point(0, 0)
        Me.ARV.Name = "ARV"
        Me.ARV.ReportViewer.CurrentPage = 0
        Me.ARV.ReportViewer.MultiplePageCols = 3
        Me.ARV.ReportViewer.MultiplePageRows = 2
        Me.ARV.ReportViewer.RepositionPage = True
        Me.ARV.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.MultiplePage
        Me.ARV.Size = New System.Drawing.Size(809, 490)
        Me.ARV.TabIndex = 0
        Me.ARV.TableOfContents.Text = "Table Of Contents"
        Me.ARV.TableOfContents.Width = 200
        Me.ARV.TabTitleLength = 35
        Me.ARV.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'FmReport
        '
        Me.ClientSize = New System.Drawing.Size(809, 490)
        Me.Controls.Add(Me.ARV)
        Me.Name = "FmReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub

End Class
