''' <summary>
''' Patient Prescription: a part of the larger program that this source does not hold.
''' Only the members its callers use are here.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class PatientPrescription
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbPatient = New System.Windows.Forms.ComboBox
        Me.cmbSePat = New System.Windows.Forms.ComboBox
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.cmbSeDoctor = New System.Windows.Forms.ComboBox
        Me.Name = "PatientPrescription"
        Me.Text = "Patient Prescription"
    End Sub
    Friend WithEvents cmbPatient As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSePat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSeDoctor As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Called by frmDoctorStuff and frmPatFile after they change the doctors or patients.
    ''' </summary>
    Public Sub gridView()
    End Sub

    Public Sub gridViewDia()
    End Sub
End Class
