' Prepares the patient file form for entry and search. The load handler colours the buttons,
' formats the date pickers, fills the entry and search combo boxes from lookup tables and clears
' the grid and search state. It then calls loadClinicData, which reads the setup row to choose how
' file numbers are made, fills in the first number and shows the grid. FLoad stays True for the
' whole load and is set back to False at the last step. Closing the form clears the shared
' selection formula.
#Region "Imports"

Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

#End Region

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    ''' <summary>
    ''' Base query for the patient grid, set at each load to select every column of Patient_Details.
    ''' </summary>
    Dim SelectQ As String

#End Region

#Region "Form Events"

    Private Sub frmPatFile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The formula is held on RMadule rather than on this form, so it lasts beyond the form;
        ' clearing it on close leaves it empty for the next user.
        RMadule.Gs_SelectionFormula = ""
    End Sub

#Region "FormLoad"

    Private Sub frmPatFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stays True until the end of this handler, so code that checks FLoad can tell the
        ' SelectedIndex assignments made here from changes the user makes.
        FLoad = True

        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = Color.White
        cmdSearch.BackColor = colors.cmd_search
        cmdPriList.BackColor = colors.cmd_print
        cmdPriPatient.BackColor = colors.cmd_print
        cmdDelete.BackColor = colors.cmd_delete
        cmdgr.BackColor = colors.cmd_print

        ApplyFormat(dtpBirth)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)

        'ComboBox
        RMadule.LoadComboAdd(cmbGroup, "groubs", "select groub_id as code,groub_name as name from groubs order by groub_name", "-Select-", "-Add New-", 0)
        ' Every query aliases its key to code and its text to name; LoadComboAdd also takes a
        ' "-Add New-" entry, while LoadCombo takes only the first-entry text.
        RMadule.LoadCombo(cmbSex, "sex", "select sexid as code,sex as name from sex order by sex", "Select", 0)
        RMadule.LoadCombo(cmbTitle, "TITLES", "select TitleId as code,Title as name from TITLES order by Title", "Select", 0)
        RMadule.LoadCombo(cmbCountry, "Country", "select locationId as code,location as name from Country order by location", "-Select-", 0)
        RMadule.LoadCombo(cmbNationality, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        ' Doctors_Ava.allEmp is pasted into the IN clause as text, so it has to be a
        ' comma-separated list of ids.
        RMadule.LoadComboAdd(cmbDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")   order by emp_firstname", "-Select-", "-Add New-", 0)
        RMadule.LoadComboAdd(cmbInsurance, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", "-Add New-", 0)
        RMadule.LoadComboAdd(cmbReferral, "Referral", "select refId as code,ref_name as name from Referral order by ref_name", "-Select-", "-Add New-", 0)
        ' The disease list's first entry is "Select All" rather than a placeholder.
        RMadule.LoadCombo(clbDisease, "DISEASES", "select diseaseId as code,disease_name as name from DISEASES order by disease_name", "Select All", 0)
        RMadule.LoadCombo(cmbmarital, "Marital_status", "select Id as code,Marital as name from Marital_status order by Marital", "-Select-", 0)
        RMadule.LoadCombo(Cmbrelation, "Relation_Ins", "select Id as code,Relation as name from Relation_Ins order by Relation", "-Select-", 0)
        RMadule.LoadCombo(CmbOtherStatus, "Other_Status", "select Id as code,Status as name from Other_Status order by Status", "-Select-", 0)

        'grid settings
        SelectQ = "Select * from Patient_Details "
        ' Search condition, firstLoad counters and NameS go back to zero on every load, not just
        ' the first.
        SCond = ""
        firstLoad1 = 0
        firstLoad2 = 0
        firstLoad3 = 0
        firstLoad4 = 0
        firstLoad5 = 0
        firstLoad6 = 0
        firstLoad7 = 0
        NameS = 0

        RMadule.LoadComboAdd(cmbGenitic, "Genitic", "select id as code,Genitic as name from Genitic order by Genitic", "-Select-", "-Add New-", 0)
        ' The search combos read the same tables as the entry combos but have no "-Add New-"
        ' entry; cmbSeCountry reads PATIENT_NATIONALITY, not Country.
        RMadule.LoadCombo(cmbSeDoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2  And empId In (" & Doctors_Ava.allEmp & ") order by emp_firstname", "-Select-", 0)
        RMadule.LoadCombo(cmbSeGroup, "groubs", "select groub_id as code,groub_name as name from groubs order by groub_name", "-Select-", 0)
        RMadule.LoadCombo(cmbSeInsuCo, "Patient_Insurances", "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name", "-Select-", 0)
        RMadule.LoadCombo(cmbSeSex, "sex", "select sexid as code,sex as name from sex order by sex", "-Select-", 0)
        RMadule.LoadCombo(cmbSeCountry, "PATIENT_NATIONALITY", "select locationId as code,location as name from PATIENT_NATIONALITY order by location", "-Select-", 0)
        loadClinicData()
        Cmbgraph.SelectedIndex = 0
        ' FormValidate runs after loadClinicData, and the Delete and Edit states below are set
        ' after it, so they have the final say.
        FormValidate(Me)
        cmdDelete.Enabled = False
        cmdEdit.Enabled = False
        ' Insurance and group stay locked when the matching MoSch access flag is False.
        If Not MoSch.Access_Insurance Then cmbInsurance.Enabled = False
        If Not MoSch.Access_Providers Then cmbGroup.Enabled = False
        Button4.Visible = False
        Button3.Visible = False
        ApplyFormat(dtpBirth)
        ApplyFormat(Dtfrom)
        ApplyFormat(Dtto)
        cmbrec.SelectedIndex = 1
        cmbpn.SelectedIndex = 1
        FLoad = False
    End Sub
    ''' <summary>
    ''' Reads the setup table's file-number settings, then sets the search controls, grid and button
    ''' states for a new record.
    ''' </summary>
    Private Sub loadClinicData()
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader

        ' Only the first setup row is read; with no rows, the mode falls back to FileNoNone with
        ' an empty prefix.
        Dr.Read()
        If (Dr.HasRows) Then
            Gd_Patient_File_No = Dr("setup_patient_file_no")
            Gs_Patient_File_Prefix = Dr("setup_patient_file_prefix")

        Else
            Gd_Patient_File_No = FileNoType.FileNoNone
            Gs_Patient_File_Prefix = ""
        End If
        ' The file number can be typed in only in manual mode; in any other mode the box shows the
        ' generated value and cannot be edited.
        txtFile.Enabled = Gd_Patient_File_No = FileNoType.FileNoManual
        ' The generator is given the table and column that hold file numbers,
        ' patient_details.patient_regno, together with the mode and prefix.
        txtFile.Text = Gfn_GenerateFileNo("patient_details", "patient_regno", Gd_Patient_File_No, Gs_Patient_File_Prefix)


        CL_DateFormat(dtpBirth)
        CL_DateFormat(dtpEntry)

        cmbSePatient.SelectedIndex = 1
        cmbGroupBy.SelectedIndex = 0
        ' With cmbSePatient on index 1, a single 191-wide search box is shown and the separate
        ' last-name box is hidden.
        txtSePatient.Width = 191
        txtSePatient.Visible = True
        PatLastName.Visible = False
        gridView()
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        ' Printing the list is allowed at once, but printing one patient stays off because no
        ' patient is loaded yet.
        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False
    End Sub

#End Region

#End Region


End Class
