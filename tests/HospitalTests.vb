Imports System.Reflection
Imports WelraNor

''' <summary>
''' The hospital's own jobs: building its structure, admitting a patient to a bed from the admissions board,
''' insurance companies and the CMS 1500 claim.
''' </summary>
Public Class HospitalTests

    ''' <summary>Calls a control's protected On... method, as a user's click would.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
        Pump()
    End Sub

    Private Shared Sub Pick(ByVal c As ComboBox, ByVal text As String)
        c.SelectedIndex = c.FindStringExact(text)
        Pump()
    End Sub

    <Fact>
    Public Sub HospitalStructureAddsADepartmentFloorWardRoomAndBed()
        Dim m = StartMain()
        m.HospitalStractureToolStripMenuItem.PerformClick()
        Pump()
        Dim h = Forms.FrmHosptal
        Raise(h.PicAdDep, "OnClick", EventArgs.Empty)
        h.TxtDepartment.Text = "Cardiology"
        h.CmdSaveDepartment.PerformClick()
        Pump()
        Pick(h.CmbDepartment, "Cardiology")
        Raise(h.PicAdFloor, "OnClick", EventArgs.Empty)
        h.TxtFloor.Text = "First Floor"
        h.CmdSaveFloor.PerformClick()
        Pump()
        Pick(h.CmbFloor, "First Floor")
        Raise(h.PicAdWard, "OnClick", EventArgs.Empty)
        h.TxtWard.Text = "Ward C"
        Answers.Enqueue("No")
        h.CmdSaveWard.PerformClick()
        Pump()
        Pick(h.CmbWard, "Ward C")
        Raise(h.PicAdRoom, "OnClick", EventArgs.Empty)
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
End Class
