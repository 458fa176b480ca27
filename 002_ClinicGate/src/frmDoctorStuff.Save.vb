' Adds doctor records and lists the matching doctors in a grid. clearMe resets every input and
' calls subGridView, which builds a WHERE clause from the search controls and the comma-separated
' All_Doctors id list, rebuilds the Doctor_Stuff view and loads the grid. cmdSave_Click checks the
' fields in a fixed order and joins the checked days off into DayOff. It then inserts the employee
' and appends the new id to All_Doctors, both in memory and in the Rights table. The grid is
' reloaded only after that list is extended, so a new doctor appears only once its id has been
' added.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Xml.XPath


Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Employee id used by the name search in subGridView: when txtNameSearch holds text, the grid
    ''' is limited to this one id within All_Doctors.
    ''' </summary>
    Dim empID As Integer
    ''' <summary>
    ''' Checked weekday indices joined by "|", for example "1|5", built by cmdSave_Click and stored
    ''' in emp_dayoff. It is reset to empty on every save attempt, so saving with no day off stores
    ''' "".
    ''' </summary>
    Dim DayOff As String
#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' The texts of CmbFrom and CmbTo are read as times for the break period and stored as typed.
    ''' "-Select-" counts as no choice.
    ''' </summary>
    Friend WithEvents CmbFrom As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTo As System.Windows.Forms.ComboBox
    Friend WithEvents clbWeekdayOff As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmbAppontment As System.Windows.Forms.ComboBox
    Friend WithEvents dtpClosingTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbSpeciality As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDesignation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents txtDegree As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents cmbSpeSearch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDesiSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtNameSearch As System.Windows.Forms.TextBox
    Friend WithEvents gridDoctorStuff As System.Windows.Forms.DataGridView
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    ''' <summary>
    ''' Shows one message at a time: each check in cmdSave_Click clears the previous error before
    ''' flagging its own control.
    ''' </summary>
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents Dtpickerto As System.Windows.Forms.DateTimePicker
    Friend WithEvents clbDoctors As System.Windows.Forms.CheckedListBox
    Friend WithEvents Dtpickerfrom As System.Windows.Forms.DateTimePicker
#End Region

    ''' <summary>
    ''' Puts the entry fields back to their defaults. Index 0 of each combo is the placeholder that
    ''' the save checks treat as blank. It then enables Save, disables Edit and Delete, and reloads
    ''' the grid.
    ''' </summary>
    Private Sub clearMe()
        Dim i As Integer
        Dim tmp As String
        Dim mskTmp As String
        cmbTitle.SelectedIndex = 0
        txtFirstname.Text = ""
        txtLastName.Text = ""
        txtDegree.Text = ""
        txtNameSearch.Text = ""

        ' The default working hours are 08:00 to 18:00 on today's date. Only the time part matters
        ' to the pickers.
        dtpStartTime.Value = Today.AddHours(8)
        dtpClosingTime.Value = Today.AddHours(18)
        cmbAppontment.SelectedIndex = 1
        clbWeekdayOff.SelectedIndex = 0
        cmbDesignation.SelectedIndex = 0
        cmbSpeciality.SelectedIndex = 0
        cmbdepartment.SelectedIndex = 0
        cmbDesiSearch.SelectedIndex = 0
        cmbSpeSearch.SelectedIndex = 0
        ' Unchecks every weekday, so the next save starts with no day off.
        For i = 0 To clbWeekdayOff.Items.Count - 1
            clbWeekdayOff.SetItemChecked(i, False)
        Next i
        tmp = ""
        TxtSSN.Text = ""
        TXTEmail.Text = ""
        DTPJoin.Value = Today
        ApplyFormat(Dtpickerfrom)
        ApplyFormat(Dtpickerto)
        ApplyFormat(DTPJoin)
        ' The name search is emptied before subGridView runs, so the reload takes the unfiltered
        ' All_Doctors branch.
        txtNameSearch.Text = ""
        panse_Doc.Visible = False
        gridse_Doc.Visible = False
        picExit.Visible = False
        txtNPI.Text = ""
        cmbSpeciality.Enabled = True
        CmbWSDay.SelectedIndex = 0
        cmdSave.Enabled = True
        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        subGridView()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        clearMe()
    End Sub

    ''' <summary>
    ''' Builds the filter, recreates the Doctor_Stuff view, then fills the grid with the ten highest
    ''' empIds that match. Example: with no name search, All_Doctors "3,5" and a designation whose
    ''' item data is 2, the filter is " where EMPLOYEES.empId in (3,5) and
    ''' EMPLOYEES.emp_designation=2".
    ''' </summary>
    Private Sub subGridView()

        Dim Search_Where As String
        Search_Where = ""
        Gs_SelectionFormula = ""

        ' This first block always sets Search_Where, so each later filter takes its " and ..."
        ' branch.
        If txtNameSearch.Text <> "" Then
            If Search_Where = "" Then
                Search_Where = " where EMPLOYEES.empid =" & empID & " and empId in (" & All_Doctors & ")"
            Else
                Search_Where = Search_Where & " and EMPLOYEES.empid =" & empID & "' and empId in (" & All_Doctors & ")"
            End If
        Else
            If Search_Where = "" Then
                Search_Where = " where EMPLOYEES.empId in (" & All_Doctors & ")"
            Else
                Search_Where = Search_Where & " and EMPLOYEES.empId in (" & All_Doctors & ")"
            End If
        End If


        ' Index 0 of each search combo means no filter. A later choice adds an equality test on
        ' the value GetItemData returns for the selection.
        If cmbDesiSearch.SelectedIndex > 0 Then
            If Search_Where = "" Then

                Search_Where = " where EMPLOYEES.emp_designation=" & GetItemData(cmbDesiSearch, -1)

            Else
                Search_Where = Search_Where & " and EMPLOYEES.emp_designation=" & GetItemData(cmbDesiSearch, -1)

            End If
        End If
        If cmbSpeSearch.SelectedIndex > 0 Then
            If Search_Where = "" Then

                Search_Where = " where EMPLOYEES.emp_dept=" & GetItemData(cmbSpeSearch, -1)

            Else
                Search_Where = Search_Where & " and EMPLOYEES.emp_dept=" & GetItemData(cmbSpeSearch, -1)

            End If
        End If
        If cmbSeDepartment.SelectedIndex > 0 Then
            If Search_Where = "" Then

                Search_Where = " where EMPLOYEES.emp_docdept=" & GetItemData(cmbSeDepartment, -1)

            Else
                Search_Where = Search_Where & " and EMPLOYEES.emp_docdept=" & GetItemData(cmbSeDepartment, -1)

            End If
        End If
        State()
        ' CREATE VIEW fails when the view already exists, so the old definition is dropped before
        ' it is created again with the current filter.
        cmd.CommandText = "drop view Doctor_Stuff"
        cmd.ExecuteNonQuery()

        ' SType is appended after Search_Where with " and", which relies on Search_Where already
        ' holding its " where" clause.
        cmd.CommandText = "create view Doctor_Stuff as SELECT EMPLOYEES.empId,TITLES.Title+' '+EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as name, DESIGNATIONS.desig_name, DEPARTMENTS.dept_name, EMPLOYEES.emp_degree,TITLES.Title,EMPLOYEES.emp_firstname,EMPLOYEES.emp_lastname,EMPLOYEES.emp_starttime,EMPLOYEES.emp_closetime,EMPLOYEES.emp_appointment,EMPLOYEES.emp_dayoff,EMPLOYEES.emp_title,EMPLOYEES.emp_designation,EMPLOYEES.emp_dept,EMPLOYEES.emp_Break_from,EMPLOYEES.emp_Break_to,EMPLOYEES.Emp_StartDay ,EMPLOYEES.emp_ssn,EMPLOYEES.emp_email,EMPLOYEES.Emp_JoiningDate " & _
      "FROM ((EMPLOYEES Left outer JOIN DESIGNATIONS ON EMPLOYEES.emp_designation = DESIGNATIONS.desigId) Left outer JOIN DEPARTMENTS ON EMPLOYEES.emp_dept = DEPARTMENTS.deptId) Left outer JOIN TITLES ON EMPLOYEES.emp_title = TITLES.TitleId " & Search_Where & "" & " and  SType=" & SType & ""
        cmd.ExecuteNonQuery()

        State()

        ds.Tables.Clear()
        ' The grid reads the tables directly rather than the view. The INNER JOIN to
        ' DoctorDepartments leaves out employees with no matching emp_docdept, while the LEFT
        ' JOINs keep rows that have no designation, department or title.
        cmd.CommandText = "SELECT TOP 10 EMPLOYEES.empId, TITLES.Title+' '+EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname AS name, DESIGNATIONS.desig_name, DoctorDepartments.Department, DEPARTMENTS.dept_name, EMPLOYEES.emp_degree, TITLES.Title, EMPLOYEES.emp_firstname, EMPLOYEES.emp_lastname, EMPLOYEES.emp_starttime, EMPLOYEES.emp_closetime, EMPLOYEES.emp_appointment, EMPLOYEES.emp_dayoff, EMPLOYEES.emp_title, EMPLOYEES.emp_designation, EMPLOYEES.emp_dept, EMPLOYEES.emp_docdept, EMPLOYEES.emp_Break_from, EMPLOYEES.emp_Break_to, EMPLOYEES.Emp_StartDay, EMPLOYEES.Emp_SSN, EMPLOYEES.emp_email, EMPLOYEES.Emp_JoiningDate, EMPLOYEES.Emp_NPI " & _
                          "FROM (((EMPLOYEES LEFT JOIN DESIGNATIONS ON EMPLOYEES.emp_designation = DESIGNATIONS.desigId) LEFT JOIN DEPARTMENTS ON EMPLOYEES.emp_dept = DEPARTMENTS.deptId) LEFT JOIN TITLES ON EMPLOYEES.emp_title = TITLES.TitleId) INNER JOIN DoctorDepartments ON EMPLOYEES.emp_docdept = DoctorDepartments.ID " & Search_Where & "" & " and DEPARTMENTS.SType=" & SType & " Order By empId DESC"

        ad.SelectCommand = cmd
        ad.Fill(ds, "EMPLOYEES")
        gridDoctorStuff.DataSource = ds.Tables("EMPLOYEES")

        ' Column indexes follow the SELECT order (0 empId, 3 Department, 4 dept_name, 20 SSN, 22
        ' JoiningDate, 23 NPI). Reordering the SELECT list would put these headers and hidden
        ' flags on the wrong fields.
        With gridDoctorStuff
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Name"
            .Columns(2).HeaderCell.Value = "Designation"
            .Columns(3).HeaderCell.Value = "Department"
            .Columns(4).HeaderCell.Value = "Speciality"
            .Columns(5).HeaderCell.Value = "Dgree"
            .Columns(6).Visible = False
            .Columns(7).Visible = False
            .Columns(8).Visible = False
            .Columns(9).Visible = False
            .Columns(10).Visible = False
            .Columns(11).Visible = False
            .Columns(12).Visible = False
            .Columns(13).Visible = False
            .Columns(14).HeaderCell.Value = "Designation"
            .Columns(14).Visible = False
            .Columns(15).Visible = False
            .Columns(16).Visible = False
            .Columns(17).Visible = False
            .Columns(18).Visible = False
            .Columns(19).Visible = False
            .Columns(20).HeaderCell.Value = "S.S.N"
            .Columns(21).HeaderCell.Value = "Email"
            .Columns(22).HeaderCell.Value = "Joining Date"
            .Columns(22).DefaultCellStyle.Format = DateFormate
            .Columns(23).Visible = False
        End With

        ' Refills clbDoctors with every id in All_Doctors, ordered by full name, with "-All-"
        ' passed to LoadCombo.
        LoadCombo(clbDoctors, "EMPLOYEES", "select empId as code,EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as name from EMPLOYEES where employees.empId in(" & All_Doctors & ") order by EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname", "-All-", 0)

    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure. It then inserts the employee,
    ''' registers the new id in All_Doctors and resets the form.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim newEmpId As Integer
        Dim DayOffCount As Short
        Dim CheckedDayOff As Windows.Forms.CheckedListBox.CheckedIndexCollection
        Dim i As Short
        Dim Allow_Save As Boolean

        ' In the Basic version, answering Yes opens the registration page in the default browser
        ' and cancels the save. Answering No carries on with the save.
        If MyVersion = Version_Type.Basic Then
            If MsgBox("The number of doctors in this version is only one doctor!, Would you like to register your version now?!", MsgBoxStyle.YesNo + MsgBoxStyle.Information, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
                Exit Sub
            End If
        End If

        Allow_Save = True
        ' The first assignment is always overwritten. A False result from TextValidation stops the
        ' save before any field-specific check.
        Allow_Save = TextValidation(Me)
        If Allow_Save = False Then Exit Sub

        If cmbTitle.SelectedIndex = 0 Then
            Err.SetError(cmbTitle, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If txtFirstname.Text = "" Then
            Err.SetError(txtFirstname, "Cannot leave this Field blank")

            Exit Sub
        End If
        Err.Clear()
        If txtLastName.Text = "" Then
            Err.SetError(txtLastName, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        If cmbDesignation.SelectedIndex = 0 Then
            Err.SetError(cmbDesignation, "Cannot leave this Field blank")
            Exit Sub
        End If
        Err.Clear()
        ' Only for the "Doctor" designation is the speciality checked here. The later check at
        ' cmbSpeciality applies to every designation.
        If cmbDesignation.Text = "Doctor" Then
            If cmbSpeciality.SelectedIndex = 0 Then
                Err.SetError(cmbSpeciality, "Cannot leave this Field blank")

                Exit Sub
            End If
            Err.Clear()
        End If
        If ChkValidEmail(TXTEmail.Text) = False Then
            Err.SetError(TXTEmail, "You have enterd Invalid Email !")
            TXTEmail.Focus()
            TXTEmail.SelectAll()
            Exit Sub
        Else
            Err.Clear()
        End If


        If CmbFrom.Text = "-Select-" Then
            Err.SetError(CmbFrom, "Must select break time")
            Exit Sub
        Else
            Err.Clear()
        End If

        If CmbTo.Text = "-Select-" Then
            Err.SetError(CmbTo, "Must select break time")
            Exit Sub
        Else
            Err.Clear()
        End If

        ' With Option Strict Off, the combo text converts implicitly to Date. Text that cannot be
        ' read as a time raises InvalidCastException here.
        Dim t1 As Date = CmbTo.Text
        Dim t2 As Date = CmbFrom.Text

        ' A break whose start is later than its end is rejected, for example From 13:00 and To
        ' 12:00. Equal times pass.
        If t2 > t1 Then
            MsgBox("Select valid break period!", MsgBoxStyle.Critical, Clinic)
            CmbFrom.Focus()
            Exit Sub
        End If

        ' Index 0 is the placeholder, so a valid week start day has an index of 1 or more. It is
        ' stored shifted down by one.
        If CmbWSDay.SelectedIndex = 0 Then
            Err.SetError(CmbWSDay, "Must select Week Start Day")
            Exit Sub
        Else
            Err.Clear()
        End If

        If cmbSpeciality.SelectedIndex = 0 Then
            Err.SetError(cmbSpeciality, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If

        If cmbdepartment.SelectedIndex = 0 Then
            Err.SetError(cmbdepartment, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If

        DayOff = ""
        DayOffCount = clbWeekdayOff.CheckedItems.Count


        ' With no day checked, the user confirms and DayOff stays "". Exactly seven checked items
        ' are rejected. Any other count is joined below.
        If DayOffCount = 0 Then
            If MsgBox("you have not select any day off,do you want to save anywhere?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.No Then Exit Sub
        ElseIf DayOffCount = 7 Then
            MsgBox("Error Ocurred:All Days Is Day Off", MsgBoxStyle.Critical, Clinic)
            Exit Sub
        Else
            CheckedDayOff = clbWeekdayOff.CheckedIndices
            DayOffCount = CheckedDayOff.Count


            DayOff = ""
            ' The separator goes between indices only, so checked indices 2 and 6 give "2|6" with
            ' no trailing "|".
            For i = 0 To CheckedDayOff.Count - 1
                If i = CheckedDayOff.Count - 1 Then
                    DayOff = DayOff & CheckedDayOff.Item(i).ToString
                Else
                    DayOff = DayOff & CheckedDayOff.Item(i).ToString & "|"
                End If
            Next i
        End If
        ' Dr is closed before State() and the insert on cmd, so the ExecuteReader further down
        ' starts with no earlier reader still open.
        If Not Dr.IsClosed Then Dr.Close()
        State()

        ' OleDb binds "?" markers by position, not by name. The AddWithValue calls below must
        ' follow this column list exactly.
        Sql = "insert into EMPLOYEES(emp_title,emp_firstname,emp_lastname,emp_designation,emp_dept,emp_docdept,emp_degree,emp_starttime,emp_closetime,emp_appointment,emp_dayoff,emp_Break_from,emp_Break_to,Emp_StartDay,Emp_SSN,Emp_email,Emp_JoiningDate,Emp_NPI)" & _
          "values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        Try
            cmd.Parameters.AddWithValue("@emp_title", GetItemData(cmbTitle, -1))
            cmd.Parameters.AddWithValue("@emp_firstname", txtFirstname.Text)
            cmd.Parameters.AddWithValue("@emp_lastname", txtLastName.Text)
            cmd.Parameters.AddWithValue("@emp_designation", GetItemData(cmbDesignation, -1))
            cmd.Parameters.AddWithValue("@emp_dept", GetItemData(cmbSpeciality, -1))
            cmd.Parameters.AddWithValue("@emp_docdept", GetItemData(cmbdepartment, -1))
            cmd.Parameters.AddWithValue("@emp_degree", txtDegree.Text)
            cmd.Parameters.AddWithValue("@emp_starttime", CStr(dtpStartTime.Value))
            cmd.Parameters.AddWithValue("@emp_closetime", CStr(dtpClosingTime.Value))
            ' The appointment choice is stored as its list index in text form; for example, the
            ' default set by clearMe is "1".
            cmd.Parameters.AddWithValue("@emp_appointment", CStr(cmbAppontment.SelectedIndex))
            cmd.Parameters.AddWithValue("@emp_dayoff", DayOff)
            cmd.Parameters.AddWithValue("@emp_Break_from", CmbFrom.Text)
            cmd.Parameters.AddWithValue("@emp_Break_to", CmbTo.Text)
            ' Stores the week start day as zero-based: combo index 1 is saved as 0.
            cmd.Parameters.AddWithValue("@Emp_StartDay", CmbWSDay.SelectedIndex - 1)
            cmd.Parameters.AddWithValue("@Emp_SSN", Trim(TxtSSN.Text))
            cmd.Parameters.AddWithValue("@Emp_email", Trim(TXTEmail.Text))
            ' The joining date is stored as text in LocalFormat, not as a date value.
            cmd.Parameters.AddWithValue("@Emp_JoiningDate", Format(DTPJoin.Value, LocalFormat))
            cmd.Parameters.AddWithValue("@Emp_NPI", txtNPI.Text)
            cmd.ExecuteNonQuery()
        Finally
            ' The shared command's parameters are cleared even if the insert throws, so later
            ' statements on cmd start without leftover parameters.
            cmd.Parameters.Clear()
        End Try
        ' The highest empid after the insert is taken as the new employee's id.
        Sql = "select Max(empid) as Emp_Id From EMPLOYEES"
        cmd.CommandText = Sql
        newEmpId = cmd.ExecuteScalar
        ' Reads the stored list from the Rights row with rightsId 47, so the id is appended to the
        ' saved list rather than only to the in-memory copy.
        Sql = "Select * from Rights where rightsId = 47"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Dr.Read()
        All_Doctors = Dr("All_Doctors")
        ' Appends ",id" to both lists; for example, "3,5" becomes "3,5,9" for new id 9.
        All_Doctors = All_Doctors & "," & newEmpId
        Doctors_Ava.allEmp = Doctors_Ava.allEmp & "," & newEmpId
        Dr.Close()
        ' Writes the extended list back to the same Rights row, so the new doctor passes the empId
        ' IN (...) filters from here on.
        Sql = "update Rights set All_Doctors='" & All_Doctors & "' where rightsId = 47"
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()
        MsgBox(msgSuccess, , msgTitle)
        ' clearMe already calls subGridView, so the grid is loaded twice after a save.
        clearMe()
        subGridView()

    End Sub


End Class
