' Hides two radio buttons whenever the print option changes, and defines location levels listed
' from hospital down to bed.
Partial Public Class FrmAdmissionsSt
    Inherits System.Windows.Forms.Form

#Region "Event handlers - Others"

    ''' <summary>
    ''' Fires on both checking and unchecking, so either change hides both buttons; nothing in this
    ''' code shows them again.
    ''' </summary>
    Private Sub RDGPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RDGPrint.CheckedChanged
        Me.RadioButton1.Visible = False
        Me.RadioButton2.Visible = False
    End Sub

#End Region

#Region "Nested types"

    ''' <summary>
    ''' With no explicit values, members number 0 through 5 in declared order, so Hospital is 0 and
    ''' Bed is 5.
    ''' </summary>
    Public Enum MyLocation
        Hospital
        Department
        Floor
        Ward
        Room
        Bed
    End Enum

#End Region

End Class
