Partial Class frmGroups
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtEmployerNa = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtOccupation = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtfax = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtmail = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtstate = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbcountry = New System.Windows.Forms.ComboBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.pAdd = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.nCurr = New System.Windows.Forms.TextBox
        Me.Panal1 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Txtcontactmobil = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtcontactmail = New System.Windows.Forms.TextBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Txtnotes = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TXTDeposit = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbPayMode = New System.Windows.Forms.ComboBox
        Me.PicAddNew = New System.Windows.Forms.PictureBox
        Me.PicDelete = New System.Windows.Forms.PictureBox
        Me.LBLDeposit = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gridGroups = New System.Windows.Forms.DataGridView
        Me.PnlDeposit = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.ChkDeposit = New System.Windows.Forms.CheckBox
        Me.TxtSEDeposit = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbSePayMode = New System.Windows.Forms.ComboBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.DtpSeDate = New System.Windows.Forms.DateTimePicker
        Me.ChkDate = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.CmdSearch = New System.Windows.Forms.Button
        Me.CmdDetails = New System.Windows.Forms.Button
        Me.CmdEditDeposit = New System.Windows.Forms.Button
        Me.CmdSePrint = New System.Windows.Forms.Button
        Me.GrdPay = New System.Windows.Forms.DataGridView
        Me.lblptype = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblPamount = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lblppaid = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblpBalance = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAdd.SuspendLayout()
        Me.Panal1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gridGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDeposit.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pAdd)
        Me.GroupBox1.Controls.Add(Me.Panal1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.txtCode)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtname)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtEmployerNa)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtOccupation)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtPhone)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtfax)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtmail)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.txtCity)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtstate)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtZip)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cmbcountry)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(700, 252)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Company"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 27)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 17)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Code #"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(125, 24)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(150, 22)
        Me.txtCode.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Company Type"
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.Location = New System.Drawing.Point(125, 52)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(150, 22)
        Me.cmbType.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Company Name"
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(125, 80)
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(150, 22)
        Me.txtname.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 111)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 17)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "Contact Name"
        '
        'txtEmployerNa
        '
        Me.txtEmployerNa.Location = New System.Drawing.Point(125, 108)
        Me.txtEmployerNa.Name = "txtEmployerNa"
        Me.txtEmployerNa.Size = New System.Drawing.Size(150, 22)
        Me.txtEmployerNa.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(10, 139)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 17)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Occupation"
        '
        'txtOccupation
        '
        Me.txtOccupation.Location = New System.Drawing.Point(125, 136)
        Me.txtOccupation.Name = "txtOccupation"
        Me.txtOccupation.Size = New System.Drawing.Size(150, 22)
        Me.txtOccupation.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(10, 167)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 17)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(125, 164)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(150, 22)
        Me.txtPhone.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Fax"
        '
        'txtfax
        '
        Me.txtfax.Location = New System.Drawing.Point(125, 192)
        Me.txtfax.Name = "txtfax"
        Me.txtfax.Size = New System.Drawing.Size(150, 22)
        Me.txtfax.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Mail"
        '
        'txtmail
        '
        Me.txtmail.Location = New System.Drawing.Point(125, 220)
        Me.txtmail.Name = "txtmail"
        Me.txtmail.Size = New System.Drawing.Size(150, 22)
        Me.txtmail.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(278, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 17)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "*"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(292, 55)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(32, 17)
        Me.LinkLabel1.TabIndex = 17
        Me.LinkLabel1.Text = "Add"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(326, 55)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(42, 17)
        Me.LinkLabel2.TabIndex = 18
        Me.LinkLabel2.Text = "Delete"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(278, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 17)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "*"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(370, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 17)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(470, 24)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(200, 22)
        Me.txtAddress.TabIndex = 21
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(370, 55)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 17)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(470, 52)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(200, 22)
        Me.txtCity.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(370, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "State"
        '
        'txtstate
        '
        Me.txtstate.Location = New System.Drawing.Point(470, 80)
        Me.txtstate.Name = "txtstate"
        Me.txtstate.Size = New System.Drawing.Size(200, 22)
        Me.txtstate.TabIndex = 25
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(370, 111)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 17)
        Me.Label29.TabIndex = 26
        Me.Label29.Text = "Zip/Postal Code"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(470, 108)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(200, 22)
        Me.txtZip.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(370, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 17)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Country"
        '
        'cmbcountry
        '
        Me.cmbcountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbcountry.Location = New System.Drawing.Point(470, 136)
        Me.cmbcountry.Name = "cmbcountry"
        Me.cmbcountry.Size = New System.Drawing.Size(170, 22)
        Me.cmbcountry.TabIndex = 29
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.addnew
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Add New"
        Me.PictureBox4.Location = New System.Drawing.Point(645, 136)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox4.TabIndex = 30
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.delete1
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Delete"
        Me.PictureBox3.Location = New System.Drawing.Point(665, 136)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox3.TabIndex = 31
        '
        'pAdd
        '
        Me.pAdd.Controls.Add(Me.Label52)
        Me.pAdd.Controls.Add(Me.Label47)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.BackColor = System.Drawing.Color.Thistle
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Visible = False
        Me.pAdd.Location = New System.Drawing.Point(125, 106)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(318, 105)
        Me.pAdd.TabIndex = 32
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(2, 30)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(110, 17)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Company Type"
        '
        'Label47
        '
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label47.Image = My.Resources.Resources.close
        Me.Label47.Location = New System.Drawing.Point(293, -1)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(26, 25)
        Me.Label47.TabIndex = 1
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(118, 59)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(90, 28)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'nCurr
        '
        Me.nCurr.MaxLength = 50
        Me.nCurr.Location = New System.Drawing.Point(118, 27)
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(185, 22)
        Me.nCurr.TabIndex = 3
        '
        'Panal1
        '
        Me.Panal1.Controls.Add(Me.Button3)
        Me.Panal1.Controls.Add(Me.Label55)
        Me.Panal1.Controls.Add(Me.Label56)
        Me.Panal1.Controls.Add(Me.Button2)
        Me.Panal1.Controls.Add(Me.TextBox1)
        Me.Panal1.BackColor = System.Drawing.Color.Thistle
        Me.Panal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panal1.Visible = False
        Me.Panal1.Location = New System.Drawing.Point(450, 165)
        Me.Panal1.Name = "Panal1"
        Me.Panal1.Size = New System.Drawing.Size(247, 72)
        Me.Panal1.TabIndex = 33
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(131, 43)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(2, 22)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(57, 17)
        Me.Label55.TabIndex = 1
        Me.Label55.Text = "Country"
        '
        'Label56
        '
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label56.Image = My.Resources.Resources.close
        Me.Label56.Location = New System.Drawing.Point(225, -1)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 20)
        Me.Label56.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(65, 43)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Location = New System.Drawing.Point(61, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(177, 22)
        Me.TextBox1.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Txtcontactmobil)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtcontactmail)
        Me.GroupBox2.Controls.Add(Me.cmdClose)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Txtnotes)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(700, 110)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contact"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Contact Mobile"
        '
        'Txtcontactmobil
        '
        Me.Txtcontactmobil.Location = New System.Drawing.Point(125, 24)
        Me.Txtcontactmobil.Name = "Txtcontactmobil"
        Me.Txtcontactmobil.Size = New System.Drawing.Size(150, 22)
        Me.Txtcontactmobil.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Contact Mail"
        '
        'txtcontactmail
        '
        Me.txtcontactmail.Location = New System.Drawing.Point(125, 52)
        Me.txtcontactmail.Name = "txtcontactmail"
        Me.txtcontactmail.Size = New System.Drawing.Size(150, 22)
        Me.txtcontactmail.TabIndex = 3
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(125, 80)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(150, 24)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "Send Mail"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(370, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Notes"
        '
        'Txtnotes
        '
        Me.Txtnotes.Multiline = True
        Me.Txtnotes.Location = New System.Drawing.Point(470, 24)
        Me.Txtnotes.Name = "Txtnotes"
        Me.Txtnotes.Size = New System.Drawing.Size(200, 72)
        Me.Txtnotes.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TXTDeposit)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.dtpDate)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.cmbPayMode)
        Me.GroupBox4.Controls.Add(Me.PicAddNew)
        Me.GroupBox4.Controls.Add(Me.PicDelete)
        Me.GroupBox4.Controls.Add(Me.LBLDeposit)
        Me.GroupBox4.Location = New System.Drawing.Point(720, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(252, 160)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Deposit"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Deposit"
        '
        'TXTDeposit
        '
        Me.TXTDeposit.Location = New System.Drawing.Point(88, 24)
        Me.TXTDeposit.Name = "TXTDeposit"
        Me.TXTDeposit.Size = New System.Drawing.Size(150, 22)
        Me.TXTDeposit.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 17)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDate.Location = New System.Drawing.Point(88, 52)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(150, 22)
        Me.dtpDate.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 17)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Pay Mode"
        '
        'cmbPayMode
        '
        Me.cmbPayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayMode.Location = New System.Drawing.Point(88, 80)
        Me.cmbPayMode.Name = "cmbPayMode"
        Me.cmbPayMode.Size = New System.Drawing.Size(110, 22)
        Me.cmbPayMode.TabIndex = 5
        '
        'PicAddNew
        '
        Me.PicAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNew.Image = My.Resources.Resources.addnew
        Me.PicAddNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNew.TabStop = False
        Me.PicAddNew.Tag = "Add New"
        Me.PicAddNew.Location = New System.Drawing.Point(203, 80)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNew.TabIndex = 6
        '
        'PicDelete
        '
        Me.PicDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelete.Image = My.Resources.Resources.delete1
        Me.PicDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelete.TabStop = False
        Me.PicDelete.Tag = "Delete"
        Me.PicDelete.Location = New System.Drawing.Point(223, 80)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 21)
        Me.PicDelete.TabIndex = 7
        '
        'LBLDeposit
        '
        Me.LBLDeposit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLDeposit.Location = New System.Drawing.Point(8, 116)
        Me.LBLDeposit.Name = "LBLDeposit"
        Me.LBLDeposit.Size = New System.Drawing.Size(230, 24)
        Me.LBLDeposit.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdSave)
        Me.GroupBox3.Controls.Add(Me.cmdEdit)
        Me.GroupBox3.Controls.Add(Me.cmdDelete)
        Me.GroupBox3.Controls.Add(Me.cmdClear)
        Me.GroupBox3.Controls.Add(Me.cmdPrint)
        Me.GroupBox3.Location = New System.Drawing.Point(720, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(252, 202)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(14, 20)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(105, 30)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(134, 20)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(105, 30)
        Me.cmdEdit.TabIndex = 1
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(14, 60)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(105, 30)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(134, 60)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(105, 30)
        Me.cmdClear.TabIndex = 3
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(14, 100)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(105, 30)
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gridGroups)
        Me.Panel1.Location = New System.Drawing.Point(12, 378)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(960, 150)
        Me.Panel1.TabIndex = 4
        '
        'gridGroups
        '
        Me.gridGroups.AllowUserToAddRows = False
        Me.gridGroups.AllowUserToDeleteRows = False
        Me.gridGroups.ReadOnly = True
        Me.gridGroups.MultiSelect = False
        Me.gridGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridGroups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridGroups.Location = New System.Drawing.Point(0, 0)
        Me.gridGroups.Name = "gridGroups"
        Me.gridGroups.Size = New System.Drawing.Size(960, 150)
        Me.gridGroups.TabIndex = 0
        '
        'PnlDeposit
        '
        Me.PnlDeposit.Controls.Add(Me.Label16)
        Me.PnlDeposit.Controls.Add(Me.ChkDeposit)
        Me.PnlDeposit.Controls.Add(Me.TxtSEDeposit)
        Me.PnlDeposit.Controls.Add(Me.Label18)
        Me.PnlDeposit.Controls.Add(Me.cmbSePayMode)
        Me.PnlDeposit.Controls.Add(Me.PictureBox2)
        Me.PnlDeposit.Controls.Add(Me.PictureBox1)
        Me.PnlDeposit.Controls.Add(Me.Label17)
        Me.PnlDeposit.Controls.Add(Me.DtpSeDate)
        Me.PnlDeposit.Controls.Add(Me.ChkDate)
        Me.PnlDeposit.Controls.Add(Me.Label15)
        Me.PnlDeposit.Controls.Add(Me.dtpFrom)
        Me.PnlDeposit.Controls.Add(Me.Label19)
        Me.PnlDeposit.Controls.Add(Me.dtpTo)
        Me.PnlDeposit.Controls.Add(Me.CmdSearch)
        Me.PnlDeposit.Controls.Add(Me.CmdDetails)
        Me.PnlDeposit.Controls.Add(Me.CmdEditDeposit)
        Me.PnlDeposit.Controls.Add(Me.CmdSePrint)
        Me.PnlDeposit.Controls.Add(Me.GrdPay)
        Me.PnlDeposit.Controls.Add(Me.lblptype)
        Me.PnlDeposit.Controls.Add(Me.Label45)
        Me.PnlDeposit.Controls.Add(Me.lblPamount)
        Me.PnlDeposit.Controls.Add(Me.Label51)
        Me.PnlDeposit.Controls.Add(Me.lblppaid)
        Me.PnlDeposit.Controls.Add(Me.Label53)
        Me.PnlDeposit.Controls.Add(Me.lblpBalance)
        Me.PnlDeposit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDeposit.Location = New System.Drawing.Point(12, 534)
        Me.PnlDeposit.Name = "PnlDeposit"
        Me.PnlDeposit.Size = New System.Drawing.Size(960, 168)
        Me.PnlDeposit.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(6, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(200, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Company Deposits"
        '
        'ChkDeposit
        '
        Me.ChkDeposit.Location = New System.Drawing.Point(6, 30)
        Me.ChkDeposit.Name = "ChkDeposit"
        Me.ChkDeposit.Size = New System.Drawing.Size(75, 21)
        Me.ChkDeposit.TabIndex = 1
        Me.ChkDeposit.Text = "Deposit"
        Me.ChkDeposit.UseVisualStyleBackColor = True
        '
        'TxtSEDeposit
        '
        Me.TxtSEDeposit.Location = New System.Drawing.Point(82, 30)
        Me.TxtSEDeposit.Name = "TxtSEDeposit"
        Me.TxtSEDeposit.Size = New System.Drawing.Size(90, 22)
        Me.TxtSEDeposit.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(182, 33)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 17)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Pay Mode"
        '
        'cmbSePayMode
        '
        Me.cmbSePayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePayMode.Location = New System.Drawing.Point(248, 30)
        Me.cmbSePayMode.Name = "cmbSePayMode"
        Me.cmbSePayMode.Size = New System.Drawing.Size(120, 22)
        Me.cmbSePayMode.TabIndex = 4
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.addnew
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Add New"
        Me.PictureBox2.Location = New System.Drawing.Point(372, 31)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox2.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.delete1
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Delete"
        Me.PictureBox1.Location = New System.Drawing.Point(392, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox1.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(418, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 17)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Date"
        '
        'DtpSeDate
        '
        Me.DtpSeDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DtpSeDate.Location = New System.Drawing.Point(458, 30)
        Me.DtpSeDate.Name = "DtpSeDate"
        Me.DtpSeDate.Size = New System.Drawing.Size(105, 22)
        Me.DtpSeDate.TabIndex = 8
        '
        'ChkDate
        '
        Me.ChkDate.Location = New System.Drawing.Point(574, 30)
        Me.ChkDate.Name = "ChkDate"
        Me.ChkDate.Size = New System.Drawing.Size(95, 21)
        Me.ChkDate.TabIndex = 9
        Me.ChkDate.Text = "Date Range"
        Me.ChkDate.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(672, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 17)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "From"
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpFrom.Location = New System.Drawing.Point(712, 30)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(105, 22)
        Me.dtpFrom.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(822, 33)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 17)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "To"
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpTo.Location = New System.Drawing.Point(848, 30)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(105, 22)
        Me.dtpTo.TabIndex = 13
        '
        'CmdSearch
        '
        Me.CmdSearch.Location = New System.Drawing.Point(6, 58)
        Me.CmdSearch.Name = "CmdSearch"
        Me.CmdSearch.Size = New System.Drawing.Size(95, 26)
        Me.CmdSearch.TabIndex = 14
        Me.CmdSearch.Text = "Search"
        Me.CmdSearch.UseVisualStyleBackColor = True
        '
        'CmdDetails
        '
        Me.CmdDetails.Location = New System.Drawing.Point(106, 58)
        Me.CmdDetails.Name = "CmdDetails"
        Me.CmdDetails.Size = New System.Drawing.Size(95, 26)
        Me.CmdDetails.TabIndex = 15
        Me.CmdDetails.Text = "Details"
        Me.CmdDetails.UseVisualStyleBackColor = True
        '
        'CmdEditDeposit
        '
        Me.CmdEditDeposit.Location = New System.Drawing.Point(206, 58)
        Me.CmdEditDeposit.Name = "CmdEditDeposit"
        Me.CmdEditDeposit.Size = New System.Drawing.Size(95, 26)
        Me.CmdEditDeposit.TabIndex = 16
        Me.CmdEditDeposit.Text = "Edit Deposit"
        Me.CmdEditDeposit.UseVisualStyleBackColor = True
        '
        'CmdSePrint
        '
        Me.CmdSePrint.Location = New System.Drawing.Point(306, 58)
        Me.CmdSePrint.Name = "CmdSePrint"
        Me.CmdSePrint.Size = New System.Drawing.Size(95, 26)
        Me.CmdSePrint.TabIndex = 17
        Me.CmdSePrint.Text = "Print"
        Me.CmdSePrint.UseVisualStyleBackColor = True
        '
        'GrdPay
        '
        Me.GrdPay.AllowUserToAddRows = False
        Me.GrdPay.AllowUserToDeleteRows = False
        Me.GrdPay.ReadOnly = True
        Me.GrdPay.MultiSelect = False
        Me.GrdPay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrdPay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPay.Location = New System.Drawing.Point(6, 90)
        Me.GrdPay.Name = "GrdPay"
        Me.GrdPay.Size = New System.Drawing.Size(700, 72)
        Me.GrdPay.TabIndex = 18
        '
        'lblptype
        '
        Me.lblptype.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblptype.Location = New System.Drawing.Point(716, 90)
        Me.lblptype.Name = "lblptype"
        Me.lblptype.Size = New System.Drawing.Size(236, 20)
        Me.lblptype.TabIndex = 19
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(716, 114)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(70, 16)
        Me.Label45.TabIndex = 20
        Me.Label45.Text = "Amount"
        '
        'lblPamount
        '
        Me.lblPamount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPamount.Location = New System.Drawing.Point(790, 114)
        Me.lblPamount.Name = "lblPamount"
        Me.lblPamount.Size = New System.Drawing.Size(162, 16)
        Me.lblPamount.TabIndex = 21
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(716, 131)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 16)
        Me.Label51.TabIndex = 22
        Me.Label51.Text = "Paid"
        '
        'lblppaid
        '
        Me.lblppaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblppaid.Location = New System.Drawing.Point(790, 131)
        Me.lblppaid.Name = "lblppaid"
        Me.lblppaid.Size = New System.Drawing.Size(162, 16)
        Me.lblppaid.TabIndex = 23
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(716, 148)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 16)
        Me.Label53.TabIndex = 24
        Me.Label53.Text = "Balance"
        '
        'lblpBalance
        '
        Me.lblpBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblpBalance.Location = New System.Drawing.Point(790, 148)
        Me.lblpBalance.Name = "lblpBalance"
        Me.lblpBalance.Size = New System.Drawing.Size(162, 16)
        Me.lblpBalance.TabIndex = 25
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'frmGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 708)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlDeposit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmGroups"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Companies"
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDeposit.ResumeLayout(False)
        Me.PnlDeposit.PerformLayout()
        CType(Me.gridGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panal1.ResumeLayout(False)
        Me.Panal1.PerformLayout()
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
