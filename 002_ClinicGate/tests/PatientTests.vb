''' <summary>The patient file (frmPatFile), as Main opens it.</summary>
<Collection("Program")>
Public Class PatientTests
    ''' <summary>
    ''' Reaches the screen through the Patients menu item of the form returned by Start, so each
    ''' test drives frmPatFile the same way a user opens it.
    ''' </summary>
    Private Function OpenPatients() As frmPatFile
        Return Open(Of frmPatFile)(Start().mnuPatients)
    End Function

    ''' <summary>Fills the required fields and saves.</summary>
    Private Sub Save(ByVal screen As frmPatFile, ByVal first As String, Optional ByVal mobile As String = "0501234")
        ' The indexes follow the lists filled on opening. Index 2 of cmbDoctor is JOHN DOE, which
        ' is stored as doctor 1, because index 1 is "-Add New-". Index 1 of clbDisease is the
        ' first real disease, because index 0 is "Select All".
        screen.cmbTitle.SelectedIndex = 1
        screen.txtFirstname.Text = first
        screen.txtLastName.Text = "SMITH"
        screen.cmbSex.SelectedIndex = 2
        screen.cmbDoctor.SelectedIndex = 2
        screen.txtMobile.Text = mobile
        screen.clbDisease.SetItemChecked(1, True)
        screen.cmdSave.PerformClick()
    End Sub

    ''' <summary>The row of the list that shows the patient with this first name.</summary>
    Private Function RowOf(ByVal screen As frmPatFile, ByVal first As String) As Integer
        ' Column 8 of gridPatient holds the first name. Single throws when no row or more than one
        ' row matches, so each test gives its patients distinct first names.
        Return screen.gridPatient.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(8).Value) = first).Index
    End Function

    <Fact>
    Sub Opening_fills_the_lists_and_proposes_the_next_file_number()
        ' With no patients stored, the proposed file number is "P1". After a save it moves on to
        ' "P2".
        Dim screen = OpenPatients()
        Assert.Equal("P1", screen.txtFile.Text)
        Assert.Equal({"Select", "-Add New-", "JOHN DOE"}, Names(screen.cmbDoctor))
        Assert.Equal("Select All", screen.clbDisease.Items(0).ToString())
        ' The five entries are "Select All" plus four diseases.
        Assert.Equal(5, screen.clbDisease.Items.Count)
    End Sub

    <Fact>
    Sub A_new_patient_is_saved_with_one_disease_row_per_disease()
        Dim screen = OpenPatients()
        ' Save also checks index 1, so two diseases are checked and two patient_diseases rows are
        ' expected.
        screen.clbDisease.SetItemChecked(2, True)
        Save(screen, "ANNA")
        Assert.Contains("Your data Saved successfully !!!", Messages)
        Assert.Equal({"ANNA"}, Query("select patient_firstname from PATIENT_DETAILS where patient_regno='P1' and patient_doctor=1").Cast(Of String))
        Assert.Equal(2, Query("select diseaseid from patient_diseases").Count)
        ' A successful save proposes the next file number and empties the entry fields, ready for
        ' another patient.
        Assert.Equal("P2", screen.txtFile.Text)
        Assert.Equal("", screen.txtFirstname.Text)
    End Sub

    <Fact>
    Sub A_blank_name_or_a_used_file_number_is_refused()
        Dim screen = OpenPatients()
        ' A blank first name stops the save and puts this message on txtFirstname, which ErrorOn
        ' reads back.
        Save(screen, "")
        Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtFirstname))
        Save(screen, "ANNA")
        ' ANNA already holds P1, so BEN's save must be refused and the table must keep its single
        ' row.
        screen.txtFile.Text = "P1"
        Save(screen, "BEN")
        Assert.Contains("The Patient File # already exists", Messages)
        Assert.Equal(1, Query("select patientId from PATIENT_DETAILS").Count)
    End Sub

    <Fact>
    Sub The_trial_takes_ten_patients()
        Dim screen = OpenPatients()
        State()
        ' The ten rows are inserted straight into the table, so the eleventh patient, saved
        ' through the screen, goes over the trial limit.
        For i = 1 To 10
            cmd.CommandText = "insert into PATIENT_DETAILS(patient_regno,patient_firstname) values('X" & i & "','OLD')"
            cmd.ExecuteNonQuery()
        Next
        ' Declining the registration prompt abandons the save, so no ELEVEN row may appear.
        Answer(DialogResult.No)
        Save(screen, "ELEVEN")
        Assert.Contains("Only 10 Records  allowed in the ttrial version!, Would you like to register your version now?!", Messages)
        Assert.Empty(Query("select patientId from PATIENT_DETAILS where patient_firstname='ELEVEN'"))
    End Sub

    <Fact>
    Sub A_picked_patient_is_edited_cleared_and_deleted_with_its_rows()
        Dim screen = OpenPatients()
        Save(screen, "ANNA")
        ' Picking a listed patient loads it into the form and switches from saving to editing:
        ' Edit becomes enabled and Save disabled.
        screen.cmdSearch.PerformClick()
        ClickCell(screen.gridPatient, 0)
        Assert.Equal("ANNA", screen.txtFirstname.Text)
        Assert.True(screen.clbDisease.GetItemChecked(1))
        Assert.True(screen.cmdEdit.Enabled)
        Assert.False(screen.cmdSave.Enabled)
        screen.txtFirstname.Text = "ANNE"
        ' After the edit, ANNA has diseases 1 and 3, and two rows are expected, not 1 + 2. The
        ' edit stores the diseases now checked rather than adding to the old rows.
        screen.clbDisease.SetItemChecked(3, True)
        screen.cmdEdit.PerformClick()
        Assert.Equal({"ANNE"}, Query("select patient_firstname from PATIENT_DETAILS").Cast(Of String))
        Assert.Equal(2, Query("select diseaseid from patient_diseases").Count)
        ClickCell(screen.gridPatient, 0)
        ' Clear empties the form and gives back Save after a patient was picked.
        screen.cmdClear.PerformClick()
        Assert.Equal("", screen.txtFirstname.Text)
        Assert.True(screen.cmdSave.Enabled)
        ClickCell(screen.gridPatient, 0)
        ' An invoice for patientId 1 ties a row in another table to ANNA, and the confirmed delete
        ' must remove it along with her disease rows.
        cmd.CommandText = "insert into invoices(inv_patientId) values(1)"
        cmd.ExecuteNonQuery()
        Answer(DialogResult.Yes)
        screen.cmdDelete.PerformClick()
        Assert.Empty(Query("select patientId from PATIENT_DETAILS"))
        Assert.Empty(Query("select diseaseid from patient_diseases"))
        Assert.Empty(Query("select inv_id from invoices"))
    End Sub

    <Fact>
    Sub An_older_patient_and_a_patient_found_by_search_are_picked()
        Dim main = Start()
        Dim screen = Open(Of frmPatFile)(main.mnuPatients)
        ' ANNA's entry date lies ten days back. Reopening the screen must still list her, so RowOf
        ' can find and pick her.
        screen.dtpEntry.Value = Today.AddDays(-10)
        Save(screen, "ANNA", "0501")
        Save(screen, "BEN", "0777")
        screen.Close()
        screen = Open(Of frmPatFile)(main.mnuPatients)
        ClickCell(screen.gridPatient, RowOf(screen, "ANNA"))
        Assert.Equal("ANNA", screen.txtFirstname.Text)
        ' Index 0 of cmbpn is the lookup mode in which typing in txtSePatient fills gridResult
        ' with matches.
        screen.cmbpn.SelectedIndex = 0
        screen.txtSePatient.Text = "BEN"
        ClickCell(screen.gridResult, 0)
        ' A patient picked from the lookup results leaves Delete disabled, so the confirmed click
        ' below deletes nothing and both rows stay.
        Assert.False(screen.cmdDelete.Enabled)
        Answer(DialogResult.Yes)
        screen.cmdDelete.PerformClick()
        Assert.Equal(2, Query("select patientId from PATIENT_DETAILS").Count)
        screen.cmdSearch.PerformClick()
        ClickCell(screen.gridPatient, 0)
        Assert.Equal("BEN", screen.txtFirstname.Text)
    End Sub

    <Fact>
    Sub Edit_keeps_the_entry_date_and_the_diseases_of_a_select_all_patient()
        Dim screen = OpenPatients()
        ' Checking "Select All" and then selecting it checks every item, as
        ' Select_all_checks_every_disease shows.
        screen.dtpEntry.Value = Today.AddDays(-10)
        screen.clbDisease.SetItemChecked(0, True)
        screen.clbDisease.SelectedIndex = 0
        Save(screen, "ANNA")
        ' The search range is widened to thirty days back so that the patient entered ten days
        ' back appears in the list.
        screen.Dtfrom.Value = Today.AddDays(-30)
        screen.cmdSearch.PerformClick()
        ClickCell(screen.gridPatient, 0)
        ' The loaded patient shows every item checked, "Select All" included.
        Assert.Equal(screen.clbDisease.Items.Count, screen.clbDisease.CheckedItems.Count)
        screen.txtFirstname.Text = "ANNE"
        screen.cmdEdit.PerformClick()
        ' The edit keeps the stored entry date rather than taking a new one.
        Assert.Equal(Today.AddDays(-10), CDate(Query("select patient_entrydate from PATIENT_DETAILS").Single()))
        ' The stored row count equals Items.Count, so "Select All" is counted as well: five rows
        ' here.
        Assert.Equal(screen.clbDisease.Items.Count, Query("select diseaseid from patient_diseases").Count)
    End Sub

    <Fact>
    Sub Select_all_checks_every_disease()
        Dim screen = OpenPatients()
        ' Moving the selection to -1 first makes the later move to index 0 a real selection
        ' change. That change is what spreads the check state of "Select All" to every item,
        ' checking all of them here and unchecking all of them below.
        screen.clbDisease.SelectedIndex = -1
        screen.clbDisease.SetItemChecked(0, True)
        screen.clbDisease.SelectedIndex = 0
        Assert.Equal(screen.clbDisease.Items.Count, screen.clbDisease.CheckedItems.Count)
        screen.clbDisease.SelectedIndex = -1
        screen.clbDisease.SetItemChecked(0, False)
        screen.clbDisease.SelectedIndex = 0
        Assert.Equal(0, screen.clbDisease.CheckedItems.Count)
    End Sub

    <Fact>
    Sub The_list_is_searched_and_a_patient_looked_up_by_name_or_number()
        Dim screen = OpenPatients()
        Save(screen, "ANNA", "0501")
        Save(screen, "BEN", "0777")
        ' Save sets sex index 2 for both patients, so filtering on that sex still lists both.
        screen.cmbSeSex.SelectedIndex = 2
        screen.cmdSearch.PerformClick()
        Assert.Equal(2, screen.gridPatient.Rows.Count)
        screen.cmbpn.SelectedIndex = 0
        ' The lookup matches a first-name prefix ("BE"), a mobile number ("0501") and a file
        ' number ("P2"). Column 1 of gridResult shows first and last name joined by a space.
        screen.txtSePatient.Text = "BE"
        Assert.True(screen.pPoss.Visible)
        Assert.Equal({"BEN SMITH"}, screen.gridResult.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        screen.txtSePatient.Text = "0501"
        Assert.Equal({"ANNA SMITH"}, screen.gridResult.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        screen.txtSePatient.Text = "P2"
        Assert.Equal({"BEN SMITH"}, screen.gridResult.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        screen.txtSePatient.Text = "0501"
        ' Picking a lookup result narrows the next search to that one patient.
        ClickCell(screen.gridResult, 0)
        screen.cmdSearch.PerformClick()
        Assert.Equal(1, screen.gridPatient.Rows.Count)
    End Sub

    <Fact>
    Sub The_list_one_patient_and_the_graphs_print()
        Dim screen = OpenPatients()
        Save(screen, "ANNA")
        Save(screen, "BEN")
        screen.cmdSearch.PerformClick()
        ' DoEvents lets the report form open before the test looks it up, and Single requires that
        ' exactly one such form is open. The list report filters on the entry date.
        screen.cmdPriList.PerformClick()
        Application.DoEvents()
        Dim report = Application.OpenForms.OfType(Of frmReport)().Single()
        Assert.Contains("Report: crptPatFileStateName.rpt", report.rptViewer.ReportText)
        Assert.Contains("{PATIENT_DETAILS.patient_entrydate} >=#", report.rptViewer.ReportText)
        ' Group-by index 1 switches the list to the per-doctor report.
        screen.cmbGroupBy.SelectedIndex = 1
        screen.cmdPriList.PerformClick()
        Application.DoEvents()
        report = Application.OpenForms.OfType(Of frmReport)().Single()
        Assert.Contains("Report: CRT_PATIENTS_DOCTOR.rpt", report.rptViewer.ReportText)
        ClickCell(screen.gridPatient, RowOf(screen, "ANNA"))
        ' The single-patient print selects by the patientId of the picked row: 1 for ANNA and 2
        ' for BEN, in save order.
        screen.cmdPriPatient.PerformClick()
        Application.DoEvents()
        Dim patient = Application.OpenForms.OfType(Of frmphotoreport)().Single()
        Assert.Contains("Selection formula: {PATIENT_DETAILS.patientId}=1", patient.CrystalReportViewer1.ReportText)
        ClickCell(screen.gridPatient, RowOf(screen, "BEN"))
        screen.cmdPriPatient.PerformClick()
        Application.DoEvents()
        patient = Application.OpenForms.OfType(Of frmphotoreport)().Single()
        Assert.Contains("Selection formula: {PATIENT_DETAILS.patientId}=2", patient.CrystalReportViewer1.ReportText)
        ' Graph index 5 prints the sex graph, also filtered on the entry date.
        screen.Cmbgraph.SelectedIndex = 5
        screen.cmdgr.PerformClick()
        Application.DoEvents()
        report = Application.OpenForms.OfType(Of frmReport)().Single()
        Assert.Contains("Report: crptGRSex.rpt", report.rptViewer.ReportText)
        Assert.Contains("{PATIENT_DETAILS.patient_entrydate}", report.rptViewer.ReportText)
    End Sub
End Class
