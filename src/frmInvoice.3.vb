' Sets up and checks an invoice entry form. The load handler fills the lookup combos from database
' queries and colours the buttons. It then reads the setup row to choose how the invoice number is
' produced, and applies default selections and taxes. NowView stays True for most of loading, so
' LoadTreatment returns at once if it is called then. LoadTreatment rebuilds the treatment combo
' and the ATPrice list, filtered by insurance or provider group and by charge type. ValedateSave
' checks the required fields in a fixed order and stops at the first blank one.
Partial Public Class frmInvoice
  Inherits System.Windows.Forms.Form

  Private Sub frmInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    frmLoad(Me)
    NowView = True
    ' When MyNameIs is Clinic, the two internal print buttons are hidden; every other value shows
    ' them.
    If MyNameIs = MyName.Clinic Then
      CmdPrintTotalIn.Visible = False
      CmdPrintIn.Visible = False
    Else
      CmdPrintTotalIn.Visible = True
      CmdPrintIn.Visible = True
    End If

    cmdClear.BackColor = cmd_clear
    cmdSave.BackColor = cmd_save
    cmdEdit.BackColor = cmd_edit
    cmdClose.BackColor = cmd_close
    cmdDelete.BackColor = cmd_delete
    CmdSearch.BackColor = cmd_search
    cmdPriBala.BackColor = cmd_print
    cmdPrintInvo.BackColor = cmd_print
    cmdPrint.BackColor = cmd_print
    cmdprintgraph.BackColor = cmd_print
    CmdPrintIn.BackColor = cmd_print
    Button1.BackColor = cmd_print
    CmdPrintTotalIn.BackColor = cmd_print
    cmdPrintInvo.Enabled = False
    ApplyFormat(dtpDate)
    ApplyFormat(dtpFrom)
    ApplyFormat(dtpTo)
    LoadOthers = 0
    ' The doctor lists leave out employees with emp_designation 2, and the made-by lists include
    ' everyone; the LoadComboAdd versions also get an "-Add New-" entry beside "-Select-".
    LoadComboAdd(cmbDoctor, "EMPLOYEES", _
          "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 order by emp_firstname", "-Select-", "-Add New-", 0)
    LoadCombo(cmbSeDoctor, "EMPLOYEES", _
    "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", 0)
    ' The name column comes from one of four tables by Charge_Id: 0 uses the treatment name, 1 the
    ' lab test, 2 the vaccination, and any other value the product item name. The LEFT JOINs keep
    ' treatments that have no row in those tables.
    Sql = "SELECT Treatments.treatId as Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name  FROM ((((Treatments LEFT JOIN Patient_Insurances ON Treatments.inscompany = Patient_Insurances.InsId) LEFT JOIN groubs ON Treatments.gropCo = groubs.groub_id) LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id "
    Dim AddTextWhere As String = " ORDER BY Treatments.treat_name"
    LoadCombo(cmbSearTreatment, "Treatments", Sql & AddTextWhere, "-Select-", 0)
    LoadCombo(cmbInsurance, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", 0)
    LoadCombo(cmbSearInsurance, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", 0)
    LoadComboAdd(cmbMadeBy, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", "-Add New-", 0)
    LoadCombo(cmbSeMade, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", 0)
    LoadCombo(cmbPayMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
    LoadCombo(cmbSeMode, "PAYMENT_MODES", "select modeId as code,mode as name from PAYMENT_MODES order by mode", "-Select-", 0)
    LoadCombo(cmbSeStatus, "payment_status", "select payment_statusid as code,payment_status as name from payment_status order by payment_status", "All", 0)
    ' Group entries read "name (category)"; LoadTreatment splits this text at "(" to get the bare
    ' group name back for its filter.
    LoadCombo(cmbGroup, "groubs", _
    "SELECT groubs.groub_id as code, groubs.groub_name+' ('+ group_Type.cat_name+')' As Name " + _
         "FROM groubs INNER JOIN group_Type ON groubs.groub_categ = group_Type.cat_id", "-Select-", 0)
    LoadCombo(cmbSeGroup, "groubs", _
    "SELECT groubs.groub_id as code, groubs.groub_name+' ('+ group_Type.cat_name+')' As Name " + _
         "FROM groubs INNER JOIN group_Type ON groubs.groub_categ = group_Type.cat_id", "-Select-", 0)
    ' The department graph list is limited to the current SType, which is joined straight into the
    ' SQL text.
    LoadCombo(cmbgraphspec, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & SType & " order by dept_name", "-- Select --", 0)
    LoadCombo(cmbgraphtreat, "Treatments", "select treatId as code,treat_name as name from Treatments order by treat_name", "-Select-", 0)
    ChkFilter.Checked = False
    State()
    ' Only the first setup row is read; if the table is empty, numbering falls back to FileNoNone
    ' with an empty prefix.
    cmd.CommandText = "select * from setup"
    Dr = cmd.ExecuteReader
    Dr.Read()
    If Dr.HasRows Then
      Gd_Invoice_File_No = CType(Dr("setup_invoice_file_no"), FileNoType)
      Gs_Invoice_File_Prefix = CStr(Dr("setup_invoice_file_prefix"))
    Else
      Gd_Invoice_File_No = FileNoType.FileNoNone
      Gs_Invoice_File_Prefix = ""
    End If
    ' The invoice number box can be edited only under manual numbering; in every case
    ' Gfn_GenerateFileNo supplies the starting text.
    txtinvoice.Enabled = (Gd_Invoice_File_No = FileNoType.FileNoManual)
    txtinvoice.Text = Gfn_GenerateFileNo("invoices", "inv_number", Gd_Invoice_File_No, Gs_Invoice_File_Prefix)
    CL_DateFormat(dtpDate)
    ApplyFormat(dtpDate)
    ApplyFormat(dtpFrom)
    ApplyFormat(dtpTo)
    DropTemp()
    ' The search type list starts with "-Select-", but cmbScrType below has no such entry, so its
    ' index 0 is Invoice.
    cmbSeType.Items.Clear()
    cmbSeType.Items.Add("-Select-")
    cmbSeType.Items.Add("Invoice")
    cmbSeType.Items.Add("Quotation")
    cmbSeType.Items.Add("Reciept")
    cmbSeType.SelectedIndex = 0
    cmbgraph.SelectedIndex = 0

    gridView()
    cmbMadeBy.Text = Employer
    cmdSave.Enabled = True
    FormValidate(Me)
    cmdEdit.Enabled = False
    cmdDelete.Enabled = False
    cmbsegroupby.SelectedIndex = 0
    cmbScrType.Items.Clear()
    cmbScrType.Items.Add("Invoice")
    cmbScrType.Items.Add("Quotation")
    cmbScrType.Items.Add("Reciept")
    cmbScrType.SelectedIndex = 0
    LoadGredT()
    OnLoadMe = False

    ' The access flags are applied again at the end of LoadTreatment, so these combos stay
    ' disabled after the treatment list is reloaded.
    If Access_Insurance = False Then
      cmbInsurance.Enabled = False
    End If
    If Access_Providers = False Then
      cmbGroup.Enabled = False
    End If

    ApplyFormat(dtpDate)
    ApplyFormat(dtpFrom)
    ApplyFormat(dtpTo)
    dtpDate.Value = Date.Today
    TxtTotal_Menu.ReadOnly = True
    ' The tax fields and Type default to the public tax values held by Doctors_Ava.
    TXtTax1.Text = Doctors_Ava.PublicTax1
    TxtTax2.Text = Doctors_Ava.PublicTax2
    Type = Doctors_Ava.PublicTaxType
    CmbPatientType.SelectedIndex = 0
    CmbCharge.SelectedIndex = 0
    ' NowView goes False before the four selections below change, so anything that checks it while
    ' they change sees loading as finished.
    NowView = False
    cmbpn.SelectedIndex = 1
    cmbrec.SelectedIndex = 1
    cmbSepn.SelectedIndex = 1
    cmbSerec.SelectedIndex = 1
  End Sub

  ''' <summary>
  ''' Builds one query, fills CmbTreat from it, then runs it again to collect each row's Price into
  ''' ATPrice.
  ''' </summary>
  Private Sub LoadTreatment(Optional ByVal loading As Boolean = False)
    If NowView = True Then
      Exit Sub
    End If

    Dim WhereTxt As String = ""
    Dim WhereBa As Boolean = False
    Dim TiTle As String = ""
    Dim GrPrTitle As String = ""
    Dim To_Where As Object = ""

    Sql = "SELECT DISTINCT Treatments.treatId AS Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name, Treatments.treat_price AS Price FROM ((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id"
    Dim AddTextWhere As String = " ORDER BY Treatments.treat_name"
    ' Insurance takes precedence: a provider group is applied only when no insurance is chosen, so
    ' both are never combined.
    If cmbInsurance.SelectedIndex > 0 Then
      Sql = "SELECT DISTINCT Treatments.treatId AS Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name, Treatments.treat_price AS Price, Patient_Insurances.Ins_name FROM (Treate_Insurance INNER JOIN (((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id) ON Treate_Insurance.Treate_Id = Treatments.treatId) INNER JOIN Patient_Insurances ON Treate_Insurance.Ins_Id = Patient_Insurances.InsId"
      WhereTxt = " where Patient_Insurances.Ins_name = '" & Replace(cmbInsurance.Text, "'", "''") & "' "
    ElseIf cmbGroup.SelectedIndex > 0 Then
      Sql = "SELECT DISTINCT Treatments.treatId AS Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name, Treatments.treat_price AS Price, groubs.groub_name FROM (Treate_Company INNER JOIN (((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id) ON Treate_Company.Treate_Id = Treatments.treatId) INNER JOIN groubs ON Treate_Company.Company_Id = groubs.groub_id"
      ' For example, "Gold (Corporate)" splits into "Gold " and "Corporate)", and trimming the
      ' first piece gives "Gold".
      Dim spsplit As Object = Split(cmbGroup.Text, "(")
      WhereTxt = " where  groubs.groub_name = '" & Replace(Trim(spsplit(0).ToString), "'", "''") & "' "

    End If

    ' Index 0 means no charge filter; otherwise index minus one is the Charge_Id, so index 2 gives
    ' Charge_Id 1 (lab tests, by the name column above).
    If CmbCharge.SelectedIndex > 0 Then
      If WhereTxt = "" Then
        WhereTxt = " where Treatments.Charge_Id = " & CmbCharge.SelectedIndex - 1
      Else
        WhereTxt = WhereTxt & " and Treatments.Charge_Id = " & CmbCharge.SelectedIndex - 1
      End If
    End If

    ' The treatment combo gets a "Select" header and an empty add text.
    LoadComboAdd(CmbTreat, "Treatments", Sql & WhereTxt, "Select", "", 0)

    ' LoadOthers is set to 1 right before the test, so the price block runs on every call that
    ' gets past the NowView check.
    LoadOthers = 1


    If LoadOthers <> 0 Then
      State()
      ' Dr is shared with other queries on the form, so any reader still open is closed before cmd
      ' runs again.
      If Not Dr.IsClosed Then
        Dr.Close()
      End If

      ' Running the same SQL text gives ATPrice its prices in the order this query returns rows.
      cmd.CommandText = Sql & WhereTxt
      Dr = cmd.ExecuteReader()

      ATPrice.Clear()
      While Dr.Read()

        ' Any exception while reading a row's price is ignored, and that row adds nothing to
        ' ATPrice.
        Try
          ATPrice.Add(Dr("Price"))
        Catch ex As Exception
        End Try

      End While

      Dr.Close()

    End If
    If Access_Insurance = False Then
      cmbInsurance.Enabled = False
    End If
    If Access_Providers = False Then
      cmbGroup.Enabled = False
    End If
  End Sub

  Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Sets an error on the first blank required field and stops there. Out is set to True on every
  ''' failure except a blank patient or blank fees, and PatId is taken from PatientId once the
  ''' patient box is filled.
  ''' </summary>
  Private Sub ValedateSave()

    If Trim(txtPatient.Text) = "" Then
      Err.SetError(txtPatient, "Cannot leave this Field blank")
      ' Only this first check moves focus to the blank field.
      txtPatient.Focus()
      Exit Sub
    Else
      PatId = PatientId
    End If

    If cmbDoctor.SelectedIndex = 0 Then
      ' A patient whose text trims to "Public" may be saved without a doctor.
      If txtPatient.Text <> "Public  " And Trim(txtPatient.Text) <> "Public" Then
        Err.SetError(cmbDoctor, "Cannot leave this Field blank")
        Out = True
        Exit Sub
      End If
    End If
    If txtinvoice.Text = "" Then
      Err.SetError(txtinvoice, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If

    If cmbMadeBy.SelectedIndex = 0 Then
      Err.SetError(cmbMadeBy, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If

    If Me.cmbPayMode.SelectedIndex = 0 Then
      Err.SetError(cmbPayMode, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If
    If txtFees.Text = "" Then
      Err.SetError(txtFees, "Cannot leave this Field blank")
      Exit Sub
    End If
    If txtNetFees.Text = "" Then
      Err.SetError(txtNetFees, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If

    If txtBalance.Text = "" Then
      Err.SetError(txtBalance, "Cannot leave this Field blank")
      Out = True
      Exit Sub
    End If

  End Sub
End Class
