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
        Me.SuspendLayout()
        '
        'cmbDoctor
        '
        Me.cmbDoctor.Name = "cmbDoctor"
        '
        'cmbdoc
        '
        Me.cmbdoc.Name = "cmbdoc"
        '
        'CmbOptDoctor
        '
        Me.CmbOptDoctor.Name = "CmbOptDoctor"
        '
        'CmbSePatient
        '
        Me.CmbSePatient.Name = "CmbSePatient"
        '
        'frmApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmApp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Appointments"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbdoc As System.Windows.Forms.ComboBox
    Friend WithEvents CmbOptDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbSePatient As System.Windows.Forms.ComboBox
End Class
