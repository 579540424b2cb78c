Partial Class FmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton6 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.PBAddDoctor.Size = New System.Drawing.Size(55, 20)
        Me.PBAddDoctor.TabIndex = 33
        Me.PBAddDoctor.UseVisualStyleBackColor = False
        Me.PBRemoveEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveEmail.Image = My.Resources.Resources.remove_tiny
        Me.PBRemoveEmail.Location = New System.Drawing.Point(675, 126)
        Me.PBRemoveEmail.Name = "PBRemoveEmail"
        Me.PBRemoveEmail.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveEmail.TabIndex = 31
        Me.PBRemoveEmail.UseVisualStyleBackColor = False
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(361, 83)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 18)
        Me.Label19.TabIndex = 313
        Me.Label19.Text = "Email:"
        Me.PBRemovePhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemovePhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemovePhone.Image = My.Resources.Resources.remove_tiny
        Me.PBRemovePhone.Location = New System.Drawing.Point(675, 42)
        Me.PBRemovePhone.Name = "PBRemovePhone"
        Me.PBRemovePhone.Size = New System.Drawing.Size(55, 20)
        Me.PBRemovePhone.TabIndex = 27
        Me.PBRemovePhone.UseVisualStyleBackColor = False
        Me.PBAddPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAddPhone.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddPhone.Image = My.Resources.Resources.add_tiny
        Me.PBAddPhone.Location = New System.Drawing.Point(675, 4)
        Me.PBAddPhone.Name = "PBAddPhone"
        Me.PBAddPhone.Size = New System.Drawing.Size(55, 20)
        Me.PBAddPhone.TabIndex = 25
        Me.PBAddPhone.UseVisualStyleBackColor = False
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(360, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 18)
        Me.Label18.TabIndex = 308
        Me.Label18.Text = "Phone:"
        Me.EnClientZip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientZip.Location = New System.Drawing.Point(373, 185)
        Me.EnClientZip.Name = "EnClientZip"
        Me.EnClientZip.Size = New System.Drawing.Size(77, 20)
        Me.EnClientZip.TabIndex = 17
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(306, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 18)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Postal Code:"
        Me.EnClientState.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientState.Location = New System.Drawing.Point(273, 185)
        Me.EnClientState.Name = "EnClientState"
        Me.EnClientState.Size = New System.Drawing.Size(27, 20)
        Me.EnClientState.TabIndex = 15
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(211, 188)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 18)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "State/Prov:"
        Me.EnClientCity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientCity.Location = New System.Drawing.Point(132, 185)
        Me.EnClientCity.Name = "EnClientCity"
        Me.EnClientCity.Size = New System.Drawing.Size(78, 20)
        Me.EnClientCity.TabIndex = 13
        Me.CmClientHeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientHeight.Location = New System.Drawing.Point(168, 113)
        Me.CmClientHeight.Name = "CmClientHeight"
        Me.CmClientHeight.Size = New System.Drawing.Size(88, 21)
        Me.CmClientHeight.TabIndex = 10
        Me.CmClientGender.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmClientGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.CmClientGender.Location = New System.Drawing.Point(273, 88)
        Me.CmClientGender.Name = "CmClientGender"
        Me.CmClientGender.Size = New System.Drawing.Size(71, 21)
        Me.CmClientGender.TabIndex = 8
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(228, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 18)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Gender:"
        Me.EnClientHeight.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientHeight.Location = New System.Drawing.Point(132, 113)
        Me.EnClientHeight.Name = "EnClientHeight"
        Me.EnClientHeight.Size = New System.Drawing.Size(32, 20)
        Me.EnClientHeight.TabIndex = 9
        Me.EnClientPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientPhone.Location = New System.Drawing.Point(132, 305)
        Me.EnClientPhone.Name = "EnClientPhone"
        Me.EnClientPhone.Size = New System.Drawing.Size(199, 20)
        Me.EnClientPhone.TabIndex = 22
        Me.EnClientContact.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientContact.Location = New System.Drawing.Point(132, 281)
        Me.EnClientContact.Name = "EnClientContact"
        Me.EnClientContact.Size = New System.Drawing.Size(199, 20)
        Me.EnClientContact.TabIndex = 21
        Me.EnClientReferred.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientReferred.Location = New System.Drawing.Point(132, 257)
        Me.EnClientReferred.Name = "EnClientReferred"
        Me.EnClientReferred.Size = New System.Drawing.Size(199, 20)
        Me.EnClientReferred.TabIndex = 20
        Me.EnClientOccupation.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientOccupation.Location = New System.Drawing.Point(132, 233)
        Me.EnClientOccupation.Name = "EnClientOccupation"
        Me.EnClientOccupation.Size = New System.Drawing.Size(180, 20)
        Me.EnClientOccupation.TabIndex = 19
        Me.EnClientAddress2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientAddress2.Location = New System.Drawing.Point(132, 161)
        Me.EnClientAddress2.Name = "EnClientAddress2"
        Me.EnClientAddress2.Size = New System.Drawing.Size(180, 20)
        Me.EnClientAddress2.TabIndex = 12
        Me.EnClientAddress1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientAddress1.Location = New System.Drawing.Point(132, 137)
        Me.EnClientAddress1.Name = "EnClientAddress1"
        Me.EnClientAddress1.Size = New System.Drawing.Size(180, 20)
        Me.EnClientAddress1.TabIndex = 11
        Me.EnClientId.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientId.Location = New System.Drawing.Point(132, 64)
        Me.EnClientId.Name = "EnClientId"
        Me.EnClientId.Size = New System.Drawing.Size(180, 20)
        Me.EnClientId.TabIndex = 2
        Me.EnClientName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnClientName.Location = New System.Drawing.Point(132, 40)
        Me.EnClientName.Name = "EnClientName"
        Me.EnClientName.Size = New System.Drawing.Size(180, 20)
        Me.EnClientName.TabIndex = 1
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(25, 284)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 18)
        Me.Label14.TabIndex = 287
        Me.Label14.Text = "Emergency Contact:"
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(25, 302)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 26)
        Me.Label13.TabIndex = 284
        Me.Label13.Text = "Emergency Contact Phone:"
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(25, 164)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 18)
        Me.Label11.TabIndex = 280
        Me.Label11.Text = "Billing Address 2:"
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(25, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 18)
        Me.Label10.TabIndex = 278
        Me.Label10.Text = "City:"
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(25, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 18)
        Me.Label9.TabIndex = 276
        Me.Label9.Text = "Occupation:"
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(25, 260)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 18)
        Me.Label8.TabIndex = 275
        Me.Label8.Text = "Referred By:"
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(25, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 18)
        Me.Label7.TabIndex = 273
        Me.Label7.Text = "Billing Address 1:"
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(25, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 18)
        Me.Label6.TabIndex = 271
        Me.Label6.Text = "Height:"
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(25, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 18)
        Me.Label5.TabIndex = 269
        Me.Label5.Text = "Date of Birth:"
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(25, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 18)
        Me.Label4.TabIndex = 267
        Me.Label4.Text = "Client Id:"
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(25, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 265
        Me.Label3.Text = "Client Name:"
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(343, 83)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(12, 16)
        Me.Label30.TabIndex = 326
        Me.Label30.Text = "*"
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(218, 83)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 16)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "*"
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(323, 217)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 47)
        Me.Label20.TabIndex = 315
        Me.Label20.Text = "Doctor Phone && Name:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.UltraTabPageControl35.Controls.Add(Me.CmClientBefore)
        Me.UltraTabPageControl35.Controls.Add(Me.CmClientAfter)
        Me.UltraTabPageControl35.Controls.Add(Me.Label62)
        Me.UltraTabPageControl35.Controls.Add(Me.Label42)
        Me.UltraTabPageControl35.Controls.Add(Me.PBRemoveAfter)
        Me.UltraTabPageControl35.Controls.Add(Me.PBLoadAfter)
        Me.UltraTabPageControl35.Controls.Add(Me.PBRemoveBefore)
        Me.UltraTabPageControl35.Controls.Add(Me.PBLoadBefore)
        Me.UltraTabPageControl35.Controls.Add(Me.PBRemoveFace)
        Me.UltraTabPageControl35.Controls.Add(Me.PBLoadFace)
        Me.UltraTabPageControl35.Controls.Add(Me.Label23)
        Me.UltraTabPageControl35.Controls.Add(Me.Label22)
        Me.UltraTabPageControl35.Controls.Add(Me.Label21)
        Me.UltraTabPageControl35.Controls.Add(Me.ImAfter)
        Me.UltraTabPageControl35.Controls.Add(Me.ImBefore)
        Me.UltraTabPageControl35.Controls.Add(Me.ImFace)
        Me.UltraTabPageControl35.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl35.Name = "UltraTabPageControl35"
        Me.UltraTabPageControl35.Size = New System.Drawing.Size(753, 378)
        Me.CmClientBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientBefore.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CmClientBefore.DateButtons.Add(DateButton5)
        Me.CmClientBefore.Location = New System.Drawing.Point(389, 311)
        Me.CmClientBefore.Name = "CmClientBefore"
        Me.CmClientBefore.NonAutoSizeHeight = 21
        Me.CmClientBefore.Size = New System.Drawing.Size(88, 21)
        Me.CmClientBefore.TabIndex = 6
        Me.CmClientBefore.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.CmClientBefore.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        Me.CmClientAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmClientAfter.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CmClientAfter.DateButtons.Add(DateButton6)
        Me.CmClientAfter.Location = New System.Drawing.Point(638, 311)
        Me.CmClientAfter.Name = "CmClientAfter"
        Me.CmClientAfter.NonAutoSizeHeight = 21
        Me.CmClientAfter.Size = New System.Drawing.Size(88, 21)
        Me.CmClientAfter.TabIndex = 7
        Me.CmClientAfter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.CmClientAfter.Value = New Date(2009, 8, 13, 0, 0, 0, 0)
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(526, 314)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(106, 16)
        Me.Label62.TabIndex = 348
        Me.Label62.Text = "After Picture Date:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Location = New System.Drawing.Point(271, 314)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(117, 14)
        Me.Label42.TabIndex = 347
        Me.Label42.Text = "Before Picture Date:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.PBRemoveAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveAfter.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveAfter.Image = My.Resources.Resources.remove_tiny
        Me.PBRemoveAfter.Location = New System.Drawing.Point(651, 271)
        Me.PBRemoveAfter.Name = "PBRemoveAfter"
        Me.PBRemoveAfter.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveAfter.TabIndex = 5
        Me.PBRemoveAfter.UseVisualStyleBackColor = False
        Me.PBLoadAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadAfter.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLoadAfter.Image = My.Resources.Resources.add_tiny
        Me.PBLoadAfter.Location = New System.Drawing.Point(587, 271)
        Me.PBLoadAfter.Name = "PBLoadAfter"
        Me.PBLoadAfter.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadAfter.TabIndex = 4
        Me.PBLoadAfter.UseVisualStyleBackColor = False
        Me.PBRemoveBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveBefore.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveBefore.Image = My.Resources.Resources.remove_tiny
        Me.PBRemoveBefore.Location = New System.Drawing.Point(374, 271)
        Me.PBRemoveBefore.Name = "PBRemoveBefore"
        Me.PBRemoveBefore.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveBefore.TabIndex = 3
        Me.PBRemoveBefore.UseVisualStyleBackColor = False
        Me.PBLoadBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadBefore.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLoadBefore.Image = My.Resources.Resources.add_tiny
        Me.PBLoadBefore.Location = New System.Drawing.Point(310, 271)
        Me.PBLoadBefore.Name = "PBLoadBefore"
        Me.PBLoadBefore.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadBefore.TabIndex = 2
        Me.PBLoadBefore.UseVisualStyleBackColor = False
        Me.PBRemoveFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBRemoveFace.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBRemoveFace.Image = My.Resources.Resources.remove_tiny
        Me.PBRemoveFace.Location = New System.Drawing.Point(127, 271)
        Me.PBRemoveFace.Name = "PBRemoveFace"
        Me.PBRemoveFace.Size = New System.Drawing.Size(55, 20)
        Me.PBRemoveFace.TabIndex = 1
        Me.PBRemoveFace.UseVisualStyleBackColor = False
        Me.PBLoadFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLoadFace.BackColor = System.Drawing.Color.Transparent
        Me.PBLoadFace.BackgroundImage = My.Resources.Resources.add_tiny
        Me.PBLoadFace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBLoadFace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLoadFace.Location = New System.Drawing.Point(63, 271)
        Me.PBLoadFace.Name = "PBLoadFace"
        Me.PBLoadFace.Size = New System.Drawing.Size(55, 20)
        Me.PBLoadFace.TabIndex = 0
        Me.PBLoadFace.UseVisualStyleBackColor = False
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(589, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(108, 15)
        Me.Label23.TabIndex = 346
        Me.Label23.Text = "After Picture"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(321, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 15)
        Me.Label22.TabIndex = 345
        Me.Label22.Text = "Before Picture"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(52, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 15)
        Me.Label21.TabIndex = 344
        Me.Label21.Text = "Face Picture"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImAfter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImAfter.BackColor = System.Drawing.Color.Transparent
        Me.ImAfter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImAfter.Location = New System.Drawing.Point(518, 30)
        Me.ImAfter.Name = "ImAfter"
        Me.ImAfter.Size = New System.Drawing.Size(225, 225)
        Me.ImAfter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImAfter.TabIndex = 343
        Me.ImAfter.TabStop = False
        Me.ImBefore.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImBefore.BackColor = System.Drawing.Color.Transparent
        Me.ImBefore.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImBefore.Location = New System.Drawing.Point(263, 30)
        Me.ImBefore.Name = "ImBefore"
        Me.ImBefore.Size = New System.Drawing.Size(225, 225)
        Me.ImBefore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImBefore.TabIndex = 342
        Me.ImBefore.TabStop = False
        Me.ImFace.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.ImFace.BackColor = System.Drawing.Color.Transparent
        Me.ImFace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImFace.Location = New System.Drawing.Point(13, 30)
        Me.ImFace.Name = "ImFace"
        Me.ImFace.Size = New System.Drawing.Size(225, 225)
        Me.ImFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImFace.TabIndex = 341
        Me.ImFace.TabStop = False
        Me.UltraTabPageControl27.Controls.Add(Me.PBClientAddNote)
        Me.UltraTabPageControl27.Controls.Add(Me.EnClientNotes)
        Me.UltraTabPageControl27.Controls.Add(Me.Label12)
        Me.UltraTabPageControl27.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl27.Name = "UltraTabPageControl27"
        Me.UltraTabPageControl27.Size = New System.Drawing.Size(753, 378)
        Me.PBClientAddNote.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PBClientAddNote.BackColor = System.Drawing.Color.Transparent
        Me.PBClientAddNote.BackgroundImage = My.Resources.Resources.add_note_D
        Me.PBClientAddNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBClientAddNote.Location = New System.Drawing.Point(344, 338)
        Me.PBClientAddNote.Name = "PBClientAddNote"
        Me.PBClientAddNote.Size = New System.Drawing.Size(65, 34)
        Me.PBClientAddNote.TabIndex = 1
        Me.PBClientAddNote.UseVisualStyleBackColor = False
        Me.EnClientNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnClientNotes.Location = New System.Drawing.Point(6, 21)
        Me.EnClientNotes.Multiline = True
        Me.EnClientNotes.Name = "EnClientNotes"
        Me.EnClientNotes.Size = New System.Drawing.Size(741, 311)
        Me.EnClientNotes.TabIndex = 0
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 18)
        Me.Label12.TabIndex = 340
        Me.Label12.Text = "Notes:"
        Me.UltraTabPageControl25.Controls.Add(Me.PBCategories)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory6)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory5)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory4)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory3)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory2)
        Me.UltraTabPageControl25.Controls.Add(Me.CmCategory1)
        Me.UltraTabPageControl25.Controls.Add(Me.Label50)
        Me.UltraTabPageControl25.Controls.Add(Me.Label49)
        Me.UltraTabPageControl25.Controls.Add(Me.Label48)
        Me.UltraTabPageControl25.Controls.Add(Me.Label47)
        Me.UltraTabPageControl25.Controls.Add(Me.Label46)
        Me.UltraTabPageControl25.Controls.Add(Me.Label43)
        Me.UltraTabPageControl25.Controls.Add(Me.Label24)
        Me.UltraTabPageControl25.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl25.Name = "UltraTabPageControl25"
        Me.UltraTabPageControl25.Size = New System.Drawing.Size(753, 378)
        Me.PBCategories.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBCategories.BackColor = System.Drawing.Color.White
        Me.PBCategories.BackgroundImage = My.Resources.Resources.addeditcategories_91x29
        Me.PBCategories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBCategories.Location = New System.Drawing.Point(329, 282)
        Me.PBCategories.Name = "PBCategories"
        Me.PBCategories.Size = New System.Drawing.Size(94, 32)
        Me.PBCategories.TabIndex = 6
        Me.PBCategories.UseVisualStyleBackColor = False
        Me.CmCategory6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory6.Location = New System.Drawing.Point(266, 245)
        Me.CmCategory6.Name = "CmCategory6"
        Me.CmCategory6.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory6.TabIndex = 5
        Me.CmCategory5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory5.Location = New System.Drawing.Point(266, 216)
        Me.CmCategory5.Name = "CmCategory5"
        Me.CmCategory5.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory5.TabIndex = 4
        Me.CmCategory4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory4.Location = New System.Drawing.Point(266, 187)
        Me.CmCategory4.Name = "CmCategory4"
        Me.CmCategory4.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory4.TabIndex = 3
        Me.CmCategory3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory3.Location = New System.Drawing.Point(266, 158)
        Me.CmCategory3.Name = "CmCategory3"
        Me.CmCategory3.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory3.TabIndex = 2
        Me.CmCategory2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory2.Location = New System.Drawing.Point(266, 129)
        Me.CmCategory2.Name = "CmCategory2"
        Me.CmCategory2.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory2.TabIndex = 1
        Me.CmCategory1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CmCategory1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmCategory1.Location = New System.Drawing.Point(266, 100)
        Me.CmCategory1.Name = "CmCategory1"
        Me.CmCategory1.Size = New System.Drawing.Size(310, 21)
        Me.CmCategory1.TabIndex = 0
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(162, 246)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(98, 21)
        Me.Label50.TabIndex = 50
        Me.Label50.Text = "Category 6:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(162, 217)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(98, 21)
        Me.Label49.TabIndex = 49
        Me.Label49.Text = "Category 5:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(162, 188)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(98, 21)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "Category 4:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(162, 159)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(98, 21)
        Me.Label47.TabIndex = 47
        Me.Label47.Text = "Category 3:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(162, 130)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(98, 21)
        Me.Label46.TabIndex = 46
        Me.Label46.Text = "Category 2:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(162, 101)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(98, 21)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "Category 1:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(127, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(231, 21)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Add the Client to Custom Categories:"
        Me.TPPARQ.Controls.Add(Me.PBPrintPARQ)
        Me.TPPARQ.Controls.Add(Me._Frame_17)
        Me.TPPARQ.Controls.Add(Me._Frame_18)
        Me.TPPARQ.Controls.Add(Me._Frame_19)
        Me.TPPARQ.Controls.Add(Me._Frame_20)
        Me.TPPARQ.Controls.Add(Me._Frame_21)
        Me.TPPARQ.Controls.Add(Me._Frame_22)
        Me.TPPARQ.Controls.Add(Me._Frame_23)
        Me.TPPARQ.Controls.Add(Me.PBHelpMedicalPARQ)
        Me.TPPARQ.Controls.Add(Me.PBPARQClear)
        Me.TPPARQ.Controls.Add(Me.PBPARQPrint)
        Me.TPPARQ.Controls.Add(Me.PBPARQView)
        Me.TPPARQ.Controls.Add(Me.LPARQ)
        Me.TPPARQ.Controls.Add(Me.LPARQ0)
        Me.TPPARQ.Controls.Add(Me.LPARQ1)
        Me.TPPARQ.Controls.Add(Me.LPARQ2)
        Me.TPPARQ.Controls.Add(Me.LPARQ3)
        Me.TPPARQ.Controls.Add(Me.LPARQ6)
        Me.TPPARQ.Controls.Add(Me.LPARQ4)
        Me.TPPARQ.Controls.Add(Me.LPARQ5)
        Me.TPPARQ.Location = New System.Drawing.Point(24, 2)
        Me.TPPARQ.Name = "TPPARQ"
        Me.TPPARQ.Size = New System.Drawing.Size(757, 422)
        Me.PBPrintPARQ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBPrintPARQ.BackColor = System.Drawing.SystemColors.Control
        Me.PBPrintPARQ.BackgroundImage = My.Resources.Resources.printworksheet_60x29
        Me.PBPrintPARQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PBPrintPARQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBPrintPARQ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBPrintPARQ.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.PBPrintPARQ.Location = New System.Drawing.Point(12, 382)
        Me.PBPrintPARQ.Name = "PBPrintPARQ"
        Me.PBPrintPARQ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBPrintPARQ.Size = New System.Drawing.Size(63, 32)
        Me.PBPrintPARQ.TabIndex = 0
        Me.PBPrintPARQ.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PBPrintPARQ.UseVisualStyleBackColor = False
        Me._Frame_17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_17.BackColor = System.Drawing.Color.Transparent
        Me._Frame_17.Controls.Add(Me.RBYPARQ0)
        Me._Frame_17.Controls.Add(Me.RBNPARQ0)
        Me._Frame_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_17.Location = New System.Drawing.Point(558, 38)
        Me._Frame_17.Name = "_Frame_17"
        Me._Frame_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_17.Size = New System.Drawing.Size(91, 25)
        Me._Frame_17.TabIndex = 5
        Me._Frame_17.Text = "Frame12"
        Me.RBYPARQ0.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ0.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ0.Name = "RBYPARQ0"
        Me.RBYPARQ0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ0.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ0.TabIndex = 0
        Me.RBYPARQ0.TabStop = True
        Me.RBYPARQ0.Text = "YES"
        Me.RBYPARQ0.UseVisualStyleBackColor = False
        Me.RBNPARQ0.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ0.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ0.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ0.Name = "RBNPARQ0"
        Me.RBNPARQ0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ0.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ0.TabIndex = 1
        Me.RBNPARQ0.TabStop = True
        Me.RBNPARQ0.Text = "NO"
        Me.RBNPARQ0.UseVisualStyleBackColor = False
        Me._Frame_18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_18.BackColor = System.Drawing.Color.Transparent
        Me._Frame_18.Controls.Add(Me.RBNPARQ1)
        Me._Frame_18.Controls.Add(Me.RBYPARQ1)
        Me._Frame_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_18.Location = New System.Drawing.Point(558, 65)
        Me._Frame_18.Name = "_Frame_18"
        Me._Frame_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_18.Size = New System.Drawing.Size(91, 25)
        Me._Frame_18.TabIndex = 6
        Me._Frame_18.Text = "Frame12"
        Me.RBNPARQ1.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ1.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ1.Name = "RBNPARQ1"
        Me.RBNPARQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBNPARQ1.Size = New System.Drawing.Size(40, 15)
        Me.RBNPARQ1.TabIndex = 1
        Me.RBNPARQ1.TabStop = True
        Me.RBNPARQ1.Text = "NO"
        Me.RBNPARQ1.UseVisualStyleBackColor = False
        Me.RBYPARQ1.BackColor = System.Drawing.Color.Transparent
        Me.RBYPARQ1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBYPARQ1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBYPARQ1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBYPARQ1.Location = New System.Drawing.Point(3, 6)
        Me.RBYPARQ1.Name = "RBYPARQ1"
        Me.RBYPARQ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RBYPARQ1.Size = New System.Drawing.Size(46, 15)
        Me.RBYPARQ1.TabIndex = 0
        Me.RBYPARQ1.TabStop = True
        Me.RBYPARQ1.Text = "YES"
        Me.RBYPARQ1.UseVisualStyleBackColor = False
        Me._Frame_19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me._Frame_19.BackColor = System.Drawing.Color.Transparent
        Me._Frame_19.Controls.Add(Me.RBNPARQ2)
        Me._Frame_19.Controls.Add(Me.RBYPARQ2)
        Me._Frame_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Frame_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frame_19.Location = New System.Drawing.Point(558, 93)
        Me._Frame_19.Name = "_Frame_19"
        Me._Frame_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame_19.Size = New System.Drawing.Size(91, 25)
        Me._Frame_19.TabIndex = 7
        Me._Frame_19.Text = "Frame12"
        Me.RBNPARQ2.BackColor = System.Drawing.Color.Transparent
        Me.RBNPARQ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RBNPARQ2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBNPARQ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RBNPARQ2.Location = New System.Drawing.Point(50, 6)
        Me.RBNPARQ2.Name = "RBNPARQ2"
    End Sub
End Class
