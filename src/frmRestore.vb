Public Class frmRestore

    Private Sub cmdRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestore.Click
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The shared connection holds the database file open; State() opens it again.
            cn.Close()
            ' Written into the existing file: Mono's path mapping would put a new file into the sample
            ' sheets' "Database" folder beside "DataBase".
            Using db As New System.IO.FileStream(appPath.Replace("\", "/"), System.IO.FileMode.Truncate)
                Dim backup() As Byte = System.IO.File.ReadAllBytes(OpenFileDialog1.FileName)
                db.Write(backup, 0, backup.Length)
            End Using
            MsgBox(msgSuccess, MsgBoxStyle.Information, Clinic)
        End If
    End Sub
End Class
