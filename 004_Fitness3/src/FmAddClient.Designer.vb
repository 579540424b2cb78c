<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmAddClient
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EnDOB As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents EnClientName As System.Windows.Forms.TextBox
    Friend WithEvents CMGender As System.Windows.Forms.ComboBox
    Friend WithEvents EnClientId As System.Windows.Forms.TextBox
    Friend WithEvents EnHeight As System.Windows.Forms.TextBox
    Friend WithEvents PBAuto As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents CmUnits As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.EnClientName = New System.Windows.Forms.TextBox()
        Me.CMGender = New System.Windows.Forms.ComboBox()
        Me.EnClientId = New System.Windows.Forms.TextBox()
        Me.EnHeight = New System.Windows.Forms.TextBox()
        Me.PBAuto = New System.Windows.Forms.Button()
        Me.PBOk = New System.Windows.Forms.Button()
        Me.PBCancel = New System.Windows.Forms.Button()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.CmUnits = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EnDOB = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnClientName
        '
        Me.EnClientName.AcceptsReturn = True
        Me.EnClientName.BackColor = System.Drawing.SystemColors.Window
        Me.EnClientName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnClientName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnClientName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnClientName.Location = New System.Drawing.Point(91, 10)
        Me.EnClientName.MaxLength = 0
        Me.EnClientName.Name = "EnClientName"
        Me.EnClientName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnClientName.Size = New System.Drawing.Size(152, 20)
        Me.EnClientName.TabIndex = 0
        Me.EnClientName.Tag = "Client Name:"
        '
        'CMGender
        '
        Me.CMGender.BackColor = System.Drawing.SystemColors.Window
        Me.CMGender.Cursor = System.Windows.Forms.Cursors.Default
        Me.CMGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CMGender.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMGender.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CMGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.CMGender.Location = New System.Drawing.Point(91, 93)
        Me.CMGender.Name = "CMGender"
        Me.CMGender.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CMGender.Size = New System.Drawing.Size(106, 22)
        Me.CMGender.TabIndex = 4
        Me.CMGender.Tag = "Gender:"
        '
        'EnClientId
        '
        Me.EnClientId.AcceptsReturn = True
        Me.EnClientId.BackColor = System.Drawing.SystemColors.Window
        Me.EnClientId.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnClientId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnClientId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnClientId.Location = New System.Drawing.Point(91, 38)
        Me.EnClientId.MaxLength = 0
        Me.EnClientId.Name = "EnClientId"
        Me.EnClientId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnClientId.Size = New System.Drawing.Size(102, 20)
        Me.EnClientId.TabIndex = 1
        Me.EnClientId.Tag = "Client Id:"
        '
        'EnHeight
        '
        Me.EnHeight.AcceptsReturn = True
        Me.EnHeight.BackColor = System.Drawing.SystemColors.Window
        Me.EnHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnHeight.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnHeight.Location = New System.Drawing.Point(91, 123)
        Me.EnHeight.MaxLength = 0
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnHeight.Size = New System.Drawing.Size(51, 20)
        Me.EnHeight.TabIndex = 5
        Me.EnHeight.Tag = "Height:"
        '
        'PBAuto
        '
        Me.PBAuto.BackColor = System.Drawing.SystemColors.Control
        Me.PBAuto.BackgroundImage = My.Resources.auto_id_A
        Me.PBAuto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBAuto.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAuto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAuto.Location = New System.Drawing.Point(203, 37)
        Me.PBAuto.Name = "PBAuto"
        Me.PBAuto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAuto.Size = New System.Drawing.Size(68, 40)
        Me.PBAuto.TabIndex = 2
        Me.PBAuto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBAuto.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.SystemColors.Control
        Me.PBOk.BackgroundImage = My.Resources.ok_A
        Me.PBOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBOk.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBOk.Location = New System.Drawing.Point(30, 167)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBOk.Size = New System.Drawing.Size(68, 40)
        Me.PBOk.TabIndex = 7
        Me.PBOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.SystemColors.Control
        Me.PBCancel.BackgroundImage = My.Resources.cancel_A
        Me.PBCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBCancel.Location = New System.Drawing.Point(118, 167)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBCancel.Size = New System.Drawing.Size(68, 40)
        Me.PBCancel.TabIndex = 8
        Me.PBCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = My.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(206, 167)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(68, 40)
        Me.PBHelp.TabIndex = 9
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'CmUnits
        '
        Me.CmUnits.BackColor = System.Drawing.SystemColors.Window
        Me.CmUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmUnits.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmUnits.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmUnits.Location = New System.Drawing.Point(150, 122)
        Me.CmUnits.Name = "CmUnits"
        Me.CmUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmUnits.Size = New System.Drawing.Size(96, 22)
        Me.CmUnits.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(7, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Client Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(7, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Height:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(7, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Gender:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(7, 68)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 15)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Date of Birth:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(7, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 15)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Client Id:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnDOB
        '
        Me.EnDOB.DateButtons.Add(DateButton1)
        Me.EnDOB.Location = New System.Drawing.Point(91, 65)
        Me.EnDOB.Name = "EnDOB"
        Me.EnDOB.NonAutoSizeHeight = 21
        Me.EnDOB.Size = New System.Drawing.Size(106, 21)
        Me.EnDOB.TabIndex = 3
        Me.EnDOB.Value = ""
        '
        'FmAddClient
        '
        Me.AcceptButton = Me.PBOk
        Me.BackColor = System.Drawing.Color.FromArgb(165, 165, 165)
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(286, 220)
        Me.Controls.Add(Me.EnDOB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EnClientName)
        Me.Controls.Add(Me.CMGender)
        Me.Controls.Add(Me.EnClientId)
        Me.Controls.Add(Me.EnHeight)
        Me.Controls.Add(Me.PBOk)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.CmUnits)
        Me.Controls.Add(Me.PBAuto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddClient"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Client"
        CType(Me.EnDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
