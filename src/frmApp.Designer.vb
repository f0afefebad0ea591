<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.cmbdoc = New System.Windows.Forms.ComboBox
        Me.CmbOptDoctor = New System.Windows.Forms.ComboBox
        Me.CmbSePatient = New System.Windows.Forms.ComboBox
        Me.DtPicker = New System.Windows.Forms.DateTimePicker
        Me.grd_Apps = New System.Windows.Forms.DataGridView
        Me.AppFrom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AppTo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AppPatient = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AppStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AppNotes = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grd_Apps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbDoctor
        '
        Me.cmbDoctor.Name = "cmbDoctor"
        '
        'cmbdoc
        '
        Me.cmbdoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbdoc.Location = New System.Drawing.Point(200, 5)
        Me.cmbdoc.Name = "cmbdoc"
        Me.cmbdoc.Size = New System.Drawing.Size(200, 21)
        Me.cmbdoc.TabIndex = 1
        '
        'CmbOptDoctor
        '
        Me.CmbOptDoctor.Name = "CmbOptDoctor"
        '
        'CmbSePatient
        '
        Me.CmbSePatient.Name = "CmbSePatient"
        '
        'DtPicker
        '
        Me.DtPicker.Location = New System.Drawing.Point(5, 5)
        Me.DtPicker.Name = "DtPicker"
        Me.DtPicker.Size = New System.Drawing.Size(189, 20)
        Me.DtPicker.TabIndex = 0
        '
        'grd_Apps
        '
        Me.grd_Apps.AllowUserToAddRows = False
        Me.grd_Apps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grd_Apps.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grd_Apps.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AppFrom, Me.AppTo, Me.AppPatient, Me.AppStatus, Me.AppNotes})
        Me.grd_Apps.Location = New System.Drawing.Point(5, 32)
        Me.grd_Apps.MultiSelect = False
        Me.grd_Apps.Name = "grd_Apps"
        Me.grd_Apps.ReadOnly = True
        Me.grd_Apps.RowHeadersVisible = False
        Me.grd_Apps.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grd_Apps.Size = New System.Drawing.Size(590, 363)
        Me.grd_Apps.TabIndex = 2
        '
        'AppFrom
        '
        Me.AppFrom.HeaderText = "From"
        Me.AppFrom.Name = "AppFrom"
        '
        'AppTo
        '
        Me.AppTo.HeaderText = "To"
        Me.AppTo.Name = "AppTo"
        '
        'AppPatient
        '
        Me.AppPatient.HeaderText = "Patient"
        Me.AppPatient.Name = "AppPatient"
        '
        'AppStatus
        '
        Me.AppStatus.HeaderText = "Status"
        Me.AppStatus.Name = "AppStatus"
        '
        'AppNotes
        '
        Me.AppNotes.HeaderText = "Notes"
        Me.AppNotes.Name = "AppNotes"
        '
        'frmApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.grd_Apps)
        Me.Controls.Add(Me.cmbdoc)
        Me.Controls.Add(Me.DtPicker)
        Me.Name = "frmApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Appointments"
        CType(Me.grd_Apps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbdoc As System.Windows.Forms.ComboBox
    Friend WithEvents CmbOptDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSePatient As System.Windows.Forms.ComboBox
    Friend WithEvents DtPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents grd_Apps As System.Windows.Forms.DataGridView
    Friend WithEvents AppFrom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppTo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppPatient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AppNotes As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
