Imports System.Reflection
Imports WelraNor

''' <summary>
''' Invoices (Invoices menu, frmInvoice): create an invoice for a patient with a doctor and a charge,
''' load it and record a payment, print it, and the trial cap.
''' </summary>
Public Class InvoiceTests

    Private Const Charge As String = "INSERT INTO Treatments (treatId, Code, treat_name, treat_price, T_S_Id, Charge_Id, companies, Insurances) VALUES (5, '1', 'XRAY', 100, '9', 0, '', '')"
    Private Const Patient As String = "INSERT INTO PATIENT_DETAILS (patientId, patient_regno, patient_firstname, patient_mi, patient_lastname, patient_doctor, patient_status) VALUES (10, 'R10', 'Ann', '', 'Lee', 1, 1)"

    ''' <summary>StartMain, the given rows put into the database, then the form opened as Main's menu does.</summary>
    Private Shared Function OpenInvoices(ByVal ParamArray seed() As String) As frmInvoice
        Dim m = StartMain()
        For Each s In seed
            Query(s)
        Next
        m.InvoicesToolStripMenuItem2.PerformClick()
        Pump()
        Return Forms.frmInvoice
    End Function

    ''' <summary>Finds patient Ann Lee by last name (the form's default), picks doctor Administrator, adds qty × XRAY, pays paid.</summary>
    Private Shared Sub FillInvoice(ByVal f As frmInvoice, ByVal qty As String, ByVal paid As String)
        f.txtPatient.Text = "Lee"
        Pump()
        ClickCell(f.gridResult, 0, 1)
        f.cmbDoctor.SelectedIndex = f.cmbDoctor.FindString("Administrator")
        Pump()
        f.CmbTreat.SelectedIndex = f.CmbTreat.FindStringExact("XRAY")
        f.TxtAmount.Text = qty
        Pump()
        GetType(Label).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f.LBLAdd, {EventArgs.Empty})
        Pump()
        f.txtPaid.Text = paid
        f.cmbPayMode.SelectedIndex = f.cmbPayMode.FindStringExact("Cash")
        Pump()
    End Sub

    <Fact>
    Public Sub SaveInvoiceForPatientWithDoctorAndCharge()
        Dim f = OpenInvoices(Charge, Patient)
        FillInvoice(f, "2", "150")
        Assert.Equal("200", f.txtFees.Text)
        Assert.Equal("50", f.txtBalance.Text)
        f.cmdSave.PerformClick()
        Pump()
        Assert.Equal(New String() {}, Errors.Select(Function(x) x.ToString).ToArray)
        Dim inv = Query("SELECT * FROM invoices")
        Assert.Equal(1, inv.Rows.Count)
        Dim r = inv.Rows(0)
        Assert.Equal(10L, CLng(r("inv_patientid")))
        Assert.Equal(1L, CLng(r("inv_doctorid")))
        Assert.Equal(200.0, CDbl(r("Inv_NetTotal")))
        Assert.Equal(150.0, CDbl(r("inv_paid")))
        Assert.Equal(50.0, CDbl(r("Inv_Balance")))
        Assert.Equal(2L, CLng(r("inv_status")))
        Dim t = Query("SELECT inv_treatid, inv_qty, inv_price FROM inv_treatments WHERE inv_id=" & r("inv_id"))
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(5L, CLng(t.Rows(0)("inv_treatid")))
        Assert.Equal(2L, CLng(t.Rows(0)("inv_qty")))
        Assert.Equal(100.0, CDbl(t.Rows(0)("inv_price")))
        Assert.Equal(150.0, CDbl(Scalar("SELECT inv_pay_pat FROM inv_payments WHERE inv_id=" & r("inv_id"))))
        Assert.Equal(200.0, CDbl(Scalar("SELECT inv_amount FROM inv_amounts WHERE inv_id=" & r("inv_id"))))
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(1, f.gridViewInv.Rows.Count)
    End Sub

    ''' <summary>Saves a 2 × XRAY invoice for Ann Lee with 150 paid, then loads it back from the invoice list.</summary>
    Private Shared Function SavedAndLoaded() As frmInvoice
        Dim f = OpenInvoices(Charge, Patient)
        FillInvoice(f, "2", "150")
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridViewInv, 0, 0)
        Return f
    End Function

    <Fact>
    Public Sub PayTheBalanceOfALoadedInvoice()
        Dim f = SavedAndLoaded()
        Assert.Equal("Ann  Lee", f.txtPatient.Text)
        Assert.Equal("50", f.txtBalance.Text)
        Assert.Equal(1, f.GRDT.Rows.Count)
        Assert.True(f.txtPaid.Enabled)
        f.txtPaid.Text = "200"
        Pump()
        Assert.Equal("0", f.txtBalance.Text)
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(New String() {}, Errors.Select(Function(x) x.ToString).ToArray)
        Assert.Contains(RMadule.msgEdited, Messages)
        Dim r = Query("SELECT * FROM invoices").Rows(0)
        Assert.Equal(200.0, CDbl(r("inv_paid")))
        Assert.Equal(0.0, CDbl(r("Inv_Balance")))
        Assert.Equal(1L, CLng(r("inv_status")))
        Assert.Equal(200.0, CDbl(Scalar("SELECT inv_pay_pat FROM inv_payments")))
        Assert.Equal(1L, Scalar("SELECT count(*) FROM inv_payments"))
        Assert.Equal(1L, Scalar("SELECT count(*) FROM inv_treatments"))
    End Sub

    <Fact>
    Public Sub TrialSavesNoEleventhInvoice()
        Dim seed As New List(Of String) From {Charge, Patient}
        For i = 1 To 10
            seed.Add("INSERT INTO invoices (inv_number, inv_patientid, inv_doctorid, Inv_Inv) VALUES ('" & i & "', 10, 1, 0)")
        Next
        Dim f = OpenInvoices(seed.ToArray)
        Assert.True(MoSch.IsTrial)
        FillInvoice(f, "1", "100")
        Answers.Enqueue("No")
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(Messages, Function(m) m.StartsWith("Only 10 Records"))
        Assert.Equal(10L, Scalar("SELECT count(*) FROM invoices"))
        Assert.Equal(0L, Scalar("SELECT count(*) FROM inv_treatments"))
    End Sub

    <Fact>
    Public Sub PaidInvoiceConvertedToReceiptIsListedInReciepts()
        Dim f = OpenInvoices(Charge, Patient)
        FillInvoice(f, "2", "200")
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridViewInv, 0, 0)
        f.cmbScrType.SelectedIndex = 2
        Pump()
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(New String() {}, Errors.Select(Function(x) x.ToString).ToArray)
        Assert.Equal(2L, Scalar("SELECT count(*) FROM invoices"))
        Assert.Equal(1L, Scalar("SELECT count(*) FROM invoices WHERE Inv_Inv=2"))
        ' A patient filed without a middle initial (as an import leaves him) keeps his name.
        Query("UPDATE PATIENT_DETAILS SET patient_mi = NULL")
        Forms.Main.RecieptsToolStripMenuItem.PerformClick()
        Pump()
        Dim r = Forms.frmReciepts
        r.CmdSearch.PerformClick()
        Pump()
        Assert.Equal(New String() {}, Errors.Select(Function(x) x.ToString).ToArray)
        Assert.Equal(1, r.gridViews.Rows.Count)
        Assert.Equal("Ann  Lee", CStr(r.gridViews.Rows(0).Cells(4).Value))
        Assert.Equal(200.0, CDbl(r.gridViews.Rows(0).Cells(10).Value))
    End Sub

    <Fact>
    Public Sub BalancePaymentOfTheRestIsStoredPaidAndListedInPaymentHistory()
        Dim f = SavedAndLoaded()
        f.cmbScrType.SelectedIndex = 3
        Pump()
        f.TxtPpaid.Text = "50"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(1L, CLng(Scalar("SELECT inv_status FROM invoices")))
        ClickCell(f.gridViewInv, 0, 0)
        Raise(f.Label5, "OnClick", EventArgs.Empty)
        Pump()
        Assert.Equal(New String() {}, Errors.Select(Function(x) x.ToString).ToArray)
        Assert.Equal(New Double() {150, 50}, f.GrdPay.Rows.Cast(Of DataGridViewRow).Select(Function(x) CDbl(x.Cells(4).Value)).ToArray)
    End Sub

    <Fact>
    Public Sub QuotationLoadedAfterAnInvoiceShowsPaid0AndConvertsWithItsPayment()
        Dim f = OpenInvoices(Charge, Patient)
        FillInvoice(f, "2", "150")
        f.cmdSave.PerformClick()
        Pump()
        f.cmdClear.PerformClick()
        FillInvoice(f, "1", "0")
        f.cmbScrType.SelectedIndex = 1
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridViewInv, 1, 0)
        ClickCell(f.gridViewInv, 0, 0)
        Assert.Equal("0", f.txtPaid.Text)
        f.cmbScrType.SelectedIndex = 0
        f.txtPaid.Text = "50"
        f.cmdEdit.PerformClick()
        Pump()
        Dim r = Query("SELECT * FROM invoices ORDER BY inv_id DESC").Rows(0)
        Assert.Equal(0L, CLng(r("Inv_Inv")))
        Assert.Equal(2L, CLng(r("inv_status")))
        Dim p = Query("SELECT inv_pay_pat FROM inv_payments WHERE inv_id=" & r("inv_id"))
        Assert.Equal(1, p.Rows.Count)
        Assert.Equal(50.0, CDbl(p.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PaidInvoiceConvertedToReceiptIsStoredPaid()
        Dim f = OpenInvoices(Charge, Patient)
        FillInvoice(f, "2", "200")
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridViewInv, 0, 0)
        f.cmbScrType.SelectedIndex = 2
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(1L, CLng(Scalar("SELECT inv_status FROM invoices WHERE Inv_Inv=2")))
    End Sub

    <Fact>
    Public Sub PickingAPatientWithAnInsurerShowsTheInsuranceNumber()
        Dim f = OpenInvoices(Charge, Patient, "INSERT INTO Patient_Insurances (InsId, Ins_name) VALUES (1, 'CARE')", "UPDATE PATIENT_DETAILS SET patient_insurance=1, patient_insurance_no='N-77'")
        f.txtPatient.Text = "Lee"
        Pump()
        ClickCell(f.gridResult, 0, 1)
        f.cmbInsurance.SelectedIndex = f.cmbInsurance.FindStringExact("CARE")
        Pump()
        Assert.Equal("N-77", f.txtInsurance.Text)
    End Sub

End Class
