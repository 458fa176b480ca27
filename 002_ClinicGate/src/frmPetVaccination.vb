' Keeps the Pet_Vaccination_File records that link a patient to a doctor, a vaccine and a
' vaccination date. It lets the user add, edit, delete, search and print these records, and add or
' remove vaccine names. A patient is chosen by typing into txtPatient, which fills a popup grid
' with matches, and then clicking a result, which sets patientId. The search area works the same
' way through txtSePatient and SePatientId. Clicking a row of gridPatMed loads that record into
' the entry controls and keeps its Pet_File_Id for Edit and Delete. Database steps share the cmd,
' ad, ds and Dr objects, mostly after a call to State(). After a record is saved or edited,
' clearME and gridView reset the form and rebuild both the grid and the Pet_Vaccination_File_View
' view.
Imports System.Data.OleDb
Public Class frmPetVaccination

    ''' <summary>
    ''' Pet_File_Id is the key of the record last clicked in gridPatMed. Delete exits at once while
    ''' it is 0, and Edit's UPDATE targets the row with this key.
    ''' </summary>
    Dim Pet_File_Id As Integer = 0, icd9ID As Integer, vis As Integer
    ''' <summary>
    ''' patientId holds the patient chosen in the entry box, and Save and Edit read it. SePatientId
    ''' holds the patient chosen in the search box, and the search filter reads it. Changing the
    ''' entry text or clearing the search text sets the matching id back to 0.
    ''' </summary>
    Dim patientId As Integer, PatNameLa As String
    Dim SePatientId As Integer = 0
    Dim SelectQ As String, SelectQ1 As String, Cond As String, SearchOpt As Boolean, firstaLoadDoc As Boolean, firstaLoadPat As Boolean, SelectDoc As Boolean, SelectPat As Boolean
    Dim count As Integer
    ''' <summary>
    ''' wCond is the WHERE text for the vaccination list. gridView rebuilds it from scratch on every
    ''' call from the date range and the search controls, so clearing it elsewhere only empties it
    ''' until the next refresh.
    ''' </summary>
    Dim wCond As String = ""
    Dim searchtxt As String = ""
    ''' <summary>
    ''' VaccinationId holds the vaccine picked for removal in PicDelete_Click; a value of 0 there
    ''' means nothing is selected in CmbVaccination.
    ''' </summary>
    Dim PetId As Integer = 0, OwnerId As Integer = 0, VaccinationId As Integer = 0

    Private Sub frmPatMedical_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    ''' <summary>
    ''' Sets the button colours and fills the doctor and vaccination lists for both the entry and
    ''' search areas. It then builds the first vaccination list with gridView and leaves Edit and
    ''' Delete disabled until a row is clicked.
    ''' </summary>
    Private Sub frmPatMedical_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        count = 0
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdDelete.BackColor = colors.cmd_delete
        cmdPrint.BackColor = colors.cmd_print
        cmdSearch.BackColor = colors.cmd_search
        Button1.BackColor = colors.cmd_print
        State()
        ' Both doctor lists take employees whose emp_designation is not 2 and whose empId is in
        ' Doctors_Ava.allEmp. Only the entry list is filled through LoadComboAdd with an extra
        ' '-Add New-' entry, so cmbDoctor index 1 has a meaning that cmbSeDoctor lacks.
        LoadComboAdd(cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & Doctors_Ava.allEmp & ")order by emp_firstname", "-Select-", "-Add New-", 0)
        LoadCombo(cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & Doctors_Ava.allEmp & ")  order by emp_firstname", "-Select-", 0)
        LoadCombo(CmbVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
        LoadCombo(CmbSeVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
        CmbGroup.SelectedIndex = 0
        ' Runs after the search combos are filled, because gridView reads the selections of
        ' cmbSeDoctor and CmbSeVaccination.
        gridView()
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
        ' Setting these indexes fires the handlers that call PASESR and PASESR1. Both text boxes
        ' are still empty at this point, so those searches return at once without showing a popup.
        cmbpn.SelectedIndex = 1
        cmbrec.SelectedIndex = 1
        cmbSepn.SelectedIndex = 1
        cmbSerec.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Index 1 in cmbDoctor opens frmDoctorStuff as an MDI child of Main, after closeallButNotThis
    ''' runs with FormName.Vaccination. Index 0 and the real doctors do nothing here.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged
        If cmbDoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.Vaccination
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
        End If
    End Sub
    ''' <summary>
    ''' Returns the form to its empty entry state: it zeroes both patient ids, hides both search
    ''' popups, resets every combo and date, and re-enables Save while disabling Edit and Delete.
    ''' Clearing the two text boxes also fires their TextChanged handlers, which find empty text and
    ''' return.
    ''' </summary>
    Private Sub clearME()
        Pet_File_Id = 0
        patientId = 0
        SePatientId = 0
        txtPatient.Text = ""
        txtSePatient.Text = ""
        pPoss.Visible = False
        gridResult.VirtualMode = False
        DataGridView1.VirtualMode = False
        Panel1.Visible = False
        Label29.Visible = False
        Label18.Visible = False
        cmbDoctor.SelectedIndex = 0
        cmbDoctor.Enabled = True
        ' The three dates are reset before closevisGrid runs, because closevisGrid calls gridView,
        ' and gridView builds its date filter from Dtfrom and Dtto.
        dtpDate.Value = Date.Today
        Dtfrom.Value = Date.Today
        Dtto.Value = Date.Today
        dtpDate.Enabled = True
        closevisGrid()
        SearchOpt = False
        SelectDoc = False
        SelectPat = False
        cmbSeDoctor.SelectedIndex = 0
        CmbGroup.SelectedIndex = 0
        CmbVaccination.SelectedIndex = 0
        CmbSeVaccination.SelectedIndex = 0
        cmbSeDoctor.Enabled = True
        cmdPrint.Enabled = True
        wCond = ""
        ' Removes the error marks left by earlier failed field checks in Save, Edit or Add.
        Err.Clear()
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearME()
        ' clearME's own refresh, through closevisGrid, runs before it resets cmbSeDoctor and
        ' CmbSeVaccination. This second gridView call is what applies those cleared filters to the
        ' list.
        gridView()
    End Sub
    Public Sub mygridview()
        State()
        ds.Tables.Clear()
        Sql = "SELECT RX.rx_patient, Max(RX.rx_visited_date) AS Max_date, Count(RX.rx_patient) AS Count_visit, RX.rx_doctor FROM(RX)GROUP BY RX.rx_patient, RX.rx_doctor"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Do While Dr.Read
        Loop
        ad.SelectCommand = cmd
        ad.Fill(ds, "RX")
        gridPatMed.DataSource = ds.Tables("RX")
        With gridPatMed
            .Columns(1).HeaderCell.Value = "Animal Name"
            .Columns(2).HeaderCell.Value = "Doctor"
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Builds the WHERE text from the search controls, fills gridPatMed with up to ten matching
    ''' records, and then recreates Pet_Vaccination_File_View from the same query without the row
    ''' limit.
    ''' </summary>
    Public Sub gridView()
        wCond = ""
        ' The date range includes both ends. The dates are written month first with the invariant
        ' culture, so the text of the #...# literals does not depend on the machine's regional
        ' settings.
        wCond = " Pet_Vaccination_File.Vaccination_Date >=#" & Dtfrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and Pet_Vaccination_File.Vaccination_Date <=#" & Dtto.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# "
        If cmbSeDoctor.SelectedIndex > 0 Then
            If wCond = "" Then
                wCond = "Pet_Vaccination_File.EmployeeId=" & GetItemData(cmbSeDoctor, -1)
            Else
                ' For example, with doctor 7 picked, wCond becomes '<date range> and
                ' Pet_Vaccination_File.EmployeeId=7 and Pet_Vaccination_File.EmployeeId in
                ' (<allEmp>)'. A doctor outside Doctors_Ava.allEmp therefore still matches
                ' nothing.
                wCond = wCond & " and Pet_Vaccination_File.EmployeeId=" & GetItemData(cmbSeDoctor, -1) & " and Pet_Vaccination_File.EmployeeId in (" & Doctors_Ava.allEmp & ")"
            End If
        Else
            If wCond = "" Then
                wCond = "Pet_Vaccination_File.EmployeeId in (" & Doctors_Ava.allEmp & ")"
            Else
                wCond = wCond & " and Pet_Vaccination_File.EmployeeId in (" & Doctors_Ava.allEmp & ")"
            End If
        End If
        ' The patient filter needs both non-empty text and a nonzero SePatientId. Text typed without
        ' clicking a result row adds no patient condition.
        If txtSePatient.Text <> "" Then
            If SePatientId <> 0 Then
                If wCond = "" Then
                    wCond = "Pet_Vaccination_File.Pet_Id=" & SePatientId
                Else
                    wCond = wCond & " and Pet_Vaccination_File.Pet_Id=" & SePatientId
                End If
            End If
        End If
        ' Index 0 is the '-Select-' entry, so no vaccine condition is added and every vaccine in
        ' the range is listed.
        If CmbSeVaccination.SelectedIndex <> 0 Then
            If wCond = "" Then
                wCond = "Pet_Vaccination_File.VaccinationId=" & GetItemData(CmbSeVaccination, -1)
            Else
                wCond = wCond & " and Pet_Vaccination_File.VaccinationId=" & GetItemData(CmbSeVaccination, -1)
            End If
        End If

        State()
        ds.Tables.Clear()
        ' The order of the selected columns is a contract. gridPatMed_CellClick reads cells 0 to 7
        ' by position (0 Pet_File_Id, 1 Owner, 4 date, 5 EmployeeId, 6 VaccinationId, 7 Pet_Id),
        ' so reordering this list breaks row loading.
        SelectQ = "SELECT Top 10 Pet_Vaccination_File.Pet_File_Id, PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname AS Owner, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Doctor, Vaccination.Vaccination_name, Pet_Vaccination_File.Vaccination_Date, Pet_Vaccination_File.EmployeeId, Pet_Vaccination_File.VaccinationId, Pet_Vaccination_File.Pet_Id FROM ((Pet_Vaccination_File INNER JOIN Vaccination ON Pet_Vaccination_File.VaccinationId = Vaccination.VaccinationId) INNER JOIN EMPLOYEES ON Pet_Vaccination_File.EmployeeId = EMPLOYEES.empId) INNER JOIN PATIENT_DETAILS ON Pet_Vaccination_File.Pet_Id = PATIENT_DETAILS.patientId"
        If wCond <> "" Then
            SelectQ = SelectQ & " where " & wCond
        End If
        ' The GROUP BY repeats every selected expression and has no aggregate, so identical result
        ' rows collapse into one.
        SelectQ = SelectQ & " GROUP BY Pet_Vaccination_File.Pet_File_Id, PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname, Vaccination.Vaccination_name, Pet_Vaccination_File.Vaccination_Date, Pet_Vaccination_File.EmployeeId, Pet_Vaccination_File.VaccinationId, Pet_Vaccination_File.Pet_Id, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname"
        ' With Top 10 and a descending sort, the grid shows the ten matching rows with the highest
        ' Pet_File_Id.
        cmd.CommandText = SelectQ & " Order By Pet_Vaccination_File.Pet_File_Id DESC"
        ad.SelectCommand = cmd
        ' The table is removed before Fill so the grid never mixes rows from an earlier filter
        ' with the new ones.
        If ds.Tables.Contains("Pet_Vaccination") Then ds.Tables.Remove("Pet_Vaccination")
        ad.Fill(ds, "Pet_Vaccination")
        gridPatMed.DataSource = ds.Tables("Pet_Vaccination")
        With gridPatMed
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient"
            .Columns(2).HeaderCell.Value = "Doctor"
            .Columns(3).HeaderCell.Value = "Vaccination"
            .Columns(4).HeaderCell.Value = "Date"
            .Columns(4).DefaultCellStyle.Format = DateFormate
            .Columns(5).Visible = False
            .Columns(6).Visible = False
            .Columns(7).Visible = False
        End With
        State()
        Try
            ' The drop is wrapped in a Try so that any failure, such as the view not existing yet
            ' on the first run, does not stop the view from being created below.
            cmd.CommandText = "Drop View Pet_Vaccination_File_View"
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        ' Removing 'SELECT Top 10 ' leaves the same filter, grouping and joins, but the view holds
        ' every matching row rather than only the ten the grid shows. The ORDER BY is added only
        ' to cmd.CommandText for the grid, never to SelectQ, so the view has no sort.
        cmd.CommandText = "Create View Pet_Vaccination_File_View as " & SelectQ.Replace("SELECT Top 10 ", "SELECT ")
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub GridViewVisit()
        State()
        ds.Tables.Clear()
        Sql = "SELECT RX.rxId, PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname AS patname, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS doctor, RX.rx_patient, RX.rx_doctor, RX.rx_visited_date, RX.rx_weight, RX.rx_height, RX.rx_pulse, RX.rx_respiration, RX.rx_systolic, RX.rx_diastolic, RX.rx_temperator, RX.rx_tempchk, RX.rx_complaints, RX.rx_tests, RX.rx_results, RX.rx_diagnosis, RX.rx_diagnosistxt, RX.rx_pres, RX.rx_weightch, RX.Treate, RX.Rx_hieghtchk FROM (RX INNER JOIN (Pet_Details INNER JOIN PATIENT_DETAILS ON Pet_Details.Pet_Owner_Id = PATIENT_DETAILS.patientId) ON RX.RX_Pet = Pet_Details.Pet_ID) INNER JOIN EMPLOYEES ON Pet_Details.Pet_Doctor = EMPLOYEES.empId"
        Sql = Sql & " where rx.rx_pet=" & PetId & " and Rx.rx_doctor in (" & Doctors_Ava.allEmp & ") "
        Sql = Sql & "GROUP BY RX.rxId, PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname, RX.rx_patient, RX.rx_doctor, RX.rx_visited_date, RX.rx_weight, RX.rx_height, RX.rx_pulse, RX.rx_respiration, RX.rx_systolic, RX.rx_diastolic, RX.rx_temperator, RX.rx_tempchk, RX.rx_complaints, RX.rx_tests, RX.rx_results, RX.rx_diagnosis, RX.rx_diagnosistxt, RX.rx_pres, RX.rx_weightch, RX.Treate, RX.Rx_hieghtchk ORDER BY RX.rx_visited_date"
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "RX")
        gridViewVis.DataSource = ds.Tables("RX")
        With gridViewVis
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).HeaderCell.Value = "Date"
            .Columns(5).ValueType = GetType(DateTime)
            .Columns(5).DefaultCellStyle.Format = DateFormate
            .Columns(6).HeaderCell.Value = "Weight"
            .Columns(7).HeaderCell.Value = "Height"
            .Columns(8).HeaderCell.Value = "Pulse"
            .Columns(9).HeaderCell.Value = "Respiration"
            .Columns(10).HeaderCell.Value = "Systolic"
            .Columns(11).HeaderCell.Value = "Diastolic"
            .Columns(12).HeaderCell.Value = "Temperature"
            .Columns(13).Visible = False
            .Columns(14).HeaderCell.Value = "Complaints"
            .Columns(15).HeaderCell.Value = "Tests"
            .Columns(16).HeaderCell.Value = "Results"
            .Columns(17).Visible = False
            .Columns(18).HeaderCell.Value = "Diagnosis"
            .Columns(19).HeaderCell.Value = "Prescription"
            .Columns(20).Visible = False
            .Columns(21).HeaderCell.Value = "Blood Class"
            .Columns(22).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Loads the clicked record into the entry controls, keeps its key in Pet_File_Id, and switches
    ''' the buttons so the record can be edited or deleted rather than saved again.
    ''' </summary>
    Private Sub gridPatMed_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatMed.CellClick
        SearchOpt = False
        SelectDoc = False
        SelectPat = False
        cmbSeDoctor.SelectedIndex = 0
        cmdEdit.Enabled = True
        Try
            With gridPatMed
                Dim RRX As Int16 = .CurrentCell.RowIndex
                Pet_File_Id = .Rows(RRX).Cells(0).Value.ToString
                dtpDate.Value = CDate(.Rows(RRX).Cells(4).Value)
                ' Setting the text fires txtPatient_TextChanged, which zeroes patientId and opens
                ' the search popup. patientId is therefore read from cell 7 only after this line,
                ' and the popup is hidden further down.
                txtPatient.Text = .Rows(RRX).Cells(1).Value.ToString
                patientId = CInt(.Rows(RRX).Cells(7).Value)
                ' A null EmployeeId or VaccinationId becomes 0, which SelectCombo receives in
                ' place of a real id.
                SelectCombo(cmbDoctor, Val(IIf(IsDBNull(.Rows(RRX).Cells(5).Value), 0, .Rows(RRX).Cells(5).Value)), "")
                SelectCombo(CmbVaccination, Val(IIf(IsDBNull(.Rows(RRX).Cells(6).Value), 0, .Rows(RRX).Cells(6).Value)), "")
            End With
            Gs_SelectionFormula = ""

        Catch ex As Exception

        End Try

        ' These run even when reading the row failed inside the Try, so the popups close and Edit
        ' and Delete are enabled in either case.
        pPoss.Visible = False
        Panel1.Visible = False
        Label29.Visible = False
        Label18.Visible = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        ' Save is disabled so a loaded record can only be changed through Edit, not stored a
        ' second time as a new row.
        cmdSave.Enabled = False
        ApplyFormat(dtpDate)
    End Sub

    ''' <summary>
    ''' Deletes the record whose key is in Pet_File_Id, but only after a Yes to the confirmation
    ''' box. A No leaves the form untouched.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Pet_File_Id = 0 Then
            Exit Sub
        End If
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            Sql = "delete * from Pet_Vaccination_File where Pet_File_Id=" & Pet_File_Id
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            clearME()
        Else
            Exit Sub
        End If
        clearME()
    End Sub
    ''' <summary>
    ''' Validates the form and the three required choices, checks Access_Animal_Vaccination, then
    ''' inserts one Pet_Vaccination_File row built from patientId, the entry doctor, the vaccine and
    ''' dtpDate.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim validate As Boolean = True
        validate = TextValidation(Me)
        If validate = False Then Exit Sub
        ' When Access_Animal_Vaccination is False, every branch ends in Exit Sub. A Yes answer
        ' only opens a web page chosen by MyNameIs in the default browser, and a failure to open
        ' it shows an error box.
        If Not Access_Animal_Vaccination Then
            If MsgBox("This Module is allowed only in a higher version !, Would you like to register your version now?!", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendor.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
            Exit Sub
        End If

        ' The text and patientId are checked here. The Pet_Id written is patientId, which is set by
        ' clicking a row in the patient results and is not parsed from this text.
        If Trim(txtPatient.Text) = "" Or patientId = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If

        ' Index 0 of either combo is the '-Select-' entry, so it counts as no choice. Each check
        ' stops at the first empty field and marks only that control.
        If cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbVaccination.SelectedIndex = 0 Then
            Err.SetError(CmbVaccination, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        State()
        ' Vaccination_Date is written as a quoted string in LocalFormat, while gridView compares
        ' it against #...# literals written month first. Both must read back as the same
        ' day, or saved rows drop out of the date filter.
        cmd.CommandText = "Insert Into Pet_Vaccination_File(Pet_Id,EmployeeId,VaccinationId,Vaccination_Date) Values(" & patientId & "," & GetItemData(cmbDoctor, -1) & "," & GetItemData(CmbVaccination, -1) & ",'" & Format(dtpDate.Value, LocalFormat) & "')"
        cmd.ExecuteNonQuery()
        MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
        ' clearME runs before gridView so the refreshed list is built with the reset search
        ' filters and dates.
        clearME()
        gridView()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same checks as Save, then overwrites the row keyed by Pet_File_Id. Only
    ''' gridPatMed_CellClick enables this button, so Pet_File_Id normally holds the key of the
    ''' clicked row.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim validate As Boolean = True
        validate = TextValidation(Me)
        If validate = False Then Exit Sub
        If Not Access_Animal_Vaccination Then
            If MsgBox("This Module is allowed only in a higher version !, Would you like to register your version now?!", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendor.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
            Exit Sub
        End If
        If Trim(txtPatient.Text) = "" Or patientId = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If

        If cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbVaccination.SelectedIndex = 0 Then
            Err.SetError(CmbVaccination, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        State()
        ' Writes Vaccination_Date in LocalFormat, the same way Save does, so edited and newly
        ' saved rows are stored in one format.
        cmd.CommandText = "Update Pet_Vaccination_File set Pet_Id =" & patientId & ",EmployeeId=" & GetItemData(cmbDoctor, -1) & ",VaccinationId=" & GetItemData(CmbVaccination, -1) & ",Vaccination_Date='" & Format(dtpDate.Value, LocalFormat) & "' where Pet_File_Id=" & Pet_File_Id
        cmd.ExecuteNonQuery()
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmbPatient.Enabled = True
        cmbDoctor.SelectedIndex = 0
        cmbDoctor.Enabled = True
        dtpDate.Text = Today.ToShortDateString
        ApplyFormat(dtpDate)
        dtpDate.Enabled = True
        searchtxt = ""
        ' After the update, clearME and gridView reset the entry area and reload the list so the
        ' edited row shows its new values.
        clearME()
        gridView()
    End Sub

    Private Sub cmbSePat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SearchOpt = True

        If SearchOpt Then
            If Not firstaLoadPat Then
                firstaLoadPat = True
                Exit Sub
            Else
                SelectPat = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first change event after the form opens only sets firstaLoadDoc and is otherwise
    ''' ignored. Each later change sets SelectDoc to True for any index above 0, and to False for
    ''' the '-Select-' entry.
    ''' </summary>
    Private Sub cmbSeDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeDoctor.SelectedIndexChanged
        SearchOpt = True
        If SearchOpt Then
            If Not firstaLoadDoc Then
                firstaLoadDoc = True
                Exit Sub
            Else
                If cmbSeDoctor.SelectedIndex <= 0 Then
                    SelectDoc = False
                Else
                    SelectDoc = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing the visit view goes through clearME, which calls closevisGrid to show gridPatMed
    ''' again and reload it.
    ''' </summary>
    Private Sub cmdCloseVis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseVis.Click
        clearME()

    End Sub
    ''' <summary>
    ''' Hides gridViewVis, shows gridPatMed and refreshes it with gridView, then puts Save, Edit and
    ''' cmbPatient back in their default entry state.
    ''' </summary>
    Private Sub closevisGrid()
        gridViewVis.Visible = False
        gridPatMed.Visible = True
        gridView()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        Label11.Visible = False
        cmdCloseVis.Visible = False
        cmbPatient.Enabled = True
    End Sub
    Private Sub gridViewVis_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridViewVis.CellClick
        Try
            With gridViewVis
                Dim RRX As Int16 = .CurrentCell.RowIndex
                Pet_File_Id = .Rows(RRX).Cells(0).Value.ToString
                patientId = .Rows(RRX).Cells(3).Value.ToString
                SelectCombo(cmbPatient, Val(IIf(IsDBNull(.Rows(RRX).Cells(3).Value), 0, .Rows(RRX).Cells(3).Value)), "")
                SelectCombo(cmbDoctor, Val(IIf(IsDBNull(.Rows(RRX).Cells(4).Value), 0, .Rows(RRX).Cells(4).Value)), "")
                dtpDate.Value = CDate(.Rows(RRX).Cells(5).Value.ToString)
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdPrintPres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReportState()

        If count = 1 Then
            Gd_Report = ReportsType.Prescription
            frmReport.Show()
            count = 0
        Else
            Gs_SelectionFormula = ""
            If SelectPat = True Or SelectDoc = True Then
                Sql = "Drop view Doctor_Pat_Visit"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                SelectQ1 = "create view Doctor_Pat_Visit as " & SelectQ & Cond
                cmd.CommandText = SelectQ1
                cmd.ExecuteNonQuery()
                Gd_Report = ReportsType.DocPresDiffPatnt
                frmReport.Show()
                cmbSeDoctor.Enabled = True
                cmbSeDoctor.SelectedIndex = 0
                SelectPat = False
                SelectDoc = False
                SelectQ = "SELECT RX.rxid,RX.rx_patient,RX.rx_doctor,MaxVisit.Max_date from RX,MaxVisit Where RX.rx_patient = MaxVisit.rx_patient and RX.rx_doctor = MaxVisit.rx_doctor and MaxVisit.Max_date = RX.rx_visited_date "
                Cond = ""
            Else
                If SelectDoc = False And SelectPat = False Then
                    MsgBox("Please Select Doctor ,Animal from The Above Boxes ", MsgBoxStyle.Information, Clinic)
                    cmbSeDoctor.Enabled = True
                    cmbSeDoctor.SelectedIndex = 0
                    SelectPat = False
                    SelectDoc = False
                    SelectQ = "SELECT RX.rxid,RX.rx_patient,RX.rx_doctor,MaxVisit.Max_date from RX,MaxVisit Where RX.rx_patient = MaxVisit.rx_patient and RX.rx_doctor = MaxVisit.rx_doctor and MaxVisit.Max_date = RX.rx_visited_date "
                    Cond = ""
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The wait cursor stays on while gridView rebuilds Pet_Vaccination_File_View from the current
    ''' filters, before frmReport is shown.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()
        Me.Cursor = Cursors.WaitCursor
        gridView()

        ' CmbGroup chooses the report grouping: 0 plain, 1 by owner, 2 by doctor, 3 by vaccine.
        ' Any other index leaves Gd_Report as it was.
        Select Case CmbGroup.SelectedIndex
            Case 0 : Gd_Report = ReportsType.Vaccination
            Case 1 : Gd_Report = ReportsType.Vaccination_Owner
            Case 2 : Gd_Report = ReportsType.Vaccination_Doctor
            Case 3 : Gd_Report = ReportsType.Vaccination_Vaccination
        End Select
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Needs a pet selected in cmbPatient; a code of 0 shows a message instead. For pet code 12 the
    ''' selection formula becomes '{rx.rx_pet} = 12', and GRWeight is then shown with that formula.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If GetItemData(cmbPatient, -1) = 0 Then
            MsgBox("Select Animal First!!!", MsgBoxStyle.Information, Clinic)
            Exit Sub
        End If
        ReportState()
        Gs_SelectionFormula = ""
        Gs_SelectionFormula = "{rx.rx_pet} = " & GetItemData(cmbPatient, -1)
        Gd_Report = ReportsType.GRWeight
        frmReport.Show()
    End Sub

    ''' <summary>
    ''' gridView rebuilds wCond on every call, so clearing it afterwards has no effect on the next
    ''' search.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        gridView()
        wCond = ""
    End Sub

    ''' <summary>
    ''' Index 0 of CmbOwner lists the pets of all available doctors. Any other owner adds
    ''' Pet_Owner_Id to the filter. cmbPatient is always refilled with the '-Add New-' entry.
    ''' </summary>
    Private Sub CmbOwner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbOwner.SelectedIndexChanged
        If CmbOwner.SelectedIndex = 0 Then
            LoadComboAdd(cmbPatient, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & Doctors_Ava.allEmp & ") order by Pet_Name", "-Select-", "-Add New-", 0)
        Else
            LoadComboAdd(cmbPatient, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & Doctors_Ava.allEmp & ") and Pet_Owner_Id = " & GetItemData(CmbOwner, -1) & " order by Pet_Name", "-Select-", "-Add New-", 0)
        End If
    End Sub

    ''' <summary>
    ''' Does the same for the search area, but fills cmbsepet through LoadCombo, without an '-Add
    ''' New-' entry.
    ''' </summary>
    Private Sub cmbseowner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbseowner.SelectedIndexChanged
        If cmbseowner.SelectedIndex = 0 Then
            LoadCombo(cmbsepet, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & Doctors_Ava.allEmp & ") order by Pet_Name", "-Select-", 0)
        Else
            LoadCombo(cmbsepet, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & Doctors_Ava.allEmp & ") and Pet_Owner_Id = " & GetItemData(cmbseowner, -1) & " order by Pet_Name", "-Select-", 0)
        End If
    End Sub

    ''' <summary>
    ''' Index 1 opens frmPatFile. Any later index looks up PATIENT_DETAILS by the selected item's
    ''' code and selects that row's patient_doctor in cmbDoctor. Index 0 does nothing.
    ''' </summary>
    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged
        If cmbPatient.SelectedIndex = 1 Then
            Frm_Enum = FormName.Vaccination
            closeallButNotThis(Me, Frm_Enum, True)
            frmPatFile.Show()
        ElseIf cmbPatient.SelectedIndex <> 0 Then
            State()
            ' The shared reader is closed first so that cmd can open a new reader; a null
            ' patient_doctor below becomes 0.
            If Not Dr.IsClosed Then Dr.Close()
            cmd.CommandText = "Select * from PATIENT_DETAILS where patientId=" & GetItemData(cmbPatient, -1)
            Dr = cmd.ExecuteReader
            If Dr.Read Then
                SelectCombo(cmbDoctor, CInt(IIf(IsDBNull(Dr("patient_doctor")), 0, Dr("patient_doctor"))), "")
            End If
            Dr.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the add-vaccine panel with an empty name box. Label28_Click hides the panel again.
    ''' </summary>
    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click
        pAdd.Visible = False
    End Sub

    ''' <summary>
    ''' Adds a vaccine name after checking Access_Vaccination, an empty name, an apostrophe, and a
    ''' match against an existing name. It then refills both vaccine combos so the new name can be
    ''' picked right away.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Not Access_Vaccination Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
            Exit Sub
        End If

        Dim CurrName As String
        If Trim(nCurr.Text) = "" Then
            Err.SetError(nCurr, "Cannot leave this Field blank")
            nCurr.Focus()
            Exit Sub
        End If
        ' Names that contain an apostrophe are refused outright, so no such name is ever stored.
        If nCurr.Text.Contains("'") Then
            MsgBox("You Are Not Allowed To Use The Letter <'>", MsgBoxStyle.Critical, Clinic)
            nCurr.Focus()
            Exit Sub
        End If

        Dim VaccinationN_A As New ArrayList
        ' The name is compared with its case and spaces removed: 'Rabies  Booster' becomes
        ' 'rabiesbooster'. Repeated spaces split into empty parts, which add nothing to the joined
        ' text.
        CurrName = LCase(Trim(nCurr.Text))
        If CurrName.Contains(" ") Then
            Dim str As String = CurrName
            Dim y() = str.Split(" ")
            Dim x As String = ""
            Dim s As String = ""

            For Each x In y
                s += Trim(LCase(x))
            Next x
            CurrName = ""
            CurrName = s
        End If
        ' Each stored name is reduced the same way, so 'rabies booster' in the table matches
        ' 'Rabies Booster' typed here and the add is refused.
        Sql = "Select * from Vaccination"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then
            Do While Dr.Read
                If Dr("Vaccination_name").ToString.Contains(" ") Then
                    Dim str As String = Dr("Vaccination_name").ToString ' The string to split

                    Dim y() = str.Split(" ")
                    Dim x As String = ""
                    Dim s As String = ""

                    For Each x In y
                        s += Trim(LCase(x))
                    Next x
                    VaccinationN_A.Add(s)
                Else
                    VaccinationN_A.Add(Trim(LCase(Dr("Vaccination_name"))))
                End If

            Loop
        End If
        Dr.Close()
        Dim s1 As String = ""
        For Each s1 In VaccinationN_A
            If s1.Equals(CurrName) Then
                MsgBox("This Vaccination Exist ", MsgBoxStyle.Information, Clinic)
                nCurr.Text = ""
                Exit Sub
            End If
        Next
        State()
        ' The OleDb provider binds the ? placeholder by position, so the parameter name has no
        ' effect. The text stored is nCurr.Text as typed, not the reduced form used for the
        ' comparison.
        Sql = "insert into Vaccination(Vaccination_name)values(?)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Vaccination_name", nCurr.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        ' Either answer clears the name box. Only No also hides the panel.
        If MsgBox("Your data saved successfully!, Are you want to add another data?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
            nCurr.Text = ""
        Else
            nCurr.Text = ""
            pAdd.Visible = False
        End If
        LoadCombo(CmbVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
        LoadCombo(CmbSeVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
    End Sub

    ''' <summary>
    ''' Removes the vaccine chosen in CmbVaccination, together with its vaccination records, after a
    ''' Yes to the confirmation box.
    ''' </summary>
    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        VaccinationId = GetItemData(CmbVaccination, -1)
        If VaccinationId = 0 Then Exit Sub
        If MsgBox(msgDeleteCo & ",Delete All Releated Data ", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            ' Rows in Pet_Vaccination_File that use this vaccine are deleted before the vaccine itself,
            ' as the confirmation message warns.
            Sql = "delete from Pet_Vaccination_File where VaccinationId=" & VaccinationId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete from Vaccination where VaccinationId=" & VaccinationId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
        End If
        ' Both vaccine combos are refilled whether or not the deletion went ahead.
        LoadCombo(CmbVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
        LoadCombo(CmbSeVaccination, "Vaccination", "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name", "-Select-", 0)
    End Sub

    ''' <summary>
    ''' Any edit to the patient text drops the id chosen earlier. A patient counts as chosen again
    ''' only once a popup row is clicked.
    ''' </summary>
    Private Sub txtPatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatient.TextChanged
        patientId = 0
        PASESR()
    End Sub
    ''' <summary>
    ''' Fills gridResult with patients matching txtPatient and shows the popup. Empty text sets
    ''' patientId to 0 and returns without opening the popup.
    ''' </summary>
    Private Sub PASESR()
        Dim patRegnochk As Boolean = False
        Try
            If Trim(txtPatient.Text) = "" Then
                patientId = Nothing
                Exit Sub
            End If
            ' Text that is all digits is flagged to PatientSearch, which also receives the cmbpn
            ' and cmbrec indexes along with the trimmed text.
            patRegnochk = IsNumeric(Trim(txtPatient.Text))
            gridResult.DataSource = PatientSearch(patRegnochk, cmbpn.SelectedIndex, cmbrec.SelectedIndex, Trim(txtPatient.Text))
            ' Cell 0 holds the patient id and cell 1 the display name. gridResult_CellClick reads
            ' them at these positions.
            With gridResult
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "Patient Name"
                .Columns(2).HeaderCell.Value = "Mobile"
                .Columns(3).HeaderCell.Value = "File#"
                .Columns(4).Visible = False
                .Columns(5).Visible = False
            End With
        Catch ex As Exception

        End Try
        ' The popup is shown even when the search threw an error, which the Catch above ignores.
        gridResult.Visible = True
        pPoss.Visible = True
        Label29.Visible = True
    End Sub

    Private Sub subGridResult(ByVal N As Boolean)
        Dim searchTxt As String = ""
        If N = True Then
            If Trim(txtPatient.Text) <> "" Then
                If searchTxt = "" Then
                    searchTxt = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    searchTxt = searchTxt & " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtPatient.Text) <> "" Then
                If searchTxt = "" Then
                    searchTxt = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    searchTxt = searchTxt & " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If

        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        If searchTxt <> "" Then
            Sql = Sql & " where (" & searchTxt & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        If searchTxt <> "" Then
            cmd.Parameters.AddWithValue("@p1", Trim(txtPatient.Text) & "%")
            cmd.Parameters.AddWithValue("@p2", Trim(txtPatient.Text) & "%")
            If N = False Then cmd.Parameters.AddWithValue("@p3", Trim(txtPatient.Text) & "%")
        End If
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        cmd.Parameters.Clear()
        gridResult.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridResult
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Takes the id and name from the clicked popup row, sets patientId, and picks that patient's
    ''' doctor in cmbDoctor.
    ''' </summary>
    Private Sub gridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridResult.CellClick
        Try
            With gridResult
                .ReadOnly = True
                Dim RRX As Integer = .CurrentCell.RowIndex
                ' The id is read before txtPatient.Text changes, because the TextChanged search
                ' rebinds gridResult, and Rows(RRX) could then point at a different patient.
                Dim pickedId As Integer = .Rows(RRX).Cells(0).Value
                ' Setting txtPatient.Text fires TextChanged, which zeroes patientId, reruns PASESR
                ' and shows the popup again. The three hide lines below must stay after this
                ' assignment, or the popup stays open.
                txtPatient.Text = .Rows(RRX).Cells(1).Value.ToString
                patientId = pickedId
                Try
                    If patientId <> 0 Then
                        State()
                        If Not Dr.IsClosed Then Dr.Close()
                        cmd.CommandText = "Select * from patient_DETAILS where patientId=" & patientId
                        Dr = cmd.ExecuteReader
                        ' A null patient_Doctor becomes 0. Errors in this lookup are ignored, so
                        ' the popup still closes.
                        If Dr.Read Then
                            SelectCombo(cmbDoctor, CInt(IIf(IsDBNull(Dr("patient_Doctor")), 0, Dr("patient_Doctor"))), "")
                        End If
                        Dr.Close()
                    End If
                Catch ex As Exception
                End Try
            End With
            Label29.Visible = False
            gridResult.Visible = False
            pPoss.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the patient popup without choosing a patient, so patientId keeps its current value.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        Label29.Visible = False
        gridResult.Visible = False
        pPoss.Visible = False
    End Sub

    ''' <summary>
    ''' Reruns the search-area patient lookup on each change of txtSePatient. The lookup only resets
    ''' SePatientId when the text becomes empty.
    ''' </summary>
    Private Sub txtSePatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSePatient.TextChanged
        PASESR1()
    End Sub

    ''' <summary>
    ''' Works like PASESR for the search area: it fills DataGridView1 and shows Panel1 and Label18,
    ''' using the cmbSepn and cmbSerec indexes.
    ''' </summary>
    Private Sub PASESR1()
        Dim patRegnochk As Boolean = False
        Try
            If Trim(txtSePatient.Text) = "" Then
                ' Clearing the search box also resets SePatientId, which the search filter uses.
                SePatientId = Nothing
                Exit Sub
            End If
            patRegnochk = IsNumeric(Trim(txtSePatient.Text))
            DataGridView1.DataSource = PatientSearch(patRegnochk, cmbSepn.SelectedIndex, cmbSerec.SelectedIndex, Trim(txtSePatient.Text))
            With DataGridView1
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "Patient Name"
                .Columns(2).HeaderCell.Value = "Mobile"
                .Columns(3).HeaderCell.Value = "File#"
                .Columns(4).Visible = False
                .Columns(5).Visible = False
            End With
        Catch ex As Exception

        End Try
        DataGridView1.Visible = True
        Panel1.Visible = True
        Label18.Visible = True
    End Sub

    Private Sub subSeGridResult(ByVal N As Boolean)
        Dim searchTxt As String = ""
        If N = True Then
            If Trim(txtSePatient.Text) <> "" Then
                If searchTxt = "" Then
                    searchTxt = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    searchTxt = searchTxt & " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtSePatient.Text) <> "" Then
                If searchTxt = "" Then
                    searchTxt = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    searchTxt = searchTxt & " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If

        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        If searchTxt <> "" Then
            Sql = Sql & " where (" & searchTxt & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        If searchTxt <> "" Then
            cmd.Parameters.AddWithValue("@p1", Trim(txtSePatient.Text) & "%")
            cmd.Parameters.AddWithValue("@p2", Trim(txtSePatient.Text) & "%")
            If N = False Then cmd.Parameters.AddWithValue("@p3", Trim(txtSePatient.Text) & "%")
        End If
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        cmd.Parameters.Clear()
        DataGridView1.DataSource = ds.Tables("PATIENT_DETAILS")
        With DataGridView1
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub
    ''' <summary>
    ''' SePatientId is read from the row before the text is set, so the rebinding caused by the
    ''' TextChanged search cannot change it. The popup is hidden after the text is set because that
    ''' search shows it again.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            With DataGridView1
                .ReadOnly = True
                Dim RRX As Integer = .CurrentCell.RowIndex
                SePatientId = .Rows(RRX).Cells(0).Value
                txtSePatient.Text = .Rows(RRX).Cells(1).Value.ToString
            End With
            Label18.Visible = False
            DataGridView1.Visible = False
            Panel1.Visible = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label18.Click
        Label18.Visible = False
        DataGridView1.Visible = False
        Panel1.Visible = False
    End Sub
    ''' <summary>
    ''' Changing either search option reruns the matching popup search with the current text. With
    ''' empty text nothing is shown.
    ''' </summary>
    Private Sub cmbpn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbpn.SelectedIndexChanged
        PASESR()
    End Sub
    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub
    Private Sub cmbSepn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSepn.SelectedIndexChanged
        PASESR1()
    End Sub
    Private Sub cmbSerec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSerec.SelectedIndexChanged
        PASESR1()
    End Sub
End Class
