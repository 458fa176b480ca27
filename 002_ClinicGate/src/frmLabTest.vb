' Maintains lab tests and their test types. The load handler fills the type combo and the grid. A
' grid click copies a row into the name box and combo and keeps its Id in diseaseId. The Save,
' Edit and Delete handlers write to LabTest and then reload the grid, while a side panel adds or
' removes rows in LabTest_Type and rebuilds the combo. Every database step calls State() first and
' reuses the shared cmd object.
Imports MySql.Data.MySqlClient
Imports System.Convert

Public Class frmLabTest
    ''' <summary>
    ''' Id of the LabTest row last clicked in the grid; zero means none, and Edit and Delete then do
    ''' nothing. Clear, Delete and Edit do not reset it; only the next grid click replaces it.
    ''' </summary>
    Dim diseaseId As Integer


    ''' <summary>
    ''' Returns the form to add mode with Save on and Edit and Delete off; diseaseId keeps its old
    ''' value.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtDisease.Text = ""
        CmbPetType.SelectedIndex = 0
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
    End Sub


    ''' <summary>
    ''' The inner join leaves out any test whose Type_Id has no matching LabTest_Type row, so such
    ''' tests never show in the grid.
    ''' </summary>
    Private Sub gridView()
        State()
        ' Tables are cleared first so Fill does not append rows to the previous result.
        ds.Tables.Clear()
        cmd.CommandText = "SELECT LabTest.Id,LabTest_Type.LabTest_Type, LabTest.LabTest,  LabTest.Type_Id FROM LabTest INNER JOIN LabTest_Type ON LabTest.Type_Id = LabTest_Type.Type_Id ORDER BY LabTest.LabTest"
        ad.SelectCommand = cmd
        ad.Fill(ds, "LabTest")
        grdDisease.DataSource = ds.Tables("LabTest")
        ' Columns follow the SELECT order; 0 (Id) and 3 (Type_Id) are hidden but still read by the
        ' grid click handler.
        With grdDisease
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Test Type"
            .Columns(2).HeaderCell.Value = "Test Name"
            .Columns(3).Visible = False
        End With
    End Sub

    Private Sub frmReferrall_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    Private Sub frmGenetic_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only when the form was opened from the patient file does closing rebuild that form's lab
        ' test combo, with -Select- and -Add New- entries, and its grid. frmOpen is then reset so
        ' later closings skip this step.
        If frmOpen Then
            If Frm_Enum = FormName.PatientFile Then
                frmPatFile.WindowState = FormWindowState.Normal
                frmPatFile.cmbGenitic.Items.Clear()
                LoadComboAdd(frmPatFile.cmbGenitic, "LabTest", "select id as code,LabTest as name from LabTest order by LabTest", "-Select-", "-Add New-", 0)
                frmPatFile.gridView()
                frmOpen = False
            End If
        End If
    End Sub

    Private Sub frmDiseases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormValidate(Me)
        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdClose.BackColor = cmd_close
        cmdDelete.BackColor = cmd_delete
        ' The combo's first entry is the -Select- placeholder, so index 0 means that no type is
        ' chosen anywhere on this form.
        LoadCombo(CmbPetType, "LabTest_Type", "select Type_Id as code,LabTest_Type as name from LabTest_Type order by LabTest_Type", "-Select-", 0)
        gridView()
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    Private Sub grdDisease_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDisease.CellClick
        ' Errors while reading the clicked row are caught with no message.
        Try
            With grdDisease
                ' Cell 0 gives the Id, cell 2 the test name and cell 3 the type Id, matching the
                ' column order set in gridView.
                Dim x As Short = .CurrentCell.RowIndex
                diseaseId = .Rows(x).Cells(0).Value.ToString
                txtDisease.Text = .Rows(x).Cells(2).Value.ToString
                ' A null Type_Id is passed to SelectCombo as 0.
                SelectCombo(CmbPetType, IIf(IsDBNull(.Rows(x).Cells(3).Value), 0, .Rows(x).Cells(3).Value), "")
                cmdEdit.Enabled = True
                FormValidate(Me)
                cmdSave.Enabled = False
            End With
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing can be deleted until a grid row has been clicked.
        If diseaseId = 0 Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            Dim arr As New ArrayList
            Dim i As Integer = 0

            State()
            ' The row is removed by Id alone, and the grid is then reloaded so that the row
            ' disappears.
            Sql = "delete from LabTest where id=" & diseaseId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, , msgTitle)
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            CmbPetType.SelectedIndex = 0
            txtDisease.Text = ""
            gridView()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim validation As Boolean = True
        validation = TextValidation(Me)
        If validation = False Then Exit Sub
        ' Without the LabTest access flag, the edit is not done. The user is only offered an
        ' upgrade page, and a failure to open it is reported as a connection error.
        If Not Access_LabTest Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MyNameIs = MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor.example/hospital-software.asp")
                    Else
                        System.Diagnostics.Process.Start("http://www.vendor.example/clinic-software.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
        Else
            ' The type and the name are both required. Each check either sets the error marker on
            ' its field and stops, or clears the marker.
            If CmbPetType.SelectedIndex = 0 Then
                Err.SetError(CmbPetType, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            If Trim(txtDisease.Text) = "" Then
                Err.SetError(txtDisease, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            ' An edit needs a row picked from the grid.
            If diseaseId = 0 Then
                Exit Sub
            End If
            State()
            ' The name is passed as a parameter, while the type code from GetItemData and the row
            ' Id are joined into the SQL text.
            Sql = "update LabTest set LabTest=@LabTest,Type_Id=" & GetItemData(CmbPetType, -1) & " where id=" & diseaseId
            cmd.CommandText = Sql
            ' Parameters are cleared before and after the call because cmd is shared with the
            ' other handlers.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@LabTest", Trim(txtDisease.Text))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox(msgEdited, , msgTitle)
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            CmbPetType.SelectedIndex = 0
            txtDisease.Text = ""
            gridView()
        End If

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim validation As Boolean = True
        validation = TextValidation(Me)
        If validation = False Then Exit Sub
        ' Uses the same access gate and field checks as Edit, but no grid row is needed.
        If Not Access_LabTest Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MyNameIs = MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor.example/hospital-software.asp")
                    Else
                        System.Diagnostics.Process.Start("http://www.vendor.example/clinic-software.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
        Else
            If CmbPetType.SelectedIndex = 0 Then
                Err.SetError(CmbPetType, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            If Trim(txtDisease.Text) = "" Then
                Err.SetError(txtDisease, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
            State()
            Sql = "insert into LabTest(LabTest,Type_Id)values(@LabTest," & _
            GetItemData(CmbPetType, -1) & ")"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            ' Unlike Edit, this stores the name untrimmed, so leading and trailing spaces are
            ' kept.
            cmd.Parameters.AddWithValue("@LabTest", txtDisease.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox(msgSuccess, , msgTitle)
            ' Save stays enabled afterwards, so the next test can be typed at once.
            txtDisease.Text = ""
            CmbPetType.SelectedIndex = 0
            gridView()
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub txtDisease_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.TextChanged
        ' Any text clears the error marker, whichever field it was set on.
        If txtDisease.Text <> "" Then Err.Clear()
    End Sub


    Private Sub txtDisease_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisease.Leave
    End Sub

    ''' <summary>
    ''' Opens the side panel for typing a new test type.
    ''' </summary>
    Private Sub PicAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicAddNew.Click
        nCurr.Text = ""
        Panel2.Visible = True
    End Sub

    Private Sub PicDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDelete.Click
        ' Index 0 is the placeholder, so there is no type to delete.
        If CmbPetType.SelectedIndex = 0 Then Exit Sub
        State()
        If Not Dr.IsClosed Then Dr.Close()
        nCurr.Text = ""
        Panel2.Visible = False
        If MsgBox(msgDeleteCo, MsgBoxStyle.OkCancel, Clinic) = MsgBoxResult.Ok Then
            ' The type is kept for its tests, since the list is loaded again before they go.
            Dim TypeId As Double = GetItemData(CmbPetType, -1)
            ' The type row is deleted first, then the tests carrying the saved TypeId are deleted,
            ' so the reloaded grid shows none of them.
            Sql = "Delete * from LabTest_Type where Type_Id = " _
        & GetItemData(CmbPetType, -1)
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            CmbPetType.Items.Clear()
            LoadCombo(CmbPetType, "LabTest_Type", "select Type_Id as code,LabTest_Type as name from LabTest_Type order by LabTest_Type", "-Select-", 0)
            State()
            Sql = "delete from LabTest where Type_Id=" & TypeId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            CmbPetType.SelectedIndex = 0
            txtDisease.Text = ""
            gridView()
        End If

    End Sub

    Private Sub Label72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label72.Click
        ' Hides the side panel without saving.
        Panel2.Visible = False
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim validation As Boolean = True
        validation = TextValidation(Me)
        If validation = False Then Exit Sub
        ' An empty type name puts the error marker on the type combo and stops.
        If Trim(nCurr.Text).Equals("") Then
            Err.SetError(CmbPetType, "Cannot leave Payment Blank !")
            Exit Sub
        Else : Err.Clear()
        End If
        State()
        If Not Dr.IsClosed Then Dr.Close()
        ' The trimmed name is inserted as a parameter. The combo is then cleared and reloaded so
        ' the new type appears in sorted order.
        Sql = "Insert into LabTest_Type(LabTest_Type) values(@LabTestType)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@LabTestType", Trim(nCurr.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, MsgBoxStyle.Information, Clinic)
        CmbPetType.Focus()
        CmbPetType.Items.Clear()
        LoadCombo(CmbPetType, "LabTest_Type", "select Type_Id as code,LabTest_Type as name from LabTest_Type order by LabTest_Type", "-Select-", 0)
        nCurr.Text = ""
        Panel2.Visible = False
    End Sub

    Private Sub CmbPetType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPetType.SelectedIndexChanged

    End Sub
End Class
