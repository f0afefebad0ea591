Imports MySql.Data.MySqlClient


Partial Public Class frmGroups
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        TextBox1.Text = ""
        Panal1.Visible = False
        If MsgBox(msgDeleteCo, vbYesNo, msgTitle) = vbYes Then
            State()
            Dim Arr As New ArrayList
            ' Group ids are read before the nationality is deleted, so the groups that had it can
            ' still be found and cleared afterwards.
            Sql = "Select groub_id From groubs Where group_country=@country"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@country", GetItemData(cmbcountry))
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                Do While Dr.Read
                    Arr.Add(Dr("groub_id"))
                Loop
            End If
            ' The reader must be closed before cmd runs another statement, since a MySQL
            ' connection allows only one open reader at a time.
            Dr.Close()
            Sql = "Delete From PATIENT_NATIONALITY Where locationId =@country"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@country", GetItemData(cmbcountry))
            cmd.ExecuteNonQuery()
            Dim i As Integer = 0
            For Each i In Arr
                Sql = "update groubs set group_country =Null where groub_id =@id"
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@id", i)
                cmd.ExecuteNonQuery()
            Next
            cmd.Parameters.Clear()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle) 'Delete
        End If
        ' These refresh steps run whether or not the deletion was confirmed.
        clearMe()
        GridView()
        ' Emptied before the reload so the removed nationality is not left among the old items.
        cmbcountry.Items.Clear()
        LoadCombo(cmbcountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-- Select --", 0)
    End Sub
End Class
