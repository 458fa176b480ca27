''' <summary>Patient photos and X-rays (frmnewPatPhoto), as Main opens it.</summary>
<Collection("Program")>
Public Class PhotoTests
    ''' <summary>
    ''' Two patients with doctor 1 are inserted directly, and doctor 1's photo folder is removed
    ''' with everything in it, so the folder checks in each test start with no folders on disk.
    ''' </summary>
    Private Shared Function OpenPhotos() As frmnewPatPhoto
        Dim main = Start()
        State()
        For Each sql In {"insert into PATIENT_DETAILS(patient_regno,patient_firstname,patient_lastname,patient_mobile,patient_doctor) values('P1','ANNA','SMITH','0501',1)",
                         "insert into PATIENT_DETAILS(patient_regno,patient_firstname,patient_lastname,patient_mobile,patient_doctor) values('P2','BEN','JONES','0777',1)"}
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        ' Path.Combine with an empty last part gives the doctor's own folder, the parent of every
        ' patient folder.
        If IO.Directory.Exists(FolderOf("")) Then IO.Directory.Delete(FolderOf(""), True)
        Return Open(Of frmnewPatPhoto)(main.mnuPhotos)
    End Function

    ''' <summary>The folder of doctor 1's photos of a patient, in the database folder.</summary>
    Private Shared Function FolderOf(ByVal patient As String) As String
        ' Each patient's folder is named by the full name, as in FolderOf("ANNA SMITH"), under the
        ' "Image1'" folder, apostrophe included.
        Return IO.Path.Combine(appPath, "Database", "Image1'", patient)
    End Function

    ''' <summary>Picks a patient in the entry lookup and doctor John Doe, and saves.</summary>
    Private Shared Sub SaveFor(ByVal screen As frmnewPatPhoto, ByVal lookup As String)
        ' Typing fills gridResult with matches and clicking row 0 picks the first one. Doctor
        ' index 2 is JOHN DOE, stored as doctor 1.
        screen.txtPatient.Text = lookup
        ClickCell(screen.gridResult, 0)
        screen.cmbdoctor.SelectedIndex = 2
        screen.cmdSave.PerformClick()
    End Sub

    <Fact>
    Sub A_photo_record_needs_the_xray_module_and_a_patient()
        Dim screen = OpenPhotos()
        ' With Access_XRay off, saving asks to upgrade. Answering No leaves the record unsaved.
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        ' Access_XRay is shared state, so the Finally block switches it off again, and later tests
        ' in the collection start without it.
        MoSch.Access_XRay = True
        Try
            screen.cmdSave.PerformClick()
            Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtPatient))
            ' Typing a lookup without clicking a result picks no patient, so nothing is saved.
            screen.txtPatient.Text = "SMI"
            screen.cmbdoctor.SelectedIndex = 2
            screen.cmdSave.PerformClick()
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
            ' The lookup also matches last names, and picking a match writes the full name into
            ' txtPatient.
            screen.txtPatient.Text = "SMI"
            ClickCell(screen.gridResult, 0)
            Assert.Equal("ANNA SMITH", screen.txtPatient.Text)
            screen.txtsepat.Text = "JON"
            ClickCell(screen.gridsepat, 0)
            screen.cmbdoctor.SelectedIndex = 2
            screen.txtNotes.Text = "CHEST X-RAY"
            screen.cmdSave.PerformClick()
            ' The SQL `||` operator joins patientId, doctorid and Notes so that one string checks
            ' the whole row: patient 1, doctor 1, with the note.
            Assert.Equal({"1|1|CHEST X-RAY"}, Query("select patientId || '|' || doctorid || '|' || Notes from Rxphotos").Cast(Of String))
            Assert.True(IO.Directory.Exists(CStr(Query("select photopath from Rxphotos").Single())))
            Assert.True(IO.Directory.Exists(FolderOf("ANNA SMITH")))
            ' Button2 lists the saved records in gridPatPhoto, and picking one loads its notes and
            ' enables cmdedit2.
            screen.Button2.PerformClick()
            Assert.Equal(1, screen.gridPatPhoto.Rows.Count)
            ClickCell(screen.gridPatPhoto, 0)
            Assert.Equal("CHEST X-RAY", screen.txtNotes.Text)
            Assert.True(screen.cmdedit2.Enabled)
            screen.txtNotes.Text = "HAND X-RAY"
            screen.cmdedit2.PerformClick()
            Assert.Equal({"HAND X-RAY"}, Query("select Notes from Rxphotos").Cast(Of String))
            Assert.True(IO.Directory.Exists(CStr(Query("select photopath from Rxphotos").Single())))
            ClickCell(screen.gridPatPhoto, 0)
            ' No image was imported for this record, and viewing it shows this message.
            screen.Button1.PerformClick()
            Assert.Contains("Cannot found Images Path.", Messages)
            ' Deleting the record also removes ANNA's folder on disk.
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select rxid from Rxphotos"))
            Assert.False(IO.Directory.Exists(FolderOf("ANNA SMITH")))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub Imported_photos_are_copied_into_the_records_folder()
        Dim screen = OpenPhotos()
        MoSch.Access_XRay = True
        Try
            ' FileToPick names the file that the import takes. Each imported image is shown as a
            ' thumbnail in lvImgs and copied into the patient's folder on save.
            FileToPick = IO.Path.Combine(appPath, "Images", "null.jpg")
            screen.cmdimport.PerformClick()
            Assert.Equal(1, screen.lvImgs.Items.Count)
            SaveFor(screen, "SMI")
            Assert.True(IO.File.Exists(IO.Path.Combine(FolderOf("ANNA SMITH"), "null.jpg")))
            Assert.Single(Query("select rxid from Rxphotos"))
            ' The second import is selected and removed, with Yes confirming, before BEN is saved.
            FileToPick = IO.Path.Combine(appPath, "Images", "null.jpg")
            screen.cmdimport.PerformClick()
            screen.lvImgs.Items(0).Selected = True
            Answer(DialogResult.Yes)
            screen.cmdClearList.PerformClick()
            ' The list is now empty, so BEN's folder gets no copy of the image.
            SaveFor(screen, "JON")
            Assert.False(IO.File.Exists(IO.Path.Combine(FolderOf("BEN JONES"), "null.jpg")))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub Each_patient_has_a_folder_and_one_record_a_doctor()
        Dim screen = OpenPhotos()
        MoSch.Access_XRay = True
        Try
            FileToPick = IO.Path.Combine(appPath, "Images", "null.jpg")
            screen.cmdimport.PerformClick()
            SaveFor(screen, "SMI")
            SaveFor(screen, "JON")
            Assert.True(IO.Directory.Exists(FolderOf("BEN JONES")))
            ' ANNA already has a record with doctor 1, so this save is refused and two records
            ' remain.
            SaveFor(screen, "SMI")
            Assert.Contains("The Patient already exists", Messages)
            Assert.Equal(2, Query("select rxid from Rxphotos").Count)
            screen.cmdClear.PerformClick()
            screen.txtsepat.Text = "JON"
            ClickCell(screen.gridsepat, 0)
            screen.Button2.PerformClick()
            Assert.Equal(1, screen.gridPatPhoto.Rows.Count)
            ' The row is chosen by the full name in column 1, so the delete targets BEN whatever
            ' the row order.
            ClickCell(screen.gridPatPhoto, screen.gridPatPhoto.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = "BEN JONES").Index)
            screen.cmdDelete.PerformClick()
            ' Only BEN's folder goes. ANNA's folder and image stay.
            Assert.False(IO.Directory.Exists(FolderOf("BEN JONES")))
            Assert.True(IO.File.Exists(IO.Path.Combine(FolderOf("ANNA SMITH"), "null.jpg")))
            Assert.Single(Query("select rxid from Rxphotos"))
        Finally
            MoSch.Access_XRay = False
        End Try
    End Sub

    <Fact>
    Sub Thumbnails_are_shown_and_deleted_from_the_list_and_the_form_clears()
        Dim screen = OpenPhotos()
        ' Display is called directly with a list of paths and adds one thumbnail per path, 100
        ' pixels wide.
        screen.Display({IO.Path.Combine(appPath, "Images", "null.jpg")})
        Assert.Equal(1, screen.lvImgs.Items.Count)
        Assert.Equal(100, thmbNailWidth)
        screen.lvImgs.Items(0).Selected = True
        Answer(DialogResult.Yes)
        screen.cmdClearList.PerformClick()
        Assert.Equal(0, screen.lvImgs.Items.Count)
        screen.txtNotes.Text = "NOTE"
        ' cmdClose clears the form, and the form can still be read afterwards.
        screen.cmdClose.PerformClick()
        Assert.Equal("", screen.txtNotes.Text)
    End Sub

    <Fact>
    Sub Add_new_in_the_doctor_list_opens_the_doctors_screen()
        Dim screen = OpenPhotos()
        ' Index 1 is "-Add New-". Choosing it opens the doctors screen under the same MDI parent,
        ' and DoEvents lets that screen open first.
        screen.cmbdoctor.SelectedIndex = 1
        Application.DoEvents()
        Assert.Same(screen.MdiParent, Application.OpenForms.OfType(Of frmDoctorStuff)().Single().MdiParent)
    End Sub
End Class
