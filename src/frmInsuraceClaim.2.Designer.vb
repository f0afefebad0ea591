Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Panel6
        '
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(148, 30)
        Me.Panel6.TabIndex = 119
        '
        'Rd_AnotherHealth_No
        '
        Me.Rd_AnotherHealth_No.AutoSize = True
        Me.Rd_AnotherHealth_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AnotherHealth_No.Location = New System.Drawing.Point(79, 4)
        Me.Rd_AnotherHealth_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_AnotherHealth_No.Name = "Rd_AnotherHealth_No"
        Me.Rd_AnotherHealth_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_AnotherHealth_No.TabIndex = 119
        Me.Rd_AnotherHealth_No.TabStop = True
        Me.Rd_AnotherHealth_No.Text = "No"
        Me.Rd_AnotherHealth_No.UseVisualStyleBackColor = True
        '
        'Rd_AnotherHealth_Yes
        '
        Me.Rd_AnotherHealth_Yes.AutoSize = True
        Me.Rd_AnotherHealth_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AnotherHealth_Yes.Location = New System.Drawing.Point(14, 4)
        Me.Rd_AnotherHealth_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_AnotherHealth_Yes.Name = "Rd_AnotherHealth_Yes"
        Me.Rd_AnotherHealth_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_AnotherHealth_Yes.TabIndex = 118
        Me.Rd_AnotherHealth_Yes.TabStop = True
        Me.Rd_AnotherHealth_Yes.Text = "Yes"
        Me.Rd_AnotherHealth_Yes.UseVisualStyleBackColor = True
        '
        'Rd_Sex_Feca_F
        '
        Me.Rd_Sex_Feca_F.AutoSize = True
        Me.Rd_Sex_Feca_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Feca_F.Location = New System.Drawing.Point(412, 36)
        Me.Rd_Sex_Feca_F.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Sex_Feca_F.Name = "Rd_Sex_Feca_F"
        Me.Rd_Sex_Feca_F.Size = New System.Drawing.Size(38, 21)
        Me.Rd_Sex_Feca_F.TabIndex = 115
        Me.Rd_Sex_Feca_F.TabStop = True
        Me.Rd_Sex_Feca_F.Text = "F"
        Me.Rd_Sex_Feca_F.UseVisualStyleBackColor = True
        '
        'Rd_Sex_Feca_M
        '
        Me.Rd_Sex_Feca_M.AutoSize = True
        Me.Rd_Sex_Feca_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Feca_M.Location = New System.Drawing.Point(358, 36)
        Me.Rd_Sex_Feca_M.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Sex_Feca_M.Name = "Rd_Sex_Feca_M"
        Me.Rd_Sex_Feca_M.Size = New System.Drawing.Size(41, 21)
        Me.Rd_Sex_Feca_M.TabIndex = 114
        Me.Rd_Sex_Feca_M.TabStop = True
        Me.Rd_Sex_Feca_M.Text = "M"
        Me.Rd_Sex_Feca_M.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(174, 70)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(279, 17)
        Me.Label50.TabIndex = 86
        Me.Label50.Text = "Is there Another Health Benefit Plan?"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(223, 127)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(140, 17)
        Me.Label49.TabIndex = 85
        Me.Label49.Text = "Insurance plan    :"
        '
        'txtInsuredPlan
        '
        Me.txtInsuredPlan.BackColor = System.Drawing.SystemColors.Window
        Me.txtInsuredPlan.Location = New System.Drawing.Point(209, 145)
        Me.txtInsuredPlan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtInsuredPlan.Name = "txtInsuredPlan"
        Me.txtInsuredPlan.ReadOnly = True
        Me.txtInsuredPlan.Size = New System.Drawing.Size(143, 24)
        Me.txtInsuredPlan.TabIndex = 84
        '
        'txtEmployers
        '
        Me.txtEmployers.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployers.Location = New System.Drawing.Point(8, 145)
        Me.txtEmployers.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEmployers.Name = "txtEmployers"
        Me.txtEmployers.ReadOnly = True
        Me.txtEmployers.Size = New System.Drawing.Size(193, 24)
        Me.txtEmployers.TabIndex = 83
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(9, 127)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(172, 17)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "Employers  or School :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(379, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 17)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Sex"
        '
        'dtInsuredBirthdate
        '
        Me.dtInsuredBirthdate.CustomFormat = "dd/MMM/yyyy"
        Me.dtInsuredBirthdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtInsuredBirthdate.Location = New System.Drawing.Point(9, 87)
        Me.dtInsuredBirthdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtInsuredBirthdate.Name = "dtInsuredBirthdate"
        Me.dtInsuredBirthdate.Size = New System.Drawing.Size(153, 24)
        Me.dtInsuredBirthdate.TabIndex = 78
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(12, 70)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(145, 17)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "Insured BirthDate :"
        '
        'txtInsuredGroup
        '
        Me.txtInsuredGroup.Location = New System.Drawing.Point(9, 33)
        Me.txtInsuredGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtInsuredGroup.Name = "txtInsuredGroup"
        Me.txtInsuredGroup.Size = New System.Drawing.Size(326, 24)
        Me.txtInsuredGroup.TabIndex = 55
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(8, 14)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(299, 17)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Insured policy Group or  FECA Number :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtOtherAccident)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(330, 119)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(279, 182)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Rd_Otheraccident_No)
        Me.Panel5.Controls.Add(Me.Rd_Otheraccident_Yes)
        Me.Panel5.Location = New System.Drawing.Point(155, 92)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(119, 31)
        Me.Panel5.TabIndex = 115
        '
        'Rd_Otheraccident_No
        '
        Me.Rd_Otheraccident_No.AutoSize = True
        Me.Rd_Otheraccident_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Otheraccident_No.Location = New System.Drawing.Point(69, 4)
        Me.Rd_Otheraccident_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Otheraccident_No.Name = "Rd_Otheraccident_No"
        Me.Rd_Otheraccident_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_Otheraccident_No.TabIndex = 113
        Me.Rd_Otheraccident_No.TabStop = True
        Me.Rd_Otheraccident_No.Text = "No"
        Me.Rd_Otheraccident_No.UseVisualStyleBackColor = True
        '
        'Rd_Otheraccident_Yes
        '
        Me.Rd_Otheraccident_Yes.AutoSize = True
        Me.Rd_Otheraccident_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Otheraccident_Yes.Location = New System.Drawing.Point(3, 4)
        Me.Rd_Otheraccident_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Otheraccident_Yes.Name = "Rd_Otheraccident_Yes"
        Me.Rd_Otheraccident_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_Otheraccident_Yes.TabIndex = 112
        Me.Rd_Otheraccident_Yes.TabStop = True
        Me.Rd_Otheraccident_Yes.Text = "Yes"
        Me.Rd_Otheraccident_Yes.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Rd_Autoaccident_No)
        Me.Panel4.Controls.Add(Me.Rd_Autoaccident_Yes)
        Me.Panel4.Location = New System.Drawing.Point(141, 64)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(133, 27)
        Me.Panel4.TabIndex = 114
        '
        'Rd_Autoaccident_No
        '
        Me.Rd_Autoaccident_No.AutoSize = True
        Me.Rd_Autoaccident_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Autoaccident_No.Location = New System.Drawing.Point(83, 2)
        Me.Rd_Autoaccident_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Autoaccident_No.Name = "Rd_Autoaccident_No"
        Me.Rd_Autoaccident_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_Autoaccident_No.TabIndex = 111
        Me.Rd_Autoaccident_No.TabStop = True
        Me.Rd_Autoaccident_No.Text = "No"
        Me.Rd_Autoaccident_No.UseVisualStyleBackColor = True
        '
        'Rd_Autoaccident_Yes
        '
        Me.Rd_Autoaccident_Yes.AutoSize = True
        Me.Rd_Autoaccident_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Autoaccident_Yes.Location = New System.Drawing.Point(17, 2)
        Me.Rd_Autoaccident_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Autoaccident_Yes.Name = "Rd_Autoaccident_Yes"
        Me.Rd_Autoaccident_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_Autoaccident_Yes.TabIndex = 110
        Me.Rd_Autoaccident_Yes.TabStop = True
        Me.Rd_Autoaccident_Yes.Text = "Yes"
        Me.Rd_Autoaccident_Yes.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rd_Employee_Yes)
        Me.Panel3.Controls.Add(Me.Rd_Employement_No)
        Me.Panel3.Location = New System.Drawing.Point(141, 33)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(133, 30)
        Me.Panel3.TabIndex = 113
        '
        'Rd_Employee_Yes
        '
        Me.Rd_Employee_Yes.AutoSize = True
        Me.Rd_Employee_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Employee_Yes.Location = New System.Drawing.Point(17, 4)
        Me.Rd_Employee_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Employee_Yes.Name = "Rd_Employee_Yes"
        Me.Rd_Employee_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_Employee_Yes.TabIndex = 114
        Me.Rd_Employee_Yes.TabStop = True
        Me.Rd_Employee_Yes.Text = "Yes"
        Me.Rd_Employee_Yes.UseVisualStyleBackColor = True
        '
        'Rd_Employement_No
        '
        Me.Rd_Employement_No.AutoSize = True
        Me.Rd_Employement_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Employement_No.Location = New System.Drawing.Point(83, 4)
        Me.Rd_Employement_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Employement_No.Name = "Rd_Employement_No"
        Me.Rd_Employement_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_Employement_No.TabIndex = 113
        Me.Rd_Employement_No.TabStop = True
        Me.Rd_Employement_No.Text = "No"
        Me.Rd_Employement_No.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(10, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 17)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "d."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(35, 128)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(125, 17)
        Me.Label42.TabIndex = 104
        Me.Label42.Text = "Other Accident?"
        '
        'txtOtherAccident
        '
        Me.txtOtherAccident.Location = New System.Drawing.Point(14, 148)
        Me.txtOtherAccident.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOtherAccident.Name = "txtOtherAccident"
        Me.txtOtherAccident.Size = New System.Drawing.Size(230, 24)
        Me.txtOtherAccident.TabIndex = 105
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(35, 98)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(125, 17)
        Me.Label35.TabIndex = 100
        Me.Label35.Text = "Other Accident?"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(10, 97)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(21, 17)
        Me.Label36.TabIndex = 99
        Me.Label36.Text = "c."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(36, 69)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(117, 17)
        Me.Label33.TabIndex = 96
        Me.Label33.Text = "Auto Accident?"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(12, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 17)
        Me.Label34.TabIndex = 95
        Me.Label34.Text = "b."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(36, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 17)
        Me.Label32.TabIndex = 92
        Me.Label32.Text = "Employement?"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(12, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(22, 17)
        Me.Label31.TabIndex = 91
        Me.Label31.Text = "a."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(10, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(243, 17)
        Me.Label30.TabIndex = 90
        Me.Label30.Text = "Is patient Condition Related To :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Rd_Sex_Insured_F)
        Me.GroupBox4.Controls.Add(Me.Rd_Sex_Insured_M)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.dt_OtherInsuredBirthdate)
        Me.GroupBox4.Controls.Add(Me.txtOtherInsuranceName)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txt_OtherInsuredPolicy)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 119)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(314, 182)
        Me.GroupBox4.TabIndex = 89
        Me.GroupBox4.TabStop = False
        '
        'Rd_Sex_Insured_F
        '
        Me.Rd_Sex_Insured_F.AutoSize = True
        Me.Rd_Sex_Insured_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Insured_F.Location = New System.Drawing.Point(254, 155)
        Me.Rd_Sex_Insured_F.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Sex_Insured_F.Name = "Rd_Sex_Insured_F"
        Me.Rd_Sex_Insured_F.Size = New System.Drawing.Size(38, 21)
        Me.Rd_Sex_Insured_F.TabIndex = 113
        Me.Rd_Sex_Insured_F.TabStop = True
        Me.Rd_Sex_Insured_F.Text = "F"
        Me.Rd_Sex_Insured_F.UseVisualStyleBackColor = True
        '
        'Rd_Sex_Insured_M
        '
        Me.Rd_Sex_Insured_M.AutoSize = True
        Me.Rd_Sex_Insured_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Insured_M.Location = New System.Drawing.Point(201, 155)
        Me.Rd_Sex_Insured_M.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_Sex_Insured_M.Name = "Rd_Sex_Insured_M"
        Me.Rd_Sex_Insured_M.Size = New System.Drawing.Size(41, 21)
        Me.Rd_Sex_Insured_M.TabIndex = 112
        Me.Rd_Sex_Insured_M.TabStop = True
        Me.Rd_Sex_Insured_M.Text = "M"
        Me.Rd_Sex_Insured_M.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(227, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 17)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Sex"
        '
        'dt_OtherInsuredBirthdate
        '
        Me.dt_OtherInsuredBirthdate.CustomFormat = "dd/MMM/yyyy"
        Me.dt_OtherInsuredBirthdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_OtherInsuredBirthdate.Location = New System.Drawing.Point(10, 151)
        Me.dt_OtherInsuredBirthdate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dt_OtherInsuredBirthdate.Name = "dt_OtherInsuredBirthdate"
        Me.dt_OtherInsuredBirthdate.Size = New System.Drawing.Size(145, 24)
        Me.dt_OtherInsuredBirthdate.TabIndex = 65
        '
        'txtOtherInsuranceName
        '
        Me.txtOtherInsuranceName.Location = New System.Drawing.Point(10, 36)
        Me.txtOtherInsuranceName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOtherInsuranceName.Name = "txtOtherInsuranceName"
        Me.txtOtherInsuranceName.Size = New System.Drawing.Size(291, 24)
        Me.txtOtherInsuranceName.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 17)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Other Insurance Name :"
        '
        'txt_OtherInsuredPolicy
        '
        Me.txt_OtherInsuredPolicy.Location = New System.Drawing.Point(10, 94)
        Me.txt_OtherInsuredPolicy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_OtherInsuredPolicy.Name = "txt_OtherInsuredPolicy"
        Me.txt_OtherInsuredPolicy.Size = New System.Drawing.Size(291, 24)
        Me.txt_OtherInsuredPolicy.TabIndex = 62
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(7, 78)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(255, 17)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Others Insured Policy or Number :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(8, 134)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(191, 17)
        Me.Label41.TabIndex = 60
        Me.Label41.Text = "Other Insured BirthDate :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(918, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 17)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Insured LD."
        '
        'txtInsuLD
        '
        Me.txtInsuLD.Location = New System.Drawing.Point(918, 89)
        Me.txtInsuLD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtInsuLD.Name = "txtInsuLD"
        Me.txtInsuLD.Size = New System.Drawing.Size(161, 24)
        Me.txtInsuLD.TabIndex = 87
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(575, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 17)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Insurance #"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(748, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 17)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "SSN/ID"
        '
        'txtSSN
        '
        Me.txtSSN.BackColor = System.Drawing.SystemColors.Window
        Me.txtSSN.Location = New System.Drawing.Point(748, 89)
        Me.txtSSN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(161, 24)
        Me.txtSSN.TabIndex = 84
        '
        'txtInsuNumber
        '
        Me.txtInsuNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtInsuNumber.Location = New System.Drawing.Point(573, 89)
        Me.txtInsuNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtInsuNumber.Name = "txtInsuNumber"
        Me.txtInsuNumber.Size = New System.Drawing.Size(168, 24)
        Me.txtInsuNumber.TabIndex = 83
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(318, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Insurance"
        '
        'CmbInsu
        '
        Me.CmbInsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInsu.FormattingEnabled = True
        Me.CmbInsu.Location = New System.Drawing.Point(316, 89)
        Me.CmbInsu.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbInsu.Name = "CmbInsu"
        Me.CmbInsu.Size = New System.Drawing.Size(249, 24)
        Me.CmbInsu.TabIndex = 81
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(3, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 17)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "Patient Name :"
        '
        'txtPatient
        '
        Me.txtPatient.Location = New System.Drawing.Point(6, 89)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(304, 24)
        Me.txtPatient.TabIndex = 80
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Rd_OutsidesLab_No)
        Me.GroupBox5.Controls.Add(Me.Rd_OutsidesLab_Yes)
        Me.GroupBox5.Controls.Add(Me.txtPrior)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.txtOrignalRef)
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Controls.Add(Me.txtOutsideLab2)
        Me.GroupBox5.Controls.Add(Me.txtOutsideLab1)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.dtHospitalalizationTo)
        Me.GroupBox5.Controls.Add(Me.dtHospitalalizationFrom)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.dtDatesTo)
        Me.GroupBox5.Controls.Add(Me.dtDatesFrom)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label62)
        Me.GroupBox5.Location = New System.Drawing.Point(644, 300)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(440, 265)
        Me.GroupBox5.TabIndex = 93
        Me.GroupBox5.TabStop = False
        '
        'Rd_OutsidesLab_No
        '
        Me.Rd_OutsidesLab_No.AutoSize = True
        Me.Rd_OutsidesLab_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_OutsidesLab_No.Location = New System.Drawing.Point(64, 127)
        Me.Rd_OutsidesLab_No.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_OutsidesLab_No.Name = "Rd_OutsidesLab_No"
        Me.Rd_OutsidesLab_No.Size = New System.Drawing.Size(49, 21)
        Me.Rd_OutsidesLab_No.TabIndex = 119
        Me.Rd_OutsidesLab_No.TabStop = True
        Me.Rd_OutsidesLab_No.Text = "No"
        Me.Rd_OutsidesLab_No.UseVisualStyleBackColor = True
        '
        'Rd_OutsidesLab_Yes
        '
        Me.Rd_OutsidesLab_Yes.AutoSize = True
        Me.Rd_OutsidesLab_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_OutsidesLab_Yes.Location = New System.Drawing.Point(9, 127)
        Me.Rd_OutsidesLab_Yes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Rd_OutsidesLab_Yes.Name = "Rd_OutsidesLab_Yes"
        Me.Rd_OutsidesLab_Yes.Size = New System.Drawing.Size(56, 21)
        Me.Rd_OutsidesLab_Yes.TabIndex = 118
        Me.Rd_OutsidesLab_Yes.TabStop = True
        Me.Rd_OutsidesLab_Yes.Text = "Yes"
        Me.Rd_OutsidesLab_Yes.UseVisualStyleBackColor = True
        '
        'txtPrior
        '
        Me.txtPrior.Location = New System.Drawing.Point(8, 235)
        Me.txtPrior.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.Size = New System.Drawing.Size(363, 24)
        Me.txtPrior.TabIndex = 62
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(8, 218)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(215, 17)
        Me.Label78.TabIndex = 61
        Me.Label78.Text = "Prior Authorization Number :"
        '
        'txtOrignalRef
        '
        Me.txtOrignalRef.Location = New System.Drawing.Point(199, 191)
        Me.txtOrignalRef.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOrignalRef.Name = "txtOrignalRef"
        Me.txtOrignalRef.Size = New System.Drawing.Size(170, 24)
        Me.txtOrignalRef.TabIndex = 60
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(8, 191)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(154, 24)
        Me.txtCode.TabIndex = 59
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(196, 172)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(134, 17)
        Me.Label77.TabIndex = 58
        Me.Label77.Text = "Orignal REF. NO."
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(8, 175)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(45, 17)
        Me.Label76.TabIndex = 57
        Me.Label76.Text = "Code"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(3, 153)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(187, 17)
        Me.Label75.TabIndex = 56
        Me.Label75.Text = "Medicaid Resubmission :"
        '
        'txtOutsideLab2
        '
        Me.txtOutsideLab2.Location = New System.Drawing.Point(310, 127)
        Me.txtOutsideLab2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOutsideLab2.Name = "txtOutsideLab2"
        Me.txtOutsideLab2.Size = New System.Drawing.Size(117, 24)
        Me.txtOutsideLab2.TabIndex = 55
        '
        'txtOutsideLab1
        '
        Me.txtOutsideLab1.Location = New System.Drawing.Point(180, 127)
        Me.txtOutsideLab1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOutsideLab1.Name = "txtOutsideLab1"
        Me.txtOutsideLab1.Size = New System.Drawing.Size(121, 24)
        Me.txtOutsideLab1.TabIndex = 54
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(254, 108)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(114, 17)
        Me.Label69.TabIndex = 53
        Me.Label69.Text = "Outsides Lab :"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(3, 108)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(114, 17)
        Me.Label68.TabIndex = 50
        Me.Label68.Text = "Outsides Lab :"
        '
        'dtHospitalalizationTo
        '
        Me.dtHospitalalizationTo.CustomFormat = "dd/MMM/yyyy"
        Me.dtHospitalalizationTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHospitalalizationTo.Location = New System.Drawing.Point(237, 82)
        Me.dtHospitalalizationTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtHospitalalizationTo.Name = "dtHospitalalizationTo"
        Me.dtHospitalalizationTo.Size = New System.Drawing.Size(126, 24)
        Me.dtHospitalalizationTo.TabIndex = 49
        '
        'dtHospitalalizationFrom
        '
        Me.dtHospitalalizationFrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtHospitalalizationFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHospitalalizationFrom.Location = New System.Drawing.Point(68, 81)
        Me.dtHospitalalizationFrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtHospitalalizationFrom.Name = "dtHospitalalizationFrom"
        Me.dtHospitalalizationFrom.Size = New System.Drawing.Size(126, 24)
        Me.dtHospitalalizationFrom.TabIndex = 48
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(204, 85)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(27, 17)
        Me.Label66.TabIndex = 47
        Me.Label66.Text = "To"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(17, 85)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(44, 17)
        Me.Label67.TabIndex = 46
        Me.Label67.Text = "From"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(3, 58)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(396, 17)
        Me.Label65.TabIndex = 45
        Me.Label65.Text = "Hospitalalization Dates Related To Current Services :"
        '
        'dtDatesTo
        '
        Me.dtDatesTo.CustomFormat = "dd/MMM/yyyy"
        Me.dtDatesTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatesTo.Location = New System.Drawing.Point(237, 32)
        Me.dtDatesTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDatesTo.Name = "dtDatesTo"
        Me.dtDatesTo.Size = New System.Drawing.Size(126, 24)
        Me.dtDatesTo.TabIndex = 44
        '
        'dtDatesFrom
        '
        Me.dtDatesFrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtDatesFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatesFrom.Location = New System.Drawing.Point(68, 31)
        Me.dtDatesFrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtDatesFrom.Name = "dtDatesFrom"
        Me.dtDatesFrom.Size = New System.Drawing.Size(126, 24)
        Me.dtDatesFrom.TabIndex = 43
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(204, 34)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(27, 17)
        Me.Label64.TabIndex = 42
        Me.Label64.Text = "To"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(17, 34)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(44, 17)
        Me.Label63.TabIndex = 41
        Me.Label63.Text = "From"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(3, 14)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(402, 17)
        Me.Label62.TabIndex = 40
        Me.Label62.Text = "Dates Patient Unable To Work In Current Qccupation :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Location = New System.Drawing.Point(3, 4)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1094, 571)
        Me.Panel2.TabIndex = 4
        Me.Panel2.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CmbSignnaturePhy)
        Me.GroupBox10.Controls.Add(Me.Panel7)
        Me.GroupBox10.Controls.Add(Me.txtBalance2)
        Me.GroupBox10.Controls.Add(Me.txtBalance1)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Rd_AcceptAssignment_No)
        Me.GroupBox10.Controls.Add(Me.Rd_AcceptAssignment_Yes)
        Me.GroupBox10.Controls.Add(Me.txtPaid2)
        Me.GroupBox10.Controls.Add(Me.txtSignature2)
        Me.GroupBox10.Controls.Add(Me.dtSignature)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.txtBill)
        Me.GroupBox10.Controls.Add(Me.txtBill5)
        Me.GroupBox10.Controls.Add(Me.txtBill4)
        Me.GroupBox10.Controls.Add(Me.Label112)
        Me.GroupBox10.Controls.Add(Me.Label113)
        Me.GroupBox10.Controls.Add(Me.txtBill3)
        Me.GroupBox10.Controls.Add(Me.txtBill2)
        Me.GroupBox10.Controls.Add(Me.txtBill1)
        Me.GroupBox10.Controls.Add(Me.Label111)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty5)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty4)
        Me.GroupBox10.Controls.Add(Me.Label110)
        Me.GroupBox10.Controls.Add(Me.Label109)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty3)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty2)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty1)
        Me.GroupBox10.Controls.Add(Me.Label108)
        Me.GroupBox10.Controls.Add(Me.Label101)
        Me.GroupBox10.Controls.Add(Me.txtPaid1)
        Me.GroupBox10.Controls.Add(Me.Label102)
        Me.GroupBox10.Controls.Add(Me.Label100)
        Me.GroupBox10.Controls.Add(Me.txtTotal2)
        Me.GroupBox10.Controls.Add(Me.txtTotal1)
        Me.GroupBox10.Controls.Add(Me.Label99)
        Me.GroupBox10.Controls.Add(Me.Label98)
        Me.GroupBox10.Controls.Add(Me.txtpatientAccount)
        Me.GroupBox10.Controls.Add(Me.Label97)
        Me.GroupBox10.Controls.Add(Me.txtTax)
        Me.GroupBox10.Controls.Add(Me.Label96)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Controls.Add(Me.Label94)
        Me.GroupBox10.Controls.Add(Me.txtrendering12)
        Me.GroupBox10.Controls.Add(Me.txtrendering11)
        Me.GroupBox10.Controls.Add(Me.TextBox138)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId6)
        Me.GroupBox10.Controls.Add(Me.txtEpsot12)
        Me.GroupBox10.Controls.Add(Me.txtEpsot11)
        Me.GroupBox10.Controls.Add(Me.txtpointer12)
        Me.GroupBox10.Controls.Add(Me.txtpointer11)
        Me.GroupBox10.Controls.Add(Me.txtDay12)
        Me.GroupBox10.Controls.Add(Me.txtDay11)
        Me.GroupBox10.Controls.Add(Me.txtcharges6)
        Me.GroupBox10.Controls.Add(Me.txtcharges6F1)
        Me.GroupBox10.Controls.Add(Me.txtcharges6F2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6)
        Me.GroupBox10.Controls.Add(Me.txtCpt12)
        Me.GroupBox10.Controls.Add(Me.txtCpt11)
        Me.GroupBox10.Controls.Add(Me.txtEMG12)
        Me.GroupBox10.Controls.Add(Me.txtEMG11)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService12)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService11)
        Me.GroupBox10.Controls.Add(Me.txtServices6)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker19)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker20)
        Me.GroupBox10.Controls.Add(Me.txtrendering10)
        Me.GroupBox10.Controls.Add(Me.txtrendering9)
    End Sub
End Class
