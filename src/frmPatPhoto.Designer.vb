<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatPhoto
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
        Me.components = New System.ComponentModel.Container()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.op = New System.Windows.Forms.OpenFileDialog()
        Me.lvImgs = New System.Windows.Forms.ListView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nuInterval = New System.Windows.Forms.NumericUpDown()
        Me.cmdSlide = New System.Windows.Forms.Button()
        Me.cmdClearList = New System.Windows.Forms.Button()
        Me.cmdPrintImg = New System.Windows.Forms.Button()
        Me.lblt = New System.Windows.Forms.Label()
        Me.lblinfo = New System.Windows.Forms.Label()
        Me.lblsize = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.cmbPatient = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.gridPatPhoto = New System.Windows.Forms.DataGridView()
        Me.imgPD = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdprint = New System.Windows.Forms.Button()
        Me.cmbSePatient = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSePatient = New System.Windows.Forms.TextBox()
        Me.tmrSShow = New System.Windows.Forms.Timer(Me.components)
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pPoss = New System.Windows.Forms.Panel()
        Me.gridResult = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPatient = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nuInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridPatPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdImport
        '
        Me.cmdImport.Location = New System.Drawing.Point(152, 228)
        Me.cmdImport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(113, 27)
        Me.cmdImport.TabIndex = 0
        Me.cmdImport.Text = "Import Images"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'op
        '
        Me.op.FileName = "OpenFileDialog1"
        '
        'lvImgs
        '
        Me.lvImgs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvImgs.Location = New System.Drawing.Point(107, 52)
        Me.lvImgs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lvImgs.Name = "lvImgs"
        Me.lvImgs.Size = New System.Drawing.Size(637, 163)
        Me.lvImgs.TabIndex = 1
        Me.lvImgs.UseCompatibleStateImageBehavior = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.nuInterval)
        Me.GroupBox1.Controls.Add(Me.cmdSlide)
        Me.GroupBox1.Controls.Add(Me.cmdClearList)
        Me.GroupBox1.Controls.Add(Me.cmdPrintImg)
        Me.GroupBox1.Controls.Add(Me.lblt)
        Me.GroupBox1.Controls.Add(Me.lblinfo)
        Me.GroupBox1.Controls.Add(Me.lblsize)
        Me.GroupBox1.Controls.Add(Me.lblname)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmdImport)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lvImgs)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNotes)
        Me.GroupBox1.Controls.Add(Me.dtpDate)
        Me.GroupBox1.Controls.Add(Me.cmbPatient)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label52)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(10, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(766, 388)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(633, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "(Sec) :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nuInterval
        '
        Me.nuInterval.Location = New System.Drawing.Point(687, 230)
        Me.nuInterval.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.nuInterval.Name = "nuInterval"
        Me.nuInterval.Size = New System.Drawing.Size(44, 23)
        Me.nuInterval.TabIndex = 80
        Me.nuInterval.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'cmdSlide
        '
        Me.cmdSlide.Location = New System.Drawing.Point(392, 229)
        Me.cmdSlide.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSlide.Name = "cmdSlide"
        Me.cmdSlide.Size = New System.Drawing.Size(114, 27)
        Me.cmdSlide.TabIndex = 79
        Me.cmdSlide.Tag = "Start Slide Show"
        Me.cmdSlide.Text = "Slide Show"
        Me.cmdSlide.UseVisualStyleBackColor = True
        '
        'cmdClearList
        '
        Me.cmdClearList.Location = New System.Drawing.Point(512, 229)
        Me.cmdClearList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClearList.Name = "cmdClearList"
        Me.cmdClearList.Size = New System.Drawing.Size(114, 28)
        Me.cmdClearList.TabIndex = 78
        Me.cmdClearList.Text = "Clear"
        Me.cmdClearList.UseVisualStyleBackColor = True
        '
        'cmdPrintImg
        '
        Me.cmdPrintImg.Location = New System.Drawing.Point(272, 228)
        Me.cmdPrintImg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdPrintImg.Name = "cmdPrintImg"
        Me.cmdPrintImg.Size = New System.Drawing.Size(113, 28)
        Me.cmdPrintImg.TabIndex = 77
        Me.cmdPrintImg.Text = "Print Image"
        Me.cmdPrintImg.UseVisualStyleBackColor = True
        '
        'lblt
        '
        Me.lblt.AutoSize = True
        Me.lblt.Location = New System.Drawing.Point(156, 356)
        Me.lblt.Name = "lblt"
        Me.lblt.Size = New System.Drawing.Size(114, 17)
        Me.lblt.TabIndex = 12
        Me.lblt.Text = "Creation Time "
        '
        'lblinfo
        '
        Me.lblinfo.AutoSize = True
        Me.lblinfo.Location = New System.Drawing.Point(184, 326)
        Me.lblinfo.Name = "lblinfo"
        Me.lblinfo.Size = New System.Drawing.Size(83, 17)
        Me.lblinfo.TabIndex = 11
        Me.lblinfo.Text = "Attributes "
        '
        'lblsize
        '
        Me.lblsize.AutoSize = True
        Me.lblsize.Location = New System.Drawing.Point(219, 298)
        Me.lblsize.Name = "lblsize"
        Me.lblsize.Size = New System.Drawing.Size(44, 17)
        Me.lblsize.TabIndex = 9
        Me.lblsize.Text = "Size "
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Location = New System.Drawing.Point(210, 272)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(54, 17)
        Me.lblname.TabIndex = 8
        Me.lblname.Text = "Name "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Images"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(524, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Notes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(327, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Date"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(577, 14)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(167, 24)
        Me.txtNotes.TabIndex = 3
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd MMM,yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(366, 14)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(145, 23)
        Me.dtpDate.TabIndex = 2
        '
        'cmbPatient
        '
        Me.cmbPatient.BackColor = System.Drawing.Color.White
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(36, 178)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(26, 25)
        Me.cmbPatient.TabIndex = 1
        Me.cmbPatient.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Patient Name"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label52.Location = New System.Drawing.Point(98, 9)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(14, 17)
        Me.Label52.TabIndex = 82
        Me.Label52.Text = "*"
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(582, 393)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(114, 28)
        Me.cmdClose.TabIndex = 76
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(461, 393)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(114, 28)
        Me.cmdDelete.TabIndex = 75
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(219, 393)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(114, 28)
        Me.cmdEdit.TabIndex = 73
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(99, 393)
        Me.cmdClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(113, 28)
        Me.cmdClear.TabIndex = 72
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        Me.cmdClear.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(341, 393)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(113, 28)
        Me.cmdSave.TabIndex = 74
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'gridPatPhoto
        '
        Me.gridPatPhoto.AllowUserToAddRows = False
        Me.gridPatPhoto.AllowUserToDeleteRows = False
        Me.gridPatPhoto.AllowUserToOrderColumns = True
        Me.gridPatPhoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridPatPhoto.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridPatPhoto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPatPhoto.Location = New System.Drawing.Point(14, 496)
        Me.gridPatPhoto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridPatPhoto.MultiSelect = False
        Me.gridPatPhoto.Name = "gridPatPhoto"
        Me.gridPatPhoto.ReadOnly = True
        Me.gridPatPhoto.RowTemplate.Height = 26
        Me.gridPatPhoto.Size = New System.Drawing.Size(756, 154)
        Me.gridPatPhoto.TabIndex = 77
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdprint)
        Me.GroupBox2.Controls.Add(Me.cmbSePatient)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtSePatient)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(10, 427)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(766, 60)
        Me.GroupBox2.TabIndex = 78
        Me.GroupBox2.TabStop = False
        '
        'cmdprint
        '
        Me.cmdprint.Location = New System.Drawing.Point(512, 26)
        Me.cmdprint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdprint.Name = "cmdprint"
        Me.cmdprint.Size = New System.Drawing.Size(114, 23)
        Me.cmdprint.TabIndex = 34
        Me.cmdprint.Text = "Print"
        Me.cmdprint.UseVisualStyleBackColor = True
        '
        'cmbSePatient
        '
        Me.cmbSePatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSePatient.FormattingEnabled = True
        Me.cmbSePatient.Items.AddRange(New Object() {"Exactly", "Begin with", "End With", "Any where"})
        Me.cmbSePatient.Location = New System.Drawing.Point(316, 22)
        Me.cmbSePatient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbSePatient.Name = "cmbSePatient"
        Me.cmbSePatient.Size = New System.Drawing.Size(115, 25)
        Me.cmbSePatient.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(50, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Patient:"
        '
        'txtSePatient
        '
        Me.txtSePatient.Location = New System.Drawing.Point(117, 22)
        Me.txtSePatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSePatient.Multiline = True
        Me.txtSePatient.Name = "txtSePatient"
        Me.txtSePatient.Size = New System.Drawing.Size(195, 24)
        Me.txtSePatient.TabIndex = 6
        '
        'tmrSShow
        '
        Me.tmrSShow.Interval = 1000
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(10, 427)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(766, 60)
        Me.GroupBox3.TabIndex = 78
        Me.GroupBox3.TabStop = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(512, 26)
        Me.Button6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(114, 23)
        Me.Button6.TabIndex = 34
        Me.Button6.Text = "Print"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Exactly", "Begin with", "End With", "Any where"})
        Me.ComboBox1.Location = New System.Drawing.Point(316, 22)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(115, 25)
        Me.ComboBox1.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(50, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Patient:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(113, 22)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(195, 24)
        Me.TextBox1.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.ForeColor = System.Drawing.Color.Navy
        Me.Panel1.Location = New System.Drawing.Point(10, 494)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 167)
        Me.Panel1.TabIndex = 79
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label29)
        Me.pPoss.Location = New System.Drawing.Point(124, 41)
        Me.pPoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(576, 163)
        Me.pPoss.TabIndex = 113
        Me.pPoss.Visible = False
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
        Me.gridResult.Size = New System.Drawing.Size(528, 145)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label29.Image = My.Resources.Resources.close
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label29.Location = New System.Drawing.Point(550, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(22, 21)
        Me.Label29.TabIndex = 60
        '
        'txtPatient
        '
        Me.txtPatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtPatient.Location = New System.Drawing.Point(124, 15)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPatient.MaxLength = 255
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(206, 24)
        Me.txtPatient.TabIndex = 114
        '
        'frmPatPhoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 663)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.txtPatient)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gridPatPhoto)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MinimizeBox = False
        Me.Name = "frmPatPhoto"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Patient Photo Record"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nuInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridPatPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pPoss.ResumeLayout(False)
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents op As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lvImgs As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbPatient As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents gridPatPhoto As System.Windows.Forms.DataGridView
    Friend WithEvents lblsize As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents lblinfo As System.Windows.Forms.Label
    Friend WithEvents lblt As System.Windows.Forms.Label
    Friend WithEvents imgPD As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdPrintImg As System.Windows.Forms.Button
    Friend WithEvents cmdClearList As System.Windows.Forms.Button
    Friend WithEvents cmdSlide As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSePatient As System.Windows.Forms.TextBox
    Friend WithEvents cmbSePatient As System.Windows.Forms.ComboBox
    Friend WithEvents cmdprint As System.Windows.Forms.Button
    Friend WithEvents nuInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tmrSShow As System.Windows.Forms.Timer
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pPoss As System.Windows.Forms.Panel
    Friend WithEvents gridResult As System.Windows.Forms.DataGridView
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPatient As System.Windows.Forms.TextBox
End Class
