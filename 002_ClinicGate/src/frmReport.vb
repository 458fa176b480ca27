' Opens one Crystal Reports document chosen by Gd_Report, points its tables at appPath, fills in
' its parameters and shows it in the rptViewer control. All the work happens in the Load handler
' in a fixed order. A Select Case builds the report object and its title text, and two loops
' rebind every table. A set of separate report instances then has named subreport tables
' relocated. Finally the per-report parameters, the shared Gs_SelectionFormula filter and the
' report source are handed to the viewer. Leave clears the selection formula afterwards, so it
' does not carry into the next report.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.engine
Public Class frmReport
    ''' <summary>
    ''' Loop variable for the second pass over the report's tables in Load. It is kept as a field,
    ''' so after Load it still refers to the last table visited.
    ''' </summary>
    Dim myTab As CrystalDecisions.CrystalReports.Engine.Table
    ''' <summary>
    ''' Title fragment set by the report Select in Load and then suffixed with " Report" for the
    ''' window caption. As a field it starts empty and keeps whatever an earlier Load on the same
    ''' form instance left in it.
    ''' </summary>
    Dim myText As String = ""

    Private Sub frmReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub
    ''' <summary>
    ''' Holds the report document only while Load configures it. Load sets it to Nothing once the
    ''' viewer has taken it as its source.
    ''' </summary>
    Dim crpt As ReportDocument  'crystal
    ''' <summary>
    ''' Builds and shows the report in one pass: choose the class and title, rebind tables to
    ''' appPath, relocate subreport tables, set the parameters the chosen report needs, apply the
    ''' shared selection formula, then attach the document to the viewer and zoom. Parameters and
    ''' the formula are set before ReportSource is assigned, so the viewer gets a fully configured
    ''' document.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Maps each Gd_Report value to its own report class, held as a ReportDocument, plus a
        ' caption fragment. For example, Gd_Report = Treatment builds crptTreatment and the window
        ' caption becomes "Charges' List Report". Several cases share the same caption text while
        ' building different classes.
        Select Case Gd_Report
            Case RMadule.ReportsType.HospitalStracture
                crpt = New CrptHospitalStracture
                myText = "Hospital Structure"

            Case RMadule.ReportsType.Deposit
                crpt = New CrptCompanyDeposit
                myText = "Companies Deposit"


            ' AppDoc1 and AppDoc2 build different graph classes. Both later receive DateFrom and
            ' DateTo parameters from CrptDateFrom and CrptDateTo.
            Case RMadule.ReportsType.AppDoc1
                crpt = New crptGROneDoc1
                myText = "Admissions Graph"
            Case RMadule.ReportsType.AppDoc2
                crpt = New crptGROneDoc2
                myText = "Admissions Graph"


            Case RMadule.ReportsType.AppointmentBed
                crpt = New crptAppointmentBed
                myText = "Admissions For Bed"
            Case RMadule.ReportsType.AppointmentRoom
                crpt = New crptAppointmentRoom
                myText = "Admissions For Rooms"
            Case RMadule.ReportsType.AppointmentDoctor
                crpt = New crptAppointmentDoctor
                myText = "Admissions For Bed"
            Case RMadule.ReportsType.AppointmentDoctor1
                crpt = New crptAppointmentDoctor2
                myText = "Admissions For Rooms"

            Case RMadule.ReportsType.AppointmentPetientBed
                crpt = New crptAppointmentPatientBed
                myText = "Admissions For Bed By Patient"
            Case RMadule.ReportsType.AppointmentPetientRoom
                crpt = New crptAppointmentPatientRoom
                myText = "Admissions For Room By Patient"


            ' Admission invoice layout. It has its own ctr_payment subreport, which the instance
            ' crpt17 below relocates.
            Case RMadule.ReportsType.INVOICE_BRITISH_logo_Ad 'admission report
                crpt = New CRT_INVOICE_BRITISH_logo_Ad
                myText = "In-patient "

            ' TotalDaily is later given date_from, date_to, TotalAmounts and TotalDiscount
            ' parameters, so those four shared values must be set before this form loads.
            Case RMadule.ReportsType.TotalDaily
                crpt = New CRT_INVOICE_BRITISH_logo_Ad_TotalDaily
                myText = "Total In-Patient "


            '**************************************************
            '-----------------Treatment ----------------
            '---------------------------------------------------
            Case RMadule.ReportsType.Treatment
                crpt = New crptTreatment
                myText = "Charges' List"

            Case RMadule.ReportsType.TreatmentGR
                crpt = New crptTreatmentGR
                myText = "Charges' List By Provider"

            Case RMadule.ReportsType.TreatmentTR
                crpt = New crptTreatmentTR
                myText = "Charges' List By Treatment"

            Case RMadule.ReportsType.TreatmentINC
                crpt = New crptTreatmentINC
                myText = "Charges' List By Insurance"

            Case RMadule.ReportsType.Treatmentspec
                crpt = New crptTreatmentspec
                myText = "Charges' List By Speciality"
            Case RMadule.ReportsType.DoctorStuff
                crpt = New crptDoctorStuff
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.InsuranceCompanies
                crpt = New crptInsuranceCompanies
                myText = "Insurances' List"

            Case RMadule.ReportsType.PatientGroup
                crpt = New crptPatientGroup
                myText = "Patient Groups Details"

            Case RMadule.ReportsType.Specialities
                crpt = New crptSpecialities
                myText = "Specialities' List"

            Case RMadule.ReportsType.Referral
                crpt = New crptReferral
                myText = "Referrals' List"

            Case RMadule.ReportsType.Suppliers
                crpt = New crptSuppliers
                myText = "Suppliers' List"

            Case RMadule.ReportsType.Disease
                crpt = New crptDisease
                myText = "Disease"


                'Patient Medical
            Case RMadule.ReportsType.PatientFile
                crpt = New crptPatientFile
                myText = "Patient File"
            Case RMadule.ReportsType.PatientInfo
                crpt = New crptPatientInfo
                myText = "Patient File"
            Case RMadule.ReportsType.PatientMedical
                crpt = New crptPatientMedical
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.Prescription
                crpt = New crptPres
                myText = "Prescription"

            'apoointment

            Case RMadule.ReportsType.App
                crpt = New crptApp
                myText = "Appointments"
            Case RMadule.ReportsType.AppointmentAll
                crpt = New crptAppointmentAll
                myText = "Appointments By Doctor"

            Case RMadule.ReportsType.AppointmentPatnt
                crpt = New crptAppointmentPatntl
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.AppointmentAllPatnt
                crpt = New crptAppointmentAllPatnt
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.DoctorPatientMedReportttt
                crpt = New DoctorPatientMedReport
                myText = "Patient Medical Report"

            Case RMadule.ReportsType.DocPresDiffPatnt
                crpt = New DocPresDiffPatnt
                myText = "Prescriptions'"

            Case RMadule.ReportsType.PatFileStateName
                crpt = New crptPatFileStateName
                myText = "Patients' List"


            Case RMadule.ReportsType.PatMidAllNames
                crpt = New crptPatMidAllNames
                myText = "Patient Medical"

            Case RMadule.ReportsType.DocMidAllNames
                crpt = New crptDocMidAllNames
                myText = "Doctor & Stuff"

                '------------------------- Expenses

            Case RMadule.ReportsType.Expenses
                crpt = New crptexpenses
                myText = "Expenses List"

            Case RMadule.ReportsType.GRExp
                crpt = New crptGRExp
                myText = "Expenses"
            Case RMadule.ReportsType.GRExpYear
                crpt = New CrptGrExpYear
                myText = "Expenses"

            Case RMadule.ReportsType.Invoices
                crpt = New Crptinvoices
                myText = "Invoices List"
            ' Invoice layout whose payment subreport is named ctr_payment; the instance crpt6
            ' below relocates it.
            Case RMadule.ReportsType.INVOICE_BRITISH     'invoice
                crpt = New CRT_INVOICE_BRITISH
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.INVOICE_BALANCES
                crpt = New CRT_BALANCES
                myText = "Invoices Balance"
            Case RMadule.ReportsType.BALANCES_reminder
                crpt = New CRT_BALANCES_reminder
                myText = "Invoices Balance"
            ' PROFIT_LOSS later receives DateFrom, DateTo and Doctor parameters. PROFIT_LOSS_NEW
            ' builds a different class and receives no parameters here.
            Case RMadule.ReportsType.PROFIT_LOSS
                crpt = New CRT_PROFIT_LOSS
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.Groups
                crpt = New Crptgroup
                myText = "Groups'  List"

            Case RMadule.ReportsType.GRExpcateg_month
                crpt = New crptGRExpcateg_month
                myText = "Expenses"

            Case RMadule.ReportsType.GROneDocApp
                crpt = New crptGROneDocApp
                myText = "Appointments"


            Case RMadule.ReportsType.GRDoctorApp
                crpt = New crptGRDoctorApp
                myText = "Appointments"

            Case RMadule.ReportsType.GRSex
                crpt = New crptGRSex
                myText = "Patients/Sex"

            Case RMadule.ReportsType.GrProviderpat
                crpt = New crptGRPatProvider
                myText = "Patient/Provider"

            Case RMadule.ReportsType.GRPatientGroups
                crpt = New crptGRPatInsurance
                myText = "Patient/Insurance"

            Case RMadule.ReportsType.GRWeight
                crpt = New crptGRWeight
                myText = "Biologic"
            Case RMadule.ReportsType.GRTreatment
                crpt = New crptGRTreatment
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.GrNationality
                crpt = New CrptGrNationality
                myText = "Patients/Nationality"

            Case RMadule.ReportsType.Grpat_City
                crpt = New CrptGrpat_City
                myText = "Patients/City"

            Case RMadule.ReportsType.GrDisease
                crpt = New crptGRDisease
                myText = "Patients/Disease"

                '----------------------------Product-----------------------
            Case RMadule.ReportsType.Product
                crpt = New crptProduct
                myText = "Products'List"

            Case RMadule.ReportsType.ProdCat
                crpt = New crptProdCat
                myText = "Products'List By Category"

            Case RMadule.ReportsType.ProdForm
                crpt = New crptProdForm
                myText = "Products'List By Form"

            Case RMadule.ReportsType.ProdSize
                crpt = New crptProdSize
                myText = "Products'List By Size"

            Case RMadule.ReportsType.ProdStrength
                crpt = New crptProdStrength
                myText = "Products'List By Strength"

            Case RMadule.ReportsType.ProdPrice
                crpt = New crptProdPrice
                myText = "Products'List By Price"

                '---------------------------------------------------------------

            Case RMadule.ReportsType.Dispense
                crpt = New crptDespense
                myText = "Dispense"
            Case RMadule.ReportsType.Dispense_Info
                crpt = New crptDespence_info
                myText = "Dispense'Order"


            Case RMadule.ReportsType.Dispense_Balance
                crpt = New crptdisp_balance
                myText = "Dispense'Balance"

            Case RMadule.ReportsType.Purchase
                crpt = New CrptPurchase
                myText = "Purchase"

            Case RMadule.ReportsType.Purchase_Info
                crpt = New crptPurchase_info
                myText = "Purchase'Order"

            Case RMadule.ReportsType.Purchase_Product
                crpt = New CrptPurchaseProduct
                myText = "Purchase'Order"



            '------------- Patient MID
            Case RMadule.ReportsType.Patient_Doctor
                crpt = New CRT_PATIENTS_DOCTOR
                myText = "Patients'List By Doctors"

            Case RMadule.ReportsType.Patient_Insurance
                crpt = New CRT_PATIENTS_INSURANCE
                myText = "Patients'  List By Insurances"

            Case RMadule.ReportsType.Patient_Nationality
                crpt = New CRT_PATIENTS_NATIONALITY
                myText = "Patients'List By Nationalities"

            Case RMadule.ReportsType.Patient_City
                crpt = New CRT_PATIENTS_City
                myText = "Patients'List By City"

            Case RMadule.ReportsType.Patient_Disease
                crpt = New CRT_PATIENTS_DISEASE
                myText = "Patients'List By Diseases"

            Case RMadule.ReportsType.Country
                crpt = New Crt_Patient_Country
                myText = "Patients'List By Countries"

            Case RMadule.ReportsType.Genitic
                crpt = New Crt_Patient_Genitic
                myText = "Patients'List By Genitics"

                'view
            Case RMadule.ReportsType.Country_view
                crpt = New CRT_Patient_Country_view
                myText = "Patients'List By Countries"

            Case RMadule.ReportsType.Genitic_view
                crpt = New CRT_Patient_Genitic_view
                myText = "Patients'List By Genitics"

            Case RMadule.ReportsType.Patient_DiseaseView
                crpt = New CRT_PATIENTS_DISEASE_View
                myText = "Patients'List By Diseases"

            Case RMadule.ReportsType.Patient_InsuranceView
                crpt = New CRT_PATIENTS_INSURANCE_View
                myText = "Patients'List By Insurances"

            Case RMadule.ReportsType.Patient_NationalityView
                crpt = New CRT_PATIENTS_NATIONALITY_View
                myText = "Patients'List By Nationalities"

            Case RMadule.ReportsType.Patient_DoctorView
                crpt = New CRT_PATIENTS_DOCTOR_View
                myText = "Patients'List By Doctor"


            Case RMadule.ReportsType.Patient_Referral_view
                crpt = New CRT_Patient_Referral_view
                myText = "Patients'List By Referral"

            Case RMadule.ReportsType.Patients_Referral
                crpt = New Crt_Patients_Referral
                myText = "Patients'List By Referral"

            Case RMadule.ReportsType.Patient_Group
                crpt = New Crt_Patient_Group
                myText = "Patients'List By Provider"

            Case RMadule.ReportsType.Patient_Group_view
                crpt = New CRT_Patient_Group_view
                myText = "Patients'List By Provider"
                ' END Patient MID
            Case RMadule.ReportsType.PROFIT_LOSS_NEW
                crpt = New CrptProfit_Loss
                myText = "Profit & Loss"

            Case RMadule.ReportsType.invoice_doctor
                crpt = New crptinvoice_doctor
                myText = "Invoices By Doctor"

            Case RMadule.ReportsType.invoice_dtreatment
                crpt = New crptinvoice_dtreatment
                myText = "Invoices By Treatment"

            Case RMadule.ReportsType.invoice_insurance
                crpt = New crptinvoice_insurance
                myText = "Invoices By Insurance"

            Case RMadule.ReportsType.invoice_provider
                crpt = New crptinvoice_provider
                myText = "Invoices By Provider"


            Case RMadule.ReportsType.ProdRetailPrice
                crpt = New CrptProdRetailPrice
                myText = "Products By Retail Price"
            Case RMadule.ReportsType.Prodsupp
                crpt = New CrptProdsupp
                myText = "Products By Supplier"


            '-------------------------------------
            '
            'REPORT FOR PRINT ******
            '
            '-------------------------------------
            Case RMadule.ReportsType.pres_logo
                crpt = New crptPres_logo
                myText = "Prescription"

            Case RMadule.ReportsType.DocPresDiffPatnt_logo
                crpt = New DocPresDiffPatnt_logo
                myText = "Prescription"

            Case RMadule.ReportsType.Purchase_Info_logo
                crpt = New crptPurchase_info_logo
                myText = "Purchase"

            Case RMadule.ReportsType.Dispense_Info_logo
                crpt = New crptDespence_info_logo
                myText = "Dispense"

            Case RMadule.ReportsType.INVOICE_BRITISH_logo
                crpt = New CRT_INVOICE_BRITISH_logo
                myText = "Invoice"

            Case RMadule.ReportsType.Qoutation_BRITISH_logo
                crpt = New CRT_Qoutation_BRITISH_logo
                myText = "Qoutation"

            Case RMadule.ReportsType.Inv_Doc_Graph
                crpt = New Crpt_Inv_Doc_Graph
                myText = "Invoices/Doctor"
            Case RMadule.ReportsType.Inv_spec_Graph
                crpt = New Crpt_Inv_spec_Graph
                myText = "Invoices/Specialty"
            Case RMadule.ReportsType.Inv_Insu_Graph
                crpt = New Crpt_Inv_Insu_Graph
                myText = "Invoices/Insurance"
            Case RMadule.ReportsType.Inv_Prov_Graph
                crpt = New Crpt_Inv_Prov_Graph
                myText = "Invoices/Provider"
            Case RMadule.ReportsType.Inv_pay_Graph
                crpt = New Crpt_Inv_Pay_Graph
                myText = "Invoices/Payment Mode"
            Case RMadule.ReportsType.Inv_treat_Graph
                crpt = New Crpt_Inv_treat_Graph
                myText = "Invoices/Treatment"
            ' graph_pres_prod later receives the P_Name parameter from PP_Name.
            Case RMadule.ReportsType.graph_pres_prod
                crpt = New Crpt_graph_pres_prod
                myText = "Product/Prescription"
            Case RMadule.ReportsType.invoices_patient
                crpt = New Crptinvoices_patient
                myText = "Invoices By Patient"
            Case RMadule.ReportsType.invoices_type
                crpt = New Crptinvoices_type
                myText = "Invoices By Type"
            Case RMadule.ReportsType.invoices_pay
                crpt = New Crptinvoices_pay
                myText = "Invoices By Payment Mode"
            Case RMadule.ReportsType.invoices_status
                crpt = New Crptinvoices_status
                myText = "Invoices By Status"

            Case RMadule.ReportsType.Purchase_supplier
                crpt = New CrptPurchase_supplier
                myText = "Purchases By Supplier"

            Case RMadule.ReportsType.Purchase_doctor
                crpt = New CrptPurchase_doctor
                myText = "Purchases By Doctor"


            Case RMadule.ReportsType.Despense_doctor
                crpt = New crptDespense_doctor
                myText = "Dispense By Doctor"

            Case RMadule.ReportsType.Despense_patient
                crpt = New crptDespense_patient
                myText = "Dispense By Patient"

            Case RMadule.ReportsType.Dis_product
                crpt = New crptDis_product
                myText = "Dispense By Product"

            Case RMadule.ReportsType.Stock
                crpt = New crptStock
                myText = "Stock"

            Case RMadule.ReportsType.remind_follow
                crpt = New crpt_remind_follow
                myText = "Reminder Follow up Calls"

            Case RMadule.ReportsType.remind_event
                crpt = New crpt_remind_event
                myText = "Reminder Events"
            Case RMadule.ReportsType.remind_unpaidexpenses
                crpt = New crpt_remind_unpaidexpenses
                myText = "Reminder Unpaid Expenses"
            Case RMadule.ReportsType.remind_advanexpenses
                crpt = New crpt_remind_advanexpenses
                myText = "Reminder Advanced Expenses"
            Case RMadule.ReportsType.remind_reorder
                crpt = New crpt_remind_reorder
                myText = "Reminder Reorders"
            Case RMadule.ReportsType.Vaccination
                crpt = New Crpt_Vaccination
                myText = "Vaccination List"
            Case RMadule.ReportsType.Vaccination_Owner
                crpt = New Crpt_Vaccination_Owner
                myText = "Vaccination List By Patient"
            Case RMadule.ReportsType.Vaccination_Doctor
                crpt = New Crpt_Vaccination_Doctor
                myText = "Vaccination List By Doctor"
            Case RMadule.ReportsType.Vaccination_Vaccination
                crpt = New Crpt_Vaccination_Vaccination
                myText = "Vaccination List By Vaccination"
            Case RMadule.ReportsType.LabTest
                crpt = New Crpt_Animal_LabTest
                myText = "Patient Lab Test"
            Case RMadule.ReportsType.GrLabTest
                crpt = New crptGRLabTest
                myText = "Patient Lab Test Trend Graph "

            Case RMadule.ReportsType.Claim
                crpt = New CrptClaim
                myText = "Health Insurance Claim Form"
        End Select


        ' Caption is the fragment plus " Report". For example, Stock gives "Stock Report".
        Me.Text = myText & " Report"
        ' Only DatabaseName is set on this connection; server, user and password are left at their
        ' defaults.
        Dim crConnectionInfo As New ConnectionInfo()
        crConnectionInfo.DatabaseName = appPath
        Dim CrTables As Tables
        Dim CrTable As Table
        Dim crtableLogoninfo As New TableLogOnInfo()
        Dim crtableLogoninfos As New TableLogOnInfos()

        ' First pass over the main report's tables (subreports are not included) replaces each
        ' table's connection with crConnectionInfo.
        CrTables = crpt.Database.Tables
        For Each CrTable In CrTables
            ' Starts from the table's own LogOnInfo, so the table's other logon settings are kept
            ' and only its ConnectionInfo is swapped.
            crtableLogoninfo = CrTable.LogOnInfo
            crtableLogoninfo.ConnectionInfo = crConnectionInfo
            ' ApplyLogOnInfo is what makes the change take effect; editing the LogOnInfo object
            ' alone is not enough.
            CrTable.ApplyLogOnInfo(crtableLogoninfo)
        Next

        ' Second pass over the same tables sets each table's Location to appPath as well, using
        ' the myTab field as the loop variable.
        With crpt
            For Each myTab In .Database.Tables
                myTab.Location = appPath
            Next
        End With

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Report Path for The Dynamic
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim crpt1 As crptPurchase_info_logo
        ' One instance of each report class that contains a named subreport: Made for purchase
        ' info, Despensepay for dispense info, and ctr_payment for invoices and admission
        ' invoices, with and without logo.
        Dim crpt2 As crptPurchase_info
        Dim crpt9 As crptDespence_info
        Dim crpt10 As crptDespence_info_logo
        Dim crpt6 As CRT_INVOICE_BRITISH
        Dim crpt8 As CRT_INVOICE_BRITISH_logo
        Dim crpt12 As CRT_INVOICE_BRITISH_Ad 'admission report
        Dim crpt17 As CRT_INVOICE_BRITISH_logo_Ad 'admission report



        ' Each of these is a new instance created here, separate from whatever object crpt holds.
        crpt1 = New crptPurchase_info_logo
        crpt2 = New crptPurchase_info
        crpt9 = New crptDespence_info
        crpt10 = New crptDespence_info_logo
        crpt6 = New CRT_INVOICE_BRITISH
        crpt8 = New CRT_INVOICE_BRITISH_logo
        crpt12 = New CRT_INVOICE_BRITISH_Ad
        crpt17 = New CRT_INVOICE_BRITISH_logo_Ad
        ' Same pattern for every instance below: open the named subreport and set the Location of
        ' each of its tables to appPath. OpenSubreport is called again on each pass of the loop,
        ' and each call returns that subreport's document.
        With crpt1
            Try
                ' The index runs from 0 to Count - 1. If the subreport has no tables the loop body
                ' never runs; for example, with 3 tables the indexes are 0, 1 and 2.
                For i = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        ' Plain purchase info layout, with the same Made subreport as the logo version.
        With crpt2
            Try
                For i = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        ' Dispense info layouts use the subreport named Despensepay.
        With crpt9
            Try
                For i = 0 To .OpenSubreport("Despensepay").Database.Tables.Count - 1
                    .OpenSubreport("Despensepay").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        With crpt10
            Try
                For i = 0 To .OpenSubreport("Despensepay").Database.Tables.Count - 1
                    .OpenSubreport("Despensepay").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        ' Both invoice layouts use the subreport named ctr_payment. An exception, such as from a
        ' subreport name the layout does not contain, is caught and ignored so Load continues.
        With crpt6  'invoice
            Try
                For i = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        With crpt8  'invoice
            Try
                For i = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        ' Both admission invoice layouts also use ctr_payment and follow the same ignore-on-error
        ' handling.
        With crpt12  'admission report
            Try
                For i = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        With crpt17  'admission report
            Try
                For i = 0 To .OpenSubreport("ctr_payment").Database.Tables.Count - 1
                    .OpenSubreport("ctr_payment").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With



        ' Parameter names must match those defined in the chosen report. Here the logo invoice
        ' gets INVOICE_ID as "Pm-INVOICES.inv_id".
        If Gd_Report = ReportsType.INVOICE_BRITISH_logo Then
            crpt.SetParameterValue("Pm-INVOICES.inv_id", INVOICE_ID)
        End If

        ' Profit and loss takes a date range plus a doctor value, all read from the shared Crpt*
        ' variables.
        If Gd_Report = ReportsType.PROFIT_LOSS Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
            crpt.SetParameterValue("Doctor", CrptDoctor)
        End If

        ' Daily totals take the date range and the two totals SumDailyTotal and SumDilyDiscount,
        ' which the report receives as values rather than computing them itself.
        If Gd_Report = ReportsType.TotalDaily Then
            crpt.SetParameterValue("date_from", CrptDateFrom)
            crpt.SetParameterValue("date_to", CrptDateTo)
            crpt.SetParameterValue("TotalAmounts", SumDailyTotal)
            crpt.SetParameterValue("TotalDiscount", SumDilyDiscount)
        End If

        ' Reciept takes the date range and the invoice id together. The report Select above has no
        ' Case for this value, so crpt is whatever object it held when this runs.
        If Gd_Report = ReportsType.Reciept Then
            crpt.SetParameterValue("date_from", CrptDateFrom)
            crpt.SetParameterValue("date_to", CrptDateTo)
            crpt.SetParameterValue("Pm-INVOICES.inv_id", INVOICE_ID)
        End If

        ' Both admission graph reports take only the DateFrom/DateTo pair.
        If Gd_Report = ReportsType.AppDoc1 Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
        End If
        If Gd_Report = ReportsType.AppDoc2 Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
        End If


        ' Four report types share the DateFrom/DateTo parameter pair, so they are grouped in one
        ' Case. None of them appears in the report Select above.
        Select Case Gd_Report
            Case ReportsType.AppAllrCal_ID, ReportsType.AppMinWeek_ID _
                    , ReportsType.ProductMov, ReportsType.GrAppCal_ID

                crpt.SetParameterValue("DateFrom", CrptDateFrom)
                crpt.SetParameterValue("DateTo", CrptDateTo)
        End Select


        ' Expenses list filtered or labelled by the shared Employee value.
        If Gd_Report = ReportsType.Expenses Then
            crpt.SetParameterValue("Employee", Employee)

        End If
        ' Product/prescription graph takes the product name from PP_Name.
        If Gd_Report = ReportsType.graph_pres_prod Then
            crpt.SetParameterValue("P_Name", PP_Name)

        End If
        ' Gs_SelectionFormula is the record filter shared with the rest of the program. It is
        ' applied on the viewer before the report is attached and is cleared again in the Leave
        ' handler.
        rptViewer.SelectionFormula = Gs_SelectionFormula
        ' The viewer keeps its own reference to the document from here on, so the report stays
        ' displayed after crpt is cleared.
        rptViewer.ReportSource = crpt


        ' Only the field is cleared. The viewer still holds the document through ReportSource.
        crpt = Nothing

        ' Opens the view at 75 percent zoom.
        rptViewer.Zoom(75)

    End Sub
    ''' <summary>
    ''' Resets the shared selection formula so a report opened later does not reuse this report's
    ''' filter unless the caller sets a new one.
    ''' </summary>
    Private Sub frmReport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        Gs_SelectionFormula = ""
    End Sub
    Private Sub frmReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub rptViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rptViewer.Load

    End Sub

End Class
