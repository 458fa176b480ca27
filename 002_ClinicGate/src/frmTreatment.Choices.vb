' Event handlers for the treatment form's pricing and filter controls, kept in step with one
' another. The price boxes are filtered through checkDouble as they are typed. Radio pairs switch
' each of the insurance and group sections between a fixed price and a percentage. Choosing an
' insurer or group reads its stored percentage back from Treatments through the shared cmd and Dr.
' The search combos and checked lists refresh the grid or reload dependent lists, and cmdPrint
' picks a report type before opening frmReport.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    Private Sub txtPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.TextChanged
        ' Whatever checkDouble returns replaces the typed text; when that differs from the current
        ' text the assignment raises TextChanged again, so checkDouble must give back its own
        ' input unchanged on a second pass.
        txtPrice.Text = checkDouble(txtPrice.Text)
    End Sub
    Private Sub cbInsPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbInsPrice.CheckedChanged
        cbInsPriceSub()
    End Sub
    Private Sub cbGroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroups.CheckedChanged
        cbGroupsSub()
    End Sub
    ''' <summary>
    ''' Fixed-price mode for insurance: the percent box is reset to "0" and the apply-to-all box is
    ''' cleared and locked, so "all" can only be set while the percentage radio is chosen.
    ''' </summary>
    Private Sub rbInsPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInsPrice.CheckedChanged
        If rbInsPrice.Checked Then
            txtInsPrice.Visible = True
            txtInsPrice.Enabled = True
            txtInsPercent.Text = "0"
            cbInsAll.Checked = False
            cbInsAll.Enabled = False
        Else
            txtInsPrice.Visible = False
            txtInsPrice.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Percentage mode for insurance clears the fixed price and unlocks the apply-to-all box, which
    ''' is the reverse of rbInsPrice_CheckedChanged.
    ''' </summary>
    Private Sub rbInsPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInsPercent.CheckedChanged
        If rbInsPercent.Checked Then
            txtInsPercent.Visible = True
            txtInsPercent.Enabled = True
            txtInsPrice.Text = ""
            cbInsAll.Enabled = True
        Else
            txtInsPercent.Visible = False
            txtInsPercent.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same fixed-price rules as rbInsPrice_CheckedChanged, applied to the group section's boxes
    ''' and its apply-to-all box.
    ''' </summary>
    Private Sub rbGroPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGroPrice.CheckedChanged
        If rbGroPrice.Checked Then
            txtGroPrice.Visible = True
            txtGroPrice.Enabled = True
            txtGroPercent.Text = "0"
            cbGroupsAll.Checked = False
            cbGroupsAll.Enabled = False
        Else
            txtGroPrice.Visible = False
            txtGroPrice.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Percentage mode for groups: the fixed group price is cleared and the group apply-to-all box
    ''' is unlocked.
    ''' </summary>
    Private Sub rbGroPercent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGroPercent.CheckedChanged
        If rbGroPercent.Checked Then
            txtGroPercent.Visible = True
            txtGroPercent.Enabled = True
            txtGroPrice.Text = ""
            cbGroupsAll.Enabled = True
        Else
            txtGroPercent.Visible = False
            txtGroPercent.Enabled = False
        End If
    End Sub
    Private Sub cbTax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' ReportState and the empty selection formula are set first, and the grid is rebuilt under a
    ''' wait cursor before the report form opens; the cursor goes back to default only after
    ''' frmReport.Show returns.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()
        Gs_SelectionFormula = ""

        Me.Cursor = Cursors.WaitCursor
        subGridView()
        ' grtype is set to 0 just before the chain, so the first branch is the one taken and
        ' Gd_Report becomes ReportsType.Treatment before frmReport is shown.
        grtype = 0
        If grtype = 0 Then
            Gd_Report = ReportsType.Treatment
        ElseIf grtype = 1 Then
            Gd_Report = ReportsType.TreatmentTR
        ElseIf grtype = 2 Then
            Gd_Report = ReportsType.TreatmentINC
        ElseIf grtype = 3 Then
            Gd_Report = ReportsType.Treatmentspec

        ElseIf grtype = 4 Then
            Gd_Report = ReportsType.TreatmentGR
        End If

        Call frmReport.Show()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub clbSpiciality_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clbSpiciality.SelectedIndexChanged
        ' Counts the checked entries from index 1 upward and sets item 0 to match whether that
        ' count equals the item count; any exception raised while counting or setting is
        ' swallowed.
        Try

            Dim i, c As Object
            c = 0
            For i = 1 To clbSpiciality.Items.Count
                If clbSpiciality.GetItemChecked(i) = True Then c = c + 1
            Next
            If clbSpiciality.Items.Count = c Then
                clbSpiciality.SetItemChecked(0, True)
            Else
                clbSpiciality.SetItemChecked(0, False)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Label8 and Label7 work as a pair over the speciality list: depending on Label8's text, every
    ''' item is either unchecked (Label7 shown) or checked (Label8 kept).
    ''' </summary>
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim j, i As Object
        If Label8.Text <> "Check All" Then
            For j = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(j, False)
            Next
            Label7.Visible = True
            Label8.Visible = False
        Else
            ' The visibility lines sit inside this loop, so with an empty list neither label
            ' changes.
            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, True)
                Label8.Visible = True
                Label7.Visible = False
            Next
        End If
    End Sub
    Private Sub cmbSeGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeGroups.SelectedIndexChanged
        subGridView()
    End Sub
    Private Sub cmbSeIns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeIns.SelectedIndexChanged
        subGridView()
    End Sub
    Private Sub txtInsPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsPrice.TextChanged
        txtInsPrice.Text = checkDouble(txtInsPrice.Text)
    End Sub
    Private Sub txtInsPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInsPercent.TextChanged
        txtInsPercent.Text = checkDouble(txtInsPercent.Text)
    End Sub
    Private Sub txtGroPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroPrice.TextChanged
        txtGroPrice.Text = checkDouble(txtGroPrice.Text)
    End Sub
    Private Sub txtGroPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGroPercent.TextChanged
        txtGroPercent.Text = checkDouble(txtGroPercent.Text)
    End Sub
    Private Sub Alias1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        checkChars(sender, 0, 4)
        sender.Text = UCase(sender.Text)
    End Sub
    Private Sub Alias2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        checkChars(sender, 0, 4)
        sender.Text = UCase(sender.Text)
    End Sub
    Private Sub txtTreatment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTreatment.TextChanged
        ' While iPut is set, the text is changed without passing through checkChars.
        If iPut Then Return
        checkChars(txtTreatment, 1, txtTreatment.Text.Length)
    End Sub
    Private Sub txtTreatment_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTreatment.Leave
        ' Upper-casing is done on leaving the box rather than on every keystroke.
        txtTreatment.Text = upper(txtTreatment.Text)
    End Sub
    Private Sub cmbIns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIns.SelectedIndexChanged
        ' Reads only the first Treatments row for the selected insurer. When insAll is 1 and
        ' insPercent is non-zero, say 15, the box shows "15", the percentage radio is chosen and
        ' apply-to-all is ticked. A zero percent leaves the form as it is, and with no row the
        ' section is cleared and both modes are unselected.
        State()
        Dim Ins, per As Integer
        Dim prI As Double
        cmd.CommandText = "select insAll,insPercent from Treatments where inscompany= " & GetItemData(cmbIns)
        Dr = cmd.ExecuteReader()
        Dr.Read()
        If Dr.HasRows Then
            Ins = Dr.Item("insAll")
            prI = Dr.Item("insPercent")

            If Ins = 1 Then
                If prI = 0 Then

                Else
                    ' The Double is converted to text implicitly, and the new text then passes
                    ' through txtInsPercent_TextChanged.
                    txtInsPercent.Text = prI
                    txtInsPercent.Visible = True
                    ' Checking the radio first runs rbInsPercent_CheckedChanged, which unlocks
                    ' cbInsAll, so the tick on the next line is set on an enabled box.
                    rbInsPercent.Checked = True
                    cbInsAll.Checked = True
                End If
            End If
        Else
            txtInsPercent.Text = ""
            txtInsPrice.Visible = False
            txtInsPercent.Visible = False
            rbInsPrice.Checked = False
            rbInsPercent.Checked = False
            cbInsAll.Checked = False
        End If
    End Sub
    Private Sub cmbGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroups.SelectedIndexChanged
        ' Unlike the insurance handler this walks every row for the group, so the last row with
        ' groupAll 1 and a non-zero percent wins. For rows (1,10), (0,0), (1,20) the box ends at
        ' "20".
        State()
        Dim Ins, per As Integer
        Dim prI As Double
        cmd.CommandText = "select groupAll,groupPercent from Treatments where gropCo= " & GetItemData(cmbGroups)
        Dr = cmd.ExecuteReader()
        Dr.Read()
        If Dr.HasRows Then
            Do
                Ins = Dr.Item("groupAll")
                prI = Dr.Item("groupPercent")
                If Ins = 1 Then
                    If prI = 0 Then

                    Else
                        txtGroPercent.Text = prI
                        txtGroPercent.Visible = True
                        rbGroPercent.Checked = True
                        cbGroupsAll.Checked = True
                    End If
                End If
            Loop While Dr.Read()
        Else
            txtGroPercent.Text = ""
            txtGroPrice.Visible = False
            txtGroPercent.Visible = False
            rbGroPrice.Checked = False
            rbGroPercent.Checked = False
            cbGroupsAll.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Label8_Click for the speciality list: unless Label7 reads "UnCheck All", every
    ''' item is checked and Label8 is shown.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Dim j, i As Object
        If Label7.Text <> "UnCheck All" Then
            For j = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(j, True)
            Next
            Label8.Visible = True
            Label7.Visible = False
        Else
            For i = 0 To clbSpiciality.Items.Count - 1
                clbSpiciality.SetItemChecked(i, False)
                Label7.Visible = True
                Label8.Visible = False
            Next
        End If
    End Sub

    Private Sub ClbDepartment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClbDepartment.SelectedIndexChanged
        ' Item 0 is kept in line with whether the count of checked entries from index 1 upward
        ' equals the item count; exceptions here are swallowed.
        Dim i, c As Object
        Try
            c = 0
            For i = 1 To ClbDepartment.Items.Count
                If ClbDepartment.GetItemChecked(i) = True Then c = c + 1
            Next
            If ClbDepartment.Items.Count = c Then
                ClbDepartment.SetItemChecked(0, True)
            Else
                ClbDepartment.SetItemChecked(0, False)
            End If

        Catch ex As Exception

        End Try

        ' Builds a comma list of the checked departments' ids. Ids 3 and 7 give "3,7," and then
        ' "(3,7)", which limits the speciality list to those departments and the current SType.
        Dim str As String
        str = ""
        For i = 0 To ClbDepartment.CheckedItems.Count - 1
            str = str & GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems(i))) & ","
        Next

        Try
            str = "(" & str.Substring(0, str.Length - 1) & ")"
            LoadCombo(clbSpiciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS  where DocDept_ID in " & str & " AND SType=" & SType & " order by dept_name")

        Catch ex As Exception
            ' With nothing checked str is empty, Substring(0, -1) throws, and the speciality list
            ' falls back to every department of the current SType.
            LoadCombo(clbSpiciality, "DEPARTMENTS", "select deptId as code,dept_name as name from DEPARTMENTS where Stype=" & SType & " order by dept_name")
        End Try

    End Sub
    Private Sub cmbCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCharge.SelectedIndexChanged
        ' The price box is unlocked and emptied on every change, because a product chosen earlier
        ' may have locked it with its retail price.
        txtPrice.Enabled = True
        txtPrice.Text = ""
        ' Index 0 shows the free-text treatment name and indexes 1 to 3 show the lab, vaccination
        ' and product pickers; only one is visible at a time.
        Select Case cmbCharge.SelectedIndex
            Case 0
                txtTreatment.Visible = True
                cmbLab.Visible = False
                cmbVaccination.Visible = False
                CmbProduct.Visible = False
            Case 1
                txtTreatment.Visible = False
                cmbLab.Visible = True
                cmbVaccination.Visible = False
                CmbProduct.Visible = False
            Case 2
                txtTreatment.Visible = False
                cmbLab.Visible = False
                cmbVaccination.Visible = True
                CmbProduct.Visible = False
            Case 3
                txtTreatment.Visible = False
                cmbLab.Visible = False
                cmbVaccination.Visible = False
                CmbProduct.Visible = True
        End Select
    End Sub
    Private Sub cmbseTreatment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbseTreatment.SelectedIndexChanged
        subGridView()
    End Sub
    Private Sub cmbSeCharge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeCharge.SelectedIndexChanged
        ' Access-style IIf picks the display name from the table that Charge_Id points to: 0
        ' treatment name, 1 lab test, 2 vaccination, and anything else the product name.
        Sql = "SELECT Treatments.treatId as Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name " & _
                " FROM ((((Treatments LEFT JOIN Patient_Insurances ON Treatments.inscompany = Patient_Insurances.InsId) LEFT JOIN groubs ON Treatments.gropCo = groubs.groub_id) LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id "
        Select Case cmbSeCharge.SelectedIndex
            Case 0
                LoadCombo(cmbseTreatment, "Treatments", Sql & " ORDER BY Treatments.treat_name", "-Select-")
            ' Search index 0 means no charge filter, so each later index maps to Charge_Id one
            ' lower; index 3 lists vaccinations (Charge_Id 2).
            Case Else
                LoadCombo(cmbseTreatment, "Treatments", Sql & " where Treatments.Charge_Id = " & cmbSeCharge.SelectedIndex - 1 & " " & " ORDER BY Treatments.treat_name", "-Select-")
        End Select
        ' The grid is rebuilt after the treatment combo has been reloaded for the new charge type.
        subGridView()
    End Sub
    Private Sub cmbSeVaccination_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeVaccination.SelectedIndexChanged
        subGridView()
    End Sub
    Private Sub cmbSeLab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeLab.SelectedIndexChanged
        subGridView()
    End Sub
    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub CmbProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbProduct.SelectedIndexChanged
        Dim i As Integer
        ' An item id of 0 means no product is chosen, so the price is left open for typing.
        i = GetItemData(CmbProduct)
        If i = 0 Then
            txtPrice.Text = ""
            txtPrice.Enabled = True
        Else
            State()
            ' The insurance and group handlers leave Dr open on the shared command, and ADO.NET
            ' providers refuse a new command while a reader is open on its connection, so it is
            ' closed first.
            If Not Dr.IsClosed Then Dr.Close()
            cmd.CommandText = "Select Retail_Price from Products where Product_Id =" & i
            txtPrice.Text = cmd.ExecuteScalar()
            ' The product's retail price is shown and locked; it is unlocked again only by
            ' choosing id 0 or by changing cmbCharge.
            txtPrice.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Label10 and Label11 toggle every department at once. Checking items here raises
    ''' ClbDepartment's events, which reload the speciality list.
    ''' </summary>
    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        Dim j, i As Object
        If Label10.Text <> "Check All" Then
            For j = 0 To ClbDepartment.Items.Count - 1
                ClbDepartment.SetItemChecked(j, False)
            Next
            Label11.Visible = True
            Label10.Visible = False
        Else
            For i = 0 To ClbDepartment.Items.Count - 1
                ClbDepartment.SetItemChecked(i, True)
                Label10.Visible = True
                Label11.Visible = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Label10_Click: unless Label11 reads "UnCheck All", all departments are checked and
    ''' Label10 is shown.
    ''' </summary>
    Private Sub Label11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click
        Dim j, i As Object
        If Label11.Text <> "UnCheck All" Then
            For j = 0 To ClbDepartment.Items.Count - 1
                ClbDepartment.SetItemChecked(j, True)
            Next
            Label10.Visible = True
            Label11.Visible = False
        Else
            For i = 0 To ClbDepartment.Items.Count - 1
                ClbDepartment.SetItemChecked(i, False)
                Label11.Visible = True
                Label10.Visible = False
            Next
        End If
    End Sub
    Private Sub cbInsPrice_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cbInsPriceSub()
    End Sub

    ''' <summary>
    ''' cbInsPrice enables or disables the insurer combo, apply-to-all box, price panel and insurer
    ''' list together, so none can be edited while it is unticked.
    ''' </summary>
    Private Sub cbInsPriceSub()
        If cbInsPrice.Checked Then
            cmbIns.Enabled = True
            cbInsAll.Enabled = True
            PanelIns.Enabled = True
            ClbIns.Enabled = True
        Else
            cmbIns.Enabled = False
            cbInsAll.Enabled = False
            PanelIns.Enabled = False
            ClbIns.Enabled = False
        End If
    End Sub
    Private Sub cbGroups_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cbGroupsSub()
    End Sub

    ''' <summary>
    ''' Same as cbInsPriceSub for the group combo, group apply-to-all box, group panel and company
    ''' list.
    ''' </summary>
    Private Sub cbGroupsSub()
        If cbGroups.Checked Then
            cmbGroups.Enabled = True
            cbGroupsAll.Enabled = True
            PanelGroup.Enabled = True
            ClbCompany.Enabled = True
        Else
            cmbGroups.Enabled = False
            cbGroupsAll.Enabled = False
            PanelGroup.Enabled = False
            ClbCompany.Enabled = False
        End If
    End Sub
    Private Sub ClbIns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClbIns.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Label16 and Label20 toggle every entry in the insurer list; the visibility lines inside the
    ''' loop leave the labels unchanged when the list is empty.
    ''' </summary>
    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
        Dim j, i As Object
        If Label16.Text <> "Check All" Then
            For j = 0 To ClbIns.Items.Count - 1
                ClbIns.SetItemChecked(j, False)
            Next
            Label20.Visible = True
            Label16.Visible = False
        Else
            For i = 0 To ClbIns.Items.Count - 1
                ClbIns.SetItemChecked(i, True)
                Label16.Visible = True
                Label20.Visible = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Label22 and Label23 toggle every entry in the company list in the same way as the other
    ''' label pairs.
    ''' </summary>
    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        Dim j, i As Object
        If Label22.Text <> "Check All" Then
            For j = 0 To ClbCompany.Items.Count - 1
                ClbCompany.SetItemChecked(j, False)
            Next
            Label23.Visible = True
            Label22.Visible = False
        Else
            For i = 0 To ClbCompany.Items.Count - 1
                ClbCompany.SetItemChecked(i, True)
                Label22.Visible = True
                Label23.Visible = False
            Next
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Label22_Click: unless Label23 reads "UnCheck All", every company is checked and
    ''' Label22 is shown.
    ''' </summary>
    Private Sub Label23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label23.Click
        Dim j, i As Object
        If Label23.Text <> "UnCheck All" Then
            For j = 0 To ClbCompany.Items.Count - 1
                ClbCompany.SetItemChecked(j, True)
            Next
            Label22.Visible = True
            Label23.Visible = False
        Else
            For i = 0 To ClbCompany.Items.Count - 1
                ClbCompany.SetItemChecked(i, False)
                Label23.Visible = True
                Label22.Visible = False
            Next
        End If
    End Sub
End Class
