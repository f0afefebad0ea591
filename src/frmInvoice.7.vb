' Partial code for the invoice form: resetting the form to a blank invoice, deleting a saved
' invoice, and recomputing fees, taxes, balance and payment status as the user edits. The NowView
' flag ties these together. clearMe and TxtSpeciality_TextChanged set it to True while they change
' selections, and the doctor and insurance handlers test it so those changes do not reload data.
' Choosing a doctor writes the specialty text, which then reloads the treatment list. Edits to
' fee, discount or paid amount rerun the totals calculation.
Option Explicit On
Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every input, search filter and panel to a fresh invoice. NowView stays True until
    ''' near the end so that selection changes made here do not trigger treatment reloads in the
    ''' handlers that check it.
    ''' </summary>
    Private Sub clearMe()
        NowView = True
        Temp_ID = 0
        CmbPatientType.SelectedIndex = 0
        PatientId = 0
        PatId = 0
        txtPatient.Text = ""
        GRPNUM = ""
        InsNum = ""
        TextBox2.Text = ""
        TxtAmount.Text = ""
        pPoss.Visible = False
        gridResult.VirtualMode = False
        Panel1.Visible = False
        DataGridView1.Visible = False
        Label69.Visible = False
        Label68.Visible = False
        ChkPatient.Checked = False
        InvRefund = 0
        PaidApp = 0
        inv_ID = 0
        cmdSave.Enabled = True
        NowView = True
        cmbDoctor.SelectedIndex = 0
        cmbInsurance.SelectedIndex = 0
        cmbGroup.SelectedIndex = 0
        txtInsurance.Text = ""
        dtpDate.Value = Now
        txtinvoice.Text = ""
        TxtPrice.Text = ""
        cmbMadeBy.Text = Employer
        txtNotes.Text = ""
        cmbPayMode.SelectedIndex = 0
        cmbScrType.SelectedIndex = 0
        cmbSeGroup.SelectedIndex = 0
        txtFees.Text = ""
        txtDiscount.Text = ""
        txtNetFees.Text = ""
        txtPaid.Text = ""
        txtBalance.Text = ""
        txtStatus.Text = ""
        txtStatus.Tag = ""
        txtSePatient.Text = ""
        TxtTotal.Text = ""
        TxtSpeciality.Text = ""
        cmbSePatient2.Text = ""
        cmbSeDoctor.SelectedIndex = 0
        cmbSearTreatment.SelectedIndex = 0
        cmbSearInsurance.SelectedIndex = 0
        cmbSeMode.SelectedIndex = 0
        cmbSeMade.SelectedIndex = 0
        cmbSeStatus.SelectedIndex = 0
        dtpFrom.Value = Now
        dtpTo.Value = Now
        cmbScrType.SelectedIndex = 0
        TxtInsPaid.Text = ""
        TxtPpaid.Text = ""
        TxtBalanceB.Text = ""
        TxtInv.Text = ""
        txtCompany.Text = ""
        Label70.Visible = False
        State()
        ' Reads the setup row for the invoice numbering mode and prefix. Without a row, numbering
        ' falls back to FileNoNone with an empty prefix.
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows Then
            Gd_Invoice_File_No = Dr.Item("setup_invoice_file_no")
            Gs_Invoice_File_Prefix = Dr.Item("setup_invoice_file_prefix")
        Else
            Gd_Invoice_File_No = FileNoType.FileNoNone
            Gs_Invoice_File_Prefix = ""
        End If
        ' The invoice number box is editable only in manual numbering mode. A number is then
        ' proposed from the invoices table's inv_number column.
        txtinvoice.Enabled = (Gd_Invoice_File_No = FileNoType.FileNoManual)
        txtinvoice.Text = Gfn_GenerateFileNo("invoices", "inv_number", Gd_Invoice_File_No, Gs_Invoice_File_Prefix)
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        gridView()
        Err.Clear()
        PnlPrice.Visible = False
        PnlPay.Visible = False
        txtPaid.Enabled = True
        CmbTreat.Enabled = True
        cmbGroup.Enabled = True
        cmdPrintInvo.Enabled = False
        ' The screen type list is rebuilt here, so its final selection is the first of these four
        ' entries.
        cmbScrType.Items.Clear()
        cmbScrType.Items.Add("Invoice")
        cmbScrType.Items.Add("Quotation")
        cmbScrType.Items.Add("Reciept")
        cmbScrType.Items.Add("Balance Payment")
        cmbScrType.SelectedIndex = 0
        Inv = 0
        cmbgraph.SelectedIndex = 0
        cmbgraphspec.SelectedIndex = 0
        cmbgraphtreat.SelectedIndex = 0
        dtf.Value = Date.Today
        dtt.Value = Date.Today
        cmbsegroupby.SelectedIndex = 0
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmbSeType.SelectedIndex = 0
        CmbCharge.SelectedIndex = 0
        ' From this point the selection-change handlers react to the user again.
        NowView = False
        ' Turns off the insurance and provider selectors for users without those access rights,
        ' even though they were enabled earlier in this method.
        If Access_Insurance = False Then cmbInsurance.Enabled = False
        If Access_Providers = False Then cmbGroup.Enabled = False
        DropTemp()
        LoadGredT()
        Cursor = Cursors.Default
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        Lbl_onHand.Visible = False
        Labl_onHandTxt.Visible = False
        TxtAmount.Enabled = True
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        clearMe()
    End Sub
    Private Sub txtFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtFees)
    End Sub
    Private Sub txtDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtDiscount)
    End Sub
    Private Sub txtNetFees_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtNetFees)
    End Sub
    Private Sub txtPaid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtPaid)
    End Sub
    Private Sub txtBalance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(txtBalance)
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing is deleted when no invoice number is shown. The rows removed are keyed on
        ' inv_ID, not on the text in the box.
        If txtinvoice.Text = "" Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            ' Rows from the amounts, payments and treatments tables for this invoice are removed
            ' before the invoices row itself. Deposit and stock rows linked to the same id are
            ' removed after it. The form is then reset.
            cmd.CommandText = "delete from inv_amounts where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from inv_payments where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from inv_treatments where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from invoices where inv_id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from Companies_Deposit where Deposite_Inv_Id=" & inv_ID
            cmd.ExecuteNonQuery()
            cmd.CommandText = "delete from Stock where Dispense_Id=" & inv_ID
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            clearMe()
        End If
    End Sub

    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged

        ' The second list entry opens the doctor form instead of selecting a doctor, and it does
        ' this even while NowView is set.
        If cmbDoctor.SelectedIndex = 1 Then
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
            Exit Sub
        End If
        If NowView = True Then Exit Sub
        If txtPatient.Text = "" Then Exit Sub
        ' The specialty lookup runs only for a real doctor with a patient entered. Filling
        ' TxtSpeciality raises its TextChanged handler, which reloads the treatments.
        DocId = CInt(GetItemData(cmbDoctor, -1))
        If DocId = 0 Then Exit Sub
        State()
        Sql = "SELECT EMPLOYEES.empId, DEPARTMENTS.dept_name FROM EMPLOYEES INNER JOIN DEPARTMENTS ON EMPLOYEES.emp_dept = DEPARTMENTS.deptId where EMPLOYEES.empId=" & DocId & " "
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Dr.Read()
        LoadOthers = 1
        TxtSpeciality.Text = Dr.Item("dept_name")
        Dr.Close()
        PnlPrice.Visible = False
        State()
        ' Loads the doctor's allowed discount from Rights. A doctor with no row gets a discount of
        ' 0.
        Sql = "SELECT * from Rights where empId=" & DocId
        cmd.CommandText = Sql
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows = False Then
            Discount = 0
        Else : Dr.Read()
            Discount = Dr.Item("emp_discount")
        End If
    End Sub

    Private Sub cmbInsurance_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInsurance.SelectedIndexChanged
        If Access_Insurance = False Then Exit Sub
        ' Index 0 or a "None" entry clears the insurance number. Any other company shows the
        ' stored InsNum, clears the company text, and resets the group when the group list has
        ' more than two entries.
        If (cmbInsurance.SelectedIndex = 0 Or cmbInsurance.Text = "-None-" Or cmbInsurance.Text = "None") Then
            txtInsurance.Text = ""
        ElseIf cmbInsurance.Text = "-None-" Or cmbInsurance.Text = "None" Then
            txtInsurance.Text = ""
        Else
            txtInsurance.Text = InsNum
            txtCompany.Text = ""
            If cmbGroup.Items.Count > 2 Then cmbGroup.SelectedIndex = 0
        End If
        ' The treatment list and its grid are reloaded only for user-driven changes.
        If NowView = True Then Exit Sub
        LoadOthers = 1
        LoadTreatment(False)
        DropTemp()
        LoadGredT()
        PnlPrice.Visible = False
    End Sub

    Private Sub TxtSpeciality_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSpeciality.TextChanged
        ' NowView is set only around resetting the charges selector, so that change is ignored by
        ' handlers that check the flag. Treatments are then reloaded and the fee is cleared.
        NowView = True
        LoadOthers = 1
        CmbCharges.SelectedIndex = 0
        NowView = False
        LoadTreatment(False)
        DropTemp()
        LoadGredT()
        txtFees.Text = ""
    End Sub

    ''' <summary>
    ''' Recalculates the net amount, balance and status whenever the fee, discount or paid amount
    ''' changes. Writing the cleaned text back into the discount and paid boxes raises this handler
    ''' again only if the text actually changed.
    ''' </summary>
    Private Sub txtFees_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPaid.TextChanged, txtDiscount.TextChanged, txtFees.TextChanged
        Dim taxes As Double
        Dim total As Double
        Dim fees As Double
        ' This local Discount hides the form-level Discount set from the doctor's rights. Here it
        ' holds first the percentage and then the amount.
        Dim Discount As Double
        Dim NetTotal As Double
        Dim TotalWithTaxes As Double
        Dim tax1Amount As Double
        Dim tax2Amount As Double
        ' A discount above 100 percent is refused with a message. A backspace keystroke is sent so
        ' the last typed character is removed.
        If Val(txtDiscount.Text) > 100 Then
            MsgBox("You are not authorised to give the discount more than 100%", MsgBoxStyle.Critical, Clinic)
            SendKeys.Send("{backspace}")
            txtDiscount.Focus()
        Else
            txtDiscount.Text = checkDouble(txtDiscount.Text)
            txtPaid.Text = checkDouble(txtPaid.Text)
            fees = IIf(txtFees.Text = "", 0, txtFees.Text)
            Discount = IIf(txtDiscount.Text = "", 0, txtDiscount.Text)
            ' Example with a fee of 200 and 10 percent discount: the discount amount is 20 and the
            ' total is 180. With PublicTax1 at 5, tax1 is 9 and the total with tax is 189.
            Discount = fees * (Discount / 100)
            MyDiscount = Discount
            total = fees - Discount
            tax1Amount = total * (PublicTax1 / 100)
            TotalWithTaxes = total + tax1Amount
            ' With PublicTaxType 0, tax2 is taken on the pre-tax total; otherwise it is taken on
            ' the total including tax1. At 10 percent this gives 18 (net 207) or 18.9 (net 207.9).
            If PublicTaxType = 0 Then
                tax2Amount = total * (PublicTax2 / 100)
            Else
                tax2Amount = TotalWithTaxes * (PublicTax2 / 100)
            End If
            Tax1Val = tax1Amount
            Tax2Val = tax2Amount
            NetTotal = Math.Round(total + tax1Amount + tax2Amount, 2)
            txtNetFees.Text = NetTotal
            ' Despite its name, taxes holds the amount paid. Paying 100 against 207 leaves a
            ' balance of 107, which is also stored in the form-level Balance.
            taxes = IIf(txtPaid.Text = "", 0, txtPaid.Text)
            txtBalance.Text = NetTotal - taxes
            Balance = txtBalance.Text
            ' Cases are checked in order. The first case expression evaluates to 0, so a paid
            ' amount of 0 always shows Unpaid. Otherwise an exact match is Paid, less than the net
            ' is Partially Paid, and more than the net is Advance Paid.
            Select Case taxes
                Case 0 And NetTotal = 0
                    txtStatus.Text = "Unpaid"
                Case Is = NetTotal
                    txtStatus.Text = "Paid"
                Case Is <= NetTotal
                    txtStatus.Text = "Partially Paid"
                Case Is >= NetTotal
                    txtStatus.Text = "Advance Paid"
            End Select
        End If
    End Sub

    Private Sub cmdClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        PaidApp = 0
        Cursor = Cursors.WaitCursor
        ' Clear is True only while clearMe runs. The payment, edit and load counters are then
        ' zeroed, and the patient, doctor, insurance and date inputs are enabled again.
        Clear = True
        clearMe()
        Clear = False
        Balance = 0
        txtPatient.Enabled = True
        cmbDoctor.Enabled = True
        cmbInsurance.Enabled = True
        dtpDate.Enabled = True
        cmdPrintInvo.Enabled = False
        fload5 = 0
        PayEdit = 0
        ApplyFormat(dtpDate)
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clicking this label shows the balance.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        ShowBalance()
    End Sub
End Class
