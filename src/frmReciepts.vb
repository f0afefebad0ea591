' Builds a combined list of invoice and dispense receipts for a date range, optionally narrowed to
' one patient or one doctor, and shows it in a grid with each row coloured by its source. A search
' runs four steps in a fixed order. CreateInvoice rebuilds the database view Cl_Inv_View,
' CreateDispense rebuilds Cl_Dispense_View, CreateReciept recreates the Reciept table from both
' views, and ShowData queries that table into the grid. The steps share the form-level Sql string,
' the cmd/ad/ds objects and the global Gs_SelectionFormula, so each one overwrites what the
' previous step left there. The print button sets a report type and a selection formula before
' opening frmReport.
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class frmReciepts

    ''' <summary>
    ''' Both combo queries return code/name pairs. Patients are limited to those whose doctor is in
    ''' allEmp and whose status is not 0, and doctors exclude designation 2. Every filter below
    ''' treats SelectedIndex 0, the "-Select-" entry, as "no filter".
    ''' </summary>
    Private Sub frmReciepts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
        CmdSearch.BackColor = Colors.cmd_search
        cmdPrint.BackColor = Colors.cmd_print
        ApplyFormat(dtpFrom)
        ApplyFormat(dtpTo)
        LoadCombo(cmbSePatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & allEmp & ") and Patient_status <> 0 order by patient_firstname", "-Select-", 0)
        LoadCombo(cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", 0)

    End Sub
    Private Sub gridView()
        
        ' This order is required because CreateReciept reads both views, so it must run after they
        ' are recreated. ShowData reads the Reciept table, so it must run last.
        CreateInvoice()
        CreateDispense()
        CreateReciept()
        ShowData()

    End Sub

    Private Sub CreateInvoice()
        '-----------------find invoice
        If ds.Tables.Contains("invoices") = True Then ds.Tables.Remove("invoices")
        ' The LEFT JOIN keeps invoices that have no payment rows, and the two Sum columns add up
        ' all payments for each invoice. For example, patient payments of 30 and 20 give
        ' SumOfinv_pay_pat = 50. For an invoice with no payments, those sums are null.
        Sql = "SELECT invoices.inv_number, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname] AS DocName, [PATIENT_DETAILS].[patient_firstname]+' '+IIf(IsNull([PATIENT_DETAILS].[patient_mi]),'',[PATIENT_DETAILS].[patient_mi])+' '+IIf(IsNull([PATIENT_DETAILS].[patient_lastname]),'',[PATIENT_DETAILS].[patient_lastname]) AS PatName, inv_amounts.inv_amount, invoices.inv_discount, invoices.Inv_NetTotal AS NetFees, Sum(inv_payments.inv_pay_pat) AS SumOfinv_pay_pat, Sum(inv_payments.inv_pay_ins) AS SumOfinv_pay_ins, invoices.inv_id, invoices.Inv_Balance AS Balance, invoices.inv_date, invoices.inv_notes, invoices.inv_modeid, invoices.inv_madeby, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname] AS empname, invoices.inv_insid, invoices.Inv_Inv, EMPLOYEES.empId, PATIENT_DETAILS.patientId, invoices.inv_status, invoices.inv_gropid, invoices.Inv_Balance, invoices.Inv_NetTotal, invoices.Inv_Tax1Val, invoices.Inv_Tax2Val, invoices.Inv_Paid_App FROM (((invoices LEFT JOIN inv_payments ON invoices.inv_id = inv_payments.inv_id) INNER JOIN EMPLOYEES ON invoices.inv_doctorid = EMPLOYEES.empId) INNER JOIN PATIENT_DETAILS ON invoices.inv_patientid = PATIENT_DETAILS.patientId) INNER JOIN inv_amounts ON invoices.inv_id = inv_amounts.inv_id"

        ' Every non-aggregated expression in the SELECT is repeated here so that each group
        ' collapses to one invoice. Any column added to the SELECT must also be added here.
        Dim Groupby As String = " GROUP BY invoices.inv_number, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname], [PATIENT_DETAILS].[patient_firstname]+' '+IIf(IsNull([PATIENT_DETAILS].[patient_mi]),'',[PATIENT_DETAILS].[patient_mi])+' '+IIf(IsNull([PATIENT_DETAILS].[patient_lastname]),'',[PATIENT_DETAILS].[patient_lastname]), inv_amounts.inv_amount, invoices.inv_discount, invoices.Inv_NetTotal, invoices.inv_id, invoices.inv_date, invoices.inv_notes, invoices.inv_modeid, invoices.inv_madeby, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname], invoices.inv_insid, invoices.Inv_Inv, EMPLOYEES.empId, PATIENT_DETAILS.patientId, invoices.inv_status, invoices.inv_gropid, invoices.Inv_Balance, invoices.Inv_NetTotal, invoices.Inv_Tax1Val, invoices.Inv_Tax2Val, invoices.Inv_Paid_App"
        Dim SqlWhere As String = ""
        Dim DefaultDateFrom, DefaultDateTo As String
        Dim Orderby, TotalSql As String
        If cmbSePatient.SelectedIndex <> 0 Then SqlWhere = " where patientId=" & GetItemData(cmbSePatient)
        If cmbSeDoctor.SelectedIndex <> 0 Then
            If SqlWhere = "" Then
                SqlWhere = " where empid=" & GetItemData(cmbSeDoctor)
            Else
                SqlWhere = SqlWhere & " AND empid=" & GetItemData(cmbSeDoctor)
            End If
        Else
            If SqlWhere = "" Then
                ' If no doctor is chosen, rows are still limited to the employees in allEmp,
                ' matching the patient list built at load.
                SqlWhere = " where empid In (" & allEmp & ")"
            Else
                SqlWhere = SqlWhere & " AND empid In(" & allEmp & ")"
            End If
                

        End If



        ' Dates are written as #MM/dd/yyyy# literals using the invariant culture, so the SQL text
        ' does not depend on the machine's regional settings. The times 00:00:00 and 23:59:59 make
        ' the range cover both whole days. For example, picking 03/05 to 03/05 matches that one
        ' day.
        DefaultDateFrom = "#" & dtpFrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00#"
        DefaultDateTo = "#" & dtpTo.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59 # "
        If SqlWhere = "" Then
            ' Only invoices with Inv_Inv = 2 are included in both the grid fill and the view.
            SqlWhere = " where inv_date between " & DefaultDateFrom & " And " & DefaultDateTo & " and Invoices.Inv_Inv = 2"
        Else
            SqlWhere = SqlWhere & " AND inv_date between " & DefaultDateFrom & " And " & DefaultDateTo & " and Invoices.Inv_Inv = 2"
        End If


        Orderby = " order by invoices.inv_number desc"

        TotalSql = Sql & SqlWhere & Groupby & Orderby

        If ds.Tables.Contains("SEinvoices") = True Then ds.Tables.Remove("SEinvoices")
        cmd.CommandText = TotalSql
        ad.SelectCommand = cmd
        If Dr.IsClosed = False Then Dr.Close()
        ' This grid binding is temporary because ShowData rebinds gridViews to the Reciept table
        ' at the end of the same search.
        ad.Fill(ds, "SEinvoices")
        gridViews.DataSource = ds.Tables("SEinvoices")

        ' The drop is wrapped in an empty Catch so that a first run, when the view does not exist
        ' yet, still continues to the Create View below.
        Try
            State()
            cmd.CommandText = "Drop View Cl_Inv_View "
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        State()
        ' The view reuses the same WHERE and GROUP BY as the grid query but has no ORDER BY,
        ' because ordering happens later in ShowData.
        cmd.CommandText = "Create View Cl_Inv_View as " & Sql & SqlWhere & Groupby
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub CreateDispense()
        '-----------------find Dispense
        Dim Gstr, Orderby
        ' Total is an uninitialised Object, so the comparison with "" below treats Nothing as an
        ' empty string. The first branch therefore always takes the Else path and starts the
        ' clause with the date range.
        Dim Total As Object
        If ds.Tables.Contains("Dispense") = True Then ds.Tables.Remove("Dispense")
        ' Clearing the global here means the selection formula is always rebuilt from the date
        ' range first, followed by the patient and doctor conditions.
        Gs_SelectionFormula = ""
        If Total <> "" Then
            Total = Total & " and Dispense.Date_Created between #" & dtpFrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & dtpTo.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# "
        Else
            ' Unlike the invoice query, these dates carry no time part. Any time-of-day on
            ' Date_Created therefore affects whether rows on the last day fall inside the range.
            Total = " where Dispense.Date_Created between #" & dtpFrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and #" & dtpTo.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# "
        End If
        If Gs_SelectionFormula = "" Or Gs_SelectionFormula = Nothing Then
            ' This builds a report selection formula in yyyy/MM/dd form alongside the SQL clause.
            ' It holds the same date, patient and doctor conditions in report syntax.
            Gs_SelectionFormula = "{Dispense.Date_Created} >= #" & dtpFrom.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "# And {Dispense.Date_Created} <= #" & dtpTo.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
        Else
            Gs_SelectionFormula = Gs_SelectionFormula & " And {Dispense.Date_Created} >= #" & dtpFrom.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "# And {Dispense.Date_Created} <= #" & dtpTo.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "#"
        End If

        If cmbSePatient.SelectedIndex <> 0 Then
            If Total = "" Then
                Total = " where Dispense.Patient_Id=" & GetItemData(cmbSePatient)
            Else
                Total = Total & " And Dispense.Patient_Id=" & GetItemData(cmbSePatient)
            End If
            If Gs_SelectionFormula = "" Or Gs_SelectionFormula = Nothing Then
                Gs_SelectionFormula = "{Dispense.Patient_Id}=" & GetItemData(cmbSePatient)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {Dispense.Patient_Id}=" & GetItemData(cmbSePatient)
            End If
        End If
        ' When no doctor is chosen, no allEmp restriction is added here. That restriction is
        ' applied later, when ShowData filters on Reciept_DoctorId.
        If cmbSeDoctor.SelectedIndex <> 0 Then
            If Total = "" Then
                Total = " where Dispense.Emp_Id=" & GetItemData(cmbSeDoctor)
            Else
                Total = Total & " and Dispense.Emp_Id=" & GetItemData(cmbSeDoctor)
            End If
            If Gs_SelectionFormula = "" Or Gs_SelectionFormula = Nothing Then
                Gs_SelectionFormula = "{Dispense.Emp_Id}=" & GetItemData(cmbSeDoctor)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {Dispense.Emp_Id}=" & GetItemData(cmbSeDoctor)
            End If
        End If
        ' Net applies the discount and tax percentages to Total. For example, Total 200, Discount
        ' 10 and Tax 5 give 200 - 20 + 10 = 190, and with 150 paid, Balance is 40. The query
        ' starts from Dispense_Payment with an INNER JOIN, so a dispense with no payment row does
        ' not appear. The LEFT JOIN to PATIENT_DETAILS keeps dispenses that have no matching
        ' patient.
        Sql = "SELECT Dispense.Dispense_Id, Dispense.Dispense_Number, PATIENT_DETAILS.patient_firstname+' '+IIF(isnull(PATIENT_DETAILS.patient_mi),'',PATIENT_DETAILS.patient_mi)+' '+PATIENT_DETAILS.patient_lastname AS Patient, PATIENT_DETAILS.patientId, Dispense.Total, Dispense.Discount, Dispense.Tax, (Dispense.Total-(( Dispense.Total* Dispense.Discount)/100) + (( Dispense.Total* Dispense.Tax)/100)) as Net , Sum(Dispense_Payment.Paid) AS SumOfPaid, Net-Sum(Dispense_Payment.Paid) AS Balance, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Doctor, Dispense.Emp_Id, Dispense.Date_Created FROM ((Dispense_Payment INNER JOIN Dispense ON Dispense_Payment.Dispense_Id = Dispense.Dispense_Id) INNER JOIN EMPLOYEES ON Dispense.Emp_Id = EMPLOYEES.empId) Left JOIN PATIENT_DETAILS ON Dispense.Patient_Id = PATIENT_DETAILS.patientId "
        Gstr = " GROUP BY Dispense.Dispense_Id, Dispense.Dispense_Number, PATIENT_DETAILS.patientId, Dispense.Total, PATIENT_DETAILS.patient_firstname, PATIENT_DETAILS.patient_mi, PATIENT_DETAILS.patient_lastname, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname, Dispense.Emp_Id, Dispense.Discount, Dispense.Tax,  Dispense.Date_Created"

        Orderby = " order by Dispense.Dispense_Id desc"
        Try
            State()
            ' The view is dropped with errors ignored, for the same reason as the invoice view,
            ' then recreated with the current filters.
            cmd.CommandText = "Drop View Cl_Dispense_View "
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        State()
        cmd.CommandText = "Create View Cl_Dispense_View as " & Sql & Total & Gstr
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub CreateReciept()
        ' The Reciept table is rebuilt on every search, so it only ever holds rows for the filters
        ' in effect at the time.
        State()
        Try
            Sql = "Drop Table Reciept"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' DateSearch holds a single date column that both sources fill: the invoice date or the
        ' dispense creation date. Reciept_Type records which source a row came from.
        Sql = "Create Table Reciept(Reciept_id integer, Reciept_number varchar(50),Reciept_doctorid integer,Reciept_patientId integer, Reciept_PatientName varchar(50), Reciept_DoctorName varchar(50), Reciept_date date, Reciept_modeid integer, Reciept_madeby integer, Reciept_discount double, Reciept_paid double, Reciept_ins_paid integer, Reciept_notes varchar(255), Reciept_status integer, Reciept_datecreated date,Reciept_datemodified date,Reciept_Reciept byte,Reciept_Paid_App integer,Reciept_Balance Double,Reciept_NetTotal Double,Reciept_Tax1Val Double,Reciept_Tax2Val Double,DateSearch Date,Reciept_Type Byte)"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        ' Invoice rows get Reciept_Type 0. Paid is the patient sum plus the insurance sum, so it
        ' becomes null whenever either sum is null, for example when an invoice has no payments.
        Sql = "Insert Into Reciept(Reciept_id,Reciept_number,Reciept_doctorid,Reciept_patientId,Reciept_PatientName,Reciept_DoctorName,Reciept_discount,Reciept_paid,Reciept_notes,Reciept_status,Reciept_Reciept,Reciept_Paid_App,Reciept_Balance,Reciept_NetTotal,Reciept_Tax1Val,Reciept_Tax2Val,Reciept_Type,DateSearch) " & " Select inv_id,inv_number,empId,patientId,PatName,DocName,inv_discount,SumOfinv_pay_pat+SumOfinv_pay_ins,inv_notes,inv_status,Inv_Inv,Inv_Paid_App,Inv_Balance,Inv_NetTotal,Inv_Tax1Val,Inv_Tax2Val,0,inv_date from Cl_Inv_View"

        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

       
        ' Dispense rows get Reciept_Type 1 and leave the notes, net total, tax and status columns
        ' null, because the dispense view has no such fields.
        Sql = "Insert Into Reciept(Reciept_id,Reciept_number,Reciept_doctorid,Reciept_patientId,Reciept_PatientName,Reciept_DoctorName,Reciept_discount,Reciept_paid,Reciept_Balance,Reciept_Type,DateSearch) " & " Select Dispense_Id,Dispense_Number,Emp_Id,patientId,Patient,Doctor,Discount,SumOfPaid,Balance,1,Date_Created From Cl_Dispense_View"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub ShowData()
        Dim Total As String
        Dim StartDateformat, EndDateformat, str, OrderBy As String
        Dim Row, Coloumn, CurrentRow As Integer
        Dim SizeMode As Object
        If ds.Tables.Contains("Reciept") = True Then ds.Tables.Remove("Reciept")
        'Reciept_id,Reciept_number,Reciept_doctorid,Reciept_patientId,Reciept_PatientName,Reciept_DoctorName,
        'Reciept_date,Reciept_modeid,Reciept_madeby,Reciept_discount,Reciept_paid,Reciept_ins_paid,Reciept_notes,
        'Reciept_status,Reciept_datecreated,Reciept_datemodified,Reciept_Reciept,Reciept_Paid_App,Reciept_Balance,
        'Reciept_NetTotal,Reciept_Tax1Val,Reciept_Tax2Val,DateSearch,Reciept_Type
        Sql = "SELECT  Reciept.Reciept_id, Reciept.Reciept_number, Reciept.Reciept_doctorid, Reciept.Reciept_patientId, Reciept.Reciept_PatientName, Reciept.Reciept_DoctorName, Reciept.Reciept_date, Reciept.Reciept_modeid, Reciept.Reciept_madeby, Reciept.Reciept_discount, Reciept.Reciept_paid, Reciept.Reciept_ins_paid, Reciept.Reciept_notes, Reciept.Reciept_status, Reciept.Reciept_datecreated, Reciept.Reciept_datemodified, Reciept.Reciept_Reciept, Reciept.Reciept_Paid_App, Reciept.Reciept_Balance, Reciept.Reciept_NetTotal, Reciept.Reciept_Tax1Val, Reciept.Reciept_Tax2Val, Reciept.DateSearch, Reciept.Reciept_Type FROM Reciept"
        Total = ""

        If cmbSePatient.SelectedIndex <> 0 Then
            Total = " where Reciept_patientId=" & GetItemData(cmbSePatient)
        End If

        If cmbSeDoctor.SelectedIndex <> 0 Then
            If Total = "" Then
                Total = " where Reciept_DoctorId=" & GetItemData(cmbSeDoctor)
            Else
                Total = Total & " AND Reciept_DoctorId=" & GetItemData(cmbSeDoctor)
            End If
        Else
            If Total = "" Then
                ' This is the only place where the allEmp restriction applies to dispense rows,
                ' because CreateDispense filters by doctor only when one is selected.
                Total = " where Reciept_DoctorId In (" & allEmp & ")"
            Else
                Total = Total & " AND Reciept_DoctorId In(" & allEmp & ")"
            End If

        End If

        StartDateformat = "#" & dtpFrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00#"
        EndDateformat = "#" & dtpTo.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59 # "

        If Total = "" Then
            Total = " where DateSearch between " & StartDateformat & " And " & EndDateformat
        Else
            Total = Total & " AND DateSearch between " & StartDateformat & " And " & EndDateformat
        End If
        ' Sorting by DateSearch interleaves invoices and dispenses by date, newest first.
        OrderBy = " order by DateSearch desc"
        str = Sql & Total & OrderBy
        If ds.Tables.Contains("Reciept") = True Then ds.Tables.Remove("Reciept")
        cmd.CommandText = str
        ad.SelectCommand = cmd
        If Dr.IsClosed = False Then Dr.Close()
        ad.Fill(ds, "Reciept")
        gridViews.DataSource = ds.Tables("Reciept")

        With gridViews
            SizeMode = DataGridViewAutoSizeColumnsMode.AllCells
            ' Indexes follow the SELECT order. Column 22 (DateSearch) keeps its default header and
            ' stays visible. Column 23 (Reciept_Type) is hidden but is still read below to colour
            ' each row.
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "Invoice Number"
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "Patient Name"
            .Columns(5).HeaderText = "Doctor name"
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
            .Columns(10).HeaderText = "Paid"
            .Columns(11).Visible = False
            .Columns(12).HeaderText = "Notes"
            .Columns(13).Visible = False
            .Columns(14).Visible = False
            .Columns(15).Visible = False
            .Columns(16).Visible = False
            .Columns(17).Visible = False
            .Columns(18).HeaderText = "Balance"
            .Columns(19).HeaderText = "Net Total"
            .Columns(20).HeaderText = "Tax1"
            .Columns(21).HeaderText = "Tax2"
            .Columns(23).Visible = False


            Try
                Dim ColorValue As Object
                Dim Col As Object
                Row = 0

                ' Each row is coloured across all its columns by its type: 0 (invoice) becomes
                ' PaleTurquoise and 1 (dispense) becomes Cyan. Any other value leaves the row
                ' uncoloured.
                For Row = 0 To gridViews.RowCount - 1
                    ColorValue = gridViews.Item(23, Row).Value
                    ' A null type value makes this comparison throw. Because the Try wraps the
                    ' whole loop, that ends colouring for the remaining rows without reporting an
                    ' error.
                    If ColorValue = 0 Then
                        gridViews.Item(23, Row).Style.BackColor = Color.PaleTurquoise
                        Coloumn = gridViews.Item(23, Row).ColumnIndex
                        CurrentRow = gridViews.Item(23, Row).RowIndex
                        For Col = 0 To gridViews.ColumnCount - 1
                            gridViews.Item(Col, CurrentRow).Style.BackColor = Color.PaleTurquoise
                        Next
                    ElseIf ColorValue = 1 Then
                        gridViews.Item(23, Row).Style.BackColor = Color.Cyan
                        Coloumn = gridViews.Item(23, Row).ColumnIndex
                        CurrentRow = gridViews.Item(23, Row).RowIndex
                        For Col = 0 To gridViews.ColumnCount - 1
                            gridViews.Item(Col, CurrentRow).Style.BackColor = Color.Cyan
                        Next
                    End If
                Next
            Catch ex As Exception

            End Try
        End With

    End Sub

    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSearch.Click
        ' Any failure anywhere in the four search steps is swallowed, so the grid keeps whatever
        ' binding it had before the failing step. The cursor is restored afterwards in either
        ' case.
        Me.Cursor = Cursors.WaitCursor
        Try
            gridView()
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            ReportState()
            ' The report type and the selection formula are both globals, set here just before
            ' frmReport is shown.
            Gd_Report = ReportsType.Reciept
            ' This formula replaces the one CreateDispense built. It selects invoices with inv_inv
            ' = 0 in the date range, ending at 23:59:00. Unlike the search, it always adds the
            ' patient condition using whatever GetItemData returns for the current patient
            ' selection.
            Gs_SelectionFormula = "{invoices.inv_date}>=#" & dtpFrom.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00 #  and {invoices.inv_date}<=#" & dtpTo.Value.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:00 #  and {invoices.inv_inv}= 0  and {invoices.inv_patientid}=" & GetItemData(cmbSePatient)

            frmReport.Show()

        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default

    End Sub
End Class
