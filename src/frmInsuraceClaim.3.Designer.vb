Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.GroupBox10.Controls.Add(Me.TextBox108)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId5)
        Me.GroupBox10.Controls.Add(Me.txtEpsot10)
        Me.GroupBox10.Controls.Add(Me.txtEpsot9)
        Me.GroupBox10.Controls.Add(Me.txtpointer10)
        Me.GroupBox10.Controls.Add(Me.txtpointer9)
        Me.GroupBox10.Controls.Add(Me.txtDay10)
        Me.GroupBox10.Controls.Add(Me.txtDay9)
        Me.GroupBox10.Controls.Add(Me.txtcharges5)
        Me.GroupBox10.Controls.Add(Me.txtcharges5E1)
        Me.GroupBox10.Controls.Add(Me.txtcharges5E2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5)
        Me.GroupBox10.Controls.Add(Me.txtCpt10)
        Me.GroupBox10.Controls.Add(Me.txtCpt9)
        Me.GroupBox10.Controls.Add(Me.txtEMG10)
        Me.GroupBox10.Controls.Add(Me.txtEMG9)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService10)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService9)
        Me.GroupBox10.Controls.Add(Me.txtServices5)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker17)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker18)
        Me.GroupBox10.Controls.Add(Me.txtrendering8)
        Me.GroupBox10.Controls.Add(Me.txtrendering7)
        Me.GroupBox10.Controls.Add(Me.TextBox76)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId4)
        Me.GroupBox10.Controls.Add(Me.txtEpsot8)
        Me.GroupBox10.Controls.Add(Me.txtEpsot7)
        Me.GroupBox10.Controls.Add(Me.txtpointer8)
        Me.GroupBox10.Controls.Add(Me.txtpointer7)
        Me.GroupBox10.Controls.Add(Me.txtDay8)
        Me.GroupBox10.Controls.Add(Me.txtDay7)
        Me.GroupBox10.Controls.Add(Me.txtcharges4)
        Me.GroupBox10.Controls.Add(Me.txtcharges4D1)
        Me.GroupBox10.Controls.Add(Me.txtcharges4D2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4)
        Me.GroupBox10.Controls.Add(Me.txtCpt8)
        Me.GroupBox10.Controls.Add(Me.txtCpt7)
        Me.GroupBox10.Controls.Add(Me.txtEMG8)
        Me.GroupBox10.Controls.Add(Me.txtEMG7)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService8)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService7)
        Me.GroupBox10.Controls.Add(Me.txtServices4)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker15)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker16)
        Me.GroupBox10.Controls.Add(Me.txtrendering6)
        Me.GroupBox10.Controls.Add(Me.txtrendering5)
        Me.GroupBox10.Controls.Add(Me.TextBox49)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId3)
        Me.GroupBox10.Controls.Add(Me.txtEpsot6)
        Me.GroupBox10.Controls.Add(Me.txtEpsot5)
        Me.GroupBox10.Controls.Add(Me.txtpointer6)
        Me.GroupBox10.Controls.Add(Me.txtpointer5)
        Me.GroupBox10.Controls.Add(Me.txtDay6)
        Me.GroupBox10.Controls.Add(Me.txtDay5)
        Me.GroupBox10.Controls.Add(Me.txtcharges3)
        Me.GroupBox10.Controls.Add(Me.txtcharges3C1)
        Me.GroupBox10.Controls.Add(Me.txtcharges3C2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3)
        Me.GroupBox10.Controls.Add(Me.txtCpt6)
        Me.GroupBox10.Controls.Add(Me.txtCpt5)
        Me.GroupBox10.Controls.Add(Me.txtEMG6)
        Me.GroupBox10.Controls.Add(Me.txtEMG5)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService6)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService5)
        Me.GroupBox10.Controls.Add(Me.txtServices3)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker13)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker14)
        Me.GroupBox10.Controls.Add(Me.txtrendering4)
        Me.GroupBox10.Controls.Add(Me.txtrendering3)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId2)
        Me.GroupBox10.Controls.Add(Me.txtEpsot4)
        Me.GroupBox10.Controls.Add(Me.txtEpsot3)
        Me.GroupBox10.Controls.Add(Me.txtpointer4)
        Me.GroupBox10.Controls.Add(Me.txtpointer3)
        Me.GroupBox10.Controls.Add(Me.txtDay4)
        Me.GroupBox10.Controls.Add(Me.txtDay3)
        Me.GroupBox10.Controls.Add(Me.txtcharges2)
        Me.GroupBox10.Controls.Add(Me.txtcharges1B1)
        Me.GroupBox10.Controls.Add(Me.txtcharges2B2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2)
        Me.GroupBox10.Controls.Add(Me.txtCpt4)
        Me.GroupBox10.Controls.Add(Me.txtCpt3)
        Me.GroupBox10.Controls.Add(Me.txtEMG4)
        Me.GroupBox10.Controls.Add(Me.txtEMG3)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService4)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService3)
        Me.GroupBox10.Controls.Add(Me.txtServices2)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox10.Controls.Add(Me.dtServices2B1)
        Me.GroupBox10.Controls.Add(Me.txtrendering2)
        Me.GroupBox10.Controls.Add(Me.txtrendering1)
        Me.GroupBox10.Controls.Add(Me.Label93)
        Me.GroupBox10.Controls.Add(Me.TextBox174)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId1)
        Me.GroupBox10.Controls.Add(Me.Label92)
        Me.GroupBox10.Controls.Add(Me.txtEpsot2)
        Me.GroupBox10.Controls.Add(Me.txtEpsot1)
        Me.GroupBox10.Controls.Add(Me.Label91)
        Me.GroupBox10.Controls.Add(Me.txtpointer2)
        Me.GroupBox10.Controls.Add(Me.txtpointer1)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.txtDay2)
        Me.GroupBox10.Controls.Add(Me.txtDay1)
        Me.GroupBox10.Controls.Add(Me.Label90)
        Me.GroupBox10.Controls.Add(Me.txtcharges1)
        Me.GroupBox10.Controls.Add(Me.txtcharges1A1)
        Me.GroupBox10.Controls.Add(Me.txtcharges1A2)
        Me.GroupBox10.Controls.Add(Me.Label89)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1)
        Me.GroupBox10.Controls.Add(Me.txtCpt2)
        Me.GroupBox10.Controls.Add(Me.txtCpt1)
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.Label86)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.txtEMG2)
        Me.GroupBox10.Controls.Add(Me.txtEMG1)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService2)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService1)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.Label80)
        Me.GroupBox10.Controls.Add(Me.txtServices1)
        Me.GroupBox10.Controls.Add(Me.dtServices1a2)
        Me.GroupBox10.Controls.Add(Me.dtServices1a1)
        Me.GroupBox10.Controls.Add(Me.Label81)
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox10.Size = New System.Drawing.Size(1094, 564)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        '
        'CmbSignnaturePhy
        '
        Me.CmbSignnaturePhy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSignnaturePhy.FormattingEnabled = True
        Me.CmbSignnaturePhy.Location = New System.Drawing.Point(73, 505)
        Me.CmbSignnaturePhy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbSignnaturePhy.Name = "CmbSignnaturePhy"
        Me.CmbSignnaturePhy.Size = New System.Drawing.Size(255, 24)
        Me.CmbSignnaturePhy.TabIndex = 794
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Rd_SSN_EIN_No)
        Me.Panel7.Controls.Add(Me.Rd_SSN_EIN_Yes)
        Me.Panel7.Location = New System.Drawing.Point(185, 398)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(113, 26)
        Me.Panel7.TabIndex = 793
        '
        'Rd_SSN_EIN_No
        '
        Me.Rd_SSN_EIN_No.AutoSize = True
        Me.Rd_SSN_EIN_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_SSN_EIN_No.Location = New System.Drawing.Point(57, 5)
        Me.Rd_SSN_EIN_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_SSN_EIN_No.Name = "Rd_SSN_EIN_No"
        Me.Rd_SSN_EIN_No.Size = New System.Drawing.Size(17, 16)
        Me.Rd_SSN_EIN_No.TabIndex = 788
        Me.Rd_SSN_EIN_No.TabStop = True
        Me.Rd_SSN_EIN_No.UseVisualStyleBackColor = True
        '
        'Rd_SSN_EIN_Yes
        '
        Me.Rd_SSN_EIN_Yes.AutoSize = True
        Me.Rd_SSN_EIN_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_SSN_EIN_Yes.Location = New System.Drawing.Point(20, 5)
        Me.Rd_SSN_EIN_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_SSN_EIN_Yes.Name = "Rd_SSN_EIN_Yes"
        Me.Rd_SSN_EIN_Yes.Size = New System.Drawing.Size(17, 16)
        Me.Rd_SSN_EIN_Yes.TabIndex = 787
        Me.Rd_SSN_EIN_Yes.TabStop = True
        Me.Rd_SSN_EIN_Yes.UseVisualStyleBackColor = True
        '
        'txtBalance2
        '
        Me.txtBalance2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBalance2.Location = New System.Drawing.Point(996, 394)
        Me.txtBalance2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBalance2.Name = "txtBalance2"
        Me.txtBalance2.ReadOnly = True
        Me.txtBalance2.Size = New System.Drawing.Size(30, 24)
        Me.txtBalance2.TabIndex = 792
        '
        'txtBalance1
        '
        Me.txtBalance1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBalance1.Location = New System.Drawing.Point(925, 394)
        Me.txtBalance1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBalance1.Name = "txtBalance1"
        Me.txtBalance1.ReadOnly = True
        Me.txtBalance1.Size = New System.Drawing.Size(69, 24)
        Me.txtBalance1.TabIndex = 791
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(925, 375)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 17)
        Me.Label15.TabIndex = 790
        Me.Label15.Text = "Balance"
        '
        'Rd_AcceptAssignment_No
        '
        Me.Rd_AcceptAssignment_No.AutoSize = True
        Me.Rd_AcceptAssignment_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AcceptAssignment_No.Location = New System.Drawing.Point(581, 400)
        Me.Rd_AcceptAssignment_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_AcceptAssignment_No.Name = "Rd_AcceptAssignment_No"
        Me.Rd_AcceptAssignment_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_AcceptAssignment_No.TabIndex = 788
        Me.Rd_AcceptAssignment_No.TabStop = True
        Me.Rd_AcceptAssignment_No.Text = "No"
        Me.Rd_AcceptAssignment_No.UseVisualStyleBackColor = True
        '
        'Rd_AcceptAssignment_Yes
        '
        Me.Rd_AcceptAssignment_Yes.AutoSize = True
        Me.Rd_AcceptAssignment_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AcceptAssignment_Yes.Location = New System.Drawing.Point(516, 400)
        Me.Rd_AcceptAssignment_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_AcceptAssignment_Yes.Name = "Rd_AcceptAssignment_Yes"
        Me.Rd_AcceptAssignment_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_AcceptAssignment_Yes.TabIndex = 787
        Me.Rd_AcceptAssignment_Yes.TabStop = True
        Me.Rd_AcceptAssignment_Yes.Text = "Yes"
        Me.Rd_AcceptAssignment_Yes.UseVisualStyleBackColor = True
        '
        'txtPaid2
        '
        Me.txtPaid2.Location = New System.Drawing.Point(888, 394)
        Me.txtPaid2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPaid2.Name = "txtPaid2"
        Me.txtPaid2.Size = New System.Drawing.Size(30, 24)
        Me.txtPaid2.TabIndex = 784
        '
        'txtSignature2
        '
        Me.txtSignature2.Location = New System.Drawing.Point(73, 535)
        Me.txtSignature2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSignature2.MaxLength = 22
        Me.txtSignature2.Name = "txtSignature2"
        Me.txtSignature2.Size = New System.Drawing.Size(93, 24)
        Me.txtSignature2.TabIndex = 783
        '
        'dtSignature
        '
        Me.dtSignature.CustomFormat = "dd/MMM/yyyy"
        Me.dtSignature.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtSignature.Location = New System.Drawing.Point(211, 535)
        Me.dtSignature.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtSignature.Name = "dtSignature"
        Me.dtSignature.Size = New System.Drawing.Size(117, 24)
        Me.dtSignature.TabIndex = 782
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(167, 540)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 17)
        Me.Label14.TabIndex = 781
        Me.Label14.Text = "Date"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(19, 542)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 17)
        Me.Label11.TabIndex = 780
        Me.Label11.Text = "Signed"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(86, 442)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(231, 46)
        Me.Label8.TabIndex = 779
        Me.Label8.Text = "Signature of physician or supplier Including degrees or credentials" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        '
        'txtBill
        '
        Me.txtBill.Location = New System.Drawing.Point(894, 431)
        Me.txtBill.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill.Name = "txtBill"
        Me.txtBill.Size = New System.Drawing.Size(80, 24)
        Me.txtBill.TabIndex = 778
        '
        'txtBill5
        '
        Me.txtBill5.Location = New System.Drawing.Point(857, 534)
        Me.txtBill5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill5.MaxLength = 17
        Me.txtBill5.Name = "txtBill5"
        Me.txtBill5.Size = New System.Drawing.Size(116, 24)
        Me.txtBill5.TabIndex = 777
        '
        'txtBill4
        '
        Me.txtBill4.Location = New System.Drawing.Point(727, 534)
        Me.txtBill4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill4.MaxLength = 10
        Me.txtBill4.Name = "txtBill4"
        Me.txtBill4.Size = New System.Drawing.Size(105, 24)
        Me.txtBill4.TabIndex = 776
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(834, 538)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(24, 17)
        Me.Label112.TabIndex = 775
        Me.Label112.Text = "D."
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(709, 537)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(21, 17)
        Me.Label113.TabIndex = 774
        Me.Label113.Text = "c."
        '
        'txtBill3
        '
        Me.txtBill3.Location = New System.Drawing.Point(727, 508)
        Me.txtBill3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill3.MaxLength = 30
        Me.txtBill3.Name = "txtBill3"
        Me.txtBill3.Size = New System.Drawing.Size(247, 24)
        Me.txtBill3.TabIndex = 773
        '
        'txtBill2
        '
        Me.txtBill2.Location = New System.Drawing.Point(727, 482)
        Me.txtBill2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill2.MaxLength = 30
        Me.txtBill2.Name = "txtBill2"
        Me.txtBill2.Size = New System.Drawing.Size(247, 24)
        Me.txtBill2.TabIndex = 772
        '
        'txtBill1
        '
        Me.txtBill1.Location = New System.Drawing.Point(727, 457)
        Me.txtBill1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBill1.MaxLength = 30
        Me.txtBill1.Name = "txtBill1"
        Me.txtBill1.Size = New System.Drawing.Size(247, 24)
        Me.txtBill1.TabIndex = 771
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(726, 437)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(186, 17)
        Me.Label111.TabIndex = 770
        Me.Label111.Text = "Billing Provider Info & PH &"
        '
        'txtServiceFaciuty5
        '
        Me.txtServiceFaciuty5.Location = New System.Drawing.Point(498, 534)
        Me.txtServiceFaciuty5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServiceFaciuty5.MaxLength = 17
        Me.txtServiceFaciuty5.Name = "txtServiceFaciuty5"
        Me.txtServiceFaciuty5.Size = New System.Drawing.Size(103, 24)
        Me.txtServiceFaciuty5.TabIndex = 769
        '
        'txtServiceFaciuty4
        '
        Me.txtServiceFaciuty4.Location = New System.Drawing.Point(355, 534)
        Me.txtServiceFaciuty4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServiceFaciuty4.MaxLength = 10
        Me.txtServiceFaciuty4.Name = "txtServiceFaciuty4"
        Me.txtServiceFaciuty4.Size = New System.Drawing.Size(125, 24)
        Me.txtServiceFaciuty4.TabIndex = 768
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(482, 538)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(22, 17)
        Me.Label110.TabIndex = 767
        Me.Label110.Text = "b."
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(337, 537)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(22, 17)
        Me.Label109.TabIndex = 766
        Me.Label109.Text = "a."
        '
        'txtServiceFaciuty3
        '
        Me.txtServiceFaciuty3.Location = New System.Drawing.Point(355, 508)
        Me.txtServiceFaciuty3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServiceFaciuty3.MaxLength = 30
        Me.txtServiceFaciuty3.Name = "txtServiceFaciuty3"
        Me.txtServiceFaciuty3.Size = New System.Drawing.Size(247, 24)
        Me.txtServiceFaciuty3.TabIndex = 765
        '
        'txtServiceFaciuty2
        '
        Me.txtServiceFaciuty2.Location = New System.Drawing.Point(355, 482)
        Me.txtServiceFaciuty2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServiceFaciuty2.MaxLength = 30
        Me.txtServiceFaciuty2.Name = "txtServiceFaciuty2"
        Me.txtServiceFaciuty2.Size = New System.Drawing.Size(247, 24)
        Me.txtServiceFaciuty2.TabIndex = 764
        '
        'txtServiceFaciuty1
        '
        Me.txtServiceFaciuty1.Location = New System.Drawing.Point(355, 457)
        Me.txtServiceFaciuty1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServiceFaciuty1.MaxLength = 30
        Me.txtServiceFaciuty1.Name = "txtServiceFaciuty1"
        Me.txtServiceFaciuty1.Size = New System.Drawing.Size(247, 24)
        Me.txtServiceFaciuty1.TabIndex = 763
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(351, 439)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(272, 17)
        Me.Label108.TabIndex = 762
        Me.Label108.Text = "Service Faciuty Location Information"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(794, 399)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(17, 17)
        Me.Label101.TabIndex = 761
        Me.Label101.Text = "$"
        '
        'txtPaid1
        '
        Me.txtPaid1.Location = New System.Drawing.Point(817, 394)
        Me.txtPaid1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPaid1.Name = "txtPaid1"
        Me.txtPaid1.Size = New System.Drawing.Size(69, 24)
        Me.txtPaid1.TabIndex = 760
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(812, 375)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(99, 17)
        Me.Label102.TabIndex = 759
        Me.Label102.Text = "Amount Paid"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(670, 399)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(17, 17)
        Me.Label100.TabIndex = 758
        Me.Label100.Text = "$"
        '
        'txtTotal2
        '
        Me.txtTotal2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotal2.Location = New System.Drawing.Point(759, 395)
        Me.txtTotal2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTotal2.Name = "txtTotal2"
        Me.txtTotal2.ReadOnly = True
        Me.txtTotal2.Size = New System.Drawing.Size(31, 24)
        Me.txtTotal2.TabIndex = 757
        '
        'txtTotal1
        '
        Me.txtTotal1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotal1.Location = New System.Drawing.Point(689, 395)
        Me.txtTotal1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTotal1.Name = "txtTotal1"
        Me.txtTotal1.ReadOnly = True
        Me.txtTotal1.Size = New System.Drawing.Size(69, 24)
        Me.txtTotal1.TabIndex = 756
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(681, 379)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(110, 17)
        Me.Label99.TabIndex = 755
        Me.Label99.Text = "Total Charges"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(503, 380)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(154, 17)
        Me.Label98.TabIndex = 752
        Me.Label98.Text = "Accept Assignment?"
        '
        'txtpatientAccount
        '
        Me.txtpatientAccount.Location = New System.Drawing.Point(353, 398)
        Me.txtpatientAccount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpatientAccount.MaxLength = 14
        Me.txtpatientAccount.Name = "txtpatientAccount"
        Me.txtpatientAccount.Size = New System.Drawing.Size(138, 24)
        Me.txtpatientAccount.TabIndex = 751
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(350, 380)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(152, 17)
        Me.Label97.TabIndex = 750
        Me.Label97.Text = "Patient Account No."
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(13, 398)
        Me.txtTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtTax.MaxLength = 17
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(154, 24)
        Me.txtTax.TabIndex = 749
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(238, 382)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(33, 17)
        Me.Label96.TabIndex = 746
        Me.Label96.Text = "EIN"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(197, 382)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(39, 17)
        Me.Label95.TabIndex = 745
        Me.Label95.Text = "SSN"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(9, 382)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(175, 17)
        Me.Label94.TabIndex = 744
        Me.Label94.Text = "Federal Tax ID Number"
        '
        'txtrendering12
        '
        Me.txtrendering12.Location = New System.Drawing.Point(938, 348)
        Me.txtrendering12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrendering12.MaxLength = 14
        Me.txtrendering12.Name = "txtrendering12"
        Me.txtrendering12.Size = New System.Drawing.Size(115, 24)
        Me.txtrendering12.TabIndex = 743
        '
        'txtrendering11
        '
        Me.txtrendering11.Location = New System.Drawing.Point(938, 322)
        Me.txtrendering11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrendering11.MaxLength = 14
        Me.txtrendering11.Name = "txtrendering11"
        Me.txtrendering11.Size = New System.Drawing.Size(115, 24)
        Me.txtrendering11.TabIndex = 742
        '
        'TextBox138
        '
        Me.TextBox138.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox138.Location = New System.Drawing.Point(898, 348)
        Me.TextBox138.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.ReadOnly = True
        Me.TextBox138.Size = New System.Drawing.Size(38, 24)
        Me.TextBox138.TabIndex = 741
        Me.TextBox138.Text = "NPI"
        '
        'txtEpsotId6
        '
        Me.txtEpsotId6.Location = New System.Drawing.Point(898, 322)
        Me.txtEpsotId6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsotId6.MaxLength = 2
        Me.txtEpsotId6.Name = "txtEpsotId6"
        Me.txtEpsotId6.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsotId6.TabIndex = 740
        '
        'txtEpsot12
        '
        Me.txtEpsot12.Location = New System.Drawing.Point(857, 348)
        Me.txtEpsot12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsot12.MaxLength = 2
        Me.txtEpsot12.Name = "txtEpsot12"
        Me.txtEpsot12.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsot12.TabIndex = 739
        '
        'txtEpsot11
        '
        Me.txtEpsot11.Location = New System.Drawing.Point(857, 322)
        Me.txtEpsot11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsot11.MaxLength = 2
        Me.txtEpsot11.Name = "txtEpsot11"
        Me.txtEpsot11.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsot11.TabIndex = 738
        '
        'txtpointer12
        '
        Me.txtpointer12.Location = New System.Drawing.Point(603, 348)
        Me.txtpointer12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpointer12.MaxLength = 6
        Me.txtpointer12.Name = "txtpointer12"
        Me.txtpointer12.Size = New System.Drawing.Size(94, 24)
        Me.txtpointer12.TabIndex = 737
        '
        'txtpointer11
        '
        Me.txtpointer11.Location = New System.Drawing.Point(603, 322)
        Me.txtpointer11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpointer11.MaxLength = 6
        Me.txtpointer11.Name = "txtpointer11"
        Me.txtpointer11.Size = New System.Drawing.Size(94, 24)
        Me.txtpointer11.TabIndex = 736
        '
        'txtDay12
        '
        Me.txtDay12.Location = New System.Drawing.Point(790, 348)
        Me.txtDay12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDay12.MaxLength = 5
        Me.txtDay12.Name = "txtDay12"
        Me.txtDay12.Size = New System.Drawing.Size(65, 24)
        Me.txtDay12.TabIndex = 735
        '
        'txtDay11
        '
        Me.txtDay11.Location = New System.Drawing.Point(790, 322)
        Me.txtDay11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDay11.MaxLength = 5
        Me.txtDay11.Name = "txtDay11"
        Me.txtDay11.Size = New System.Drawing.Size(65, 24)
        Me.txtDay11.TabIndex = 734
        '
        'txtcharges6
        '
        Me.txtcharges6.Location = New System.Drawing.Point(700, 322)
        Me.txtcharges6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges6.MaxLength = 10
        Me.txtcharges6.Name = "txtcharges6"
        Me.txtcharges6.Size = New System.Drawing.Size(88, 24)
        Me.txtcharges6.TabIndex = 733
        '
        'txtcharges6F1
        '
        Me.txtcharges6F1.Location = New System.Drawing.Point(700, 348)
        Me.txtcharges6F1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges6F1.MaxLength = 6
        Me.txtcharges6F1.Name = "txtcharges6F1"
        Me.txtcharges6F1.Size = New System.Drawing.Size(51, 24)
        Me.txtcharges6F1.TabIndex = 732
        '
        'txtcharges6F2
        '
        Me.txtcharges6F2.Location = New System.Drawing.Point(751, 348)
        Me.txtcharges6F2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges6F2.MaxLength = 2
        Me.txtcharges6F2.Name = "txtcharges6F2"
        Me.txtcharges6F2.Size = New System.Drawing.Size(37, 24)
        Me.txtcharges6F2.TabIndex = 731
        '
        'txtMODIFIER6F4
        '
        Me.txtMODIFIER6F4.Location = New System.Drawing.Point(574, 348)
        Me.txtMODIFIER6F4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER6F4.MaxLength = 2
        Me.txtMODIFIER6F4.Name = "txtMODIFIER6F4"
        Me.txtMODIFIER6F4.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER6F4.TabIndex = 730
        '
        'txtMODIFIER6F3
        '
        Me.txtMODIFIER6F3.Location = New System.Drawing.Point(545, 348)
        Me.txtMODIFIER6F3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER6F3.MaxLength = 2
        Me.txtMODIFIER6F3.Name = "txtMODIFIER6F3"
        Me.txtMODIFIER6F3.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER6F3.TabIndex = 729
        '
        'txtMODIFIER6F2
        '
        Me.txtMODIFIER6F2.Location = New System.Drawing.Point(516, 348)
        Me.txtMODIFIER6F2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER6F2.MaxLength = 2
        Me.txtMODIFIER6F2.Name = "txtMODIFIER6F2"
        Me.txtMODIFIER6F2.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER6F2.TabIndex = 728
        '
        'txtMODIFIER6F1
        '
        Me.txtMODIFIER6F1.Location = New System.Drawing.Point(486, 348)
        Me.txtMODIFIER6F1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER6F1.MaxLength = 2
        Me.txtMODIFIER6F1.Name = "txtMODIFIER6F1"
        Me.txtMODIFIER6F1.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER6F1.TabIndex = 727
        '
        'txtMODIFIER6
        '
        Me.txtMODIFIER6.Location = New System.Drawing.Point(486, 322)
        Me.txtMODIFIER6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER6.MaxLength = 15
        Me.txtMODIFIER6.Name = "txtMODIFIER6"
        Me.txtMODIFIER6.Size = New System.Drawing.Size(115, 24)
        Me.txtMODIFIER6.TabIndex = 726
        '
        'txtCpt12
        '
        Me.txtCpt12.Location = New System.Drawing.Point(399, 348)
        Me.txtCpt12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCpt12.MaxLength = 8
        Me.txtCpt12.Name = "txtCpt12"
        Me.txtCpt12.Size = New System.Drawing.Size(86, 24)
        Me.txtCpt12.TabIndex = 725
        '
        'txtCpt11
        '
        Me.txtCpt11.Location = New System.Drawing.Point(399, 322)
        Me.txtCpt11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCpt11.MaxLength = 9
        Me.txtCpt11.Name = "txtCpt11"
        Me.txtCpt11.Size = New System.Drawing.Size(86, 24)
        Me.txtCpt11.TabIndex = 724
        '
        'txtEMG12
        '
        Me.txtEMG12.Location = New System.Drawing.Point(329, 348)
        Me.txtEMG12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEMG12.MaxLength = 3
        Me.txtEMG12.Name = "txtEMG12"
        Me.txtEMG12.Size = New System.Drawing.Size(68, 24)
        Me.txtEMG12.TabIndex = 723
        '
        'txtEMG11
        '
        Me.txtEMG11.Location = New System.Drawing.Point(329, 322)
        Me.txtEMG11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEMG11.MaxLength = 3
        Me.txtEMG11.Name = "txtEMG11"
        Me.txtEMG11.Size = New System.Drawing.Size(68, 24)
        Me.txtEMG11.TabIndex = 722
        '
        'txtPlaceService12
        '
        Me.txtPlaceService12.Location = New System.Drawing.Point(272, 348)
        Me.txtPlaceService12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlaceService12.MaxLength = 3
        Me.txtPlaceService12.Name = "txtPlaceService12"
        Me.txtPlaceService12.Size = New System.Drawing.Size(55, 24)
        Me.txtPlaceService12.TabIndex = 721
        '
        'txtPlaceService11
        '
        Me.txtPlaceService11.Location = New System.Drawing.Point(272, 322)
        Me.txtPlaceService11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlaceService11.MaxLength = 3
        Me.txtPlaceService11.Name = "txtPlaceService11"
        Me.txtPlaceService11.Size = New System.Drawing.Size(55, 24)
        Me.txtPlaceService11.TabIndex = 720
        '
        'txtServices6
        '
        Me.txtServices6.Location = New System.Drawing.Point(12, 322)
        Me.txtServices6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServices6.MaxLength = 20
        Me.txtServices6.Name = "txtServices6"
        Me.txtServices6.Size = New System.Drawing.Size(258, 24)
        Me.txtServices6.TabIndex = 719
        '
        'DateTimePicker19
        '
        Me.DateTimePicker19.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker19.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker19.Location = New System.Drawing.Point(139, 348)
        Me.DateTimePicker19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTimePicker19.Name = "DateTimePicker19"
        Me.DateTimePicker19.Size = New System.Drawing.Size(131, 24)
        Me.DateTimePicker19.TabIndex = 718
        '
        'DateTimePicker20
        '
        Me.DateTimePicker20.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker20.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker20.Location = New System.Drawing.Point(12, 348)
        Me.DateTimePicker20.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateTimePicker20.Name = "DateTimePicker20"
        Me.DateTimePicker20.Size = New System.Drawing.Size(125, 24)
        Me.DateTimePicker20.TabIndex = 717
        '
        'txtrendering10
        '
        Me.txtrendering10.Location = New System.Drawing.Point(938, 297)
        Me.txtrendering10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrendering10.MaxLength = 14
        Me.txtrendering10.Name = "txtrendering10"
        Me.txtrendering10.Size = New System.Drawing.Size(115, 24)
        Me.txtrendering10.TabIndex = 716
        '
        'txtrendering9
        '
        Me.txtrendering9.Location = New System.Drawing.Point(938, 271)
        Me.txtrendering9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtrendering9.MaxLength = 14
        Me.txtrendering9.Name = "txtrendering9"
        Me.txtrendering9.Size = New System.Drawing.Size(115, 24)
        Me.txtrendering9.TabIndex = 715
        '
        'TextBox108
        '
        Me.TextBox108.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox108.Location = New System.Drawing.Point(898, 297)
        Me.TextBox108.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.ReadOnly = True
        Me.TextBox108.Size = New System.Drawing.Size(38, 24)
        Me.TextBox108.TabIndex = 714
        Me.TextBox108.Text = "NPI"
        '
        'txtEpsotId5
        '
        Me.txtEpsotId5.Location = New System.Drawing.Point(898, 271)
        Me.txtEpsotId5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsotId5.MaxLength = 2
        Me.txtEpsotId5.Name = "txtEpsotId5"
        Me.txtEpsotId5.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsotId5.TabIndex = 713
        '
        'txtEpsot10
        '
        Me.txtEpsot10.Location = New System.Drawing.Point(857, 297)
        Me.txtEpsot10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsot10.MaxLength = 2
        Me.txtEpsot10.Name = "txtEpsot10"
        Me.txtEpsot10.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsot10.TabIndex = 712
        '
        'txtEpsot9
        '
        Me.txtEpsot9.Location = New System.Drawing.Point(857, 271)
        Me.txtEpsot9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEpsot9.MaxLength = 2
        Me.txtEpsot9.Name = "txtEpsot9"
        Me.txtEpsot9.Size = New System.Drawing.Size(38, 24)
        Me.txtEpsot9.TabIndex = 711
        '
        'txtpointer10
        '
        Me.txtpointer10.Location = New System.Drawing.Point(603, 297)
        Me.txtpointer10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpointer10.MaxLength = 6
        Me.txtpointer10.Name = "txtpointer10"
        Me.txtpointer10.Size = New System.Drawing.Size(94, 24)
        Me.txtpointer10.TabIndex = 710
        '
        'txtpointer9
        '
        Me.txtpointer9.Location = New System.Drawing.Point(603, 271)
        Me.txtpointer9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpointer9.MaxLength = 6
        Me.txtpointer9.Name = "txtpointer9"
        Me.txtpointer9.Size = New System.Drawing.Size(94, 24)
        Me.txtpointer9.TabIndex = 709
        '
        'txtDay10
        '
        Me.txtDay10.Location = New System.Drawing.Point(790, 297)
        Me.txtDay10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDay10.MaxLength = 5
        Me.txtDay10.Name = "txtDay10"
        Me.txtDay10.Size = New System.Drawing.Size(65, 24)
        Me.txtDay10.TabIndex = 708
        '
        'txtDay9
        '
        Me.txtDay9.Location = New System.Drawing.Point(790, 271)
        Me.txtDay9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDay9.MaxLength = 5
        Me.txtDay9.Name = "txtDay9"
        Me.txtDay9.Size = New System.Drawing.Size(65, 24)
        Me.txtDay9.TabIndex = 707
        '
        'txtcharges5
        '
        Me.txtcharges5.Location = New System.Drawing.Point(700, 271)
        Me.txtcharges5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges5.MaxLength = 10
        Me.txtcharges5.Name = "txtcharges5"
        Me.txtcharges5.Size = New System.Drawing.Size(88, 24)
        Me.txtcharges5.TabIndex = 706
        '
        'txtcharges5E1
        '
        Me.txtcharges5E1.Location = New System.Drawing.Point(700, 297)
        Me.txtcharges5E1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    End Sub
End Class
