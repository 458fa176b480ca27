''' <summary>The hospital's structure (FrmHosptal), as Main opens it.</summary>
<Collection("Program")>
Public Class HospitalTests
    ''' <summary>Adds floor F1, ward W1 in department General and room R1 through their panels.</summary>
    Private Shared Function Build() As FrmHosptal
        ' Each level is saved under the item picked just above it: floor under the department,
        ' ward under the floor, room under the ward. Each new item is picked right after it is
        ' saved, so the next level has a parent.
        Dim screen = Open(Of FrmHosptal)(Start().mnuHospital)
        Pick(screen.CmbDepartment, "General")
        ClickOn(screen.PicAdFloor)
        screen.TxtFloor.Text = "F1"
        screen.CmdSaveFloor.PerformClick()
        Pick(screen.CmbFloor, "F1")
        ClickOn(screen.PicAdWard)
        screen.TxtWard.Text = "W1"
        screen.CmdSaveWard.PerformClick()
        Pick(screen.CmbWard, "W1")
        ClickOn(screen.PicAdRoom)
        screen.TxtRoom.Text = "R1"
        screen.CmdSaveRoom.PerformClick()
        Pick(screen.CmbRoom, "R1")
        Return screen
    End Function

    <Fact>
    Sub Departments_floors_wards_and_rooms_are_added_and_cascade_and_departments_reach_charges()
        Dim screen = Build()
        ' The join follows Rooms to Wards to Floors. One row here means R1 sits in W1 and W1 sits
        ' in F1, with the ward tied to the department id shown.
        Assert.Equal({"F1|W1|52|R1"}, Query("select Floor_Name || '|' || Ward_Name || '|' || DepartmentId || '|' || Room_Name from Floors, Wards, Rooms where Wards.Floor_Id=Floors.Floor_Id and Rooms.Ward_Id=Wards.Ward_Id").Cast(Of String))
        ' R1 must still be found in the room list after the saves.
        Assert.True(Pick(screen.CmbRoom, "R1") > 0)
        ClickOn(screen.PicAdDep)
        screen.TxtDepartment.Text = "GENERAL MEDICINE"
        screen.CmdSaveDepartment.PerformClick()
        Assert.Equal({"GENERAL MEDICINE"}, Query("select Department from DoctorDepartments").Cast(Of String))
        Pick(screen.CmbDepartment, "GENERAL MEDICINE")
        ' After switching to the new department, floor F1 is still listed and its ward W1 follows
        ' behind the leading entry that Skip(1) leaves out.
        Assert.True(Pick(screen.CmbFloor, "F1") > 0)
        Assert.Equal({"W1"}, Names(screen.CmbWard).Skip(1))
        screen.CmbDepartment.SelectedIndex = 0
        ClickOn(screen.PicAdDep)
        screen.TxtDepartment.Text = "CARDIOLOGY"
        screen.CmdSaveDepartment.PerformClick()
        ' The charges screen is opened from the running Main, so its department list is read after
        ' CARDIOLOGY was saved here.
        Dim charges = Open(Of frmTreatment)(Application.OpenForms.OfType(Of Main)().Single().mnuCharges)
        Assert.Contains("CARDIOLOGY", Names(charges.ClbDepartment))
    End Sub

    <Fact>
    Sub A_bed_is_added_picked_renamed_deleted_and_printed()
        Dim screen = Build()
        screen.TxtBed.Text = "B1"
        Answer(DialogResult.No)
        screen.CmdSave.PerformClick()
        Assert.Equal({"B1"}, Query("select Bed_Name from Beds").Cast(Of String))
        ' The bed grid may show an empty new-row placeholder, so only real rows are counted.
        Assert.Equal(1, screen.GrdBed.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' Clear runs before the row is picked to show that picking alone reloads both the bed name
        ' and its room.
        screen.CmdClear.PerformClick()
        ClickCell(screen.GrdBed, 0)
        Assert.Equal("B1", screen.TxtBed.Text)
        Assert.Equal("R1", screen.CmbRoom.Text)
        screen.TxtBed.Text = "B2"
        screen.CmdEdit.PerformClick()
        Assert.Equal({"B2"}, Query("select Bed_Name from Beds").Cast(Of String))
        screen.CmdPrint.PerformClick()
        Application.DoEvents()
        Assert.Contains("Report: CrptHospitalStracture.rpt", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
        ClickCell(screen.GrdBed, 0)
        screen.CmdDelete.PerformClick()
        Assert.Empty(Query("select Bed_Name from Beds"))
    End Sub

    <Fact>
    Sub A_bed_name_already_in_the_room_is_refused()
        Dim screen = Build()
        screen.TxtBed.Text = "Bed 1"
        ' Two replies are given because saving a bed here raises two prompts.
        Answer(DialogResult.OK, DialogResult.Yes)
        screen.CmdSave.PerformClick()
        ' "bed1" differs from "Bed 1" only in case and spacing, and the test expects it to be
        ' refused as a bed already in the room.
        screen.TxtBed.Text = "bed1"
        screen.CmdSave.PerformClick()
        Assert.Contains("This Bed already Exists ", Messages)
        Assert.Single(Query("select Bed_Name from Beds"))
    End Sub

    <Fact>
    Sub Deleting_a_floor_removes_its_wards_rooms_and_beds()
        Dim screen = Build()
        screen.TxtBed.Text = "B1"
        Answer(DialogResult.No)
        screen.CmdSave.PerformClick()
        Pick(screen.CmbFloor, "F1")
        ' Deleting the floor empties all four tables. The ward and room lists then fall back to
        ' their "Select" entry alone.
        ClickOn(screen.PicDelFloor)
        For Each table In {"Floors", "Wards", "Rooms", "Beds"}
            Assert.Empty(Query("select * from " & table))
        Next
        Assert.Equal(0, screen.GrdBed.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal({"Select"}, Names(screen.CmbWard).Concat(Names(screen.CmbRoom)).Distinct())
    End Sub
End Class
