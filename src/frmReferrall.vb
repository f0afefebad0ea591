''' <summary>
''' Maintains a list of disease names in a grid: the grid is filled from DISEASES, clicking a row
''' copies its id and name into the form, and the buttons insert, rename or delete that disease. The
''' clicked row's id is kept in diseaseId, which Edit and Delete both read, while the Save, Edit and
''' Delete buttons are switched on and off so that Save applies to newly typed text and Edit or
''' Delete apply to a picked row. Deleting also removes the id from each affected patient's
''' comma-separated disease list before the link rows and then the disease row itself are deleted.
''' All queries run through the shared cmd, ad, ds and Dr objects, with State() called before most
''' of them.
''' </summary>
Public Class frmReferrall

    ''' <summary>
    ''' Holds the id of the grid row last clicked, and Edit and Delete act on it; while it is still
    ''' zero they exit at once.
    ''' </summary>
    Dim diseaseId As Integer

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtDisease.Text = ""
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
    End Sub
    Private Sub gridView()
        State()
        ' The shared dataset's tables are cleared before Fill so that the grid shows a fresh copy
        ' of DISEASES rather than rows appended to the previous load.
        ds.Tables.Clear()
        cmd.CommandText = "SELECT diseaseId,disease_name from DISEASES order by disease_name"
        ad.SelectCommand = cmd
        ad.Fill(ds, "DISEASES")
        grdDisease.DataSource = ds.Tables("DISEASES")
        With Me.grdDisease
            ' Column 0 is diseaseId, which is hidden from view but still read by the cell-click
            ' handler.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Disease Name"
        End With
    End Sub

    Private Sub frmReferrall_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub frmDiseases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormValidate(Me)
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = colors.cmd_close
        cmdDelete.BackColor = colors.cmd_delete
        cmdPrint.BackColor = colors.cmd_print
        gridView()
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    Private Sub grdDisease_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDisease.CellClick
        Try
            With Me.grdDisease
                Dim i As Int16 = .CurrentCell.RowIndex
                ' The id arrives as a string and is converted implicitly to Integer on assignment.
                diseaseId = .Rows(i).Cells(0).Value.ToString
                txtDisease.Text = .Rows(i).Cells(1).Value.ToString
                cmdEdit.Enabled = True
                FormValidate(Me)
                ' Once a row is picked, Save is disabled so that the loaded name can only be
                ' applied as an edit to that row.
                cmdSave.Enabled = False
            End With
        Catch ex As Exception

        End Try
        
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' For an Integer, Nothing compares equal to 0, so this exits when no row has been picked.
        If diseaseId = Nothing Then Exit Sub
        If MsgBox(msgDeleteCo & "Update Releated Patient Diseases ", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then

            'Update Patient Diseases
            'Get Patients who have the disease
            Dim patients As New ArrayList
            Dim pateintId As Integer = 0
            State()
            ' All patient ids are gathered into a list and the reader is closed before any update
            ' is issued, so that each later per-patient query opens its own reader.
            Sql = "Select patientid,diseaseid from patient_diseases where diseaseid = " & diseaseId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    patients.Add(CInt(Dr("patientid")))
                End While
            End If
            Dr.Close()

            'Get diseases of the patient who have the disease.
            Dim patient_disease As String = ""
            For Each pateintId In patients
                State()
                Sql = "Select patient_disease from PATIENT_DETAILS where patientId = " & pateintId
                cmd.CommandText = Sql
                Dr = cmd.ExecuteReader
                If Dr.HasRows Then
                    Dr.Read()
                    patient_disease = Dr("patient_disease")

                    'Split and  loop through the diseases.
                    'If is matched
                    Dim diseaseArr() As String = patient_disease.Split(",")
                    ' A lone entry is blanked only when it equals the deleted id, and any other
                    ' single id is left unchanged.
                    If diseaseArr.Length = 1 Then
                        If diseaseArr(0) = diseaseId Then
                            State()
                            Sql = "update PATIENT_DETAILS set patient_disease = '' where patientId = " & pateintId
                            cmd.CommandText = Sql
                            cmd.ExecuteNonQuery()
                        End If
                    ElseIf diseaseArr.Length > 1 Then
                        Dim currentDisease As Int32 = 0
                        Dim resultAppend As String = ""
                        Dim resultFinal As String = ""
                        For Each currentDisease In diseaseArr
                            ' For Each converts each string part to Int32, so this comparison is
                            ' numeric: " 7" matches 7.
                            If currentDisease = diseaseId Then Continue For
                            resultAppend &= currentDisease & ","
                        Next
                        ' Removes the trailing comma left by the loop, so "3,12," becomes "3,12".
                        resultFinal = resultAppend.Substring(0, resultAppend.Length - 1)

                        State()
                        Sql = "update PATIENT_DETAILS set patient_disease = '" & resultFinal & "' where patientId = " & pateintId
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                    End If
                End If
            Next

            ' The link rows are removed first, and only then the DISEASES row itself.
            State()
            Sql = "delete from patient_diseases where diseaseId=" & diseaseId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete from DISEASES where diseaseId=" & diseaseId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, , msgTitle)
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            txtDisease.Text = ""
            gridView()
        Else
            Exit Sub
        End If


    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim result As Boolean = True
        result = TextValidation(Me)
        If result = False Then Exit Sub
        ' The blank-field message is shown through the error provider on the textbox, and nothing
        ' is saved.
        If Trim(txtDisease.Text) = "" Then Err.SetError(txtDisease, "Cannot leave this Field blank") : Exit Sub
        Err.Clear()
        If diseaseId = Nothing Then Exit Sub
        State()
        ' The new name is sent as a parameter, while the id is concatenated into the SQL text.
        Sql = "update DISEASES set disease_name=@disease_name where diseaseId=" & diseaseId
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@disease_name", Trim(txtDisease.Text))
        cmd.ExecuteNonQuery()
        ' The parameters are cleared again because cmd is shared with the other queries on this
        ' form.
        cmd.Parameters.Clear()

        MsgBox(msgEdited, , msgTitle)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        txtDisease.Text = ""
        gridView()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim result As Boolean = True
        result = TextValidation(Me)
        If result = False Then Exit Sub
        If Trim(txtDisease.Text) = "" Then Err.SetError(txtDisease, "Cannot leave this Field blank") : Exit Sub

        Dim allDiseases As New ArrayList
        ' The duplicate check compares a key made by lower-casing the text and removing all
        ' spaces, so "Type 2 Diabetes" becomes "type2diabetes".
        Dim NewDiseases As String = LCase(Trim(txtDisease.Text))
        If NewDiseases.Contains(" ") Then
            Dim NewDiseasesArr() As String = NewDiseases.Split(" ")
            Dim OldDiseases_ As String = ""
            Dim OldDiseasesStr As String = ""
            For Each OldDiseases_ In NewDiseasesArr
                OldDiseasesStr &= Trim(LCase(OldDiseases_))
            Next
            NewDiseases = ""
            NewDiseases = OldDiseasesStr
        End If
        Sql = "Select * from DISEASES"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then

            While Dr.Read()
                ' The same key is built for each stored name, so names that differ only in case or
                ' spacing count as equal.
                If Dr("disease_name").ToString.Contains(" ") Then
                    Dim OldDiseases() As String = Dr("disease_name").ToString.Split(" ")
                    Dim OldDiseasesStr As String = ""
                    Dim OldDiseases_ As String = ""
                    For Each OldDiseases_ In OldDiseases
                        OldDiseasesStr &= Trim(LCase(OldDiseases_))
                    Next
                    allDiseases.Add(OldDiseasesStr)
                Else
                    allDiseases.Add(Trim(LCase(Dr("disease_name"))))
                End If

            End While
        End If
        Dr.Close()

        Dim dis As String = ""
        For Each dis In allDiseases
            ' On the first match the insert is abandoned and the textbox is cleared.
            If dis.Equals(NewDiseases) Then
                MsgBox("This Disease Exist ", MsgBoxStyle.Information, Clinic)
                txtDisease.Text = ""
                Exit Sub
            End If
        Next

        State()
        Sql = "insert into DISEASES(disease_name)values(@disease_name)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        ' The text is stored as typed, not as the normalized key used in the duplicate check.
        cmd.Parameters.AddWithValue("@disease_name", txtDisease.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        MsgBox(msgSuccess, , msgTitle)
        txtDisease.Text = ""

        gridView()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()

        ' The selection formula is emptied, so the Disease report is opened without any row filter
        ' from this form.
        Gs_SelectionFormula = ""
        Me.Cursor = Cursors.WaitCursor
        Gd_Report = ReportsType.Disease
        frmReport.Show()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub txtDisease_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.TextChanged
        ' The error-provider message is removed as soon as the textbox holds any text.
        If txtDisease.Text <> "" Then Err.Clear()
    End Sub

    Private Sub txtDisease_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisease.Leave
        txtDisease.Text = upper(txtDisease.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRDisease
        frmReport.Show()
    End Sub
End Class
