' Maintains the Vaccination master list. A grid shows every name sorted alphabetically, clicking a
' row loads its id and name for Edit or Delete, and Save inserts a new name. The VaccinationId
' field carries the clicked row's id from the grid handler to Edit and Delete, while the shared
' cmd, ds, ad and Dr objects are reused by each query. Save and Edit both stop when
' Access_Vaccination is False, and both refuse a name that matches a stored one once case and
' spaces are ignored. Each successful change empties the text box and reloads the grid.
Option Explicit On
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Collections

Public Class frmVaccination
    ''' <summary>
    ''' Id of the row last clicked in the grid; it stays 0 until a row is clicked, and Edit and
    ''' Delete treat 0 as nothing selected.
    ''' </summary>
    Private VaccinationId As Integer
    ''' <summary>
    ''' Returns the form to add mode: Save on and Edit and Delete off, the same button state Load
    ''' leaves.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtDisease.Text = ""
        cmdSave.Enabled = True
        Call FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
    End Sub

    Private Sub gridView()

        Call State()
        ' Tables are cleared first because Fill into an existing table name adds rows to it, which
        ' would duplicate the list on each reload.
        ds.Tables.Clear()
        cmd.CommandText = "SELECT VaccinationId,Vaccination_name from Vaccination order by Vaccination_name"
        ad.SelectCommand = cmd
        ad.Fill(ds, "Vaccination")
        grdDisease.DataSource = ds.Tables("Vaccination")
        With grdDisease
            ' Column 0 is the id. It is hidden here but read back by the cell click handler, so
            ' the SELECT must keep id first and name second.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Vaccination Name"
        End With
    End Sub

    Private Sub frmReferrall_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub frmDiseases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FormValidate(Me)
        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdClose.BackColor = cmd_close
        cmdDelete.BackColor = cmd_delete
        cmdPrint.BackColor = cmd_print

        Call gridView()
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    Private Sub grdDisease_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDisease.CellClick
        Try

            ' If CurrentCell is Nothing or a cell value is null, the exception is caught below and
            ' the handler ends without a message.
            Dim i As Int16 = grdDisease.CurrentCell.RowIndex
            With grdDisease
                ' The id text is converted to Integer implicitly on assignment.
                VaccinationId = .Rows(i).Cells(0).Value.ToString
                txtDisease.Text = .Rows(i).Cells(1).Value.ToString


                cmdEdit.Enabled = True
                cmdDelete.Enabled = True

                Call FormValidate(Me)
                ' Save is turned off after FormValidate, so a loaded row is offered only for Edit
                ' or Delete.
                cmdSave.Enabled = False

            End With

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing is deleted until a grid row has been clicked.
        If VaccinationId = 0 Then
            Exit Sub
        End If
        Call State()
        ' Rows in Pet_Vaccination_File that point at this id are removed first, so no pet record is
        ' left pointing at a vaccination that no longer exists.
        Sql = "delete from Pet_Vaccination_File where VaccinationId=" & VaccinationId
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        Call State()
        Sql = "delete from Vaccination where VaccinationId=" & VaccinationId
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        MsgBox(msgDeleted, , msgTitle)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        txtDisease.Text = ""
        gridView()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        Dim ValidateOK As Boolean = True
        ValidateOK = TextValidation(Me)

        If ValidateOK = False Then Exit Sub
        ' When Access_Vaccination is False no change is made. Answering Yes tries to open the
        ' upgrade page in the default browser, and any failure to start it is reported as a
        ' connection error.
        If Access_Vaccination = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.hospitalsoftware.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            End If
            Exit Sub
        End If

        ' Whitespace-only text passes this point only if it is not blank after Trim; otherwise
        ' Err.SetError marks txtDisease and nothing is saved.
        If Trim(txtDisease.Text) = "" Then
            Err.SetError(txtDisease, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()

        End If
        ' Edit needs a row loaded from the grid; 0 means none was clicked.
        If VaccinationId = 0 Then
            Exit Sub
        End If
        Call State()
        ' Other names are compared as Save compares them: lower-cased with every space removed.
        cmd.CommandText = "select Vaccination_name from Vaccination where VaccinationId<>" & VaccinationId
        Dr = cmd.ExecuteReader
        While Dr.Read
            If LCase(Dr.Item("Vaccination_name").ToString).Replace(" ", "") = LCase(txtDisease.Text).Replace(" ", "") Then
                ' The reader is closed before leaving because an open reader on the shared
                ' connection would block the next command.
                Dr.Close()
                MsgBox("This Vaccination Exist ", MsgBoxStyle.Information, Clinic)
                Exit Sub
            End If
        End While
        Dr.Close()
        ' The trimmed name goes in as a parameter. Parameters are cleared before and after so no
        ' value is left on the shared cmd for later queries.
        Sql = "update Vaccination set Vaccination_name=@Vaccination_name where VaccinationId=" & VaccinationId
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Vaccination_name", Trim(txtDisease.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgEdited, , msgTitle)
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        txtDisease.Text = ""
        gridView()
    End Sub

   
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim ValidateOK As Boolean = True
        ValidateOK = TextValidation(Me)

        If ValidateOK = False Then Exit Sub
        If Access_Vaccination = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + vbYesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.hospitalsoftware.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            End If
            Exit Sub
        End If

        If Trim(txtDisease.Text) = "" Then
            Err.SetError(txtDisease, "Cannot leave this Field blank")
            Exit Sub
        End If


        '----------------------------------------------------------------------
        'validate existance
        Dim arr As New ArrayList
        ' Input is normalised by lowering, trimming, splitting on spaces and joining the pieces.
        ' For example, "  Hep B  " becomes "hep b" and then "hepb"; runs of spaces only yield
        ' empty pieces that add nothing.
        Dim sTx As String = LCase(Trim(txtDisease.Text))
        If sTx.Contains(" ") Then
            Dim sArr() As String = sTx.Split(" ")
            Dim sWrd As String = ""
            Dim sTxEdit As String = ""
            For Each sWrd In sArr
                sTxEdit &= Trim(LCase(sWrd))
            Next
            sTx = ""
            sTx = sTxEdit
        End If
        ' Every stored name is read and normalised the same way into arr, and the comparison is
        ' then done in memory.
        Sql = "Select * from Vaccination"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then
            While Dr.Read
                If Dr.Item("Vaccination_name").ToString.Contains(" ") Then
                    Dim sArr() As String = Dr.Item("Vaccination_name").ToString.Split(" ")
                    Dim sTxEdit As String = ""
                    Dim sWrd As String = ""
                    For Each sWrd In sArr
                        sTxEdit &= Trim(LCase(sWrd))
                    Next
                    arr.Add(sTxEdit)
                Else
                    ' A name with no spaces is only lowered and trimmed, which gives the same
                    ' result the split and join would.
                    arr.Add(Trim(LCase(Dr.Item("Vaccination_name"))))
                End If
            End While
        End If
        Dr.Close()

        Dim sFoundTheSame As String = ""
        For Each sFoundTheSame In arr
            ' A stored "HEP B" is held in arr as "hepb", so it equals the input "Hep B". On a
            ' match the box is emptied and no row is inserted.
            If sFoundTheSame.Equals(sTx) Then
                MsgBox("This Vaccination Exist ", MsgBoxStyle.Information, Clinic)
                txtDisease.Text = ""
                Exit Sub
            End If
        Next
        '---------------------------------------------------------------------------------

        Call State()
        Sql = "insert into Vaccination(Vaccination_name)" &
        "values(@Vaccination_name)"
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@Vaccination_name", txtDisease.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, , msgTitle)
        txtDisease.Text = ""
        gridView()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Gs_SelectionFormula is emptied and Gd_Report is set before frmReport is shown, so the
        ' report opens with no selection formula of its own.
        Call ReportState()
        Gs_SelectionFormula = ""

        Me.Cursor = Cursors.WaitCursor
        Gd_Report = ReportsType.Vaccination_Master
        frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub txtDisease_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.TextChanged
        ' Any non-empty text clears the error, including text made only of spaces.
        If txtDisease.Text <> "" Then Err.Clear()
    End Sub

    Private Sub txtDisease_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.Leave
        ' The name is passed through upper whenever focus leaves the box. The duplicate checks
        ' ignore case, so this does not change what counts as a match.
        txtDisease.Text = upper(txtDisease.Text)
    End Sub

    ''' <summary>
    ''' This method has no Handles clause. It shows frmReport with the GRDVaccination report type.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Gd_Report = ReportsType.GRDVaccination
        frmReport.Show()

    End Sub
End Class
