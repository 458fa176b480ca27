Imports CrystalDecisions.CrystalReports.Engine
Public Class FrmHosptal
    Dim Steps As Byte = 0
    Dim SQlFloor, SQLWard, SQLRooms, SQLBeds As String
    Dim DepartmentId, Floor_Id, Ward_Id, Room_Id, BEd_Id As Integer
    Dim TreeFloor_Id, TreeWard_Id, TreeRoom_Id, TreeBed_Id As Integer
    Dim Nowloading As Boolean = False
#Region "Form Events"
    Private Sub FrmHosptal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PnlFloor.Visible = False
        PnlWard.Visible = False
        PnlRooms.Visible = False
        CmdPrint.BackColor = colors.cmd_print
        SQlFloor = "Select Floor_Id as Code,Floor_Name as Floor From Floors"
        SQLWard = "SELECT Wards.Ward_Id, Wards.DepartmentId, Wards.Floor_Id, Wards.Ward_Name, DoctorDepartments.DEPARTMENT, Floors.Floor_Name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.Id GROUP BY Wards.Ward_Id, Wards.DepartmentId, Wards.Floor_Id, DoctorDepartments.DEPARTMENT, Floors.Floor_Name, Wards.Ward_Name"
        SQLRooms = "SELECT Rooms.Room_Id, Rooms.Ward_Id, Rooms.Room_Name, DoctorDepartments.DEPARTMENT, Floors.Floor_Name, Wards.Ward_Name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.Id) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Ward_Id, Rooms.Room_Name, DoctorDepartments.DEPARTMENT, Floors.Floor_Name, Wards.Ward_Name"
        SQLBeds = "SELECT Beds.Bed_Id, Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name, Beds.Bed_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID FROM (((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id) INNER JOIN Beds ON Rooms.Room_Id = Beds.Room_Id GROUP BY Beds.Bed_Id, Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name, Beds.Bed_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID"
        LoadCombo(CmbDepartment, "DoctorDepartments", "Select ID as Code,Department as name From DoctorDepartments", "--Select--")
        ClosePanelse()
        FillGrid(SQLBeds, "Beds", GrdBed)
        CmdSave.Enabled = True
        FormValidate(Me)
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False
    End Sub
#End Region
   
    Private Sub CmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClear.Click
        Clearme()
    End Sub
    Sub Clearme()
        LoadCombo(CmbDepartment, "DoctorDepartments", "Select ID as Code,Department as name From DoctorDepartments", "--Select--")
        TxtBed.Text = ""
        FillGrid(SQLBeds, "Beds", GrdBed)
        CmdSave.Enabled = True
        FormValidate(Me)
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False
    End Sub
    Private Sub CmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        State()
        If CmbRoom.SelectedIndex = 0 Then
            Err.SetError(CmbRoom, "Please Select One")
            CmbRoom.Focus()
        ElseIf Trim(TxtBed.Text) = "" Then
            Err.SetError(TxtBed, "Cannot leave this Field blank")
            TxtBed.Focus()
        ElseIf TxtBed.Text.Contains("'") Then
            Err.SetError(TxtBed, "You Are Not Allowed To Use The Letter <'>")
            TxtBed.Focus()
        Else
            Err.Clear()
            Try
                If Not Dr.IsClosed Then Dr.Close()
            Catch ex As Exception
            End Try
            Dim List As New ArrayList
            Dim Str1 As String
            Dim StrNew As String
            Dim Words() As String
            Str1 = LCase(Trim(TxtBed.Text))
            If Str1.Contains(" ") Then
                Words = Str1.Split(" "c)
                StrNew = ""
                Dim W As String
                W = ""
                For Each W In Words
                    StrNew = StrNew & Trim(LCase(W))
                Next
                Str1 = ""
                Str1 = StrNew
            End If
            Sql = "Select * from Beds where Room_Id =" & GetItemData(CmbRoom)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    If Dr.Item("Bed_Name").ToString.Contains(" ") Then
                        Dim NameWords() As String
                        Dim word As String = Dr.Item("Bed_Name").ToString
                        Dim NameNew As String
                        NameWords = word.Split(" "c)
                        NameNew = ""
                        Dim W As String
                        W = ""
                        For Each W In NameWords
                            NameNew = NameNew & Trim(LCase(W))
                        Next
                        List.Add(NameNew)
                    Else
                        List.Add(Trim(LCase(Dr.Item("Bed_Name"))))
                    End If
                End While
            End If
            Dr.Close()
            Dim X As String
            X = ""
            For Each X In List
                If X.Equals(Str1) Then
                    MsgBox("This Bed already Exists ", MsgBoxStyle.Information, Clinic)
                    TxtBed.Focus()
                    TxtBed.Text = ""
                    Exit Sub
                End If
            Next
            State()
            Sql = "Update  Beds set Bed_Name='" & Trim(TxtBed.Text) & "',Room_Id=" & GetItemData(CmbRoom) & " where Bed_Id=" & BEd_Id
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
            Clearme()
        End If

    End Sub

    Private Sub TxtFloor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFloor.TextChanged
        Err.Clear()
    End Sub

    Private Sub FillGrid(ByVal Sql As String, ByVal Table As String, ByRef Gridview As DataGridView)
        State()
        If ds.Tables.Contains(Table) Then ds.Tables.Remove(Table)
        cmd.CommandText = Sql
        ad.SelectCommand = cmd
        ad.Fill(ds, Table)
        Gridview.DataSource = ds.Tables(Table)
        With Gridview
            .Columns(0).Visible = False
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "Department"
            .Columns(3).HeaderText = "Floor"
            .Columns(4).HeaderText = "Ward"
            .Columns(5).HeaderText = "Room #"
            .Columns(6).HeaderText = "Bed #"
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
        End With
    End Sub

    Private Sub CmbWard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbWard.SelectedIndexChanged
        If Nowloading Then Exit Sub
        If CmbWard.SelectedIndex = 0 Then
            LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Room_Name, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
        Else
            LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where Wards.Ward_ID=" & GetItemData(CmbWard) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
        End If
        Err.Clear()
    End Sub

    Private Sub CmbDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDepartment.SelectedIndexChanged
        If Nowloading Then Exit Sub
        If CmbDepartment.SelectedIndex = 0 Then
            LoadCombo(CmbFloor, "Floors", "SELECT Floors.Floor_Id as Code, Floors.Floor_Name as name FROM Floors ", "-Select-")
            LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID GROUP BY Wards.Ward_Id, Wards.Ward_Name, DoctorDepartments.Department, Floors.Floor_Name, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Room_Name, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
        Else
            LoadCombo(CmbFloor, "Floors", "SELECT Floors.Floor_Id as Code, Floors.Floor_Name as name FROM Floors ", "-Select-")
            LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID Where DoctorDepartments.ID=" & GetItemData(CmbDepartment) & " GROUP BY  DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where DoctorDepartments.ID=" & GetItemData(CmbDepartment) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
        End If
        Err.Clear()
    End Sub
    Private Sub CmbFloor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFloor.SelectedIndexChanged
        If Nowloading Then Exit Sub
        If CmbFloor.SelectedIndex = 0 Then
            LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID GROUP BY Wards.Ward_Id, Wards.Ward_Name, DoctorDepartments.Department, Floors.Floor_Name, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Room_Name, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
        Else
            If CmbDepartment.SelectedIndex = 0 Then
                LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " GROUP BY  DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            Else
                LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " and DoctorDepartments.ID=" & GetItemData(CmbDepartment) & "  GROUP BY  DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")

            End If

            If CmbDepartment.SelectedIndex = 0 Then
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            Else
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " and DoctorDepartments.ID=" & GetItemData(CmbDepartment) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            End If
        End If
        Err.Clear()
    End Sub

    Private Sub TxtRoom_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRoom.TextChanged
        Err.Clear()
    End Sub

    Private Sub TxtWard_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtWard.TextChanged
        Err.Clear()
    End Sub

    Private Sub CmdSaveBed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        State()
        If CmbRoom.SelectedIndex = 0 Then
            Err.SetError(CmbRoom, "Please Select One")
            CmbRoom.Focus()
        ElseIf Trim(TxtBed.Text) = "" Then
            Err.SetError(TxtBed, "Cannot leave this Field blank")
            TxtBed.Focus()
        ElseIf TxtBed.Text.Contains("'") Then
            Err.SetError(TxtBed, "You Are Not Allowed To Use The Letter <'>")
            TxtBed.Focus()
        Else
            Err.Clear()
            Try
                If Not Dr.IsClosed Then Dr.Close()
            Catch ex As Exception
            End Try
            Dim List As New ArrayList
            Dim Str1 As String
            Dim StrNew As String
            Dim Words() As String
            Str1 = LCase(Trim(TxtBed.Text))
            If Str1.Contains(" ") Then
                Words = Str1.Split(" "c)
                StrNew = ""
                Dim W As String
                W = ""
                For Each W In Words
                    StrNew = StrNew & Trim(LCase(W))
                Next
                Str1 = ""
                Str1 = StrNew
            End If
            Sql = "Select * from Beds where Room_Id =" & GetItemData(CmbRoom)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    If Dr.Item("Bed_Name").ToString.Contains(" ") Then
                        Dim NameWords() As String
                        Dim word As String = Dr.Item("Bed_Name").ToString
                        Dim NameNew As String
                        NameWords = word.Split(" "c)
                        NameNew = ""
                        Dim W As String
                        W = ""
                        For Each W In NameWords
                            NameNew = NameNew & Trim(LCase(W))
                        Next
                        List.Add(NameNew)
                    Else
                        List.Add(Trim(LCase(Dr.Item("Bed_Name"))))
                    End If
                End While
            End If
            Dr.Close()
            Dim X As String
            X = ""
            For Each X In List
                If X.Equals(Str1) Then
                    MsgBox("This Bed already Exists ", MsgBoxStyle.Information, Clinic)
                    TxtBed.Focus()
                    TxtBed.Text = ""
                    Exit Sub
                End If
            Next
            State()
            Sql = "insert into Beds(Bed_Name,Room_Id)values('" & Trim(TxtBed.Text) & "'," & GetItemData(CmbRoom) & ")"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            If MsgBox("Your data saved successfully!, Do you want to add more Beds to that Room?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msgTitle) = vbNo Then
                CmbRoom.SelectedIndex = 0
                TxtBed.Focus()
            End If
            TxtBed.Text = ""
            FillGrid(SQLBeds, "Beds", GrdBed)
            CmdDelete.Enabled = False
        End If

    End Sub

    Private Sub GrdBeds_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdBed.CellClick
        Dim Rwo As Int16
        Try
            Rwo = GrdBed.CurrentCell.RowIndex
            BEd_Id = GrdBed.Rows(Rwo).Cells(0).Value.ToString
            TxtBed.Text = GrdBed.Rows(Rwo).Cells(6).Value.ToString
            SelectCombo(CmbDepartment, GrdBed.Rows(Rwo).Cells(9).Value)
            SelectCombo(CmbFloor, GrdBed.Rows(Rwo).Cells(8).Value)
            SelectCombo(CmbWard, GrdBed.Rows(Rwo).Cells(7).Value)
            SelectCombo(CmbRoom, GrdBed.Rows(Rwo).Cells(1).Value)
        Catch ex As Exception
            CmdEdit.Enabled = False
            CmdDelete.Enabled = False
            Exit Sub
        End Try
        CmdEdit.Enabled = True
        CmdDelete.Enabled = True
        FormValidate(Me)
        CmdSave.Enabled = False
    End Sub

    Private Sub CmdDeleteBeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        State()
        cmd.CommandText = "Delete from Beds where Bed_Id=" & BEd_Id
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from Administration where Bed_Id=" & BEd_Id
        cmd.ExecuteNonQuery()
        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        Clearme()
        BEd_Id = 0
    End Sub

    Private Sub CmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        ReportState()
        Gs_SelectionFormula = ""
        Me.Cursor = Cursors.WaitCursor
        Gd_Report = ReportsType.HospitalStracture
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PicAdDep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAdDep.Click
        PnlDep.Visible = True
        TxtDepartment.Text = ""
        ClosePanelse(PnlDep)
        If CmbDepartment.SelectedIndex <> 0 Then
            DepartmentId = GetItemData(CmbDepartment)
            CmdSaveDepartment.Text = "Edit"
        Else
            CmdSaveDepartment.Text = "Save"
        End If
    End Sub

    Private Sub PicAdFloor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAdFloor.Click
        PnlFloor.Visible = True
        TxtFloor.Text = ""
        ClosePanelse(PnlFloor)
        If CmbFloor.SelectedIndex <> 0 Then
            Floor_Id = GetItemData(CmbFloor)
            CmdSaveFloor.Text = "Edit"
        Else
            CmdSaveFloor.Text = "Save"
        End If
    End Sub

    Private Sub PicAdWard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAdWard.Click
        PnlWard.Visible = True
        TxtWard.Text = ""
        ClosePanelse(PnlWard)
        If CmbWard.SelectedIndex <> 0 Then
            Ward_Id = GetItemData(CmbWard)
            CmdSaveWard.Text = "Edit"
        Else
            CmdSaveWard.Text = "Save"
        End If
    End Sub

    Private Sub PicAdRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAdRoom.Click
        PnlRooms.Visible = True
        TxtRoom.Text = ""
        ClosePanelse(PnlRooms)
        If CmbRoom.SelectedIndex <> 0 Then
            Room_Id = GetItemData(CmbRoom)
            CmdSaveRoom.Text = "Edit"
        Else
            CmdSaveRoom.Text = "Save"
        End If
    End Sub

    Private Sub PicCloseDep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCloseDep.Click
        PnlDep.Visible = False
    End Sub

    Private Sub PicCloseFloor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCloseFloor.Click
        PnlFloor.Visible = False
    End Sub

    Private Sub PicCloseWard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCloseWard.Click
        PnlWard.Visible = False
    End Sub

    Private Sub PicCloseRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicCloseRoom.Click
        PnlRooms.Visible = False
    End Sub

    Private Sub CmdSaveDepartment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveDepartment.Click
        Dim Form As Form = Me
        Dim va As Boolean = True
        va = TextValidation(Form)
        If Not va Then Exit Sub

        If Trim(TxtDepartment.Text).Equals("") Then
            Err.SetError(TxtDepartment, "Cannot leave Department Blank !")
            Exit Sub
        End If
        Err.Clear()

        State()
        If Not Dr.IsClosed Then Dr.Close()
        If CmdSaveDepartment.Text = "Edit" Then
            Sql = "Update  DoctorDepartments set Department=? where ID=" & DepartmentId
            ExecuteWithName(Sql, Trim(TxtDepartment.Text))
            MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
            CmdSaveDepartment.Text = "Save"
        Else
            Sql = "insert into DoctorDepartments(Department)values(?)"
            ExecuteWithName(Sql, Trim(TxtDepartment.Text))
            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
        End If
        LoadCombo(CmbDepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments order by Department", "--Select-")
        TxtDepartment.Text = ""
        PnlDep.Visible = False
    End Sub

    Private Sub CmdSaveFloor_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveFloor.Click
        State()
        If Trim(TxtFloor.Text) = "" Then
            Err.SetError(TxtFloor, "Cannot leave this Field blank")
            TxtFloor.Focus()
        ElseIf TxtFloor.Text.Contains("'") Then
            Err.SetError(TxtFloor, "You Are Not Allowed To Use The Letter <'>")
            TxtFloor.Focus()
        Else
            Err.Clear()
            Try
                If Not Dr.IsClosed Then Dr.Close()
            Catch ex As Exception
            End Try
            Dim List As New ArrayList
            Dim Str1 As String
            Dim StrNew As String
            Dim Words() As String
            Str1 = LCase(Trim(TxtFloor.Text))
            If Str1.Contains(" ") Then
                Words = Str1.Split(" "c)
                StrNew = ""
                Dim W As String
                W = ""
                For Each W In Words
                    StrNew = StrNew & Trim(LCase(W))
                Next
                Str1 = ""
                Str1 = StrNew
            End If
            Sql = "Select * from Floors"
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    If Dr.Item("Floor_Name").ToString.Contains(" ") Then
                        Dim NameWords() As String
                        Dim word As String = Dr.Item("Floor_Name").ToString
                        Dim NameNew As String
                        NameWords = word.Split(" "c)
                        NameNew = ""
                        Dim W As String
                        W = ""
                        For Each W In NameWords
                            NameNew = NameNew & Trim(LCase(W))
                        Next
                        List.Add(NameNew)
                    Else
                        List.Add(Trim(LCase(Dr.Item("Floor_Name"))))
                    End If
                End While
            End If
            Dr.Close()
            Dim X As String
            X = ""
            For Each X In List
                If X.Equals(Str1) Then
                    MsgBox("This Floor already Exist ", MsgBoxStyle.Information, Clinic)
                    TxtFloor.Focus()
                    TxtFloor.Text = ""
                    Exit Sub
                End If
            Next
            If CmdSaveFloor.Text = "Edit" Then
                State()
                Sql = "Update  Floors set Floor_Name='" & Trim(TxtFloor.Text) & "' where Floor_Id=" & Floor_Id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
                TxtFloor.Text = ""
                TxtFloor.Focus()
                CmdSaveFloor.Text = "Save"
            Else
                State()
                Sql = "insert into Floors(Floor_Name)values('" & Trim(TxtFloor.Text) & "')"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
                TxtFloor.Text = ""
                TxtFloor.Focus()
            End If
            If CmbDepartment.SelectedIndex = 0 Then
                LoadCombo(CmbFloor, "Floors", "SELECT Floors.Floor_Id as Code, Floors.Floor_Name as name FROM Floors ", "-Select-")
            Else
                LoadCombo(CmbFloor, "Floors", "SELECT Floors.Floor_Id as Code, Floors.Floor_Name as name FROM Floors ", "-Select-")
            End If
            PnlFloor.Visible = False
        End If
    End Sub

    Private Sub CmdSaveWard_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveWard.Click
        State()
        If CmbDepartment.SelectedIndex = 0 Then
            Err.SetError(CmbDepartment, "Please Select One")
            CmbDepartment.Focus()
        ElseIf CmbFloor.SelectedIndex = 0 Then
            Err.SetError(CmbFloor, "Please Select One")
            CmbFloor.Focus()
        ElseIf Trim(TxtWard.Text) = "" Then
            Err.SetError(TxtWard, "Cannot leave this Field blank")
            TxtWard.Focus()
        ElseIf TxtWard.Text.Contains("'") Then
            Err.SetError(TxtWard, "You Are Not Allowed To Use The Letter <'>")
            TxtWard.Focus()
        Else
            Err.Clear()
            Try
                If Not Dr.IsClosed Then Dr.Close()
            Catch ex As Exception
            End Try
            Dim List As New ArrayList
            Dim Str1 As String
            Dim StrNew As String
            Dim Words() As String
            Str1 = LCase(Trim(TxtWard.Text))
            If Str1.Contains(" ") Then
                Words = Str1.Split(" "c)
                StrNew = ""
                Dim W As String
                W = ""
                For Each W In Words
                    StrNew = StrNew & Trim(LCase(W))
                Next
                Str1 = ""
                Str1 = StrNew
            End If
            Sql = "Select * from Wards where DepartmentId =" & GetItemData(CmbDepartment) & "  and Floor_Id=" & GetItemData(CmbFloor)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    If Dr.Item("Ward_Name").ToString.Contains(" ") Then
                        Dim NameWords() As String
                        Dim word As String = Dr.Item("Ward_Name").ToString
                        Dim NameNew As String
                        NameWords = word.Split(" "c)
                        NameNew = ""
                        Dim W As String
                        W = ""
                        For Each W In NameWords
                            NameNew = NameNew & Trim(LCase(W))
                        Next
                        List.Add(NameNew)
                    Else
                        List.Add(Trim(LCase(Dr.Item("Ward_Name"))))
                    End If
                End While
            End If
            Dr.Close()
            Dim X As String
            X = ""
            For Each X In List
                If X.Equals(Str1) Then
                    MsgBox("This Ward already Exist ", MsgBoxStyle.Information, Clinic)
                    TxtWard.Focus()
                    TxtWard.Text = ""
                    Exit Sub
                End If
            Next
            If CmdSaveWard.Text = "Edit" Then
                State()
                Sql = "Update  Wards set Ward_Name='" & Trim(TxtWard.Text) & "',DepartmentId=" & GetItemData(CmbDepartment) & ",Floor_Id=" & GetItemData(CmbFloor) & "  where Ward_Id=" & Ward_Id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
                CmdSaveWard.Text = "Save"
                CmbDepartment.SelectedIndex = 0
                CmbFloor.SelectedIndex = 0
                CmbDepartment.Focus()
                PnlWard.Visible = False
            Else
                State()
                Sql = "insert into Wards(Ward_Name,DepartmentId,Floor_Id)values('" & Trim(TxtWard.Text) & "'," & GetItemData(CmbDepartment) & "," & GetItemData(CmbFloor) & ")"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                If MsgBox("Your data saved successfully!, Do you want to add more Wards to that Department & Floor?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msgTitle) = vbNo Then
                    PnlWard.Visible = False
                End If
            End If
            If CmbFloor.SelectedIndex = 0 Then
                LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID GROUP BY Wards.Ward_Id, Wards.Ward_Name, DoctorDepartments.Department, Floors.Floor_Name, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Room_Name, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            Else
                If CmbDepartment.SelectedIndex = 0 Then
                    LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " GROUP BY  DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
                Else
                    LoadCombo(CmbWard, "Wards", "SELECT Wards.Ward_Id AS Code, Wards.Ward_Name AS name FROM (Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " and DoctorDepartments.ID=" & GetItemData(CmbDepartment) & "  GROUP BY  DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
                End If
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where Floors.Floor_ID=" & GetItemData(CmbFloor) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            End If
            TxtWard.Text = ""
        End If
    End Sub
#Region "Deleting"
    Private Sub PicDelDep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelDep.Click
        Dim DepId As Integer
        If CmbDepartment.SelectedIndex = 0 Then Exit Sub
        DepId = GetItemData(CmbDepartment)
        If DepId = 52 Then
            MsgBox("Cannot Delete the current Department!", MsgBoxStyle.Information, Clinic)
            Exit Sub
        End If
        State()
        If Not Dr.IsClosed Then Dr.Close()

        TxtDepartment.Text = ""
        PnlDep.Visible = False
        If MsgBox(msgDeleteCo, MsgBoxStyle.OkCancel, Clinic) = vbOK Then

            Sql = "Delete * from DoctorDepartments where ID = " & DepId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            CmbDepartment.Items.Clear()
            LoadCombo(CmbDepartment, "DoctorDepartments", "select ID as code,Department as name from DoctorDepartments order by Department", "-Select-")
            Sql = "Delete * From  DEPARTMENTS Where deptId=" & DepId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

        End If
    End Sub

    Private Sub PicDelFloor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelFloor.Click
        State()
        If Not Dr.IsClosed Then Dr.Close()
        Floor_Id = GetItemData(CmbFloor)
        If Floor_Id = 0 Then Exit Sub
        cmd.CommandText = "Delete from Floors where Floor_Id=" & Floor_Id
        cmd.ExecuteNonQuery()
        Dim Wards As New ArrayList
        Dim i As Object
        cmd.CommandText = "Select * from Wards where Floor_Id=" & Floor_Id
        Dr = cmd.ExecuteReader()
        While Dr.Read
            Wards.Add(Dr.Item("Ward_Id"))
        End While
        Dr.Close()
        cmd.CommandText = "Delete from Wards where Floor_Id=" & Floor_Id
        cmd.ExecuteNonQuery()
        cmd.CommandText = "Delete from Administration where Floor_Id=" & Floor_Id
        cmd.ExecuteNonQuery()
        Dim Rooms As New ArrayList
        For i = 0 To Wards.Count - 1
            cmd.CommandText = "Select * from Rooms where Ward_Id=" & Wards.Item(i)
            Dr = cmd.ExecuteReader()
            While Dr.Read
                Rooms.Add(Dr.Item("Room_Id"))
            End While
            Dr.Close()
            cmd.CommandText = "Delete From Rooms where Ward_Id=" & Wards.Item(i)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Delete from Administration where Ward_Id=" & Wards.Item(i)
            cmd.ExecuteNonQuery()
        Next
        Dim beds As New ArrayList
        For i = 0 To Rooms.Count - 1
            cmd.CommandText = "Select * from Beds where Room_Id=" & Rooms.Item(i)
            Dr = cmd.ExecuteReader()
            While Dr.Read
                beds.Add(Dr.Item("Bed_Id"))
            End While
            Dr.Close()
            cmd.CommandText = "Delete From Beds where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Delete from Administration where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
        Next
        For i = 0 To beds.Count - 1
            cmd.CommandText = "Delete from Administration where Bed_Id=" & beds.Item(i)
            cmd.ExecuteNonQuery()
        Next
        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        Floor_Id = 0
        TxtFloor.Text = ""
        LoadCombo(CmbFloor, "Floors", "SELECT Floors.Floor_Id as Code, Floors.Floor_Name as name FROM Floors ", "--Select-")
        FillGrid(SQLBeds, "Beds", GrdBed)
    End Sub

    Private Sub PicDelWard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelWard.Click
        State()
        If Not Dr.IsClosed Then Dr.Close()
        Ward_Id = GetItemData(CmbWard)
        If Ward_Id = 0 Then Exit Sub
        cmd.CommandText = "Delete from Wards where Ward_Id=" & Ward_Id
        cmd.ExecuteNonQuery()
        Dim Wards As New ArrayList
        Wards.Add(Ward_Id)
        Dim Rooms As New ArrayList
        Dim i As Object
        For i = 0 To Wards.Count - 1
            cmd.CommandText = "Select * from Rooms where Ward_Id=" & Wards.Item(i)
            Dr = cmd.ExecuteReader()
            While Dr.Read
                Rooms.Add(Dr.Item("Room_Id"))
            End While
            Dr.Close()
            cmd.CommandText = "Delete From Rooms where Ward_Id=" & Wards.Item(i)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Delete from Administration where Ward_Id=" & Wards.Item(i)
            cmd.ExecuteNonQuery()
        Next
        Dim beds As New ArrayList
        For i = 0 To Rooms.Count - 1
            cmd.CommandText = "Select * from Beds where Room_Id=" & Rooms.Item(i)
            Dr = cmd.ExecuteReader()
            While Dr.Read
                beds.Add(Dr.Item("Bed_Id"))
            End While
            Dr.Close()
            cmd.CommandText = "Delete From Beds where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Delete from Administration where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
        Next
        For i = 0 To beds.Count - 1
            cmd.CommandText = "Delete from Administration where Bed_Id=" & beds.Item(i)
            cmd.ExecuteNonQuery()
        Next
        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        Ward_Id = 0
        TxtWard.Text = ""
        LoadCombo(CmbWard, "Wards", "Select Ward_Id as Code,Ward_Name as name From Wards", "--Select--")
        FillGrid(SQLBeds, "Beds", GrdBed)
    End Sub

    Private Sub CmdSaveRoom_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSaveRoom.Click
        State()
        If CmbWard.SelectedIndex = 0 Then
            Err.SetError(CmbWard, "Please Select One")
            CmbWard.Focus()
        ElseIf Trim(TxtRoom.Text) = "" Then
            Err.SetError(TxtRoom, "Cannot leave this Field blank")
            TxtRoom.Focus()
        ElseIf TxtRoom.Text.Contains("'") Then
            Err.SetError(TxtRoom, "You Are Not Allowed To Use The Letter <'>")
            TxtRoom.Focus()
        Else
            Err.Clear()
            Try
                If Not Dr.IsClosed Then Dr.Close()
            Catch ex As Exception
            End Try
            Dim List As New ArrayList
            Dim Str1 As String
            Dim StrNew As String
            Dim Words() As String
            Str1 = LCase(Trim(TxtRoom.Text))
            If Str1.Contains(" ") Then
                Words = Str1.Split(" "c)
                StrNew = ""
                Dim W As String
                W = ""
                For Each W In Words
                    StrNew = StrNew & Trim(LCase(W))
                Next
                Str1 = ""
                Str1 = StrNew
            End If
            Sql = "Select * from Rooms where Ward_Id =" & GetItemData(CmbWard)
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                While Dr.Read()
                    If Dr.Item("Room_Name").ToString.Contains(" ") Then
                        Dim NameWords() As String
                        Dim word As String = Dr.Item("Room_Name").ToString
                        Dim NameNew As String
                        NameWords = word.Split(" "c)
                        NameNew = ""
                        Dim W As String
                        W = ""
                        For Each W In NameWords
                            NameNew = NameNew & Trim(LCase(W))
                        Next
                        List.Add(NameNew)
                    Else
                        List.Add(Trim(LCase(Dr.Item("Room_Name"))))
                    End If
                End While
            End If
            Dr.Close()
            Dim X As String
            X = ""
            For Each X In List
                If X.Equals(Str1) Then
                    MsgBox("That Room already Exists ", MsgBoxStyle.Information, Clinic)
                    TxtRoom.Focus()
                    TxtRoom.Text = ""
                    Exit Sub
                End If
            Next
            If CmdSaveRoom.Text = "Edit" Then
                State()
                Sql = "Update  Rooms set Room_Name='" & Trim(TxtRoom.Text) & "',Ward_Id=" & GetItemData(CmbWard) & " where Room_Id=" & Room_Id
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
                CmdSaveRoom.Text = "Save"
                CmbWard.SelectedIndex = 0
                CmbWard.Focus()
                PnlRooms.Visible = False
            Else
                State()
                Sql = "insert into Rooms(Room_Name,Ward_Id)values('" & Trim(TxtRoom.Text) & "'," & GetItemData(CmbWard) & ")"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                If MsgBox("Your data saved successfully!, Do you want to add more Rooms to that Ward?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, msgTitle) = vbNo Then
                    TxtRoom.Focus()
                    PnlRooms.Visible = False
                End If
            End If
            TxtRoom.Text = ""
            If CmbWard.SelectedIndex = 0 Then
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id GROUP BY Rooms.Room_Id, Rooms.Room_Name, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            Else
                LoadCombo(CmbRoom, "Rooms", "SELECT Rooms.Room_Id AS Code, Rooms.Room_Name AS name FROM ((Wards INNER JOIN Floors ON Wards.Floor_Id = Floors.Floor_Id) INNER JOIN DoctorDepartments ON Wards.DepartmentId = DoctorDepartments.ID) INNER JOIN Rooms ON Wards.Ward_Id = Rooms.Ward_Id Where Wards.Ward_ID=" & GetItemData(CmbWard) & " GROUP BY  Rooms.Room_Id, DoctorDepartments.Department, Floors.Floor_Name, Wards.Ward_Name, Rooms.Room_Name,  Wards.Ward_Id, Floors.Floor_Id, DoctorDepartments.ID ", "-Select-")
            End If
        End If


    End Sub

    Private Sub PicDelRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelRoom.Click
        State()
        Room_Id = GetItemData(CmbRoom)
        If Room_Id = 0 Then Exit Sub
        cmd.CommandText = "Delete from Rooms where Room_Id=" & Room_Id

        Dim Rooms As New ArrayList
        Dim i As Object
        Rooms.Add(Room_Id)

        Dim beds As New ArrayList
        For i = 0 To Rooms.Count - 1
            cmd.CommandText = "Select * from Beds where Room_Id=" & Rooms.Item(i)
            Dr = cmd.ExecuteReader()
            While Dr.Read
                beds.Add(Dr.Item("Bed_Id"))
            End While
            Dr.Close()
            cmd.CommandText = "Delete From Beds where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "Delete from Administration where Room_Id=" & Rooms.Item(i)
            cmd.ExecuteNonQuery()
        Next
        For i = 0 To beds.Count - 1
            cmd.CommandText = "Delete from Administration where Bed_Id=" & beds.Item(i)
            cmd.ExecuteNonQuery()
        Next
        cmd.CommandText = "Delete from Rooms where Room_Id=" & Room_Id
        cmd.ExecuteNonQuery()

        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        Room_Id = 0
        TxtRoom.Text = ""
        LoadCombo(CmbRoom, "Rooms", "Select Room_Id as Code,Room_Name as name From Rooms", "--Select--")
        FillGrid(SQLBeds, "Beds", GrdBed)
    End Sub
#End Region
#Region "Forms Led's Close"
    Private Sub ExecuteWithName(ByVal CommandText As String, ByVal Name As String)
        cmd.Parameters.Clear()
        Dim Prm As System.Data.IDbDataParameter = cmd.CreateParameter()
        Prm.ParameterName = "@Name"
        Prm.Value = Name
        cmd.Parameters.Add(Prm)
        cmd.CommandText = CommandText
        Try
            cmd.ExecuteNonQuery()
        Finally
            cmd.Parameters.Clear()
        End Try
    End Sub

    Private Sub ClosePanelse(Optional ByVal Panel As Panel = Nothing)
        Dim Child As Object
        For Each Child In Me.Controls
            If TypeOf Child Is Panel Then
                Try
                    If Child.name = Panel.Name Then Continue For
                Catch ex As Exception
                End Try
                Child.visible = False
            End If

        Next
    End Sub

#End Region
End Class
