Partial Public Class FmMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FmMain))
        '
        'EnFacilityInfo
        '
        Me.EnFacilityInfo.BackColor = System.Drawing.SystemColors.Window
        Me.EnFacilityInfo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFacilityInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFacilityInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFacilityInfo.Location = New System.Drawing.Point(175, 61)
        Me.EnFacilityInfo.MaxLength = 0
        Me.EnFacilityInfo.Name = "EnFacilityInfo"
        Me.EnFacilityInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFacilityInfo.Size = New System.Drawing.Size(464, 20)
        Me.EnFacilityInfo.TabIndex = 0
        '
        'Label75
        '
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label75.Location = New System.Drawing.Point(22, 39)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(147, 42)
        Me.Label75.TabIndex = 129
        Me.Label75.Text = "Facility Info. On Reports (Prints out in the bottom left corner of each report):"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBLogos
        '
        Me.PBLogos.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLogos.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLogos.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLogos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLogos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLogos.Image = My.Resources.ManageRes._63X39_logos
        Me.PBLogos.Location = New System.Drawing.Point(152, 387)
        Me.PBLogos.Name = "PBLogos"
        Me.PBLogos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLogos.Size = New System.Drawing.Size(63, 39)
        Me.PBLogos.TabIndex = 13
        Me.PBLogos.UseVisualStyleBackColor = False
        '
        'EnFax
        '
        Me.EnFax.AcceptsReturn = True
        Me.EnFax.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnFax.BackColor = System.Drawing.Color.White
        Me.EnFax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFax.Location = New System.Drawing.Point(375, 271)
        Me.EnFax.MaxLength = 0
        Me.EnFax.Name = "EnFax"
        Me.EnFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFax.Size = New System.Drawing.Size(152, 20)
        Me.EnFax.TabIndex = 10
        '
        'Label76
        '
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label76.Location = New System.Drawing.Point(333, 272)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(34, 17)
        Me.Label76.TabIndex = 128
        Me.Label76.Text = "Fax:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnZip
        '
        Me.EnZip.AcceptsReturn = True
        Me.EnZip.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnZip.BackColor = System.Drawing.Color.White
        Me.EnZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnZip.Location = New System.Drawing.Point(539, 246)
        Me.EnZip.MaxLength = 0
        Me.EnZip.Name = "EnZip"
        Me.EnZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnZip.Size = New System.Drawing.Size(100, 20)
        Me.EnZip.TabIndex = 8
        '
        'Label77
        '
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label77.Location = New System.Drawing.Point(447, 246)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(90, 17)
        Me.Label77.TabIndex = 127
        Me.Label77.Text = "Postal Code:"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnState
        '
        Me.EnState.AcceptsReturn = True
        Me.EnState.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnState.BackColor = System.Drawing.Color.White
        Me.EnState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnState.Location = New System.Drawing.Point(375, 247)
        Me.EnState.MaxLength = 0
        Me.EnState.Name = "EnState"
        Me.EnState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnState.Size = New System.Drawing.Size(64, 20)
        Me.EnState.TabIndex = 7
        '
        'Label78
        '
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label78.Location = New System.Drawing.Point(333, 247)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(38, 16)
        Me.Label78.TabIndex = 126
        Me.Label78.Text = "State:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnWebsite
        '
        Me.EnWebsite.AcceptsReturn = True
        Me.EnWebsite.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnWebsite.BackColor = System.Drawing.Color.White
        Me.EnWebsite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnWebsite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnWebsite.Location = New System.Drawing.Point(175, 296)
        Me.EnWebsite.MaxLength = 0
        Me.EnWebsite.Name = "EnWebsite"
        Me.EnWebsite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnWebsite.Size = New System.Drawing.Size(464, 20)
        Me.EnWebsite.TabIndex = 11
        '
        'Label79
        '
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label79.Location = New System.Drawing.Point(57, 296)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(112, 17)
        Me.Label79.TabIndex = 125
        Me.Label79.Text = "Facility Website:"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnPhone
        '
        Me.EnPhone.AcceptsReturn = True
        Me.EnPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnPhone.BackColor = System.Drawing.Color.White
        Me.EnPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnPhone.Location = New System.Drawing.Point(175, 271)
        Me.EnPhone.MaxLength = 0
        Me.EnPhone.Name = "EnPhone"
        Me.EnPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnPhone.Size = New System.Drawing.Size(152, 20)
        Me.EnPhone.TabIndex = 9
        '
        'Label80
        '
        Me.Label80.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label80.Location = New System.Drawing.Point(77, 272)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(92, 17)
        Me.Label80.TabIndex = 124
        Me.Label80.Text = "Phone:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnCity
        '
        Me.EnCity.AcceptsReturn = True
        Me.EnCity.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnCity.BackColor = System.Drawing.Color.White
        Me.EnCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnCity.Location = New System.Drawing.Point(175, 246)
        Me.EnCity.MaxLength = 0
        Me.EnCity.Name = "EnCity"
        Me.EnCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnCity.Size = New System.Drawing.Size(152, 20)
        Me.EnCity.TabIndex = 6
        '
        'Label81
        '
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label81.Location = New System.Drawing.Point(79, 246)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(92, 17)
        Me.Label81.TabIndex = 123
        Me.Label81.Text = "City:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAddress3
        '
        Me.EnAddress3.AcceptsReturn = True
        Me.EnAddress3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnAddress3.BackColor = System.Drawing.Color.White
        Me.EnAddress3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress3.Location = New System.Drawing.Point(175, 221)
        Me.EnAddress3.MaxLength = 0
        Me.EnAddress3.Name = "EnAddress3"
        Me.EnAddress3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress3.Size = New System.Drawing.Size(464, 20)
        Me.EnAddress3.TabIndex = 5
        '
        'Label82
        '
        Me.Label82.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label82.Location = New System.Drawing.Point(77, 222)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(92, 17)
        Me.Label82.TabIndex = 122
        Me.Label82.Text = "Address 3:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAddress2
        '
        Me.EnAddress2.AcceptsReturn = True
        Me.EnAddress2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnAddress2.BackColor = System.Drawing.Color.White
        Me.EnAddress2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress2.Location = New System.Drawing.Point(175, 196)
        Me.EnAddress2.MaxLength = 0
        Me.EnAddress2.Name = "EnAddress2"
        Me.EnAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress2.Size = New System.Drawing.Size(464, 20)
        Me.EnAddress2.TabIndex = 4
        '
        'Label83
        '
        Me.Label83.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label83.Location = New System.Drawing.Point(77, 196)
        Me.Label83.Name = "Label83"
        Me.Label83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label83.Size = New System.Drawing.Size(92, 17)
        Me.Label83.TabIndex = 121
        Me.Label83.Text = "Address 2:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnAddress1
        '
        Me.EnAddress1.AcceptsReturn = True
        Me.EnAddress1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnAddress1.BackColor = System.Drawing.Color.White
        Me.EnAddress1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnAddress1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnAddress1.Location = New System.Drawing.Point(175, 171)
        Me.EnAddress1.MaxLength = 0
        Me.EnAddress1.Name = "EnAddress1"
        Me.EnAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnAddress1.Size = New System.Drawing.Size(464, 20)
        Me.EnAddress1.TabIndex = 3
        '
        'Label84
        '
        Me.Label84.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label84.Location = New System.Drawing.Point(77, 172)
        Me.Label84.Name = "Label84"
        Me.Label84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label84.Size = New System.Drawing.Size(92, 17)
        Me.Label84.TabIndex = 120
        Me.Label84.Text = "Address 1:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnSlogan
        '
        Me.EnSlogan.AcceptsReturn = True
        Me.EnSlogan.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnSlogan.BackColor = System.Drawing.Color.White
        Me.EnSlogan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnSlogan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSlogan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnSlogan.Location = New System.Drawing.Point(175, 146)
        Me.EnSlogan.MaxLength = 0
        Me.EnSlogan.Name = "EnSlogan"
        Me.EnSlogan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnSlogan.Size = New System.Drawing.Size(464, 20)
        Me.EnSlogan.TabIndex = 2
        '
        'Label85
        '
        Me.Label85.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label85.Location = New System.Drawing.Point(65, 146)
        Me.Label85.Name = "Label85"
        Me.Label85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label85.Size = New System.Drawing.Size(104, 17)
        Me.Label85.TabIndex = 119
        Me.Label85.Text = "Facility Slogan:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EnFacility
        '
        Me.EnFacility.AcceptsReturn = True
        Me.EnFacility.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.EnFacility.BackColor = System.Drawing.Color.White
        Me.EnFacility.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EnFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EnFacility.Location = New System.Drawing.Point(175, 121)
        Me.EnFacility.MaxLength = 0
        Me.EnFacility.Name = "EnFacility"
        Me.EnFacility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnFacility.Size = New System.Drawing.Size(464, 20)
        Me.EnFacility.TabIndex = 1
        '
        'Label86
        '
        Me.Label86.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label86.Location = New System.Drawing.Point(69, 122)
        Me.Label86.Name = "Label86"
        Me.Label86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label86.Size = New System.Drawing.Size(100, 17)
        Me.Label86.TabIndex = 118
        Me.Label86.Text = "Facility Name:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(663, 518)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Controls.Add(Me.GroupBox11)
        Me.Panel9.Controls.Add(Me.PBStaffHelp4)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(663, 518)
        Me.Panel9.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox11.Controls.Add(Me.CBEnvelopeReturn)
        Me.GroupBox11.Controls.Add(Me.CBEnvelopes)
        Me.GroupBox11.Controls.Add(Me.Label93)
        Me.GroupBox11.Controls.Add(Me.CBDuplicateInvoices)
        Me.GroupBox11.Controls.Add(Me.EnStartInvoice)
        Me.GroupBox11.Controls.Add(Me.Label34)
        Me.GroupBox11.Controls.Add(Me.EnSalesTax)
        Me.GroupBox11.Controls.Add(Me.Label67)
        Me.GroupBox11.Controls.Add(Me.Label63)
        Me.GroupBox11.Controls.Add(Me.EnOverdueDays)
        Me.GroupBox11.Controls.Add(Me.Label64)
        Me.GroupBox11.Location = New System.Drawing.Point(183, 68)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(308, 167)
        Me.GroupBox11.TabIndex = 0
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Billing && Invoicing Defaults:"
        '
        'CBEnvelopeReturn
        '
        Me.CBEnvelopeReturn.Location = New System.Drawing.Point(68, 142)
        Me.CBEnvelopeReturn.Name = "CBEnvelopeReturn"
        Me.CBEnvelopeReturn.Size = New System.Drawing.Size(234, 18)
        Me.CBEnvelopeReturn.TabIndex = 5
        Me.CBEnvelopeReturn.Text = "Do Not Print Return Address on Envelopes"
        '
        'CBEnvelopes
        '
        Me.CBEnvelopes.Location = New System.Drawing.Point(68, 121)
        Me.CBEnvelopes.Name = "CBEnvelopes"
        Me.CBEnvelopes.Size = New System.Drawing.Size(234, 18)
        Me.CBEnvelopes.TabIndex = 4
        Me.CBEnvelopes.Text = "Print Envelopes When Printing Invoices"
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(194, 48)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(16, 19)
        Me.Label93.TabIndex = 115
        Me.Label93.Text = "%"
        '
        'CBDuplicateInvoices
        '
        Me.CBDuplicateInvoices.Location = New System.Drawing.Point(68, 100)
        Me.CBDuplicateInvoices.Name = "CBDuplicateInvoices"
        Me.CBDuplicateInvoices.Size = New System.Drawing.Size(174, 18)
        Me.CBDuplicateInvoices.TabIndex = 3
        Me.CBDuplicateInvoices.Text = "Print all Invoices in Duplicate"
        '
        'EnStartInvoice
        '
        Me.EnStartInvoice.Location = New System.Drawing.Point(136, 72)
        Me.EnStartInvoice.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.EnStartInvoice.Name = "EnStartInvoice"
        Me.EnStartInvoice.Size = New System.Drawing.Size(64, 20)
        Me.EnStartInvoice.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 72)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(118, 16)
        Me.Label34.TabIndex = 112
        Me.Label34.Text = "Invoice Start Number:"
        '
        'EnSalesTax
        '
        Me.EnSalesTax.Location = New System.Drawing.Point(136, 47)
        Me.EnSalesTax.Name = "EnSalesTax"
        Me.EnSalesTax.Size = New System.Drawing.Size(52, 20)
        Me.EnSalesTax.TabIndex = 1
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(16, 47)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(114, 20)
        Me.Label67.TabIndex = 110
        Me.Label67.Text = "Default Sales Tax:"
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(255, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(34, 16)
        Me.Label63.TabIndex = 109
        Me.Label63.Text = "days."
        '
        'EnOverdueDays
        '
        Me.EnOverdueDays.Location = New System.Drawing.Point(217, 22)
        Me.EnOverdueDays.Name = "EnOverdueDays"
        Me.EnOverdueDays.Size = New System.Drawing.Size(32, 20)
        Me.EnOverdueDays.TabIndex = 0
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(16, 24)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(202, 14)
        Me.Label64.TabIndex = 107
        Me.Label64.Text = "Consider Invoices overdue if not paid in"
        '
        'PBStaffHelp4
        '
        Me.PBStaffHelp4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp4.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp4.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp4.Location = New System.Drawing.Point(591, 476)
        Me.PBStaffHelp4.Name = "PBStaffHelp4"
        Me.PBStaffHelp4.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp4.TabIndex = 2
        Me.PBStaffHelp4.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl18
        '
        Me.UltraTabPageControl18.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(663, 518)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.CBUpdates)
        Me.Panel2.Controls.Add(Me.GroupBox26)
        Me.Panel2.Controls.Add(Me.PBStaffHelp5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(663, 518)
        Me.Panel2.TabIndex = 1
        '
        'CBUpdates
        '
        Me.CBUpdates.Location = New System.Drawing.Point(227, 41)
        Me.CBUpdates.Name = "CBUpdates"
        Me.CBUpdates.Size = New System.Drawing.Size(256, 18)
        Me.CBUpdates.TabIndex = 136
        Me.CBUpdates.Text = "Check online for Updates Automatically"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.White
        Me.GroupBox26.Controls.Add(Me.CBAutoSync)
        Me.GroupBox26.Controls.Add(Me.CBSchedulePrompt)
        Me.GroupBox26.Location = New System.Drawing.Point(143, 80)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(427, 73)
        Me.GroupBox26.TabIndex = 135
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Scheduling Defaults:"
        '
        'CBAutoSync
        '
        Me.CBAutoSync.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBAutoSync.Location = New System.Drawing.Point(16, 43)
        Me.CBAutoSync.Name = "CBAutoSync"
        Me.CBAutoSync.Size = New System.Drawing.Size(387, 18)
        Me.CBAutoSync.TabIndex = 3
        Me.CBAutoSync.Text = "Automatically Sync between multiple copies (requires restart)"
        '
        'CBSchedulePrompt
        '
        Me.CBSchedulePrompt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CBSchedulePrompt.Location = New System.Drawing.Point(16, 19)
        Me.CBSchedulePrompt.Name = "CBSchedulePrompt"
        Me.CBSchedulePrompt.Size = New System.Drawing.Size(387, 18)
        Me.CBSchedulePrompt.TabIndex = 2
        Me.CBSchedulePrompt.Text = "Alert staff member when they schedule a client during non-work hours."
        '
        'PBStaffHelp5
        '
        Me.PBStaffHelp5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp5.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp5.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp5.Location = New System.Drawing.Point(591, 476)
        Me.PBStaffHelp5.Name = "PBStaffHelp5"
        Me.PBStaffHelp5.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp5.TabIndex = 2
        Me.PBStaffHelp5.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(663, 518)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.Panel13.Controls.Add(Me.GroupBox17)
        Me.Panel13.Controls.Add(Me.GroupBox13)
        Me.Panel13.Controls.Add(Me.GroupBox18)
        Me.Panel13.Controls.Add(Me.PBStaffHelp6)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(663, 518)
        Me.Panel13.TabIndex = 2
        '
        'GroupBox17
        '
        Me.GroupBox17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox17.BackColor = System.Drawing.Color.White
        Me.GroupBox17.Controls.Add(Me.RBEmails)
        Me.GroupBox17.Controls.Add(Me.RBPostcards)
        Me.GroupBox17.Location = New System.Drawing.Point(247, 95)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(169, 38)
        Me.GroupBox17.TabIndex = 0
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "By default contact clients via:"
        '
        'RBEmails
        '
        Me.RBEmails.Location = New System.Drawing.Point(82, 16)
        Me.RBEmails.Name = "RBEmails"
        Me.RBEmails.Size = New System.Drawing.Size(52, 20)
        Me.RBEmails.TabIndex = 1
        Me.RBEmails.Text = "Email"
        '
        'RBPostcards
        '
        Me.RBPostcards.Location = New System.Drawing.Point(6, 18)
        Me.RBPostcards.Name = "RBPostcards"
        Me.RBPostcards.Size = New System.Drawing.Size(76, 16)
        Me.RBPostcards.TabIndex = 0
        Me.RBPostcards.Text = "Postcards"
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox13.BackColor = System.Drawing.Color.White
        Me.GroupBox13.Controls.Add(Me.GroupBox12)
        Me.GroupBox13.Controls.Add(Me.PBDeletePostcard)
        Me.GroupBox13.Controls.Add(Me.PBEditPostcard)
        Me.GroupBox13.Controls.Add(Me.PBAddPostcard)
        Me.GroupBox13.Controls.Add(Me.LBPostcards)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Location = New System.Drawing.Point(71, 139)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(248, 288)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Postcard Mailing Defaults:"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RBPostcard46)
        Me.GroupBox12.Controls.Add(Me.RBPostcard35)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(143, 39)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Default Postcard Size:"
        '
        'RBPostcard46
        '
        Me.RBPostcard46.Location = New System.Drawing.Point(70, 19)
        Me.RBPostcard46.Name = "RBPostcard46"
        Me.RBPostcard46.Size = New System.Drawing.Size(56, 18)
        Me.RBPostcard46.TabIndex = 1
        Me.RBPostcard46.Text = "4x6"
        '
        'RBPostcard35
        '
        Me.RBPostcard35.Location = New System.Drawing.Point(10, 19)
        Me.RBPostcard35.Name = "RBPostcard35"
        Me.RBPostcard35.Size = New System.Drawing.Size(54, 18)
        Me.RBPostcard35.TabIndex = 0
        Me.RBPostcard35.Text = "3x5"
        '
        'PBDeletePostcard
        '
        Me.PBDeletePostcard.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeletePostcard.Image = My.Resources.ManageRes._70X32_delete
        Me.PBDeletePostcard.Location = New System.Drawing.Point(162, 246)
        Me.PBDeletePostcard.Name = "PBDeletePostcard"
        Me.PBDeletePostcard.Size = New System.Drawing.Size(70, 32)
        Me.PBDeletePostcard.TabIndex = 5
        Me.PBDeletePostcard.UseVisualStyleBackColor = False
        '
        'PBEditPostcard
        '
        Me.PBEditPostcard.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditPostcard.Image = My.Resources.ManageRes._70X32_edit
        Me.PBEditPostcard.Location = New System.Drawing.Point(85, 246)
        Me.PBEditPostcard.Name = "PBEditPostcard"
        Me.PBEditPostcard.Size = New System.Drawing.Size(70, 32)
        Me.PBEditPostcard.TabIndex = 4
        Me.PBEditPostcard.UseVisualStyleBackColor = False
        '
        'PBAddPostcard
        '
        Me.PBAddPostcard.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddPostcard.Image = My.Resources.ManageRes._70X32_add
        Me.PBAddPostcard.Location = New System.Drawing.Point(8, 246)
        Me.PBAddPostcard.Name = "PBAddPostcard"
        Me.PBAddPostcard.Size = New System.Drawing.Size(70, 32)
        Me.PBAddPostcard.TabIndex = 3
        Me.PBAddPostcard.UseVisualStyleBackColor = False
        '
        'LBPostcards
        '
        Me.LBPostcards.Location = New System.Drawing.Point(8, 107)
        Me.LBPostcards.Name = "LBPostcards"
        Me.LBPostcards.Size = New System.Drawing.Size(224, 134)
        Me.LBPostcards.TabIndex = 2
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CBAdminPrintText)
        Me.GroupBox15.Controls.Add(Me.CBAdminPrintAddress)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 14)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(224, 44)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Postcard Printing Defaults:"
        '
        'CBAdminPrintText
        '
        Me.CBAdminPrintText.Location = New System.Drawing.Point(104, 20)
        Me.CBAdminPrintText.Name = "CBAdminPrintText"
        Me.CBAdminPrintText.Size = New System.Drawing.Size(92, 16)
        Me.CBAdminPrintText.TabIndex = 1
        Me.CBAdminPrintText.Text = "Print Text"
        '
        'CBAdminPrintAddress
        '
        Me.CBAdminPrintAddress.Location = New System.Drawing.Point(8, 20)
        Me.CBAdminPrintAddress.Name = "CBAdminPrintAddress"
        Me.CBAdminPrintAddress.Size = New System.Drawing.Size(92, 16)
        Me.CBAdminPrintAddress.TabIndex = 0
        Me.CBAdminPrintAddress.Text = "Print Address"
        '
        'GroupBox18
        '
        Me.GroupBox18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox18.BackColor = System.Drawing.Color.White
        Me.GroupBox18.Controls.Add(Me.PBDeleteEmails)
        Me.GroupBox18.Controls.Add(Me.PBEditEmails)
        Me.GroupBox18.Controls.Add(Me.PBAddEmails)
        Me.GroupBox18.Controls.Add(Me.LBEmails)
        Me.GroupBox18.Location = New System.Drawing.Point(345, 139)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(246, 206)
        Me.GroupBox18.TabIndex = 2
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Email Mailing Defaults:"
        '
        'PBDeleteEmails
        '
        Me.PBDeleteEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBDeleteEmails.Image = My.Resources.ManageRes._70X32_delete
        Me.PBDeleteEmails.Location = New System.Drawing.Point(170, 160)
        Me.PBDeleteEmails.Name = "PBDeleteEmails"
        Me.PBDeleteEmails.Size = New System.Drawing.Size(70, 32)
        Me.PBDeleteEmails.TabIndex = 3
        Me.PBDeleteEmails.UseVisualStyleBackColor = False
        '
        'PBEditEmails
        '
        Me.PBEditEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBEditEmails.Image = My.Resources.ManageRes._70X32_edit
        Me.PBEditEmails.Location = New System.Drawing.Point(92, 160)
        Me.PBEditEmails.Name = "PBEditEmails"
        Me.PBEditEmails.Size = New System.Drawing.Size(70, 32)
        Me.PBEditEmails.TabIndex = 2
        Me.PBEditEmails.UseVisualStyleBackColor = False
        '
        'PBAddEmails
        '
        Me.PBAddEmails.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAddEmails.Image = My.Resources.ManageRes._70X32_add
        Me.PBAddEmails.Location = New System.Drawing.Point(14, 160)
        Me.PBAddEmails.Name = "PBAddEmails"
        Me.PBAddEmails.Size = New System.Drawing.Size(70, 32)
        Me.PBAddEmails.TabIndex = 1
        Me.PBAddEmails.UseVisualStyleBackColor = False
        '
        'LBEmails
        '
        Me.LBEmails.Location = New System.Drawing.Point(14, 20)
        Me.LBEmails.Name = "LBEmails"
        Me.LBEmails.Size = New System.Drawing.Size(224, 134)
        Me.LBEmails.TabIndex = 0
        '
        'PBStaffHelp6
        '
        Me.PBStaffHelp6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBStaffHelp6.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBStaffHelp6.Image = My.Resources.ManageRes._63X39_help
        Me.PBStaffHelp6.Location = New System.Drawing.Point(591, 476)
        Me.PBStaffHelp6.Name = "PBStaffHelp6"
        Me.PBStaffHelp6.Size = New System.Drawing.Size(65, 39)
        Me.PBStaffHelp6.TabIndex = 130
        Me.PBStaffHelp6.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(663, 518)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.ManageRes.BGTile_Stripe
        Me.Panel12.Controls.Add(Me.PBAdminFix)
        Me.Panel12.Controls.Add(Me.PBMerge)
        Me.Panel12.Controls.Add(Me.PBAdminCleanUpSchedule)
        Me.Panel12.Controls.Add(Me.PBLinkPrograms)
        Me.Panel12.Controls.Add(Me.PBAdminDeleteInvoices)
        Me.Panel12.Controls.Add(Me.PBAdminDeleteClients)
        Me.Panel12.Controls.Add(Me.PBAdminDeleteItems)
        Me.Panel12.Controls.Add(Me.PBAdminDeleteStaff)
        Me.Panel12.Controls.Add(Me.PBAdminDeleteSchedule)
        Me.Panel12.Controls.Add(Me.PBSavePath)
        Me.Panel12.Controls.Add(Me.EnHelp)
        Me.Panel12.Controls.Add(Me.LHelp)
        Me.Panel12.Controls.Add(Me.EnPic)
        Me.Panel12.Controls.Add(Me.LPic)
        Me.Panel12.Controls.Add(Me.EnDB)
        Me.Panel12.Controls.Add(Me.LDB)
        Me.Panel12.Controls.Add(Me.GroupBox7)
        Me.Panel12.Controls.Add(Me.GroupBox5)
        Me.Panel12.Controls.Add(Me.PBStaffHelp7)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(663, 518)
        Me.Panel12.TabIndex = 2
        '
        'PBAdminFix
        '
        Me.PBAdminFix.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminFix.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminFix.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminFix.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminFix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminFix.Location = New System.Drawing.Point(522, 404)
        Me.PBAdminFix.Name = "PBAdminFix"
        Me.PBAdminFix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminFix.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminFix.TabIndex = 138
        Me.PBAdminFix.Text = "Fix Apps"
        Me.PBAdminFix.UseVisualStyleBackColor = False
        Me.PBAdminFix.Visible = False
        '
        'PBMerge
        '
        Me.PBMerge.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBMerge.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBMerge.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBMerge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBMerge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBMerge.Location = New System.Drawing.Point(522, 359)
        Me.PBMerge.Name = "PBMerge"
        Me.PBMerge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBMerge.Size = New System.Drawing.Size(63, 39)
        Me.PBMerge.TabIndex = 137
        Me.PBMerge.Text = "Merge Clients"
        Me.PBMerge.UseVisualStyleBackColor = False
        Me.PBMerge.Visible = False
        '
        'PBAdminCleanUpSchedule
        '
        Me.PBAdminCleanUpSchedule.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminCleanUpSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminCleanUpSchedule.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminCleanUpSchedule.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminCleanUpSchedule.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminCleanUpSchedule.Location = New System.Drawing.Point(522, 310)
        Me.PBAdminCleanUpSchedule.Name = "PBAdminCleanUpSchedule"
        Me.PBAdminCleanUpSchedule.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminCleanUpSchedule.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminCleanUpSchedule.TabIndex = 136
        Me.PBAdminCleanUpSchedule.Text = "Clean Up Schedule"
        Me.PBAdminCleanUpSchedule.UseVisualStyleBackColor = False
        Me.PBAdminCleanUpSchedule.Visible = False
        '
        'PBLinkPrograms
        '
        Me.PBLinkPrograms.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBLinkPrograms.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBLinkPrograms.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBLinkPrograms.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBLinkPrograms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBLinkPrograms.Location = New System.Drawing.Point(277, 421)
        Me.PBLinkPrograms.Name = "PBLinkPrograms"
        Me.PBLinkPrograms.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBLinkPrograms.Size = New System.Drawing.Size(109, 39)
        Me.PBLinkPrograms.TabIndex = 135
        Me.PBLinkPrograms.Text = "Link ElteTo Software Programs"
        Me.PBLinkPrograms.UseVisualStyleBackColor = False
        '
        'PBAdminDeleteInvoices
        '
        Me.PBAdminDeleteInvoices.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminDeleteInvoices.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminDeleteInvoices.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminDeleteInvoices.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminDeleteInvoices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminDeleteInvoices.Location = New System.Drawing.Point(425, 359)
        Me.PBAdminDeleteInvoices.Name = "PBAdminDeleteInvoices"
        Me.PBAdminDeleteInvoices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminDeleteInvoices.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminDeleteInvoices.TabIndex = 134
        Me.PBAdminDeleteInvoices.Text = "Delete Puchases && Invoices"
        Me.PBAdminDeleteInvoices.UseVisualStyleBackColor = False
        Me.PBAdminDeleteInvoices.Visible = False
        '
        'PBAdminDeleteClients
        '
        Me.PBAdminDeleteClients.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminDeleteClients.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminDeleteClients.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminDeleteClients.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminDeleteClients.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminDeleteClients.Location = New System.Drawing.Point(330, 359)
        Me.PBAdminDeleteClients.Name = "PBAdminDeleteClients"
        Me.PBAdminDeleteClients.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminDeleteClients.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminDeleteClients.TabIndex = 133
        Me.PBAdminDeleteClients.Text = "Delete Clients"
        Me.PBAdminDeleteClients.UseVisualStyleBackColor = False
        Me.PBAdminDeleteClients.Visible = False
        '
        'PBAdminDeleteItems
        '
        Me.PBAdminDeleteItems.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminDeleteItems.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminDeleteItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminDeleteItems.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminDeleteItems.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminDeleteItems.Location = New System.Drawing.Point(240, 359)
        Me.PBAdminDeleteItems.Name = "PBAdminDeleteItems"
        Me.PBAdminDeleteItems.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminDeleteItems.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminDeleteItems.TabIndex = 132
        Me.PBAdminDeleteItems.Text = "Delete Items"
        Me.PBAdminDeleteItems.UseVisualStyleBackColor = False
        Me.PBAdminDeleteItems.Visible = False
        '
        'PBAdminDeleteStaff
        '
        Me.PBAdminDeleteStaff.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminDeleteStaff.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminDeleteStaff.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminDeleteStaff.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminDeleteStaff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminDeleteStaff.Location = New System.Drawing.Point(153, 359)
        Me.PBAdminDeleteStaff.Name = "PBAdminDeleteStaff"
        Me.PBAdminDeleteStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminDeleteStaff.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminDeleteStaff.TabIndex = 131
        Me.PBAdminDeleteStaff.Text = "Delete Staff"
        Me.PBAdminDeleteStaff.UseVisualStyleBackColor = False
        Me.PBAdminDeleteStaff.Visible = False
        '
        'PBAdminDeleteSchedule
        '
        Me.PBAdminDeleteSchedule.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PBAdminDeleteSchedule.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PBAdminDeleteSchedule.Cursor = System.Windows.Forms.Cursors.Default
        Me.PBAdminDeleteSchedule.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PBAdminDeleteSchedule.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PBAdminDeleteSchedule.Location = New System.Drawing.Point(68, 359)
        Me.PBAdminDeleteSchedule.Name = "PBAdminDeleteSchedule"
        Me.PBAdminDeleteSchedule.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PBAdminDeleteSchedule.Size = New System.Drawing.Size(63, 39)
        Me.PBAdminDeleteSchedule.TabIndex = 130
        Me.PBAdminDeleteSchedule.Text = "Delete Schedule"
        Me.PBAdminDeleteSchedule.UseVisualStyleBackColor = False
    End Sub

End Class
