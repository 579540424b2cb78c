Partial Class FmAddClient
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents PBCancel As System.Windows.Forms.Button
    Friend WithEvents PBOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EnName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EnClientId As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EnHeight As System.Windows.Forms.TextBox
    Friend WithEvents CmUnits As System.Windows.Forms.ComboBox
    Friend WithEvents CmDOB As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmClientTrainer As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PBAuto As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PBHelp = New System.Windows.Forms.Button
        Me.PBCancel = New System.Windows.Forms.Button
        Me.PBOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.EnName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.EnClientId = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmGender = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.EnHeight = New System.Windows.Forms.TextBox
        Me.CmUnits = New System.Windows.Forms.ComboBox
        Me.PBAuto = New System.Windows.Forms.Button
        Me.CmDOB = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmClientTrainer = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        CType(Me.CmDOB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBHelp.Image = My.Resources.ManageRes._63X39_help
        Me.PBHelp.Location = New System.Drawing.Point(194, 233)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.Size = New System.Drawing.Size(65, 39)
        Me.PBHelp.TabIndex = 11
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'PBCancel
        '
        Me.PBCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBCancel.Image = My.Resources.ManageRes._63X39_cancel
        Me.PBCancel.Location = New System.Drawing.Point(112, 233)
        Me.PBCancel.Name = "PBCancel"
        Me.PBCancel.Size = New System.Drawing.Size(65, 39)
        Me.PBCancel.TabIndex = 9
        Me.PBCancel.UseVisualStyleBackColor = False
        '
        'PBOk
        '
        Me.PBOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBOk.Image = My.Resources.ManageRes._63X39_ok
        Me.PBOk.Location = New System.Drawing.Point(28, 233)
        Me.PBOk.Name = "PBOk"
        Me.PBOk.Size = New System.Drawing.Size(65, 39)
        Me.PBOk.TabIndex = 8
        Me.PBOk.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 14)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Client Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnName
        '
        Me.EnName.Location = New System.Drawing.Point(103, 10)
        Me.EnName.Name = "EnName"
        Me.EnName.Size = New System.Drawing.Size(176, 20)
        Me.EnName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 14)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Client Id:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnClientId
        '
        Me.EnClientId.Location = New System.Drawing.Point(103, 37)
        Me.EnClientId.Name = "EnClientId"
        Me.EnClientId.Size = New System.Drawing.Size(86, 20)
        Me.EnClientId.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 14)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Date of Birth:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 14)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Gender:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CmGender
        '
        Me.CmGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmGender.Location = New System.Drawing.Point(103, 94)
        Me.CmGender.Name = "CmGender"
        Me.CmGender.Size = New System.Drawing.Size(124, 21)
        Me.CmGender.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 14)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Height:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnHeight
        '
        Me.EnHeight.Location = New System.Drawing.Point(103, 122)
        Me.EnHeight.Name = "EnHeight"
        Me.EnHeight.Size = New System.Drawing.Size(33, 20)
        Me.EnHeight.TabIndex = 5
        '
        'CmUnits
        '
        Me.CmUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmUnits.Location = New System.Drawing.Point(140, 122)
        Me.CmUnits.Name = "CmUnits"
        Me.CmUnits.Size = New System.Drawing.Size(100, 21)
        Me.CmUnits.TabIndex = 6
        '
        'PBAuto
        '
        Me.PBAuto.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAuto.Image = My.Resources.ManageRes._63X39_auto_id
        Me.PBAuto.Location = New System.Drawing.Point(206, 36)
        Me.PBAuto.Name = "PBAuto"
        Me.PBAuto.Size = New System.Drawing.Size(65, 39)
        Me.PBAuto.TabIndex = 2
        Me.PBAuto.UseVisualStyleBackColor = False
        '
        'CmDOB
        '
        Me.CmDOB.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.CmDOB.Location = New System.Drawing.Point(103, 65)
        Me.CmDOB.MaskInput = "{date}"
        Me.CmDOB.Name = "CmDOB"
        Me.CmDOB.Size = New System.Drawing.Size(86, 21)
        Me.CmDOB.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(42, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 43)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Date of Birth, Gender, and Height are required for integration with other Maker p" & _
            "roducts.  See Help for more information."
        '
        'CmClientTrainer
        '
        Me.CmClientTrainer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientTrainer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientTrainer.Location = New System.Drawing.Point(103, 149)
        Me.CmClientTrainer.Name = "CmClientTrainer"
        Me.CmClientTrainer.Size = New System.Drawing.Size(124, 21)
        Me.CmClientTrainer.TabIndex = 7
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label66.Location = New System.Drawing.Point(61, 151)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(44, 16)
        Me.Label66.TabIndex = 70
        Me.Label66.Text = "Trainer:"
        '
        'FmAddClient
        '
        Me.AcceptButton = Me.PBOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.CancelButton = Me.PBCancel
        Me.ClientSize = New System.Drawing.Size(286, 276)
        Me.Controls.Add(Me.CmClientTrainer)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CmDOB)
        Me.Controls.Add(Me.PBAuto)
        Me.Controls.Add(Me.CmUnits)
        Me.Controls.Add(Me.EnHeight)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmGender)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EnClientId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EnName)
        Me.Controls.Add(Me.PBHelp)
        Me.Controls.Add(Me.PBCancel)
        Me.Controls.Add(Me.PBOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmAddClient"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Client"
        CType(Me.CmDOB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
