<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReminder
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Birth = New System.Windows.Forms.TabPage
        Me.gridBirth = New System.Windows.Forms.DataGridView
        Me.tabFollow = New System.Windows.Forms.TabPage
        Me.gridFollow = New System.Windows.Forms.DataGridView
        Me.tabProducts = New System.Windows.Forms.TabPage
        Me.gridProducts = New System.Windows.Forms.DataGridView
        Me.tabEvents = New System.Windows.Forms.TabPage
        Me.gridEvents = New System.Windows.Forms.DataGridView
        Me.tabInvoices = New System.Windows.Forms.TabPage
        Me.gridInvoices = New System.Windows.Forms.DataGridView
        Me.tabExpenses = New System.Windows.Forms.TabPage
        Me.gridExpenses = New System.Windows.Forms.DataGridView
        Me.tabAdvanced = New System.Windows.Forms.TabPage
        Me.gridAdvanced = New System.Windows.Forms.DataGridView
        Me.TabControl1.SuspendLayout()
        Me.Birth.SuspendLayout()
        CType(Me.gridBirth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFollow.SuspendLayout()
        CType(Me.gridFollow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProducts.SuspendLayout()
        CType(Me.gridProducts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEvents.SuspendLayout()
        CType(Me.gridEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInvoices.SuspendLayout()
        CType(Me.gridInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabExpenses.SuspendLayout()
        CType(Me.gridExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAdvanced.SuspendLayout()
        CType(Me.gridAdvanced, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Birth)
        Me.TabControl1.Controls.Add(Me.tabFollow)
        Me.TabControl1.Controls.Add(Me.tabProducts)
        Me.TabControl1.Controls.Add(Me.tabEvents)
        Me.TabControl1.Controls.Add(Me.tabInvoices)
        Me.TabControl1.Controls.Add(Me.tabExpenses)
        Me.TabControl1.Controls.Add(Me.tabAdvanced)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(760, 400)
        Me.TabControl1.TabIndex = 0
        '
        'Birth
        '
        Me.Birth.Controls.Add(Me.gridBirth)
        Me.Birth.Location = New System.Drawing.Point(4, 22)
        Me.Birth.Name = "Birth"
        Me.Birth.Size = New System.Drawing.Size(752, 374)
        Me.Birth.TabIndex = 0
        Me.Birth.Text = "Birthdays"
        Me.Birth.UseVisualStyleBackColor = True
        '
        'gridBirth
        '
        Me.gridBirth.AllowUserToAddRows = False
        Me.gridBirth.AllowUserToDeleteRows = False
        Me.gridBirth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridBirth.Location = New System.Drawing.Point(0, 0)
        Me.gridBirth.Name = "gridBirth"
        Me.gridBirth.ReadOnly = True
        Me.gridBirth.Size = New System.Drawing.Size(752, 374)
        Me.gridBirth.TabIndex = 0
        '
        'tabFollow
        '
        Me.tabFollow.Controls.Add(Me.gridFollow)
        Me.tabFollow.Location = New System.Drawing.Point(4, 22)
        Me.tabFollow.Name = "tabFollow"
        Me.tabFollow.Size = New System.Drawing.Size(752, 374)
        Me.tabFollow.TabIndex = 1
        Me.tabFollow.Text = "Follow up Calls"
        Me.tabFollow.UseVisualStyleBackColor = True
        '
        'gridFollow
        '
        Me.gridFollow.AllowUserToAddRows = False
        Me.gridFollow.AllowUserToDeleteRows = False
        Me.gridFollow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridFollow.Location = New System.Drawing.Point(0, 0)
        Me.gridFollow.Name = "gridFollow"
        Me.gridFollow.ReadOnly = True
        Me.gridFollow.Size = New System.Drawing.Size(752, 374)
        Me.gridFollow.TabIndex = 0
        '
        'tabProducts
        '
        Me.tabProducts.Controls.Add(Me.gridProducts)
        Me.tabProducts.Location = New System.Drawing.Point(4, 22)
        Me.tabProducts.Name = "tabProducts"
        Me.tabProducts.Size = New System.Drawing.Size(752, 374)
        Me.tabProducts.TabIndex = 2
        Me.tabProducts.Text = "Re-order Products"
        Me.tabProducts.UseVisualStyleBackColor = True
        '
        'gridProducts
        '
        Me.gridProducts.AllowUserToAddRows = False
        Me.gridProducts.AllowUserToDeleteRows = False
        Me.gridProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridProducts.Location = New System.Drawing.Point(0, 0)
        Me.gridProducts.Name = "gridProducts"
        Me.gridProducts.ReadOnly = True
        Me.gridProducts.Size = New System.Drawing.Size(752, 374)
        Me.gridProducts.TabIndex = 0
        '
        'tabEvents
        '
        Me.tabEvents.Controls.Add(Me.gridEvents)
        Me.tabEvents.Location = New System.Drawing.Point(4, 22)
        Me.tabEvents.Name = "tabEvents"
        Me.tabEvents.Size = New System.Drawing.Size(752, 374)
        Me.tabEvents.TabIndex = 3
        Me.tabEvents.Text = "Events"
        Me.tabEvents.UseVisualStyleBackColor = True
        '
        'gridEvents
        '
        Me.gridEvents.AllowUserToAddRows = False
        Me.gridEvents.AllowUserToDeleteRows = False
        Me.gridEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEvents.Location = New System.Drawing.Point(0, 0)
        Me.gridEvents.Name = "gridEvents"
        Me.gridEvents.ReadOnly = True
        Me.gridEvents.Size = New System.Drawing.Size(752, 374)
        Me.gridEvents.TabIndex = 0
        '
        'tabInvoices
        '
        Me.tabInvoices.Controls.Add(Me.gridInvoices)
        Me.tabInvoices.Location = New System.Drawing.Point(4, 22)
        Me.tabInvoices.Name = "tabInvoices"
        Me.tabInvoices.Size = New System.Drawing.Size(752, 374)
        Me.tabInvoices.TabIndex = 4
        Me.tabInvoices.Text = "Invoices Due"
        Me.tabInvoices.UseVisualStyleBackColor = True
        '
        'gridInvoices
        '
        Me.gridInvoices.AllowUserToAddRows = False
        Me.gridInvoices.AllowUserToDeleteRows = False
        Me.gridInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridInvoices.Location = New System.Drawing.Point(0, 0)
        Me.gridInvoices.Name = "gridInvoices"
        Me.gridInvoices.ReadOnly = True
        Me.gridInvoices.Size = New System.Drawing.Size(752, 374)
        Me.gridInvoices.TabIndex = 0
        '
        'tabExpenses
        '
        Me.tabExpenses.Controls.Add(Me.gridExpenses)
        Me.tabExpenses.Location = New System.Drawing.Point(4, 22)
        Me.tabExpenses.Name = "tabExpenses"
        Me.tabExpenses.Size = New System.Drawing.Size(752, 374)
        Me.tabExpenses.TabIndex = 5
        Me.tabExpenses.Text = "Unpaid Expenses"
        Me.tabExpenses.UseVisualStyleBackColor = True
        '
        'gridExpenses
        '
        Me.gridExpenses.AllowUserToAddRows = False
        Me.gridExpenses.AllowUserToDeleteRows = False
        Me.gridExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridExpenses.Location = New System.Drawing.Point(0, 0)
        Me.gridExpenses.Name = "gridExpenses"
        Me.gridExpenses.ReadOnly = True
        Me.gridExpenses.Size = New System.Drawing.Size(752, 374)
        Me.gridExpenses.TabIndex = 0
        '
        'tabAdvanced
        '
        Me.tabAdvanced.Controls.Add(Me.gridAdvanced)
        Me.tabAdvanced.Location = New System.Drawing.Point(4, 22)
        Me.tabAdvanced.Name = "tabAdvanced"
        Me.tabAdvanced.Size = New System.Drawing.Size(752, 374)
        Me.tabAdvanced.TabIndex = 6
        Me.tabAdvanced.Text = "Advanced Payments Expenses"
        Me.tabAdvanced.UseVisualStyleBackColor = True
        '
        'gridAdvanced
        '
        Me.gridAdvanced.AllowUserToAddRows = False
        Me.gridAdvanced.AllowUserToDeleteRows = False
        Me.gridAdvanced.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAdvanced.Location = New System.Drawing.Point(0, 0)
        Me.gridAdvanced.Name = "gridAdvanced"
        Me.gridAdvanced.ReadOnly = True
        Me.gridAdvanced.Size = New System.Drawing.Size(752, 374)
        Me.gridAdvanced.TabIndex = 0
        '
        'FrmReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 400)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmReminder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reminders"
        Me.TabControl1.ResumeLayout(False)
        Me.Birth.ResumeLayout(False)
        CType(Me.gridBirth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFollow.ResumeLayout(False)
        CType(Me.gridFollow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProducts.ResumeLayout(False)
        CType(Me.gridProducts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEvents.ResumeLayout(False)
        CType(Me.gridEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInvoices.ResumeLayout(False)
        CType(Me.gridInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabExpenses.ResumeLayout(False)
        CType(Me.gridExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAdvanced.ResumeLayout(False)
        CType(Me.gridAdvanced, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Birth As System.Windows.Forms.TabPage
    Friend WithEvents gridBirth As System.Windows.Forms.DataGridView
    Friend WithEvents tabFollow As System.Windows.Forms.TabPage
    Friend WithEvents gridFollow As System.Windows.Forms.DataGridView
    Friend WithEvents tabProducts As System.Windows.Forms.TabPage
    Friend WithEvents gridProducts As System.Windows.Forms.DataGridView
    Friend WithEvents tabEvents As System.Windows.Forms.TabPage
    Friend WithEvents gridEvents As System.Windows.Forms.DataGridView
    Friend WithEvents tabInvoices As System.Windows.Forms.TabPage
    Friend WithEvents gridInvoices As System.Windows.Forms.DataGridView
    Friend WithEvents tabExpenses As System.Windows.Forms.TabPage
    Friend WithEvents gridExpenses As System.Windows.Forms.DataGridView
    Friend WithEvents tabAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents gridAdvanced As System.Windows.Forms.DataGridView
End Class
