Imports WelraNor

''' <summary>
''' Clinical masters and patient records: the lab test catalogue, a patient's lab test result and
''' vaccination, diseases, follow-up calls and specialties, each through the form Main's menu opens.
''' </summary>
Public Class ClinicalTests

    ''' <summary>Selects the combo item whose text is text.</summary>
    Private Shared Sub Pick(ByVal cb As ComboBox, ByVal text As String)
        cb.SelectedIndex = cb.FindStringExact(text)
    End Sub

    ''' <summary>Types a patient's last name (the popups start on "Last Name") and picks the first row of the search popup.</summary>
    Private Shared Sub PickPatient(ByVal txt As TextBox, ByVal popup As DataGridView, ByVal name As String)
        txt.Text = name
        Pump()
        ClickCell(popup, 0, 1)
        Pump()
    End Sub

    Private Const Ann As String = "INSERT INTO PATIENT_DETAILS (patientId, patient_regno, patient_firstname, patient_mi, patient_lastname, patient_doctor, patient_disease) VALUES (10, 'R10', 'Ann', '', 'Lee', 1, '5,28')"

    <Fact>
    Public Sub LabTestSaveAddsTheTestWithItsNormalValue()
        Dim m = StartMainWith("INSERT INTO LabTest_Type (Type_Id, LabTest_Type) VALUES (1, 'Blood')")
        m.LabTestToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmLabTest
        Pick(f.CmbPetType, "Blood")
        f.txtDisease.Text = "Glucose"
        f.TXTnormal.Text = "70-100"
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal("70-100", Scalar("select Normal from LabValues inner join LabTest on LabValues.Labid = LabTest.Id where LabTest = 'Glucose' and Type_Id = 1"))
        Assert.Equal(1, f.grdDisease.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientLabTestSaveRecordsTheResult()
        Dim m = StartMainWith(Ann,
            "INSERT INTO LabTest_Type (Type_Id, LabTest_Type) VALUES (1, 'Blood')",
            "INSERT INTO LabTest (Id, LabTest, Type_Id) VALUES (4, 'Glucose', 1)",
            "INSERT INTO LabValues (Labid, Normal) VALUES (4, '70-100')")
        m.ToolStripMenuItem26.PerformClick()
        Pump()
        Dim f = Forms.frmPetLabTes
        PickPatient(f.txtPatient, f.gridResult, "Lee")
        Assert.Equal("Administrator", f.cmbDoctor.Text.Trim())
        Pick(f.CmbTestType, "Blood")
        Pick(f.CmbTest, "Glucose")
        Assert.Equal("70-100", f.txtNormal.Text)
        f.txtResult.Text = "85"
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal({"10|1|1|4|85|70-100"}, Query("select Pet_Id, EmployeeId, LabTesTypetId, LabTestId, LabTest_Result, LabTest_Normal from Pet_LabTest_File").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal(1, f.gridPatMed.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientVaccinationSaveRecordsTheVaccination()
        Dim m = StartMainWith(Ann, "INSERT INTO Vaccination (VaccinationId, Vaccination_name) VALUES (2, 'Tetanus')")
        m.PatientToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPetVaccination
        PickPatient(f.txtPatient, f.gridResult, "Lee")
        Pick(f.cmbDoctor, f.cmbDoctor.Items.Cast(Of Object)().Select(Function(x) f.cmbDoctor.GetItemText(x)).First(Function(t) t.StartsWith("Administrator")))
        Pick(f.CmbVaccination, "Tetanus")
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal({"10|1|2"}, Query("select Pet_Id, EmployeeId, VaccinationId from Pet_Vaccination_File").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal(1, f.gridPatMed.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientLabTestEditStoresTheNewResult()
        Dim m = StartMainWith(Ann,
            "INSERT INTO LabTest_Type (Type_Id, LabTest_Type) VALUES (1, 'Blood')",
            "INSERT INTO LabTest (Id, LabTest, Type_Id) VALUES (4, 'Glucose', 1)",
            "INSERT INTO Pet_LabTest_File (Pet_Id, EmployeeId, LabTesTypetId, LabTestId, LabTest_Result, LabTest_Normal, Test_Date) VALUES (10, 1, 1, 4, '85', '70-100', '" & DbDate(Date.Today) & "')")
        m.ToolStripMenuItem26.PerformClick()
        Pump()
        Dim f = Forms.frmPetLabTes
        ClickCell(f.gridPatMed, 0)
        f.txtResult.Text = "90"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgEdited, Messages)
        Assert.Equal("90", Scalar("select LabTest_Result from Pet_LabTest_File"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientVaccinationEditStoresTheNewVaccine()
        Dim m = StartMainWith(Ann,
            "INSERT INTO Vaccination (VaccinationId, Vaccination_name) VALUES (2, 'Tetanus')",
            "INSERT INTO Vaccination (VaccinationId, Vaccination_name) VALUES (3, 'Polio')",
            "INSERT INTO Pet_Vaccination_File (Pet_Id, EmployeeId, VaccinationId, Vaccination_Date) VALUES (10, 1, 2, '" & DbDate(Date.Today) & "')")
        m.PatientToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPetVaccination
        ClickCell(f.gridPatMed, 0)
        Pick(f.CmbVaccination, "Polio")
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgEdited, Messages)
        Assert.Equal(3L, Scalar("select VaccinationId from Pet_Vaccination_File"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub DiseaseSaveAddsItAndListsIt()
        Dim m = StartMain()
        m.DiseaseToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmReferrall
        f.txtDisease.Text = "Asthma"
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(1L, Scalar("select count(*) from DISEASES where disease_name = 'Asthma'"))
        Assert.Contains(f.grdDisease.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(1).Value) = "Asthma")
        Assert.Empty(Errors)
    End Sub

    ' Delete also takes the disease out of each patient's disease list and link rows.
    <Fact>
    Public Sub DiseaseDeleteRemovesItFromPatientsLists()
        Dim m = StartMainWith(Ann,
            "INSERT INTO DISEASES (diseaseId, disease_name) VALUES (5, 'Asthma')",
            "INSERT INTO patient_diseases (patientid, diseaseid) VALUES (10, 5)")
        m.DiseaseToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmReferrall
        ClickCell(f.grdDisease, f.grdDisease.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Asthma").Index, 1)
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgDeleted, Messages)
        Assert.Equal(0L, Scalar("select count(*) from DISEASES where diseaseId = 5"))
        Assert.Equal(0L, Scalar("select count(*) from patient_diseases"))
        Assert.Equal("28", Scalar("select patient_disease from PATIENT_DETAILS where patientId = 10"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub FollowUpCallSaveListsTheCall()
        Dim m = StartMainWith(Ann)
        m.FollowUpCallsToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmfollowupcall
        PickPatient(f.txtPatient, f.gridResult, "Lee")
        Pick(f.cmbdoctor, f.cmbdoctor.Items.Cast(Of Object)().Select(Function(x) f.cmbdoctor.GetItemText(x)).First(Function(t) t.StartsWith("Administrator")))
        f.Dtdate.Value = Date.Today.AddDays(1)
        f.txtNotes.Text = "Check results"
        f.cmdsave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal({"10|1|" & DbDate(Date.Today.AddDays(1)) & "|Check results"}, Query("select follow_patientid, follow_doctorid, '' || follow_date, follow_notes from followup_call").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        f.Dtdate.Value = Date.Today.AddDays(1)
        Pump()
        Assert.Equal(1, f.gridfollowup.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub FollowUpCallBeforeNowIsRefusedOnTheFirstSave()
        Dim m = StartMainWith(Ann)
        m.FollowUpCallsToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmfollowupcall
        PickPatient(f.txtPatient, f.gridResult, "Lee")
        Pick(f.cmbdoctor, f.cmbdoctor.Items.Cast(Of Object)().Select(Function(x) f.cmbdoctor.GetItemText(x)).First(Function(t) t.StartsWith("Administrator")))
        f.dttime.Value = Date.Now.AddMinutes(-5)
        f.cmdsave.PerformClick()
        Pump()
        Assert.Contains("Cannot enter time befor now", Messages)
        Assert.Equal(0L, Scalar("select count(*) from followup_call"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub SpecialtySaveAddsItUnderItsDepartment()
        Dim m = StartMain()
        m.SpecilityToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmSpecialities
        f.txtSpeciality.Text = "Cardiology"
        Pick(f.cmbdepartment, "General")
        f.cmdSave.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal(52L, Scalar("select DocDept_ID from DEPARTMENTS where dept_name = 'Cardiology'"))
        Assert.Contains(f.grdDisease.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(3).Value) = "Cardiology")
        Assert.Empty(Errors)
    End Sub
End Class
