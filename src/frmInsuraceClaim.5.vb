Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves edits to the claim selected on the form. After the access and patient checks, it
    ''' rewrites the ClamInsurance row keyed by ClamId. It then updates each existing ChargeClaim
    ''' row listed in Charges from the matching service-line controls, calls Insert with the
    ''' existing row count, and resets the form and refreshes the grid. Nothing is written if
    ''' Access_Claim is False, if TextValidation rejects the form, or if no patient is chosen.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' When claims access is off, the click only offers a registration page and runs no
        ' database statement.
        If Access_Claim = False Then
            Dim ask As Boolean
            ' ask is True only when the user picks Yes; No falls through to the empty Else and the
            ' handler ends with no further action.
            ask = MsgBox("This module is allowed only in a higher version !, Would you like to register your version now ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes
            If ask = True Then
                Try

                    ' MyNameIs chooses which of two registration pages Process.Start opens in the
                    ' default browser.
                    If MyNameIs = MyName.Hospital Then

                        System.Diagnostics.Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")

                    Else

                        System.Diagnostics.Process.Start("http://vendor.example/medical_billing_software")

                    End If

                Catch ex As Exception
                    ' Any exception thrown by Process.Start is caught and reported with this
                    ' message instead of leaving the handler.
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)

                End Try
            Else
            End If
        Else
            Dim b As Boolean
            b = True
            ' The initial True is overwritten straight away, so the result of TextValidation(Me)
            ' alone decides whether the save goes on.
            b = TextValidation(Me)
            If b = False Then Return
            ' A typed name is not enough: PatientId must also be nonzero, so text entered in the
            ' box without a patient behind it still stops the save here.
            If txtPatient.Text = "" Or PatientId = 0 Then

                ' The error provider marks the patient box and focus moves there; nothing is saved
                ' on this path.
                err.SetError(txtPatient, "Cannot leave this Field blank")
                txtPatient.Focus()

            Else
                ' Removes error-provider marks left by an earlier failed attempt before the save
                ' starts.
                err.Clear()
                ' Each radio pair is stored as 0 when its first option (male or Yes) is checked
                ' and as 1 otherwise. For example, Rd_Sex_Insured_M checked gives SexInsurace = 0,
                ' which is written to Clam_Sex_Insurance. The flag is also 1 when neither option
                ' of the pair is checked.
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


                ' ServiceSSN follows the same 0-for-Yes rule and goes into Clam_Service_SSN.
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

                ' The check boxes use the opposite convention from the radio pairs above: checked
                ' is 1 and unchecked is 0. These values are written to Check1 through Check7.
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


                ' Blank money boxes are set to "0" on the form itself, so they show zero after the
                ' save. Because Trim("0") is not empty, these boxes also count as filled in the
                ' per-row blank tests further down.
                If txtcharges1A1.Text = "" Then txtcharges1A1.Text = "0"
                If txtcharges1A2.Text = "" Then txtcharges1A2.Text = "0"
                If txtcharges1B1.Text = "" Then txtcharges1B1.Text = "0"
                If txtcharges2B2.Text = "" Then txtcharges2B2.Text = "0"
                If txtcharges3C1.Text = "" Then txtcharges3C1.Text = "0"
                If txtcharges3C2.Text = "" Then txtcharges3C2.Text = "0"
                If txtcharges4D1.Text = "" Then txtcharges4D1.Text = "0"
                If txtcharges4D2.Text = "" Then txtcharges4D2.Text = "0"
                If txtcharges5E1.Text = "" Then txtcharges5E1.Text = "0"
                If txtcharges5E2.Text = "" Then txtcharges5E2.Text = "0"
                If txtcharges6F1.Text = "" Then txtcharges6F1.Text = "0"
                If txtcharges6F2.Text = "" Then txtcharges6F2.Text = "0"
                If txtPaid1.Text = "" Then txtPaid1.Text = "0"
                If txtPaid2.Text = "" Then txtPaid2.Text = "0"
                If txtBalance1.Text = "" Then txtBalance1.Text = "0"
                If txtBalance2.Text = "" Then txtBalance2.Text = "0"
                If txtTotal1.Text = "" Then txtTotal1.Text = "0"
                If txtTotal2.Text = "" Then txtTotal2.Text = "0"

                ' State() is called before each statement this handler assigns to cmd, here and
                ' before every charge-row update.
                State()
                ' Ids and the 0/1 flags are joined into the SQL text, while every other column
                ' uses a ? placeholder. The placeholders are positional, so the column order here
                ' must match the order of values passed to ExecuteWithValues on the next call.
                ' Adding or moving a ? column means moving its value to the same slot there.
                Sql = "Update ClamInsurance Set Clam_Patient=" & PatientId & ",Clam_Insurance=" & GetItemData(CmbInsu) & ",Clam_Insurance_No=?,Clam_SSN=?,Clam_InsuredLD=?,Clam_OtherInsurance=?,Clam_OtherInsurance_No=?,Clam_Other_Insu_Date=?,Clam_Sex_Insurance=" & SexInsurace & ",Clam_Employement=" & ClamEmployement & ",Clam_Auto_Acciedent=" & AutoAcciedent & ",Clam_Other_Acciedent=" & OtherAcciedent & ",Clam_Other_AcciedentTxt=?,Clam_FECA=?,Clam_FECA_BirthDate=?,Clam_FECA_Employer=?,Clam_FECA_Sex=" & FECASex & ",Clam_FECA_Healthly=" & FECAHealthly & ",Clam_FECA_Plan=?,Clam_DatesFrom=?,Clam_DatesTo=?,Clam_HospitalalizationFrom=?,Clam_HospitalalizationTo=?,Clam_OutsidesLab=" & OutsidesLab & ",Clam_TxtOutsideLab1=?,Clam_TxtOutsideLab2=?,Clam_Code=?,Clam_OrignalRef=?,Clam_Prior=?,Clam_CurrentDate=?,Clam_FirstDate=?,Clam_DocId=" & GetItemData(CmbDoctor) & ",Clam_Illness1=?,Clam_Illness2=?,Clam_Npi=?,Clam_Reserve=?,Clam_Diagnosis1=?,Clam_Diagnosis2=?,Clam_Diagnosis3=?,Clam_Diagnosis4=?,Clam_FederalTaxId=?,Clam_Service_SSN=" & ServiceSSN & ",Clam_PatientAaccountNo=?,Clam_AcceptAssignment=" & AcceptAssignment & ",Clam_TotalCharge1=?,Clam_TotalCharge2=?,Clam_AmountPaid1=?,Clam_AmountPaid2=?,Clam_Balance1=?,Clam_Balance2=?,Clam_ServiceFaciuty1=?,Clam_ServiceFaciuty2=?,Clam_ServiceFaciuty3=?,Clam_ServiceFaciuty4=?,Clam_ServiceFaciuty5=?,Clam_Bill=?,Clam_Bill1=?,Clam_Bill2=?,Clam_Bill3=?,Clam_Bill4=?,Clam_Bill5=?,SignaturePhy1=" & GetItemData(CmbSignnaturePhy) & ",SignaturePhy2=?,SignaturePhyDate=?,Check1=" & Chk1 & ",Check2=" & Chk2 & ",Check3=" & Chk3 & ",Check4=" & Chk4 & ",Check5=" & Chk5 & ",Check6=" & Chk6 & ",Check7=" & Chk7 & " Where Clam_Id=" & ClamId
                cmd.CommandText = Sql
                ' Dates are sent as text made by Format with LocalFormat. Total, paid and balance
                ' amounts go through Val, which reads the leading number and stops at the first
                ' character it cannot parse, so "125.50" gives 125.5 and "12abc" gives 12.
                ExecuteWithValues(txtInsuNumber.Text, txtSSN.Text, txtInsuLD.Text, txtOtherInsuranceName.Text, txt_OtherInsuredPolicy.Text, Format(dt_OtherInsuredBirthdate.Value, LocalFormat), txtOtherAccident.Text, txtInsuredGroup.Text, Format(dtInsuredBirthdate.Value, LocalFormat), txtEmployers.Text, txtInsuredPlan.Text, Format(dtDatesFrom.Value, LocalFormat), Format(dtDatesTo.Value, LocalFormat), Format(dtHospitalalizationFrom.Value, LocalFormat), Format(dtHospitalalizationTo.Value, LocalFormat), txtOutsideLab1.Text, txtOutsideLab2.Text, txtCode.Text, txtOrignalRef.Text, txtPrior.Text, Format(dtCurrent.Value, LocalFormat), Format(dtFirstDate.Value, LocalFormat), txtIllness1.Text, txtIlness2.Text, txtNpi.Text, txtReserve.Text, txtDiagnosis1.Text, txtDiagnosis2.Text, txtDiagnosis3.Text, txtDiagnosis4.Text, txtTax.Text, txtpatientAccount.Text, Val(txtTotal1.Text), Val(txtTotal2.Text), Val(txtPaid1.Text), Val(txtPaid2.Text), Val(txtBalance1.Text), Val(txtBalance2.Text), txtServiceFaciuty1.Text, txtServiceFaciuty2.Text, txtServiceFaciuty3.Text, txtServiceFaciuty4.Text, txtServiceFaciuty5.Text, txtBill.Text, txtBill1.Text, txtBill2.Text, txtBill3.Text, txtBill4.Text, txtBill5.Text, txtSignature2.Text, Format(dtSignature.Value, LocalFormat))
                ' A further State() call comes between the claim update and the charge loop.
                State()
                Dim C As Integer
                ' C is the number of ChargeClaim ids already attached to this claim. It bounds the
                ' loop and is handed to Insert afterwards.
                C = Charges.Count
                ' Index n maps to form service line n+1: Charges(0) takes the first line's
                ' controls, Charges(1) the second, and so on. Each block ends with GoTo nxt, so
                ' only one line's controls are written per pass.
                For n = 0 To Charges.Count - 1
                    If n = 0 Then
                        ' The update for this row is bypassed only when every listed box trims to
                        ' empty; the database row then keeps its old values.
                        If Trim(txtServices1.Text) = "" And Trim(txtPlaceService1.Text) = "" And Trim(txtPlaceService2.Text) = "" And Trim(txtEMG1.Text) = "" And Trim(txtEMG2.Text) = "" And Trim(txtCpt1.Text) = "" And Trim(txtCpt2.Text) = "" And Trim(txtMODIFIER1.Text) = "" And Trim(txtMODIFIER1A1.Text) = "" And Trim(txtMODIFIER1A2.Text) = "" And Trim(txtMODIFIER1A3.Text) = "" And Trim(txtMODIFIER1A4.Text) = "" And Trim(txtpointer1.Text) = "" And Trim(txtpointer2.Text) = "" And Trim(txtcharges1.Text) = "" And Trim(txtcharges1A1.Text) = "" And Trim(txtcharges1A2.Text) = "" And Trim(txtDay1.Text) = "" And Trim(txtDay2.Text) = "" And Trim(txtEpsot1.Text) = "" And Trim(txtEpsot2.Text) = "" And Trim(txtEpsotId1.Text) = "" And Trim(txtrendering1.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        ' The same 26-column update is used for each service line; only the source
                        ' controls and the Id taken from Charges(n) differ. The value order in
                        ' ExecuteWithValues must follow this column order.
                        Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        ' The charges box is sent as text, while its two companion amount boxes go
                        ' through Val. The two date pickers supply ServiceFrom and ServiceTo in
                        ' that order.
                        ExecuteWithValues(txtServices1.Text, Format(dtServices1a1.Value, LocalFormat), Format(dtServices1a2.Value, LocalFormat), txtPlaceService1.Text, txtEMG1.Text, txtCpt1.Text, txtPlaceService2.Text, txtEMG2.Text, txtCpt2.Text, txtMODIFIER1.Text, txtMODIFIER1A1.Text, txtMODIFIER1A2.Text, txtMODIFIER1A3.Text, txtMODIFIER1A4.Text, txtpointer1.Text, txtpointer2.Text, txtcharges1.Text, Val(txtcharges1A1.Text), Val(txtcharges1A2.Text), txtDay1.Text, txtDay2.Text, txtEpsot1.Text, txtEpsot2.Text, txtEpsotId1.Text, txtrendering1.Text, txtrendering2.Text)
                        GoTo nxt
                    End If
                    If C = 1 Then Exit For
                    If n = 1 Then
                        If Trim(txtServices2.Text) = "" And Trim(txtPlaceService3.Text) = "" And Trim(txtPlaceService4.Text) = "" And Trim(txtEMG3.Text) = "" And Trim(txtEMG4.Text) = "" And Trim(txtCpt3.Text) = "" And Trim(txtCpt4.Text) = "" And Trim(txtMODIFIER2.Text) = "" And Trim(txtMODIFIER2b1.Text) = "" And Trim(txtMODIFIER2b2.Text) = "" And Trim(txtMODIFIER2b3.Text) = "" And Trim(txtMODIFIER2b4.Text) = "" And Trim(txtpointer3.Text) = "" And Trim(txtpointer4.Text) = "" And Trim(txtcharges2.Text) = "" And Trim(txtcharges1B1.Text) = "" And Trim(txtcharges2B2.Text) = "" And Trim(txtDay3.Text) = "" And Trim(txtDay4.Text) = "" And Trim(txtEpsot3.Text) = "" And Trim(txtEpsot4.Text) = "" And Trim(txtEpsotId2.Text) = "" And Trim(txtrendering3.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        ' For the second line, dtServices2B1 supplies ServiceFrom and
                        ' DateTimePicker1 supplies ServiceTo.
                        ExecuteWithValues(txtServices2.Text, Format(dtServices2B1.Value, LocalFormat), Format(DateTimePicker1.Value, LocalFormat), txtPlaceService3.Text, txtEMG3.Text, txtCpt3.Text, txtPlaceService4.Text, txtEMG4.Text, txtCpt4.Text, txtMODIFIER2.Text, txtMODIFIER2b1.Text, txtMODIFIER2b2.Text, txtMODIFIER2b3.Text, txtMODIFIER2b4.Text, txtpointer3.Text, txtpointer4.Text, txtcharges2.Text, Val(txtcharges1B1.Text), Val(txtcharges2B2.Text), txtDay3.Text, txtDay4.Text, txtEpsot3.Text, txtEpsot4.Text, txtEpsotId2.Text, txtrendering3.Text, txtrendering4.Text)
                        GoTo nxt
                    End If
                    If C = 2 Then Exit For
                    If n = 2 Then

                        If Trim(txtServices3.Text) = "" And Trim(txtPlaceService5.Text) = "" And Trim(txtPlaceService6.Text) = "" And Trim(txtEMG5.Text) = "" And Trim(txtEMG6.Text) = "" And Trim(txtCpt5.Text) = "" And Trim(txtCpt6.Text) = "" And Trim(txtMODIFIER3.Text) = "" And Trim(txtMODIFIER3C1.Text) = "" And Trim(txtMODIFIER3C2.Text) = "" And Trim(txtMODIFIER3C3.Text) = "" And Trim(txtMODIFIER3C4.Text) = "" And Trim(txtpointer5.Text) = "" And Trim(txtpointer6.Text) = "" And Trim(txtcharges3.Text) = "" And Trim(txtcharges3C1.Text) = "" And Trim(txtcharges3C2.Text) = "" And Trim(txtDay5.Text) = "" And Trim(txtDay6.Text) = "" And Trim(txtEpsot5.Text) = "" And Trim(txtEpsot6.Text) = "" And Trim(txtEpsotId3.Text) = "" And Trim(txtrendering5.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        ' From the third line on, the higher-numbered picker of each pair goes
                        ' first as ServiceFrom: DateTimePicker14 then 13 here, 16 then 15 for the
                        ' fourth line, 18 then 17 for the fifth, and 20 then 19 for the sixth.
                        ExecuteWithValues(txtServices3.Text, Format(DateTimePicker14.Value, LocalFormat), Format(DateTimePicker13.Value, LocalFormat), txtPlaceService5.Text, txtEMG5.Text, txtCpt5.Text, txtPlaceService6.Text, txtEMG6.Text, txtCpt6.Text, txtMODIFIER3.Text, txtMODIFIER3C1.Text, txtMODIFIER3C2.Text, txtMODIFIER3C3.Text, txtMODIFIER3C4.Text, txtpointer5.Text, txtpointer6.Text, txtcharges3.Text, Val(txtcharges3C1.Text), Val(txtcharges3C2.Text), txtDay5.Text, txtDay6.Text, txtEpsot5.Text, txtEpsot6.Text, txtEpsotId3.Text, txtrendering5.Text, txtrendering6.Text)
                        GoTo nxt
                    End If
                    If C = 3 Then Exit For
                    If n = 3 Then

                        If Trim(txtServices4.Text) = "" And Trim(txtPlaceService7.Text) = "" And Trim(txtPlaceService8.Text) = "" And Trim(txtEMG7.Text) = "" And Trim(txtEMG8.Text) = "" And Trim(txtCpt7.Text) = "" And Trim(txtCpt8.Text) = "" And Trim(txtMODIFIER4.Text) = "" And Trim(txtMODIFIER4D1.Text) = "" And Trim(txtMODIFIER4D2.Text) = "" And Trim(txtMODIFIER4D3.Text) = "" And Trim(txtMODIFIER4D4.Text) = "" And Trim(txtpointer7.Text) = "" And Trim(txtpointer8.Text) = "" And Trim(txtcharges4.Text) = "" And Trim(txtcharges4D1.Text) = "" And Trim(txtcharges4D2.Text) = "" And Trim(txtDay7.Text) = "" And Trim(txtDay8.Text) = "" And Trim(txtEpsot7.Text) = "" And Trim(txtEpsot8.Text) = "" And Trim(txtEpsotId4.Text) = "" And Trim(txtrendering7.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        ExecuteWithValues(txtServices4.Text, Format(DateTimePicker16.Value, LocalFormat), Format(DateTimePicker15.Value, LocalFormat), txtPlaceService7.Text, txtEMG7.Text, txtCpt7.Text, txtPlaceService8.Text, txtEMG8.Text, txtCpt8.Text, txtMODIFIER4.Text, txtMODIFIER4D1.Text, txtMODIFIER4D2.Text, txtMODIFIER4D3.Text, txtMODIFIER4D4.Text, txtpointer7.Text, txtpointer8.Text, txtcharges4.Text, Val(txtcharges4D1.Text), Val(txtcharges4D2.Text), txtDay7.Text, txtDay8.Text, txtEpsot7.Text, txtEpsot8.Text, txtEpsotId4.Text, txtrendering7.Text, txtrendering8.Text)
                        GoTo nxt
                    End If
                    If C = 4 Then Exit For
                    If n = 4 Then

                        If Trim(txtServices5.Text) = "" And Trim(txtPlaceService9.Text) = "" And Trim(txtPlaceService10.Text) = "" And Trim(txtEMG9.Text) = "" And Trim(txtEMG10.Text) = "" And Trim(txtCpt9.Text) = "" And Trim(txtCpt10.Text) = "" And Trim(txtMODIFIER5.Text) = "" And Trim(txtMODIFIER5E1.Text) = "" And Trim(txtMODIFIER5E2.Text) = "" And Trim(txtMODIFIER5E3.Text) = "" And Trim(txtMODIFIER5E4.Text) = "" And Trim(txtpointer9.Text) = "" And Trim(txtpointer10.Text) = "" And Trim(txtcharges5.Text) = "" And Trim(txtcharges5E1.Text) = "" And Trim(txtcharges5E2.Text) = "" And Trim(txtDay9.Text) = "" And Trim(txtDay10.Text) = "" And Trim(txtEpsot9.Text) = "" And Trim(txtEpsot10.Text) = "" And Trim(txtEpsotId5.Text) = "" And Trim(txtrendering9.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        ExecuteWithValues(txtServices5.Text, Format(DateTimePicker18.Value, LocalFormat), Format(DateTimePicker17.Value, LocalFormat), txtPlaceService9.Text, txtEMG9.Text, txtCpt9.Text, txtPlaceService10.Text, txtEMG10.Text, txtCpt10.Text, txtMODIFIER5.Text, txtMODIFIER5E1.Text, txtMODIFIER5E2.Text, txtMODIFIER5E3.Text, txtMODIFIER5E4.Text, txtpointer9.Text, txtpointer10.Text, txtcharges5.Text, Val(txtcharges5E1.Text), Val(txtcharges5E2.Text), txtDay9.Text, txtDay10.Text, txtEpsot9.Text, txtEpsot10.Text, txtEpsotId5.Text, txtrendering9.Text, txtrendering10.Text)
                        GoTo nxt
                    End If
                    If C = 5 Then Exit For
                    ' This block has no index test, so it handles every n from 5 upward, and each
                    ' such pass reads the sixth line's controls.
                    If Trim(txtServices6.Text) = "" And Trim(txtPlaceService11.Text) = "" And Trim(txtPlaceService12.Text) = "" And Trim(txtEMG11.Text) = "" And Trim(txtEMG12.Text) = "" And Trim(txtCpt11.Text) = "" And Trim(txtCpt12.Text) = "" And Trim(txtMODIFIER6.Text) = "" And Trim(txtMODIFIER6F1.Text) = "" And Trim(txtMODIFIER6F2.Text) = "" And Trim(txtMODIFIER6F3.Text) = "" And Trim(txtMODIFIER6F4.Text) = "" And Trim(txtpointer11.Text) = "" And Trim(txtpointer12.Text) = "" And Trim(txtcharges6.Text) = "" And Trim(txtcharges6F1.Text) = "" And Trim(txtcharges6F2.Text) = "" And Trim(txtDay11.Text) = "" And Trim(txtDay12.Text) = "" And Trim(txtEpsot11.Text) = "" And Trim(txtEpsot12.Text) = "" And Trim(txtEpsotId6.Text) = "" And Trim(txtrendering11.Text) = "" Then
                        GoTo nxt
                    End If
                    State()
                    Sql = "Update ChargeClaim Set Service=?,ServiceFrom=?,ServiceTo=?,PlaceOfService=?,EMG=?,HcpCs=?,PlaceOfService1=?,EMG1=?,HcpCs1=?,MODIFIER=?,MODIFIER1=?,MODIFIER2=?,MODIFIER3=?,MODIFIER4=?,diagnosis=?,diagnosis1=?,charges=?,charges1=?,charges2=?,DaysUnit=?,DaysUnit1=?,Epsot=?,Epsot1=?,EpsotId=?,rendering=?,rendering1=? Where Id=" & Charges(n)
                    cmd.CommandText = Sql
                    ExecuteWithValues(txtServices6.Text, Format(DateTimePicker20.Value, LocalFormat), Format(DateTimePicker19.Value, LocalFormat), txtPlaceService11.Text, txtEMG11.Text, txtCpt11.Text, txtPlaceService12.Text, txtEMG12.Text, txtCpt12.Text, txtMODIFIER6.Text, txtMODIFIER6F1.Text, txtMODIFIER6F2.Text, txtMODIFIER6F3.Text, txtMODIFIER6F4.Text, txtpointer11.Text, txtpointer12.Text, txtcharges6.Text, Val(txtcharges6F1.Text), Val(txtcharges6F2.Text), txtDay11.Text, txtDay12.Text, txtEpsot11.Text, txtEpsot12.Text, txtEpsotId6.Text, txtrendering11.Text, txtrendering12.Text)
' Reached after a row is written or bypassed, so the loop moves on to the next id in Charges.
nxt:
                Next
                ' Receives the count captured before the loop and runs whether or not any charge
                ' row was updated.
                Insert(C)
                ' The confirmation message, the two clear routines and the gridview() refresh run
                ' in this order, after all updates and Insert have returned.
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, Clinic)
                ClearCharge()
                ClearInsurance()
                gridview()
            End If

        End If
    End Sub




End Class
