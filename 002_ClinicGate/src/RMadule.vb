' Holds the application's shared settings (paths, message texts, date formats, the current form
' and report choice) and the helpers that fill ComboBox and ListBox controls from a query. Each
' combo loader expects the query to return a "name" and a "code" column and wraps every row in a
' MyList, so GetItemData can later read the code back from the chosen item. The ComboBox loaders
' and getSerialRecordId run through the module-level cmd and Dr, and each calls State() before its
' query. The ListBox loader builds its own command but still reads through the shared Dr.
' ClearReport resets the formula globals declared at the end of the module before a report is
' built.
Imports MySql.Data.MySqlClient
Module RMadule
    Public appPath As String = System.AppDomain.CurrentDomain.BaseDirectory
    Public DBPath As String = "C:\"
    Public DataPath As String = appPath & "\Database\HOSPITAL08.mdb"
    Public msgTitle As String = "HospitalGate "
    Public msgDeleted As String = "Your data deleted successfully !!!"
    Public msgSuccess As String = "Your data Saved successfully !!!"
    Public msgEdited As String = "Your data Edited successfully !!!"
    Public msgError As String = "Error while storing data"
    Public gsDateFormat As String = "dd-MM-yyyy"
    Public GsDateDay As String = "dd MMM, yyyy"
    Public GsDateMonth As String = "MMM dd, yyyy"
    Public FirstLoad As Boolean = True
    Public DateFormate As String
    Public DtpForamt As String
    Public msgDeleteCo As String = "Are you sure to Delete Selected Data ?"
    Public ClinicTitelAD As String = "HospitalGate Advanced  - "
    Public ClinicTitelADLog As String = "HospitalGate  "
    ''' <summary>
    ''' Read once, when the module is first used, from the UI culture's short date pattern; later
    ''' culture changes are not reflected.
    ''' </summary>
    Public LocalFormat As String = My.Application.UICulture.DateTimeFormat.ShortDatePattern
    Public frmOpen As Boolean = False
    Public EmpId As Integer
    Public insLogin As frmLogin
    Public Sql As String
    ''' <summary>
    ''' Members take the numbers 0, 1, 2… in declaration order, so inserting or reordering members
    ''' changes the values of every member after that point.
    ''' </summary>
    Public Enum FormName
        Vaccination
        LabTest
        Treatment
        DoctorStuff
        InsuranceCompanies
        PatientGroup
        Specialities
        Referral
        Suppliers
        Disease
        PatientFile
        PatFileStateName
        PatientInfo
        PatientMedical
        Prescription
        DocPresDiffPatnt
        Appointment
        AppointmentAll
        AppointmentPatnt
        AppointmentAllPatnt
        DoctorPatientMedReportttt
        Expenses
        GRExp
        GRExpYear
        GRExpcateg_month
        PatPhoto
        Appgraph_onedoctor
        frmGrstatistics
        Product
        PROFIT_LOSS
        invoice_insurance
        invoice_dtreatment
        invoice_doctor
        Invoice
        Purchase
        Dispense
        Returns
        newpatphoto
    End Enum
    ''' <summary>
    ''' Numbered from 0 in declaration order like FormName; Gd_Report holds one of these values.
    ''' </summary>
    Public Enum ReportsType
        Claim
        Deposit
        AppointmentPetientBed
        AppointmentPetientRoom
        HospitalStracture
        AppDoc1
        AppDoc2
        AppointmentBed
        AppointmentRoom
        AppointmentDoctor
        AppointmentDoctor1
        Appointments
        AppointmentsZone
        AppointmentA
        AppointmentGR
        Vaccination
        Vaccination_Pet
        Vaccination_Owner
        Vaccination_Doctor
        Vaccination_Vaccination
        Vaccination_Master
        GRDVaccination
        LabTest
        GrLabTest
        Treatment
        TreatmentTR
        TreatmentGR
        TreatmentINC
        Treatmentspec
        DoctorStuff
        InsuranceCompanies
        PatientGroup
        Specialities
        Referral
        Suppliers
        Disease
        PatientFile
        PatFileStateName
        PatientInfo
        PatientMedical
        Prescription
        DocPresDiffPatnt
        DocPresDiffPatnt_logo
        Appointment
        AppointmentAll
        AppointmentPatnt
        AppointmentAllPatnt
        DoctorPatientMedReportttt
        PatMidAllNames
        DocMidAllNames
        Expenses
        Invoices
        PInvoice
        PBalance
        GrStatistics
        GRExpcateg_month
        Profit
        PatPhoto
        GRExp
        GRExpYear
        groups
        GROneDocApp
        GRDoctorApp
        GRSex
        GrProviderpat
        GRPatientGroups
        GRWeight
        GRTreatment
        GrNationality
        Grpat_City
        GRDisease
        GrInvoice
        Product
        ProdCat
        ProdForm
        ProdSize
        ProdStrength
        ProdPrice
        ProdDate
        Dispense
        Dispense_Info
        Dispense_Info_logo
        Dispense_Balance
        Purchase
        Purchase_Info
        Purchase_Info_logo
        Purchase_Product
        Patient_Doctor
        Patient_Insurance
        Patient_Nationality
        Patient_City
        Patient_Disease
        Patient_DoctorView
        Patient_InsuranceView
        Patient_NationalityView
        Patient_DiseaseView
        Patients_Referral
        Patient_Referral_view
        Patient_Group_view
        Patient_Group
        PROFIT_LOSS
        invoice_insurance
        invoice_provider
        invoice_dtreatment
        invoice_doctor
        pres
        pres_logo
        ProdRetailPrice
        Prodsupp
        Genitic
        Country
        Genitic_view
        Country_view
        Reciept
        TotalDaily
        INVOICE_BRITISH_logo
        Qoutation_BRITISH_logo
        Inv_Doc_Graph
        Inv_spec_Graph
        Inv_Insu_Graph
        Inv_Prov_Graph
        Inv_pay_Graph
        Inv_treat_Graph
        graph_pres_prod
        invoices_pay
        invoices_patient
        invoices_type
        invoices_status
        Purchase_supplier
        Purchase_doctor
        Despense_doctor
        Despense_patient
        Dis_product
        Stock
        reminder_birth
        remind_invoice
        remind_follow
        remind_event
        remind_unpaidexpenses
        remind_advanexpenses
        remind_reorder
        BALANCES_reminder
        INVOICE_BRITISH_logo_Ad
        App
        INVOICE_BRITISH
        INVOICE_BALANCES
        PROFIT_LOSS_NEW
        AppAllrCal_ID
        AppMinWeek_ID
        ProductMov
        GrAppCal_ID
    End Enum
    ''' <summary>
    ''' The query must return "name" and "code" columns; rows with a null name show as "" and a null
    ''' code is stored as 0. When intValue is omitted it is 0, so a row whose code is 0 becomes the
    ''' selection; otherwise index 0 (the placeholder or first row) is selected.
    ''' </summary>
    Public Sub LoadCombo(ByVal cmbBox As ComboBox, ByVal strTable As String, ByVal strQuery As String, Optional ByVal FirstItem As String = "", Optional ByVal intValue As Double = Nothing)
        Dim dt As New DataTable
        Dim d_value As Double = Nothing
        ' Every spelling of a select or all placeholder is reduced to the single text "Select",
        ' and that item carries code 0.
        If FirstItem = "-Select-" Or FirstItem = "-select-" Or FirstItem = "- Select -" Or FirstItem = "- select -" Or FirstItem = "--Select--" Or FirstItem = "--select--" Or FirstItem = "-- Select --" Or FirstItem = "-- select --" Or FirstItem = "-Select--" Or FirstItem = "-select--" Or FirstItem = "--Select-" Or FirstItem = "--select-" Or FirstItem = "Select-" Or FirstItem = "select-" Or FirstItem = "Select -" Or FirstItem = "select -" Or FirstItem = "-All-" Or FirstItem = "-all-" Then
            FirstItem = "Select"
        End If

        Connect(cmd, ad, dt, strTable)
        State()
        cmd.CommandText = strQuery
        Dr = cmd.ExecuteReader
        ' The first row is read before the loop, so the loop body always works on a row that is
        ' already loaded and advances at its end.
        Dr.Read()
        cmbBox.Items.Clear()
        If Not Trim(FirstItem) = "" Then
            cmbBox.Items.Add(New MyList(FirstItem, 0))
        End If
        Do While Dr.HasRows
            cmbBox.Items.Add(New MyList(IIf(IsDBNull(Dr("name")), "", Dr("name")), IIf(IsDBNull(Dr("code")), 0, Dr("code"))))
            ' Later matches overwrite earlier ones, so if several rows share intValue the last one
            ' is selected. Example: placeholder plus rows with codes 4, 7, 7 and intValue 7 gives
            ' index 3.
            If Not IsDBNull(Dr("code")) AndAlso Dr("code") = intValue Then
                d_value = cmbBox.Items.Count - 1
            End If
            If Not Dr.Read() Then
                Exit Do
            End If
        Loop
        ' Any error from setting the selection is ignored, and the list keeps whatever selection
        ' it has.
        Try
            If cmbBox.Items.Count > 0 Then
                cmbBox.SelectedIndex = d_value
            End If
        Catch ex As Exception
        End Try
        Dr.Close()
    End Sub

    ''' <summary>
    ''' Works like the ComboBox LoadCombo but can add a second fixed item after the first. Both
    ''' fixed items carry code 0, so with both present the data rows start at index 2.
    ''' </summary>
    Public Sub LoadComboAdd(ByVal cmbBox As ComboBox, ByVal strTable As String, ByVal strQuery As String, Optional ByVal FirstItem As String = "", Optional ByVal SecondItem As String = "", Optional ByVal intValue As Double = Nothing)
        Dim dt As New DataTable
        Dim d_value As Double = Nothing
        If FirstItem = "-Select-" Or FirstItem = "-select-" Or FirstItem = "- Select -" Or FirstItem = "- select -" Or FirstItem = "--Select--" Or FirstItem = "--select--" Or FirstItem = "-- Select --" Or FirstItem = "-- select --" Or FirstItem = "-Select--" Or FirstItem = "-select--" Or FirstItem = "--Select-" Or FirstItem = "--select-" Or FirstItem = "Select-" Or FirstItem = "select-" Or FirstItem = "Select -" Or FirstItem = "select -" Or FirstItem = "-All-" Or FirstItem = "-all-" Then
            FirstItem = "Select"
        End If
        Connect(cmd, ad, dt, strTable)
        State()
        cmd.CommandText = strQuery
        Dr = cmd.ExecuteReader
        Dr.Read()
        cmbBox.Items.Clear()
        If Not Trim(FirstItem) = "" Then
            cmbBox.Items.Add(New MyList(FirstItem, 0))
        End If
        If Not Trim(SecondItem) = "" Then
            cmbBox.Items.Add(New MyList(SecondItem, 0))
        End If
        Do While Dr.HasRows
            cmbBox.Items.Add(New MyList(IIf(IsDBNull(Dr("name")), "", Dr("name")), IIf(IsDBNull(Dr("code")), 0, Dr("code"))))
            If Not IsDBNull(Dr("code")) AndAlso Dr("code") = intValue Then
                d_value = cmbBox.Items.Count - 1
            End If
            If Not Dr.Read() Then
                Exit Do
            End If
        Loop
        Try
            If cmbBox.Items.Count > 0 Then
                cmbBox.SelectedIndex = d_value
            End If
        Catch ex As Exception
        End Try
        Dr.Close()
    End Sub
    ''' <summary>
    ''' ListBox version. It runs the query on its own OleDb command and adapter rather than the
    ''' shared cmd, and it puts the raw name and code values into each MyList.
    ''' </summary>
    Public Sub LoadCombo(ByVal cmbBox As ListBox, ByVal strTable As String, ByVal strQuery As String, Optional ByVal FirstItem As String = "", Optional ByVal intValue As Double = Nothing)
        Dim listCmd As New OleDb.OleDbCommand
        Dim listAd As New OleDb.OleDbDataAdapter
        Dim dt As New DataTable
        Dim d_value As Double = Nothing
        If FirstItem = "-Select-" Or FirstItem = "-select-" Or FirstItem = "- Select -" Or FirstItem = "- select -" Or FirstItem = "--Select--" Or FirstItem = "--select--" Or FirstItem = "-- Select --" Or FirstItem = "-- select --" Or FirstItem = "-Select--" Or FirstItem = "-select--" Or FirstItem = "--Select-" Or FirstItem = "--select-" Or FirstItem = "Select-" Or FirstItem = "select-" Or FirstItem = "Select -" Or FirstItem = "select -" Or FirstItem = "-All-" Or FirstItem = "-all-" Then
            FirstItem = "Select"
        End If
        Connect(listCmd, listAd, dt, strTable)
        State()
        listCmd.CommandText = strQuery
        Dr = listCmd.ExecuteReader
        cmbBox.Items.Clear()
        If Not Trim(FirstItem) = "" Then
            cmbBox.Items.Add(New MyList(FirstItem, 0))
        End If
        Do While Dr.Read()
            cmbBox.Items.Add(New MyList(Dr("name"), Dr("code")))
            If Dr("code") = intValue Then d_value = cmbBox.Items.Count - 1
        Loop
        If cmbBox.Items.Count > 0 Then
            cmbBox.SelectedIndex = d_value
        End If
        Dr.Close()
    End Sub

    ''' <summary>
    ''' Returns the code stored in the MyList at intIndex, or at the current selection when intIndex
    ''' is -1. Because intIndex is ByRef, the selected index is written back to the caller's
    ''' variable. With no selection (index -1) no Return runs and the result is 0.
    ''' </summary>
    Public Function GetItemData(ByVal cmbBox As ComboBox, Optional ByRef intIndex As Integer = -1) As Double
        If intIndex = -1 Then intIndex = cmbBox.SelectedIndex
        If intIndex >= 0 Then
            With CType(cmbBox.Items(intIndex), MyList)
                Return (.ItemData)
            End With
        End If
    End Function
    ''' <summary>
    ''' CheckedListBox controls also come through this overload because CheckedListBox derives from
    ''' ListBox.
    ''' </summary>
    Public Function GetItemData(ByVal cmbBox As ListBox, Optional ByRef intIndex As Integer = -1) As Double
        If intIndex = -1 Then intIndex = cmbBox.SelectedIndex
        If intIndex >= 0 Then
            With CType(cmbBox.Items(intIndex), MyList)
                Return (.ItemData)
            End With
        End If
    End Function
    ''' <summary>
    ''' Items are the first three letters of each month name, so index 0 is January and index 11 is
    ''' December. selIdx takes precedence over selText. selText is assigned to SelectedIndex, so it
    ''' has to be a numeric string.
    ''' </summary>
    Public Sub LoadMonthCombo(ByVal cmbBox As ComboBox, Optional ByVal selIdx As Double = -1, Optional ByVal selText As String = "")
        Dim i As Integer
        cmbBox.Items.Clear()
        For i = 1 To 12
            cmbBox.Items.Add(Left(MonthName(i), 3))
        Next
        If selIdx >= 0 Then
            cmbBox.SelectedIndex = selIdx
        Else
            If Not Trim(selText) = "" Then
                cmbBox.SelectedIndex = selText
            End If
        End If
    End Sub
    ''' <summary>
    ''' A YearFrom or YearTo of 0 (including omitted) is treated as not given, because a Double
    ''' Nothing is 0. Example: with the defaults and a current year Y, the list runs from Y-5 to
    ''' Y+5, which is 11 items.
    ''' </summary>
    Public Sub LoadYearCombo(ByVal cmbBox As ComboBox, Optional ByVal selIdx As Double = -1, Optional ByVal selText As String = "", Optional ByVal YearsBack As Double = 5, Optional ByVal YearsAfter As Double = 5, Optional ByVal YearFrom As Double = Nothing, Optional ByVal YearTo As Double = Nothing)
        Dim i As Integer
        cmbBox.Items.Clear()
        If YearFrom = Nothing Then
            YearFrom = Year(Now()) - YearsBack
        End If
        If YearTo = Nothing Then
            YearTo = Year(Now()) + YearsAfter
        End If
        For i = CInt(YearFrom) To CInt(YearTo)
            cmbBox.Items.Add(i)
        Next
        If selIdx >= 0 Then
            cmbBox.SelectedIndex = selIdx
        Else
            If Not Trim(selText) = "" Then
                ' Unlike LoadMonthCombo, selText is applied here as the displayed text, not as an
                ' index.
                cmbBox.Text = selText
            End If
        End If
    End Sub
    ''' <summary>
    ''' Gives the next id as the column's maximum plus one. Example: a maximum of 41 gives 42, and
    ''' an empty table, whose MAX is NULL, gives 1. The Finally block closes Dr even after an early
    ''' Return.
    ''' </summary>
    Public Function getSerialRecordId(ByVal strTable As String, ByVal strColumn As String) As Long
        State()
        Sql = "select max(" & strColumn & ") as maxno from " & strTable
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Try
            Dr.Read()
            If Dr.HasRows Then
                If IsDBNull(Dr("maxno")) Then
                    Return 1
                Else : Return Dr("maxno") + 1
                End If
            Else
                Return (1)
            End If
        Finally
            Dr.Close()
        End Try
    End Function

    ''' <summary>
    ''' With a non-blank strValue, every item whose trimmed text equals it is set. Otherwise only
    ''' the first item whose MyList code equals intVal is set, and the loop stops there.
    ''' </summary>
    Public Sub CheckItem(ByVal lstBox As CheckedListBox, ByVal blnCheck As Boolean, ByVal intVal As Integer, Optional ByVal strValue As String = "")
        Dim j As Integer
        For j = 0 To lstBox.Items.Count - 1
            If Trim(strValue) <> "" Then
                ' Converts the item itself to String, so this text path relies on the items
                ' converting directly to text.
                If Trim(CType(lstBox.Items(j), String)) = strValue Then
                    lstBox.SetItemChecked(j, blnCheck)
                End If
            Else
                ' j is passed ByRef, but since it is never -1 GetItemData leaves it unchanged and
                ' the loop counter is not disturbed.
                If GetItemData(lstBox, j) = intVal Then
                    lstBox.SetItemChecked(j, blnCheck)
                    Exit For
                End If
            End If
        Next j
    End Sub
    ''' <summary>
    ''' Blanks the selection formula and Gs_Formula entries 0 to 10. Entries 11 to 30 keep their
    ''' previous values.
    ''' </summary>
    Public Sub ClearReport()
        Dim i As Integer
        RMadule.Gs_SelectionFormula = ""
        For i = 0 To 10
            RMadule.Gs_Formula(i) = ""
        Next
    End Sub
    Public Gs_SelectionFormula As String
    Public Frm_Enum As FormName
    Public Gd_Report As ReportsType
    ''' <summary>
    ''' Declared with upper bound 30, so it has 31 entries, 0 through 30.
    ''' </summary>
    Public Gs_Formula(30) As String
    Public Employee As String
End Module
