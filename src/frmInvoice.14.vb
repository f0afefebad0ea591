' Adds checked menu treatments to an invoice and prints in-patient reports. Each checked treatment
' is priced (insurance price, then group price, then standard price), checked against stock when
' it is linked to a product, and merged into the Temp_Charges staging table; the sum of
' Temp_Amount becomes the fee total. The print handlers pass the current inv_ID, or a patient and
' the dtpFrom/dtpTo range, to Crystal Reports through shared fields such as Gd_Report,
' Gs_SelectionFormula and CrptDateFrom/CrptDateTo, then show a report form. All database work goes
' through the shared cmd, Sql and Dr members, so each step closes Dr before the next command runs
' on the same connection. ChkPatient locks the patient selectors and resets insurance and group to
' index 0, which sends later pricing to the standard price.
Imports System.IO
Imports System.Globalization

Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

#Region "ADD MENU"

    ''' <summary>
    ''' Writes one Temp_Charges row per checked menu entry under inv_ID, or adds to an existing
    ''' positive-quantity row, then reloads the grid, clears the checks and recomputes the totals
    ''' and tax fields.
    ''' </summary>
    Private Sub CmdAddItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Err.Clear()
        Dim sum_qty As Integer, med_qty As Integer, ch, qty, selected_iItem, pQty, st, AvailQty As Integer
        Dim iItem As Object
        ' A blank or "0" quantity becomes 1, so each staged line has at least one unit.
        If (Trim(TxtMenuQty.Text) = "" Or Trim(TxtMenuQty.Text) = "0") Then
            TxtMenuQty.Text = 1
        End If

        Dim Amount As Double = 0, TotalFees_Item As Double
        ' With nothing checked the handler leaves before any id is allocated or any table is
        ' touched.
        If ChkMenu.CheckedItems.Count = 0 Then Exit Sub

        ' inv_ID is recomputed only while cmdEdit is disabled: a max of 41 gives 42. On an empty
        ' table MAX returns DBNull, the addition throws, and the Catch starts numbering at 1.
        If cmdEdit.Enabled = False Then
            Try
                Sql = "Select max(inv_id) from invoices"
                cmd.CommandText = Sql
                inv_ID = cmd.ExecuteScalar + 1
            Catch ex As Exception
                inv_ID = 1
            End Try
        End If

        State()
        If Not Dr.IsClosed Then Dr.Close()

        ' iItem counts through CheckedItems, and IndexOf maps each one back to its position in the
        ' full Items list, which is the position GetItemData is given.
        For iItem = 0 To ChkMenu.CheckedItems.Count - 1
            selected_iItem = ChkMenu.Items.IndexOf(ChkMenu.CheckedItems(iItem))
            ch = GetItemData(ChkMenu, selected_iItem)

            med_qty = 0
            qty = Trim(TxtMenuQty.Text)
            sum_qty = 0
            Dim st1 As Boolean = True, ExistRecords As Integer

            ' When more than one row exists for the same charge id, all of them are deleted. The
            ' lookup below then finds nothing, and a fresh row holding only the new quantity is
            ' inserted: rows of 2 and 1 plus 3 added end as a single row of 3.
            Sql = "Select Count(ID) as TolRecords from Temp_Charges where Temp_ChargesID = " & ch
            cmd.CommandText = Sql
            ExistRecords = cmd.ExecuteScalar

            'killed previous record
            If ExistRecords > 1 Then
                Sql = "Delete from Temp_Charges where Temp_ChargesID = " & ch
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            End If

            ' Only a row with a positive Temp_Qty counts as existing. Its quantity seeds the
            ' merge, and st1 = False switches the write from Insert to Update.
            Sql = "Select * from Temp_Charges where Temp_ChargesID = " & ch & " and Temp_Qty > 0"
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.Read = True Then
                med_qty = Dr!Temp_qty
                st1 = False
            End If
            Dr.Close()

            ' sum_qty is the quantity an Update stores: an existing 2 plus a new 3 gives 5.
            sum_qty = med_qty + qty
            pQty = 0

            Sql = "Select * from Treatments where treatId = " & ch
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.Read = True Then
                ' Either index 0 or the "-None-" text means no insurance. Control then reaches
                ' InsuranceP and tries the group price, and with no group it reaches GP and uses
                ' treat_price. With an insurance and a group both chosen, Ins wins.
                If cmbInsurance.SelectedIndex <> 0 Then
                    If cmbInsurance.Text <> "-None-" Then
                        Amount = Dr!Ins
                    Else : GoTo InsuranceP
                    End If
                Else
InsuranceP:         st = 10
                    If cmbGroup.SelectedIndex <> 0 Then
                        If cmbGroup.Text <> "-None-" Then
                            Amount = Dr!Grp
                        Else : GoTo Gp
                        End If
                    Else
GP:                 st = 20
                        Amount = Dr!treat_price
                    End If
                End If
                ' pQty receives the treatment's Product_Id, or 0 when it is null, and 0 skips the
                ' stock check below.
                pQty = IIf(IsDBNull(Dr!Product_Id), 0, Dr!Product_Id)
            End If
            Dr.Close()

            ' Exiting on a shortage leaves items from earlier loop passes already written to
            ' Temp_Charges, while the grid is not reloaded and the checks stay set.
            If pQty <> 0 Then
                AvailQty = 0
                Sql = "Select * From Products Where Product_Id=" & pQty
                cmd.CommandText = Sql
                Dr = cmd.ExecuteReader
                If Dr.Read Then
                    AvailQty = Dr!Quantity
                End If
                Dr.Close()
                ' Only the quantity being added is checked against stock, not the merged sum_qty.
                ' AvailQty is reset per item, so a missing product row counts as 0.
                If qty > AvailQty Then
                    MsgBox("The available quantity is only " & AvailQty & " unit(5)!", MsgBoxStyle.Information, Clinic)
                    Err.SetError(TxtMenuQty, "The available quantity is only " & AvailQty & " unit(5)!")
                    TxtMenuQty.Focus()
                    Exit Sub
                End If
            End If

            ' An Insert stores quantity times the price chosen above (3 × 25 = 75). An Update
            ' recomputes from the stored Temp_price, so a different insurance or group choice does
            ' not reprice a line that is already staged.
            If st1 = True Then
                Sql = "Insert into Temp_Charges(inv_id,Temp_ChargesID,Temp_qty,Temp_price,Temp_Amount) Values("
                Sql = Sql & inv_ID & "," & ch & "," & qty & "," & Amount & "," & Val(Trim(TxtMenuQty.Text)) * Amount & ")"
            Else
                Sql = "Update Temp_Charges set Temp_qty = " & sum_qty & ",Temp_Amount = Temp_price * " & sum_qty & " Where Temp_ChargesID = " & ch
            End If
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Next
        ' Runs after all rows are written. Every item is unchecked so the next Add starts from an
        ' empty selection.
        LoadGredT()
        For iItem = 0 To ChkMenu.Items.Count - 1
            ChkMenu.SetItemChecked(iItem, False)
        Next
        State()
        If Not Dr.IsClosed Then Dr.Close()
        ' The sum covers every Temp_Charges row, not only the rows for inv_ID.
        Sql = " Select Sum(Temp_Amount) as Total from Temp_Charges"
        cmd.CommandText = Sql
        TotalFees_Item = cmd.ExecuteScalar()
        TxtTotal_Menu.Text = TotalFees_Item

        ' Only the first Setup row is read, and a null tax rate is shown as "0".
        Sql = "Select * from Setup"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.Read Then
            TXtTax1.Text = IIf(IsDBNull(Dr!Setup_Tax1), "0", Dr!Setup_Tax1)
            TxtTax2.Text = IIf(IsDBNull(Dr!Setup_Tax2), "0", Dr!Setup_Tax2)
            Dim TaxType As Object = Dr!Setup_Tax_Type
        End If
        Dr.Close()

        ' txtFees mirrors the menu total, and the quantity returns to 1 for the next addition.
        txtFees.Text = TxtTotal_Menu.Text
        TxtMenuQty.Text = "1"
    End Sub
#End Region

#Region "PRINT IN"

    ''' <summary>
    ''' Shows the in-patient report for the current inv_ID, with the clinic logo passed to a
    ''' subreport as image bytes.
    ''' </summary>
    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintIn.Click
        If TextBox2.Text = "" Then MsgBox("Please select patient first!", MsgBoxStyle.Information, Clinic) : TextBox2.Focus() : Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ReportState()
        State()
        Dim strFileName As String
        Sql = "select Setup.setup_logo from Setup"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        strFileName = ""
        ' Every Setup row is read, so the last row's logo wins. Only the bundled default logo path
        ' is made absolute; other values are used as stored.
        While Dr.Read
            strFileName = Dr(0).ToString
            If strFileName = "Images\GaldeRix Logo small.jpg" Then strFileName = AppDomain.CurrentDomain.BaseDirectory & "\" & strFileName
        End While
        Dr.Close()
        ' "0" or empty means no logo is configured, so the placeholder null.jpg is used and the
        ' report still receives image bytes.
        If strFileName = "0" Or strFileName = "" Then strFileName = AppDomain.CurrentDomain.BaseDirectory & "\Images\null.jpg"

        If strFileName = "0" Or strFileName = "" Then
            Try
                Gd_Report = ReportsType.Reciept
                Gs_SelectionFormula = "{Inv_Patient_In.inv_id} = " & inv_ID
                CrptDateFrom = dtpFrom.Value
                CrptDateTo = dtpTo.Value
                frmReport.Show()
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim pht As FileStream
        ' A logo path that does not exist on disk also falls back to the placeholder image.
        If File.Exists(strFileName) Then
            pht = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
        Else
            pht = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "Images\null.jpg", FileMode.Open, FileAccess.Read)
        End If
        Dim ImageContainer As Byte()
        Dim er As BinaryReader = New BinaryReader(pht)
        ' The whole file is read in one call; the Long length becomes the byte count.
        ImageContainer = er.ReadBytes(pht.Length)
        ' The image reaches the crpttest.rpt subreport as a one-row table with a single Byte[]
        ' column.
        Dim dtp As New DataTable
        dtp.TableName = "phototo"
        dtp.Columns.Add("pho", System.Type.GetType("System.Byte[]"))
        Dim nr As DataRow
        nr = dtp.NewRow
        nr.Item(0) = ImageContainer
        dtp.Rows.Add(nr)
        er = Nothing

        pht.Close()
        pht = Nothing
        Dim ds As New DataSet
        ds.Tables.Add(dtp)
        ' The schema is rewritten under DataBase on every print; WriteXmlSchema throws if that
        ' folder does not exist.
        ds.WriteXmlSchema(AppDomain.CurrentDomain.BaseDirectory & "\DataBase\DSphoto.xsd")

        Dim Report As New CRT_INVOICE_BRITISH_Ad()
        Report.OpenSubreport("crpttest.rpt").SetDataSource(ds)

        ' Each main-report table logs on with DatabaseName set to appPath, and its Location is
        ' then set to appPath as well.
        Dim CRI As New CrystalDecisions.Shared.ConnectionInfo
        Dim CRPT As CrystalDecisions.CrystalReports.Engine.Table
        Dim CRITS As New CrystalDecisions.Shared.TableLogOnInfos
        Dim CRIT As New CrystalDecisions.Shared.TableLogOnInfo
        With CRI
            .DatabaseName = appPath
        End With
        For Each CRPT In Report.Database.Tables
            CRIT = CRPT.LogOnInfo
            CRIT.ConnectionInfo = CRI
            CRPT.ApplyLogOnInfo(CRIT)
        Next

        Dim ATable As Object
        Dim i As Object
        With Report
            For Each ATable In .Database.Tables
                ATable.Location = appPath
            Next

            ' The ctr_payment subreport tables are pointed at appPath too. Any error here, such as
            ' the subreport being absent, is ignored and printing continues.
            Try
                For i = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception
            End Try

            ' The dates are kept in the shared CrptDateFrom/CrptDateTo and also passed as report
            ' parameters.
            CrptDateFrom = dtpFrom.Value
            CrptDateTo = dtpTo.Value
            .SetParameterValue("date_from", CrptDateFrom)
            .SetParameterValue("date_to", CrptDateTo)
        End With

        ' This report is filtered by the Pm-INVOICES.inv_id parameter; Gs_SelectionFormula is set
        ' only as shared state.
        Gs_SelectionFormula = "{Inv_Patient_In.inv_id} = " & inv_ID
        Report.SetParameterValue("Pm-INVOICES.inv_id", inv_ID)

        frmphotoreport.CrystalReportViewer1.ReportSource = Report
        frmphotoreport.Text = "In-Patient Report"
        frmphotoreport.Show()
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "PRINT TOTAL IN"
    ''' <summary>
    ''' Computes, for the selected patient and date range, the treatment total into SumDailyTotal
    ''' and the discount total into SumDilyDiscount, then opens frmReport with the TotalDaily report
    ''' type.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrintTotalIn.Click
        ' Index 0 is the no-patient entry.
        If cmbSePatient.SelectedIndex = 0 Then MsgBox("Please select patient first!", MsgBoxStyle.Information, Clinic) : cmbSePatient.Focus() : Exit Sub

        State()
        If Not Dr.IsClosed Then Dr.Close()
        Me.Cursor = Cursors.WaitCursor
        ' Any failure inside the Try is swallowed. The cursor reset after it runs in every case.
        Try
            ReportState()
            Sql = "SELECT invoices.inv_number, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname] AS DocName, [PATIENT_DETAILS].[patient_firstname]+' '+IIf(IsNull([PATIENT_DETAILS].[patient_mi]),'',[PATIENT_DETAILS].[patient_mi])+' '+IIf(IsNull([PATIENT_DETAILS].[patient_lastname]),'',[PATIENT_DETAILS].[patient_lastname]) AS PatName, inv_amounts.inv_amount, invoices.inv_discount, invoices.Inv_NetTotal AS NetFees, Sum(inv_payments.inv_pay_pat) AS SumOfinv_pay_pat, Sum(inv_payments.inv_pay_ins) AS SumOfinv_pay_ins, invoices.inv_id, invoices.Inv_Balance AS Balance, invoices.inv_date, invoices.inv_notes, invoices.inv_modeid, invoices.inv_madeby, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname] AS empname, invoices.inv_insid, invoices.Inv_Inv, EMPLOYEES.empId, PATIENT_DETAILS.patientId, invoices.inv_status, invoices.inv_gropid, invoices.Inv_Balance, invoices.Inv_NetTotal, invoices.Inv_Tax1Val, invoices.Inv_Tax2Val, invoices.Inv_Paid_App " & _
                    " FROM (((((((((((invoices LEFT JOIN inv_payments ON invoices.inv_id = inv_payments.inv_id) INNER JOIN EMPLOYEES ON invoices.inv_doctorid = EMPLOYEES.empId) INNER JOIN PATIENT_DETAILS ON invoices.inv_patientid = PATIENT_DETAILS.patientId) INNER JOIN inv_amounts ON invoices.inv_id = inv_amounts.inv_id) LEFT JOIN Admission ON invoices.Inv_Paid_App = Admission.Admission_Id) LEFT JOIN Beds ON Admission.Bed_Id = Beds.Bed_Id) LEFT JOIN Rooms ON Admission.Room_Id = Rooms.Room_Id) LEFT JOIN Rooms AS Rooms__ForBeds ON Beds.Room_Id = Rooms__ForBeds.Room_Id) LEFT JOIN Wards ON Rooms.Ward_Id = Wards.Ward_Id) LEFT JOIN Wards AS Wards_ForBeds ON Rooms__ForBeds.Ward_Id = Wards_ForBeds.Ward_Id) LEFT JOIN Floors AS Floors_ForBeds ON Wards_ForBeds.Floor_Id = Floors_ForBeds.Floor_Id) LEFT JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id " & _
                    " Where invoices.inv_inv = 0 and invoices.inv_patientid = " & GetItemData(cmbSePatient) & " and invoices.inv_date >=#" & dtpFrom.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 00:00:00 # and invoices.inv_date<=#" & dtpTo.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 23:59:00 # " & _
                    " GROUP BY invoices.inv_number, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname], [PATIENT_DETAILS].[patient_firstname]+' '+IIf(IsNull([PATIENT_DETAILS].[patient_mi]),'',[PATIENT_DETAILS].[patient_mi])+' '+IIf(IsNull([PATIENT_DETAILS].[patient_lastname]),'',[PATIENT_DETAILS].[patient_lastname]), inv_amounts.inv_amount, invoices.inv_discount, invoices.Inv_NetTotal, invoices.inv_id, invoices.Inv_Balance, invoices.inv_date, invoices.inv_notes, invoices.inv_modeid, invoices.inv_madeby, [EMPLOYEES].[emp_firstname]+' '+[EMPLOYEES].[emp_lastname], invoices.inv_insid, invoices.Inv_Inv, EMPLOYEES.empId, PATIENT_DETAILS.patientId, invoices.inv_status, invoices.inv_gropid, invoices.Inv_NetTotal, invoices.Inv_Tax1Val, invoices.Inv_Tax2Val, invoices.Inv_Paid_App"

            ' Sums price × qty over the inv_treatments rows of this patient's invoices with
            ' inv_inv = 0. The inner joins to EMPLOYEES, PATIENT_DETAILS and inv_amounts mean an
            ' invoice missing any of those rows adds nothing. Dates are formatted with
            ' InvariantCulture so the # literals are always MM/dd/yyyy with slashes, whatever the
            ' regional settings. The range runs from 00:00:00 on the From day to 23:59:00 on the
            ' To day.
            Sql = "SELECT Sum(inv_treatments.inv_price *  inv_treatments.inv_qty) AS SumOfinv_price " & _
                " FROM (((((((((((invoices INNER JOIN EMPLOYEES ON invoices.inv_doctorid = EMPLOYEES.empId) INNER JOIN PATIENT_DETAILS ON invoices.inv_patientid = PATIENT_DETAILS.patientId) INNER JOIN inv_amounts ON invoices.inv_id = inv_amounts.inv_id) LEFT JOIN Admission ON invoices.Inv_Paid_App = Admission.Admission_Id) LEFT JOIN Beds ON Admission.Bed_Id = Beds.Bed_Id) LEFT JOIN Rooms ON Admission.Room_Id = Rooms.Room_Id) LEFT JOIN Rooms AS Rooms__ForBeds ON Beds.Room_Id = Rooms__ForBeds.Room_Id) LEFT JOIN Wards ON Rooms.Ward_Id = Wards.Ward_Id) LEFT JOIN Wards AS Wards_ForBeds ON Rooms__ForBeds.Ward_Id = Wards_ForBeds.Ward_Id) LEFT JOIN Floors AS Floors_ForBeds ON Wards_ForBeds.Floor_Id = Floors_ForBeds.Floor_Id) LEFT JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN inv_treatments ON invoices.inv_id = inv_treatments.inv_id " & _
                " Where invoices.inv_inv = 0 and invoices.inv_patientid = " & GetItemData(cmbSePatient) & " and invoices.inv_date >=#" & dtpFrom.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 00:00:00 # and invoices.inv_date<=#" & dtpTo.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 23:59:00 # "
            cmd.CommandText = Sql

            ' SUM over no rows returns DBNull, which maps to 0. The scalar query runs a second
            ' time to get the value.
            SumDailyTotal = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)
            ' Same filter with no joins, so an invoice that the treatment query drops still counts
            ' toward the discount.
            sql = "SELECT sum( Invoices.Inv_DiscountVal) As Total " & _
                 " FROM Invoices " & _
                " Where invoices.inv_inv = 0 and invoices.inv_patientid = " & GetItemData(cmbSePatient) & " and invoices.inv_date >=#" & dtpFrom.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 00:00:00 # and invoices.inv_date<=#" & dtpTo.Value.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture) & " 23:59:00 # "

            cmd.CommandText = sql
            SumDilyDiscount = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)

            Gd_Report = ReportsType.TotalDaily
            ' The selection formula is still keyed to the current inv_ID; the patient and range
            ' reach the report through the shared sums and dates.
            Gs_SelectionFormula = "{Inv_Patient_In.inv_id} = " & inv_ID
            CrptDateFrom = dtpFrom.Value
            CrptDateTo = dtpTo.Value
            frmReport.Show()
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region " WHICH PATIENT? "
    ''' <summary>
    ''' Checking the box locks the doctor, insurance, group and patient inputs and resets them;
    ''' unchecking unlocks them.
    ''' </summary>
    Private Sub ChkPatient_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPatient.CheckedChanged
        If ChkPatient.Checked = True Then
            txtPatient.Enabled = False
            cmbDoctor.Enabled = False
            cmbInsurance.Enabled = False
            cmbGroup.Enabled = False

            ' Index 0 on insurance and group makes CmdAddItem_Click fall through to treat_price
            ' for lines added later.
            cmbDoctor.SelectedIndex = 0
            TxtSpeciality.Text = ""
            cmbInsurance.SelectedIndex = 0
            cmbGroup.SelectedIndex = 0

            CmbCharges.SelectedIndex = 0
        Else
            ' Unchecking leaves the index-0 selections in place; earlier choices are not restored.
            txtPatient.Enabled = True
            cmbDoctor.Enabled = True
            cmbInsurance.Enabled = True
            cmbGroup.Enabled = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Runs IsNumber on every edit. CmdAddItem_Click converts the trimmed text to Integer and
    ''' defaults only a blank or "0" value.
    ''' </summary>
    Private Sub TxtMenuQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsNumber(TxtMenuQty)
    End Sub

End Class
