' Handles mouse-up on the appointments grid, which serves both as a drill-down map and as a
' booking board. A left click moves one level down, from hospital to department, floor, ward and
' room. Each step copies the clicked cell's first text line into the matching combo and advances
' WhereAmI, so what a click does depends on the level the previous click left. At room or bed
' level the clicked cell is a slot: its row and column headers give a date and a room or bed name.
' The shared admission editor is then opened and filled through the shared command and reader, the
' side panels are hidden and the board is reloaded.
Imports System.Data.OleDb
Partial Public Class FrmAdmissionsSt
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "GridEvents"
    Private Sub grd_Apps_MouseUpEvent(ByVal sender As System.Object, ByVal e As AxMSFlexGridLib.DMSFlexGridEvents_MouseUpEvent) Handles grd_Apps.MouseUpEvent
        ' A right click only changes the grid's cell merging and never drills down or opens the
        ' editor.
        If e.button = 2 Then
            grd_Apps.MergeCells = 3
        Else
            Dim Adm As Integer, Ward As Integer
            ' Ward and Adm are the ids behind the current ward and room combos; they are used only
            ' at room or bed level, to scope the name lookup and to refuse a click when neither is
            ' set.
            Ward = GetItemData(CmbWard)
            Adm = GetItemData(CmbRoom)
            ' Row 0 and column 0 hold the headers, as read further down, so a click there does
            ' nothing at any level.
            If MoveRow = 0 Or MoveCol = 0 Then Exit Sub
            Select Case WhereAmI
                Case MyLocation.Hospital
                    With grd_Apps
                        .Col = MoveCol
                        .Row = MoveRow
                        CellDep = .Text
                    End With

                    ' An empty cell leaves WhereAmI unchanged, so the next click is read at the
                    ' same level again.
                    If CellDep = "" Then Exit Select

                    With grd_Apps
                        Dim N As Integer = 0
                        N = .Rows

                    End With
                    ' A cell may hold several lines; only the text before the first carriage
                    ' return is taken as the name for the combo.
                    Dim CellDepSplit = Split(CellDep, vbCr)
                    CmbDepartment.Text = CellDepSplit(0)
                    WhereAmI = MyLocation.Department


                Case MyLocation.Department
                    With grd_Apps
                        .Col = MoveCol
                        .Row = MoveRow
                        CellFloor = .Text
                    End With

                    If CellFloor = "" Then Exit Select

                    With grd_Apps
                        Dim N As Integer = 0
                        N = .Rows
                    End With
                    Dim CellFloorSplit = Split(CellFloor, vbCr)
                    CmbFloor.Text = CellFloorSplit(0)
                    WhereAmI = MyLocation.Floor
                Case MyLocation.Floor
                    With grd_Apps
                        .Col = MoveCol
                        .Row = MoveRow
                        CellWard = .Text
                    End With

                    If CellWard = "" Then Exit Select

                    With grd_Apps
                        Dim N As Integer = 0
                        N = .Rows
                    End With
                    Dim CellWardSplit = Split(CellWard, vbCr)
                    CmbWard.Text = CellWardSplit(0)
                    ' With the room option checked the board goes straight to room level;
                    ' otherwise it passes through the Ward level, where a room is picked with the
                    ' next click.
                    If RdRoom.Checked Then
                        WhereAmI = MyLocation.Room
                    Else
                        WhereAmI = MyLocation.Ward
                    End If

                Case MyLocation.Ward
                    With grd_Apps
                        .Col = MoveCol
                        .Row = MoveRow
                        CellRoom = .Text
                    End With

                    If CellRoom = "" Then Exit Select

                    With grd_Apps
                        Dim N As Integer = 0
                        N = .Rows
                    End With
                    Dim CellRoomSplit = Split(CellRoom, vbCr)
                    ' DontLoadTime is held True while the room combo and bed option change, and
                    ' cleared before LoadTime runs once at the new level.
                    DontLoadTime = True
                    CmbRoom.Text = CellRoomSplit(0)
                    RdBed.Checked = True
                    DontLoadTime = False
                    WhereAmI = MyLocation.Room
                    LoadTime()
                Case MyLocation.Room, MyLocation.Bed
                    ' At room or bed level a ward or room has to be chosen, or the location lookup
                    ' below has nothing to work from.
                    If Ward = 0 And Adm = 0 Then
                        MsgBox("Please Select Ward Or Room", vbCritical, Clinic)
                        Exit Select
                    End If
                    If MoveRow = 0 Or MoveCol = 0 Then Exit Sub

                    Dim Des As String, Str As String
                    With grd_Apps
                        ' The layout decides which header is which. On a vertical board, a click
                        ' at row 3, column 2 takes the date from row 0 of column 2 and the room or
                        ' bed name from column 0 of row 3; with Horizontall the two are swapped.
                        If Horizontall Then
                            .Col = 0
                            .Row = MoveRow
                            Str = .Text
                            .Col = MoveCol
                            .Row = 0
                            Des = .Text

                        Else
                            .Col = MoveCol
                            .Row = 0
                            Str = .Text
                            .Col = 0
                            .Row = MoveRow
                            Des = .Text
                        End If
                        ' The clicked cell is made current again, because .Text and CellBackColor
                        ' below read that cell.
                        .Col = MoveCol
                        .Row = MoveRow
                    End With
                    Dim Ralation As Integer = 0, NAdmissionAp As Boolean = True
                    Dim N As Integer



                    N = grd_Apps.Rows

                    ' The editor is shown as an MDI child before its fields are set, and the same
                    ' instance is filled whether the slot is booked or free.
                    frmAdmissionAp.MdiParent = Main
                    frmAdmissionAp.Show()
                    Ralation = 0

                    With grd_Apps
                        ' A booked cell holds the patient name and a "label:mobile" part, split at
                        ' a line break on horizontal boards and at a hyphen on vertical ones. For
                        ' example, "Sam Doe -Tel:555" gives the name "Sam Doe" and the mobile
                        ' "555".
                        If .Text <> "" Then
                            Dim Name
                            If Horizontall Then
                                Name = .Text.Split(vbCrLf)
                            Else
                                Name = .Text.Split("-")
                            End If
                            frmAdmissionAp.Txtpatient.Text = Name(0).ToString.TrimEnd
                            Dim Mobile = Name(1).Split(":")
                            frmAdmissionAp.PnlPatient.Visible = False
                            frmAdmissionAp.TxtMobile.Text = Mobile(1)
                            ' The stored full name is rebuilt as first name, middle initial (empty
                            ' when null) and last name joined by single spaces. If several
                            ' patients match, the last row read sets the id.
                            Sql = "select * from PATIENT_DETAILS  where Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname = ? "
                            State()
                            If Not Dr.IsClosed Then Dr.Close()
                            cmd.CommandText = Sql
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@PatientName", Name(0).ToString.TrimEnd)
                            Dr = cmd.ExecuteReader()
                            While Dr.Read()
                                Ralation = Dr.Item("patientId")
                                frmAdmissionAp.PatientId = Ralation
                            End While
                            Dr.Close()
                            cmd.Parameters.Clear()
                            frmAdmissionAp.cmdEdit.Enabled = True
                            frmAdmissionAp.CmdInvoice.Enabled = True

                            ' For a booked slot the editor opens ready to edit or invoice, with
                            ' saving switched off.
                            FormValidate(frmAdmissionAp)
                            frmAdmissionAp.cmdSave.Enabled = False


                        Else
                            ' A free cell starts a new admission, whatever stay the editor showed before.
                            frmAdmissionAp.AdmissionApID = 0 : frmAdmissionAp.Txtpatient.Text = "" : frmAdmissionAp.PatientId = 0 : frmAdmissionAp.TxtMobile.Text = "" : frmAdmissionAp.PnlPatient.Visible = False
                            frmAdmissionAp.TxtNotes.Text = "" : frmAdmissionAp.cmbDoctor.SelectedIndex = 0 : frmAdmissionAp.cmbStatus.SelectedIndex = 0
                            FormValidate(frmAdmissionAp) : frmAdmissionAp.cmdEdit.Enabled = False : frmAdmissionAp.CmdInvoice.Enabled = False
                        End If
                    End With


                    ' The picker's month and year also bound the admission search further down.
                    Dim Day, Month, Year As Integer
                    Dim datedefault As Date = DtPicker.Value.ToShortDateString
                    Day = datedefault.Day
                    Month = datedefault.Month
                    Year = datedefault.Year
                    Dim TempD As Integer = 0, TempM As Integer = 0, TempY As Integer = 0

                    If Month = 1 And Day < 7 Then
                        TempY = Year - 1
                        TempM = 12
                        Select Case Day
                            Case 1
                                TempD = 26
                            Case 2
                                TempD = 27
                            Case 3
                                TempD = 28
                            Case 5
                                TempD = 29
                            Case 6
                                TempD = 31
                        End Select
                    Else
                        TempY = Year
                        TempM = Month
                        TempD = Day - 7
                    End If
                    Dim Tempdate As String
                    Tempdate = TempM & "/" & TempD & "/" & TempY

                    ' The header date becomes both the in-date and the out-date of the editor; a
                    ' matching admission found later replaces them with its own dates.
                    Dim DateDischarge As String = Str
                    frmAdmissionAp.DtPicker.Value = DateDischarge
                    frmAdmissionAp.DtpDateOut.Value = DateDischarge
                    frmAdmissionAp.Isroom = RdRoom.Checked
                    Dim condition As String
                    ' The name is looked up within the board's ward (rooms) or room (beds): every room has a "Bed 1".
                    If RdRoom.Checked Then
                        condition = " where Room_Name = ? and Wards.Ward_Id = ?"
                    Else
                        condition = " where Bed_Name = ? and Rooms.Room_Id = ?"
                    End If


                    ' The LEFT JOIN on Beds still returns a row for a room that has no beds; its
                    ' null Bed_Id is then taken as 0. OleDb binds parameters by position, so the
                    ' name must be added before the ward or room id to match the order of the
                    ' placeholders.
                    Sql = "SELECT Beds.Bed_Id, Rooms.Room_Id, DoctorDepartments.ID AS DepID, Floors.Floor_Id, Wards.Ward_Id  FROM (((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id) LEFT JOIN Beds ON Rooms.Room_Id = Beds.Room_Id " & condition & " GROUP BY Beds.Bed_Id, Rooms.Room_Id, DoctorDepartments.ID, Floors.Floor_Id, Wards.Ward_Id "
                    If Not Dr.IsClosed Then Dr.Close()
                    cmd.CommandText = Sql
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Name", Des)
                    cmd.Parameters.AddWithValue("@Place", IIf(RdRoom.Checked, Ward, Adm))
                    Dr = cmd.ExecuteReader()
                    Dim strWard As Integer, StrRoom As Integer, StrBed As Integer
                    ' Only the first row is used. Transfer is True only while the floor, ward,
                    ' room and bed combos are set, and is reset afterwards.
                    If Dr.Read Then
                        frmAdmissionAp.Transfer = True
                        SelectCombo(frmAdmissionAp.CmbFloor, Dr.Item("Floor_Id"), "")
                        SelectCombo(frmAdmissionAp.cmbWard, Dr.Item("Ward_Id"), "")
                        StrRoom = Dr.Item("Room_ID")
                        StrBed = IIf(IsDBNull(Dr.Item("Bed_Id")), 0, Dr.Item("Bed_Id"))
                        SelectCombo(frmAdmissionAp.cmbRoom, StrRoom, "")
                        If RdBed.Checked Then SelectCombo(frmAdmissionAp.cmbBed, StrBed, "")

                        frmAdmissionAp.Transfer = False

                    End If
                    Dr.Close()
                    cmd.Parameters.Clear()

                    Dim DayName As String = Format(DtPicker.Value, "dddd")
                    Dim CellColor As Color = grd_Apps.CellBackColor
                    ' A cell painted in the HasInvoice colour turns the invoice button off, even
                    ' when it was enabled above.
                    If CellColor.ToArgb = HasInvoice.ToArgb Then frmAdmissionAp.CmdInvoice.Enabled = False

                    Dim Adm_ID As Integer = 0
                    ' The stay is only looked up when a patient id was found; a free cell, or an
                    ' unmatched name, keeps the header date and the cleared fields.
                    If Not Ralation = 0 Then
                        If Not Dr.IsClosed Then Dr.Close()
                        ' The admission is tied to the room on room boards and to the bed on bed
                        ' boards, using the ids from the location query.
                        If RdRoom.Checked Then condition = " where Room_Id = " & StrRoom Else condition = " where Bed_Id = " & StrBed
                        ' An admission of the found patient matches when its in-date or its
                        ' out-date falls in the picker's month and year. For example, with March
                        ' 2024 picked, a stay from 28 Feb to 2 Mar matches. Of those, the one that
                        ' covers the clicked day fills the form.
                        cmd.CommandText = "Select * from Admission " & condition & " and Ad_patientId=" & Ralation & " and (( month(Ad_DateIn)= " & Month & " and Year(Ad_DateIn)=" & Year & ") or ( month(Ad_DateOut)= " & Month & " and Year(Ad_DateOut)=" & Year & "))"
                        Dr = cmd.ExecuteReader()

                        Dim AppointDate As Date, ToDate1 As Date, FromDate As Date, DateOut As Date
                        Dim Status As Integer
                        While Dr.Read
                            ' Admissions whose in-to-out range does not contain the header date
                            ' are skipped; when several contain it, the last one read overwrites
                            ' the editor's fields.
                            If CDate(Str) < Dr.Item("Ad_DateIn") Or CDate(Str) > Dr.Item("Ad_DateOut") Then Continue While
                            frmAdmissionAp.AdmissionApID = Dr.Item("Admission_Id")
                            Adm_ID = Dr.Item("Admission_Id")
                            Notes = IIf(IsDBNull(Dr.Item("Notes")), " ", Dr.Item("Notes"))
                            AppointDate = Dr.Item("Ad_DateIn")
                            DateOut = Dr.Item("Ad_DateOut")
                            Status = Dr.Item("Ad_status")
                            SelectCombo(frmAdmissionAp.cmbDoctor, Dr.Item("Ad_doctor"), "")

                            FromDate = Dr.Item("timein")
                            ToDate1 = Dr.Item("timeout")


                        End While

                        ' Status stays 0 when no admission covered the clicked day.
                        SelectCombo(frmAdmissionAp.cmbStatus, Status, "")
                        frmAdmissionAp.TxtNotes.Text = Notes
                        Dr.Close()

                        ' The editor's dates and times are replaced only when an admission
                        ' matched, so a day with no stay keeps the header date.
                        If Adm_ID <> 0 Then
                            frmAdmissionAp.DtPicker.Value = AppointDate
                            frmAdmissionAp.DtpDateOut.Value = DateOut
                            frmAdmissionAp.DtpTimeIn.Value = FromDate
                            frmAdmissionAp.DtpTimeOut.Value = ToDate1
                        End If
                        ' The time pickers show only the time of day, whether or not values were
                        ' loaded.
                        frmAdmissionAp.DtpTimeIn.Format = DateTimePickerFormat.Time
                        frmAdmissionAp.DtpTimeOut.Format = DateTimePickerFormat.Time
                    Else

                    End If

                    ' The search, graph, print and option panels are closed and the board is
                    ' reloaded, so it shows any change made through the editor.
                    PnlSearch.Visible = False
                    PnlGraph.Visible = False
                    PnlPrint.Visible = False
                    PnlOptions.Visible = False
                    LoadAppointments()
            End Select
        End If
    End Sub
#End Region

End Class
