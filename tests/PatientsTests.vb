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

    ''' <summary>Small PNG files with these names in a new temporary folder.</summary>
    Private Shared Function Pictures(ParamArray names() As String) As String()
        Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        Return names.Select(Function(n)
                                Dim file = IO.Path.Combine(dir, n)
                                Using b As New Drawing.Bitmap(8, 8)
                                    b.Save(file, Drawing.Imaging.ImageFormat.Png)
                                End Using
                                Return file
                            End Function).ToArray()
    End Function

    ''' <summary>Answers the next file dialog shown with these paths, as a user typing them and clicking Open.</summary>
    Private Shared Sub ChooseFiles(ParamArray paths() As String)
        Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim t As New Timer With {.Interval = 50}, seen = False
        ' Clicks Open again while the dialog stays up (a first click can land on a folder of its list).
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso TypeOf f.GetType().GetField("owner", flags)?.GetValue(f) Is FileDialog)
                               If box Is Nothing Then
                                   If seen Then t.Dispose()
                                   Return
                               End If
                               seen = True
                               Dim dialog = box.GetType().GetField("owner", flags).GetValue(box)
                               CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = If(paths.Length = 1, paths(0), String.Join(" ", paths.Select(Function(p) """" & p & """")))
                               CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                           End Sub
        t.Start()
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
        FillPatient(f, "ANNA")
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
        Query("insert into invoices (inv_id, inv_patientid, inv_doctorid) values (5, " & id & ", 1)")
        Query("insert into inv_treatments (inv_id, inv_treatid) values (5, 1)")
        Dim f = OpenOnPatient(m, "11")
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Equal(0L, Scalar("select count(*) from PATIENT_DETAILS where patientId=" & id))
        Assert.Equal(0L, Scalar("select count(*) from rx"))
        Assert.Equal(0L, Scalar("select count(*) from Rxphotos"))
        Assert.Equal(0L, Scalar("select count(*) from invoices"))
        Assert.Equal(0L, Scalar("select count(*) from inv_treatments"))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>Opens the Patient Medical Record from Main's menu and picks the first SMITH its search finds.</summary>
    Private Shared Function MedicalRecordOnSmith(m As WelraNor.Main) As frmPatMedical
        m.PatientMedicalRecordToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatMedical
        f.txtPatient.Text = "SMI"
        Pump()
        ClickCell(f.gridResult, 0)
        Return f
    End Function

    <Fact>
    Public Sub MedicalRecordSavesAVisitForThePickedPatient()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Dim f = MedicalRecordOnSmith(m)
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

    ' Picking the patient shows his last prescription whole, "1000" and all.
    <Fact>
    Public Sub MedicalRecordShowsThePatientsLastPrescriptionWhole()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Query("insert into rx (rx_patient, rx_doctor, rx_pres) values (" & Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'") & ", 1, 'AMOXICILLIN 1000 MG')")
        Dim f = MedicalRecordOnSmith(m)
        Assert.Equal("AMOXICILLIN 1000 MG", f.txtPrescri.Text)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PhotoIsCopiedUnderImagesShownAfterReloadAndTheOriginalOutlivesTheDelete()
        Dim m = StartMain()
        Dim png = Pictures("face.png")(0)
        m.PatientFileToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatFile
        FillPatient(f, "ANNA")
        ChooseFiles(png)
        f.cmdUpload.PerformClick()
        f.cmdSave.PerformClick()
        Pump()
        Dim copy = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Images", "PatPhoto", "face.png")
        Assert.Equal(copy, Scalar("select patient_image from PATIENT_DETAILS where patient_firstname='ANNA'"))
        f = OpenOnPatient(m, CStr(Scalar("select patient_regno from PATIENT_DETAILS where patient_firstname='ANNA'")))
        Assert.Equal(copy, f.pbPatient.ImageLocation)
        Assert.NotNull(f.pbPatient.Image)
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.False(IO.File.Exists(copy))
        Assert.True(IO.File.Exists(png))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub MedicalRecordEditStoresTheVisit()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Query("insert into rx (rx_patient, rx_doctor, rx_visited_date, rx_weight, rx_height, rx_pulse, rx_respiration, rx_systolic, rx_diastolic, rx_temperator, rx_complaints) values (" & id & ", 1, '" & DbDate(Date.Today) & "', 70, 170, 80, 16, 120, 80, 37, 'COUGH')")
        m.PatientMedicalRecordToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmPatMedical
        ClickCell(f.gridPatMed, 0)
        ClickCell(f.gridViewVis, 0)
        f.txtCompla.Text = "FEVER"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgSuccess, Messages)
        Assert.Equal("FEVER", Scalar("select rx_complaints from rx"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PhotoRecordSavesTheRowAndMakesThePatientsFolderUnderImage()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        AddPatient("12", "BORIS")
        Dim id = Scalar("select patientId from PATIENT_DETAILS where patient_firstname='ANNA'")
        Dim image = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "Image")
        If IO.Directory.Exists(image) Then IO.Directory.Delete(image, True)
        m.PatientsToolStripMenuItem1.PerformClick()
        Pump()
        Dim f = Forms.frmnewPatPhoto
        f.txtPatient.Text = "SMI"
        Pump()
        ClickCell(f.gridResult, f.gridResult.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value).StartsWith("ANNA")).Index)
        Dim name = Trim(f.txtPatient.Text)
        ' A patient picked in the search box below does not change the record's.
        f.txtsepat.Text = "SMI"
        Pump()
        ClickCell(f.gridsepat, f.gridsepat.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value).StartsWith("BORIS")).Index)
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
        ' A typed name that no row was picked for is refused.
        f.txtPatient.Focus()
        f.txtPatient.Text = "BORIS SMITH"
        f.cmbdoctor.SelectedIndex = IndexOf(f.cmbdoctor, "Administrator ")
        f.cmdSave.PerformClick()
        Pump()
        Assert.Equal(1L, Scalar("select count(*) from Rxphotos"))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PhotoRecordCopiesTwoPicturesIntoItsFolderAndEditKeepsIt()
        Dim m = StartMain()
        AddPatient("11", "ANNA")
        Dim pics = Pictures("a.png", "b.png", "c.png")
        Dim image = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataBase", "Image")
        If IO.Directory.Exists(image) Then IO.Directory.Delete(image, True)
        m.PatientsToolStripMenuItem1.PerformClick()
        Pump()
        Dim f = Forms.frmnewPatPhoto
        f.txtPatient.Text = "SMI"
        Pump()
        ClickCell(f.gridResult, 0)
        f.cmbdoctor.SelectedIndex = IndexOf(f.cmbdoctor, "Administrator ")
        ChooseFiles(Pictures("c.png"))
        f.cmdimport.PerformClick()
        Pump()
        ' A later import replaces the first one, and a picture removed from it is not copied.
        ChooseFiles(pics)
        f.cmdimport.PerformClick()
        Pump()
        Assert.Equal(3, f.lvImgs.Items.Count)
        Assert.Equal(3, f.lvImgs.LargeImageList.Images.Count)
        f.lvImgs.Items.Cast(Of ListViewItem)().First(Function(x) x.Text.StartsWith("c.png")).Selected = True
        Answers.Enqueue("Yes")
        f.cmdClearList.PerformClick()
        Pump()
        Assert.Equal(2, f.lvImgs.Items.Count)
        f.cmdSave.PerformClick()
        Pump()
        ClickCell(f.gridPatPhoto, 0)
        ' View Photo hands the picked record's photopath to the desktop's file browser.
        Dim folder = CStr(f.gridPatPhoto.Rows(0).Cells(4).Value)
        Assert.Equal({"a.png", "b.png"}, IO.Directory.GetFiles(folder).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x).ToArray())
        f.txtNotes.Text = "AFTER SURGERY"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(folder, Scalar("select photopath from Rxphotos where Notes='AFTER SURGERY'"))
        Assert.Empty(Errors)
    End Sub

End Class
