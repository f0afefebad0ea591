Partial Class frmPatFile
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatFile))
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtInsPlan = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtSchools = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.CmbOtherStatus = New System.Windows.Forms.ComboBox
        Me.Cmbrelation = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PnlEthnic = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.txtEthnic = New System.Windows.Forms.TextBox
        Me.PnlDisease = New System.Windows.Forms.Panel
        Me.Disease = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.txtdisease = New System.Windows.Forms.TextBox
        Me.PicDeleteEthnic = New System.Windows.Forms.PictureBox
        Me.PicAddNewEthnic = New System.Windows.Forms.PictureBox
        Me.PicDeleteDesease = New System.Windows.Forms.PictureBox
        Me.PicAddNewDisease = New System.Windows.Forms.PictureBox
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtCompanyNo = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtoccupation = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtemployeer = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cmbmarital = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.cmbNationality = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.clbDisease = New System.Windows.Forms.CheckedListBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbGenitic = New System.Windows.Forms.ComboBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtMI = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbCountry = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtInsurance = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtMedication = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmbInsurance = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbReferral = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbSex = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFirstname = New System.Windows.Forms.TextBox
        Me.cmbTitle = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpBirth = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.pPoss = New System.Windows.Forms.Panel
        Me.cmbrec = New System.Windows.Forms.ComboBox
        Me.cmbpn = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.gridResult = New System.Windows.Forms.DataGridView
        Me.Label29 = New System.Windows.Forms.Label
        Me.dtpEntry = New System.Windows.Forms.DateTimePicker
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GrpSearch = New System.Windows.Forms.GroupBox
        Me.Dtto = New System.Windows.Forms.DateTimePicker
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cmdgr = New System.Windows.Forms.Button
        Me.lb1 = New System.Windows.Forms.Label
        Me.cmbgrpat = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Cmbgraph = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.PatLastName = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.cmdPriList = New System.Windows.Forms.Button
        Me.Dtfrom = New System.Windows.Forms.DateTimePicker
        Me.cmbGroupBy = New System.Windows.Forms.ComboBox
        Me.cmdPriPatient = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmbSeSex = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmbSeCountry = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmbSeInsuCo = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbSeGroup = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbSePatient = New System.Windows.Forms.ComboBox
        Me.txtSePatient = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.gridPatient = New System.Windows.Forms.DataGridView
        Me.cmdUpload = New System.Windows.Forms.Button
        Me.cmdClearPh = New System.Windows.Forms.Button
        Me.ofdPatientPhoto = New System.Windows.Forms.OpenFileDialog
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pbPatient = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panal1 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEthnic.SuspendLayout()
        Me.PnlDisease.SuspendLayout()
        CType(Me.PicDeleteEthnic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNewEthnic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDeleteDesease, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNewDisease, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSearch.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.gridPatient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.pbPatient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panal1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(602, 36)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(127, 21)
        Me.cmbDoctor.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(553, 42)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Doctor"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtInsPlan)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.txtSchools)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.CmbOtherStatus)
        Me.GroupBox2.Controls.Add(Me.Cmbrelation)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label60)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PnlEthnic)
        Me.GroupBox2.Controls.Add(Me.PnlDisease)
        Me.GroupBox2.Controls.Add(Me.PicDeleteEthnic)
        Me.GroupBox2.Controls.Add(Me.PicAddNewEthnic)
        Me.GroupBox2.Controls.Add(Me.PicDeleteDesease)
        Me.GroupBox2.Controls.Add(Me.PicAddNewDisease)
        Me.GroupBox2.Controls.Add(Me.txtSSN)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.txtCompanyNo)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.txtoccupation)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txtemployeer)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.cmbmarital)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.cmbNationality)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.clbDisease)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.cmbGenitic)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.cmbGroup)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtAddress2)
        Me.GroupBox2.Controls.Add(Me.txtMI)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.cmbCountry)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtInsurance)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtState)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txtMedication)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtCity)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.cmbInsurance)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtAddress1)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.cmbReferral)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.cmbSex)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtZip)
        Me.GroupBox2.Controls.Add(Me.cmbDoctor)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtFile)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtMobile)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtFax)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtPhone)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtFirstname)
        Me.GroupBox2.Controls.Add(Me.cmbTitle)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.dtpBirth)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtLastName)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(777, 315)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtInsPlan
        '
        Me.txtInsPlan.BackColor = System.Drawing.Color.White
        Me.txtInsPlan.Location = New System.Drawing.Point(404, 111)
        Me.txtInsPlan.Margin = New System.Windows.Forms.Padding(2)
        Me.txtInsPlan.MaxLength = 50
        Me.txtInsPlan.Name = "txtInsPlan"
        Me.txtInsPlan.Size = New System.Drawing.Size(137, 20)
        Me.txtInsPlan.TabIndex = 122
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Navy
        Me.Label61.Location = New System.Drawing.Point(279, 114)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(129, 13)
        Me.Label61.TabIndex = 121
        Me.Label61.Text = "Insurance plan name "
        '
        'txtSchools
        '
        Me.txtSchools.BackColor = System.Drawing.Color.White
        Me.txtSchools.Location = New System.Drawing.Point(144, 111)
        Me.txtSchools.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSchools.MaxLength = 50
        Me.txtSchools.Name = "txtSchools"
        Me.txtSchools.Size = New System.Drawing.Size(133, 20)
        Me.txtSchools.TabIndex = 120
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Navy
        Me.Label62.Location = New System.Drawing.Point(10, 114)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(132, 13)
        Me.Label62.TabIndex = 119
        Me.Label62.Text = "Employers  Or School "
        '
        'CmbOtherStatus
        '
        Me.CmbOtherStatus.BackColor = System.Drawing.SystemColors.Window
        Me.CmbOtherStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOtherStatus.FormattingEnabled = True
        Me.CmbOtherStatus.Location = New System.Drawing.Point(404, 84)
        Me.CmbOtherStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbOtherStatus.Name = "CmbOtherStatus"
        Me.CmbOtherStatus.Size = New System.Drawing.Size(137, 21)
        Me.CmbOtherStatus.TabIndex = 113
        '
        'Cmbrelation
        '
        Me.Cmbrelation.BackColor = System.Drawing.SystemColors.Window
        Me.Cmbrelation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbrelation.FormattingEnabled = True
        Me.Cmbrelation.Location = New System.Drawing.Point(144, 86)
        Me.Cmbrelation.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmbrelation.Name = "Cmbrelation"
        Me.Cmbrelation.Size = New System.Drawing.Size(132, 21)
        Me.Cmbrelation.TabIndex = 112
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(306, 88)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(93, 13)
        Me.Label63.TabIndex = 111
        Me.Label63.Text = "Other Relation "
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(40, 89)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(98, 13)
        Me.Label60.TabIndex = 111
        Me.Label60.Text = "Relation To Ins."
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.delete1
        Me.PictureBox1.Location = New System.Drawing.Point(297, 265)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 107
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Delete"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.addnew
        Me.PictureBox2.Location = New System.Drawing.Point(279, 265)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 106
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Add New"
        '
        'PnlEthnic
        '
        Me.PnlEthnic.BackColor = System.Drawing.Color.Thistle
        Me.PnlEthnic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlEthnic.Controls.Add(Me.Label55)
        Me.PnlEthnic.Controls.Add(Me.Label56)
        Me.PnlEthnic.Controls.Add(Me.Button2)
        Me.PnlEthnic.Controls.Add(Me.txtEthnic)
        Me.PnlEthnic.Location = New System.Drawing.Point(500, 204)
        Me.PnlEthnic.Name = "PnlEthnic"
        Me.PnlEthnic.Size = New System.Drawing.Size(273, 72)
        Me.PnlEthnic.TabIndex = 96
        Me.PnlEthnic.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(2, 22)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(43, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Ethnic"
        '
        'Label56
        '
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label56.Image = CType(resources.GetObject("Label56.Image"), System.Drawing.Image)
        Me.Label56.Location = New System.Drawing.Point(251, -1)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 20)
        Me.Label56.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(50, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Add"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtEthnic
        '
        Me.txtEthnic.Location = New System.Drawing.Point(50, 19)
        Me.txtEthnic.MaxLength = 50
        Me.txtEthnic.Name = "txtEthnic"
        Me.txtEthnic.Size = New System.Drawing.Size(195, 20)
        Me.txtEthnic.TabIndex = 1
        '
        'PnlDisease
        '
        Me.PnlDisease.BackColor = System.Drawing.Color.Thistle
        Me.PnlDisease.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDisease.Controls.Add(Me.Disease)
        Me.PnlDisease.Controls.Add(Me.Label54)
        Me.PnlDisease.Controls.Add(Me.cmdAdd)
        Me.PnlDisease.Controls.Add(Me.txtdisease)
        Me.PnlDisease.Location = New System.Drawing.Point(501, 235)
        Me.PnlDisease.Name = "PnlDisease"
        Me.PnlDisease.Size = New System.Drawing.Size(273, 71)
        Me.PnlDisease.TabIndex = 95
        Me.PnlDisease.Visible = False
        '
        'Disease
        '
        Me.Disease.AutoSize = True
        Me.Disease.Location = New System.Drawing.Point(2, 16)
        Me.Disease.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Disease.Name = "Disease"
        Me.Disease.Size = New System.Drawing.Size(52, 13)
        Me.Disease.TabIndex = 6
        Me.Disease.Text = "Disease"
        '
        'Label54
        '
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label54.Image = CType(resources.GetObject("Label54.Image"), System.Drawing.Image)
        Me.Label54.Location = New System.Drawing.Point(251, -1)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 20)
        Me.Label54.TabIndex = 5
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(59, 39)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(60, 23)
        Me.cmdAdd.TabIndex = 3
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'txtdisease
        '
        Me.txtdisease.Location = New System.Drawing.Point(59, 13)
        Me.txtdisease.MaxLength = 50
        Me.txtdisease.Name = "txtdisease"
        Me.txtdisease.Size = New System.Drawing.Size(179, 20)
        Me.txtdisease.TabIndex = 1
        '
        'PicDeleteEthnic
        '
        Me.PicDeleteEthnic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDeleteEthnic.Image = My.Resources.Resources.delete1
        Me.PicDeleteEthnic.Location = New System.Drawing.Point(755, 182)
        Me.PicDeleteEthnic.Name = "PicDeleteEthnic"
        Me.PicDeleteEthnic.Size = New System.Drawing.Size(16, 21)
        Me.PicDeleteEthnic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDeleteEthnic.TabIndex = 94
        Me.PicDeleteEthnic.TabStop = False
        Me.PicDeleteEthnic.Tag = "Delete"
        '
        'PicAddNewEthnic
        '
        Me.PicAddNewEthnic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNewEthnic.Image = My.Resources.Resources.addnew
        Me.PicAddNewEthnic.Location = New System.Drawing.Point(737, 182)
        Me.PicAddNewEthnic.Name = "PicAddNewEthnic"
        Me.PicAddNewEthnic.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNewEthnic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNewEthnic.TabIndex = 93
        Me.PicAddNewEthnic.TabStop = False
        Me.PicAddNewEthnic.Tag = "Add New"
        '
        'PicDeleteDesease
        '
        Me.PicDeleteDesease.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDeleteDesease.Image = My.Resources.Resources.delete1
        Me.PicDeleteDesease.Location = New System.Drawing.Point(756, 212)
        Me.PicDeleteDesease.Name = "PicDeleteDesease"
        Me.PicDeleteDesease.Size = New System.Drawing.Size(16, 21)
        Me.PicDeleteDesease.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDeleteDesease.TabIndex = 92
        Me.PicDeleteDesease.TabStop = False
        Me.PicDeleteDesease.Tag = "Delete"
        '
        'PicAddNewDisease
        '
        Me.PicAddNewDisease.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNewDisease.Image = My.Resources.Resources.addnew
        Me.PicAddNewDisease.Location = New System.Drawing.Point(738, 212)
        Me.PicAddNewDisease.Name = "PicAddNewDisease"
        Me.PicAddNewDisease.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNewDisease.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNewDisease.TabIndex = 91
        Me.PicAddNewDisease.TabStop = False
        Me.PicAddNewDisease.Tag = "Add New"
        '
        'txtSSN
        '
        Me.txtSSN.BackColor = System.Drawing.SystemColors.Window
        Me.txtSSN.Location = New System.Drawing.Point(602, 61)
        Me.txtSSN.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSSN.MaxLength = 30
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(127, 20)
        Me.txtSSN.TabIndex = 90
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Navy
        Me.Label48.Location = New System.Drawing.Point(551, 61)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 13)
        Me.Label48.TabIndex = 89
        Me.Label48.Text = "SSN/ID"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(331, 137)
        Me.Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(70, 13)
        Me.Label47.TabIndex = 88
        Me.Label47.Text = "Company #"
        '
        'txtCompanyNo
        '
        Me.txtCompanyNo.Location = New System.Drawing.Point(405, 133)
        Me.txtCompanyNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCompanyNo.Name = "txtCompanyNo"
        Me.txtCompanyNo.Size = New System.Drawing.Size(136, 20)
        Me.txtCompanyNo.TabIndex = 87
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(590, 206)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(12, 13)
        Me.Label46.TabIndex = 86
        Me.Label46.Text = "*"
        '
        'txtoccupation
        '
        Me.txtoccupation.BackColor = System.Drawing.SystemColors.Window
        Me.txtoccupation.Location = New System.Drawing.Point(404, 289)
        Me.txtoccupation.Margin = New System.Windows.Forms.Padding(2)
        Me.txtoccupation.MaxLength = 50
        Me.txtoccupation.Name = "txtoccupation"
        Me.txtoccupation.Size = New System.Drawing.Size(136, 20)
        Me.txtoccupation.TabIndex = 28
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(331, 291)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(72, 13)
        Me.Label43.TabIndex = 85
        Me.Label43.Text = "Occupation"
        '
        'txtemployeer
        '
        Me.txtemployeer.BackColor = System.Drawing.SystemColors.Window
        Me.txtemployeer.Location = New System.Drawing.Point(145, 291)
        Me.txtemployeer.Margin = New System.Windows.Forms.Padding(2)
        Me.txtemployeer.MaxLength = 50
        Me.txtemployeer.Name = "txtemployeer"
        Me.txtemployeer.Size = New System.Drawing.Size(131, 20)
        Me.txtemployeer.TabIndex = 27
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(81, 293)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(58, 13)
        Me.Label42.TabIndex = 83
        Me.Label42.Text = "Employer"
        '
        'cmbmarital
        '
        Me.cmbmarital.BackColor = System.Drawing.SystemColors.Window
        Me.cmbmarital.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmarital.FormattingEnabled = True
        Me.cmbmarital.Location = New System.Drawing.Point(404, 36)
        Me.cmbmarital.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbmarital.Name = "cmbmarital"
        Me.cmbmarital.Size = New System.Drawing.Size(134, 21)
        Me.cmbmarital.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(313, 40)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(85, 13)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Marital Status"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(591, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(12, 13)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "*"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(29, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(12, 13)
        Me.Label31.TabIndex = 78
        Me.Label31.Text = "*"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(29, 38)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(12, 13)
        Me.Label53.TabIndex = 77
        Me.Label53.Text = "*"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(158, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 13)
        Me.Label52.TabIndex = 76
        Me.Label52.Text = "*"
        '
        'cmbNationality
        '
        Me.cmbNationality.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNationality.FormattingEnabled = True
        Me.cmbNationality.Location = New System.Drawing.Point(144, 265)
        Me.cmbNationality.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbNationality.Name = "cmbNationality"
        Me.cmbNationality.Size = New System.Drawing.Size(133, 21)
        Me.cmbNationality.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(69, 267)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Nationality"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label49.Location = New System.Drawing.Point(590, 33)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 13)
        Me.Label49.TabIndex = 73
        Me.Label49.Text = "*"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(390, 8)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(12, 13)
        Me.Label40.TabIndex = 65
        Me.Label40.Text = "*"
        '
        'clbDisease
        '
        Me.clbDisease.CheckOnClick = True
        Me.clbDisease.FormattingEnabled = True
        Me.clbDisease.Location = New System.Drawing.Point(602, 210)
        Me.clbDisease.Margin = New System.Windows.Forms.Padding(2)
        Me.clbDisease.Name = "clbDisease"
        Me.clbDisease.Size = New System.Drawing.Size(130, 79)
        Me.clbDisease.TabIndex = 25
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(543, 213)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "Disease"
        '
        'cmbGenitic
        '
        Me.cmbGenitic.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGenitic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGenitic.FormattingEnabled = True
        Me.cmbGenitic.Location = New System.Drawing.Point(602, 182)
        Me.cmbGenitic.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbGenitic.Name = "cmbGenitic"
        Me.cmbGenitic.Size = New System.Drawing.Size(130, 21)
        Me.cmbGenitic.TabIndex = 18
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(555, 186)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 45
        Me.Label41.Text = "Ethnic"
        '
        'cmbGroup
        '
        Me.cmbGroup.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(144, 133)
        Me.cmbGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(132, 21)
        Me.cmbGroup.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 137)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Company"
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2.Location = New System.Drawing.Point(566, 242)
        Me.txtAddress2.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(10, 20)
        Me.txtAddress2.TabIndex = 49
        Me.txtAddress2.Visible = False
        '
        'txtMI
        '
        Me.txtMI.BackColor = System.Drawing.Color.White
        Me.txtMI.Location = New System.Drawing.Point(300, 15)
        Me.txtMI.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMI.MaxLength = 1
        Me.txtMI.Name = "txtMI"
        Me.txtMI.Size = New System.Drawing.Size(26, 20)
        Me.txtMI.TabIndex = 2
        Me.txtMI.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(527, 266)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 13)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "Address 2"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(287, 18)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.TabIndex = 50
        Me.Label25.Text = "MI"
        Me.Label25.Visible = False
        '
        'cmbCountry
        '
        Me.cmbCountry.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCountry.FormattingEnabled = True
        Me.cmbCountry.Location = New System.Drawing.Point(144, 236)
        Me.cmbCountry.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Size = New System.Drawing.Size(132, 21)
        Me.cmbCountry.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(86, 237)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Country"
        '
        'txtInsurance
        '
        Me.txtInsurance.BackColor = System.Drawing.SystemColors.Window
        Me.txtInsurance.Location = New System.Drawing.Point(404, 61)
        Me.txtInsurance.Margin = New System.Windows.Forms.Padding(2)
        Me.txtInsurance.MaxLength = 50
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Size = New System.Drawing.Size(136, 20)
        Me.txtInsurance.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Err.SetIconAlignment(Me.Label14, System.Windows.Forms.ErrorIconAlignment.TopLeft)
        Me.Label14.Location = New System.Drawing.Point(323, 66)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Insurance #"
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Location = New System.Drawing.Point(144, 210)
        Me.txtState.Margin = New System.Windows.Forms.Padding(2)
        Me.txtState.MaxLength = 50
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(133, 20)
        Me.txtState.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(99, 212)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "State"
        '
        'txtMedication
        '
        Me.txtMedication.BackColor = System.Drawing.SystemColors.Window
        Me.txtMedication.Location = New System.Drawing.Point(404, 263)
        Me.txtMedication.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMedication.MaxLength = 50
        Me.txtMedication.Name = "txtMedication"
        Me.txtMedication.Size = New System.Drawing.Size(136, 20)
        Me.txtMedication.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(333, 267)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Medication"
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtCity.Location = New System.Drawing.Point(405, 182)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCity.MaxLength = 50
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(136, 20)
        Me.txtCity.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(373, 187)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(28, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "City"
        '
        'cmbInsurance
        '
        Me.cmbInsurance.BackColor = System.Drawing.SystemColors.Window
        Me.cmbInsurance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInsurance.FormattingEnabled = True
        Me.cmbInsurance.Location = New System.Drawing.Point(144, 61)
        Me.cmbInsurance.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbInsurance.Name = "cmbInsurance"
        Me.cmbInsurance.Size = New System.Drawing.Size(132, 21)
        Me.cmbInsurance.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(53, 66)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Insurance Co."
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1.Location = New System.Drawing.Point(145, 184)
        Me.txtAddress1.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAddress1.MaxLength = 100
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(132, 20)
        Me.txtAddress1.TabIndex = 19
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(84, 188)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Address"
        '
        'cmbReferral
        '
        Me.cmbReferral.BackColor = System.Drawing.SystemColors.Window
        Me.cmbReferral.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferral.FormattingEnabled = True
        Me.cmbReferral.Location = New System.Drawing.Point(404, 236)
        Me.cmbReferral.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbReferral.Name = "cmbReferral"
        Me.cmbReferral.Size = New System.Drawing.Size(136, 21)
        Me.cmbReferral.TabIndex = 24
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(348, 239)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 13)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "Referral"
        '
        'cmbSex
        '
        Me.cmbSex.BackColor = System.Drawing.Color.White
        Me.cmbSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSex.FormattingEnabled = True
        Me.cmbSex.Location = New System.Drawing.Point(41, 40)
        Me.cmbSex.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(58, 21)
        Me.cmbSex.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 47)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Sex"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Location = New System.Drawing.Point(603, 133)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(126, 20)
        Me.txtEmail.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(561, 137)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Email"
        '
        'txtZip
        '
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Location = New System.Drawing.Point(405, 210)
        Me.txtZip.Margin = New System.Windows.Forms.Padding(2)
        Me.txtZip.MaxLength = 30
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(135, 20)
        Me.txtZip.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(303, 213)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 13)
        Me.Label18.TabIndex = 39
        Me.Label18.Text = "Zip/Postal Code"
        '
        'txtFile
        '
        Me.txtFile.BackColor = System.Drawing.Color.White
        Me.txtFile.Location = New System.Drawing.Point(602, 13)
        Me.txtFile.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(127, 20)
        Me.txtFile.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(571, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 39
        Me.Label15.Text = "File"
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.White
        Me.txtMobile.Location = New System.Drawing.Point(603, 157)
        Me.txtMobile.Margin = New System.Windows.Forms.Padding(2)
        Me.txtMobile.MaxLength = 30
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(126, 20)
        Me.txtMobile.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(551, 160)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 38
        Me.Label12.Text = "Mobile"
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.White
        Me.txtFax.Location = New System.Drawing.Point(405, 157)
        Me.txtFax.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFax.MaxLength = 30
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(136, 20)
        Me.txtFax.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(374, 160)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Fax"
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.Color.White
        Me.txtPhone.Location = New System.Drawing.Point(145, 158)
        Me.txtPhone.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPhone.MaxLength = 30
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(132, 20)
        Me.txtPhone.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(93, 160)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Phone"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Title"
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.Color.White
        Me.txtFirstname.Location = New System.Drawing.Point(171, 15)
        Me.txtFirstname.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFirstname.MaxLength = 50
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(106, 20)
        Me.txtFirstname.TabIndex = 1
        '
        'cmbTitle
        '
        Me.cmbTitle.BackColor = System.Drawing.Color.White
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Location = New System.Drawing.Point(41, 16)
        Me.cmbTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(58, 21)
        Me.cmbTitle.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(329, 16)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Last Name"
        '
        'dtpBirth
        '
        Me.dtpBirth.CustomFormat = "dd/MMM/yyyy"
        Me.dtpBirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBirth.Location = New System.Drawing.Point(171, 38)
        Me.dtpBirth.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpBirth.Name = "dtpBirth"
        Me.dtpBirth.Size = New System.Drawing.Size(106, 20)
        Me.dtpBirth.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(103, 42)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Birth Date"
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.Location = New System.Drawing.Point(405, 14)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(133, 20)
        Me.txtLastName.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(101, 16)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "First Name"
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPoss.Controls.Add(Me.cmbrec)
        Me.pPoss.Controls.Add(Me.cmbpn)
        Me.pPoss.Controls.Add(Me.Label51)
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label29)
        Me.pPoss.Location = New System.Drawing.Point(90, 378)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(427, 160)
        Me.pPoss.TabIndex = 39
        Me.pPoss.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(210, 130)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(138, 21)
        Me.cmbrec.TabIndex = 63
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(74, 130)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(131, 21)
        Me.cmbpn.TabIndex = 64
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(9, 135)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 13)
        Me.Label51.TabIndex = 62
        Me.Label51.Text = "Options"
        '
        'gridResult
        '
        Me.gridResult.AllowUserToAddRows = False
        Me.gridResult.AllowUserToDeleteRows = False
        Me.gridResult.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridResult.Location = New System.Drawing.Point(3, 3)
        Me.gridResult.Name = "gridResult"
        Me.gridResult.ReadOnly = True
        Me.gridResult.RowTemplate.Height = 26
        Me.gridResult.Size = New System.Drawing.Size(396, 120)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label29.Image = My.Resources.Resources.close
        Me.Label29.Location = New System.Drawing.Point(404, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 20)
        Me.Label29.TabIndex = 60
        '
        'dtpEntry
        '
        Me.dtpEntry.CustomFormat = "dd/MMM/yyyy"
        Me.dtpEntry.Enabled = False
        Me.dtpEntry.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEntry.Location = New System.Drawing.Point(934, 18)
        Me.dtpEntry.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpEntry.Name = "dtpEntry"
        Me.dtpEntry.Size = New System.Drawing.Size(9, 20)
        Me.dtpEntry.TabIndex = 45
        Me.dtpEntry.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.White
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(580, 317)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(74, 23)
        Me.cmdClose.TabIndex = 36
        Me.cmdClose.Text = "Email"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(502, 317)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(74, 23)
        Me.cmdDelete.TabIndex = 35
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(346, 318)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(74, 23)
        Me.cmdEdit.TabIndex = 33
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.Color.LightGray
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(268, 317)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(74, 23)
        Me.cmdClear.TabIndex = 32
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(424, 318)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(74, 23)
        Me.cmdSave.TabIndex = 34
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.Dtto)
        Me.GrpSearch.Controls.Add(Me.GroupBox5)
        Me.GrpSearch.Controls.Add(Me.Label45)
        Me.GrpSearch.Controls.Add(Me.Label28)
        Me.GrpSearch.Controls.Add(Me.PatLastName)
        Me.GrpSearch.Controls.Add(Me.Label44)
        Me.GrpSearch.Controls.Add(Me.cmdPriList)
        Me.GrpSearch.Controls.Add(Me.Dtfrom)
        Me.GrpSearch.Controls.Add(Me.cmbGroupBy)
        Me.GrpSearch.Controls.Add(Me.cmdPriPatient)
        Me.GrpSearch.Controls.Add(Me.Label27)
        Me.GrpSearch.Controls.Add(Me.cmbSeSex)
        Me.GrpSearch.Controls.Add(Me.Label36)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.cmbSeCountry)
        Me.GrpSearch.Controls.Add(Me.Label37)
        Me.GrpSearch.Controls.Add(Me.cmbSeInsuCo)
        Me.GrpSearch.Controls.Add(Me.Label35)
        Me.GrpSearch.Controls.Add(Me.cmbSeGroup)
        Me.GrpSearch.Controls.Add(Me.Label34)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Controls.Add(Me.Label33)
        Me.GrpSearch.Controls.Add(Me.cmbSePatient)
        Me.GrpSearch.Controls.Add(Me.txtSePatient)
        Me.GrpSearch.Controls.Add(Me.dtpEntry)
        Me.GrpSearch.Controls.Add(Me.Label38)
        Me.GrpSearch.Controls.Add(Me.Label32)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(4, 344)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(2)
        Me.GrpSearch.Size = New System.Drawing.Size(917, 152)
        Me.GrpSearch.TabIndex = 37
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'Dtto
        '
        Me.Dtto.CustomFormat = "dd/MMM/yyyy"
        Me.Dtto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtto.Location = New System.Drawing.Point(550, 69)
        Me.Dtto.Name = "Dtto"
        Me.Dtto.Size = New System.Drawing.Size(121, 20)
        Me.Dtto.TabIndex = 52
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmdgr)
        Me.GroupBox5.Controls.Add(Me.lb1)
        Me.GroupBox5.Controls.Add(Me.cmbgrpat)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Cmbgraph)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(724, 13)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(182, 80)
        Me.GroupBox5.TabIndex = 50
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Graphic Reports"
        '
        'cmdgr
        '
        Me.cmdgr.Location = New System.Drawing.Point(63, 50)
        Me.cmdgr.Name = "cmdgr"
        Me.cmdgr.Size = New System.Drawing.Size(87, 23)
        Me.cmdgr.TabIndex = 53
        Me.cmdgr.Text = "Print Graph"
        Me.cmdgr.UseVisualStyleBackColor = True
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.Location = New System.Drawing.Point(6, 104)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(83, 13)
        Me.lb1.TabIndex = 67
        Me.lb1.Text = "Patient Name"
        Me.lb1.Visible = False
        '
        'cmbgrpat
        '
        Me.cmbgrpat.FormattingEnabled = True
        Me.cmbgrpat.Location = New System.Drawing.Point(44, 96)
        Me.cmbgrpat.Name = "cmbgrpat"
        Me.cmbgrpat.Size = New System.Drawing.Size(67, 21)
        Me.cmbgrpat.TabIndex = 54
        Me.cmbgrpat.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(5, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 13)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "Graph"
        '
        'Cmbgraph
        '
        Me.Cmbgraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbgraph.FormattingEnabled = True
        Me.Cmbgraph.Items.AddRange(New Object() {" Select ", "Diseases", "City", "Insurances", "Companies", "Sex"})
        Me.Cmbgraph.Location = New System.Drawing.Point(52, 23)
        Me.Cmbgraph.Name = "Cmbgraph"
        Me.Cmbgraph.Size = New System.Drawing.Size(122, 21)
        Me.Cmbgraph.TabIndex = 50
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(517, 75)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(22, 13)
        Me.Label45.TabIndex = 70
        Me.Label45.Text = "To"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(294, 17)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 13)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "By"
        '
        'PatLastName
        '
        Me.PatLastName.BackColor = System.Drawing.SystemColors.Window
        Me.PatLastName.Location = New System.Drawing.Point(180, 14)
        Me.PatLastName.Margin = New System.Windows.Forms.Padding(2)
        Me.PatLastName.Name = "PatLastName"
        Me.PatLastName.Size = New System.Drawing.Size(95, 20)
        Me.PatLastName.TabIndex = 38
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(281, 73)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(34, 13)
        Me.Label44.TabIndex = 69
        Me.Label44.Text = "From"
        '
        'cmdPriList
        '
        Me.cmdPriList.BackColor = System.Drawing.Color.LightGreen
        Me.cmdPriList.Location = New System.Drawing.Point(431, 123)
        Me.cmdPriList.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdPriList.Name = "cmdPriList"
        Me.cmdPriList.Size = New System.Drawing.Size(74, 23)
        Me.cmdPriList.TabIndex = 49
        Me.cmdPriList.Text = "Print List"
        Me.cmdPriList.UseVisualStyleBackColor = False
        '
        'Dtfrom
        '
        Me.Dtfrom.CustomFormat = "dd/MMM/yyyy"
        Me.Dtfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtfrom.Location = New System.Drawing.Point(324, 69)
        Me.Dtfrom.Name = "Dtfrom"
        Me.Dtfrom.Size = New System.Drawing.Size(122, 20)
        Me.Dtfrom.TabIndex = 51
        '
        'cmbGroupBy
        '
        Me.cmbGroupBy.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGroupBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupBy.FormattingEnabled = True
        Me.cmbGroupBy.Items.AddRange(New Object() {"None", "Doctor", "Insurance", "City", "Disease", "Referral", "Companies", "Ethnic", "Country"})
        Me.cmbGroupBy.Location = New System.Drawing.Point(550, 99)
        Me.cmbGroupBy.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbGroupBy.Name = "cmbGroupBy"
        Me.cmbGroupBy.Size = New System.Drawing.Size(121, 21)
        Me.cmbGroupBy.TabIndex = 46
        '
        'cmdPriPatient
        '
        Me.cmdPriPatient.BackColor = System.Drawing.Color.LightGreen
        Me.cmdPriPatient.Location = New System.Drawing.Point(340, 123)
        Me.cmdPriPatient.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdPriPatient.Name = "cmdPriPatient"
        Me.cmdPriPatient.Size = New System.Drawing.Size(87, 23)
        Me.cmdPriPatient.TabIndex = 48
        Me.cmdPriPatient.Text = "Print Patient"
        Me.cmdPriPatient.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(480, 104)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 13)
        Me.Label27.TabIndex = 52
        Me.Label27.Text = "Group By"
        '
        'cmbSeSex
        '
        Me.cmbSeSex.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeSex.FormattingEnabled = True
        Me.cmbSeSex.Location = New System.Drawing.Point(324, 42)
        Me.cmbSeSex.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSeSex.Name = "cmbSeSex"
        Me.cmbSeSex.Size = New System.Drawing.Size(122, 21)
        Me.cmbSeSex.TabIndex = 43
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(287, 44)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 13)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Sex"
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.Color.Plum
        Me.cmdSearch.Location = New System.Drawing.Point(261, 123)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 47
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmbSeCountry
        '
        Me.cmbSeCountry.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeCountry.FormattingEnabled = True
        Me.cmbSeCountry.Location = New System.Drawing.Point(85, 41)
        Me.cmbSeCountry.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSeCountry.Name = "cmbSeCountry"
        Me.cmbSeCountry.Size = New System.Drawing.Size(191, 21)
        Me.cmbSeCountry.TabIndex = 42
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(27, 49)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 13)
        Me.Label37.TabIndex = 47
        Me.Label37.Text = "Country"
        '
        'cmbSeInsuCo
        '
        Me.cmbSeInsuCo.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeInsuCo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeInsuCo.FormattingEnabled = True
        Me.cmbSeInsuCo.Location = New System.Drawing.Point(550, 15)
        Me.cmbSeInsuCo.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSeInsuCo.Name = "cmbSeInsuCo"
        Me.cmbSeInsuCo.Size = New System.Drawing.Size(155, 21)
        Me.cmbSeInsuCo.TabIndex = 41
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(453, 19)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(86, 13)
        Me.Label35.TabIndex = 37
        Me.Label35.Text = "Insurance Co."
        '
        'cmbSeGroup
        '
        Me.cmbSeGroup.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeGroup.FormattingEnabled = True
        Me.cmbSeGroup.Location = New System.Drawing.Point(85, 72)
        Me.cmbSeGroup.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSeGroup.Name = "cmbSeGroup"
        Me.cmbSeGroup.Size = New System.Drawing.Size(131, 21)
        Me.cmbSeGroup.TabIndex = 45
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(20, 76)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(58, 13)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "Company"
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(550, 44)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(155, 21)
        Me.cmbSeDoctor.TabIndex = 44
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(494, 49)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "Doctor"
        '
        'cmbSePatient
        '
        Me.cmbSePatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePatient.FormattingEnabled = True
        Me.cmbSePatient.Items.AddRange(New Object() {"Exactly", "Begin with", "End With", "Any where"})
        Me.cmbSePatient.Location = New System.Drawing.Point(324, 14)
        Me.cmbSePatient.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmbSePatient.Name = "cmbSePatient"
        Me.cmbSePatient.Size = New System.Drawing.Size(123, 21)
        Me.cmbSePatient.TabIndex = 40
        '
        'txtSePatient
        '
        Me.txtSePatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtSePatient.Location = New System.Drawing.Point(85, 14)
        Me.txtSePatient.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSePatient.Name = "txtSePatient"
        Me.txtSePatient.Size = New System.Drawing.Size(191, 20)
        Me.txtSePatient.TabIndex = 37
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(426, 66)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(0, 13)
        Me.Label38.TabIndex = 39
        Me.Label38.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(30, 18)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 13)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Patient "
        '
        'gridPatient
        '
        Me.gridPatient.AllowUserToAddRows = False
        Me.gridPatient.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridPatient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPatient.Location = New System.Drawing.Point(4, 498)
        Me.gridPatient.Margin = New System.Windows.Forms.Padding(2)
        Me.gridPatient.MultiSelect = False
        Me.gridPatient.Name = "gridPatient"
        Me.gridPatient.ReadOnly = True
        Me.gridPatient.RowTemplate.Height = 26
        Me.gridPatient.Size = New System.Drawing.Size(917, 115)
        Me.gridPatient.TabIndex = 55
        '
        'cmdUpload
        '
        Me.cmdUpload.Location = New System.Drawing.Point(14, 165)
        Me.cmdUpload.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(57, 21)
        Me.cmdUpload.TabIndex = 29
        Me.cmdUpload.Text = "Upload"
        Me.cmdUpload.UseVisualStyleBackColor = True
        '
        'cmdClearPh
        '
        Me.cmdClearPh.Location = New System.Drawing.Point(75, 166)
        Me.cmdClearPh.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdClearPh.Name = "cmdClearPh"
        Me.cmdClearPh.Size = New System.Drawing.Size(52, 20)
        Me.cmdClearPh.TabIndex = 30
        Me.cmdClearPh.Text = "Clear"
        Me.cmdClearPh.UseVisualStyleBackColor = True
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'txtNotes
        '
        Me.txtNotes.HideSelection = False
        Me.txtNotes.Location = New System.Drawing.Point(6, 20)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(121, 95)
        Me.txtNotes.TabIndex = 31
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pbPatient)
        Me.GroupBox3.Controls.Add(Me.cmdClearPh)
        Me.GroupBox3.Controls.Add(Me.cmdUpload)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(786, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(135, 191)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Patient Photo"
        '
        'pbPatient
        '
        Me.pbPatient.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbPatient.Location = New System.Drawing.Point(5, 25)
        Me.pbPatient.Margin = New System.Windows.Forms.Padding(2)
        Me.pbPatient.Name = "pbPatient"
        Me.pbPatient.Size = New System.Drawing.Size(122, 132)
        Me.pbPatient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPatient.TabIndex = 32
        Me.pbPatient.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtNotes)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(786, 195)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(135, 121)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Notes"
        '
        'Panal1
        '
        Me.Panal1.BackColor = System.Drawing.Color.Thistle
        Me.Panal1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panal1.Controls.Add(Me.Button3)
        Me.Panal1.Controls.Add(Me.Label50)
        Me.Panal1.Controls.Add(Me.Label57)
        Me.Panal1.Controls.Add(Me.Button1)
        Me.Panal1.Controls.Add(Me.TextBox1)
        Me.Panal1.Location = New System.Drawing.Point(70, 288)
        Me.Panal1.Name = "Panal1"
        Me.Panal1.Size = New System.Drawing.Size(247, 72)
        Me.Panal1.TabIndex = 106
        Me.Panal1.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(131, 43)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Navy
        Me.Label50.Location = New System.Drawing.Point(2, 22)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 13)
        Me.Label50.TabIndex = 6
        Me.Label50.Text = "Nationality"
        '
        'Label57
        '
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label57.Image = CType(resources.GetObject("Label57.Image"), System.Drawing.Image)
        Me.Label57.Location = New System.Drawing.Point(225, -1)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 20)
        Me.Label57.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(65, 43)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Add"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(69, 19)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(156, 20)
        Me.TextBox1.TabIndex = 1
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.delete1
        Me.PictureBox3.Location = New System.Drawing.Point(300, 237)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 110
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Delete"
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.addnew
        Me.PictureBox4.Location = New System.Drawing.Point(282, 237)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 109
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Add New"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Thistle
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Location = New System.Drawing.Point(69, 259)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(247, 72)
        Me.Panel1.TabIndex = 108
        Me.Panel1.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(131, 43)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 23)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "Cancel"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Navy
        Me.Label58.Location = New System.Drawing.Point(2, 22)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(50, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Country"
        '
        'Label59
        '
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label59.Image = CType(resources.GetObject("Label59.Image"), System.Drawing.Image)
        Me.Label59.Location = New System.Drawing.Point(225, -1)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 20)
        Me.Label59.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(65, 43)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 23)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "Add"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(55, 19)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(177, 20)
        Me.TextBox2.TabIndex = 1
        '
        'frmPatFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(924, 608)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panal1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gridPatient)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "frmPatFile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Patient File"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEthnic.ResumeLayout(False)
        Me.PnlEthnic.PerformLayout()
        Me.PnlDisease.ResumeLayout(False)
        Me.PnlDisease.PerformLayout()
        CType(Me.PicDeleteEthnic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNewEthnic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDeleteDesease, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNewDisease, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPoss.ResumeLayout(False)
        Me.pPoss.PerformLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.gridPatient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.pbPatient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panal1.ResumeLayout(False)
        Me.Panal1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
