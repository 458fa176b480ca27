''' <summary>Charges (frmTreatment), as Main opens it.</summary>
<Collection("Program")>
Public Class ChargeTests
    ''' <summary>Opens charges on a database with an insurer, a company and a lab test.</summary>
    Private Shared Function OpenCharges() As frmTreatment
        ' The rows are seeded before the screen opens because the screen fills its insurer,
        ' company and lab lists when it loads. Opening first would leave those lists without the
        ' seeded entries.
        Dim main = Start()
        State()
        For Each sql In {"insert into Patient_Insurances(InsId,Ins_name) values(1,'ACME CARE')", "insert into groubs(groub_id,groub_name) values(1,'BIG CORP')",
                         "insert into LabTest(Id,LabTest,Type_Id) values(1,'CBC',1)"}
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        Return Open(Of frmTreatment)(main.mnuCharges)
    End Function

    ''' <summary>A consultation for 100 in department General and specialty General Practice.</summary>
    Private Shared Sub Fill(ByVal screen As frmTreatment)
        screen.txtTreatment.Text = "CONSULTATION"
        screen.txtPrice.Text = "100"
        ' Index 0 of each checked list is used: General in the departments (asserted when the
        ' screen opens) and General Practice in the specialties.
        screen.ClbDepartment.SetItemChecked(0, True)
        screen.clbSpiciality.SetItemChecked(0, True)
    End Sub

    <Fact>
    Sub Opening_fills_the_lists_and_proposes_the_code()
        Dim screen = OpenCharges()
        ' With Treatments still empty, the proposed code is C1. After one save it moves to C2, as
        ' the insert test below asserts.
        Assert.Equal("C1", screen.Txtcode.Text)
        Assert.Equal({"General"}, Names(screen.ClbDepartment))
        ' The first entry of the lab list is skipped, so the assertion covers only the seeded
        ' tests.
        Assert.Equal({"CBC"}, Names(screen.cmbLab).Skip(1))
        Assert.True(screen.txtTreatment.Visible)
        ' Index 1 of cmbCharge switches the charge from a typed name to a lab test: the name box
        ' hides and the lab list shows.
        screen.cmbCharge.SelectedIndex = 1
        Assert.False(screen.txtTreatment.Visible)
        Assert.True(screen.cmbLab.Visible)
    End Sub

    ''' <summary>
    ''' Access_Treatments is left False, so Save stops at the upgrade question. No is the reply
    ''' given, and Treatments stays empty.
    ''' </summary>
    <Fact>
    Sub Saving_a_charge_needs_the_charges_module()
        Dim screen = OpenCharges()
        Fill(screen)
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        Assert.Empty(Query("select treatId from Treatments"))
    End Sub

    <Fact>
    Sub A_company_price_above_the_price_is_refused()
        Dim screen = OpenCharges()
        MoSch.Access_Treatments = True
        Try
            Fill(screen)
            screen.cbGroups.Checked = True
            screen.ClbCompany.SetItemChecked(0, True)
            screen.rbGroPrice.Checked = True
            screen.txtGroPrice.Text = "150"
            screen.cmdSave.PerformClick()
            Assert.Equal("Must Be <= Price", ErrorOn(screen, screen.txtGroPrice))
            Assert.Empty(Query("select treatId from Treatments"))
        Finally
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub A_charge_is_saved_with_its_specialty_department_and_insurer_percent()
        Dim screen = OpenCharges()
        MoSch.Access_Treatments = True
        Try
            Fill(screen)
            screen.cbInsPrice.Checked = True
            screen.ClbIns.SetItemChecked(0, True)
            screen.rbInsPercent.Checked = True
            screen.txtInsPercent.Text = "20"
            Answer(DialogResult.No)
            screen.cmdSave.PerformClick()
            Assert.Equal({"CONSULTATION|100|C1|1|80"}, Query("select treat_name || '|' || cast(treat_price as integer) || '|' || Code || '|' || Insurances || '|' || cast(Ins as integer) from Treatments").Cast(Of String))
            ' This cross join of the three link tables returns one row only if each table holds
            ' exactly one row. That row ties the charge to specialty 1, insurer 1 and the
            ' department id shown.
            Assert.Equal({"1|1|52|1"}, Query("select s.Spec_Id || '|' || i.Ins_Id || '|' || d.Depe_Id || '|' || s.Treate_Id from Treate_Spec s, Treate_Insurance i, Treate_Dept d").Cast(Of String))
            ' Once a charge is saved, the code box moves on to the next code, C2.
            Assert.Equal("C2", screen.Txtcode.Text)
            ' Choosing insurer 1 in the search list keeps the one charge linked to that insurer in
            ' the grid.
            screen.cmbSeIns.SelectedIndex = 1
            Assert.Equal(1, screen.gridTreatment.Rows.Count)
            screen.cmdPrint.PerformClick()
            ' Print opens the report form. DoEvents lets it appear before the test reads its
            ' selection formula, which filters on the insurer chosen above.
            Application.DoEvents()
            Assert.Contains("Selection formula: {Treate_Insurance.Ins_Id}=1", Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText)
        Finally
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub A_charge_is_picked_edited_searched_and_deleted()
        Dim screen = OpenCharges()
        MoSch.Access_Treatments = True
        Try
            ' This charge has no insurer and no company. No is the reply given to the question
            ' that Save raises.
            Fill(screen)
            Answer(DialogResult.No)
            screen.cmdSave.PerformClick()
            ClickCell(screen.gridTreatment, 0)
            Assert.Equal("CONSULTATION", screen.txtTreatment.Text)
            ' Picking the row reloads the charge's checked specialties as well as its name, and
            ' enables Edit.
            Assert.True(screen.clbSpiciality.GetItemChecked(0))
            Assert.True(screen.cmdEdit.Enabled)
            screen.txtPrice.Text = "120"
            screen.cmdEdit.PerformClick()
            Assert.Contains("Your data Edited successfully !!!", Messages)
            Assert.Equal({"120"}, Query("select treat_price from Treatments").Select(Function(p) CStr(p)))
            ' Index 2 of the charge filter hides this charge. Index 1 followed by Search brings it
            ' back.
            screen.cmbSeCharge.SelectedIndex = 2
            Assert.Equal(0, screen.gridTreatment.Rows.Count)
            screen.cmbSeCharge.SelectedIndex = 1
            screen.cmdSearch.PerformClick()
            Assert.Equal(1, screen.gridTreatment.Rows.Count)
            ClickCell(screen.gridTreatment, 0)
            Answer(DialogResult.Yes)
            ' Deleting the charge also removes its rows in Treate_Spec, so no link rows are left
            ' behind.
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select treatId from Treatments"))
            Assert.Empty(Query("select Treate_Id from Treate_Spec"))
        Finally
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub A_charge_with_an_insurer_and_a_company_is_edited()
        Dim screen = OpenCharges()
        MoSch.Access_Treatments = True
        Try
            Fill(screen)
            screen.cbInsPrice.Checked = True
            screen.ClbIns.SetItemChecked(0, True)
            screen.rbInsPercent.Checked = True
            screen.txtInsPercent.Text = "20"
            screen.cbGroups.Checked = True
            screen.ClbCompany.SetItemChecked(0, True)
            screen.rbGroPrice.Checked = True
            screen.txtGroPrice.Text = "50"
            Answer(DialogResult.No)
            screen.cmdSave.PerformClick()
            ClickCell(screen.gridTreatment, 0)
            screen.txtPrice.Text = "120"
            screen.cmdEdit.PerformClick()
            Assert.Contains("Your data Edited successfully !!!", Messages)
            Assert.Equal({"120|20|50"}, Query("select cast(treat_price as integer) || '|' || insPercent || '|' || cast(gropPrice as integer) from Treatments").Cast(Of String))
        Finally
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub A_charge_with_a_fractional_insurer_price_is_saved_and_edited_on_a_decimal_comma()
        Dim screen = OpenCharges()
        MoSch.Access_Treatments = True
        Dim culture = Globalization.CultureInfo.CurrentCulture
        ' de-DE writes decimals with a comma. This checks that fractional insurer prices are still
        ' computed and stored correctly under that culture.
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Fill(screen)
            screen.txtPrice.Text = "101"
            screen.cbInsPrice.Checked = True
            screen.ClbIns.SetItemChecked(0, True)
            screen.rbInsPercent.Checked = True
            screen.txtInsPercent.Text = "15"
            Answer(DialogResult.No)
            screen.cmdSave.PerformClick()
            ' With 15 percent on 101, Ins = 101 × 0.85 = 85.85. The value is rounded to 2 places
            ' and formatted in the invariant culture, so the comparison doesn't depend on de-DE.
            Assert.Equal({"85.85"}, Query("select round(Ins, 2) from Treatments").Select(Function(p) CDbl(p).ToString(Globalization.CultureInfo.InvariantCulture)))
            ClickCell(screen.gridTreatment, 0)
            screen.txtPrice.Text = "111"
            screen.cmdEdit.PerformClick()
            ' After the edit the 15 percent is applied again to the new price: 111 × 0.85 = 94.35.
            Assert.Equal({"94.35"}, Query("select round(Ins, 2) from Treatments").Select(Function(p) CDbl(p).ToString(Globalization.CultureInfo.InvariantCulture)))
        Finally
            Globalization.CultureInfo.CurrentCulture = culture
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub A_picked_charge_keeps_its_specialties_after_another_department_filter()
        Dim main = Start()
        State()
        ' Orthopedics goes under the new group 53 and Family Medicine under group 52. Filtering
        ' the list by the second department should then show Orthopedics alone.
        For Each sql In {"insert into DoctorDepartments(ID,Department,SType) values(53,'Surgery',1)", "insert into DEPARTMENTS(deptId,dept_name,SType,DocDept_ID) values(2,'Orthopedics',1,53)",
                         "insert into DEPARTMENTS(deptId,dept_name,SType,DocDept_ID) values(3,'Family Medicine',1,52)"}
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        Dim screen = Open(Of frmTreatment)(main.mnuCharges)
        MoSch.Access_Treatments = True
        Try
            screen.txtTreatment.Text = "CONSULTATION"
            screen.txtPrice.Text = "100"
            screen.ClbDepartment.SetItemChecked(0, True)
            ' The specialties are found by name, so the test doesn't rely on their order in the
            ' list.
            screen.clbSpiciality.SetItemChecked(Array.IndexOf(Names(screen.clbSpiciality), "Family Medicine"), True)
            screen.clbSpiciality.SetItemChecked(Array.IndexOf(Names(screen.clbSpiciality), "General Practice"), True)
            Answer(DialogResult.No)
            screen.cmdSave.PerformClick()
            ' Checking and selecting the second department narrows the specialty list to
            ' Orthopedics, hiding both specialties the saved charge uses.
            screen.ClbDepartment.SetItemChecked(1, True)
            screen.ClbDepartment.SelectedIndex = 1
            Assert.Equal({"Orthopedics"}, Names(screen.clbSpiciality))
            ClickCell(screen.gridTreatment, 0)
            ' Picking the charge must still show its two specialties as checked, even though the
            ' current filter had hidden them.
            Assert.Equal(2, screen.clbSpiciality.CheckedItems.Count)
            screen.cmdEdit.PerformClick()
            ' The edit keeps specialty ids 1 and 3 in Treate_Spec; the filter in use when Edit is
            ' clicked drops neither of them.
            Assert.Equal({1L, 3L}, Query("select Spec_Id from Treate_Spec order by Spec_Id").Cast(Of Long))
            ClickCell(screen.gridTreatment, 0)
            ' A picked charge shows its own code, C1. Clear then proposes the next free code, C2,
            ' again.
            Assert.Equal("C1", screen.Txtcode.Text)
            screen.cmdClear.PerformClick()
            Assert.Equal("C2", screen.Txtcode.Text)
        Finally
            MoSch.Access_Treatments = False
        End Try
    End Sub

    <Fact>
    Sub Check_all_and_the_price_boxes_follow_their_choices()
        Dim screen = OpenCharges()
        ' Clicking Label7 checks every specialty and Label8 unchecks them all.
        ClickOn(screen.Label7)
        Assert.Equal(screen.clbSpiciality.Items.Count, screen.clbSpiciality.CheckedItems.Count)
        ClickOn(screen.Label8)
        Assert.Equal(0, screen.clbSpiciality.CheckedItems.Count)
        screen.cbInsPrice.Checked = True
        Assert.True(screen.PanelIns.Enabled)
        screen.rbInsPrice.Checked = True
        Assert.True(screen.txtInsPrice.Visible)
        ' The insurer price box drops non-digit characters as they are typed, so "12x" becomes
        ' "12".
        screen.txtInsPrice.Text = "12x"
        Assert.Equal("12", screen.txtInsPrice.Text)
        screen.rbInsPercent.Checked = True
        Assert.False(screen.txtInsPrice.Visible)
        Assert.True(screen.txtInsPercent.Visible)
        screen.txtTreatment.Text = "X-RAY"
        ' Clear empties the name and unchecks the insurer price option as well.
        screen.cmdClear.PerformClick()
        Assert.Equal("", screen.txtTreatment.Text)
        Assert.False(screen.cbInsPrice.Checked)
    End Sub
End Class
