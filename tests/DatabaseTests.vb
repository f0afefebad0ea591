Imports WelraNor

''' <summary>
''' The first commit's own Jet SQL run through the code that issues it: #date# literals and + in
''' Main's reminder queries, Day()/Month(), DELETE *, @name parameters and dates written as text.
''' </summary>
Public Class DatabaseTests

    ' Main_Load's pending-reminders popup: today's follow-up calls (#date#, +), products at their
    ' reorder limit, today's events, invoices due and unpaid expenses each add their heading.
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub PendingRemindersListWhatIsDueToday(ByVal due As Boolean)
        Dim day = If(due, Date.Today, Date.Today.AddDays(1))
        Dim m = StartMainWith(
            "INSERT INTO PATIENT_DETAILS (patientId, patient_firstname, patient_mi, patient_lastname, patient_doctor) VALUES (10, 'Ann', '', 'Lee', 1)",
            "INSERT INTO followup_call (follow_patientid, follow_doctorid, follow_date, follow_time) VALUES (10, 1, '" & DbDate(day) & "', '1899-12-30 10:00:00')",
            "INSERT INTO Form (Form_Id, Form_Name) VALUES (1, 'Tablet')",
            "INSERT INTO Pharmacy_CATEGORY (CatId, Exp_Name) VALUES (1, 'Pain')",
            "INSERT INTO Products (Item_Name, Item_stregnth, Item_size, Generic, Form_Id, Cat_Id, Quantity, [Limit]) VALUES ('Aspirin', '100mg', '10', 'ASA', 1, 1, " & If(due, 5, 6) & ", 5)",
            "INSERT INTO events (ev_name, ev_alarm_date, empId) VALUES ('Meeting', '" & DbDate(If(due, Date.Today, Date.Today.AddDays(-1))) & "', 1)",
            "INSERT INTO invoices (inv_number, Inv_Balance) VALUES ('1', " & If(due, 50, 0) & ")",
            "INSERT INTO expenses (exp_status, exp_balance) VALUES (" & If(due, 3, 1) & ", 20)")
        Dim expected = "Pending Reminders :" & vbNewLine &
            If(due, " Follow Up Calls " & vbNewLine & " Re-order Products " & vbNewLine & " Events " & vbNewLine &
                    " Invoices Due " & vbNewLine & " Unpaid Expenses " & vbNewLine, "") &
            " click here to show Reminders"
        Assert.Equal(expected, m.PN.TitleText)
        Assert.Empty(Errors)
    End Sub

    ' Main_Load's birthday popup (Day()/Month() of the birth date, + in ORDER BY); with StartUp = 1
    ' the summary does not overwrite its title.
    <Theory>
    <InlineData(0, True)>
    <InlineData(1, False)>
    Public Sub BirthdayPopupForPatientsBornOnThisDay(ByVal daysOff As Integer, ByVal shown As Boolean)
        Dim born = New Date(2000, Date.Today.Month, Date.Today.Day).AddDays(daysOff)
        Dim m = StartMainWith(
            "UPDATE reminder SET StartUp = 1",
            "INSERT INTO PATIENT_DETAILS (patientId, patient_firstname, patient_mi, patient_lastname, patient_doctor, patient_dob) VALUES (10, 'Ann', '', 'Lee', 1, '" & DbDate(born) & "')")
        Assert.Equal(shown, m.PN.TitleText = "Patient's Birthday")
        Assert.Empty(Errors)
    End Sub

    ' frmLabTest's Delete (DELETE * on LabTest and LabValues) after a Yes.
    <Fact>
    Public Sub LabTestDeleteRemovesTheTestAndItsNormalValue()
        Dim m = StartMainWith(
            "INSERT INTO LabTest_Type (Type_Id, LabTest_Type) VALUES (1, 'Blood')",
            "INSERT INTO LabTest (Id, LabTest, Type_Id) VALUES (1, 'Glucose', 1)",
            "INSERT INTO LabTest (Id, LabTest, Type_Id) VALUES (2, 'Urea', 1)",
            "INSERT INTO LabValues (Labid, Normal) VALUES (1, '70-100')",
            "INSERT INTO LabValues (Labid, Normal) VALUES (2, '7-20')")
        m.LabTestToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmLabTest
        ClickCell(f.grdDisease, 0, 2)
        Assert.Equal("Glucose", f.txtDisease.Text)
        Answers.Enqueue("Yes")
        f.cmdDelete.PerformClick()
        Pump()
        Assert.Equal(1L, Scalar("select count(*) from LabTest"))
        Assert.Equal("Urea", Scalar("select LabTest from LabTest"))
        Assert.Equal(2L, Scalar("select Labid from LabValues"))
        Assert.Equal(1, f.grdDisease.Rows.Count)
        Assert.Empty(Errors)
    End Sub

    ' ExcelData's patient import from the sample sheet: @name parameters bound in order, the
    ' title row skipped, today's entry date as a Date parameter.
    <Fact>
    Public Sub ImportPatientsFileAddsTheSheetsPatients()
        Dim m = StartMain()
        m.ImportPatientsFileToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.ExcelData
        Assert.True(f.Visible)
        f.cmdCreateBackup.PerformClick()
        Pump()
        Assert.Contains("Transfer Complete", Messages)
        Dim t = Query("select patient_regno, patient_title, patient_firstname, patient_lastname, patient_mobile, patient_disease, patient_doctor, patient_entrydate from PATIENT_DETAILS where patientId <> 3 order by patientId")
        Assert.Equal({"ER1|1|John|Smith|0700000001|28|1", "ER2|2|Mary|Brown|0700000002|28|1"},
                     t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Take(7))).ToArray())
        Assert.All(t.Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(Date.Today, r("patient_entrydate")))
        Assert.Empty(Errors)
    End Sub

    ' frmfollowupcall's Edit writes the new day as Format(Dtdate.Value, LocalFormat); the list
    ' (follow_date = #day#) then finds the call on that day and no longer on the old one.
    <Fact>
    Public Sub FollowUpCallMovedToTomorrowIsListedOnTomorrow()
        Dim m = StartMainWith(
            "INSERT INTO PATIENT_DETAILS (patientId, patient_firstname, patient_mi, patient_lastname, patient_doctor) VALUES (10, 'Ann', '', 'Lee', 1)",
            "INSERT INTO followup_call (follow_id, follow_patientid, follow_doctorid, follow_date, follow_time, follow_notes) VALUES (1, 10, 1, '" & DbDate(Date.Today) & "', '1899-12-30 23:59:00', 'Call back')")
        m.FollowUpCallsToolStripMenuItem.PerformClick()
        Pump()
        Dim f = Forms.frmfollowupcall
        Assert.Equal(1, f.gridfollowup.Rows.Count)
        ClickCell(f.gridfollowup, 0, 1)
        f.Dtdate.Value = Date.Today.AddDays(1)
        f.cmdedit.PerformClick()
        Pump()
        Assert.Contains(RMadule.msgEdited, Messages)
        Assert.Equal(DbDate(Date.Today.AddDays(1)), Scalar("select '' || follow_date from followup_call where follow_id = 1"))
        Assert.Equal(0, f.gridfollowup.Rows.Count)
        f.Dtdate.Value = Date.Today.AddDays(1)
        Pump()
        Assert.Equal(1, f.gridfollowup.Rows.Count)
        Assert.Equal("Ann Lee", f.gridfollowup.Rows(0).Cells(1).Value)
        Assert.Empty(Errors)
    End Sub
End Class
