Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form


    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Access_Claim = False Then
            Dim ask As Boolean
            ask = MsgBox("This module is allowed only in a higher version !, Would you like to register your version now ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes
            If ask = True Then
                Try

                    If MyNameIs = MyName.Hospital Then

                        System.Diagnostics.Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")

                    Else

                        System.Diagnostics.Process.Start("http://vendor.example/medical_billing_software")

                    End If

                Catch ex As Exception
                    MsgBox("Error in the internet connection!", MsgBoxStyle.Critical, Clinic)

                End Try
            Else
            End If
        Else
            Dim b As Boolean
            b = True
            b = TextValidation(Me)
            If b = False Then Return
            If txtPatient.Text = "" Then

                err.SetError(txtPatient, "Cannot leave this Field blank")
                txtPatient.Focus()

            Else
                err.Clear()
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

                State()
                Sql = "Update ClamInsurance Set Clam_Patient=" & PatientId & ",Clam_Insurance=" & GetItemData(CmbInsu) & ",Clam_Insurance_No='" & txtInsuNumber.Text & "',Clam_SSN='" & txtSSN.Text & "',Clam_InsuredLD='" & txtInsuLD.Text & "',Clam_OtherInsurance='" & txtOtherInsuranceName.Text & "',Clam_OtherInsurance_No='" & txt_OtherInsuredPolicy.Text & "',Clam_Other_Insu_Date='" & Format(dt_OtherInsuredBirthdate.Value, LocalFormat) & "',Clam_Sex_Insurance=" & SexInsurace & ",Clam_Employement=" & ClamEmployement & ",Clam_Auto_Acciedent=" & AutoAcciedent & ",Clam_Other_Acciedent=" & OtherAcciedent & ",Clam_Other_AcciedentTxt='" & txtOtherAccident.Text & "',Clam_FECA='" & txtInsuredGroup.Text & "',Clam_FECA_BirthDate='" & Format(dtInsuredBirthdate.Value, LocalFormat) & "',Clam_FECA_Employer='" & txtEmployers.Text & "',Clam_FECA_Sex=" & FECASex & ",Clam_FECA_Healthly=" & FECAHealthly & ",Clam_FECA_Plan='" & txtInsuredPlan.Text & "',Clam_DatesFrom='" & Format(dtDatesFrom.Value, LocalFormat) & "',Clam_DatesTo='" & Format(dtDatesTo.Value, LocalFormat) & "',Clam_HospitalalizationFrom='" & Format(dtHospitalalizationFrom.Value, LocalFormat) & "',Clam_HospitalalizationTo='" & Format(dtHospitalalizationTo.Value, LocalFormat) & "',Clam_OutsidesLab=" & OutsidesLab & ",Clam_TxtOutsideLab1='" & txtOutsideLab1.Text & "',Clam_TxtOutsideLab2='" & txtOutsideLab2.Text & "',Clam_Code='" & txtCode.Text & "',Clam_OrignalRef='" & txtOrignalRef.Text & "',Clam_Prior='" & txtPrior.Text & "',Clam_CurrentDate='" & Format(dtCurrent.Value, LocalFormat) & "',Clam_FirstDate='" & Format(dtFirstDate.Value, LocalFormat) & "',Clam_DocId=" & GetItemData(CmbDoctor) & ",Clam_Illness1='" & txtIllness1.Text & "',Clam_Illness2='" & txtIlness2.Text & "',Clam_Npi='" & txtNpi.Text & "',Clam_Reserve='" & txtReserve.Text & "',Clam_Diagnosis1='" & txtDiagnosis1.Text & "',Clam_Diagnosis2='" & txtDiagnosis2.Text & "',Clam_Diagnosis3='" & txtDiagnosis3.Text & "',Clam_Diagnosis4='" & txtDiagnosis4.Text & "',Clam_FederalTaxId='" & txtTax.Text & "',Clam_Service_SSN=" & ServiceSSN & ",Clam_PatientAaccountNo='" & txtpatientAccount.Text & "',Clam_AcceptAssignment=" & AcceptAssignment & ",Clam_TotalCharge1=" & txtTotal1.Text & ",Clam_TotalCharge2=" & txtTotal2.Text & ",Clam_AmountPaid1=" & txtPaid1.Text & ",Clam_AmountPaid2=" & txtPaid2.Text & ",Clam_Balance1=" & txtBalance1.Text & ",Clam_Balance2=" & txtBalance2.Text & ",Clam_ServiceFaciuty1='" & txtServiceFaciuty1.Text & "',Clam_ServiceFaciuty2='" & txtServiceFaciuty2.Text & "',Clam_ServiceFaciuty3='" & txtServiceFaciuty3.Text & "',Clam_ServiceFaciuty4='" & txtServiceFaciuty4.Text & "',Clam_ServiceFaciuty5='" & txtServiceFaciuty5.Text & "',Clam_Bill='" & txtBill.Text & "',Clam_Bill1='" & txtBill1.Text & "',Clam_Bill2='" & txtBill2.Text & "',Clam_Bill3='" & txtBill3.Text & "',Clam_Bill4='" & txtBill4.Text & "',Clam_Bill5='" & txtBill5.Text & "',SignaturePhy1=" & GetItemData(CmbSignnaturePhy) & ",SignaturePhy2='" & txtSignature2.Text & "',SignaturePhyDate='" & Format(dtSignature.Value, LocalFormat) & "',Check1=" & Chk1 & ",Check2=" & Chk2 & ",Check3=" & Chk3 & ",Check4=" & Chk4 & ",Check5=" & Chk5 & ",Check6=" & Chk6 & ",Check7=" & Chk7 & " Where Clam_Id=" & ClamId
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                State()
                Dim C As Integer
                C = Charges.Count
                For n = 0 To Charges.Count - 1
                    If n = 0 Then
                        If Trim(txtServices1.Text) = "" And Trim(txtPlaceService1.Text) = "" And Trim(txtPlaceService2.Text) = "" And Trim(txtEMG1.Text) = "" And Trim(txtEMG2.Text) = "" And Trim(txtCpt1.Text) = "" And Trim(txtCpt2.Text) = "" And Trim(txtMODIFIER1.Text) = "" And Trim(txtMODIFIER1A1.Text) = "" And Trim(txtMODIFIER1A2.Text) = "" And Trim(txtMODIFIER1A3.Text) = "" And Trim(txtMODIFIER1A4.Text) = "" And Trim(txtpointer1.Text) = "" And Trim(txtpointer2.Text) = "" And Trim(txtcharges1.Text) = "" And Trim(txtcharges1A1.Text) = "" And Trim(txtcharges1A2.Text) = "" And Trim(txtDay1.Text) = "" And Trim(txtDay2.Text) = "" And Trim(txtEpsot1.Text) = "" And Trim(txtEpsot2.Text) = "" And Trim(txtEpsotId1.Text) = "" And Trim(txtrendering1.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service='" & txtServices1.Text & "',ServiceFrom='" & Format(dtServices1a1.Value, LocalFormat) & "',ServiceTo='" & Format(dtServices1a2.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService1.Text & "',EMG='" & txtEMG1.Text & "',HcpCs='" & txtCpt1.Text & "',PlaceOfService1='" & txtPlaceService2.Text & "',EMG1='" & txtEMG2.Text & "',HcpCs1='" & txtCpt2.Text & "',MODIFIER='" & txtMODIFIER1.Text & "',MODIFIER1='" & txtMODIFIER1A1.Text & "',MODIFIER2='" & txtMODIFIER1A2.Text & "',MODIFIER3='" & txtMODIFIER1A3.Text & "',MODIFIER4='" & txtMODIFIER1A4.Text & "',diagnosis='" & txtpointer1.Text & "',diagnosis1='" & txtpointer2.Text & "',charges='" & txtcharges1.Text & "',charges1=" & txtcharges1A1.Text & ",charges2=" & txtcharges1A2.Text & ",DaysUnit='" & txtDay1.Text & "',DaysUnit1='" & txtDay2.Text & "',Epsot='" & txtEpsot1.Text & "',Epsot1='" & txtEpsot2.Text & "',EpsotId='" & txtEpsotId1.Text & "',rendering='" & txtrendering1.Text & "',rendering1='" & txtrendering2.Text & "' Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        GoTo nxt
                    End If
                    If C = 1 Then Exit For
                    If n = 1 Then
                        If Trim(txtServices2.Text) = "" And Trim(txtPlaceService3.Text) = "" And Trim(txtPlaceService4.Text) = "" And Trim(txtEMG3.Text) = "" And Trim(txtEMG4.Text) = "" And Trim(txtCpt3.Text) = "" And Trim(txtCpt4.Text) = "" And Trim(txtMODIFIER2.Text) = "" And Trim(txtMODIFIER2b1.Text) = "" And Trim(txtMODIFIER2b2.Text) = "" And Trim(txtMODIFIER2b3.Text) = "" And Trim(txtMODIFIER2b4.Text) = "" And Trim(txtpointer3.Text) = "" And Trim(txtpointer4.Text) = "" And Trim(txtcharges2.Text) = "" And Trim(txtcharges1B1.Text) = "" And Trim(txtcharges2B2.Text) = "" And Trim(txtDay3.Text) = "" And Trim(txtDay4.Text) = "" And Trim(txtEpsot3.Text) = "" And Trim(txtEpsot4.Text) = "" And Trim(txtEpsotId2.Text) = "" And Trim(txtrendering3.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service='" & txtServices2.Text & "',ServiceFrom='" & Format(dtServices2B1.Value, LocalFormat) & "',ServiceTo='" & Format(DateTimePicker1.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService3.Text & "',EMG='" & txtEMG3.Text & "',HcpCs='" & txtCpt3.Text & "',PlaceOfService1='" & txtPlaceService4.Text & "',EMG1='" & txtEMG4.Text & "',HcpCs1='" & txtCpt4.Text & "',MODIFIER='" & txtMODIFIER2.Text & "',MODIFIER1='" & txtMODIFIER2b1.Text & "',MODIFIER2='" & txtMODIFIER2b2.Text & "',MODIFIER3='" & txtMODIFIER2b3.Text & "',MODIFIER4='" & txtMODIFIER2b4.Text & "',diagnosis='" & txtpointer3.Text & "',diagnosis1='" & txtpointer4.Text & "',charges='" & txtcharges2.Text & "',charges1=" & txtcharges1B1.Text & ",charges2=" & txtcharges2B2.Text & ",DaysUnit='" & txtDay3.Text & "',DaysUnit1='" & txtDay4.Text & "',Epsot='" & txtEpsot3.Text & "',Epsot1='" & txtEpsot4.Text & "',EpsotId='" & txtEpsotId2.Text & "',rendering='" & txtrendering3.Text & "',rendering1='" & txtrendering4.Text & "' Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        GoTo nxt
                    End If
                    If C = 2 Then Exit For
                    If n = 2 Then

                        If Trim(txtServices3.Text) = "" And Trim(txtPlaceService5.Text) = "" And Trim(txtPlaceService6.Text) = "" And Trim(txtEMG5.Text) = "" And Trim(txtEMG6.Text) = "" And Trim(txtCpt5.Text) = "" And Trim(txtCpt6.Text) = "" And Trim(txtMODIFIER3.Text) = "" And Trim(txtMODIFIER3C1.Text) = "" And Trim(txtMODIFIER3C2.Text) = "" And Trim(txtMODIFIER3C3.Text) = "" And Trim(txtMODIFIER3C4.Text) = "" And Trim(txtpointer5.Text) = "" And Trim(txtpointer6.Text) = "" And Trim(txtcharges3.Text) = "" And Trim(txtcharges3C1.Text) = "" And Trim(txtcharges3C2.Text) = "" And Trim(txtDay5.Text) = "" And Trim(txtDay6.Text) = "" And Trim(txtEpsot5.Text) = "" And Trim(txtEpsot6.Text) = "" And Trim(txtEpsotId3.Text) = "" And Trim(txtrendering5.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service='" & txtServices3.Text & "',ServiceFrom='" & Format(DateTimePicker14.Value, LocalFormat) & "',ServiceTo='" & Format(DateTimePicker13.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService5.Text & "',EMG='" & txtEMG5.Text & "',HcpCs='" & txtCpt5.Text & "',PlaceOfService1='" & txtPlaceService6.Text & "',EMG1='" & txtEMG6.Text & "',HcpCs1='" & txtCpt6.Text & "',MODIFIER='" & txtMODIFIER3.Text & "',MODIFIER1='" & txtMODIFIER3C1.Text & "',MODIFIER2='" & txtMODIFIER3C2.Text & "',MODIFIER3='" & txtMODIFIER3C3.Text & "',MODIFIER4='" & txtMODIFIER3C4.Text & "',diagnosis='" & txtpointer5.Text & "',diagnosis1='" & txtpointer6.Text & "',charges='" & txtcharges3.Text & "',charges1=" & txtcharges3C1.Text & ",charges2=" & txtcharges3C2.Text & ",DaysUnit='" & txtDay5.Text & "',DaysUnit1='" & txtDay6.Text & "',Epsot='" & txtEpsot5.Text & "',Epsot1='" & txtEpsot6.Text & "',EpsotId='" & txtEpsotId3.Text & "',rendering='" & txtrendering5.Text & "',rendering1='" & txtrendering6.Text & "' Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        GoTo nxt
                    End If
                    If C = 3 Then Exit For
                    If n = 3 Then

                        If Trim(txtServices4.Text) = "" And Trim(txtPlaceService7.Text) = "" And Trim(txtPlaceService8.Text) = "" And Trim(txtEMG7.Text) = "" And Trim(txtEMG8.Text) = "" And Trim(txtCpt7.Text) = "" And Trim(txtCpt8.Text) = "" And Trim(txtMODIFIER4.Text) = "" And Trim(txtMODIFIER4D1.Text) = "" And Trim(txtMODIFIER4D2.Text) = "" And Trim(txtMODIFIER4D3.Text) = "" And Trim(txtMODIFIER4D4.Text) = "" And Trim(txtpointer7.Text) = "" And Trim(txtpointer8.Text) = "" And Trim(txtcharges4.Text) = "" And Trim(txtcharges4D1.Text) = "" And Trim(txtcharges4D2.Text) = "" And Trim(txtDay7.Text) = "" And Trim(txtDay8.Text) = "" And Trim(txtEpsot7.Text) = "" And Trim(txtEpsot8.Text) = "" And Trim(txtEpsotId4.Text) = "" And Trim(txtrendering7.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service='" & txtServices4.Text & "',ServiceFrom='" & Format(DateTimePicker16.Value, LocalFormat) & "',ServiceTo='" & Format(DateTimePicker15.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService7.Text & "',EMG='" & txtEMG7.Text & "',HcpCs='" & txtCpt7.Text & "',PlaceOfService1='" & txtPlaceService8.Text & "',EMG1='" & txtEMG8.Text & "',HcpCs1='" & txtCpt8.Text & "',MODIFIER='" & txtMODIFIER4.Text & "',MODIFIER1='" & txtMODIFIER4D1.Text & "',MODIFIER2='" & txtMODIFIER4D2.Text & "',MODIFIER3='" & txtMODIFIER4D3.Text & "',MODIFIER4='" & txtMODIFIER4D4.Text & "',diagnosis='" & txtpointer7.Text & "',diagnosis1='" & txtpointer8.Text & "',charges='" & txtcharges4.Text & "',charges1=" & txtcharges4D1.Text & ",charges2=" & txtcharges4D2.Text & ",DaysUnit='" & txtDay7.Text & "',DaysUnit1='" & txtDay8.Text & "',Epsot='" & txtEpsot7.Text & "',Epsot1='" & txtEpsot8.Text & "',EpsotId='" & txtEpsotId4.Text & "',rendering='" & txtrendering7.Text & "',rendering1='" & txtrendering8.Text & "' Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        GoTo nxt
                    End If
                    If C = 4 Then Exit For
                    If n = 4 Then

                        If Trim(txtServices5.Text) = "" And Trim(txtPlaceService9.Text) = "" And Trim(txtPlaceService10.Text) = "" And Trim(txtEMG9.Text) = "" And Trim(txtEMG10.Text) = "" And Trim(txtCpt9.Text) = "" And Trim(txtCpt10.Text) = "" And Trim(txtMODIFIER5.Text) = "" And Trim(txtMODIFIER5E1.Text) = "" And Trim(txtMODIFIER5E2.Text) = "" And Trim(txtMODIFIER5E3.Text) = "" And Trim(txtMODIFIER5E4.Text) = "" And Trim(txtpointer9.Text) = "" And Trim(txtpointer10.Text) = "" And Trim(txtcharges5.Text) = "" And Trim(txtcharges5E1.Text) = "" And Trim(txtcharges5E2.Text) = "" And Trim(txtDay9.Text) = "" And Trim(txtDay10.Text) = "" And Trim(txtEpsot9.Text) = "" And Trim(txtEpsot10.Text) = "" And Trim(txtEpsotId5.Text) = "" And Trim(txtrendering9.Text) = "" Then
                            GoTo nxt
                        End If
                        State()
                        Sql = "Update ChargeClaim Set Service='" & txtServices5.Text & "',ServiceFrom='" & Format(DateTimePicker18.Value, LocalFormat) & "',ServiceTo='" & Format(DateTimePicker17.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService9.Text & "',EMG='" & txtEMG9.Text & "',HcpCs='" & txtCpt9.Text & "',PlaceOfService1='" & txtPlaceService10.Text & "',EMG1='" & txtEMG10.Text & "',HcpCs1='" & txtCpt10.Text & "',MODIFIER='" & txtMODIFIER5.Text & "',MODIFIER1='" & txtMODIFIER5E1.Text & "',MODIFIER2='" & txtMODIFIER5E2.Text & "',MODIFIER3='" & txtMODIFIER5E3.Text & "',MODIFIER4='" & txtMODIFIER5E4.Text & "',diagnosis='" & txtpointer9.Text & "',diagnosis1='" & txtpointer10.Text & "',charges='" & txtcharges5.Text & "',charges1=" & txtcharges5E1.Text & ",charges2=" & txtcharges5E2.Text & ",DaysUnit='" & txtDay9.Text & "',DaysUnit1='" & txtDay10.Text & "',Epsot='" & txtEpsot9.Text & "',Epsot1='" & txtEpsot10.Text & "',EpsotId='" & txtEpsotId5.Text & "',rendering='" & txtrendering9.Text & "',rendering1='" & txtrendering10.Text & "' Where Id=" & Charges(n)
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        GoTo nxt
                    End If
                    If C = 5 Then Exit For
                    If Trim(txtServices6.Text) = "" And Trim(txtPlaceService11.Text) = "" And Trim(txtPlaceService12.Text) = "" And Trim(txtEMG11.Text) = "" And Trim(txtEMG12.Text) = "" And Trim(txtCpt11.Text) = "" And Trim(txtCpt12.Text) = "" And Trim(txtMODIFIER6.Text) = "" And Trim(txtMODIFIER6F1.Text) = "" And Trim(txtMODIFIER6F2.Text) = "" And Trim(txtMODIFIER6F3.Text) = "" And Trim(txtMODIFIER6F4.Text) = "" And Trim(txtpointer11.Text) = "" And Trim(txtpointer12.Text) = "" And Trim(txtcharges6.Text) = "" And Trim(txtcharges6F1.Text) = "" And Trim(txtcharges6F2.Text) = "" And Trim(txtDay11.Text) = "" And Trim(txtDay12.Text) = "" And Trim(txtEpsot11.Text) = "" And Trim(txtEpsot12.Text) = "" And Trim(txtEpsotId6.Text) = "" And Trim(txtrendering11.Text) = "" Then
                        GoTo nxt
                    End If
                    State()
                    Sql = "Update ChargeClaim Set Service='" & txtServices6.Text & "',ServiceFrom='" & Format(DateTimePicker20.Value, LocalFormat) & "',ServiceTo='" & Format(DateTimePicker19.Value, LocalFormat) & "',PlaceOfService='" & txtPlaceService11.Text & "',EMG='" & txtEMG11.Text & "',HcpCs='" & txtCpt11.Text & "',PlaceOfService1='" & txtPlaceService12.Text & "',EMG1='" & txtEMG12.Text & "',HcpCs1='" & txtCpt12.Text & "',MODIFIER='" & txtMODIFIER6.Text & "',MODIFIER1='" & txtMODIFIER6F1.Text & "',MODIFIER2='" & txtMODIFIER6F2.Text & "',MODIFIER3='" & txtMODIFIER6F3.Text & "',MODIFIER4='" & txtMODIFIER6F4.Text & "',diagnosis='" & txtpointer11.Text & "',diagnosis1='" & txtpointer12.Text & "',charges='" & txtcharges6.Text & "',charges1=" & txtcharges6F1.Text & ",charges2=" & txtcharges6F2.Text & ",DaysUnit='" & txtDay11.Text & "',DaysUnit1='" & txtDay12.Text & "',Epsot='" & txtEpsot11.Text & "',Epsot1='" & txtEpsot12.Text & "',EpsotId='" & txtEpsotId6.Text & "',rendering='" & txtrendering11.Text & "',rendering1='" & txtrendering12.Text & "' Where Id=" & Charges(n)
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
nxt:
                Next
                Insert(C)
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, Clinic)
                ClearCharge()
                ClearInsurance()
                gridview()
            End If

        End If
    End Sub




End Class
