' Handles the lookup lists on the patient form: genetic entries, diseases, nationalities and
' countries. Each add handler validates its textbox, inserts a row through the shared cmd command,
' then reloads the matching combo or checked list so the new item appears. The genetic,
' nationality and country deletes first read the ids of patients that use the item, reset those
' patient columns to 0 one row at a time, and only then delete the lookup row. The disease delete
' removes patient_diseases links before the disease rows. The shared cmd, Dr and Sql fields carry
' every query, so each reader is closed before the next command runs on the connection.
Imports MySql.Data.MySqlClient

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

#Region "Add/ Delete Genitic"

    ''' <summary>
    ''' Unlinks every patient that uses the selected genetic entry, then deletes the entry and
    ''' reloads cmbGenitic with its -Select- and -Add New- items.
    ''' </summary>
    Private Sub PicDeleteEthnic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDeleteEthnic.Click
        Dim gId As Integer = CInt(GetItemData(cmbGenitic, -1))
        ' For an Integer, Nothing is 0, so this exits when the id is 0, and no patient rows are
        ' touched.
        If gId = Nothing Then Exit Sub
        If MsgBox(msgDeleteCo & ",Update Releated Patient Details ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msgTitle) = vbYes Then
            Dim pIds As New ArrayList
            Dim pId As Integer = Nothing

            State()
            ' Patient ids are collected into pIds and the reader is closed before any update,
            ' because the connection cannot run the updates while Dr is still open on it.
            Sql = "Select * from patient_details where patient_genitic = " & gId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read
                    pIds.Add(CInt(Dr.Item("patientid")))
                End While
            End If
            Dr.Close()

            Dim pp As String = ""
            For Each pId In pIds
                State()
                ' Each patient is reset to 0 with its own statement; with three matching patients
                ' this runs three updates before the delete.
                Sql = "update PATIENT_DETAILS set patient_genitic = 0 where patientId = " & pId
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            State()
            ' The genetic row is deleted only after all patient links to it are cleared.
            Sql = "delete from genitic where id=" & gId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            LoadComboAdd(cmbGenitic, "Genitic", "select id as code,Genitic as name from Genitic order by Genitic", "-Select-", "-Add New-", 0)
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region "Add / Delete Disease"

    ''' <summary>
    ''' Adds a disease after blocking blank input and apostrophes. Duplicates are found by comparing
    ''' names lower-cased with all spaces removed, so "Heart Failure" and "heartfailure" both become
    ''' "heartfailure" and count as the same disease.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Trim(txtdisease.Text) = "" Then
            Err.SetError(Me.txtdisease, "Cannot leave this Field blank")
            txtdisease.Focus()
        ElseIf txtdisease.Text.Contains("'") Then
            MsgBox("You Are Not Allowed To Use The Letter <'>", MsgBoxStyle.Critical, Clinic)
            txtdisease.Focus()
        Else
            Dim AllSavedDisease As New ArrayList
            Dim Disease As String = LCase(Trim(txtdisease.Text))

            'For Saving in one word
            If Disease.Contains(" ") Then
                Dim d() As String = Disease.Split(" "c)
                Dim Ainput As String = ""
                Dim I As String = ""
                For Each Ainput In d
                    I = I + Trim(LCase(Ainput))
                Next
                Disease = ""
                Disease = I
            End If
            'End Saving in one word

            Sql = "Select * from DISEASES"
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            ' Every saved disease name is normalised the same way into AllSavedDisease, so the
            ' comparison below works on equal forms.
            If Dr.HasRows Then
                While Dr.Read
                    If Dr("disease_name").ToString.Contains(" ") Then
                        Dim spaced() As String = Dr("disease_name").ToString.Split(" "c)
                        Dim Aspaced As String = ""
                        Dim EAspaced As String = ""
                        For Each EAspaced In spaced
                            Aspaced = Aspaced + Trim(LCase(EAspaced))
                        Next
                        AllSavedDisease.Add(Aspaced)
                    Else
                        AllSavedDisease.Add(Trim(LCase(Dr("disease_name"))))
                    End If

                End While
            End If
            Dr.Close()
            Dim b As String = ""

            ' On a match the box is cleared and the handler returns before any insert.
            For Each b In AllSavedDisease
                If b.Equals(Disease) Then
                    MsgBox("This Disease already Exists ", MsgBoxStyle.Information, Clinic)
                    txtdisease.Text = ""
                    Exit Sub
                End If
            Next


            State()
            Sql = "insert into DISEASES(disease_name)values(@disease_name)"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            ' The name is stored as typed and trimmed, not in its normalised form; normalisation
            ' is used only for the duplicate check.
            cmd.Parameters.AddWithValue("@disease_name", Trim(txtdisease.Text))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()

            ' Either answer clears the box, and No also hides PnlDisease; the list is reloaded in
            ' both cases.
            If MsgBox("Your data saved successfully!, Are you want to add another data?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                txtdisease.Text = ""
            Else
                txtdisease.Text = ""
                PnlDisease.Visible = False
            End If

            clbDisease.Items.Clear()
            LoadCombo(clbDisease, "DISEASES", "select diseaseId as code,disease_name as name from DISEASES order by disease_name", "Select All", 0)
            txtdisease.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Deletes the checked diseases. Checking the first item, which the reload fills with "Select
    ''' All", deletes every disease except id 28; otherwise only the checked ones are deleted, again
    ''' skipping id 28.
    ''' </summary>
    Private Sub PicDeleteDesease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDeleteDesease.Click
        If clbDisease.CheckedItems.Count = 0 Then
            Err.SetError(Me.Label23, "Please check one at least to delete")
        Else
            Err.Clear()
            State()
            If clbDisease.GetItemChecked(0) = True Then
                If MsgBox("Are you sure you want to delete all diseases from the database, Attention you may lost your Patient data?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                    ' patient_diseases rows are removed before the diseases they reference, so no
                    ' patient link points at a deleted disease. Id 28 is kept in both tables.
                    Sql = "delete from patient_diseases where diseaseid <> 28"
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                    Sql = "delete from diseases where diseaseId <> 28"
                    cmd.CommandText = Sql
                    cmd.ExecuteNonQuery()
                    MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
                    LoadCombo(clbDisease, "DISEASES", "select diseaseId as code,disease_name as name from DISEASES order by disease_name", "Select All", 0)
                Else
                    Exit Sub
                End If
            Else
                Dim i As Object, id As Object, index As Integer
                For i = 0 To clbDisease.CheckedItems.Count - 1 Step 1
                    ' Each checked item's position in Items is looked up so GetItemData can return
                    ' its id; the patient links for that id are deleted before the disease itself.
                    index = clbDisease.Items.IndexOf(clbDisease.CheckedItems(i))
                    id = GetItemData(clbDisease, index)
                    If id = 28 Then
                    Else
                        Sql = "delete from patient_diseases where diseaseid = " & id
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                        Sql = "delete from DISEASES where diseaseId = " & id
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                    End If

                Next
                MsgBox(msgDeleted, 64, Clinic)
                LoadCombo(clbDisease, "DISEASES", "select diseaseId as code,disease_name as name from DISEASES order by disease_name", "Select All", 0)
            End If
        End If

    End Sub
#End Region

#Region "Add/ delete nationality"

    ''' <summary>
    ''' Opens the nationality entry panel with an empty box; Label57 hides it the same way.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Panal1.Visible = True
        TextBox1.Text = ""
    End Sub

    Private Sub Label57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label57.Click
        Panal1.Visible = False
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Adds a nationality. The new locationId is one above the current maximum, or 1 for an empty
    ''' table because a DBNull maximum is read as 0; with ids 1, 2 and 7 the new row gets 8.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            Err.SetError(TextBox1, "Cannot leave this Field blank")
        Else
            Err.Clear()
            State()
            Sql = "Select Max(locationId) From PATIENT_NATIONALITY"
            cmd.CommandText = Sql
            Dim max As Integer
            Dim maxResult As Object = cmd.ExecuteScalar
            Dim code As Integer = If(IsDBNull(maxResult), 0, CInt(maxResult))
            max = code + 1
            State()
            ' Only the computed id is placed in the text. The name goes through the @location
            ' parameter, and Parameters is cleared before and after so later commands on cmd carry
            ' no leftover values.
            Sql = "Insert Into PATIENT_NATIONALITY(locationId,location)" & "Values(" & max & ",@location)"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@location", TextBox1.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox("Data was saved successfully")
            cmbNationality.Items.Clear()
            LoadCombo(cmbNationality, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
            Panal1.Visible = False
            TextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected nationality after confirmation. Patients with that nationality are
    ''' reset to 0 before the row is removed, and then the form is cleared, the grid refreshed and
    ''' cmbNationality reloaded.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        TextBox1.Text = ""
        Panal1.Visible = False
        Dim Ans = msgDeleteCo
        If MsgBox("Are you sure you want to delete country " & vbNewLine & "and all data related with it?!", MsgBoxStyle.YesNo, msgTitle) = vbYes Then
            State()

            Dim pIds As New ArrayList
            ' GetItemData(cmbNationality, -1) is called here and again for the delete, so the
            ' selection must stay the same in between; clearME runs only after both calls.
            Sql = "Select patientId From PATIENT_DETAILS Where patient_nationality=" & GetItemData(cmbNationality, -1)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read
                    pIds.Add(Dr.Item("patientId"))
                End While
            End If
            Dr.Close()

            Dim pId As Integer = Nothing

            For Each pId In pIds
                Sql = "update patient_Details set patient_nationality=0 where patientId =" & pId
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            State()
            Sql = "Delete From patient_nationality Where locationId =" & GetItemData(cmbNationality, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox("Data Was Deleted Successfuly", , msgTitle)

            clearME()
            gridView()
        Else
            Exit Sub
        End If
        ' Reached only after a confirmed delete, since the No branch exits first.
        cmbNationality.Items.Clear()
        LoadCombo(cmbNationality, "patient_nationality", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-- Select --", 0)
    End Sub
#End Region

#Region "Add / Delete Country"

    ''' <summary>
    ''' Opens the country panel; Label59 hides it, and both clear TextBox2.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Panel1.Visible = True
        TextBox2.Text = ""
    End Sub

    Private Sub Label59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label59.Click
        Panel1.Visible = False
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Button3 clears TextBox1, the nationality box, while Button4 clears TextBox2, the country
    ''' box.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Uses the same id scheme as nationality, on the Country table: the maximum locationId plus 1,
    ''' starting at 1 when the table is empty.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Trim(TextBox2.Text) = "" Then
            Err.SetError(TextBox2, "Cannot leave this Field blank")
        Else
            Err.Clear()
            State()
            Sql = "Select Max(locationId) From Country"
            cmd.CommandText = Sql
            Dim max As Integer
            Dim maxResult As Object = cmd.ExecuteScalar
            Dim code As Integer = If(IsDBNull(maxResult), 0, CInt(maxResult))
            max = code + 1
            State()
            Sql = "Insert Into Country(locationId,location)" & "Values(" & max & ",@location)"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@location", TextBox2.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox("Data was saved successfully")
            cmbCountry.Items.Clear()
            LoadCombo(cmbCountry, "Country", "select locationId as code,location as name from Country order by location", "-Select-", 0)
            TextBox2.Text = ""
            Panel1.Visible = False
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Follows the nationality delete on patient_country and Country: it collects the patient ids,
    ''' resets each to 0, deletes the row, clears the form, refreshes the grid, then reloads
    ''' cmbCountry.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        TextBox2.Text = ""
        Panel1.Visible = False
        Dim Ans = msgDeleteCo
        If MsgBox("Are you sure you want to delete country " & vbNewLine & "and all data related with it?!", MsgBoxStyle.YesNo, msgTitle) = vbYes Then
            State()

            Dim pIds As New ArrayList
            Sql = "Select patientId From PATIENT_DETAILS Where patient_country=" & GetItemData(cmbCountry, -1)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read
                    pIds.Add(Dr.Item("patientId"))
                End While
            End If
            Dr.Close()

            Dim pId As Integer = Nothing

            For Each pId In pIds
                Sql = "update patient_Details set patient_country=0 where patientId =" & pId
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            State()
            ' The id is read from cmbCountry a second time here, after the patient updates.
            Sql = "Delete From Country Where locationId =" & GetItemData(cmbCountry, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            MsgBox("Data Was Deleted Successfuly", , msgTitle)

            clearME()
            gridView()
        Else
            Exit Sub
        End If
        cmbCountry.Items.Clear()
        LoadCombo(cmbCountry, "Country", "select locationId as code,location as name from Country order by location", "-Select-", 0)
    End Sub
#End Region

End Class
