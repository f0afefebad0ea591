' Shows the payments and balance for one chosen invoice, or for all of the current patient's
' invoices, and opens the invoice reports. Choosing an invoice rebuilds the "Paid" table behind
' the payments grid. It then runs two sum queries whose results go into the amount and paid
' labels. Changing either label recomputes the balance and the payment status. Printing maps the
' grouping combo's index to a report kind before showing the report form.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An item id of 0 takes the all-invoices path. That path builds one IN list of the patient's
    ''' invoice ids and reuses it for the grid and both sums.
    ''' </summary>
    Private Sub cmbpinvoice_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbpinvoice.SelectedIndexChanged

        Dim id As Integer
        Dim msg As String = "("
        Dim i As Object
        lblptype.Text = ""
        lblptype.Visible = False

        ' Removing the old table makes Fill build a fresh "Paid" table from only the new query's
        ' rows instead of merging into the previous selection's rows.
        If ds.Tables.Contains("Paid") Then
            ds.Tables.Remove("Paid")
        End If

        If Not Dr.IsClosed Then Dr.Close()

        id = GetItemData(cmbpinvoice, -1)

        If id <> 0 Then
            Sql = "SELECT * from inv_payments where inv_id = " & id
        Else
            State()
            Sql = "Select * from Invoices where inv_patientid=" & PatientId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            Dim AL As New ArrayList
            Do While Dr.Read
                AL.Add(Dr.Item("inv_id"))
            Loop
            Dr.Close()
            ' For invoice ids 3 and 7 the list becomes "(3,7)". With no invoices it would be "()",
            ' which is replaced by "(0)" so the IN clause stays valid SQL.
            For i = 0 To AL.Count - 1
                msg = msg & AL(i) & ","
            Next
            msg = msg.TrimEnd(","c) & ")"
            If msg = "()" Then msg = "(0)"
            Sql = "SELECT * from inv_payments where inv_id in " & msg

        End If

        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "Paid")
        ' Clearing DataSource first makes the grid rebind and regenerate its columns for the new
        ' table.
        GrdPay.DataSource = Nothing
        GrdPay.DataSource = ds.Tables("Paid")
        GrdPay.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' The column indexes depend on the column order of inv_payments. Indexes 4 and 5 are the
        ' patient and insurance payments, which the colouring loop below also reads.
        With GrdPay
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Date"
            .Columns(2).DefaultCellStyle.Format = "D"
            .Columns(3).HeaderText = "Notes"
            .Columns(4).HeaderText = "Pat Paid"
            .Columns(5).HeaderText = "Ins Paid"

            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
        End With

        If id = 0 Then
            Sql = "SELECT sum(inv_NetTotal) as Total from invoices where inv_id in " & msg
        Else
            Sql = "SELECT sum(inv_NetTotal) as Total from invoices where inv_id = " & id
        End If

        State()
        If Not Dr.IsClosed Then Dr.Close()
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        ' With no row, the amount label is set to 0 and the method stops, so the paid label and
        ' the grid colouring are left as they were.
        If Not Dr.HasRows Then lblPamount.Text = "0" : Exit Sub

        Dr.Read()
        Try
            ' A SUM over no matching rows returns NULL. Assigning that to Text throws, and the
            ' catch shows 0 instead.
            lblPamount.Text = Dr.Item("total")
        Catch ex As Exception
            lblPamount.Text = "0"
        End Try

        If id = 0 Then
            ' In SQL, adding a NULL sum gives NULL. So if either column has no values, the total
            ' is NULL and the catch below shows 0.
            Sql = "SELECT sum(inv_pay_pat) + sum(inv_pay_ins) as Total from inv_payments where inv_id in " & msg
        Else
            Sql = "SELECT sum(inv_pay_pat) + sum(inv_pay_ins) as Total from inv_payments where inv_id = " & id
        End If

        State()
        If Not Dr.IsClosed Then Dr.Close()
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Not Dr.HasRows Then lblPamount.Text = "0" : Exit Sub

        Dr.Read()
        Try
            lblppaid.Text = Dr.Item("total")
        Catch ex As Exception
            lblppaid.Text = "0"
        End Try
        ' A negative patient or insurance payment marks a refund: the row header gets "R" and
        ' every cell in that row turns red. Any exception, such as comparing an empty cell, is
        ' swallowed.
        Try

            Dim Row As Integer
            Dim Col As Object
            Dim IndexX, IndexY As Integer
            For Row = 0 To GrdPay.RowCount - 1
                If GrdPay.Item(4, Row).Value < 0 Then
                    GrdPay.Item(4, Row).Style.ForeColor = Color.Red
                    GrdPay.Rows(Row).HeaderCell.Value = "R"
                    GrdPay.Rows(Row).HeaderCell.Style.ForeColor = Color.Red
                    IndexX = GrdPay.Item(4, Row).ColumnIndex
                    IndexY = GrdPay.Item(4, Row).RowIndex
                    For Col = 0 To GrdPay.ColumnCount - 1
                        GrdPay.Item(Col, IndexY).Style.ForeColor = Color.Red
                    Next
                End If
                If GrdPay.Item(5, Row).Value < 0 Then
                    GrdPay.Item(4, Row).Style.ForeColor = Color.Red
                    GrdPay.Rows(Row).HeaderCell.Value = "R"
                    GrdPay.Rows(Row).HeaderCell.Style.ForeColor = Color.Red
                    IndexX = GrdPay.Item(5, Row).ColumnIndex
                    IndexY = GrdPay.Item(5, Row).RowIndex
                    For Col = 0 To GrdPay.ColumnCount - 1
                        GrdPay.Item(Col, IndexY).Style.ForeColor = Color.Red
                    Next
                End If

            Next
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Handles both labels, so this runs each time either one changes, which is twice per invoice
    ''' selection.
    ''' </summary>
    Private Sub lblppaid_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblppaid.TextChanged, lblPamount.TextChanged
        lblptype.Visible = True

        If lblPamount.Text = "" Then
            lblPamount.Text = "0"
        End If
        If lblppaid.Text = "" Then
            lblppaid.Text = "0"
        End If
        ' Val reads the leading number of each label. An amount of 500 and a paid total of 200
        ' give a balance of 300.
        lblpBalance.Text = Val(lblPamount.Text) - Val(lblppaid.Text)

        ' The cases are tested in order. Zero paid is "Unpaid" even when the amount is also 0, and
        ' an exact match hits "Paid" before the <= case. With an amount of 500, paying 200 gives
        ' "Partially Paid" and paying 600 gives "Advance Paid".
        Select Case Val(lblppaid.Text)

            Case 0
                lblptype.Text = "Unpaid"

            Case Val(lblPamount.Text)
                lblptype.Text = "Paid"

            Case Is <= Val(lblPamount.Text)
                lblptype.Text = "Partially Paid"

            Case Is >= Val(lblPamount.Text)
                lblptype.Text = "Advance Paid"

        End Select

    End Sub

    ''' <summary>
    ''' Only indexes 0 through 9 set a report kind. Any other index, such as -1, leaves Gd_Report
    ''' unchanged before the report form opens.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()
        Me.Cursor = Cursors.WaitCursor
        ' The selection formula is cleared so the report is not filtered by an earlier one.
        Gs_SelectionFormula = vbNullString
        If cmbsegroupby.SelectedIndex = 0 Then
            Gd_Report = ReportsType.Invoices
        ElseIf cmbsegroupby.SelectedIndex = 1 Then
            Gd_Report = ReportsType.invoices_patient
        ElseIf cmbsegroupby.SelectedIndex = 2 Then
            Gd_Report = ReportsType.invoice_dtreatment
        ElseIf cmbsegroupby.SelectedIndex = 3 Then
            Gd_Report = ReportsType.invoice_doctor
        ElseIf cmbsegroupby.SelectedIndex = 4 Then
            Gd_Report = ReportsType.invoices_pay
        ElseIf cmbsegroupby.SelectedIndex = 5 Then
            Gd_Report = ReportsType.invoices_type
        ElseIf cmbsegroupby.SelectedIndex = 6 Then
            Gd_Report = ReportsType.invoices_status
        ElseIf cmbsegroupby.SelectedIndex = 7 Then
            Gd_Report = ReportsType.invoice_insurance
        ElseIf cmbsegroupby.SelectedIndex = 8 Then
            Gd_Report = ReportsType.invoice_provider
        ElseIf cmbsegroupby.SelectedIndex = 9 Then
            Gd_Report = ReportsType.invGroubbyCompany
        End If
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

End Class
