Imports PopupNotifier

Partial Public Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    Sub Insert(ByVal statement As Integer)
        Select Case statement
            Case 0
            Case 1
                GoTo a
            Case 2
                GoTo b
            Case 3
                GoTo c
            Case 4
                GoTo d
            Case 5
                GoTo e
        End Select
        ' The Then branch is empty, so a line whose checked boxes are all blank after trimming is
        ' skipped and control falls through to label a. The check leaves out the two dates, the
        ' two extra charge boxes and the second rendering box, so a line with only those filled
        ' counts as blank and is not saved.
        If Trim(txtServices1.Text) = "" And Trim(txtPlaceService1.Text) = "" And Trim(txtPlaceService2.Text) = "" And Trim(txtEMG1.Text) = "" And Trim(txtEMG2.Text) = "" And Trim(txtCpt1.Text) = "" And Trim(txtCpt2.Text) = "" And Trim(txtMODIFIER1.Text) = "" And Trim(txtMODIFIER1A1.Text) = "" And Trim(txtMODIFIER1A2.Text) = "" And Trim(txtMODIFIER1A3.Text) = "" And Trim(txtMODIFIER1A4.Text) = "" And Trim(txtpointer1.Text) = "" And Trim(txtpointer2.Text) = "" And Trim(txtcharges1.Text) = "" And Trim(txtDay1.Text) = "" And Trim(txtDay2.Text) = "" And Trim(txtEpsot1.Text) = "" And Trim(txtEpsot2.Text) = "" And Trim(txtEpsotId1.Text) = "" And Trim(txtrendering1.Text) = "" Then
        Else
            ' State() runs once before each saved line's insert, so one call to Insert runs it
            ' between zero and six times.
            State()
            ' Only ClamId is joined into the SQL text. The other 26 values go through positional ?
            ' markers, so the column order here must match the order of the arguments passed
            ' below.
            Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
            "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' Arguments map to the columns in order: the pointer boxes fill diagnosis and
            ' diagnosis1, and the day boxes fill DaysUnit and DaysUnit1. The two extra charge
            ' boxes pass through Val, so "12.50" becomes 12.5, a blank box becomes 0 and "7abc"
            ' becomes 7, while the first charge box is passed as raw text. Both dates are sent as
            ' strings formatted with LocalFormat.
            cmd.CommandText = Sql : ExecuteWithValues(txtServices1.Text, Format(dtServices1a1.Value, LocalFormat), Format(dtServices1a2.Value, LocalFormat), txtPlaceService1.Text, txtEMG1.Text, txtCpt1.Text, txtPlaceService2.Text, txtEMG2.Text, txtCpt2.Text, txtMODIFIER1.Text, txtMODIFIER1A1.Text, txtMODIFIER1A2.Text, txtMODIFIER1A3.Text, txtMODIFIER1A4.Text, txtpointer1.Text, txtpointer2.Text, txtcharges1.Text, Val(txtcharges1A1.Text), Val(txtcharges1A2.Text), txtDay1.Text, txtDay2.Text, txtEpsot1.Text, txtEpsot2.Text, txtEpsotId1.Text, txtrendering1.Text, txtrendering2.Text)
        End If
a:
        If Trim(txtServices2.Text) = "" And Trim(txtPlaceService3.Text) = "" And Trim(txtPlaceService4.Text) = "" And Trim(txtEMG3.Text) = "" And Trim(txtEMG4.Text) = "" And Trim(txtCpt3.Text) = "" And Trim(txtCpt4.Text) = "" And Trim(txtMODIFIER2.Text) = "" And Trim(txtMODIFIER2b1.Text) = "" And Trim(txtMODIFIER2b2.Text) = "" And Trim(txtMODIFIER2b3.Text) = "" And Trim(txtMODIFIER2b4.Text) = "" And Trim(txtpointer3.Text) = "" And Trim(txtpointer4.Text) = "" And Trim(txtcharges2.Text) = "" And Trim(txtDay3.Text) = "" And Trim(txtDay4.Text) = "" And Trim(txtEpsot3.Text) = "" And Trim(txtEpsot4.Text) = "" And Trim(txtEpsotId2.Text) = "" And Trim(txtrendering3.Text) = "" Then
        Else
            State()
            Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
            "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = Sql : ExecuteWithValues(txtServices2.Text, Format(dtServices2B1.Value, LocalFormat), Format(DateTimePicker1.Value, LocalFormat), txtPlaceService3.Text, txtEMG3.Text, txtCpt3.Text, txtPlaceService4.Text, txtEMG4.Text, txtCpt4.Text, txtMODIFIER2.Text, txtMODIFIER2b1.Text, txtMODIFIER2b2.Text, txtMODIFIER2b3.Text, txtMODIFIER2b4.Text, txtpointer3.Text, txtpointer4.Text, txtcharges2.Text, Val(txtcharges1B1.Text), Val(txtcharges2B2.Text), txtDay3.Text, txtDay4.Text, txtEpsot3.Text, txtEpsot4.Text, txtEpsotId2.Text, txtrendering3.Text, txtrendering4.Text)
        End If
b:
        If Trim(txtServices3.Text) = "" And Trim(txtPlaceService5.Text) = "" And Trim(txtPlaceService6.Text) = "" And Trim(txtEMG5.Text) = "" And Trim(txtEMG6.Text) = "" And Trim(txtCpt5.Text) = "" And Trim(txtCpt6.Text) = "" And Trim(txtMODIFIER3.Text) = "" And Trim(txtMODIFIER3C1.Text) = "" And Trim(txtMODIFIER3C2.Text) = "" And Trim(txtMODIFIER3C3.Text) = "" And Trim(txtMODIFIER3C4.Text) = "" And Trim(txtpointer5.Text) = "" And Trim(txtpointer6.Text) = "" And Trim(txtcharges3.Text) = "" And Trim(txtDay5.Text) = "" And Trim(txtDay6.Text) = "" And Trim(txtEpsot5.Text) = "" And Trim(txtEpsot6.Text) = "" And Trim(txtEpsotId3.Text) = "" And Trim(txtrendering5.Text) = "" Then
        Else
            State()
            Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
            "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = Sql : ExecuteWithValues(txtServices3.Text, Format(DateTimePicker14.Value, LocalFormat), Format(DateTimePicker13.Value, LocalFormat), txtPlaceService5.Text, txtEMG5.Text, txtCpt5.Text, txtPlaceService6.Text, txtEMG6.Text, txtCpt6.Text, txtMODIFIER3.Text, txtMODIFIER3C1.Text, txtMODIFIER3C2.Text, txtMODIFIER3C3.Text, txtMODIFIER3C4.Text, txtpointer5.Text, txtpointer6.Text, txtcharges3.Text, Val(txtcharges3C1.Text), Val(txtcharges3C2.Text), txtDay5.Text, txtDay6.Text, txtEpsot5.Text, txtEpsot6.Text, txtEpsotId3.Text, txtrendering5.Text, txtrendering6.Text)
        End If
c:
        If Trim(txtServices4.Text) = "" And Trim(txtPlaceService7.Text) = "" And Trim(txtPlaceService8.Text) = "" And Trim(txtEMG7.Text) = "" And Trim(txtEMG8.Text) = "" And Trim(txtCpt7.Text) = "" And Trim(txtCpt8.Text) = "" And Trim(txtMODIFIER4.Text) = "" And Trim(txtMODIFIER4D1.Text) = "" And Trim(txtMODIFIER4D2.Text) = "" And Trim(txtMODIFIER4D3.Text) = "" And Trim(txtMODIFIER4D4.Text) = "" And Trim(txtpointer7.Text) = "" And Trim(txtpointer8.Text) = "" And Trim(txtcharges4.Text) = "" And Trim(txtDay7.Text) = "" And Trim(txtDay8.Text) = "" And Trim(txtEpsot7.Text) = "" And Trim(txtEpsot8.Text) = "" And Trim(txtEpsotId4.Text) = "" And Trim(txtrendering7.Text) = "" Then
        Else
            State()
            Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
            "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = Sql : ExecuteWithValues(txtServices4.Text, Format(DateTimePicker16.Value, LocalFormat), Format(DateTimePicker15.Value, LocalFormat), txtPlaceService7.Text, txtEMG7.Text, txtCpt7.Text, txtPlaceService8.Text, txtEMG8.Text, txtCpt8.Text, txtMODIFIER4.Text, txtMODIFIER4D1.Text, txtMODIFIER4D2.Text, txtMODIFIER4D3.Text, txtMODIFIER4D4.Text, txtpointer7.Text, txtpointer8.Text, txtcharges4.Text, Val(txtcharges4D1.Text), Val(txtcharges4D2.Text), txtDay7.Text, txtDay8.Text, txtEpsot7.Text, txtEpsot8.Text, txtEpsotId4.Text, txtrendering7.Text, txtrendering8.Text)
        End If
d:
        If Trim(txtServices5.Text) = "" And Trim(txtPlaceService9.Text) = "" And Trim(txtPlaceService10.Text) = "" And Trim(txtEMG9.Text) = "" And Trim(txtEMG10.Text) = "" And Trim(txtCpt9.Text) = "" And Trim(txtCpt10.Text) = "" And Trim(txtMODIFIER5.Text) = "" And Trim(txtMODIFIER5E1.Text) = "" And Trim(txtMODIFIER5E2.Text) = "" And Trim(txtMODIFIER5E3.Text) = "" And Trim(txtMODIFIER5E4.Text) = "" And Trim(txtpointer9.Text) = "" And Trim(txtpointer10.Text) = "" And Trim(txtcharges5.Text) = "" And Trim(txtDay9.Text) = "" And Trim(txtDay10.Text) = "" And Trim(txtEpsot9.Text) = "" And Trim(txtEpsot10.Text) = "" And Trim(txtEpsotId5.Text) = "" And Trim(txtrendering9.Text) = "" Then
        Else
            State()
            Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
            "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.CommandText = Sql : ExecuteWithValues(txtServices5.Text, Format(DateTimePicker18.Value, LocalFormat), Format(DateTimePicker17.Value, LocalFormat), txtPlaceService9.Text, txtEMG9.Text, txtCpt9.Text, txtPlaceService10.Text, txtEMG10.Text, txtCpt10.Text, txtMODIFIER5.Text, txtMODIFIER5E1.Text, txtMODIFIER5E2.Text, txtMODIFIER5E3.Text, txtMODIFIER5E4.Text, txtpointer9.Text, txtpointer10.Text, txtcharges5.Text, Val(txtcharges5E1.Text), Val(txtcharges5E2.Text), txtDay9.Text, txtDay10.Text, txtEpsot9.Text, txtEpsot10.Text, txtEpsotId5.Text, txtrendering9.Text, txtrendering10.Text)
        End If
e:
        If Trim(txtServices6.Text) = "" And Trim(txtPlaceService11.Text) = "" And Trim(txtPlaceService12.Text) = "" And Trim(txtEMG11.Text) = "" And Trim(txtEMG12.Text) = "" And Trim(txtCpt11.Text) = "" And Trim(txtCpt12.Text) = "" And Trim(txtMODIFIER6.Text) = "" And Trim(txtMODIFIER6F1.Text) = "" And Trim(txtMODIFIER6F2.Text) = "" And Trim(txtMODIFIER6F3.Text) = "" And Trim(txtMODIFIER6F4.Text) = "" And Trim(txtpointer11.Text) = "" And Trim(txtpointer12.Text) = "" And Trim(txtcharges6.Text) = "" And Trim(txtDay11.Text) = "" And Trim(txtDay12.Text) = "" And Trim(txtEpsot11.Text) = "" And Trim(txtEpsot12.Text) = "" And Trim(txtEpsotId6.Text) = "" And Trim(txtrendering11.Text) = "" Then Exit Sub
        State()
        Sql = "Insert Into ChargeClaim(Clam_Id,Service,ServiceFrom,ServiceTo,PlaceOfService,EMG,HcpCs,PlaceOfService1,EMG1,HcpCs1,MODIFIER,MODIFIER1,MODIFIER2,MODIFIER3,MODIFIER4,diagnosis,diagnosis1,charges,charges1,charges2,DaysUnit,DaysUnit1,Epsot,Epsot1,EpsotId,rendering,rendering1)" & _
        "Values(" & ClamId & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
        ' An exception from this insert or any earlier one leaves Insert at once. Lines already
        ' inserted are not undone here, and later lines are not attempted.
        cmd.CommandText = Sql : ExecuteWithValues(txtServices6.Text, Format(DateTimePicker20.Value, LocalFormat), Format(DateTimePicker19.Value, LocalFormat), txtPlaceService11.Text, txtEMG11.Text, txtCpt11.Text, txtPlaceService12.Text, txtEMG12.Text, txtCpt12.Text, txtMODIFIER6.Text, txtMODIFIER6F1.Text, txtMODIFIER6F2.Text, txtMODIFIER6F3.Text, txtMODIFIER6F4.Text, txtpointer11.Text, txtpointer12.Text, txtcharges6.Text, Val(txtcharges6F1.Text), Val(txtcharges6F2.Text), txtDay11.Text, txtDay12.Text, txtEpsot11.Text, txtEpsot12.Text, txtEpsotId6.Text, txtrendering11.Text, txtrendering12.Text)
    End Sub

    ''' <summary>
    ''' Binds the values to the statement's ? markers in order, as OLE DB binds them by position.
    ''' The parameters are cleared before and, in Finally, after the run, so none carries over
    ''' to the next statement on the shared command.
    ''' </summary>
    Private Sub ExecuteWithValues(ByVal ParamArray values() As Object)
        ' Clearing first drops any parameters left on the shared cmd, so the ? markers receive
        ' exactly these values in order.
        cmd.Parameters.Clear()
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        Try
            ' The affected-row count is discarded. An exception still passes to the caller once
            ' the Finally block has run.
            cmd.ExecuteNonQuery()
        Finally
            cmd.Parameters.Clear()
        End Try
    End Sub

End Class
