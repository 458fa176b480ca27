' Saves changes to an existing treatment record from the edit form. First it checks the version
' and validates the inputs, stopping at the first problem and marking it on the Err provider. It
' then joins the checked speciality, department, insurance and company items into comma-separated
' id strings. If the matching option is chosen, it pushes a shared percentage to other treatments,
' rebuilds the link tables, and writes the Treatments row. The handler relies on shared members
' (treatmentID, cmd, Sql, Dr, Err) and calls State() before each group of commands runs on cmd.
Imports MySql.Data.MySqlClient


Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

#Region "priceEdit"

    ''' <summary>
    ''' The work runs in a fixed order: access gate, validation, bulk percentage updates, link-table
    ''' rewrites, main UPDATE, then form reset. Every validation exit happens before the first
    ''' database write, so a rejected edit leaves the database untouched.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        '   **********************************
        '   Prohibit Using Module in Old Versions
        If Not TextValidation(Me) Then Exit Sub

        ' When Access_Treatments is false, the user is offered a product page, and both answers
        ' end the handler, so nothing below runs.
        If Not Access_Treatments Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", _
                                  MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                ' Any exception from Process.Start, for example when no browser can be launched,
                ' is caught and reported as a connection error instead of escaping the handler.
                Try
                    If MyNameIs = MyName.Hospital Then
                        Process.Start("http://www.vendor.example/hospital/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendor.example/clinic/medical-billing-software.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                End Try
            Else
                Exit Sub
            End If
            Exit Sub
        End If

        '   **********************************


        If treatmentID = 0 Then Exit Sub

        '   SetError
        If cmbCharge.SelectedIndex = 0 Then
            ' Charge type 0 takes a typed name, so the name is required here and checked again
            ' inside the Select Case below.
            If Trim(txtTreatment.Text) = "" Then
                Err.SetError(txtTreatment, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If
        End If

        '   SetError
        If Trim(txtPrice.Text) = "" Then
            Err.SetError(txtPrice, "Cannot leave this Field blank")
            Exit Sub
        Else
            Err.Clear()
        End If

        '   Get Spectiality
        Dim SPec As String
        ' SPec keeps a trailing comma. For example, checked items whose GetItemData values are 3
        ' and 7 give "3,7,", and the comma is cut off only in the final UPDATE through Mid.
        SPec = ""
        If clbSpiciality.CheckedItems.Count = 0 Then
            SPec = ""
        Else
            For i = 0 To clbSpiciality.CheckedItems.Count - 1
                SPec = SPec & GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems(i))) & ","
            Next
        End If

        '   SetError
        If SPec = "" Then
            Err.SetError(clbSpiciality, "Select an Item")
            Exit Sub
        Else
            Err.Clear()
        End If

        '   Get Department
        Dim Department As String
        Department = ""

        Dim chargeType As Byte = 0
        Dim lab_Id As Integer = 0
        Dim vaccination_Id As Integer = 0
        Dim product_Id As Integer = 0

        ' The combo index picks the charge kind: 0 typed name, 1 lab, 2 vaccination, 3 product.
        ' Only the id matching that kind is filled; the other three stay 0 and are written as 0 in
        ' the final UPDATE.
        chargeType = cmbCharge.SelectedIndex
        Select Case chargeType
            Case 0
                '   SetError
                If Trim(txtTreatment.Text) = "" Then
                    Err.SetError(txtTreatment, "Cannot leave this Field blank")
                    Exit Sub
                Else
                    Charge_Id = txtTreatment.Text
                    Err.Clear()
                End If
            Case 1
                '   SetError
                If cmbLab.SelectedIndex = 0 Then
                    Err.SetError(cmbLab, "Select an Item")
                    Exit Sub
                Else
                    lab_Id = GetItemData(cmbLab)
                    Err.Clear()
                End If

            Case 2
                '   SetError
                If cmbVaccination.SelectedIndex = 0 Then
                    Err.SetError(cmbVaccination, "Select an Item")
                    Exit Sub
                Else
                    vaccination_Id = GetItemData(cmbVaccination)
                    Err.Clear()
                End If
            Case 3
                '   SetError
                If CmbProduct.SelectedIndex = 0 Then
                    Err.SetError(CmbProduct, "Select an Item")
                    Exit Sub
                Else
                    product_Id = GetItemData(CmbProduct)
                    Err.Clear()
                End If
        End Select

        '   get Ins
        Dim Ins As String
        ' Unlike SPec and Department, Ins has its trailing comma removed right away, so "4,9,"
        ' becomes "4,9" and is stored as is. It stays empty when insurance pricing is off.
        Ins = ""
        If cbInsPrice.Checked Then
            If ClbIns.CheckedItems.Count = 0 Then
                Ins = ""
                Err.SetError(ClbIns, "Select an Item")
                Exit Sub
            Else
                For i = 0 To ClbIns.CheckedItems.Count - 1
                    Ins = Ins & GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems(i))) & ","
                Next
                Ins = Ins.Substring(0, Ins.Length - 1)
            End If
        End If

        '   get groups
        Dim Grp As String
        ' Grp follows the same rule as Ins: trailing comma dropped at once, and empty when group
        ' pricing is off.
        Grp = ""
        If cbGroups.Checked Then
            If ClbCompany.CheckedItems.Count = 0 Then
                Grp = ""
                Err.SetError(ClbCompany, "Select an Item")
                Exit Sub
            Else
                For i = 0 To ClbCompany.CheckedItems.Count - 1
                    Grp = Grp & GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems(i))) & ","
                Next
                Grp = Grp.Substring(0, Grp.Length - 1)
            End If
        End If

        '   SetError
        If ClbDepartment.CheckedItems.Count = 0 Then
            ' At least one department is required, just like specialities. The string keeps its
            ' trailing comma until the final UPDATE trims it with Mid.
            Department = ""
        Else
            For i = 0 To ClbDepartment.CheckedItems.Count - 1
                Department = Department & GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems(i))) & ","
            Next
        End If

        '   SetError
        If Department = "" Then
            Err.SetError(ClbDepartment, "Select an Item")
            Exit Sub
        Else
            Err.Clear()
        End If

        '   SetError
        If cbInsPrice.Checked Then
            ' Insurance pricing needs three things: a selected company, one of the two radio
            ' modes, and a value for that mode. The box for the other mode is forced to "0", so
            ' only one of price and percent carries a value.
            If cmbIns.SelectedIndex = 0 Then
                Err.SetError(cmbIns, "Select an Item")
                Exit Sub
            Else
                Err.Clear()
            End If

            '   SetError
            If Not rbInsPrice.Checked And Not rbInsPercent.Checked Then
                Err.SetError(PanelIns, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If

            '   SetError
            If rbInsPrice.Checked Then
                If Trim(txtInsPrice.Text) = "" Then
                    Err.SetError(txtInsPrice, "Cannot leave this Field blank")
                    Exit Sub
                End If
            Else
                txtInsPrice.Text = "0"
            End If
            '   SetError
            If rbInsPercent.Checked Then
                If Trim(txtInsPercent.Text) = "" Then
                    Err.SetError(txtInsPercent, "Cannot leave this Field blank")
                    Exit Sub
                End If
            Else
                txtInsPercent.Text = "0"
            End If
        Else
            ' With insurance pricing off, the controls are cleared. The blank boxes are turned
            ' into "0" further down, so the row stores zero insurance price and percent.
            rbInsPrice.Checked = False
            txtInsPrice.Text = ""
            rbInsPercent.Checked = False
            txtInsPercent.Text = ""
            cbInsAll.Checked = False
            Err.Clear()
        End If

        '   SetError
        If cbGroups.Checked Then
            If cmbGroups.SelectedIndex = 0 Then
                Err.SetError(cmbGroups, "Select an Item")
                Exit Sub
            Else
                Err.Clear()
            End If

            '   SetError
            If Not rbGroPrice.Checked And Not rbGroPercent.Checked Then
                Err.SetError(PanelGroup, "Cannot leave this Field blank")
                Exit Sub
            Else
                Err.Clear()
            End If

            '   SetError
            If rbGroPrice.Checked Then
                If Trim(txtGroPrice.Text) = "" Then
                    Err.SetError(rbGroPrice, "Cannot leave this Field blank")
                    Exit Sub
                Else
                    Err.Clear()
                End If
                ' A fixed group price may not exceed the base price. For example, price 100 with
                ' group price 120 is rejected and the box is cleared. CDbl is applied to both
                ' texts here, so non-numeric text throws at this point.
                If CDbl(Trim(txtPrice.Text)) < CDbl(Trim(txtGroPrice.Text)) Then
                    Err.SetError(txtGroPrice, "Must Be <= Price")
                    txtGroPrice.Text = ""
                    Exit Sub
                Else
                    Err.Clear()
                End If
            Else
                txtGroPrice.Text = "0"
            End If
            '   SetError
            If rbGroPercent.Checked Then
                If Trim(txtGroPercent.Text) = "" Then
                    Err.SetError(txtGroPercent, "Cannot leave this Field blank")
                    Exit Sub
                End If
            Else
                txtGroPercent.Text = "0"
            End If

        Else
            ' With group pricing off, the group controls are cleared the same way as the insurance
            ' ones and later stored as zeros.
            rbGroPrice.Checked = False
            txtGroPrice.Text = ""
            rbGroPercent.Checked = False
            txtGroPercent.Text = ""
            cbGroupsAll.Checked = False
            Err.Clear()
        End If

        ' The "all" checkboxes become 1/0 flags, which are written to insAll and groupAll and used
        ' to choose the bulk updates below.
        Dim insAll As Integer
        Dim groupsAll As Integer
        If cbInsAll.Checked Then insAll = 1 Else insAll = 0
        If cbGroupsAll.Checked Then groupsAll = 1 Else groupsAll = 0

        Dim rsGroupId As String
        Dim rsInsuranceId As String

        rsInsuranceId = GetItemData(cmbIns)
        ' With no insurance company selected, the id falls back to 0, so the row still gets a
        ' value in inscompany. The group id below follows the same rule.
        If rsInsuranceId = "" Then rsInsuranceId = 0

        rsGroupId = GetItemData(cmbGroups)
        If rsGroupId = "" Then rsGroupId = 0

        ' When "all" is set in percent mode, every other Treatments row with groupAll=1 and a
        ' non-zero groupPercent for the same group company gets this percentage. This runs before
        ' the row's own update. In price mode the percentage is zeroed instead.
        If groupsAll = 1 Then
            If rbGroPrice.Checked = True Then
                txtGroPercent.Text = "0"
            ElseIf rbGroPercent.Checked = True Then
                State()
                Sql = "update Treatments set groupPercent=@groupPercent where groupAll=1 and groupPercent<>'0' and gropCo=" & GetItemData(cmbGroups)
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@groupPercent", Trim(txtGroPercent.Text))
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                txtGroPrice.Text = "0"
            End If
        End If

        ' The insurance counterpart of the block above. It copies insPercent to rows flagged
        ' insAll=1 with a non-zero percentage for the same insurance company.
        If insAll = 1 Then
            If rbInsPrice.Checked = True Then
                txtInsPercent.Text = "0"
            ElseIf rbInsPercent.Checked = True Then
                State()
                Sql = "update Treatments set insPercent=@insPercent where insAll=1 and insPercent<>'0' and inscompany=" & GetItemData(cmbIns)
                cmd.CommandText = Sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@insPercent", Trim(txtInsPercent.Text))
                cmd.ExecuteNonQuery()
                cmd.Parameters.Clear()
                txtInsPrice.Text = "0"
            End If
        End If

        ' Blank price and percent boxes are normalised to "0" before anything reads them as
        ' numbers or stores them as parameters.
        If Trim(txtGroPercent.Text) = "" Then txtGroPercent.Text = "0"
        If Trim(txtGroPrice.Text = "") Then txtGroPrice.Text = "0"
        If Trim(txtInsPercent.Text) = "" Then txtInsPercent.Text = "0"
        If Trim(txtInsPrice.Text) = "" Then txtInsPrice.Text = "0"

        ' The speciality and department links are replaced wholesale: all rows for this treatment
        ' are deleted, then one row is inserted per checked item. The department table keys the
        ' treatment by Tredept_Id, not treate_Id.
        State()
        Sql = "delete from Treate_Spec where treate_Id=" & treatmentID
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        State()
        Sql = "delete from Treate_Dept where Tredept_Id=" & treatmentID
        cmd.CommandText = Sql
        cmd.ExecuteNonQuery()

        For i = 0 To clbSpiciality.CheckedItems.Count - 1
            Sql = "Insert into Treate_Spec(Treate_Id,Spec_Id) values(" & treatmentID & "," & GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems(i))) & " )"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Next i

        For i = 0 To ClbDepartment.CheckedItems.Count - 1
            Sql = "Insert into Treate_Dept(Tredept_Id,Depe_Id) values(" & treatmentID & "," & GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems(i))) & " )"
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
        Next i

        ' The insurance and company link tables are rewritten only when their checkbox is on. When
        ' a box is off, that table's existing rows for this treatment are left as they were.
        If cbGroups.Checked And cbInsPrice.Checked Then
            Sql = "delete from Treate_Insurance where treate_Id=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            For i = 0 To ClbIns.CheckedItems.Count - 1
                Sql = "Insert into Treate_Insurance(Treate_Id,Ins_Id) values(" & treatmentID & "," & GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems(i))) & " )"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next i

            Sql = "delete from Treate_Company where treate_Id=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            For i = 0 To ClbCompany.CheckedItems.Count - 1
                Sql = "Insert into Treate_Company(Treate_Id,Company_Id) values(" & treatmentID & "," & GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems(i))) & " )"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next i

        ElseIf cbGroups.Checked And Not cbInsPrice.Checked Then
            Sql = "delete from Treate_Company where treate_Id=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            For i = 0 To ClbCompany.CheckedItems.Count - 1
                Sql = "Insert into Treate_Company(Treate_Id,Company_Id) values(" & treatmentID & "," & GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems(i))) & " )"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next i

        ElseIf Not cbGroups.Checked And cbInsPrice.Checked Then

            Sql = "delete from Treate_Insurance where treate_Id=" & treatmentID
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            For i = 0 To ClbIns.CheckedItems.Count - 1
                Sql = "Insert into Treate_Insurance(Treate_Id,Ins_Id) values(" & treatmentID & "," & GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems(i))) & " )"
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
            Next i

        ElseIf Not cbGroups.Checked And Not cbInsPrice.Checked Then
        End If

        If Trim(txtPrice.Text) = "" Then txtPrice.Text = "0"
        If Trim(txtInsPrice.Text) = "" Then txtInsPrice.Text = "0"
        If Trim(txtInsPercent.Text) = "" Then txtInsPercent.Text = "0"
        If Trim(txtGroPrice.Text) = "" Then txtGroPrice.Text = "0"
        If Trim(txtGroPercent.Text) = "" Then txtGroPercent.Text = "0"

        ' A non-zero percentage overrides the fixed price when the stored Ins and Grp amounts are
        ' derived. For example, base 200 with insurance percent 15 gives 200 * (100 - 15) / 100 =
        ' 170. A zero percentage keeps the fixed price. The string-to-Double conversions use the
        ' current culture.
        Dim priceCh, priceIns, PercIns, PriceGro, PercGro As Double
        priceCh = Trim(txtPrice.Text)
        priceIns = Trim(txtInsPrice.Text)
        PercIns = Trim(txtInsPercent.Text)
        PriceGro = Trim(txtGroPrice.Text)
        PercGro = Trim(txtGroPercent.Text)
        If PercIns <> 0 Then
            priceIns = priceCh * ((100 - PercIns) / 100)
        End If
        If PercGro <> 0 Then
            PriceGro = priceCh * ((100 - PercGro) / 100)
        End If

        ' The computed Ins and Grp amounts are formatted with InvariantCulture, so the SQL always
        ' uses a dot as the decimal separator. Mid drops the trailing comma from SPec and
        ' Department, which validation guarantees are non-empty. Companies and Insurances are
        ' already trimmed.
        Sql = "Update Treatments set treat_name = @treat_name,treat_price = @treat_price," _
        & "inscompany = '" & rsInsuranceId & "',insPrice = @insPrice,insPercent = @insPercent," _
        & "insAll = '" & Trim(insAll) & "',gropCo = '" & rsGroupId & "',gropPrice = @gropPrice," _
        & "groupPercent = @groupPercent,groupAll = '" & groupsAll & "'," _
        & "T_S_Id ='" & Mid(SPec, 1, (SPec.Length - 1)) & "',T_D_Id='" & Mid(Department, 1, (Department.Length - 1)) & "',Code=@Code, Ins=" & priceIns.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",Grp=" & PriceGro.ToString(System.Globalization.CultureInfo.InvariantCulture) & _
        ",Charge_Id=" & chargeType & ",Lab_Id=" & lab_Id & ",Vaccination_Id=" & vaccination_Id & ",Product_Id=" & product_Id & _
        ",Companies='" & Grp & "',Insurances='" & Ins & "' where treatId=" & treatmentID

        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@treat_name", Trim(txtTreatment.Text))
        ' treat_price and the insurance and group price/percent columns receive the trimmed box
        ' text. The derived amounts go only into the Ins and Grp columns.
        cmd.Parameters.AddWithValue("@treat_price", Trim(txtPrice.Text))
        cmd.Parameters.AddWithValue("@insPrice", Trim(txtInsPrice.Text))
        cmd.Parameters.AddWithValue("@insPercent", Trim(txtInsPercent.Text))
        cmd.Parameters.AddWithValue("@gropPrice", Trim(txtGroPrice.Text))
        cmd.Parameters.AddWithValue("@groupPercent", Trim(txtGroPercent.Text))
        cmd.Parameters.AddWithValue("@Code", Trim(Txtcode.Text))
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        ' After a successful save, the form is reset and both checklists are unchecked, ready for
        ' the next entry.
        MsgBox(msgEdited, vbInformation, msgTitle)
        clearMe()

        For i = 0 To clbSpiciality.Items.Count - 1
            clbSpiciality.SetItemChecked(i, False)
        Next i

        For i = 0 To ClbDepartment.Items.Count - 1
            ClbDepartment.SetItemChecked(i, False)
        Next i

        ' Setup is read again so the code box shows the next generated code. Dr.Read is called
        ' before HasRows is checked. With no setup row, numbering falls back to 0 and an empty
        ' prefix.
        State()
        cmd.CommandText = "select * from setup"
        Dr = cmd.ExecuteReader
        Dr.Read()
        If Dr.HasRows Then
            setup_menu_file_no = Dr("setup_menu_file_no")
            setup_menu_file_prefix = Dr("setup_menu_file_prefix")
        Else
            setup_menu_file_no = 0
            setup_menu_file_prefix = ""
        End If
        ' Txtcode is editable only when the setup numbering mode equals FileNoType.FileNoManual.
        ' The text is filled by Gfn_GenerateFileNo from the Treatments.Code column using that mode
        ' and prefix.
        Txtcode.Enabled = (setup_menu_file_no = FileNoType.FileNoManual)
        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", setup_menu_file_no, setup_menu_file_prefix)
        Label7.Visible = True
        Label8.Visible = False

    End Sub

#End Region

End Class
