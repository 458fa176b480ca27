Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.engine
Public Class frmReport
    ''' <summary>
    ''' Loop variable for the Location loop in Load. It is kept as a field, so it still refers to
    ''' the last table after loading.
    ''' </summary>
    Dim myTab As CrystalDecisions.CrystalReports.Engine.Table
    Dim myText As String = ""

    Private Sub frmReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub
    ''' <summary>
    ''' Holds the report built for the current Gd_Report during Load only. It is set to Nothing once
    ''' the viewer has it.
    ''' </summary>
    Dim crpt As ReportDocument  'crystal
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Gd_Report must match one of the cases below. crpt starts as Nothing, and nothing here
        ' assigns it for an unmatched value, so the Database.Tables access after the Select would
        ' then raise a NullReferenceException.
        Select Case Gd_Report
            Case RMadule.ReportsType.HospitalStructure
                crpt = New CrptHospitalStracture
                myText = "Hospital Structure"

            Case RMadule.ReportsType.CompanyDeposit
                crpt = New CrptCompanyDeposit
                myText = "Companies Deposit"


            ' Both admission graph variants share a caption and both receive DateFrom/DateTo
            ' below.
            Case RMadule.ReportsType.AppDoc1
                crpt = New crptGROneDoc1
                myText = "Admissions Graph"
            Case RMadule.ReportsType.AppDoc2
                crpt = New crptGROneDoc2
                myText = "Admissions Graph"


            Case RMadule.ReportsType.AppBedAll
                crpt = New crptAppointmentBed
                myText = "Admissions For Bed"
            Case RMadule.ReportsType.AppRoomAll
                crpt = New crptAppointmentRoom
                myText = "Admissions For Rooms"
            Case RMadule.ReportsType.AppBedDoc
                crpt = New crptAppointmentDoctor
                myText = "Admissions For Bed"
            Case RMadule.ReportsType.AppRoomDoc
                crpt = New crptAppointmentDoctor2
                myText = "Admissions For Rooms"

            Case RMadule.ReportsType.AppBedPnt
                crpt = New crptAppointmentPatientBed
                myText = "Admissions For Bed By Patient"
            Case RMadule.ReportsType.AppRoomPnt
                crpt = New crptAppointmentPatientRoom
                myText = "Admissions For Room By Patient"


            Case RMadule.ReportsType.INVOICE_BRITISH_logo_Ad 'admission report
                crpt = New CRT_INVOICE_BRITISH_logo_Ad
                myText = "In-patient "

            ' The daily total receives its date range and precomputed totals as parameters below.
            Case RMadule.ReportsType.TotalDaily
                crpt = New CRT_INVOICE_BRITISH_logo_Ad_TotalDaily
                myText = "Total In-Patient "


            '**************************************************
            '-----------------Treatment ----------------
            '---------------------------------------------------
            Case RMadule.ReportsType.Treatments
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

            Case RMadule.ReportsType.TreatmentspecGR
                crpt = New crptTreatmentspec
                myText = "Charges' List By Speciality"
            Case RMadule.ReportsType.Doctor_Stuff
                crpt = New crptDoctorStuff
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.Insurance
                crpt = New crptInsuranceCompanies
                myText = "Insurances' List"

            Case RMadule.ReportsType.Patientgroups
                crpt = New crptPatientGroup
                myText = "Patient Groups Details"

            Case RMadule.ReportsType.Specialities
                crpt = New crptSpecialities
                myText = "Specialities' List"

            Case RMadule.ReportsType.SiteReferral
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

            Case RMadule.ReportsType.Prescriptions
                crpt = New crptPres
                myText = "Prescription"

            'apoointment

            Case RMadule.ReportsType.App
                crpt = New crptApp
                myText = "Appointments"
            Case RMadule.ReportsType.AppAll
                crpt = New crptAppointmentAll
                myText = "Appointments By Doctor"

            Case RMadule.ReportsType.AppDocPnt
                crpt = New crptAppointmentPatntl
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.AppAllpatnt
                crpt = New crptAppointmentAllPatnt
                myText = "Doctor & Stuff"

            Case RMadule.ReportsType.Doctorpatientmedrep
                crpt = New DoctorPatientMedReport
                myText = "Patient Medical Report"

            Case RMadule.ReportsType.presdiffpat
                crpt = New DocPresDiffPatnt
                myText = "Prescriptions'"

            Case RMadule.ReportsType.PatientList
                crpt = New crptPatFileStateName
                myText = "Patients' List"


            Case RMadule.ReportsType.patall
                crpt = New crptPatMidAllNames
                myText = "Patient Medical"

            Case RMadule.ReportsType.docall
                crpt = New crptDocMidAllNames
                myText = "Doctor & Stuff"

                '------------------------- Expenses

            Case RMadule.ReportsType.Expenses
                crpt = New crptexpenses
                myText = "Expenses List"

            Case RMadule.ReportsType.GrExpense
                crpt = New crptGRExp
                myText = "Expenses"
            Case RMadule.ReportsType.GrExpensYear
                crpt = New CrptGrExpYear
                myText = "Expenses"

            Case RMadule.ReportsType.Invoices
                crpt = New Crptinvoices
                myText = "Invoices List"
            Case RMadule.ReportsType.INVOICE_BRITISH     'invoice
                crpt = New CRT_INVOICE_BRITISH
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.INVOICE_BALANCES
                crpt = New CRT_BALANCES
                myText = "Invoices Balance"
            Case RMadule.ReportsType.INVOICE_BALANCES_reminder
                crpt = New CRT_BALANCES_reminder
                myText = "Invoices Balance"
            ' PROFIT_LOSS receives date range and doctor parameters below. PROFIT_LOSS_NEW is a
            ' different report class and gets none of them here.
            Case RMadule.ReportsType.PROFIT_LOSS
                crpt = New CRT_PROFIT_LOSS
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.Groups
                crpt = New Crptgroup
                myText = "Groups'  List"

            Case RMadule.ReportsType.GrExpensMonth
                crpt = New crptGRExpcateg_month
                myText = "Expenses"

            Case RMadule.ReportsType.GrAppCalOneDoc
                crpt = New crptGROneDocApp
                myText = "Appointments"


            Case RMadule.ReportsType.GrAppCal
                crpt = New crptGRDoctorApp
                myText = "Appointments"

            Case RMadule.ReportsType.GrpatSex
                crpt = New crptGRSex
                myText = "Patients/Sex"

            Case RMadule.ReportsType.GrpatProvider
                crpt = New crptGRPatProvider
                myText = "Patient/Provider"

            Case RMadule.ReportsType.GrpatIncurance
                crpt = New crptGRPatInsurance
                myText = "Patient/Insurance"

            Case RMadule.ReportsType.GrpatWeight
                crpt = New crptGRWeight
                myText = "Biologic"
            Case RMadule.ReportsType.GrpatTreatment
                crpt = New crptGRTreatment
                myText = "Doctor & Stuff"
            Case RMadule.ReportsType.Grpat_Nationality
                crpt = New CrptGrNationality
                myText = "Patients/Nationality"

            Case RMadule.ReportsType.Grpat_City
                crpt = New CrptGrpat_City
                myText = "Patients/City"

            Case RMadule.ReportsType.GrDisease
                crpt = New crptGRDisease
                myText = "Patients/Disease"

                '----------------------------Product-----------------------
            Case RMadule.ReportsType.Products
                crpt = New crptProduct
                myText = "Products'List"

            Case RMadule.ReportsType.Proudctcat
                crpt = New crptProdCat
                myText = "Products'List By Category"

            Case RMadule.ReportsType.ProudctForm
                crpt = New crptProdForm
                myText = "Products'List By Form"

            Case RMadule.ReportsType.ProudctSize
                crpt = New crptProdSize
                myText = "Products'List By Size"

            Case RMadule.ReportsType.ProudctStr
                crpt = New crptProdStrength
                myText = "Products'List By Strength"

            Case RMadule.ReportsType.ProudctRetailPrice
                crpt = New crptProdPrice
                myText = "Products'List By Price"

                '---------------------------------------------------------------

            Case RMadule.ReportsType.Dispense
                crpt = New crptDespense
                myText = "Dispense"
            Case RMadule.ReportsType.DispenseInfo
                crpt = New crptDespence_info
                myText = "Dispense'Order"


            Case RMadule.ReportsType.Balances
                crpt = New crptdisp_balance
                myText = "Dispense'Balance"

            Case RMadule.ReportsType.purch
                crpt = New CrptPurchase
                myText = "Purchase"

            Case RMadule.ReportsType.PurchaseInfo
                crpt = New crptPurchase_info
                myText = "Purchase'Order"

            Case RMadule.ReportsType.PurchaseInfo_product
                crpt = New CrptPurchaseProduct
                myText = "Purchase'Order"



            '------------- Patient MID
            Case RMadule.ReportsType.rptPatPrisDoc
                crpt = New CRT_PATIENTS_DOCTOR
                myText = "Patients'List By Doctors"

            Case RMadule.ReportsType.rptPatIncur
                crpt = New CRT_PATIENTS_INSURANCE
                myText = "Patients'  List By Insurances"

            Case RMadule.ReportsType.rptPatNationalite
                crpt = New CRT_PATIENTS_NATIONALITY
                myText = "Patients'List By Nationalities"

            Case RMadule.ReportsType.rptPatCity
                crpt = New CRT_PATIENTS_City
                myText = "Patients'List By City"

            Case RMadule.ReportsType.rptPatDisease
                crpt = New CRT_PATIENTS_DISEASE
                myText = "Patients'List By Diseases"

            Case RMadule.ReportsType.rptPatCountry
                crpt = New Crt_Patient_Country
                myText = "Patients'List By Countries"

            Case RMadule.ReportsType.rptPatGenetic
                crpt = New Crt_Patient_Genitic
                myText = "Patients'List By Genitics"

                'view
            Case RMadule.ReportsType.rptPatCountry_view
                crpt = New CRT_Patient_Country_view
                myText = "Patients'List By Countries"

            Case RMadule.ReportsType.rptPatGenetic_view
                crpt = New CRT_Patient_Genitic_view
                myText = "Patients'List By Genitics"

            Case RMadule.ReportsType.rptPatDisease_view
                crpt = New CRT_PATIENTS_DISEASE_View
                myText = "Patients'List By Diseases"

            Case RMadule.ReportsType.rptPatIncur_view
                crpt = New CRT_PATIENTS_INSURANCE_View
                myText = "Patients'List By Insurances"

            Case RMadule.ReportsType.rptPatNationalite_view
                crpt = New CRT_PATIENTS_NATIONALITY_View
                myText = "Patients'List By Nationalities"

            Case RMadule.ReportsType.rptPatPrisDoc_view
                crpt = New CRT_PATIENTS_DOCTOR_View
                myText = "Patients'List By Doctor"


            Case RMadule.ReportsType.rptPatRef_view
                crpt = New CRT_Patient_Referral_view
                myText = "Patients'List By Referral"

            Case RMadule.ReportsType.rptPatRef
                crpt = New Crt_Patients_Referral
                myText = "Patients'List By Referral"

            Case RMadule.ReportsType.rptPatProvider
                crpt = New Crt_Patient_Group
                myText = "Patients'List By Provider"

            Case RMadule.ReportsType.rptPatProvider_view
                crpt = New CRT_Patient_Group_view
                myText = "Patients'List By Provider"
                ' END Patient MID
            Case RMadule.ReportsType.PROFIT_LOSS_NEW
                crpt = New CrptProfit_Loss
                myText = "Profit & Loss"

            Case RMadule.ReportsType.invDoc
                crpt = New crptinvoice_doctor
                myText = "Invoices By Doctor"

            Case RMadule.ReportsType.invTreat
                crpt = New crptinvoice_dtreatment
                myText = "Invoices By Treatment"

            Case RMadule.ReportsType.invInsur
                crpt = New crptinvoice_insurance
                myText = "Invoices By Insurance"

            Case RMadule.ReportsType.InvProv
                crpt = New crptinvoice_provider
                myText = "Invoices By Provider"


            Case RMadule.ReportsType.ProudctRetailPrice_NEW
                crpt = New CrptProdRetailPrice
                myText = "Products By Retail Price"
            Case RMadule.ReportsType.ProudctSupp
                crpt = New CrptProdsupp
                myText = "Products By Supplier"


            '-------------------------------------
            '
            'REPORT FOR PRINT ******
            '
            '-------------------------------------
            Case RMadule.ReportsType.Prescriptions_logo
                crpt = New crptPres_logo
                myText = "Prescription"

            Case RMadule.ReportsType.presdiffpat_logo
                crpt = New DocPresDiffPatnt_logo
                myText = "Prescription"

            Case RMadule.ReportsType.PurchaseInfo_logo
                crpt = New crptPurchase_info_logo
                myText = "Purchase"

            Case RMadule.ReportsType.DispenseInfo_logo
                crpt = New crptDespence_info_logo
                myText = "Dispense"

            ' The printable invoice is the only report below that receives INVOICE_ID through its
            ' parameter.
            Case RMadule.ReportsType.INVOICE_BRITISH_logo
                crpt = New CRT_INVOICE_BRITISH_logo
                myText = "Invoice"

            Case RMadule.ReportsType.Qoutation_BRITISH_logo
                crpt = New CRT_Qoutation_BRITISH_logo
                myText = "Qoutation"

            Case RMadule.ReportsType.GrInvDoc
                crpt = New Crpt_Inv_Doc_Graph
                myText = "Invoices/Doctor"
            Case RMadule.ReportsType.GrInvspec
                crpt = New Crpt_Inv_spec_Graph
                myText = "Invoices/Specialty"
            Case RMadule.ReportsType.GrInvinsu
                crpt = New Crpt_Inv_Insu_Graph
                myText = "Invoices/Insurance"
            Case RMadule.ReportsType.GrInvprov
                crpt = New Crpt_Inv_Prov_Graph
                myText = "Invoices/Provider"
            Case RMadule.ReportsType.GrInvpay
                crpt = New Crpt_Inv_Pay_Graph
                myText = "Invoices/Payment Mode"
            Case RMadule.ReportsType.GrInvtreat
                crpt = New Crpt_Inv_treat_Graph
                myText = "Invoices/Treatment"
            Case RMadule.ReportsType.GrPresprod
                crpt = New Crpt_graph_pres_prod
                myText = "Product/Prescription"
            Case RMadule.ReportsType.invVet
                crpt = New Crptinvoices_patient
                myText = "Invoices By Patient"
            Case RMadule.ReportsType.invreg
                crpt = New Crptinvoices_type
                myText = "Invoices By Type"
            Case RMadule.ReportsType.invpay
                crpt = New Crptinvoices_pay
                myText = "Invoices By Payment Mode"
            Case RMadule.ReportsType.invstat
                crpt = New Crptinvoices_status
                myText = "Invoices By Status"

            Case RMadule.ReportsType.Purchases_supplier
                crpt = New CrptPurchase_supplier
                myText = "Purchases By Supplier"

            Case RMadule.ReportsType.Purchases_doctor
                crpt = New CrptPurchase_doctor
                myText = "Purchases By Doctor"


            Case RMadule.ReportsType.Despenses_doctor
                crpt = New crptDespense_doctor
                myText = "Dispense By Doctor"

            Case RMadule.ReportsType.Despenses_patient
                crpt = New crptDespense_patient
                myText = "Dispense By Patient"

            Case RMadule.ReportsType.Despenses_product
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
            Case RMadule.ReportsType.VacList
                crpt = New Crpt_Vaccination
                myText = "Vaccination List"
            Case RMadule.ReportsType.VacOwner
                crpt = New Crpt_Vaccination_Owner
                myText = "Vaccination List By Patient"
            Case RMadule.ReportsType.VacDoctor
                crpt = New Crpt_Vaccination_Doctor
                myText = "Vaccination List By Doctor"
            Case RMadule.ReportsType.VacVaccination
                crpt = New Crpt_Vaccination_Vaccination
                myText = "Vaccination List By Vaccination"
            Case RMadule.ReportsType.AnimalLab
                crpt = New Crpt_Animal_LabTest
                myText = "Patient Lab Test"
            Case RMadule.ReportsType.GrLabTest
                crpt = New crptGRLabTest
                myText = "Patient Lab Test Trend Graph "

            ' The last case. Values not listed above leave crpt unassigned.
            Case RMadule.ReportsType.HealthInsuranceClaim
                crpt = New CrptClaim
                myText = "Health Insurance Claim Form"
        End Select


        ' The caption is the label plus " Report". For example, Stock gives "Stock Report", and
        ' the trailing space in "In-patient " gives "In-patient  Report" with two spaces.
        Me.Text = myText & " Report"
        ' Only DatabaseName is set. This object replaces each table's whole ConnectionInfo in the
        ' loop below, so any server or user fields come from this new object, not from the
        ' report's design.
        Dim crConnectionInfo As New ConnectionInfo()
        crConnectionInfo.DatabaseName = appPath
        Dim CrTables As Tables
        Dim CrTable As Table
        Dim crtableLogoninfo As New TableLogOnInfo()
        Dim crtableLogoninfos As New TableLogOnInfos()

        ' Every table of the main report is given the same connection, whichever report was
        ' chosen. An empty table collection simply skips the loop.
        CrTables = crpt.Database.Tables
        For Each CrTable In CrTables
            crtableLogoninfo = CrTable.LogOnInfo
            crtableLogoninfo.ConnectionInfo = crConnectionInfo
            CrTable.ApplyLogOnInfo(crtableLogoninfo)
        Next

        ' The tables also get appPath as their Location. Together with the connection above, this
        ' makes the report read from appPath rather than the source it was designed against.
        With crpt
            For Each myTab In .Database.Tables
                myTab.Location = appPath
            Next
        End With

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Report Path for The Dynamic
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim crpt1 As crptPurchase_info_logo
        Dim crpt2 As crptPurchase_info
        Dim crpt9 As crptDespence_info
        Dim crpt10 As crptDespence_info_logo
        Dim crpt6 As CRT_INVOICE_BRITISH
        Dim crpt8 As CRT_INVOICE_BRITISH_logo
        Dim crpt12 As CRT_INVOICE_BRITISH_Ad 'admission report
        Dim crpt17 As CRT_INVOICE_BRITISH_logo_Ad 'admission report



        crpt1 = New crptPurchase_info_logo
        crpt2 = New crptPurchase_info
        crpt9 = New crptDespence_info
        crpt10 = New crptDespence_info_logo
        crpt6 = New CRT_INVOICE_BRITISH
        crpt8 = New CRT_INVOICE_BRITISH_logo
        crpt12 = New CRT_INVOICE_BRITISH_Ad
        crpt17 = New CRT_INVOICE_BRITISH_logo_Ad
        With crpt1
            ' OpenSubreport raises an exception when the report has no subreport with that name.
            ' The empty Catch lets the form keep loading, and any tables not yet reached keep
            ' their design-time location.
            Try
                ' The upper bound is Count - 1, so a subreport with no tables runs no iterations.
                ' OpenSubreport is called again for each table.
                For i = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

        With crpt2
            Try
                For i = 0 To .OpenSubreport("Made").Database.Tables.Count - 1
                    .OpenSubreport("Made").Database.Tables.Item(i).Location = appPath
                Next
            Catch ex As Exception

            End Try
        End With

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



        If Gd_Report = ReportsType.INVOICE_BRITISH_logo Then
            ' Each parameter name must match one defined in that report's design exactly,
            ' including prefixes like "Pm-INVOICES.". Any parameter left unset is left for the
            ' viewer to prompt for.
            crpt.SetParameterValue("Pm-INVOICES.inv_id", INVOICE_ID)
        End If

        If Gd_Report = ReportsType.PROFIT_LOSS Then
            ' Profit and loss is filtered by date range and by the doctor in CrptDoctor.
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
            crpt.SetParameterValue("Doctor", CrptDoctor)
        End If

        If Gd_Report = ReportsType.TotalDaily Then
            ' This report names its date parameters date_from/date_to. Others use DateFrom/DateTo,
            ' so the names cannot be shared between branches.
            crpt.SetParameterValue("date_from", CrptDateFrom)
            crpt.SetParameterValue("date_to", CrptDateTo)
            ' Totals are taken from SumDailyTotal and SumDilyDiscount as they stand when this form
            ' loads.
            crpt.SetParameterValue("TotalAmounts", SumDailyTotal)
            crpt.SetParameterValue("TotalDiscount", SumDilyDiscount)
        End If

        If Gd_Report = ReportsType.Reciept Then
            ' Receipt passes both a date range and the invoice id held in INVOICE_ID.
            crpt.SetParameterValue("date_from", CrptDateFrom)
            crpt.SetParameterValue("date_to", CrptDateTo)
            crpt.SetParameterValue("Pm-INVOICES.inv_id", INVOICE_ID)
        End If

        ' Both graph variants take the same date range, kept as two separate checks.
        If Gd_Report = ReportsType.AppDoc1 Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
        End If
        If Gd_Report = ReportsType.AppDoc2 Then
            crpt.SetParameterValue("DateFrom", CrptDateFrom)
            crpt.SetParameterValue("DateTo", CrptDateTo)
        End If


        ' Reports grouped here share the same DateFrom/DateTo parameter names and take the same
        ' date range.
        Select Case Gd_Report
            Case ReportsType.AppAllrCal_ID, ReportsType.AppMinWeek_ID _
                    , ReportsType.ProductMov, ReportsType.GrAppCal_ID

                crpt.SetParameterValue("DateFrom", CrptDateFrom)
                crpt.SetParameterValue("DateTo", CrptDateTo)
        End Select


        If Gd_Report = ReportsType.Expenses Then
            ' The expenses list takes the employee value held in Employee.
            crpt.SetParameterValue("Employee", Employee)

        End If
        If Gd_Report = ReportsType.graph_pres_prod Then
            ' The product name comes from PP_Name.
            crpt.SetParameterValue("P_Name", PP_Name)

        End If
        ' The filter is set on the viewer, not on crpt, and is read from the shared
        ' Gs_SelectionFormula as it stands at load time.
        rptViewer.SelectionFormula = Gs_SelectionFormula
        rptViewer.ReportSource = crpt


        ' The viewer keeps its own reference to the report through ReportSource, so clearing this
        ' field does not drop the report being shown. crpt is set again on every Load.
        crpt = Nothing

        ' 75 is a zoom percentage, applied after the report is attached.
        rptViewer.Zoom(75)

    End Sub
    Private Sub frmReport_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        ' The shared filter is cleared here so a later report opened with this form does not start
        ' with this filter.
        Gs_SelectionFormula = ""
    End Sub
    Private Sub frmReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub rptViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rptViewer.Load

    End Sub

End Class
