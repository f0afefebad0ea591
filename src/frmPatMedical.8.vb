' Resets and toggles visibility on a group of thirty-two numbered selection controls (RD1 to RD32)
' and thirty-two numbered text boxes (TXt1 to TXT32) on the patient medical form, plus the shared
' caption Label33. unCheckradio returns every RD control to an unchecked, standard-looking state.
' Visbletxt hides every text box and the caption, then optionally reveals the caption and one
' chosen box, so at most one box is visible afterwards. AllTextVisble performs only the hiding
' half. Button3 hands control to LoadRadio, which is defined elsewhere in the class.
Partial Public Class frmPatMedical
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears all thirty-two RD controls the same way, setting Checked to False, FlatStyle to
    ''' Standard and BackColor to Nothing. Any control added beyond RD32 must be added here by hand,
    ''' or it will keep its old state after a reset.
    ''' </summary>
    Private Sub unCheckradio()
        RD1.Checked = False
        RD1.FlatStyle = FlatStyle.Standard
        ' In Visual Basic, Nothing assigned to a Color gives Color.Empty. For a WinForms control,
        ' an empty BackColor means the control shows its parent's background again instead of
        ' keeping any colour set earlier.
        RD1.BackColor = Nothing
        RD2.Checked = False
        RD2.FlatStyle = FlatStyle.Standard
        RD2.BackColor = Nothing
        RD3.Checked = False
        RD3.FlatStyle = FlatStyle.Standard
        RD3.BackColor = Nothing
        RD4.Checked = False
        RD4.FlatStyle = FlatStyle.Standard
        RD4.BackColor = Nothing
        RD5.Checked = False
        RD5.FlatStyle = FlatStyle.Standard
        RD5.BackColor = Nothing
        RD6.Checked = False
        RD6.FlatStyle = FlatStyle.Standard
        RD6.BackColor = Nothing
        RD7.Checked = False
        RD7.FlatStyle = FlatStyle.Standard
        RD7.BackColor = Nothing
        RD8.Checked = False
        RD8.FlatStyle = FlatStyle.Standard
        RD8.BackColor = Nothing
        RD9.Checked = False
        RD9.FlatStyle = FlatStyle.Standard
        RD9.BackColor = Nothing
        RD10.Checked = False
        RD10.FlatStyle = FlatStyle.Standard
        RD10.BackColor = Nothing
        RD11.Checked = False
        RD11.FlatStyle = FlatStyle.Standard
        RD11.BackColor = Nothing
        RD12.Checked = False
        RD12.FlatStyle = FlatStyle.Standard
        RD12.BackColor = Nothing
        RD13.Checked = False
        RD13.FlatStyle = FlatStyle.Standard
        RD13.BackColor = Nothing
        RD14.Checked = False
        RD14.FlatStyle = FlatStyle.Standard
        RD14.BackColor = Nothing
        RD15.Checked = False
        RD15.FlatStyle = FlatStyle.Standard
        RD15.BackColor = Nothing
        RD16.Checked = False
        RD16.FlatStyle = FlatStyle.Standard
        RD16.BackColor = Nothing
        RD17.Checked = False
        RD17.FlatStyle = FlatStyle.Standard
        RD17.BackColor = Nothing
        RD18.Checked = False
        RD18.FlatStyle = FlatStyle.Standard
        RD18.BackColor = Nothing
        RD19.Checked = False
        RD19.FlatStyle = FlatStyle.Standard
        RD19.BackColor = Nothing
        RD20.Checked = False
        RD20.FlatStyle = FlatStyle.Standard
        RD20.BackColor = Nothing
        RD21.Checked = False
        RD21.FlatStyle = FlatStyle.Standard
        RD21.BackColor = Nothing
        RD22.Checked = False
        RD22.FlatStyle = FlatStyle.Standard
        RD22.BackColor = Nothing
        RD23.Checked = False
        RD23.FlatStyle = FlatStyle.Standard
        RD23.BackColor = Nothing
        RD24.Checked = False
        RD24.FlatStyle = FlatStyle.Standard
        RD24.BackColor = Nothing
        RD25.Checked = False
        RD25.FlatStyle = FlatStyle.Standard
        RD25.BackColor = Nothing
        RD26.Checked = False
        RD26.FlatStyle = FlatStyle.Standard
        RD26.BackColor = Nothing
        RD27.Checked = False
        RD27.FlatStyle = FlatStyle.Standard
        RD27.BackColor = Nothing
        RD28.Checked = False
        RD28.FlatStyle = FlatStyle.Standard
        RD28.BackColor = Nothing
        RD29.Checked = False
        RD29.FlatStyle = FlatStyle.Standard
        RD29.BackColor = Nothing
        RD30.Checked = False
        RD30.FlatStyle = FlatStyle.Standard
        RD30.BackColor = Nothing
        RD31.Checked = False
        RD31.FlatStyle = FlatStyle.Standard
        RD31.BackColor = Nothing
        RD32.Checked = False
        RD32.FlatStyle = FlatStyle.Standard
        RD32.BackColor = Nothing
    End Sub

    ''' <summary>
    ''' Passes the fixed argument 1 to LoadRadio; what that value selects is decided inside
    ''' LoadRadio.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        LoadRadio(1)
    End Sub

    ''' <summary>
    ''' Shows the text box passed in as txt and hides all the others, or hides everything when All
    ''' is True. num is used only in the caption text. The caller must pass one of TXt1 to TXT32,
    ''' otherwise that box stays visible alongside whatever this method leaves shown.
    ''' </summary>
    Private Sub Visbletxt(ByVal txt As TextBox, ByVal visbleStatue As Boolean, ByVal num As Integer, Optional ByVal All As Boolean = False)
        ' Hiding every box before touching txt is what keeps only one box visible at a time.
        ' Without this step, a box shown by an earlier call would stay on screen.
        TXt1.Visible = False
        TXt2.Visible = False
        TXt3.Visible = False
        Txt4.Visible = False
        txt5.Visible = False
        TXT6.Visible = False
        Txt7.Visible = False
        TXt8.Visible = False
        TXT9.Visible = False
        TXT10.Visible = False
        TXT11.Visible = False
        TXT12.Visible = False
        TXT13.Visible = False
        TXT14.Visible = False
        TXT15.Visible = False
        TXT16.Visible = False
        TXT17.Visible = False
        TXT18.Visible = False
        TXT19.Visible = False
        TXT20.Visible = False
        TXT21.Visible = False
        TXT22.Visible = False
        TXT23.Visible = False
        TXt24.Visible = False
        TXT25.Visible = False
        TXT26.Visible = False
        TXT27.Visible = False
        TXT28.Visible = False
        TXT29.Visible = False
        TXT30.Visible = False
        TXT31.Visible = False
        TXT32.Visible = False
        Me.Label33.Visible = False
        ' When All is False, the caption is always shown, even if visbleStatue is False. In that
        ' case the label appears with no text box under it.
        If All = False Then
            Me.Label33.Visible = True
            ' For num = 5, the caption reads "Details For Teeth ( 5  )", with two spaces before
            ' the closing parenthesis.
            Me.Label33.Text = "Details For Teeth ( " & num & "  )"
            txt.Visible = visbleStatue
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this hides all thirty-two text boxes and Label33, with the same result as
    ''' calling Visbletxt with All set to True.
    ''' </summary>
    Private Sub AllTextVisble()
        TXt1.Visible = False
        TXt2.Visible = False
        TXt3.Visible = False
        Txt4.Visible = False
        txt5.Visible = False
        TXT6.Visible = False
        Txt7.Visible = False
        TXt8.Visible = False
        TXT9.Visible = False
        TXT10.Visible = False
        TXT11.Visible = False
        TXT12.Visible = False
        TXT13.Visible = False
        TXT14.Visible = False
        TXT15.Visible = False
        TXT16.Visible = False
        TXT17.Visible = False
        TXT18.Visible = False
        TXT19.Visible = False
        TXT20.Visible = False
        TXT21.Visible = False
        TXT22.Visible = False
        TXT23.Visible = False
        TXt24.Visible = False
        TXT25.Visible = False
        TXT26.Visible = False
        TXT27.Visible = False
        TXT28.Visible = False
        TXT29.Visible = False
        TXT30.Visible = False
        TXT31.Visible = False
        TXT32.Visible = False
        Me.Label33.Visible = False
    End Sub

End Class
