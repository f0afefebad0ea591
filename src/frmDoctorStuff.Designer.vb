<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDoctorStuff))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.panse_Doc = New System.Windows.Forms.Panel
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.gridse_Doc = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pAdd = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.nCurr = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.btnSpecialty = New System.Windows.Forms.Button
        Me.SCurr = New System.Windows.Forms.TextBox
        Me.txtNPI = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.DTPJoin = New System.Windows.Forms.DateTimePicker
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TXTEmail = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TxtSSN = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cmbSpeciality = New System.Windows.Forms.ComboBox
        Me.txtFirstname = New System.Windows.Forms.TextBox
        Me.PicDelete = New System.Windows.Forms.PictureBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.PicAddNew = New System.Windows.Forms.PictureBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbDesignation = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.CmbWSDay = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.CmbFrom = New System.Windows.Forms.ComboBox
        Me.CmbTo = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.clbWeekdayOff = New System.Windows.Forms.CheckedListBox
        Me.cmbAppontment = New System.Windows.Forms.ComboBox
        Me.dtpClosingTime = New System.Windows.Forms.DateTimePicker
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbTitle = New System.Windows.Forms.ComboBox
        Me.txtDegree = New System.Windows.Forms.TextBox
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GrpSearch = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.btnDepartment = New System.Windows.Forms.Button
        Me.DCurr = New System.Windows.Forms.TextBox
        Me.cmbSpeSearch = New System.Windows.Forms.ComboBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.cmbdepartment = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbDesiSearch = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtNameSearch = New System.Windows.Forms.TextBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmbSeDepartment = New System.Windows.Forms.ComboBox
        Me.gridDoctorStuff = New System.Windows.Forms.DataGridView
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GrdHolidays = New System.Windows.Forms.DataGridView
        Me.cmdholdel = New System.Windows.Forms.Button
        Me.cmdholsave = New System.Windows.Forms.Button
        Me.cmdholedit = New System.Windows.Forms.Button
        Me.cmdhoclear = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RDNormal = New System.Windows.Forms.RadioButton
        Me.RDMonth = New System.Windows.Forms.RadioButton
        Me.RDYear = New System.Windows.Forms.RadioButton
        Me.Dtpickerto = New System.Windows.Forms.DateTimePicker
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.clbDoctors = New System.Windows.Forms.CheckedListBox
        Me.Dtpickerfrom = New System.Windows.Forms.DateTimePicker
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtname = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label43 = New System.Windows.Forms.Label
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label44 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.panse_Doc.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridse_Doc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pAdd.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDoctorStuff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.GrdHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(844, 705)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.panse_Doc)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GrpSearch)
        Me.TabPage1.Controls.Add(Me.gridDoctorStuff)
        Me.TabPage1.Controls.Add(Me.cmdClose)
        Me.TabPage1.Controls.Add(Me.cmdDelete)
        Me.TabPage1.Controls.Add(Me.cmdEdit)
        Me.TabPage1.Controls.Add(Me.cmdClear)
        Me.TabPage1.Controls.Add(Me.cmdSave)
        Me.TabPage1.ForeColor = System.Drawing.Color.Navy
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(836, 676)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Data"
        '
        'panse_Doc
        '
        Me.panse_Doc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panse_Doc.Controls.Add(Me.picExit)
        Me.panse_Doc.Controls.Add(Me.gridse_Doc)
        Me.panse_Doc.Location = New System.Drawing.Point(134, 405)
        Me.panse_Doc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.panse_Doc.Name = "panse_Doc"
        Me.panse_Doc.Size = New System.Drawing.Size(313, 139)
        Me.panse_Doc.TabIndex = 19
        Me.panse_Doc.Visible = False
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(283, 4)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(21, 20)
        Me.picExit.TabIndex = 110
        Me.picExit.TabStop = False
        Me.picExit.Visible = False
        '
        'gridse_Doc
        '
        Me.gridse_Doc.AllowUserToAddRows = False
        Me.gridse_Doc.AllowUserToDeleteRows = False
        Me.gridse_Doc.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridse_Doc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridse_Doc.Location = New System.Drawing.Point(3, 4)
        Me.gridse_Doc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gridse_Doc.Name = "gridse_Doc"
        Me.gridse_Doc.ReadOnly = True
        Me.gridse_Doc.RowTemplate.Height = 26
        Me.gridse_Doc.Size = New System.Drawing.Size(274, 128)
        Me.gridse_Doc.TabIndex = 0
        Me.gridse_Doc.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pAdd)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.txtNPI)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.DTPJoin)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.TXTEmail)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.TxtSSN)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.cmbSpeciality)
        Me.GroupBox1.Controls.Add(Me.txtFirstname)
        Me.GroupBox1.Controls.Add(Me.PicDelete)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.PicAddNew)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.cmbDesignation)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.cmbTitle)
        Me.GroupBox1.Controls.Add(Me.txtDegree)
        Me.GroupBox1.Controls.Add(Me.txtLastName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(801, 318)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pAdd
        '
        Me.pAdd.BackColor = System.Drawing.Color.Thistle
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Controls.Add(Me.Label30)
        Me.pAdd.Controls.Add(Me.Label28)
        Me.pAdd.Controls.Add(Me.cmdCancel)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.Location = New System.Drawing.Point(236, 70)
        Me.pAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(318, 105)
        Me.pAdd.TabIndex = 73
        Me.pAdd.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(-1, 30)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(94, 17)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Designation"
        '
        'Label28
        '
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.Location = New System.Drawing.Point(293, -1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 25)
        Me.Label28.TabIndex = 5
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(169, 59)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 28)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Clear"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(91, 59)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(70, 28)
        Me.cmdAdd.TabIndex = 3
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'nCurr
        '
        Me.nCurr.Location = New System.Drawing.Point(93, 27)
        Me.nCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nCurr.MaxLength = 50
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(205, 23)
        Me.nCurr.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Thistle
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.btnSpecialty)
        Me.Panel2.Controls.Add(Me.SCurr)
        Me.Panel2.Location = New System.Drawing.Point(57, 70)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(264, 87)
        Me.Panel2.TabIndex = 74
        Me.Panel2.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 23)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(74, 17)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Specialty"
        '
        'Label39
        '
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label39.Image = CType(resources.GetObject("Label39.Image"), System.Drawing.Image)
        Me.Label39.Location = New System.Drawing.Point(239, -2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 25)
        Me.Label39.TabIndex = 5
        '
        'btnSpecialty
        '
        Me.btnSpecialty.Location = New System.Drawing.Point(111, 46)
        Me.btnSpecialty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSpecialty.Name = "btnSpecialty"
        Me.btnSpecialty.Size = New System.Drawing.Size(70, 28)
        Me.btnSpecialty.TabIndex = 3
        Me.btnSpecialty.Text = "Add"
        Me.btnSpecialty.UseVisualStyleBackColor = True
        '
        'SCurr
        '
        Me.SCurr.Location = New System.Drawing.Point(78, 20)
        Me.SCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SCurr.MaxLength = 50
        Me.SCurr.Name = "SCurr"
        Me.SCurr.Size = New System.Drawing.Size(153, 23)
        Me.SCurr.TabIndex = 1
        '
        'txtNPI
        '
        Me.txtNPI.Location = New System.Drawing.Point(618, 42)
        Me.txtNPI.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNPI.MaxLength = 50
        Me.txtNPI.Name = "txtNPI"
        Me.txtNPI.Size = New System.Drawing.Size(130, 23)
        Me.txtNPI.TabIndex = 72
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(574, 46)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 17)
        Me.Label46.TabIndex = 70
        Me.Label46.Text = "NPI."
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.delete1
        Me.PictureBox1.Location = New System.Drawing.Point(262, 42)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Delete"
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.addnew
        Me.PictureBox2.Location = New System.Drawing.Point(241, 42)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 58
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Tag = "Add New"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(362, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 17)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "*"
        '
        'DTPJoin
        '
        Me.DTPJoin.CustomFormat = "dd MMM ,yyyy"
        Me.DTPJoin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTPJoin.Location = New System.Drawing.Point(618, 71)
        Me.DTPJoin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DTPJoin.Name = "DTPJoin"
        Me.DTPJoin.Size = New System.Drawing.Size(130, 23)
        Me.DTPJoin.TabIndex = 53
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(519, 74)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 17)
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "Joining Date"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(360, 68)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 17)
        Me.Label34.TabIndex = 45
        Me.Label34.Text = "*"
        '
        'TXTEmail
        '
        Me.TXTEmail.BackColor = System.Drawing.Color.White
        Me.TXTEmail.Location = New System.Drawing.Point(376, 73)
        Me.TXTEmail.Margin = New System.Windows.Forms.Padding(2)
        Me.TXTEmail.MaxLength = 50
        Me.TXTEmail.Name = "TXTEmail"
        Me.TXTEmail.Size = New System.Drawing.Size(135, 23)
        Me.TXTEmail.TabIndex = 43
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(322, 78)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 17)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Email"
        '
        'TxtSSN
        '
        Me.TxtSSN.BackColor = System.Drawing.Color.White
        Me.TxtSSN.Location = New System.Drawing.Point(106, 73)
        Me.TxtSSN.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSSN.MaxLength = 20
        Me.TxtSSN.Name = "TxtSSN"
        Me.TxtSSN.Size = New System.Drawing.Size(126, 23)
        Me.TxtSSN.TabIndex = 41
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(45, 78)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 17)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "S.S.N"
        '
        'cmbSpeciality
        '
        Me.cmbSpeciality.BackColor = System.Drawing.Color.White
        Me.cmbSpeciality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeciality.FormattingEnabled = True
        Me.cmbSpeciality.Location = New System.Drawing.Point(106, 43)
        Me.cmbSpeciality.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSpeciality.Name = "cmbSpeciality"
        Me.cmbSpeciality.Size = New System.Drawing.Size(132, 25)
        Me.cmbSpeciality.TabIndex = 4
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.Color.White
        Me.txtFirstname.Location = New System.Drawing.Point(376, 14)
        Me.txtFirstname.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFirstname.MaxLength = 50
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(135, 23)
        Me.txtFirstname.TabIndex = 1
        '
        'PicDelete
        '
        Me.PicDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelete.Image = My.Resources.Resources.delete1
        Me.PicDelete.Location = New System.Drawing.Point(534, 43)
        Me.PicDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 21)
        Me.PicDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelete.TabIndex = 40
        Me.PicDelete.TabStop = False
        Me.PicDelete.Tag = "Delete"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(92, 10)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 17)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "*"
        '
        'PicAddNew
        '
        Me.PicAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNew.Image = My.Resources.Resources.addnew
        Me.PicAddNew.Location = New System.Drawing.Point(513, 43)
        Me.PicAddNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNew.TabIndex = 39
        Me.PicAddNew.TabStop = False
        Me.PicAddNew.Tag = "Add New"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(362, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 17)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "*"
        '
        'cmbDesignation
        '
        Me.cmbDesignation.BackColor = System.Drawing.Color.White
        Me.cmbDesignation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesignation.FormattingEnabled = True
        Me.cmbDesignation.Location = New System.Drawing.Point(376, 43)
        Me.cmbDesignation.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbDesignation.Name = "cmbDesignation"
        Me.cmbDesignation.Size = New System.Drawing.Size(135, 25)
        Me.cmbDesignation.TabIndex = 3
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(94, 34)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 17)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "*"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(603, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 17)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "*"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.CmbWSDay)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.CmbFrom)
        Me.GroupBox3.Controls.Add(Me.CmbTo)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.clbWeekdayOff)
        Me.GroupBox3.Controls.Add(Me.cmbAppontment)
        Me.GroupBox3.Controls.Add(Me.dtpClosingTime)
        Me.GroupBox3.Controls.Add(Me.dtpStartTime)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(12, 127)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(780, 183)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Timing:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(595, 153)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 17)
        Me.Label31.TabIndex = 43
        Me.Label31.Text = "*"
        '
        'CmbWSDay
        '
        Me.CmbWSDay.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbWSDay.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbWSDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbWSDay.FormattingEnabled = True
        Me.CmbWSDay.Items.AddRange(New Object() {"Select", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.CmbWSDay.Location = New System.Drawing.Point(614, 153)
        Me.CmbWSDay.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbWSDay.Name = "CmbWSDay"
        Me.CmbWSDay.Size = New System.Drawing.Size(146, 25)
        Me.CmbWSDay.TabIndex = 42
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(478, 156)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(121, 17)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Week Start Day"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(117, 114)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 17)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "*"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(117, 153)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 17)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "*"
        '
        'CmbFrom
        '
        Me.CmbFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFrom.FormattingEnabled = True
        Me.CmbFrom.Location = New System.Drawing.Point(132, 114)
        Me.CmbFrom.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbFrom.Name = "CmbFrom"
        Me.CmbFrom.Size = New System.Drawing.Size(125, 25)
        Me.CmbFrom.TabIndex = 10
        '
        'CmbTo
        '
        Me.CmbTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTo.FormattingEnabled = True
        Me.CmbTo.Location = New System.Drawing.Point(132, 149)
        Me.CmbTo.Margin = New System.Windows.Forms.Padding(2)
        Me.CmbTo.Name = "CmbTo"
        Me.CmbTo.Size = New System.Drawing.Size(125, 25)
        Me.CmbTo.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(85, 156)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 17)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "To"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(76, 122)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 17)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "From"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 139)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 17)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Breake :"
        '
        'clbWeekdayOff
        '
        Me.clbWeekdayOff.CheckOnClick = True
        Me.clbWeekdayOff.FormattingEnabled = True
        Me.clbWeekdayOff.Items.AddRange(New Object() {"Saturday", "Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday"})
        Me.clbWeekdayOff.Location = New System.Drawing.Point(612, 14)
        Me.clbWeekdayOff.Margin = New System.Windows.Forms.Padding(2)
        Me.clbWeekdayOff.MultiColumn = True
        Me.clbWeekdayOff.Name = "clbWeekdayOff"
        Me.clbWeekdayOff.Size = New System.Drawing.Size(146, 130)
        Me.clbWeekdayOff.TabIndex = 12
        '
        'cmbAppontment
        '
        Me.cmbAppontment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAppontment.FormattingEnabled = True
        Me.cmbAppontment.Items.AddRange(New Object() {"10", "15", "20", "30", "60"})
        Me.cmbAppontment.Location = New System.Drawing.Point(132, 81)
        Me.cmbAppontment.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbAppontment.Name = "cmbAppontment"
        Me.cmbAppontment.Size = New System.Drawing.Size(125, 25)
        Me.cmbAppontment.TabIndex = 9
        '
        'dtpClosingTime
        '
        Me.dtpClosingTime.CustomFormat = "HH:mm"
        Me.dtpClosingTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpClosingTime.Location = New System.Drawing.Point(132, 49)
        Me.dtpClosingTime.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpClosingTime.Name = "dtpClosingTime"
        Me.dtpClosingTime.ShowUpDown = True
        Me.dtpClosingTime.Size = New System.Drawing.Size(125, 23)
        Me.dtpClosingTime.TabIndex = 8
        '
        'dtpStartTime
        '
        Me.dtpStartTime.CustomFormat = "HH:mm"
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(132, 16)
        Me.dtpStartTime.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Size = New System.Drawing.Size(125, 23)
        Me.dtpStartTime.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(26, 54)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 17)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Closing Time"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(500, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 17)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Weekday Off"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 85)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 17)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "App Interval"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 21)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 17)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Start Time"
        '
        'cmbTitle
        '
        Me.cmbTitle.BackColor = System.Drawing.Color.White
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Location = New System.Drawing.Point(107, 12)
        Me.cmbTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(131, 25)
        Me.cmbTitle.TabIndex = 0
        '
        'txtDegree
        '
        Me.txtDegree.Location = New System.Drawing.Point(106, 102)
        Me.txtDegree.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDegree.MaxLength = 50
        Me.txtDegree.Name = "txtDegree"
        Me.txtDegree.Size = New System.Drawing.Size(126, 23)
        Me.txtDegree.TabIndex = 5
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.Location = New System.Drawing.Point(618, 14)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(2)
        Me.txtLastName.MaxLength = 50
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(130, 23)
        Me.txtLastName.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(42, 102)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Degree"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(56, 17)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Title"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(286, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "First Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(530, 18)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Last Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(285, 47)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Designation"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Specialty"
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.Label42)
        Me.GrpSearch.Controls.Add(Me.Panel3)
        Me.GrpSearch.Controls.Add(Me.cmbSpeSearch)
        Me.GrpSearch.Controls.Add(Me.PictureBox4)
        Me.GrpSearch.Controls.Add(Me.PictureBox3)
        Me.GrpSearch.Controls.Add(Me.cmbdepartment)
        Me.GrpSearch.Controls.Add(Me.Label37)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.cmbDesiSearch)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.Label11)
        Me.GrpSearch.Controls.Add(Me.txtNameSearch)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.cmbSeDepartment)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(7, 358)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(2)
        Me.GrpSearch.Size = New System.Drawing.Size(808, 159)
        Me.GrpSearch.TabIndex = 18
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(619, 85)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(92, 17)
        Me.Label42.TabIndex = 56
        Me.Label42.Text = "Department"
        Me.Label42.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Thistle
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.btnDepartment)
        Me.Panel3.Controls.Add(Me.DCurr)
        Me.Panel3.Location = New System.Drawing.Point(650, 95)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(11, 14)
        Me.Panel3.TabIndex = 75
        Me.Panel3.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 23)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 17)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Department"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label41.Image = CType(resources.GetObject("Label41.Image"), System.Drawing.Image)
        Me.Label41.Location = New System.Drawing.Point(254, -2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 25)
        Me.Label41.TabIndex = 5
        Me.Label41.Visible = False
        '
        'btnDepartment
        '
        Me.btnDepartment.Location = New System.Drawing.Point(111, 46)
        Me.btnDepartment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDepartment.Name = "btnDepartment"
        Me.btnDepartment.Size = New System.Drawing.Size(70, 28)
        Me.btnDepartment.TabIndex = 3
        Me.btnDepartment.Text = "Add"
        Me.btnDepartment.UseVisualStyleBackColor = True
        Me.btnDepartment.Visible = False
        '
        'DCurr
        '
        Me.DCurr.Location = New System.Drawing.Point(94, 21)
        Me.DCurr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DCurr.MaxLength = 50
        Me.DCurr.Name = "DCurr"
        Me.DCurr.Size = New System.Drawing.Size(153, 23)
        Me.DCurr.TabIndex = 1
        Me.DCurr.Visible = False
        '
        'cmbSpeSearch
        '
        Me.cmbSpeSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeSearch.FormattingEnabled = True
        Me.cmbSpeSearch.Location = New System.Drawing.Point(605, 21)
        Me.cmbSpeSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSpeSearch.Name = "cmbSpeSearch"
        Me.cmbSpeSearch.Size = New System.Drawing.Size(126, 25)
        Me.cmbSpeSearch.TabIndex = 21
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.addnew
        Me.PictureBox4.Location = New System.Drawing.Point(643, 85)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 60
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Add New"
        Me.PictureBox4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.delete1
        Me.PictureBox3.Location = New System.Drawing.Point(645, 85)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 61
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Delete"
        Me.PictureBox3.Visible = False
        '
        'cmbdepartment
        '
        Me.cmbdepartment.BackColor = System.Drawing.Color.White
        Me.cmbdepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdepartment.FormattingEnabled = True
        Me.cmbdepartment.Location = New System.Drawing.Point(643, 84)
        Me.cmbdepartment.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbdepartment.Name = "cmbdepartment"
        Me.cmbdepartment.Size = New System.Drawing.Size(14, 25)
        Me.cmbdepartment.TabIndex = 56
        Me.cmbdepartment.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(619, 87)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(92, 17)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Department"
        Me.Label37.Visible = False
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(245, 85)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(103, 28)
        Me.cmdSearch.TabIndex = 22
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(520, 25)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 17)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Specialty"
        '
        'cmbDesiSearch
        '
        Me.cmbDesiSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesiSearch.FormattingEnabled = True
        Me.cmbDesiSearch.Location = New System.Drawing.Point(372, 21)
        Me.cmbDesiSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbDesiSearch.Name = "cmbDesiSearch"
        Me.cmbDesiSearch.Size = New System.Drawing.Size(138, 25)
        Me.cmbDesiSearch.TabIndex = 20
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(279, 25)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 17)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Designation"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(66, 25)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Name"
        '
        'txtNameSearch
        '
        Me.txtNameSearch.Location = New System.Drawing.Point(126, 21)
        Me.txtNameSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.txtNameSearch.Name = "txtNameSearch"
        Me.txtNameSearch.Size = New System.Drawing.Size(147, 23)
        Me.txtNameSearch.TabIndex = 18
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(363, 85)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(103, 28)
        Me.cmdPrint.TabIndex = 23
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmbSeDepartment
        '
        Me.cmbSeDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDepartment.FormattingEnabled = True
        Me.cmbSeDepartment.Location = New System.Drawing.Point(643, 84)
        Me.cmbSeDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDepartment.Name = "cmbSeDepartment"
        Me.cmbSeDepartment.Size = New System.Drawing.Size(20, 25)
        Me.cmbSeDepartment.TabIndex = 57
        Me.cmbSeDepartment.Visible = False
        '
        'gridDoctorStuff
        '
        Me.gridDoctorStuff.AllowUserToAddRows = False
        Me.gridDoctorStuff.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridDoctorStuff.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridDoctorStuff.Location = New System.Drawing.Point(8, 522)
        Me.gridDoctorStuff.Margin = New System.Windows.Forms.Padding(2)
        Me.gridDoctorStuff.MultiSelect = False
        Me.gridDoctorStuff.Name = "gridDoctorStuff"
        Me.gridDoctorStuff.ReadOnly = True
        Me.gridDoctorStuff.RowTemplate.Height = 26
        Me.gridDoctorStuff.Size = New System.Drawing.Size(808, 145)
        Me.gridDoctorStuff.TabIndex = 24
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(638, 326)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(86, 28)
        Me.cmdClose.TabIndex = 17
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(476, 327)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(86, 28)
        Me.cmdDelete.TabIndex = 16
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(280, 327)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(86, 28)
        Me.cmdEdit.TabIndex = 14
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(182, 327)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(86, 28)
        Me.cmdClear.TabIndex = 13
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(378, 327)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(86, 28)
        Me.cmdSave.TabIndex = 15
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.cmdholdel)
        Me.TabPage2.Controls.Add(Me.cmdholsave)
        Me.TabPage2.Controls.Add(Me.cmdholedit)
        Me.TabPage2.Controls.Add(Me.cmdhoclear)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.Dtpickerto)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.clbDoctors)
        Me.TabPage2.Controls.Add(Me.Dtpickerfrom)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txtname)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Navy
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(836, 676)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Holidays"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GrdHolidays)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(5, 293)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(762, 334)
        Me.Panel1.TabIndex = 64
        '
        'GrdHolidays
        '
        Me.GrdHolidays.AllowUserToAddRows = False
        Me.GrdHolidays.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdHolidays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdHolidays.Location = New System.Drawing.Point(-1, 2)
        Me.GrdHolidays.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrdHolidays.Name = "GrdHolidays"
        Me.GrdHolidays.RowTemplate.Height = 26
        Me.GrdHolidays.Size = New System.Drawing.Size(758, 329)
        Me.GrdHolidays.TabIndex = 11
        '
        'cmdholdel
        '
        Me.cmdholdel.Location = New System.Drawing.Point(449, 238)
        Me.cmdholdel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdholdel.Name = "cmdholdel"
        Me.cmdholdel.Size = New System.Drawing.Size(83, 26)
        Me.cmdholdel.TabIndex = 10
        Me.cmdholdel.Text = "Delete"
        Me.cmdholdel.UseVisualStyleBackColor = True
        '
        'cmdholsave
        '
        Me.cmdholsave.Location = New System.Drawing.Point(353, 238)
        Me.cmdholsave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdholsave.Name = "cmdholsave"
        Me.cmdholsave.Size = New System.Drawing.Size(83, 26)
        Me.cmdholsave.TabIndex = 9
        Me.cmdholsave.Text = "Save"
        Me.cmdholsave.UseVisualStyleBackColor = True
        '
        'cmdholedit
        '
        Me.cmdholedit.Location = New System.Drawing.Point(258, 238)
        Me.cmdholedit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdholedit.Name = "cmdholedit"
        Me.cmdholedit.Size = New System.Drawing.Size(83, 26)
        Me.cmdholedit.TabIndex = 8
        Me.cmdholedit.Text = "Edit"
        Me.cmdholedit.UseVisualStyleBackColor = True
        '
        'cmdhoclear
        '
        Me.cmdhoclear.Location = New System.Drawing.Point(164, 238)
        Me.cmdhoclear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdhoclear.Name = "cmdhoclear"
        Me.cmdhoclear.Size = New System.Drawing.Size(83, 26)
        Me.cmdhoclear.TabIndex = 7
        Me.cmdhoclear.Text = "Clear"
        Me.cmdhoclear.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RDNormal)
        Me.GroupBox6.Controls.Add(Me.RDMonth)
        Me.GroupBox6.Controls.Add(Me.RDYear)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(398, 70)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(195, 148)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Holiday Repeat Options"
        '
        'RDNormal
        '
        Me.RDNormal.AutoSize = True
        Me.RDNormal.Checked = True
        Me.RDNormal.Location = New System.Drawing.Point(6, 23)
        Me.RDNormal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RDNormal.Name = "RDNormal"
        Me.RDNormal.Size = New System.Drawing.Size(163, 21)
        Me.RDNormal.TabIndex = 4
        Me.RDNormal.TabStop = True
        Me.RDNormal.Text = "On This Date Only"
        Me.RDNormal.UseVisualStyleBackColor = True
        '
        'RDMonth
        '
        Me.RDMonth.AutoSize = True
        Me.RDMonth.Location = New System.Drawing.Point(6, 62)
        Me.RDMonth.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RDMonth.Name = "RDMonth"
        Me.RDMonth.Size = New System.Drawing.Size(119, 21)
        Me.RDMonth.TabIndex = 5
        Me.RDMonth.Text = "Every Month"
        Me.RDMonth.UseVisualStyleBackColor = True
        '
        'RDYear
        '
        Me.RDYear.AutoSize = True
        Me.RDYear.Location = New System.Drawing.Point(6, 108)
        Me.RDYear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RDYear.Name = "RDYear"
        Me.RDYear.Size = New System.Drawing.Size(109, 21)
        Me.RDYear.TabIndex = 6
        Me.RDYear.Text = "Every Year"
        Me.RDYear.UseVisualStyleBackColor = True
        '
        'Dtpickerto
        '
        Me.Dtpickerto.CustomFormat = "dd MMM ,yyyy"
        Me.Dtpickerto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtpickerto.Location = New System.Drawing.Point(121, 70)
        Me.Dtpickerto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Dtpickerto.Name = "Dtpickerto"
        Me.Dtpickerto.Size = New System.Drawing.Size(269, 23)
        Me.Dtpickerto.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(43, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 17)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "Date To "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(38, 103)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "Apply To "
        '
        'clbDoctors
        '
        Me.clbDoctors.BackColor = System.Drawing.Color.White
        Me.clbDoctors.CheckOnClick = True
        Me.clbDoctors.FormattingEnabled = True
        Me.clbDoctors.Location = New System.Drawing.Point(121, 100)
        Me.clbDoctors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.clbDoctors.Name = "clbDoctors"
        Me.clbDoctors.Size = New System.Drawing.Size(269, 94)
        Me.clbDoctors.TabIndex = 3
        '
        'Dtpickerfrom
        '
        Me.Dtpickerfrom.CustomFormat = "dd MMM ,yyyy"
        Me.Dtpickerfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtpickerfrom.Location = New System.Drawing.Point(121, 39)
        Me.Dtpickerfrom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Dtpickerfrom.Name = "Dtpickerfrom"
        Me.Dtpickerfrom.Size = New System.Drawing.Size(269, 23)
        Me.Dtpickerfrom.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(29, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 17)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "Date From "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 17)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Holiday Name "
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(121, 9)
        Me.txtname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtname.MaxLength = 50
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(269, 23)
        Me.txtname.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label43)
        Me.TabPage3.Controls.Add(Me.TreeView1)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.cmbDoctor)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Size = New System.Drawing.Size(836, 676)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Location"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Navy
        Me.Label43.Location = New System.Drawing.Point(15, 73)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(75, 17)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "Stracture"
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.CheckBoxes = True
        Me.TreeView1.Location = New System.Drawing.Point(111, 73)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(451, 540)
        Me.TreeView1.TabIndex = 77
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Navy
        Me.Label44.Location = New System.Drawing.Point(13, 39)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 17)
        Me.Label44.TabIndex = 74
        Me.Label44.Text = "Employee"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(111, 620)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 28)
        Me.Button1.TabIndex = 76
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(111, 36)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(451, 24)
        Me.cmbDoctor.TabIndex = 73
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(91, 36)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 17)
        Me.Label45.TabIndex = 75
        Me.Label45.Text = "*"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'frmDoctorStuff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 705)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.Name = "frmDoctorStuff"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Doctors & Staff"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.panse_Doc.ResumeLayout(False)
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridse_Doc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDoctorStuff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GrdHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnSpecialty As System.Windows.Forms.Button
    Friend WithEvents txtNPI As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TXTEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtSSN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CmbWSDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents clbWeekdayOff As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtDegree As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnDepartment As System.Windows.Forms.Button
    Friend WithEvents cmbSpeSearch As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents gridDoctorStuff As System.Windows.Forms.DataGridView
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdholdel As System.Windows.Forms.Button
    Friend WithEvents cmdholsave As System.Windows.Forms.Button
    Friend WithEvents cmdholedit As System.Windows.Forms.Button
    Friend WithEvents cmdhoclear As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
End Class
