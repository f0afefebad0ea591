''' <summary>
''' Purchase: a part of the larger program that this source does not hold.
''' Only the members its callers use are here.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmPurchases
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbDoctor = New System.Windows.Forms.ComboBox
        Me.cmbseDoctor = New System.Windows.Forms.ComboBox
        Me.Name = "frmPurchases"
        Me.Text = "Purchase"
    End Sub
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents cmbseDoctor As System.Windows.Forms.ComboBox
End Class
