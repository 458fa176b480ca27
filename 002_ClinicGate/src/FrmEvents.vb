''' <summary>
''' Keeps a list of reminder events for one date in a grid and lets the user add, change, delete and
''' print them. The name and notes boxes, the date picker and the five repeat-option radio buttons
''' all rerun gridevents, which builds a query from whatever is filled in, so the grid narrows as
''' the user types. Clicking a row copies its values into the inputs, stores its key in ev_id and
''' switches the buttons from Save to Edit and Delete; clearMe restores add mode. The form-level
''' fields alarm_option and ev_id carry state between the grid, the editor and the save, edit and
''' delete handlers, and every write ends with clearMe and then gridevents to refresh the list.
''' </summary>
Public Class FrmEvents
    ''' <summary>
    ''' alarm_option holds the repeat code set by the radio buttons: 1 daily, 2 RDMonth, 3 RDweak, 4
    ''' RDYear, 5 RDOntime. ev_id holds the evid of the last clicked row; it is 0 until a row is
    ''' picked, and clearMe does not reset it.
    ''' </summary>
    Dim alarm_option, ev_id As Integer
    Private Sub FrmEvents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        ApplyFormat(DtPicker)
        Cmdclear.BackColor = colors.cmd_clear
        CmdSave.BackColor = colors.cmd_save
        CmdEdit.BackColor = colors.cmd_edit
        CmdDelete.BackColor = colors.cmd_delete
        cmdprint.BackColor = colors.cmd_print
        FormValidate(Me)
        ' Edit and Delete stay off until a row click succeeds.
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False

        ' The first fill runs while alarm_option is still 0, so no option filter is applied;
        ' clearMe then sets option 5 and checks RDOntime.
        gridevents()
        clearMe()


    End Sub

    Private Sub RDDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDDaily.CheckedChanged
        alarm_option = 1
        gridevents()
    End Sub

    Private Sub RDMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDMonth.CheckedChanged
        alarm_option = 2
        gridevents()
    End Sub

    Private Sub RDweak_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDweak.CheckedChanged
        alarm_option = 3
        gridevents()
    End Sub

    Private Sub RDYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDYear.CheckedChanged
        alarm_option = 4
        gridevents()
    End Sub

    ''' <summary>
    ''' The Clear button empties the editor back to add mode and reloads the grid.
    ''' </summary>
    Private Sub CmdAddevent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmdclear.Click
        clearMe()
        gridevents()
    End Sub

    Private Sub CmdSaveevent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        Dim valid As Boolean = True
        ' TextValidation runs before the licence check, so an invalid form never reaches the
        ' upgrade prompt.
        valid = TextValidation(Me)
        If valid = False Then Exit Sub
        ' When Access_Events is False nothing is saved: a Yes opens a product page chosen by
        ' MyNameIs, and either answer leaves the sub.
        If MoSch.Access_Events = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor-site.example/HospitalGate/hospital-software.asp")

                    Else
                        System.Diagnostics.Process.Start("http://www.vendor-site.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")

                    End If

                Catch ex As Exception
                    ' Any failure to open the page is reported to the user as a connection error.
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)

                End Try
            Else : Exit Sub
            End If

            Exit Sub
        End If
        ' Name and notes are both required; only the first blank one gets the error icon, so a
        ' blank notes box is flagged only once the name is filled.
        If TxtName.Text = "" Then
            Err.SetError(TxtName, "Cannot leave this Field blank")
            Exit Sub
        End If
        If TxtNotes.Text = "" Then
            Err.SetError(TxtNotes, "Cannot leave this Field blank")
            Exit Sub
        End If
        State()

        cmd.Parameters.Clear()
        ' Name and notes bind to the two positional ? placeholders in the order they are added
        ' below; the date (current culture short format), time, option code and EmpId are placed
        ' in the text. For example, with no radio touched since clearMe, the row is stored with
        ' option 5.
        Sql = "insert into events(ev_name,ev_alarm_date ,ev_alarm_time,ev_alarm_option,ev_notes,empid)" & _
                    "values(?,'" & DtPicker.Value.ToShortDateString & "','" & DtPTime.Value.ToShortTimeString & "'," & alarm_option & ",?," & EmpId & ")"
        cmd.CommandText = Sql
        cmd.Parameters.AddWithValue("?", TxtName.Text)
        cmd.Parameters.AddWithValue("?", TxtNotes.Text)
        cmd.ExecuteNonQuery()
        ' Clearing the shared command's parameters keeps the next gridevents call from inheriting
        ' these two values.
        cmd.Parameters.Clear()
        MsgBox(msgSuccess, , msgSuccess)
        clearMe()
        gridevents()
    End Sub
    ''' <summary>
    ''' Returns the editor to add mode: blank text boxes, today's date, the current time, option 5
    ''' with RDOntime checked, Save on and Edit and Delete off. Emptying the text boxes fires
    ''' TextChanged, so the grid is reloaded along the way.
    ''' </summary>
    Private Sub clearMe()

        TxtName.Text = ""
        TxtNotes.Text = ""
        DtPicker.Value = Date.Today
        DtPTime.Value = DateTime.Now
        alarm_option = 5
        RDOntime.Checked = True
        CmdSave.Enabled = True
        FormValidate(Me)
        CmdEdit.Enabled = False
        CmdDelete.Enabled = False
        Err.Clear()
        ' The time box is switched to a custom format while its value is set, then back to the
        ' standard time format showing the current time.
        DtPTime.Format = DateTimePickerFormat.Custom
        DtPTime.CustomFormat = "hh:mm tt"
        DtPTime.Value = DateTime.Now
        DtPTime.Format = DateTimePickerFormat.Time
        ApplyFormat(DtPicker)


    End Sub

    Private Sub RDOntime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDOntime.CheckedChanged
        alarm_option = 5
        gridevents()
    End Sub

    Private Sub gridevent_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridevent.CellClick
        Try
            With gridevent
                Dim RowIndex As Int16 = .CurrentCell.RowIndex
                ' The picked row's data is kept, since the grid is filled again after each line.
                Dim Picked As DataRowView = .Rows(RowIndex).DataBoundItem
                ' Cells are read by position in gridevents' select list: 0 evid, 1 name, 2 date, 3
                ' time, 4 option code, 5 notes.
                ev_id = Picked(0).ToString()
                TxtName.Text = Picked(1).ToString()
                TxtNotes.Text = Picked(5).ToString()
                DtPicker.Value = Picked(2)

                DtPTime.Format = DateTimePickerFormat.Custom
                DtPTime.CustomFormat = "hh:mm tt"
                DtPTime.Value = Picked(3)
                DtPTime.Format = DateTimePickerFormat.Time
                ' The option code comes back as text and is converted to Integer; the matching
                ' radio is then checked so the buttons agree with the stored code.
                alarm_option = Picked(4).ToString()
                If alarm_option = 1 Then
                    RDDaily.Checked = True
                ElseIf alarm_option = 2 Then
                    RDMonth.Checked = True
                ElseIf alarm_option = 3 Then
                    RDweak.Checked = True
                ElseIf alarm_option = 4 Then
                    RDYear.Checked = True
                ElseIf alarm_option = 5 Then
                    RDOntime.Checked = True
                End If

            End With
            ' Any exception in this block, including a click with no current cell or no bound row,
            ' or a failure closing and reopening the reader, is caught below and leaves Edit and
            ' Delete disabled.
            State()
            Dr.Close()

            cmd.CommandText = "select * from events where empid=" & EmpId
            Dr = cmd.ExecuteReader
            Dr.Read()

        Catch ex As Exception
            CmdEdit.Enabled = False
            CmdDelete.Enabled = False
            Exit Sub
        End Try


        ' On success the form enters edit mode; Save is turned off after FormValidate so only Edit
        ' or Delete can act on ev_id.
        CmdEdit.Enabled = True
        CmdDelete.Enabled = True
        FormValidate(Me)
        CmdSave.Enabled = False
        DtPTime.Format = DateTimePickerFormat.Custom
        DtPTime.CustomFormat = "hh:mm tt"
        DtPTime.Format = DateTimePickerFormat.Time
    End Sub

    ''' <summary>
    ''' Repeats the save's validation and licence checks, then rewrites the row whose evid is ev_id.
    ''' </summary>
    Private Sub CmdEditevent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEdit.Click
        Dim valid As Boolean = True
        valid = TextValidation(Me)
        If valid = False Then Exit Sub
        If MoSch.Access_Events = False Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        System.Diagnostics.Process.Start("http://www.vendor-site.example/HospitalGate/hospital-software.asp")

                    Else
                        System.Diagnostics.Process.Start("http://www.vendor-site.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")

                    End If

                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)

                End Try
            Else : Exit Sub
            End If

            Exit Sub
        End If

        If TxtName.Text = "" Then
            Err.SetError(TxtName, "Cannot leave this Field blank")
            Exit Sub
        End If
        If TxtNotes.Text = "" Then
            Err.SetError(TxtNotes, "Cannot leave this Field blank")
            Exit Sub
        End If
        State()
        cmd.Parameters.Clear()
        ' Here the date is formatted with LocalFormat and the option code is written as a quoted
        ' value; name and notes again bind to the two ? placeholders in order.
        Sql = "update events set ev_name=?,ev_notes=?,ev_alarm_date  ='" & Format(DtPicker.Value, LocalFormat) _
        & "',ev_alarm_time ='" & DtPTime.Value.ToShortTimeString & "',ev_alarm_option ='" & alarm_option & "' where evid=" & ev_id

        cmd.CommandText = Sql
        cmd.Parameters.AddWithValue("?", TxtName.Text)
        cmd.Parameters.AddWithValue("?", TxtNotes.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgEdited, , msgTitle)
        clearMe()
        gridevents()
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        ' For an Integer, comparing with Nothing means comparing with 0, so Delete does nothing
        ' before any row has been picked.
        If ev_id = Nothing Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
            State()
            Sql = "delete from events where evId=" & ev_id
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, , msgTitle)
            clearMe()
            gridevents()

        Else : Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch by dropping the shared DataSet's tables and refilling
    ''' "events". Filters are appended as " and ..." clauses after the fixed where, with name and
    ''' notes as prefix LIKE matches whose parameters are added in placeholder order. Example: name
    ''' "AB", blank notes and option 2 give " and ev_name like ? and ev_alarm_option=2" with one
    ''' parameter "AB%".
    ''' </summary>
    Private Sub gridevents()
        State()
        ds.Tables.Clear()
        cmd.Parameters.Clear()
        Dim mySql As String = ""
        If CStr(Trim(TxtName.Text)) <> "" Then
            mySql = " and ev_name like ?"
            cmd.Parameters.AddWithValue("?", Trim(TxtName.Text) & "%")
        End If
        If CStr(Trim(TxtNotes.Text)) <> "" Then
            If mySql = "" Then
                mySql = " and ev_notes like ?"
            Else
                mySql = mySql & " and ev_notes like ?"
            End If
            cmd.Parameters.AddWithValue("?", Trim(TxtNotes.Text) & "%")
        End If
        ' A nonzero code adds the option filter; it is 0 only before clearMe or a radio first sets
        ' it.
        If alarm_option <> Nothing Then
            If mySql = "" Then
                mySql = " and ev_alarm_option=" & alarm_option & ""
            Else
                mySql = mySql & " and ev_alarm_option=" & alarm_option & ""
            End If
        End If

        Sql = "SELECT evid,ev_name,ev_alarm_date ,ev_alarm_time,ev_alarm_option,ev_notes,empid from events "
        ' The #...# date literal is written month first, as the database reads it, and the
        ' listing always holds only events on the picked date.
        cmd.CommandText = Sql & " where empId in (" & All_Doctors & ") and ev_alarm_date=#" & DtPicker.Value.ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "# " & mySql
        ad.SelectCommand = cmd
        ad.Fill(ds, "events")
        cmd.Parameters.Clear()
        ' Columns are addressed by position in the select list; the id, option code and empid are
        ' hidden, the date uses DateFormate and the time uses the short time pattern "t".
        With gridevent
            gridevent.DataSource = ds.Tables("events")
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "EventName"
            .Columns(2).HeaderCell.Value = "Date"
            .Columns(2).DefaultCellStyle.Format = DateFormate

            .Columns(3).HeaderCell.Value = "Time"
            .Columns(3).DefaultCellStyle.Format = "t"
            .Columns(5).HeaderCell.Value = "Notes"
            .Columns(4).Visible = False
            .Columns(6).Visible = False
        End With
    End Sub

    Private Sub TxtName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.Leave
        ' Rewriting the text through upper fires TextChanged, so the grid reloads once more when
        ' the box loses focus.
        TxtName.Text = upper(TxtName.Text)
    End Sub

    Private Sub TxtNotes_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.Leave
        TxtNotes.Text = upper(TxtNotes.Text)
    End Sub

    ''' <summary>
    ''' Limits the report to the picked date and sets the report kind before frmReport is shown.
    ''' </summary>
    Private Sub cmd_print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdprint.Click
        ReportState()
        Gs_SelectionFormula = ""

        ' The date is turned into text here with the current culture's default format.
        Gs_SelectionFormula = "{events.ev_alarm_date}=#" & DtPicker.Value & "#"


        Gd_Report = ReportsType.remind_event
        frmReport.Show()
    End Sub

    ''' <summary>
    ''' Each keystroke reruns the query, and setting the box from a row click also triggers a
    ''' reload.
    ''' </summary>
    Private Sub TxtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        gridevents()
    End Sub

    Private Sub TxtNotes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNotes.TextChanged
        gridevents()

    End Sub

    ''' <summary>
    ''' Every listing is restricted to one date, so changing it reloads the grid.
    ''' </summary>
    Private Sub DtPicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtPicker.ValueChanged
        gridevents()
    End Sub
End Class
