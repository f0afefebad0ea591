Partial Class frmPatMedical
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatMedical))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtBPDias = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtBPSys = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtRespiration = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtheight = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RDft = New System.Windows.Forms.RadioButton()
        Me.RDcm = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbC = New System.Windows.Forms.RadioButton()
        Me.rbF = New System.Windows.Forms.RadioButton()
        Me.txtblood = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rbP = New System.Windows.Forms.RadioButton()
        Me.rbK = New System.Windows.Forms.RadioButton()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPulse = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PicDelete = New System.Windows.Forms.PictureBox()
        Me.PicAddNew = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbPatient = New System.Windows.Forms.ComboBox()
        Me.txttreate = New System.Windows.Forms.TextBox()
        Me.txtCompla = New System.Windows.Forms.TextBox()
        Me.PnlDiag = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PicSave = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtdisg = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtdcode = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTest = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtResults = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPrescri = New System.Windows.Forms.TextBox()
        Me.gridViewDiagnosis = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtDignosis = New System.Windows.Forms.TextBox()
        Me.cmbDiagnosis = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TXT32 = New System.Windows.Forms.TextBox()
        Me.TXT31 = New System.Windows.Forms.TextBox()
        Me.TXT30 = New System.Windows.Forms.TextBox()
        Me.TXT29 = New System.Windows.Forms.TextBox()
        Me.TXT28 = New System.Windows.Forms.TextBox()
        Me.TXT27 = New System.Windows.Forms.TextBox()
        Me.TXT26 = New System.Windows.Forms.TextBox()
        Me.TXT25 = New System.Windows.Forms.TextBox()
        Me.TXt24 = New System.Windows.Forms.TextBox()
        Me.TXT23 = New System.Windows.Forms.TextBox()
        Me.TXT22 = New System.Windows.Forms.TextBox()
        Me.TXT21 = New System.Windows.Forms.TextBox()
        Me.TXT20 = New System.Windows.Forms.TextBox()
        Me.TXT19 = New System.Windows.Forms.TextBox()
        Me.TXT18 = New System.Windows.Forms.TextBox()
        Me.TXT17 = New System.Windows.Forms.TextBox()
        Me.TXT16 = New System.Windows.Forms.TextBox()
        Me.TXT15 = New System.Windows.Forms.TextBox()
        Me.TXT14 = New System.Windows.Forms.TextBox()
        Me.TXT13 = New System.Windows.Forms.TextBox()
        Me.TXT12 = New System.Windows.Forms.TextBox()
        Me.TXT11 = New System.Windows.Forms.TextBox()
        Me.TXT10 = New System.Windows.Forms.TextBox()
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.TXt8 = New System.Windows.Forms.TextBox()
        Me.Txt7 = New System.Windows.Forms.TextBox()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.Txt4 = New System.Windows.Forms.TextBox()
        Me.TXt3 = New System.Windows.Forms.TextBox()
        Me.TXt2 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TXt1 = New System.Windows.Forms.TextBox()
        Me.RD32 = New System.Windows.Forms.RadioButton()
        Me.RD31 = New System.Windows.Forms.RadioButton()
        Me.RD30 = New System.Windows.Forms.RadioButton()
        Me.RD29 = New System.Windows.Forms.RadioButton()
        Me.RD28 = New System.Windows.Forms.RadioButton()
        Me.RD27 = New System.Windows.Forms.RadioButton()
        Me.RD26 = New System.Windows.Forms.RadioButton()
        Me.RD25 = New System.Windows.Forms.RadioButton()
        Me.RD24 = New System.Windows.Forms.RadioButton()
        Me.RD23 = New System.Windows.Forms.RadioButton()
        Me.RD22 = New System.Windows.Forms.RadioButton()
        Me.RD21 = New System.Windows.Forms.RadioButton()
        Me.RD20 = New System.Windows.Forms.RadioButton()
        Me.RD19 = New System.Windows.Forms.RadioButton()
        Me.RD18 = New System.Windows.Forms.RadioButton()
        Me.RD17 = New System.Windows.Forms.RadioButton()
        Me.RD16 = New System.Windows.Forms.RadioButton()
        Me.RD15 = New System.Windows.Forms.RadioButton()
        Me.RD14 = New System.Windows.Forms.RadioButton()
        Me.RD13 = New System.Windows.Forms.RadioButton()
        Me.RD12 = New System.Windows.Forms.RadioButton()
        Me.RD11 = New System.Windows.Forms.RadioButton()
        Me.RD10 = New System.Windows.Forms.RadioButton()
        Me.RD9 = New System.Windows.Forms.RadioButton()
        Me.RD8 = New System.Windows.Forms.RadioButton()
        Me.RD7 = New System.Windows.Forms.RadioButton()
        Me.RD6 = New System.Windows.Forms.RadioButton()
        Me.RD5 = New System.Windows.Forms.RadioButton()
        Me.RD4 = New System.Windows.Forms.RadioButton()
        Me.RD3 = New System.Windows.Forms.RadioButton()
        Me.RD2 = New System.Windows.Forms.RadioButton()
        Me.RD1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.gridPatMed = New System.Windows.Forms.DataGridView()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.CB1 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmbsetxtsearch = New System.Windows.Forms.ComboBox()
        Me.txtsearch = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Cmbvitals = New System.Windows.Forms.ComboBox()
        Me.txtsearchname = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbSePat = New System.Windows.Forms.ComboBox()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdPrintPres = New System.Windows.Forms.Button()
        Me.cmblogical = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtsevalue = New System.Windows.Forms.TextBox()
        Me.cmbsesex = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pansepat = New System.Windows.Forms.Panel()
        Me.cmSebrec = New System.Windows.Forms.ComboBox()
        Me.cmSebpn = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.Gridsepat = New System.Windows.Forms.DataGridView()
        Me.gridViewVis = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pPoss = New System.Windows.Forms.Panel()
        Me.cmbrec = New System.Windows.Forms.ComboBox()
        Me.cmbpn = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gridResult = New System.Windows.Forms.DataGridView()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPatient = New System.Windows.Forms.TextBox()
        Me.cmdCloseVis = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDiag.SuspendLayout()
        CType(Me.PicSave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewDiagnosis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPatMed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSearch.SuspendLayout()
        Me.pansepat.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gridsepat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewVis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtTemp
        '
        Me.txtTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtTemp.Location = New System.Drawing.Point(96, 42)
        Me.txtTemp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(61, 20)
        Me.txtTemp.TabIndex = 11
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(11, 44)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 13)
        Me.Label40.TabIndex = 64
        Me.Label40.Text = "Temperature"
        '
        'txtBPDias
        '
        Me.txtBPDias.BackColor = System.Drawing.SystemColors.Window
        Me.txtBPDias.Location = New System.Drawing.Point(326, 41)
        Me.txtBPDias.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBPDias.Name = "txtBPDias"
        Me.txtBPDias.Size = New System.Drawing.Size(72, 20)
        Me.txtBPDias.TabIndex = 14
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Location = New System.Drawing.Point(241, 44)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 62
        Me.Label39.Text = "BP Diastolic"
        '
        'txtBPSys
        '
        Me.txtBPSys.BackColor = System.Drawing.SystemColors.Window
        Me.txtBPSys.Location = New System.Drawing.Point(565, 41)
        Me.txtBPSys.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBPSys.Name = "txtBPSys"
        Me.txtBPSys.Size = New System.Drawing.Size(84, 20)
        Me.txtBPSys.TabIndex = 15
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Navy
        Me.Label38.Location = New System.Drawing.Point(483, 42)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 13)
        Me.Label38.TabIndex = 60
        Me.Label38.Text = "BP Systolic"
        '
        'txtRespiration
        '
        Me.txtRespiration.BackColor = System.Drawing.SystemColors.Window
        Me.txtRespiration.Location = New System.Drawing.Point(565, 13)
        Me.txtRespiration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtRespiration.Name = "txtRespiration"
        Me.txtRespiration.Size = New System.Drawing.Size(84, 20)
        Me.txtRespiration.TabIndex = 9
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(485, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "Respiration"
        '
        'txtheight
        '
        Me.txtheight.BackColor = System.Drawing.SystemColors.Window
        Me.txtheight.Location = New System.Drawing.Point(326, 14)
        Me.txtheight.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtheight.Name = "txtheight"
        Me.txtheight.Size = New System.Drawing.Size(72, 20)
        Me.txtheight.TabIndex = 6
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(274, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "Height"
        '
        'txtWeight
        '
        Me.txtWeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtWeight.Location = New System.Drawing.Point(97, 15)
        Me.txtWeight.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(60, 20)
        Me.txtWeight.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Navy
        Me.Label28.Location = New System.Drawing.Point(42, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 13)
        Me.Label28.TabIndex = 52
        Me.Label28.Text = "Weight"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.txtblood)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.rbP)
        Me.GroupBox1.Controls.Add(Me.rbK)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtPulse)
        Me.GroupBox1.Controls.Add(Me.txtWeight)
        Me.GroupBox1.Controls.Add(Me.txtTemp)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.txtBPDias)
        Me.GroupBox1.Controls.Add(Me.txtheight)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.txtBPSys)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtRespiration)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(812, 77)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vitals"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RDft)
        Me.Panel2.Controls.Add(Me.RDcm)
        Me.Panel2.Location = New System.Drawing.Point(398, 12)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(84, 25)
        Me.Panel2.TabIndex = 7
        '
        'RDft
        '
        Me.RDft.AutoSize = True
        Me.RDft.Location = New System.Drawing.Point(45, 5)
        Me.RDft.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RDft.Name = "RDft"
        Me.RDft.Size = New System.Drawing.Size(36, 17)
        Me.RDft.TabIndex = 8
        Me.RDft.TabStop = True
        Me.RDft.Text = "Ft"
        Me.RDft.UseVisualStyleBackColor = True
        '
        'RDcm
        '
        Me.RDcm.AutoSize = True
        Me.RDcm.Checked = True
        Me.RDcm.Location = New System.Drawing.Point(3, 5)
        Me.RDcm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RDcm.Name = "RDcm"
        Me.RDcm.Size = New System.Drawing.Size(42, 17)
        Me.RDcm.TabIndex = 7
        Me.RDcm.TabStop = True
        Me.RDcm.Text = "Cm"
        Me.RDcm.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbC)
        Me.Panel1.Controls.Add(Me.rbF)
        Me.Panel1.Location = New System.Drawing.Point(162, 38)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(75, 25)
        Me.Panel1.TabIndex = 12
        '
        'rbC
        '
        Me.rbC.AutoSize = True
        Me.rbC.Checked = True
        Me.rbC.Location = New System.Drawing.Point(41, 4)
        Me.rbC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(33, 17)
        Me.rbC.TabIndex = 13
        Me.rbC.TabStop = True
        Me.rbC.Text = "C"
        Me.rbC.UseVisualStyleBackColor = True
        '
        'rbF
        '
        Me.rbF.AutoSize = True
        Me.rbF.Location = New System.Drawing.Point(3, 5)
        Me.rbF.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbF.Name = "rbF"
        Me.rbF.Size = New System.Drawing.Size(32, 17)
        Me.rbF.TabIndex = 12
        Me.rbF.Text = "F"
        Me.rbF.UseVisualStyleBackColor = True
        '
        'txtblood
        '
        Me.txtblood.BackColor = System.Drawing.SystemColors.Window
        Me.txtblood.Location = New System.Drawing.Point(735, 42)
        Me.txtblood.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtblood.Name = "txtblood"
        Me.txtblood.Size = New System.Drawing.Size(74, 20)
        Me.txtblood.TabIndex = 16
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Navy
        Me.Label21.Location = New System.Drawing.Point(654, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 13)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "Blood Class"
        '
        'rbP
        '
        Me.rbP.AutoSize = True
        Me.rbP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbP.ForeColor = System.Drawing.Color.Navy
        Me.rbP.Location = New System.Drawing.Point(203, 17)
        Me.rbP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbP.Name = "rbP"
        Me.rbP.Size = New System.Drawing.Size(33, 17)
        Me.rbP.TabIndex = 5
        Me.rbP.TabStop = True
        Me.rbP.Text = "P"
        Me.rbP.UseVisualStyleBackColor = True
        '
        'rbK
        '
        Me.rbK.AutoSize = True
        Me.rbK.Checked = True
        Me.rbK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbK.ForeColor = System.Drawing.Color.Navy
        Me.rbK.Location = New System.Drawing.Point(164, 16)
        Me.rbK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbK.Name = "rbK"
        Me.rbK.Size = New System.Drawing.Size(33, 17)
        Me.rbK.TabIndex = 4
        Me.rbK.TabStop = True
        Me.rbK.Text = "K"
        Me.rbK.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(689, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 68
        Me.Label29.Text = "Pulse"
        '
        'txtPulse
        '
        Me.txtPulse.BackColor = System.Drawing.SystemColors.Window
        Me.txtPulse.Location = New System.Drawing.Point(735, 15)
        Me.txtPulse.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPulse.Name = "txtPulse"
        Me.txtPulse.Size = New System.Drawing.Size(74, 20)
        Me.txtPulse.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.dtpDate)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbDoctor)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(5, -1)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(919, 440)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(13, 55)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 380)
        Me.TabControl1.TabIndex = 116
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PicDelete)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.PicAddNew)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.cmbPatient)
        Me.TabPage1.Controls.Add(Me.txttreate)
        Me.TabPage1.Controls.Add(Me.txtCompla)
        Me.TabPage1.Controls.Add(Me.PnlDiag)
        Me.TabPage1.Controls.Add(Me.txtTest)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtResults)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtPrescri)
        Me.TabPage1.Controls.Add(Me.gridViewDiagnosis)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtDignosis)
        Me.TabPage1.Controls.Add(Me.cmbDiagnosis)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(892, 354)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'PicDelete
        '
        Me.PicDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelete.Image = My.Resources.Resources.delete1
        Me.PicDelete.Location = New System.Drawing.Point(802, 146)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 21)
        Me.PicDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelete.TabIndex = 99
        Me.PicDelete.TabStop = False
        Me.PicDelete.Tag = "Delete"
        '
        'PicAddNew
        '
        Me.PicAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNew.Image = My.Resources.Resources.addnew
        Me.PicAddNew.Location = New System.Drawing.Point(388, 128)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNew.TabIndex = 98
        Me.PicAddNew.TabStop = False
        Me.PicAddNew.Tag = "Add New"
        Me.PicAddNew.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(27, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Complaints"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(43, 254)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 78
        Me.Label20.Text = "Charges"
        '
        'cmbPatient
        '
        Me.cmbPatient.BackColor = System.Drawing.Color.White
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(398, 178)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(24, 21)
        Me.cmbPatient.TabIndex = 0
        Me.cmbPatient.Visible = False
        '
        'txttreate
        '
        Me.txttreate.BackColor = System.Drawing.SystemColors.Window
        Me.txttreate.Location = New System.Drawing.Point(102, 251)
        Me.txttreate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txttreate.MaxLength = 255
        Me.txttreate.Multiline = True
        Me.txttreate.Name = "txttreate"
        Me.txttreate.Size = New System.Drawing.Size(251, 42)
        Me.txttreate.TabIndex = 26
        '
        'txtCompla
        '
        Me.txtCompla.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompla.Location = New System.Drawing.Point(102, 95)
        Me.txtCompla.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCompla.MaxLength = 255
        Me.txtCompla.Multiline = True
        Me.txtCompla.Name = "txtCompla"
        Me.txtCompla.Size = New System.Drawing.Size(250, 44)
        Me.txtCompla.TabIndex = 17
        '
        'PnlDiag
        '
        Me.PnlDiag.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlDiag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDiag.Controls.Add(Me.Button2)
        Me.PnlDiag.Controls.Add(Me.Label19)
        Me.PnlDiag.Controls.Add(Me.PicSave)
        Me.PnlDiag.Controls.Add(Me.PictureBox2)
        Me.PnlDiag.Controls.Add(Me.txtdisg)
        Me.PnlDiag.Controls.Add(Me.Label17)
        Me.PnlDiag.Controls.Add(Me.txtdcode)
        Me.PnlDiag.Controls.Add(Me.Label16)
        Me.PnlDiag.Controls.Add(Me.Label18)
        Me.PnlDiag.Location = New System.Drawing.Point(539, 170)
        Me.PnlDiag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlDiag.Name = "PnlDiag"
        Me.PnlDiag.Size = New System.Drawing.Size(287, 88)
        Me.PnlDiag.TabIndex = 21
        Me.PnlDiag.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(73, 58)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 114
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(60, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(12, 13)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = "*"
        '
        'PicSave
        '
        Me.PicSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSave.Image = CType(resources.GetObject("PicSave.Image"), System.Drawing.Image)
        Me.PicSave.Location = New System.Drawing.Point(248, 28)
        Me.PicSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PicSave.Name = "PicSave"
        Me.PicSave.Size = New System.Drawing.Size(32, 32)
        Me.PicSave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSave.TabIndex = 111
        Me.PicSave.TabStop = False
        Me.PicSave.Tag = "Save"
        Me.PicSave.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.close
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(260, 0)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox2.TabIndex = 110
        Me.PictureBox2.TabStop = False
        '
        'txtdisg
        '
        Me.txtdisg.BackColor = System.Drawing.SystemColors.Window
        Me.txtdisg.Location = New System.Drawing.Point(73, 28)
        Me.txtdisg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtdisg.Multiline = True
        Me.txtdisg.Name = "txtdisg"
        Me.txtdisg.Size = New System.Drawing.Size(175, 24)
        Me.txtdisg.TabIndex = 22
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(1, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 13)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "Diagnosis"
        '
        'txtdcode
        '
        Me.txtdcode.BackColor = System.Drawing.SystemColors.Window
        Me.txtdcode.Location = New System.Drawing.Point(73, 4)
        Me.txtdcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtdcode.Name = "txtdcode"
        Me.txtdcode.Size = New System.Drawing.Size(93, 20)
        Me.txtdcode.TabIndex = 21
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(27, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Code"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(60, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 13)
        Me.Label18.TabIndex = 112
        Me.Label18.Text = "*"
        '
        'txtTest
        '
        Me.txtTest.BackColor = System.Drawing.SystemColors.Window
        Me.txtTest.Location = New System.Drawing.Point(102, 143)
        Me.txtTest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTest.MaxLength = 255
        Me.txtTest.Multiline = True
        Me.txtTest.Name = "txtTest"
        Me.txtTest.Size = New System.Drawing.Size(249, 57)
        Me.txtTest.TabIndex = 18
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.addnew
        Me.PictureBox1.Location = New System.Drawing.Point(786, 146)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 75
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Add/Delete Diagnosis"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(446, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.UseMnemonic = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(467, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Diagnosis"
        '
        'txtResults
        '
        Me.txtResults.BackColor = System.Drawing.SystemColors.Window
        Me.txtResults.Location = New System.Drawing.Point(102, 204)
        Me.txtResults.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtResults.MaxLength = 255
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.Size = New System.Drawing.Size(250, 43)
        Me.txtResults.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(-2, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "Test Conducted"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(46, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "Results"
        '
        'txtPrescri
        '
        Me.txtPrescri.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrescri.Enabled = False
        Me.txtPrescri.Location = New System.Drawing.Point(538, 95)
        Me.txtPrescri.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrescri.Multiline = True
        Me.txtPrescri.Name = "txtPrescri"
        Me.txtPrescri.Size = New System.Drawing.Size(268, 44)
        Me.txtPrescri.TabIndex = 18
        '
        'gridViewDiagnosis
        '
        Me.gridViewDiagnosis.AllowUserToAddRows = False
        Me.gridViewDiagnosis.AllowUserToDeleteRows = False
        Me.gridViewDiagnosis.AllowUserToOrderColumns = True
        Me.gridViewDiagnosis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridViewDiagnosis.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.gridViewDiagnosis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridViewDiagnosis.Location = New System.Drawing.Point(541, 172)
        Me.gridViewDiagnosis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridViewDiagnosis.Name = "gridViewDiagnosis"
        Me.gridViewDiagnosis.ReadOnly = True
        Me.gridViewDiagnosis.RowTemplate.Height = 26
        Me.gridViewDiagnosis.Size = New System.Drawing.Size(298, 109)
        Me.gridViewDiagnosis.TabIndex = 23
        Me.gridViewDiagnosis.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(453, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Prescription"
        '
        'txtDignosis
        '
        Me.txtDignosis.BackColor = System.Drawing.SystemColors.Window
        Me.txtDignosis.Location = New System.Drawing.Point(538, 170)
        Me.txtDignosis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDignosis.MaxLength = 255
        Me.txtDignosis.Multiline = True
        Me.txtDignosis.Name = "txtDignosis"
        Me.txtDignosis.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDignosis.Size = New System.Drawing.Size(278, 101)
        Me.txtDignosis.TabIndex = 25
        '
        'cmbDiagnosis
        '
        Me.cmbDiagnosis.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDiagnosis.DropDownHeight = 1
        Me.cmbDiagnosis.DropDownWidth = 1
        Me.cmbDiagnosis.FormattingEnabled = True
        Me.cmbDiagnosis.IntegralHeight = False
        Me.cmbDiagnosis.Location = New System.Drawing.Point(539, 146)
        Me.cmbDiagnosis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDiagnosis.Name = "cmbDiagnosis"
        Me.cmbDiagnosis.Size = New System.Drawing.Size(245, 21)
        Me.cmbDiagnosis.TabIndex = 20
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.TXT32)
        Me.TabPage2.Controls.Add(Me.TXT31)
        Me.TabPage2.Controls.Add(Me.TXT30)
        Me.TabPage2.Controls.Add(Me.TXT29)
        Me.TabPage2.Controls.Add(Me.TXT28)
        Me.TabPage2.Controls.Add(Me.TXT27)
        Me.TabPage2.Controls.Add(Me.TXT26)
        Me.TabPage2.Controls.Add(Me.TXT25)
        Me.TabPage2.Controls.Add(Me.TXt24)
        Me.TabPage2.Controls.Add(Me.TXT23)
        Me.TabPage2.Controls.Add(Me.TXT22)
        Me.TabPage2.Controls.Add(Me.TXT21)
        Me.TabPage2.Controls.Add(Me.TXT20)
        Me.TabPage2.Controls.Add(Me.TXT19)
        Me.TabPage2.Controls.Add(Me.TXT18)
        Me.TabPage2.Controls.Add(Me.TXT17)
        Me.TabPage2.Controls.Add(Me.TXT16)
        Me.TabPage2.Controls.Add(Me.TXT15)
        Me.TabPage2.Controls.Add(Me.TXT14)
        Me.TabPage2.Controls.Add(Me.TXT13)
        Me.TabPage2.Controls.Add(Me.TXT12)
        Me.TabPage2.Controls.Add(Me.TXT11)
        Me.TabPage2.Controls.Add(Me.TXT10)
        Me.TabPage2.Controls.Add(Me.TXT9)
        Me.TabPage2.Controls.Add(Me.TXt8)
        Me.TabPage2.Controls.Add(Me.Txt7)
        Me.TabPage2.Controls.Add(Me.TXT6)
        Me.TabPage2.Controls.Add(Me.txt5)
        Me.TabPage2.Controls.Add(Me.Txt4)
        Me.TabPage2.Controls.Add(Me.TXt3)
        Me.TabPage2.Controls.Add(Me.TXt2)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.TXt1)
        Me.TabPage2.Controls.Add(Me.RD32)
        Me.TabPage2.Controls.Add(Me.RD31)
        Me.TabPage2.Controls.Add(Me.RD30)
        Me.TabPage2.Controls.Add(Me.RD29)
        Me.TabPage2.Controls.Add(Me.RD28)
        Me.TabPage2.Controls.Add(Me.RD27)
        Me.TabPage2.Controls.Add(Me.RD26)
        Me.TabPage2.Controls.Add(Me.RD25)
        Me.TabPage2.Controls.Add(Me.RD24)
        Me.TabPage2.Controls.Add(Me.RD23)
        Me.TabPage2.Controls.Add(Me.RD22)
        Me.TabPage2.Controls.Add(Me.RD21)
        Me.TabPage2.Controls.Add(Me.RD20)
        Me.TabPage2.Controls.Add(Me.RD19)
        Me.TabPage2.Controls.Add(Me.RD18)
        Me.TabPage2.Controls.Add(Me.RD17)
        Me.TabPage2.Controls.Add(Me.RD16)
        Me.TabPage2.Controls.Add(Me.RD15)
        Me.TabPage2.Controls.Add(Me.RD14)
        Me.TabPage2.Controls.Add(Me.RD13)
        Me.TabPage2.Controls.Add(Me.RD12)
        Me.TabPage2.Controls.Add(Me.RD11)
        Me.TabPage2.Controls.Add(Me.RD10)
        Me.TabPage2.Controls.Add(Me.RD9)
        Me.TabPage2.Controls.Add(Me.RD8)
        Me.TabPage2.Controls.Add(Me.RD7)
        Me.TabPage2.Controls.Add(Me.RD6)
        Me.TabPage2.Controls.Add(Me.RD5)
        Me.TabPage2.Controls.Add(Me.RD4)
        Me.TabPage2.Controls.Add(Me.RD3)
        Me.TabPage2.Controls.Add(Me.RD2)
        Me.TabPage2.Controls.Add(Me.RD1)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(892, 354)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dental"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(763, 295)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(87, 32)
        Me.Button4.TabIndex = 218
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Visible = False
        '
        'TXT32
        '
        Me.TXT32.Location = New System.Drawing.Point(375, 44)
        Me.TXT32.Multiline = True
        Me.TXT32.Name = "TXT32"
        Me.TXT32.Size = New System.Drawing.Size(350, 270)
        Me.TXT32.TabIndex = 217
        Me.TXT32.Visible = False
        '
        'TXT31
        '
        Me.TXT31.Location = New System.Drawing.Point(375, 44)
        Me.TXT31.Multiline = True
        Me.TXT31.Name = "TXT31"
        Me.TXT31.Size = New System.Drawing.Size(350, 270)
        Me.TXT31.TabIndex = 216
        Me.TXT31.Visible = False
        '
        'TXT30
        '
        Me.TXT30.Location = New System.Drawing.Point(375, 44)
        Me.TXT30.Multiline = True
        Me.TXT30.Name = "TXT30"
        Me.TXT30.Size = New System.Drawing.Size(350, 270)
        Me.TXT30.TabIndex = 215
        Me.TXT30.Visible = False
        '
        'TXT29
        '
        Me.TXT29.Location = New System.Drawing.Point(375, 44)
        Me.TXT29.Multiline = True
        Me.TXT29.Name = "TXT29"
        Me.TXT29.Size = New System.Drawing.Size(350, 270)
        Me.TXT29.TabIndex = 214
        Me.TXT29.Visible = False
        '
        'TXT28
        '
        Me.TXT28.Location = New System.Drawing.Point(375, 44)
        Me.TXT28.Multiline = True
        Me.TXT28.Name = "TXT28"
        Me.TXT28.Size = New System.Drawing.Size(350, 270)
        Me.TXT28.TabIndex = 213
        Me.TXT28.Visible = False
        '
        'TXT27
        '
        Me.TXT27.Location = New System.Drawing.Point(375, 44)
        Me.TXT27.Multiline = True
        Me.TXT27.Name = "TXT27"
        Me.TXT27.Size = New System.Drawing.Size(350, 270)
        Me.TXT27.TabIndex = 212
        Me.TXT27.Visible = False
        '
        'TXT26
        '
        Me.TXT26.Location = New System.Drawing.Point(375, 44)
        Me.TXT26.Multiline = True
        Me.TXT26.Name = "TXT26"
        Me.TXT26.Size = New System.Drawing.Size(350, 270)
        Me.TXT26.TabIndex = 211
        Me.TXT26.Visible = False
        '
        'TXT25
        '
        Me.TXT25.Location = New System.Drawing.Point(375, 44)
        Me.TXT25.Multiline = True
        Me.TXT25.Name = "TXT25"
        Me.TXT25.Size = New System.Drawing.Size(350, 270)
        Me.TXT25.TabIndex = 210
        Me.TXT25.Visible = False
        '
        'TXt24
        '
        Me.TXt24.Location = New System.Drawing.Point(375, 44)
        Me.TXt24.Multiline = True
        Me.TXt24.Name = "TXt24"
        Me.TXt24.Size = New System.Drawing.Size(350, 270)
        Me.TXt24.TabIndex = 209
        Me.TXt24.Visible = False
        '
        'TXT23
        '
        Me.TXT23.Location = New System.Drawing.Point(375, 44)
        Me.TXT23.Multiline = True
        Me.TXT23.Name = "TXT23"
        Me.TXT23.Size = New System.Drawing.Size(350, 270)
        Me.TXT23.TabIndex = 208
        Me.TXT23.Visible = False
        '
        'TXT22
        '
        Me.TXT22.Location = New System.Drawing.Point(375, 44)
        Me.TXT22.Multiline = True
        Me.TXT22.Name = "TXT22"
        Me.TXT22.Size = New System.Drawing.Size(350, 270)
        Me.TXT22.TabIndex = 207
        Me.TXT22.Visible = False
        '
        'TXT21
        '
        Me.TXT21.Location = New System.Drawing.Point(375, 44)
        Me.TXT21.Multiline = True
        Me.TXT21.Name = "TXT21"
        Me.TXT21.Size = New System.Drawing.Size(350, 270)
        Me.TXT21.TabIndex = 206
        Me.TXT21.Visible = False
        '
        'TXT20
        '
        Me.TXT20.Location = New System.Drawing.Point(375, 44)
        Me.TXT20.Multiline = True
        Me.TXT20.Name = "TXT20"
        Me.TXT20.Size = New System.Drawing.Size(350, 270)
        Me.TXT20.TabIndex = 205
        Me.TXT20.Visible = False
        '
        'TXT19
        '
        Me.TXT19.Location = New System.Drawing.Point(375, 44)
        Me.TXT19.Multiline = True
        Me.TXT19.Name = "TXT19"
        Me.TXT19.Size = New System.Drawing.Size(350, 270)
        Me.TXT19.TabIndex = 204
        Me.TXT19.Visible = False
        '
        'TXT18
        '
        Me.TXT18.Location = New System.Drawing.Point(375, 44)
        Me.TXT18.Multiline = True
        Me.TXT18.Name = "TXT18"
        Me.TXT18.Size = New System.Drawing.Size(350, 270)
        Me.TXT18.TabIndex = 203
        Me.TXT18.Visible = False
        '
        'TXT17
        '
        Me.TXT17.Location = New System.Drawing.Point(375, 44)
        Me.TXT17.Multiline = True
        Me.TXT17.Name = "TXT17"
        Me.TXT17.Size = New System.Drawing.Size(350, 270)
        Me.TXT17.TabIndex = 202
        Me.TXT17.Visible = False
        '
        'TXT16
        '
        Me.TXT16.Location = New System.Drawing.Point(375, 44)
        Me.TXT16.Multiline = True
        Me.TXT16.Name = "TXT16"
        Me.TXT16.Size = New System.Drawing.Size(350, 270)
        Me.TXT16.TabIndex = 201
        Me.TXT16.Visible = False
        '
        'TXT15
        '
        Me.TXT15.Location = New System.Drawing.Point(375, 44)
        Me.TXT15.Multiline = True
        Me.TXT15.Name = "TXT15"
        Me.TXT15.Size = New System.Drawing.Size(350, 270)
        Me.TXT15.TabIndex = 200
        Me.TXT15.Visible = False
        '
        'TXT14
        '
        Me.TXT14.Location = New System.Drawing.Point(375, 44)
        Me.TXT14.Multiline = True
        Me.TXT14.Name = "TXT14"
        Me.TXT14.Size = New System.Drawing.Size(350, 270)
        Me.TXT14.TabIndex = 199
        Me.TXT14.Visible = False
        '
        'TXT13
        '
        Me.TXT13.Location = New System.Drawing.Point(375, 44)
        Me.TXT13.Multiline = True
        Me.TXT13.Name = "TXT13"
        Me.TXT13.Size = New System.Drawing.Size(350, 270)
        Me.TXT13.TabIndex = 198
        Me.TXT13.Visible = False
        '
        'TXT12
        '
        Me.TXT12.Location = New System.Drawing.Point(375, 44)
        Me.TXT12.Multiline = True
        Me.TXT12.Name = "TXT12"
        Me.TXT12.Size = New System.Drawing.Size(350, 270)
        Me.TXT12.TabIndex = 197
        Me.TXT12.Visible = False
        '
        'TXT11
        '
        Me.TXT11.Location = New System.Drawing.Point(375, 44)
        Me.TXT11.Multiline = True
        Me.TXT11.Name = "TXT11"
        Me.TXT11.Size = New System.Drawing.Size(350, 270)
        Me.TXT11.TabIndex = 196
        Me.TXT11.Visible = False
        '
        'TXT10
        '
        Me.TXT10.Location = New System.Drawing.Point(375, 44)
        Me.TXT10.Multiline = True
        Me.TXT10.Name = "TXT10"
        Me.TXT10.Size = New System.Drawing.Size(350, 270)
        Me.TXT10.TabIndex = 195
        Me.TXT10.Visible = False
        '
        'TXT9
        '
        Me.TXT9.Location = New System.Drawing.Point(375, 44)
        Me.TXT9.Multiline = True
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(350, 270)
        Me.TXT9.TabIndex = 194
        Me.TXT9.Visible = False
        '
        'TXt8
        '
        Me.TXt8.Location = New System.Drawing.Point(375, 44)
        Me.TXt8.Multiline = True
        Me.TXt8.Name = "TXt8"
        Me.TXt8.Size = New System.Drawing.Size(350, 270)
        Me.TXt8.TabIndex = 193
        Me.TXt8.Visible = False
        '
        'Txt7
        '
        Me.Txt7.Location = New System.Drawing.Point(375, 44)
        Me.Txt7.Multiline = True
        Me.Txt7.Name = "Txt7"
        Me.Txt7.Size = New System.Drawing.Size(350, 270)
        Me.Txt7.TabIndex = 192
        Me.Txt7.Visible = False
        '
        'TXT6
        '
        Me.TXT6.Location = New System.Drawing.Point(375, 44)
        Me.TXT6.Multiline = True
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(350, 270)
        Me.TXT6.TabIndex = 191
        Me.TXT6.Visible = False
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(375, 44)
        Me.txt5.Multiline = True
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(350, 270)
        Me.txt5.TabIndex = 190
        Me.txt5.Visible = False
        '
        'Txt4
        '
        Me.Txt4.Location = New System.Drawing.Point(375, 44)
        Me.Txt4.Multiline = True
        Me.Txt4.Name = "Txt4"
        Me.Txt4.Size = New System.Drawing.Size(350, 270)
        Me.Txt4.TabIndex = 189
        Me.Txt4.Visible = False
        '
        'TXt3
        '
        Me.TXt3.Location = New System.Drawing.Point(375, 44)
        Me.TXt3.Multiline = True
        Me.TXt3.Name = "TXt3"
        Me.TXt3.Size = New System.Drawing.Size(350, 270)
        Me.TXt3.TabIndex = 188
        Me.TXt3.Visible = False
        '
        'TXt2
        '
        Me.TXt2.Location = New System.Drawing.Point(375, 44)
        Me.TXt2.Multiline = True
        Me.TXt2.Name = "TXt2"
        Me.TXt2.Size = New System.Drawing.Size(350, 270)
        Me.TXt2.TabIndex = 187
        Me.TXt2.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.Location = New System.Drawing.Point(372, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 13)
        Me.Label33.TabIndex = 186
        Me.Label33.Text = "Details"
        '
        'TXt1
        '
        Me.TXt1.Location = New System.Drawing.Point(375, 44)
        Me.TXt1.Multiline = True
        Me.TXt1.Name = "TXt1"
        Me.TXt1.Size = New System.Drawing.Size(350, 270)
        Me.TXt1.TabIndex = 185
        Me.TXt1.Visible = False
        '
        'RD32
        '
        Me.RD32.AutoSize = True
        Me.RD32.BackColor = System.Drawing.Color.Transparent
        Me.RD32.Location = New System.Drawing.Point(33, 212)
        Me.RD32.Name = "RD32"
        Me.RD32.Size = New System.Drawing.Size(14, 13)
        Me.RD32.TabIndex = 184
        Me.RD32.UseVisualStyleBackColor = False
        '
        'RD31
        '
        Me.RD31.AutoSize = True
        Me.RD31.BackColor = System.Drawing.Color.Transparent
        Me.RD31.Location = New System.Drawing.Point(41, 235)
        Me.RD31.Name = "RD31"
        Me.RD31.Size = New System.Drawing.Size(14, 13)
        Me.RD31.TabIndex = 183
        Me.RD31.UseVisualStyleBackColor = False
        '
        'RD30
        '
        Me.RD30.AutoSize = True
        Me.RD30.BackColor = System.Drawing.Color.Transparent
        Me.RD30.Location = New System.Drawing.Point(50, 259)
        Me.RD30.Name = "RD30"
        Me.RD30.Size = New System.Drawing.Size(14, 13)
        Me.RD30.TabIndex = 182
        Me.RD30.UseVisualStyleBackColor = False
        '
        'RD29
        '
        Me.RD29.AutoSize = True
        Me.RD29.BackColor = System.Drawing.Color.Transparent
        Me.RD29.Location = New System.Drawing.Point(63, 283)
        Me.RD29.Name = "RD29"
        Me.RD29.Size = New System.Drawing.Size(14, 13)
        Me.RD29.TabIndex = 181
        Me.RD29.UseVisualStyleBackColor = False
        '
        'RD28
        '
        Me.RD28.AutoSize = True
        Me.RD28.BackColor = System.Drawing.Color.Transparent
        Me.RD28.Location = New System.Drawing.Point(73, 298)
        Me.RD28.Name = "RD28"
        Me.RD28.Size = New System.Drawing.Size(14, 13)
        Me.RD28.TabIndex = 180
        Me.RD28.UseVisualStyleBackColor = False
        '
        'RD27
        '
        Me.RD27.AutoSize = True
        Me.RD27.BackColor = System.Drawing.Color.Transparent
        Me.RD27.Location = New System.Drawing.Point(89, 313)
        Me.RD27.Name = "RD27"
        Me.RD27.Size = New System.Drawing.Size(14, 13)
        Me.RD27.TabIndex = 179
        Me.RD27.UseVisualStyleBackColor = False
        '
        'RD26
        '
        Me.RD26.AutoSize = True
        Me.RD26.BackColor = System.Drawing.Color.Transparent
        Me.RD26.Location = New System.Drawing.Point(112, 320)
        Me.RD26.Name = "RD26"
        Me.RD26.Size = New System.Drawing.Size(14, 13)
        Me.RD26.TabIndex = 178
        Me.RD26.UseVisualStyleBackColor = False
        '
        'RD25
        '
        Me.RD25.AutoSize = True
        Me.RD25.BackColor = System.Drawing.Color.Transparent
        Me.RD25.Location = New System.Drawing.Point(132, 327)
        Me.RD25.Name = "RD25"
        Me.RD25.Size = New System.Drawing.Size(14, 13)
        Me.RD25.TabIndex = 177
        Me.RD25.UseVisualStyleBackColor = False
        '
        'RD24
        '
        Me.RD24.AutoSize = True
        Me.RD24.BackColor = System.Drawing.Color.Transparent
        Me.RD24.Location = New System.Drawing.Point(152, 327)
        Me.RD24.Name = "RD24"
        Me.RD24.Size = New System.Drawing.Size(14, 13)
        Me.RD24.TabIndex = 176
        Me.RD24.UseVisualStyleBackColor = False
        '
        'RD23
        '
        Me.RD23.AutoSize = True
        Me.RD23.BackColor = System.Drawing.Color.Transparent
        Me.RD23.Location = New System.Drawing.Point(174, 320)
        Me.RD23.Name = "RD23"
        Me.RD23.Size = New System.Drawing.Size(14, 13)
        Me.RD23.TabIndex = 175
        Me.RD23.UseVisualStyleBackColor = False
        '
        'RD22
        '
        Me.RD22.AutoSize = True
        Me.RD22.BackColor = System.Drawing.Color.Transparent
        Me.RD22.Location = New System.Drawing.Point(194, 311)
        Me.RD22.Name = "RD22"
        Me.RD22.Size = New System.Drawing.Size(14, 13)
        Me.RD22.TabIndex = 174
        Me.RD22.UseVisualStyleBackColor = False
        '
        'RD21
        '
        Me.RD21.AutoSize = True
        Me.RD21.BackColor = System.Drawing.Color.Transparent
        Me.RD21.Location = New System.Drawing.Point(210, 302)
        Me.RD21.Name = "RD21"
        Me.RD21.Size = New System.Drawing.Size(14, 13)
        Me.RD21.TabIndex = 173
        Me.RD21.UseVisualStyleBackColor = False
        '
        'RD20
        '
        Me.RD20.AutoSize = True
        Me.RD20.BackColor = System.Drawing.Color.Transparent
        Me.RD20.Location = New System.Drawing.Point(219, 283)
        Me.RD20.Name = "RD20"
        Me.RD20.Size = New System.Drawing.Size(14, 13)
        Me.RD20.TabIndex = 172
        Me.RD20.UseVisualStyleBackColor = False
        '
        'RD19
        '
        Me.RD19.AutoSize = True
        Me.RD19.BackColor = System.Drawing.Color.Transparent
        Me.RD19.Location = New System.Drawing.Point(230, 259)
        Me.RD19.Name = "RD19"
        Me.RD19.Size = New System.Drawing.Size(14, 13)
        Me.RD19.TabIndex = 171
        Me.RD19.UseVisualStyleBackColor = False
        '
        'RD18
        '
        Me.RD18.AutoSize = True
        Me.RD18.BackColor = System.Drawing.Color.Transparent
        Me.RD18.Location = New System.Drawing.Point(243, 235)
        Me.RD18.Name = "RD18"
        Me.RD18.Size = New System.Drawing.Size(14, 13)
        Me.RD18.TabIndex = 170
        Me.RD18.UseVisualStyleBackColor = False
        '
        'RD17
        '
        Me.RD17.AutoSize = True
        Me.RD17.BackColor = System.Drawing.Color.Transparent
        Me.RD17.Location = New System.Drawing.Point(252, 211)
        Me.RD17.Name = "RD17"
        Me.RD17.Size = New System.Drawing.Size(14, 13)
        Me.RD17.TabIndex = 169
        Me.RD17.UseVisualStyleBackColor = False
        '
        'RD16
        '
        Me.RD16.AutoSize = True
        Me.RD16.BackColor = System.Drawing.Color.Transparent
        Me.RD16.Location = New System.Drawing.Point(261, 143)
        Me.RD16.Name = "RD16"
        Me.RD16.Size = New System.Drawing.Size(14, 13)
        Me.RD16.TabIndex = 168
        Me.RD16.UseVisualStyleBackColor = False
        '
        'RD15
        '
        Me.RD15.AutoSize = True
        Me.RD15.BackColor = System.Drawing.Color.Transparent
        Me.RD15.Location = New System.Drawing.Point(261, 116)
        Me.RD15.Name = "RD15"
        Me.RD15.Size = New System.Drawing.Size(14, 13)
        Me.RD15.TabIndex = 167
        Me.RD15.UseVisualStyleBackColor = False
        '
        'RD14
        '
        Me.RD14.AutoSize = True
        Me.RD14.BackColor = System.Drawing.Color.Transparent
        Me.RD14.Location = New System.Drawing.Point(252, 90)
        Me.RD14.Name = "RD14"
        Me.RD14.Size = New System.Drawing.Size(14, 13)
        Me.RD14.TabIndex = 166
        Me.RD14.UseVisualStyleBackColor = False
        '
        'RD13
        '
        Me.RD13.AutoSize = True
        Me.RD13.BackColor = System.Drawing.Color.Transparent
        Me.RD13.Location = New System.Drawing.Point(243, 71)
        Me.RD13.Name = "RD13"
        Me.RD13.Size = New System.Drawing.Size(14, 13)
        Me.RD13.TabIndex = 165
        Me.RD13.UseVisualStyleBackColor = False
        '
        'RD12
        '
        Me.RD12.AutoSize = True
        Me.RD12.BackColor = System.Drawing.Color.Transparent
        Me.RD12.Location = New System.Drawing.Point(230, 52)
        Me.RD12.Name = "RD12"
        Me.RD12.Size = New System.Drawing.Size(14, 13)
        Me.RD12.TabIndex = 164
        Me.RD12.UseVisualStyleBackColor = False
        '
        'RD11
        '
        Me.RD11.AutoSize = True
        Me.RD11.BackColor = System.Drawing.Color.Transparent
        Me.RD11.Location = New System.Drawing.Point(214, 33)
        Me.RD11.Name = "RD11"
        Me.RD11.Size = New System.Drawing.Size(14, 13)
        Me.RD11.TabIndex = 163
        Me.RD11.UseVisualStyleBackColor = False
        '
        'RD10
        '
        Me.RD10.AutoSize = True
        Me.RD10.BackColor = System.Drawing.Color.Transparent
        Me.RD10.Location = New System.Drawing.Point(191, 21)
        Me.RD10.Name = "RD10"
        Me.RD10.Size = New System.Drawing.Size(14, 13)
        Me.RD10.TabIndex = 162
        Me.RD10.UseVisualStyleBackColor = False
        '
        'RD9
        '
        Me.RD9.AutoSize = True
        Me.RD9.BackColor = System.Drawing.Color.Transparent
        Me.RD9.Location = New System.Drawing.Point(160, 16)
        Me.RD9.Name = "RD9"
        Me.RD9.Size = New System.Drawing.Size(14, 13)
        Me.RD9.TabIndex = 161
        Me.RD9.UseVisualStyleBackColor = False
        '
        'RD8
        '
        Me.RD8.AutoSize = True
        Me.RD8.BackColor = System.Drawing.Color.Transparent
        Me.RD8.Location = New System.Drawing.Point(123, 14)
        Me.RD8.Name = "RD8"
        Me.RD8.Size = New System.Drawing.Size(14, 13)
        Me.RD8.TabIndex = 160
        Me.RD8.UseVisualStyleBackColor = False
        '
        'RD7
        '
        Me.RD7.AutoSize = True
        Me.RD7.BackColor = System.Drawing.Color.Transparent
        Me.RD7.Location = New System.Drawing.Point(91, 20)
        Me.RD7.Name = "RD7"
        Me.RD7.Size = New System.Drawing.Size(14, 13)
        Me.RD7.TabIndex = 159
        Me.RD7.UseVisualStyleBackColor = False
        '
        'RD6
        '
        Me.RD6.AutoSize = True
        Me.RD6.BackColor = System.Drawing.Color.Transparent
        Me.RD6.Location = New System.Drawing.Point(68, 33)
        Me.RD6.Name = "RD6"
        Me.RD6.Size = New System.Drawing.Size(14, 13)
        Me.RD6.TabIndex = 158
        Me.RD6.UseVisualStyleBackColor = False
        '
        'RD5
        '
        Me.RD5.AutoSize = True
        Me.RD5.BackColor = System.Drawing.Color.Transparent
        Me.RD5.Location = New System.Drawing.Point(54, 52)
        Me.RD5.Name = "RD5"
        Me.RD5.Size = New System.Drawing.Size(14, 13)
        Me.RD5.TabIndex = 157
        Me.RD5.UseVisualStyleBackColor = False
        '
        'RD4
        '
        Me.RD4.AutoSize = True
        Me.RD4.BackColor = System.Drawing.Color.Transparent
        Me.RD4.Location = New System.Drawing.Point(41, 71)
        Me.RD4.Name = "RD4"
        Me.RD4.Size = New System.Drawing.Size(14, 13)
        Me.RD4.TabIndex = 156
        Me.RD4.UseVisualStyleBackColor = False
        '
        'RD3
        '
        Me.RD3.AutoSize = True
        Me.RD3.BackColor = System.Drawing.Color.Transparent
        Me.RD3.Location = New System.Drawing.Point(31, 90)
        Me.RD3.Name = "RD3"
        Me.RD3.Size = New System.Drawing.Size(14, 13)
        Me.RD3.TabIndex = 155
        Me.RD3.UseVisualStyleBackColor = False
        '
        'RD2
        '
        Me.RD2.AutoSize = True
        Me.RD2.BackColor = System.Drawing.Color.Transparent
        Me.RD2.Location = New System.Drawing.Point(23, 116)
        Me.RD2.Name = "RD2"
        Me.RD2.Size = New System.Drawing.Size(14, 13)
        Me.RD2.TabIndex = 154
        Me.RD2.UseVisualStyleBackColor = False
        '
        'RD1
        '
        Me.RD1.AutoSize = True
        Me.RD1.BackColor = System.Drawing.Color.Transparent
        Me.RD1.Checked = True
        Me.RD1.Location = New System.Drawing.Point(21, 145)
        Me.RD1.Name = "RD1"
        Me.RD1.Size = New System.Drawing.Size(14, 13)
        Me.RD1.TabIndex = 153
        Me.RD1.TabStop = True
        Me.RD1.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.Tooth2
        Me.PictureBox3.Location = New System.Drawing.Point(9, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(276, 342)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 152
        Me.PictureBox3.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(97, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 13)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "*"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd MMM,yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(699, 10)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(113, 20)
        Me.dtpDate.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(655, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(316, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Doctor"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(368, 12)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(177, 21)
        Me.cmbDoctor.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(22, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Patient Name"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(356, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 13)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "*"
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(94, 45)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(170, 21)
        Me.cmbSeDoctor.TabIndex = 35
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(697, 444)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 31
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(534, 447)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 30
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(369, 447)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 28
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(287, 447)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 27
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(452, 447)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 29
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'gridPatMed
        '
        Me.gridPatMed.AllowUserToAddRows = False
        Me.gridPatMed.AllowUserToDeleteRows = False
        Me.gridPatMed.AllowUserToOrderColumns = True
        Me.gridPatMed.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridPatMed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPatMed.Location = New System.Drawing.Point(31, 628)
        Me.gridPatMed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridPatMed.MultiSelect = False
        Me.gridPatMed.Name = "gridPatMed"
        Me.gridPatMed.ReadOnly = True
        Me.gridPatMed.RowTemplate.Height = 26
        Me.gridPatMed.Size = New System.Drawing.Size(884, 116)
        Me.gridPatMed.TabIndex = 46
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.CB1)
        Me.GrpSearch.Controls.Add(Me.Button5)
        Me.GrpSearch.Controls.Add(Me.cmbsetxtsearch)
        Me.GrpSearch.Controls.Add(Me.txtsearch)
        Me.GrpSearch.Controls.Add(Me.Label14)
        Me.GrpSearch.Controls.Add(Me.Label22)
        Me.GrpSearch.Controls.Add(Me.Cmbvitals)
        Me.GrpSearch.Controls.Add(Me.txtsearchname)
        Me.GrpSearch.Controls.Add(Me.Button1)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.Label8)
        Me.GrpSearch.Controls.Add(Me.cmbSePat)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.cmdPrintPres)
        Me.GrpSearch.Controls.Add(Me.cmblogical)
        Me.GrpSearch.Controls.Add(Me.Label23)
        Me.GrpSearch.Controls.Add(Me.txtsevalue)
        Me.GrpSearch.Controls.Add(Me.cmbsesex)
        Me.GrpSearch.Controls.Add(Me.Label24)
        Me.GrpSearch.Controls.Add(Me.Label3)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Controls.Add(Me.Label25)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(24, 472)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(900, 138)
        Me.GrpSearch.TabIndex = 32
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'CB1
        '
        Me.CB1.AutoSize = True
        Me.CB1.Location = New System.Drawing.Point(341, 110)
        Me.CB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(135, 17)
        Me.CB1.TabIndex = 92
        Me.CB1.Text = "Print Without Vitals"
        Me.CB1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Navy
        Me.Button5.Location = New System.Drawing.Point(600, 104)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(137, 23)
        Me.Button5.TabIndex = 91
        Me.Button5.Text = "Print Dental Graph"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'cmbsetxtsearch
        '
        Me.cmbsetxtsearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsetxtsearch.FormattingEnabled = True
        Me.cmbsetxtsearch.Items.AddRange(New Object() {"Select", "Complaints", "Test Conducted", "Results"})
        Me.cmbsetxtsearch.Location = New System.Drawing.Point(421, 48)
        Me.cmbsetxtsearch.Name = "cmbsetxtsearch"
        Me.cmbsetxtsearch.Size = New System.Drawing.Size(121, 21)
        Me.cmbsetxtsearch.TabIndex = 36
        '
        'txtsearch
        '
        Me.txtsearch.Enabled = False
        Me.txtsearch.Location = New System.Drawing.Point(641, 18)
        Me.txtsearch.Multiline = True
        Me.txtsearch.Name = "txtsearch"
        Me.txtsearch.Size = New System.Drawing.Size(151, 76)
        Me.txtsearch.TabIndex = 41
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(564, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(76, 13)
        Me.Label14.TabIndex = 88
        Me.Label14.Text = "Text Search"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(49, 76)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 13)
        Me.Label22.TabIndex = 83
        Me.Label22.Text = "Vitals"
        '
        'Cmbvitals
        '
        Me.Cmbvitals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbvitals.FormattingEnabled = True
        Me.Cmbvitals.Items.AddRange(New Object() {"- Select -", "Weight", "Height", "Pulse", "Blood Class"})
        Me.Cmbvitals.Location = New System.Drawing.Point(95, 74)
        Me.Cmbvitals.Name = "Cmbvitals"
        Me.Cmbvitals.Size = New System.Drawing.Size(90, 21)
        Me.Cmbvitals.TabIndex = 37
        '
        'txtsearchname
        '
        Me.txtsearchname.Location = New System.Drawing.Point(95, 18)
        Me.txtsearchname.Name = "txtsearchname"
        Me.txtsearchname.Size = New System.Drawing.Size(238, 20)
        Me.txtsearchname.TabIndex = 32
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(491, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 23)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "Print Graph"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(148, 104)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(89, 23)
        Me.cmdSearch.TabIndex = 43
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(4, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Patient Name"
        '
        'cmbSePat
        '
        Me.cmbSePat.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSePat.FormattingEnabled = True
        Me.cmbSePat.Location = New System.Drawing.Point(6, 91)
        Me.cmbSePat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSePat.Name = "cmbSePat"
        Me.cmbSePat.Size = New System.Drawing.Size(57, 21)
        Me.cmbSePat.TabIndex = 40
        Me.cmbSePat.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(245, 105)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(91, 23)
        Me.cmdPrint.TabIndex = 44
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdPrintPres
        '
        Me.cmdPrintPres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPres.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrintPres.Location = New System.Drawing.Point(28, 115)
        Me.cmdPrintPres.Name = "cmdPrintPres"
        Me.cmdPrintPres.Size = New System.Drawing.Size(83, 23)
        Me.cmdPrintPres.TabIndex = 42
        Me.cmdPrintPres.Text = "Print Prescription"
        Me.cmdPrintPres.UseVisualStyleBackColor = True
        Me.cmdPrintPres.Visible = False
        '
        'cmblogical
        '
        Me.cmblogical.Enabled = False
        Me.cmblogical.FormattingEnabled = True
        Me.cmblogical.Items.AddRange(New Object() {"None", "=", ">", "<"})
        Me.cmblogical.Location = New System.Drawing.Point(186, 74)
        Me.cmblogical.Name = "cmblogical"
        Me.cmblogical.Size = New System.Drawing.Size(58, 21)
        Me.cmblogical.TabIndex = 38
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(251, 79)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 13)
        Me.Label23.TabIndex = 85
        Me.Label23.Text = "Value"
        '
        'txtsevalue
        '
        Me.txtsevalue.Enabled = False
        Me.txtsevalue.Location = New System.Drawing.Point(298, 74)
        Me.txtsevalue.Name = "txtsevalue"
        Me.txtsevalue.Size = New System.Drawing.Size(50, 20)
        Me.txtsevalue.TabIndex = 39
        '
        'cmbsesex
        '
        Me.cmbsesex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsesex.FormattingEnabled = True
        Me.cmbsesex.Items.AddRange(New Object() {""})
        Me.cmbsesex.Location = New System.Drawing.Point(420, 17)
        Me.cmbsesex.Name = "cmbsesex"
        Me.cmbsesex.Size = New System.Drawing.Size(121, 21)
        Me.cmbsesex.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(386, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(28, 13)
        Me.Label24.TabIndex = 87
        Me.Label24.Text = "Sex"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(45, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Doctor"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(349, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 13)
        Me.Label25.TabIndex = 90
        Me.Label25.Text = "Search By"
        '
        'pansepat
        '
        Me.pansepat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pansepat.Controls.Add(Me.cmSebrec)
        Me.pansepat.Controls.Add(Me.cmSebpn)
        Me.pansepat.Controls.Add(Me.Label32)
        Me.pansepat.Controls.Add(Me.picExit)
        Me.pansepat.Controls.Add(Me.Gridsepat)
        Me.pansepat.Location = New System.Drawing.Point(119, 509)
        Me.pansepat.Name = "pansepat"
        Me.pansepat.Size = New System.Drawing.Size(477, 161)
        Me.pansepat.TabIndex = 115
        Me.pansepat.Visible = False
        '
        'cmSebrec
        '
        Me.cmSebrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmSebrec.FormattingEnabled = True
        Me.cmSebrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmSebrec.Location = New System.Drawing.Point(179, 136)
        Me.cmSebrec.Name = "cmSebrec"
        Me.cmSebrec.Size = New System.Drawing.Size(121, 21)
        Me.cmSebrec.TabIndex = 113
        '
        'cmSebpn
        '
        Me.cmSebpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmSebpn.FormattingEnabled = True
        Me.cmSebpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmSebpn.Location = New System.Drawing.Point(52, 136)
        Me.cmSebpn.Name = "cmSebpn"
        Me.cmSebpn.Size = New System.Drawing.Size(121, 21)
        Me.cmSebpn.TabIndex = 114
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 139)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 112
        Me.Label32.Text = "Options"
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(454, 2)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(18, 16)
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
        Me.Gridsepat.Location = New System.Drawing.Point(3, 3)
        Me.Gridsepat.Name = "Gridsepat"
        Me.Gridsepat.ReadOnly = True
        Me.Gridsepat.RowTemplate.Height = 26
        Me.Gridsepat.Size = New System.Drawing.Size(441, 127)
        Me.Gridsepat.TabIndex = 34
        Me.Gridsepat.Visible = False
        '
        'gridViewVis
        '
        Me.gridViewVis.AllowUserToAddRows = False
        Me.gridViewVis.AllowUserToDeleteRows = False
        Me.gridViewVis.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Moccasin
        Me.gridViewVis.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gridViewVis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.gridViewVis.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridViewVis.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.gridViewVis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridViewVis.DefaultCellStyle = DataGridViewCellStyle3
        Me.gridViewVis.GridColor = System.Drawing.SystemColors.Window
        Me.gridViewVis.Location = New System.Drawing.Point(24, 620)
        Me.gridViewVis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridViewVis.MultiSelect = False
        Me.gridViewVis.Name = "gridViewVis"
        Me.gridViewVis.ReadOnly = True
        Me.gridViewVis.RowTemplate.Height = 26
        Me.gridViewVis.Size = New System.Drawing.Size(900, 132)
        Me.gridViewVis.TabIndex = 74
        Me.gridViewVis.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(228, 593)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 19)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "All Visits For : "
        Me.Label11.Visible = False
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPoss.Controls.Add(Me.cmbrec)
        Me.pPoss.Controls.Add(Me.cmbpn)
        Me.pPoss.Controls.Add(Me.Label31)
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label26)
        Me.pPoss.Location = New System.Drawing.Point(113, 32)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(478, 165)
        Me.pPoss.TabIndex = 113
        Me.pPoss.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(186, 133)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(121, 21)
        Me.cmbrec.TabIndex = 63
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(58, 133)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(121, 21)
        Me.cmbpn.TabIndex = 64
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(9, 136)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "Options"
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
        Me.gridResult.Size = New System.Drawing.Size(447, 124)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label26.Image = My.Resources.Resources.close
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label26.Location = New System.Drawing.Point(454, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 17)
        Me.Label26.TabIndex = 60
        '
        'txtPatient
        '
        Me.txtPatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtPatient.Location = New System.Drawing.Point(113, 12)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPatient.MaxLength = 255
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(198, 20)
        Me.txtPatient.TabIndex = 114
        '
        'cmdCloseVis
        '
        Me.cmdCloseVis.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseVis.Image = CType(resources.GetObject("cmdCloseVis.Image"), System.Drawing.Image)
        Me.cmdCloseVis.Location = New System.Drawing.Point(24, 596)
        Me.cmdCloseVis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCloseVis.Name = "cmdCloseVis"
        Me.cmdCloseVis.Size = New System.Drawing.Size(21, 20)
        Me.cmdCloseVis.TabIndex = 75
        Me.cmdCloseVis.UseVisualStyleBackColor = False
        Me.cmdCloseVis.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(801, 449)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 19)
        Me.Button3.TabIndex = 116
        Me.Button3.Text = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'frmPatMedical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 765)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.pansepat)
        Me.Controls.Add(Me.txtPatient)
        Me.Controls.Add(Me.gridPatMed)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdCloseVis)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gridViewVis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmPatMedical"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Patient Medical Records"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDiag.ResumeLayout(False)
        Me.PnlDiag.PerformLayout()
        CType(Me.PicSave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewDiagnosis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPatMed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.pansepat.ResumeLayout(False)
        Me.pansepat.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gridsepat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewVis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPoss.ResumeLayout(False)
        Me.pPoss.PerformLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
