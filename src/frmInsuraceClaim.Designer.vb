Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsuraceClaim))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Pposs = New System.Windows.Forms.Panel()
        Me.cmbrec = New System.Windows.Forms.ComboBox()
        Me.cmbpn = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtDiagnosis4 = New System.Windows.Forms.TextBox()
        Me.txtDiagnosis3 = New System.Windows.Forms.TextBox()
        Me.txtDiagnosis2 = New System.Windows.Forms.TextBox()
        Me.txtDiagnosis1 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtReserve = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.CmbDoctor = New System.Windows.Forms.ComboBox()
        Me.txtNpi = New System.Windows.Forms.TextBox()
        Me.txtIlness2 = New System.Windows.Forms.TextBox()
        Me.txtIllness1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtFirstDate = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.dtCurrent = New System.Windows.Forms.DateTimePicker()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Rd_AnotherHealth_No = New System.Windows.Forms.RadioButton()
        Me.Rd_AnotherHealth_Yes = New System.Windows.Forms.RadioButton()
        Me.Rd_Sex_Feca_F = New System.Windows.Forms.RadioButton()
        Me.Rd_Sex_Feca_M = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtInsuredPlan = New System.Windows.Forms.TextBox()
        Me.txtEmployers = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtInsuredBirthdate = New System.Windows.Forms.DateTimePicker()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtInsuredGroup = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Rd_Otheraccident_No = New System.Windows.Forms.RadioButton()
        Me.Rd_Otheraccident_Yes = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Rd_Autoaccident_No = New System.Windows.Forms.RadioButton()
        Me.Rd_Autoaccident_Yes = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rd_Employee_Yes = New System.Windows.Forms.RadioButton()
        Me.Rd_Employement_No = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtOtherAccident = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Rd_Sex_Insured_F = New System.Windows.Forms.RadioButton()
        Me.Rd_Sex_Insured_M = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dt_OtherInsuredBirthdate = New System.Windows.Forms.DateTimePicker()
        Me.txtOtherInsuranceName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_OtherInsuredPolicy = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtInsuLD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSSN = New System.Windows.Forms.TextBox()
        Me.txtInsuNumber = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CmbInsu = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPatient = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Rd_OutsidesLab_No = New System.Windows.Forms.RadioButton()
        Me.Rd_OutsidesLab_Yes = New System.Windows.Forms.RadioButton()
        Me.txtPrior = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtOrignalRef = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtOutsideLab2 = New System.Windows.Forms.TextBox()
        Me.txtOutsideLab1 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.dtHospitalalizationTo = New System.Windows.Forms.DateTimePicker()
        Me.dtHospitalalizationFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.dtDatesTo = New System.Windows.Forms.DateTimePicker()
        Me.dtDatesFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CmbSignnaturePhy = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Rd_SSN_EIN_No = New System.Windows.Forms.RadioButton()
        Me.Rd_SSN_EIN_Yes = New System.Windows.Forms.RadioButton()
        Me.txtBalance2 = New System.Windows.Forms.TextBox()
        Me.txtBalance1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Rd_AcceptAssignment_No = New System.Windows.Forms.RadioButton()
        Me.Rd_AcceptAssignment_Yes = New System.Windows.Forms.RadioButton()
        Me.txtPaid2 = New System.Windows.Forms.TextBox()
        Me.txtSignature2 = New System.Windows.Forms.TextBox()
        Me.dtSignature = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtBill = New System.Windows.Forms.TextBox()
        Me.txtBill5 = New System.Windows.Forms.TextBox()
        Me.txtBill4 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.txtBill3 = New System.Windows.Forms.TextBox()
        Me.txtBill2 = New System.Windows.Forms.TextBox()
        Me.txtBill1 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.txtServiceFaciuty5 = New System.Windows.Forms.TextBox()
        Me.txtServiceFaciuty4 = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.txtServiceFaciuty3 = New System.Windows.Forms.TextBox()
        Me.txtServiceFaciuty2 = New System.Windows.Forms.TextBox()
        Me.txtServiceFaciuty1 = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtPaid1 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtTotal2 = New System.Windows.Forms.TextBox()
        Me.txtTotal1 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtpatientAccount = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtrendering12 = New System.Windows.Forms.TextBox()
        Me.txtrendering11 = New System.Windows.Forms.TextBox()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId6 = New System.Windows.Forms.TextBox()
        Me.txtEpsot12 = New System.Windows.Forms.TextBox()
        Me.txtEpsot11 = New System.Windows.Forms.TextBox()
        Me.txtpointer12 = New System.Windows.Forms.TextBox()
        Me.txtpointer11 = New System.Windows.Forms.TextBox()
        Me.txtDay12 = New System.Windows.Forms.TextBox()
        Me.txtDay11 = New System.Windows.Forms.TextBox()
        Me.txtcharges6 = New System.Windows.Forms.TextBox()
        Me.txtcharges6F1 = New System.Windows.Forms.TextBox()
        Me.txtcharges6F2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER6F4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER6F3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER6F2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER6F1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER6 = New System.Windows.Forms.TextBox()
        Me.txtCpt12 = New System.Windows.Forms.TextBox()
        Me.txtCpt11 = New System.Windows.Forms.TextBox()
        Me.txtEMG12 = New System.Windows.Forms.TextBox()
        Me.txtEMG11 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService12 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService11 = New System.Windows.Forms.TextBox()
        Me.txtServices6 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker19 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker20 = New System.Windows.Forms.DateTimePicker()
        Me.txtrendering10 = New System.Windows.Forms.TextBox()
        Me.txtrendering9 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId5 = New System.Windows.Forms.TextBox()
        Me.txtEpsot10 = New System.Windows.Forms.TextBox()
        Me.txtEpsot9 = New System.Windows.Forms.TextBox()
        Me.txtpointer10 = New System.Windows.Forms.TextBox()
        Me.txtpointer9 = New System.Windows.Forms.TextBox()
        Me.txtDay10 = New System.Windows.Forms.TextBox()
        Me.txtDay9 = New System.Windows.Forms.TextBox()
        Me.txtcharges5 = New System.Windows.Forms.TextBox()
        Me.txtcharges5E1 = New System.Windows.Forms.TextBox()
        Me.txtcharges5E2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER5E4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER5E3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER5E2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER5E1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER5 = New System.Windows.Forms.TextBox()
        Me.txtCpt10 = New System.Windows.Forms.TextBox()
        Me.txtCpt9 = New System.Windows.Forms.TextBox()
        Me.txtEMG10 = New System.Windows.Forms.TextBox()
        Me.txtEMG9 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService10 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService9 = New System.Windows.Forms.TextBox()
        Me.txtServices5 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker()
        Me.txtrendering8 = New System.Windows.Forms.TextBox()
        Me.txtrendering7 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId4 = New System.Windows.Forms.TextBox()
        Me.txtEpsot8 = New System.Windows.Forms.TextBox()
        Me.txtEpsot7 = New System.Windows.Forms.TextBox()
        Me.txtpointer8 = New System.Windows.Forms.TextBox()
        Me.txtpointer7 = New System.Windows.Forms.TextBox()
        Me.txtDay8 = New System.Windows.Forms.TextBox()
        Me.txtDay7 = New System.Windows.Forms.TextBox()
        Me.txtcharges4 = New System.Windows.Forms.TextBox()
        Me.txtcharges4D1 = New System.Windows.Forms.TextBox()
        Me.txtcharges4D2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER4D4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER4D3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER4D2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER4D1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER4 = New System.Windows.Forms.TextBox()
        Me.txtCpt8 = New System.Windows.Forms.TextBox()
        Me.txtCpt7 = New System.Windows.Forms.TextBox()
        Me.txtEMG8 = New System.Windows.Forms.TextBox()
        Me.txtEMG7 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService8 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService7 = New System.Windows.Forms.TextBox()
        Me.txtServices4 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker()
        Me.txtrendering6 = New System.Windows.Forms.TextBox()
        Me.txtrendering5 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId3 = New System.Windows.Forms.TextBox()
        Me.txtEpsot6 = New System.Windows.Forms.TextBox()
        Me.txtEpsot5 = New System.Windows.Forms.TextBox()
        Me.txtpointer6 = New System.Windows.Forms.TextBox()
        Me.txtpointer5 = New System.Windows.Forms.TextBox()
        Me.txtDay6 = New System.Windows.Forms.TextBox()
        Me.txtDay5 = New System.Windows.Forms.TextBox()
        Me.txtcharges3 = New System.Windows.Forms.TextBox()
        Me.txtcharges3C1 = New System.Windows.Forms.TextBox()
        Me.txtcharges3C2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER3C4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER3C3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER3C2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER3C1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER3 = New System.Windows.Forms.TextBox()
        Me.txtCpt6 = New System.Windows.Forms.TextBox()
        Me.txtCpt5 = New System.Windows.Forms.TextBox()
        Me.txtEMG6 = New System.Windows.Forms.TextBox()
        Me.txtEMG5 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService6 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService5 = New System.Windows.Forms.TextBox()
        Me.txtServices3 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker()
        Me.txtrendering4 = New System.Windows.Forms.TextBox()
        Me.txtrendering3 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId2 = New System.Windows.Forms.TextBox()
        Me.txtEpsot4 = New System.Windows.Forms.TextBox()
        Me.txtEpsot3 = New System.Windows.Forms.TextBox()
        Me.txtpointer4 = New System.Windows.Forms.TextBox()
        Me.txtpointer3 = New System.Windows.Forms.TextBox()
        Me.txtDay4 = New System.Windows.Forms.TextBox()
        Me.txtDay3 = New System.Windows.Forms.TextBox()
        Me.txtcharges2 = New System.Windows.Forms.TextBox()
        Me.txtcharges1B1 = New System.Windows.Forms.TextBox()
        Me.txtcharges2B2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER2b4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER2b3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER2b2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER2b1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER2 = New System.Windows.Forms.TextBox()
        Me.txtCpt4 = New System.Windows.Forms.TextBox()
        Me.txtCpt3 = New System.Windows.Forms.TextBox()
        Me.txtEMG4 = New System.Windows.Forms.TextBox()
        Me.txtEMG3 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService4 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService3 = New System.Windows.Forms.TextBox()
        Me.txtServices2 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.dtServices2B1 = New System.Windows.Forms.DateTimePicker()
        Me.txtrendering2 = New System.Windows.Forms.TextBox()
        Me.txtrendering1 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.txtEpsotId1 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.txtEpsot2 = New System.Windows.Forms.TextBox()
        Me.txtEpsot1 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtpointer2 = New System.Windows.Forms.TextBox()
        Me.txtpointer1 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtDay2 = New System.Windows.Forms.TextBox()
        Me.txtDay1 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtcharges1 = New System.Windows.Forms.TextBox()
        Me.txtcharges1A1 = New System.Windows.Forms.TextBox()
        Me.txtcharges1A2 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtMODIFIER1A4 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER1A3 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER1A2 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER1A1 = New System.Windows.Forms.TextBox()
        Me.txtMODIFIER1 = New System.Windows.Forms.TextBox()
        Me.txtCpt2 = New System.Windows.Forms.TextBox()
        Me.txtCpt1 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtEMG2 = New System.Windows.Forms.TextBox()
        Me.txtEMG1 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService2 = New System.Windows.Forms.TextBox()
        Me.txtPlaceService1 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtServices1 = New System.Windows.Forms.TextBox()
        Me.dtServices1a2 = New System.Windows.Forms.DateTimePicker()
        Me.dtServices1a1 = New System.Windows.Forms.DateTimePicker()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.txtsearchname = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CmbSeInsu = New System.Windows.Forms.ComboBox()
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pansepat = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.Gridsepat = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Pposs.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pansepat.SuspendLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gridsepat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox6)
        Me.Panel1.Controls.Add(Me.Pposs)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtInsuLD)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtSSN)
        Me.Panel1.Controls.Add(Me.txtInsuNumber)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CmbInsu)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtPatient)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Location = New System.Drawing.Point(3, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1094, 569)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox7)
        Me.GroupBox6.Controls.Add(Me.CheckBox6)
        Me.GroupBox6.Controls.Add(Me.CheckBox5)
        Me.GroupBox6.Controls.Add(Me.CheckBox4)
        Me.GroupBox6.Controls.Add(Me.CheckBox3)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.CheckBox1)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox6.Size = New System.Drawing.Size(1077, 59)
        Me.GroupBox6.TabIndex = 116
        Me.GroupBox6.TabStop = False
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox7.Location = New System.Drawing.Point(924, 36)
        Me.CheckBox7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(54, 21)
        Me.CheckBox7.TabIndex = 115
        Me.CheckBox7.Text = "(ID)"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox6.Location = New System.Drawing.Point(782, 34)
        Me.CheckBox6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(65, 21)
        Me.CheckBox6.TabIndex = 115
        Me.CheckBox6.Text = "(SSN)"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox5.Location = New System.Drawing.Point(586, 36)
        Me.CheckBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(100, 21)
        Me.CheckBox5.TabIndex = 115
        Me.CheckBox5.Text = "(SSN or ID)"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox4.Location = New System.Drawing.Point(444, 34)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(121, 21)
        Me.CheckBox4.TabIndex = 115
        Me.CheckBox4.Text = "(Member ID #)"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox3.Location = New System.Drawing.Point(272, 34)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(129, 21)
        Me.CheckBox3.TabIndex = 115
        Me.CheckBox3.Text = "(Sponsor's SSN)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2.Location = New System.Drawing.Point(142, 34)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(105, 21)
        Me.CheckBox2.TabIndex = 115
        Me.CheckBox2.Text = "(Medicaid #)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1.Location = New System.Drawing.Point(9, 36)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(107, 21)
        Me.CheckBox1.TabIndex = 115
        Me.CheckBox1.Text = "(Medicare #)"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(776, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 17)
        Me.Label23.TabIndex = 114
        Me.Label23.Text = "FECA BLKLUNG"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(581, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(175, 17)
        Me.Label21.TabIndex = 114
        Me.Label21.Text = "GROUP HEALTH PLAN"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(268, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 17)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "TRICARE CHAMPUS"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(918, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 17)
        Me.Label25.TabIndex = 114
        Me.Label25.Text = "OTHER"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(442, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(81, 17)
        Me.Label18.TabIndex = 114
        Me.Label18.Text = "CHAMPVA"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(139, 14)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 17)
        Me.Label17.TabIndex = 114
        Me.Label17.Text = "MEDICAID"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(6, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 17)
        Me.Label16.TabIndex = 114
        Me.Label16.Text = "MEDICARE"
        '
        'Pposs
        '
        Me.Pposs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pposs.Controls.Add(Me.cmbrec)
        Me.Pposs.Controls.Add(Me.cmbpn)
        Me.Pposs.Controls.Add(Me.Label22)
        Me.Pposs.Controls.Add(Me.PictureBox1)
        Me.Pposs.Controls.Add(Me.DataGridView2)
        Me.Pposs.Location = New System.Drawing.Point(6, 114)
        Me.Pposs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Pposs.Name = "Pposs"
        Me.Pposs.Size = New System.Drawing.Size(572, 174)
        Me.Pposs.TabIndex = 113
        Me.Pposs.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(202, 136)
        Me.cmbrec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(135, 24)
        Me.cmbrec.TabIndex = 113
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(62, 136)
        Me.cmbpn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(132, 24)
        Me.cmbpn.TabIndex = 114
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 141)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 17)
        Me.Label22.TabIndex = 112
        Me.Label22.Text = "Options"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.close
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(545, 4)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox1.TabIndex = 111
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(3, 4)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowTemplate.Height = 26
        Me.DataGridView2.Size = New System.Drawing.Size(538, 124)
        Me.DataGridView2.TabIndex = 34
        Me.DataGridView2.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDiagnosis4)
        Me.GroupBox3.Controls.Add(Me.txtDiagnosis3)
        Me.GroupBox3.Controls.Add(Me.txtDiagnosis2)
        Me.GroupBox3.Controls.Add(Me.txtDiagnosis1)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.Label70)
        Me.GroupBox3.Controls.Add(Me.txtReserve)
        Me.GroupBox3.Controls.Add(Me.Label61)
        Me.GroupBox3.Controls.Add(Me.CmbDoctor)
        Me.GroupBox3.Controls.Add(Me.txtNpi)
        Me.GroupBox3.Controls.Add(Me.txtIlness2)
        Me.GroupBox3.Controls.Add(Me.txtIllness1)
        Me.GroupBox3.Controls.Add(Me.Label60)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.dtFirstDate)
        Me.GroupBox3.Controls.Add(Me.Label57)
        Me.GroupBox3.Controls.Add(Me.Label56)
        Me.GroupBox3.Controls.Add(Me.dtCurrent)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 300)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(635, 265)
        Me.GroupBox3.TabIndex = 92
        Me.GroupBox3.TabStop = False
        '
        'txtDiagnosis4
        '
        Me.txtDiagnosis4.Location = New System.Drawing.Point(357, 234)
        Me.txtDiagnosis4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDiagnosis4.Name = "txtDiagnosis4"
        Me.txtDiagnosis4.Size = New System.Drawing.Size(251, 24)
        Me.txtDiagnosis4.TabIndex = 47
        '
        'txtDiagnosis3
        '
        Me.txtDiagnosis3.Location = New System.Drawing.Point(63, 234)
        Me.txtDiagnosis3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDiagnosis3.Name = "txtDiagnosis3"
        Me.txtDiagnosis3.Size = New System.Drawing.Size(251, 24)
        Me.txtDiagnosis3.TabIndex = 46
        '
        'txtDiagnosis2
        '
        Me.txtDiagnosis2.Location = New System.Drawing.Point(357, 198)
        Me.txtDiagnosis2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDiagnosis2.Name = "txtDiagnosis2"
        Me.txtDiagnosis2.Size = New System.Drawing.Size(251, 24)
        Me.txtDiagnosis2.TabIndex = 45
        '
        'txtDiagnosis1
        '
        Me.txtDiagnosis1.Location = New System.Drawing.Point(63, 198)
        Me.txtDiagnosis1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDiagnosis1.Name = "txtDiagnosis1"
        Me.txtDiagnosis1.Size = New System.Drawing.Size(251, 24)
        Me.txtDiagnosis1.TabIndex = 44
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(328, 239)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(22, 17)
        Me.Label74.TabIndex = 43
        Me.Label74.Text = "4."
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(36, 238)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(22, 17)
        Me.Label73.TabIndex = 42
        Me.Label73.Text = "3."
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(328, 203)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(22, 17)
        Me.Label72.TabIndex = 41
        Me.Label72.Text = "2."
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(36, 202)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(22, 17)
        Me.Label71.TabIndex = 40
        Me.Label71.Text = "1."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(7, 176)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(307, 17)
        Me.Label70.TabIndex = 39
        Me.Label70.Text = "Diagnosis Or Nature Of Illness Or Injury :"
        '
        'txtReserve
        '
        Me.txtReserve.Location = New System.Drawing.Point(8, 148)
        Me.txtReserve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtReserve.Name = "txtReserve"
        Me.txtReserve.Size = New System.Drawing.Size(600, 24)
        Me.txtReserve.TabIndex = 37
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(6, 129)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(193, 17)
        Me.Label61.TabIndex = 36
        Me.Label61.Text = "Reserved For Local Use :"
        '
        'CmbDoctor
        '
        Me.CmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDoctor.FormattingEnabled = True
        Me.CmbDoctor.Location = New System.Drawing.Point(9, 98)
        Me.CmbDoctor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbDoctor.Name = "CmbDoctor"
        Me.CmbDoctor.Size = New System.Drawing.Size(249, 24)
        Me.CmbDoctor.TabIndex = 35
        '
        'txtNpi
        '
        Me.txtNpi.BackColor = System.Drawing.SystemColors.Window
        Me.txtNpi.Location = New System.Drawing.Point(363, 98)
        Me.txtNpi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNpi.Name = "txtNpi"
        Me.txtNpi.Size = New System.Drawing.Size(244, 24)
        Me.txtNpi.TabIndex = 34
        '
        'txtIlness2
        '
        Me.txtIlness2.Location = New System.Drawing.Point(363, 66)
        Me.txtIlness2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIlness2.Name = "txtIlness2"
        Me.txtIlness2.Size = New System.Drawing.Size(244, 24)
        Me.txtIlness2.TabIndex = 33
        '
        'txtIllness1
        '
        Me.txtIllness1.Location = New System.Drawing.Point(324, 66)
        Me.txtIllness1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtIllness1.Name = "txtIllness1"
        Me.txtIllness1.Size = New System.Drawing.Size(32, 24)
        Me.txtIllness1.TabIndex = 32
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(324, 102)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(33, 17)
        Me.Label60.TabIndex = 31
        Me.Label60.Text = "NPI"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(296, 102)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 17)
        Me.Label59.TabIndex = 30
        Me.Label59.Text = "b."
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(296, 71)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(22, 17)
        Me.Label58.TabIndex = 29
        Me.Label58.Text = "a."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(7, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 17)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Doctor"
        '
        'dtFirstDate
        '
        Me.dtFirstDate.CustomFormat = "dd/MMM/yyyy"
        Me.dtFirstDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFirstDate.Location = New System.Drawing.Point(439, 38)
        Me.dtFirstDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtFirstDate.Name = "dtFirstDate"
        Me.dtFirstDate.Size = New System.Drawing.Size(126, 24)
        Me.dtFirstDate.TabIndex = 27
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(303, 41)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(127, 17)
        Me.Label57.TabIndex = 26
        Me.Label57.Text = "Give First Date :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(303, 14)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(311, 17)
        Me.Label56.TabIndex = 25
        Me.Label56.Text = "If patient has had same or similar illness :"
        '
        'dtCurrent
        '
        Me.dtCurrent.CustomFormat = "dd/MMM/yyyy"
        Me.dtCurrent.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtCurrent.Location = New System.Drawing.Point(9, 39)
        Me.dtCurrent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dtCurrent.Name = "dtCurrent"
        Me.dtCurrent.Size = New System.Drawing.Size(126, 24)
        Me.dtCurrent.TabIndex = 24
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(147, 12)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(153, 50)
        Me.Label54.TabIndex = 23
        Me.Label54.Text = "Illness or iniury(accident) or pregnancy(LMP)"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(6, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(130, 17)
        Me.Label53.TabIndex = 22
        Me.Label53.Text = "Date of Current :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel6)
        Me.GroupBox2.Controls.Add(Me.Rd_Sex_Feca_F)
        Me.GroupBox2.Controls.Add(Me.Rd_Sex_Feca_M)
        Me.GroupBox2.Controls.Add(Me.Label50)
        Me.GroupBox2.Controls.Add(Me.Label49)
        Me.GroupBox2.Controls.Add(Me.txtInsuredPlan)
        Me.GroupBox2.Controls.Add(Me.txtEmployers)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtInsuredBirthdate)
        Me.GroupBox2.Controls.Add(Me.Label51)
        Me.GroupBox2.Controls.Add(Me.txtInsuredGroup)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Location = New System.Drawing.Point(617, 119)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(467, 182)
        Me.GroupBox2.TabIndex = 91
        Me.GroupBox2.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Rd_AnotherHealth_No)
        Me.Panel6.Controls.Add(Me.Rd_AnotherHealth_Yes)
        Me.Panel6.Location = New System.Drawing.Point(167, 87)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
