''' <summary>
''' Report viewer form. The caller sets Gd_Report, and any date, doctor or invoice globals the
''' chosen report needs, before showing this form. The chosen report is built on each Load and
''' handed to rptViewer.
''' </summary>
Public Class frmReport
    ''' <summary>
    ''' myTab is only the loop variable for the table relocation pass. myText is the window caption
    ''' chosen in Load.
    ''' </summary>
    Dim myTab As CrystalDecisions.CrystalReports.Engine.Table, myText As String = ""
    ''' <summary>
    ''' crpt holds the report only while Load runs. After it is handed to the viewer it is set back
    ''' to Nothing.
    ''' </summary>
    Dim crpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Steps run in this order: pick the report class, set the caption, point every main table at
    ''' appPath, fill parameters, apply the selection filter, then display. Parameters and the
    ''' filter need crpt to exist, so the Select must come first.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gd_Report must be one of the values listed below. With any other value crpt stays
        ' Nothing, and the table loop that follows throws. Several report types share a caption,
        ' for example "Doctor & Stuff" and "Admissions Graph", so the caption alone does not
        ' identify the report.
        Select Case Gd_Report

            ' HospStr is one of the reports that gets no SetParameterValue call below, so what it
            ' prints depends only on the report's own design and on Gs_SelectionFormula.
            Case ReportsType.HospStr
                crpt = New CrptHospitalStracture
                myText = "Hospital Structure"
            ' TotalDaily is the only Case that later gets date_from, date_to, TotalAmounts and
            ' TotalDiscount. CrptDateFrom, CrptDateTo, SumDailyTotal and SumDilyDiscount must
            ' therefore all be set before this form is shown.
            Case ReportsType.TotalDaily
                crpt = New CrptCompanyDeposit
                myText = "Companies Deposit"
            ' AppDoc1 and AppDoc2 share the caption "Admissions Graph" but build different report
            ' classes. Each later gets the DateFrom/DateTo pair from CrptDateFrom and CrptDateTo.
            Case ReportsType.AppDoc1
                crpt = New crptGROneDoc1
                myText = "Admissions Graph"
            Case ReportsType.AppDoc2
                crpt = New crptGROneDoc2
                myText = "Admissions Graph"
            ' The enum member is spelled InvoicesRoon in the Case below, and that spelling must be
            ' kept for the match to compile. These admissions lists get no parameters here, so any
            ' filtering comes from Gs_SelectionFormula.
            Case ReportsType.InvoicesBed
                crpt = New crptAppointmentBed
                myText = "Admissions For Bed"
            Case ReportsType.InvoicesRoon
                crpt = New crptAppointmentRoom
                myText = "Admissions For Rooms"
            ' AdmissionsBedDoc reuses the caption of InvoicesBed ("Admissions For Bed Report") but
            ' builds a doctor-grouped class, so two windows with the same title can show different
            ' layouts.
            Case ReportsType.AdmissionsBedDoc
                crpt = New crptAppointmentDoctor
                myText = "Admissions For Bed"
            Case ReportsType.AdmissionsRoonDoc
                crpt = New crptAppointmentDoctor2
                myText = "Admissions For Rooms"
            Case ReportsType.InvoicesAllBedPat
                crpt = New crptAppointmentPatientBed
                myText = "Admissions For Bed By Patient"
            Case ReportsType.InvoicesAllRoomPat
                crpt = New crptAppointmentPatientRoom
                myText = "Admissions For Room By Patient"
            ' The trailing space in "In-patient " and "Total In-Patient " carries into the
            ' caption, giving "In-patient  Report" with two spaces. Neither of these invoice
            ' layouts gets a parameter in this method.
            Case ReportsType.INVOICE_BRITISH_logo_Ad
                crpt = New CRT_INVOICE_BRITISH_logo_Ad
                myText = "In-patient "
            Case ReportsType.INVOICE_BRITISH_logo_Ad_TotalDaily
                crpt = New CRT_INVOICE_BRITISH_logo_Ad_TotalDaily
                myText = "Total In-Patient "

            ' The five charges-list reports from here to TreatmentsListSpeciality differ only in
            ' grouping (companies, treatment, insurance, speciality). None of them gets a
            ' parameter below.
            Case ReportsType.TreatmentsList
                crpt = New crptTreatment
                myText = "Charges List"
            Case ReportsType.TreatmentsListProvider
                crpt = New crptTreatmentGR
                myText = "Charges List By Companies"
            Case ReportsType.TreatmentsListType
                crpt = New crptTreatmentTR
                myText = "Charges List By Treatment"
            Case ReportsType.TreatmentsListInsurance
                crpt = New crptTreatmentINC
                myText = "Charges List By Insurance"
            Case ReportsType.TreatmentsListSpeciality
                crpt = New crptTreatmentspec
                myText = "Charges List By Speciality"

            ' "Doctor & Stuff" is the caption for DoctorList and also for D_Info, AppPat,
            ' AppPatall, DocMidAllNames, INVOICE_BRITISH, PROFIT_LOSS and GrTreatment. A window
            ' titled "Doctor & Stuff Report" can be any of these eight.
            Case ReportsType.DoctorList
                crpt = New crptDoctorStuff
                myText = "Doctor & Stuff"

            Case ReportsType.InsuranceList
                crpt = New crptInsuranceCompanies
                myText = "Insurances List"

            Case ReportsType.GroupList
                crpt = New crptPatientGroup
                myText = "Patient Groups Details"

            Case ReportsType.SpecialitiesList
                crpt = New crptSpecialities
                myText = "Specialities List"

            Case ReportsType.ReferralList
                crpt = New crptReferral
                myText = "Referrals List"

            Case ReportsType.SupplierList
                crpt = New crptSuppliers
                myText = "Suppliers List"

            Case ReportsType.DiseaseList
                crpt = New crptDisease
                myText = "Disease"
            ' PatientFile and P_Info both produce "Patient File Report" from different classes.
            ' Neither gets a parameter, so the record shown is picked only by the selection
            ' formula the caller supplies.
            Case ReportsType.PatientFile
                crpt = New crptPatientFile
                myText = "Patient File"

            Case ReportsType.P_Info
                crpt = New crptPatientInfo
                myText = "Patient File"
            Case ReportsType.D_Info
                crpt = New crptPatientMedical
                myText = "Doctor & Stuff"
            Case ReportsType.Presc
                crpt = New crptPres
                myText = "Prescription"
            ' Appointments and AppDoc are two of the four reports that the later shared Select
            ' fills with DateFrom and DateTo.
            Case ReportsType.Appointments
                crpt = New crptApp
                myText = "Appointments"
            Case ReportsType.AppDoc
                crpt = New crptAppointmentAll
                myText = "Appointments By Doctor"
            Case ReportsType.AppPat
                crpt = New crptAppointmentPatntl
                myText = "Doctor & Stuff"

            Case ReportsType.AppPatall
                crpt = New crptAppointmentAllPatnt
                myText = "Doctor & Stuff"

            Case ReportsType.PatientMedReport
                crpt = New DoctorPatientMedReport
                myText = "Patient Medical Report"
            Case ReportsType.Medical_Vatiels
                crpt = New CrptMedical_Vatiels
                myText = "Without Vitals"
            Case ReportsType.DoctorPatient_logo
                crpt = New DocPresDiffPatnt

                myText = "Prescriptions"
            Case ReportsType.Patient_Filstate
                crpt = New crptPatFileStateName
                myText = "Patients List"

            Case ReportsType.PatientMedAllNames
                crpt = New crptPatMidAllNames
                myText = "Patient Medical"

            Case ReportsType.DocMidAllNames
                crpt = New crptDocMidAllNames
                myText = "Doctor & Stuff"

            Case ReportsType.ExpensesList
                crpt = New crptexpenses
                myText = "Expenses List"

            Case ReportsType.GRExp
                crpt = New crptGRExp
                myText = "Expenses"
            Case ReportsType.ExpensesGrYear
                crpt = New CrptGrExpYear
                myText = "Expenses"

            Case ReportsType.InvoicesList
                crpt = New Crptinvoices
                myText = "Invoices List"

            ' INVOICE_BRITISH gets no Pm-INVOICES.inv_id parameter, unlike INVOICE_BRITISH_logo,
            ' so its invoice choice rests on Gs_SelectionFormula.
            Case ReportsType.INVOICE_BRITISH
                crpt = New CRT_INVOICE_BRITISH
                myText = "Doctor & Stuff"

            Case ReportsType.Balances
                crpt = New CRT_BALANCES
                myText = "Invoices Balance"
            Case ReportsType.reminderBalanc
                crpt = New CRT_BALANCES_reminder
                myText = "Invoices Balance"
            ' PROFIT_LOSS is a different enum member and class from ProfitLoss further down. Only
            ' PROFIT_LOSS receives DateFrom, DateTo and Doctor in the parameter section.
            Case ReportsType.PROFIT_LOSS
                crpt = New CRT_PROFIT_LOSS
                myText = "Doctor & Stuff"
            Case ReportsType.GroupsList
                crpt = New Crptgroup
                ' The caption text has two spaces before "List", so the title reads "Groups'  List
                ' Report".
                myText = "Groups'  List"
            Case ReportsType.GRExpCutMonth
                crpt = New crptGRExpcateg_month
                myText = "Expenses"
            ' GrOneDocApp and GrDoctorApp are the two graph members of the shared appointment Case
            ' below, so both need the DateFrom and DateTo parameters defined.
            Case ReportsType.GrOneDocApp
                crpt = New crptGROneDocApp
                myText = "Appointments"
            Case ReportsType.GrDoctorApp
                crpt = New crptGRDoctorApp
                myText = "Appointments"
            Case ReportsType.GrSex
                crpt = New crptGRSex
                myText = "Patients/Sex"
            Case ReportsType.GrProvider
                crpt = New crptGRPatProvider
                myText = "Patient/Companies"
            Case ReportsType.GrInsurance
                crpt = New crptGRPatInsurance
                myText = "Patient/Insurance"
            Case ReportsType.GrWeight
                crpt = New crptGRWeight
                myText = "Biologic"
            Case ReportsType.GrTreatment
                crpt = New crptGRTreatment
                myText = "Doctor & Stuff"
            ' These Gr_ graph reports (nationality, city, and the GrDisease after them) are built
            ' without parameters. Their data range, if any, comes from Gs_SelectionFormula.
            Case ReportsType.Gr_Nationality
                crpt = New CrptGrNationality
                myText = "Patients/Nationality"
            Case ReportsType.Gr_City
                crpt = New CrptGrpat_City
                myText = "Patients/City"
            Case ReportsType.GrDisease
                crpt = New crptGRDisease
                myText = "Patients/Disease"

            ' The product list variants from here to ProductsListPrices only switch the report
            ' class and caption, and none of them is given parameters later.
            Case ReportsType.ProductsList
                crpt = New crptProduct
                myText = "Products List"

            Case ReportsType.ProductsListCategories
                crpt = New crptProdCat
                myText = "Products List By Category"

            Case ReportsType.ProductsListForms
                crpt = New crptProdForm
                myText = "Products List By Form"

            Case ReportsType.ProductsListSizes
                crpt = New crptProdSize
                myText = "Products List By Size"

            Case ReportsType.ProductsListStrengths
                crpt = New crptProdStrength
                myText = "Products List By Strength"

            Case ReportsType.ProductsListPrices
                crpt = New crptProdPrice
                myText = "Products'List By Price"

            ' Dispense, Dispense_info and disp_Balances each build a different class under
            ' different captions.
            Case ReportsType.Dispense
                crpt = New crptDespense
                myText = "Dispense"
            Case ReportsType.Dispense_info
                crpt = New crptDespence_info
                myText = "Dispense Order"
            Case ReportsType.disp_Balances
                crpt = New crptdisp_balance
                myText = "Dispense Balance"
            Case ReportsType.Purchase
                crpt = New CrptPurchase
                myText = "Purchase"
            Case ReportsType.Purchase_info
                crpt = New crptPurchase_info
                myText = "Purchase Order"
            Case ReportsType.PurchaseProduct
                crpt = New CrptPurchaseProduct
                myText = "Purchase Order"
            ' Each PATIENTS_ report is paired with a _View member further down that uses a
            ' different class but an almost identical caption. For example, PATIENTS_DOCTOR gives
            ' "Patients List By Doctors Report" and PATIENTS_DOCTOR_View gives "Patients List By
            ' Doctor Report".
            Case ReportsType.PATIENTS_DOCTOR
                crpt = New CRT_PATIENTS_DOCTOR
                myText = "Patients List By Doctors"
            Case ReportsType.PATIENTS_INSURANCE
                crpt = New CRT_PATIENTS_INSURANCE
                myText = "Patients List By Insurances"
            Case ReportsType.PATIENTS_NATIONALITY
                crpt = New CRT_PATIENTS_NATIONALITY
                myText = "Patients List By Nationalities"
            Case ReportsType.PATIENTS_City
                crpt = New CRT_PATIENTS_City
                myText = "Patients List By City"
            Case ReportsType.PATIENTS_DISEASE
                crpt = New CRT_PATIENTS_DISEASE
                myText = "Patients List By Diseases"
            ' These captions have no space after the apostrophe, so PAT_country's window reads
            ' "Patients'List By Countries Report", while PATIENTS_country_view reads "Patients
            ' List By Countries Report".
            Case ReportsType.PAT_country
                crpt = New Crt_Patient_Country
                myText = "Patients'List By Countries"
            Case ReportsType.PAT_Genitic
                crpt = New Crt_Patient_Genitic
                myText = "Patients'List By Genitics"
            Case ReportsType.PATIENTS_country_view
                crpt = New CRT_Patient_Country_view
                myText = "Patients List By Countries"
            Case ReportsType.PATIENTS_Genitic_view
                crpt = New CRT_Patient_Genitic_view
                myText = "Patients List By Genitics"
            Case ReportsType.PATIENTS_DISEASE_View
                crpt = New CRT_PATIENTS_DISEASE_View
                myText = "Patients List By Diseases"
            Case ReportsType.PATIENTS_INSURANCE_View
                crpt = New CRT_PATIENTS_INSURANCE_View
                myText = "Patients List By Insurances"
            Case ReportsType.PATIENTS_NATIONALITY_View
                crpt = New CRT_PATIENTS_NATIONALITY_View
                myText = "Patients List By Nationalities"
            Case ReportsType.PATIENTS_DOCTOR_View
                crpt = New CRT_PATIENTS_DOCTOR_View
                myText = "Patients List By Doctor"

            Case ReportsType.PATIENTS_refferal_view
                crpt = New CRT_Patient_Referral_view
                myText = "Patients List By Referral"

            Case ReportsType.PATIENTS_refferal
                crpt = New Crt_Patients_Referral
                myText = "Patients List By Referral"

            Case ReportsType.PATIENTS_group
                crpt = New Crt_Patient_Group
                myText = "Patients'List By Companies"
            Case ReportsType.PATIENTS_Group_view
                crpt = New CRT_Patient_Group_view
                myText = "Patients List By Companies"
            ' ProfitLoss builds CrptProfit_Loss and is not one of the reports given
            ' DateFrom/DateTo/Doctor below, unlike PROFIT_LOSS.
            Case ReportsType.ProfitLoss
                crpt = New CrptProfit_Loss
                myText = "Profit & Loss"
            Case ReportsType.Invoice_doc
                crpt = New crptinvoice_doctor
                myText = "Invoices By Doctor"
            Case ReportsType.Invoice_treatment
                crpt = New crptinvoice_dtreatment
                myText = "Invoices By Treatment"
            Case ReportsType.Invoice_insurance
                crpt = New crptinvoice_insurance
                myText = "Invoices By Insurance"
            Case ReportsType.Invoice_provider
                crpt = New crptinvoice_provider
                myText = "Invoices By Companies"
            Case ReportsType.PROD_RETAILPRICE
                crpt = New CrptProdRetailPrice
                myText = "Products By Retail Price"
            Case ReportsType.PROD_Supp
                crpt = New CrptProdsupp
                myText = "Products By Supplier"
            ' PRESCRIPTION_logo and Presc share the caption "Prescription" but use different
            ' classes, and neither is sent parameters.
            Case ReportsType.PRESCRIPTION_logo
                crpt = New crptPres_logo
                myText = "Prescription"
            Case ReportsType.DoctorPatient
                crpt = New DocPresDiffPatnt_logo
                myText = "Prescription"
            Case ReportsType.Purchase_info_logo
                crpt = New crptPurchase_info_logo
                myText = "Purchase"
            Case ReportsType.Dispense_info_logo
                crpt = New crptDespence_info_logo
                myText = "Dispense"
            ' INVOICE_BRITISH_logo is the invoice layout that later receives Pm-INVOICES.inv_id
            ' from Doctors_Ava.INVOICE_ID, so that value must hold the wanted invoice before the
            ' form loads.
            Case ReportsType.INVOICE_BRITISH_logo
                crpt = New CRT_INVOICE_BRITISH_logo
                myText = "Invoice"
            ' Reciept later gets both the date pair (date_from/date_to) and the Pm-INVOICES.inv_id
            ' invoice id, combining the parameter names used by TotalDaily and
            ' INVOICE_BRITISH_logo.
            Case ReportsType.Reciept
                crpt = New CrptReciept
                myText = "Reciept"
            Case ReportsType.Qoutation_BRITISH_logo
                crpt = New CRT_Qoutation_BRITISH_logo
                myText = "Qoutation"
            Case ReportsType.INV_DOC_Graph
                crpt = New Crpt_Inv_Doc_Graph
                myText = "Invoices/Doctor"
            Case ReportsType.INV_spec_Graph
                crpt = New Crpt_Inv_spec_Graph
                myText = "Invoices/Specialty"
            Case ReportsType.INV_Insu_Graph
                crpt = New Crpt_Inv_Insu_Graph
                myText = "Invoices/Insurance"
            Case ReportsType.INV_Prov_Graph
                crpt = New Crpt_Inv_Prov_Graph
                myText = "Invoices/Companies"
            Case ReportsType.INV_Pay_Graph
                crpt = New Crpt_Inv_Pay_Graph
                myText = "Invoices/Payment Mode"
            Case ReportsType.Inv_treat_Graph
                crpt = New Crpt_Inv_treat_Graph
                myText = "Invoices/Treatment"
            ' The member checked later for the P_Name parameter is graph_pres_prod, while this
            ' Case uses Graph_PresPrd.
            Case ReportsType.Graph_PresPrd
                crpt = New Crpt_graph_pres_prod
                myText = "Product/Prescription"

            Case ReportsType.Invoice_patient
                crpt = New Crptinvoices_patient
                myText = "Invoices By Patient"
            Case ReportsType.Invoice_Type
                crpt = New Crptinvoices_type
                myText = "Invoices By Type"
            Case ReportsType.Invoice_paymode
                crpt = New Crptinvoices_pay
                myText = "Invoices By Payment Mode"
            Case ReportsType.Invoice_status
                crpt = New Crptinvoices_status
                myText = "Invoices By Status"
            Case ReportsType.Purchase_Supplier
                crpt = New CrptPurchase_supplier
                myText = "Purchases By Supplier"
            Case ReportsType.Purchase_Doctor
                crpt = New CrptPurchase_doctor
                myText = "Purchases By Doctor"
            Case ReportsType.Despense_doctor
                crpt = New crptDespense_doctor
                myText = "Dispense By Doctor"
            Case ReportsType.Despense_patient
                crpt = New crptDespense_patient
                myText = "Dispense By Patient"
            Case ReportsType.Dispense_product
                crpt = New crptDis_product
                myText = "Dispense By Product"
            Case ReportsType.Stock
                crpt = New CrptStock
                myText = "Stock"
            Case ReportsType.Follow_up
                crpt = New crpt_remind_follow
                myText = "Reminder Follow up Calls"
            Case ReportsType.Events
                crpt = New crpt_remind_event
                myText = "Reminder Events"
            Case ReportsType.Events_unpaidexpenses
                crpt = New crpt_remind_unpaidexpenses
                myText = "Reminder Unpaid Expenses"
            Case ReportsType.Events_advanexpenses
                crpt = New crpt_remind_advanexpenses
                myText = "Reminder Advanced Expenses"
            Case ReportsType.reminder_reorders
                crpt = New crpt_remind_reorder
                myText = "Reminder Reorders"
            Case ReportsType.Vaccination_List
                crpt = New Crpt_Vaccination
                myText = "Vaccination List"
            Case ReportsType.Vaccination_List_Owner
                crpt = New Crpt_Vaccination_Owner
                myText = "Vaccination List By Patient"
            Case ReportsType.Vaccination_List_Doctor
                crpt = New Crpt_Vaccination_Doctor
                myText = "Vaccination List By Doctor"
            Case ReportsType.Vaccination_List_vaccination
                crpt = New Crpt_Vaccination_Vaccination
                myText = "Vaccination List By Vaccination"
            Case ReportsType.Patient_LabTest
                crpt = New Crpt_Animal_LabTest
                myText = "Patient Lab Test"
            Case ReportsType.GrLabTest
                crpt = New crptGRLabTest
                myText = "Patient Lab Test Graph "
            Case ReportsType.ClaimForm
                crpt = New CrptClaim
                myText = "Health Insurance Claim Form"
            Case ReportsType.PatientMedReportVet
                crpt = New DoctorPatientMedReportV
                myText = "Patient Medical Report"
            Case ReportsType.Invoice_group
                crpt = New Crptinvoices_Group
                myText = "Invoices By Company"
            ' inv_List_Doctors is the only report whose range comes from FromL and ToL, passed as
            ' FromDt and ToDt, instead of from CrptDateFrom and CrptDateTo.
            Case ReportsType.inv_List_Doctors
                crpt = New Crptinv_List_Doctors
                myText = "Payment Breakdown"
            ' DocList's caption is "Report", so the window title becomes "Report Report" after the
            ' suffix is appended.
            Case ReportsType.DocList
                crpt = New CrptDocList
                myText = "Report"

        End Select
        ' The caption is the chosen text plus " Report". For example, "Invoices List" becomes
        ' "Invoices List Report". Some texts end in a space, so "In-patient " gives a double
        ' space: "In-patient  Report".
        Me.Text = myText & " Report"
        '........................change location of database...................
        Dim mycon As New CrystalDecisions.Shared.ConnectionInfo
        ' Only DatabaseName is set, to appPath. Server, user and password keep whatever the new
        ' ConnectionInfo object starts with.
        With mycon
            .DatabaseName = appPath
        End With
        Dim tabItem As CrystalDecisions.CrystalReports.Engine.Table
        Dim TabLogonInfo As CrystalDecisions.Shared.TableLogOnInfo
        Dim AllTab As CrystalDecisions.Shared.TableLogOnInfos = New CrystalDecisions.Shared.TableLogOnInfos
        TabLogonInfo = New CrystalDecisions.Shared.TableLogOnInfo

        'Looping 
        For Each tabItem In crpt.Database.Tables
            ' Start from the table's existing LogOnInfo and replace only its ConnectionInfo, so
            ' the other logon settings stored in the report are kept.
            TabLogonInfo = tabItem.LogOnInfo
            ' The same mycon instance is assigned to every table's logon info, so each table in
            ' crpt is pointed at the same appPath database.
            TabLogonInfo.ConnectionInfo = mycon
            ' ApplyLogOnInfo is the call that hands the edited logon settings to the table.
            ' Changing TabLogonInfo alone only edits the object read from LogOnInfo.
            tabItem.ApplyLogOnInfo(TabLogonInfo)
        Next

        With crpt
            ' myTab is the class-level field, so after this loop it still refers to the last table
            ' of crpt until the next Load replaces it.
            For Each myTab In .Database.Tables
                ' Table locations are set in a second pass, after the logon info, and also use
                ' appPath. This pass covers only crpt's own tables; its subreports are not
                ' relocated here.
                myTab.Location = appPath
            Next
        End With
        Dim crp1 As New crptPurchase_info_logo
        Dim crp2 As New crptPurchase_info
        Dim crp4 As New crptDespence_info
        Dim crp6 As New crptDespence_info_logo
        Dim crp8 As New CRT_INVOICE_BRITISH
        Dim crp9 As New CRT_INVOICE_BRITISH_logo
        Dim crp10 As New CRT_INVOICE_BRITISH_Ad
        Dim crp11 As New CRT_INVOICE_BRITISH_logo_Ad
        Dim c
        With crp1
            Try
                For c = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp2
            Try
                For c = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp4
            Try
                For c = 0 To .OpenSubreport("Despensepay").Database.Tables.Count - 1
                    .OpenSubreport("Despensepay").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp6
            Try
                For c = 0 To .OpenSubreport("Despensepay").Database.Tables.Count - 1
                    .OpenSubreport("Despensepay").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp8
            Try
                For c = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp9
            Try
                For c = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp10
            Try
                For c = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        With crp11
            Try
                For c = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(c).Location = appPath
                Next
            Catch Ep As Exception
            End Try
        End With
        ' Parameter names must match the report's parameter fields exactly, including the "Pm-"
        ' prefix and the dotted table name. Of the invoice layouts, only INVOICE_BRITISH_logo gets
        ' the invoice id here.
        If Gd_Report = ReportsType.INVOICE_BRITISH_logo Then
            ' Doctors_Ava.INVOICE_ID is read at Load time. The caller must set it before showing
            ' the form, or the report is run for whatever id it held last.
            crpt.SetParameterValue( _
            "Pm-INVOICES.inv_id", Doctors_Ava.INVOICE_ID)
        End If

        ''.............................................profit _loss.................................
        If Gd_Report = ReportsType.PROFIT_LOSS Then
            ' Profit and loss takes its range as DateFrom/DateTo plus a Doctor value. The names
            ' differ from the daily report's date_from/date_to, because each name is the one
            ' defined inside that report, so they cannot be unified.
            crpt.SetParameterValue( _
            "DateFrom", CrptDateFrom)
            ' DateTo comes from the same CrptDateTo global the other date reports use. Only the
            ' parameter name inside the report differs.
            crpt.SetParameterValue( _
            "DateTo", CrptDateTo)
            ' CrptDoctor is passed as given. This method does not check it, so an empty or stale
            ' value reaches the report unchanged.
            crpt.SetParameterValue( _
            "Doctor", CrptDoctor)
        End If
        ''.........................total daily report.............................................
        If Gd_Report = ReportsType.TotalDaily Then
            ' The daily deposit report uses the lower-case date_from/date_to parameter names.
            crpt.SetParameterValue( _
            "date_from", CrptDateFrom)
            ' Like date_from, this uses CrptDateTo. For example, a caller that sets CrptDateFrom
            ' and CrptDateTo to the same day gets a single-day deposit report.
            crpt.SetParameterValue( _
            "date_to", CrptDateTo)

            ' The amount and discount totals come in as parameters, already summed by the caller
            ' in SumDailyTotal and SumDilyDiscount. The report prints them rather than adding them
            ' up itself.
            crpt.SetParameterValue( _
            "TotalAmounts", SumDailyTotal)
            ' The spelling SumDilyDiscount is the global's actual name and must stay as written
            ' for this line to compile.
            crpt.SetParameterValue( _
            "TotalDiscount", SumDilyDiscount)

        End If
        ' Reciept needs three values set by the caller beforehand: CrptDateFrom, CrptDateTo and
        ' Doctors_Ava.INVOICE_ID.
        If Gd_Report = ReportsType.Reciept Then
            crpt.SetParameterValue( _
            "date_from", CrptDateFrom)
            crpt.SetParameterValue( _
            "date_to", CrptDateTo)
            ' This is the same parameter name and source as the INVOICE_BRITISH_logo block above,
            ' so a receipt and its invoice use one invoice id.
            crpt.SetParameterValue( _
           "Pm-INVOICES.inv_id", Doctors_Ava.INVOICE_ID)

        End If

        ' Both admissions graph reports take the same DateFrom/DateTo pair as the appointment
        ' reports below.
        If Gd_Report = ReportsType.AppDoc1 Then
            ' AppDoc1 and AppDoc2 are separate If blocks doing the same work, so removing one
            ' leaves the other report without its range.
            crpt.SetParameterValue( _
                          "DateFrom", CrptDateFrom)
            crpt.SetParameterValue( _
                          "DateTo", CrptDateTo)
        End If
        ' As with AppDoc1, CrptDateFrom and CrptDateTo must already hold the range, because
        ' nothing here checks or defaults them.
        If Gd_Report = ReportsType.AppDoc2 Then
            crpt.SetParameterValue( _
                          "DateFrom", CrptDateFrom)
            crpt.SetParameterValue( _
                          "DateTo", CrptDateTo)
        End If

        ' These appointment list and graph reports share the DateFrom/DateTo parameter names, so
        ' one Case sets them all. A report added here must define both parameters.
        Select Case Gd_Report
            ' The line continuation joins four enum members into one Case, and a Gd_Report that
            ' matches none of them falls through with no parameters set.
            Case ReportsType.Appointments, ReportsType.AppDoc, _
                ReportsType.GrOneDocApp, ReportsType.GrDoctorApp
                crpt.SetParameterValue( _
                                  "DateFrom", CrptDateFrom)
                crpt.SetParameterValue( _
                                  "DateTo", CrptDateTo)
        End Select
        ' Employee is set only when Gd_Report equals ReportsType.Expenses. The name Employee is
        ' both the report parameter and the global holding its value.
        If Gd_Report = ReportsType.Expenses Then
            crpt.SetParameterValue(
            "Employee", Employee)
        End If
        ' PP_Name is sent as P_Name only when Gd_Report equals ReportsType.graph_pres_prod.
        If Gd_Report = ReportsType.graph_pres_prod Then
            crpt.SetParameterValue(
            "P_Name", PP_Name)
        End If
        ' FromL and ToL are separate globals from CrptDateFrom/CrptDateTo, so a caller of this
        ' report must set them rather than the usual pair.
        If Gd_Report = ReportsType.inv_List_Doctors Then
            ' FromDt and ToDt are the parameter names defined inside Crptinv_List_Doctors and must
            ' match exactly.
            crpt.SetParameterValue(
          "FromDt", FromL)
            crpt.SetParameterValue(
         "ToDt", ToL)
        End If
        ' The filter comes from the shared global set by the calling screen. An empty string
        ' applies no extra filter.
        rptViewer.SelectionFormula = Gs_SelectionFormula
        ' The viewer renders crpt with the formula assigned on the line above. Parameters set on
        ' crpt earlier travel with it as the report source.
        rptViewer.ReportSource = crpt
        ' Only the form's field is cleared. The viewer keeps its own reference through
        ' ReportSource and goes on showing the report.
        crpt = Nothing
        ' Zoom is a percentage, so 75 shows the page at three quarters of full size. It is applied
        ' after ReportSource is set.
        rptViewer.Zoom(75)
    End Sub

    ''' <summary>
    ''' Clears the shared filter when this form raises Leave, so a report opened later does not
    ''' inherit this filter unless its caller sets one.
    ''' </summary>
    Private Sub frmReport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Any caller that needs a filter must set Gs_SelectionFormula again before showing the
        ' next report, because after this line it holds "" and Load passes that on unchanged.
        Gs_SelectionFormula = ""
    End Sub
End Class
