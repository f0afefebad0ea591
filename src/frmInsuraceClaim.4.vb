' Resets the insurance claim form so a new claim can be entered. ClearInsurance empties the
' patient, insured and provider fields. It sets each header combo box back to its first item and
' each header date picker to the current moment, and returns the form to its opening panel layout.
' ClearCharge empties the grid of service-line boxes, empties Charges and passes the service-date
' pickers to MainModule.ApplyFormat. Its overload takes an array of row numbers and clears the
' matching txtServices boxes, then clears the remaining line fields and Charges the same way the
' parameterless version does.
Partial Public Class frmInsuraceClaim
    Inherits Form

    ''' <summary>
    ''' Returns the header part of the claim to a blank state by writing fixed values into the
    ''' form's controls. It reads no existing values, so it can be called in any order relative to
    ''' ClearCharge, and the two together reset the whole form.
    ''' </summary>
    Private Sub ClearInsurance()

        txtTotal1.Text = ""
        txtTotal2.Text = ""
        ' After this line txtTotal2 holds "00" rather than being blank. It is the only text box in
        ' this method that is not left empty.
        txtTotal2.Text = "00"
        txtPaid1.Text = ""
        txtPaid2.Text = ""
        txtBalance1.Text = ""
        txtBalance2.Text = ""
        txtPatient.Text = ""
        txtInsuNumber.Text = ""
        txtSSN.Text = ""
        txtInsuLD.Text = ""
        txtInsuredGroup.Text = ""
        txtEmployers.Text = ""
        txtInsuredPlan.Text = ""
        txtOtherAccident.Text = ""
        txt_OtherInsuredPolicy.Text = ""
        txtOtherInsuranceName.Text = ""
        txtIllness1.Text = ""
        txtIlness2.Text = ""
        txtNpi.Text = ""
        txtReserve.Text = ""
        txtDiagnosis1.Text = ""
        txtDiagnosis2.Text = ""
        txtDiagnosis3.Text = ""
        txtDiagnosis4.Text = ""

        ' The lab, reference, account, search and billing or facility boxes in this group are
        ' emptied as well, so a search name typed for the previous claim does not carry over.
        txtOutsideLab1.Text = ""
        txtOutsideLab2.Text = ""
        txtCode.Text = ""
        txtOrignalRef.Text = ""
        txtPrior.Text = ""
        txtpatientAccount.Text = ""
        txtSignature2.Text = ""
        txtsearchname.Text = ""
        txtBill5.Text = ""
        txtServiceFaciuty5.Text = ""
        txtBill.Text = ""
        txtServiceFaciuty4.Text = ""
        txtBill4.Text = ""

        ' Setting SelectedIndex to 0 requires each of these five combo boxes to hold at least one
        ' item. On an empty list the WinForms setter throws ArgumentOutOfRangeException, and the
        ' rest of the reset would not run.
        CmbInsu.SelectedIndex = 0
        CmbSeInsu.SelectedIndex = 0
        CmbDoctor.SelectedIndex = 0
        cmbSeDoctor.SelectedIndex = 0
        CmbSignnaturePhy.SelectedIndex = 0

        ' Date.Now includes the time of day, so each picker's Value carries the current clock time
        ' as well as today's date.
        dtInsuredBirthdate.Value = Date.Now
        dt_OtherInsuredBirthdate.Value = Date.Now
        dtCurrent.Value = Date.Now
        dtFirstDate.Value = Date.Now


        dtDatesFrom.Value = Date.Now
        dtDatesTo.Value = Date.Now
        dtHospitalalizationFrom.Value = Date.Now
        dtHospitalalizationTo.Value = Date.Now
        dtSignature.Value = Date.Now

        ' Both buttons of every yes/no and M/F pair are unchecked. This leaves each question
        ' unanswered, a state a user cannot reach by clicking, because clicking a radio button can
        ' only check it.
        Rd_Employee_Yes.Checked = False
        Rd_Employement_No.Checked = False
        Rd_Autoaccident_Yes.Checked = False

        Rd_Autoaccident_No.Checked = False
        Rd_Otheraccident_Yes.Checked = False
        Rd_Otheraccident_No.Checked = False

        Rd_Sex_Feca_M.Checked = False
        Rd_Sex_Feca_F.Checked = False
        Rd_AnotherHealth_Yes.Checked = False
        Rd_AnotherHealth_No.Checked = False

        Rd_Sex_Insured_M.Checked = False
        Rd_Sex_Insured_F.Checked = False

        Rd_OutsidesLab_Yes.Checked = False
        Rd_OutsidesLab_No.Checked = False
        Rd_SSN_EIN_Yes.Checked = False
        Rd_SSN_EIN_No.Checked = False
        Rd_AcceptAssignment_Yes.Checked = False
        Rd_AcceptAssignment_No.Checked = False

        ' Panel1 is shown and Panel2 hidden, so the form goes back to its first page whichever
        ' page was open before the reset.
        Panel1.Visible = True
        Panel2.Visible = False

        ' Each header date picker whose value was just set to now is passed to
        ' MainModule.ApplyFormat. The call comes after the value assignments, so the picker
        ' already holds the current date when it runs.
        MainModule.ApplyFormat(dtInsuredBirthdate)
        MainModule.ApplyFormat(dt_OtherInsuredBirthdate)
        MainModule.ApplyFormat(dtCurrent)
        MainModule.ApplyFormat(dtFirstDate)
        MainModule.ApplyFormat(dtDatesFrom)
        MainModule.ApplyFormat(dtDatesTo)
        MainModule.ApplyFormat(dtHospitalalizationFrom)
        MainModule.ApplyFormat(dtHospitalalizationTo)
        MainModule.ApplyFormat(dtSignature)
        ' These auxiliary panels, grids, picture boxes and the exit picture are hidden so that
        ' only the main panel remains visible after a reset. Setting Visible to False on a control
        ' that is already hidden has no further effect.
        Pposs.Visible = False
        DataGridView2.Visible = False
        PictureBox1.Visible = False
        pansepat.Visible = False
        Gridsepat.Visible = False
        picExit.Visible = False
        Gridsepat.Visible = False
        pansepat.Visible = False
        picExit.Visible = False
        ' All seven check boxes, CheckBox1 to CheckBox7, are cleared together with the radio
        ' buttons above, so no option from the previous claim stays selected.
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False

    End Sub
    ''' <summary>
    ''' Clears every service line without exception. The per-row groups differ in size: Services and
    ''' charges have six boxes each. PlaceService, EMG, Cpt, pointer, Day, Epsot and rendering have
    ''' twelve each. MODIFIER has six plain boxes plus four for each letter A through F, and EpsotId
    ''' has four. Unlike ClearInsurance, this method does not change any date picker's Value.
    ''' </summary>
    Private Sub ClearCharge()
        txtServices1.Text = ""
        txtServices2.Text = ""
        txtServices3.Text = ""
        txtServices4.Text = ""
        txtServices5.Text = ""
        txtServices6.Text = ""
        txtPlaceService1.Text = ""
        txtPlaceService2.Text = ""
        txtPlaceService3.Text = ""
        txtPlaceService4.Text = ""
        txtPlaceService5.Text = ""
        txtPlaceService6.Text = ""
        txtPlaceService7.Text = ""
        txtPlaceService8.Text = ""
        txtPlaceService9.Text = ""
        txtPlaceService10.Text = ""
        txtPlaceService11.Text = ""
        txtPlaceService12.Text = ""
        txtEMG1.Text = ""
        txtEMG2.Text = ""
        txtEMG3.Text = ""
        txtEMG4.Text = ""
        txtEMG5.Text = ""
        txtEMG6.Text = ""
        txtEMG7.Text = ""
        txtEMG8.Text = ""
        txtEMG9.Text = ""
        txtEMG10.Text = ""
        txtEMG11.Text = ""
        txtEMG12.Text = ""
        txtCpt1.Text = ""
        txtCpt2.Text = ""
        txtCpt3.Text = ""
        txtCpt4.Text = ""
        txtCpt5.Text = ""
        txtCpt6.Text = ""
        txtCpt7.Text = ""
        txtCpt8.Text = ""
        txtCpt9.Text = ""
        txtCpt10.Text = ""
        txtCpt11.Text = ""
        txtCpt12.Text = ""
        txtMODIFIER1.Text = ""
        txtMODIFIER2.Text = ""
        txtMODIFIER3.Text = ""
        txtMODIFIER4.Text = ""
        txtMODIFIER5.Text = ""
        txtMODIFIER6.Text = ""
        txtMODIFIER1A1.Text = ""
        txtMODIFIER1A2.Text = ""
        txtMODIFIER1A3.Text = ""
        txtMODIFIER1A4.Text = ""
        txtMODIFIER2b1.Text = ""
        txtMODIFIER2b2.Text = ""
        txtMODIFIER2b3.Text = ""
        txtMODIFIER2b4.Text = ""
        txtMODIFIER3C1.Text = ""
        txtMODIFIER3C2.Text = ""
        txtMODIFIER3C3.Text = ""
        txtMODIFIER3C4.Text = ""
        txtMODIFIER4D1.Text = ""
        txtMODIFIER4D2.Text = ""
        txtMODIFIER4D3.Text = ""
        txtMODIFIER4D4.Text = ""
        txtMODIFIER5E1.Text = ""
        txtMODIFIER5E2.Text = ""
        txtMODIFIER5E3.Text = ""
        txtMODIFIER5E4.Text = ""
        txtMODIFIER6F1.Text = ""
        txtMODIFIER6F2.Text = ""
        txtMODIFIER6F3.Text = ""
        txtMODIFIER6F4.Text = ""
        txtpointer1.Text = ""
        txtpointer2.Text = ""
        txtpointer3.Text = ""
        txtpointer4.Text = ""
        txtpointer5.Text = ""
        txtpointer6.Text = ""
        txtpointer7.Text = ""
        txtpointer8.Text = ""
        txtpointer9.Text = ""
        txtpointer10.Text = ""
        txtpointer11.Text = ""
        txtpointer12.Text = ""
        txtcharges1.Text = ""
        txtcharges2.Text = ""
        txtcharges3.Text = ""
        txtcharges4.Text = ""
        txtcharges5.Text = ""
        txtcharges6.Text = ""
        txtcharges1A1.Text = ""
        txtcharges1A2.Text = ""
        txtcharges1B1.Text = ""
        txtcharges2B2.Text = ""
        txtcharges3C1.Text = ""
        txtcharges3C2.Text = ""
        txtcharges4D1.Text = ""
        txtcharges4D2.Text = ""
        txtcharges5E1.Text = ""
        txtcharges5E2.Text = ""
        txtcharges6F1.Text = ""
        txtcharges6F2.Text = ""
        txtDay1.Text = ""
        txtDay2.Text = ""
        txtDay3.Text = ""
        txtDay4.Text = ""
        txtDay5.Text = ""
        txtDay6.Text = ""
        txtDay7.Text = ""
        txtDay8.Text = ""
        txtDay9.Text = ""
        txtDay10.Text = ""
        txtDay11.Text = ""
        txtDay12.Text = ""
        txtEpsot1.Text = ""
        txtEpsot2.Text = ""
        txtEpsot3.Text = ""
        txtEpsot4.Text = ""
        txtEpsot5.Text = ""
        txtEpsot6.Text = ""
        txtEpsot7.Text = ""
        txtEpsot8.Text = ""
        txtEpsot9.Text = ""
        txtEpsot10.Text = ""
        txtEpsot11.Text = ""
        txtEpsot12.Text = ""
        txtEpsotId1.Text = ""
        txtEpsotId2.Text = ""
        txtEpsotId3.Text = ""
        txtEpsotId4.Text = ""
        txtrendering1.Text = ""
        txtrendering2.Text = ""
        txtrendering3.Text = ""
        txtrendering4.Text = ""
        txtrendering5.Text = ""
        txtrendering6.Text = ""
        txtrendering7.Text = ""
        txtrendering8.Text = ""
        txtrendering9.Text = ""
        txtrendering10.Text = ""
        txtrendering11.Text = ""
        txtrendering12.Text = ""

        ' Charges is emptied after the text boxes, so both the visible service lines and whatever
        ' Charges holds start from nothing for the next claim.
        Charges.Clear()

        ' These twelve service-date pickers are only passed to MainModule.ApplyFormat; their Value
        ' is never assigned here. A date chosen on the previous claim therefore remains in each
        ' picker.
        MainModule.ApplyFormat(dtServices1a1)
        MainModule.ApplyFormat(dtServices1a2)
        MainModule.ApplyFormat(dtServices2B1)
        MainModule.ApplyFormat(DateTimePicker1)
        MainModule.ApplyFormat(DateTimePicker14)
        MainModule.ApplyFormat(DateTimePicker13)
        MainModule.ApplyFormat(DateTimePicker16)
        MainModule.ApplyFormat(DateTimePicker15)
        MainModule.ApplyFormat(DateTimePicker18)
        MainModule.ApplyFormat(DateTimePicker17)
        MainModule.ApplyFormat(DateTimePicker20)
        MainModule.ApplyFormat(DateTimePicker19)
    End Sub
    ''' <summary>
    ''' Overload taking a list of service row numbers. Elements equal to 1 through 6 blank the
    ''' matching txtServices box, and any other value matches no Case and is skipped. For example,
    ''' row = {2, 5} clears txtServices2 and txtServices5 and leaves txtServices1, 3, 4 and 6
    ''' untouched. An empty array skips the loop entirely, and passing Nothing fails at row.Length
    ''' before anything is cleared.
    ''' </summary>
    Private Sub ClearCharge(ByVal row() As Object)
        Dim I As Integer = 0
        For I = I To row.Length - 1
            ' row is typed As Object, so each element is compared with the integer Case values at
            ' run time rather than checked by the compiler.
            Select Case row(I)

                Case 1
                    txtServices1.Text = ""
                Case 2
                    txtServices2.Text = ""
                Case 3
                    txtServices3.Text = ""
                Case 4
                    txtServices4.Text = ""
                Case 5
                    txtServices5.Text = ""
                Case 6
                    txtServices6.Text = ""

            End Select
        Next
        ' From here on nothing depends on row. All twelve place-of-service, EMG, CPT, pointer,
        ' day, Epsot and rendering boxes, every modifier and charge box and the four EpsotId boxes
        ' are cleared for all lines. Only the txtServices boxes respond to the row selection.
        txtPlaceService1.Text = ""
        txtPlaceService2.Text = ""
        txtPlaceService3.Text = ""
        txtPlaceService4.Text = ""
        txtPlaceService5.Text = ""
        txtPlaceService6.Text = ""
        txtPlaceService7.Text = ""
        txtPlaceService8.Text = ""
        txtPlaceService9.Text = ""
        txtPlaceService10.Text = ""
        txtPlaceService11.Text = ""
        txtPlaceService12.Text = ""
        txtEMG1.Text = ""
        txtEMG2.Text = ""
        txtEMG3.Text = ""
        txtEMG4.Text = ""
        txtEMG5.Text = ""
        txtEMG6.Text = ""
        txtEMG7.Text = ""
        txtEMG8.Text = ""
        txtEMG9.Text = ""
        txtEMG10.Text = ""
        txtEMG11.Text = ""
        txtEMG12.Text = ""

        txtCpt1.Text = ""
        txtCpt2.Text = ""
        txtCpt3.Text = ""
        txtCpt4.Text = ""
        txtCpt5.Text = ""
        txtCpt6.Text = ""
        txtCpt7.Text = ""
        txtCpt8.Text = ""
        txtCpt9.Text = ""
        txtCpt10.Text = ""
        txtCpt11.Text = ""
        txtCpt12.Text = ""
        txtMODIFIER1.Text = ""
        txtMODIFIER2.Text = ""
        txtMODIFIER3.Text = ""
        txtMODIFIER4.Text = ""
        txtMODIFIER5.Text = ""
        txtMODIFIER6.Text = ""
        txtMODIFIER1A1.Text = ""
        txtMODIFIER1A2.Text = ""
        txtMODIFIER1A3.Text = ""
        txtMODIFIER1A4.Text = ""
        txtMODIFIER2b1.Text = ""
        txtMODIFIER2b2.Text = ""
        txtMODIFIER2b3.Text = ""
        txtMODIFIER2b4.Text = ""
        txtMODIFIER3C1.Text = ""
        txtMODIFIER3C2.Text = ""
        txtMODIFIER3C3.Text = ""
        txtMODIFIER3C4.Text = ""
        txtMODIFIER4D1.Text = ""
        txtMODIFIER4D2.Text = ""
        txtMODIFIER4D3.Text = ""
        txtMODIFIER4D4.Text = ""
        txtMODIFIER5E1.Text = ""
        txtMODIFIER5E2.Text = ""
        txtMODIFIER5E3.Text = ""
        txtMODIFIER5E4.Text = ""
        txtMODIFIER6F1.Text = ""
        txtMODIFIER6F2.Text = ""
        txtMODIFIER6F3.Text = ""
        txtMODIFIER6F4.Text = ""
        txtpointer1.Text = ""
        txtpointer2.Text = ""
        txtpointer3.Text = ""
        txtpointer4.Text = ""
        txtpointer5.Text = ""
        txtpointer6.Text = ""
        txtpointer7.Text = ""
        txtpointer8.Text = ""
        txtpointer9.Text = ""
        txtpointer10.Text = ""
        txtpointer11.Text = ""
        txtpointer12.Text = ""
        txtcharges1.Text = ""
        txtcharges2.Text = ""
        txtcharges3.Text = ""
        txtcharges4.Text = ""
        txtcharges5.Text = ""
        txtcharges6.Text = ""
        txtcharges1A1.Text = ""
        txtcharges1A2.Text = ""
        txtcharges1B1.Text = ""
        txtcharges2B2.Text = ""
        txtcharges3C1.Text = ""
        txtcharges3C2.Text = ""
        txtcharges4D1.Text = ""
        txtcharges4D2.Text = ""
        txtcharges5E1.Text = ""
        txtcharges5E2.Text = ""
        txtcharges6F1.Text = ""
        txtcharges6F2.Text = ""
        txtDay1.Text = ""
        txtDay2.Text = ""
        txtDay3.Text = ""
        txtDay4.Text = ""
        txtDay5.Text = ""
        txtDay6.Text = ""
        txtDay7.Text = ""
        txtDay8.Text = ""
        txtDay9.Text = ""
        txtDay10.Text = ""
        txtDay11.Text = ""
        txtDay12.Text = ""
        txtEpsot1.Text = ""
        txtEpsot2.Text = ""
        txtEpsot3.Text = ""
        txtEpsot4.Text = ""
        txtEpsot5.Text = ""
        txtEpsot6.Text = ""
        txtEpsot7.Text = ""
        txtEpsot8.Text = ""
        txtEpsot9.Text = ""
        txtEpsot10.Text = ""
        txtEpsot11.Text = ""
        txtEpsot12.Text = ""
        txtEpsotId1.Text = ""
        txtEpsotId2.Text = ""
        txtEpsotId3.Text = ""
        txtEpsotId4.Text = ""
        txtrendering1.Text = ""
        txtrendering2.Text = ""
        txtrendering3.Text = ""
        txtrendering4.Text = ""
        txtrendering5.Text = ""
        txtrendering6.Text = ""
        txtrendering7.Text = ""
        txtrendering8.Text = ""
        txtrendering9.Text = ""
        txtrendering10.Text = ""
        txtrendering11.Text = ""
        txtrendering12.Text = ""

        ' Charges is emptied here too, regardless of which rows were listed. Only the txtServices
        ' boxes are kept when their number is absent from row, and Charges keeps nothing.
        Charges.Clear()

        ' These twelve service-date pickers get the same treatment as in the parameterless
        ' ClearCharge: each is passed to MainModule.ApplyFormat while its Value stays as it was.
        MainModule.ApplyFormat(dtServices1a1)
        MainModule.ApplyFormat(dtServices1a2)
        MainModule.ApplyFormat(dtServices2B1)
        MainModule.ApplyFormat(DateTimePicker1)
        MainModule.ApplyFormat(DateTimePicker14)
        MainModule.ApplyFormat(DateTimePicker13)
        MainModule.ApplyFormat(DateTimePicker16)
        MainModule.ApplyFormat(DateTimePicker15)
        MainModule.ApplyFormat(DateTimePicker18)
        MainModule.ApplyFormat(DateTimePicker17)
        MainModule.ApplyFormat(DateTimePicker20)
        MainModule.ApplyFormat(DateTimePicker19)
    End Sub

End Class
