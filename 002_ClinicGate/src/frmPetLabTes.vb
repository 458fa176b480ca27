' Records lab test results for a patient (doctor, test type, test, date, result and normal value)
' and lists recent results in gridPatMed. gridView turns the search controls into the condition
' wCond, fills gridPatMed with the newest ten matches and rebuilds the database view
' Pet_LabTest_File_View from the same query for the print buttons. Clicking a row in gridPatMed
' loads that record into the entry controls and switches to edit mode, where Save is off and Edit
' and Delete are on; clearME switches back to add mode and reloads the grid. Two patient lookups
' follow one pattern: typing in txtPatient or txtSePatient runs PASESR or PASESR1, which shows
' matches in a pop-up grid, and clicking a match sets patientId or sePatientId. The form shares
' the command, adapter, dataset and reader objects cmd, ad, ds and Dr with other code, and most
' database steps call State() before using them.
Imports System.Data.OleDb
Public Class frmPetLabTes
    ''' <summary>
    ''' Pet_File_Id is the key of the record last picked from a grid, and 0 means no record is
    ''' loaded; cmdDelete returns early on 0, and cmdEdit uses it as the row to update.
    ''' </summary>
    Dim Pet_File_Id, icd9ID As Integer
    ''' <summary>
    ''' patientId is the patient chosen for the entry form. Any change to txtPatient resets it to 0,
    ''' and Save and Edit refuse to run while it is 0.
    ''' </summary>
    Dim vis, patientId As Integer
    Dim PatNameLa As String
    Dim SelectQ As String
    Dim SelectQ1 As String
    Dim Cond As String
    ''' <summary>
    ''' SearchOpt, the first-load flags and SelectDoc/SelectPat are set by the search combo
    ''' handlers. cmdPrintPres reads SelectDoc and SelectPat to decide whether to build its view.
    ''' </summary>
    Dim SearchOpt As Boolean
    Dim firstaLoadDoc, firstaLoadPat As Boolean
    Dim SelectDoc, SelectPat As Boolean
    ''' <summary>
    ''' count is set to 0 on load; cmdPrintPres shows the prescription report directly only when
    ''' count is 1, then sets it back to 0.
    ''' </summary>
    Dim count As Integer
    ''' <summary>
    ''' wCond holds the WHERE condition without the word "where"; gridView rebuilds it from scratch
    ''' on each call.
    ''' </summary>
    Private wCond As String = ""
    Private searchtxt As String = ""
    Dim PatId As Integer = 0
    Dim PetId As Integer = 0
    ''' <summary>
    ''' sePatientId is the patient picked in the search lookup; gridView filters on it whenever
    ''' txtSePatient is not blank.
    ''' </summary>
    Dim sePatientId As Integer = 0
    Dim OwnerId As Integer = 0
    Dim VaccinationId As Integer = 0
    ''' <summary>
    ''' The order matters here: the search combos are filled before gridView runs, because gridView
    ''' reads their SelectedIndex values to build its filter.
    ''' </summary>
    Private Sub frmPatMedical_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        count = 0
        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdDelete.BackColor = cmd_delete
        cmdPrint.BackColor = cmd_print
        cmdSearch.BackColor = cmd_search
        Button1.BackColor = cmd_print
        State()
        ' cmbDoctor gets an extra entry after "-Select-", and cmbDoctor_SelectedIndexChanged
        ' treats index 1 as that add-new entry. Both doctor lists leave out designation 2 and keep
        ' only ids in allEmp.
        LoadComboAdd(cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & allEmp & ")order by emp_firstname", "-Select-", "-Add New-", 0)
        LoadCombo(cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 and empId in (" & allEmp & ")  order by emp_firstname", "-Select-", 0)
        LoadCombo(CmbTestType, "LabTest_Type", "select Type_Id as code,LabTest_Type as name from LabTest_Type order by LabTest_Type", "-Select-", 0)
        LoadCombo(CmbseTestType, "LabTest_Type", "select Type_Id as code,LabTest_Type as name from LabTest_Type order by LabTest_Type", "-Select-", 0)
        ' CmbTest starts with every test; CmbTestType_SelectedIndexChanged later narrows it to the
        ' chosen type.
        LoadCombo(CmbTest, "LabTest", "select Id as code,LabTest as name from LabTest order by LabTest", "-Select-", 0)
        LoadCombo(CmbseTest, "LabTest", "select Id as code,LabTest as name from LabTest order by LabTest", "-Select-", 0)
        ' The date pickers are still at their default values at this point, and clearME later
        ' resets them to today.
        gridView()
        FormValidate(Me)
        ' Edit and Delete stay off until a row in gridPatMed is clicked, because both need
        ' Pet_File_Id.
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
        ' Setting these indexes fires their handlers, which run PASESR and PASESR1. With both text
        ' boxes empty those handlers only reset patientId and sePatientId to 0.
        cmbpn.SelectedIndex = 1
        cmbrec.SelectedIndex = 1
        cmSebpn.SelectedIndex = 1
        cmSebrec.SelectedIndex = 1
    End Sub
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged
        ' Index 1 is the add-new entry. Choosing it opens frmDoctorStuff inside Main so a doctor
        ' can be added, instead of selecting a doctor.
        If cmbDoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.LabTest
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
        End If
    End Sub
    ''' <summary>
    ''' Returns the form to add mode. Clearing txtPatient and txtSePatient also fires their
    ''' TextChanged handlers, which zero patientId, sePatientId and PatId.
    ''' </summary>
    Private Sub clearME()
        ' Zeroing Pet_File_Id makes cmdDelete do nothing until another row is picked.
        Pet_File_Id = 0
        patientId = 0
        txtPatient.Text = ""
        txtSePatient.Text = ""
        pPoss.Visible = False
        Panel1.Visible = False
        Label29.Visible = False
        Label18.Visible = False
        cmbDoctor.SelectedIndex = 0
        cmbPatient.Enabled = True
        cmbDoctor.Enabled = True
        ' The search dates go back to today, so the gridView call made through closevisGrid lists
        ' only today's tests.
        dtpDate.Value = Today
        Dtfrom.Value = Today
        Dtto.Value = Today
        dtpDate.Enabled = True
        ' closevisGrid also calls gridView, so every clearME reloads gridPatMed and rebuilds
        ' Pet_LabTest_File_View with the reset filters.
        closevisGrid()
        SearchOpt = False
        SelectDoc = False
        SelectPat = False
        cmbSeDoctor.SelectedIndex = 0
        CmbTestType.SelectedIndex = 0
        CmbseTestType.SelectedIndex = 0
        CmbTest.SelectedIndex = 0
        CmbseTest.SelectedIndex = 0
        cmbSeDoctor.Enabled = True
        cmdPrint.Enabled = True
        txtResult.Text = ""
        txtNormal.Text = ""
        wCond = ""
        ' Err is used with SetError on controls elsewhere in the form; clearing it removes any
        ' error marks left by the save, edit and print checks.
        Err.Clear()
        ' Save is turned back on here because gridPatMed_CellClick turns it off while a record is
        ' loaded.
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
    End Sub
    Private Sub cmdClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearME()
        gridView()
    End Sub
    Sub mygridview()
        State()
        ds.Tables.Clear()
        ' Returns one row for each patient and doctor pair, with that pair's latest visit date and
        ' its visit count.
        Sql = "SELECT RX.rx_patient, Max(RX.rx_visited_date) AS Max_date, Count(RX.rx_patient) AS Count_visit, RX.rx_doctor FROM(RX)GROUP BY RX.rx_patient, RX.rx_doctor"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        While Dr.Read
        End While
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

    Sub gridView()
        wCond = ""
        ' The date range is always added, so wCond is never empty after this line and the "and"
        ' branches below are the ones that run. The # literals are written month first, as the
        ' database reads them. Dtfrom and Dtto start at today, so the first load lists only today's tests.
        wCond = " Pet_LabTest_File.Test_Date >=#" & Dtfrom.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# and Pet_LabTest_File.Test_Date <=#" & Dtto.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# "
        ' A chosen doctor is added together with the allEmp list, so a doctor whose id is outside
        ' allEmp gives no rows. For example, a doctor with code 7 adds " and
        ' Pet_LabTest_File.EmployeeId=7 and Pet_LabTest_File.EmployeeId in (...)".
        If cmbSeDoctor.SelectedIndex > 0 Then
            If wCond = "" Then
                wCond = "Pet_LabTest_File.EmployeeId=" & GetItemData(cmbSeDoctor, -1)
            Else
                wCond = wCond & " and Pet_LabTest_File.EmployeeId=" & GetItemData(cmbSeDoctor, -1) & " and Pet_LabTest_File.EmployeeId in (" & allEmp & ")"
            End If
        Else
            ' With no doctor chosen, results are still limited to the employees in allEmp.
            If wCond = "" Then
                wCond = "Pet_LabTest_File.EmployeeId in (" & allEmp & ")"
            Else
                wCond = wCond & " and Pet_LabTest_File.EmployeeId in (" & allEmp & ")"
            End If
        End If
        ' The patient filter uses sePatientId, not the text. sePatientId holds the patient picked
        ' in the search lookup.
        If Trim(txtSePatient.Text) <> "" Then
            If wCond = "" Then
                wCond = "Pet_LabTest_File.Pet_Id=" & sePatientId
            Else
                wCond = wCond & " and Pet_LabTest_File.Pet_Id=" & sePatientId
            End If
        End If
        ' Index 0 is "-Select-", so the test type and test filters apply only when a real entry is
        ' chosen.
        If CmbseTestType.SelectedIndex <> 0 Then
            If wCond = "" Then
                wCond = "Pet_LabTest_File.LabTesTypetId=" & GetItemData(CmbseTestType, -1)
            Else
                wCond = wCond & " and Pet_LabTest_File.LabTesTypetId=" & GetItemData(CmbseTestType, -1)
            End If
        End If
        If CmbseTest.SelectedIndex <> 0 Then
            If wCond = "" Then
                wCond = "Pet_LabTest_File.LabTestId=" & GetItemData(CmbseTest, -1)
            Else
                wCond = wCond & " and Pet_LabTest_File.LabTestId=" & GetItemData(CmbseTest, -1)
            End If
        End If
        State()
        ds.Tables.Clear()
        ' The column order fixes the grid indexes used below and in gridPatMed_CellClick: 0 record
        ' id, 1 patient id, 2 doctor id, 3 test type id, 4 test id, 5 patient name, 6 doctor, 7
        ' result, 8 normal, 9 date, 10 test, 11 test type. Reordering the select list would load
        ' the wrong values on a row click.
        SelectQ = "SELECT Top 10 Pet_LabTest_File.Pet_File_Id, Pet_LabTest_File.Pet_Id, Pet_LabTest_File.EmployeeId, Pet_LabTest_File.LabTesTypetId, Pet_LabTest_File.LabTestId, [PATIENT_DETAILS].[patient_firstname]+' '+[PATIENT_DETAILS].[patient_lastname] AS Owner, EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS Doctor, Pet_LabTest_File.LabTest_Result, Pet_LabTest_File.LabTest_Normal, Pet_LabTest_File.Test_Date, LabTest.LabTest, LabTest_Type.LabTest_Type FROM (((Pet_LabTest_File INNER JOIN EMPLOYEES ON Pet_LabTest_File.EmployeeId = EMPLOYEES.empId) INNER JOIN LabTest ON Pet_LabTest_File.LabTestId = LabTest.Id) INNER JOIN LabTest_Type ON Pet_LabTest_File.LabTesTypetId = LabTest_Type.Type_Id) INNER JOIN PATIENT_DETAILS ON Pet_LabTest_File.Pet_Id = PATIENT_DETAILS.patientId"
        If wCond <> "" Then
            SelectQ = SelectQ & " where " & wCond
        End If
        ' GROUP BY lists every selected expression, so it has to be kept in step with the select
        ' list whenever a column is added or removed.
        SelectQ = SelectQ & " GROUP BY Pet_LabTest_File.Pet_File_Id, Pet_LabTest_File.Pet_Id, Pet_LabTest_File.EmployeeId, Pet_LabTest_File.LabTesTypetId, Pet_LabTest_File.LabTestId, [PATIENT_DETAILS].[patient_firstname]+' '+[PATIENT_DETAILS].[patient_lastname], Pet_LabTest_File.LabTest_Result, Pet_LabTest_File.LabTest_Normal, Pet_LabTest_File.Test_Date, LabTest.LabTest, LabTest_Type.LabTest_Type, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname"
        ' Sorting by Pet_File_Id descending makes Top 10 keep the ten highest record ids, which
        ' are the latest records entered.
        cmd.CommandText = SelectQ & " Order by Pet_LabTest_File.Pet_File_Id DESC"
        ad.SelectCommand = cmd
        If ds.Tables.Contains("Pet_LabTest_File") Then
            ds.Tables.Remove("Pet_LabTest_File")
        End If
        ad.Fill(ds, "Pet_LabTest_File")
        gridPatMed.DataSource = ds.Tables("Pet_LabTest_File")
        With gridPatMed
            ' Columns 0 to 4 hold ids and are hidden, but they stay in the row so a click can read
            ' them.
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).HeaderCell.Value = "Patient"
            .Columns(6).HeaderCell.Value = "Doctor"
            .Columns(7).HeaderCell.Value = "Result"
            .Columns(8).HeaderCell.Value = "Normal"
            .Columns(9).HeaderCell.Value = "Date"
            .Columns(10).HeaderCell.Value = "Test"
            .Columns(11).HeaderCell.Value = "Test Type"
        End With
        State()
        ' The drop fails when the view does not exist yet, for example on first use. That error is
        ' ignored so the create below still runs.
        Try
            cmd.CommandText = "Drop View Pet_LabTest_File_View"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' The view is rebuilt from SelectQ each time the grid loads. It keeps the same filter as
        ' the grid but not its Top 10, so it holds every matching row. Anything that reads
        ' Pet_LabTest_File_View sees the last search that was run.
        cmd.CommandText = "Create View Pet_LabTest_File_View as " & Replace(SelectQ, "SELECT Top 10 ", "SELECT ", 1, 1)
        cmd.ExecuteNonQuery()

    End Sub
    Private Sub gridPatMed_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatMed.CellClick
        ' Picking a record ends any search selection. Setting cmbSeDoctor to 0 also fires its
        ' handler, which clears SelectDoc.
        SearchOpt = False
        SelectDoc = False
        SelectPat = False
        cmbSeDoctor.SelectedIndex = 0
        cmdEdit.Enabled = True

        Try
            With gridPatMed
                .ReadOnly = True
                Dim r As Int16 = .CurrentCell.RowIndex()
                ' The string from the cell is converted to the Integer field on assignment.
                Pet_File_Id = .Rows(r).Cells(0).Value.ToString
                dtpDate.Value = .Rows(r).Cells(9).Value
                ' Setting txtPatient.Text fires txtPatient_TextChanged, which zeroes patientId and
                ' runs PASESR, and that shows the lookup pop-up. That is why patientId is set on
                ' the next line and pPoss is hidden after the Try block.
                txtPatient.Text = .Rows(r).Cells(5).Value.ToString
                patientId = CInt(.Rows(r).Cells(1).Value)
                ' A null id becomes 0 before SelectCombo is called.
                SelectCombo(cmbDoctor, Val(IIf(IsDBNull(.Rows(r).Cells(2).Value), 0, .Rows(r).Cells(2).Value)), "")
                ' Selecting the test type fires CmbTestType_SelectedIndexChanged, which reloads
                ' CmbTest with that type's tests, so CmbTest is selected only after this line.
                SelectCombo(CmbTestType, Val(IIf(IsDBNull(.Rows(r).Cells(3).Value), 0, .Rows(r).Cells(3).Value)), "")
                SelectCombo(CmbTest, Val(IIf(IsDBNull(.Rows(r).Cells(4).Value), 0, .Rows(r).Cells(4).Value)), "")
                txtResult.Text = .Rows(r).Cells(7).Value.ToString
                txtNormal.Text = .Rows(r).Cells(8).Value.ToString
            End With
            Gs_SelectionFormula = ""
        Catch ex As Exception
        End Try
        pPoss.Visible = False
        Panel1.Visible = False
        Label29.Visible = False
        Label18.Visible = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        ' With Save off, a loaded record can only be edited or deleted until clearME runs.
        cmdSave.Enabled = False
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' 0 means no record has been picked from a grid.
        If Pet_File_Id = 0 Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            ' The row is removed by its key only. clearME then reloads the grid through
            ' closevisGrid.
            Sql = "delete * from Pet_LabTest_File where Pet_File_Id=" & Pet_File_Id
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            clearME()
        Else
            Exit Sub
        End If
        clearME()
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim rr As Boolean = True
        ' TextValidation runs first. If it returns False, nothing else is checked and nothing is
        ' saved.
        rr = TextValidation(Me)
        If rr = False Then Exit Sub

        ' When MoSch.Access_Animal_LabTest is False, nothing is saved whichever answer is given. A
        ' Yes opens a registration page in the default browser, and a failure to start it is shown
        ' as a connection error.
        If MoSch.Access_Animal_LabTest = False Then
            If MsgBox("This Module is allowed only in a higher version !, Would you like to register your version now?!", _
                   MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")

                    Else
                        System.Diagnostics.Process.Start("http://www.vendor.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")

                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else

            End If
            Exit Sub
        End If
        ' Checked in this order: patient, doctor, test type, test. Only the first failing field
        ' gets an error mark before the method returns.
        If Trim(txtPatient.Text) = "" Or patientId = 0 Then

            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        ElseIf cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbTestType.SelectedIndex = 0 Then
            Err.SetError(CmbTestType, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbTest.SelectedIndex = 0 Then
            Err.SetError(CmbTest, "Cannot leave this Field blank")
            Exit Sub
        End If

        Err.Clear()
        State()
        ' patientId is set by picking a row in gridResult or gridPatMed, and typing in txtPatient
        ' sets it back to 0, so the checks above stop a typed name that was not picked.
        Sql = "Insert Into Pet_LabTest_File(Pet_Id,EmployeeId,LabTesTypetId,LabTestId,Test_Date,LabTest_Result,LabTest_Normal) "
        ' The values follow the column list in order. Single quotes in the result and normal text
        ' are doubled, so 2'3 is stored as 2''3. The date is written with LocalFormat as quoted
        ' text, unlike the # literals in gridView.
        Sql &= "Values(" & patientId & "," & GetItemData(cmbDoctor, -1) & "," & GetItemData(CmbTestType, -1) & "," & GetItemData(CmbTest, -1) & ",'" & Format(dtpDate.Value, LocalFormat) & "','" & Replace(Trim(txtResult.Text), "'", "''") & "','" & Replace(Trim(txtNormal.Text), "'", "''") & "')"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        MsgBox(msgSuccess, _
               MsgBoxStyle.OkOnly, msgTitle)
        ' clearME resets the form, and the gridView call then shows the new record at the top,
        ' since rows are sorted by record id descending.
        clearME()
        gridView()

    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim rr As Boolean = True
        rr = TextValidation(Me)
        If rr = False Then Exit Sub

        ' Same licence check as cmdSave_Click: without Access_Animal_LabTest the update never
        ' runs.
        If MoSch.Access_Animal_LabTest = False Then
            If MsgBox("This Module is allowed only in a higher version !, Would you like to register your version now?!", _
                   MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                    Else
                        System.Diagnostics.Process.Start("http://www.vendor.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else

            End If
            Exit Sub
        End If
        ' Same field checks as cmdSave_Click, because an edit rewrites every column of the record.
        If Trim(txtPatient.Text) = "" Or patientId = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        ElseIf cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbTestType.SelectedIndex = 0 Then
            Err.SetError(CmbTestType, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If CmbTest.SelectedIndex = 0 Then
            Err.SetError(CmbTest, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        State()
        ' Updates the record picked last in gridPatMed. Pet_File_Id is not checked here, but Edit
        ' is enabled only after a row click, and clearME disables it again.
        cmd.CommandText = "Update Pet_LabTest_File set Pet_Id =" & patientId & ",EmployeeId=" & GetItemData(cmbDoctor, -1) & ",LabTesTypetId=" & GetItemData(CmbTestType, -1) & ",LabTestId=" & GetItemData(CmbTest, -1) & ",LabTest_Result='" & Replace(Trim(txtResult.Text), "'", "''") & "',LabTest_Normal='" & Replace(Trim(txtNormal.Text), "'", "''") & "',Test_Date='" & Format(dtpDate.Value, LocalFormat) & "' where Pet_File_Id=" & Pet_File_Id
        cmd.ExecuteNonQuery()
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmbPatient.Enabled = True
        cmbDoctor.SelectedIndex = 0
        cmbDoctor.Enabled = True
        dtpDate.Text = Today.ToShortDateString
        ApplyFormat(dtpDate)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
        dtpDate.Enabled = True
        searchtxt = ""
        ' clearME repeats most of the resets above and also zeroes Pet_File_Id, so a second Edit
        ' click cannot rewrite the same record.
        clearME()
        gridView()
    End Sub

    Private Sub cmbSePat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SearchOpt = True
        If SearchOpt = True Then
            ' The first call after the form opens only sets firstaLoadPat; SelectPat is set from
            ' the second call on.
            If firstaLoadPat = False Then
                firstaLoadPat = True
                Exit Sub
            End If
            SelectPat = True
        End If
    End Sub


    Private Sub cmbSeDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeDoctor.SelectedIndexChanged
        SearchOpt = True
        If SearchOpt = True Then
            ' The first change event after the form opens is skipped, so filling or resetting the
            ' combo at start-up does not mark a doctor as selected.
            If firstaLoadDoc = False Then
                firstaLoadDoc = True
                Exit Sub
            End If
            ' "-Select-" (index 0) or no selection (-1) clears SelectDoc, so cmdPrintPres treats
            ' it as no doctor chosen.
            If cmbSeDoctor.SelectedIndex <= 0 Then
                SelectDoc = False
                Exit Sub
            End If
            SelectDoc = True
        End If
    End Sub
    Private Sub cmdCloseVis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseVis.Click
        clearME()
    End Sub

    ''' <summary>
    ''' Brings back gridPatMed in place of gridViewVis, reloads it, and returns the buttons to add
    ''' mode.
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
    Private Sub gridViewVis_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridViewVis.CellClick
        Try
            With gridViewVis
                Dim r As Int16 = .CurrentCell.RowIndex()
                ' This grid keeps the record id in cell 0, the patient in cell 3, the doctor in
                ' cell 4 and the date in cell 5, a different layout from gridPatMed. Errors are
                ' ignored.
                Pet_File_Id = .Rows(r).Cells(0).Value.ToString
                patientId = .Rows(r).Cells(3).Value.ToString
                SelectCombo(cmbPatient, Val(IIf(IsDBNull(.Rows(r).Cells(3).Value), 0, .Rows(r).Cells(3).Value)), "")
                SelectCombo(cmbDoctor, Val(IIf(IsDBNull(.Rows(r).Cells(4).Value), 0, .Rows(r).Cells(4).Value)), "")
                dtpDate.Value = .Rows(r).Cells(5).Value.ToString
            End With
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmdPrintPres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReportState()
        ' When count is 1, the prescription report is shown without building a view, and count
        ' goes back to 0.
        If count = 1 Then
            Gd_Report = ReportsType.Prescription
            frmReport.Show()
            count = 0
            Exit Sub
        End If
        Gs_SelectionFormula = ""
        ' With a doctor or pet chosen, Doctor_Pat_Visit is dropped and recreated from the current
        ' SelectQ and Cond before the report opens. Afterwards the flags are cleared and SelectQ
        ' is set to a query that pairs RX rows with MaxVisit on patient, doctor and latest date.
        If SelectPat Or SelectDoc Then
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
        ElseIf SelectPat = False And SelectDoc = False Then
            MsgBox("Please Select Doctor ,Pet from The Above Boxes ", MsgBoxStyle.Information, Clinic)
            cmbSeDoctor.Enabled = True
            cmbSeDoctor.SelectedIndex = 0
            SelectPat = False
            SelectDoc = False
            SelectQ = "SELECT RX.rxid,RX.rx_patient,RX.rx_doctor,MaxVisit.Max_date from RX,MaxVisit Where RX.rx_patient = MaxVisit.rx_patient and RX.rx_doctor = MaxVisit.rx_doctor and MaxVisit.Max_date = RX.rx_visited_date "
            Cond = ""
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Cursor = Cursors.WaitCursor
        ' gridView runs first so Pet_LabTest_File_View is rebuilt from the current search filters
        ' before frmReport opens.
        gridView()
        ReportState()
        ' Both an animal in cmbsepet and a test type in CmbseTestType must be chosen; the first
        ' missing one gets the error mark and focus.
        If cmbsepet.SelectedIndex = 0 Then
            Err.SetError(cmbsepet, "Please select Animal")
            cmbsepet.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Err.Clear()
        End If
        If CmbseTestType.SelectedIndex = 0 Then
            Err.SetError(CmbseTestType, "Please select Test Type")
            CmbseTestType.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Err.Clear()
        End If
        ' Gd_Report is set before frmReport.Show so the report type is in place when the form
        ' opens.
        Gd_Report = ReportsType.LabTest
        frmReport.Show()

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        ' Same flow as cmdPrint_Click, but it requires a specific test in CmbseTest and opens the
        ' GrLabTest report.
        gridView()
        ReportState()
        If cmbsepet.SelectedIndex = 0 Then
            Err.SetError(cmbsepet, "Please select Animal")
            cmbsepet.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Err.Clear()
        End If
        If CmbseTest.SelectedIndex = 0 Then
            Err.SetError(CmbseTest, "Please select Test")
            CmbseTest.Focus()
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Err.Clear()
        End If

        Gd_Report = ReportsType.GrLabTest
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' gridView rebuilds wCond from scratch, so clearing it afterwards does not change the next
        ' search.
        gridView()
        wCond = ""
    End Sub


    Private Sub CmbOwner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbOwner.SelectedIndexChanged
        ' Index 0 lists every pet whose Pet_Doctor is in allEmp; any other owner adds a
        ' Pet_Owner_Id filter. The list keeps the add-new entry that
        ' cmbPatient_SelectedIndexChanged checks for at index 1.
        If CmbOwner.SelectedIndex = 0 Then
            LoadComboAdd(cmbPatient, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & allEmp & ") order by Pet_Name", "-Select-", "-Add New-", 0)
        Else
            LoadComboAdd(cmbPatient, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & allEmp & ") and Pet_Owner_Id = " & GetItemData(CmbOwner, -1) & " order by Pet_Name", "-Select-", "-Add New-", 0)
        End If
    End Sub

    Private Sub cmbseowner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbseowner.SelectedIndexChanged
        ' Same owner filter for the search side, without the add-new entry.
        If cmbseowner.SelectedIndex = 0 Then
            LoadCombo(cmbsepet, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & allEmp & ") order by Pet_Name", "-Select-", 0)
        Else
            LoadCombo(cmbsepet, "PET_DETAILS", "select Pet_ID as code,Pet_Name as name from PET_DETAILS where Pet_Doctor in (" & allEmp & ") and Pet_Owner_Id = " & GetItemData(cmbseowner, -1) & " order by Pet_Name", "-Select-", 0)
        End If
    End Sub

    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged
        ' Index 1 opens frmPatFile to add a patient. Any later index looks up that row's
        ' patient_Doctor and selects it in cmbDoctor.
        If cmbPatient.SelectedIndex = 1 Then
            Frm_Enum = FormName.LabTest
            closeallButNotThis(Me, Frm_Enum, True)
            frmPatFile.Show()
        ElseIf cmbPatient.SelectedIndex <> 0 Then
            State()
            ' Any reader still open on the shared Dr is closed before cmd runs a new one, because
            ' the connection can have only one open reader.
            If Not Dr.IsClosed Then Dr.Close()
            cmd.CommandText = "Select * from patient_DETAILS where patientId=" & GetItemData(cmbPatient, -1)
            Dr = cmd.ExecuteReader
            If Dr.Read Then
                SelectCombo(cmbDoctor, IIf(IsDBNull(Dr!patient_Doctor), 0, Dr!patient_Doctor), "")
            End If
            Dr.Close()
        End If
    End Sub

    Private Sub CmbTestType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTestType.SelectedIndexChanged
        ' "-Select-" restores the full test list; a real type limits CmbTest to tests with that
        ' Type_Id.
        If CmbTestType.SelectedIndex = 0 Then
            LoadCombo(CmbTest, "LabTest", "select Id as code,LabTest as name from LabTest order by LabTest", "-Select-", 0)
        Else
            LoadCombo(CmbTest, "LabTest", "select Id as code,LabTest as name from LabTest where Type_Id = " & GetItemData(CmbTestType, -1) & " order by LabTest", "-Select-", 0)
        End If
    End Sub

    Private Sub CmbseTestType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbseTestType.SelectedIndexChanged
        ' Same narrowing for the search test list, so the test filter in gridView can only choose
        ' tests of the chosen type.
        If CmbseTestType.SelectedIndex = 0 Then
            LoadCombo(CmbseTest, "LabTest", "select Id as code,LabTest as name from LabTest order by LabTest", "-Select-", 0)
        Else
            LoadCombo(CmbseTest, "LabTest", "select Id as code,LabTest as name from LabTest where Type_Id = " & GetItemData(CmbseTestType, -1) & " order by LabTest", "-Select-", 0)
        End If
    End Sub

    Private Sub txtResult_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtResult.TextChanged

    End Sub

    Private Sub txtNormal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNormal.TextChanged

    End Sub

    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        ' Closes the patient lookup pop-up without picking anyone, which leaves patientId at 0.
        Label29.Visible = False : gridResult.Visible = False : pPoss.Visible = False
    End Sub
    Private Sub txtPatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatient.TextChanged
        ' Every change, including one made by code, clears patientId, so a pick only counts if
        ' patientId is set after the text.
        patientId = 0
        PASESR()
    End Sub

    Private Sub PASESR()
        Dim N As Boolean = False
        Try
            ' Blank text clears patientId and PatId and returns before the pop-up is shown.
            If Trim(txtPatient.Text) = "" Then patientId = 0 : PatId = patientId : Exit Sub
            ' Text such as 0551 counts as numeric and "Rex" does not; N, together with the cmbpn
            ' and cmbrec indexes, is passed to PatientSearch to decide how to match.
            N = IsNumeric(Trim(txtPatient.Text))
            ' The result grid expects six columns: id (hidden), name, mobile, file number and two
            ' hidden name parts.
            gridResult.DataSource = PatientSearch(N, cmbpn.SelectedIndex, cmbrec.SelectedIndex, Trim(txtPatient.Text))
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
        ' This runs even when the search above fails, so the pop-up can show an empty or stale
        ' grid.
        gridResult.Visible = True : pPoss.Visible = True : Label29.Visible = True
    End Sub

    Private Sub subGridResult(ByVal N As Boolean)
        Dim TEX As String = ""
        Dim PatText As String = Replace(Trim(txtPatient.Text), "'", "''")
        ' Numeric text matches the start of the file number or mobile. Other text matches the
        ' start of the full name with middle part, of the last name, or of first plus last name.
        ' For example, "Sm" finds a last name of Smith.
        If N Then
            If Trim(txtPatient.Text) <> "" Then
                If TEX = "" Then
                    TEX = "(PATIENT_DETAILS.patient_regno like '" & PatText & "%' or " & "patient_Details.patient_mobile like '" & PatText & "%')"
                Else
                    TEX = " and (PATIENT_DETAILS.patient_regno like '" & PatText & "%' or " & "patient_Details.patient_mobile like '" & PatText & "%') "
                End If
            End If
        Else
            If Trim(txtPatient.Text) <> "" Then
                If TEX = "" Then
                    TEX = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like '" & PatText & "%' or patient_Details.patient_lastname like '" & PatText & "%') or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like '" & PatText & "%' "
                Else
                    TEX = " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like '" & PatText & "%' or patient_Details.patient_lastname like '" & PatText & "%') or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like '" & PatText & "%' "
                End If
            End If
        End If
        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"

        If TEX <> "" Then
            ' The whole condition is wrapped in parentheses. Filtered results are sorted by file
            ' number ascending; unfiltered ones descending.
            Sql = Sql & " where (" & TEX & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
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

    Private Sub gridResult_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridResult.CellClick
        Try
            With gridResult
                .ReadOnly = True
                Dim toTRoW As Integer = .CurrentCell.RowIndex
                ' The id is read before the text is set, because setting the text reruns PASESR,
                ' which rebinds gridResult.
                Dim pickedId As Integer = CInt(.Rows(toTRoW).Cells(0).Value)
                ' Setting the text fires txtPatient_TextChanged, which zeroes patientId, reruns
                ' PASESR and shows pPoss again, so patientId is set after this line.
                txtPatient.Text = .Rows(toTRoW).Cells(1).Value.ToString
                patientId = pickedId
                Try
                    ' The picked patient's patient_Doctor, when not null, becomes the selected
                    ' doctor in cmbDoctor; null selects code 0.
                    If patientId <> 0 Then
                        State()
                        If Not Dr.IsClosed Then Dr.Close()
                        cmd.CommandText = "Select * from patient_DETAILS where patientId=" & patientId
                        Dr = cmd.ExecuteReader
                        If Dr.Read Then
                            SelectCombo(cmbDoctor, IIf(IsDBNull(Dr!patient_Doctor), 0, Dr!patient_Doctor), "")
                        End If
                        Dr.Close()
                    End If
                Catch ex As Exception

                End Try
            End With
            ' Hidden here because the PASESR run triggered by the text change shows pPoss again.
            pPoss.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtSePatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSePatient.TextChanged
        ' Unlike txtPatient_TextChanged, this handler leaves sePatientId as it is; only blank text
        ' or a new pick in DataGridView1 changes it.
        PASESR1()
    End Sub
    ''' <summary>
    ''' The search-side lookup. It writes sePatientId, apart from the entry side's patientId.
    ''' </summary>
    Private Sub PASESR1()
        Dim N As Boolean = False
        Try
            ' Blank text clears sePatientId and PatId, so gridView's patient filter is skipped.
            If Trim(txtSePatient.Text) = "" Then sePatientId = 0 : PatId = sePatientId : Exit Sub
            N = IsNumeric(Trim(txtSePatient.Text))
            DataGridView1.DataSource = PatientSearch(N, cmSebpn.SelectedIndex, cmSebrec.SelectedIndex, Trim(txtSePatient.Text))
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
        ' Shown even when the search fails, the same as in PASESR.
        DataGridView1.Visible = True : Panel1.Visible = True : Label18.Visible = True
    End Sub

    Private Sub subSeGridResult(ByVal N As Boolean)
        Dim TEX As String = ""
        Dim PatText As String = Replace(Trim(txtSePatient.Text), "'", "''")
        ' Builds the same prefix match as subGridResult, but from txtSePatient.
        If N Then
            If Trim(txtSePatient.Text) <> "" Then
                If TEX = "" Then
                    TEX = "(PATIENT_DETAILS.patient_regno like '" & PatText & "%' or " & "patient_Details.patient_mobile like '" & PatText & "%')"
                Else
                    TEX = " and (PATIENT_DETAILS.patient_regno like '" & PatText & "%' or " & "patient_Details.patient_mobile like '" & PatText & "%') "
                End If
            End If
        Else
            If Trim(txtSePatient.Text) <> "" Then
                If TEX = "" Then
                    TEX = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like '" & PatText & "%' or patient_Details.patient_lastname like '" & PatText & "%') or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like '" & PatText & "%' "
                Else
                    TEX = " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like '" & PatText & "%' or patient_Details.patient_lastname like '" & PatText & "%') or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like '" & PatText & "%' "
                End If
            End If
        End If
        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"

        If TEX <> "" Then
            ' Same ordering rule as subGridResult: ascending file number when filtered, descending
            ' otherwise.
            Sql = Sql & " where (" & TEX & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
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

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            With DataGridView1
                .ReadOnly = True
                Dim toTRoW As Integer = .CurrentCell.RowIndex
                ' sePatientId is set before the text. The text change runs PASESR1, which leaves
                ' the id alone unless the name cell is blank, and in that case it zeroes it.
                sePatientId = CInt(.Rows(toTRoW).Cells(0).Value)
                txtSePatient.Text = .Rows(toTRoW).Cells(1).Value.ToString
            End With
            ' Hidden after the text change, because PASESR1 shows this pop-up again.
            Label18.Visible = False
            DataGridView1.Visible = False
            Panel1.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label18.Click
        ' Closes the search pop-up without changing sePatientId.
        Label18.Visible = False
        DataGridView1.Visible = False
        Panel1.Visible = False
    End Sub

    Private Sub cmbpn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbpn.SelectedIndexChanged
        ' Changing either lookup option reruns the entry search against the current text.
        PASESR()
    End Sub

    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub

    Private Sub cmSebpn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSebpn.SelectedIndexChanged
        ' Changing either search-side option reruns the search lookup against the current text.
        PASESR1()
    End Sub

    Private Sub cmSebrec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSebrec.SelectedIndexChanged
        PASESR1()
    End Sub

End Class
