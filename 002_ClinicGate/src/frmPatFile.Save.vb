' Saves a new patient record from the form: it runs field checks, enforces row-count caps that
' depend on edition flags, rejects a registration number already on file, copies the chosen photo,
' then inserts one patient_details row and one patient_diseases row per checked disease. Checked
' disease ids are folded into a comma-separated string for the patient_disease column and also
' written as separate link rows keyed by the highest patientId read back after the insert. If the
' first insert throws, the catch block repeats the whole save with four extra columns, and
' retryInsert confines that fallback to failures of that one statement. All database work goes
' through the shared cmd object, whose CommandText is replaced and whose Parameters are cleared
' between statements.
Imports System.Data.OleDb
Imports vb = Microsoft.VisualBasic
Imports System.IO


Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs its checks in a fixed order and leaves at the first failure, so nothing is written
    ''' unless every check passes and the file number is new.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        'form validation
        Dim countunt 'for updating the list of diseases for each patient
        Dim diseaseinsert As String
        diseaseinsert = ""
        ' Set to True immediately before the first patient_details ExecuteNonQuery and back to
        ' False right after it, so the catch block can tell a failure of that statement from any
        ' other exception.
        Dim retryInsert As Boolean = False 'true only while the first insert runs
        Dim Validated As Boolean = True 'see if nothing was empty
        ' TextValidation(Me) runs before any database access; a False result ends the handler with
        ' nothing queried or written.
        Validated = TextValidation(Me)
        If Validated = False Then
            Exit Sub 'if validation failed then leave 
        End If

        Dim i As Integer
        ' When MoSch.IsTrial is set, the existing patient_details rows are counted and the save is
        ' refused at 10 or more; for example, 9 rows lets the save go on, and 10 stops it.
        If MoSch.IsTrial = True Then
            State()
            cmd.CommandText = "Select Count(patientId) from patient_details"
            i = cmd.ExecuteScalar

            If i >= 10 Then
                ' Answering Yes opens one of two web pages in the default handler, chosen by
                ' MoSch.MyNameIs; answering No only ends the save.
                If MsgBox("Only 10 Records  allowed in the ttrial version!, Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                    Try
                        If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                            Process.Start("http://www.softvendor.example/HospitalGate/hospital-software.asp")
                        Else
                            Process.Start("http://www.softvendor.example/ClinicGate/clinic-software.asp")
                        End If
                    Catch ex As Exception
                        ' A failure to launch the page is reported here, and the handler still
                        ' exits below without saving.
                        MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                    End Try

                End If
                ' Reached whether or not the user answered Yes, so a capped database never gets a
                ' new row from this path.
                Exit Sub
            End If
        End If

        ' The Basic edition uses the same count-and-refuse rule with a cap of 50, checked after
        ' the trial cap, so both caps can apply to one save.
        If MoSch.MyVersion = MoSch.Version_Type.Basic Then

            If Dr.IsClosed = False Then Dr.Close()
            Sql = "SELECT Count(PATIENT_DETAILS.patientId) AS COP FROM PATIENT_DETAILS"
            cmd.CommandText = Sql
            Dim PId As Integer
            PId = cmd.ExecuteScalar
            If Dr.IsClosed = False Then Dr.Close()
            ' For example, PId = 49 continues to the field checks, and PId = 50 shows the prompt
            ' and exits.
            If PId >= 50 Then
                If MsgBox("Only 50 Records  allowed in the Basic version!, Would you like to register your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                    Process.Start("http://www.softvendor.example/HospitalGate/hospital-software.asp")
                End If
                Exit Sub
            End If
        End If

        ' An Exit Sub from the checks below leaves the handler directly without entering the catch
        ' block.
        Try

            ' SelectedIndex 0 counts as no choice for this combo and for cmbSex and cmbDoctor;
            ' each failing check marks only its own control, and each passing check calls
            ' Err.Clear so an earlier mark is removed.
            If cmbTitle.SelectedIndex = 0 Then
                Err.SetError(cmbTitle, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            If txtFirstname.Text = "" Then
                Err.SetError(txtFirstname, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            If txtLastName.Text = "" Then
                Err.SetError(txtLastName, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            If txtFile.Text = "" Then
                Err.SetError(txtFile, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If

            State()
            Dr.Close()
            ' The file number is looked up with a positional parameter before the remaining
            ' checks, so a duplicate is reported even when later fields are still empty.
            cmd.CommandText = "select patient_regno from patient_details where patient_regno=?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", txtFile.Text)
            Dr = cmd.ExecuteReader
            ' The parameter is removed right after the reader is opened so that later commands on
            ' cmd do not start with it still attached.
            cmd.Parameters.Clear()
            ' Any returned row means the number is taken; the save stops and focus goes back to
            ' txtFile so the user can change it.
            If Dr.Read = True Then
                MsgBox("The Patient File # already exists", MsgBoxStyle.Information, msgTitle)
                txtFile.Focus()
                Exit Sub
            Else
                Err.Clear()
            End If
            If cmbSex.SelectedIndex = 0 Then
                Err.SetError(cmbSex, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If

            If cmbDoctor.SelectedIndex = 0 Then
                Err.SetError(cmbDoctor, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If

            If txtMobile.Text = "" Then
                Err.SetError(txtMobile, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            ' At least one disease must be checked; the error mark is placed on Label23 rather
            ' than on the list.
            If clbDisease.CheckedItems.Count = 0 Then
                Err.SetError(Label23, "Please check one at least")
                Exit Sub
            Else
                Err.Clear()
            End If

            ' The photo folder is Images\PatPhoto under patpath when Path is empty, otherwise
            ' PatPhoto under Path, and it is created on demand.
            Try
                If Path = "" Then
                    If IO.Directory.Exists(patpath + "Images\PatPhoto") = False Then
                        IO.Directory.CreateDirectory(patpath + "Images\PatPhoto")
                    End If
                Else
                    If IO.Directory.Exists(Path + "\PatPhoto") = False Then
                        IO.Directory.CreateDirectory(Path + "\PatPhoto")
                    End If
                End If

                ' The selected photo is copied to ImagePath and overwrites any file already there.
                IO.File.Copy(ofdPatientPhoto.FileName, ImagePath, True)

            Catch ex As Exception
            End Try

            ' When the first list item is checked, the stored string is just "0," and the other
            ' checks are ignored for this column; otherwise each checked item adds its GetItemData
            ' value and a comma, in CheckedItems order, so items with ids 3 and 7 give "3,7,".
            If clbDisease.GetItemChecked(0) = True Then
                diseaseinsert = "0,"
            Else
                For countunt = 0 To clbDisease.CheckedItems.Count - 1
                    diseaseinsert = diseaseinsert & GetItemData(clbDisease, clbDisease.Items.IndexOf(clbDisease.CheckedItems(countunt))) & ","
                Next
            End If
            ' State() is called again before the insert, after the reader used by the duplicate
            ' check and the file work.
            State()

            If diseaseinsert = "" Then
                ' OleDb binds "?" placeholders by position, not by name, so the AddWithValue calls
                ' below must follow the column list exactly; patient_status takes the literal 1,
                ' which leaves 34 placeholders for 35 columns.
                cmd.CommandText = "insert into patient_details(patient_title,patient_firstname,patient_lastname,patient_mi,patient_regno,patient_phone,patient_fax,patient_mobile,patient_sex,patient_doctor,patient_entrydate,patient_dob,patient_address1,patient_address2,patient_zip,patient_city,patient_state,patient_country,patient_nationality,patient_email,patient_insurance,patient_insurance_no,patient_reference,patient_group,patient_medication,patient_disease,patient_genitic,patient_image,patinet_notes,patient_status,Patient_Marital,Patient_employeer,Patient_occupation,CompanyNo,SSN)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,1,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbTitle)))
                cmd.Parameters.AddWithValue("?", Trim(txtFirstname.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtLastName.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMI.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFile.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFax.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMobile.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbSex)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbDoctor)))
                ' Both dates are sent as strings produced by Format with LocalFormat rather than
                ' as DateTime values.
                cmd.Parameters.AddWithValue("?", Format(dtpEntry.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Format(dtpBirth.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress1.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress2.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtState.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbCountry)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbNationality)))
                cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbInsurance)))
                cmd.Parameters.AddWithValue("?", Trim(txtInsurance.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbReferral)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGroup)))
                cmd.Parameters.AddWithValue("?", Trim(txtMedication.Text))
                cmd.Parameters.AddWithValue("?", diseaseinsert)
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGenitic)))
                ' The binary If passes "" when ImagePath is Nothing, so the column always gets a
                ' string.
                cmd.Parameters.AddWithValue("?", If(ImagePath, ""))
                cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
                cmd.Parameters.AddWithValue("?", GetItemData(cmbmarital))
                cmd.Parameters.AddWithValue("?", txtemployeer.Text)
                cmd.Parameters.AddWithValue("?", txtoccupation.Text)
                cmd.Parameters.AddWithValue("?", txtCompanyNo.Text)
                cmd.Parameters.AddWithValue("?", txtSSN.Text)

            Else
                ' The same statement and binding order as the branch above; only the disease value
                ' differs.
                cmd.CommandText = "insert into patient_details(patient_title,patient_firstname,patient_lastname,patient_mi,patient_regno,patient_phone,patient_fax,patient_mobile,patient_sex,patient_doctor,patient_entrydate,patient_dob,patient_address1,patient_address2,patient_zip,patient_city,patient_state,patient_country,patient_nationality,patient_email,patient_insurance,patient_insurance_no,patient_reference,patient_group,patient_medication,patient_disease,patient_genitic,patient_image,patinet_notes,patient_status,Patient_Marital,Patient_employeer,Patient_occupation,CompanyNo,SSN)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,1,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbTitle)))
                cmd.Parameters.AddWithValue("?", Trim(txtFirstname.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtLastName.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMI.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFile.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFax.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMobile.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbSex)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbDoctor)))
                cmd.Parameters.AddWithValue("?", Format(dtpEntry.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Format(dtpBirth.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress1.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress2.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtState.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbCountry)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbNationality)))
                cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbInsurance)))
                cmd.Parameters.AddWithValue("?", Trim(txtInsurance.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbReferral)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGroup)))
                cmd.Parameters.AddWithValue("?", Trim(txtMedication.Text))
                ' Mid drops the trailing comma built in the loop above, so "3,7," is stored as
                ' "3,7" and "0," as "0".
                cmd.Parameters.AddWithValue("?", Mid(diseaseinsert, 1, diseaseinsert.Length - 1))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGenitic)))
                cmd.Parameters.AddWithValue("?", If(ImagePath, ""))
                cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
                cmd.Parameters.AddWithValue("?", GetItemData(cmbmarital))
                cmd.Parameters.AddWithValue("?", txtemployeer.Text)
                cmd.Parameters.AddWithValue("?", txtoccupation.Text)
                cmd.Parameters.AddWithValue("?", txtCompanyNo.Text)
                cmd.Parameters.AddWithValue("?", txtSSN.Text)


            End If

            retryInsert = True
            ' Only an exception from this statement is retried by the catch block; the flag is
            ' cleared before the code below runs, so later failures are rethrown.
            cmd.ExecuteNonQuery()
            retryInsert = False
            cmd.Parameters.Clear()

            ' The highest patientId is taken as the id of the row just inserted, and it keys every
            ' patient_diseases row below.
            Sql = "Select Max(patientId) from Patient_Details"
            cmd.CommandText = Sql
            Dim i2 As Integer
            i2 = cmd.ExecuteScalar

            Dim DiseaseId As Integer
            DiseaseId = 0
            ' One link row is written for every checked item, including the first item when it is
            ' checked, even though the patient_disease column holds only "0" in that case.
            For countunt = 0 To clbDisease.CheckedItems.Count - 1
                DiseaseId = GetItemData(clbDisease, clbDisease.Items.IndexOf(clbDisease.CheckedItems(countunt)))
                ' Both values are Integers, so the statement is built by concatenation instead of
                ' with parameters.
                Sql = "insert into patient_diseases (patientid,diseaseid) values(" & i2 & "," & DiseaseId & ")"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            ' ImagePath is emptied after a successful save so that the next save on this form does
            ' not reuse the previous photo path.
            ImagePath = ""

            ' The confirmation, form reset and grid refresh run only after the patient row and
            ' every disease row have been written.
            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
            clearME()

            gridView()

        Catch ex As Exception
            ' This retries only when the first patient_details insert itself throws; any other
            ' exception in the Try block is rethrown. It repeats the insert
            ' with four more columns (RelationId, Other_StatusId, Patient_Schools,
            ' Patient_InsuPlan) and the same positional binding rule. An exception raised in this
            ' block is not caught here and leaves the method.
            If Not retryInsert Then Throw
            ' State() is called before the fallback insert, which rebuilds the parameter list from
            ' the current form values.
            State()
            If diseaseinsert = "" Then
                ' The fallback statement adds RelationId, Other_StatusId, Patient_Schools and
                ' Patient_InsuPlan at the end, giving 39 columns and 38 placeholders with
                ' patient_status still fixed at 1; the four extra values must be added last to
                ' match.
                cmd.CommandText = "insert into patient_details(patient_title,patient_firstname,patient_lastname,patient_mi,patient_regno,patient_phone,patient_fax,patient_mobile,patient_sex,patient_doctor,patient_entrydate,patient_dob,patient_address1,patient_address2,patient_zip,patient_city,patient_state,patient_country,patient_nationality,patient_email,patient_insurance,patient_insurance_no,patient_reference,patient_group,patient_medication,patient_disease,patient_genitic,patient_image,patinet_notes,patient_status,Patient_Marital,Patient_employeer,Patient_occupation,CompanyNo,SSN,RelationId,Other_StatusId,Patient_Schools,Patient_InsuPlan)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,1,?,?,?,?,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbTitle)))
                cmd.Parameters.AddWithValue("?", Trim(txtFirstname.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtLastName.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMI.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFile.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFax.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMobile.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbSex)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbDoctor)))
                cmd.Parameters.AddWithValue("?", Format(dtpEntry.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Format(dtpBirth.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress1.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress2.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtState.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbCountry)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbNationality)))
                cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbInsurance)))
                cmd.Parameters.AddWithValue("?", Trim(txtInsurance.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbReferral)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGroup)))
                cmd.Parameters.AddWithValue("?", Trim(txtMedication.Text))
                cmd.Parameters.AddWithValue("?", diseaseinsert)
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGenitic)))
                cmd.Parameters.AddWithValue("?", If(ImagePath, ""))
                cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
                cmd.Parameters.AddWithValue("?", GetItemData(cmbmarital))
                cmd.Parameters.AddWithValue("?", txtemployeer.Text)
                cmd.Parameters.AddWithValue("?", txtoccupation.Text)
                cmd.Parameters.AddWithValue("?", txtCompanyNo.Text)
                cmd.Parameters.AddWithValue("?", txtSSN.Text)
                ' These four values, bound only in the fallback, fill the four trailing columns in
                ' the order they are listed.
                cmd.Parameters.AddWithValue("?", GetItemData(Cmbrelation))
                cmd.Parameters.AddWithValue("?", GetItemData(CmbOtherStatus))
                cmd.Parameters.AddWithValue("?", txtSchools.Text)
                cmd.Parameters.AddWithValue("?", txtInsPlan.Text)

            Else
                ' The same as the branch above, except that the disease value has its trailing
                ' comma removed.
                cmd.CommandText = "insert into patient_details(patient_title,patient_firstname,patient_lastname,patient_mi,patient_regno,patient_phone,patient_fax,patient_mobile,patient_sex,patient_doctor,patient_entrydate,patient_dob,patient_address1,patient_address2,patient_zip,patient_city,patient_state,patient_country,patient_nationality,patient_email,patient_insurance,patient_insurance_no,patient_reference,patient_group,patient_medication,patient_disease,patient_genitic,patient_image,patinet_notes,patient_status,Patient_Marital,Patient_employeer,Patient_occupation,CompanyNo,SSN,RelationId,Other_StatusId,Patient_Schools,Patient_InsuPlan)values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,1,?,?,?,?,?,?,?,?,?)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbTitle)))
                cmd.Parameters.AddWithValue("?", Trim(txtFirstname.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtLastName.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMI.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFile.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtPhone.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtFax.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtMobile.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbSex)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbDoctor)))
                cmd.Parameters.AddWithValue("?", Format(dtpEntry.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Format(dtpBirth.Value, LocalFormat))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress1.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtAddress2.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtZip.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtCity.Text))
                cmd.Parameters.AddWithValue("?", Trim(txtState.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbCountry)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbNationality)))
                cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbInsurance)))
                cmd.Parameters.AddWithValue("?", Trim(txtInsurance.Text))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbReferral)))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGroup)))
                cmd.Parameters.AddWithValue("?", Trim(txtMedication.Text))
                ' Trims the trailing comma in the same way as the first attempt, so both paths
                ' store the disease list in the same form.
                cmd.Parameters.AddWithValue("?", Mid(diseaseinsert, 1, diseaseinsert.Length - 1))
                cmd.Parameters.AddWithValue("?", CStr(GetItemData(cmbGenitic)))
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
            End If

            ' Finally clears the parameters even when this insert fails, and the exception then
            ' leaves the handler with no further retry.
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Parameters.Clear()
            End Try
            ' The new row's id is again read back as the highest patientId before the disease link
            ' rows are written.
            Sql = "Select Max(patientId) from Patient_Details"
            cmd.CommandText = Sql
            Dim i2 As Integer
            i2 = cmd.ExecuteScalar
            Dim DiseaseId As Integer
            DiseaseId = 0
            ' The disease link rows are written exactly as in the first path, one insert per
            ' checked item.
            For countunt = 0 To clbDisease.CheckedItems.Count - 1
                DiseaseId = GetItemData(clbDisease, clbDisease.Items.IndexOf(clbDisease.CheckedItems(countunt)))
                Sql = "insert into patient_diseases (patientid,diseaseid) values(" & i2 & "," & DiseaseId & ")"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next


            ' Clearing ImagePath here, as in the first path, keeps a saved photo path from
            ' carrying over into the next new patient.
            ImagePath = ""

            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
            clearME()

            gridView()

        End Try

    End Sub


End Class
