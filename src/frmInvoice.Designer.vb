Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoice))
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PnlPay = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblptype = New System.Windows.Forms.Label()
        Me.lblpBalance = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblppaid = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblPamount = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmbpinvoice = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GrdPay = New System.Windows.Forms.DataGridView()
        Me.gridViewInv = New System.Windows.Forms.DataGridView()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.cmbSeGroup = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.CmbPatientType = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cmbsegroupby = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmbSeType = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CmdSearch = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdprintgraph = New System.Windows.Forms.Button()
        Me.cmbgraphtreat = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbgraph = New System.Windows.Forms.ComboBox()
        Me.dtt = New System.Windows.Forms.DateTimePicker()
        Me.dtf = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbSeStatus = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbSeMade = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbSeMode = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbSearInsurance = New System.Windows.Forms.ComboBox()
        Me.cmbSearTreatment = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbgraphspec = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.GrpBalance = New System.Windows.Forms.GroupBox()
        Me.PnlCompany = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.PnlQty = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtQTY = New System.Windows.Forms.TextBox()
        Me.cmbSePatient2 = New System.Windows.Forms.ComboBox()
        Me.PnlPrice = New System.Windows.Forms.Panel()
        Me.txtchgprice = New System.Windows.Forms.TextBox()
        Me.lblatprice = New System.Windows.Forms.Label()
        Me.PnlPatPay = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblainsprice = New System.Windows.Forms.Label()
        Me.lblagrpprice = New System.Windows.Forms.Label()
        Me.lblaserviceprice = New System.Windows.Forms.Label()
        Me.lblatax2 = New System.Windows.Forms.Label()
        Me.lblatax1 = New System.Windows.Forms.Label()
        Me.lblabprice = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtSePatient = New System.Windows.Forms.TextBox()
        Me.LBLCompany = New System.Windows.Forms.Label()
        Me.PriceInfo = New System.Windows.Forms.Label()
        Me.AddAll = New System.Windows.Forms.Label()
        Me.LBLQTY = New System.Windows.Forms.Label()
        Me.ChkInsPaid = New System.Windows.Forms.CheckBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TxtBalanceB = New System.Windows.Forms.TextBox()
        Me.TxtInsPaid = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TxtPpaid = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TxtInv = New System.Windows.Forms.TextBox()
        Me.cmbScrTypeB = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ChkFilter = New System.Windows.Forms.CheckBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.CmbCharges = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ChkPrice = New System.Windows.Forms.CheckedListBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtTax2 = New System.Windows.Forms.TextBox()
        Me.cmbSePatient = New System.Windows.Forms.ComboBox()
        Me.TXtTax1 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TxtMenuQty = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ChkMenu = New System.Windows.Forms.CheckedListBox()
        Me.TxtTotal_Menu = New System.Windows.Forms.TextBox()
        Me.ChkMenuCustomer = New System.Windows.Forms.CheckedListBox()
        Me.TxtSearchCat = New System.Windows.Forms.TextBox()
        Me.cmbPatient = New System.Windows.Forms.ComboBox()
        Me.CmdRemoveItem = New System.Windows.Forms.Button()
        Me.CmdAddItem = New System.Windows.Forms.Button()
        Me.txtPatient = New System.Windows.Forms.TextBox()
        Me.ChkPatient = New System.Windows.Forms.CheckBox()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.pAdd = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lAdd = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.nCurr = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.PicAddNew = New System.Windows.Forms.PictureBox()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmbPayMode = New System.Windows.Forms.ComboBox()
        Me.cmbMadeBy = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtSpeciality = New System.Windows.Forms.TextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtinvoice = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtInsurance = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbInsurance = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PicDelete = New System.Windows.Forms.PictureBox()
        Me.pPoss = New System.Windows.Forms.Panel()
        Me.cmbrec = New System.Windows.Forms.ComboBox()
        Me.cmbpn = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.gridResult = New System.Windows.Forms.DataGridView()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.CmbCharge = New System.Windows.Forms.ComboBox()
        Me.CmdPrintTotalIn = New System.Windows.Forms.Button()
        Me.LBLRemove = New System.Windows.Forms.Label()
        Me.CmdPrintIn = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GRDT = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtPrice = New System.Windows.Forms.TextBox()
        Me.TxtTotal = New System.Windows.Forms.TextBox()
        Me.LBLAdd = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TxtAmount = New System.Windows.Forms.TextBox()
        Me.CmbTreat = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdPriBala = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdPrintInvo = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtPaid = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtNetFees = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFees = New System.Windows.Forms.TextBox()
        Me.cmbScrType = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbSerec = New System.Windows.Forms.ComboBox()
        Me.cmbSepn = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Labl_onHandTxt = New System.Windows.Forms.Label()
        Me.Lbl_onHand = New System.Windows.Forms.Label()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPay.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSearch.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrpBalance.SuspendLayout()
        Me.PnlCompany.SuspendLayout()
        Me.PnlQty.SuspendLayout()
        Me.PnlPrice.SuspendLayout()
        Me.PnlPatPay.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pAdd.SuspendLayout()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GRDT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'PnlPay
        '
        Me.PnlPay.BackColor = System.Drawing.Color.Thistle
        Me.PnlPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPay.Controls.Add(Me.PictureBox1)
        Me.PnlPay.Controls.Add(Me.lblptype)
        Me.PnlPay.Controls.Add(Me.lblpBalance)
        Me.PnlPay.Controls.Add(Me.Label53)
        Me.PnlPay.Controls.Add(Me.lblppaid)
        Me.PnlPay.Controls.Add(Me.Label51)
        Me.PnlPay.Controls.Add(Me.lblPamount)
        Me.PnlPay.Controls.Add(Me.Label45)
        Me.PnlPay.Controls.Add(Me.cmbpinvoice)
        Me.PnlPay.Controls.Add(Me.Label36)
        Me.PnlPay.Controls.Add(Me.GrdPay)
        Me.PnlPay.Location = New System.Drawing.Point(144, 366)
        Me.PnlPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPay.Name = "PnlPay"
        Me.PnlPay.Size = New System.Drawing.Size(564, 158)
        Me.PnlPay.TabIndex = 58
        Me.PnlPay.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.close
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(542, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 109
        Me.PictureBox1.TabStop = False
        '
        'lblptype
        '
        Me.lblptype.AutoSize = True
        Me.lblptype.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblptype.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblptype.Location = New System.Drawing.Point(395, 139)
        Me.lblptype.Name = "lblptype"
        Me.lblptype.Size = New System.Drawing.Size(2, 15)
        Me.lblptype.TabIndex = 108
        Me.lblptype.Visible = False
        '
        'lblpBalance
        '
        Me.lblpBalance.BackColor = System.Drawing.Color.White
        Me.lblpBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblpBalance.Location = New System.Drawing.Point(316, 139)
        Me.lblpBalance.Name = "lblpBalance"
        Me.lblpBalance.Size = New System.Drawing.Size(66, 15)
        Me.lblpBalance.TabIndex = 62
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(261, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(44, 13)
        Me.Label53.TabIndex = 106
        Me.Label53.Text = "Balance"
        '
        'lblppaid
        '
        Me.lblppaid.BackColor = System.Drawing.Color.White
        Me.lblppaid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblppaid.Location = New System.Drawing.Point(177, 139)
        Me.lblppaid.Name = "lblppaid"
        Me.lblppaid.Size = New System.Drawing.Size(66, 15)
        Me.lblppaid.TabIndex = 61
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(144, 138)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(27, 13)
        Me.Label51.TabIndex = 104
        Me.Label51.Text = "Paid"
        '
        'lblPamount
        '
        Me.lblPamount.BackColor = System.Drawing.Color.White
        Me.lblPamount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPamount.Location = New System.Drawing.Point(64, 139)
        Me.lblPamount.Name = "lblPamount"
        Me.lblPamount.Size = New System.Drawing.Size(66, 15)
        Me.lblPamount.TabIndex = 60
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 138)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 102
        Me.Label45.Text = "Ammount"
        '
        'cmbpinvoice
        '
        Me.cmbpinvoice.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbpinvoice.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbpinvoice.BackColor = System.Drawing.SystemColors.Window
        Me.cmbpinvoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpinvoice.FormattingEnabled = True
        Me.cmbpinvoice.Location = New System.Drawing.Point(61, 2)
        Me.cmbpinvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbpinvoice.Name = "cmbpinvoice"
        Me.cmbpinvoice.Size = New System.Drawing.Size(132, 21)
        Me.cmbpinvoice.TabIndex = 58
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 13)
        Me.Label36.TabIndex = 100
        Me.Label36.Text = "Invoice #"
        '
        'GrdPay
        '
        Me.GrdPay.AllowUserToAddRows = False
        Me.GrdPay.AllowUserToDeleteRows = False
        Me.GrdPay.AllowUserToOrderColumns = True
        Me.GrdPay.AllowUserToResizeRows = False
        Me.GrdPay.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GrdPay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdPay.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrdPay.Location = New System.Drawing.Point(1, 27)
        Me.GrdPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrdPay.Name = "GrdPay"
        Me.GrdPay.RowTemplate.Height = 26
        Me.GrdPay.Size = New System.Drawing.Size(559, 104)
        Me.GrdPay.TabIndex = 59
        '
        'gridViewInv
        '
        Me.gridViewInv.AllowUserToAddRows = False
        Me.gridViewInv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridViewInv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridViewInv.Location = New System.Drawing.Point(3, 570)
        Me.gridViewInv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridViewInv.MultiSelect = False
        Me.gridViewInv.Name = "gridViewInv"
        Me.gridViewInv.ReadOnly = True
        Me.gridViewInv.RowTemplate.Height = 26
        Me.gridViewInv.Size = New System.Drawing.Size(869, 83)
        Me.gridViewInv.TabIndex = 57
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.cmbSeGroup)
        Me.GrpSearch.Controls.Add(Me.Label73)
        Me.GrpSearch.Controls.Add(Me.TextBox2)
        Me.GrpSearch.Controls.Add(Me.CmbPatientType)
        Me.GrpSearch.Controls.Add(Me.Label67)
        Me.GrpSearch.Controls.Add(Me.cmbsegroupby)
        Me.GrpSearch.Controls.Add(Me.Label58)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.cmbSeType)
        Me.GrpSearch.Controls.Add(Me.Label27)
        Me.GrpSearch.Controls.Add(Me.CmdSearch)
        Me.GrpSearch.Controls.Add(Me.GroupBox1)
        Me.GrpSearch.Controls.Add(Me.dtpTo)
        Me.GrpSearch.Controls.Add(Me.Label17)
        Me.GrpSearch.Controls.Add(Me.dtpFrom)
        Me.GrpSearch.Controls.Add(Me.Label16)
        Me.GrpSearch.Controls.Add(Me.cmbSeStatus)
        Me.GrpSearch.Controls.Add(Me.Label15)
        Me.GrpSearch.Controls.Add(Me.cmbSeMade)
        Me.GrpSearch.Controls.Add(Me.Label14)
        Me.GrpSearch.Controls.Add(Me.cmbSeMode)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.cmbSearInsurance)
        Me.GrpSearch.Controls.Add(Me.cmbSearTreatment)
        Me.GrpSearch.Controls.Add(Me.Label11)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Controls.Add(Me.Label33)
        Me.GrpSearch.Controls.Add(Me.Label32)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(3, 379)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(869, 160)
        Me.GrpSearch.TabIndex = 39
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'cmbSeGroup
        '
        Me.cmbSeGroup.BackColor = System.Drawing.Color.White
        Me.cmbSeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeGroup.FormattingEnabled = True
        Me.cmbSeGroup.Location = New System.Drawing.Point(436, 125)
        Me.cmbSeGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeGroup.Name = "cmbSeGroup"
        Me.cmbSeGroup.Size = New System.Drawing.Size(115, 21)
        Me.cmbSeGroup.TabIndex = 118
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(438, 107)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(58, 13)
        Me.Label73.TabIndex = 117
        Me.Label73.Text = "Company"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.Location = New System.Drawing.Point(4, 35)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.MaxLength = 255
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(165, 20)
        Me.TextBox2.TabIndex = 116
        '
        'CmbPatientType
        '
        Me.CmbPatientType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPatientType.FormattingEnabled = True
        Me.CmbPatientType.Items.AddRange(New Object() {"All", "In-Patient", "Out-Patient", "Public Patient"})
        Me.CmbPatientType.Location = New System.Drawing.Point(556, 81)
        Me.CmbPatientType.Name = "CmbPatientType"
        Me.CmbPatientType.Size = New System.Drawing.Size(112, 21)
        Me.CmbPatientType.TabIndex = 103
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(553, 65)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(79, 13)
        Me.Label67.TabIndex = 104
        Me.Label67.Text = "Patient Type"
        '
        'cmbsegroupby
        '
        Me.cmbsegroupby.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsegroupby.FormattingEnabled = True
        Me.cmbsegroupby.Items.AddRange(New Object() {" Select ", "Patient", "Charge", "Doctor", "Payment Mode", "Type", "Status", "Insurance", "Provider", "Company"})
        Me.cmbsegroupby.Location = New System.Drawing.Point(556, 36)
        Me.cmbsegroupby.Name = "cmbsegroupby"
        Me.cmbsegroupby.Size = New System.Drawing.Size(112, 21)
        Me.cmbsegroupby.TabIndex = 47
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(556, 22)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(59, 13)
        Me.Label58.TabIndex = 102
        Me.Label58.Text = "Group By"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(577, 128)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(82, 24)
        Me.cmdPrint.TabIndex = 52
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmbSeType
        '
        Me.cmbSeType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeType.FormattingEnabled = True
        Me.cmbSeType.Location = New System.Drawing.Point(176, 81)
        Me.cmbSeType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeType.Name = "cmbSeType"
        Me.cmbSeType.Size = New System.Drawing.Size(103, 21)
        Me.cmbSeType.TabIndex = 44
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(178, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 101
        Me.Label27.Text = "Type"
        '
        'CmdSearch
        '
        Me.CmdSearch.Location = New System.Drawing.Point(577, 104)
        Me.CmdSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdSearch.Name = "CmdSearch"
        Me.CmdSearch.Size = New System.Drawing.Size(82, 24)
        Me.CmdSearch.TabIndex = 51
        Me.CmdSearch.Text = "Search"
        Me.CmdSearch.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdprintgraph)
        Me.GroupBox1.Controls.Add(Me.cmbgraphtreat)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.cmbgraph)
        Me.GroupBox1.Controls.Add(Me.dtt)
        Me.GroupBox1.Controls.Add(Me.dtf)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(669, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 130)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Graphic  Reports"
        '
        'cmdprintgraph
        '
        Me.cmdprintgraph.Location = New System.Drawing.Point(33, 95)
        Me.cmdprintgraph.Name = "cmdprintgraph"
        Me.cmdprintgraph.Size = New System.Drawing.Size(116, 23)
        Me.cmdprintgraph.TabIndex = 56
        Me.cmdprintgraph.Text = "Print Graph"
        Me.cmdprintgraph.UseVisualStyleBackColor = True
        '
        'cmbgraphtreat
        '
        Me.cmbgraphtreat.FormattingEnabled = True
        Me.cmbgraphtreat.Location = New System.Drawing.Point(8, 92)
        Me.cmbgraphtreat.Name = "cmbgraphtreat"
        Me.cmbgraphtreat.Size = New System.Drawing.Size(111, 21)
        Me.cmbgraphtreat.TabIndex = 55
        Me.cmbgraphtreat.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(5, 85)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(22, 13)
        Me.Label55.TabIndex = 56
        Me.Label55.Text = "To"
        Me.Label55.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 89)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(34, 13)
        Me.Label54.TabIndex = 55
        Me.Label54.Text = "From"
        Me.Label54.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(4, 36)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(73, 13)
        Me.Label48.TabIndex = 54
        Me.Label48.Text = "Graph Type"
        '
        'cmbgraph
        '
        Me.cmbgraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgraph.FormattingEnabled = True
        Me.cmbgraph.Items.AddRange(New Object() {" select ", "Invoices By Doctor", "Invoices By Specialty", "Invoices By Insurance", "Invoices By Payment Mode"})
        Me.cmbgraph.Location = New System.Drawing.Point(5, 52)
        Me.cmbgraph.Name = "cmbgraph"
        Me.cmbgraph.Size = New System.Drawing.Size(179, 21)
        Me.cmbgraph.TabIndex = 53
        '
        'dtt
        '
        Me.dtt.CustomFormat = "dd MMM ,yyyy"
        Me.dtt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtt.Location = New System.Drawing.Point(8, 89)
        Me.dtt.Name = "dtt"
        Me.dtt.Size = New System.Drawing.Size(104, 20)
        Me.dtt.TabIndex = 54
        Me.dtt.Visible = False
        '
        'dtf
        '
        Me.dtf.CustomFormat = "dd MMM ,yyyy"
        Me.dtf.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtf.Location = New System.Drawing.Point(8, 93)
        Me.dtf.Name = "dtf"
        Me.dtf.Size = New System.Drawing.Size(110, 20)
        Me.dtf.TabIndex = 51
        Me.dtf.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(5, 73)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(64, 13)
        Me.Label57.TabIndex = 58
        Me.Label57.Text = "Treatment"
        Me.Label57.Visible = False
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd MMM ,yyyy"
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(305, 126)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(127, 20)
        Me.dtpTo.TabIndex = 50
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(306, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 13)
        Me.Label17.TabIndex = 83
        Me.Label17.Text = "Date To"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd MMM ,yyyy"
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(176, 126)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(124, 20)
        Me.dtpFrom.TabIndex = 49
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(175, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 13)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "Date From"
        '
        'cmbSeStatus
        '
        Me.cmbSeStatus.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeStatus.FormattingEnabled = True
        Me.cmbSeStatus.Location = New System.Drawing.Point(290, 82)
        Me.cmbSeStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeStatus.Name = "cmbSeStatus"
        Me.cmbSeStatus.Size = New System.Drawing.Size(109, 21)
        Me.cmbSeStatus.TabIndex = 45
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(287, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 80
        Me.Label15.Text = "Status"
        '
        'cmbSeMade
        '
        Me.cmbSeMade.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeMade.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeMade.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeMade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeMade.FormattingEnabled = True
        Me.cmbSeMade.Location = New System.Drawing.Point(7, 126)
        Me.cmbSeMade.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeMade.Name = "cmbSeMade"
        Me.cmbSeMade.Size = New System.Drawing.Size(133, 21)
        Me.cmbSeMade.TabIndex = 48
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 106)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "Made By"
        '
        'cmbSeMode
        '
        Me.cmbSeMode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeMode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeMode.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeMode.FormattingEnabled = True
        Me.cmbSeMode.Location = New System.Drawing.Point(7, 82)
        Me.cmbSeMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeMode.Name = "cmbSeMode"
        Me.cmbSeMode.Size = New System.Drawing.Size(165, 21)
        Me.cmbSeMode.TabIndex = 43
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "Payment Mode"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(403, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "Insurance"
        '
        'cmbSearInsurance
        '
        Me.cmbSearInsurance.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSearInsurance.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSearInsurance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearInsurance.FormattingEnabled = True
        Me.cmbSearInsurance.Location = New System.Drawing.Point(402, 82)
        Me.cmbSearInsurance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSearInsurance.Name = "cmbSearInsurance"
        Me.cmbSearInsurance.Size = New System.Drawing.Size(150, 21)
        Me.cmbSearInsurance.TabIndex = 46
        '
        'cmbSearTreatment
        '
        Me.cmbSearTreatment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearTreatment.FormattingEnabled = True
        Me.cmbSearTreatment.Location = New System.Drawing.Point(176, 35)
        Me.cmbSearTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSearTreatment.Name = "cmbSearTreatment"
        Me.cmbSearTreatment.Size = New System.Drawing.Size(224, 21)
        Me.cmbSearTreatment.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(178, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Charge"
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeDoctor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(402, 35)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(150, 21)
        Me.cmbSeDoctor.TabIndex = 41
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(402, 19)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 13)
        Me.Label33.TabIndex = 38
        Me.Label33.Text = "Doctor:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 13)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Patient"
        '
        'cmbgraphspec
        '
        Me.cmbgraphspec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbgraphspec.FormattingEnabled = True
        Me.cmbgraphspec.Location = New System.Drawing.Point(599, 107)
        Me.cmbgraphspec.Name = "cmbgraphspec"
        Me.cmbgraphspec.Size = New System.Drawing.Size(40, 21)
        Me.cmbgraphspec.TabIndex = 42
        Me.cmbgraphspec.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(584, 93)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(62, 13)
        Me.Label56.TabIndex = 57
        Me.Label56.Text = "Speciality"
        Me.Label56.Visible = False
        '
        'GrpBalance
        '
        Me.GrpBalance.Controls.Add(Me.PnlCompany)
        Me.GrpBalance.Controls.Add(Me.PnlQty)
        Me.GrpBalance.Controls.Add(Me.cmbSePatient2)
        Me.GrpBalance.Controls.Add(Me.PnlPrice)
        Me.GrpBalance.Controls.Add(Me.txtSePatient)
        Me.GrpBalance.Controls.Add(Me.LBLCompany)
        Me.GrpBalance.Controls.Add(Me.PriceInfo)
        Me.GrpBalance.Controls.Add(Me.AddAll)
        Me.GrpBalance.Controls.Add(Me.LBLQTY)
        Me.GrpBalance.Controls.Add(Me.ChkInsPaid)
        Me.GrpBalance.Controls.Add(Me.Label43)
        Me.GrpBalance.Controls.Add(Me.Label46)
        Me.GrpBalance.Controls.Add(Me.TxtBalanceB)
        Me.GrpBalance.Controls.Add(Me.TxtInsPaid)
        Me.GrpBalance.Controls.Add(Me.Label49)
        Me.GrpBalance.Controls.Add(Me.TxtPpaid)
        Me.GrpBalance.Controls.Add(Me.Label50)
        Me.GrpBalance.Controls.Add(Me.TxtInv)
        Me.GrpBalance.Controls.Add(Me.cmbScrTypeB)
        Me.GrpBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpBalance.ForeColor = System.Drawing.Color.Navy
        Me.GrpBalance.Location = New System.Drawing.Point(2, 271)
        Me.GrpBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpBalance.Name = "GrpBalance"
        Me.GrpBalance.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpBalance.Size = New System.Drawing.Size(867, 59)
        Me.GrpBalance.TabIndex = 26
        Me.GrpBalance.TabStop = False
        Me.GrpBalance.Visible = False
        '
        'PnlCompany
        '
        Me.PnlCompany.BackColor = System.Drawing.Color.Thistle
        Me.PnlCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCompany.Controls.Add(Me.Label60)
        Me.PnlCompany.Controls.Add(Me.TextBox1)
        Me.PnlCompany.Controls.Add(Me.Label61)
        Me.PnlCompany.Location = New System.Drawing.Point(590, 14)
        Me.PnlCompany.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlCompany.Name = "PnlCompany"
        Me.PnlCompany.Size = New System.Drawing.Size(234, 39)
        Me.PnlCompany.TabIndex = 93
        Me.PnlCompany.Visible = False
        '
        'Label60
        '
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label60.Image = CType(resources.GetObject("Label60.Image"), System.Drawing.Image)
        Me.Label60.Location = New System.Drawing.Point(212, 1)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(19, 16)
        Me.Label60.TabIndex = 5
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(63, 8)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(144, 20)
        Me.TextBox1.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(3, 10)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 13)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Balance"
        '
        'PnlQty
        '
        Me.PnlQty.BackColor = System.Drawing.Color.Turquoise
        Me.PnlQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlQty.Controls.Add(Me.Label31)
        Me.PnlQty.Controls.Add(Me.Label28)
        Me.PnlQty.Controls.Add(Me.TxtQTY)
        Me.PnlQty.Location = New System.Drawing.Point(834, 38)
        Me.PnlQty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlQty.Name = "PnlQty"
        Me.PnlQty.Size = New System.Drawing.Size(10, 10)
        Me.PnlQty.TabIndex = 24
        Me.PnlQty.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.LightGray
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.Point(5, 40)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 15)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "Remove"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 13)
        Me.Label28.TabIndex = 92
        Me.Label28.Text = "QTY "
        '
        'TxtQTY
        '
        Me.TxtQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQTY.Location = New System.Drawing.Point(5, 18)
        Me.TxtQTY.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtQTY.Name = "TxtQTY"
        Me.TxtQTY.Size = New System.Drawing.Size(76, 20)
        Me.TxtQTY.TabIndex = 24
        '
        'cmbSePatient2
        '
        Me.cmbSePatient2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePatient2.FormattingEnabled = True
        Me.cmbSePatient2.Items.AddRange(New Object() {"Exactly", "Begin with", "End With", "Any where"})
        Me.cmbSePatient2.Location = New System.Drawing.Point(23, 29)
        Me.cmbSePatient2.Name = "cmbSePatient2"
        Me.cmbSePatient2.Size = New System.Drawing.Size(10, 21)
        Me.cmbSePatient2.TabIndex = 23
        Me.cmbSePatient2.Visible = False
        '
        'PnlPrice
        '
        Me.PnlPrice.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PnlPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPrice.Controls.Add(Me.txtchgprice)
        Me.PnlPrice.Controls.Add(Me.lblatprice)
        Me.PnlPrice.Controls.Add(Me.PnlPatPay)
        Me.PnlPrice.Controls.Add(Me.lblatax2)
        Me.PnlPrice.Controls.Add(Me.lblatax1)
        Me.PnlPrice.Controls.Add(Me.lblabprice)
        Me.PnlPrice.Controls.Add(Me.Label41)
        Me.PnlPrice.Controls.Add(Me.Label39)
        Me.PnlPrice.Controls.Add(Me.Label40)
        Me.PnlPrice.Controls.Add(Me.Label38)
        Me.PnlPrice.Controls.Add(Me.Label37)
        Me.PnlPrice.Location = New System.Drawing.Point(19, 16)
        Me.PnlPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPrice.Name = "PnlPrice"
        Me.PnlPrice.Size = New System.Drawing.Size(10, 10)
        Me.PnlPrice.TabIndex = 19
        Me.PnlPrice.Visible = False
        '
        'txtchgprice
        '
        Me.txtchgprice.BackColor = System.Drawing.Color.LightCyan
        Me.txtchgprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtchgprice.Location = New System.Drawing.Point(159, 47)
        Me.txtchgprice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtchgprice.Name = "txtchgprice"
        Me.txtchgprice.Size = New System.Drawing.Size(70, 20)
        Me.txtchgprice.TabIndex = 19
        Me.txtchgprice.Visible = False
        '
        'lblatprice
        '
        Me.lblatprice.AutoSize = True
        Me.lblatprice.Location = New System.Drawing.Point(101, 106)
        Me.lblatprice.Name = "lblatprice"
        Me.lblatprice.Size = New System.Drawing.Size(14, 13)
        Me.lblatprice.TabIndex = 16
        Me.lblatprice.Text = "0"
        '
        'PnlPatPay
        '
        Me.PnlPatPay.BackColor = System.Drawing.Color.LightSteelBlue
        Me.PnlPatPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPatPay.Controls.Add(Me.Label42)
        Me.PnlPatPay.Controls.Add(Me.Label34)
        Me.PnlPatPay.Controls.Add(Me.Label35)
        Me.PnlPatPay.Controls.Add(Me.lblainsprice)
        Me.PnlPatPay.Controls.Add(Me.lblagrpprice)
        Me.PnlPatPay.Controls.Add(Me.lblaserviceprice)
        Me.PnlPatPay.Location = New System.Drawing.Point(3, 2)
        Me.PnlPatPay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPatPay.Name = "PnlPatPay"
        Me.PnlPatPay.Size = New System.Drawing.Size(241, 37)
        Me.PnlPatPay.TabIndex = 98
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 16)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "Treatment Price"
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(144, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(95, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Insurance Price"
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(75, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 16)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Provider Price"
        '
        'lblainsprice
        '
        Me.lblainsprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblainsprice.Location = New System.Drawing.Point(144, 15)
        Me.lblainsprice.Name = "lblainsprice"
        Me.lblainsprice.Size = New System.Drawing.Size(95, 20)
        Me.lblainsprice.TabIndex = 10
        Me.lblainsprice.Text = "0"
        '
        'lblagrpprice
        '
        Me.lblagrpprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblagrpprice.Location = New System.Drawing.Point(75, 15)
        Me.lblagrpprice.Name = "lblagrpprice"
        Me.lblagrpprice.Size = New System.Drawing.Size(70, 20)
        Me.lblagrpprice.TabIndex = 11
        Me.lblagrpprice.Text = "0"
        '
        'lblaserviceprice
        '
        Me.lblaserviceprice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblaserviceprice.Location = New System.Drawing.Point(0, 15)
        Me.lblaserviceprice.Name = "lblaserviceprice"
        Me.lblaserviceprice.Size = New System.Drawing.Size(75, 20)
        Me.lblaserviceprice.TabIndex = 12
        Me.lblaserviceprice.Text = "0"
        '
        'lblatax2
        '
        Me.lblatax2.AutoSize = True
        Me.lblatax2.Location = New System.Drawing.Point(101, 82)
        Me.lblatax2.Name = "lblatax2"
        Me.lblatax2.Size = New System.Drawing.Size(14, 13)
        Me.lblatax2.TabIndex = 15
        Me.lblatax2.Text = "0"
        '
        'lblatax1
        '
        Me.lblatax1.AutoSize = True
        Me.lblatax1.Location = New System.Drawing.Point(101, 66)
        Me.lblatax1.Name = "lblatax1"
        Me.lblatax1.Size = New System.Drawing.Size(14, 13)
        Me.lblatax1.TabIndex = 14
        Me.lblatax1.Text = "0"
        '
        'lblabprice
        '
        Me.lblabprice.AutoSize = True
        Me.lblabprice.Location = New System.Drawing.Point(101, 45)
        Me.lblabprice.Name = "lblabprice"
        Me.lblabprice.Size = New System.Drawing.Size(14, 13)
        Me.lblabprice.TabIndex = 13
        Me.lblabprice.Text = "0"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(5, 106)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 13)
        Me.Label41.TabIndex = 8
        Me.Label41.Text = "Total Price      "
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(89, 93)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "-----------------"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(5, 77)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(94, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "TAX2              "
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(5, 63)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 13)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "TAX1             "
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(5, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 13)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Price               :"
        '
        'txtSePatient
        '
        Me.txtSePatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtSePatient.Location = New System.Drawing.Point(12, 29)
        Me.txtSePatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSePatient.Name = "txtSePatient"
        Me.txtSePatient.Size = New System.Drawing.Size(10, 20)
        Me.txtSePatient.TabIndex = 22
        Me.txtSePatient.Visible = False
        '
        'LBLCompany
        '
        Me.LBLCompany.BackColor = System.Drawing.Color.DodgerBlue
        Me.LBLCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLCompany.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLCompany.Location = New System.Drawing.Point(565, 31)
        Me.LBLCompany.Name = "LBLCompany"
        Me.LBLCompany.Size = New System.Drawing.Size(22, 19)
        Me.LBLCompany.TabIndex = 92
        Me.LBLCompany.Tag = "View Balance"
        Me.LBLCompany.Text = "..."
        '
        'PriceInfo
        '
        Me.PriceInfo.BackColor = System.Drawing.Color.LightGray
        Me.PriceInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PriceInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PriceInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PriceInfo.Location = New System.Drawing.Point(830, 12)
        Me.PriceInfo.Name = "PriceInfo"
        Me.PriceInfo.Size = New System.Drawing.Size(10, 20)
        Me.PriceInfo.TabIndex = 18
        Me.PriceInfo.Tag = "Price Information"
        Me.PriceInfo.Text = ">>"
        Me.PriceInfo.Visible = False
        '
        'AddAll
        '
        Me.AddAll.BackColor = System.Drawing.Color.LightGray
        Me.AddAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AddAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddAll.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AddAll.Location = New System.Drawing.Point(846, 38)
        Me.AddAll.Name = "AddAll"
        Me.AddAll.Size = New System.Drawing.Size(10, 14)
        Me.AddAll.TabIndex = 93
        Me.AddAll.Text = "Add All"
        Me.AddAll.Visible = False
        '
        'LBLQTY
        '
        Me.LBLQTY.BackColor = System.Drawing.Color.LightGray
        Me.LBLQTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLQTY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLQTY.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLQTY.Location = New System.Drawing.Point(846, 14)
        Me.LBLQTY.Name = "LBLQTY"
        Me.LBLQTY.Size = New System.Drawing.Size(10, 10)
        Me.LBLQTY.TabIndex = 94
        Me.LBLQTY.Text = "Remove QTY"
        Me.LBLQTY.Visible = False
        '
        'ChkInsPaid
        '
        Me.ChkInsPaid.AutoSize = True
        Me.ChkInsPaid.Checked = True
        Me.ChkInsPaid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkInsPaid.Location = New System.Drawing.Point(442, 11)
        Me.ChkInsPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkInsPaid.Name = "ChkInsPaid"
        Me.ChkInsPaid.Size = New System.Drawing.Size(119, 17)
        Me.ChkInsPaid.TabIndex = 29
        Me.ChkInsPaid.Text = "Insurance Paid :"
        Me.ChkInsPaid.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(42, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(35, 13)
        Me.Label43.TabIndex = 91
        Me.Label43.Text = "Type"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(600, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(53, 13)
        Me.Label46.TabIndex = 87
        Me.Label46.Text = "Balance"
        '
        'TxtBalanceB
        '
        Me.TxtBalanceB.BackColor = System.Drawing.Color.Honeydew
        Me.TxtBalanceB.Enabled = False
        Me.TxtBalanceB.Location = New System.Drawing.Point(602, 31)
        Me.TxtBalanceB.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtBalanceB.Name = "TxtBalanceB"
        Me.TxtBalanceB.Size = New System.Drawing.Size(87, 20)
        Me.TxtBalanceB.TabIndex = 31
        '
        'TxtInsPaid
        '
        Me.TxtInsPaid.BackColor = System.Drawing.Color.Honeydew
        Me.TxtInsPaid.Location = New System.Drawing.Point(442, 31)
        Me.TxtInsPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInsPaid.Name = "TxtInsPaid"
        Me.TxtInsPaid.Size = New System.Drawing.Size(118, 20)
        Me.TxtInsPaid.TabIndex = 30
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(309, 12)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 13)
        Me.Label49.TabIndex = 81
        Me.Label49.Text = "Patient Paid "
        '
        'TxtPpaid
        '
        Me.TxtPpaid.Location = New System.Drawing.Point(312, 31)
        Me.TxtPpaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPpaid.Name = "TxtPpaid"
        Me.TxtPpaid.Size = New System.Drawing.Size(106, 20)
        Me.TxtPpaid.TabIndex = 28
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(184, 12)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(103, 13)
        Me.Label50.TabIndex = 79
        Me.Label50.Text = "Invoice Balance "
        '
        'TxtInv
        '
        Me.TxtInv.BackColor = System.Drawing.Color.Honeydew
        Me.TxtInv.Enabled = False
        Me.TxtInv.Location = New System.Drawing.Point(184, 32)
        Me.TxtInv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtInv.Name = "TxtInv"
        Me.TxtInv.Size = New System.Drawing.Size(110, 20)
        Me.TxtInv.TabIndex = 27
        '
        'cmbScrTypeB
        '
        Me.cmbScrTypeB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScrTypeB.FormattingEnabled = True
        Me.cmbScrTypeB.Items.AddRange(New Object() {"Invoice"})
        Me.cmbScrTypeB.Location = New System.Drawing.Point(45, 32)
        Me.cmbScrTypeB.Name = "cmbScrTypeB"
        Me.cmbScrTypeB.Size = New System.Drawing.Size(128, 21)
        Me.cmbScrTypeB.TabIndex = 26
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox3)
        Me.GroupBox5.Controls.Add(Me.txtPatient)
        Me.GroupBox5.Controls.Add(Me.ChkPatient)
        Me.GroupBox5.Controls.Add(Me.txtCompany)
        Me.GroupBox5.Controls.Add(Me.pAdd)
        Me.GroupBox5.Controls.Add(Me.PicAddNew)
        Me.GroupBox5.Controls.Add(Me.cmbGroup)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.cmbPayMode)
        Me.GroupBox5.Controls.Add(Me.cmbMadeBy)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.txtNotes)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.TxtSpeciality)
        Me.GroupBox5.Controls.Add(Me.dtpDate)
        Me.GroupBox5.Controls.Add(Me.txtinvoice)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.cmbDoctor)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.txtInsurance)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.cmbInsurance)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.PicDelete)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox5.Location = New System.Drawing.Point(2, -1)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox5.Size = New System.Drawing.Size(301, 270)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ChkFilter)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.CmbCharges)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.ChkPrice)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.Label63)
        Me.GroupBox3.Controls.Add(Me.Label64)
        Me.GroupBox3.Controls.Add(Me.TxtTax2)
        Me.GroupBox3.Controls.Add(Me.cmbSePatient)
        Me.GroupBox3.Controls.Add(Me.TXtTax1)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.TxtMenuQty)
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.ChkMenu)
        Me.GroupBox3.Controls.Add(Me.TxtTotal_Menu)
        Me.GroupBox3.Controls.Add(Me.ChkMenuCustomer)
        Me.GroupBox3.Controls.Add(Me.TxtSearchCat)
        Me.GroupBox3.Controls.Add(Me.cmbPatient)
        Me.GroupBox3.Controls.Add(Me.CmdRemoveItem)
        Me.GroupBox3.Controls.Add(Me.CmdAddItem)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(10, 243)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(10, 10)
        Me.GroupBox3.TabIndex = 60
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Charges"
        Me.GroupBox3.Visible = False
        '
        'ChkFilter
        '
        Me.ChkFilter.AutoSize = True
        Me.ChkFilter.Checked = True
        Me.ChkFilter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkFilter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ChkFilter.Location = New System.Drawing.Point(210, 17)
        Me.ChkFilter.Name = "ChkFilter"
        Me.ChkFilter.Size = New System.Drawing.Size(126, 17)
        Me.ChkFilter.TabIndex = 132
        Me.ChkFilter.Text = "Filter By Specialty"
        Me.ChkFilter.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(4, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 13)
        Me.Label66.TabIndex = 131
        Me.Label66.Text = "Charge"
        '
        'CmbCharges
        '
        Me.CmbCharges.BackColor = System.Drawing.Color.White
        Me.CmbCharges.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCharges.FormattingEnabled = True
        Me.CmbCharges.Items.AddRange(New Object() {"All", "Service", "Lab Test", "Vaccination", "Product"})
        Me.CmbCharges.Location = New System.Drawing.Point(55, 17)
        Me.CmbCharges.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCharges.Name = "CmbCharges"
        Me.CmbCharges.Size = New System.Drawing.Size(150, 21)
        Me.CmbCharges.TabIndex = 130
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(12, 39)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 13)
        Me.Label59.TabIndex = 129
        Me.Label59.Text = "Name"
        '
        'ChkPrice
        '
        Me.ChkPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkPrice.CheckOnClick = True
        Me.ChkPrice.Enabled = False
        Me.ChkPrice.FormattingEnabled = True
        Me.ChkPrice.Location = New System.Drawing.Point(235, 68)
        Me.ChkPrice.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkPrice.Name = "ChkPrice"
        Me.ChkPrice.Size = New System.Drawing.Size(66, 184)
        Me.ChkPrice.TabIndex = 4
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(494, 27)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(52, 13)
        Me.Label62.TabIndex = 121
        Me.Label62.Text = "Tax 2 %"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(440, 27)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(52, 13)
        Me.Label63.TabIndex = 120
        Me.Label63.Text = "Tax 1 %"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(340, 27)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(49, 13)
        Me.Label64.TabIndex = 119
        Me.Label64.Text = "Amount"
        '
        'TxtTax2
        '
        Me.TxtTax2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTax2.Enabled = False
        Me.TxtTax2.Location = New System.Drawing.Point(496, 42)
        Me.TxtTax2.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTax2.Name = "TxtTax2"
        Me.TxtTax2.Size = New System.Drawing.Size(50, 19)
        Me.TxtTax2.TabIndex = 118
        '
        'cmbSePatient
        '
        Me.cmbSePatient.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSePatient.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSePatient.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSePatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePatient.FormattingEnabled = True
        Me.cmbSePatient.Location = New System.Drawing.Point(15, 205)
        Me.cmbSePatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSePatient.Name = "cmbSePatient"
        Me.cmbSePatient.Size = New System.Drawing.Size(22, 21)
        Me.cmbSePatient.TabIndex = 39
        Me.cmbSePatient.Visible = False
        '
        'TXtTax1
        '
        Me.TXtTax1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXtTax1.Enabled = False
        Me.TXtTax1.Location = New System.Drawing.Point(441, 42)
        Me.TXtTax1.Margin = New System.Windows.Forms.Padding(2)
        Me.TXtTax1.Name = "TXtTax1"
        Me.TXtTax1.Size = New System.Drawing.Size(52, 19)
        Me.TXtTax1.TabIndex = 117
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(302, 118)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(32, 13)
        Me.Label65.TabIndex = 116
        Me.Label65.Text = "QTY"
        '
        'TxtMenuQty
        '
        Me.TxtMenuQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMenuQty.Location = New System.Drawing.Point(305, 134)
        Me.TxtMenuQty.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtMenuQty.Name = "TxtMenuQty"
        Me.TxtMenuQty.Size = New System.Drawing.Size(31, 19)
        Me.TxtMenuQty.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(235, 42)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 19)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Search"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ChkMenu
        '
        Me.ChkMenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkMenu.CheckOnClick = True
        Me.ChkMenu.FormattingEnabled = True
        Me.ChkMenu.Location = New System.Drawing.Point(55, 68)
        Me.ChkMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMenu.Name = "ChkMenu"
        Me.ChkMenu.Size = New System.Drawing.Size(176, 184)
        Me.ChkMenu.TabIndex = 3
        '
        'TxtTotal_Menu
        '
        Me.TxtTotal_Menu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotal_Menu.Location = New System.Drawing.Point(342, 42)
        Me.TxtTotal_Menu.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTotal_Menu.Name = "TxtTotal_Menu"
        Me.TxtTotal_Menu.Size = New System.Drawing.Size(95, 19)
        Me.TxtTotal_Menu.TabIndex = 112
        '
        'ChkMenuCustomer
        '
        Me.ChkMenuCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChkMenuCustomer.CheckOnClick = True
        Me.ChkMenuCustomer.FormattingEnabled = True
        Me.ChkMenuCustomer.Location = New System.Drawing.Point(343, 68)
        Me.ChkMenuCustomer.Margin = New System.Windows.Forms.Padding(2)
        Me.ChkMenuCustomer.Name = "ChkMenuCustomer"
        Me.ChkMenuCustomer.Size = New System.Drawing.Size(204, 184)
        Me.ChkMenuCustomer.TabIndex = 8
        '
        'TxtSearchCat
        '
        Me.TxtSearchCat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSearchCat.Location = New System.Drawing.Point(55, 42)
        Me.TxtSearchCat.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSearchCat.Name = "TxtSearchCat"
        Me.TxtSearchCat.Size = New System.Drawing.Size(176, 19)
        Me.TxtSearchCat.TabIndex = 0
        '
        'cmbPatient
        '
        Me.cmbPatient.BackColor = System.Drawing.Color.White
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(14, 165)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(21, 21)
        Me.cmbPatient.TabIndex = 2
        Me.cmbPatient.Visible = False
        '
        'CmdRemoveItem
        '
        Me.CmdRemoveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdRemoveItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdRemoveItem.Location = New System.Drawing.Point(305, 163)
        Me.CmdRemoveItem.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdRemoveItem.Name = "CmdRemoveItem"
        Me.CmdRemoveItem.Size = New System.Drawing.Size(31, 19)
        Me.CmdRemoveItem.TabIndex = 9
        Me.CmdRemoveItem.Text = "<<"
        Me.CmdRemoveItem.UseVisualStyleBackColor = True
        '
        'CmdAddItem
        '
        Me.CmdAddItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdAddItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdAddItem.Location = New System.Drawing.Point(305, 97)
        Me.CmdAddItem.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdAddItem.Name = "CmdAddItem"
        Me.CmdAddItem.Size = New System.Drawing.Size(31, 19)
        Me.CmdAddItem.TabIndex = 6
        Me.CmdAddItem.Text = ">>"
        Me.CmdAddItem.UseVisualStyleBackColor = True
        '
        'txtPatient
        '
        Me.txtPatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtPatient.Location = New System.Drawing.Point(101, 59)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPatient.MaxLength = 255
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(186, 20)
        Me.txtPatient.TabIndex = 114
        '
        'ChkPatient
        '
        Me.ChkPatient.AutoSize = True
        Me.ChkPatient.Location = New System.Drawing.Point(238, 37)
        Me.ChkPatient.Name = "ChkPatient"
        Me.ChkPatient.Size = New System.Drawing.Size(61, 17)
        Me.ChkPatient.TabIndex = 101
        Me.ChkPatient.Text = "Public"
        Me.ChkPatient.UseVisualStyleBackColor = True
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.Color.White
        Me.txtCompany.Enabled = False
        Me.txtCompany.Location = New System.Drawing.Point(206, 162)
        Me.txtCompany.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(83, 20)
        Me.txtCompany.TabIndex = 100
        '
        'pAdd
        '
        Me.pAdd.BackColor = System.Drawing.Color.Thistle
        Me.pAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pAdd.Controls.Add(Me.Label47)
        Me.pAdd.Controls.Add(Me.lAdd)
        Me.pAdd.Controls.Add(Me.LinkLabel1)
        Me.pAdd.Controls.Add(Me.cmdAdd)
        Me.pAdd.Controls.Add(Me.nCurr)
        Me.pAdd.Controls.Add(Me.Label52)
        Me.pAdd.Location = New System.Drawing.Point(55, 184)
        Me.pAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pAdd.Name = "pAdd"
        Me.pAdd.Size = New System.Drawing.Size(234, 59)
        Me.pAdd.TabIndex = 11
        Me.pAdd.Visible = False
        '
        'Label47
        '
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label47.Image = CType(resources.GetObject("Label47.Image"), System.Drawing.Image)
        Me.Label47.Location = New System.Drawing.Point(215, -1)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 16)
        Me.Label47.TabIndex = 5
        '
        'lAdd
        '
        Me.lAdd.AutoSize = True
        Me.lAdd.LinkColor = System.Drawing.Color.Navy
        Me.lAdd.Location = New System.Drawing.Point(136, 37)
        Me.lAdd.Name = "lAdd"
        Me.lAdd.Size = New System.Drawing.Size(29, 13)
        Me.lAdd.TabIndex = 9
        Me.lAdd.TabStop = True
        Me.lAdd.Text = "Add"
        Me.lAdd.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.RosyBrown
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Navy
        Me.LinkLabel1.Location = New System.Drawing.Point(167, 37)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel1.TabIndex = 10
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Delete" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LinkLabel1.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(63, 34)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(51, 19)
        Me.cmdAdd.TabIndex = 12
        Me.cmdAdd.Text = "Save"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'nCurr
        '
        Me.nCurr.Location = New System.Drawing.Point(63, 11)
        Me.nCurr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.nCurr.Name = "nCurr"
        Me.nCurr.Size = New System.Drawing.Size(148, 20)
        Me.nCurr.TabIndex = 11
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(3, 13)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 13)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Payment"
        '
        'PicAddNew
        '
        Me.PicAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAddNew.Image = My.Resources.Resources.addnew
        Me.PicAddNew.Location = New System.Drawing.Point(254, 186)
        Me.PicAddNew.Name = "PicAddNew"
        Me.PicAddNew.Size = New System.Drawing.Size(16, 21)
        Me.PicAddNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAddNew.TabIndex = 96
        Me.PicAddNew.TabStop = False
        Me.PicAddNew.Tag = "Add New"
        '
        'cmbGroup
        '
        Me.cmbGroup.BackColor = System.Drawing.Color.White
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(101, 161)
        Me.cmbGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(100, 21)
        Me.cmbGroup.TabIndex = 7
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(31, 165)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 99
        Me.Label44.Text = "Company"
        '
        'cmbPayMode
        '
        Me.cmbPayMode.BackColor = System.Drawing.Color.White
        Me.cmbPayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPayMode.FormattingEnabled = True
        Me.cmbPayMode.Location = New System.Drawing.Point(101, 186)
        Me.cmbPayMode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPayMode.Name = "cmbPayMode"
        Me.cmbPayMode.Size = New System.Drawing.Size(147, 21)
        Me.cmbPayMode.TabIndex = 8
        '
        'cmbMadeBy
        '
        Me.cmbMadeBy.BackColor = System.Drawing.Color.Honeydew
        Me.cmbMadeBy.Enabled = False
        Me.cmbMadeBy.FormattingEnabled = True
        Me.cmbMadeBy.Location = New System.Drawing.Point(101, 186)
        Me.cmbMadeBy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbMadeBy.Name = "cmbMadeBy"
        Me.cmbMadeBy.Size = New System.Drawing.Size(115, 21)
        Me.cmbMadeBy.TabIndex = 75
        Me.cmbMadeBy.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(36, 189)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Payment"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(101, 214)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(189, 50)
        Me.txtNotes.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(60, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 78
        Me.Label10.Text = "Notes"
        '
        'TxtSpeciality
        '
        Me.TxtSpeciality.BackColor = System.Drawing.Color.White
        Me.TxtSpeciality.Enabled = False
        Me.TxtSpeciality.Location = New System.Drawing.Point(101, 111)
        Me.TxtSpeciality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpeciality.Name = "TxtSpeciality"
        Me.TxtSpeciality.Size = New System.Drawing.Size(187, 20)
        Me.TxtSpeciality.TabIndex = 4
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd MMM ,yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(101, 35)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(132, 20)
        Me.dtpDate.TabIndex = 1
        '
        'txtinvoice
        '
        Me.txtinvoice.BackColor = System.Drawing.Color.White
        Me.txtinvoice.Enabled = False
        Me.txtinvoice.Location = New System.Drawing.Point(101, 10)
        Me.txtinvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtinvoice.Name = "txtinvoice"
        Me.txtinvoice.Size = New System.Drawing.Size(132, 20)
        Me.txtinvoice.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Patient Name"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(101, 84)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(187, 21)
        Me.cmbDoctor.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Doctor"
        '
        'txtInsurance
        '
        Me.txtInsurance.BackColor = System.Drawing.Color.White
        Me.txtInsurance.Enabled = False
        Me.txtInsurance.Location = New System.Drawing.Point(206, 138)
        Me.txtInsurance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Size = New System.Drawing.Size(83, 20)
        Me.txtInsurance.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Dr. Specialty"
        '
        'cmbInsurance
        '
        Me.cmbInsurance.BackColor = System.Drawing.Color.White
        Me.cmbInsurance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInsurance.FormattingEnabled = True
        Me.cmbInsurance.Location = New System.Drawing.Point(101, 138)
        Me.cmbInsurance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbInsurance.Name = "cmbInsurance"
        Me.cmbInsurance.Size = New System.Drawing.Size(100, 21)
        Me.cmbInsurance.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Insurance"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Invoice"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "Made By"
        Me.Label9.Visible = False
        '
        'PicDelete
        '
        Me.PicDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelete.Image = My.Resources.Resources.delete1
        Me.PicDelete.Location = New System.Drawing.Point(272, 186)
        Me.PicDelete.Name = "PicDelete"
        Me.PicDelete.Size = New System.Drawing.Size(16, 21)
        Me.PicDelete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelete.TabIndex = 97
        Me.PicDelete.TabStop = False
        Me.PicDelete.Tag = "Delete"
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPoss.Controls.Add(Me.cmbrec)
        Me.pPoss.Controls.Add(Me.cmbpn)
        Me.pPoss.Controls.Add(Me.Label71)
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label68)
        Me.pPoss.Location = New System.Drawing.Point(10, 137)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(444, 150)
        Me.pPoss.TabIndex = 113
        Me.pPoss.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(163, 123)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(99, 21)
        Me.cmbrec.TabIndex = 63
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"First Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(53, 123)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(105, 21)
        Me.cmbpn.TabIndex = 64
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(1, 127)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(44, 13)
        Me.Label71.TabIndex = 62
        Me.Label71.Text = "Options"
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
        Me.gridResult.Size = New System.Drawing.Size(408, 113)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label68.Image = My.Resources.Resources.close
        Me.Label68.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label68.Location = New System.Drawing.Point(420, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(19, 17)
        Me.Label68.TabIndex = 60
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Labl_onHandTxt)
        Me.GroupBox6.Controls.Add(Me.Lbl_onHand)
        Me.GroupBox6.Controls.Add(Me.Label70)
        Me.GroupBox6.Controls.Add(Me.CmbCharge)
        Me.GroupBox6.Controls.Add(Me.CmdPrintTotalIn)
        Me.GroupBox6.Controls.Add(Me.LBLRemove)
        Me.GroupBox6.Controls.Add(Me.CmdPrintIn)
        Me.GroupBox6.Controls.Add(Me.Label30)
        Me.GroupBox6.Controls.Add(Me.GRDT)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.cmbgraphspec)
        Me.GroupBox6.Controls.Add(Me.TxtPrice)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.TxtTotal)
        Me.GroupBox6.Controls.Add(Me.LBLAdd)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.TxtAmount)
        Me.GroupBox6.Controls.Add(Me.CmbTreat)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(310, -1)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox6.Size = New System.Drawing.Size(560, 270)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Charges"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.LightGray
        Me.Label70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label70.Location = New System.Drawing.Point(114, 114)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 15)
        Me.Label70.TabIndex = 96
        Me.Label70.Text = "Edit"
        Me.Label70.Visible = False
        '
        'CmbCharge
        '
        Me.CmbCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCharge.FormattingEnabled = True
        Me.CmbCharge.Items.AddRange(New Object() {"All", "Service", "Lab Test", "Vaccination", "Product"})
        Me.CmbCharge.Location = New System.Drawing.Point(64, 14)
        Me.CmbCharge.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbCharge.Name = "CmbCharge"
        Me.CmbCharge.Size = New System.Drawing.Size(224, 21)
        Me.CmbCharge.TabIndex = 95
        '
        'CmdPrintTotalIn
        '
        Me.CmdPrintTotalIn.Location = New System.Drawing.Point(503, 89)
        Me.CmdPrintTotalIn.Name = "CmdPrintTotalIn"
        Me.CmdPrintTotalIn.Size = New System.Drawing.Size(51, 23)
        Me.CmdPrintTotalIn.TabIndex = 61
        Me.CmdPrintTotalIn.Text = "Print Total In-Patient"
        Me.CmdPrintTotalIn.UseVisualStyleBackColor = True
        Me.CmdPrintTotalIn.Visible = False
        '
        'LBLRemove
        '
        Me.LBLRemove.AutoSize = True
        Me.LBLRemove.BackColor = System.Drawing.Color.LightGray
        Me.LBLRemove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLRemove.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLRemove.Location = New System.Drawing.Point(48, 114)
        Me.LBLRemove.Name = "LBLRemove"
        Me.LBLRemove.Size = New System.Drawing.Size(56, 15)
        Me.LBLRemove.TabIndex = 21
        Me.LBLRemove.Text = "Remove"
        '
        'CmdPrintIn
        '
        Me.CmdPrintIn.Location = New System.Drawing.Point(219, 87)
        Me.CmdPrintIn.Name = "CmdPrintIn"
        Me.CmdPrintIn.Size = New System.Drawing.Size(112, 23)
        Me.CmdPrintIn.TabIndex = 60
        Me.CmdPrintIn.Text = "Print In-Patient"
        Me.CmdPrintIn.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(5, 73)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 13)
        Me.Label30.TabIndex = 91
        Me.Label30.Text = "Price "
        '
        'GRDT
        '
        Me.GRDT.AllowDrop = True
        Me.GRDT.AllowUserToAddRows = False
        Me.GRDT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.GRDT.BackgroundColor = System.Drawing.Color.Lavender
        Me.GRDT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GRDT.Location = New System.Drawing.Point(5, 132)
        Me.GRDT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GRDT.Name = "GRDT"
        Me.GRDT.ReadOnly = True
        Me.GRDT.RowTemplate.Height = 26
        Me.GRDT.Size = New System.Drawing.Size(523, 131)
        Me.GRDT.TabIndex = 22
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(138, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 88
        Me.Label29.Text = "Total "
        '
        'TxtPrice
        '
        Me.TxtPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPrice.Location = New System.Drawing.Point(8, 89)
        Me.TxtPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtPrice.Name = "TxtPrice"
        Me.TxtPrice.Size = New System.Drawing.Size(64, 20)
        Me.TxtPrice.TabIndex = 15
        Me.TxtPrice.Text = "0"
        '
        'TxtTotal
        '
        Me.TxtTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTotal.Enabled = False
        Me.TxtTotal.Location = New System.Drawing.Point(142, 89)
        Me.TxtTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.Size = New System.Drawing.Size(72, 20)
        Me.TxtTotal.TabIndex = 17
        Me.TxtTotal.Text = "0"
        '
        'LBLAdd
        '
        Me.LBLAdd.AutoSize = True
        Me.LBLAdd.BackColor = System.Drawing.Color.LightGray
        Me.LBLAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBLAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLAdd.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LBLAdd.Location = New System.Drawing.Point(8, 114)
        Me.LBLAdd.Name = "LBLAdd"
        Me.LBLAdd.Size = New System.Drawing.Size(31, 15)
        Me.LBLAdd.TabIndex = 20
        Me.LBLAdd.Text = "Add"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(69, 74)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 13)
        Me.Label26.TabIndex = 85
        Me.Label26.Text = "Quantity "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 13)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "Charge"
        '
        'TxtAmount
        '
        Me.TxtAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtAmount.Location = New System.Drawing.Point(73, 89)
        Me.TxtAmount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtAmount.Name = "TxtAmount"
        Me.TxtAmount.Size = New System.Drawing.Size(68, 20)
        Me.TxtAmount.TabIndex = 16
        Me.TxtAmount.Text = "1"
        '
        'CmbTreat
        '
        Me.CmbTreat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CmbTreat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTreat.FormattingEnabled = True
        Me.CmbTreat.Location = New System.Drawing.Point(64, 39)
        Me.CmbTreat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTreat.Name = "CmbTreat"
        Me.CmbTreat.Size = New System.Drawing.Size(464, 21)
        Me.CmbTreat.TabIndex = 14
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdPriBala)
        Me.GroupBox2.Controls.Add(Me.cmdDelete)
        Me.GroupBox2.Controls.Add(Me.cmdEdit)
        Me.GroupBox2.Controls.Add(Me.cmdPrintInvo)
        Me.GroupBox2.Controls.Add(Me.cmdClear)
        Me.GroupBox2.Controls.Add(Me.cmdSave)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(101, 335)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(741, 39)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        '
        'cmdPriBala
        '
        Me.cmdPriBala.Location = New System.Drawing.Point(449, 12)
        Me.cmdPriBala.Name = "cmdPriBala"
        Me.cmdPriBala.Size = New System.Drawing.Size(121, 23)
        Me.cmdPriBala.TabIndex = 38
        Me.cmdPriBala.Text = "Print Balance"
        Me.cmdPriBala.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(256, 12)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 35
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(92, 12)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 33
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdPrintInvo
        '
        Me.cmdPrintInvo.Location = New System.Drawing.Point(335, 12)
        Me.cmdPrintInvo.Name = "cmdPrintInvo"
        Me.cmdPrintInvo.Size = New System.Drawing.Size(108, 23)
        Me.cmdPrintInvo.TabIndex = 37
        Me.cmdPrintInvo.Text = "Print Invoice"
        Me.cmdPrintInvo.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(10, 12)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 32
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(174, 12)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 34
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(576, 11)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 24)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Payment Breakdown"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(3, 347)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 36
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtStatus)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtBalance)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtPaid)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtNetFees)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtDiscount)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtFees)
        Me.GroupBox4.Controls.Add(Me.cmbScrType)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(2, 273)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(870, 57)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(42, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "Type"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5.Location = New System.Drawing.Point(538, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 19)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "..."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(677, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "Status"
        '
        'txtStatus
        '
        Me.txtStatus.Enabled = False
        Me.txtStatus.Location = New System.Drawing.Point(680, 31)
        Me.txtStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(112, 20)
        Me.txtStatus.TabIndex = 88
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(586, 12)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 13)
        Me.Label22.TabIndex = 87
        Me.Label22.Text = "Balance"
        '
        'txtBalance
        '
        Me.txtBalance.BackColor = System.Drawing.Color.White
        Me.txtBalance.Enabled = False
        Me.txtBalance.Location = New System.Drawing.Point(589, 32)
        Me.txtBalance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Size = New System.Drawing.Size(72, 20)
        Me.txtBalance.TabIndex = 86
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(460, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "Paid"
        '
        'txtPaid
        '
        Me.txtPaid.Location = New System.Drawing.Point(463, 32)
        Me.txtPaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(76, 20)
        Me.txtPaid.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(362, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "Net Fees"
        '
        'txtNetFees
        '
        Me.txtNetFees.BackColor = System.Drawing.Color.White
        Me.txtNetFees.Enabled = False
        Me.txtNetFees.Location = New System.Drawing.Point(364, 32)
        Me.txtNetFees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNetFees.Name = "txtNetFees"
        Me.txtNetFees.Size = New System.Drawing.Size(82, 20)
        Me.txtNetFees.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(278, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 81
        Me.Label19.Text = "Discount"
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(279, 32)
        Me.txtDiscount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(73, 20)
        Me.txtDiscount.TabIndex = 21
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(184, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 79
        Me.Label18.Text = "Fees"
        '
        'txtFees
        '
        Me.txtFees.BackColor = System.Drawing.Color.White
        Me.txtFees.Enabled = False
        Me.txtFees.Location = New System.Drawing.Point(184, 32)
        Me.txtFees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFees.Name = "txtFees"
        Me.txtFees.Size = New System.Drawing.Size(84, 20)
        Me.txtFees.TabIndex = 20
        '
        'cmbScrType
        '
        Me.cmbScrType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScrType.FormattingEnabled = True
        Me.cmbScrType.Items.AddRange(New Object() {"Invoice"})
        Me.cmbScrType.Location = New System.Drawing.Point(45, 32)
        Me.cmbScrType.Name = "cmbScrType"
        Me.cmbScrType.Size = New System.Drawing.Size(128, 21)
        Me.cmbScrType.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmbSerec)
        Me.Panel1.Controls.Add(Me.cmbSepn)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Location = New System.Drawing.Point(6, 434)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(514, 153)
        Me.Panel1.TabIndex = 116
        Me.Panel1.Visible = False
        '
        'cmbSerec
        '
        Me.cmbSerec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSerec.FormattingEnabled = True
        Me.cmbSerec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbSerec.Location = New System.Drawing.Point(185, 125)
        Me.cmbSerec.Name = "cmbSerec"
        Me.cmbSerec.Size = New System.Drawing.Size(121, 21)
        Me.cmbSerec.TabIndex = 66
        '
        'cmbSepn
        '
        Me.cmbSepn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSepn.FormattingEnabled = True
        Me.cmbSepn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbSepn.Location = New System.Drawing.Point(57, 125)
        Me.cmbSepn.Name = "cmbSepn"
        Me.cmbSepn.Size = New System.Drawing.Size(121, 21)
        Me.cmbSepn.TabIndex = 67
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 128)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(44, 13)
        Me.Label72.TabIndex = 65
        Me.Label72.Text = "Options"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 26
        Me.DataGridView1.Size = New System.Drawing.Size(482, 115)
        Me.DataGridView1.TabIndex = 39
        Me.DataGridView1.Visible = False
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label69.Image = My.Resources.Resources.close
        Me.Label69.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label69.Location = New System.Drawing.Point(490, 2)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(19, 17)
        Me.Label69.TabIndex = 60
        '
        'Labl_onHandTxt
        '
        Me.Labl_onHandTxt.AutoSize = True
        Me.Labl_onHandTxt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labl_onHandTxt.Location = New System.Drawing.Point(406, 66)
        Me.Labl_onHandTxt.Name = "Labl_onHandTxt"
        Me.Labl_onHandTxt.Size = New System.Drawing.Size(75, 13)
        Me.Labl_onHandTxt.TabIndex = 142
        Me.Labl_onHandTxt.Text = "Qty on hand"
        Me.Labl_onHandTxt.Visible = False
        '
        'Lbl_onHand
        '
        Me.Lbl_onHand.AutoSize = True
        Me.Lbl_onHand.Location = New System.Drawing.Point(510, 66)
        Me.Lbl_onHand.Name = "Lbl_onHand"
        Me.Lbl_onHand.Size = New System.Drawing.Size(14, 13)
        Me.Lbl_onHand.TabIndex = 141
        Me.Lbl_onHand.Text = "0"
        Me.Lbl_onHand.Visible = False
        '
        'frmInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(881, 656)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PnlPay)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gridViewInv)
        Me.Controls.Add(Me.GrpBalance)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmInvoice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Invoices"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPay.ResumeLayout(False)
        Me.PnlPay.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdPay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpBalance.ResumeLayout(False)
        Me.GrpBalance.PerformLayout()
        Me.PnlCompany.ResumeLayout(False)
        Me.PnlCompany.PerformLayout()
        Me.PnlQty.ResumeLayout(False)
        Me.PnlQty.PerformLayout()
        Me.PnlPrice.ResumeLayout(False)
        Me.PnlPrice.PerformLayout()
        Me.PnlPatPay.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pAdd.ResumeLayout(False)
        Me.pAdd.PerformLayout()
        CType(Me.PicAddNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPoss.ResumeLayout(False)
        Me.pPoss.PerformLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GRDT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
