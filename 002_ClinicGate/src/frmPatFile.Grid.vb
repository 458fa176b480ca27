' Fills the patient grid on frmPatFile from the search controls, and builds a matching report
' filter in Gs_SelectionFormula at the same time. gridView reads the patient box, the doctor,
' group, insurance, sex and country combos and the two date pickers. From these it builds one SQL
' condition string and one brace-style formula in step. It then picks a row limit from MyVersion,
' FLoad and, for the Basic version, a count of all patient rows, appends the conditions as a WHERE
' clause and runs the query through the shared command. The result is bound to gridPatient, whose
' columns are then labelled or hidden by their position in the SELECT list.
Imports MySql.Data.MySqlClient


Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every call rebuilds the query from scratch, so patientId, FLoad and MyVersion must already
    ''' hold their current values. Calling it again after changing a combo or picker refreshes the
    ''' grid. Gs_SelectionFormula is cleared below, so a report opened afterwards sees only this
    ''' call's filters.
    ''' </summary>
    Public Sub gridView()
        Dim Fil3 As String
        ' Fil2 is the start bound and Fil1 the end bound of the entry-date range, both built as
        ' ready-made date literals for the SQL text and the formula alike.
        Dim Fil2, Fil1 As String
        ' SParam collects the SQL conditions joined by " and ". It ends up inside the WHERE
        ' clause, so each piece added must be a complete comparison.
        Dim SParam As String = ""
        Gs_SelectionFormula = ""
        ' The date range spans whole days, from the start of Dtfrom's day to the last second of
        ' Dtto's day. With both pickers on the same day, every entry made on that day matches.
        ' The dates are written month-first in the invariant culture, as the literal expects,
        ' whatever the machine's settings.
        Fil2 = "#" & Dtfrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 00:00:00#" : Fil1 = "#" & Dtto.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & " 23:59:59 # "
        ' The wait cursor stays on until the grid columns have been set up at the end of the
        ' method.
        Me.Cursor = Cursors.WaitCursor : Fil3 = ""
        ' A patient condition is added only when the box has text and patientId is nonzero. Text
        ' with patientId 0 adds no patient condition, yet it still keeps the date range out
        ' further down, because those checks look only at the box text.
        If Trim(txtSePatient.Text) <> "" Then
            If patientId <> 0 Then
                If SParam = "" Then
                    SParam = " PATIENT_DETAILS.patientid=" & patientId
                Else
                    SParam = SParam & " PATIENT_DETAILS.patientid=" & patientId
                End If
                ' Each SQL condition has a twin in Gs_SelectionFormula, written as {TABLE.field}.
                ' Keeping the two in step is what makes the report match the grid, so a new filter
                ' needs a line in both.
                If Gs_SelectionFormula = "" Then
                    Gs_SelectionFormula = " {PATIENT_DETAILS.patientid}=" & patientId
                Else
                    Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patientid}=" & patientId
                End If
            End If
        End If
        ' Index 0 of each search combo counts as no choice. Only a higher index adds an equality
        ' on the value GetItemData gives for the current selection.
        If cmbSeDoctor.SelectedIndex > 0 Then
            If SParam = "" Then
                SParam = "patient_doctor=" & GetItemData(cmbSeDoctor, -1)
            Else
                SParam = SParam & " and patient_doctor=" & GetItemData(cmbSeDoctor, -1)
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_doctor}=" & GetItemData(cmbSeDoctor, -1)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_doctor}=" & GetItemData(cmbSeDoctor, -1)
            End If
        Else
            If SParam = "" Then
                ' With no doctor chosen, the grid is still limited to the ids in
                ' Doctors_Ava.allEmp, while the report formula gets no doctor clause. Because one
                ' of the two doctor branches always runs, SParam holds at least a doctor condition
                ' from here on.
                SParam = "patient_doctor In(" & Doctors_Ava.allEmp & ")"
            Else
                SParam = SParam & " and patient_doctor In(" & Doctors_Ava.allEmp & ")"
            End If
        End If
        ' Example: no patient, doctor at index 0, and a group whose item data is 3. SParam becomes
        ' "patient_doctor In(<allEmp list>) and patient_group=3", and the formula becomes
        ' "{PATIENT_DETAILS.patient_group}=3" with no leading " and ", since the formula was still
        ' empty.
        If cmbSeGroup.SelectedIndex > 0 Then
            If SParam = "" Then
                SParam = "patient_group=" & GetItemData(cmbSeGroup, -1)
            Else
                SParam = SParam & " and patient_group=" & GetItemData(cmbSeGroup, -1)
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_group}=" & GetItemData(cmbSeGroup, -1)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_group}=" & GetItemData(cmbSeGroup, -1)
            End If
        End If
        ' Insurance, sex and country follow the same pattern as group: each appends its condition
        ' to both strings only when its combo is past index 0.
        If cmbSeInsuCo.SelectedIndex > 0 Then
            If SParam = "" Then
                SParam = "patient_insurance=" & GetItemData(cmbSeInsuCo, -1)
            Else
                SParam = SParam & " and patient_insurance=" & GetItemData(cmbSeInsuCo, -1)
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_insurance}=" & GetItemData(cmbSeInsuCo, -1)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_insurance}=" & GetItemData(cmbSeInsuCo, -1)
            End If
        End If
        If cmbSeSex.SelectedIndex > 0 Then
            If SParam = "" Then
                SParam = "patient_sex=" & GetItemData(cmbSeSex, -1)
            Else
                SParam = SParam & " and patient_sex=" & GetItemData(cmbSeSex, -1)
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_sex}=" & GetItemData(cmbSeSex, -1)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_sex}=" & GetItemData(cmbSeSex, -1)
            End If
        End If
        If cmbSeCountry.SelectedIndex > 0 Then
            If SParam = "" Then
                SParam = "patient_country=" & GetItemData(cmbSeCountry, -1)
            Else
                SParam = SParam & " and patient_country=" & GetItemData(cmbSeCountry, -1)
            End If
            If Gs_SelectionFormula = "" Then
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_country}=" & GetItemData(cmbSeCountry, -1)
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_country}=" & GetItemData(cmbSeCountry, -1)
            End If
        End If
        State()
        ds.Tables.Clear()

        ' Three limits are possible. The Basic version uses TOP 50 or TOP 10 depending on table
        ' size; any other version uses TOP 10 on first load and no limit afterwards. Every SELECT
        ' below lists the same 51 columns in the same order, which the grid setup at the end
        ' depends on.
        If MyVersion = Version_Type.Basic Then
            If Not Dr.IsClosed Then
                Dr.Close()
            End If
            ' The count covers the whole table and ignores every condition in SParam; it only
            ' decides which row limit applies.
            Sql = "SELECT Count(PATIENT_DETAILS.patientId) AS COP FROM PATIENT_DETAILS"
            cmd.CommandText = Sql
            ' The scalar result is converted with CInt before any SELECT is chosen, so the count
            ' query must run first on the shared command.
            Dim count As Integer = CInt(cmd.ExecuteScalar)
            If Not Dr.IsClosed Then
                Dr.Close()
            End If
            ' Example: 120 patient rows give TOP 50 on both the first load and later searches. 30
            ' rows give TOP 10 on the first load and an unlimited search afterwards.
            If count >= 50 Then
                ' On the first load (FLoad True) the date range is never added, so the first page
                ' shows the newest patients matching the combos, whatever their entry date.
                If FLoad = True Then
                    Sql = "SELECT TOP 50 Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
                    "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
                    "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
                    "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
                    "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
                    "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
                    "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
                    "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
                    "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
                    "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
                    "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
                    "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
                    "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
                    "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
                    "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
                    "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
                    "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"
                Else
                    ' After the first load the entry-date range joins the conditions unless a
                    ' patient is typed in, so a search by patient looks across all dates. The same
                    ' block is repeated in the two branches below, and all three must change
                    ' together.
                    If Trim(txtSePatient.Text) = "" Then
                        If SParam = "" Then
                            SParam = "  patient_entrydate between " & Fil2 & " And " & Fil1
                        Else
                            SParam = SParam & " AND patient_entrydate between " & Fil2 & " And " & Fil1
                        End If
                    End If
                    ' Same column list as the first-load query above; only the conditions in
                    ' SParam differ.
                    Sql = "SELECT TOP 50 Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
                    "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
                    "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
                    "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
                    "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
                    "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
                    "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
                    "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
                    "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
                    "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
                    "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
                    "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
                    "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
                    "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
                    "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
                    "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
                    "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"
                End If

            Else

                ' With fewer than 50 patient rows, the first load shows at most 10.
                If FLoad = True Then
                    Sql = "SELECT TOP 10 Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
                    "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
                    "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
                    "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
                    "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
                    "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
                    "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
                    "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
                    "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
                    "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
                    "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
                    "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
                    "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
                    "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
                    "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
                    "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
                    "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"
                Else
                    If Trim(txtSePatient.Text) = "" Then
                        If SParam = "" Then
                            SParam = "  patient_entrydate between " & Fil2 & " And " & Fil1
                        Else
                            SParam = SParam & " AND patient_entrydate between " & Fil2 & " And " & Fil1
                        End If
                    End If
                    ' No TOP here, so a Basic install with fewer than 50 patients returns every
                    ' matching row.
                    Sql = "SELECT Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
                "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
                "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
                "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
                "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
                "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
                "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
                "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
                "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
                "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
                "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
                "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
                "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
                "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
                "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
                "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
                "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"

                End If
            End If
        Else
            ' Outside the Basic version no count is taken. The first load is capped at 10 rows,
            ' and later searches are not capped.
            If FLoad = True Then
                Sql = "SELECT TOP 10 Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
                    "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
                    "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
                    "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
                    "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
                    "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
                    "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
                    "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
                    "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
                    "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
                    "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
                    "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
                    "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
                    "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
                    "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
                    "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
                    "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
                    "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"
            Else
                If Trim(txtSePatient.Text) = "" Then
                    If SParam = "" Then
                        SParam = "  patient_entrydate between " & Fil2 & " And " & Fil1
                    Else
                        SParam = SParam & " AND patient_entrydate between " & Fil2 & " And " & Fil1
                    End If
                End If
                ' Unlimited search for non-Basic versions. The date range added just above keeps
                ' it to the chosen days unless a patient is typed in.
                Sql = "SELECT Patient_Details.patientId, Patient_Details.patient_regno, Titles.Title+Patient_Details.patient_firstname+' '+" & _
            "Patient_Details.patient_lastname AS PatientNameo, Patient_Details.patient_regno, Patient_Details.patient_phone, " & _
            "Patient_Details.patient_mobile, Patient_Details.patient_mobile, Titles.Title+Patient_Details.patient_firstname+' '+" & _
            "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname AS PatientName, Patient_Details.patient_firstname, Patient_Details.patient_mi, " & _
            "Patient_Details.patient_lastname, Titles.TitleId, Patient_Details.patient_fax, Sex.SexId, Employees.empId, Patient_Details.patient_dob, " & _
            "Patient_Details.patient_dob, Patient_Details.patient_address1, Patient_Details.patient_address2, Patient_Details.patient_zip, " & _
            "Patient_Details.patient_city, Patient_Details.patient_state, Country.locationId, PATIENT_NATIONALITY.locationId, " & _
            "Patient_Details.patient_email, Patient_Insurances.InsId, Patient_Details.patient_insurance_no, Referral.refId, groubs.groub_id, " & _
            "Patient_Details.patient_medication, Genitic.Id, Patient_Details.patient_disease, Patient_Details.patient_image, " & _
            "Patient_Details.patinet_notes, Sex.Sex, Employees.emp_firstname+' '+employees.emp_lastname AS Doctor, " & _
            "Country.location, PATIENT_NATIONALITY.location, Patient_Insurances.Ins_name, Referral.ref_name, groubs.groub_name, " & _
            "Genitic.Genitic, Patient_Details.Patient_Marital, Patient_Details.Patient_employeer, Patient_Details.Patient_occupation, " & _
            "Patient_Details.CompanyNo, Patient_Details.SSN, Patient_Details.RelationId, Patient_Details.Other_StatusId, " & _
            "Patient_Details.Patient_Schools, Patient_Details.Patient_InsuPlan FROM (((((((((Patient_Details LEFT JOIN Titles " & _
            "ON Patient_Details.patient_title = Titles.TitleId) LEFT JOIN Sex ON Patient_Details.patient_sex = Sex.SexId) LEFT JOIN " & _
            "Employees ON Patient_Details.patient_doctor = Employees.empId) LEFT JOIN PATIENT_NATIONALITY ON Patient_Details.patient_nationality = PATIENT_NATIONALITY.locationId) LEFT JOIN " & _
            "Patient_Insurances ON Patient_Details.patient_insurance = Patient_Insurances.InsId) LEFT JOIN Referral ON Patient_Details.patient_reference = Referral.refId) LEFT JOIN " & _
            "groubs ON Patient_Details.patient_group = groubs.groub_id) LEFT JOIN Genitic ON Patient_Details.patient_genitic = Genitic.Id) LEFT JOIN " & _
            "Country ON Patient_Details.patient_country = Country.locationId) LEFT JOIN PATIENT_NATIONALITY AS PATIENT_NATIONALITY_1 ON Patient_Details.patient_nationality = PATIENT_NATIONALITY_1.locationId"
            End If
        End If

        ' The report covers the same entry dates as the grid: each search branch above adds the
        ' date range to SParam when it is not the first load and no patient is named.
        If FLoad = False And Trim(txtSePatient.Text) = "" Then
            If Gs_SelectionFormula = "" Then
                ' Example: with both pickers on one day D, this gives ">=#D 00:00:00# and <=#D
                ' 23:59:59#", the same inclusive bounds as the BETWEEN in SParam.
                Gs_SelectionFormula = "{PATIENT_DETAILS.patient_entrydate} >=" & Fil2 & " and {PATIENT_DETAILS.patient_entrydate} <=" & Fil1
            Else
                Gs_SelectionFormula = Gs_SelectionFormula & " and {PATIENT_DETAILS.patient_entrydate} >=" & Fil2 & " and {PATIENT_DETAILS.patient_entrydate} <=" & Fil1
            End If
        End If
        If SParam <> "" Then
            ' Conditions are wrapped in parentheses so the ORDER BY stays outside them. Results
            ' are sorted by patientId descending, so with a TOP limit the rows kept are those with
            ' the highest ids; for example, TOP 50 keeps the 50 highest matching ids.
            Sql = Sql & " where (" & SParam & ") ORDER BY PATIENT_DETAILS.patientId DESC"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patientId Desc"
        End If
        ' The shared command now carries the final SELECT in place of the count query used
        ' earlier.
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        ' The grid is bound only after the fill, so its columns exist for the index-based setup
        ' that follows.
        gridPatient.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridPatient
            ' Columns are addressed by position in the SELECT list, from 0 for patientId to 50 for
            ' Patient_InsuPlan. Adding, removing or reordering a selected column shifts every
            ' later index. Repeated columns hold positions too: patient_regno at 1 and 3,
            ' patient_mobile at 5 and 6, and patient_dob at 15 and 16.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "File #"
            .Columns(2).HeaderCell.Value = "Patient Name"
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            ' Of the two patient_mobile copies, the one at 5 is shown and the one at 6 is hidden.
            .Columns(5).HeaderCell.Value = "Mobile"
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
            .Columns(10).Visible = False
            .Columns(11).Visible = False
            .Columns(12).Visible = False
            .Columns(13).Visible = False
            .Columns(14).Visible = False
            .Columns(15).Visible = False
            ' Column 16 is the second patient_dob copy; its display follows the format string held
            ' in DateFormate, while the first copy at 15 stays hidden.
            .Columns(16).HeaderCell.Value = "Date of Birth"
            .Columns(16).DefaultCellStyle.Format = DateFormate
            ' Address is labelled but then hidden, as are Insurance Number, Medication, Sex,
            ' Country and Occupation below. A header only shows if a later line makes its column
            ' visible again, since the last setting for a column wins.
            .Columns(17).HeaderCell.Value = "Address"
            .Columns(17).Visible = False
            .Columns(18).Visible = False
            ' Index 20 is patient_city. The order of these lines does not matter, because each one
            ' touches a single column.
            .Columns(20).HeaderCell.Value = "City"
            .Columns(19).Visible = False
            .Columns(21).Visible = False
            .Columns(22).Visible = False
            .Columns(23).Visible = False
            .Columns(24).HeaderCell.Value = "Email"
            .Columns(25).Visible = False
            .Columns(26).HeaderCell.Value = "Insurance Number"
            .Columns(26).Visible = False
            .Columns(27).Visible = False
            .Columns(28).Visible = False
            .Columns(29).HeaderCell.Value = "Medication"
            .Columns(30).Visible = False
            .Columns(31).Visible = False
            .Columns(32).Visible = False
            ' Medication at 29 is hidden here after being labelled above, so it stays out of view.
            .Columns(29).Visible = False
            .Columns(33).Visible = False
            .Columns(34).HeaderCell.Value = "Sex"
            .Columns(34).Visible = False
            .Columns(35).HeaderCell.Value = "Doctor"
            .Columns(36).HeaderCell.Value = "Country"
            .Columns(36).Visible = False
            .Columns(37).Visible = False
            .Columns(38).HeaderCell.Value = "Insurance"
            .Columns(39).HeaderCell.Value = "Referral"
            ' Index 40 holds groub_name and index 41 holds Genitic.Genitic, shown under the
            ' headers Company and Ethnic.
            .Columns(40).HeaderCell.Value = "Company"
            .Columns(41).HeaderCell.Value = "Ethnic"
            .Columns(39).Visible = False
            .Columns(18).Visible = False
            .Columns(42).Visible = False
            ' Index 43 is Patient_employeer. It is one of eleven columns left visible: 1, 2, 5,
            ' 16, 20, 24, 35, 38, 40, 41 and 43.
            .Columns(43).HeaderCell.Value = "Employer"
            .Columns(44).HeaderCell.Value = "Occupation"
            .Columns(44).Visible = False
            .Columns(45).Visible = False
            ' Indexes 45 to 50, CompanyNo through Patient_InsuPlan, are loaded into the table but
            ' kept out of view.
            .Columns(46).Visible = False
            .Columns(47).Visible = False
            .Columns(48).Visible = False
            .Columns(49).Visible = False
            .Columns(50).Visible = False
        End With
        ' The cursor is restored only once the grid is filled and laid out.
        Me.Cursor = Cursors.Default
    End Sub

End Class
