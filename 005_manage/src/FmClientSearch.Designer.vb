<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmClientSearch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GRClients As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Friend WithEvents EnId As System.Windows.Forms.TextBox
    Friend WithEvents EnDOB As System.Windows.Forms.TextBox
    Friend WithEvents EnPhone As System.Windows.Forms.TextBox
    Friend WithEvents EnZip As System.Windows.Forms.TextBox
    Friend WithEvents PBSearch As System.Windows.Forms.Button
    Friend WithEvents PBClear As System.Windows.Forms.Button
    Friend WithEvents PBSelect As System.Windows.Forms.Button
    Friend WithEvents PBDeactivate As System.Windows.Forms.Button
    Friend WithEvents PBReactivate As System.Windows.Forms.Button
    Friend WithEvents PBDelete As System.Windows.Forms.Button
    Friend WithEvents PBChangeUser As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents RBInactive As System.Windows.Forms.RadioButton
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents RBActive As System.Windows.Forms.RadioButton
    Friend WithEvents CBAdmin As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmClientSearch))
        Dim Style1 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style2 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style3 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style4 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style5 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style6 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style7 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style8 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style9 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style10 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style11 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style12 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style = New C1.Win.C1TrueDBGrid.Style
        Me.GRClients = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.EnName = New System.Windows.Forms.TextBox
        Me.EnId = New System.Windows.Forms.TextBox
        Me.EnDOB = New System.Windows.Forms.TextBox
        Me.EnPhone = New System.Windows.Forms.TextBox
        Me.EnZip = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBInactive = New System.Windows.Forms.RadioButton
        Me.RBAll = New System.Windows.Forms.RadioButton
        Me.RBActive = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CBAdmin = New System.Windows.Forms.CheckBox
        Me.PBSearch = New System.Windows.Forms.Button
        Me.PBClear = New System.Windows.Forms.Button
        Me.PBSelect = New System.Windows.Forms.Button
        Me.PBDeactivate = New System.Windows.Forms.Button
        Me.PBReactivate = New System.Windows.Forms.Button
        Me.PBDelete = New System.Windows.Forms.Button
        Me.PBChangeUser = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBHelp = New System.Windows.Forms.Button
        CType(Me.GRClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GRClients
        '
        Me.GRClients.AllowColSelect = False
        Me.GRClients.AllowFilter = False
        Me.GRClients.AllowSort = False
        Me.GRClients.BackgroundImage = My.Resources.ManageRes.BlueStripeTile
        Me.GRClients.CaptionHeight = 17
        Me.GRClients.CaptionStyle = Style1
        Me.GRClients.CollapseColor = System.Drawing.Color.Black
        Me.GRClients.DataMember = "Client"
        Me.GRClients.EditorStyle = Style2
        Me.GRClients.EvenRowStyle = Style3
        Me.GRClients.ExpandColor = System.Drawing.Color.Black
        Me.GRClients.FilterBarStyle = Style4
        Me.GRClients.FooterStyle = Style5
        Me.GRClients.GroupByCaption = "Drag a column header here to group by that column"
        Me.GRClients.GroupStyle = Style6
        Me.GRClients.HeadingStyle = Style7
        Me.GRClients.HighLightRowStyle = Style8
        Me.GRClients.Images.Add(CType(resources.GetObject("GRClients.Images"), System.Drawing.Image))
        Me.GRClients.InactiveStyle = Style9
        Me.GRClients.Location = New System.Drawing.Point(6, 138)
        Me.GRClients.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.GRClients.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.None
        Me.GRClients.Name = "GRClients"
        Me.GRClients.OddRowStyle = Style10
        Me.GRClients.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GRClients.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GRClients.PreviewInfo.ZoomFactor = 75
        Me.GRClients.PrintInfo.PageSettings = CType(resources.GetObject("GRClients.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GRClients.RecordSelectorStyle = Style11
        Me.GRClients.RecordSelectorWidth = 17
        Me.GRClients.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GRClients.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GRClients.RowHeight = 15
        Me.GRClients.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GRClients.SelectedStyle = Style12
        Me.GRClients.Size = New System.Drawing.Size(554, 184)
        Me.GRClients.Style = Style13
        Me.GRClients.TabIndex = 9
        Me.GRClients.Text = "C1TrueDBGrid1"
        Me.GRClients.PropBag = resources.GetString("GRClients.PropBag")
        '
        'EnName
        '
        Me.EnName.Location = New System.Drawing.Point(138, 9)
        Me.EnName.Name = "EnName"
        Me.EnName.Size = New System.Drawing.Size(132, 20)
        Me.EnName.TabIndex = 0
        '
        'EnId
        '
        Me.EnId.Location = New System.Drawing.Point(138, 33)
        Me.EnId.Name = "EnId"
        Me.EnId.Size = New System.Drawing.Size(132, 20)
        Me.EnId.TabIndex = 1
        '
        'EnDOB
        '
        Me.EnDOB.Location = New System.Drawing.Point(138, 57)
        Me.EnDOB.Name = "EnDOB"
        Me.EnDOB.Size = New System.Drawing.Size(132, 20)
        Me.EnDOB.TabIndex = 2
        '
        'EnPhone
        '
        Me.EnPhone.Location = New System.Drawing.Point(138, 81)
        Me.EnPhone.Name = "EnPhone"
        Me.EnPhone.Size = New System.Drawing.Size(132, 20)
        Me.EnPhone.TabIndex = 3
        '
        'EnZip
        '
        Me.EnZip.Location = New System.Drawing.Point(138, 105)
        Me.EnZip.Name = "EnZip"
        Me.EnZip.Size = New System.Drawing.Size(132, 20)
        Me.EnZip.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBInactive)
        Me.GroupBox1.Controls.Add(Me.RBAll)
        Me.GroupBox1.Controls.Add(Me.RBActive)
        Me.GroupBox1.Location = New System.Drawing.Point(310, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(148, 80)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show:"
        '
        'RBInactive
        '
        Me.RBInactive.Location = New System.Drawing.Point(14, 56)
        Me.RBInactive.Name = "RBInactive"
        Me.RBInactive.Size = New System.Drawing.Size(126, 18)
        Me.RBInactive.TabIndex = 2
        Me.RBInactive.Text = "Inactive Clients Only"
        '
        'RBAll
        '
        Me.RBAll.Location = New System.Drawing.Point(14, 37)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.Size = New System.Drawing.Size(126, 18)
        Me.RBAll.TabIndex = 1
        Me.RBAll.Text = "All Clients"
        '
        'RBActive
        '
        Me.RBActive.Location = New System.Drawing.Point(14, 18)
        Me.RBActive.Name = "RBActive"
        Me.RBActive.Size = New System.Drawing.Size(126, 18)
        Me.RBActive.TabIndex = 0
        Me.RBActive.Text = "Active Clients Only"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(50, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(50, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Client Id:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(50, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Date of Birth:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(50, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Phone Number:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(50, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Zip Code:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CBAdmin
        '
        Me.CBAdmin.Location = New System.Drawing.Point(430, 100)
        Me.CBAdmin.Name = "CBAdmin"
        Me.CBAdmin.Size = New System.Drawing.Size(106, 28)
        Me.CBAdmin.TabIndex = 8
        Me.CBAdmin.Text = "Show Clients for All Trainers"
        '
        'PBSearch
        '
        Me.PBSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBSearch.Image = My.Resources.ManageRes._63X39_client_search
        Me.PBSearch.Location = New System.Drawing.Point(286, 98)
        Me.PBSearch.Name = "PBSearch"
        Me.PBSearch.Size = New System.Drawing.Size(65, 39)
        Me.PBSearch.TabIndex = 6
        Me.PBSearch.UseVisualStyleBackColor = False
        '
        'PBClear
        '
        Me.PBClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBClear.Image = My.Resources.ManageRes._63X39_clear
        Me.PBClear.Location = New System.Drawing.Point(358, 98)
        Me.PBClear.Name = "PBClear"
        Me.PBClear.Size = New System.Drawing.Size(65, 39)
        Me.PBClear.TabIndex = 7
        Me.PBClear.UseVisualStyleBackColor = False
        '
        'PBSelect
        '
        Me.PBSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBSelect.Image = My.Resources.ManageRes._63X39_select_client
        Me.PBSelect.Location = New System.Drawing.Point(22, 326)
        Me.PBSelect.Name = "PBSelect"
        Me.PBSelect.Size = New System.Drawing.Size(65, 39)
        Me.PBSelect.TabIndex = 11
        Me.PBSelect.UseVisualStyleBackColor = False
        '
        'PBDeactivate
        '
        Me.PBDeactivate.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeactivate.Image = My.Resources.ManageRes._63X39_deactivate
        Me.PBDeactivate.Location = New System.Drawing.Point(98, 326)
        Me.PBDeactivate.Name = "PBDeactivate"
        Me.PBDeactivate.Size = New System.Drawing.Size(65, 39)
        Me.PBDeactivate.TabIndex = 12
        Me.PBDeactivate.UseVisualStyleBackColor = False
        '
        'PBReactivate
        '
        Me.PBReactivate.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBReactivate.Image = My.Resources.ManageRes._63X39_reactivate
        Me.PBReactivate.Location = New System.Drawing.Point(174, 326)
        Me.PBReactivate.Name = "PBReactivate"
        Me.PBReactivate.Size = New System.Drawing.Size(65, 39)
        Me.PBReactivate.TabIndex = 13
        Me.PBReactivate.UseVisualStyleBackColor = False
        '
        'PBDelete
        '
        Me.PBDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDelete.Image = My.Resources.ManageRes._63X39_delete
        Me.PBDelete.Location = New System.Drawing.Point(250, 326)
        Me.PBDelete.Name = "PBDelete"
        Me.PBDelete.Size = New System.Drawing.Size(65, 39)
        Me.PBDelete.TabIndex = 14
        Me.PBDelete.UseVisualStyleBackColor = False
        '
        'PBChangeUser
        '
        Me.PBChangeUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBChangeUser.Image = My.Resources.ManageRes._63X39_change_user
        Me.PBChangeUser.Location = New System.Drawing.Point(326, 326)
        Me.PBChangeUser.Name = "PBChangeUser"
        Me.PBChangeUser.Size = New System.Drawing.Size(65, 39)
        Me.PBChangeUser.TabIndex = 15
        Me.PBChangeUser.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(402, 326)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 16
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(478, 326)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 17
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'FmClientSearch
        '
        Me.AcceptButton = Me.PBSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(566, 366)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBChangeUser)
        Me.Controls.Add(Me.PBDelete)
        Me.Controls.Add(Me.PBReactivate)
        Me.Controls.Add(Me.PBDeactivate)
        Me.Controls.Add(Me.PBSelect)
        Me.Controls.Add(Me.PBClear)
        Me.Controls.Add(Me.PBSearch)
        Me.Controls.Add(Me.CBAdmin)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EnZip)
        Me.Controls.Add(Me.EnPhone)
        Me.Controls.Add(Me.EnDOB)
        Me.Controls.Add(Me.EnId)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.GRClients)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmClientSearch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Search for Client"
        CType(Me.GRClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
