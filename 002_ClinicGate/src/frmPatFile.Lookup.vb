' Supports a patient file form: it looks up patients, refreshes other forms when this one closes,
' opens the lookup-maintenance forms, starts a graph report and adds ethnic entries. Typing in
' txtSePatient, or changing cmbrec or cmbpn, runs PASESR, which fills and shows gridResult. A
' click in that grid sets the shared patientId and clickS, then hides the grid. On close, frmOpen
' and Frm_Enum decide which calling form gets its patient combos and grids reloaded. Database work
' goes through the shared cmd, ad, ds, Dr and Sql objects, so each use resets the command text and
' parameters before running.
Imports MySql.Data.MySqlClient

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    Private Sub frmPatFile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If frmOpen = True Then
            ' Frm_Enum names the form that opened this one. Each branch restores that form's
            ' window, empties its patient combos and reloads them, so a patient added here shows
            ' up there.
            If Frm_Enum = FormName.PatientMedical Then

                frmPatMedical.WindowState = FormWindowState.Normal
                frmPatMedical.cmbPatient.Items.Clear()
                frmPatMedical.cmbSePat.Items.Clear()
                frmPatMedical.cmbSeDoctor.Items.Clear()
                ' The display name is first name, space, middle initial, space, last name, with
                ' IIF(isnull(...)) turning a NULL part into an empty string. Rows are limited to
                ' patients whose doctor id is in Doctors_Ava.allEmp, which is pasted straight into
                ' the IN list. The handlers below treat index 1 of a LoadComboAdd combo as the
                ' "-Add New-" choice.
                LoadComboAdd(frmPatMedical.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                LoadCombo(frmPatMedical.cmbSePat, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)
                ' The doctor combo lists employees whose designation is not 2 and whose id is in
                ' the same allEmp list.
                LoadCombo(frmPatMedical.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & Doctors_Ava.allEmp & ")  order by emp_firstname", "-Select-", 0)

                ' The grids are reloaded after the combos, so both show the current patient list.
                frmPatMedical.gridView()
                frmPatMedical.gridViewDia()
            ElseIf Frm_Enum = FormName.Prescription Then

                PatientPrescription.WindowState = FormWindowState.Normal
                PatientPrescription.cmbPatient.Items.Clear()
                PatientPrescription.cmbSePat.Items.Clear()
                PatientPrescription.cmbSeDoctor.Items.Clear()
                LoadComboAdd(PatientPrescription.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ") order by patient_firstname", "-Select-", "-Add New-", 0)
                LoadCombo(PatientPrescription.cmbSePat, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)
                LoadCombo(PatientPrescription.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & Doctors_Ava.allEmp & ")  order by emp_firstname", "-Select-", 0)

                PatientPrescription.gridView()
                PatientPrescription.gridViewDia()
            ElseIf Frm_Enum = FormName.PatPhoto Then

                frmnewPatPhoto.WindowState = FormWindowState.Normal
                frmnewPatPhoto.cmbPatient.Items.Clear()
                LoadComboAdd(frmnewPatPhoto.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                frmPatPhoto.gridView()
            ElseIf Frm_Enum = FormName.Appointment Then

                ' For the appointment form only the search combo, CmbSePatient, is refreshed. It
                ' has no add-new combo here.
                frmApp.WindowState = FormWindowState.Normal
                frmApp.CmbSePatient.Items.Clear()
                LoadCombo(frmApp.CmbSePatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)
                frmApp.CmbSePatient.Items.Clear()
                LoadCombo(frmApp.CmbSePatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.Invoice Then

                ' The invoice, vaccination and lab-test branches all follow one pattern: the entry
                ' combo gets "-Add New-" and the search combo gets only "-Select-".
                frmInvoice.WindowState = FormWindowState.Normal
                frmInvoice.cmbPatient.Items.Clear()
                LoadComboAdd(frmInvoice.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                frmInvoice.cmbSePatient.Items.Clear()
                LoadCombo(frmInvoice.cmbSePatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.Vaccination Then

                frmPetVaccination.WindowState = FormWindowState.Normal
                frmPetVaccination.cmbPatient.Items.Clear()
                LoadComboAdd(frmPetVaccination.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                frmPetVaccination.cmbsepet.Items.Clear()
                LoadCombo(frmPetVaccination.cmbsepet, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.LabTest Then

                frmPetLabTes.WindowState = FormWindowState.Normal
                frmPetLabTes.cmbPatient.Items.Clear()
                LoadComboAdd(frmPetLabTes.cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", "-Add New-", 0)
                frmPetLabTes.cmbsepet.Items.Clear()
                LoadCombo(frmPetLabTes.cmbsepet, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+IIF(isnull(patient_mi), '',patient_mi)+' '+IIF(isnull(patient_lastname),'',patient_lastname)  as name from PATIENT_DETAILS where patient_doctor in (" & Doctors_Ava.allEmp & ")order by patient_firstname", "-Select-", 0)
            End If
            ' The flag is reset inside the outer If, so it only changes when a refresh actually
            ' ran.
            frmOpen = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three controls, so editing the search text or changing either
    ''' search-option combo reruns the same search.
    ''' </summary>
    Private Sub txtSePatient_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSePatient.TextChanged, cmbrec.SelectedIndexChanged, cmbpn.SelectedIndexChanged
        PASESR()
    End Sub

    ''' <summary>
    ''' PASESR passes PatientSearch a number-or-text flag, the two combo indexes and the trimmed
    ''' text. For example, "0501" gives Flg True and "Ann" gives Flg False. The grid is then shaped
    ''' the same way subGridResult shapes it.
    ''' </summary>
    Private Sub PASESR()
        Dim Flg As Boolean, Dt As DataTable

        With Me
            Flg = False
            Try
                ' Blank text resets patientId to 0 and leaves before the visibility lines, so the
                ' result panel keeps whatever state it had.
                If Trim(.txtSePatient.Text) = "" Then patientId = 0 : Exit Sub
                Flg = IsNumeric(Trim(.txtSePatient.Text))

                Dt = PatientSearch(Flg, .cmbpn.SelectedIndex, .cmbrec.SelectedIndex, Trim(.txtSePatient.Text))

                ' The column setup assumes at least six columns. Any exception, from too few
                ' columns or a failed search, is caught and ignored, and control still reaches the
                ' lines that show the grid.
                .gridResult.DataSource = Dt
                With .gridResult
                    .Columns(0).Visible = False
                    .Columns(1).HeaderCell.Value = "Patient Name"
                    .Columns(2).HeaderCell.Value = "Mobile"
                    .Columns(3).HeaderCell.Value = "File#"
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End With
            Catch ex As Exception
            End Try

            ' The grid and panel are shown even when the search threw, so the user may see the
            ' previous results.
            Me.gridResult.Visible = True
            Me.pPoss.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' N chooses a mobile search (True) or a name search (False). A filter is built only when the
    ''' text is non-blank and cmbSePatient is at index 3. Without a filter every patient is listed
    ''' by regno descending, with no doctor restriction.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean)
        Dim megxx As String = ""
        If N = True Then
            If Trim(Me.txtSePatient.Text) <> "" Then

                If cmbSePatient.SelectedIndex = 3 Then
                    If megxx = "" Then
                        ' megxx is always "" at this point, so the first form of the clause is the
                        ' one used. The doctor limit travels with the search clause.
                        megxx = "( patient_Details.patient_mobile like @search)" & " and patient_Details.patient_doctor in (" & Doctors_Ava.allEmp & ")"
                    Else
                        megxx = " and (patient_Details.patient_mobile like @search) and patient_Details.patient_doctor in (" & Doctors_Ava.allEmp & ")"
                    End If
                End If
            End If
        Else
            If Trim(Me.txtSePatient.Text) <> "" Then

                If cmbSePatient.SelectedIndex = 3 Then
                    If megxx = "" Then
                        megxx = "(PATIENT_DETAILS.patient_firstname like @search or patient_Details.patient_lastname like @search) and patient_Details.patient_doctor in (" & Doctors_Ava.allEmp & ")"
                    Else
                        megxx = " and (PATIENT_DETAILS.patient_firstname like @search or patient_Details.patient_lastname like @search) and patient_Details.patient_doctor in (" & Doctors_Ava.allEmp & ")"
                    End If
                End If
            End If
        End If


        State()
        ' The old table is cleared so the fill below replaces, not adds to, the "PATIENT_DETAILS"
        ' table bound to the grid.
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+" & _
        "Patient_Details.patient_mi+' '+Patient_Details.patient_lastname as " & _
        "PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname" & _
        ",Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        If megxx <> "" Then
            ' A filtered search sorts by regno ascending, while the unfiltered list sorts
            ' descending.
            Sql = Sql & " where (" & megxx & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        ' @search is added only when megxx holds a clause, since only then does the SQL use it.
        ' The "%" makes it a prefix match: "Jo" becomes "Jo%", which matches John and Joan.
        If megxx <> "" Then
            cmd.Parameters.AddWithValue("@search", Trim(Me.txtSePatient.Text) & "%")
        End If
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        ' Parameters are cleared after the fill so the shared cmd carries no stale @search into
        ' its next use.
        cmd.Parameters.Clear()

        gridResult.DataSource = ds.Tables("PATIENT_DETAILS")

        With gridResult
            ' Column indexes follow the SELECT order: id, full name, mobile, regno, first name,
            ' last name. Only name, mobile and regno stay visible.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub
    Private Sub gridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridResult.CellClick
        Dim I As Short

        Try
            With gridResult
                .ReadOnly = True
                I = .CurrentCell.RowIndex
                ' A lookup pick chooses the patient for Search only, so the form is emptied first
                ' and Edit and Delete stay off until a patient is picked in the grid.
                clearME()
                ' Column 0 is the hidden patient id. It is stored in patientId after clearME and
                ' before the name is written back into the search box.
                patientId = .Rows(I).Cells(0).Value.ToString
                clickS = True


                ' Setting the text fires txtSePatient_TextChanged, which reruns PASESR and shows
                ' the grid again. The hide lines after the With block must therefore come after
                ' this assignment.
                txtSePatient.Text = .Rows(I).Cells(1).Value.ToString
                cmbSePatient.SelectedIndex = 0


            End With

            gridResult.Visible = False
            pPoss.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each Leave handler from here through txtNotes rewrites its field through upper once focus
    ''' leaves, so names, address, email, medication and notes are converted before any later save
    ''' reads them.
    ''' </summary>
    Private Sub txtFirstname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstname.Leave
        txtFirstname.Text = upper(txtFirstname.Text)

    End Sub
    Private Sub txtMI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMI.Leave
        txtMI.Text = upper(txtMI.Text)

    End Sub
    Private Sub txtLastName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Leave
        txtLastName.Text = upper(txtLastName.Text)

    End Sub
    Private Sub txtAddress1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.Leave
        txtAddress1.Text = upper(txtAddress1.Text)

    End Sub
    Private Sub txtState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtState.Leave
        txtState.Text = upper(txtState.Text)
    End Sub
    Private Sub txtCity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.Leave
        txtCity.Text = upper(txtCity.Text)
    End Sub
    Private Sub txtEmail_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.Leave
        txtEmail.Text = upper(txtEmail.Text)
    End Sub
    Private Sub txtMedication_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedication.Leave
        txtMedication.Text = upper(txtMedication.Text)
    End Sub
    Private Sub txtNotes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        txtNotes.Text = upper(txtNotes.Text)
    End Sub
    ''' <summary>
    ''' Emptying ImageLocation removes the shown photo. ClearI is set to 1 at the same moment, so
    ''' other code can tell the photo was cleared on purpose.
    ''' </summary>
    Private Sub cmdClearPh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClearPh.Click
        Try
            pbPatient.ImageLocation = ""
            ClearI = 1
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Closes the lookup results without changing patientId or the search text.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        pPoss.Visible = False
        gridResult.Visible = False

    End Sub

    ''' <summary>
    ''' Index 1 is the add-new entry of this combo. Frm_Enum is set to PatientFile before the other
    ''' forms are closed and frmInsurance opens as an MDI child of Main. The referral, group and
    ''' genetic handlers below work the same way.
    ''' </summary>
    Private Sub cmbInsurance_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbInsurance.SelectedIndexChanged
        If Me.cmbInsurance.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            closeallButNotThis(Me, Frm_Enum, True)
            frmInsurance.MdiParent = Main
            frmInsurance.Show()
        End If
    End Sub
    Private Sub cmbReferral_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbReferral.SelectedIndexChanged
        If Me.cmbReferral.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            closeallButNotThis(Me, Frm_Enum, True)
            frmReferral.MdiParent = Main
            frmReferral.Show()
        End If
    End Sub
    Private Sub cmbGroup_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged
        If Me.cmbGroup.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            closeallButNotThis(Me, Frm_Enum, True)
            frmGroups.MdiParent = Main
            frmGroups.Show()
        End If
    End Sub

    Private Sub cmbGenitic_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGenitic.SelectedIndexChanged
        If Me.cmbGenitic.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            closeallButNotThis(Me, Frm_Enum, True)
            frmGenetic.MdiParent = Main
            frmGenetic.Show()
        End If
    End Sub

    ''' <summary>
    ''' Index 0, or the text "-select-", puts an error on Cmbgraph through the Err provider and
    ''' opens no report. The indexes map as 1 disease, 2 city, 3 patient groups, 4 provider and 5
    ''' sex. Any other index leaves Gd_Report as it was.
    ''' </summary>
    Private Sub cmdgr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdgr.Click
        ReportState()
        Cursor = Cursors.WaitCursor
        Gs_SelectionFormula = ""
        If Cmbgraph.SelectedIndex = 0 Or Cmbgraph.Text = "-select-" Then
            Err.SetError(Cmbgraph, "Select Patient Graph")
        Else
            If Cmbgraph.SelectedIndex = 1 Then
                Gd_Report = ReportsType.GRDisease
            ElseIf Cmbgraph.SelectedIndex = 3 Then
                Gd_Report = ReportsType.GRPatientGroups
            ElseIf Cmbgraph.SelectedIndex = 4 Then
                Gd_Report = ReportsType.GrProviderpat
            ElseIf Cmbgraph.SelectedIndex = 5 Then
                Gd_Report = ReportsType.GRSex
            ElseIf Cmbgraph.SelectedIndex = 2 Then
                Gd_Report = ReportsType.Grpat_City
            End If
            ' The formula keeps entries whose entry date lies between Dtfrom and Dtto, both ends
            ' included. Each DateTime is written between # marks using its default string form, so
            ' the text depends on the current culture.
            Gs_SelectionFormula = "{PATIENT_DETAILS.patient_entrydate} >=#" & _
            Me.Dtfrom.Value & "# and {PATIENT_DETAILS.patient_entrydate} <= #" & Me.Dtto.Value & "#"


            frmReport.rptViewer.ShowGroupTreeButton = False
            frmReport.Show()
            Cursor = Cursors.Default
        End If
        ' The cursor is reset here as well, so the error path does not leave the wait cursor
        ' showing.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' These picture boxes only reveal the entry panels. The Label56 and Label54 handlers hide them
    ''' again and clear their text.
    ''' </summary>
    Private Sub PicAddNewEthnic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicAddNewEthnic.Click
        PnlEthnic.Visible = True
    End Sub
    Private Sub PicAddNewDisease_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicAddNewDisease.Click
        PnlDisease.Visible = True
    End Sub

    Private Sub Label56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label56.Click
        PnlEthnic.Visible = False
        txtEthnic.Text = ""
    End Sub

    Private Sub Label54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label54.Click
        PnlDisease.Visible = False
        txtdisease.Text = ""
    End Sub

    ''' <summary>
    ''' The duplicate check compares a key made by lowercasing and removing spaces. For example,
    ''' "South Asian" and "southasian" both become "southasian" and count as the same entry. The
    ''' insert still stores the trimmed text as typed, with its original case.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ethnichere As ArrayList, inpArr As String, tempWord As String, tempinpArr As String, tempWordd As String, Sp() As String, Ethnic As String, tempEthnic As String, tempEthnic_1 As String, thisString As String

        If Trim(txtEthnic.Text) = "" Then Err.SetError(txtEthnic, "Cannot leave this Field blank") : txtEthnic.Focus() : Exit Sub
        ' Apostrophes are refused outright, even though the insert below uses a parameter.
        If txtEthnic.Text.Contains("'") Then MsgBox("You Are Not Allowed To Use The Letter <'>", MsgBoxStyle.Critical, Clinic) : txtEthnic.Focus() : Exit Sub

        ethnichere = New ArrayList
        inpArr = LCase(Trim(txtEthnic.Text))

        ' Splitting on single spaces and joining the trimmed pieces removes every space. Runs of
        ' spaces only give empty pieces, which add nothing. Tabs are not removed.
        If inpArr.Contains(" ") Then
            Sp = inpArr.Split(" ")
            tempWord = "" : tempinpArr = ""

            For Each tempWordd In Sp
                tempWord = tempWordd
                tempinpArr += Trim(LCase(tempWord))
            Next
            inpArr = ""
            inpArr = tempinpArr

        End If


        Sql = "Select * from genitic"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows = True Then

            While (Dr.Read)

                ' Each stored genitic value gets the same lowercase, no-space key as the input, so
                ' the comparison below is like for like.
                If Dr.Item("genitic").ToString.Contains(" ") Then

                    Ethnic = Dr.Item("genitic").ToString

                    Sp = Ethnic.Split(" ")
                    tempEthnic = "" : tempEthnic_1 = ""

                    For Each thisString In Sp
                        tempEthnic_1 = thisString
                        tempEthnic += Trim(LCase(tempEthnic_1))
                    Next

                    ethnichere.Add(tempEthnic)
                Else
                    ethnichere.Add(Trim(LCase(Dr.Item("genitic"))))
                End If
            End While
        End If
        Dr.Close()
        Dim theString As String = ""

        For Each theString In ethnichere
            ' Equals is an exact, case-sensitive match on the two keys. On the first match the
            ' text is cleared and the method exits before anything is inserted.
            If theString.Equals(inpArr) Then
                MsgBox("This Ethnic already Exists ", MsgBoxStyle.Information, Clinic)
                txtEthnic.Text = ""
                txtEthnic.Focus()
                Exit Sub
            End If
        Next

        State()
        ' The insert uses the @genitic parameter, and the parameters are cleared afterwards so the
        ' shared cmd stays empty for the next caller.
        Sql = "insert into genitic(genitic)values(@genitic)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@genitic", Trim(txtEthnic.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        If MsgBox("Your data saved successfully!, Are you want to add another data?", vbQuestion + vbYesNo, Clinic) = vbYes Then
            txtEthnic.Text = ""
        Else
            txtEthnic.Text = ""
            PnlEthnic.Visible = False
        End If
        ' cmbGenitic is reloaded from the table so the new entry appears in it with the "-Select-"
        ' and "-Add New-" entries.
        cmbGenitic.Items.Clear()
        LoadComboAdd(cmbGenitic, "Genitic", "select id as code,Genitic as name from Genitic order by Genitic", "-Select-", "-Add New-", 0)
        PnlEthnic.Visible = False
        txtEthnic.Text = ""
    End Sub

End Class
