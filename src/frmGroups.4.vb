Imports MySql.Data.MySqlClient


Partial Public Class frmGroups
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the entry box before showing the add-nationality panel, so no earlier text is carried
    ''' into a new entry.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        TextBox1.Text = ""
        Panal1.Visible = True
    End Sub

    ''' <summary>
    ''' Closes the add-nationality panel without saving and discards whatever was typed.
    ''' </summary>
    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label56.Click
        Panal1.Visible = False
        TextBox1.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Trim makes a box holding only spaces count as blank, so no whitespace-only nationality
        ' is stored.
        If Trim(TextBox1.Text) = "" Then
            Err.SetError(TextBox1, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If
        State()
        ' The new key is one more than the current largest locationId; for example, a largest id
        ' of 12 gives the new row id 13.
        Sql = "Select Max(locationId) From PATIENT_NATIONALITY"
        cmd.CommandText = Sql
        Dim max As Integer = cmd.ExecuteScalar
        Sql = "Insert Into PATIENT_NATIONALITY(locationId,location)Values(?,?)"
        cmd.CommandText = Sql
        ' cmd is shared with the other handlers, so old parameters are cleared first; the "?"
        ' placeholders bind in the order they are added, which must match the column list.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", max + 1)
        cmd.Parameters.AddWithValue("?", Trim(TextBox1.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, , msgTitle)
        ' Reloads the country combo so the new nationality appears at once, sorted by name, under
        ' the "-- Select --" entry.
        LoadCombo(cmbcountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-- Select --", 0)
        TextBox1.Text = ""
        Panal1.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Lists deposits for the company in groub_id, optionally limited to a date range; the
    ''' parameters are added before CommandText is set, in the same order as the "?" marks.
    ''' </summary>
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearch.Click
        State()
        Sql = "SELECT Companies_Deposit.Deposit_Id, Companies_Deposit.Deposit_Amount, Companies_Deposit.Deposit_Date, PAYMENT_MODES.mode, Companies_Deposit.Deposit_PayMod FROM Companies_Deposit LEFT JOIN PAYMENT_MODES ON Companies_Deposit.Deposit_PayMod = PAYMENT_MODES.modeId WHERE Companies_Deposit.Company_Id=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", groub_id)
        If ChkDate.Checked Then
            ' Both bounds use .Date, so the range covers whole days from dtpFrom to dtpTo
            ' inclusive.
            Sql &= " AND Companies_Deposit.Deposit_Date BETWEEN ? AND ?"
            cmd.Parameters.AddWithValue("?", dtpFrom.Value.Date)
            cmd.Parameters.AddWithValue("?", dtpTo.Value.Date)
        End If
        ' ORDER BY is appended only after the optional date filter, so the WHERE clause stays
        ' complete.
        cmd.CommandText = Sql & " ORDER BY Companies_Deposit.Deposit_Date"
        Dim dsDeposit As New DataSet
        ad.SelectCommand = cmd
        ad.Fill(dsDeposit, "Companies_Deposit")
        cmd.Parameters.Clear()
        GrdPay.DataSource = dsDeposit.Tables("Companies_Deposit")
        ' Column indexes follow the SELECT order; column 0 (the deposit id) and column 4 (the
        ' pay-mode id) are hidden but still read on cell click.
        GrdPay.Columns(0).Visible = False
        GrdPay.Columns(1).HeaderCell.Value = "Deposit"
        GrdPay.Columns(2).HeaderCell.Value = "Date"
        GrdPay.Columns(3).HeaderCell.Value = "Pay Mode"
        GrdPay.Columns(4).Visible = False
        ' Resetting the selected deposit means an edit does nothing until a row of the new result
        ' is clicked.
        Deposit_Id = 0
    End Sub

    Private Sub GrdPay_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdPay.CellClick
        ' Clicks on the header row give RowIndex -1 and carry no data.
        If e.RowIndex < 0 Then Exit Sub
        With GrdPay.Rows(e.RowIndex)
            Deposit_Id = .Cells(0).Value
            TxtSEDeposit.Text = .Cells(1).Value.ToString
            DtpSeDate.Value = .Cells(2).Value
            ' The hidden pay-mode id in column 4, not the displayed mode name, is used to pick the
            ' combo entry.
            SelectCombo(cmbSePayMode, .Cells(4).Value, "")
        End With
    End Sub

    Private Sub CmdEditDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEditDeposit.Click
        ' Zero means no deposit row has been picked since the last search.
        If Deposit_Id = 0 Then Exit Sub
        ' IsNumeric also rejects blank text, so the CDbl conversion below is only reached with
        ' numeric input.
        If Not IsNumeric(TxtSEDeposit.Text) Then
            Err.SetError(TxtSEDeposit, "Cannot leave this Field blank")
            Exit Sub
        ElseIf cmbSePayMode.SelectedIndex = 0 Then
            Err.SetError(cmbSePayMode, "Please select one")
            Exit Sub
        Else
            Err.Clear()
        End If
        State()
        Sql = "Update Companies_Deposit Set Deposit_Amount=?,Deposit_Date=?,Deposit_PayMod=? Where Deposit_Id=?"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        ' Parameter order follows the SET list and then the WHERE key.
        cmd.Parameters.AddWithValue("?", CDbl(TxtSEDeposit.Text))
        cmd.Parameters.AddWithValue("?", DtpSeDate.Value.Date)
        cmd.Parameters.AddWithValue("?", GetItemData(cmbSePayMode, -1))
        cmd.Parameters.AddWithValue("?", Deposit_Id)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgEdited, , msgTitle)
        ' Re-running the search refreshes the grid and sets Deposit_Id back to 0, so a second edit
        ' needs a fresh row click.
        CmdSearch_Click(CmdSearch, e)
    End Sub

    ''' <summary>
    ''' Deletes the nationality selected in cmbcountry after confirmation and clears it from every
    ''' group that used it.
    ''' </summary>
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
            ' Each group id read earlier is converted to Integer into i.
            For Each i In Arr
                ' One update per group sets its country to Null, because its nationality row has
                ' just been deleted.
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
