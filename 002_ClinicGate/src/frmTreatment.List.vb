' Keeps the charge records of the Treatments table, with their specialty, department, insurer and
' company links, on one form that holds the entry, a grid and a set of search lists. Load fills
' every list and reads the numbering setup, then calls clearMe. clearMe proposes a code, resets
' the entry and calls subGridView, so each reset lists the grid again through the search lists'
' current filters. Clicking a row copies that record into the entry and keeps its treatId in
' treatmentID, which Delete needs to be nonzero; clearMe sets it back to 0. subGridView also
' leaves Gs_SelectionFormula holding the same filter, written for the print.
Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    ''' <summary>The treatId of the row picked in the grid; 0 while none is.</summary>
    Dim treatmentID As Integer
    ''' <summary>Set by Edit from the charge name; nothing reads it.</summary>
    Dim Charge_Id As Object

    ''' <summary>
    ''' Fills the charge kinds' lists, the departments, specialties, insurers and companies, the
    ''' search lists and the grid, and proposes the next code.
    ''' </summary>
    Private Sub frmTreatment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = colors.cmd_close
        cmdDelete.BackColor = colors.cmd_delete
        cmdSearch.BackColor = colors.cmd_search
        cmdPrint.BackColor = colors.cmd_print
        ' Each query is written once and used for both an entry list and its search list, so both
        ' show the same records in the same order, with the key named code and the text named
        ' name.
        Dim lab As String = "select Id as code,LabTest as name from LabTest order by LabTest"
        Dim vaccination As String = "select VaccinationId as code,Vaccination_name as name from Vaccination order by Vaccination_name"
        Dim insurers As String = "select InsId as code,Ins_name as name from Patient_Insurances order by Ins_name"
        Dim companies As String = "select groub_id as code,groub_name as name from groubs order by groub_name"
        ' Specialties, like the departments below, are limited to the current SType, so records of
        ' other types never reach these lists.
        Dim specialties As String = "select deptId as code,dept_name as name from DEPARTMENTS where SType=" & SType & " order by dept_name"
        LoadCombo(cmbLab, "LabTest", lab, "-Select-")
        LoadCombo(cmbVaccination, "Vaccination", vaccination, "-Select-")
        LoadCombo(CmbProduct, "Products", "select Product_Id as code,Item_name as name from Products order by Item_name", "-Select-")
        LoadCombo(cmbIns, "Patient_Insurances", insurers, "-Select-")
        LoadCombo(cmbGroups, "groubs", companies, "-Select-")
        LoadCombo(ClbDepartment, "DoctorDepartments", "select ID as code,Department as name from DoctorDepartments where SType=" & SType & " order by Department")
        ' The checked lists get no "-Select-" first entry, so every item in them is a record.
        LoadCombo(clbSpiciality, "DEPARTMENTS", specialties)
        LoadCombo(ClbIns, "Patient_Insurances", insurers)
        LoadCombo(ClbCompany, "groubs", companies)
        LoadCombo(cmbSeLab, "LabTest", lab, "-Select-")
        LoadCombo(cmbSeVaccination, "Vaccination", vaccination, "-Select-")
        LoadCombo(cmbSeIns, "Patient_Insurances", insurers, "-Select-")
        LoadCombo(cmbSeGroups, "groubs", companies, "-Select-")
        LoadCombo(cmbSeSpeciality, "DEPARTMENTS", specialties, "-Select-")
        ' Index 0 of a search list means no filter, since subGridView filters only on an index
        ' above 0.
        cmbse.SelectedIndex = 0
        cmbSeCharge.SelectedIndex = 0
        State()
        ' The numbering settings must be read before clearMe, which uses them to propose the code;
        ' with no setup row they keep the values they already hold.
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows Then
            setup_menu_file_no = Dr("setup_menu_file_no")
            setup_menu_file_prefix = Dr("setup_menu_file_prefix")
        End If
        Dr.Close()
        ' The code can be typed only under manual numbering; otherwise the proposed code stands.
        Txtcode.Enabled = (setup_menu_file_no = FileNoType.FileNoManual)
        clearMe()
    End Sub

    ''' <summary>
    ''' Empties the entry for a new charge: the next code, a named service, no links, no insurer or
    ''' company price; Save on, Edit and Delete off.
    ''' </summary>
    Private Sub clearMe()
        ' Zero means no record is picked, which makes Delete do nothing.
        treatmentID = 0
        ' Index 0 is the charge kind whose name is typed in txtTreatment, as the grid's name
        ' column shows for Charge_Id 0.
        cmbCharge.SelectedIndex = 0
        txtTreatment.Text = ""
        txtPrice.Text = ""
        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", setup_menu_file_no, setup_menu_file_prefix)
        ' Setting index 0 on an empty list would throw, so lists with no items are skipped.
        For Each combo As ComboBox In New ComboBox() {cmbLab, cmbVaccination, CmbProduct, cmbIns, cmbGroups}
            If combo.Items.Count > 0 Then combo.SelectedIndex = 0
        Next
        For Each list As CheckedListBox In New CheckedListBox() {clbSpiciality, ClbDepartment, ClbIns, ClbCompany}
            For i As Integer = 0 To list.Items.Count - 1
                list.SetItemChecked(i, False)
            Next
        Next
        cbInsPrice.Checked = False
        cbGroups.Checked = False
        For Each choice As RadioButton In New RadioButton() {rbInsPrice, rbInsPercent, rbGroPrice, rbGroPercent}
            choice.Checked = False
        Next
        For Each box As TextBox In New TextBox() {txtInsPrice, txtInsPercent, txtGroPrice, txtGroPercent}
            box.Text = ""
        Next
        cbInsAll.Checked = False
        cbGroupsAll.Checked = False
        cbInsPriceSub()
        cbGroupsSub()
        Err.Clear()
        FormValidate(Me)
        ' A cleared entry is a new record, so Save is on and Edit and Delete wait for a picked
        ' row.
        cmdSave.Enabled = True
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        subGridView()
    End Sub

    ''' <summary>
    ''' Lists the charges that match the search lists, and keeps the same filter as the selection
    ''' formula the print uses.
    ''' </summary>
    Private Sub subGridView()
        ' The three lists grow together: the SQL condition with its ? marker, the print formula
        ' with the value written in, and the value bound to that marker, so the nth marker gets
        ' the nth value.
        Dim filters As New List(Of String), formula As New List(Of String), values As New List(Of Object)
        Dim add = Sub(condition As String, crystal As String, value As Object)
                      filters.Add(condition)
                      formula.Add(crystal & value)
                      values.Add(value)
                  End Sub
        ' The search list has one more first entry than the charge kinds, so its index is one
        ' above Charge_Id: index 1 filters Charge_Id=0 and index 2 filters Charge_Id=1.
        If cmbSeCharge.SelectedIndex > 0 Then add("Treatments.Charge_Id=?", "{Treatments.Charge_Id}=", cmbSeCharge.SelectedIndex - 1)
        If cmbseTreatment.SelectedIndex > 0 Then add("Treatments.treatId=?", "{Treatments.treatId}=", GetItemData(cmbseTreatment))
        If cmbSeLab.SelectedIndex > 0 Then add("Treatments.Lab_Id=?", "{Treatments.Lab_Id}=", GetItemData(cmbSeLab))
        If cmbSeVaccination.SelectedIndex > 0 Then add("Treatments.Vaccination_Id=?", "{Treatments.Vaccination_Id}=", GetItemData(cmbSeVaccination))
        ' Insurer, company and specialty links sit in their own tables, so the SQL tests
        ' membership by subquery while the formula tests the link table's field.
        If cmbSeIns.SelectedIndex > 0 Then add("Treatments.treatId in (select Treate_Id from Treate_Insurance where Ins_Id=?)", "{Treate_Insurance.Ins_Id}=", GetItemData(cmbSeIns))
        If cmbSeGroups.SelectedIndex > 0 Then add("Treatments.treatId in (select Treate_Id from Treate_Company where Company_Id=?)", "{Treate_Company.Company_Id}=", GetItemData(cmbSeGroups))
        If cmbSeSpeciality.SelectedIndex > 0 Then add("Treatments.treatId in (select Treate_Id from Treate_Spec where Spec_Id=?)", "{Treate_Spec.Spec_Id}=", GetItemData(cmbSeSpeciality))
        ' With no filter the formula is empty; with lab 5 and insurer 2 picked it is
        ' "{Treatments.Lab_Id}=5 and {Treate_Insurance.Ins_Id}=2".
        Gs_SelectionFormula = String.Join(" and ", formula)
        State()
        ' Removing the old tables makes Fill build the Treatments table anew instead of adding
        ' rows to the last list.
        ds.Tables.Clear()
        ' The name column follows Charge_Id: 0 takes treat_name, 1 the lab test, 2 the vaccination
        ' and any other value the product; the left joins keep a charge listed when its linked
        ' record is absent, and the newest treatId comes first.
        cmd.CommandText = "SELECT Treatments.treatId, Treatments.Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name, Treatments.treat_price, " &
            "Treatments.Charge_Id, Treatments.treat_name, Treatments.Lab_Id, Treatments.Vaccination_Id, Treatments.Product_Id, Treatments.T_S_Id, Treatments.T_D_Id, Treatments.Insurances, Treatments.Companies, " &
            "Treatments.insPrice, Treatments.insPercent, Treatments.insAll, Treatments.gropPrice, Treatments.groupPercent, Treatments.groupAll " &
            "FROM ((Treatments LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id" &
            If(filters.Count > 0, " where " & String.Join(" and ", filters), "") & " order by Treatments.treatId desc"
        ' Markers are bound by position, so a leftover parameter would shift every value; all are
        ' named "?" and added in filter order.
        cmd.Parameters.Clear()
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", value)
        Next
        ad.SelectCommand = cmd
        ad.Fill(ds, "Treatments")
        ' Cleared again so the next statement starts with no parameters.
        cmd.Parameters.Clear()
        gridTreatment.DataSource = ds.Tables("Treatments")
        With gridTreatment
            For i As Integer = 0 To .Columns.Count - 1
                ' Only Code, name and treat_price (columns 1 to 3) show; the other fields stay
                ' hidden for CellClick to read.
                .Columns(i).Visible = i >= 1 AndAlso i <= 3
            Next
            .Columns(1).HeaderCell.Value = "Code"
            .Columns(2).HeaderCell.Value = "Charge"
            .Columns(3).HeaderCell.Value = "Price"
        End With
    End Sub

    ''' <summary>
    ''' Loads the picked charge into the entry, with its links, insurer and company prices;
    ''' Edit and Delete on, Save off.
    ''' </summary>
    Private Sub gridTreatment_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridTreatment.CellClick
        ' A click on the header row gives RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' The values are kept before clearMe lists the grid again.
        Dim row As DataRow = CType(gridTreatment.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
        Dim id As String
        clearMe()
        ' Val turns an empty or non-numeric field into 0.
        treatmentID = Val(row("treatId").ToString)
        ' Charge_Id is used directly as the index of cmbCharge, so the kinds and the list entries
        ' must stay in the same order.
        cmbCharge.SelectedIndex = Val(row("Charge_Id").ToString)
        txtTreatment.Text = row("treat_name").ToString
        SelectCombo(cmbLab, Val(row("Lab_Id").ToString))
        SelectCombo(cmbVaccination, Val(row("Vaccination_Id").ToString))
        SelectCombo(CmbProduct, Val(row("Product_Id").ToString))
        txtPrice.Text = row("treat_price").ToString
        Txtcode.Text = row("Code").ToString
        ' T_D_Id holds ids separated by commas and empty pieces are skipped, so "3,7," passes 3
        ' and 7 to CheckItem and an empty field passes nothing.
        For Each id In row("T_D_Id").ToString.Split(",")
            If id <> "" Then CheckItem(ClbDepartment, True, Val(id))
        Next
        ' The specialties listed are those of the ticked departments, as when the user ticks them.
        ClbDepartment_SelectedIndexChanged(ClbDepartment, EventArgs.Empty)
        For Each id In row("T_S_Id").ToString.Split(",")
            If id <> "" Then CheckItem(clbSpiciality, True, Val(id))
        Next
        ' The insurer box is ticked only when some insurer is linked.
        cbInsPrice.Checked = row("Insurances").ToString <> ""
        For Each id In row("Insurances").ToString.Split(",")
            If id <> "" Then CheckItem(ClbIns, True, Val(id))
        Next
        ' Edit reads the insurer and the company from cmbIns and cmbGroups: the first of each is
        ' chosen before the prices are loaded, since choosing applies their defaults.
        SelectCombo(cmbIns, Val(row("Insurances").ToString))
        ' A nonzero percent wins over a stored price; with a zero percent and an empty price
        ' neither option is chosen and both boxes stay as clearMe left them.
        If Val(row("insPercent").ToString) <> 0 Then
            rbInsPercent.Checked = True
            txtInsPercent.Text = row("insPercent").ToString
        ElseIf row("insPrice").ToString <> "" Then
            rbInsPrice.Checked = True
            txtInsPrice.Text = row("insPrice").ToString
        End If
        ' Only a stored 1 ticks the all-insurers box.
        cbInsAll.Checked = Val(row("insAll").ToString) = 1
        cbGroups.Checked = row("Companies").ToString <> ""
        For Each id In row("Companies").ToString.Split(",")
            If id <> "" Then CheckItem(ClbCompany, True, Val(id))
        Next
        ' Val stops at the first comma, so a Companies value of "4,9" passes 4.
        SelectCombo(cmbGroups, Val(row("Companies").ToString))
        If Val(row("groupPercent").ToString) <> 0 Then
            rbGroPercent.Checked = True
            txtGroPercent.Text = row("groupPercent").ToString
        ElseIf row("gropPrice").ToString <> "" Then
            rbGroPrice.Checked = True
            txtGroPrice.Text = row("gropPrice").ToString
        End If
        cbGroupsAll.Checked = Val(row("groupAll").ToString) = 1
        ' The entry now shows an existing record, so Save stays off until the entry is cleared.
        cmdSave.Enabled = False
        cmdEdit.Enabled = True
        cmdDelete.Enabled = True
    End Sub

    ''' <summary>Deletes the picked charge with its specialty, department, insurer and company links.</summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Nothing happens until a row has been picked.
        If treatmentID = 0 Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) <> MsgBoxResult.Yes Then Exit Sub
        State()
        cmd.Parameters.Clear()
        ' Each statement has one marker, so the single parameter serves all five.
        cmd.Parameters.AddWithValue("?", treatmentID)
        ' The Treatments row goes last, so if a link delete fails the charge stays listed and can
        ' be deleted again.
        For Each link As String In {"delete from Treate_Spec where Treate_Id=?", "delete from Treate_Dept where Tredept_Id=?", "delete from Treate_Insurance where Treate_Id=?", "delete from Treate_Company where Treate_Id=?", "delete from Treatments where treatId=?"}
            cmd.CommandText = link
            cmd.ExecuteNonQuery()
        Next
        cmd.Parameters.Clear()
        MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
        ' clearMe resets treatmentID and lists the grid again without the removed row.
        clearMe()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        clearMe()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Search only lists the grid again, and Gs_SelectionFormula is rebuilt along with it.
        subGridView()
    End Sub
End Class
