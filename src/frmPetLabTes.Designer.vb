<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPetLabTes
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPetLabTes))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPatient = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNormal = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtResult = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbTest = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbTestType = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbPatient = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.CmbOwner = New System.Windows.Forms.ComboBox
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.gridPatMed = New System.Windows.Forms.DataGridView
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpSearch = New System.Windows.Forms.GroupBox
        Me.txtSePatient = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CmbseTest = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbGroup = New System.Windows.Forms.ComboBox
        Me.Dtto = New System.Windows.Forms.DateTimePicker
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Dtfrom = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbseTestType = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbsepet = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbseowner = New System.Windows.Forms.ComboBox
        Me.gridViewVis = New System.Windows.Forms.DataGridView
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmdCloseVis = New System.Windows.Forms.Button
        Me.pPoss = New System.Windows.Forms.Panel
        Me.cmbrec = New System.Windows.Forms.ComboBox
        Me.cmbpn = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.gridResult = New System.Windows.Forms.DataGridView
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmSebrec = New System.Windows.Forms.ComboBox
        Me.cmSebpn = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        CType(Me.gridPatMed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSearch.SuspendLayout()
        CType(Me.gridViewVis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPatient)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtNormal)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtResult)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.CmbTest)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.CmbTestType)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.dtpDate)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbDoctor)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmbPatient)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(5, -1)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(724, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtPatient
        '
        Me.txtPatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtPatient.Location = New System.Drawing.Point(155, 16)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPatient.MaxLength = 255
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(200, 23)
        Me.txtPatient.TabIndex = 112
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(388, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 17)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Normal Value"
        '
        'txtNormal
        '
        Me.txtNormal.BackColor = System.Drawing.SystemColors.Window
        Me.txtNormal.Location = New System.Drawing.Point(504, 81)
        Me.txtNormal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNormal.MaxLength = 255
        Me.txtNormal.Name = "txtNormal"
        Me.txtNormal.Size = New System.Drawing.Size(206, 23)
        Me.txtNormal.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(85, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 17)
        Me.Label14.TabIndex = 109
        Me.Label14.Text = "Result"
        '
        'txtResult
        '
        Me.txtResult.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult.Location = New System.Drawing.Point(155, 81)
        Me.txtResult.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtResult.MaxLength = 255
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(200, 23)
        Me.txtResult.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(447, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 17)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Test"
        '
        'CmbTest
        '
        Me.CmbTest.BackColor = System.Drawing.Color.White
        Me.CmbTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTest.FormattingEnabled = True
        Me.CmbTest.Location = New System.Drawing.Point(504, 48)
        Me.CmbTest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTest.Name = "CmbTest"
        Me.CmbTest.Size = New System.Drawing.Size(206, 25)
        Me.CmbTest.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(488, 48)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 17)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(62, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 17)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Test Type"
        '
        'CmbTestType
        '
        Me.CmbTestType.BackColor = System.Drawing.Color.White
        Me.CmbTestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTestType.FormattingEnabled = True
        Me.CmbTestType.Location = New System.Drawing.Point(155, 48)
        Me.CmbTestType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTestType.Name = "CmbTestType"
        Me.CmbTestType.Size = New System.Drawing.Size(200, 25)
        Me.CmbTestType.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(138, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 17)
        Me.Label6.TabIndex = 104
        Me.Label6.Text = "*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(138, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 17)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "*"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd MMM,yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(154, 114)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(201, 23)
        Me.dtpDate.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(94, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 17)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(430, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Doctor"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.BackColor = System.Drawing.Color.White
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(504, 15)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(205, 25)
        Me.cmbDoctor.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(84, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Patient"
        '
        'cmbPatient
        '
        Me.cmbPatient.BackColor = System.Drawing.Color.White
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(10, 84)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(24, 25)
        Me.cmbPatient.TabIndex = 1
        Me.cmbPatient.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(486, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 17)
        Me.Label13.TabIndex = 72
        Me.Label13.Text = "*"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(94, 400)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(16, 17)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "*"
        Me.Label26.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Navy
        Me.Label31.Location = New System.Drawing.Point(43, 402)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 17)
        Me.Label31.TabIndex = 100
        Me.Label31.Text = "Owner"
        Me.Label31.Visible = False
        '
        'CmbOwner
        '
        Me.CmbOwner.BackColor = System.Drawing.Color.White
        Me.CmbOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOwner.FormattingEnabled = True
        Me.CmbOwner.Location = New System.Drawing.Point(115, 404)
        Me.CmbOwner.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbOwner.Name = "CmbOwner"
        Me.CmbOwner.Size = New System.Drawing.Size(206, 24)
        Me.CmbOwner.TabIndex = 0
        Me.CmbOwner.Visible = False
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(302, 21)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(168, 25)
        Me.cmbSeDoctor.TabIndex = 2
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(464, 149)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(87, 28)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(272, 149)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(87, 28)
        Me.cmdEdit.TabIndex = 2
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(176, 149)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(87, 28)
        Me.cmdClear.TabIndex = 1
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(369, 149)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(87, 28)
        Me.cmdSave.TabIndex = 3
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
        Me.gridPatMed.Location = New System.Drawing.Point(7, 350)
        Me.gridPatMed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridPatMed.MultiSelect = False
        Me.gridPatMed.Name = "gridPatMed"
        Me.gridPatMed.ReadOnly = True
        Me.gridPatMed.RowTemplate.Height = 26
        Me.gridPatMed.Size = New System.Drawing.Size(723, 167)
        Me.gridPatMed.TabIndex = 46
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.txtSePatient)
        Me.GrpSearch.Controls.Add(Me.Label17)
        Me.GrpSearch.Controls.Add(Me.ComboBox1)
        Me.GrpSearch.Controls.Add(Me.Label16)
        Me.GrpSearch.Controls.Add(Me.CmbseTest)
        Me.GrpSearch.Controls.Add(Me.Label8)
        Me.GrpSearch.Controls.Add(Me.CmbGroup)
        Me.GrpSearch.Controls.Add(Me.Dtto)
        Me.GrpSearch.Controls.Add(Me.Label45)
        Me.GrpSearch.Controls.Add(Me.Label44)
        Me.GrpSearch.Controls.Add(Me.Dtfrom)
        Me.GrpSearch.Controls.Add(Me.Label7)
        Me.GrpSearch.Controls.Add(Me.CmbseTestType)
        Me.GrpSearch.Controls.Add(Me.Label35)
        Me.GrpSearch.Controls.Add(Me.Button1)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.Label3)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(6, 183)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(724, 161)
        Me.GrpSearch.TabIndex = 5
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'txtSePatient
        '
        Me.txtSePatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtSePatient.Location = New System.Drawing.Point(86, 17)
        Me.txtSePatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSePatient.MaxLength = 255
        Me.txtSePatient.Name = "txtSePatient"
        Me.txtSePatient.Size = New System.Drawing.Size(156, 23)
        Me.txtSePatient.TabIndex = 120
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(472, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 17)
        Me.Label17.TabIndex = 118
        Me.Label17.Text = "Patient Type"
        Me.Label17.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.White
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(567, 22)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 25)
        Me.ComboBox1.TabIndex = 5
        Me.ComboBox1.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Navy
        Me.Label16.Location = New System.Drawing.Point(258, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 17)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "Test"
        '
        'CmbseTest
        '
        Me.CmbseTest.BackColor = System.Drawing.Color.White
        Me.CmbseTest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbseTest.FormattingEnabled = True
        Me.CmbseTest.Location = New System.Drawing.Point(302, 55)
        Me.CmbseTest.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbseTest.Name = "CmbseTest"
        Me.CmbseTest.Size = New System.Drawing.Size(168, 25)
        Me.CmbseTest.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(493, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 17)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "Group By"
        Me.Label8.Visible = False
        '
        'CmbGroup
        '
        Me.CmbGroup.BackColor = System.Drawing.SystemColors.Window
        Me.CmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbGroup.FormattingEnabled = True
        Me.CmbGroup.Items.AddRange(New Object() {"None", "Pet Name", "Owner ", "Doctor", "Vaccination"})
        Me.CmbGroup.Location = New System.Drawing.Point(568, 58)
        Me.CmbGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbGroup.Name = "CmbGroup"
        Me.CmbGroup.Size = New System.Drawing.Size(150, 25)
        Me.CmbGroup.TabIndex = 8
        Me.CmbGroup.Visible = False
        '
        'Dtto
        '
        Me.Dtto.CustomFormat = "dd/MMM/yyyy"
        Me.Dtto.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtto.Location = New System.Drawing.Point(302, 89)
        Me.Dtto.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dtto.Name = "Dtto"
        Me.Dtto.Size = New System.Drawing.Size(168, 23)
        Me.Dtto.TabIndex = 7
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(269, 89)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 17)
        Me.Label45.TabIndex = 112
        Me.Label45.Text = "To"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(41, 89)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 17)
        Me.Label44.TabIndex = 111
        Me.Label44.Text = "From"
        '
        'Dtfrom
        '
        Me.Dtfrom.CustomFormat = "dd/MMM/yyyy"
        Me.Dtfrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtfrom.Location = New System.Drawing.Point(86, 89)
        Me.Dtfrom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Dtfrom.Name = "Dtfrom"
        Me.Dtfrom.Size = New System.Drawing.Size(151, 23)
        Me.Dtfrom.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(6, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 108
        Me.Label7.Text = "Test Type"
        '
        'CmbseTestType
        '
        Me.CmbseTestType.BackColor = System.Drawing.Color.White
        Me.CmbseTestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbseTestType.FormattingEnabled = True
        Me.CmbseTestType.Location = New System.Drawing.Point(86, 54)
        Me.CmbseTestType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbseTestType.Name = "CmbseTestType"
        Me.CmbseTestType.Size = New System.Drawing.Size(151, 25)
        Me.CmbseTestType.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Navy
        Me.Label35.Location = New System.Drawing.Point(28, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 17)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Patient"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Navy
        Me.Button1.Location = New System.Drawing.Point(414, 126)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 28)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "Print Graph"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(188, 126)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(104, 28)
        Me.cmdSearch.TabIndex = 9
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(301, 126)
        Me.cmdPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(106, 28)
        Me.cmdPrint.TabIndex = 10
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(243, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 17)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Doctor"
        '
        'cmbsepet
        '
        Me.cmbsepet.BackColor = System.Drawing.Color.White
        Me.cmbsepet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsepet.FormattingEnabled = True
        Me.cmbsepet.Location = New System.Drawing.Point(37, 153)
        Me.cmbsepet.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbsepet.Name = "cmbsepet"
        Me.cmbsepet.Size = New System.Drawing.Size(24, 24)
        Me.cmbsepet.TabIndex = 1
        Me.cmbsepet.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Navy
        Me.Label33.Location = New System.Drawing.Point(36, 422)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 17)
        Me.Label33.TabIndex = 106
        Me.Label33.Text = "Owner"
        Me.Label33.Visible = False
        '
        'cmbseowner
        '
        Me.cmbseowner.BackColor = System.Drawing.Color.White
        Me.cmbseowner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbseowner.FormattingEnabled = True
        Me.cmbseowner.Location = New System.Drawing.Point(92, 418)
        Me.cmbseowner.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbseowner.Name = "cmbseowner"
        Me.cmbseowner.Size = New System.Drawing.Size(151, 24)
        Me.cmbseowner.TabIndex = 0
        Me.cmbseowner.Visible = False
        '
        'gridViewVis
        '
        Me.gridViewVis.AllowUserToAddRows = False
        Me.gridViewVis.AllowUserToDeleteRows = False
        Me.gridViewVis.AllowUserToOrderColumns = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Moccasin
        Me.gridViewVis.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.gridViewVis.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.gridViewVis.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridViewVis.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.gridViewVis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridViewVis.DefaultCellStyle = DataGridViewCellStyle1
        Me.gridViewVis.GridColor = System.Drawing.SystemColors.Window
        Me.gridViewVis.Location = New System.Drawing.Point(3, 434)
        Me.gridViewVis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridViewVis.MultiSelect = False
        Me.gridViewVis.Name = "gridViewVis"
        Me.gridViewVis.ReadOnly = True
        Me.gridViewVis.RowTemplate.Height = 26
        Me.gridViewVis.Size = New System.Drawing.Size(712, 162)
        Me.gridViewVis.TabIndex = 74
        Me.gridViewVis.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(241, 427)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(202, 24)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "All Vaccinations For : "
        Me.Label11.Visible = False
        '
        'cmdCloseVis
        '
        Me.cmdCloseVis.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseVis.Image = CType(resources.GetObject("cmdCloseVis.Image"), System.Drawing.Image)
        Me.cmdCloseVis.Location = New System.Drawing.Point(3, 437)
        Me.cmdCloseVis.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCloseVis.Name = "cmdCloseVis"
        Me.cmdCloseVis.Size = New System.Drawing.Size(24, 25)
        Me.cmdCloseVis.TabIndex = 75
        Me.cmdCloseVis.UseVisualStyleBackColor = False
        Me.cmdCloseVis.Visible = False
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPoss.Controls.Add(Me.cmbrec)
        Me.pPoss.Controls.Add(Me.cmbpn)
        Me.pPoss.Controls.Add(Me.Label19)
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label29)
        Me.pPoss.Location = New System.Drawing.Point(160, 39)
        Me.pPoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(490, 179)
        Me.pPoss.TabIndex = 107
        Me.pPoss.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(210, 136)
        Me.cmbrec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(140, 24)
        Me.cmbrec.TabIndex = 63
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(62, 136)
        Me.cmbpn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(140, 24)
        Me.cmbpn.TabIndex = 64
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1, 141)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 17)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Options"
        '
        'gridResult
        '
        Me.gridResult.AllowUserToAddRows = False
        Me.gridResult.AllowUserToDeleteRows = False
        Me.gridResult.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridResult.Location = New System.Drawing.Point(3, 4)
        Me.gridResult.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gridResult.Name = "gridResult"
        Me.gridResult.ReadOnly = True
        Me.gridResult.RowTemplate.Height = 26
        Me.gridResult.Size = New System.Drawing.Size(450, 124)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label29.Image = My.Resources.Resources.close
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label29.Location = New System.Drawing.Point(459, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 21)
        Me.Label29.TabIndex = 60
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cmSebrec)
        Me.Panel1.Controls.Add(Me.cmSebpn)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Location = New System.Drawing.Point(90, 226)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(552, 193)
        Me.Panel1.TabIndex = 120
        Me.Panel1.Visible = False
        '
        'cmSebrec
        '
        Me.cmSebrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmSebrec.FormattingEnabled = True
        Me.cmSebrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmSebrec.Location = New System.Drawing.Point(215, 161)
        Me.cmSebrec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmSebrec.Name = "cmSebrec"
        Me.cmSebrec.Size = New System.Drawing.Size(140, 24)
        Me.cmSebrec.TabIndex = 66
        '
        'cmSebpn
        '
        Me.cmSebpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmSebpn.FormattingEnabled = True
        Me.cmSebpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmSebpn.Location = New System.Drawing.Point(67, 161)
        Me.cmSebpn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmSebpn.Name = "cmSebpn"
        Me.cmSebpn.Size = New System.Drawing.Size(140, 24)
        Me.cmSebpn.TabIndex = 67
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(7, 166)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 17)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "Options"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(3, 4)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 26
        Me.DataGridView1.Size = New System.Drawing.Size(516, 149)
        Me.DataGridView1.TabIndex = 39
        Me.DataGridView1.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label18.Image = My.Resources.Resources.close
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label18.Location = New System.Drawing.Point(525, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 21)
        Me.Label18.TabIndex = 60
        '
        'frmPetLabTes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 519)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.gridPatMed)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdCloseVis)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gridViewVis)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.CmbOwner)
        Me.Controls.Add(Me.cmbsepet)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cmbseowner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmPetLabTes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Patient Lab Test"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gridPatMed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        CType(Me.gridViewVis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPoss.ResumeLayout(False)
        Me.pPoss.PerformLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPatient As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents gridPatMed As System.Windows.Forms.DataGridView
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSeDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents gridViewVis As System.Windows.Forms.DataGridView
    Friend WithEvents cmdCloseVis As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents CmbOwner As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmbseowner As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbsepet As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbTestType As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbseTestType As System.Windows.Forms.ComboBox
    Friend WithEvents Dtto As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Dtfrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbTest As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNormal As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtResult As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CmbseTest As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtPatient As System.Windows.Forms.TextBox
    Friend WithEvents pPoss As System.Windows.Forms.Panel
    Friend WithEvents gridResult As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents cmbrec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbpn As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmSebrec As System.Windows.Forms.ComboBox
    Friend WithEvents cmSebpn As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
