' Sets up a form for maintaining employee records, with lookups for titles, designations,
' departments, employees and a holidays grid. Everything happens in the Load handler. It validates
' the form through a shared routine and removes one tab in Clinic mode. It then sets default
' times, colours the command buttons and fills every lookup combo before resetting the inputs and
' building both grids. Delete starts disabled, and closing the form runs an empty FormClosed
' handler.
Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-style control fields; WithEvents lets event handlers bind to them through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panse_Doc As System.Windows.Forms.Panel
    Friend WithEvents gridse_Doc As System.Windows.Forms.DataGridView
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelete As System.Windows.Forms.PictureBox
    Friend WithEvents PicAddNew As System.Windows.Forms.PictureBox
    Friend WithEvents CmbWSDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DTPJoin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TXTEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TxtSSN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbdepartment As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmbSeDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmbDoctor As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents pAdd As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents nCurr As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnDepartment As System.Windows.Forms.Button
    Friend WithEvents DCurr As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents btnSpecialty As System.Windows.Forms.Button
    Friend WithEvents SCurr As System.Windows.Forms.TextBox
    Friend WithEvents txtNPI As System.Windows.Forms.TextBox

    Private Sub frmDoctorStuff_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    Private Sub frmDoctorStuff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs first so the shared form-wide routine sees the controls before any values are
        ' loaded into them.
        Call MainModule.FormValidate(Me)
        ' In Clinic mode the tab at index 2 is dropped. Tabs after it shift down one index, so
        ' later code must not address tabs by their original positions.
        If MoSch.MyNameIs = MoSch.MyName.Clinic Then
            TabControl1.Controls.Remove(TabControl1.TabPages(2))
        End If
        ' Today.AddHours on midnight gives today's date at 08:00 here and at 18:00 on the next
        ' line, so both pickers start at those times.
        dtpStartTime.Value = Today.AddHours(8)
        dtpClosingTime.Value = Today.AddHours(18)

        ' Both button groups take their colours from the shared colors set, so matching actions
        ' look the same on every tab.
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = colors.cmd_close
        cmdDelete.BackColor = colors.cmd_delete
        cmdSearch.BackColor = colors.cmd_search
        cmdPrint.BackColor = colors.cmd_print

        cmdhoclear.BackColor = colors.cmd_clear
        cmdholdel.BackColor = colors.cmd_delete
        cmdholedit.BackColor = colors.cmd_edit
        cmdholsave.BackColor = colors.cmd_save

        ' Each query aliases its columns as code and name for the shared loader, and adds a
        ' placeholder entry. Passing 0 the same way throughout keeps every combo consistent.
        RMadule.LoadCombo(cmbTitle, "TITLES", "select TitleId as code,Title as name from TITLES order by Title", "-- Select --", 0)
        RMadule.LoadCombo(cmbDesignation, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)
        ' Departments are filtered by MainModule.SType, spliced into the SQL text, so the two
        ' department combos only list rows for the current type.
        RMadule.LoadCombo(cmbSpeciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & MainModule.SType & " order by dept_name", "-- Select --", 0)

        RMadule.LoadCombo(cmbDesiSearch, "DESIGNATIONS", "select desigId as code,desig_name as name from DESIGNATIONS order by desig_name", "-- Select --", 0)
        RMadule.LoadCombo(cmbSpeSearch, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & MainModule.SType & " order by dept_name", "-- Select --", 0)

        ' This query has no ORDER BY, unlike the others, so the database decides the row order of
        ' these two combos.
        RMadule.LoadCombo(cmbdepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments where SType=" & MainModule.SType & "", "--Select--", 0)
        RMadule.LoadCombo(cmbSeDepartment, "DoctorDepartments", "Select ID as code,Department as name From DoctorDepartments where SType=" & MainModule.SType & "", "--Select--", 0)


        RMadule.LoadCombo(cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES order by emp_firstname", "-Select-", 0)


        ' Selects the first entry before clearMe runs, so the reset starts from a known selection.
        CmbWSDay.SelectedIndex = 0
        ' Runs after every combo is loaded, so the reset acts on filled lists rather than empty
        ' ones.
        Call clearMe()
        Call subGridView()
        Dim i
        ' Unticks every weekday-off item. For a list of 7 items, i runs from 0 to 6.
        For i = 0 To clbWeekdayOff.Items.Count - 1
            clbWeekdayOff.SetItemChecked(i, False)
        Next
        ' The IN list is built from the text of Doctors_Ava.allEmp, so only those employee ids
        ' appear. Rows are ordered by the same first-plus-last name expression that is shown.
        RMadule.LoadCombo(clbDoctors, "EMPLOYEES", "select empId as code,EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname as name from EMPLOYEES where employees.empId in(" & Doctors_Ava.allEmp & ")  order by EMPLOYEES.emp_firstname+' '+EMPLOYEES.emp_lastname", "-All-", 0)

        ' Gives the three date pickers the shared display format.
        Call MainModule.ApplyFormat(Dtpickerfrom)
        Call MainModule.ApplyFormat(Dtpickerto)
        Call MainModule.ApplyFormat(DTPJoin)

        ' Builds the holidays grid after the main grid, so both grids are ready when the form
        ' appears.
        Call HolidaysGrid()
        ' Delete starts disabled, so nothing can be deleted when the form opens.
        cmdDelete.Enabled = False
    End Sub


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closing raises FormClosed, whose handler above does nothing, so no extra work runs on
        ' close.
        Me.Close()

    End Sub

End Class
