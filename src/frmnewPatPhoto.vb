' Keeps patient photo records: each Rxphotos row links a patient and a doctor to a date, notes and
' a folder path, and the form copies picked image files into that folder. cmdimport fills
' imagecoll, allPathPhot and the thumbnail list. Save or edit then copy the files listed in
' allPathPhot into PICPath\'doctor'\patient name and write that folder path to Rxphotos. gridview
' lists records filtered by cmbsedoctor and by the patient picked in the lower search box, and
' clicking a row loads it into the edit fields and tmpArrPhoto. Two search popups, gridResult and
' gridsepat, set patientid and SePatientId when a result row is clicked, and each database call
' here is preceded by State().
Imports System.IO
Imports System.Drawing.Printing
Public Class frmnewPatPhoto
    ''' <summary>
    ''' Starts as the program folder and is replaced in Load when the database sits elsewhere;
    ''' encrypt, decrypt and Button3_Click_1 build folder paths from it.
    ''' </summary>
    Dim pathpat As String = System.AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Key of the record picked in gridPatPhoto, read from column 6. It is 0 when no record is
    ''' picked, and cmdDelete then does nothing; edit uses it to choose the row it updates.
    ''' </summary>
    Dim rxid As Integer
    ''' <summary>
    ''' Patient of the record being saved or edited, and 0 blocks Save and edit. It is set by a
    ''' click in gridResult or gridPatPhoto and reset to 0 when txtPatient is typed into or emptied.
    ''' </summary>
    Dim patientid As Integer
    ''' <summary>The patient picked in the search box; patientid stays the record's.</summary>
    Dim SePatientId As Integer
    ''' <summary>
    ''' Filter text that gridview builds on each call and resets to "" at its end, so conditions
    ''' from one refresh never carry into the next.
    ''' </summary>
    Dim wCond As String = ""

    ''' <summary>
    ''' Maps a picked file's bare name to its full source path; RefreshImage and clearlist1 take the
    ''' name from a thumbnail's text to look the path up.
    ''' </summary>
    Dim imagecoll As New Collection

    ''' <summary>
    ''' Comma-separated source paths waiting to be copied by Save or edit, e.g.
    ''' "D:\scan\a.jpg,D:\scan\b.jpg". Split treats a path that itself contains a comma as two
    ''' entries.
    ''' </summary>
    Dim allPathPhot As String = ""
    ''' <summary>
    ''' photopath (a folder) of the record picked in gridPatPhoto. edit copies into it and Button1
    ''' opens it, and it is "" when no record is picked.
    ''' </summary>
    Dim tmpArrPhoto As String = ""
    ''' <summary>
    ''' Thumbnails shown in lvImgs; position k holds the image for the k-th item Display adds.
    ''' </summary>
    Dim Limglst As New ImageList
    ''' <summary>
    ''' Image index handed out by GetIndexofImg; ClearList and cmdimport set it back to 0 before a
    ''' new list is built.
    ''' </summary>
    Dim i As Integer = 0
    Dim paientid As Integer
    Dim doctorid As Integer
    Dim PICPath As String
    Dim Path As String
    Dim Data As String
    Dim Fil As String
    ''' <summary>
    ''' Suffix that encrypt appends to a folder name and decrypt removes again through Rename.
    ''' </summary>
    Dim Ext As String = ".{645FF040-5081-101B-9F08-00AA002F954E}"
    Dim FileName As String
    ''' <summary>
    ''' These three hold, for decrypt and Button3_Click_1, the encoded key, the encoded value to
    ''' compare and the setting read back.
    ''' </summary>
    Dim unsecfilepath As String
    Dim unsecpass As String
    Dim unsecget As String

    Public Sub PrintImage()

    End Sub
    ''' <summary>
    ''' Gives the image index for the item about to be added to lvImgs, and is called before that
    ''' item exists. With i at 0, the first call sees Count 0 and reaches Exit Function, returning
    ''' the Integer default 0. The second sees Count 1 and i 0 and returns 1, and the third returns
    ''' 2, so each item gets the thumbnail at its own position in Limglst.
    ''' </summary>
    Public Function GetIndexofImg() As Integer


        If i < lvImgs.Items.Count Then
            i += 1
            Return i
        Else
            Exit Function
        End If


    End Function
    Public Sub lvImgs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Public Sub ClearProperties()

    End Sub
    ''' <summary>
    ''' Loads each file into pimg, adds a copy scaled to Limglst.ImageSize, then disposes the
    ''' full-size bitmap so the file is not held open. Display sets ImageSize before calling this. A
    ''' file that cannot be loaded as an image is skipped without a message.
    ''' </summary>
    Public Sub showimages(ByVal imgs As String())
        Dim singleimg As String
        For Each singleimg In imgs
            Try
                pimg = New Bitmap(singleimg)


                Limglst.Images.Add(New Bitmap(pimg, Limglst.ImageSize))
                pimg.Dispose()

            Catch ex As Exception

            End Try
        Next

    End Sub
    Public Sub ReleaseResources()
        img.Dispose()
        pimg.Dispose()

    End Sub
    ''' <summary>
    ''' The / operator divides as Double, and the result goes back to Integer with banker's
    ''' rounding. So 1536 bytes gives 2 (1.5 rounds to even), 2560 gives 2 (2.5 rounds to even) and
    ''' 1000 gives 1.
    ''' </summary>
    Public Function ConvertToKB(ByVal bytes As Integer) As Integer
        Const KB As Integer = 1024

        'Convert the size from bytes to KB
        ConvertToKB = bytes / KB


    End Function

    ''' <summary>
    ''' Each page the print document asks for is drawn by RefreshImage from the current selection.
    ''' </summary>
    Private Sub imgPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles imgPD.PrintPage
        RefreshImage(e)
    End Sub
    ''' <summary>
    ''' Each selected item's text is "name" &amp; vbCrLf &amp; "W x H", and the part before the line
    ''' break is the imagecoll key that yields the source path. All selected images are drawn at the
    ''' same point (imgX, imgY) on the one page. Each bitmap is disposed after drawing so its file
    ''' is released.
    ''' </summary>
    Public Sub RefreshImage(ByVal e As PrintPageEventArgs)
        If lvImgs.SelectedItems.Count > 0 Then
            For Each lvi As ListViewItem In lvImgs.SelectedItems
                Dim arr As String() = Split(lvi.Text, vbCrLf)

                'Load Image
                Dim bmp As Bitmap = New Bitmap(CStr(imagecoll(arr(0))))
                e.Graphics.DrawImage(bmp, New Point(imgX, imgY))

                'call dispose
                bmp.Dispose()

            Next

        End If
    End Sub
    ''' <summary>
    ''' Empties thumbnails and items together and restarts the image index at 0, keeping Limglst
    ''' positions and lvImgs items in step for the next Display. imagecoll and allPathPhot are left
    ''' as they are.
    ''' </summary>
    Public Sub ClearList()
        i = 0
        Limglst.Images.Clear()
        lvImgs.Items.Clear()
    End Sub
    ''' <summary>
    ''' Opens imgPath4mlvimgs with the shell's default program, and any failure is ignored.
    ''' </summary>
    Private Sub lvImgs_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            System.Diagnostics.Process.Start(imgPath4mlvimgs)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cmdPrintImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub frmPatPhoto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Normalizeall()
    End Sub
    ''' <summary>
    ''' On load the form is formatted, the button colours are set and pathpat and PICPath are worked
    ''' out from appPath. The doctor combos and the record list are then filled, and ClearME and the
    ''' search combos put the form into its new-record state.
    ''' </summary>
    Private Sub frmPatPhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmLoad(Me)
        ApplyFormat(dtpDate)
        '--- Set Color  -----------------------------------------------------------
        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdClose.BackColor = cmd_clear
        cmdDelete.BackColor = cmd_delete
        cmdprint.BackColor = cmd_print
        Button2.BackColor = cmd_search
        cmdedit2.BackColor = cmd_edit
        cmdClearList.BackColor = cmd_delete


        ' When the database is not in the default location, pathpat becomes appPath minus its last
        ' two segments. "D:\App\DataBase\HOSPITAL08.mdb" gives "D:\App\". Empty segments add a "\",
        ' so "\\srv\share\DB\x.mdb" gives "\\srv\share\".
        If appPath <> System.AppDomain.CurrentDomain.BaseDirectory + "DataBase\HOSPITAL08.mdb" Then
            Dim ajz = Split(appPath, "\")
            Dim ff As String = ""
            For i = 0 To ajz.Length - 3 Step 1
                If ajz(i) = "" Then ff += "\" Else ff = ff & ajz(i) & "\"
            Next
            Dim ajrg = ""
            pathpat = ff
        End If

        ' String.Replace is case-sensitive. Only an exact "HOSPITAL08.mdb" in the path becomes
        ' "Image", so "D:\App\DataBase\HOSPITAL08.mdb" gives "D:\App\DataBase\Image".
        PICPath = appPath.Replace("HOSPITAL08.mdb", "Image")
        ' Both doctor combos must be filled before ClearME below sets their SelectedIndex to 0,
        ' since that assignment throws on an empty combo. Save and edit treat index 0 of cmbdoctor
        ' as no doctor, and index 1 opens frmDoctorStuff through cmbdoctor_SelectedIndexChanged.
        LoadComboAdd(cmbdoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", "-Add New-", 0)
        LoadCombo(cmbsedoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", 0)

        CL_DateFormat(dtpDate)
        gridview()
        ClearME()


        ' cmbPatient stays hidden; the patient is picked through txtPatient and the gridResult
        ' popup instead.
        cmbPatient.Visible = False


        ' Each assignment fires SelectedIndexChanged and runs PASESR or PASESR1. With empty search
        ' text those only reset patientid and SePatientId.
        cmbpn.SelectedIndex = 1
        cmbrec.SelectedIndex = 1
        cmbSepn.SelectedIndex = 1
        cmbSerec.SelectedIndex = 1

    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        ClearME()
    End Sub
    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Any change to the patient filter text reloads the record list.
    ''' </summary>
    Private Sub txtSePatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSePatient.TextChanged
        gridview()
    End Sub
    Private Sub cmbSePatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSePatient.SelectedIndexChanged
        gridview()
    End Sub
    ''' <summary>
    ''' Resets the form to a new-record state: Save on, Edit, Delete and cmdedit2 off, popups
    ''' hidden, and pending and picked photo paths emptied. Clearing txtsepat fires PASESR1, which
    ''' sets SePatientId to 0, and cmbsedoctor goes to 0. The gridview call at the end therefore
    ''' lists every record unfiltered, while the cmbSePatient and txtSePatient changes may each run
    ''' gridview before that.
    ''' </summary>
    Private Sub ClearME()
        cmbSePatient.SelectedIndex = 1
        txtNotes.Text = ""
        cmbdoctor.SelectedIndex = 0
        cmbsedoctor.SelectedIndex = 0
        dtpDate.Value = Now

        txtSePatient.Text = ""
        txtsepat.Text = ""
        txtPatient.Text = ""
        pPoss.Visible = False
        gridResult.Visible = False
        cmdedit2.Enabled = False
        tmpArrPhoto = ""
        allPathPhot = ""
        panpat.Visible = False
        txtsepat.Text = ""
        cmdEdit.Enabled = False
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        Err.Clear()
        ClearList()
        ApplyFormat(dtpDate)
        gridview()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        ClearME()
    End Sub
    ''' <summary>
    ''' Copies the clicked record into the edit fields. Cell numbers follow the column order of
    ''' gridview's SELECT (0 patientId, 1 name, 2 Photo_dt, 3 Notes, 4 photopath, 6 rxid, 7
    ''' doctorid), so a change to that SELECT must be matched here. A null doctorid selects value 0
    ''' in cmbdoctor.
    ''' </summary>
    Private Sub gridPatPhoto_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatPhoto.CellClick

        Try

            With gridPatPhoto
                Dim edit_row As Short = .CurrentCell.RowIndex

                rxid = .Rows(edit_row).Cells(6).Value.ToString
                patientid = .Rows(edit_row).Cells(0).Value
                ' patientid is set first. This text change then runs PASESR, which keeps patientid
                ' because txtPatient is not focused and the text is not empty, and pPoss is hidden
                ' again a few lines below.
                txtPatient.Text = .Rows(edit_row).Cells(1).Value.ToString
                dtpDate.Value = .Rows(edit_row).Cells(2).Value.ToString
                txtNotes.Text = .Rows(edit_row).Cells(3).Value.ToString
                tmpArrPhoto = .Rows(edit_row).Cells(4).Value.ToString

                SelectCombo(cmbdoctor, Val(IIf(IsDBNull(.Rows(edit_row).Cells(7).Value), 0, .Rows(edit_row).Cells(7).Value)), "")
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Save is turned off and Edit, cmdedit2 and Delete on even when reading the row failed and
        ' its message was shown.
        doctorid = GetItemData(cmbdoctor, -1)
        gridResult.VirtualMode = False
        pPoss.Visible = False
        Label29.Visible = False
        cmdEdit.Enabled = True
        cmdedit2.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False
    End Sub
    Private Sub deleteDir()

    End Sub


    ''' <summary>
    ''' Works on the folder PICPath\'doctor'\patient. For example, PICPath "D:\App\DataBase\Image",
    ''' doctor value 7 and patient "JOHN SMITH" give "D:\App\DataBase\Image\'7'\JOHN SMITH". An
    ''' empty folder is removed and then the row. A folder that still holds files is opened in the
    ''' shell and the row is kept.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If rxid = 0 Then Exit Sub

        Try
            If System.IO.Directory.GetFiles(PICPath & "\'" & GetItemData(cmbdoctor, -1) & "'\" & Trim(txtPatient.Text)).Length = 0 Then
                System.IO.Directory.Delete(PICPath & "\'" & GetItemData(cmbdoctor, -1) & "'\" & Trim(txtPatient.Text))

                State()

                Sql = "delete from Rxphotos where rxid=" & rxid
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgDeleted, , msgTitle)
                gridview()
                ClearME()
                ClearList()
            Else
                MsgBox("can not delete this folder,must empty the folder", , msgTitle)
                System.Diagnostics.Process.Start(PICPath & "\'" & GetItemData(cmbdoctor, -1) & "'\" & Trim(txtPatient.Text))
            End If
        Catch ex As Exception
            ' Any exception in the folder step, such as a folder that does not exist or cannot be
            ' removed, still deletes the Rxphotos row and refreshes the form.
            State()
            Sql = "delete from Rxphotos where rxid=" & rxid
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, , msgTitle)
            gridview()
            ClearME()
            ClearList()

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: field validation, the MoSch.Access_XRay gate, a picked patient, a
    ''' chosen doctor, then a duplicate record. Only when all pass are the folder made, the files
    ''' copied and the row inserted.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim blnValid As Boolean = True
        blnValid = TextValidation(Me)
        If blnValid = False Then Exit Sub
        ' When the gate is off, the user may open a product page chosen by MoSch.MyNameIs, and the
        ' save does not run either way.
        If MoSch.Access_XRay = False Then
            If MsgBox("This Module is allowed only in a higher version!, Would you like to upgrade your version now ?", vbInformation + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendor.example/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendor.example/medical_billing_software")
                    End If
                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try

            End If
            Exit Sub
        End If


        doctorid = GetItemData(cmbdoctor, -1)

        ' patientid is nonzero only after a result row was clicked, so a typed name alone stops
        ' here.
        If Trim(txtPatient.Text) = "" Or patientid = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If
        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")

            Exit Sub
        End If
        State()


        'Check Duplicate Patient photo

        Dr.Close()
        ' An existing row for the same patient and doctor blocks the insert, so this path makes at
        ' most one record per pair; later photos for that pair go in through edit.
        cmd.CommandText = "select Rxphotos.patientId from Rxphotos where patientId=" & patientid & " and doctorid=" & GetItemData(cmbdoctor, -1)
        Dr = cmd.ExecuteReader()
        If Dr.Read Then
            MsgBox("The Patient already exists", vbInformation, msgTitle)
            Exit Sub
        End If

        ' The folder name wraps the doctor value in single quotes, as in "Image\'7'\JOHN SMITH";
        ' CreateDirectory also makes any missing parent folders.
        If Not System.IO.Directory.Exists(PICPath & "\'" & doctorid & "'\" & Trim(txtPatient.Text)) Then
            System.IO.Directory.CreateDirectory(PICPath & "\'" & doctorid & "'\" & Trim(txtPatient.Text))
        End If


        ' With allPathPhot empty, Split gives one empty entry. Copying it throws and is skipped,
        ' so a record can be saved with no files.
        Dim arr = Split(allPathPhot, ",")

        Dim o As String = ""

        Dim psath As String = System.IO.Path.Combine(PICPath, "'" & doctorid & "'", Trim(txtPatient.Text))
        For Each item As String In arr
            Dim items = Split(item, "\")
            Try

                ' The file keeps its name in the target folder: "D:\scan\a.jpg" goes in as "a.jpg".
                ' File.Copy does not overwrite, so a file already in the folder throws and is
                ' left out of o.
                Dim target As String = System.IO.Path.Combine(psath, System.IO.Path.GetFileName(item))
                File.Copy(item, target)
                item = target

                If o = "" Then
                    o = item
                Else
                    o = o & "," & item
                End If

            Catch
                ''Do nothing
            End Try

        Next
        ' o lists only the files that copied. The insert stores the folder psath, not this list,
        ' and ClearME empties allPathPhot right after.
        If o <> "" Then allPathPhot = o


        State()
        ' patientid, the date and the doctor value go into the SQL text, while Notes and photopath
        ' fill the two ? placeholders in the order the parameters are added, so Notes must be
        ' added first. Clearing in Finally leaves cmd with no parameters even when the insert
        ' throws.
        cmd.CommandText = "insert into Rxphotos(patientId,Photo_dt,Notes,photopath,doctorid)values('" & _
        patientid & "','" & _
        Format(dtpDate.Value, LocalFormat) & "',?,?,'" & _
            GetItemData(cmbdoctor, -1) & "')"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Notes", Trim(txtNotes.Text))
        cmd.Parameters.AddWithValue("@photopath", psath)
        Try
            cmd.ExecuteNonQuery()
        Finally
            cmd.Parameters.Clear()
        End Try
        MsgBox(msgSuccess, , msgTitle)
        ClearME()
        gridview()
        ClearList()


    End Sub
    ''' <summary>
    ''' edit runs only for a picked record: gridPatPhoto_CellClick enables cmdedit2 and ClearME
    ''' disables it.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If MoSch.Access_XRay = False Then
            If MsgBox("This Module is allowed only in a higher version!, Would you like to upgrade your version now ?", vbInformation + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendor.example/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try

            End If
            Exit Sub
        End If

        If cmdedit2.Enabled = False Then Exit Sub
        edit()
    End Sub
    ''' <summary>
    ''' Copies pending files into the record's folder, then updates the row chosen by rxid with the
    ''' current patient, date, doctor, notes and folder. It repeats Save's patient and doctor checks
    ''' but not its duplicate check.
    ''' </summary>
    Sub edit()
        If Trim(txtPatient.Text) = "" Or patientid = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If

        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")

            Exit Sub
        End If

        If Not System.IO.Directory.Exists("C:\HospitalGateImages\'" & GetItemData(cmbdoctor, -1) & "'\'" & cmbPatient.Text) Then
            System.IO.Directory.CreateDirectory(PICPath & "\'" & GetItemData(cmbdoctor, -1) & "'\" & Trim(txtPatient.Text))
        End If


        Dim arr = Split(allPathPhot, ",")

        Dim arrr As String
        Dim o As String = ""

        Dim psath As String = System.IO.Path.Combine(PICPath, "'" & GetItemData(cmbdoctor, -1) & "'", Trim(txtPatient.Text))
        ' A picked record keeps its own folder (txtPatient then lacks the middle name).
        If tmpArrPhoto <> "" Then psath = tmpArrPhoto
        ' As in Save, a file whose name is already in the folder makes File.Copy throw and is
        ' skipped, so nothing there is overwritten.
        For Each item As String In arr
            Dim items = Split(item, "\")
            Try

                Dim target As String = System.IO.Path.Combine(psath, System.IO.Path.GetFileName(item))
                File.Copy(item, target)
                item = target

                If o = "" Then
                    o = item
                Else
                    o = o & "," & item & ","
                End If

            Catch
                ''Do nothing
            End Try

        Next

        State()

        ' Same binding rule as the insert: Notes is added before photopath. The folder written is
        ' tmpArrPhoto when a record was picked.
        Sql = "update Rxphotos set patientId='" & _
              patientid & "',Photo_dt='" & _
              Format(dtpDate.Value, LocalFormat) & "',Notes=?,photopath=?,doctorid=" & _
              GetItemData(cmbdoctor, -1) & " where rxid=" & _
              rxid
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Notes", Trim(txtNotes.Text))
        cmd.Parameters.AddWithValue("@photopath", psath)
        Try
            cmd.ExecuteNonQuery()
        Finally
            cmd.Parameters.Clear()
        End Try
        MsgBox(msgSuccess, , msgTitle)
        ClearME()

        ' imagecoll is emptied with the list so names from this import cannot be looked up against
        ' a later one.
        arrr = ""
        imagecoll.Clear()

        gridview()
        ClearList()
    End Sub
    Public Sub ImportImagesOnCell()

    End Sub
    Private Sub cmdSlide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub tmrSShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSShow.Tick

    End Sub
    ''' <summary>
    ''' Notes are passed through upper each time the box loses focus.
    ''' </summary>
    Private Sub txtNotes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        txtNotes.Text = upper(txtNotes.Text)
    End Sub
    ''' <summary>
    ''' Requires both cmbPatient and cmbdoctor past index 0 before opening the picked record's
    ''' folder.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If cmbPatient.SelectedIndex = 0 Then
            Err.SetError(cmbPatient, "Cannot leave this Field blank")
            Exit Sub
        End If

        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")

            Exit Sub
        End If


        Try
            ' Opens the picked record's photo folder (its photopath) in the desktop's file
            ' browser. A missing folder throws and is reported.
            System.Diagnostics.Process.Start(tmpArrPhoto)
        Catch ex As Exception
            MsgBox("Cannot found Images Path.", MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub
    ''' <summary>
    ''' Each change to txtsepat reruns the lower patient search.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsepat.TextChanged

        PASESR1()

    End Sub
    ''' <summary>
    ''' Searches patients for the lower filter box and shows its popup. N tells PatientSearch
    ''' whether the text is all numeric, and the cmbSepn and cmbSerec indices are passed as they
    ''' stand. Empty text resets SePatientId to 0 and returns before the popup is shown, and a
    ''' failure shows its message and leaves the popup hidden. Column 0 is hidden but kept, so
    ''' gridsepat_CellClick can still read the id from it.
    ''' </summary>
    Private Sub PASESR1()
        Dim N As Boolean = False
        Try
            If Trim(txtsepat.Text) = "" Then
                SePatientId = 0 : Return
            End If

            N = IsNumeric(Trim(txtsepat.Text))
            gridsepat.DataSource = PatientSearch(N, cmbSepn.SelectedIndex, cmbSerec.SelectedIndex, Trim((txtsepat.Text)))
            With gridsepat
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "Patient Name"
                .Columns(2).HeaderCell.Value = "Mobile"
                .Columns(3).HeaderCell.Value = "File#"
                .Columns(4).Visible = False
                .Columns(5).Visible = False
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
            Exit Sub
        End Try
        gridsepat.Visible = True
        panpat.Visible = True
        picExit.Visible = True

    End Sub
    ''' <summary>
    ''' Builds a prefix search over Patient_Details for txtsepat. Numeric text matches regno or
    ''' mobile, and other text matches the full name with middle name, the last name, or first plus
    ''' last name.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean)
        Dim SE As String = ""
        If N = True Then
            If Trim(txtsepat.Text) <> "" Then
                If SE = "" Then
                    SE = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    SE = " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtsepat.Text) <> "" Then
                If SE = "" Then
                    SE = "(Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    SE = " and (Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If

        State()

        ds.Tables.Clear()

        ' IIF(isnull(...)) turns a null middle name into '' so the + chain is not null; such a
        ' patient reads "JOHN  SMITH" with two spaces.
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname as PatientNameo," + _
        "Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname " + _
        "from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"

        If SE <> "" Then Sql = Sql & " where (" & SE & ") ORDER BY PATIENT_DETAILS.patient_regno" Else Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"

        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        ' One parameter is added per ? in SE, each the search text plus % for a prefix LIKE. Text
        ' "12" gives two values "12%", text "JO" gives three values "JO%", and an empty SE adds
        ' none.
        For p As Integer = 1 To SE.Length - SE.Replace("?", "").Length
            cmd.Parameters.AddWithValue("@p" & p, Trim(txtsepat.Text) & "%")
        Next
        ad.SelectCommand = cmd
        Try
            ad.Fill(ds, "PATIENT_DETAILS")
        Finally
            cmd.Parameters.Clear()
        End Try
        gridsepat.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridsepat
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Takes the patient id from hidden column 0 into SePatientId and the name into txtsepat. That
    ''' text change reruns PASESR1, which reopens the popup but keeps SePatientId because the text
    ''' is not empty. The three lines after the With close the popup again, and errors such as a
    ''' click on an empty row are ignored.
    ''' </summary>
    Private Sub gridsepat_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridsepat.CellClick
        Dim edit_row As Integer
        Try
            With gridsepat


                .ReadOnly = True
                edit_row = .CurrentCell.RowIndex
                SePatientId = .Rows(edit_row).Cells(0).Value
                txtsepat.Text = .Rows(edit_row).Cells(1).Value.ToString
            End With

            panpat.Visible = False
            gridsepat.Visible = False
            picExit.Visible = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the record list with the current doctor and patient filters.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If cmbdoctor.SelectedIndex = 0 Then

        End If


        gridview()
    End Sub

    ''' <summary>
    ''' Reloads gridPatPhoto from Rxphotos joined to patient and doctor names, highest patient id
    ''' first. Filters join with "and": doctor value 7 and SePatientId 12 give "Rxphotos.doctorid=7
    ''' and Rxphotos.patientId=12". The inner joins leave out records whose patient or doctor row is
    ''' missing.
    ''' </summary>
    Private Sub gridview()
        If cmbsedoctor.SelectedIndex <> 0 Then
            If wCond = "" Then
                wCond = "Rxphotos.doctorid=" & GetItemData(cmbsedoctor, -1)
            Else
                wCond += " and Rxphotos.doctorid=" & GetItemData(cmbsedoctor, -1)
            End If
        End If

        ' Any non-empty search text turns this filter on. It filters by the SePatientId last picked
        ' from the search grid, not by the typed text.
        If txtsepat.Text <> "" Then
            If wCond = "" Then
                wCond = "Rxphotos.patientId=" & SePatientId
            Else
                wCond += " and Rxphotos.patientId=" & SePatientId
            End If
        End If
        State()
        ds.Tables.Clear()

        If wCond <> "" Then
            cmd.CommandText = "SELECT Rxphotos.patientId,PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname as name, Rxphotos.Photo_dt, Rxphotos.Notes, Rxphotos.photopath, Rxphotos.photonum,Rxphotos.rxid,Rxphotos.doctorid,employees.emp_firstname + ' ' + employees.emp_lastname FROM (Rxphotos INNER JOIN PATIENT_DETAILS ON Rxphotos.patientId = PATIENT_DETAILS.patientId)INNER JOIN employees on Rxphotos.doctorid=employees.empId where (" & wCond & ") Order By Rxphotos.patientId DESC"

        Else
            cmd.CommandText = "SELECT Rxphotos.patientId,PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname as name, Rxphotos.Photo_dt, Rxphotos.Notes, Rxphotos.photopath, Rxphotos.photonum,Rxphotos.rxid,Rxphotos.doctorid,employees.emp_firstname + ' ' + employees.emp_lastname FROM (Rxphotos INNER JOIN PATIENT_DETAILS ON Rxphotos.patientId = PATIENT_DETAILS.patientId)INNER JOIN employees on Rxphotos.doctorid=employees.empId Order By Rxphotos.patientId DESC"

        End If

        ad.SelectCommand = cmd
        ad.Fill(ds, "Rxphotos")
        gridPatPhoto.DataSource = ds.Tables("Rxphotos")
        ' Column numbers here follow the SELECT order; column 8, the doctor name, has no alias and
        ' gets its header here.
        With gridPatPhoto
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Date"
            .Columns(8).HeaderCell.Value = "Doctor"
            .Columns(7).Visible = False
            .Columns(2).DefaultCellStyle.Format = DateFormate
            .Columns(3).HeaderCell.Value = "Notes"
            .Columns(4).Visible = False
            .Columns(5).Visible = False

            .Columns(6).Visible = False

        End With
        wCond = ""
    End Sub


    ''' <summary>
    ''' Starts a fresh pick: the image list, imagecoll and both path lists are emptied first, so a
    ''' new import replaces an earlier one rather than adding to it. Each chosen path is appended to
    ''' allPathPhot, keyed into imagecoll, and copied into SelectedDirectory when that folder
    ''' exists, then Display builds the thumbnails.
    ''' </summary>
    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        If MoSch.Access_XRay = False Then
            If MsgBox("This Module is allowed only in a higher version!, Would you like to upgrade your version now ?", vbInformation + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendor.example/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try

            End If
            Exit Sub
        End If

        imagecoll.Clear()
        i = 0
        Limglst.Images.Clear()
        lvImgs.Items.Clear()
        tmpArrPhoto = ""
        allPathPhot = ""
        Dim dlgOpen As New OpenFileDialog
        Dim shortName As String

        dlgOpen.Filter = "Image Files (*.jpg;*.gif;*.bmp)|*.jpg;*.gif;*.bmp|All Files (*.*)|*.*"
        dlgOpen.Multiselect = True
        dlgOpen.Title = "Select Image Files"
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            For Each rgpath As String In dlgOpen.FileNames
                shortName = ""

                shortName = System.IO.Path.GetFileName(rgpath)

                If allPathPhot = "" Then
                    allPathPhot = rgpath
                Else
                    allPathPhot = allPathPhot & "," & rgpath
                End If

                If tmpArrPhoto <> "" Then
                    allPathPhot = tmpArrPhoto & "," & allPathPhot
                End If

                ' Reversing the split path puts the file name first: "D:\scan\a.jpg" gives
                ' {"a.jpg", "scan", "D:"}, so arr(0) is "a.jpg".
                Dim arr As String() = Split(rgpath, "\")
                Array.Reverse(arr)

                Try
                    ' Keyed by bare file name. Collection.Add throws on a duplicate key, so for
                    ' two picks with the same name the first path is kept. RefreshImage looks
                    ' images up by this key, and so does the removal of a thumbnail.
                    imagecoll.Add(rgpath, shortName)
                Catch

                End Try

                Try

                    If Directory.Exists(SelectedDirectory) Then
                        ' A file already in SelectedDirectory makes File.Copy throw; the message
                        ' is shown and the loop goes on with the next file.
                        File.Copy(rgpath, SelectedDirectory & "\" & (arr(0)))

                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            Next

            Call Display(dlgOpen.FileNames)


        End If

    End Sub

    ''' <summary>
    ''' Sets the thumbnail size, fills Limglst through showimages, then adds one lvImgs item per
    ''' file. Item text is "name" &amp; vbCrLf &amp; "W x H", e.g. "a.jpg" &amp; vbCrLf &amp; "800 x
    ''' 600", and RefreshImage and clearlist1 rely on the name coming before the line break. Each
    ''' bitmap opened to read its size is disposed at once.
    ''' </summary>
    Public Sub Display(ByVal files As String())
        Cursor.Current = Cursors.WaitCursor

        ' When either configured size equals Nothing (0 for a numeric setting), 100 x 90 is used
        ' and stored back for later calls.
        If thmbNailWidth <> Nothing AndAlso thmbNailHeight <> Nothing Then
            Limglst.ImageSize = New Size(thmbNailWidth, thmbNailHeight)
        Else

            thmbNailWidth = 100
            thmbNailHeight = 90
            Limglst.ImageSize = New Size(thmbNailWidth, thmbNailHeight)
        End If

        Limglst.ColorDepth = ColorDepth.Depth32Bit
        showimages(files)

        Try
            lvImgs.LargeImageList = Limglst
        Catch ex As Exception
        End Try

        For Each strFile As String In files
            Try
                Dim bmp As New Bitmap(strFile)
                Dim fileinfo As New IO.FileInfo(strFile)
                Dim checkBox1 As New CheckBox()

                lvImgs.Items.Add(fileinfo.Name & vbCrLf & bmp.Width & " x " & bmp.Height, GetIndexofImg)

                bmp.Dispose()
            Catch ex As Exception

            End Try
        Next
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Handles cmdClearList.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearList.Click
        If cmbdoctor.SelectedIndex = 0 Then

        End If
        clearlist1()




    End Sub

    ''' <summary>
    ''' With items selected, asks, then removes only those and drops their source paths from
    ''' allPathPhot; with none selected, asks, then clears everything. Removing b from
    ''' "D:\a.jpg,D:\b.jpg,D:\c.jpg" gives ",D:\a.jpg,D:\c.jpg," after the Replace and
    ''' "D:\a.jpg,D:\c.jpg" after Trim. The added commas make the Replace match whole entries only,
    ''' so removing "D:\s\b.jpg" leaves "D:\s\b.jpg.bak".
    ''' </summary>
    Private Sub clearlist1()
        If lvImgs.Items.Count > 0 Then

            'Ist delete selected ones 
            If lvImgs.SelectedItems.Count > 0 Then 'Returns the number of selected items.
                'if yes loop throufg the selected indexes of the ListView
                If MsgBox("Are you sure to delete selected image(s) ?", MsgBoxStyle.YesNo, msgTitle) = vbYes Then
                    For Each lvi As ListViewItem In lvImgs.SelectedItems
                        lvImgs.Items.Remove(lvi)
                        ' Its path leaves the pending list too, so Save does not copy it.
                        allPathPhot = Replace("," & allPathPhot & ",", "," & imagecoll(Split(lvi.Text, vbCrLf)(0)) & ",", ",").Trim(","c)
                    Next
                End If
            Else
                'if no then delete all
                If MsgBox("Are you sure to delete all images ?", MsgBoxStyle.YesNo, msgTitle) = vbYes Then
                    ClearList()
                    tmpArrPhoto = ""
                    allPathPhot = ""
                End If

            End If
        End If
        ' Edit is turned off once no thumbnails remain.
        If lvImgs.Items.Count = 0 Then
            cmdEdit.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Renames the folder pathpat &amp; "CGPhoto\'doctor'" to that name plus Ext after recording a
    ''' setting for it. The value "1" and the folder name with Ext each go through encryption, whose
    ''' result is read from globalfinal, emptied before each call. SaveSetting stores the encoded
    ''' value under application "Folder", section "Lock", keyed by the encoded name. Nothing happens
    ''' when Path is "C:\WINNT" or Data is "desktop", compared without case, and errors are ignored.
    ''' </summary>
    Private Sub encrypt()
        Try


            Path = pathpat & "CGPhoto\'" & GetItemData(cmbdoctor, -1) & "'"
            Data = "CGPhoto\'" & GetItemData(cmbdoctor, -1) & "'"

            Dim sPassword, sMakePass, sLockName, Space As String
            Fil = pathpat

            Space = "C:\WINNT"
            If UCase(Path) <> UCase(Space) And UCase(Data) <> UCase("desktop") Then
                sLockName = Path & Ext
                sPassword = "1"
                globalfinal = ""
                encryption(sPassword)
                sPassword = globalfinal
                globalfinal = ""
                encryption(sLockName)
                sMakePass = globalfinal
                SaveSetting("Folder", "Lock", sMakePass, sPassword)
                FileName = Fil & Data & Ext
                Rename(Fil & Data, FileName)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reverses encrypt for the same doctor. Path here already ends in Ext, so its encoded form is
    ''' the same key encrypt wrote. The folder is renamed back to its plain name only when the
    ''' stored setting equals the encoded "1"; a missing setting yields the "" default given here,
    ''' and errors are ignored.
    ''' </summary>
    Private Sub decrypt()


        Try
            Path = pathpat & "CGPhoto\'" & GetItemData(cmbdoctor, -1) & "'" & Ext
            Data = "CGPhoto\'" & GetItemData(cmbdoctor, -1) & "'"
            Fil = pathpat
            FileName = Fil & Data

            unsecfilepath = Path
            unsecpass = "1"
            globalfinal = ""
            encryption(unsecfilepath)
            unsecfilepath = globalfinal
            globalfinal = ""
            encryption(unsecpass)
            unsecpass = globalfinal
            unsecget = GetSetting("Folder", "Lock", unsecfilepath, "")


            If unsecget = unsecpass Then
                Rename(Path, FileName)
                Path = Fil
            End If
        Catch
        End Try
    End Sub

    Private Sub frmnewPatPhoto_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MaximumSizeChanged

        If cmbdoctor.SelectedIndex = 0 Then

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same steps as decrypt but for the folder pathpat &amp; "'doctor'", without the "CGPhoto\"
    ''' segment; it has no Handles clause in this class.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Path = pathpat & "'" & GetItemData(cmbdoctor, -1) & "'" & Ext
            Data = "'" & GetItemData(cmbdoctor, -1) & "'"
            Fil = pathpat
            FileName = Fil & Data

            unsecfilepath = Path
            unsecpass = "1"
            globalfinal = ""
            encryption(unsecfilepath)
            unsecfilepath = globalfinal
            globalfinal = ""
            encryption(unsecpass)
            unsecpass = globalfinal
            unsecget = GetSetting("Folder", "Lock", unsecfilepath, "")

            If unsecget = unsecpass Then
                Rename(Path, FileName)
                Path = Fil
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmnewPatPhoto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cmbdoctor.SelectedIndex = 0 Then

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Closes the lower search popup and leaves SePatientId as it was.
    ''' </summary>
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        panpat.Visible = False

        picExit.Visible = False
        gridsepat.Visible = False
    End Sub

    ''' <summary>
    ''' Handles cmdedit2: validates the fields and checks MoSch.Access_XRay before edit. A disabled
    ''' button raises no Click, so this path needs no Enabled check.
    ''' </summary>
    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit2.Click
        Dim blnValid As Boolean = True
        blnValid = TextValidation(Me)
        If blnValid = False Then Exit Sub
        If MoSch.Access_XRay = False Then
            If MsgBox("This Module is allowed only in a higher version!, Would you like to upgrade your version now ?", vbInformation + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendor.example/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendor.example/medical_billing_software")
                    End If
                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try

            End If
            Exit Sub
        End If

        edit()

    End Sub


    ''' <summary>
    ''' Index 1 closes other forms and opens frmDoctorStuff as an MDI child of Main. Frm_Enum is set
    ''' first so closeallButNotThis receives this form's FormName value.
    ''' </summary>
    Private Sub cmbdoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbdoctor.SelectedIndexChanged

        If cmbdoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.newpatphoto
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
        End If
    End Sub

    Private Sub txtPatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatient.TextChanged
        ' Typed text no longer names the picked patient.
        If txtPatient.Focused Then patientid = 0
        PASESR()
    End Sub
    ''' <summary>
    ''' Upper search, the same steps as PASESR1 but for txtPatient with cmbpn and cmbrec, feeding
    ''' gridResult and pPoss. Empty text resets patientid to 0.
    ''' </summary>
    Private Sub PASESR()

        Dim N As Boolean = False
        Try
            If Trim(txtPatient.Text) = "" Then
                patientid = 0 : Return
            End If

            N = IsNumeric(Trim(txtPatient.Text))
            gridResult.DataSource = PatientSearch(N, cmbpn.SelectedIndex, cmbrec.SelectedIndex, Trim((txtPatient.Text)))
            With gridResult
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "Patient Name"
                .Columns(2).HeaderCell.Value = "Mobile"
                .Columns(3).HeaderCell.Value = "File#"
                .Columns(4).Visible = False
                .Columns(5).Visible = False
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
            Exit Sub
        End Try
        gridResult.Visible = True
        pPoss.Visible = True
        Label29.Visible = True

    End Sub

    ''' <summary>
    ''' Same query builder as subGridResult, but it reads txtPatient and fills gridResult.
    ''' </summary>
    Private Sub subGridResult1(ByVal N As Boolean)
        Dim se As String = ""
        If N = True Then
            If Trim(txtPatient.Text) <> "" Then
                If se = "" Then
                    se = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    se = " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtPatient.Text) <> "" Then
                If se = "" Then
                    se = "(Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    se = " and (Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If


        State()

        ds.Tables.Clear()

        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname as PatientNameo," + _
        "Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname " + _
        "from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"

        If se <> "" Then Sql = Sql & " where (" & se & ") ORDER BY PATIENT_DETAILS.patient_regno" Else Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"

        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        For p As Integer = 1 To se.Length - se.Replace("?", "").Length
            cmd.Parameters.AddWithValue("@p" & p, Trim(txtPatient.Text) & "%")
        Next
        ad.SelectCommand = cmd
        Try
            ad.Fill(ds, "PATIENT_DETAILS")
        Finally
            cmd.Parameters.Clear()
        End Try
        gridResult.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridResult
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With


    End Sub

    ''' <summary>
    ''' Column 0 of a search result is the hidden patientId, which becomes the patient that Save and
    ''' edit write.
    ''' </summary>
    Private Sub gridResult_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridResult.CellClick
        Dim edit_row As Integer
        Try
            With gridResult


                .ReadOnly = True
                edit_row = .CurrentCell.RowIndex

                patientid = .Rows(edit_row).Cells(0).Value
                ' Setting txtPatient.Text fires PASESR, which shows pPoss again, so pPoss is
                ' hidden afterwards. patientid is reset only for empty or typed text, so the id
                ' picked here is kept.
                txtPatient.Text = .Rows(edit_row).Cells(1).Value.ToString
            End With

            pPoss.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the upper popup and leaves patientid as it was.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        Label29.Visible = False
        gridResult.Visible = False
        pPoss.Visible = False
    End Sub

    ''' <summary>
    ''' Changing a search-mode combo reruns the upper search with the current text.
    ''' </summary>
    Private Sub cmbpn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpn.SelectedIndexChanged
        PASESR()
    End Sub

    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub

    ''' <summary>
    ''' Changing a search-mode combo reruns the lower search with the current text.
    ''' </summary>
    Private Sub cmbSepn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSepn.SelectedIndexChanged
        PASESR1()
    End Sub

    Private Sub cmbSerec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSerec.SelectedIndexChanged
        PASESR1()
    End Sub
End Class
