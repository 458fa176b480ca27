''' <summary>The patient file's lookup lists, its photo and the screens it opens.</summary>
<Collection("Program")>
Public Class PatientLookupTests
    Private Function OpenPatients() As frmPatFile
        Return Open(Of frmPatFile)(Start().mnuPatients)
    End Function

    <Fact>
    Sub Ethnic_groups_are_added_and_deleted_from_their_panel()
        Dim screen = OpenPatients()
        ClickOn(screen.PicAddNewEthnic)
        Assert.True(screen.PnlEthnic.Visible)
        screen.txtEthnic.Text = "Nordic"
        Answer(DialogResult.No)
        screen.Button2.PerformClick()
        ' Names are compared in upper case so the casing of the stored group doesn't matter.
        ' SELECT and -ADD NEW- come first, then the real groups.
        Assert.Equal({"SELECT", "-ADD NEW-", "NORDIC"}, Names(screen.cmbGenitic).Select(AddressOf UCase))
        ' Picking a real group, unlike -Add New-, must not open the ethnic screen.
        screen.cmbGenitic.SelectedIndex = 2
        Application.DoEvents()
        Assert.Empty(Application.OpenForms.OfType(Of frmGenetic)())
        Answer(DialogResult.Yes)
        ClickOn(screen.PicDeleteEthnic)
        Assert.Empty(Query("select Genitic from Genitic"))
        ' After the delete, only the two fixed entries remain in the list.
        Assert.Equal({"Select", "-Add New-"}, Names(screen.cmbGenitic))
    End Sub

    <Fact>
    Sub The_ethnic_screen_it_opens_refreshes_the_ethnic_list_on_closing()
        Dim main = Start()
        State()
        cmd.CommandText = "insert into Genitic(Genitic) values('NORDIC')"
        cmd.ExecuteNonQuery()
        Dim screen = Open(Of frmPatFile)(main.mnuPatients)
        ' Index 1 is -Add New-, which opens the ethnic screen. Closing that screen refreshes this
        ' form's list so it includes BALTIC.
        screen.cmbGenitic.SelectedIndex = 1
        Application.DoEvents()
        Dim ethnic = Application.OpenForms.OfType(Of frmGenetic)().Single()
        ethnic.txtDisease.Text = "BALTIC"
        ethnic.cmdSave.PerformClick()
        ethnic.Close()
        Assert.Contains("BALTIC", Names(screen.cmbGenitic))
    End Sub

    <Fact>
    Sub Diseases_are_added_and_deleted_but_the_protected_one_stays()
        Dim screen = OpenPatients()
        ClickOn(screen.PicAddNewDisease)
        screen.txtdisease.Text = "Migraine"
        Answer(DialogResult.No)
        screen.cmdAdd.PerformClick()
        Assert.Contains("Migraine", Query("select disease_name from DISEASES").Cast(Of String))
        Assert.Contains("Migraine", Names(screen.clbDisease))
        ' Item 0 is both checked and selected before the delete icon is clicked.
        screen.clbDisease.SelectedIndex = -1
        screen.clbDisease.SetItemChecked(0, True)
        screen.clbDisease.SelectedIndex = 0
        Answer(DialogResult.Yes)
        ClickOn(screen.PicDeleteDesease)
        ' The delete removes every disease except the one with id 28, which is kept.
        Assert.Equal({28L}, Query("select diseaseId from DISEASES").Cast(Of Long))
    End Sub

    <Fact>
    Sub Nationalities_and_countries_are_added_and_deleted()
        Dim screen = OpenPatients()
        ' PictureBox2 and PictureBox4 open the nationality and country panels, Button1 and Button5
        ' save them, and PictureBox1 and PictureBox3 delete the picked entry.
        ClickOn(screen.PictureBox2)
        screen.TextBox1.Text = "Irish"
        screen.Button1.PerformClick()
        Assert.Contains("Irish", Names(screen.cmbNationality))
        ClickOn(screen.PictureBox4)
        screen.TextBox2.Text = "Ireland"
        screen.Button5.PerformClick()
        Assert.Contains("Ireland", Names(screen.cmbCountry))
        Pick(screen.cmbNationality, "Irish")
        Answer(DialogResult.Yes)
        ClickOn(screen.PictureBox1)
        Pick(screen.cmbCountry, "Ireland")
        Answer(DialogResult.Yes)
        ClickOn(screen.PictureBox3)
        Assert.DoesNotContain("Irish", Query("select location from PATIENT_NATIONALITY").Cast(Of String))
        Assert.DoesNotContain("Ireland", Query("select location from Country").Cast(Of String))
    End Sub

    <Fact>
    Sub A_photo_is_uploaded_saved_with_the_patient_and_replaced_on_edit()
        Dim screen = OpenPatients()
        ' FileName is set in advance, and the test expects Upload to show exactly that file.
        screen.ofdPatientPhoto.FileName = IO.Path.Combine(appPath, "Images", "null.jpg")
        screen.cmdUpload.PerformClick()
        Assert.Equal(screen.ofdPatientPhoto.FileName, screen.pbPatient.ImageLocation)
        screen.cmbTitle.SelectedIndex = 1
        screen.txtFirstname.Text = "ANNA"
        screen.txtLastName.Text = "SMITH"
        screen.cmbSex.SelectedIndex = 1
        screen.cmbDoctor.SelectedIndex = 2
        screen.txtMobile.Text = "0501"
        screen.clbDisease.SetItemChecked(1, True)
        screen.cmdSave.PerformClick()
        Dim stored = CStr(Query("select patient_image from PATIENT_DETAILS").Single())
        ' The photo is stored under a path ending in P1.jpg. Its backslashes are turned into
        ' slashes before the path is checked on disk.
        Assert.EndsWith("P1.jpg", stored)
        Assert.True(IO.File.Exists(stored.Replace("\", "/")))
        screen.cmdSearch.PerformClick()
        ClickCell(screen.gridPatient, 0)
        Dim other = IO.Path.Combine(IO.Path.GetTempPath(), "other.jpg")
        Using photo As New Drawing.Bitmap(3, 3)
            photo.Save(other, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        screen.ofdPatientPhoto.FileName = other
        screen.cmdUpload.PerformClick()
        screen.cmdEdit.PerformClick()
        ' The edit writes the new photo over the same stored path, so that file's bytes now match
        ' the uploaded JPEG.
        Assert.Equal(IO.File.ReadAllBytes(other), IO.File.ReadAllBytes(stored.Replace("\", "/")))
    End Sub

    <Fact>
    Sub A_cleared_photo_is_dropped_from_the_patient()
        Dim screen = OpenPatients()
        State()
        ' The patient is inserted directly with disease list "1," and a matching patient_diseases
        ' row, and its photo points at null.jpg.
        cmd.CommandText = "insert into PATIENT_DETAILS(patient_regno,patient_title,patient_firstname,patient_lastname,patient_sex,patient_doctor,patient_mobile,patient_disease,patient_entrydate,patient_image) values('P1',1,'ANNA','SMITH',1,1,'0501','1,','" & Today.ToString("yyyy-MM-dd HH:mm:ss") & "','" & IO.Path.Combine(appPath, "Images", "null.jpg") & "')"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "insert into patient_diseases(patientid,diseaseid) values(1,1)"
        cmd.ExecuteNonQuery()
        screen.cmdSearch.PerformClick()
        ClickCell(screen.gridPatient, 0)
        Assert.EndsWith("null.jpg", screen.pbPatient.ImageLocation)
        screen.cmdClearPh.PerformClick()
        ' Clearing the photo empties ImageLocation, and the edit then stores an empty
        ' patient_image.
        Assert.Equal("", screen.pbPatient.ImageLocation)
        screen.cmdEdit.PerformClick()
        Assert.Equal("", Query("select patient_image from PATIENT_DETAILS").Single())
    End Sub

    <Fact>
    Sub Add_new_opens_the_doctors_screen_whose_closing_refreshes_the_doctor_list()
        Dim screen = OpenPatients()
        ' Index 1 of the doctor list opens the doctors screen as a child of the same MDI parent.
        screen.cmbDoctor.SelectedIndex = 1
        Application.DoEvents()
        Dim staff = Application.OpenForms.OfType(Of frmDoctorStuff)().Single()
        Assert.Same(screen.MdiParent, staff.MdiParent)
        State()
        cmd.CommandText = "insert into EMPLOYEES(empId,emp_firstname,emp_lastname,emp_designation) values(2,'MARY','ROE',1)"
        cmd.ExecuteNonQuery()
        ' The new employee's id 2 is added to allEmp next to its inserted row before the staff
        ' screen closes. The refreshed doctor list is then expected to include MARY ROE.
        Doctors_Ava.allEmp &= ",2"
        staff.Close()
        Assert.Contains("MARY ROE", Names(screen.cmbDoctor))
        ' Index 1 of the referral list opens the referral screen.
        screen.cmbReferral.SelectedIndex = 1
        Application.DoEvents()
        Assert.Single(Application.OpenForms.OfType(Of frmReferral)())
        ' The Close button closes the patient file.
        screen.cmdClose.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of frmPatFile)())
    End Sub
End Class
