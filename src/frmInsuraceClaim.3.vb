' Saves a new insurance claim row from the form, runs the patient search popup, and keeps the
' charge and balance boxes up to date as they are edited. A save passes through form validation, a
' row-count limit when IsTrial is set, the Access_Claim gate and a patient check. It then writes
' one ClamInsurance row, reads its id back into ClamId, calls Insert(0) and resets the form. The
' patient box drives a popup made of DataGridView2, Pposs and PictureBox1, which are shown and
' hidden together, and PatientId is the shared state that links a picked patient to the save. All
' database work goes through the shared cmd object, whose parameters are cleared around each use.
Imports MySql.Data.MySqlClient
Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each gate exits on failure, and a row is written only when every gate passes. The form is
    ''' cleared only after both the insert and the id read succeed, so an exception from either
    ''' leaves the entered data on screen.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click


        Dim I, Y, k, i1 As Integer
        Dim B As Boolean = True

        'Validate Text Box
        B = TextValidation(Me)


        ' TextValidation(Me) judges the whole form, and a False result ends the save before any
        ' database work.
        If B = False Then Exit Sub
        If IsTrial = True Then
            ' State() is called before each use of the shared cmd in this handler: before the row
            ' count, before the insert and before the id read.
            State()
            cmd.CommandText = "Select Count(Clam_Id) from ClamInsurance"
            ' ExecuteScalar returns the count as an Object, which is converted to the Integer k.
            ' With 10 or more ClamInsurance rows the save stops whichever answer the user gives.
            k = cmd.ExecuteScalar
            If k >= 10 Then
                If MsgBox("Only 10 Records  allowed in the trial version!, Would you like to register your version now ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                    ' The Process.Start call opens a registration page in the default browser,
                    ' chosen by MyNameIs. If it throws, the error is reported as a message instead
                    ' of ending the handler.
                    Try
                        If MyNameIs = MyName.Hospital Then
                            System.Diagnostics.Process.Start("http://www.vendor.example/hospital/hospital-software.asp")
                        Else
                            System.Diagnostics.Process.Start("http://www.vendor.example/medical_billing_software")
                        End If
                    Catch ex As Exception
                        MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                    End Try
                    Exit Sub
                Else
                    Exit Sub
                End If
            End If
        End If
        'End Validate Text Box
        If Access_Claim = False Then
            ' When Access_Claim is False, nothing is saved on either answer: Yes only opens the
            ' registration page, because the insert code sits in the Else branch.
            If MsgBox("This module is allowed only in a higher version !, Would you like to register your version now ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MyNameIs = MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor.example/hospital/hospital-software.asp")
                    Else
                        System.Diagnostics.Process.Start("http://www.vendor.example/medical_billing_software")
                    End If
                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
        Else
            ' The row is written with PatientId, which only a picked search row sets; typing in
            ' the box or emptying it resets it to 0.
            If txtPatient.Text = "" Or PatientId = 0 Then
                ' The box is marked with the message and gets focus so the user can search for a
                ' patient. The mark stays until err.Clear() runs on a later save that has a
                ' patient.
                err.SetError(txtPatient, "Cannot leave this Field blank")
                txtPatient.Focus()
                Exit Sub
            Else
                err.Clear()
            End If

            ' Radio pairs are stored as 0 for the first choice (male or yes) and 1 otherwise, so
            ' Rd_Sex_Insured_M checked gives SexInsurace = 0. If neither radio of a pair is
            ' checked, the value is still 1.
            If Rd_Sex_Insured_M.Checked = True Then
                SexInsurace = 0
            Else
                SexInsurace = 1
            End If

            If Rd_Employee_Yes.Checked = True Then
                ClamEmployement = 0
            Else
                ClamEmployement = 1
            End If

            If Rd_Autoaccident_Yes.Checked = True Then
                AutoAcciedent = 0
            Else
                AutoAcciedent = 1
            End If

            If Rd_Otheraccident_Yes.Checked = True Then
                OtherAcciedent = 0
            Else
                OtherAcciedent = 1
            End If

            If Rd_Sex_Feca_M.Checked = True Then
                FECASex = 0
            Else
                FECASex = 1
            End If

            If Rd_AnotherHealth_Yes.Checked = True Then
                FECAHealthly = 0
            Else
                FECAHealthly = 1
            End If

            If Rd_OutsidesLab_Yes.Checked = True Then
                OutsidesLab = 0
            Else
                OutsidesLab = 1
            End If

            If Rd_SSN_EIN_Yes.Checked = True Then
                ServiceSSN = 0
            Else
                ServiceSSN = 1
            End If

            If Rd_AcceptAssignment_Yes.Checked = True Then
                AcceptAssignment = 0
            Else
                AcceptAssignment = 1
            End If

            ' Check boxes use the opposite convention to the radio pairs: checked gives 1 and
            ' unchecked gives 0. These seven values go to Check1 to Check7.
            If CheckBox1.Checked = True Then
                Chk1 = 1

            Else
                Chk1 = 0
            End If

            If CheckBox2.Checked = True Then
                Chk2 = 1

            Else
                Chk2 = 0
            End If

            If CheckBox3.Checked = True Then
                Chk3 = 1

            Else
                Chk3 = 0
            End If
            If CheckBox4.Checked = True Then
                Chk4 = 1

            Else
                Chk4 = 0
            End If
            If CheckBox5.Checked = True Then
                Chk5 = 1

            Else
                Chk5 = 0
            End If
            If CheckBox6.Checked = True Then
                Chk6 = 1

            Else
                Chk6 = 0
            End If
            If CheckBox7.Checked = True Then
                Chk7 = 1

            Else
                Chk7 = 0
            End If
            ' Empty money boxes are filled with "00" so every box shows a value and Val reads it
            ' as 0. Each assignment raises that box's TextChanged handler, which re-runs IsNumber
            ' and CountDollar, or the balance sum, before the insert is built.
            If txtcharges1A1.Text = "" Then txtcharges1A1.Text = "00"
            If txtcharges1A2.Text = "" Then txtcharges1A2.Text = "00"
            If txtcharges1B1.Text = "" Then txtcharges1B1.Text = "00"
            If txtcharges2B2.Text = "" Then txtcharges2B2.Text = "00"
            If txtcharges3C1.Text = "" Then txtcharges3C1.Text = "00"
            If txtcharges3C2.Text = "" Then txtcharges3C2.Text = "00"
            If txtcharges4D1.Text = "" Then txtcharges4D1.Text = "00"
            If txtcharges4D2.Text = "" Then txtcharges4D2.Text = "00"
            If txtcharges5E1.Text = "" Then txtcharges5E1.Text = "00"
            If txtcharges5E2.Text = "" Then txtcharges5E2.Text = "00"
            If txtcharges6F1.Text = "" Then txtcharges6F1.Text = "00"
            If txtcharges6F2.Text = "" Then txtcharges6F2.Text = "00"
            If txtPaid1.Text = "" Then txtPaid1.Text = "00"
            If txtPaid2.Text = "" Then txtPaid2.Text = "00"
            If txtBalance1.Text = "" Then txtBalance1.Text = "00"
            If txtBalance2.Text = "" Then txtBalance2.Text = "00"
            If txtTotal1.Text = "" Then txtTotal1.Text = "00"
            If txtTotal2.Text = "" Then txtTotal2.Text = "00"

            State()
            ' Ids, radio flags and check flags are Integers joined straight into the SQL text,
            ' while every text and date value goes through a named parameter. Values pair with the
            ' 71 columns by position, for example GetItemData(CmbDoctor) is the 32nd entry and
            ' fills Clam_DocId, so both lists must change together.
            Sql = "Insert Into ClamInsurance(Clam_Patient,Clam_Insurance,Clam_Insurance_No,Clam_SSN,Clam_InsuredLD,Clam_OtherInsurance,Clam_OtherInsurance_No,Clam_Other_Insu_Date,Clam_Sex_Insurance,Clam_Employement,Clam_Auto_Acciedent,Clam_Other_Acciedent,Clam_Other_AcciedentTxt,Clam_FECA,Clam_FECA_BirthDate,Clam_FECA_Employer,Clam_FECA_Sex,Clam_FECA_Healthly,Clam_FECA_Plan,Clam_DatesFrom,Clam_DatesTo,Clam_HospitalalizationFrom,Clam_HospitalalizationTo,Clam_OutsidesLab,Clam_TxtOutsideLab1,Clam_TxtOutsideLab2,Clam_Code,Clam_OrignalRef,Clam_Prior,Clam_CurrentDate,Clam_FirstDate,Clam_DocId,Clam_Illness1,Clam_Illness2,Clam_Npi,Clam_Reserve,Clam_Diagnosis1,Clam_Diagnosis2,Clam_Diagnosis3,Clam_Diagnosis4,Clam_FederalTaxId,Clam_Service_SSN,Clam_PatientAaccountNo,Clam_AcceptAssignment,Clam_TotalCharge1,Clam_TotalCharge2,Clam_AmountPaid1,Clam_AmountPaid2,Clam_Balance1,Clam_Balance2,Clam_ServiceFaciuty1,Clam_ServiceFaciuty2,Clam_ServiceFaciuty3,Clam_ServiceFaciuty4,Clam_ServiceFaciuty5,Clam_Bill,Clam_Bill1,Clam_Bill2,Clam_Bill3,Clam_Bill4,Clam_Bill5,SignaturePhy1,SignaturePhy2,SignaturePhyDate,Check1,Check2,Check3,Check4,Check5,Check6,Check7)Values(" _
                & "" & PatientId & "," _
                & "" & GetItemData(CmbInsu) & "," _
                & "@InsuNumber,@SSN,@InsuLD,@OtherInsuranceName,@OtherInsuredPolicy,@OtherInsuredBirthdate," _
                & "" & SexInsurace & "," _
                & "" & ClamEmployement & "," _
                & "" & AutoAcciedent & "," _
                & "" & OtherAcciedent & "," _
                & "@OtherAccident,@InsuredGroup,@InsuredBirthdate,@Employers," _
                & "" & FECASex & "," _
                & "" & FECAHealthly & "," _
                & "@InsuredPlan,@DatesFrom,@DatesTo,@HospitalalizationFrom,@HospitalalizationTo," _
                & "" & OutsidesLab & "," _
                & "@OutsideLab1,@OutsideLab2,@Code,@OrignalRef,@Prior,@CurrentDate,@FirstDate," _
                & "" & GetItemData(CmbDoctor) & "," _
                & "@Illness1,@Illness2,@Npi,@Reserve,@Diagnosis1,@Diagnosis2,@Diagnosis3,@Diagnosis4,@Tax," _
                & "" & ServiceSSN & "," _
                & "@PatientAccount," _
                & "" & AcceptAssignment & ",@Total1,@Total2,@Paid1,@Paid2,@Balance1,@Balance2," _
                & "@ServiceFaciuty1,@ServiceFaciuty2,@ServiceFaciuty3,@ServiceFaciuty4,@ServiceFaciuty5," _
                & "@Bill,@Bill1,@Bill2,@Bill3,@Bill4,@Bill5," _
                & "" & GetItemData(CmbSignnaturePhy) & "," _
                & "@Signature2,@SignatureDate," _
                & "" & Chk1 & "," _
                & "" & Chk2 & "," _
                & "" & Chk3 & "," _
                & "" & Chk4 & "," _
                & "" & Chk5 & "," _
                & "" & Chk6 & "," _
                & "" & Chk7 & ")"

            cmd.CommandText = Sql
            ' Cleared first so that parameters left on the shared cmd by earlier commands cannot
            ' clash with the names added below.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@InsuNumber", txtInsuNumber.Text)
            cmd.Parameters.AddWithValue("@SSN", txtSSN.Text)
            cmd.Parameters.AddWithValue("@InsuLD", txtInsuLD.Text)
            cmd.Parameters.AddWithValue("@OtherInsuranceName", txtOtherInsuranceName.Text)
            cmd.Parameters.AddWithValue("@OtherInsuredPolicy", txt_OtherInsuredPolicy.Text)
            ' Dates are sent as strings built by Format with LocalFormat, not as DateTime values,
            ' so the value sent follows whatever pattern LocalFormat holds.
            cmd.Parameters.AddWithValue("@OtherInsuredBirthdate", Format(dt_OtherInsuredBirthdate.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@OtherAccident", txtOtherAccident.Text)
            cmd.Parameters.AddWithValue("@InsuredGroup", txtInsuredGroup.Text)
            cmd.Parameters.AddWithValue("@InsuredBirthdate", Format(dtInsuredBirthdate.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@Employers", txtEmployers.Text)
            cmd.Parameters.AddWithValue("@InsuredPlan", txtInsuredPlan.Text)
            cmd.Parameters.AddWithValue("@DatesFrom", Format(dtDatesFrom.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@DatesTo", Format(dtDatesTo.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@HospitalalizationFrom", Format(dtHospitalalizationFrom.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@HospitalalizationTo", Format(dtHospitalalizationTo.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@OutsideLab1", txtOutsideLab1.Text)
            cmd.Parameters.AddWithValue("@OutsideLab2", txtOutsideLab2.Text)
            cmd.Parameters.AddWithValue("@Code", txtCode.Text)
            cmd.Parameters.AddWithValue("@OrignalRef", txtOrignalRef.Text)
            cmd.Parameters.AddWithValue("@Prior", txtPrior.Text)
            cmd.Parameters.AddWithValue("@CurrentDate", Format(dtCurrent.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@FirstDate", Format(dtFirstDate.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@Illness1", txtIllness1.Text)
            cmd.Parameters.AddWithValue("@Illness2", txtIlness2.Text)
            cmd.Parameters.AddWithValue("@Npi", txtNpi.Text)
            cmd.Parameters.AddWithValue("@Reserve", txtReserve.Text)
            cmd.Parameters.AddWithValue("@Diagnosis1", txtDiagnosis1.Text)
            cmd.Parameters.AddWithValue("@Diagnosis2", txtDiagnosis2.Text)
            cmd.Parameters.AddWithValue("@Diagnosis3", txtDiagnosis3.Text)
            cmd.Parameters.AddWithValue("@Diagnosis4", txtDiagnosis4.Text)
            cmd.Parameters.AddWithValue("@Tax", txtTax.Text)
            cmd.Parameters.AddWithValue("@PatientAccount", txtpatientAccount.Text)
            ' Money values go through Val, which reads leading numeric characters and stops at the
            ' first one it cannot use: "12.50" gives 12.5, "12abc" gives 12, and "00" gives 0.
            cmd.Parameters.AddWithValue("@Total1", Val(txtTotal1.Text))
            cmd.Parameters.AddWithValue("@Total2", Val(txtTotal2.Text))
            cmd.Parameters.AddWithValue("@Paid1", Val(txtPaid1.Text))
            cmd.Parameters.AddWithValue("@Paid2", Val(txtPaid2.Text))
            cmd.Parameters.AddWithValue("@Balance1", Val(txtBalance1.Text))
            cmd.Parameters.AddWithValue("@Balance2", Val(txtBalance2.Text))
            cmd.Parameters.AddWithValue("@ServiceFaciuty1", txtServiceFaciuty1.Text)
            cmd.Parameters.AddWithValue("@ServiceFaciuty2", txtServiceFaciuty2.Text)
            cmd.Parameters.AddWithValue("@ServiceFaciuty3", txtServiceFaciuty3.Text)
            cmd.Parameters.AddWithValue("@ServiceFaciuty4", txtServiceFaciuty4.Text)
            cmd.Parameters.AddWithValue("@ServiceFaciuty5", txtServiceFaciuty5.Text)
            cmd.Parameters.AddWithValue("@Bill", txtBill.Text)
            cmd.Parameters.AddWithValue("@Bill1", txtBill1.Text)
            cmd.Parameters.AddWithValue("@Bill2", txtBill2.Text)
            cmd.Parameters.AddWithValue("@Bill3", txtBill3.Text)
            cmd.Parameters.AddWithValue("@Bill4", txtBill4.Text)
            cmd.Parameters.AddWithValue("@Bill5", txtBill5.Text)
            cmd.Parameters.AddWithValue("@Signature2", txtSignature2.Text)
            cmd.Parameters.AddWithValue("@SignatureDate", Format(dtSignature.Value, LocalFormat))
            ' There is no Catch here, so a failed insert propagates out of the handler and skips
            ' everything after it. Finally still empties the parameters so the next command on cmd
            ' starts clean.
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Parameters.Clear()
            End Try

            State()
            ' The id generated by this connection's insert is taken as the id of the row just
            ' inserted, and it is set before Insert(0) runs.
            Sql = "Select @@IDENTITY"
            cmd.CommandText = Sql
            ClamId = cmd.ExecuteScalar()

            Insert(0)

            ' The reset runs only after the user dismisses the message, using the same three calls
            ' as cmdClear.
            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, Clinic)
            ClearInsurance()
            ClearCharge()
            gridview()
        End If
 
    End Sub


#Region "Search Support"
    Private Sub txtPatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatient.TextChanged
        ' Errors that escape PASESR are swallowed so typing in the patient box is never
        ' interrupted by an exception. Typed text no longer names the picked patient.
        If txtPatient.Focused Then PatientId = 0
        Try
            PASESR()
        Catch ex As Exception

        End Try



    End Sub
    ''' <summary>
    ''' Searches for the trimmed box text and shows the result popup. Numeric text is searched as a
    ''' number: "1024" gives N = True and "Ann" gives False. The SelectedIndex values of cmbpn and
    ''' cmbrec are passed to PatientSearch unchanged.
    ''' </summary>
    Private Sub PASESR()
        Dim I As Object
        Dim N As Boolean = False
        Try
            ' Text that is blank or only spaces ends here with PatientId 0, and the popup stays
            ' shown or hidden as it was.
            If Trim(txtPatient.Text) = "" Then
                PatientId = 0 ' Clear If any of key Press
                I = PatientId
                Exit Sub
            Else
                N = IsNumeric(Trim(txtPatient.Text))

                DataGridView2.DataSource = PatientSearch(N, cmbpn.SelectedIndex, cmbrec.SelectedIndex, Trim(txtPatient.Text))

                ' The result must have at least six columns, with the id first. Columns 0, 4 and 5
                ' are hidden and 1 to 3 relabelled, and a shorter result throws into the Catch
                ' below.
                With DataGridView2
                    .Columns(0).Visible = False
                    .Columns(1).HeaderCell.Value = "Patient Name"
                    .Columns(2).HeaderCell.Value = "Mobile"
                    .Columns(3).HeaderCell.Value = "File#"
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End With

            End If
        Catch ex As Exception
            ' On any search error the three popup controls are hidden together and the message is
            ' shown. Exit Sub then skips the lines below that would show them again.
            DataGridView2.Visible = False
            Pposs.Visible = False
            PictureBox1.Visible = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
            Exit Sub
        End Try


        ' The popup is shown only when the search inside the Try succeeded.
        DataGridView2.Visible = True
        Pposs.Visible = True
        PictureBox1.Visible = True
    End Sub
    ''' <summary>
    ''' Fills DataGridView2 from its own query into the shared ds and ad. N chooses between matching
    ''' the file number or mobile and matching forms of the patient's name.
    ''' </summary>
    Private Sub subGridPatient(ByVal N As Boolean)
        Dim Con As String = ""
        If N = True Then
            If Trim(txtPatient.Text) <> "" Then
                If Con = "" Then
                    ' Numeric search: @Search matches anywhere in patient_regno or patient_mobile.
                    Con = "(PATIENT_DETAILS.patient_regno like @Search or patient_Details.patient_mobile like @Search)"
                Else : Con = Con & " and (PATIENT_DETAILS.patient_regno like @Search or patient_Details.patient_mobile like @Search) "
                End If
            End If
        Else
            If Trim(txtPatient.Text) <> "" Then
                If Con = "" Then
                    ' Name search matches first, middle and last name joined with spaces (a null
                    ' middle name becomes empty), the last name alone, or first and last name
                    ' joined.
                    Con = "(Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like @Search or patient_Details.patient_lastname like @Search) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like @Search "
                Else : Con = Con & " and (Patient_Details.patient_firstname+' '+IIF(isnull(Patient_Details.patient_mi),'',Patient_Details.patient_mi)+' '+Patient_Details.patient_lastname like @Search or patient_Details.patient_lastname like @Search) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like @Search "
                End If
            End If
        End If
        State()
        ' Clearing the tables drops the previous result, so Fill builds a fresh PATIENT_DETAILS
        ' table instead of adding rows to the old one.
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        ' With a search term, rows are sorted by regno ascending. With no term, all patients are
        ' listed with the highest regno first.
        If Con <> "" Then
            Sql = Sql & " where (" & Con & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        If Con <> "" Then
            ' The term is wrapped in % for a substring LIKE, so "Smi" becomes "%Smi%" and matches
            ' "Smith". The parameter is added only when Con uses it.
            cmd.Parameters.AddWithValue("@Search", "%" & Trim(txtPatient.Text) & "%")
        End If
        ad.SelectCommand = cmd
        Try
            ad.Fill(ds, "PATIENT_DETAILS")
        Finally
            cmd.Parameters.Clear()
        End Try
        DataGridView2.DataSource = ds.Tables("PATIENT_DETAILS")

        With DataGridView2
            ' Column positions follow the SELECT list: patientId, the joined name, mobile, regno,
            ' first name, last name. Reordering that list changes which columns are hidden and
            ' which get which header.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Closes the popup by hiding the same three controls that PASESR shows. PatientId is left
    ''' unchanged.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Pposs.Visible = False
        DataGridView2.Visible = False
        PictureBox1.Visible = False
    End Sub
#End Region
    ''' <summary>
    ''' Each charge box checks its own text with IsNumber and then recomputes the totals with
    ''' CountDollar. All twelve charge boxes in this file follow this pattern.
    ''' </summary>
    Private Sub txtcharges1A1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges1A1.TextChanged
        IsNumber(txtcharges1A1)
        CountDollar()
    End Sub

    Private Sub txtcharges1B1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges1B1.TextChanged
        IsNumber(txtcharges1B1)
        CountDollar()
    End Sub
    Private Sub txtcharges3C1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges3C1.TextChanged
        IsNumber(txtcharges3C1)
        CountDollar()
    End Sub
    Private Sub txtcharges4D1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges4D1.TextChanged
        IsNumber(txtcharges4D1)
        CountDollar()
    End Sub
    Private Sub txtcharges5E1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges5E1.TextChanged
        IsNumber(txtcharges5E1)
        CountDollar()
    End Sub
    Private Sub txtcharges6F1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges6F1.TextChanged
        IsNumber(txtcharges6F1)
        CountDollar()
    End Sub
 
    ''' <summary>
    ''' The balance is total minus paid: a total of "150" and a paid amount of "40.5" give 109.5,
    ''' and an empty box counts as 0 through Val. This handler and txtPaid1's keep the balance
    ''' current whichever side changes.
    ''' </summary>
    Private Sub txtTotal1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal1.TextChanged
        txtBalance1.Text = Val(txtTotal1.Text) - Val(txtPaid1.Text)
    End Sub

    Private Sub txtcharges1A2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges1A2.TextChanged
        IsNumber(txtcharges1A2)
        CountDollar()
    End Sub

    ''' <summary>
    ''' The second column of amounts, computed the same way as txtBalance1 but from txtTotal2 and
    ''' txtPaid2.
    ''' </summary>
    Private Sub txtTotal2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTotal2.TextChanged
        txtBalance2.Text = Val(txtTotal2.Text) - Val(txtPaid2.Text)
    End Sub


    ''' <summary>
    ''' IsNumber checks the paid text before it is used in the balance. The total handlers recompute
    ''' the balance without that check.
    ''' </summary>
    Private Sub txtPaid1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaid1.TextChanged
        IsNumber(txtPaid1)
        txtBalance1.Text = Val(txtTotal1.Text) - Val(txtPaid1.Text)
    End Sub

    Private Sub txtPaid2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaid2.TextChanged
        ' Same order as txtPaid1: validate, then recompute txtBalance2 from the second total.
        IsNumber(txtPaid2)
        txtBalance2.Text = Val(txtTotal2.Text) - Val(txtPaid2.Text)
    End Sub

    ''' <summary>
    ''' Charge boxes in the second column follow the same validate-then-CountDollar pattern as the
    ''' first column.
    ''' </summary>
    Private Sub txtcharges2B2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges2B2.TextChanged
        IsNumber(txtcharges2B2)
        CountDollar()
    End Sub


    Private Sub txtcharges3C2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges3C2.TextChanged
        IsNumber(txtcharges3C2)
        CountDollar()
    End Sub

    Private Sub txtcharges4D2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges4D2.TextChanged
        IsNumber(txtcharges4D2)
        CountDollar()
    End Sub


    Private Sub txtcharges5E2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges5E2.TextChanged
        IsNumber(txtcharges5E2)
        CountDollar()
    End Sub

    Private Sub txtcharges6F2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcharges6F2.TextChanged
        IsNumber(txtcharges6F2)
        CountDollar()
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' PatientId is reset before the panels are cleared, so a later save is refused until a
        ' patient is picked again from the search grid.
        PatientId = 0
        ClearInsurance()
        ClearCharge()
        gridview()
    End Sub
End Class
