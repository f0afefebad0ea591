<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdmissionAp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdmissionAp))
        Me.Txtpatient = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TxtMobile = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.CmbFloor = New System.Windows.Forms.ComboBox
        Me.cmbWard = New System.Windows.Forms.ComboBox
        Me.cmbRoom = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbBed = New System.Windows.Forms.ComboBox
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.DtPicker = New System.Windows.Forms.DateTimePicker
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtNotes = New System.Windows.Forms.TextBox
        Me.CmdInvoice = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.PnlPatient = New System.Windows.Forms.Panel
        Me.grdpatient = New System.Windows.Forms.DataGridView
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.PnlStatus = New System.Windows.Forms.Panel
        Me.LblTest = New System.Windows.Forms.Label
        Me.CmdColor = New System.Windows.Forms.Button
        Me.CmdStClear = New System.Windows.Forms.Button
        Me.LblColor = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdStatus = New System.Windows.Forms.Button
        Me.txtstatus = New System.Windows.Forms.TextBox
        Me.CDStatus = New System.Windows.Forms.ColorDialog
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DtpDateOut = New System.Windows.Forms.DateTimePicker
        Me.DtpTimeIn = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.DtpTimeOut = New System.Windows.Forms.DateTimePicker
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPatient.SuspendLayout()
        CType(Me.grdpatient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlStatus.SuspendLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Txtpatient
        '
        Me.Txtpatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtpatient.Location = New System.Drawing.Point(6, 20)
        Me.Txtpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtpatient.Name = "Txtpatient"
        Me.Txtpatient.Size = New System.Drawing.Size(301, 20)
        Me.Txtpatient.TabIndex = 36
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(51, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(9, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Patient"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(358, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "*"
        '
        'TxtMobile
        '
        Me.TxtMobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMobile.Location = New System.Drawing.Point(313, 20)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(133, 20)
        Me.TxtMobile.TabIndex = 59
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(315, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Mobile"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Navy
        Me.Label19.Location = New System.Drawing.Point(9, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 63
        Me.Label19.Text = "Floor"
        '
        'CmbFloor
        '
        Me.CmbFloor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFloor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFloor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFloor.FormattingEnabled = True
        Me.CmbFloor.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.CmbFloor.Location = New System.Drawing.Point(8, 68)
        Me.CmbFloor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFloor.Name = "CmbFloor"
        Me.CmbFloor.Size = New System.Drawing.Size(145, 21)
        Me.CmbFloor.TabIndex = 62
        '
        'cmbWard
        '
        Me.cmbWard.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbWard.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbWard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbWard.Location = New System.Drawing.Point(159, 68)
        Me.cmbWard.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(148, 21)
        Me.cmbWard.TabIndex = 64
        '
        'cmbRoom
        '
        Me.cmbRoom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbRoom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoom.FormattingEnabled = True
        Me.cmbRoom.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbRoom.Location = New System.Drawing.Point(314, 68)
        Me.cmbRoom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbRoom.Name = "cmbRoom"
        Me.cmbRoom.Size = New System.Drawing.Size(133, 21)
        Me.cmbRoom.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(163, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "Ward"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(316, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Room"
        '
        'cmbBed
        '
        Me.cmbBed.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbBed.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbBed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBed.FormattingEnabled = True
        Me.cmbBed.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbBed.Location = New System.Drawing.Point(8, 120)
        Me.cmbBed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbBed.Name = "cmbBed"
        Me.cmbBed.Size = New System.Drawing.Size(145, 21)
        Me.cmbBed.TabIndex = 68
        '
        'cmbDoctor
        '
        Me.cmbDoctor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDoctor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbDoctor.Location = New System.Drawing.Point(159, 120)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(148, 21)
        Me.cmbDoctor.TabIndex = 69
        '
        'cmbStatus
        '
        Me.cmbStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"--Select--", "Smoking", "None Smoking"})
        Me.cmbStatus.Location = New System.Drawing.Point(318, 120)
        Me.cmbStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(88, 21)
        Me.cmbStatus.TabIndex = 70
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.delete1
        Me.PictureBox3.Location = New System.Drawing.Point(430, 120)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 72
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Tag = "Delete"
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.addnew
        Me.PictureBox4.Location = New System.Drawing.Point(412, 120)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 21)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 71
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Tag = "Add New"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(9, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Bed"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(162, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 74
        Me.Label6.Text = "Doctor"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(321, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 75
        Me.Label7.Text = "Status"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(10, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Date In"
        '
        'DtPicker
        '
        Me.DtPicker.Location = New System.Drawing.Point(8, 167)
        Me.DtPicker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtPicker.Name = "DtPicker"
        Me.DtPicker.Size = New System.Drawing.Size(192, 20)
        Me.DtPicker.TabIndex = 76
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(256, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 13)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "Date Out"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(11, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 13)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Notes"
        '
        'TxtNotes
        '
        Me.TxtNotes.Location = New System.Drawing.Point(8, 257)
        Me.TxtNotes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNotes.MaxLength = 90
        Me.TxtNotes.Multiline = True
        Me.TxtNotes.Name = "TxtNotes"
        Me.TxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtNotes.Size = New System.Drawing.Size(438, 49)
        Me.TxtNotes.TabIndex = 80
        '
        'CmdInvoice
        '
        Me.CmdInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdInvoice.ForeColor = System.Drawing.Color.Navy
        Me.CmdInvoice.Location = New System.Drawing.Point(262, 316)
        Me.CmdInvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdInvoice.Name = "CmdInvoice"
        Me.CmdInvoice.Size = New System.Drawing.Size(81, 24)
        Me.CmdInvoice.TabIndex = 84
        Me.CmdInvoice.Text = "Invoice"
        Me.CmdInvoice.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(72, 316)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(81, 24)
        Me.cmdSave.TabIndex = 82
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(168, 316)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(81, 24)
        Me.cmdEdit.TabIndex = 83
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'PnlPatient
        '
        Me.PnlPatient.Controls.Add(Me.grdpatient)
        Me.PnlPatient.Controls.Add(Me.picExit)
        Me.PnlPatient.Location = New System.Drawing.Point(6, 44)
        Me.PnlPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPatient.Name = "PnlPatient"
        Me.PnlPatient.Size = New System.Drawing.Size(301, 123)
        Me.PnlPatient.TabIndex = 85
        Me.PnlPatient.Visible = False
        '
        'grdpatient
        '
        Me.grdpatient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdpatient.Location = New System.Drawing.Point(3, 2)
        Me.grdpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grdpatient.Name = "grdpatient"
        Me.grdpatient.RowTemplate.Height = 26
        Me.grdpatient.Size = New System.Drawing.Size(272, 113)
        Me.grdpatient.TabIndex = 114
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(281, 2)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(18, 16)
        Me.picExit.TabIndex = 111
        Me.picExit.TabStop = False
        '
        'PnlStatus
        '
        Me.PnlStatus.BackColor = System.Drawing.Color.Thistle
        Me.PnlStatus.Controls.Add(Me.LblTest)
        Me.PnlStatus.Controls.Add(Me.CmdColor)
        Me.PnlStatus.Controls.Add(Me.CmdStClear)
        Me.PnlStatus.Controls.Add(Me.LblColor)
        Me.PnlStatus.Controls.Add(Me.Label23)
        Me.PnlStatus.Controls.Add(Me.Label30)
        Me.PnlStatus.Controls.Add(Me.Label28)
        Me.PnlStatus.Controls.Add(Me.cmdStatus)
        Me.PnlStatus.Controls.Add(Me.txtstatus)
        Me.PnlStatus.Location = New System.Drawing.Point(210, 145)
        Me.PnlStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlStatus.Name = "PnlStatus"
        Me.PnlStatus.Size = New System.Drawing.Size(236, 80)
        Me.PnlStatus.TabIndex = 86
        Me.PnlStatus.Visible = False
        '
        'LblTest
        '
        Me.LblTest.BackColor = System.Drawing.Color.Thistle
        Me.LblTest.Location = New System.Drawing.Point(133, 30)
        Me.LblTest.Name = "LblTest"
        Me.LblTest.Size = New System.Drawing.Size(74, 21)
        Me.LblTest.TabIndex = 93
        '
        'CmdColor
        '
        Me.CmdColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdColor.ForeColor = System.Drawing.Color.Navy
        Me.CmdColor.Location = New System.Drawing.Point(45, 30)
        Me.CmdColor.Name = "CmdColor"
        Me.CmdColor.Size = New System.Drawing.Size(77, 21)
        Me.CmdColor.TabIndex = 52
        Me.CmdColor.Text = "Pick Color"
        Me.CmdColor.UseVisualStyleBackColor = True
        '
        'CmdStClear
        '
        Me.CmdStClear.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStClear.ForeColor = System.Drawing.Color.Navy
        Me.CmdStClear.Location = New System.Drawing.Point(123, 54)
        Me.CmdStClear.Name = "CmdStClear"
        Me.CmdStClear.Size = New System.Drawing.Size(66, 23)
        Me.CmdStClear.TabIndex = 54
        Me.CmdStClear.Text = "Clear"
        Me.CmdStClear.UseVisualStyleBackColor = True
        '
        'LblColor
        '
        Me.LblColor.AutoSize = True
        Me.LblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblColor.Location = New System.Drawing.Point(45, 31)
        Me.LblColor.Name = "LblColor"
        Me.LblColor.Size = New System.Drawing.Size(55, 15)
        Me.LblColor.TabIndex = 59
        Me.LblColor.Text = "Pick Color"
        Me.LblColor.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Navy
        Me.Label23.Location = New System.Drawing.Point(5, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 13)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "Color"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Navy
        Me.Label30.Location = New System.Drawing.Point(1, 10)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 56
        Me.Label30.Text = "Status"
        '
        'Label28
        '
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.Location = New System.Drawing.Point(213, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(21, 20)
        Me.Label28.TabIndex = 55
        '
        'cmdStatus
        '
        Me.cmdStatus.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatus.ForeColor = System.Drawing.Color.Navy
        Me.cmdStatus.Location = New System.Drawing.Point(45, 54)
        Me.cmdStatus.Name = "cmdStatus"
        Me.cmdStatus.Size = New System.Drawing.Size(71, 23)
        Me.cmdStatus.TabIndex = 53
        Me.cmdStatus.Text = "Save"
        Me.cmdStatus.UseVisualStyleBackColor = True
        '
        'txtstatus
        '
        Me.txtstatus.Location = New System.Drawing.Point(47, 7)
        Me.txtstatus.MaxLength = 50
        Me.txtstatus.Name = "txtstatus"
        Me.txtstatus.Size = New System.Drawing.Size(166, 20)
        Me.txtstatus.TabIndex = 51
        '
        'CDStatus
        '
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'DtpDateOut
        '
        Me.DtpDateOut.Location = New System.Drawing.Point(254, 167)
        Me.DtpDateOut.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtpDateOut.Name = "DtpDateOut"
        Me.DtpDateOut.Size = New System.Drawing.Size(192, 20)
        Me.DtpDateOut.TabIndex = 87
        '
        'DtpTimeIn
        '
        Me.DtpTimeIn.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DtpTimeIn.Location = New System.Drawing.Point(9, 210)
        Me.DtpTimeIn.Name = "DtpTimeIn"
        Me.DtpTimeIn.ShowUpDown = True
        Me.DtpTimeIn.Size = New System.Drawing.Size(145, 20)
        Me.DtpTimeIn.TabIndex = 88
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(9, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 89
        Me.Label11.Text = "Time In"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(259, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "Time Out"
        '
        'DtpTimeOut
        '
        Me.DtpTimeOut.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DtpTimeOut.Location = New System.Drawing.Point(254, 210)
        Me.DtpTimeOut.Name = "DtpTimeOut"
        Me.DtpTimeOut.ShowUpDown = True
        Me.DtpTimeOut.Size = New System.Drawing.Size(145, 20)
        Me.DtpTimeOut.TabIndex = 90
        '
        'frmAdmissionAp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 344)
        Me.Controls.Add(Me.PnlStatus)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DtpTimeOut)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DtpTimeIn)
        Me.Controls.Add(Me.DtpDateOut)
        Me.Controls.Add(Me.PnlPatient)
        Me.Controls.Add(Me.CmdInvoice)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtNotes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DtPicker)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.cmbDoctor)
        Me.Controls.Add(Me.cmbBed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbRoom)
        Me.Controls.Add(Me.cmbWard)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.CmbFloor)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txtpatient)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdmissionAp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patient Admissions"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPatient.ResumeLayout(False)
        CType(Me.grdpatient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlStatus.ResumeLayout(False)
        Me.PnlStatus.PerformLayout()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txtpatient As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TxtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CmbFloor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWard As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbBed As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DtPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents CmdInvoice As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents PnlPatient As System.Windows.Forms.Panel
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents grdpatient As System.Windows.Forms.DataGridView
    Friend WithEvents PnlStatus As System.Windows.Forms.Panel
    Friend WithEvents CmdColor As System.Windows.Forms.Button
    Friend WithEvents CmdStClear As System.Windows.Forms.Button
    Friend WithEvents LblColor As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmdStatus As System.Windows.Forms.Button
    Friend WithEvents txtstatus As System.Windows.Forms.TextBox
    Friend WithEvents CDStatus As System.Windows.Forms.ColorDialog
    Friend WithEvents ErrProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents DtpDateOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DtpTimeOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DtpTimeIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblTest As System.Windows.Forms.Label
End Class
