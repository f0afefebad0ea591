<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHosptal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmHosptal))
        Me.TxtFloor = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TxtWard = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.CmbDepartment = New System.Windows.Forms.ComboBox
        Me.CmbFloor = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtRoom = New System.Windows.Forms.TextBox
        Me.CmbWard = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GrdBed = New System.Windows.Forms.DataGridView
        Me.CmdDelete = New System.Windows.Forms.Button
        Me.CmdSave = New System.Windows.Forms.Button
        Me.TxtBed = New System.Windows.Forms.TextBox
        Me.CmbRoom = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.CmdClear = New System.Windows.Forms.Button
        Me.CmdEdit = New System.Windows.Forms.Button
        Me.PicDelDep = New System.Windows.Forms.PictureBox
        Me.PicAdDep = New System.Windows.Forms.PictureBox
        Me.PnlDep = New System.Windows.Forms.Panel
        Me.Label40 = New System.Windows.Forms.Label
        Me.PicCloseDep = New System.Windows.Forms.Label
        Me.CmdSaveDepartment = New System.Windows.Forms.Button
        Me.TxtDepartment = New System.Windows.Forms.TextBox
        Me.PicDelFloor = New System.Windows.Forms.PictureBox
        Me.PicAdFloor = New System.Windows.Forms.PictureBox
        Me.PicDelWard = New System.Windows.Forms.PictureBox
        Me.PicAdWard = New System.Windows.Forms.PictureBox
        Me.PicDelRoom = New System.Windows.Forms.PictureBox
        Me.PicAdRoom = New System.Windows.Forms.PictureBox
        Me.PnlRooms = New System.Windows.Forms.Panel
        Me.PicCloseRoom = New System.Windows.Forms.Label
        Me.CmdSaveRoom = New System.Windows.Forms.Button
        Me.PnlWard = New System.Windows.Forms.Panel
        Me.PicCloseWard = New System.Windows.Forms.Label
        Me.CmdSaveWard = New System.Windows.Forms.Button
        Me.PnlFloor = New System.Windows.Forms.Panel
        Me.PicCloseFloor = New System.Windows.Forms.Label
        Me.CmdSaveFloor = New System.Windows.Forms.Button
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdBed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelDep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAdDep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDep.SuspendLayout()
        CType(Me.PicDelFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAdFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelWard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAdWard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAdRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlRooms.SuspendLayout()
        Me.PnlWard.SuspendLayout()
        Me.PnlFloor.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtFloor
        '
        Me.TxtFloor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFloor.Location = New System.Drawing.Point(37, 13)
        Me.TxtFloor.Name = "TxtFloor"
        Me.TxtFloor.Size = New System.Drawing.Size(244, 20)
        Me.TxtFloor.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Floor"
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'TxtWard
        '
        Me.TxtWard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWard.Location = New System.Drawing.Point(37, 21)
        Me.TxtWard.Name = "TxtWard"
        Me.TxtWard.Size = New System.Drawing.Size(244, 20)
        Me.TxtWard.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(-1, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Ward"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(-1, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Department"
        '
        'CmbDepartment
        '
        Me.CmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepartment.FormattingEnabled = True
        Me.CmbDepartment.Location = New System.Drawing.Point(67, 13)
        Me.CmbDepartment.Name = "CmbDepartment"
        Me.CmbDepartment.Size = New System.Drawing.Size(270, 21)
        Me.CmbDepartment.TabIndex = 10
        '
        'CmbFloor
        '
        Me.CmbFloor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbFloor.FormattingEnabled = True
        Me.CmbFloor.Location = New System.Drawing.Point(67, 44)
        Me.CmbFloor.Name = "CmbFloor"
        Me.CmbFloor.Size = New System.Drawing.Size(270, 21)
        Me.CmbFloor.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Ward"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Floor"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-1, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Room"
        '
        'TxtRoom
        '
        Me.TxtRoom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtRoom.Location = New System.Drawing.Point(37, 16)
        Me.TxtRoom.Name = "TxtRoom"
        Me.TxtRoom.Size = New System.Drawing.Size(244, 20)
        Me.TxtRoom.TabIndex = 1
        '
        'CmbWard
        '
        Me.CmbWard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbWard.FormattingEnabled = True
        Me.CmbWard.Location = New System.Drawing.Point(67, 74)
        Me.CmbWard.Name = "CmbWard"
        Me.CmbWard.Size = New System.Drawing.Size(270, 21)
        Me.CmbWard.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Bed #"
        '
        'GrdBed
        '
        Me.GrdBed.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrdBed.Location = New System.Drawing.Point(6, 240)
        Me.GrdBed.Name = "GrdBed"
        Me.GrdBed.ReadOnly = True
        Me.GrdBed.Size = New System.Drawing.Size(617, 205)
        Me.GrdBed.TabIndex = 7
        '
        'CmdDelete
        '
        Me.CmdDelete.Location = New System.Drawing.Point(251, 207)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.CmdDelete.TabIndex = 5
        Me.CmdDelete.Text = "Delete"
        Me.CmdDelete.UseVisualStyleBackColor = True
        '
        'CmdSave
        '
        Me.CmdSave.Location = New System.Drawing.Point(170, 207)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(75, 23)
        Me.CmdSave.TabIndex = 3
        Me.CmdSave.Text = "Save"
        Me.CmdSave.UseVisualStyleBackColor = True
        '
        'TxtBed
        '
        Me.TxtBed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtBed.Location = New System.Drawing.Point(67, 134)
        Me.TxtBed.Name = "TxtBed"
        Me.TxtBed.Size = New System.Drawing.Size(270, 20)
        Me.TxtBed.TabIndex = 1
        '
        'CmbRoom
        '
        Me.CmbRoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRoom.FormattingEnabled = True
        Me.CmbRoom.Location = New System.Drawing.Point(67, 104)
        Me.CmbRoom.Name = "CmbRoom"
        Me.CmbRoom.Size = New System.Drawing.Size(270, 21)
        Me.CmbRoom.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Room #"
        '
        'CmdPrint
        '
        Me.CmdPrint.Location = New System.Drawing.Point(331, 208)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.CmdPrint.TabIndex = 2
        Me.CmdPrint.Text = "Print"
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'CmdClear
        '
        Me.CmdClear.Location = New System.Drawing.Point(7, 208)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(75, 23)
        Me.CmdClear.TabIndex = 1
        Me.CmdClear.Text = "Clear"
        Me.CmdClear.UseVisualStyleBackColor = True
        '
        'CmdEdit
        '
        Me.CmdEdit.Location = New System.Drawing.Point(88, 207)
        Me.CmdEdit.Name = "CmdEdit"
        Me.CmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.CmdEdit.TabIndex = 0
        Me.CmdEdit.Text = "Edit"
        Me.CmdEdit.UseVisualStyleBackColor = True
        '
        'PicDelDep
        '
        Me.PicDelDep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelDep.Image = My.Resources.Resources.delete1
        Me.PicDelDep.Location = New System.Drawing.Point(361, 13)
        Me.PicDelDep.Name = "PicDelDep"
        Me.PicDelDep.Size = New System.Drawing.Size(16, 21)
        Me.PicDelDep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelDep.TabIndex = 66
        Me.PicDelDep.TabStop = False
        Me.PicDelDep.Tag = "Delete"
        '
        'PicAdDep
        '
        Me.PicAdDep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAdDep.Image = My.Resources.Resources.addnew
        Me.PicAdDep.Location = New System.Drawing.Point(343, 13)
        Me.PicAdDep.Name = "PicAdDep"
        Me.PicAdDep.Size = New System.Drawing.Size(16, 21)
        Me.PicAdDep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAdDep.TabIndex = 65
        Me.PicAdDep.TabStop = False
        Me.PicAdDep.Tag = "Add New"
        '
        'PnlDep
        '
        Me.PnlDep.BackColor = System.Drawing.Color.Thistle
        Me.PnlDep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDep.Controls.Add(Me.Label40)
        Me.PnlDep.Controls.Add(Me.PicCloseDep)
        Me.PnlDep.Controls.Add(Me.CmdSaveDepartment)
        Me.PnlDep.Controls.Add(Me.TxtDepartment)
        Me.PnlDep.Location = New System.Drawing.Point(68, 35)
        Me.PnlDep.Name = "PnlDep"
        Me.PnlDep.Size = New System.Drawing.Size(310, 71)
        Me.PnlDep.TabIndex = 67
        Me.PnlDep.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 19)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(62, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Department"
        '
        'PicCloseDep
        '
        Me.PicCloseDep.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCloseDep.Image = CType(resources.GetObject("PicCloseDep.Image"), System.Drawing.Image)
        Me.PicCloseDep.Location = New System.Drawing.Point(287, -1)
        Me.PicCloseDep.Name = "PicCloseDep"
        Me.PicCloseDep.Size = New System.Drawing.Size(22, 20)
        Me.PicCloseDep.TabIndex = 5
        '
        'CmdSaveDepartment
        '
        Me.CmdSaveDepartment.Location = New System.Drawing.Point(70, 42)
        Me.CmdSaveDepartment.Name = "CmdSaveDepartment"
        Me.CmdSaveDepartment.Size = New System.Drawing.Size(60, 23)
        Me.CmdSaveDepartment.TabIndex = 3
        Me.CmdSaveDepartment.Text = "Save"
        Me.CmdSaveDepartment.UseVisualStyleBackColor = True
        '
        'TxtDepartment
        '
        Me.TxtDepartment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDepartment.Location = New System.Drawing.Point(70, 17)
        Me.TxtDepartment.MaxLength = 50
        Me.TxtDepartment.Name = "TxtDepartment"
        Me.TxtDepartment.Size = New System.Drawing.Size(211, 20)
        Me.TxtDepartment.TabIndex = 1
        '
        'PicDelFloor
        '
        Me.PicDelFloor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelFloor.Image = My.Resources.Resources.delete1
        Me.PicDelFloor.Location = New System.Drawing.Point(361, 44)
        Me.PicDelFloor.Name = "PicDelFloor"
        Me.PicDelFloor.Size = New System.Drawing.Size(16, 21)
        Me.PicDelFloor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelFloor.TabIndex = 69
        Me.PicDelFloor.TabStop = False
        Me.PicDelFloor.Tag = "Delete"
        '
        'PicAdFloor
        '
        Me.PicAdFloor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAdFloor.Image = My.Resources.Resources.addnew
        Me.PicAdFloor.Location = New System.Drawing.Point(343, 44)
        Me.PicAdFloor.Name = "PicAdFloor"
        Me.PicAdFloor.Size = New System.Drawing.Size(16, 21)
        Me.PicAdFloor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAdFloor.TabIndex = 68
        Me.PicAdFloor.TabStop = False
        Me.PicAdFloor.Tag = "Add New"
        '
        'PicDelWard
        '
        Me.PicDelWard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelWard.Image = My.Resources.Resources.delete1
        Me.PicDelWard.Location = New System.Drawing.Point(361, 74)
        Me.PicDelWard.Name = "PicDelWard"
        Me.PicDelWard.Size = New System.Drawing.Size(16, 21)
        Me.PicDelWard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelWard.TabIndex = 71
        Me.PicDelWard.TabStop = False
        Me.PicDelWard.Tag = "Delete"
        '
        'PicAdWard
        '
        Me.PicAdWard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAdWard.Image = My.Resources.Resources.addnew
        Me.PicAdWard.Location = New System.Drawing.Point(343, 74)
        Me.PicAdWard.Name = "PicAdWard"
        Me.PicAdWard.Size = New System.Drawing.Size(16, 21)
        Me.PicAdWard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAdWard.TabIndex = 70
        Me.PicAdWard.TabStop = False
        Me.PicAdWard.Tag = "Add New"
        '
        'PicDelRoom
        '
        Me.PicDelRoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelRoom.Image = My.Resources.Resources.delete1
        Me.PicDelRoom.Location = New System.Drawing.Point(361, 104)
        Me.PicDelRoom.Name = "PicDelRoom"
        Me.PicDelRoom.Size = New System.Drawing.Size(16, 21)
        Me.PicDelRoom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicDelRoom.TabIndex = 73
        Me.PicDelRoom.TabStop = False
        Me.PicDelRoom.Tag = "Delete"
        '
        'PicAdRoom
        '
        Me.PicAdRoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicAdRoom.Image = My.Resources.Resources.addnew
        Me.PicAdRoom.Location = New System.Drawing.Point(343, 104)
        Me.PicAdRoom.Name = "PicAdRoom"
        Me.PicAdRoom.Size = New System.Drawing.Size(16, 21)
        Me.PicAdRoom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicAdRoom.TabIndex = 72
        Me.PicAdRoom.TabStop = False
        Me.PicAdRoom.Tag = "Add New"
        '
        'PnlRooms
        '
        Me.PnlRooms.BackColor = System.Drawing.Color.Thistle
        Me.PnlRooms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRooms.Controls.Add(Me.Label11)
        Me.PnlRooms.Controls.Add(Me.PicCloseRoom)
        Me.PnlRooms.Controls.Add(Me.CmdSaveRoom)
        Me.PnlRooms.Controls.Add(Me.TxtRoom)
        Me.PnlRooms.Location = New System.Drawing.Point(69, 131)
        Me.PnlRooms.Name = "PnlRooms"
        Me.PnlRooms.Size = New System.Drawing.Size(310, 71)
        Me.PnlRooms.TabIndex = 74
        Me.PnlRooms.Visible = False
        '
        'PicCloseRoom
        '
        Me.PicCloseRoom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCloseRoom.Image = CType(resources.GetObject("PicCloseRoom.Image"), System.Drawing.Image)
        Me.PicCloseRoom.Location = New System.Drawing.Point(287, -1)
        Me.PicCloseRoom.Name = "PicCloseRoom"
        Me.PicCloseRoom.Size = New System.Drawing.Size(22, 20)
        Me.PicCloseRoom.TabIndex = 5
        '
        'CmdSaveRoom
        '
        Me.CmdSaveRoom.Location = New System.Drawing.Point(70, 42)
        Me.CmdSaveRoom.Name = "CmdSaveRoom"
        Me.CmdSaveRoom.Size = New System.Drawing.Size(60, 23)
        Me.CmdSaveRoom.TabIndex = 3
        Me.CmdSaveRoom.Text = "Save"
        Me.CmdSaveRoom.UseVisualStyleBackColor = True
        '
        'PnlWard
        '
        Me.PnlWard.BackColor = System.Drawing.Color.Thistle
        Me.PnlWard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlWard.Controls.Add(Me.PicCloseWard)
        Me.PnlWard.Controls.Add(Me.CmdSaveWard)
        Me.PnlWard.Controls.Add(Me.Label13)
        Me.PnlWard.Controls.Add(Me.TxtWard)
        Me.PnlWard.Location = New System.Drawing.Point(69, 97)
        Me.PnlWard.Name = "PnlWard"
        Me.PnlWard.Size = New System.Drawing.Size(310, 71)
        Me.PnlWard.TabIndex = 75
        Me.PnlWard.Visible = False
        '
        'PicCloseWard
        '
        Me.PicCloseWard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCloseWard.Image = CType(resources.GetObject("PicCloseWard.Image"), System.Drawing.Image)
        Me.PicCloseWard.Location = New System.Drawing.Point(287, -1)
        Me.PicCloseWard.Name = "PicCloseWard"
        Me.PicCloseWard.Size = New System.Drawing.Size(22, 20)
        Me.PicCloseWard.TabIndex = 5
        '
        'CmdSaveWard
        '
        Me.CmdSaveWard.Location = New System.Drawing.Point(70, 43)
        Me.CmdSaveWard.Name = "CmdSaveWard"
        Me.CmdSaveWard.Size = New System.Drawing.Size(60, 23)
        Me.CmdSaveWard.TabIndex = 3
        Me.CmdSaveWard.Text = "Save"
        Me.CmdSaveWard.UseVisualStyleBackColor = True
        '
        'PnlFloor
        '
        Me.PnlFloor.BackColor = System.Drawing.Color.Thistle
        Me.PnlFloor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlFloor.Controls.Add(Me.PicCloseFloor)
        Me.PnlFloor.Controls.Add(Me.CmdSaveFloor)
        Me.PnlFloor.Controls.Add(Me.Label4)
        Me.PnlFloor.Controls.Add(Me.TxtFloor)
        Me.PnlFloor.Location = New System.Drawing.Point(68, 68)
        Me.PnlFloor.Name = "PnlFloor"
        Me.PnlFloor.Size = New System.Drawing.Size(310, 71)
        Me.PnlFloor.TabIndex = 76
        Me.PnlFloor.Visible = False
        '
        'PicCloseFloor
        '
        Me.PicCloseFloor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicCloseFloor.Image = CType(resources.GetObject("PicCloseFloor.Image"), System.Drawing.Image)
        Me.PicCloseFloor.Location = New System.Drawing.Point(287, -1)
        Me.PicCloseFloor.Name = "PicCloseFloor"
        Me.PicCloseFloor.Size = New System.Drawing.Size(22, 20)
        Me.PicCloseFloor.TabIndex = 5
        '
        'CmdSaveFloor
        '
        Me.CmdSaveFloor.Location = New System.Drawing.Point(71, 43)
        Me.CmdSaveFloor.Name = "CmdSaveFloor"
        Me.CmdSaveFloor.Size = New System.Drawing.Size(60, 23)
        Me.CmdSaveFloor.TabIndex = 3
        Me.CmdSaveFloor.Text = "Save"
        Me.CmdSaveFloor.UseVisualStyleBackColor = True
        '
        'FrmHosptal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 448)
        Me.Controls.Add(Me.PnlDep)
        Me.Controls.Add(Me.PnlRooms)
        Me.Controls.Add(Me.PnlWard)
        Me.Controls.Add(Me.PnlFloor)
        Me.Controls.Add(Me.GrdBed)
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PicDelRoom)
        Me.Controls.Add(Me.TxtBed)
        Me.Controls.Add(Me.PicAdRoom)
        Me.Controls.Add(Me.PicDelWard)
        Me.Controls.Add(Me.PicAdWard)
        Me.Controls.Add(Me.PicDelFloor)
        Me.Controls.Add(Me.PicAdFloor)
        Me.Controls.Add(Me.PicDelDep)
        Me.Controls.Add(Me.PicAdDep)
        Me.Controls.Add(Me.CmbRoom)
        Me.Controls.Add(Me.CmbWard)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CmbFloor)
        Me.Controls.Add(Me.CmbDepartment)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CmdClear)
        Me.Controls.Add(Me.CmdEdit)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmHosptal"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hospital Structure"
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdBed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelDep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAdDep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDep.ResumeLayout(False)
        Me.PnlDep.PerformLayout()
        CType(Me.PicDelFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAdFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelWard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAdWard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicAdRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlRooms.ResumeLayout(False)
        Me.PnlRooms.PerformLayout()
        Me.PnlWard.ResumeLayout(False)
        Me.PnlWard.PerformLayout()
        Me.PnlFloor.ResumeLayout(False)
        Me.PnlFloor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdPrint As System.Windows.Forms.Button
    Friend WithEvents CmdClear As System.Windows.Forms.Button
    Friend WithEvents CmdEdit As System.Windows.Forms.Button
    Friend WithEvents TxtFloor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmbDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents CmbFloor As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtWard As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbWard As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtRoom As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents CmbRoom As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GrdBed As System.Windows.Forms.DataGridView
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents TxtBed As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PicDelRoom As System.Windows.Forms.PictureBox
    Friend WithEvents PicAdRoom As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelWard As System.Windows.Forms.PictureBox
    Friend WithEvents PicAdWard As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelFloor As System.Windows.Forms.PictureBox
    Friend WithEvents PicAdFloor As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelDep As System.Windows.Forms.PictureBox
    Friend WithEvents PicAdDep As System.Windows.Forms.PictureBox
    Friend WithEvents PnlDep As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PicCloseDep As System.Windows.Forms.Label
    Friend WithEvents CmdSaveDepartment As System.Windows.Forms.Button
    Friend WithEvents TxtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents PnlFloor As System.Windows.Forms.Panel
    Friend WithEvents PicCloseFloor As System.Windows.Forms.Label
    Friend WithEvents CmdSaveFloor As System.Windows.Forms.Button
    Friend WithEvents PnlWard As System.Windows.Forms.Panel
    Friend WithEvents PicCloseWard As System.Windows.Forms.Label
    Friend WithEvents CmdSaveWard As System.Windows.Forms.Button
    Friend WithEvents PnlRooms As System.Windows.Forms.Panel
    Friend WithEvents PicCloseRoom As System.Windows.Forms.Label
    Friend WithEvents CmdSaveRoom As System.Windows.Forms.Button
End Class
