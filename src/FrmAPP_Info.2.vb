' Quick patient registration and hand-off for an appointment form, using the shared command object
' cmd and reader Dr. Button4 checks the trial limit, validates the entry fields, builds a file
' number from the setup row, inserts the patient and a disease link, then reads the new row back
' to fill the appointment's patient, mobile and doctor fields. Button3 copies the typed names,
' mobile and title into frmPatFile and opens it in edit mode. Reader Dr must be closed before cmd
' runs another command, so each reader is closed before the next insert or query.
#Region " Imports "

Imports WelraNor.RMadule
Imports WelraNor.MainModule

#End Region

Partial Public Class FrmAPP_Info
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    Dim Strsql As String
    ''' <summary>
    ''' Passed to frmPatFile as its patient id and doctor selection when Button3 hands the entry
    ''' over.
    ''' </summary>
    Dim PatId, DocID As Double

    ''' <summary>
    ''' Set after the insert from the highest patientId in PATIENT_DETAILS and used for the disease
    ''' link and the read-back.
    ''' </summary>
    Public PatientId As Integer  ' Hold new PatientId as well as selcted one from the List

#End Region

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

            ' Check Trial Version Limit
            If IsTrial Then
                State()
                cmd.CommandText = "Select Count(patientId) from patient_details"
                Dim Counter As Integer = cmd.ExecuteScalar

                ' The count covers every patient_details row, so with 9 rows a tenth save passes
                ' and with 10 rows it stops.
                If Counter >= 10 Then
                    If MsgBox("Only 10 Records  allowed in the trial version!, Would you like to register your version now ?", _
                                MsgBoxStyle.YesNo + MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                        Try
                            ' Opens the registration page; any failure to start it is reported as
                            ' a connection error.
                            Process.Start("http://www.vendor.example/medical_billing_software")
                        Catch ex As Exception
                            MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                        End Try
                    End If
                    ' The save is abandoned whether or not the user chose to register.
                    Exit Sub
                End If
            End If

            ''' Patient Data Validation 
            If cmbTitle.SelectedIndex = 0 Then
                ' Index 0 is treated as the empty choice in every combo checked here.
                ErrProvider.SetError(cmbTitle, "Please Select Patient Title")
                Exit Sub
            Else
                ' Clear removes the error marks from all controls, not only this one.
                ErrProvider.Clear()
            End If

            If Trim(TXTFirst.Text) = "" Then
                ErrProvider.SetError(TXTFirst, "Please Enter Patient First Name")
                Tips.SetToolTip(TXTFirst, "Please Enter Patient First Name")
                TXTFirst.Focus()
                Exit Sub
            Else
                ErrProvider.Clear()
            End If

            If Trim(TXTLast.Text) = "" Then
                ErrProvider.SetError(TXTLast, "Please Enter Patient last Name")
                Tips.SetToolTip(TXTLast, "Please Enter Patient last Name")
                TXTLast.Focus()
                Exit Sub
            End If

            If Trim(TXTMob.Text) = "" Then
                ErrProvider.SetError(TXTMob, "Please Enter Patient Mobile")
                Tips.SetToolTip(TXTMob, "Please Enter Patient Mobile")
                TXTMob.Focus()
                Exit Sub
            Else
                ErrProvider.Clear()
            End If

            If cmbSex.SelectedIndex = 0 Then
                ErrProvider.SetError(cmbSex, "Please Select Patient Sex")
                Exit Sub
            Else
                ErrProvider.Clear()
            End If

            If ComboBox2.SelectedIndex = 0 Then
                Tips.SetToolTip(ComboBox2, "Please Select Doctor")
                ErrProvider.SetError(ComboBox2, "Please Select Doctor")
                ComboBox2.Focus()
                Exit Sub
            Else
                ErrProvider.Clear()
            End If

            State()
            ' Generate File No 
            'FileNo
            cmd.CommandText = "select * from setup"
            Dr = cmd.ExecuteReader
            Dr.Read()
            ' With no setup row the file number falls back to FileNoNone with an empty prefix.
            If Dr.HasRows Then
                Gd_Patient_File_No = Dr.Item("setup_patient_file_no")
                Gs_Patient_File_Prefix = Dr.Item("setup_patient_file_prefix")
            Else
                Gd_Patient_File_No = FileNoType.FileNoNone
                Gs_Patient_File_Prefix = ""
            End If
            ' The generated value is stored as patient_regno in the insert below.
            Dim FileNo As String = Gfn_GenerateFileNo("patient_details", "patient_regno", Gd_Patient_File_No, Gs_Patient_File_Prefix)

            ' Close Reader Before Any execution of commands
            If Not Dr.IsClosed Then Dr.Close()

            Strsql = "insert into PATIENT_DETAILS(patient_firstname,patient_mi,patient_lastname,patient_doctor,patient_mobile,patient_status," & _
                   "patient_title,patient_regno,patient_sex,patient_entrydate,patient_dob,patient_disease) "
            ' Single quotes in typed text are doubled, so O'Brien is sent as O''Brien; sex is
            ' stored as the selected index, status as 0, entry date and date of birth both as now,
            ' and the disease column as 28.
            Strsql = Strsql & "values('" & Replace(TXTFirst.Text, "'", "''") & "','" & Replace(TXTMed.Text, "'", "''") & "','" & Replace(TXTLast.Text, "'", "''") & "'," & GetItemData(ComboBox2, -1) & ",'" & Replace(TXTMob.Text, "'", "''") & "',0, " & GetItemData(cmbTitle, -1) & _
            ",'" & FileNo & "'," & cmbSex.SelectedIndex & ",'" & Format(Now, LocalFormat) & "','" & Format(Now, LocalFormat) & "',28)"

            cmd.CommandText = Strsql
            cmd.ExecuteNonQuery()


            'Insert Patient Diseases 
            Sql = "Select Max(patientId) from PATIENT_DETAILS"
            cmd.CommandText = Sql
            ' Taking the maximum id assumes the row just inserted has the highest patientId.
            Me.PatientId = cmd.ExecuteScalar

            ' Links the new patient to the same disease id 28 written in the patient row.
            Sql = "insert into patient_diseases (patientid,diseaseid) values(" & PatientId & ",28 )"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()


            If Not Dr.IsClosed Then Dr.Close()

            Dim PatName As String
            Dim DoctorId As Integer
            Dim PatientMobile As String 'holds Retrieved Patient Mobile

            ' The name is built in SQL, so first name Ann and last name Lee come back as "Ann
            ' Lee".
            Sql = "SELECT patientId, patient_firstname + ' ' + patient_lastname AS Name , patient_doctor, patient_mobile FROM PATIENT_DETAILS where patientId =" & PatientId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader()
            Dr.Read()
            PatName = Dr("Name")
            PatientMobile = Dr("patient_mobile")
            DoctorId = Dr("patient_doctor")

            'Fill in Tetxboxes
            txtPatient.Text = PatName
            TxtMobile.Text = PatientMobile
            ' Selects the saved doctor in the appointment's doctor combo by its id.
            SelectCombo(cmbDoctor, DoctorId, "")
            If Not Dr.IsClosed Then Dr.Close()

            MsgBox("Data Saved Successfully .", MsgBoxStyle.Information, Clinic)
            TXTFirst.Text = ""
            TXTLast.Text = ""
            TXTMob.Text = ""
            cmbTitle.SelectedIndex = 0
            FileNo = ""
            cmbSex.SelectedIndex = 0
            ComboBox2.SelectedIndex = 0
           
            ' Both entry panels are hidden once the patient is saved and shown on the appointment.
            pPoss.Visible = False
            PnlPatient.Visible = False

    
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' This "Move to Patient Information to Record it"
        Dim Fname As String = Me.TXTFirst.Text
        ' Field values are captured into locals before other forms are closed and frmPatFile is
        ' shown.
        Dim Lname As String = Me.TXTLast.Text
        Dim MI As String = Me.TXTMed.Text
        Dim Mobile As String = Me.TXTMob.Text


        Frm_Enum = FormName.Appointment
        ' Closes the other forms except this one, with Appointment given as the current form.
        closeallButNotThis(Me, Frm_Enum, True)

        frmPatFile.Show()
        frmPatFile.txtFirstname.Text = Fname
        frmPatFile.txtLastName.Text = Lname
        frmPatFile.txtMI.Text = MI
        frmPatFile.txtMobile.Text = Mobile
        SelectCombo(frmPatFile.cmbDoctor, DocID, "")
        ' The title id read from cmbTitle is selected in frmPatFile's title combo.
        SelectCombo(frmPatFile.cmbTitle, GetItemData(cmbTitle, -1), "")
        frmPatFile.patientId = PatId
        PnlPatient.Visible = False

        ' Set button save as disabled 
        frmPatFile.cmdSave.Enabled = False
        'and set edit button as enabled
        frmPatFile.cmdEdit.Enabled = True
    End Sub

End Class
