''' <summary>
''' Expenses: a part of the larger program that this source does not hold.
''' Only the members its callers use are here.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class frmExpenses
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name = "frmExpenses"
        Me.Text = "Expenses"
    End Sub
End Class
