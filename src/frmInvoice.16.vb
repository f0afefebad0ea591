Partial Public Class frmInvoice
    Inherits System.Windows.Forms.Form

    Private Sub chkquantity()
        Dim trqty As Integer
        Dim treatid As Integer
        If CmbTreat.SelectedIndex = 0 Then
            TxtPrice.Text = 0
            Exit Sub
        End If

        Try
            Dr.Close()
        Catch
        End Try

        treatid = 0
        Sql = "Select * from Treatments where treatId = " & GetItemData(CmbTreat, -1)
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.Read = True Then
            treatid = IIf(IsDBNull(Dr.Item("Product_Id")), 0, Dr.Item("Product_Id"))
            Dr.Close()
        End If
        Err.Clear()
        If CmbTreat.SelectedIndex < 1 Then
            Lbl_onHand.Text = 0
            Exit Sub
        End If
        State()
        Dim outerinv_qty As Integer = 0
        Sql = "Select sum(Temp_qty) as NetQty  " & _
              "from Temp_Charges where Temp_ChargesID=" & GetItemData(CmbTreat, -1)
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.Read = True Then
            outerinv_qty = IIf(IsDBNull(Dr.Item("NetQty")), 0, Dr.Item("NetQty"))
            Dr.Close()
        End If
        Dim invretern As Integer
        invretern = 0
        If Dr.IsClosed = False Then Dr.Close()
        cmd.CommandText = "SELECT   SUM( Dispense_Qty - Dispense_Return ) AS quantity FROM Stock WHERE Product_Id = " & treatid & " and Dispense_Id=" & inv_ID
        Dr = cmd.ExecuteReader
        If Dr.Read = True Then
            invretern = IIf(IsDBNull(Dr.Item("quantity")), 0, Dr.Item("quantity"))
            Dr.Close()
        End If
        If Dr.IsClosed = False Then Dr.Close()

        Sql = "SELECT   SUM(Purchase_Qty - Dispense_Qty - Purchase_Return + Dispense_Return ) AS quantity FROM Stock WHERE Product_Id = " & treatid
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.Read = True Then
            Try
                Lbl_onHand.Text = Dr.Item("quantity") - outerinv_qty + (invretern)
                TxtAmount.Enabled = True
            Catch ex As Exception
                Lbl_onHand.Text = 0
                TxtAmount.Enabled = False
            End Try
        Else
            Lbl_onHand.Text = 0
        End If

        Try
            Dr.Close()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSeDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbSeDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        Dim fromDate As String = "#" & dtpFrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00#"
        Dim toDate As String = "#" & dtpTo.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59 #"
        Dim strDate As String = " Invoices.inv_date between " & fromDate & " And " & toDate
        Try
            If Dr.IsClosed = False Then Dr.Close()



            Sql = "Create View inv_Doctors As SELECT inv_treatments.inv_transid, Invoices.inv_date, inv_treatments.inv_id, inv_treatments.inv_treatid, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS Name, inv_treatments.inv_qty, inv_treatments.inv_price, inv_treatments.inv_qty*inv_treatments.inv_price AS amount, IIf(Treatments.Charge_Id=0,'Treatments',IIf(Treatments.Charge_Id=1,'Labs',IIf(Treatments.Charge_Id=2,'Vaccination','Products'))) AS FildName, Treatments.Charge_Id, IIf(Treatments.Charge_Id=0,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Teart, IIf(Treatments.Charge_Id=1,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Labs, IIf(Treatments.Charge_Id=2,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Vaccination, IIf(Treatments.Charge_Id=3,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Products, TITLES.Title+' '+PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname AS Ptientname,'Dr. ' +''+EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as DoctorName  FROM ((((inv_treatments INNER JOIN (((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id) ON inv_treatments.inv_treatid = Treatments.treatId) INNER JOIN Invoices ON inv_treatments.inv_id = Invoices.inv_id) INNER JOIN PATIENT_DETAILS ON Invoices.inv_patientid = PATIENT_DETAILS.patientId) INNER JOIN TITLES ON PATIENT_DETAILS.patient_title = TITLES.TitleId) INNER JOIN EMPLOYEES ON Invoices.inv_doctorid = EMPLOYEES.empId  WHERE Invoices.inv_doctorid = " & GetItemData(cmbSeDoctor, -1) & "  and  " & strDate & " GROUP BY inv_treatments.inv_transid, Invoices.inv_date, inv_treatments.inv_id, inv_treatments.inv_treatid, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))), inv_treatments.inv_qty, inv_treatments.inv_price, Treatments.Charge_Id, TITLES.Title, PATIENT_DETAILS.patient_firstname, PATIENT_DETAILS.patient_lastname, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname"

            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If Dr.IsClosed = False Then Dr.Close()
            ' With no view to drop, the create failed for another reason: that is reported.
            Try
                Sql = "Drop view inv_Doctors"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Catch
                MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
                Exit Sub
            End Try

            Sql = "Create View inv_Doctors As SELECT inv_treatments.inv_transid, Invoices.inv_date, inv_treatments.inv_id, inv_treatments.inv_treatid, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS Name, inv_treatments.inv_qty, inv_treatments.inv_price, inv_treatments.inv_qty*inv_treatments.inv_price AS amount, IIf(Treatments.Charge_Id=0,'Treatments',IIf(Treatments.Charge_Id=1,'Labs',IIf(Treatments.Charge_Id=2,'Vaccination','Products'))) AS FildName, Treatments.Charge_Id, IIf(Treatments.Charge_Id=0,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Teart, IIf(Treatments.Charge_Id=1,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Labs, IIf(Treatments.Charge_Id=2,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Vaccination, IIf(Treatments.Charge_Id=3,inv_treatments.inv_qty*inv_treatments.inv_price,0) AS Products, TITLES.Title+' '+PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname AS Ptientname,'Dr. ' +''+EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as DoctorName  FROM ((((inv_treatments INNER JOIN (((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id) ON inv_treatments.inv_treatid = Treatments.treatId) INNER JOIN Invoices ON inv_treatments.inv_id = Invoices.inv_id) INNER JOIN PATIENT_DETAILS ON Invoices.inv_patientid = PATIENT_DETAILS.patientId) INNER JOIN TITLES ON PATIENT_DETAILS.patient_title = TITLES.TitleId) INNER JOIN EMPLOYEES ON Invoices.inv_doctorid = EMPLOYEES.empId  WHERE Invoices.inv_doctorid = " & GetItemData(cmbSeDoctor, -1) & "  and  " & strDate & " GROUP BY inv_treatments.inv_transid, Invoices.inv_date, inv_treatments.inv_id, inv_treatments.inv_treatid, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))), inv_treatments.inv_qty, inv_treatments.inv_price, Treatments.Charge_Id, TITLES.Title, PATIENT_DETAILS.patient_firstname, PATIENT_DETAILS.patient_lastname, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname"

            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        End Try

        FromL = dtpFrom.Value.ToShortDateString
        ToL = dtpTo.Value.ToShortDateString
        ReportState()

        Cursor = Cursors.WaitCursor
        Gs_SelectionFormula = Nothing
        Gd_Report = ReportsType.inv_List_Doctors
        frmReport.Show()
        Cursor = Cursors.Default

    End Sub

End Class
