' Prepares the patient file form when it opens and clears a shared report value when it closes.
' Load colours the buttons and formats the date pickers. It fills the entry and search combos from
' lookup tables and resets the search query state and counters. It then calls loadClinicData,
' which reads the setup table to decide how patient file numbers are produced. Button states and
' permission checks are applied afterwards, and FLoad is True only while Load runs. loadClinicData
' reads through the shared cmd and Dr objects after calling State.
#Region "Imports"
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
#End Region

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

    Private Sub frmPatFile_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Empties RMadule.Gs_SelectionFormula on close, so whatever this form left there does not
        ' carry over to the next code that reads it.
        RMadule.Gs_SelectionFormula = ""
    End Sub
    Private Sub frmPatFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set here and cleared only on the last line of Load, so it marks the whole loading phase.
        FLoad = True
#Region "design"
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = Color.White
        cmdSearch.BackColor = colors.cmd_search
        cmdPriList.BackColor = colors.cmd_print
        cmdPriPatient.BackColor = colors.cmd_print
        cmdDelete.BackColor = colors.cmd_delete
        cmdgr.BackColor = colors.cmd_print
#End Region
        MainModule.ApplyFormat(dtpBirth)
        MainModule.ApplyFormat(Dtfrom)
        MainModule.ApplyFormat(Dtto)
        ' The LoadComboAdd calls add a "-Add New-" entry beside the "-Select-" placeholder; plain
        ' LoadCombo calls get only the placeholder.
        RMadule.LoadComboAdd(cmbGroup, "groubs", "select groub_id as code,groub_name as name from groubs order by groub_name", "-Select-", "-Add New-", 0)
        RMadule.LoadCombo(cmbSex, "sex", "select sexid as code,sex as name from sex order by sex", "Select", 0)
        RMadule.LoadCombo(cmbTitle, "TITLES", "select TitleId as code,Title as name from TITLES order by Title", "Select", 0)
        RMadule.LoadCombo(cmbCountry, "Country", "select locationId as code,location as name from Country order by location", "-Select-", 0)
        RMadule.LoadCombo(cmbNationality, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        ' Employees with designation 2 are excluded, and the display name joins first and last
        ' name with a space inside the SQL.
        RMadule.LoadComboAdd(cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  order by emp_firstname", "-Select-", "-Add New-", 0)
        RMadule.LoadComboAdd(cmbInsurance, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", "-Add New-", 0)
        RMadule.LoadComboAdd(cmbReferral, "Referral", "select refId as code,ref_name as name from Referral order by ref_name", "-Select-", "-Add New-", 0)
        ' The disease list gets "Select All" as its first entry instead of a selection
        ' placeholder.
        RMadule.LoadCombo(clbDisease, "DISEASES", "select diseaseId as code,disease_name as name from DISEASES order by disease_name", "Select All", 0)
        RMadule.LoadCombo(cmbmarital, "Marital_status", "select Id as code,Marital as name from Marital_status order by Marital", "-Select-", 0)
        RMadule.LoadCombo(Cmbrelation, "Relation_Ins", "select Id as code,Relation as name from Relation_Ins order by Relation", "-Select-", 0)
        RMadule.LoadCombo(CmbOtherStatus, "Other_Status", "select Id as code,Status as name from Other_Status order by Status", "-Select-", 0)
        ' The base search query and an empty condition are reset on every load, together with the
        ' counters below.
        SelectQ = "Select * from Patient_Details "
        SCond = ""
        firstLoad1 = 0
        firstLoad2 = 0
        firstLoad3 = 0
        firstLoad4 = 0
        firstLoad5 = 0
        firstLoad6 = 0
        firstLoad7 = 0
        NameS = 0
        RMadule.LoadCombo(cmbGenitic, "Genitic", "select id as code,Genitic as name from Genitic order by Genitic", "-Select-", 0)
        ' The search-side combos reuse the entry lookups but never offer "-Add New-".
        RMadule.LoadCombo(cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2   order by emp_firstname", "-Select-", 0)
        RMadule.LoadCombo(cmbSeGroup, "groubs", "select groub_id as code,groub_name as name from groubs order by groub_name", "-Select-", 0)
        RMadule.LoadCombo(cmbSeInsuCo, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", 0)
        RMadule.LoadCombo(cmbSeSex, "sex", "select sexid as code,sex as name from sex order by sex", "-Select-", 0)
        RMadule.LoadCombo(cmbSeCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        ' Runs before the Edit and Delete buttons are disabled below, so those settings take
        ' effect after the ones made inside it.
        Call loadClinicData()
        Cmbgraph.SelectedIndex = 0
        FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
        ' Missing permissions only disable these combos; they still hold their loaded items.
        If Not Access_Insurance Then
            cmbInsurance.Enabled = False
        End If
        If Not Access_Providers Then
            cmbGroup.Enabled = False
        End If
        Button4.Visible = False
        Button3.Visible = False
        ' The three pickers are formatted again after loadClinicData, which also applies
        ' CL_DateFormat to dtpBirth.
        MainModule.ApplyFormat(dtpBirth)
        MainModule.ApplyFormat(Dtfrom)
        MainModule.ApplyFormat(Dtto)
        ' Index 1 needs at least two items in each list, otherwise setting SelectedIndex throws
        ' ArgumentOutOfRangeException.
        cmbrec.SelectedIndex = 1
        cmbpn.SelectedIndex = 1
        FLoad = False
    End Sub
    Private Sub loadClinicData()
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        ' Read is called before HasRows is checked, and only the first setup row is used.
        Dr.Read()
        If Dr.HasRows Then
            Gd_Patient_File_No = Dr("setup_patient_file_no")
            Gs_Patient_File_Prefix = Dr("setup_patient_file_prefix")
        Else
            ' With no setup row, file numbering falls back to FileNoNone with an empty prefix.
            Gd_Patient_File_No = FileNoType.FileNoNone
            Gs_Patient_File_Prefix = ""
        End If
        ' The file number box is editable only in manual mode.
        txtFile.Enabled = Gd_Patient_File_No = FileNoType.FileNoManual
        ' The generator receives the table, the number column, the numbering mode and the prefix.
        txtFile.Text = Gfn_GenerateFileNo("patient_details", "patient_regno", Gd_Patient_File_No, Gs_Patient_File_Prefix)
        CL_DateFormat(dtpBirth)
        CL_DateFormat(dtpEntry)
        cmbSePatient.SelectedIndex = 1
        cmbGroupBy.SelectedIndex = 0
        ' Resets the search area to one visible text box at width 191 and hides the last-name
        ' field.
        txtSePatient.Width = 191
        txtSePatient.Visible = True
        PatLastName.Visible = False
        ' The grid is refreshed before the button states are set.
        Call gridView()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False
    End Sub
End Class
