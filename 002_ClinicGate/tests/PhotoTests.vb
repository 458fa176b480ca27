''' <summary>Patient photos and X-rays (frmnewPatPhoto), as Main opens it.</summary>
<Collection("Program")>
Public Class PhotoTests
    Private Shared Function OpenPhotos() As frmnewPatPhoto
        Dim main = Start()
        State()
        cmd.CommandText = "insert into PATIENT_DETAILS(patient_regno,patient_firstname,patient_lastname,patient_mobile,patient_doctor) values('P1','ANNA','SMITH','0501',1)"
        cmd.ExecuteNonQuery()
        Dim folder = IO.Path.Combine(appPath, "1'")
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        Return Open(Of frmnewPatPhoto)(main.mnuPhotos)
    End Function

    <Fact>
    Sub A_photo_record_needs_the_xray_module_and_a_patient()
        Dim screen = OpenPhotos()
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        MoSch.Access_XRay = True
        Try
            screen.cmdSave.PerformClick()
            Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtPatient))
            Assert.Empty(Query("select rxid from Rxphotos"))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub A_photo_record_is_saved_picked_edited_searched_viewed_and_deleted_with_its_folder()
        Dim screen = OpenPhotos()
        MoSch.Access_XRay = True
        Try
            screen.txtPatient.Text = "SMI"
            ClickCell(screen.gridResult, 0)
            Assert.Equal("ANNA SMITH", screen.txtPatient.Text)
            screen.cmbdoctor.SelectedIndex = 2
            screen.txtNotes.Text = "CHEST X-RAY"
            screen.cmdSave.PerformClick()
            Assert.Equal({"1|1|CHEST X-RAY"}, Query("select patientId || '|' || doctorid || '|' || Notes from Rxphotos").Cast(Of String))
            Assert.True(IO.Directory.Exists(IO.Path.Combine(appPath, "1'")))
            screen.Button2.PerformClick()
            Assert.Equal(1, screen.gridPatPhoto.Rows.Count)
            ClickCell(screen.gridPatPhoto, 0)
            Assert.Equal("CHEST X-RAY", screen.txtNotes.Text)
            Assert.True(screen.cmdedit2.Enabled)
            screen.txtNotes.Text = "HAND X-RAY"
            screen.cmdedit2.PerformClick()
            Assert.Equal({"HAND X-RAY"}, Query("select Notes from Rxphotos").Cast(Of String))
            ClickCell(screen.gridPatPhoto, 0)
            screen.Button1.PerformClick()
            Assert.Contains("Cannot found Images Path.", Messages)
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select rxid from Rxphotos"))
            Assert.False(IO.Directory.Exists(IO.Path.Combine(appPath, "1'")))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub Imported_photos_are_copied_into_the_records_folder()
        Dim screen = OpenPhotos()
        MoSch.Access_XRay = True
        Try
            FileToPick = IO.Path.Combine(appPath, "Images", "null.jpg")
            screen.cmdimport.PerformClick()
            Assert.Equal(1, screen.lvImgs.Items.Count)
            screen.txtPatient.Text = "SMI"
            ClickCell(screen.gridResult, 0)
            screen.cmbdoctor.SelectedIndex = 2
            screen.cmdSave.PerformClick()
            Assert.True(IO.File.Exists(IO.Path.Combine(appPath, "1'", "null.jpg")))
            Assert.Single(Query("select rxid from Rxphotos"))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub Thumbnails_are_shown_and_deleted_from_the_list_and_the_form_clears()
        Dim screen = OpenPhotos()
        screen.Display({IO.Path.Combine(appPath, "Images", "null.jpg")})
        Assert.Equal(1, screen.lvImgs.Items.Count)
        Assert.Equal(100, thmbNailWidth)
        screen.lvImgs.Items(0).Selected = True
        Answer(DialogResult.Yes)
        screen.cmdClearList.PerformClick()
        Assert.Equal(0, screen.lvImgs.Items.Count)
        screen.txtNotes.Text = "NOTE"
        screen.cmdClose.PerformClick()
        Assert.Equal("", screen.txtNotes.Text)
    End Sub

    <Fact>
    Sub Add_new_in_the_doctor_list_opens_the_doctors_screen()
        Dim screen = OpenPhotos()
        screen.cmbdoctor.SelectedIndex = 1
        Application.DoEvents()
        Assert.Same(screen.MdiParent, Application.OpenForms.OfType(Of frmDoctorStuff)().Single().MdiParent)
    End Sub
End Class
