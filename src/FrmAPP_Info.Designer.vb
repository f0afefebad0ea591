<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAPP_Info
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAPP_Info))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox()
        Me.cmbPatient = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DtPicker = New System.Windows.Forms.DateTimePicker()
        Me.CmbFrom = New System.Windows.Forms.ComboBox()
        Me.CmbTo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmdInvoice = New System.Windows.Forms.Button()
        Me.CmdFollow = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.ErrProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TxtMobile = New System.Windows.Forms.TextBox()
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtNotes = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CDStatus = New System.Windows.Forms.ColorDialog()
        Me.cmdStatus = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LblTest = New System.Windows.Forms.Label()
        Me.LblColor = New System.Windows.Forms.Label()
        Me.CmdColor = New System.Windows.Forms.Button()
        Me.PnlStatus = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.pPoss = New System.Windows.Forms.Panel()
        Me.cmbrec = New System.Windows.Forms.ComboBox()
        Me.cmbpn = New System.Windows.Forms.ComboBox()
        Me.gridResult = New System.Windows.Forms.DataGridView()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PnlPatient = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TXTMed = New System.Windows.Forms.TextBox()
        Me.TXTLast = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TXTFirst = New System.Windows.Forms.TextBox()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.TXTMob = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CmdClear = New System.Windows.Forms.Button()
        Me.txtPatient = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlStatus.SuspendLayout()
        Me.pPoss.SuspendLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPatient.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Doctor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Patient"
        '
        'cmbDoctor
        '
        Me.cmbDoctor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDoctor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoctor.FormattingEnabled = True
        Me.cmbDoctor.Location = New System.Drawing.Point(14, 162)
        Me.cmbDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbDoctor.Name = "cmbDoctor"
        Me.cmbDoctor.Size = New System.Drawing.Size(322, 24)
        Me.cmbDoctor.TabIndex = 7
        '
        'cmbPatient
        '
        Me.cmbPatient.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbPatient.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbPatient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPatient.FormattingEnabled = True
        Me.cmbPatient.Location = New System.Drawing.Point(1238, 596)
        Me.cmbPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbPatient.Name = "cmbPatient"
        Me.cmbPatient.Size = New System.Drawing.Size(21, 24)
        Me.cmbPatient.TabIndex = 8
        Me.cmbPatient.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Mobile"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Date"
        '
        'DtPicker
        '
        Me.DtPicker.Location = New System.Drawing.Point(14, 240)
        Me.DtPicker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DtPicker.Name = "DtPicker"
        Me.DtPicker.Size = New System.Drawing.Size(232, 24)
        Me.DtPicker.TabIndex = 15
        '
        'CmbFrom
        '
        Me.CmbFrom.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbFrom.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbFrom.FormattingEnabled = True
        Me.CmbFrom.Location = New System.Drawing.Point(263, 240)
        Me.CmbFrom.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFrom.Name = "CmbFrom"
        Me.CmbFrom.Size = New System.Drawing.Size(114, 24)
        Me.CmbFrom.TabIndex = 25
        '
        'CmbTo
        '
        Me.CmbTo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CmbTo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CmbTo.FormattingEnabled = True
        Me.CmbTo.Location = New System.Drawing.Point(395, 240)
        Me.CmbTo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTo.Name = "CmbTo"
        Me.CmbTo.Size = New System.Drawing.Size(114, 24)
        Me.CmbTo.TabIndex = 26
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(392, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 17)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "To"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 17)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "From "
        '
        'CmbStatus
        '
        Me.CmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStatus.FormattingEnabled = True
        Me.CmbStatus.Items.AddRange(New Object() {"-Select-", "Booked", "Waiting", "Cancelled"})
        Me.CmbStatus.Location = New System.Drawing.Point(345, 162)
        Me.CmbStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbStatus.Name = "CmbStatus"
        Me.CmbStatus.Size = New System.Drawing.Size(178, 24)
        Me.CmbStatus.TabIndex = 30
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(342, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 17)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Status"
        '
        'CmdInvoice
        '
        Me.CmdInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdInvoice.ForeColor = System.Drawing.Color.Navy
        Me.CmdInvoice.Location = New System.Drawing.Point(432, 417)
        Me.CmdInvoice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdInvoice.Name = "CmdInvoice"
        Me.CmdInvoice.Size = New System.Drawing.Size(75, 30)
        Me.CmdInvoice.TabIndex = 36
        Me.CmdInvoice.Text = "Invoice"
        Me.CmdInvoice.UseVisualStyleBackColor = True
        Me.CmdInvoice.Visible = False
        '
        'CmdFollow
        '
        Me.CmdFollow.Enabled = False
        Me.CmdFollow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFollow.ForeColor = System.Drawing.Color.Navy
        Me.CmdFollow.Location = New System.Drawing.Point(292, 417)
        Me.CmdFollow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdFollow.Name = "CmdFollow"
        Me.CmdFollow.Size = New System.Drawing.Size(75, 30)
        Me.CmdFollow.TabIndex = 35
        Me.CmdFollow.Text = "Follow Up"
        Me.CmdFollow.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(12, 417)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 32
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Enabled = False
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(152, 417)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 30)
        Me.cmdEdit.TabIndex = 33
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'ErrProvider
        '
        Me.ErrProvider.ContainerControl = Me
        '
        'TxtMobile
        '
        Me.TxtMobile.Location = New System.Drawing.Point(13, 95)
        Me.TxtMobile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtMobile.Name = "TxtMobile"
        Me.TxtMobile.Size = New System.Drawing.Size(510, 24)
        Me.TxtMobile.TabIndex = 35
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.imBrush
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(529, 158)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(36, 28)
        Me.Button1.TabIndex = 46
        Me.Tips.SetToolTip(Me.Button1, "Change Color")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(76, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 17)
        Me.Label34.TabIndex = 35
        Me.Label34.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(76, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 17)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(428, 133)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "*"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(76, 206)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 17)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "*"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(320, 206)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 17)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(428, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 17)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "*"
        '
        'TxtNotes
        '
        Me.TxtNotes.Location = New System.Drawing.Point(14, 311)
        Me.TxtNotes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtNotes.MaxLength = 90
        Me.TxtNotes.Multiline = True
        Me.TxtNotes.Name = "TxtNotes"
        Me.TxtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtNotes.Size = New System.Drawing.Size(495, 89)
        Me.TxtNotes.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 290)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 17)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Notes"
        '
        'cmdStatus
        '
        Me.cmdStatus.Location = New System.Drawing.Point(114, 50)
        Me.cmdStatus.Margin = New System.Windows.Forms.Padding(5)
        Me.cmdStatus.Name = "cmdStatus"
        Me.cmdStatus.Size = New System.Drawing.Size(77, 30)
        Me.cmdStatus.TabIndex = 3
        Me.cmdStatus.Text = "Save"
        Me.cmdStatus.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 17)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Color"
        '
        'LblTest
        '
        Me.LblTest.Location = New System.Drawing.Point(156, 10)
        Me.LblTest.Name = "LblTest"
        Me.LblTest.Size = New System.Drawing.Size(100, 32)
        Me.LblTest.TabIndex = 49
        '
        'LblColor
        '
        Me.LblColor.AutoSize = True
        Me.LblColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LblColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.LblColor.Location = New System.Drawing.Point(90, 21)
        Me.LblColor.Name = "LblColor"
        Me.LblColor.Size = New System.Drawing.Size(73, 19)
        Me.LblColor.TabIndex = 50
        Me.LblColor.Text = "Pick Color"
        Me.LblColor.Visible = False
        '
        'CmdColor
        '
        Me.CmdColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CmdColor.Location = New System.Drawing.Point(48, 9)
        Me.CmdColor.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdColor.Name = "CmdColor"
        Me.CmdColor.Size = New System.Drawing.Size(105, 32)
        Me.CmdColor.TabIndex = 2
        Me.CmdColor.Text = "Pick Color"
        Me.CmdColor.UseVisualStyleBackColor = True
        '
        'PnlStatus
        '
        Me.PnlStatus.BackColor = System.Drawing.Color.Thistle
        Me.PnlStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlStatus.Controls.Add(Me.CmdColor)
        Me.PnlStatus.Controls.Add(Me.LblColor)
        Me.PnlStatus.Controls.Add(Me.LblTest)
        Me.PnlStatus.Controls.Add(Me.Label23)
        Me.PnlStatus.Controls.Add(Me.Label28)
        Me.PnlStatus.Controls.Add(Me.cmdStatus)
        Me.PnlStatus.Location = New System.Drawing.Point(329, 154)
        Me.PnlStatus.Margin = New System.Windows.Forms.Padding(5)
        Me.PnlStatus.Name = "PnlStatus"
        Me.PnlStatus.Size = New System.Drawing.Size(299, 87)
        Me.PnlStatus.TabIndex = 47
        Me.PnlStatus.Visible = False
        '
        'Label28
        '
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Image = CType(resources.GetObject("Label28.Image"), System.Drawing.Image)
        Me.Label28.Location = New System.Drawing.Point(265, 0)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 31)
        Me.Label28.TabIndex = 5
        '
        'pPoss
        '
        Me.pPoss.BackColor = System.Drawing.Color.LightGray
        Me.pPoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPoss.Controls.Add(Me.cmbrec)
        Me.pPoss.Controls.Add(Me.cmbpn)
        Me.pPoss.Controls.Add(Me.gridResult)
        Me.pPoss.Controls.Add(Me.Label68)
        Me.pPoss.Controls.Add(Me.Label19)
        Me.pPoss.Location = New System.Drawing.Point(13, 57)
        Me.pPoss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pPoss.Name = "pPoss"
        Me.pPoss.Size = New System.Drawing.Size(615, 207)
        Me.pPoss.TabIndex = 115
        Me.pPoss.Visible = False
        '
        'cmbrec
        '
        Me.cmbrec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbrec.FormattingEnabled = True
        Me.cmbrec.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.cmbrec.Location = New System.Drawing.Point(212, 177)
        Me.cmbrec.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbrec.Name = "cmbrec"
        Me.cmbrec.Size = New System.Drawing.Size(140, 24)
        Me.cmbrec.TabIndex = 61
        '
        'cmbpn
        '
        Me.cmbpn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbpn.FormattingEnabled = True
        Me.cmbpn.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.cmbpn.Location = New System.Drawing.Point(63, 177)
        Me.cmbpn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbpn.Name = "cmbpn"
        Me.cmbpn.Size = New System.Drawing.Size(140, 24)
        Me.cmbpn.TabIndex = 61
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
        Me.gridResult.Size = New System.Drawing.Size(583, 165)
        Me.gridResult.TabIndex = 39
        Me.gridResult.Visible = False
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label68.Image = My.Resources.Resources.close
        Me.Label68.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label68.Location = New System.Drawing.Point(592, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 21)
        Me.Label68.TabIndex = 60
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 182)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 17)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Options"
        '
        'PnlPatient
        '
        Me.PnlPatient.BackColor = System.Drawing.Color.Gainsboro
        Me.PnlPatient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPatient.Controls.Add(Me.Label27)
        Me.PnlPatient.Controls.Add(Me.Label26)
        Me.PnlPatient.Controls.Add(Me.Label25)
        Me.PnlPatient.Controls.Add(Me.Label22)
        Me.PnlPatient.Controls.Add(Me.Label21)
        Me.PnlPatient.Controls.Add(Me.Label53)
        Me.PnlPatient.Controls.Add(Me.Button4)
        Me.PnlPatient.Controls.Add(Me.cmbSex)
        Me.PnlPatient.Controls.Add(Me.Label32)
        Me.PnlPatient.Controls.Add(Me.ComboBox2)
        Me.PnlPatient.Controls.Add(Me.Label37)
        Me.PnlPatient.Controls.Add(Me.Label38)
        Me.PnlPatient.Controls.Add(Me.Label11)
        Me.PnlPatient.Controls.Add(Me.Label24)
        Me.PnlPatient.Controls.Add(Me.Label14)
        Me.PnlPatient.Controls.Add(Me.Label12)
        Me.PnlPatient.Controls.Add(Me.TXTLast)
        Me.PnlPatient.Controls.Add(Me.TXTFirst)
        Me.PnlPatient.Controls.Add(Me.cmbTitle)
        Me.PnlPatient.Controls.Add(Me.TXTMob)
        Me.PnlPatient.Controls.Add(Me.Label15)
        Me.PnlPatient.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPatient.ForeColor = System.Drawing.Color.Navy
        Me.PnlPatient.Location = New System.Drawing.Point(13, 56)
        Me.PnlPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PnlPatient.Name = "PnlPatient"
        Me.PnlPatient.Size = New System.Drawing.Size(573, 192)
        Me.PnlPatient.TabIndex = 37
        Me.PnlPatient.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(13, 36)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 17)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Title"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(366, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 17)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Last Name"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(992, 505)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 17)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "MI"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(152, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 17)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "First Name"
        '
        'TXTMed
        '
        Me.TXTMed.AutoCompleteCustomSource.AddRange(New String() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.TXTMed.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TXTMed.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXTMed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTMed.Location = New System.Drawing.Point(992, 523)
        Me.TXTMed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TXTMed.MaxLength = 1
        Me.TXTMed.Name = "TXTMed"
        Me.TXTMed.Size = New System.Drawing.Size(28, 24)
        Me.TXTMed.TabIndex = 10
        Me.TXTMed.Visible = False
        '
        'TXTLast
        '
        Me.TXTLast.AutoCompleteCustomSource.AddRange(New String() {"Ahmed", "Mohammed", "Mahmoud", "Abd Allah ", "Hisham", "Sahar"})
        Me.TXTLast.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TXTLast.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXTLast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTLast.Location = New System.Drawing.Point(369, 59)
        Me.TXTLast.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TXTLast.MaxLength = 50
        Me.TXTLast.Name = "TXTLast"
        Me.TXTLast.Size = New System.Drawing.Size(189, 23)
        Me.TXTLast.TabIndex = 11
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(237, 155)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 27)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(1058, 523)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(82, 23)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Create File"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TXTFirst
        '
        Me.TXTFirst.AutoCompleteCustomSource.AddRange(New String() {"Ahmed", "Mohammed", "Mahmoud", "Abd Allah ", "Hisham", "Sahar"})
        Me.TXTFirst.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TXTFirst.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXTFirst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTFirst.Location = New System.Drawing.Point(155, 60)
        Me.TXTFirst.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TXTFirst.MaxLength = 50
        Me.TXTFirst.Name = "TXTFirst"
        Me.TXTFirst.Size = New System.Drawing.Size(189, 23)
        Me.TXTFirst.TabIndex = 9
        '
        'cmbTitle
        '
        Me.cmbTitle.BackColor = System.Drawing.Color.White
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Location = New System.Drawing.Point(14, 60)
        Me.cmbTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(125, 25)
        Me.cmbTitle.TabIndex = 8
        '
        'TXTMob
        '
        Me.TXTMob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXTMob.Location = New System.Drawing.Point(14, 116)
        Me.TXTMob.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TXTMob.MaxLength = 30
        Me.TXTMob.Name = "TXTMob"
        Me.TXTMob.Size = New System.Drawing.Size(189, 23)
        Me.TXTMob.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 17)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Mobile"
        '
        'CmdClear
        '
        Me.CmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdClear.ForeColor = System.Drawing.Color.Navy
        Me.CmdClear.Location = New System.Drawing.Point(1081, 498)
        Me.CmdClear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(71, 30)
        Me.CmdClear.TabIndex = 34
        Me.CmdClear.Text = "Clear"
        Me.CmdClear.UseVisualStyleBackColor = True
        Me.CmdClear.Visible = False
        '
        'txtPatient
        '
        Me.txtPatient.BackColor = System.Drawing.SystemColors.Window
        Me.txtPatient.Location = New System.Drawing.Point(12, 33)
        Me.txtPatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPatient.MaxLength = 255
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(511, 24)
        Me.txtPatient.TabIndex = 116
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(529, 32)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(99, 24)
        Me.Button6.TabIndex = 149
        Me.Button6.Text = "New Patient"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(76, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 17)
        Me.Label20.TabIndex = 150
        Me.Label20.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(11, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(171, 17)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Patient has no file yet!"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(255, 92)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(14, 17)
        Me.Label53.TabIndex = 146
        Me.Label53.Text = "*"
        '
        'cmbSex
        '
        Me.cmbSex.BackColor = System.Drawing.Color.White
        Me.cmbSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSex.FormattingEnabled = True
        Me.cmbSex.Location = New System.Drawing.Point(215, 115)
        Me.cmbSex.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(102, 25)
        Me.cmbSex.TabIndex = 144
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(205, 92)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 17)
        Me.Label32.TabIndex = 145
        Me.Label32.Text = "Sex"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(331, 114)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(227, 25)
        Me.ComboBox2.TabIndex = 142
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(408, 92)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 17)
        Me.Label37.TabIndex = 147
        Me.Label37.Text = "*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(332, 92)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 17)
        Me.Label38.TabIndex = 143
        Me.Label38.Text = "Doctor"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(87, 97)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 17)
        Me.Label21.TabIndex = 148
        Me.Label21.Text = "*"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(73, 36)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 17)
        Me.Label22.TabIndex = 149
        Me.Label22.Text = "*"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(255, 36)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 17)
        Me.Label25.TabIndex = 150
        Me.Label25.Text = "*"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(457, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 17)
        Me.Label26.TabIndex = 151
        Me.Label26.Text = "*"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label27.Image = My.Resources.Resources.close
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label27.Location = New System.Drawing.Point(546, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 21)
        Me.Label27.TabIndex = 152
        '
        'FrmAPP_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 464)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.PnlPatient)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.pPoss)
        Me.Controls.Add(Me.txtPatient)
        Me.Controls.Add(Me.TXTMed)
        Me.Controls.Add(Me.PnlStatus)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.TxtNotes)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.CmdInvoice)
        Me.Controls.Add(Me.CmdClear)
        Me.Controls.Add(Me.CmdFollow)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.CmbTo)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbPatient)
        Me.Controls.Add(Me.TxtMobile)
        Me.Controls.Add(Me.cmbDoctor)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CmbStatus)
        Me.Controls.Add(Me.CmbFrom)
        Me.Controls.Add(Me.DtPicker)
        Me.Controls.Add(Me.Label20)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAPP_Info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appointments"
        CType(Me.ErrProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlStatus.ResumeLayout(False)
        Me.PnlStatus.PerformLayout()
        Me.pPoss.ResumeLayout(False)
        Me.pPoss.PerformLayout()
        CType(Me.gridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPatient.ResumeLayout(False)
        Me.PnlPatient.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
