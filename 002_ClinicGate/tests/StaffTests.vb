''' <summary>Doctors and staff (frmDoctorStuff), as Main opens it.</summary>
<Collection("Program")>
Public Class StaffTests
    Private Function OpenStaff() As frmDoctorStuff
        Return Open(Of frmDoctorStuff)(Start().mnuStaff)
    End Function

    ''' <summary>Fills a new doctor's fields; the Basic edition's question is answered No, which saves.</summary>
    Private Sub Save(ByVal screen As frmDoctorStuff, ByVal first As String, Optional ByVal email As String = "mary@clinic.example")
        ' Fills every field the save path checks: title, department, speciality and work-start use
        ' index 1, skipping the placeholder at index 0, and the break pair uses indexes 2 and 3,
        ' so From is "08:30", the value the save test reads back.
        screen.cmbTitle.SelectedIndex = 1
        screen.txtFirstname.Text = first
        screen.txtLastName.Text = "ROE"
        Pick(screen.cmbDesignation, "Doctor")
        screen.cmbdepartment.SelectedIndex = 1
        screen.cmbSpeciality.SelectedIndex = 1
        screen.TXTEmail.Text = email
        screen.CmbFrom.SelectedIndex = 2
        screen.CmbTo.SelectedIndex = 3
        screen.CmbWSDay.SelectedIndex = 1
        ' Ticks weekday item 6; the row is stored with emp_dayoff '6', so the checklist position
        ' is what gets saved.
        screen.clbWeekdayOff.SetItemChecked(6, True)
        ' The answer is queued before the click because the click raises the edition question
        ' modally; No lets the save go on.
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
    End Sub

    <Fact>
    Sub Opening_lists_the_staff_and_fills_the_break_times()
        ' Each test opens the screen from a fresh start, so the grid holds only the one seeded
        ' employee.
        Dim screen = OpenStaff()
        Assert.Equal(1, screen.gridDoctorStuff.Rows.Count)
        ' The break lists start with a placeholder, then run in half-hour steps: index 1 is
        ' "08:00", index 2 "08:30", up to "18:00" as the last item.
        Assert.Equal("-Select-", screen.CmbFrom.Items(0))
        Assert.Equal("08:00", screen.CmbFrom.Items(1))
        Assert.Equal("18:00", screen.CmbFrom.Items(screen.CmbFrom.Items.Count - 1))
        ' The doctor checklist starts with a "Select" item, so a doctor's checklist index matches
        ' its employee id in the holiday tests.
        Assert.Equal({"Select", "JOHN DOE"}, Names(screen.clbDoctors))
    End Sub

    <Fact>
    Sub A_new_doctor_is_saved_after_the_Basic_question_and_joins_the_doctors()
        Dim screen = OpenStaff()
        ' Seeds a Rights row so the saved doctor's id has a list to join; the new id is then added
        ' to All_Doctors as "1,2".
        Query("insert into Rights(rightsId,All_Doctors) values(1,'9')")
        Save(screen, "MARY")
        Assert.Contains("The number of doctors in this version is only one doctor!, Would you like to register your version now?!", Messages)
        Assert.Contains("Your data Saved successfully !!!", Messages)
        Assert.Equal({"MARY"}, Query("select emp_firstname from EMPLOYEES where empId=2 and emp_dayoff='6' and emp_Break_from='08:30'").Cast(Of String))
        Assert.Equal("1,2", Query("select All_Doctors from Rights where rightsId=47").Single())
        ' The shared doctor list must match the stored Rights value once the save is done.
        Assert.Equal("1,2", Doctors_Ava.allEmp)
        Assert.Equal(2, screen.gridDoctorStuff.Rows.Count)
    End Sub

    <Fact>
    Sub An_invalid_email_is_refused()
        Dim screen = OpenStaff()
        Save(screen, "MARY", "mary.clinic")
        ' A refused email leaves the row unsaved; the check after this counts a single employee.
        Assert.Equal("You have enterd Invalid Email !", ErrorOn(screen, screen.TXTEmail))
        Assert.Single(Query("select empId from EMPLOYEES"))
    End Sub

    <Fact>
    Sub A_picked_employee_is_edited_and_deleted()
        Dim screen = OpenStaff()
        ' Picking a grid row loads that employee into the edit fields, which edit and delete then
        ' act on.
        ClickCell(screen.gridDoctorStuff, 0)
        Assert.Equal("JOHN", screen.txtFirstname.Text)
        screen.txtFirstname.Text = "JACK"
        screen.txtNPI.Text = "NPI-7"
        screen.TXTEmail.Text = "jack@clinic.example"
        screen.CmbFrom.SelectedIndex = 2
        screen.CmbTo.SelectedIndex = 3
        screen.cmdEdit.PerformClick()
        Assert.Equal({"JACK|NPI-7|jack@clinic.example"}, Query("select emp_firstname || '|' || Emp_NPI || '|' || emp_email from EMPLOYEES").Cast(Of String))
        ClickCell(screen.gridDoctorStuff, 0)
        Answer(DialogResult.Yes)
        screen.cmdDelete.PerformClick()
        Assert.Empty(Query("select empId from EMPLOYEES"))
        ' Deleting the last doctor empties the All_Doctors list, leaving an empty string, not a
        ' removed row.
        Assert.Equal("", Query("select All_Doctors from Rights").Single())
    End Sub

    <Fact>
    Sub A_picked_employee_keeps_its_own_break_on_edit()
        Dim screen = OpenStaff()
        Save(screen, "MARY")
        Dim rows = screen.gridDoctorStuff.Rows.Cast(Of DataGridViewRow).ToList()
        ' Picks the new doctor first so its "08:30" break is loaded, then picks the seeded one;
        ' the break shown must switch to that employee's "13:00" and not keep the earlier value.
        ClickCell(screen.gridDoctorStuff, rows.Single(Function(r) CStr(r.Cells(7).Value) = "MARY").Index)
        ClickCell(screen.gridDoctorStuff, rows.Single(Function(r) CStr(r.Cells(7).Value) = "JOHN").Index)
        Assert.Equal("13:00", screen.CmbFrom.Text)
        screen.cmdEdit.PerformClick()
        ' Saving straight after the pick must write back the employee's own 13:00 to 14:00 break.
        Assert.Equal({"13:00|14:00"}, Query("select emp_Break_from || '|' || emp_Break_to from EMPLOYEES where empId=1").Cast(Of String))
    End Sub

    <Fact>
    Sub The_list_is_searched_cleared_and_printed()
        Dim screen = OpenStaff()
        Save(screen, "MARY")
        Pick(screen.cmbDesiSearch, "Nurse")
        screen.cmdSearch.PerformClick()
        ' Both employees are doctors, so a "Nurse" filter leaves the grid empty.
        Assert.Equal(0, screen.gridDoctorStuff.Rows.Count)
        screen.cmdClear.PerformClick()
        screen.txtNameSearch.Text = "MAR"
        ' Typing part of a name opens a suggestion panel; picking its first row sets the name the
        ' search then uses.
        Assert.True(screen.panse_Doc.Visible)
        ClickCell(screen.gridse_Doc, 0)
        screen.cmdSearch.PerformClick()
        Assert.Equal({"MARY"}, screen.gridDoctorStuff.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(7).Value)))
        screen.cmdPrint.PerformClick()
        ' Lets the report form finish loading before its text is read.
        Application.DoEvents()
        Assert.Contains("Report: crptDoctorStuff.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
    End Sub

    <Fact>
    Sub Designations_departments_and_specialties_are_added_and_deleted()
        Dim screen = OpenStaff()
        ' Each picture box opens a small entry box; the matching button adds the typed name.
        ClickOn(screen.PicAddNew)
        screen.nCurr.Text = "Pharmacist"
        screen.cmdAdd.PerformClick()
        Assert.Contains("Pharmacist", Query("select desig_name from DESIGNATIONS").Cast(Of String))
        Pick(screen.cmbDesignation, "Pharmacist")
        ' The delete asks for confirmation, so OK is queued before the click.
        Answer(DialogResult.OK)
        ClickOn(screen.PicDelete)
        Assert.DoesNotContain("Pharmacist", Query("select desig_name from DESIGNATIONS").Cast(Of String))
        ClickOn(screen.PictureBox4)
        screen.DCurr.Text = "Surgery"
        screen.btnDepartment.PerformClick()
        Assert.Contains("Surgery", Names(screen.cmbdepartment))
        ClickOn(screen.PictureBox2)
        screen.SCurr.Text = "Cardiology"
        screen.btnSpecialty.PerformClick()
        ' A new specialty is stored in DEPARTMENTS under dept_name, which is why that table is
        ' checked here.
        Assert.Contains("Cardiology", Query("select dept_name from DEPARTMENTS").Cast(Of String))
        Pick(screen.cmbdepartment, "General")
        ' The speciality list is refilled from the picked department, showing only that
        ' department's entries after "Select".
        Assert.Equal({"Select", "General Practice"}, Names(screen.cmbSpeciality))
        Pick(screen.cmbdepartment, "Surgery")
        Answer(DialogResult.OK)
        ClickOn(screen.PictureBox3)
        Assert.DoesNotContain("Surgery", Query("select Department from DoctorDepartments").Cast(Of String))
    End Sub

    <Fact>
    Sub Holidays_are_saved_picked_edited_deleted_and_cleared()
        Dim screen = OpenStaff()
        screen.TabControl1.SelectedIndex = 1
        screen.txtname.Text = "NEW YEAR"
        screen.clbDoctors.SetItemChecked(1, True)
        screen.cmdholsave.PerformClick()
        ' ApplyTo keeps the ticked doctor ids, each one followed by a comma, so one doctor gives
        ' "1,".
        Assert.Equal({"NEW YEAR|1,"}, Query("select Holidays || '|' || ApplyTo from Holidays").Cast(Of String))
        ClickCell(screen.GrdHolidays, 0)
        Assert.Equal("NEW YEAR", screen.txtname.Text)
        screen.txtname.Text = "EID"
        screen.cmdholedit.PerformClick()
        Assert.Equal({"EID"}, Query("select Holidays from Holidays").Cast(Of String))
        ClickCell(screen.GrdHolidays, 0)
        ' Clear empties the fields of the picked holiday; the row itself stays for the delete that
        ' follows.
        screen.cmdhoclear.PerformClick()
        Assert.Equal("", screen.txtname.Text)
        ClickCell(screen.GrdHolidays, 0)
        screen.cmdholdel.PerformClick()
        Assert.Empty(Query("select Holidays from Holidays"))
    End Sub

    <Fact>
    Sub A_holiday_picked_after_another_is_edited_with_only_its_own_doctors()
        Dim screen = OpenStaff()
        Save(screen, "MARY")
        screen.TabControl1.SelectedIndex = 1
        For Each doctor In {1, 2}
            screen.txtname.Text = "DAY " & doctor
            screen.clbDoctors.SetItemChecked(doctor, True)
            screen.cmdholsave.PerformClick()
        Next
        ClickCell(screen.GrdHolidays, 0)
        ' Picking holiday 0 and then holiday 1 must reset the ticks, so the edit keeps "2," and
        ' does not add doctor 1 from the first pick.
        ClickCell(screen.GrdHolidays, 1)
        screen.cmdholedit.PerformClick()
        Assert.Equal({"DAY 1|1,", "DAY 2|2,"}, Query("select Holidays || '|' || ApplyTo from Holidays order by Holidays").Cast(Of String))
    End Sub

    <Fact>
    Sub A_doctors_locations_are_ticked_and_saved()
        Dim screen = OpenStaff()
        State()
        For Each sql In {"insert into Floors(Floor_Id,Floor_Name) values(1,'F1')", "insert into Wards(Ward_Id,Ward_Name,DepartmentId,Floor_Id) values(1,'W1',52,1)",
                         "insert into Rooms(Room_Id,Room_Name,Ward_Id) values(1,'R1',1)", "insert into Beds(Bed_Id,Bed_Name,Room_Id) values(1,'B1',1)"}
            ' Builds one floor holding one ward, room and bed, so the tree has a single floor node
            ' at index 0.
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        screen.TabControl1.SelectedIndex = 2
        screen.cmbDoctor.SelectedIndex = 1
        Dim floor = screen.TreeView1.Nodes(0)
        floor.Checked = True
        ' Ticking the floor and saving stores an Administration row for employee 1 and floor 1.
        screen.Button1.PerformClick()
        Assert.NotEmpty(Query("select Floor_Id from Administration where Employe_Id=1 and Floor_Id=1"))
        ' Moving to the placeholder and back reloads the doctor's ticks from the stored rows,
        ' which the check below reads.
        screen.cmbDoctor.SelectedIndex = 0
        screen.cmbDoctor.SelectedIndex = 1
        Assert.True(screen.TreeView1.Nodes(0).Checked)
    End Sub
End Class
