Public Class frmRestore

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The shared connection holds the database file open; State() opens it again.
            cn.Close()
            System.IO.File.Copy(OpenFileDialog1.FileName, appPath, True)
            MsgBox(msgSuccess, MsgBoxStyle.Information, Clinic)
        End If
    End Sub
End Class
