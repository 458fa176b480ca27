' Backs the doctor form's lookups and setup actions: a doctor search grid, adding and deleting
' designations, departments and specialities, and assigning a doctor to floors, wards, rooms and
' beds. Each database step calls State(), closes Dr if it is still open, and then reuses the
' shared cmd with a new CommandText and cleared parameters. Picking a row in the search grid
' stores that employee id in empID and puts the doctor's name back into the search box. Inserts
' and deletes reload the affected combo boxes through LoadCombo so the change shows at once. The
' location tree is read from Floors, Wards, Rooms and Beds, and the nodes checked in it are
' written to Administration for the chosen doctor.
Imports System.Data.OleDb

Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

#Region " Variable Decleretion "

#End Region


#Region " Search Sub "
    ''' <summary>
    ''' Fills gridse_Doc with doctors whose empId is in All_Doctors. A non-blank search box is
    ''' matched as a prefix: against emp_mobileno when N is True, or against first or last name when
    ''' N is False.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean)
        Dim cmdwh As String = ""

        If N = True Then

            If Trim(Me.txtNameSearch.Text) <> "" Then
                If cmdwh = "" Then
                    ' For example, with N True and "98" typed, the query keeps doctors whose
                    ' mobile number starts with 98.
                    cmdwh = "(Employees.emp_mobileno like ?) and Employees.empId in (" & All_Doctors & ")"
                Else
                    cmdwh = " and (Employees.emp_mobileno like ?) and Employees.empId in (" & All_Doctors & ")"
                End If
            End If
        Else
            If Trim(Me.txtNameSearch.Text) <> "" Then
                If cmdwh = "" Then
                    ' Both name columns share one '?' each, so this branch needs two parameter
                    ' values, which are added further down.
                    cmdwh = "(Employees.emp_firstname like ? or Employees.emp_lastname like ?) and Employees.empId in (" & All_Doctors & ")"
                Else
                    cmdwh = " and (Employees.emp_firstname like ? or Employees.emp_lastname like ?) and Employees.empId in (" & All_Doctors & ")"
                End If
            End If
        End If


        State()
        ' Clearing the tables first makes Fill build a fresh Employees table, so rows from an
        ' earlier search are not mixed into the new result.
        ds.Tables.Clear()
        Sql = "Select Employees.empId,Employees.emp_firstname+' '+Employees.emp_lastname as DoctorName,Employees.emp_mobileno,Employees.emp_firstname,Employees.emp_lastname from Employees "

        ' With a blank search box the where clause only limits rows to ids in All_Doctors, so
        ' every doctor is listed, sorted by first name in descending order.
        If cmdwh <> "" Then
            Sql = Sql & " where (" & cmdwh & ") ORDER BY Employees.emp_firstname"
        Else
            Sql = Sql & " where Employees.empId in (" & All_Doctors & ") ORDER BY Employees.emp_firstname Desc"
        End If

        cmd.CommandText = Sql
        ' OleDb binds '?' placeholders by position, not by name, so the parameters must be added
        ' in the order the placeholders appear. The "@search" names only label them.
        cmd.Parameters.Clear()
        If cmdwh <> "" Then
            ' The trimmed text with '%' appended makes the LIKE a prefix match, so " Ali " becomes
            ' "Ali%" and matches "Alice" as well as "Ali".
            cmd.Parameters.AddWithValue("@search1", Trim(Me.txtNameSearch.Text) & "%")
            If N = False Then
                ' Only the name search has a second placeholder. Adding it for the mobile search
                ' would leave an extra parameter with no matching '?'.
                cmd.Parameters.AddWithValue("@search2", Trim(Me.txtNameSearch.Text) & "%")
            End If
        End If
        ad.SelectCommand = cmd
        ad.Fill(ds, "Employees")
        cmd.Parameters.Clear()
        gridse_Doc.DataSource = ds.Tables("Employees")
        ' The column order follows the SELECT list: 0 empId, 1 DoctorName, 2 mobile, 3 first name,
        ' 4 last name. Only the combined DoctorName column is left visible.
        With gridse_Doc
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Doctor Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
        End With

    End Sub

#End Region

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Me.panse_Doc.Visible = False
        Me.gridse_Doc.Visible = False
        Me.picExit.Visible = False
    End Sub

    ''' <summary>
    ''' Picking any cell takes its row, so clicking the hidden id column's row or the name gives the
    ''' same result.
    ''' </summary>
    Private Sub gridse_Doc_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridse_Doc.CellClick
        Try
            With Me.gridse_Doc
                Dim ind As Integer = .CurrentCell.RowIndex
                ' Cell 0 holds empId even though that column is hidden, which is why the column
                ' order in subGridResult must not change.
                empID = .Rows(ind).Cells(0).Value
                Me.txtNameSearch.Text = .Rows(ind).Cells(1).Value.ToString
            End With
            Me.panse_Doc.Visible = False
            Me.gridse_Doc.Visible = False
            Me.picExit.Visible = False
        Catch ex As Exception

        End Try


    End Sub

#Region " Designation "


    ''' <summary>
    ''' Opens the small add panel with an empty name box. cmdAdd_Click saves its text as a new
    ''' designation.
    ''' </summary>
    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        pAdd.Visible = True
    End Sub

    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click
        pAdd.Visible = False
    End Sub

    ''' <summary>
    ''' Stops before touching the database if TextValidation rejects the form or the name box is
    ''' blank. The blank check flags nCurr through Err.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If Not TextValidation(Me) Then
            Exit Sub
        End If

        If Trim(nCurr.Text).Equals("") Then
            Err.SetError(nCurr, "Cannot leave Currancy Blank !")
            Exit Sub
        Else
            Err.Clear()
        End If

        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        ' A new designation gets status 1, and both its created and modified dates are today's
        ' date written with LocalFormat. Only the name is passed as a parameter.
        Sql = "Insert into DESIGNATIONS(desig_name,desig_status,desig_date_created,desig_date_modified) values(?,1,'" & Format(Date.Today, LocalFormat) & "','" & Format(Date.Today, LocalFormat) & "')"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@desig_name", Trim(nCurr.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        cmbDesignation.Items.Clear()
        ' Both designation combos are reloaded so the new name can be picked in the edit area and
        ' in the search area.
        LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)
        LoadCombo(cmbDesiSearch, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)


        nCurr.Text = ""
        pAdd.Visible = False

        MsgBox(msgSuccess, , msgTitle)
    End Sub

    ''' <summary>
    ''' Deletes the designation selected in cmbDesignation after a guard and a confirmation. The
    ''' value GetItemData returns for that selection is used as desigId.
    ''' </summary>
    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        nCurr.Text = ""
        pAdd.Visible = False

        Dim desigId As Integer = GetItemData(cmbDesignation, -1)

        Select Case desigId

            ' Ids 1, 2 and 3 are protected. For example, selecting the designation with id 2 shows
            ' the message and returns before any prompt or delete.
            Case 1, 2, 3
                MsgBox("Cannot delete 'Admin,Doctor or Nurse' DESIGNATION", vbCritical, Clinic)
                Exit Sub
            Case Else

        End Select


        If MsgBox("Are You Sure ! You want to delete this DESIGNATION", vbOKCancel, Clinic) <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        ' The id is an Integer from GetItemData, so it is joined straight into the statement text.
        Sql = "Delete * from DESIGNATIONS where desigId = " & desigId
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        cmbDesignation.Items.Clear()
        LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)

    End Sub

#End Region

#Region " Department Designation "

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        DCurr.Text = ""
        Panel3.Visible = True
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        SCurr.Text = ""
        Panel2.Visible = True
    End Sub

    Private Sub Label41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label41.Click
        Panel3.Visible = False
    End Sub

    Private Sub Label39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label39.Click
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the text in DCurr as a new DoctorDepartments row tagged with the current SType. The
    ''' same validation steps are used as when adding a designation.
    ''' </summary>
    Private Sub btnDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        If Not TextValidation(Me) Then
            Exit Sub
        End If

        If Trim(DCurr.Text).Equals("") Then
            Err.SetError(DCurr, "Cannot leave Currancy Blank !")
            Exit Sub
        Else
            Err.Clear()
        End If
        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        Sql = "Insert Into DoctorDepartments(Department,SType)Values(?," & SType & ")"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Department", DCurr.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, , msgTitle)
        cmbdepartment.Items.Clear()
        ' Both department combos are filtered by the same SType that the insert stored, so the new
        ' row appears in each of them.
        LoadCombo(cmbdepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments where SType=" & SType & "", "--Select-", 0)
        LoadCombo(cmbSeDepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments where SType=" & SType & "", "--Select-", 0)
        DCurr.Text = ""
        Panel3.Visible = False
    End Sub

    ''' <summary>
    ''' Saves SCurr as a new speciality in DEPARTMENTS under the current SType and reloads
    ''' cmbSpeciality with that SType's entries.
    ''' </summary>
    Private Sub btnSpecialty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpecialty.Click
        If Not TextValidation(Me) Then
            Exit Sub
        End If

        If Trim(SCurr.Text).Equals("") Then
            Err.SetError(SCurr, "Cannot leave Currancy Blank !")
            Exit Sub
        Else
            Err.Clear()
        End If
        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        State()
        Sql = "Insert Into DEPARTMENTS(dept_name,SType)Values(?," & SType & ")"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@dept_name", SCurr.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        cmbSpeciality.Items.Clear()
        LoadCombo(cmbSpeciality, "DEPARTMENTS", "Select deptId as code,dept_name as name From DEPARTMENTS where SType=" & SType & " ", "--Select-", 0)
        SCurr.Text = ""
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes the department selected in cmbdepartment. Index 0 counts as no selection, so the
    ''' method returns without doing anything.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If cmbdepartment.SelectedIndex = 0 Then
            Exit Sub
        End If

        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        ' The add panel is hidden before the confirmation, so it closes even when the user
        ' cancels.
        DCurr.Text = ""
        Panel3.Visible = False

        If MsgBox(msgDeleteCo, vbOKCancel, Clinic) <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        ' GetItemData reads the selection before the combo is cleared and reloaded just below.
        Sql = "Delete * from DoctorDepartments where ID = " & GetItemData(cmbdepartment, -1)
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        cmbdepartment.Items.Clear()
        LoadCombo(cmbdepartment, "DoctorDepartments", "select ID as code,Department as name from DoctorDepartments where SType=" & SType & " order by Department", "-Select-", 0)
        LoadCombo(cmbSeDepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments where SType=" & SType & " ", "--Select-", 0)

        Sql = "Delete * From DEPARTMENTS Where deptId=" & GetItemData(cmbdepartment, -1)
        ' After the delete and reload, clearMe and subGridView are run.
        clearMe()
        subGridView()
    End Sub

    ''' <summary>
    ''' Deletes the selected speciality from DEPARTMENTS, using the same steps as the department
    ''' delete, and reloads only cmbSpeciality.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If cmbSpeciality.SelectedIndex = 0 Then
            Exit Sub
        End If

        State()
        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        SCurr.Text = ""
        Panel2.Visible = False

        If MsgBox(msgDeleteCo, vbOKCancel, Clinic) <> MsgBoxResult.Ok Then
            Exit Sub
        End If

        Sql = "Delete * from DEPARTMENTS where deptId = " & GetItemData(cmbSpeciality, -1)
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        cmbSpeciality.Items.Clear()
        LoadCombo(cmbSpeciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & SType & " order by dept_name", "-Select-", 0)
    End Sub

    ''' <summary>
    ''' Keeps cmbSpeciality tied to the chosen department. At index 0 every speciality for SType is
    ''' listed. Otherwise only rows whose DocDept_ID equals the selected department's id are listed.
    ''' </summary>
    Private Sub cmbdepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbdepartment.SelectedIndexChanged
        If cmbdepartment.SelectedIndex = 0 Then
            LoadCombo(cmbSpeciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & SType & " order by dept_name", "-Select-", 0)
            Exit Sub
        End If

        LoadCombo(cmbSpeciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS Where DocDept_ID=" & GetItemData(cmbdepartment, -1) & " And  SType=" & SType & "", "-Select-", 0)
    End Sub

#End Region


#Region " Location Selection "

    ''' <summary>
    ''' Rebuilds TreeView1 as a four-level checkbox tree: floors, then wards, rooms and beds. Each
    ''' level is loaded with one query per parent node, after the level above is complete.
    ''' </summary>
    Private Sub LoadTree()
        TreeView1.Nodes.Clear()
        TreeView1.CheckBoxes = True
        TreeView1.ExpandAll()

        State()

        Dim War_Num As Integer
        Dim Row_Num As Integer
        Dim Flo_Num As Integer

        If Not Dr.IsClosed Then
            Dr.Close()
        End If


        'Load Floor
        cmd.CommandText = "Select * from Floors"
        ' Nodes.Add(key, text) stores the id as the node's Name. The lower levels read that Name
        ' back to filter their child rows.
        Dr = cmd.ExecuteReader()
        Do While Dr.Read
            TreeView1.Nodes.Add(Dr!Floor_Id, Dr!Floor_Name)
        Loop
        Dr.Close()


        'Load Ward 
        Flo_Num = 0
        ' For example, a floor loaded with Floor_Id 3 has Name "3", so this runs "Select * from
        ' Wards where Floor_id=3" and adds the matching wards under it.
        For Flo_Num = 0 To TreeView1.Nodes.Count - 1
            cmd.CommandText = "Select * from Wards where Floor_id=" & TreeView1.Nodes.Item(Flo_Num).Name
            Dr = cmd.ExecuteReader
            Do While Dr.Read
                TreeView1.Nodes.Item(Flo_Num).Nodes.Add(Dr!Ward_Id, Dr!Ward_Name)
            Loop
            ' The reader is closed after each parent's query because cmd is run again for the next
            ' parent.
            Dr.Close()
        Next


        'Load Room
        War_Num = 0
        ' Rooms are loaded by walking the floor and ward indexes, so each room lands under the
        ' ward whose Ward_Id it matches.
        For Flo_Num = 0 To TreeView1.Nodes.Count - 1
            For War_Num = 0 To TreeView1.Nodes.Item(Flo_Num).Nodes.Count - 1
                cmd.CommandText = "Select * from Rooms where Ward_id=" & TreeView1.Nodes.Item(Flo_Num).Nodes(War_Num).Name
                Dr = cmd.ExecuteReader
                Do While Dr.Read
                    TreeView1.Nodes.Item(Flo_Num).Nodes(War_Num).Nodes.Add(Dr!Room_Id, Dr!Room_Name)
                Loop
                Dr.Close()
            Next
        Next


        'Load Bed
        Row_Num = 0
        ' Beds are loaded in the same way, one query per room node, three levels deep.
        For Flo_Num = 0 To TreeView1.Nodes.Count - 1
            For War_Num = 0 To TreeView1.Nodes.Item(Flo_Num).Nodes.Count - 1
                For Row_Num = 0 To TreeView1.Nodes.Item(Flo_Num).Nodes.Item(War_Num).Nodes.Count - 1
                    cmd.CommandText = "Select * from Beds where Room_id=" & TreeView1.Nodes.Item(Flo_Num).Nodes(War_Num).Nodes(Row_Num).Name
                    Dr = cmd.ExecuteReader
                    Do While Dr.Read
                        TreeView1.Nodes.Item(Flo_Num).Nodes(War_Num).Nodes(Row_Num).Nodes.Add(Dr!Bed_Id, Dr!Bed_Name)
                    Loop
                    Dr.Close()
                Next
            Next
        Next
        ' Expanding after all levels are added shows every checkbox without the user having to
        ' open the nodes.
        TreeView1.ExpandAll()

    End Sub

    ''' <summary>
    ''' Replaces the chosen doctor's location assignments with whatever is checked in TreeView1.
    ''' Each level is written in its own pass, in the order floors, wards, rooms, beds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        State()

        Dim foi As Integer
        Dim woi As Integer
        Dim roi As Integer
        Dim boi As Integer
        Dim B As Object
        Dim F As Object
        Dim R As Object
        Dim W As Object

        If Not Dr.IsClosed Then
            Dr.Close()
        End If

        ' Index 0 means no doctor is chosen. The method returns before the delete, so existing
        ' assignments stay as they are.
        If cmbDoctor.SelectedIndex = 0 Then
            Err.SetError(cmbDoctor, "Please select Doctor")
            cmbDoctor.Focus()
            Exit Sub
        End If
        ' Every existing Administration row for this doctor is removed first. The inserts below
        ' therefore rebuild the whole set, and unchecking a node drops that assignment.
        cmd.CommandText = "delete from Administration where Employe_Id=" & GetItemData(cmbDoctor, -1)
        cmd.ExecuteNonQuery()

        foi = 0
        ' Each checked node adds one row that fills only the id column for its own level. For
        ' example, checking floor 2 and bed 17 inside it gives two rows: one with Floor_Id 2 and
        ' one with Bed_Id 17.
        For foi = 0 To TreeView1.Nodes.Count - 1
            If TreeView1.Nodes(foi).Checked = True Then
                F = CInt(TreeView1.Nodes(foi).Name)
                cmd.CommandText = "Insert Into Administration(Employe_Id,Floor_Id) Values(" & GetItemData(cmbDoctor, -1) & "," & F & ")"
                cmd.ExecuteNonQuery()
            End If
        Next

        woi = 0
        ' Wards are checked on their own, because a checked floor does not check its children in a
        ' TreeView. Each level has to be ticked separately to be saved.
        For foi = 0 To TreeView1.Nodes.Count - 1
            For woi = 0 To TreeView1.Nodes(foi).Nodes.Count - 1
                If TreeView1.Nodes(foi).Nodes(woi).Checked = True Then
                    F = CInt(TreeView1.Nodes(foi).Name)
                    W = CInt(TreeView1.Nodes(foi).Nodes(woi).Name)
                    cmd.CommandText = "Insert Into Administration(Employe_Id,Ward_Id) Values(" & GetItemData(cmbDoctor, -1) & "," & W & ")"
                    cmd.ExecuteNonQuery()
                End If
            Next
        Next

        roi = 0
        For foi = 0 To TreeView1.Nodes.Count - 1
            For woi = 0 To TreeView1.Nodes(foi).Nodes.Count - 1
                ' Only the room id from the node's Name goes into the insert.
                For roi = 0 To TreeView1.Nodes(foi).Nodes(woi).Nodes.Count - 1
                    If TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Checked = True Then
                        F = CInt(TreeView1.Nodes(foi).Name)
                        W = CInt(TreeView1.Nodes(foi).Nodes(woi).Name)
                        R = CInt(TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Name)
                        cmd.CommandText = "Insert Into Administration(Employe_Id,Room_Id) Values(" & GetItemData(cmbDoctor, -1) & "," & R & ")"
                        cmd.ExecuteNonQuery()
                    End If
                Next
            Next
        Next


        boi = 0
        For foi = 0 To TreeView1.Nodes.Count - 1
            For woi = 0 To TreeView1.Nodes(foi).Nodes.Count - 1
                For roi = 0 To TreeView1.Nodes(foi).Nodes(woi).Nodes.Count - 1
                    ' The bed pass goes four levels deep and inserts Bed_Id from the bed node's
                    ' Name.
                    For boi = 0 To TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Nodes.Count - 1
                        If TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Nodes(boi).Checked = True Then
                            F = CInt(TreeView1.Nodes(foi).Name)
                            W = CInt(TreeView1.Nodes(foi).Nodes(woi).Name)
                            R = CInt(TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Name)
                            B = CInt(TreeView1.Nodes(foi).Nodes(woi).Nodes(roi).Nodes(boi).Name)
                            cmd.CommandText = "Insert Into Administration(Employe_Id,Bed_Id) Values(" & GetItemData(cmbDoctor, -1) & "," & B & ")"
                            cmd.ExecuteNonQuery()
                        End If
                    Next
                Next
            Next
        Next
        MsgBox(msgSuccess, , Clinic)

        ' After saving, the doctor selection is reset. LoadTree then rebuilds the tree from the
        ' database, so every checkbox starts unchecked for the next doctor.
        cmbDoctor.SelectedIndex = 0
        F = 0
        W = 0
        R = 0
        B = 0
        Err.Clear()
        LoadTree()
    End Sub

#End Region

End Class
