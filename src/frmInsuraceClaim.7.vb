' Deletes the loaded claim once the user confirms, removing its ClamInsurance row then its
' ChargeClaim rows, and clears the insurance and charge sections before refreshing the grid.
Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Zero means no claim is loaded, so nothing is asked or deleted.
        If ClamId = 0 Then Exit Sub

        If (MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes) Then

            State()
            Sql = "Delete From ClamInsurance Where Clam_Id=" & ClamId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "Delete From ChargeClaim Where Clam_Id=" & ClamId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)

            ClearInsurance()
            ClearCharge()
            gridview()
        End If

    End Sub


End Class
