Public Class FrmReminder

    ''' <summary>
    ''' Lists what Main's reminder popup counts, with the popup's queries.
    ''' </summary>
    Private Sub FrmReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The login's doctor ids (All_Doctors), one "?" each.
        Dim docs As New ArrayList
        Dim marks As String = ""
        For Each d As String In Split(All_Doctors, ",")
            docs.Add(CInt(d))
            marks &= IIf(marks = "", "?", ",?")
        Next
        FillGrid(gridBirth, "SELECT PATIENT_DETAILS.patientId, PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname AS PName, PATIENT_DETAILS.patient_dob, PATIENT_DETAILS.patient_email FROM PATIENT_DETAILS  where day(patient_dob)= ? and month(patient_dob)=? and patient_doctor in (" & marks & ")  ORDER BY PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname", Date.Today.Day, Date.Today.Month, docs)
        FillGrid(gridFollow, "SELECT followup_call.follow_id,PATIENT_DETAILS.patient_firstname +' '+PATIENT_DETAILS.patient_lastname as name, EMPLOYEES.emp_firstname+ ' ' + EMPLOYEES.emp_lastname as provider, followup_call.follow_date, followup_call.follow_time,PATIENT_DETAILS.patient_mobile,PATIENT_DETAILS.patient_phone,PATIENT_DETAILS.patient_email,followup_call.follow_notes FROM (followup_call  INNER JOIN PATIENT_DETAILS  ON PATIENT_DETAILS.patientId = followup_call.follow_patientid) INNER JOIN EMPLOYEES ON EMPLOYEES.empId = followup_call.follow_doctorid where follow_doctorid in (" & marks & ") and follow_date=?", docs, Date.Today)
        FillGrid(gridProducts, "SELECT Pharmacy_CATEGORY.Exp_Name AS Category, Products.Item_Name+' '+Form.Form_Name+' '+Products.Item_stregnth+' x '+Products.Item_size+' ('+Products.Generic+')' AS Product, Products.Quantity, Products.Limit AS [Reorder Limit], Suppliers.Sup_name AS Supplier, Products.Product_Id, Products.Sup_Id FROM ((Products INNER JOIN Form ON Products.Form_Id = Form.Form_Id) INNER JOIN Pharmacy_CATEGORY ON Products.Cat_Id = Pharmacy_CATEGORY.CatId) LEFT JOIN Suppliers ON Products.Sup_Id = Suppliers.SupId WHERE(((Products.Quantity) <= [Products].[Limit]))")
        FillGrid(gridEvents, "select ev_name,ev_alarm_date,ev_alarm_time,ev_notes from events where ev_alarm_date=? and empId in (" & marks & ")", Date.Today, docs)
        FillGrid(gridInvoices, "Select * from r_Inv_View")
        FillGrid(gridExpenses, "SELECT expenses.expId,Cat_Test.Exp_Name,expenses.exp_paid,expenses.exp_balance as Balance,expenses.exp_date_modified,PAYMENT_STATUS.payment_status,Suppliers.Sup_name,suppliers.Sup_contact_person,Suppliers.Sup_phoneno,Suppliers.Sup_mobileno,Suppliers.Sup_email,Suppliers.Sup_fax FROM (((expenses left outer join Cat_Test on expenses.exp_category = Cat_Test.CatId) left outer join PAYMENT_STATUS on expenses.exp_status=PAYMENT_STATUS.payment_statusId)left outer join Suppliers on Suppliers.SupId=expenses.exp_supplier )where (expenses.exp_status <> 1 and expenses.exp_status <> 4) ")
        FillGrid(gridAdvanced, "SELECT expenses.expId,Cat_Test.Exp_Name,expenses.exp_paid,(expenses.exp_balance * -1 ) as Balance,expenses.exp_date_modified,PAYMENT_STATUS.payment_status,Suppliers.Sup_name,suppliers.Sup_contact_person,Suppliers.Sup_phoneno,Suppliers.Sup_mobileno,Suppliers.Sup_email,Suppliers.Sup_fax FROM (((expenses left outer join Cat_Test on expenses.exp_category = Cat_Test.CatId) left outer join PAYMENT_STATUS on expenses.exp_status=PAYMENT_STATUS.payment_statusId)left outer join Suppliers on Suppliers.SupId=expenses.exp_supplier ) where (expenses.exp_status <> 1 and expenses.exp_status = 4) ")
    End Sub

    Private Sub FillGrid(ByVal grid As DataGridView, ByVal query As String, ByVal ParamArray values() As Object)
        Dim dsR As New DataSet
        State()
        cmd.Parameters.Clear()
        cmd.CommandText = query
        For Each v As Object In values
            If TypeOf v Is ArrayList Then
                For Each d As Object In v
                    cmd.Parameters.AddWithValue("?", d)
                Next
            Else
                cmd.Parameters.AddWithValue("?", v)
            End If
        Next
        ad.SelectCommand = cmd
        ad.Fill(dsR, "Reminder")
        cmd.Parameters.Clear()
        grid.DataSource = dsR.Tables("Reminder")
    End Sub
End Class
