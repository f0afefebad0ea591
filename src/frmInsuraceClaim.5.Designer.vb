Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsuraceClaim))
        '
        'Label90
        '
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 51)
        Me.Label90.TabIndex = 594
        Me.Label90.Text = "  G. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "days or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "units"
        '
        'txtcharges1
        '
        Me.txtcharges1.Location = New System.Drawing.Point(700, 64)
        Me.txtcharges1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges1.MaxLength = 10
        Me.txtcharges1.Name = "txtcharges1"
        Me.txtcharges1.Size = New System.Drawing.Size(88, 24)
        Me.txtcharges1.TabIndex = 593
        '
        'txtcharges1A1
        '
        Me.txtcharges1A1.Location = New System.Drawing.Point(700, 90)
        Me.txtcharges1A1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges1A1.MaxLength = 6
        Me.txtcharges1A1.Name = "txtcharges1A1"
        Me.txtcharges1A1.Size = New System.Drawing.Size(51, 24)
        Me.txtcharges1A1.TabIndex = 592
        '
        'txtcharges1A2
        '
        Me.txtcharges1A2.Location = New System.Drawing.Point(751, 90)
        Me.txtcharges1A2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtcharges1A2.MaxLength = 2
        Me.txtcharges1A2.Name = "txtcharges1A2"
        Me.txtcharges1A2.Size = New System.Drawing.Size(37, 24)
        Me.txtcharges1A2.TabIndex = 591
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Navy
        Me.Label89.Location = New System.Drawing.Point(694, 16)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(85, 51)
        Me.Label89.TabIndex = 590
        Me.Label89.Text = "      F. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " $ charges"
        '
        'txtMODIFIER1A4
        '
        Me.txtMODIFIER1A4.Location = New System.Drawing.Point(574, 90)
        Me.txtMODIFIER1A4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER1A4.MaxLength = 2
        Me.txtMODIFIER1A4.Name = "txtMODIFIER1A4"
        Me.txtMODIFIER1A4.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER1A4.TabIndex = 589
        '
        'txtMODIFIER1A3
        '
        Me.txtMODIFIER1A3.Location = New System.Drawing.Point(545, 90)
        Me.txtMODIFIER1A3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER1A3.MaxLength = 2
        Me.txtMODIFIER1A3.Name = "txtMODIFIER1A3"
        Me.txtMODIFIER1A3.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER1A3.TabIndex = 588
        '
        'txtMODIFIER1A2
        '
        Me.txtMODIFIER1A2.Location = New System.Drawing.Point(516, 90)
        Me.txtMODIFIER1A2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER1A2.MaxLength = 2
        Me.txtMODIFIER1A2.Name = "txtMODIFIER1A2"
        Me.txtMODIFIER1A2.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER1A2.TabIndex = 587
        '
        'txtMODIFIER1A1
        '
        Me.txtMODIFIER1A1.Location = New System.Drawing.Point(486, 90)
        Me.txtMODIFIER1A1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER1A1.MaxLength = 2
        Me.txtMODIFIER1A1.Name = "txtMODIFIER1A1"
        Me.txtMODIFIER1A1.Size = New System.Drawing.Size(27, 24)
        Me.txtMODIFIER1A1.TabIndex = 586
        '
        'txtMODIFIER1
        '
        Me.txtMODIFIER1.Location = New System.Drawing.Point(486, 64)
        Me.txtMODIFIER1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMODIFIER1.MaxLength = 15
        Me.txtMODIFIER1.Name = "txtMODIFIER1"
        Me.txtMODIFIER1.Size = New System.Drawing.Size(115, 24)
        Me.txtMODIFIER1.TabIndex = 585
        '
        'txtCpt2
        '
        Me.txtCpt2.Location = New System.Drawing.Point(399, 90)
        Me.txtCpt2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCpt2.MaxLength = 8
        Me.txtCpt2.Name = "txtCpt2"
        Me.txtCpt2.Size = New System.Drawing.Size(86, 24)
        Me.txtCpt2.TabIndex = 584
        '
        'txtCpt1
        '
        Me.txtCpt1.Location = New System.Drawing.Point(399, 64)
        Me.txtCpt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCpt1.MaxLength = 9
        Me.txtCpt1.Name = "txtCpt1"
        Me.txtCpt1.Size = New System.Drawing.Size(86, 24)
        Me.txtCpt1.TabIndex = 583
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Navy
        Me.Label87.Location = New System.Drawing.Point(505, 48)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(81, 17)
        Me.Label87.TabIndex = 582
        Me.Label87.Text = "MODIFIER"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Navy
        Me.Label86.Location = New System.Drawing.Point(398, 48)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(91, 17)
        Me.Label86.TabIndex = 581
        Me.Label86.Text = "CPT/HcpCS"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Navy
        Me.Label85.Location = New System.Drawing.Point(409, 32)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(215, 17)
        Me.Label85.TabIndex = 580
        Me.Label85.Text = "(Explain Unusual Circumstances)"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Navy
        Me.Label84.Location = New System.Drawing.Point(374, 16)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(271, 17)
        Me.Label84.TabIndex = 579
        Me.Label84.Text = "D. procedures, services, or supplies"
        '
        'txtEMG2
        '
        Me.txtEMG2.Location = New System.Drawing.Point(329, 90)
        Me.txtEMG2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEMG2.MaxLength = 3
        Me.txtEMG2.Name = "txtEMG2"
        Me.txtEMG2.Size = New System.Drawing.Size(68, 24)
        Me.txtEMG2.TabIndex = 578
        '
        'txtEMG1
        '
        Me.txtEMG1.Location = New System.Drawing.Point(329, 64)
        Me.txtEMG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtEMG1.MaxLength = 3
        Me.txtEMG1.Name = "txtEMG1"
        Me.txtEMG1.Size = New System.Drawing.Size(68, 24)
        Me.txtEMG1.TabIndex = 577
        '
        'txtPlaceService2
        '
        Me.txtPlaceService2.Location = New System.Drawing.Point(272, 90)
        Me.txtPlaceService2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlaceService2.MaxLength = 3
        Me.txtPlaceService2.Name = "txtPlaceService2"
        Me.txtPlaceService2.Size = New System.Drawing.Size(55, 24)
        Me.txtPlaceService2.TabIndex = 576
        '
        'txtPlaceService1
        '
        Me.txtPlaceService1.Location = New System.Drawing.Point(272, 64)
        Me.txtPlaceService1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPlaceService1.MaxLength = 3
        Me.txtPlaceService1.Name = "txtPlaceService1"
        Me.txtPlaceService1.Size = New System.Drawing.Size(55, 24)
        Me.txtPlaceService1.TabIndex = 575
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Navy
        Me.Label83.Location = New System.Drawing.Point(335, 16)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(47, 51)
        Me.Label83.TabIndex = 574
        Me.Label83.Text = "  C. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " EMG"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Navy
        Me.Label80.Location = New System.Drawing.Point(268, 16)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(66, 51)
        Me.Label80.TabIndex = 573
        Me.Label80.Text = "     B. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "place of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " service"
        '
        'txtServices1
        '
        Me.txtServices1.Location = New System.Drawing.Point(12, 64)
        Me.txtServices1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtServices1.MaxLength = 20
        Me.txtServices1.Name = "txtServices1"
        Me.txtServices1.Size = New System.Drawing.Size(258, 24)
        Me.txtServices1.TabIndex = 572
        '
        'dtServices1a2
        '
        Me.dtServices1a2.CustomFormat = "dd/MMM/yyyy"
        Me.dtServices1a2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtServices1a2.Location = New System.Drawing.Point(139, 90)
        Me.dtServices1a2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtServices1a2.Name = "dtServices1a2"
        Me.dtServices1a2.Size = New System.Drawing.Size(131, 24)
        Me.dtServices1a2.TabIndex = 571
        '
        'dtServices1a1
        '
        Me.dtServices1a1.CustomFormat = "dd/MMM/yyyy"
        Me.dtServices1a1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtServices1a1.Location = New System.Drawing.Point(12, 90)
        Me.dtServices1a1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtServices1a1.Name = "dtServices1a1"
        Me.dtServices1a1.Size = New System.Drawing.Size(125, 24)
        Me.dtServices1a1.TabIndex = 570
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(182, 44)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(27, 17)
        Me.Label81.TabIndex = 569
        Me.Label81.Text = "To"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(51, 44)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(44, 17)
        Me.Label82.TabIndex = 568
        Me.Label82.Text = "From"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(61, 23)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(178, 17)
        Me.Label79.TabIndex = 567
        Me.Label79.Text = "A.    Date(s) Of Service"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(481, 577)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 28)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Previous"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CmdNext
        '
        Me.CmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.Location = New System.Drawing.Point(569, 577)
        Me.CmdNext.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(87, 28)
        Me.CmdNext.TabIndex = 6
        Me.CmdNext.Text = "Next"
        Me.CmdNext.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(661, 606)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(84, 28)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(482, 606)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(86, 28)
        Me.cmdEdit.TabIndex = 26
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(391, 606)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(90, 28)
        Me.cmdClear.TabIndex = 25
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(569, 606)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(91, 28)
        Me.cmdSave.TabIndex = 27
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.txtsearchname)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.Label20)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.CmbSeInsu)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(3, 636)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(1094, 55)
        Me.GrpSearch.TabIndex = 82
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'txtsearchname
        '
        Me.txtsearchname.Location = New System.Drawing.Point(124, 14)
        Me.txtsearchname.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtsearchname.Name = "txtsearchname"
        Me.txtsearchname.Size = New System.Drawing.Size(277, 23)
        Me.txtsearchname.TabIndex = 32
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(901, 16)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(89, 28)
        Me.cmdSearch.TabIndex = 43
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(17, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 17)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Patient Name"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(989, 16)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(91, 28)
        Me.cmdPrint.TabIndex = 44
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(654, 21)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 17)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "Insurance"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(418, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 17)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Doctor"
        '
        'CmbSeInsu
        '
        Me.CmbSeInsu.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSeInsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeInsu.FormattingEnabled = True
        Me.CmbSeInsu.Location = New System.Drawing.Point(729, 17)
        Me.CmbSeInsu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSeInsu.Name = "CmbSeInsu"
        Me.CmbSeInsu.Size = New System.Drawing.Size(152, 25)
        Me.CmbSeInsu.TabIndex = 35
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(475, 17)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(175, 25)
        Me.cmbSeDoctor.TabIndex = 35
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(3, 693)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 26
        Me.DataGridView1.Size = New System.Drawing.Size(1094, 143)
        Me.DataGridView1.TabIndex = 111
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'pansepat
        '
        Me.pansepat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pansepat.Controls.Add(Me.ComboBox1)
        Me.pansepat.Controls.Add(Me.ComboBox2)
        Me.pansepat.Controls.Add(Me.Label24)
        Me.pansepat.Controls.Add(Me.picExit)
        Me.pansepat.Controls.Add(Me.Gridsepat)
        Me.pansepat.Location = New System.Drawing.Point(126, 676)
        Me.pansepat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pansepat.Name = "pansepat"
        Me.pansepat.Size = New System.Drawing.Size(546, 160)
        Me.pansepat.TabIndex = 113
        Me.pansepat.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.ComboBox1.Location = New System.Drawing.Point(192, 130)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(135, 24)
        Me.ComboBox1.TabIndex = 116
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.ComboBox2.Location = New System.Drawing.Point(54, 130)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(132, 24)
        Me.ComboBox2.TabIndex = 117
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 133)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 17)
        Me.Label24.TabIndex = 115
        Me.Label24.Text = "Options"
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(519, 5)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(21, 20)
        Me.picExit.TabIndex = 111
        Me.picExit.TabStop = False
        Me.picExit.Visible = False
        '
        'Gridsepat
        '
        Me.Gridsepat.AllowUserToAddRows = False
        Me.Gridsepat.AllowUserToDeleteRows = False
        Me.Gridsepat.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Gridsepat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gridsepat.Location = New System.Drawing.Point(3, 4)
        Me.Gridsepat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Gridsepat.Name = "Gridsepat"
        Me.Gridsepat.ReadOnly = True
        Me.Gridsepat.RowTemplate.Height = 26
        Me.Gridsepat.Size = New System.Drawing.Size(503, 118)
        Me.Gridsepat.TabIndex = 34
        Me.Gridsepat.Visible = False
        '
        'frmInsuraceClaim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1098, 838)
        Me.Controls.Add(Me.pansepat)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmInsuraceClaim"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Insurance Claim"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Pposs.ResumeLayout(False)
        Me.Pposs.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pansepat.ResumeLayout(False)
        Me.pansepat.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gridsepat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
