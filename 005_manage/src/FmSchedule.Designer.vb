Partial Class FmSchedule
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents PBRemove As System.Windows.Forms.Button
    Friend WithEvents PBDeleteRecurrence As System.Windows.Forms.Button
    Friend WithEvents PBAdd As System.Windows.Forms.Button
    Friend WithEvents PBEditRecurrence As System.Windows.Forms.Button
    Friend WithEvents LBClients As System.Windows.Forms.ListBox
    Friend WithEvents LCurrent As System.Windows.Forms.Label
    Friend WithEvents GRecurrence As System.Windows.Forms.GroupBox
    Friend WithEvents LApptText As System.Windows.Forms.Label
    Friend WithEvents LMaximum As System.Windows.Forms.Label
    Friend WithEvents LMinimum As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GClass As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmTime As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PBMulti As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EnNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents EnDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmItems As System.Windows.Forms.ComboBox
    Friend WithEvents CmStatus As System.Windows.Forms.ComboBox
    Friend WithEvents CmStaff As System.Windows.Forms.ComboBox
    Friend WithEvents CmClients As System.Windows.Forms.ComboBox
    Friend WithEvents LNotes As System.Windows.Forms.Label
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LClient As System.Windows.Forms.Label
    Friend WithEvents CmDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim SpinEditorButton1 As Infragistics.Win.UltraWinEditors.SpinEditorButton = New Infragistics.Win.UltraWinEditors.SpinEditorButton
        Me.PBRemove = New System.Windows.Forms.Button
        Me.PBDeleteRecurrence = New System.Windows.Forms.Button
        Me.PBAdd = New System.Windows.Forms.Button
        Me.PBEditRecurrence = New System.Windows.Forms.Button
        Me.LBClients = New System.Windows.Forms.ListBox
        Me.LCurrent = New System.Windows.Forms.Label
        Me.GRecurrence = New System.Windows.Forms.GroupBox
        Me.LApptText = New System.Windows.Forms.Label
        Me.LMaximum = New System.Windows.Forms.Label
        Me.LMinimum = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.GClass = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CmTime = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.PBMulti = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.EnNotes = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.EnDuration = New System.Windows.Forms.NumericUpDown
        Me.CmItems = New System.Windows.Forms.ComboBox
        Me.CmStatus = New System.Windows.Forms.ComboBox
        Me.CmStaff = New System.Windows.Forms.ComboBox
        Me.CmClients = New System.Windows.Forms.ComboBox
        Me.LNotes = New System.Windows.Forms.Label
        Me.LStatus = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LClient = New System.Windows.Forms.Label
        Me.CmDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.GRecurrence.SuspendLayout()
        Me.GClass.SuspendLayout()
        CType(Me.CmTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBRemove
        '
        Me.PBRemove.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemove.Image = My.Resources.ManageRes._63X39_remove_clients
        Me.PBRemove.Location = New System.Drawing.Point(252, 179)
        Me.PBRemove.Name = "PBRemove"
        Me.PBRemove.Size = New System.Drawing.Size(65, 39)
        Me.PBRemove.TabIndex = 53
        Me.PBRemove.UseVisualStyleBackColor = False
        '
        'PBDeleteRecurrence
        '
        Me.PBDeleteRecurrence.BackColor = System.Drawing.Color.White
        Me.PBDeleteRecurrence.Image = My.Resources.ManageRes._82X39_remove_recurrence
        Me.PBDeleteRecurrence.Location = New System.Drawing.Point(386, 16)
        Me.PBDeleteRecurrence.Name = "PBDeleteRecurrence"
        Me.PBDeleteRecurrence.Size = New System.Drawing.Size(82, 39)
        Me.PBDeleteRecurrence.TabIndex = 39
        Me.PBDeleteRecurrence.UseVisualStyleBackColor = False
        '
        'PBAdd
        '
        Me.PBAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdd.Image = My.Resources.ManageRes._63X39_add_clients
        Me.PBAdd.Location = New System.Drawing.Point(180, 179)
        Me.PBAdd.Name = "PBAdd"
        Me.PBAdd.Size = New System.Drawing.Size(65, 39)
        Me.PBAdd.TabIndex = 52
        Me.PBAdd.UseVisualStyleBackColor = False
        '
        'PBEditRecurrence
        '
        Me.PBEditRecurrence.BackColor = System.Drawing.Color.White
        Me.PBEditRecurrence.Image = My.Resources.ManageRes._82X39_edit_recurrence
        Me.PBEditRecurrence.Location = New System.Drawing.Point(298, 16)
        Me.PBEditRecurrence.Name = "PBEditRecurrence"
        Me.PBEditRecurrence.Size = New System.Drawing.Size(82, 39)
        Me.PBEditRecurrence.TabIndex = 38
        Me.PBEditRecurrence.UseVisualStyleBackColor = False
        '
        'LBClients
        '
        Me.LBClients.Location = New System.Drawing.Point(101, 49)
        Me.LBClients.Name = "LBClients"
        Me.LBClients.Size = New System.Drawing.Size(270, 121)
        Me.LBClients.TabIndex = 51
        '
        'LCurrent
        '
        Me.LCurrent.BackColor = System.Drawing.SystemColors.Control
        Me.LCurrent.Location = New System.Drawing.Point(433, 26)
        Me.LCurrent.Name = "LCurrent"
        Me.LCurrent.Size = New System.Drawing.Size(28, 13)
        Me.LCurrent.TabIndex = 40
        '
        'GRecurrence
        '
        Me.GRecurrence.Controls.Add(Me.PBDeleteRecurrence)
        Me.GRecurrence.Controls.Add(Me.PBEditRecurrence)
        Me.GRecurrence.Controls.Add(Me.LApptText)
        Me.GRecurrence.Location = New System.Drawing.Point(5, 125)
        Me.GRecurrence.Name = "GRecurrence"
        Me.GRecurrence.Size = New System.Drawing.Size(474, 66)
        Me.GRecurrence.TabIndex = 68
        Me.GRecurrence.TabStop = False
        Me.GRecurrence.Text = "Recurrence Information:"
        '
        'LApptText
        '
        Me.LApptText.BackColor = System.Drawing.SystemColors.Control
        Me.LApptText.Location = New System.Drawing.Point(6, 16)
        Me.LApptText.Name = "LApptText"
        Me.LApptText.Size = New System.Drawing.Size(286, 42)
        Me.LApptText.TabIndex = 32
        Me.LApptText.Text = "This appointment repeats every other week on Monday and Thursday ending by 12/31/0" & _
            "7."
        '
        'LMaximum
        '
        Me.LMaximum.BackColor = System.Drawing.SystemColors.Control
        Me.LMaximum.Location = New System.Drawing.Point(289, 26)
        Me.LMaximum.Name = "LMaximum"
        Me.LMaximum.Size = New System.Drawing.Size(28, 13)
        Me.LMaximum.TabIndex = 39
        '
        'LMinimum
        '
        Me.LMinimum.BackColor = System.Drawing.SystemColors.Control
        Me.LMinimum.Location = New System.Drawing.Point(135, 26)
        Me.LMinimum.Name = "LMinimum"
        Me.LMinimum.Size = New System.Drawing.Size(28, 13)
        Me.LMinimum.TabIndex = 38
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(318, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Current Class Size:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(164, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(124, 13)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Maximum Class Size:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Minimum Class Size:"
        '
        'GClass
        '
        Me.GClass.Controls.Add(Me.LBClients)
        Me.GClass.Controls.Add(Me.PBRemove)
        Me.GClass.Controls.Add(Me.PBAdd)
        Me.GClass.Controls.Add(Me.LCurrent)
        Me.GClass.Controls.Add(Me.LMaximum)
        Me.GClass.Controls.Add(Me.LMinimum)
        Me.GClass.Controls.Add(Me.Label7)
        Me.GClass.Controls.Add(Me.Label6)
        Me.GClass.Controls.Add(Me.Label11)
        Me.GClass.Location = New System.Drawing.Point(5, 197)
        Me.GClass.Name = "GClass"
        Me.GClass.Size = New System.Drawing.Size(474, 224)
        Me.GClass.TabIndex = 69
        Me.GClass.TabStop = False
        Me.GClass.Text = "Class Information:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Location = New System.Drawing.Point(45, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "Time:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmTime
        '
        Me.CmTime.ButtonsRight.Add(SpinEditorButton1)
        Me.CmTime.DateTime = Date.Now
        Me.CmTime.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.CmTime.Location = New System.Drawing.Point(106, 27)
        Me.CmTime.MaskInput = "{time}"
        Me.CmTime.Name = "CmTime"
        Me.CmTime.Size = New System.Drawing.Size(136, 21)
        Me.CmTime.SpinWrap = True
        Me.CmTime.TabIndex = 49
        Me.CmTime.Value = Date.Now
        '
        'PBMulti
        '
        Me.PBMulti.BackColor = System.Drawing.Color.White
        Me.PBMulti.Image = My.Resources.ManageRes._63X39_multiple_staff
        Me.PBMulti.Location = New System.Drawing.Point(202, 80)
        Me.PBMulti.Name = "PBMulti"
        Me.PBMulti.Size = New System.Drawing.Size(63, 39)
        Me.PBMulti.TabIndex = 59
        Me.PBMulti.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(45, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnNotes
        '
        Me.EnNotes.Location = New System.Drawing.Point(5, 439)
        Me.EnNotes.MaxLength = 255
        Me.EnNotes.Multiline = True
        Me.EnNotes.Name = "EnNotes"
        Me.EnNotes.Size = New System.Drawing.Size(474, 57)
        Me.EnNotes.TabIndex = 61
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Location = New System.Drawing.Point(152, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 14)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Minutes"
        '
        'EnDuration
        '
        Me.EnDuration.Location = New System.Drawing.Point(106, 77)
        Me.EnDuration.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.EnDuration.Name = "EnDuration"
        Me.EnDuration.Size = New System.Drawing.Size(44, 20)
        Me.EnDuration.TabIndex = 53
        '
        'CmItems
        '
        Me.CmItems.Location = New System.Drawing.Point(106, 52)
        Me.CmItems.Name = "CmItems"
        Me.CmItems.Size = New System.Drawing.Size(136, 21)
        Me.CmItems.TabIndex = 51
        '
        'CmStatus
        '
        Me.CmStatus.Location = New System.Drawing.Point(314, 2)
        Me.CmStatus.Name = "CmStatus"
        Me.CmStatus.Size = New System.Drawing.Size(165, 21)
        Me.CmStatus.TabIndex = 54
        '
        'CmStaff
        '
        Me.CmStaff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmStaff.Location = New System.Drawing.Point(314, 52)
        Me.CmStaff.Name = "CmStaff"
        Me.CmStaff.Size = New System.Drawing.Size(165, 21)
        Me.CmStaff.TabIndex = 58
        '
        'CmClients
        '
        Me.CmClients.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClients.Location = New System.Drawing.Point(314, 27)
        Me.CmClients.Name = "CmClients"
        Me.CmClients.Size = New System.Drawing.Size(165, 21)
        Me.CmClients.TabIndex = 56
        '
        'LNotes
        '
        Me.LNotes.BackColor = System.Drawing.SystemColors.Control
        Me.LNotes.Location = New System.Drawing.Point(4, 424)
        Me.LNotes.Name = "LNotes"
        Me.LNotes.Size = New System.Drawing.Size(38, 14)
        Me.LNotes.TabIndex = 60
        Me.LNotes.Text = "Notes:"
        Me.LNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LStatus
        '
        Me.LStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LStatus.Location = New System.Drawing.Point(268, 7)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(42, 14)
        Me.LStatus.TabIndex = 57
        Me.LStatus.Text = "Status:"
        Me.LStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(52, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 14)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Duration:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(2, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 14)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Session/Class:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(265, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 14)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Staff:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LClient
        '
        Me.LClient.BackColor = System.Drawing.SystemColors.Control
        Me.LClient.Location = New System.Drawing.Point(273, 29)
        Me.LClient.Name = "LClient"
        Me.LClient.Size = New System.Drawing.Size(38, 14)
        Me.LClient.TabIndex = 48
        Me.LClient.Text = "Client:"
        Me.LClient.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmDate
        '
        Me.CmDate.DateTime = New Date(2005, 5, 16, 0, 0, 0, 0)
        Me.CmDate.Location = New System.Drawing.Point(106, 2)
        Me.CmDate.MaskInput = "{date}"
        Me.CmDate.Name = "CmDate"
        Me.CmDate.Nullable = False
        Me.CmDate.Size = New System.Drawing.Size(136, 21)
        Me.CmDate.TabIndex = 47
        Me.CmDate.Value = New Date(2005, 5, 16, 0, 0, 0, 0)
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(301, 498)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 64
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(216, 498)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 63
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(131, 498)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 62
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'FmSchedule
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.ClientSize = New System.Drawing.Size(484, 540)
        Me.Controls.Add(Me.GRecurrence)
        Me.Controls.Add(Me.GClass)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CmTime)
        Me.Controls.Add(Me.PBMulti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EnNotes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.EnDuration)
        Me.Controls.Add(Me.CmItems)
        Me.Controls.Add(Me.CmStatus)
        Me.Controls.Add(Me.CmStaff)
        Me.Controls.Add(Me.CmClients)
        Me.Controls.Add(Me.LNotes)
        Me.Controls.Add(Me.LStatus)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LClient)
        Me.Controls.Add(Me.CmDate)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmSchedule"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add/Edit Appointment"
        Me.GRecurrence.ResumeLayout(False)
        Me.GClass.ResumeLayout(False)
        Me.GClass.PerformLayout()
        CType(Me.CmTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
