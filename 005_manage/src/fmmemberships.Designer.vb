<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmMemberships
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMemberships))
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style14 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style15 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style16 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Me.PBDelete = New System.Windows.Forms.Button
        Me.PBDone = New System.Windows.Forms.Button
        Me.PBAdd = New System.Windows.Forms.Button
        Me.PBEdit = New System.Windows.Forms.Button
        Me.GRMemberships = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        CType(Me.GRMemberships, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBDelete
        '
        Me.PBDelete.AccessibleDescription = "Delete"
        Me.PBDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDelete.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDelete.Image = My.Resources.ManageRes._70X32_remove
        Me.PBDelete.Location = New System.Drawing.Point(315, 198)
        Me.PBDelete.Name = "PBDelete"
        Me.PBDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDelete.Size = New System.Drawing.Size(72, 32)
        Me.PBDelete.TabIndex = 6
        Me.PBDelete.UseVisualStyleBackColor = False
        '
        'PBDone
        '
        Me.PBDone.AccessibleDescription = "Done"
        Me.PBDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDone.Image = My.Resources.ManageRes._63X39_done
        Me.PBDone.Location = New System.Drawing.Point(228, 236)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(65, 39)
        Me.PBDone.TabIndex = 7
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'PBAdd
        '
        Me.PBAdd.AccessibleDescription = "Add"
        Me.PBAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdd.Image = My.Resources.ManageRes._70X32_add
        Me.PBAdd.Location = New System.Drawing.Point(133, 198)
        Me.PBAdd.Name = "PBAdd"
        Me.PBAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdd.Size = New System.Drawing.Size(72, 32)
        Me.PBAdd.TabIndex = 5
        Me.PBAdd.UseVisualStyleBackColor = False
        '
        'PBEdit
        '
        Me.PBEdit.AccessibleDescription = "Edit"
        Me.PBEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBEdit.Image = My.Resources.ManageRes._70X32_edit
        Me.PBEdit.Location = New System.Drawing.Point(224, 198)
        Me.PBEdit.Name = "PBEdit"
        Me.PBEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBEdit.Size = New System.Drawing.Size(72, 32)
        Me.PBEdit.TabIndex = 8
        Me.PBEdit.UseVisualStyleBackColor = False
        '
        'GRMemberships
        '
        Me.GRMemberships.AllowColSelect = False
        Me.GRMemberships.AllowUpdate = False
        Me.GRMemberships.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRMemberships.CaptionHeight = 17
        Me.GRMemberships.CaptionStyle = Style1
        Me.GRMemberships.CollapseColor = System.Drawing.Color.Black
        Me.GRMemberships.EditorStyle = Style13
        Me.GRMemberships.EvenRowStyle = Style14
        Me.GRMemberships.ExpandColor = System.Drawing.Color.Black
        Me.GRMemberships.FilterBarStyle = Style15
        Me.GRMemberships.FooterStyle = Style2
        Me.GRMemberships.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRMemberships.GroupStyle = Style3
        Me.GRMemberships.HeadingStyle = Style4
        Me.GRMemberships.HighLightRowStyle = Style5
        Me.GRMemberships.Images.Add(CType(resources.GetObject("GRMemberships.Images"), System.Drawing.Image))
        Me.GRMemberships.InactiveStyle = Style6
        Me.GRMemberships.Location = New System.Drawing.Point(12, 12)
        Me.GRMemberships.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRMemberships.Name = "GRMemberships"
        Me.GRMemberships.OddRowStyle = Style16
        Me.GRMemberships.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRMemberships.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRMemberships.PreviewInfo.ZoomFactor = 75
        Me.GRMemberships.PrintInfo.PageSettings = CType(resources.GetObject("GRPrices.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRMemberships.RecordSelectorStyle = Style7
        Me.GRMemberships.RecordSelectorWidth = 17
        Me.GRMemberships.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRMemberships.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRMemberships.RowHeight = 15
        Me.GRMemberships.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRMemberships.SelectedStyle = Style8
        Me.GRMemberships.Size = New System.Drawing.Size(496, 180)
        Me.GRMemberships.Style = Style9
        Me.GRMemberships.TabIndex = 9
        Me.GRMemberships.Text = "C1TrueDBGrid1"
        Me.GRMemberships.PropBag = resources.GetString("GRMemberships.PropBag")
        '
        'FmMemberships
        '
        Me.AcceptButton = Me.PBDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBDone
        Me.ClientSize = New System.Drawing.Size(520, 287)
        Me.Controls.Add(Me.GRMemberships)
        Me.Controls.Add(Me.PBEdit)
        Me.Controls.Add(Me.PBDelete)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.PBAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmMemberships"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Membership Information"
        CType(Me.GRMemberships, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents PBDelete As System.Windows.Forms.Button
    Public WithEvents PBDone As System.Windows.Forms.Button
    Public WithEvents PBAdd As System.Windows.Forms.Button
    Public WithEvents PBEdit As System.Windows.Forms.Button
    Friend WithEvents GRMemberships As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
