Imports System.Reflection
Imports WelraNor

''' <summary>
''' Patients: the trial cap of the Patient File, a visit in the Patient Medical Record and a record
''' in Photo Record &amp; X-ray, through the screens Main opens.
''' </summary>
Public Class PatientsTests

    Private Shared Sub AddPatient(regno As String, first As String)
        Query("insert into PATIENT_DETAILS (patient_regno, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_title) values ('" & regno & "', '" & first & "', '', 'SMITH', '0501', 1, 1)")
    End Sub

    <Fact>
    Public Sub TrialRefusesTheEleventhPatient()
        Dim m = StartMain()
        ' The walk-in "Public" patient and nine more make ten rows.
        For i = 1 To 9
            AddPatient(CStr(i), "P" & i)
        Next
        m.PatientFileToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatFile
        f.cmbTitle.SelectedIndex = IndexOf(f.cmbTitle, "Mr.")
        f.txtFirstname.Text = "ANNA"
        f.txtLastName.Text = "Smith"
        f.cmbSex.SelectedIndex = IndexOf(f.cmbSex, "Male")
        f.cmbDoctor.SelectedIndex = IndexOf(f.cmbDoctor, "Administrator ")
        f.txtMobile.Text = "0551234"
        f.clbDisease.SetItemChecked(IndexOf(f.clbDisease, "None"), True)
        Answers.Enqueue("No")
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(Messages, Function(s) s.StartsWith("Only 10 Records"))
        Assert.Equal(10L, Scalar("select count(*) from PATIENT_DETAILS"))
        Assert.Equal(0L, Scalar("select count(*) from PATIENT_DETAILS where patient_firstname='ANNA'"))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>Opens Patient File and clicks the grid row of the patient with this file number.</summary>
    Private Shared Function OpenOnPatient(m As WelraNor.Main, regno As String) As frmPatFile
        m.PatientFileToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatFile
        Dim row = f.gridPatient.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = regno).Index
        ClickCell(f.gridPatient, row)
        Return f
    End Function

    <Fact>
    Public Sub EditUpdatesTheLoadedPatientAndItsDiseases()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Query("insert into patient_diseases (patientId, diseaseId) values (" & id & ", 28)")
        Dim f = OpenOnPatient(m, "11")
        Assert.Equal("ANNA", f.txtFirstname.Text)
        f.cmbSex.SelectedIndex = IndexOf(f.cmbSex, "Female")
        f.cmbDoctor.SelectedIndex = IndexOf(f.cmbDoctor, "Administrator ")
        f.clbDisease.SetItemChecked(IndexOf(f.clbDisease, "None"), True)
        f.txtFirstname.Text = "ANNE"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal("ANNE", Scalar("select patient_firstname from PATIENT_DETAILS where patientId=" & id))
        Assert.Equal(1L, Scalar("select count(*) from patient_diseases where patientId=" & id))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePatientWithVisitsAndPhotoRecords()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Query("insert into rx (rx_patient, rx_doctor) values (" & id & ", 1)")
        Query("insert into Rxphotos (patientId, doctorid) values (" & id & ", 1)")
        Dim f = OpenOnPatient(m, "11")
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Equal(0L, Scalar("select count(*) from PATIENT_DETAILS where patientId=" & id))
        Assert.Equal(0L, Scalar("select count(*) from rx"))
        Assert.Equal(0L, Scalar("select count(*) from Rxphotos"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub MedicalRecordSavesAVisitForThePickedPatient()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        m.PatientMedicalRecordToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatMedical
        f.txtPatient.Text = "SMI"
        Pump()
        ClickCell(f.gridResult, 0)
        f.cmbDoctor.SelectedIndex = IndexOf(f.cmbDoctor, "Administrator ")
        f.txtWeight.Text = "70"
        f.txtCompla.Text = "COUGH"
        f.txtPrescri.Text = "SYRUP"
        f.txtblood.Text = "A+"
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Dim row = Query("select rx_patient, rx_doctor, rx_weight, rx_complaints, rx_pres from rx").Rows(0)
        Assert.Equal(id, CLng(row("rx_patient")))
        Assert.Equal(1L, CLng(row("rx_doctor")))
        Assert.Equal(70.0, CDbl(row("rx_weight")))
        Assert.Equal("COUGH", row("rx_complaints"))
        Assert.Equal("SYRUP", row("rx_pres"))
        Assert.Equal("A+", Scalar("select patient_Blood from PATIENT_DETAILS where patientId=" & id))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PhotoRecordSavesTheRowAndMakesThePatientsFolderUnderImage()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Dim image = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "Image")
        If IO.Directory.Exists(image) Then IO.Directory.Delete(image, True)
        m.PatientsToolStripMenuItem1.PerformClick()
        Pump()
        Dim f = Forms.frmnewPatPhoto
        f.txtPatient.Text = "SMI"
        Pump()
        ClickCell(f.gridResult, 0)
        Dim name = Trim(f.txtPatient.Text)
        f.cmbdoctor.SelectedIndex = IndexOf(f.cmbdoctor, "Administrator ")
        f.txtNotes.Text = "CHEST X-RAY"
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Dim row = Query("select patientId, doctorid, Notes from Rxphotos").Rows(0)
        Assert.Equal(id, CLng(row("patientId")))
        Assert.Equal(1L, CLng(row("doctorid")))
        Assert.Equal("CHEST X-RAY", row("Notes"))
        Assert.True(IO.Directory.Exists(IO.Path.Combine(image, "'1'", name)))
        Assert.Empty(Errors)
    End Sub

End Class
