Public Class frmBackup

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        BackUP()
        MsgBox(msgSuccess, MsgBoxStyle.Information, Clinic)
    End Sub
End Class
