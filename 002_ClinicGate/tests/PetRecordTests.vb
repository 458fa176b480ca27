''' <summary>Patient lab tests (frmPetLabTes) and patient vaccinations (frmPetVaccination), as Main opens them.</summary>
<Collection("Program")>
Public Class PetRecordTests
    ''' <summary>Starts on a database with two patients of doctor 1, a lab test and a vaccine.</summary>
    Private Shared Function StartWithPatients() As Main
        ' Start deletes the database and runs StartUp again, so each test begins with only the
        ' rows the program builds plus the rows inserted below.
        Dim main = Start()
        ' State is called before the shared cmd runs, as Query also does before each of its
        ' commands.
        State()
        ' The tests expect ANNA SMITH to get Pet_Id 1 and BEN JONES Pet_Id 2, in insert order.
        ' Both belong to doctor 1, whom the screens show as JOHN DOE. The lab test, its type and
        ' the vaccine each get id 1.
        For Each sql In {"insert into PATIENT_DETAILS(patient_regno,patient_firstname,patient_lastname,patient_mobile,patient_doctor) values('P1','ANNA','SMITH','0501',1)",
                         "insert into PATIENT_DETAILS(patient_regno,patient_firstname,patient_lastname,patient_mobile,patient_doctor) values('P2','BEN','JONES','0777',1)",
                         "insert into LabTest_Type(Type_Id,LabTest_Type) values(1,'BLOOD')", "insert into LabTest(Id,LabTest,Type_Id) values(1,'CBC',1)",
                         "insert into Vaccination(VaccinationId,Vaccination_name) values(1,'RABIES')"}
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        Return main
    End Function

    ''' <summary>Looks a patient up in a lookup box and picks the first match.</summary>
    Private Shared Sub PickPatient(ByVal box As TextBox, ByVal grid As DataGridView, ByVal text As String)
        ' Setting Text stands in for typing; the grid is expected to hold the matches afterwards.
        box.Text = text
        ' ClickCell takes row 0 at the first visible column from index 1, then raises CellClick so
        ' the screen loads that patient.
        ClickCell(grid, 0)
    End Sub

    <Fact>
    Sub A_lab_result_needs_its_module_and_a_patient()
        Dim screen = Open(Of frmPetLabTes)(StartWithPatients().mnuPatientLab)
        ' With the module flag off, Save shows the higher-version message; the queued No declines
        ' the offer to register.
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher version !, Would you like to register your version now?!", Messages)
        ' The flag is shared state that Start does not reset, so each test clears it in Finally.
        MoSch.Access_Animal_LabTest = True
        Try
            screen.cmdSave.PerformClick()
            ' With no patient picked, Save stops at the ErrorProvider on txtPatient and writes no
            ' row.
            Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtPatient))
            Assert.Empty(Query("select Pet_File_Id from Pet_LabTest_File"))
            PickPatient(screen.txtPatient, screen.gridResult, "SMI")
            screen.CmbTestType.SelectedIndex = 1
            screen.CmbTest.SelectedIndex = 1
            ' Retyping the name after a pick must undo the pick, so this save writes nothing
            ' either.
            screen.txtPatient.Text = "BEN"
            screen.cmdSave.PerformClick()
            Assert.Empty(Query("select Pet_File_Id from Pet_LabTest_File"))
        Finally
            MoSch.Access_Animal_LabTest = False
        End Try
    End Sub

    <Fact>
    Sub Lab_results_are_saved_searched_edited_deleted_and_printed()
        Dim screen = Open(Of frmPetLabTes)(StartWithPatients().mnuPatientLab)
        MoSch.Access_Animal_LabTest = True
        Try
            ' "JON" matches the last name of BEN JONES. The pick also fills in his doctor.
            PickPatient(screen.txtPatient, screen.gridResult, "JON")
            Assert.Equal("BEN JONES", screen.txtPatient.Text)
            Assert.Equal("JOHN DOE", screen.cmbDoctor.Text)
            screen.CmbTestType.SelectedIndex = 1
            screen.CmbTest.SelectedIndex = 1
            screen.txtResult.Text = "12"
            screen.txtNormal.Text = "10-14"
            screen.cmdSave.PerformClick()
            ' Each field is joined with "|". 2 is BEN JONES, 1 is doctor 1, 1 is the CBC test, and
            ' 12 is the result.
            Assert.Equal({"2|1|1|12"}, Query("select Pet_Id || '|' || EmployeeId || '|' || LabTestId || '|' || LabTest_Result from Pet_LabTest_File").Cast(Of String))
            ' The search box finds the patient by mobile number, "0777", in its own grid, and
            ' cmdSearch lists that patient's results in gridPatMed.
            PickPatient(screen.txtSePatient, screen.DataGridView1, "0777")
            screen.cmdSearch.PerformClick()
            Assert.Equal(1, screen.gridPatMed.Rows.Count)
            ' Clicking the listed result loads it back into the entry fields, which Edit then
            ' writes.
            ClickCell(screen.gridPatMed, 0)
            Assert.Equal("12", screen.txtResult.Text)
            screen.txtResult.Text = "13"
            screen.cmdEdit.PerformClick()
            ' Still one row: Edit changes the loaded result in place rather than adding a row.
            Assert.Equal({"13"}, Query("select LabTest_Result from Pet_LabTest_File").Cast(Of String))
            screen.CmbseTestType.SelectedIndex = 1
            screen.cmdPrint.PerformClick()
            ' DoEvents lets the report window open before it is looked up.
            Application.DoEvents()
            Assert.Contains("Report: Crpt_Animal_LabTest.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
            screen.CmbseTest.SelectedIndex = 1
            screen.Button1.PerformClick()
            Application.DoEvents()
            ' Single also shows that the second print leaves one report window, not two.
            Assert.Contains("Report: crptGRLabTest.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
            ' The row is clicked again so Delete knows which result to remove; Yes confirms the
            ' delete.
            ClickCell(screen.gridPatMed, 0)
            Answer(DialogResult.Yes)
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select Pet_File_Id from Pet_LabTest_File"))
            screen.cmdClear.PerformClick()
            Assert.Equal("", screen.txtPatient.Text)
        Finally
            MoSch.Access_Animal_LabTest = False
        End Try
    End Sub

    <Fact>
    Sub Vaccinations_are_saved_searched_edited_deleted_and_printed()
        Dim screen = Open(Of frmPetVaccination)(StartWithPatients().mnuPatientVaccination)
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        ' Single shows that the refused save raised only this one message.
        Assert.StartsWith("This Module is allowed only in a higher version !", Messages.Single())
        MoSch.Access_Animal_Vaccination = True
        Try
            PickPatient(screen.txtPatient, screen.gridResult, "SMI")
            Assert.Equal("JOHN DOE", screen.cmbDoctor.Text)
            screen.CmbVaccination.SelectedIndex = 1
            screen.cmdSave.PerformClick()
            ' 1 is ANNA SMITH, 1 is her doctor, and 1 is RABIES.
            Assert.Equal({"1|1|1"}, Query("select Pet_Id || '|' || EmployeeId || '|' || VaccinationId from Pet_Vaccination_File").Cast(Of String))
            ' No patient is picked in the search box, and the one saved row is still listed.
            screen.cmdSearch.PerformClick()
            ClickCell(screen.gridPatMed, 0)
            ' Today is midnight, so the stored date must match yesterday with no time part.
            screen.dtpDate.Value = Today.AddDays(-1)
            screen.cmdEdit.PerformClick()
            Assert.Equal(Today.AddDays(-1), CDate(Query("select Vaccination_Date from Pet_Vaccination_File").Single()))
            screen.Dtfrom.Value = Today.AddDays(-7)
            ' Group index 2 selects the by-doctor report over the week from Dtfrom.
            screen.CmbGroup.SelectedIndex = 2
            screen.cmdPrint.PerformClick()
            Application.DoEvents()
            Assert.Contains("Report: Crpt_Vaccination_Doctor.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
            ClickCell(screen.gridPatMed, 0)
            Answer(DialogResult.Yes)
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select Pet_File_Id from Pet_Vaccination_File"))
        Finally
            MoSch.Access_Animal_Vaccination = False
        End Try
    End Sub

    <Fact>
    Sub A_vaccination_is_saved_for_the_patient_picked_in_the_entry_box_only()
        Dim screen = Open(Of frmPetVaccination)(StartWithPatients().mnuPatientVaccination)
        MoSch.Access_Animal_Vaccination = True
        Try
            screen.CmbVaccination.SelectedIndex = 1
            PickPatient(screen.txtPatient, screen.gridResult, "SMI")
            ' The retyped text breaks the pick, so Save flags the entry box.
            screen.txtPatient.Text = "BEN"
            screen.cmdSave.PerformClick()
            Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtPatient))
            PickPatient(screen.txtPatient, screen.gridResult, "SMI")
            ' A different patient is picked in the search box. Save must still use the entry box's
            ' patient: 1, not 2.
            PickPatient(screen.txtSePatient, screen.DataGridView1, "0777")
            screen.cmdSave.PerformClick()
            ' Pet_Id is numeric, so each value is turned into a string to compare.
            Assert.Equal({"1"}, Query("select Pet_Id from Pet_Vaccination_File").Select(Function(id) CStr(id)))
        Finally
            MoSch.Access_Animal_Vaccination = False
        End Try
    End Sub

    <Fact>
    Sub Vaccine_names_are_added_and_deleted_from_the_patient_screen()
        Dim screen = Open(Of frmPetVaccination)(StartWithPatients().mnuPatientVaccination)
        ' Access_Vaccination governs the vaccine-name list, apart from Access_Animal_Vaccination
        ' for patient records.
        MoSch.Access_Vaccination = True
        Try
            ' PicAddNew is a picture with no PerformClick, so ClickOn raises its Click.
            ClickOn(screen.PicAddNew)
            screen.nCurr.Text = "TETANUS"
            ' The add shows a question; No is queued for it, and the name is still expected in the
            ' list.
            Answer(DialogResult.No)
            screen.cmdAdd.PerformClick()
            Assert.Contains("TETANUS", Names(screen.CmbVaccination))
            Pick(screen.CmbVaccination, "TETANUS")
            ' The record uses VaccinationId 2, the id TETANUS is expected to get after RABIES, so
            ' deleting the vaccine must also remove it.
            cmd.CommandText = "insert into Pet_Vaccination_File(Pet_Id,EmployeeId,VaccinationId) values(1,1,2)"
            cmd.ExecuteNonQuery()
            Answer(DialogResult.Yes)
            ClickOn(screen.PicDelete)
            Assert.Equal({"RABIES"}, Query("select Vaccination_name from Vaccination").Cast(Of String))
            Assert.Empty(Query("select Pet_File_Id from Pet_Vaccination_File"))
        Finally
            MoSch.Access_Vaccination = False
        End Try
    End Sub

    <Fact>
    Sub A_quote_refused_in_the_closed_vaccine_panel_does_not_block_a_save()
        Dim screen = Open(Of frmPetVaccination)(StartWithPatients().mnuPatientVaccination)
        MoSch.Access_Vaccination = True
        MoSch.Access_Animal_Vaccination = True
        Try
            ClickOn(screen.PicAddNew)
            screen.nCurr.Text = "O'NEIL"
            screen.cmdAdd.PerformClick()
            Assert.Contains("You Are Not Allowed To Use The Letter <'>", Messages)
            ' Clicking Label28 closes the vaccine panel that still holds the refused name.
            ClickOn(screen.Label28)
            PickPatient(screen.txtPatient, screen.gridResult, "SMI")
            screen.CmbVaccination.SelectedIndex = 1
            screen.cmdSave.PerformClick()
            ' The quote left in the closed panel must not be checked on Save.
            Assert.DoesNotContain("The character ' is not allowed here.", Messages)
            Assert.Single(Query("select Pet_File_Id from Pet_Vaccination_File"))
        Finally
            MoSch.Access_Vaccination = False
            MoSch.Access_Animal_Vaccination = False
        End Try
    End Sub

    <Fact>
    Sub Add_new_in_the_doctor_list_opens_the_doctors_screen_and_print_works_after_it()
        Dim main = StartWithPatients()
        Dim screen = Open(Of frmPetLabTes)(main.mnuPatientLab)
        ' Index 1 is "-Add New-", which opens the doctors screen in the same MDI parent.
        screen.cmbDoctor.SelectedIndex = 1
        Application.DoEvents()
        Dim staff = Application.OpenForms.OfType(Of frmDoctorStuff)().Single()
        Assert.Same(screen.MdiParent, staff.MdiParent)
        staff.Close()
        ' After the doctors screen closes, the list is rebuilt with no duplicate entries.
        Assert.Equal({"Select", "-Add New-", "JOHN DOE"}, Names(screen.cmbDoctor))
        ' Opening and closing the patients screen in between must not stop the print.
        Open(Of frmPatFile)(main.mnuPatients).Close()
        screen.CmbseTestType.SelectedIndex = 1
        screen.cmdPrint.PerformClick()
        Application.DoEvents()
        Assert.Contains("Report: Crpt_Animal_LabTest.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
    End Sub
End Class
