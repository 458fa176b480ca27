' Maintains the Genitic lookup table (list, add, rename and delete) through the shared command,
' adapter, dataset and reader objects. The grid is the entry point: clicking a row stores its Id
' in diseaseId and switches the buttons from add mode to edit mode, and Clear switches them back.
' Save rejects names that match an existing row once both are lowercased and stripped of spaces.
' Delete first resets every patient_details row that points at the entry to 0, then removes the
' entry. On closing, if the form was opened from the patient file, it rebuilds that form's Genitic
' combo and grid so new entries appear there.
Imports MySql.Data.MySqlClient
Imports System.Resources


Public Class frmGenetic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Id of the last clicked grid row; as an Integer its Nothing value is 0, so 0 means no row is
    ''' chosen and Edit and Delete exit early.
    ''' </summary>
    Dim diseaseId As Integer


    ''' <summary>
    ''' Returns the form to add mode: Save on, Edit and Delete off; diseaseId keeps its previous
    ''' value.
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
        ' ds is shared, and Fill appends rows, so the tables are cleared first to keep the grid
        ' from showing old or duplicated rows.
        ds.Tables.Clear()
        cmd.CommandText = "SELECT Id,Genitic from Genitic order by Genitic"
        ad.SelectCommand = cmd
        ad.Fill(ds, "Genitic")
        grdDisease.DataSource = ds.Tables("Genitic")
        With grdDisease
            ' The Id column stays in the table but is hidden; CellClick reads it from cell 0.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Ethnic Name"

        End With
    End Sub

    Private Sub frmReferrall_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Acts only when frmOpen is set and the caller was the patient file; frmOpen is cleared
    ''' afterwards so a later close does not refresh that form again.
    ''' </summary>
    Private Sub frmGenetic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If frmOpen Then

            If Frm_Enum = FormName.PatientFile Then
                frmPatFile.WindowState = FormWindowState.Normal
                frmPatFile.cmbGenitic.Items.Clear()
                ' Reloads the combo with the "-Select-" and "-Add New-" entries around the table
                ' rows, so a name added here can be picked at once.
                LoadComboAdd(frmPatFile.cmbGenitic, "Genitic", "select id as code,Genitic as name from Genitic order by Genitic", "-Select-", "-Add New-", 0)
                frmPatFile.gridView()
                frmOpen = False

            End If
        End If
    End Sub

    Private Sub frmDiseases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call FormValidate(Me)
        cmdClear.BackColor = cmd_clear
        cmdSave.BackColor = cmd_save
        cmdEdit.BackColor = cmd_edit
        cmdClose.BackColor = cmd_close
        cmdDelete.BackColor = cmd_delete
        gridView()
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
    End Sub

    ''' <summary>
    ''' Any exception, for example when there is no current cell, is ignored, and the form keeps
    ''' whatever state it had reached.
    ''' </summary>
    Private Sub grdDisease_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdDisease.CellClick
        Try

            Dim cell As Int16
            With grdDisease
                cell = .CurrentCell.RowIndex
                ' The Id text is converted implicitly to the Integer field.
                diseaseId = .Rows(cell).Cells(0).Value.ToString
                txtDisease.Text = .Rows(cell).Cells(1).Value.ToString

                cmdEdit.Enabled = True
                Call FormValidate(Me)
                cmdSave.Enabled = False
            End With
        Catch ex As Exception

        End Try
    End Sub


    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' This is the same as testing diseaseId = 0.
        If (diseaseId = Nothing) Then Exit Sub
        If MsgBox(msgDeleteCo & "Update Releated Patient Diseases ", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then


            Dim temp As New ArrayList
            Dim ValueArray As Integer = 0
            Call State()
            ' Collects the patient ids that reference this entry; the reader must be closed before
            ' the same command runs the updates below.
            Sql = "Select * from patient_details where patient_genitic = " & diseaseId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader


            If Dr.HasRows Then
                Do While Dr.Read()


                    temp.Add(CInt(Dr("patientid")))


                Loop

            End If


            Dr.Close()

            Dim result As String = ""

            For Each ValueArray In temp

                Call State()
                ' Clears each patient's reference so none points at a removed id; if patients 5
                ' and 9 use entry 3, two updates run and then entry 3 is deleted.
                Sql = "update PATIENT_DETAILS set patient_genitic = 0 where patientId = " & ValueArray
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next

            Call State()
            Sql = "delete from genitic where id=" & diseaseId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            txtDisease.Text = ""
            Call gridView()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim valid As Boolean = True
        valid = TextValidation(Me)

        If valid = False Then Exit Sub
        If Trim(txtDisease.Text) = "" Then
            ' Err marks the text box with the message; txtDisease_TextChanged clears it once text
            ' is typed.
            Err.SetError(txtDisease, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
            If (diseaseId = Nothing) Then Exit Sub
            Call State()
            Sql = "update genitic set genitic=@genitic where id=" & diseaseId
            cmd.CommandText = Sql
            ' cmd is shared, so parameters are cleared before use and again after, so no other
            ' query inherits @genitic.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@genitic", Trim(txtDisease.Text))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
            cmdSave.Enabled = True
            cmdEdit.Enabled = False
            txtDisease.Text = ""
            Call gridView()
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim valid As Boolean = True
        valid = TextValidation(Me)

        If valid = False Then Exit Sub

        If Trim(txtDisease.Text) = "" Then

            Err.SetError(txtDisease, "Cannot leave this Field blank")
            Exit Sub

        Else

            Dim DataArray As New ArrayList

            ' The entered name is lowercased and its spaces removed before comparing. "Sickle
            ' Cell" splits into "sickle", "" and "cell" and becomes "sicklecell", so it matches a
            ' stored "sickle cell".
            Dim DiseaseName As String = LCase(Trim(txtDisease.Text))

            If DiseaseName.Contains(" ") Then

                Dim Separate() As String = DiseaseName.Split(" ")

                Dim Seperate_String1 As String = ""
                Dim Seperate_String2 As String = ""

                For Each Seperate_String1 In Separate

                    Seperate_String2 += Trim(LCase(Seperate_String1))


                Next

                DiseaseName = "" 'Empty String

                DiseaseName = Seperate_String2 'Adding user entered values to the variable

            End If

            Sql = "Select * from genitic"
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader


            If Dr.HasRows Then
                Do While Dr.Read()

                    If Dr("genitic").ToString.Contains(" ") Then

                        Dim Separate() As String = Dr("genitic").ToString.Split(" ")

                        Dim Seperate_String1 As String = ""
                        Dim Seperate_String2 As String = ""

                        For Each Seperate_String1 In Separate

                            Seperate_String2 += Trim(LCase(Seperate_String1))


                        Next

                        DataArray.Add(Seperate_String2)


                    Else


                        ' Names without spaces are only trimmed and lowercased, giving the same
                        ' form as the entered name.
                        DataArray.Add(Trim(LCase(Dr("genitic"))))


                    End If

                Loop

            End If

            Dr.Close()

            Dim result As String = ""

            ' On the first normalized match, the user is told and the box is emptied without
            ' inserting.
            For Each result In DataArray

                If result.Equals(DiseaseName) Then

                    MsgBox("This Disease Exist ", MsgBoxStyle.Information, Clinic)

                    txtDisease.Text = ""
                    Exit Sub

                End If

            Next

            Call State()
            Sql = "insert into genitic(genitic)values(@genitic)"
            cmd.CommandText = Sql
            cmd.Parameters.Clear()
            ' The text is inserted as typed, not in the normalized form used for the comparison.
            cmd.Parameters.AddWithValue("@genitic", txtDisease.Text)
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            MsgBox(msgSuccess, MsgBoxStyle.OkOnly, msgTitle)
            txtDisease.Text = ""
            Call gridView()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub txtDisease_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.TextChanged
        If Not txtDisease.Text = "" Then Err.Clear()
    End Sub

    Private Sub txtDisease_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisease.Leave
        ' Fires when focus moves away, including to a button, so Save and Edit read the text after
        ' upper has processed it.
        txtDisease.Text = upper(txtDisease.Text)
    End Sub
End Class
