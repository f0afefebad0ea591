Imports System.Data.OleDb
''' <summary>
''' Combo and list helpers, message texts, the calling-screen record and the report choice read by
''' frmReport.
''' </summary>
Module RMadule

    ''' <summary>Scratch SQL text shared by the screens.</summary>
    Public Sql As String = ""

    Public msgTitle As String = "WelraNor"
    Public msgSuccess As String = "Record saved successfully. "
    Public msgEdited As String = "Record updated successfully. "
    Public msgDeleted As String = "Record deleted successfully. "
    ''' <summary>Delete question; callers append what else is removed.</summary>
    Public msgDeleteCo As String = "Are you sure you want to delete the record "

    ''' <summary>Screens that open a helper screen and are refreshed when it closes.</summary>
    Public Enum FormName
        PatientFile
        PatientMedical
        Prescription
        PatPhoto
        newpatphoto
        Appointment
        Invoice
        invoice_doctor
        invoice_insurance
        Vaccination
        LabTest
        Purchase
        Product
    End Enum
    Public Frm_Enum As FormName
    Public frmOpen As Boolean

    ''' <summary>Reports frmReport builds; an alias has the value of the report it names.</summary>
    Public Enum ReportsType
        HospStr
        TotalDaily
        AppDoc1
        AppDoc2
        InvoicesBed
        InvoicesRoon
        AdmissionsBedDoc
        AdmissionsRoonDoc
        InvoicesAllBedPat
        InvoicesAllRoomPat
        INVOICE_BRITISH_logo_Ad
        INVOICE_BRITISH_logo_Ad_TotalDaily
        TreatmentsList
        TreatmentsListProvider
        TreatmentsListType
        TreatmentsListInsurance
        TreatmentsListSpeciality
        DoctorList
        InsuranceList
        GroupList
        SpecialitiesList
        ReferralList
        SupplierList
        DiseaseList
        PatientFile
        P_Info
        D_Info
        Presc
        Appointments
        AppDoc
        AppPat
        AppPatall
        PatientMedReport
        DoctorPatient_logo
        Patient_Filstate
        PatientMedAllNames
        DocMidAllNames
        ExpensesList
        GRExp
        ExpensesGrYear
        InvoicesList
        INVOICE_BRITISH
        Balances
        reminderBalanc
        PROFIT_LOSS
        GroupsList
        GRExpCutMonth
        GrOneDocApp
        GrDoctorApp
        GrSex
        GrProvider
        GrInsurance
        GrWeight
        GrTreatment
        Gr_Nationality
        Gr_City
        GrDisease
        ProductsList
        ProductsListCategories
        ProductsListForms
        ProductsListSizes
        ProductsListStrengths
        ProductsListPrices
        Dispense
        Dispense_info
        disp_Balances
        Purchase
        Purchase_info
        PurchaseProduct
        PATIENTS_DOCTOR
        PATIENTS_INSURANCE
        PATIENTS_NATIONALITY
        PATIENTS_City
        PATIENTS_DISEASE
        PAT_country
        PAT_Genitic
        PATIENTS_country_view
        PATIENTS_Genitic_view
        PATIENTS_DISEASE_View
        PATIENTS_INSURANCE_View
        PATIENTS_NATIONALITY_View
        PATIENTS_DOCTOR_View
        PATIENTS_refferal_view
        PATIENTS_refferal
        PATIENTS_group
        PATIENTS_Group_view
        ProfitLoss
        Invoice_doc
        Invoice_treatment
        Invoice_insurance
        Invoice_provider
        PROD_RETAILPRICE
        PROD_Supp
        PRESCRIPTION_logo
        DoctorPatient
        Purchase_info_logo
        Dispense_info_logo
        INVOICE_BRITISH_logo
        Qoutation_BRITISH_logo
        INV_DOC_Graph
        INV_spec_Graph
        INV_Insu_Graph
        INV_Prov_Graph
        INV_Pay_Graph
        Inv_treat_Graph
        Graph_PresPrd
        Invoice_patient
        Invoice_Type
        Invoice_paymode
        Invoice_status
        Purchase_Supplier
        Purchase_Doctor
        Despense_doctor
        Despense_patient
        Dispense_product
        Stock
        Follow_up
        Events
        Events_unpaidexpenses
        Events_advanexpenses
        reminder_reorders
        Vaccination_List
        Vaccination_List_Owner
        Vaccination_List_Doctor
        Vaccination_List_vaccination
        Patient_LabTest
        GrLabTest
        ClaimForm
        PatientMedReportVet
        Invoice_group
        DocList
        ' Names that frmReport reads; Expenses and GrInvoice get no report (no screen of this source reaches them).
        Reciept
        inv_List_Doctors
        Expenses
        GrInvoice
        Medical_Vatiels
        ' Names that callers use for a report frmReport builds under another name.
        HospitalStracture = HospStr
        AppointmentRoom = InvoicesRoon
        AppointmentBed = InvoicesBed
        AppointmentPetientRoom = InvoicesAllRoomPat
        AppointmentPetientBed = InvoicesAllBedPat
        AppointmentDoctor = AdmissionsRoonDoc
        AppointmentDoctor1 = AdmissionsBedDoc
        Claim = ClaimForm
        InsuranceCompanies = InsuranceList
        GrNationality = Gr_Nationality
        Grpat_City = Gr_City
        GrProviderpat = GrProvider
        GRPatientGroups = GrInsurance
        groups = GroupsList
        Specialities = SpecialitiesList
        Treatment = TreatmentsList
        TreatmentTR = TreatmentsListType
        TreatmentINC = TreatmentsListInsurance
        Treatmentspec = TreatmentsListSpeciality
        TreatmentGR = TreatmentsListProvider
        Product = ProductsList
        ProdCat = ProductsListCategories
        ProdForm = ProductsListForms
        ProdSize = ProductsListSizes
        ProdStrength = ProductsListStrengths
        ProdPrice = ProductsListPrices
        ProdRetailPrice = PROD_RETAILPRICE
        Prodsupp = PROD_Supp
        PatFileStateName = Patient_Filstate
        Patient_Doctor = PATIENTS_DOCTOR
        Patient_Insurance = PATIENTS_INSURANCE
        Patient_Disease = PATIENTS_DISEASE
        Patients_Referral = PATIENTS_refferal
        Patient_Group = PATIENTS_group
        Genitic = PAT_Genitic
        Country = PAT_country
        Patient_City = PATIENTS_City
        Patient_DoctorView = PATIENTS_DOCTOR_View
        Patient_InsuranceView = PATIENTS_INSURANCE_View
        Patient_NationalityView = PATIENTS_NATIONALITY_View
        Patient_DiseaseView = PATIENTS_DISEASE_View
        Genitic_view = PATIENTS_Genitic_view
        Country_view = PATIENTS_country_view
        Patient_Referral_view = PATIENTS_refferal_view
        Patient_Group_view = PATIENTS_Group_view
        DocPresDiffPatnt = DoctorPatient_logo
        DoctorPatientMedReportttt = PatientMedReport
        Prescription = Presc
        LabTest = Patient_LabTest
        Vaccination = Vaccination_List
        Vaccination_Owner = Vaccination_List_Owner
        Vaccination_Doctor = Vaccination_List_Doctor
        Vaccination_Vaccination = Vaccination_List_vaccination
        Disease = DiseaseList
        remind_follow = Follow_up
        Invoices = InvoicesList
        invoices_patient = Invoice_patient
        invoice_dtreatment = Invoice_treatment
        invoice_doctor = Invoice_doc
        invoices_pay = Invoice_paymode
        invoices_type = Invoice_Type
        invoices_status = Invoice_status
        invGroubbyCompany = Invoice_group
        PBalance = Balances
        graph_pres_prod = Graph_PresPrd
    End Enum
    Public Gd_Report As ReportsType
    ''' <summary>Crystal record-selection formula for the next report.</summary>
    Public Gs_SelectionFormula As String = ""
    Public CrptDateFrom, CrptDateTo As Date
    Public CrptDoctor As Object
    Public SumDailyTotal, SumDilyDiscount As Double
    Public Employee As Object
    Public PP_Name As String = ""
    Public FromL, ToL As String

    ''' <summary>A list entry: shows Name and carries the row's code.</summary>
    Public Class ComboItem
        Public Code As Object
        Public Name As String
        Public Sub New(ByVal code As Object, ByVal name As String)
            Me.Code = code
            Me.Name = name
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' Refills a ComboBox or CheckedListBox: firstItem (code 0) when not empty, then one entry per
    ''' row of sql (code, name), then selects entry index.
    ''' </summary>
    Public Sub LoadCombo(ByVal list As Object, ByVal table As String, ByVal sql As String, ByVal firstItem As String, Optional ByVal index As Integer = 0)
        LoadComboAdd(list, table, sql, firstItem, Nothing, index)
    End Sub

    ''' <summary>As LoadCombo, with addItem (code 0) as entry 1.</summary>
    Public Sub LoadComboAdd(ByVal list As Object, ByVal table As String, ByVal sql As String, ByVal firstItem As String, ByVal addItem As String, Optional ByVal index As Integer = 0)
        Dim items As IList = list.Items
        items.Clear()
        If firstItem <> "" Then items.Add(New ComboItem(0, firstItem))
        If addItem IsNot Nothing Then items.Add(New ComboItem(0, addItem))
        If cn.State <> ConnectionState.Open Then State()
        Dim rows As New OleDbCommand
        rows.Connection = cn
        rows.CommandText = sql
        Dim rd As OleDbDataReader = rows.ExecuteReader
        While rd.Read
            items.Add(New ComboItem(rd(0), rd(1).ToString))
        End While
        rd.Close()
        If items.Count > index Then list.SelectedIndex = index
    End Sub

    ''' <summary>Code of entry index (-1: the selected entry); 0 for none.</summary>
    Public Function GetItemData(ByVal list As Object, Optional ByVal index As Integer = -1) As Object
        Dim items As IList = list.Items
        If index = -1 Then index = list.SelectedIndex
        If index < 0 OrElse index >= items.Count OrElse Not TypeOf items(index) Is ComboItem Then Return 0
        Return CType(items(index), ComboItem).Code
    End Function

    Private Function IsItem(ByVal item As Object, ByVal code As Object, ByVal text As String) As Boolean
        Return TypeOf item Is ComboItem AndAlso (Trim(Convert.ToString(CType(item, ComboItem).Code)) = Trim(Convert.ToString(code)) OrElse (text <> "" AndAlso item.ToString = text))
    End Function

    ''' <summary>Selects the entry whose code is code (or whose name is text); none when no entry fits.</summary>
    Public Sub SelectCombo(ByVal list As Object, ByVal code As Object, Optional ByVal text As String = "")
        Dim items As IList = list.Items
        For i As Integer = 0 To items.Count - 1
            If IsItem(items(i), code, text) Then
                list.SelectedIndex = i
                Exit Sub
            End If
        Next
        list.SelectedIndex = -1
    End Sub

    ''' <summary>Sets the check of the entries whose code is code (or whose name is text).</summary>
    Public Sub CheckItem(ByVal list As CheckedListBox, ByVal checked As Boolean, ByVal code As Object, ByVal text As String)
        For i As Integer = 0 To list.Items.Count - 1
            If IsItem(list.Items(i), code, text) Then list.SetItemChecked(i, checked)
        Next
    End Sub

End Module
