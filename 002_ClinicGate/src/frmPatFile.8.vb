Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the form for a new patient: no patient picked, no photo, the next file number, and
    ''' Save on with Edit, Delete and Print Patient off.
    ''' </summary>
    Private Sub clearME()
        patientId = 0
        ImagePath = ""
        imageCell = ""
        ClearI = 0
        For Each box As TextBox In New TextBox() {txtFirstname, txtMI, txtLastName, txtPhone, txtFax, txtMobile, txtAddress1, txtAddress2, txtZip, txtCity, txtState, txtEmail, txtInsurance, txtMedication, txtNotes, txtemployeer, txtoccupation, txtCompanyNo, txtSSN, txtSchools, txtInsPlan}
            box.Text = ""
        Next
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
        Err.Clear()
        loadClinicData()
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
        If e.RowIndex < 0 Then Exit Sub
        clearME()
        Dim row As DataGridViewCellCollection = gridPatient.Rows(e.RowIndex).Cells
        Dim text = Function(i As Integer) IIf(IsDBNull(row(i).Value), "", row(i).Value).ToString()
        Dim code = Function(i As Integer) Val(IIf(IsDBNull(row(i).Value), 0, row(i).Value))
        patientId = code(0)
        txtFile.Text = text(1)
        txtPhone.Text = text(4)
        txtMobile.Text = text(5)
        txtFirstname.Text = text(8)
        txtMI.Text = text(9)
        txtLastName.Text = text(10)
        SelectCombo(cmbTitle, code(11))
        txtFax.Text = text(12)
        SelectCombo(cmbSex, code(13))
        SelectCombo(cmbDoctor, code(14))
        If Not IsDBNull(row(15).Value) Then dtpBirth.Value = row(15).Value
        txtAddress1.Text = text(17)
        txtAddress2.Text = text(18)
        txtZip.Text = text(19)
        txtCity.Text = text(20)
        txtState.Text = text(21)
        SelectCombo(cmbCountry, code(22))
        SelectCombo(cmbNationality, code(23))
        txtEmail.Text = text(24)
        SelectCombo(cmbInsurance, code(25))
        txtInsurance.Text = text(26)
        SelectCombo(cmbReferral, code(27))
        SelectCombo(cmbGroup, code(28))
        txtMedication.Text = text(29)
        SelectCombo(cmbGenitic, code(30))
        For Each id As String In text(31).Split(","c)
            If id <> "" Then CheckItem(clbDisease, True, Val(id))
        Next
        imageCell = text(32)
        ImagePath = imageCell
        If imageCell <> "" Then pbPatient.ImageLocation = imageCell
        txtNotes.Text = text(33)
        SelectCombo(cmbmarital, code(42))
        txtemployeer.Text = text(43)
        txtoccupation.Text = text(44)
        txtCompanyNo.Text = text(45)
        txtSSN.Text = text(46)
        SelectCombo(Cmbrelation, code(47))
        SelectCombo(CmbOtherStatus, code(48))
        txtSchools.Text = text(49)
        txtInsPlan.Text = text(50)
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
        If patientId = 0 Then Exit Sub
        If Not TextValidation(Me) Then Exit Sub
        Dim blanks As New List(Of KeyValuePair(Of Control, Boolean)) From {
            New KeyValuePair(Of Control, Boolean)(cmbTitle, cmbTitle.SelectedIndex = 0),
            New KeyValuePair(Of Control, Boolean)(txtFirstname, txtFirstname.Text = ""),
            New KeyValuePair(Of Control, Boolean)(txtLastName, txtLastName.Text = ""),
            New KeyValuePair(Of Control, Boolean)(txtFile, txtFile.Text = "")}
        For Each blank In blanks
            If blank.Value Then
                Err.SetError(blank.Key, "Cannot leave this Field blank")
                Exit Sub
            End If
        Next
        Err.Clear()
        State()
        cmd.CommandText = "select patient_regno from patient_details where patient_regno=? and patientId<>?"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", txtFile.Text)
        cmd.Parameters.AddWithValue("?", patientId)
        Dr = cmd.ExecuteReader
        cmd.Parameters.Clear()
        If Dr.Read = True Then
            Dr.Close()
            MsgBox("The Patient File # already exists", MsgBoxStyle.Information, msgTitle)
            txtFile.Focus()
            Exit Sub
        End If
        Dr.Close()
        blanks = New List(Of KeyValuePair(Of Control, Boolean)) From {
            New KeyValuePair(Of Control, Boolean)(cmbSex, cmbSex.SelectedIndex = 0),
            New KeyValuePair(Of Control, Boolean)(cmbDoctor, cmbDoctor.SelectedIndex = 0),
            New KeyValuePair(Of Control, Boolean)(txtMobile, txtMobile.Text = "")}
        For Each blank In blanks
            If blank.Value Then
                Err.SetError(blank.Key, "Cannot leave this Field blank")
                Exit Sub
            End If
        Next
        If clbDisease.CheckedItems.Count = 0 Then
            Err.SetError(Label23, "Please check one at least")
            Exit Sub
        End If
        Err.Clear()

        If ClearI = 1 Then ImagePath = ""
        Try
            If ImagePath <> "" AndAlso ofdPatientPhoto.FileName <> "" AndAlso ImagePath <> imageCell Then
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(ImagePath))
                IO.File.Copy(ofdPatientPhoto.FileName, ImagePath, True)
            End If
        Catch ex As Exception
        End Try

        Dim diseases As String = ""
        If clbDisease.GetItemChecked(0) Then
            diseases = "0,"
        Else
            For Each item As Object In clbDisease.CheckedItems
                diseases &= GetItemData(clbDisease, clbDisease.Items.IndexOf(item)) & ","
            Next
        End If

        State()
        cmd.CommandText = "update patient_details set patient_title=?,patient_firstname=?,patient_lastname=?,patient_mi=?,patient_regno=?,patient_phone=?,patient_fax=?,patient_mobile=?,patient_sex=?,patient_doctor=?,patient_entrydate=?,patient_dob=?,patient_address1=?,patient_address2=?,patient_zip=?,patient_city=?,patient_state=?,patient_country=?,patient_nationality=?,patient_email=?,patient_insurance=?,patient_insurance_no=?,patient_reference=?,patient_group=?,patient_medication=?,patient_disease=?,patient_genitic=?,patient_image=?,patinet_notes=?,Patient_Marital=?,Patient_employeer=?,Patient_occupation=?,CompanyNo=?,SSN=?,RelationId=?,Other_StatusId=?,Patient_Schools=?,Patient_InsuPlan=? where patientId=?"
        cmd.Parameters.Clear()
        For Each value As Object In New Object() {GetItemData(cmbTitle), Trim(txtFirstname.Text), Trim(txtLastName.Text), Trim(txtMI.Text), Trim(txtFile.Text), Trim(txtPhone.Text), Trim(txtFax.Text), Trim(txtMobile.Text), GetItemData(cmbSex), GetItemData(cmbDoctor), Format(dtpEntry.Value, LocalFormat), Format(dtpBirth.Value, LocalFormat), Trim(txtAddress1.Text), Trim(txtAddress2.Text), Trim(txtZip.Text), Trim(txtCity.Text), Trim(txtState.Text), GetItemData(cmbCountry), GetItemData(cmbNationality), Trim(txtEmail.Text), GetItemData(cmbInsurance), Trim(txtInsurance.Text), GetItemData(cmbReferral), GetItemData(cmbGroup), Trim(txtMedication.Text), diseases, GetItemData(cmbGenitic), If(ImagePath, ""), Trim(txtNotes.Text), GetItemData(cmbmarital), txtemployeer.Text, txtoccupation.Text, txtCompanyNo.Text, txtSSN.Text, GetItemData(Cmbrelation), GetItemData(CmbOtherStatus), txtSchools.Text, txtInsPlan.Text, patientId}
            cmd.Parameters.AddWithValue("?", value)
        Next
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmd.CommandText = "delete from patient_diseases where patientid=?"
        cmd.Parameters.AddWithValue("?", patientId)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmd.CommandText = "insert into patient_diseases (patientid,diseaseid) values(?,?)"
        For Each item As Object In clbDisease.CheckedItems
            cmd.Parameters.AddWithValue("?", patientId)
            cmd.Parameters.AddWithValue("?", GetItemData(clbDisease, clbDisease.Items.IndexOf(item)))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
        Next
        MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
        clearME()
        gridView()
    End Sub

    ''' <summary>
    ''' Picks a photo and shows it; Save and Edit copy it into Images\PatPhoto under the file number.
    ''' </summary>
    Private Sub cmdUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpload.Click
        If ofdPatientPhoto.ShowDialog() <> DialogResult.OK Then Exit Sub
        pbPatient.ImageLocation = ofdPatientPhoto.FileName
        imgname = Trim(txtFile.Text) & IO.Path.GetExtension(ofdPatientPhoto.FileName)
        ImagePath = patpath & "Images\PatPhoto\" & imgname
        ClearI = 0
    End Sub

    ''' <summary>
    ''' Item 0, "Select All", checks or unchecks every disease, and follows whether all are checked.
    ''' </summary>
    Private Sub clbDisease_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbDisease.SelectedIndexChanged
        If clbDisease.Items.Count = 0 Then Exit Sub
        If clbDisease.SelectedIndex = 0 Then
            For i As Integer = 1 To clbDisease.Items.Count - 1
                clbDisease.SetItemChecked(i, clbDisease.GetItemChecked(0))
            Next
        End If
        clbDisease.SetItemChecked(0, clbDisease.CheckedIndices.Cast(Of Integer).Count(Function(i) i > 0) = clbDisease.Items.Count - 1)
        If clbDisease.CheckedItems.Count > 0 Then Err.SetError(Label23, "")
    End Sub

    ''' <summary>
    ''' "-Add New-" opens the doctors screen; closing it refreshes the doctor lists here.
    ''' </summary>
    Private Sub cmbDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDoctor.SelectedIndexChanged
        If cmbDoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.PatientFile
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()
        End If
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhone.TextChanged
        If Not txtPhone.Text = "" Then Err.SetError(txtPhone, "")
    End Sub

    Private Sub txtMobile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMobile.TextChanged
        If Not txtMobile.Text = "" Then Err.SetError(txtMobile, "")
    End Sub

    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        If Not txtFax.Text = "" Then Err.SetError(txtFax, "")
    End Sub
End Class
