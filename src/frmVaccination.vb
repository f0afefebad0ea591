''' <summary>
''' Vaccination: a part of the larger program that this source does not hold.
''' Only the members its callers use are here.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmVaccination
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name = "frmVaccination"
        Me.Text = "Vaccination"
    End Sub
End Class
