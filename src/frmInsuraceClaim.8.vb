' Loads one saved insurance claim into the form when a row of DataGridView1 is clicked. The header
' fields come from the clicked row by fixed column index, and the claim's charge lines come from a
' ChargeClaim query. The code keeps its results in form-level state: ClamId, PatientId, the flag
' fields, the Charges list and the shared cmd, Dr and Sql objects, rather than in locals. The
' order is fixed: ClearCharge, then the header fields, then State, then the charge query, and
' finally some controls are hidden. The Catch closes the shared reader if it is open and shows the
' error message.
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.Math
Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the whole claim form from the clicked grid row by fixed column position, then loads
    ''' that claim's charge lines into six fixed slots. Any exception ends the fill where it
    ''' happened, and the Catch reports it.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' ClearCharge runs before anything from the new row is written. The slot loop below
            ' only writes slots that have a matching charge row, so with fewer than six charges
            ' the higher slots keep whatever they held after this call.
            Call ClearCharge()
            With DataGridView1

                ' The row comes from CurrentCell rather than from e. RowIndex is narrowed to
                ' Short, so an index above 32767 overflows and the Catch takes over.
                Dim Row As Short = .CurrentCell.RowIndex
                ' ClamId and PatientId are form fields, so they keep their values after the click.
                ' ClamId is used again below to build the charge query.
                ClamId = .Rows(Row).Cells(0).Value
                PatientId = .Rows(Row).Cells(1).Value
                ' ToString turns a DBNull cell into an empty string, so a null text column shows
                ' as blank instead of raising an error.
                txtPatient.Text = .Rows(Row).Cells(2).Value.ToString
                ' A null cell becomes 0 before Val runs. For example, a cell holding 7 passes 7
                ' and an empty cell passes 0; what SelectCombo does with either is up to
                ' SelectCombo.
                SelectCombo(CmbInsu, Val(IIf(IsDBNull(.Rows(Row).Cells(3).Value), 0, .Rows(Row).Cells(3).Value)), "")
                txtInsuNumber.Text = .Rows(Row).Cells(4).Value.ToString
                txtSSN.Text = .Rows(Row).Cells(5).Value.ToString
                txtInsuLD.Text = .Rows(Row).Cells(6).Value.ToString
                txtOtherInsuranceName.Text = .Rows(Row).Cells(7).Value.ToString
                txt_OtherInsuredPolicy.Text = .Rows(Row).Cells(8).Value.ToString
                ' The string goes through Visual Basic's implicit conversion back to a Date. A
                ' null cell gives an empty string, which cannot convert, so the fill stops here
                ' and the fields below keep their old values.
                dt_OtherInsuredBirthdate.Value = .Rows(Row).Cells(9).Value.ToString
                ' Every radio pair follows one rule: 0 selects the first button and any other
                ' value selects the second. For example, 0 selects M, and 1 or 2 both select F.
                SexInsurace = .Rows(Row).Cells(10).Value
                If SexInsurace = 0 Then Rd_Sex_Insured_M.Checked = True Else Rd_Sex_Insured_F.Checked = True
                ClamEmployement = .Rows(Row).Cells(11).Value
                ' In the Yes/No pairs, Yes is the button chosen for 0, so 0 means Yes and any
                ' nonzero value means No.
                If ClamEmployement = 0 Then Rd_Employee_Yes.Checked = True Else Rd_Employement_No.Checked = True
                AutoAcciedent = .Rows(Row).Cells(12).Value
                If AutoAcciedent = 0 Then Rd_Autoaccident_Yes.Checked = True Else Rd_Autoaccident_No.Checked = True
                OtherAcciedent = .Rows(Row).Cells(13).Value
                If OtherAcciedent = 0 Then Rd_Otheraccident_Yes.Checked = True Else Rd_Otheraccident_No.Checked = True
                txtOtherAccident.Text = .Rows(Row).Cells(14).Value.ToString
                txtInsuredGroup.Text = .Rows(Row).Cells(15).Value.ToString
                dtInsuredBirthdate.Value = .Rows(Row).Cells(16).Value.ToString
                txtEmployers.Text = .Rows(Row).Cells(17).Value.ToString
                FECASex = .Rows(Row).Cells(18).Value
                If FECASex = 0 Then Rd_Sex_Feca_M.Checked = True Else Rd_Sex_Feca_F.Checked = True
                FECAHealthly = .Rows(Row).Cells(19).Value
                If FECAHealthly = 0 Then Rd_AnotherHealth_Yes.Checked = True Else Rd_AnotherHealth_No.Checked = True
                txtInsuredPlan.Text = .Rows(Row).Cells(20).Value.ToString
                ' These four date cells follow the same rule as the other pickers: the text must
                ' parse as a date, or the Catch ends the fill.
                dtDatesFrom.Value = .Rows(Row).Cells(21).Value.ToString
                dtDatesTo.Value = .Rows(Row).Cells(22).Value.ToString
                dtHospitalalizationFrom.Value = .Rows(Row).Cells(23).Value.ToString
                dtHospitalalizationTo.Value = .Rows(Row).Cells(24).Value.ToString
                OutsidesLab = .Rows(Row).Cells(25).Value
                If OutsidesLab = 0 Then Rd_OutsidesLab_Yes.Checked = True Else Rd_OutsidesLab_No.Checked = True
                txtOutsideLab1.Text = .Rows(Row).Cells(26).Value.ToString
                txtOutsideLab2.Text = .Rows(Row).Cells(27).Value.ToString
                txtCode.Text = .Rows(Row).Cells(28).Value.ToString
                txtOrignalRef.Text = .Rows(Row).Cells(29).Value.ToString
                txtPrior.Text = .Rows(Row).Cells(30).Value.ToString
                dtCurrent.Value = .Rows(Row).Cells(31).Value.ToString
                dtFirstDate.Value = .Rows(Row).Cells(32).Value.ToString
                SelectCombo(CmbDoctor, Val(IIf(IsDBNull(.Rows(Row).Cells(33).Value), 0, .Rows(Row).Cells(33).Value)), "")
                txtIllness1.Text = .Rows(Row).Cells(34).Value.ToString
                txtIlness2.Text = .Rows(Row).Cells(35).Value.ToString
                txtNpi.Text = .Rows(Row).Cells(36).Value.ToString
                txtReserve.Text = .Rows(Row).Cells(37).Value.ToString
                txtDiagnosis1.Text = .Rows(Row).Cells(38).Value.ToString
                txtDiagnosis2.Text = .Rows(Row).Cells(39).Value.ToString
                txtDiagnosis3.Text = .Rows(Row).Cells(40).Value.ToString
                txtDiagnosis4.Text = .Rows(Row).Cells(41).Value.ToString
                txtTax.Text = .Rows(Row).Cells(42).Value.ToString
                ServiceSSN = .Rows(Row).Cells(43).Value
                If ServiceSSN = 0 Then Rd_SSN_EIN_Yes.Checked = True Else Rd_SSN_EIN_No.Checked = True
                txtpatientAccount.Text = .Rows(Row).Cells(44).Value.ToString
                AcceptAssignment = .Rows(Row).Cells(45).Value
                If AcceptAssignment = 0 Then Rd_AcceptAssignment_Yes.Checked = True Else Rd_AcceptAssignment_No.Checked = True
                ' Cells 46 through 64 are assigned without ToString, so each value relies on
                ' implicit conversion to String. DBNull has no such conversion, so a null in any
                ' of these cells raises an exception and the Catch takes over.
                txtTotal1.Text = .Rows(Row).Cells(46).Value
                txtTotal2.Text = .Rows(Row).Cells(47).Value
                txtPaid1.Text = .Rows(Row).Cells(48).Value
                txtPaid2.Text = .Rows(Row).Cells(49).Value
                txtBalance1.Text = .Rows(Row).Cells(50).Value
                txtBalance2.Text = .Rows(Row).Cells(51).Value
                txtServiceFaciuty1.Text = .Rows(Row).Cells(52).Value
                txtServiceFaciuty2.Text = .Rows(Row).Cells(53).Value
                txtServiceFaciuty3.Text = .Rows(Row).Cells(54).Value
                txtServiceFaciuty4.Text = .Rows(Row).Cells(55).Value
                txtServiceFaciuty5.Text = .Rows(Row).Cells(56).Value
                txtBill.Text = .Rows(Row).Cells(57).Value
                txtBill1.Text = .Rows(Row).Cells(58).Value
                txtBill2.Text = .Rows(Row).Cells(59).Value
                txtBill3.Text = .Rows(Row).Cells(60).Value
                txtBill4.Text = .Rows(Row).Cells(61).Value
                txtBill5.Text = .Rows(Row).Cells(62).Value
                ' The signing-physician combo uses the same null-to-0 rule as the insurance and
                ' doctor combos above.
                Call SelectCombo(CmbSignnaturePhy, Val(IIf(IsDBNull(.Rows(Row).Cells(63).Value), 0, .Rows(Row).Cells(63).Value)), "")
                txtSignature2.Text = .Rows(Row).Cells(64).Value
                dtSignature.Value = .Rows(Row).Cells(65).Value.ToString
                ' Column 66 is skipped and the checkbox flags start at 67. Here only a value of
                ' exactly 1 ticks the box. For example, 0 or 2 both leave it unticked, unlike the
                ' radio pairs, which test for 0.
                Chk1 = .Rows(Row).Cells(67).Value
                If Chk1 = 1 Then CheckBox1.Checked = True Else CheckBox1.Checked = False
                Chk2 = .Rows(Row).Cells(68).Value
                If Chk2 = 1 Then CheckBox2.Checked = True Else CheckBox2.Checked = False
                Chk3 = .Rows(Row).Cells(69).Value
                If Chk3 = 1 Then CheckBox3.Checked = True Else CheckBox3.Checked = False
                Chk4 = .Rows(Row).Cells(70).Value
                If Chk4 = 1 Then CheckBox4.Checked = True Else CheckBox4.Checked = False
                Chk5 = .Rows(Row).Cells(71).Value
                If Chk5 = 1 Then CheckBox5.Checked = True Else CheckBox5.Checked = False
                Chk6 = .Rows(Row).Cells(72).Value
                If Chk6 = 1 Then CheckBox6.Checked = True Else CheckBox6.Checked = False
                Chk7 = .Rows(Row).Cells(73).Value
                If Chk7 = 1 Then CheckBox7.Checked = True Else CheckBox7.Checked = False

                ' State runs only after every header control holds the new row's values and before
                ' the charge lines are read.
                Call State()
                ' ClamId is joined straight into the query text. The query has no ORDER BY, so
                ' which charge lands in which slot follows the order the provider returns the
                ' rows.
                Sql = "Select * From ChargeClaim Where Clam_Id=" & ClamId
                cmd.CommandText = Sql
                ' Dr and cmd are shared objects. OleDb allows only one open reader per connection,
                ' so Dr must be closed, below or in the Catch, before cmd can run another command.
                Dr = cmd.ExecuteReader
                ' Count is the zero-based slot number of the row being read.
                Dim Count As Integer = 0
                While Dr.Read
                    ' Every row read adds its Id, including rows past the sixth. For example,
                    ' eight charges give eight Ids and fill slots 0 to 5. For the first six rows,
                    ' an Id's position in Charges matches its slot.
                    Charges.Add(Dr.Item("Id"))
                    ' Slot n writes the numbered text boxes 2n-1 and 2n for place, EMG, CPT,
                    ' pointer, days, EPSDT and rendering. For example, Count 2 is the third slot
                    ' and fills txtPlaceService5 and txtPlaceService6. Modifier and charge boxes
                    ' use the slot letter instead, A to F.
                    Select Case Count
                        Case 0
                            txtServices1.Text = Dr.Item("Service")
                            ' Reader values go into the controls without ToString or null checks.
                            ' A null ServiceFrom or ServiceTo cannot convert to a Date, and a null
                            ' text column cannot convert to String, so either one ends the fill in
                            ' the Catch.
                            dtServices1a1.Value = Dr.Item("ServiceFrom")
                            dtServices1a2.Value = Dr.Item("ServiceTo")
                            txtPlaceService1.Text = Dr.Item("PlaceOfService")
                            txtPlaceService2.Text = Dr.Item("PlaceOfService1")
                            txtEMG1.Text = Dr.Item("EMG")
                            txtEMG2.Text = Dr.Item("EMG1")
                            txtCpt1.Text = Dr.Item("HcpCs")
                            txtCpt2.Text = Dr.Item("HcpCs1")
                            txtMODIFIER1.Text = Dr.Item("MODIFIER")
                            txtMODIFIER1A1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER1A2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER1A3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER1A4.Text = Dr.Item("MODIFIER4")
                            txtpointer1.Text = Dr.Item("diagnosis")
                            txtpointer2.Text = Dr.Item("diagnosis1")
                            txtcharges1.Text = Dr.Item("charges")
                            txtcharges1A1.Text = Dr.Item("charges1")
                            txtcharges1A2.Text = Dr.Item("charges2")
                            txtDay1.Text = Dr.Item("DaysUnit")
                            txtDay2.Text = Dr.Item("DaysUnit1")
                            txtEpsot1.Text = Dr.Item("Epsot")
                            txtEpsot2.Text = Dr.Item("Epsot1")
                            txtEpsotId1.Text = Dr.Item("EpsotId")
                            txtrendering1.Text = Dr.Item("rendering")
                            txtrendering2.Text = Dr.Item("rendering1")
                        Case 1
                            txtServices2.Text = Dr.Item("Service")
                            dtServices2B1.Value = Dr.Item("ServiceFrom")
                            ' The second slot's date pair is dtServices2B1 for the start date and
                            ' DateTimePicker1 for the end date, which breaks the naming of the
                            ' first slot.
                            DateTimePicker1.Value = Dr.Item("ServiceTo")
                            txtPlaceService3.Text = Dr.Item("PlaceOfService")
                            txtPlaceService4.Text = Dr.Item("PlaceOfService1")
                            txtEMG3.Text = Dr.Item("EMG")
                            txtEMG4.Text = Dr.Item("EMG1")
                            txtCpt3.Text = Dr.Item("HcpCs")
                            txtCpt4.Text = Dr.Item("HcpCs1")
                            txtMODIFIER2.Text = Dr.Item("MODIFIER")
                            txtMODIFIER2b1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER2b2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER2b3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER2b4.Text = Dr.Item("MODIFIER4")
                            txtpointer3.Text = Dr.Item("diagnosis")
                            txtpointer4.Text = Dr.Item("diagnosis1")
                            txtcharges2.Text = Dr.Item("charges")
                            txtcharges1B1.Text = Dr.Item("charges1")
                            txtcharges2B2.Text = Dr.Item("charges2")
                            txtDay3.Text = Dr.Item("DaysUnit")
                            txtDay4.Text = Dr.Item("DaysUnit1")
                            txtEpsot3.Text = Dr.Item("Epsot")
                            txtEpsot4.Text = Dr.Item("Epsot1")
                            txtEpsotId2.Text = Dr.Item("EpsotId")
                            txtrendering3.Text = Dr.Item("rendering")
                            txtrendering4.Text = Dr.Item("rendering1")
                        Case 2
                            txtServices3.Text = Dr.Item("Service")
                            ' From the third slot on, the higher-numbered picker gets ServiceFrom
                            ' and the lower-numbered one gets ServiceTo. For example, slot 3 uses
                            ' 14 and 13, and slot 6 uses 20 and 19.
                            DateTimePicker14.Value = Dr.Item("ServiceFrom")
                            DateTimePicker13.Value = Dr.Item("ServiceTo")
                            txtPlaceService5.Text = Dr.Item("PlaceOfService")
                            txtPlaceService6.Text = Dr.Item("PlaceOfService1")
                            txtEMG5.Text = Dr.Item("EMG")
                            txtEMG6.Text = Dr.Item("EMG1")
                            txtCpt5.Text = Dr.Item("HcpCs")
                            txtCpt6.Text = Dr.Item("HcpCs1")
                            txtMODIFIER3.Text = Dr.Item("MODIFIER")
                            txtMODIFIER3C1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER3C2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER3C3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER3C4.Text = Dr.Item("MODIFIER4")
                            txtpointer5.Text = Dr.Item("diagnosis")
                            txtpointer6.Text = Dr.Item("diagnosis1")
                            txtcharges3.Text = Dr.Item("charges")
                            txtcharges3C1.Text = Dr.Item("charges1")
                            txtcharges3C2.Text = Dr.Item("charges2")
                            txtDay5.Text = Dr.Item("DaysUnit")
                            txtDay6.Text = Dr.Item("DaysUnit1")
                            txtEpsot5.Text = Dr.Item("Epsot")
                            txtEpsot6.Text = Dr.Item("Epsot1")
                            txtEpsotId3.Text = Dr.Item("EpsotId")
                            txtrendering5.Text = Dr.Item("rendering")
                            txtrendering6.Text = Dr.Item("rendering1")
                        Case 3
                            txtServices4.Text = Dr.Item("Service")
                            DateTimePicker16.Value = Dr.Item("ServiceFrom")
                            DateTimePicker15.Value = Dr.Item("ServiceTo")
                            txtPlaceService7.Text = Dr.Item("PlaceOfService")
                            txtPlaceService8.Text = Dr.Item("PlaceOfService1")
                            txtEMG7.Text = Dr.Item("EMG")
                            txtEMG8.Text = Dr.Item("EMG1")
                            txtCpt7.Text = Dr.Item("HcpCs")
                            txtCpt8.Text = Dr.Item("HcpCs1")
                            txtMODIFIER4.Text = Dr.Item("MODIFIER")
                            txtMODIFIER4D1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER4D2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER4D3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER4D4.Text = Dr.Item("MODIFIER4")
                            txtpointer7.Text = Dr.Item("diagnosis")
                            txtpointer8.Text = Dr.Item("diagnosis1")
                            txtcharges4.Text = Dr.Item("charges")
                            txtcharges4D1.Text = Dr.Item("charges1")
                            txtcharges4D2.Text = Dr.Item("charges2")
                            txtDay7.Text = Dr.Item("DaysUnit")
                            txtDay8.Text = Dr.Item("DaysUnit1")
                            txtEpsot7.Text = Dr.Item("Epsot")
                            txtEpsot8.Text = Dr.Item("Epsot1")
                            txtEpsotId4.Text = Dr.Item("EpsotId")
                            txtrendering7.Text = Dr.Item("rendering")
                            txtrendering8.Text = Dr.Item("rendering1")
                        Case 4
                            txtServices5.Text = Dr.Item("Service")
                            DateTimePicker18.Value = Dr.Item("ServiceFrom")
                            DateTimePicker17.Value = Dr.Item("ServiceTo")
                            txtPlaceService9.Text = Dr.Item("PlaceOfService")
                            txtPlaceService10.Text = Dr.Item("PlaceOfService1")
                            txtEMG9.Text = Dr.Item("EMG")
                            txtEMG10.Text = Dr.Item("EMG1")
                            txtCpt9.Text = Dr.Item("HcpCs")
                            txtCpt10.Text = Dr.Item("HcpCs1")
                            txtMODIFIER5.Text = Dr.Item("MODIFIER")
                            txtMODIFIER5E1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER5E2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER5E3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER5E4.Text = Dr.Item("MODIFIER4")
                            txtpointer9.Text = Dr.Item("diagnosis")
                            txtpointer10.Text = Dr.Item("diagnosis1")
                            txtcharges5.Text = Dr.Item("charges")
                            txtcharges5E1.Text = Dr.Item("charges1")
                            txtcharges5E2.Text = Dr.Item("charges2")
                            txtDay9.Text = Dr.Item("DaysUnit")
                            txtDay10.Text = Dr.Item("DaysUnit1")
                            txtEpsot9.Text = Dr.Item("Epsot")
                            txtEpsot10.Text = Dr.Item("Epsot1")
                            txtEpsotId5.Text = Dr.Item("EpsotId")
                            txtrendering9.Text = Dr.Item("rendering")
                            txtrendering10.Text = Dr.Item("rendering1")
                        Case 5
                            txtServices6.Text = Dr.Item("Service")
                            DateTimePicker20.Value = Dr.Item("ServiceFrom")
                            DateTimePicker19.Value = Dr.Item("ServiceTo")
                            txtPlaceService11.Text = Dr.Item("PlaceOfService")
                            txtPlaceService12.Text = Dr.Item("PlaceOfService1")
                            txtEMG11.Text = Dr.Item("EMG")
                            txtEMG12.Text = Dr.Item("EMG1")
                            txtCpt11.Text = Dr.Item("HcpCs")
                            txtCpt12.Text = Dr.Item("HcpCs1")
                            txtMODIFIER6.Text = Dr.Item("MODIFIER")
                            txtMODIFIER6F1.Text = Dr.Item("MODIFIER1")
                            txtMODIFIER6F2.Text = Dr.Item("MODIFIER2")
                            txtMODIFIER6F3.Text = Dr.Item("MODIFIER3")
                            txtMODIFIER6F4.Text = Dr.Item("MODIFIER4")
                            txtpointer11.Text = Dr.Item("diagnosis")
                            txtpointer12.Text = Dr.Item("diagnosis1")
                            txtcharges6.Text = Dr.Item("charges")
                            txtcharges6F1.Text = Dr.Item("charges1")
                            txtcharges6F2.Text = Dr.Item("charges2")
                            txtDay11.Text = Dr.Item("DaysUnit")
                            txtDay12.Text = Dr.Item("DaysUnit1")
                            txtEpsot11.Text = Dr.Item("Epsot")
                            txtEpsot12.Text = Dr.Item("Epsot1")
                            txtEpsotId6.Text = Dr.Item("EpsotId")
                            txtrendering11.Text = Dr.Item("rendering")
                            txtrendering12.Text = Dr.Item("rendering1")
                    End Select
                    ' Count goes up after the Select, so the seventh and later rows match no Case
                    ' and only add their Id to Charges.
                    Count = Count + 1
                End While
                ' The reader is closed on the success path before anything else touches the form
                ' or the shared command.
                Dr.Close()

                ' These three controls are hidden only when the whole fill succeeded. After an
                ' exception they keep their previous visibility.
                Pposs.Visible = False
                PictureBox1.Visible = False
                DataGridView2.Visible = False
            End With
        Catch ex As Exception
            ' An exception inside the loop leaves Dr open. Closing it here lets the next use of
            ' the shared command run. Dr may be Nothing or already closed from an earlier call,
            ' hence both checks.
            If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
            ' Only the message is shown, with Clinic as the title. The fields already written, and
            ' ClamId and PatientId, keep the new row's values and are not rolled back.
            MsgBox(ex.Message, MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub

End Class
