Imports System.Reflection
Imports WelraNor

''' <summary>
''' The hospital's own jobs: building its structure, admitting a patient to a bed from the admissions board,
''' insurance companies and the CMS 1500 claim.
''' </summary>
Public Class HospitalTests

    Private Shared Sub Pick(ByVal c As ComboBox, ByVal text As String)
        c.SelectedIndex = c.FindString(text)
        Assert.True(c.SelectedIndex > 0, text)
        Pump()
    End Sub

    <Fact>
    Public Sub HospitalStructureAddsADepartmentFloorWardRoomAndBed()
        Dim m = StartMain()
        m.HospitalStractureToolStripMenuItem.PerformClick()
        Pump()
        Dim h = Forms.FrmHosptal
        Raise(h.PicAdDep, "OnClick", EventArgs.Empty)
        Pump()
        h.TxtDepartment.Text = "Cardiology"
        h.CmdSaveDepartment.PerformClick()
        Pump()
        Pick(h.CmbDepartment, "Cardiology")
        Raise(h.PicAdFloor, "OnClick", EventArgs.Empty)
        Pump()
        h.TxtFloor.Text = "First Floor"
        h.CmdSaveFloor.PerformClick()
        Pump()
        Pick(h.CmbFloor, "First Floor")
        Raise(h.PicAdWard, "OnClick", EventArgs.Empty)
        Pump()
        h.TxtWard.Text = "Ward C"
        Answers.Enqueue("No")
        h.CmdSaveWard.PerformClick()
        Pump()
        Pick(h.CmbWard, "Ward C")
        Raise(h.PicAdRoom, "OnClick", EventArgs.Empty)
        Pump()
        h.TxtRoom.Text = "Room 7"
        Answers.Enqueue("No")
        h.CmdSaveRoom.PerformClick()
        Pump()
        Pick(h.CmbRoom, "Room 7")
        h.TxtBed.Text = "Bed 7A"
        Answers.Enqueue("No")
        h.CmdSave.PerformClick()
        Pump()

        Assert.Equal(1L, Scalar("select count(*) from Beds b join Rooms r on r.Room_Id = b.Room_Id join Wards w on w.Ward_Id = r.Ward_Id " &
            "join Floors f on f.Floor_Id = w.Floor_Id join DoctorDepartments d on d.ID = w.DepartmentId " &
            "where b.Bed_Name = 'Bed 7A' and r.Room_Name = 'Room 7' and w.Ward_Name = 'Ward C' and f.Floor_Name = 'First Floor' and d.Department = 'Cardiology'"))
        Dim shown = h.GrdBed.Rows.Cast(Of DataGridViewRow).Any(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Skip(2).Take(5).Select(Function(c) Convert.ToString(c.Value))) = "Cardiology|First Floor|Ward C|Room 7|Bed 7A")
        Assert.True(shown, "bed listed in the grid")
        Assert.Empty(Errors)
    End Sub
    <Fact>
    Public Sub AdmissionSavedForABedAndDayShowsOnTheBoard()
        Dim m = StartMain()
        Query("insert into DoctorDepartments (ID, Department) values (60, 'Surgery')")
        Query("insert into Floors (Floor_Id, Floor_Name) values (1, 'Ground Floor')")
        Query("insert into Wards (Ward_Id, Ward_Name, Floor_Id, DepartmentId) values (1, 'Ward A', 1, 60)")
        Query("insert into Rooms (Room_Id, Room_Name, Ward_Id) values (1, 'Room 101', 1)")
        Query("insert into Beds (Bed_Id, Bed_Name, Room_Id) values (1, 'Bed 1', 1)")
        Query("insert into PATIENT_DETAILS (patientId, patient_regno, patient_title, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_disease, patient_status) " &
              "values (5, '100', 1, 'John', 'K', 'Smith', '5550101', 1, '', 1)")
        m.AdmissionToolStripMenuItem.PerformClick()
        Pump(500)
        Dim board = Forms.FrmAdmissionsSt
        Dim grid = board.grd_Apps
        For i = 1 To 4 : ClickCell(grid, 1, 1) : Next
        Dim d = board.DtPicker.Value
        ClickCell(grid, 5, 1)
        Dim ap = Forms.frmAdmissionAp
        Assert.True(ap.Visible)

        ap.Txtpatient.Text = "John"
        Pump()
        ap.grdpatient.CurrentCell = ap.grdpatient.Rows(0).Cells(1)
        Raise(ap.grdpatient, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Pump()
        Pick(ap.cmbDoctor, "Administrator")
        Pick(ap.cmbStatus, "Booked")
        ap.cmdSave.PerformClick()
        Pump(500)

        Assert.Contains("Data Saved Successfully .", Messages)
        Dim row = Query("select Ad_patientId, Ad_doctor, Ad_status, Bed_Id, Room_Id, Ad_DateIn from Admission").Rows.Cast(Of DataRow).Single()
        Assert.Equal("5|1|1|1|0", String.Join("|", row.ItemArray.Take(5)))
        Assert.Equal(New Date(d.Year, d.Month, 5), CDate(row("Ad_DateIn")).Date)
        Assert.True(ap.IsDisposed OrElse Not ap.Visible, "editor closed")
        Assert.StartsWith("John K Smith", grid.TextMatrix(5, 1))
        Assert.Empty(Errors)
    End Sub
    ''' <summary>A ward of two rooms that each have a "Bed 1", and two patients.</summary>
    Private Shared ReadOnly TwoRooms As String() = {
        "insert into DoctorDepartments (ID, Department) values (60, 'Surgery')",
        "insert into Floors (Floor_Id, Floor_Name) values (1, 'Ground Floor')",
        "insert into Wards (Ward_Id, Ward_Name, Floor_Id, DepartmentId) values (1, 'Ward A', 1, 60)",
        "insert into Rooms (Room_Id, Room_Name, Ward_Id) values (1, 'Room 101', 1), (2, 'Room 102', 1)",
        "insert into Beds (Bed_Id, Bed_Name, Room_Id) values (1, 'Bed 1', 1), (2, 'Bed 1', 2)",
        "insert into PATIENT_DETAILS (patientId, patient_regno, patient_title, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_disease, patient_status) " &
        "values (5, '100', 1, 'John', 'K', 'Smith', '5550101', 1, '', 1), (6, '101', 1, 'Mary', 'L', 'Jones', '5550102', 1, '', 1)"}

    ''' <summary>Opens Admissions > Admissions on that ward (and the seed rows) and picks a room: its beds by day.</summary>
    Private Shared Function Board(ByVal room As String, ByVal ParamArray seed() As String) As FrmAdmissionsSt
        Dim m = StartMainWith(TwoRooms.Concat(seed).ToArray())
        m.AdmissionToolStripMenuItem.PerformClick()
        Pump(500)
        Pick(Forms.FrmAdmissionsSt.CmbRoom, room)
        Return Forms.FrmAdmissionsSt
    End Function

    ''' <summary>A stay of a patient in a bed, from one day to another of this month, made by nobody (0).</summary>
    Private Shared Function Stay(ByVal patient As Integer, ByVal bed As Integer, ByVal fromDay As Integer, ByVal toDay As Integer) As String
        Dim t = Date.Today
        Return String.Format("insert into Admission (Ad_patientId, Ad_doctor, Ad_made_by, Ad_status, Ad_date_created, Ad_date_Modified, Ad_DateIn, Ad_DateOut, Notes, Bed_Id, Room_Id, TimeIn, TimeOut) " &
            "values ({0}, 1, 0, 1, '{1}', '{1}', '{2}', '{3}', 'first', {4}, 0, '{1}', '{1}')", patient, DbDate(t), DbDate(New Date(t.Year, t.Month, fromDay)), DbDate(New Date(t.Year, t.Month, toDay)), bed)
    End Function

    <Fact>
    Public Sub AdmissionEditorAndBoardCloseWithoutEndingTheProgram()
        Dim b = Board("Room 101")
        ClickCell(b.grd_Apps, 5, 1)
        Assert.True(Forms.frmAdmissionAp.Visible)
        Forms.frmAdmissionAp.Close()
        Pump()
        b.Close()
        Pump()
        Assert.True(Forms.Main.Visible)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PatientsAdmittedToBed1OfTwoRoomsShowInTheirOwnRoom()
        Dim b = Board("Room 101", Stay(5, 1, 5, 5))
        Dim grid = b.grd_Apps
        ClickCell(grid, 5, 1)
        Dim ap = Forms.frmAdmissionAp
        Assert.Equal("John K Smith", ap.Txtpatient.Text)
        ' The editor stays open; a free cell of the other room's Bed 1 starts a new admission there.
        Pick(b.CmbRoom, "Room 102")
        ClickCell(grid, 5, 1)
        Assert.Equal("", ap.Txtpatient.Text)
        Assert.Equal("", ap.TxtNotes.Text)
        Assert.Equal(0, ap.cmbDoctor.SelectedIndex)
        Assert.Equal(0, ap.cmbStatus.SelectedIndex)
        ap.Txtpatient.Text = "Mary"
        Pump()
        ap.grdpatient.CurrentCell = ap.grdpatient.Rows(0).Cells(1)
        Raise(ap.grdpatient, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Pump()
        Pick(ap.cmbDoctor, "Administrator")
        Pick(ap.cmbStatus, "Booked")
        ap.cmdSave.PerformClick()
        Pump(500)

        Assert.Equal(2L, Scalar("select Bed_Id from Admission where Ad_patientId = 6"))
        Assert.StartsWith("Mary L Jones", grid.TextMatrix(5, 1))
        Pick(b.CmbRoom, "Room 101")
        Assert.StartsWith("John K Smith", grid.TextMatrix(5, 1))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub EachOfTwoStaysInABedOpensAndAnEditChangesOnlyIt()
        Dim b = Board("Room 101", Stay(5, 1, 2, 4), Stay(6, 1, 10, 12))
        Dim ap = Forms.frmAdmissionAp
        ClickCell(b.grd_Apps, 11, 1)
        Assert.Equal(2, ap.AdmissionApID)
        ClickCell(b.grd_Apps, 3, 1)
        Assert.Equal(1, ap.AdmissionApID)
        Assert.Equal(2, ap.DtPicker.Value.Day)
        ap.TxtNotes.Text = "Moved to day care"
        ap.cmdEdit.PerformClick()
        Pump(500)

        Assert.Contains("Data Edit Successfully .", Messages)
        Dim rows = Query("select Ad_patientId, Notes, Ad_made_by from Admission order by Admission_Id").Rows
        Assert.Equal("5|Moved to day care|1", String.Join("|", rows(0).ItemArray))
        Assert.Equal("6|first|0", String.Join("|", rows(1).ItemArray))
        Assert.Empty(Errors)
    End Sub

    ' A patient without a middle initial, in a stay from last month to the next: the board shows his
    ' name, and a click on it opens the editor on him without an error.
    <Fact>
    Public Sub StayOfAPatientWithoutMiddleInitialAcrossTheMonthOpensInTheEditor()
        Dim first = New Date(Date.Today.Year, Date.Today.Month, 1)
        Dim b = Board("Room 101", "insert into PATIENT_DETAILS (patientId, patient_regno, patient_firstname, patient_lastname, patient_mobile, patient_doctor, patient_status) values (7, '102', 'Omar', 'Haddad', '5550103', 1, 1)",
            String.Format("insert into Admission (Ad_patientId, Ad_doctor, Ad_made_by, Ad_status, Ad_date_created, Ad_date_Modified, Ad_DateIn, Ad_DateOut, Notes, Bed_Id, Room_Id, TimeIn, TimeOut) " &
            "values (7, 1, 0, 1, '{0}', '{0}', '{1}', '{2}', 'first', 1, 0, '{0}', '{0}')", DbDate(Date.Today), DbDate(first.AddMonths(-1)), DbDate(first.AddMonths(1).AddDays(9))))
        Assert.StartsWith("Omar  Haddad", b.grd_Apps.TextMatrix(5, 1))
        ClickCell(b.grd_Apps, 5, 1)
        Assert.Equal("Omar  Haddad", Forms.frmAdmissionAp.Txtpatient.Text)
        Assert.Empty(Errors)
    End Sub

    ' Two rooms of the department taken today: the department's cell counts both.
    <Fact>
    Public Sub TwoRoomsTakenTodayCountAsTwoOccupied()
        Dim today = DbDate(Date.Today)
        Dim m = StartMainWith(TwoRooms.Concat({String.Format("insert into Admission (Ad_patientId, Ad_doctor, Ad_made_by, Ad_status, Ad_date_created, Ad_date_Modified, Ad_DateIn, Ad_DateOut, Notes, Bed_Id, Room_Id, TimeIn, TimeOut) " &
            "values (5, 1, 0, 1, '{0}', '{0}', '{0}', '{0}', 'first', 0, 1, '{0}', '{0}'), (6, 1, 0, 1, '{0}', '{0}', '{0}', '{0}', 'first', 0, 2, '{0}', '{0}')", today)}).ToArray())
        m.AdmissionToolStripMenuItem.PerformClick()
        Pump(500)
        Assert.Contains("Occupied Rooms : 2", Forms.FrmAdmissionsSt.grd_Apps.TextMatrix(1, 1))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub DeletedStatusIsGoneFromTheList()
        Dim b = Board("Room 101", "insert into STATUS (StatusId, Status, Color) values (4, 'Transferred', -256)")
        ClickCell(b.grd_Apps, 5, 1)
        Dim ap = Forms.frmAdmissionAp
        Raise(ap.PictureBox4, "OnClick", EventArgs.Empty)
        Pick(ap.cmbStatus, "Transferred")
        Answers.Enqueue("Yes")
        Raise(ap.PictureBox3, "OnClick", EventArgs.Empty)
        Pump()
        Assert.Contains(msgDeleted, Messages)
        Assert.Equal(0L, Scalar("select count(*) from STATUS where StatusId = 4"))
        Assert.Equal(-1, IndexOf(ap.cmbStatus, "Transferred"))
        Assert.Empty(Errors)
    End Sub
    <Fact>
    Public Sub InsuranceCompanyIsAddedAndListed()
        Dim m = StartMain()
        m.InsurancesToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmInsurance
        f.txtCompanyName.Text = "Blue Shield"
        Pick(f.cmbCountry, "None")
        f.txtPhone.Text = "5550199"
        f.txtemail.Text = "claims@blueshield.example"
        f.cmdSave.PerformClick()
        Pump()

        Assert.Equal(1L, Scalar("select count(*) from Patient_Insurances where Ins_name = 'Blue Shield' and Ins_country = 1 and Ins_phoneno = '5550199' and Ins_email = 'claims@blueshield.example'"))
        Assert.Equal("Blue Shield", f.gridInsurance.Rows(0).Cells(1).Value)
        Assert.Equal("", f.txtCompanyName.Text)
        Assert.Empty(Errors)
    End Sub
    <Fact>
    Public Sub ClaimIsSavedForAPatientWithItsServiceLineAndPrinted()
        Dim m = StartMain()
        Query("insert into PATIENT_DETAILS (patientId, patient_regno, patient_title, patient_firstname, patient_mi, patient_lastname, patient_mobile, patient_doctor, patient_disease, patient_status) " &
              "values (5, '100', 1, 'John', 'K', 'Smith', '5550101', 1, '', 1)")
        m.ClaimToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmInsuraceClaim
        Assert.True(f.Visible)
        f.txtPatient.Text = "Smith"
        Pump()
        Dim row = f.DataGridView2.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToInt32(r.Cells(0).Value) = 5)
        ' A click on the row moves the focus to the list.
        f.DataGridView2.Focus()
        f.DataGridView2.CurrentCell = row.Cells(1)
        Raise(f.DataGridView2, "OnCellClick", New DataGridViewCellEventArgs(1, row.Index))
        Pump()
        Pick(f.CmbDoctor, "Administrator")
        f.CmdNext.PerformClick()
        Pump()
        f.txtServices1.Text = "Consultation"
        f.txtCpt1.Text = "99213"
        f.txtcharges1A1.Text = "120"
        f.txtcharges1A2.Text = "50"
        Pump()
        Assert.Equal("120", f.txtTotal1.Text)
        f.cmdSave.PerformClick()
        Pump()

        Assert.Contains(msgSuccess, Messages)
        Assert.Equal(1L, Scalar("select count(*) from ClamInsurance where Clam_Patient = 5 and Clam_DocId = 1"))
        Assert.Equal(1L, Scalar("select count(*) from ChargeClaim c join ClamInsurance i on i.Clam_Id = c.Clam_Id where c.Service = 'Consultation' and c.HcpCs = '99213' and c.charges1 = 120 and c.charges2 = 50"))
        Assert.Equal(1, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

        ' Edit keeps quotes in the text and both charge parts of every line.
        ClickCell(f.DataGridView1, 0)
        f.txtInsuNumber.Text = "Q'12"
        f.txtServices1.Text = "Doctor's consultation"
        f.txtServices5.Text = "Nurse's visit"
        f.txtcharges5E1.Text = "30"
        f.txtcharges5E2.Text = "25"
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Contains(msgEdited, Messages)
        Assert.Equal("Q'12", Scalar("select Clam_Insurance_No from ClamInsurance where Clam_Patient = 5"))
        Assert.Equal(1L, Scalar("select count(*) from ChargeClaim where Service = 'Doctor''s consultation' and charges1 = 120 and charges2 = 50"))
        Assert.Equal(1L, Scalar("select count(*) from ChargeClaim where Service = 'Nurse''s visit' and charges1 = 30 and charges2 = 25"))
        ' A typed name that no row was picked for is refused.
        ClickCell(f.DataGridView1, 0)
        f.txtPatient.Focus()
        f.txtPatient.Text = "Jones"
        Pump()
        f.cmdEdit.PerformClick()
        Pump()
        Assert.Equal(1, Messages.Where(Function(x) x = msgEdited).Count())

        ' Print shows the saved claims in the claim form report.
        f.cmdPrint.PerformClick()
        Pump()
        Assert.True(Forms.frmReport.Visible)
        Assert.Equal("Health Insurance Claim Form Report", Forms.frmReport.Text)
        Assert.Contains("Report: CrptClaim", Forms.frmReport.rptViewer.Text)
        Assert.Empty(Errors)
    End Sub
End Class
