<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FmRMR
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PBDone = New System.Windows.Forms.Button()
        Me.PBHelp = New System.Windows.Forms.Button()
        Me.RBBenedict = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.EnCustom = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RBCustom = New System.Windows.Forms.RadioButton()
        Me.RBKatch = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RBMifflin = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EnCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBDone
        '
        Me.PBDone.BackColor = System.Drawing.SystemColors.Control
        Me.PBDone.BackgroundImage = Global.Fitness3.My.Resources.Resources.done_A
        Me.PBDone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PBDone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBDone.Location = New System.Drawing.Point(151, 214)
        Me.PBDone.Name = "PBDone"
        Me.PBDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBDone.Size = New System.Drawing.Size(66, 38)
        Me.PBDone.TabIndex = 1
        Me.PBDone.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBDone.UseVisualStyleBackColor = False
        '
        'PBHelp
        '
        Me.PBHelp.BackColor = System.Drawing.SystemColors.Control
        Me.PBHelp.BackgroundImage = Global.Fitness3.My.Resources.Resources.help_A
        Me.PBHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBHelp.Location = New System.Drawing.Point(229, 214)
        Me.PBHelp.Name = "PBHelp"
        Me.PBHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBHelp.Size = New System.Drawing.Size(66, 38)
        Me.PBHelp.TabIndex = 2
        Me.PBHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBHelp.UseVisualStyleBackColor = False
        '
        'RBBenedict
        '
        Me.RBBenedict.AutoSize = True
        Me.RBBenedict.Location = New System.Drawing.Point(6, 19)
        Me.RBBenedict.Name = "RBBenedict"
        Me.RBBenedict.Size = New System.Drawing.Size(97, 17)
        Me.RBBenedict.TabIndex = 0
        Me.RBBenedict.TabStop = True
        Me.RBBenedict.Text = "Harris-Benedict"
        Me.RBBenedict.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "For Men: RMR = 66 + (13.75 x Weight) + (5.0 x Height) - (6.76 x Age)"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.EnCustom)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.RBCustom)
        Me.GroupBox1.Controls.Add(Me.RBKatch)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.RBMifflin)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.RBBenedict)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(422, 205)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose the BMR Equation for the Client:"
        '
        'EnCustom
        '
        Me.EnCustom.Location = New System.Drawing.Point(209, 175)
        Me.EnCustom.Maximum = New Decimal(New Integer() {20000, 0, 0, 0})
        Me.EnCustom.Name = "EnCustom"
        Me.EnCustom.Size = New System.Drawing.Size(73, 20)
        Me.EnCustom.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Enter the Custom BMR in Calories:"
        '
        'RBCustom
        '
        Me.RBCustom.AutoSize = True
        Me.RBCustom.Location = New System.Drawing.Point(6, 157)
        Me.RBCustom.Name = "RBCustom"
        Me.RBCustom.Size = New System.Drawing.Size(339, 17)
        Me.RBCustom.TabIndex = 3
        Me.RBCustom.TabStop = True
        Me.RBCustom.Text = "Custom (Make sure the appropriate equipment is used to calculate)"
        Me.RBCustom.UseVisualStyleBackColor = True
        '
        'RBKatch
        '
        Me.RBKatch.AutoSize = True
        Me.RBKatch.Location = New System.Drawing.Point(6, 121)
        Me.RBKatch.Name = "RBKatch"
        Me.RBKatch.Size = New System.Drawing.Size(273, 17)
        Me.RBKatch.TabIndex = 2
        Me.RBKatch.TabStop = True
        Me.RBKatch.Text = "Katch-McArdle (Requires Weight and Body Fat Test)"
        Me.RBKatch.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(33, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(270, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "For Men and Women: RMR = 370 + (21.6 x Lean Mass)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(333, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "For Women: RMR = -161 + (10 x Weight) + (6.25 x Height) - (5 x Age)"
        '
        'RBMifflin
        '
        Me.RBMifflin.AutoSize = True
        Me.RBMifflin.Location = New System.Drawing.Point(6, 70)
        Me.RBMifflin.Name = "RBMifflin"
        Me.RBMifflin.Size = New System.Drawing.Size(52, 17)
        Me.RBMifflin.TabIndex = 1
        Me.RBMifflin.TabStop = True
        Me.RBMifflin.Text = "Mifflin"
        Me.RBMifflin.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(302, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "For Men: RMR = 5 + (10 x Weight) + (6.25 x Height) - (5 x Age)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(354, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "For Women: RMR = 655 + (9.56 x Weight) + (1.85 x Height) - (4.68 x Age)"
        '
        'FmRMR
        '
        Me.AcceptButton = Me.PBDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(447, 262)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PBDone)
        Me.Controls.Add(Me.PBHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FmRMR"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose Basal Metabolic Rate Equation"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.EnCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents PBDone As System.Windows.Forms.Button
    Public WithEvents PBHelp As System.Windows.Forms.Button
    Friend WithEvents RBBenedict As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RBCustom As System.Windows.Forms.RadioButton
    Friend WithEvents RBKatch As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RBMifflin As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EnCustom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
