Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        State()
        LoadCombo(cmbUser, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where empId in (select empId from Rights) order by emp_firstname", "-Select-", 0)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        State()
        cmd.Parameters.Clear()
        cmd.CommandText = "select * from Rights where empId=? and password=?"
        cmd.Parameters.AddWithValue("empId", GetItemData(cmbUser, -1))
        cmd.Parameters.AddWithValue("password", txtPassword.Text)
        Dr = cmd.ExecuteReader
        If Not Dr.Read Then
            Dr.Close()
            cmd.Parameters.Clear()
            MsgBox("Wrong user name or password !", MsgBoxStyle.Exclamation, Clinic)
            Exit Sub
        End If
        Access_Providers = Dr("Access_Providers")
        Access_Insurance = Dr("Access_Insurance")
        Access_XRay = Dr("Access_XRay")
        Access_Follow = Dr("Access_Follow")
        Access_Animal_Vaccination = Dr("Access_Animal_Vaccination")
        Access_Animal_LabTest = Dr("Access_Animal_LabTest")
        Access_Vaccination = Dr("Access_Vaccination")
        Access_Treatments = Dr("Access_Treatments")
        Access_PatMedical = Dr("Access_PatMedical")
        Access_LabTest = Dr("Access_LabTest")
        Access_Invoices = Dr("Access_Invoices")
        Access_Claim = Dr("Access_Claim")
        Dr.Close()
        cmd.Parameters.Clear()

        ' The forms splice these lists into "in (...)", so they start with 0 and are never empty.
        All_Doctors = "0"
        cmd.CommandText = "select empId from EMPLOYEES"
        Dr = cmd.ExecuteReader
        While Dr.Read
            All_Doctors &= "," & Dr("empId")
        End While
        Dr.Close()
        allEmp = All_Doctors
        ' The reminder table's StartUp decides whether the reminder flashes.
        User_Reminder = 1
        Employer = cmbUser.Text
        EmpId = GetItemData(cmbUser, -1)
        ' Main_Load runs Sql once more.
        Sql = "select empId from Rights"
        Main.tsslLoginName.Text = Employer
        Main.Show()
        ' Main_Load closes frmDataSelect at the first login only; after a Log Off it is closed here.
        If Application.OpenForms("frmDataSelect") IsNot Nothing Then frmDataSelect.Close()
        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Application.Exit()
    End Sub
End Class
