Imports WelraNor

''' <summary>
''' The shared helpers of the global modules (file numbers, combo lists, closing the open screens,
''' patient search, button states) through the screens that rest on them.
''' </summary>
Public Class ModuleTests

    ''' <summary>Opens Patients > Patient File the way Main does.</summary>
    Private Function OpenPatientFile(m As WelraNor.Main) As frmPatFile
        m.PatientFileToolStripMenuItem.PerformClick()
        Pump()
        Return Forms.frmPatFile
    End Function

    ''' <summary>Fills the fields frmPatFile requires and saves.</summary>
    Private Sub SavePatient(f As frmPatFile, first As String, Optional doctor As String = "Administrator ")
        FillPatient(f, first, doctor)
        f.cmdSave.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub PatientSavedWithAutoNumberGetsNextPrefixedNumber()
        Dim m = StartMain()
        Query("update setup set setup_patient_file_no=1, setup_patient_file_prefix='PF'")
        Query("insert into PATIENT_DETAILS (patient_regno, patient_firstname, patient_doctor) values ('PF41', 'Old', 1)")
        Dim f = OpenPatientFile(m)
        Assert.Equal("PF42", f.txtFile.Text)
        Assert.False(f.txtFile.Enabled)
        SavePatient(f, "ANNA")
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(1L, Scalar("select count(*) from PATIENT_DETAILS where patient_regno='PF42' and patient_firstname='ANNA'"))
        ' The cleared form proposes the one after, and a second save takes it.
        Assert.Equal("PF43", f.txtFile.Text)
        SavePatient(f, "BERT")
        Assert.Equal(1L, Scalar("select count(*) from PATIENT_DETAILS where patient_regno='PF43' and patient_firstname='BERT'"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientSavedWithNoNumberingStillGetsANumber()
        Dim m = StartMain()
        Dim f = OpenPatientFile(m)
        Assert.Equal("1", f.txtFile.Text)
        SavePatient(f, "ANNA")
        Assert.Equal(1L, Scalar("select count(*) from PATIENT_DETAILS where patient_regno='1' and patient_firstname='ANNA'"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AddNewIsEntryOneAndThePickedRowsCodeIsSaved()
        Dim m = StartMain()
        Query("insert into EMPLOYEES (empId, emp_firstname, emp_lastname, emp_designation) values (7, 'Zed', 'Doc', 1)")
        Query("insert into Patient_Insurances (InsId, Ins_name) values (5, 'Acme')")
        Dim f = OpenPatientFile(m)
        Assert.Equal("-Select-", f.cmbDoctor.Items(0).ToString())
        Assert.Equal("-Add New-", f.cmbDoctor.Items(1).ToString())
        Assert.Equal("-Add New-", f.cmbInsurance.Items(1).ToString())
        f.cmbInsurance.SelectedIndex = IndexOf(f.cmbInsurance, "Acme")
        SavePatient(f, "ANNA", "Zed Doc")
        Dim row = Query("select patient_doctor, patient_insurance, patient_title, patient_sex from PATIENT_DETAILS where patient_firstname='ANNA'").Rows(0)
        Assert.Equal(7L, row("patient_doctor"))
        Assert.Equal(5L, row("patient_insurance"))
        Assert.Equal(1L, row("patient_title"))
        Assert.Equal(2L, row("patient_sex"))
        Assert.Equal(28L, Scalar("select diseaseid from patient_diseases"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub AddNewOpensTheHelperScreenAndItsClosingRefreshesTheCaller()
        Dim m = StartMain()
        Dim f = OpenPatientFile(m)
        f.cmbDoctor.SelectedIndex = 1
        Pump()
        Assert.True(Forms.frmDoctorStuff.Visible)
        Query("insert into EMPLOYEES (empId, emp_firstname, emp_lastname, emp_designation) values (7, 'Zed', 'Doc', 1)")
        Forms.frmDoctorStuff.Close()
        Pump()
        Assert.False(RMadule.frmOpen)
        Assert.Equal("-Add New-", f.cmbDoctor.Items(1).ToString())
        Assert.NotEqual(-1, IndexOf(f.cmbDoctor, "Zed Doc"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub OpeningAnotherScreenOrCloseAllClosesMainsChildren()
        Dim m = StartMain()
        Dim f = OpenPatientFile(m)
        f.cmbDoctor.SelectedIndex = 1
        Pump()
        Dim doctors = Forms.frmDoctorStuff
        Assert.Equal(2, m.MdiChildren.Length)
        m.ReferralToolStripMenuItem.PerformClick()
        Pump()
        Assert.True(f.IsDisposed)
        Assert.True(doctors.IsDisposed)
        Assert.Equal(New Form() {Forms.frmReferral}, m.MdiChildren)
        m.ToolStripMenuItem4.PerformClick()
        Pump()
        Assert.Empty(m.MdiChildren)
        Assert.True(m.Visible)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientFinderPicksThePatientAndThePickEnablesEditAndDelete()
        Dim m = StartMain()
        Query("insert into PATIENT_DETAILS (patient_regno, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_title) values ('11', 'ANNA', '', 'SMITH', '0501', 1, 1)")
        Query("insert into PATIENT_DETAILS (patient_regno, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_title) values ('12', 'BERT', 'J', 'JONES', '0777', 1, 1)")
        Dim f = OpenPatientFile(m)
        ' Digits search file numbers and mobiles; the grid shows name, mobile and file number.
        f.txtSePatient.Text = "077"
        Pump()
        Assert.True(f.gridResult.Visible)
        Assert.Equal(1, f.gridResult.Rows.Count)
        Assert.Equal("BERT J JONES", f.gridResult.Rows(0).Cells(1).Value)
        Assert.Equal("0777", f.gridResult.Rows(0).Cells(2).Value)
        Assert.Equal("12", f.gridResult.Rows(0).Cells(3).Value)
        ClickCell(f.gridResult, 0)
        Assert.False(f.gridResult.Visible)
        f.cmdSearch.PerformClick()
        Pump()
        Assert.Equal(1, f.gridPatient.Rows.Count)
        Assert.Equal("12", f.gridPatient.Rows(0).Cells(1).Value)
        ' Picking the patient fills the form; Edit and Delete come on, Save goes off.
        ClickCell(f.gridPatient, 0)
        Assert.Equal("BERT", f.txtFirstname.Text)
        Assert.Equal("12", f.txtFile.Text)
        Assert.True(f.cmdEdit.Enabled)
        Assert.True(f.cmdDelete.Enabled)
        Assert.False(f.cmdSave.Enabled)
        ' Letters search last names (the finder starts on "Last Name").
        f.txtSePatient.Text = "SMI"
        Pump()
        Assert.Equal("ANNA  SMITH", f.gridResult.Rows(0).Cells(1).Value)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub MobileKeepsOnlyDigits()
        Dim m = StartMain()
        Dim f = OpenPatientFile(m)
        f.txtMobile.Text = "05a5-12"
        Pump()
        Assert.Equal("05512", f.txtMobile.Text)
        Assert.Empty(Errors)
    End Sub

End Class
