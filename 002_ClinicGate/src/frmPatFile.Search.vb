' Backs the search, delete and print buttons of the patient-file form, sharing the command cmd,
' the reader Dr, the Sql string and form-level state with the rest of the class. DO_Search builds
' a WHERE clause in SCond from the search controls and either recreates the PatDet view or refills
' PatientRelation, setting NoName so cmdPriList_Click later picks the matching report family.
' cmdDelete_Click removes one patient's rows from dependent tables before the Patient_Details row,
' then the image file. cmdPriPatient_Click loads that patient's photo into a dataset for a Crystal
' Reports subreport. The change and enter handlers enable list printing and disable single-patient
' printing whenever search input changes.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO

Partial Public Class frmPatFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A patientId of 0 exits at once without asking; otherwise nothing is removed unless the user
    ''' answers Yes to the confirmation.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        If patientId = 0 Then
            Exit Sub
        End If
        Dim res As MsgBoxResult
        Dim invoiceList As ArrayList
        ' The confirmation text is msgDeleteCo followed by a fixed description of what will be
        ' removed.
        Dim MsgCaption As String = msgDeleteCo + "Of Selected Patient with his/her Patient Medical ,Patient State and invoices"
        res = MsgBox(MsgCaption, vbYesNo, msgTitle)
        If res = MsgBoxResult.Yes Then
            State()
            ' Rows that refer to the patient are removed first, table by table, each with
            ' patientId concatenated into the statement and State() called before it.
            Sql = "delete * from appointments where app_patientId =" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete * from patient_diseases where patientid =" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete * from Rx where rx_patient =" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete from RXPhotos where patientId=" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            Sql = "delete * from dispense where Patient_Id=" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            Dim i As Int32
            Dim valueInvoice As Object

            invoiceList = New ArrayList
            i = 0

            ' Invoice ids are collected into invoiceList and the reader closed before any delete,
            ' because the same cmd runs the later statements and the reader must be closed before
            ' it is reused.
            State()
            Sql = "Select inv_id from invoices where inv_patientId = " & patientId
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                Do While Dr.Read
                    invoiceList.Add(CType(Dr("inv_id"), Integer))
                Loop
            End If
            Dr.Close()

            ' For each collected invoice, amounts, payments and treatments go before the invoices
            ' rows at the next step; three invoices give nine statements here, with no State()
            ' call inside the loop.
            For i = 0 To invoiceList.Count - 1
                valueInvoice = "Delete * from Inv_amounts where inv_id = " & invoiceList(i)
                cmd.CommandText = valueInvoice
                cmd.ExecuteNonQuery()
                valueInvoice = "Delete * from inv_payments where inv_id = " & invoiceList(i)
                cmd.CommandText = valueInvoice
                cmd.ExecuteNonQuery()
                valueInvoice = "Delete * from inv_treatments where inv_id = " & invoiceList(i)
                cmd.CommandText = valueInvoice
                cmd.ExecuteNonQuery()
            Next

            State()
            Sql = "delete * from invoices where inv_patientId =" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            State()
            ' Patient_Details is removed last, after every other table keyed by this patient.
            Sql = "delete from Patient_Details where patientId=" & patientId
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()


            ' File.Exists returns False for an empty or malformed path, so the delete only runs
            ' when imageCell names an existing file.
            If File.Exists(imageCell) Then
                File.Delete(imageCell)
            End If

            MsgBox("Data Was Deleted Successfuly", MsgBoxStyle.OkOnly, msgTitle)
            clearME()
            gridView()
        Else
            Exit Sub
        End If
        ' Reached only after a confirmed delete, since the No answer leaves the sub.
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
    End Sub

    ''' <summary>
    ''' Enables list printing and disables single-patient printing before refreshing the grid, and
    ''' resets clickS.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False
        gridView()
        clickS = False

    End Sub

    ''' <summary>
    ''' NoName picks the report family: 0 after a PatientRelation search, 1 after a PatDet view
    ''' search. groupType, the Group By choice, 3 means city in the first family and nationality in
    ''' the second, and a groupType above 8 opens no report.
    ''' </summary>
    Private Sub cmdPriList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPriList.Click
        ' groupType is re-read from cmbGroupBy here, replacing the value DO_Search stored, so the
        ' report follows the combo as it is now.
        ReportState()
        groupType = cmbGroupBy.SelectedIndex
        Me.Cursor = Cursors.WaitCursor

        ' Example: NoName = 1 with groupType = 3 shows Patient_NationalityView, while NoName = 0
        ' with groupType = 3 shows Patient_City.
        If NoName = 0 Then
            If groupType = 0 Then
                Gd_Report = ReportsType.PatFileStateName
                frmReport.Show()
            ElseIf groupType = 1 Then
                ' Only this branch clears Gs_SelectionFormula; every other report keeps whatever
                ' value it already holds.
                Gs_SelectionFormula = ""
                Gd_Report = ReportsType.Patient_Doctor
                frmReport.Show()
            ElseIf groupType = 2 Then
                Gd_Report = ReportsType.Patient_Insurance
                frmReport.Show()
            ElseIf groupType = 4 Then
                Gd_Report = ReportsType.Patient_Disease
                frmReport.Show()
            ElseIf groupType = 5 Then
                Gd_Report = ReportsType.Patients_Referral
                frmReport.Show()
            ElseIf groupType = 6 Then
                Gd_Report = ReportsType.Patient_Group
                frmReport.Show()
            ElseIf groupType = 7 Then
                Gd_Report = ReportsType.Genitic
                frmReport.Show()
            ElseIf groupType = 8 Then
                Gd_Report = ReportsType.Country
                frmReport.Show()
            ElseIf groupType = 3 Then
                Gd_Report = ReportsType.Patient_City
                frmReport.Show()
            End If
        Else
            ' This family has no city report: index 3 means nationality here.
            If groupType = 0 Then
                Gd_Report = ReportsType.PatientFile
                frmReport.Show()
            ElseIf groupType = 1 Then
                Gd_Report = ReportsType.Patient_DoctorView
                frmReport.Show()
            ElseIf groupType = 2 Then
                Gd_Report = ReportsType.Patient_InsuranceView
                frmReport.Show()
            ElseIf groupType = 3 Then
                Gd_Report = ReportsType.Patient_NationalityView
                frmReport.Show()
            ElseIf groupType = 4 Then
                Gd_Report = ReportsType.Patient_DiseaseView
                frmReport.Show()
            ElseIf groupType = 5 Then
                Gd_Report = ReportsType.Patient_Referral_view
                frmReport.Show()
            ElseIf groupType = 6 Then
                Gd_Report = ReportsType.Patient_Group_view
                frmReport.Show()
            ElseIf groupType = 7 Then
                Gd_Report = ReportsType.Genitic_view
                frmReport.Show()
            ElseIf groupType = 8 Then
                Gd_Report = ReportsType.Country_view
                frmReport.Show()
            End If
        End If

        ' Reached also when no branch matched, e.g. SelectedIndex -1, so the cursor is restored
        ' even when no report opens.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' SCond is a field that is cleared at the start of each search and then only appended to
    ''' here. It must be empty before each new search, or earlier conditions stay in the WHERE
    ''' clause.
    ''' </summary>
    Private Sub DO_Search()
        ' Both shared strings start empty so a failed or earlier search leaves nothing in the new
        ' clause.
        Gs_SelectionFormula = ""
        SCond = ""
        ' This local patientId hides the patientId used by the other handlers and only holds ids
        ' read from the search combos.
        Dim patientId As Int32
        Dim patientFname As String
        Dim patientLname As String
        Dim colapseSearch As ArrayList
        Dim searchFlag1, searchFlag2, searchFlag3, searchFlag4, searchFlag5, searchFlag6, searchFlag7, searchFlag8, searchFlag9 As Boolean

        ' cmbSePatient index 0 matches first and last name exactly, 1 matches a first-name prefix,
        ' 2 a last-name prefix, 3 a prefix of either; single quotes are doubled, so O'Neil becomes
        ' O''Neil inside the literal.
        If cmbSePatient.SelectedIndex = 0 Then
            ' If either box is blank, no name condition is added at all.
            If Trim(txtSePatient.Text) = "" Or Trim(PatLastName.Text) = "" Then
                searchFlag1 = False
            Else
                patientFname = Replace(Trim(txtSePatient.Text), "'", "''")
                patientLname = Replace(Trim(PatLastName.Text), "'", "''")
                searchFlag1 = True
                If searchFlag1 = True Then
                    ' SCond was just cleared, so the first name condition always takes the "where"
                    ' branch.
                    If SCond = "" Then
                        SCond = "where patient_firstname = '" & patientFname & "' and patient_lastname = '" & patientLname & "' "
                    Else
                        SCond = SCond & " and patient_firstname = '" & patientFname & "' and patient_lastname = '" & patientLname & " '"
                    End If
                End If
            End If
        ElseIf cmbSePatient.SelectedIndex = 1 Then
            If Trim(txtSePatient.Text) = "" Then
                searchFlag2 = False
            Else
                If SCond = "" Then
                    SCond = "where patient_firstname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%'"
                Else
                    SCond = SCond & " and patient_firstname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%'"
                End If
                searchFlag2 = True
            End If
        ElseIf cmbSePatient.SelectedIndex = 2 Then
            If Trim(txtSePatient.Text) = "" Then
                searchFlag3 = False
            Else
                If SCond = "" Then
                    SCond = "where patient_lastname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%' "
                Else
                    SCond = SCond & " and patient_lastname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%' "
                End If
                searchFlag3 = True
            End If
        ElseIf cmbSePatient.SelectedIndex = 3 Then
            If Trim(txtSePatient.Text) = "" Then
                searchFlag4 = False
            Else
                If SCond = "" Then
                    SCond = "where (patient_firstname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%' or patient_lastname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%')"
                Else
                    SCond = SCond & " and (patient_firstname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%' or patient_lastname like '" & Replace(Trim(txtSePatient.Text), "'", "''") & "%')"
                End If
                searchFlag4 = True
            End If
        End If

        ' Index 0 or no selection still adds a condition, limiting doctors to allEmp; so every
        ' search has a doctor condition and SCond never ends up empty.
        If cmbSeDoctor.SelectedIndex > 0 Then
            searchFlag6 = True
            ' The id comes from GetItemData for the selected doctor and is compared to
            ' patient_doctor.
            patientId = GetItemData(cmbSeDoctor, -1)
            If searchFlag6 = True Then
                If SCond = "" Then
                    SCond = "where Patient_doctor = " & patientId
                Else
                    SCond = SCond & " and patient_doctor = " & patientId
                End If
            End If
        Else
            searchFlag6 = False
            If SCond = "" Then
                SCond = "where patient_doctor in (" & allEmp & ")"
            Else
                SCond = SCond & " and patient_doctor in (" & allEmp & ")"
            End If
        End If

        ' Group, insurance, sex and country add a condition only when an item past index 0 is
        ' chosen; index 0 adds nothing.
        If cmbSeGroup.SelectedIndex > 0 Then
            searchFlag7 = True
            patientId = GetItemData(cmbSeGroup, -1)
            If searchFlag7 = True Then
                If SCond = "" Then
                    SCond = "where patient_group = " & patientId
                Else
                    SCond = SCond & " and patient_group = " & patientId
                End If
            End If
        Else
            searchFlag7 = False
        End If

        If cmbSeInsuCo.SelectedIndex > 0 Then
            searchFlag8 = True
            patientId = GetItemData(cmbSeInsuCo, -1)
            If searchFlag8 = True Then
                If SCond = "" Then
                    SCond = "where patient_insurance = " & patientId
                Else
                    SCond = SCond & " and patient_insurance = " & patientId
                End If
            End If
        Else
            searchFlag8 = False
        End If

        If cmbSeSex.SelectedIndex > 0 Then
            searchFlag9 = True
            patientId = GetItemData(cmbSeSex, -1)
            If searchFlag9 = True Then
                If SCond = "" Then
                    SCond = "where patient_sex = " & patientId
                Else
                    SCond = SCond & " and patient_sex = " & patientId
                End If
            End If
        Else
            searchFlag9 = False
        End If

        If cmbSeCountry.SelectedIndex > 0 Then

            searchFlag5 = True
            patientId = GetItemData(cmbSeCountry, -1)
            If searchFlag5 = True Then
                If SCond = "" Then
                    SCond = "where patient_country = " & patientId
                Else
                    SCond = SCond & " and patient_country = " & patientId
                End If
            End If
        Else
            searchFlag5 = False
        End If

        ' groupType is 0 both for no selection and for the first item.
        If cmbGroupBy.SelectedIndex > 0 Then
            groupType = cmbGroupBy.SelectedIndex
        Else
            groupType = 0
        End If

        ' A prefix search picks NameS 1, 2 or 3, and no flag at all picks 4; both go on to the
        ' PatientRelation path. An exact name or any combo filter without a prefix search takes
        ' the view path. Example: prefix "Al" with doctor 7 gives SCond "where patient_firstname
        ' like 'Al%' and patient_doctor = 7" and NameS 1.
        If searchFlag2 = True Then
            NameS = 1
        ElseIf searchFlag3 = True Then
            NameS = 2
        ElseIf searchFlag4 = True Then
            NameS = 3
        ElseIf searchFlag1 = False And searchFlag2 = False And searchFlag3 = False And searchFlag4 = False And searchFlag6 = False And searchFlag7 = False And searchFlag8 = False And searchFlag9 = False And searchFlag5 = False Then
            NameS = 4
        Else
            ' NoName = 1 tells cmdPriList_Click to use the view-based reports.
            NoName = 1
            Sql = SelectQ & SCond
            cmd.CommandText = Sql
            Dr = cmd.ExecuteReader
            ' The reader is closed before reuse of cmd, then PatDet is dropped and recreated from
            ' the same SELECT and WHERE; with no rows the view keeps its previous definition.
            If Dr.HasRows Then
                If Not Dr.IsClosed Then
                    Dr.Close()
                End If
                Sql = "Drop view PatDet"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                SelectQ1 = "create view PatDet as " & SelectQ & SCond
                cmd.CommandText = SelectQ1
                cmd.ExecuteNonQuery()
            Else
                MsgBox("Sorry, Your Search was Failed. Try Again Later  .... ", MsgBoxStyle.Information, Clinic)
                txtSePatient.Focus()
                Dr.Close()
                SCond = ""
                Gs_SelectionFormula = ""
                Exit Sub
            End If
            ' Leaves so the PatientRelation path below does not also run.
            Exit Sub
        End If

        ' NoName = 0 selects the relation-based report family in cmdPriList_Click.
        NoName = 0
        colapseSearch = New ArrayList

        Sql = SelectQ & SCond
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        If Dr.HasRows Then
            Do While Dr.Read()
                patientId = Dr("patientId")
                colapseSearch.Add(patientId)
            Loop
            Dr.Close()
            ' Rows with RelId 0 through 4 are all removed, so PatientRelation then holds only this
            ' search's matches.
            Sql = "Delete * from PatientRelation where RelId = " & 0
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Sql = "Delete * from PatientRelation where RelId = " & 1
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Sql = "Delete * from PatientRelation where RelId = " & 2
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Sql = "Delete * from PatientRelation where RelId = " & 3
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Sql = "Delete * from PatientRelation where RelId = " & 4
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            Dim i As Int32
            For i = 0 To colapseSearch.Count - 1
                ' One row per match, tagged with NameS; twelve matches on a first-name prefix give
                ' twelve rows with RelID 1.
                Sql = "insert into PatientRelation(RelID,patientId) values (" & NameS & "," & colapseSearch.Item(i) & ")"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next
        Else
            ' On no match the shared SCond, NameS and Gs_SelectionFormula are reset and focus
            ' returns to the name box.
            MsgBox("Sorry, Your Search was Failed. Try Again Later  .... ", MsgBoxStyle.Information, Clinic)
            txtSePatient.Focus()
            Dr.Close()
            SCond = ""
            searchFlag1 = False
            searchFlag2 = False
            searchFlag3 = False
            searchFlag4 = False
            searchFlag6 = False
            searchFlag7 = False
            searchFlag8 = False
            searchFlag9 = False
            searchFlag5 = False
            NameS = 0
            Gs_SelectionFormula = ""
        End If


    End Sub

    ''' <summary>
    ''' Builds the single-patient report: reads the photo path for the file number in txtFile, loads
    ''' that image as bytes into a one-row dataset and binds it to a subreport.
    ''' </summary>
    Private Sub cmdPriPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPriPatient.Click
        ReportState()
        Me.Cursor = Cursors.WaitCursor

        Gs_SelectionFormula = ""
        State()

        ' Dr may still be open from an earlier call and must be closed before cmd runs another
        ' reader.
        If Not Dr.IsClosed Then
            Dr.Close()
        End If
        ' If several rows match the file number, the loop keeps the last row's image path.
        Sql = "select PATIENT_DETAILS.patient_image from PATIENT_DETAILS where patient_regno='" & Replace(txtFile.Text, "'", "''") & "'"
        cmd.CommandText = Sql
        Dr = cmd.ExecuteReader
        Dim img As String = ""
        Do While Dr.Read()
            img = Dr(0).ToString
        Loop

        ' A stored "0" or empty path falls back to null.jpg under the application folder; the two
        ' stock photo paths are relative and get the base directory prefixed; any other value is
        ' opened as stored.
        If img = "0" Or img = "" Then
            img = AppDomain.CurrentDomain.BaseDirectory & "\Images\null.jpg"
        End If
        If img = "Images\PatPhoto\man.jpg" Or img = "Images\PatPhoto\female photo.jpg" Then
            img = AppDomain.CurrentDomain.BaseDirectory & img
        End If

        ' The whole image file is read into memory; FileStream throws FileNotFoundException if the
        ' path does not exist.
        Dim fs As New FileStream(img, FileMode.Open, FileAccess.Read)
        Dim br As New BinaryReader(fs)
        Dim photo As Byte() = br.ReadBytes(fs.Length)

        ' A one-row table named phototo with a single byte-array column pho carries the image to
        ' the subreport.
        Dim dtable As New DataTable
        dtable.TableName = "phototo"
        dtable.Columns.Add("pho", Type.GetType("System.Byte[]"))
        Dim photoRow As DataRow = dtable.NewRow
        photoRow(0) = photo
        dtable.Rows.Add(photoRow)

        br = Nothing
        fs.Close()
        fs = Nothing

        Dim ds As New DataSet
        ds.Tables.Add(dtable)
        ' The schema file is rewritten on every print, under the database folder of the
        ' application.
        ds.WriteXmlSchema(AppDomain.CurrentDomain.BaseDirectory & "\database\DSphoto.xsd")


        Me.Cursor = Cursors.WaitCursor

        Dim rpt As New crptPatientInfo
        ' Only subreport crpttest.rpt gets the dataset; the main report's tables get the logon
        ' info and location set below.
        rpt.OpenSubreport("crpttest.rpt").SetDataSource(ds)

        Dim CR As New ConnectionInfo
        Dim rptTables As Tables
        Dim rptTable As Table
        Dim rptTableLogoninfos As New TableLogOnInfos
        Dim currTableLogoninfo As New TableLogOnInfo

        ' Only DatabaseName is set on the connection info.
        With CR
            .DatabaseName = "BCG08.mdb"
        End With

        ' Set the report tables
        rptTables = rpt.Database.Tables

        ' Apply the database info to each table in the report
        For Each rptTable In rptTables
            currTableLogoninfo = rptTable.LogOnInfo
            currTableLogoninfo.ConnectionInfo = CR
            rptTable.ApplyLogOnInfo(currTableLogoninfo)
        Next

        Dim t As Object
        ' t is typed Object, so Location is set through late binding on each report table.
        For Each t In rpt.Database.Tables

            t.Location = appPath


        Next

        ' The formula uses the form-level patientId and is set in Gs_SelectionFormula, not on rpt
        ' itself.
        Gs_SelectionFormula = "{PATIENT_DETAILS.patientId}=" & patientId

        frmphotoreport.CrystalReportViewer1.ReportSource = rpt
        frmphotoreport.Text = "Patient File"
        frmphotoreport.Show()

        Me.Cursor = Cursors.Default


    End Sub

    ''' <summary>
    ''' The first event only sets firstLoad1 before applying the layout; in both branches index 0
    ''' shows the last-name box and narrows txtSePatient to 95, while other indexes hide and clear
    ''' it and widen txtSePatient to 191, the string widths being converted to integers.
    ''' </summary>
    Private Sub cmbSePatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSePatient.SelectedIndexChanged

        If firstLoad1 = 0 Then
            firstLoad1 = 1
            If cmbSePatient.SelectedIndex = 0 Then
                PatLastName.Visible = True
                txtSePatient.Width = "95"
                PatLastName.Visible = True
            Else
                clickS = False
                PatLastName.Visible = False
                txtSePatient.Width = "191"
                PatLastName.Text = ""
            End If
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        Else
            If cmbSePatient.SelectedIndex = 0 Then
                PatLastName.Visible = True
                txtSePatient.Width = "95"
                txtSePatient.Enabled = True
            Else
                clickS = False
                PatLastName.Visible = False
                txtSePatient.Width = "191"
                PatLastName.Text = ""
            End If
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The first change event of each search combo only sets its firstLoad flag; later changes
    ''' enable list printing and disable single-patient printing.
    ''' </summary>
    Private Sub cmbSeDoctor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeDoctor.SelectedIndexChanged

        If firstLoad2 = 0 Then
            firstLoad2 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    Private Sub cmbSeGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeGroup.SelectedIndexChanged

        If firstLoad3 = 0 Then
            firstLoad3 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    Private Sub cmbSeInsuCo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeInsuCo.SelectedIndexChanged

        If firstLoad4 = 0 Then
            firstLoad4 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    Private Sub cmbSeSex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeSex.SelectedIndexChanged

        If firstLoad5 = 0 Then
            firstLoad5 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    Private Sub cmbSeCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeCountry.SelectedIndexChanged

        If firstLoad6 = 0 Then
            firstLoad6 = 1
        Else
            cmdPriList.Enabled = True
            cmdPriPatient.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Entering the name box counts as a new search, so list printing is enabled and single-patient
    ''' printing disabled.
    ''' </summary>
    Private Sub txtSePatient_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSePatient.Enter

        cmdPriList.Enabled = True
        cmdPriPatient.Enabled = False

    End Sub

End Class
