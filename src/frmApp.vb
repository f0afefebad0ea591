Imports System.Data.OleDb
''' <summary>
''' Daily appointments board: the appointments of one doctor on one day, one row each in its
''' status colour. A click on a row opens it in FrmAPP_Info; a click on the empty last row books a
''' new one.
''' </summary>
Public Class frmApp
    Dim HasInvoice As Color = Color.Khaki
    ' The rows of the board, in grid order (the last grid row, the empty one, has none).
    Dim Apps As New DataTable

    ''' <summary>
    ''' Closing this form also closes FrmAPP_Info.
    ''' </summary>
    Private Sub frmApp_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        FrmAPP_Info.Close()
    End Sub

    Private Sub MyAppointments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplyFormat(DtPicker)
        LoadCombo(cmbdoc, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", 0)
        ' Index 0 is "-Select-", so index 1 is the first doctor.
        If cmbdoc.Items.Count > 1 Then cmbdoc.SelectedIndex = 1
    End Sub

    Private Sub cmbdoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbdoc.SelectedIndexChanged, DtPicker.ValueChanged
        Lsub_Refresh()
    End Sub

    ''' <summary>
    ''' Reloads the board for its current doctor and date. On a board that was never shown no doctor
    ''' is chosen, so it lists nothing.
    ''' </summary>
    Public Sub Lsub_Refresh()
        Me.Cursor = Cursors.WaitCursor
        If dbs.Tables.Contains("SQLAPP") Then dbs.Tables.Remove("SQLAPP")
        State()
        ' Invoices counts the invoices made for the appointment (Inv_Paid_App, set by FrmAPP_Info's
        ' Invoice).
        Dim AppAd As New OleDbDataAdapter("SELECT appointments.*, PATIENT_DETAILS.patient_firstname+' '+IIF(isnull(patient_mi),'',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname) AS Patient, " & _
            "PATIENT_DETAILS.patient_mobile, App_Status.Status, App_Status.Color, (select count(*) from Invoices where Inv_Paid_App = appointments.appId) AS Invoices " & _
            "FROM (appointments INNER JOIN PATIENT_DETAILS ON appointments.app_patientId = PATIENT_DETAILS.patientId) INNER JOIN App_Status ON appointments.app_status = App_Status.StatusId " & _
            "WHERE app_doctor = ? AND app_date_modified = ? ORDER BY app_time_from", cn)
        AppAd.SelectCommand.Parameters.AddWithValue("@Doctor", GetItemData(cmbdoc))
        AppAd.SelectCommand.Parameters.AddWithValue("@Day", DtPicker.Value.Date)
        AppAd.Fill(dbs, "SQLAPP")
        Apps = dbs.Tables("SQLAPP")
        grd_Apps.Rows.Clear()
        For Each App As DataRow In Apps.Rows
            Dim i As Integer = grd_Apps.Rows.Add(Format(App("app_time_from"), "HH:mm"), Format(App("app_time_to"), "HH:mm"), App("Patient"), App("Status"), App("Notes"))
            If App("Invoices") > 0 Then grd_Apps.Rows(i).DefaultCellStyle.BackColor = HasInvoice Else grd_Apps.Rows(i).DefaultCellStyle.BackColor = Color.FromArgb(App("Color"))
        Next
        grd_Apps.Rows.Add()
        ' No row is highlighted, so each shows its colour.
        grd_Apps.ClearSelection()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens FrmAPP_Info anew for the clicked row. Its Load resets every field, so they are set after
    ''' Show: the date and doctor (which build the slot lists), then the appointment's own values.
    ''' </summary>
    Private Sub grd_Apps_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grd_Apps.CellClick
        If e.RowIndex < 0 Then Exit Sub
        FrmAPP_Info.Close()
        FrmAPP_Info.Show()
        FrmAPP_Info.DtPicker.Value = DtPicker.Value.Date
        SelectCombo(FrmAPP_Info.cmbDoctor, GetItemData(cmbdoc))
        If e.RowIndex >= Apps.Rows.Count Then Exit Sub
        Dim App As DataRow = Apps.Rows(e.RowIndex)
        FrmAPP_Info.AppID = App("appId")
        FrmAPP_Info.PatientId = App("app_patientId")
        FrmAPP_Info.txtPatient.Text = App("Patient")
        ' Typing the name opened the patient search; the patient is already known.
        FrmAPP_Info.pPoss.Visible = False
        FrmAPP_Info.gridResult.Visible = False
        FrmAPP_Info.Label68.Visible = False
        FrmAPP_Info.TxtMobile.Text = App("patient_mobile") & ""
        FrmAPP_Info.CmbFrom.Text = Format(App("app_time_from"), "HH:mm")
        FrmAPP_Info.CmbTo.Text = Format(App("app_time_to"), "HH:mm")
        SelectCombo(FrmAPP_Info.CmbStatus, App("app_status"))
        FrmAPP_Info.TxtNotes.Text = App("Notes") & ""
        FrmAPP_Info.ISEDIT = True
        FrmAPP_Info.TXTFORM = Format(App("app_time_from"), "t")
        ' Follow-up refuses an earlier date, and the same time on the same date.
        FrmAPP_Info.Dt = FrmAPP_Info.DtPicker.Value
        FrmAPP_Info.StrFrom = FrmAPP_Info.CmbFrom.Text
        FrmAPP_Info.cmdSave.Enabled = False
        FrmAPP_Info.cmdEdit.Enabled = True
        FrmAPP_Info.CmdFollow.Enabled = True
        FrmAPP_Info.CmdInvoice.Enabled = App("Invoices") = 0
    End Sub
End Class
