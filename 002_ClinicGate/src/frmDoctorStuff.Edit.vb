' Loads one employee row from the grid into the edit controls, then validates the edited values
' and writes them back to the EMPLOYEES table. A cell click sets the shared empID and fills the
' text boxes, combos, time pickers, week start day and day-off checklist, then enables Edit and
' Delete and disables Save. The edit handler checks the fields in a fixed order, stops at the
' first failure, builds the day-off string, and runs an update keyed on empID through the shared
' cmd object. Both handlers depend on fixed grid column positions, so reordering columns changes
' which value lands in which control.
Imports MySql.Data.MySqlClient
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception while reading the row resets empID to 0 and disables Edit and Delete, so
    ''' cmdEdit_Click then exits at its empID check. A null cell reached through .Value.ToString is
    ''' one such case.
    ''' </summary>
    Private Sub gridDoctorStuff_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridDoctorStuff.CellClick
        Dim TF As Boolean = True
        Try
            With gridDoctorStuff
                Dim r As Short = gridDoctorStuff.CurrentCell.RowIndex
                ' empID is read later by cmdEdit_Click and becomes the key in the update's where
                ' clause.
                empID = CInt(gridDoctorStuff.Rows(r).Cells(0).Value.ToString)
                txtFirstname.Text = gridDoctorStuff.Rows(r).Cells(7).Value.ToString
                txtLastName.Text = gridDoctorStuff.Rows(r).Cells(8).Value.ToString
                txtDegree.Text = gridDoctorStuff.Rows(r).Cells(5).Value.ToString
                ' A DBNull id becomes 0 before SelectCombo picks the matching entry.
                SelectCombo(Me.cmbDesignation, Val(IIf(IsDBNull(.Rows(r).Cells(14).Value), 0, .Rows(r).Cells(14).Value)), "")
                SelectCombo(Me.cmbdepartment, Val(IIf(IsDBNull(.Rows(r).Cells(16).Value), 0, .Rows(r).Cells(16).Value)), "")
                SelectCombo(Me.cmbSpeciality, Val(IIf(IsDBNull(.Rows(r).Cells(15).Value), 0, .Rows(r).Cells(15).Value)), "")
                SelectCombo(Me.cmbTitle, Val(IIf(IsDBNull(.Rows(r).Cells(13).Value), 0, .Rows(r).Cells(13).Value)), "")
                dtpStartTime.Value = (.Rows(r).Cells(9).Value.ToString)
                dtpClosingTime.Value = (.Rows(r).Cells(10).Value.ToString)
                cmbAppontment.SelectedIndex = (.Rows(r).Cells(11).Value.ToString)
                LoadTime()
                Me.CmbFrom.Text = Format(.Rows(r).Cells(17).Value, "HH:mm")
                Me.CmbTo.Text = Format(.Rows(r).Cells(18).Value, "HH:mm")
                ' The stored start day is one less than the combo index, because index 0 counts as
                ' no selection. A stored 2 shows as index 3, and cmdEdit_Click writes 3 - 1 = 2
                ' back.
                Me.CmbWSDay.SelectedIndex = .Rows(r).Cells(19).Value + 1
                Dim DayOff = IIf(IsDBNull(.Rows(r).Cells(12).Value), "", .Rows(r).Cells(12).Value)
                Dim intTemp
                ' Day-off holds checklist indices joined by "|". For example, "0|6" checks items 0
                ' and 6, and an empty value splits into one empty element that the loop below
                ' skips.
                intTemp = Split(DayOff, "|")
                TF = False
                Dim I As Integer
                ' Every box is unchecked first so that days from the previously clicked row do not
                ' carry over.
                For I = 0 To clbWeekdayOff.Items.Count - 1
                    Me.clbWeekdayOff.SetItemChecked(I, TF)
                Next I
                For i = 0 To intTemp.Length - 1
                    If intTemp(i) = "" Then
                    Else
                        clbWeekdayOff.SetItemChecked(intTemp(i), True)
                    End If
                Next i
                TxtSSN.Text = IIf(IsDBNull(.Rows(r).Cells(20).Value.ToString), "", .Rows(r).Cells(20).Value.ToString)
                TXTEmail.Text = IIf(IsDBNull(.Rows(r).Cells(21).Value.ToString), "", .Rows(r).Cells(21).Value.ToString)
                ' A null joining date shows today's date.
                DTPJoin.Value = IIf(IsDBNull(.Rows(r).Cells(22).Value), Date.Today, .Rows(r).Cells(22).Value)
                txtNPI.Text = .Rows(r).Cells(23).Value.ToString
            End With
        Catch ex As Exception
            empID = 0
            cmdEdit.Enabled = False
            cmdDelete.Enabled = False
            Exit Sub
        End Try
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        ' Save stays disabled after FormValidate, so a loaded row can only be changed through
        ' Edit.
        cmdSave.Enabled = False
    End Sub
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim TF As Boolean = True
        TF = TextValidation(Me)
        If TF = False Then Exit Sub
        If empID = 0 Then Exit Sub
        ' In these combos index 0 means nothing is selected, and the first blank field found gets
        ' the error.
        If cmbTitle.SelectedIndex = 0 Then
            Err.SetError(cmbTitle, "Cannot leave this Field blank")
            Exit Sub
        ElseIf txtFirstname.Text = "" Then
            Err.SetError(txtFirstname, "Cannot leave this Field blank")
            Exit Sub
        ElseIf txtLastName.Text = "" Then
            Err.SetError(txtLastName, "Cannot leave this Field blank")
            Exit Sub
        ElseIf cmbDesignation.SelectedIndex = 0 Then
            Err.SetError(cmbDesignation, "Cannot leave this Field blank")
            Exit Sub
        End If
        ' Speciality is required only when the designation text is exactly "Doctor".
        If cmbDesignation.Text = "Doctor" Then
            If cmbSpeciality.SelectedIndex = 0 Then
                Err.SetError(cmbSpeciality, "Cannot leave this Field blank")
                Exit Sub
            End If
        End If
        If Not ChkValidEmail(TXTEmail.Text) Then
            Err.SetError(TXTEmail, "You have enterd Invalid Email !")
            TXTEmail.Focus()
            TXTEmail.SelectAll()
            Exit Sub
        Else
            Err.Clear()
            'check if a break time is selecetd.
            If CmbFrom.Text = "-Select-" Then
                Err.SetError(CmbFrom, "Must select break time")
                Exit Sub
            Else
                Err.Clear()
                If CmbTo.Text = "-Select-" Then
                    Err.SetError(CmbTo, "Must select break time")
                    Exit Sub
                Else
                    Err.Clear()
                End If
            End If
            'Validate break time
            Dim TimesFrom, TimesTo As DateTime
            ' The combo texts are converted to DateTime before they are compared. From 13:00 with
            ' To 12:30 is rejected, while equal times pass.
            TimesTo = CmbTo.Text
            TimesFrom = CmbFrom.Text
            If TimesFrom > TimesTo = True Then
                MsgBox("Select valid break period!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Clinic)
                CmbFrom.Focus()
                Exit Sub
            Else
            End If


            If Me.CmbWSDay.SelectedIndex = 0 Then
                Err.SetError(CmbWSDay, "Must select Week Start Day")
                Exit Sub
            Else
                Err.Clear()
            End If
            Dim DayOffCount As Int16
            DayOffCount = clbWeekdayOff.CheckedItems.Count
            ' Zero checked days needs a Yes to continue and saves an empty string. All seven
            ' checked is refused.
            If DayOffCount = 0 Then
                If MsgBox("you have not select any day off,do you want to save anywhere?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.No Then Exit Sub
                DayOff = ""
            ElseIf DayOffCount = 7 Then
                MsgBox("Error Ocurred:All Days Is Day Off", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Clinic)
                Exit Sub
            Else
                'Get Selected Days
                With clbWeekdayOff.CheckedIndices
                    DayOffCount = .Count
                    Dim i As Int16
                    DayOff = ""
                    ' The last index gets no trailing separator, so checked indices 1 and 5 give
                    ' "1|5", the format the cell click splits.
                    For i = 0 To .Count - 1
                        If i = .Count - 1 Then
                            DayOff &= .Item(i).ToString
                        Else
                            DayOff &= .Item(i).ToString & "|"
                        End If
                    Next
                End With
            End If


            Call State()
            ' Combo ids, the appointment index, the day-off string, the start day and the joining
            ' date are placed in the text, while names, times, SSN, email and NPI go in as
            ' parameters. The start day is written as SelectedIndex - 1, which reverses the +1
            ' applied when the row was loaded.
            Sql = "update EMPLOYEES set emp_title='" & GetItemData(cmbTitle, -1) & "',emp_firstname=@FirstName,emp_lastname=@LastName,emp_designation ='" & GetItemData(cmbDesignation, -1) & "',emp_dept ='" & GetItemData(cmbSpeciality, -1) & "',emp_docdept=" & GetItemData(cmbdepartment, -1) & ", emp_degree =@Degree,emp_starttime =@StartTime,emp_closetime =@CloseTime,emp_appointment ='" & Me.cmbAppontment.SelectedIndex & "',emp_dayoff ='" & DayOff & "',emp_Break_from=@BreakFrom,emp_Break_to=@BreakTo,Emp_StartDay = " & Me.CmbWSDay.SelectedIndex - 1 & ",Emp_SSN =@SSN,Emp_email=@Email,Emp_JoiningDate='" & Format(Me.DTPJoin.Value, LocalFormat) & "',Emp_NPI=@NPI where empId=" & empID & ""


            cmd.CommandText = Sql
            ' cmd is shared, so parameters left by an earlier command are cleared before these are
            ' added. They are cleared again after execution so later commands start empty.
            cmd.Parameters.Clear()
            cmd.Parameters.Add(New MySqlParameter("@FirstName", Me.txtFirstname.Text))
            cmd.Parameters.Add(New MySqlParameter("@LastName", Me.txtLastName.Text))
            cmd.Parameters.Add(New MySqlParameter("@Degree", Me.txtDegree.Text))
            cmd.Parameters.Add(New MySqlParameter("@StartTime", Me.dtpStartTime.Value))
            cmd.Parameters.Add(New MySqlParameter("@CloseTime", Me.dtpClosingTime.Value))
            cmd.Parameters.Add(New MySqlParameter("@BreakFrom", Me.CmbFrom.Text))
            cmd.Parameters.Add(New MySqlParameter("@BreakTo", Me.CmbTo.Text))
            cmd.Parameters.Add(New MySqlParameter("@SSN", Trim(Me.TxtSSN.Text)))
            cmd.Parameters.Add(New MySqlParameter("@Email", Trim(Me.TXTEmail.Text)))
            cmd.Parameters.Add(New MySqlParameter("@NPI", Me.txtNPI.Text))
            cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            ' The confirmation and the refresh calls run only if ExecuteNonQuery returns without
            ' throwing.
            MsgBox(msgEdited, MsgBoxStyle.OkOnly, msgTitle)
            clearMe()
            subGridView()
        End If
    End Sub

End Class
