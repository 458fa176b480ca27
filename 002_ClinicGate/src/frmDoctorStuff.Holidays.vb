' Maintains holiday records on the doctor form and, on closing, refreshes doctor lists on
' whichever form opened it. HolidaysGrid fills GrdHolidays from the Holidays table through the
' shared ds, ad and cmd objects. Clicking a grid row copies that row into the editor (name, two
' date pickers, checked doctors in clbDoctors, one of three radio buttons) and records its Id in
' HolidayId, which the edit and delete handlers then use. Save, edit and delete each build their
' SQL as text, run it on cmd, and finish with ClearHoliday, which resets the editor and reloads
' the grid. The remaining handlers uppercase names on leave, recompute times, and drive a search
' panel.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' HolidayId is the Id of the last clicked grid row, and 0 when no row is selected. Options
    ''' holds the 1, 2 or 3 code from the radio buttons and is kept between saves.
    ''' </summary>
    Dim HolidayId, Options As Integer

    Friend WithEvents RDNormal As System.Windows.Forms.RadioButton
    Friend WithEvents RDMonth As System.Windows.Forms.RadioButton
    Friend WithEvents RDYear As System.Windows.Forms.RadioButton
    Friend WithEvents GrdHolidays As System.Windows.Forms.DataGridView
    Friend WithEvents txtname As System.Windows.Forms.TextBox

#Region "Doctor"

    ''' <summary>
    ''' Acts only when frmOpen is True, choosing the calling form by Frm_Enum. It restores that
    ''' form's window, then clears and refills its doctor combos. Only the PatientFile,
    ''' PatientMedical, Prescription and LabTest branches set frmOpen back to False.
    ''' </summary>
    Private Sub frmDoctorStuff_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If frmOpen = True Then
            If Frm_Enum = FormName.PatientFile Then
                frmPatFile.WindowState = FormWindowState.Normal
                frmPatFile.cmbDoctor.Items.Clear()
                ' Doctors_Ava.allEmp is spliced inside IN (...), so it must already be a
                ' comma-separated id list for the SQL to parse. Employees with designation 2 are
                ' excluded. The first combo also gets a "-Add New-" entry through LoadComboAdd,
                ' while the second gets only "-Select-".
                LoadComboAdd(frmPatFile.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ") " & " order by emp_firstname", "-Select-", "-Add New-", 0)
                frmPatFile.cmbSeDoctor.Items.Clear()
                LoadCombo(frmPatFile.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ") " & " order by emp_firstname", "-Select-", 0)
                frmPatFile.gridView()
                frmOpen = False
            ElseIf Frm_Enum = FormName.PatientMedical Then
                frmPatMedical.WindowState = FormWindowState.Normal
                frmPatMedical.cmbDoctor.Items.Clear()
                LoadComboAdd(frmPatMedical.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)
                frmPatMedical.cmbSeDoctor.Items.Clear()
                LoadCombo(frmPatMedical.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)
                frmPatMedical.gridView()
                frmPatMedical.gridViewDia()
                frmOpen = False
            ElseIf Frm_Enum = FormName.Prescription Then
                ' This branch restores the window of frmPatMedical, but the combos and grids it
                ' refreshes belong to PatientPrescription.
                frmPatMedical.WindowState = FormWindowState.Normal
                PatientPrescription.cmbDoctor.Items.Clear()
                LoadComboAdd(PatientPrescription.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)
                PatientPrescription.cmbSeDoctor.Items.Clear()
                LoadCombo(PatientPrescription.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)
                PatientPrescription.gridView()
                PatientPrescription.gridViewDia()
                frmOpen = False
            ElseIf Frm_Enum = FormName.invoice_doctor Then
                frmInvoice.WindowState = FormWindowState.Normal
                frmInvoice.cmbDoctor.Items.Clear()
                LoadComboAdd(frmInvoice.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)
                frmInvoice.cmbSeDoctor.Items.Clear()
                LoadCombo(frmInvoice.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.Appointment Then 'NEW APPOINTMENT
                frmApp.WindowState = FormWindowState.Normal

                frmApp.cmbDoctor.Items.Clear()
                LoadComboAdd(frmApp.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)

                ' The appointment form has three doctor combos, and only cmbDoctor receives the
                ' "-Add New-" entry.
                frmApp.cmbdoc.Items.Clear()
                LoadCombo(frmApp.cmbdoc, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

                frmApp.CmbOptDoctor.Items.Clear()
                LoadCombo(frmApp.CmbOptDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.Purchase Then
                frmPurchases.WindowState = FormWindowState.Normal

                frmPurchases.cmbDoctor.Items.Clear()
                LoadComboAdd(frmPurchases.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)

                frmPurchases.cmbseDoctor.Items.Clear()
                LoadCombo(frmPurchases.cmbseDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.Vaccination Then 'NEW Vaccination
                frmPetVaccination.WindowState = FormWindowState.Normal

                frmPetVaccination.cmbDoctor.Items.Clear()
                LoadComboAdd(frmPetVaccination.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)

                frmPetVaccination.cmbSeDoctor.Items.Clear()
                LoadCombo(frmPetVaccination.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

            ElseIf Frm_Enum = FormName.LabTest Then 'NEW LabTest
                frmPetLabTes.WindowState = FormWindowState.Normal

                frmPetLabTes.cmbDoctor.Items.Clear()
                LoadComboAdd(frmPetLabTes.cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)

                frmPetLabTes.cmbSeDoctor.Items.Clear()
                LoadCombo(frmPetLabTes.cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)
                frmOpen = False

            ElseIf Frm_Enum = FormName.newpatphoto Then
                frmnewPatPhoto.WindowState = FormWindowState.Normal
                frmnewPatPhoto.cmbdoctor.Items.Clear()
                LoadComboAdd(frmnewPatPhoto.cmbdoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", "-Add New-", 0)

                frmnewPatPhoto.cmbsedoctor.Items.Clear()
                LoadCombo(frmnewPatPhoto.cmbsedoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")" & " order by emp_firstname", "-Select-", 0)

            End If
        End If
    End Sub
#End Region
#Region "Holidays"
    ''' <summary>
    ''' State() runs before the shared cmd is reused. Top 10 with no ORDER BY loads at most ten
    ''' rows, in whatever order the server returns them. The column indexes below assume select *
    ''' returns Id, name, from date, to date, ApplyTo and Options in that order.
    ''' </summary>
    Private Sub HolidaysGrid()
        State()
        ' Fill appends to an existing table of the same name, so without this removal every reload
        ' would duplicate the rows already shown.
        If ds.Tables.Contains("Holidays") Then ds.Tables.Remove("Holidays")
        cmd.CommandText = "select Top 10 * from Holidays"
        ad.SelectCommand = cmd
        ad.Fill(ds, "Holidays")
        GrdHolidays.DataSource = ds.Tables("Holidays")
        With GrdHolidays
            ' Columns 0, 4 and 5 are hidden but still bound, because GrdHolidays_CellClick reads
            ' the Id, the doctor list and the option code from them.
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Holiday Name"
            .Columns(2).HeaderCell.Value = "Date From"
            .Columns(2).DefaultCellStyle.Format = DateFormate
            .Columns(3).HeaderCell.Value = "Date To"
            .Columns(3).DefaultCellStyle.Format = DateFormate
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Any exception here is swallowed by the empty Catch, for example a DBNull date or a click
    ''' with no current cell. That can leave the editor partly filled from the new row and partly
    ''' from the previous one.
    ''' </summary>
    Private Sub GrdHolidays_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdHolidays.CellClick
        Try
            With GrdHolidays
                ' ReadOnly is set again on every click, so cells are never edited in place and all
                ' changes go through the editor and the buttons.
                .ReadOnly = True
                Dim i As Short = .CurrentCell.RowIndex
                HolidayId = .Rows(i).Cells(0).Value
                txtname.Text = .Rows(i).Cells(1).Value.ToString
                Dtpickerfrom.Value = .Rows(i).Cells(2).Value
                Dtpickerto.Value = .Rows(i).Cells(3).Value
                ' Every doctor is unchecked first, so checks left over from the previously clicked
                ' row do not survive.
                For k = 0 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(k, False)
                Next
                ' ApplyTo is stored with a comma after every id. For example, "3,7," splits into
                ' "3", "7" and "", and the trailing empty element is skipped by the test below.
                Dim field() = Split(.Rows(i).Cells(4).Value, ",")
                For y = 0 To UBound(field)
                    If field(y) = "" Then
                    Else
                        CheckItem(clbDoctors, True, field(y), "")
                    End If
                Next

                ' Only codes 1, 2 and 3 select a radio button. Any other value leaves the radios
                ' as they already were.
                Select Case CByte(.Rows(i).Cells(5).Value)
                    Case 1
                        RDNormal.Checked = True
                    Case 2
                        RDMonth.Checked = True
                    Case 3
                        RDYear.Checked = True
                End Select

            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdhoclear.Click
        ClearHoliday()

    End Sub
#Region "Hoidays"
    ''' <summary>
    ''' The name is checked first and the ids second, with each failure marked on its control
    ''' through Err. Checked items are mapped back to their positions in Items so that GetItemData
    ''' can read each one's data, and each value is followed by a comma. For example, checked items
    ''' carrying 14 and 9 give "14,9,".
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdholsave.Click
        If Trim(txtname.Text) = "" Then Err.SetError(txtname, "Cannot leave this Field blank") : Exit Sub

        Dim ids As String
        ids = ""
        ' When nothing is checked, ids stays empty and the check after the loop stops the save. If
        ' the first list entry is checked, its data is appended like any other item.
        If clbDoctors.CheckedItems.Count = 0 Then
            ids = ""
        Else
            For i = 0 To clbDoctors.CheckedItems.Count - 1
                Dim iids As Integer = clbDoctors.Items.IndexOf(clbDoctors.CheckedItems(i))
                ids = ids & GetItemData(clbDoctors, iids) & ","
            Next

        End If
        If ids = "" Then Err.SetError(clbDoctors, "Please Select one at least!") : Exit Sub

        ' ClearHoliday always checks RDNormal, so one radio is normally set. If none were, Options
        ' would keep whatever value it last held.
        If RDNormal.Checked = True Then
            Options = 1
        ElseIf RDMonth.Checked = True Then
            Options = 2
        ElseIf RDYear.Checked = True Then
            Options = 3
        End If

        ' The name is trimmed and its single quotes are doubled, so O'Neil becomes O''Neil inside
        ' the SQL literal. The dates are written with LocalFormat, while ids and Options are
        ' inserted as they are. No Try surrounds ExecuteNonQuery, so a database error leaves the
        ' handler before the message and the reset.
        Sql = "Insert into holidays(Holidays,DateFrom,DateTO,ApplyTo,Options) values('" & Replace(Trim(txtname.Text), "'", "''") & "','" & Format(Dtpickerfrom.Value, LocalFormat) & "','" & Format(Dtpickerto.Value, LocalFormat) & "','" & ids & "'," & Options & ")"
        cmd.CommandText = Sql

        cmd.ExecuteNonQuery()
        MsgBox(msgSuccess, MsgBoxStyle.Exclamation, Clinic)
        ClearHoliday()
    End Sub
    ''' <summary>
    ''' Validation and the ids string are built exactly as in the save handler. The update targets
    ''' Id = HolidayId, so if no row has been clicked, it matches only a row whose Id is 0.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdholedit.Click
        If Trim(txtname.Text) = "" Then Err.SetError(txtname, "Cannot leave this Field blank") : Exit Sub

        Dim ids As String
        ids = ""
        If clbDoctors.CheckedItems.Count = 0 Then
            ids = ""
        Else
            For i = 0 To clbDoctors.CheckedItems.Count - 1
                Dim iids As Integer = clbDoctors.Items.IndexOf(clbDoctors.CheckedItems(i))
                ids = ids & GetItemData(clbDoctors, iids) & ","
            Next

        End If
        If ids = "" Then Err.SetError(clbDoctors, "Please Select one at least!") : Exit Sub

        If RDNormal.Checked = True Then
            Options = 1
        ElseIf RDMonth.Checked = True Then
            Options = 2
        ElseIf RDYear.Checked = True Then
            Options = 3
        End If

        ' Dr is closed here if it is still open, so no reader is left open when the shared cmd
        ' runs the update.
        If Dr.IsClosed = False Then Dr.Close()
        Sql = "Update holidays set Holidays ='" & Replace(Trim(txtname.Text), "'", "''") & "',DateFrom='" & Format(Dtpickerfrom.Value, LocalFormat) & "',DateTO='" & Format(Dtpickerto.Value, LocalFormat) & "',ApplyTo='" & ids & "',Options=" & Options & " where Id =" & HolidayId
        cmd.CommandText = Sql

        cmd.ExecuteNonQuery()
        MsgBox(msgEdited, MsgBoxStyle.Exclamation, Clinic)
        ClearHoliday()
    End Sub
    ''' <summary>
    ''' For an Integer, Nothing compares as 0, so the handler exits when no row is selected.
    ''' HolidayId is reset after deleting, so a second click does nothing until another row is
    ''' clicked.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdholdel.Click
        If HolidayId = Nothing Then Exit Sub
        cmd.CommandText = "Delete From Holidays Where Id = " & HolidayId
        cmd.ExecuteNonQuery()
        MsgBox(msgDeleted, MsgBoxStyle.Information, Clinic)
        HolidayId = Nothing
        ClearHoliday()
    End Sub
#End Region
    ''' <summary>
    ''' Item 0 works as an "all" entry. Selecting it copies its checked state to every other item.
    ''' Item 0 is then rechecked only when all other items are checked. For example, with item 0
    ''' plus three doctors, three checked gives c = 3, which equals Count - 1, so item 0 is checked;
    ''' two checked unchecks it. The And here evaluates both sides, so on an empty list
    ''' GetItemChecked(0) throws and the empty Catch ends the handler.
    ''' </summary>
    Private Sub clbDoctors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbDoctors.SelectedIndexChanged
        Try
            Dim i, c As Integer
            If clbDoctors.SelectedIndex = 0 And clbDoctors.GetItemChecked(0) Then
                For i = 1 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(i, True)
                Next i
            ElseIf clbDoctors.SelectedIndex = 0 And Not clbDoctors.GetItemChecked(0) Then
                For i = 1 To clbDoctors.Items.Count - 1
                    clbDoctors.SetItemChecked(i, False)
                Next i
            End If
            c = 0
            For i = 1 To clbDoctors.Items.Count - 1
                If clbDoctors.GetItemChecked(i) Then
                    c = c + 1
                End If
            Next
            If clbDoctors.Items.Count - 1 = c Then
                clbDoctors.SetItemChecked(0, True)
            Else
                clbDoctors.SetItemChecked(0, False)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' ClearHoliday runs after every save, edit and delete and from the clear button. It resets the
    ''' editor to today with RDNormal selected and clears the error marks. It reapplies the date
    ''' formats, including DTPJoin, and reloads the grid. It leaves HolidayId unchanged, so a later
    ''' edit still targets the last clicked row.
    ''' </summary>
    Private Sub ClearHoliday()
        txtname.Text = ""
        Dtpickerfrom.Value = Date.Today
        Dtpickerto.Value = Date.Today

        For i = 0 To clbDoctors.Items.Count - 1
            clbDoctors.SetItemChecked(i, False)

        Next

        RDNormal.Checked = True
        ApplyFormat(Dtpickerfrom)
        ApplyFormat(Dtpickerto)
        ApplyFormat(DTPJoin)
        Err.Clear()
        HolidaysGrid()
    End Sub

#End Region
    ''' <summary>
    ''' This button calls clearMe, which is separate from ClearHoliday and so does not touch the
    ''' holiday editor.
    ''' </summary>
    Private Sub cmdClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearMe()
    End Sub

    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any error marks set through Err are cleared as soon as a new CmbFrom item is chosen.
    ''' </summary>
    Private Sub CmbFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFrom.SelectedIndexChanged
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Both time pickers call LoadTime, so changing either the start or the closing time recomputes
    ''' the same result.
    ''' </summary>
    Private Sub dtpStartTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStartTime.ValueChanged
        LoadTime()
    End Sub
    Private Sub dtpClosingTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpClosingTime.ValueChanged
        LoadTime()
    End Sub
    ''' <summary>
    ''' Names are uppercased when focus leaves the box, so saved text takes the form produced by
    ''' upper rather than the form that was typed.
    ''' </summary>
    Private Sub txtFirstname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstname.Leave
        txtFirstname.Text = upper(txtFirstname.Text)
    End Sub
    Private Sub txtLastName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Leave
        txtLastName.Text = upper(txtLastName.Text)
    End Sub
    Private Sub txtname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtname.Leave
        txtname.Text = upper(txtname.Text)
    End Sub

    ''' <summary>
    ''' On each keystroke the trimmed text is tested with IsNumeric, and the result tells
    ''' subGridResult which search to run. For example, "42" passes True and "Ann" passes False. The
    ''' result panel, grid and exit picture are shown every time, even when the text is empty.
    ''' </summary>
    Private Sub txtNameSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameSearch.TextChanged
        Dim IsNO As Boolean = False
        IsNO = IsNumeric(Trim(txtNameSearch.Text))
        panse_Doc.Visible = True
        gridse_Doc.Visible = True
        picExit.Visible = True
        subGridResult(IsNO)
    End Sub

End Class
