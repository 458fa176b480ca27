' Edits patient records on the patient file screen. clearME resets the form to a new patient. A
' grid click loads a patient from fixed cell positions, plus the entry date read from the table.
' Edit checks the fields and writes them back, then rewrites the patient's disease rows. The
' handlers share patientId, ImagePath, imageCell and ClearI: patientId 0 means nothing is picked,
' and Upload sets ImagePath so that Edit copies the photo. All database work goes through
' MainModule's shared cn, cmd and Dr, so cmd.Parameters is cleared around each statement, because
' the ? markers are filled by position.
Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the form for a new patient: no patient picked, no photo, the next file number, and
    ''' Save on with Edit, Delete and Print Patient off.
    ''' </summary>
    Private Sub clearME()
        ' patientId 0 is the "nothing picked" mark that cmdEdit_Click tests before it saves
        ' anything.
        patientId = 0
        ImagePath = ""
        imageCell = ""
        ' Upload sets ClearI back to 0 and Edit drops ImagePath when it is 1, so a reset form
        ' carries no photo into the next save.
        ClearI = 0
        For Each box As TextBox In New TextBox() {txtFirstname, txtMI, txtLastName, txtPhone, txtFax, txtMobile, txtAddress1, txtAddress2, txtZip, txtCity, txtState, txtEmail, txtInsurance, txtMedication, txtNotes, txtemployeer, txtoccupation, txtCompanyNo, txtSSN, txtSchools, txtInsPlan}
            box.Text = ""
        Next
        ' Index 0 is the entry that Edit treats as blank for title, sex and doctor; empty combos
        ' are skipped because SelectedIndex 0 on them would throw.
        For Each combo As ComboBox In New ComboBox() {cmbTitle, cmbSex, cmbDoctor, cmbCountry, cmbNationality, cmbInsurance, cmbReferral, cmbGroup, cmbGenitic, cmbmarital, Cmbrelation, CmbOtherStatus}
            If combo.Items.Count > 0 Then combo.SelectedIndex = 0
        Next
        For i As Integer = 0 To clbDisease.Items.Count - 1
            clbDisease.SetItemChecked(i, False)
        Next
        dtpBirth.Value = Today
        dtpEntry.Value = Today
        pbPatient.ImageLocation = ""
        pbPatient.Image = Nothing
        pPoss.Visible = False
        ofdPatientPhoto.FileName = ""
        ' Removes every error icon left by a failed Edit or Save.
        Err.Clear()
        ' Only FileNoAuto proposes a number, otherwise the box is left empty for typing; with
        ' prefix "P" and files P7 and P12 stored, the box gets "P13".
        txtFile.Text = Gfn_GenerateFileNo("patient_details", "patient_regno", Gd_Patient_File_No, Gs_Patient_File_Prefix)
        ' FormValidate turns Save, Edit and Delete on in every nested control, so the lines that
        ' turn some of them off must come after it.
        FormValidate(Me)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        cmdPriPatient.Enabled = False
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearME()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the picked patient into the form; the cells follow gridView's column list.
    ''' </summary>
    Private Sub gridPatient_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatient.CellClick
        ' A click on the header row gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' Clearing first keeps the previous patient's values out of fields this row does not fill;
        ' the file number proposed by clearME is then overwritten.
        clearME()
        With gridPatient.Rows(e.RowIndex)
            ' The cell numbers are tied to gridView's column order, so adding or moving a column
            ' there shifts every read below.
            patientId = Val(.Cells(0).Value.ToString)
            txtFile.Text = .Cells(1).Value.ToString
            txtPhone.Text = .Cells(4).Value.ToString
            txtMobile.Text = .Cells(5).Value.ToString
            txtFirstname.Text = .Cells(8).Value.ToString
            txtMI.Text = .Cells(9).Value.ToString
            txtLastName.Text = .Cells(10).Value.ToString
            ' SelectCombo matches ItemData; with no match the combo stays on index 0 as clearME
            ' left it.
            SelectCombo(cmbTitle, Val(.Cells(11).Value.ToString))
            txtFax.Text = .Cells(12).Value.ToString
            SelectCombo(cmbSex, Val(.Cells(13).Value.ToString))
            SelectCombo(cmbDoctor, Val(.Cells(14).Value.ToString))
            ' A null birth date leaves Today from clearME.
            If Not IsDBNull(.Cells(15).Value) Then dtpBirth.Value = .Cells(15).Value
            txtAddress1.Text = .Cells(17).Value.ToString
            txtAddress2.Text = .Cells(18).Value.ToString
            txtZip.Text = .Cells(19).Value.ToString
            txtCity.Text = .Cells(20).Value.ToString
            txtState.Text = .Cells(21).Value.ToString
            SelectCombo(cmbCountry, Val(.Cells(22).Value.ToString))
            SelectCombo(cmbNationality, Val(.Cells(23).Value.ToString))
            txtEmail.Text = .Cells(24).Value.ToString
            SelectCombo(cmbInsurance, Val(.Cells(25).Value.ToString))
            txtInsurance.Text = .Cells(26).Value.ToString
            SelectCombo(cmbReferral, Val(.Cells(27).Value.ToString))
            SelectCombo(cmbGroup, Val(.Cells(28).Value.ToString))
            txtMedication.Text = .Cells(29).Value.ToString
            SelectCombo(cmbGenitic, Val(.Cells(30).Value.ToString))
            ' Save writes "Select All" as the disease id 0.
            For Each id As String In .Cells(31).Value.ToString.Split(",")
                If id = "0" Then
                    For i As Integer = 0 To clbDisease.Items.Count - 1
                        clbDisease.SetItemChecked(i, True)
                    Next
                ElseIf id <> "" Then
                    CheckItem(clbDisease, True, Val(id))
                End If
            Next
            ' ImagePath starts as the stored path, so Edit writes the same path back unless Upload
            ' replaces it.
            imageCell = .Cells(32).Value.ToString
            ImagePath = imageCell
            If imageCell <> "" Then pbPatient.ImageLocation = imageCell
            txtNotes.Text = .Cells(33).Value.ToString
            SelectCombo(cmbmarital, Val(.Cells(42).Value.ToString))
            txtemployeer.Text = .Cells(43).Value.ToString
            txtoccupation.Text = .Cells(44).Value.ToString
            txtCompanyNo.Text = .Cells(45).Value.ToString
            txtSSN.Text = .Cells(46).Value.ToString
            SelectCombo(Cmbrelation, Val(.Cells(47).Value.ToString))
            SelectCombo(CmbOtherStatus, Val(.Cells(48).Value.ToString))
            txtSchools.Text = .Cells(49).Value.ToString
            txtInsPlan.Text = .Cells(50).Value.ToString
        End With
        ' The list has no entry date, so it is read from the patient's row.
        State()
        ' The entry date is fetched on the shared cmd, with its parameters cleared both before and
        ' after so no stale value fills the ?.
        cmd.CommandText = "select patient_entrydate from patient_details where patientId=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", patientId)
        Dim entry As Object = cmd.ExecuteScalar
        cmd.Parameters.Clear()
        ' IsDate keeps Today when the stored value is null or not a date.
        If IsDate(entry) Then dtpEntry.Value = CDate(entry)
        cmdSave.Enabled = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        cmdPriPatient.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves the picked patient with the same checks as Save; the file number must stay unique
    ''' among the other patients. The patient's disease rows are written again.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' Nothing picked means there is no row to update.
        If patientId = 0 Then Exit Sub
        ' TextValidation rejects quotes in shown text boxes.
        If TextValidation(Me) = False Then Exit Sub
        ' The checks stop at the first failing field and mark only it: title, first name, last
        ' name, file number, uniqueness, sex, doctor, mobile, then diseases.
        If cmbTitle.SelectedIndex = 0 Then
            Err.SetError(cmbTitle, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtFirstname.Text = "" Then
            Err.SetError(txtFirstname, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtLastName.Text = "" Then
            Err.SetError(txtLastName, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtFile.Text = "" Then
            Err.SetError(txtFile, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        State()
        ' patientId<>? leaves out the patient's own row, so keeping an unchanged file number
        ' passes; "P5" fails only if another patient already has it.
        cmd.CommandText = "select patient_regno from patient_details where patient_regno=? and patientId<>?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", txtFile.Text)
        cmd.Parameters.AddWithValue("?", patientId)
        ' Dr is the shared reader and is closed on both paths before cmd runs again on the same
        ' connection.
        Dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        If Dr.Read = True Then
            Dr.Close()
            MsgBox("The Patient File # already exists", MsgBoxStyle.Information, msgTitle)
            txtFile.Focus()
            Exit Sub
        End If
        Dr.Close()
        If cmbSex.SelectedIndex = 0 Then
            Err.SetError(cmbSex, "Cannot leave this Field blank")
            Exit Sub
        End If
        If cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        If txtMobile.Text = "" Then
            Err.SetError(txtMobile, "Cannot leave this Field blank")
            Exit Sub
        End If
        If clbDisease.CheckedItems.Count = 0 Then
            Err.SetError(Label23, "Please check one at least")
            Exit Sub
        End If
        Err.Clear()

        ' A photo chosen since the pick is copied over the patient's photo.
        If ClearI = 1 Then ImagePath = ""
        ' ClearI 1 has already emptied ImagePath, so no copy is made and an empty path is saved.
        Try
            ' A copy is made only when a target path and a chosen file both exist, and True
            ' overwrites the photo stored under the same name. A failed copy is swallowed, and the
            ' path is still written below.
            If ImagePath <> "" And ofdPatientPhoto.FileName <> "" Then
                ' CreateDirectory makes Images\PatPhoto when it is missing and does nothing when
                ' it exists.
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ImagePath))
                IO.File.Copy(ofdPatientPhoto.FileName, ImagePath, True)
            End If
        Catch ex As Exception
        End Try

        Dim countunt As Integer
        Dim diseases As String = ""
        ' A checked "Select All" is saved as "0,"; otherwise each checked id is followed by a
        ' comma, so items with ids 3 and 5 give "3,5,", the form the grid click reads back.
        If clbDisease.GetItemChecked(0) = True Then
            diseases = "0,"
        Else
            For countunt = 0 To clbDisease.CheckedItems.Count - 1
                ' IndexOf maps each checked item back to its position, which GetItemData needs to
                ' get the id.
                diseases = diseases & GetItemData(clbDisease, clbDisease.Items.IndexOf(clbDisease.CheckedItems(countunt))) & ","
            Next
        End If

        State()
        ' OleDb fills ? by position, so the AddWithValue calls below must keep this column order,
        ' with patientId last for the where.
        cmd.CommandText = "update patient_details set patient_title=?,patient_firstname=?,patient_lastname=?,patient_mi=?,patient_regno=?,patient_phone=?,patient_fax=?,patient_mobile=?,patient_sex=?,patient_doctor=?,patient_entrydate=?,patient_dob=?,patient_address1=?,patient_address2=?,patient_zip=?,patient_city=?,patient_state=?,patient_country=?,patient_nationality=?,patient_email=?,patient_insurance=?,patient_insurance_no=?,patient_reference=?,patient_group=?,patient_medication=?,patient_disease=?,patient_genitic=?,patient_image=?,patinet_notes=?,Patient_Marital=?,Patient_employeer=?,Patient_occupation=?,CompanyNo=?,SSN=?,RelationId=?,Other_StatusId=?,Patient_Schools=?,Patient_InsuPlan=? where patientId=?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", GetItemData(cmbTitle))
        cmd.Parameters.AddWithValue("?", Trim(txtFirstname.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtLastName.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtMI.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtFile.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtPhone.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtFax.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtMobile.Text))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbSex))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbDoctor))
        ' Both dates are written as text in LocalFormat.
        cmd.Parameters.AddWithValue("?", Format(dtpEntry.Value, LocalFormat))
        cmd.Parameters.AddWithValue("?", Format(dtpBirth.Value, LocalFormat))
        cmd.Parameters.AddWithValue("?", Trim(txtAddress1.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtAddress2.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtZip.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtCity.Text))
        cmd.Parameters.AddWithValue("?", Trim(txtState.Text))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbCountry))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbNationality))
        cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbInsurance))
        cmd.Parameters.AddWithValue("?", Trim(txtInsurance.Text))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbReferral))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbGroup))
        cmd.Parameters.AddWithValue("?", Trim(txtMedication.Text))
        cmd.Parameters.AddWithValue("?", diseases)
        cmd.Parameters.AddWithValue("?", GetItemData(cmbGenitic))
        ' If() turns a Nothing ImagePath into "".
        cmd.Parameters.AddWithValue("?", If(ImagePath, ""))
        cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
        cmd.Parameters.AddWithValue("?", GetItemData(cmbmarital))
        cmd.Parameters.AddWithValue("?", txtemployeer.Text)
        cmd.Parameters.AddWithValue("?", txtoccupation.Text)
        cmd.Parameters.AddWithValue("?", txtCompanyNo.Text)
        cmd.Parameters.AddWithValue("?", txtSSN.Text)
        cmd.Parameters.AddWithValue("?", GetItemData(Cmbrelation))
        cmd.Parameters.AddWithValue("?", GetItemData(CmbOtherStatus))
        cmd.Parameters.AddWithValue("?", txtSchools.Text)
        cmd.Parameters.AddWithValue("?", txtInsPlan.Text)
        cmd.Parameters.AddWithValue("?", patientId)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        ' The patient's disease rows are deleted and inserted again from the checked items, so the
        ' table matches the form; item 0 also gets a row when it is checked.
        cmd.CommandText = "delete from patient_diseases where patientid=?"
        cmd.Parameters.AddWithValue("?", patientId)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmd.CommandText = "insert into patient_diseases (patientid,diseaseid) values(?,?)"
        For countunt = 0 To clbDisease.CheckedItems.Count - 1
            ' The parameters are cleared after every insert, since the next pair fills the same
            ' two ? markers.
            cmd.Parameters.AddWithValue("?", patientId)
            cmd.Parameters.AddWithValue("?", GetItemData(clbDisease, clbDisease.Items.IndexOf(clbDisease.CheckedItems(countunt))))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
        Next
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        ' clearME returns the form to the new-patient state, and gridView then shows the edited
        ' row.
        clearME()
        gridView()
    End Sub

    ''' <summary>
    ''' Picks a photo and shows it; Save and Edit copy it into Images\PatPhoto under the file number.
    ''' </summary>
    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        ' Cancel keeps the current photo and path.
        If ofdPatientPhoto.ShowDialog() <> DialogResult.OK Then Exit Sub
        pbPatient.ImageLocation = ofdPatientPhoto.FileName
        ' The photo is named after the file number at upload time, so "P13" with "scan.JPG" gives
        ' "P13.JPG"; a file number changed afterwards does not rename it.
        imgname = Trim(txtFile.Text) & IO.Path.GetExtension(ofdPatientPhoto.FileName)
        ImagePath = patpath & "Images\PatPhoto\" & imgname
        ' ClearI 0 makes Edit keep the new path.
        ClearI = 0
    End Sub

    ''' <summary>
    ''' Item 0, "Select All", checks or unchecks every disease, and follows whether all are checked.
    ''' </summary>
    Private Sub clbDisease_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbDisease.SelectedIndexChanged
        If clbDisease.Items.Count = 0 Then Exit Sub
        ' Clicking item 0 copies its checked state to every other disease.
        If clbDisease.SelectedIndex = 0 Then
            For i As Integer = 1 To clbDisease.Items.Count - 1
                clbDisease.SetItemChecked(i, clbDisease.GetItemChecked(0))
            Next
        End If
        ' Item 0 ends up checked only when items 1 to n-1 are all checked: with 4 items and items
        ' 1, 2 and 3 checked, 3 = 4-1, so it is checked, and unchecking any of them unchecks it.
        clbDisease.SetItemChecked(0, clbDisease.CheckedIndices.Cast(Of Integer).Count(Function(i) i > 0) = clbDisease.Items.Count - 1)
        ' Clears the error icon that Save or Edit put on Label23.
        If clbDisease.CheckedItems.Count > 0 Then Err.SetError(Label23, "")
    End Sub

    ''' <summary>
    ''' "-Add New-" opens the doctors screen; closing it refreshes the doctor lists here.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged
        ' Index 1 is the "-Add New-" entry.
        If cmbDoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            ' closeallButNotThis closes the other screens and, with True, sets frmOpen so the
            ' doctors screen refreshes this screen's lists when it closes.
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
        End If
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged
        ' Any error icon on the box is cleared once it holds text.
        If Not txtPhone.Text = "" Then Err.SetError(txtPhone, "")
    End Sub

    Private Sub txtMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobile.TextChanged
        If Not txtMobile.Text = "" Then Err.SetError(txtMobile, "")
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        If Not txtFax.Text = "" Then Err.SetError(txtFax, "")
    End Sub
End Class
