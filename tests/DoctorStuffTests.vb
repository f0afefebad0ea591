Imports System.Reflection
Imports WelraNor

''' <summary>
''' Masters > Doctor &amp; Staff (frmDoctorStuff) opened from Main's handler: saving, editing, deleting and
''' listing doctors on the Data tab, and a holiday on the Holidays tab.
''' </summary>
Public Class DoctorStuffTests

    ''' <summary>Opens the form from Main's menu; seed (SQL) runs on the fresh database first.</summary>
    Private Shared Function Open(Optional seed As String = Nothing) As frmDoctorStuff
        Dim m = StartMain()
        If seed IsNot Nothing Then Query(seed)
        m.DoctorsStuffToolStripMenuItem.PerformClick()
        Pump(500)
        Return Forms.frmDoctorStuff
    End Function

    Private Shared Function GridNames(f As frmDoctorStuff) As List(Of String)
        Return f.gridDoctorStuff.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(1).Value.ToString()).ToList()
    End Function

    ''' <summary>Fills the Data tab: title Mr., names, e-mail, S.S.N, degree, joining date, week start Monday, designation Doctor, specialty General, 09:00-10:00 every 30 minutes, break 09:30-10:00.</summary>
    Private Shared Sub FillDoctor(f As frmDoctorStuff, first As String, last As String)
        f.cmbTitle.SelectedIndex = Texts(f.cmbTitle.Items).IndexOf("Mr.")
        f.txtFirstname.Text = first
        f.TXTEmail.Text = "house@ppth.org"
        f.TxtSSN.Text = "123-45-6789"
        f.txtDegree.Text = "MD"
        f.DTPJoin.Value = New Date(2020, 3, 2)
        f.CmbWSDay.SelectedIndex = 1
        f.txtLastName.Text = last
        f.cmbDesignation.SelectedIndex = Texts(f.cmbDesignation.Items).IndexOf("Doctor")
        f.cmbSpeciality.SelectedIndex = Texts(f.cmbSpeciality.Items).IndexOf("General")
        f.cmbAppontment.SelectedIndex = 3
        f.dtpStartTime.Value = Date.Today.AddHours(9)
        f.dtpClosingTime.Value = Date.Today.AddHours(10)
        f.CmbFrom.SelectedIndex = 2
        f.CmbTo.SelectedIndex = 2
        f.txtNPI.Text = "NPI-77"
    End Sub

    <Fact>
    Public Sub LoadFillsTheListsOfEveryTab()
        Dim f = Open()
        Assert.Empty(Errors)
        Assert.Contains("Nurse", Texts(f.cmbDesignation.Items))
        Assert.Contains("Nurse", Texts(f.cmbDesiSearch.Items))
        Assert.Contains("General", Texts(f.cmbSpeciality.Items))
        Assert.Contains("General", Texts(f.cmbSpeSearch.Items))
        Assert.Contains("Mr.", Texts(f.cmbTitle.Items))
        Assert.Equal({"All", "Administrator "}, Texts(f.clbDoctors.Items))
        Assert.Equal({"-Select-", "Administrator "}, Texts(f.cmbDoctor.Items))
        Assert.Contains("Administrator ", GridNames(f))
        Assert.Equal("10", f.cmbAppontment.Text)
        Assert.True(f.cmdSave.Enabled)
        Assert.False(f.cmdEdit.Enabled)
        Assert.False(f.cmdDelete.Enabled)
    End Sub

    <Fact>
    Public Sub SaveWritesTheDoctorAndListsIt()
        Dim f = Open()
        FillDoctor(f, "GREGORY", "HOUSE")
        f.clbWeekdayOff.SetItemChecked(0, True)
        f.clbWeekdayOff.SetItemChecked(6, True)
        f.cmdSave.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal({RMadule.msgSuccess}, Messages)
        Dim row = Query("select * from EMPLOYEES where emp_firstname='GREGORY'").Rows(0)
        Assert.Equal("HOUSE", row("emp_lastname"))
        Assert.Equal(1L, row("emp_designation"))
        Assert.Equal(9L, row("emp_dept"))
        Assert.Equal(3L, row("emp_appointment"))
        Assert.Equal(New Date(1899, 12, 30, 9, 0, 0), row("emp_starttime"))
        Assert.Equal(New Date(1899, 12, 30, 10, 0, 0), row("emp_closetime"))
        Assert.Equal(New Date(1899, 12, 30, 9, 30, 0), row("emp_Break_from"))
        Assert.Equal(New Date(1899, 12, 30, 10, 0, 0), row("emp_Break_to"))
        Assert.Equal("0|6", row("emp_dayoff"))
        Assert.Equal("NPI-77", row("Emp_NPI"))
        Assert.Contains("GREGORY HOUSE", GridNames(f))
        Assert.Contains("GREGORY HOUSE", Texts(f.clbDoctors.Items))
        Assert.Contains("GREGORY HOUSE", Texts(f.cmbDoctor.Items))
        Assert.Equal("", f.txtFirstname.Text)
        ' Without a new login, the name lookup finds him and Patient File's search finds his patient.
        f.txtNameSearch.Text = "GREG"
        Pump()
        Assert.Equal("GREGORY HOUSE", CStr(f.gridse_Doc.Rows(0).Cells(1).Value))
        Query("insert into PATIENT_DETAILS (patient_regno, patient_firstname, patient_lastname, patient_doctor) values ('77', 'LISA', 'CUDDY', " & row("empId") & ")")
        Forms.Main.PatientFileToolStripMenuItem.PerformClick()
        Pump()
        Assert.Contains("77", Forms.frmPatFile.gridPatient.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
    End Sub

    <Fact>
    Public Sub SaveNeedsTheMarkedFieldsAndABreak()
        Dim f = Open()
        FillDoctor(f, "GREGORY", "")
        f.cmdSave.PerformClick()
        Assert.NotEqual("", f.Err.GetError(f.txtLastName))
        FillDoctor(f, "GREGORY", "HOUSE")
        f.CmbFrom.SelectedIndex = 0
        f.cmdSave.PerformClick()
        Assert.NotEqual("", f.Err.GetError(f.CmbFrom))
        FillDoctor(f, "GREGORY", "HOUSE")
        f.TXTEmail.Text = ""
        f.cmdSave.PerformClick()
        Assert.Equal("Cannot leave this Field blank", f.Err.GetError(f.TXTEmail))
        Pump()
        Assert.Equal(1L, Scalar("select count(*) from EMPLOYEES"))
        Assert.Empty(Messages)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub ClickingARowLoadsItAndEditUpdatesIt()
        Dim f = Open()
        FillDoctor(f, "GREGORY", "HOUSE")
        f.clbWeekdayOff.SetItemChecked(2, True)
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridDoctorStuff, GridNames(f).IndexOf("GREGORY HOUSE"))
        Assert.Equal("HOUSE", f.txtLastName.Text)
        Assert.Equal("Doctor", f.cmbDesignation.Text)
        Assert.Equal("General", f.cmbSpeciality.Text)
        Assert.Equal("30", f.cmbAppontment.Text)
        Assert.Equal("09:30", f.CmbFrom.Text)
        Assert.Equal("10:00", f.CmbTo.Text)
        Assert.Equal({2}, f.clbWeekdayOff.CheckedIndices.Cast(Of Integer)())
        Assert.Equal("NPI-77", f.txtNPI.Text)
        Assert.Equal("Mr.", f.cmbTitle.Text)
        Assert.Equal("house@ppth.org", f.TXTEmail.Text)
        Assert.Equal("123-45-6789", f.TxtSSN.Text)
        Assert.Equal("MD", f.txtDegree.Text)
        Assert.Equal(New Date(2020, 3, 2), f.DTPJoin.Value.Date)
        Assert.Equal("Monday", f.CmbWSDay.Text)
        Assert.False(f.cmdSave.Enabled)
        Assert.True(f.cmdEdit.Enabled)
        f.txtLastName.Text = "WILSON"
        f.TXTEmail.Text = "wilson@ppth.org"
        f.CmbFrom.SelectedIndex = 1
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal(RMadule.msgEdited, Messages.Last())
        Dim row = Query("select * from EMPLOYEES where emp_firstname='GREGORY'").Rows(0)
        Assert.Equal("WILSON", row("emp_lastname"))
        Assert.Equal("wilson@ppth.org", row("emp_email"))
        Assert.Equal(New Date(1899, 12, 30, 9, 0, 0), row("emp_Break_from"))
        Assert.Equal(2L, Scalar("select count(*) from EMPLOYEES"))
        Assert.Contains("GREGORY WILSON", GridNames(f))
        ' The cleared form and a doctor with no stored date show today, not the last date shown.
        Assert.Equal(Date.Today, f.DTPJoin.Value.Date)
        ClickCell(f.gridDoctorStuff, GridNames(f).IndexOf("GREGORY WILSON"))
        ClickCell(f.gridDoctorStuff, GridNames(f).IndexOf("Administrator "))
        Assert.Equal(Date.Today, f.DTPJoin.Value.Date)
    End Sub

    <Fact>
    Public Sub DeleteAsksThenRemovesTheClickedDoctor()
        Dim f = Open("insert into EMPLOYEES (empId, emp_firstname, emp_lastname, emp_designation, emp_dept) values (5, 'ZED', 'DOC', 1, 9)")
        ClickCell(f.gridDoctorStuff, GridNames(f).IndexOf("ZED DOC"))
        Answers.Enqueue("No")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Equal(1L, Scalar("select count(*) from EMPLOYEES where empId=5"))
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal(RMadule.msgDeleted, Messages.Last())
        Assert.Equal(0L, Scalar("select count(*) from EMPLOYEES where empId=5"))
        Assert.DoesNotContain("ZED DOC", GridNames(f))
        Assert.DoesNotContain("ZED DOC", Texts(f.clbDoctors.Items))
        Assert.False(f.cmdDelete.Enabled)
    End Sub

    <Fact>
    Public Sub SearchFiltersByDesignationAndPrintOpensTheDoctorList()
        Dim f = Open("insert into EMPLOYEES (empId, emp_firstname, emp_lastname, emp_designation, emp_dept) values (5, 'NINA', 'NURSE', 2, 9)")
        f.cmbDesiSearch.SelectedIndex = Texts(f.cmbDesiSearch.Items).IndexOf("Nurse")
        f.cmdSearch.PerformClick()
        Assert.Equal({"NINA NURSE"}, GridNames(f))
        f.cmdPrint.PerformClick()
        Pump()
        Assert.True(Forms.frmReport.Visible)
        Assert.Contains("Report: crptDoctorStuff", Forms.frmReport.rptViewer.Text)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AHolidaySavesForTheCheckedDoctorAndIsListed()
        Dim f = Open()
        f.TabControl1.SelectedTab = f.TabPage2
        f.txtname.Text = "NEW YEAR"
        f.Dtpickerfrom.Value = New Date(2025, 1, 1)
        f.Dtpickerto.Value = New Date(2025, 1, 2)
        f.clbDoctors.SetItemChecked(1, True)
        f.RDYear.Checked = True
        f.cmdholsave.PerformClick()
        Pump()
        Assert.Empty(Errors)
        Assert.Equal({RMadule.msgSuccess}, Messages)
        Dim row = Query("select * from Holidays").Rows(0)
        Assert.Equal("NEW YEAR", row("Holidays"))
        Assert.Equal("1,", row("ApplyTo"))
        Assert.Equal(3L, row("Options"))
        Assert.Equal(1, f.GrdHolidays.Rows.Count)
        Assert.Equal("NEW YEAR", f.GrdHolidays.Rows(0).Cells(1).Value)
    End Sub

    <Fact>
    Public Sub QuickLookupPickLoadsTheDoctor()
        Dim f = Open()
        f.txtNameSearch.Text = "Admin"
        Pump()
        Assert.True(f.panse_Doc.Visible)
        ClickCell(f.gridse_Doc, 0)
        Assert.False(f.panse_Doc.Visible)
        Assert.Equal("Administrator", f.txtFirstname.Text)
        Assert.Equal("Doctor", f.cmbDesignation.Text)
        Assert.Equal("13:00", f.CmbFrom.Text)
        Assert.True(f.cmdEdit.Enabled)
        Assert.Empty(Errors)
    End Sub
End Class
