Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim j As Object
        Dim Validator As Boolean = True

        Validator = TextValidation(Me)
        If Validator = False Then
            Exit Sub
        Else

            If MoSch.Access_Treatments = False Then
                Dim Result As Integer
                Result = MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", MsgBoxStyle.Information + MsgBoxStyle.YesNo, Clinic)
                If Result = MsgBoxResult.Yes Then
                    Try
                        If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                            Call Process.Start("http://www.vendor.example/HospitalGate/hospital-software.asp")
                        Else
                            Call Process.Start("http://www.vendor.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                        End If
                    Catch ex As Exception
                        MsgBox("Error in internet connection!", MsgBoxStyle.Critical, Clinic)
                    End Try
                Else
                    Exit Sub
                End If
            Else


                Dim company, Treat, depever, SplAr, TrAr As String
                Treat = ""

                '' Check if Spicility was valid
                If clbSpiciality.SelectedItems.Count = 0 Then
                    Err.SetError(clbSpiciality, "Select an Item")
                Else
                    Err.Clear()

                    'Get Spicial Id in case of checked
                    Dim spicelcomp, inscell As String
                    spicelcomp = ""
                    If clbSpiciality.CheckedItems.Count = 0 Then
                        spicelcomp = ""
                        Err.SetError(clbSpiciality, "Select an Item")
                    Else
                        For j = 0 To clbSpiciality.CheckedItems.Count - 1
                            spicelcomp = spicelcomp & (GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(j)))) & ","
                        Next j
                        spicelcomp = spicelcomp.Substring(0, spicelcomp.Length - 1)

                        inscell = ""
                        If cbInsPrice.Checked = True Then
                            If ClbIns.CheckedItems.Count = 0 Then
                                inscell = ""
                                Err.SetError(ClbIns, "Select an Item")
                                Exit Sub
                            Else
                                For j = 0 To ClbIns.CheckedItems.Count - 1
                                    inscell = inscell & (GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems.Item(j)))) & ","
                                Next j
                                inscell = inscell.Substring(0, inscell.Length - 1)
                            End If
                        End If
                        ' Get The Groups
                        company = ""
                        If cbGroups.Checked = True Then
                            If ClbCompany.CheckedItems.Count = 0 Then
                                company = ""
                                Err.SetError(ClbCompany, "Select an Item")
                                Exit Sub
                            Else
                                For j = 0 To ClbCompany.CheckedItems.Count - 1
                                    company = company & (GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems.Item(j)))) & ","
                                Next j
                                company = company.Substring(0, company.Length - 1)
                            End If
                        End If

                        '============================dept get value==========================
                        depever = ""
                        Dim SetCharge As Byte = 0
                        Dim labid As Integer = 0
                        Dim vaccid As Integer = 0
                        Dim ProductId As Integer = 0
                        SetCharge = cmbCharge.SelectedIndex

                        Select Case SetCharge
                            Case 0
                                If Trim(txtTreatment.Text) = "" Then
                                    Err.SetError(txtTreatment, "Cannot leave this Field blank")
                                    Exit Sub
                                Else
                                    Treat = txtTreatment.Text
                                    Err.Clear()
                                End If
                            Case 1
                                If cmbLab.SelectedIndex = 0 Then
                                    Err.SetError(cmbLab, "Select an Item")
                                    Exit Sub
                                Else
                                    labid = GetItemData(cmbLab)
                                    Err.Clear()
                                End If
                            Case 2
                                If cmbVaccination.SelectedIndex = 0 Then
                                    Err.SetError(cmbVaccination, "Select an Item")
                                    Exit Sub
                                Else
                                    vaccid = GetItemData(cmbVaccination)
                                    Err.Clear()
                                End If
                            Case 3
                                If CmbProduct.SelectedIndex = 0 Then
                                    Err.SetError(CmbProduct, "Select an Item")
                                    Exit Sub
                                Else
                                    ProductId = GetItemData(CmbProduct)
                                    Err.Clear()
                                End If
                        End Select
                        If ClbDepartment.CheckedItems.Count = 0 Then
                            depever = ""
                            Err.SetError(ClbDepartment, "Select an Item")
                        Else
                            For j = 0 To ClbDepartment.CheckedItems.Count - 1
                                depever = depever & (GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems.Item(j)))) & ","
                            Next j
                            depever = depever.Substring(0, depever.Length - 1)

                            If Trim(txtPrice.Text) = "" Then
                                Err.SetError(txtPrice, "Cannot leave this Field blank")
                                Exit Sub
                            Else
                                Err.Clear()

                                If cbInsPrice.Checked = True Then
                                    If rbInsPrice.Checked = False And rbInsPercent.Checked = False Then
                                        Err.SetError(PanelIns, "Cannot leave this Field blank")
                                        Exit Sub
                                    Else
                                        Err.Clear()
                                        If rbInsPrice.Checked = True Then
                                            If Trim(txtInsPrice.Text) = "" Then
                                                Err.SetError(txtInsPrice, "Cannot leave this Field blank")
                                                Exit Sub
                                            End If
                                        Else
                                            txtInsPrice.Text = ""
                                        End If

                                        If rbInsPercent.Checked = True Then
                                            If Trim(txtInsPercent.Text) = "" Then
                                                Err.SetError(txtInsPercent, "Cannot leave this Field blank")
                                                Exit Sub
                                            End If
                                        Else
                                            txtInsPercent.Text = ""
                                        End If

                                    End If
                                Else
                                    rbInsPrice.Checked = False
                                    txtInsPrice.Text = ""
                                    rbInsPercent.Checked = False
                                    txtInsPercent.Text = ""
                                    Err.Clear()
                                End If

                                If cbGroups.Checked = True Then
                                    If rbGroPrice.Checked = False And rbGroPercent.Checked = False Then
                                        Err.SetError(PanelGroup, "Cannot leave this Field blank")
                                        Exit Sub
                                    Else
                                        Err.Clear()

                                        If rbGroPrice.Checked = True Then
                                            If Trim(txtGroPrice.Text) = "" Then
                                                Err.SetError(rbGroPrice, "Cannot leave this Field blank")
                                                Exit Sub
                                            Else
                                                Err.Clear()
                                                If CDbl(Trim(txtPrice.Text)) < CDbl(Trim(txtGroPrice.Text)) Then
                                                    Err.SetError(txtGroPrice, "Must Be <= Price")
                                                    txtGroPrice.Text = ""
                                                    Exit Sub
                                                Else
                                                    Err.Clear()
                                                End If
                                            End If
                                        Else
                                            txtGroPrice.Text = ""
                                        End If

                                        If rbGroPercent.Checked = True Then
                                            If Trim(txtGroPercent.Text) = "" Then
                                                Err.SetError(txtGroPercent, "Cannot leave this Field blank")
                                                Exit Sub
                                            Else
                                                Err.Clear()
                                                If 50.0 < Trim(txtGroPercent.Text) Then
                                                    Err.SetError(txtGroPercent, "Must Be <= 50% ")
                                                    txtGroPercent.Text = ""
                                                    Exit Sub
                                                Else
                                                    Err.Clear()
                                                End If
                                            End If
                                        Else
                                            txtGroPercent.Text = ""
                                        End If

                                    End If
                                Else
                                    rbGroPrice.Checked = False
                                    txtGroPrice.Text = ""
                                    rbGroPercent.Checked = False
                                    txtGroPercent.Text = ""
                                    Err.Clear()
                                End If
                                'Get_Check_Values
                                SplAr = ""
                                If clbSpiciality.CheckedItems.Count = 0 Then
                                    SplAr = ""
                                Else
                                    For j = 0 To clbSpiciality.CheckedItems.Count - 1
                                        SplAr = SplAr & (GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(j)))) & ","
                                    Next j
                                End If
                                If SplAr = "" Then
                                    Err.SetError(clbSpiciality, "Please Select one at least!")
                                Else
                                    Err.Clear()

                                    ''Add Dept
                                    TrAr = ""
                                    If ClbDepartment.CheckedItems.Count = 0 Then
                                        TrAr = ""
                                    Else
                                        For j = 0 To ClbDepartment.CheckedItems.Count - 1
                                            TrAr = TrAr & (GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems.Item(j)))) & ","
                                        Next j
                                    End If
                                    If TrAr = "" Then
                                        Err.SetError(ClbDepartment, "Please Select one at least!")
                                    Else
                                        Err.Clear()

                                        Dim cbgrp, cbins As Integer
                                        If cbInsAll.Checked = True Then cbins = 1 Else cbins = 0
                                        If cbGroupsAll.Checked = True Then cbgrp = 1 Else cbgrp = 0

                                        Dim ValIns, ValGrp As String

                                        ValIns = GetItemData(cmbIns)
                                        If ValIns = "" Then
                                            ValIns = 0
                                        End If
                                        ValGrp = GetItemData(cmbGroups)
                                        If ValGrp = "" Then
                                            ValGrp = 0
                                        End If

                                        Dim crGroups, createIns As New ArrayList

                                        If cbgrp = 1 Then
                                            If rbGroPrice.Checked = True Then
                                                txtGroPercent.Text = 0
                                            ElseIf rbGroPercent.Checked = True Then
                                                State()
                                                If Dr.IsClosed = False Then Dr.Close()
                                                cmd.CommandText = "Select * from Groubs"
                                                Dr = cmd.ExecuteReader
                                                Do While Dr.Read
                                                    crGroups.Add(Dr.Item("groub_id"))
                                                Loop
                                            End If
                                        End If
                                        If cbins = 1 Then
                                            If rbInsPrice.Checked = True Then
                                                txtInsPercent.Text = 0
                                            ElseIf rbInsPercent.Checked = True Then
                                                State()
                                                If Dr.IsClosed = False Then Dr.Close()
                                                cmd.CommandText = "Select * from Patient_Insurances"
                                                Dr = cmd.ExecuteReader
                                                Do While Dr.Read
                                                    createIns.Add(Dr.Item("insid"))
                                                Loop
                                            End If
                                        End If

                                        If Trim(txtGroPercent.Text) = "" Then
                                            txtGroPercent.Text = "0"
                                        End If
                                        If Trim(txtGroPrice.Text) = "" Then
                                            txtGroPrice.Text = "0"
                                        End If
                                        If Trim(txtInsPercent.Text) = "" Then
                                            txtInsPercent.Text = "0"
                                        End If
                                        If Trim(txtInsPrice.Text) = "" Then
                                            txtInsPrice.Text = "0"
                                        End If
                                        ' setting price
                                        If Trim(txtPrice.Text) = "" Then
                                            txtPrice.Text = "0"
                                        End If
                                        If Trim(txtInsPrice.Text) = "" Then
                                            txtInsPrice.Text = "0"
                                        End If
                                        If Trim(txtInsPercent.Text) = "" Then
                                            txtInsPercent.Text = "0"
                                        End If
                                        If Trim(txtGroPrice.Text) = "" Then
                                            txtGroPrice.Text = "0"
                                        End If
                                        If Trim(txtGroPercent.Text) = "" Then
                                            txtGroPercent.Text = "0"
                                        End If

                                        Dim treatPrice, insPricee, insPercen, groPric, groPerc As Double
                                        treatPrice = Trim(txtPrice.Text)
                                        insPricee = Trim(txtInsPrice.Text)
                                        insPercen = Trim(txtInsPercent.Text)
                                        groPric = Trim(txtGroPrice.Text)
                                        groPerc = Trim(txtGroPercent.Text)

                                        Dim insPrice, GroPrice As Double

                                        If insPercen <> 0 Then
                                            insPrice = treatPrice * ((100 - insPercen) / 100)
                                        Else
                                            insPrice = insPricee
                                        End If

                                        If groPerc <> 0 Then
                                            GroPrice = treatPrice * ((100 - groPerc) / 100)
                                        Else
                                            GroPrice = groPric
                                        End If

                                        State()
                                        Sql = "insert into Treatments(treat_name,treat_price,inscompany,insPrice,insPercent,insAll,gropCo,gropPrice,groupPercent,groupAll,T_S_Id,T_D_Id,Ins,Grp,Charge_Id,Lab_Id,Vaccination_Id,Product_Id,Code,companies,Insurances)" & _
                                            "values('" & Replace(Trim(Treat), "'", "''") & "','" & Trim(txtPrice.Text) & "','" & ValIns & "','" & Trim(txtInsPrice.Text) & "','" & Trim(txtInsPercent.Text) & "','" & Trim(cbins) & "','" & ValGrp & "','" & Trim(txtGroPrice.Text) & "','" & Trim(txtGroPercent.Text) & "','" & cbgrp & "','" & Mid(SplAr, 1, SplAr.Length - 1) & "','" & Mid(TrAr, 1, TrAr.Length - 1) & "'," & insPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & GroPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & SetCharge & "," & labid & "," & vaccid & "," & ProductId & ",'" & Replace(Trim(Txtcode.Text), "'", "''") & "','" & company & "','" & inscell & "')"
                                        cmd.CommandText = Sql
                                        cmd.ExecuteNonQuery()

                                        'Insert into Treate_Company
                                        Dim TreaId As Integer
                                        Try
                                            cmd.CommandText = "Select Max(treatId) from Treatments"
                                            TreaId = cmd.ExecuteScalar
                                        Catch ex As System.InvalidCastException
                                            TreaId = 1
                                        End Try

                                        State()
                                        If cbGroups.Checked = True And cbInsPrice.Checked = True Then
                                            For j = 0 To ClbIns.CheckedItems.Count - 1
                                                Sql = "Insert into Treate_Insurance(Treate_Id,Ins_Id) values(" & TreaId & "," & GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems.Item(j))) & " )"
                                                cmd.CommandText = Sql
                                                cmd.ExecuteNonQuery()
                                            Next
                                            For j = 0 To ClbCompany.CheckedItems.Count - 1
                                                Sql = "Insert into Treate_Company(Treate_Id,Company_Id) values(" & TreaId & "," & GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems.Item(j))) & " )"
                                                cmd.CommandText = Sql
                                                cmd.ExecuteNonQuery()
                                            Next
                                        ElseIf cbGroups.Checked = True And cbInsPrice.Checked = False Then
                                            For j = 0 To ClbCompany.CheckedItems.Count - 1
                                                Sql = "Insert into Treate_Company(Treate_Id,Company_Id) values(" & TreaId & "," & GetItemData(ClbCompany, ClbCompany.Items.IndexOf(ClbCompany.CheckedItems.Item(j))) & " )"
                                                cmd.CommandText = Sql
                                                cmd.ExecuteNonQuery()
                                            Next
                                        ElseIf cbGroups.Checked = False And cbInsPrice.Checked = True Then
                                            For j = 0 To ClbIns.CheckedItems.Count - 1
                                                Sql = "Insert into Treate_Insurance(Treate_Id,Ins_Id) values(" & TreaId & "," & GetItemData(ClbIns, ClbIns.Items.IndexOf(ClbIns.CheckedItems.Item(j))) & " )"
                                                cmd.CommandText = Sql
                                                cmd.ExecuteNonQuery()
                                            Next
                                        ElseIf cbGroups.Checked = False And cbInsPrice.Checked = False Then
                                        End If

                                        '''''''''''''' Update Treat_Spec and Treat_Dept
                                        Dim TNN As Integer

                                        ' Insert Treat_Spec
                                        For j = 0 To clbSpiciality.CheckedItems.Count - 1
                                            Sql = "Insert into Treate_Spec(Treate_Id,Spec_Id) values(" & TreaId & "," & GetItemData(clbSpiciality, clbSpiciality.Items.IndexOf(clbSpiciality.CheckedItems.Item(j))) & " )"
                                            cmd.CommandText = Sql
                                            cmd.ExecuteNonQuery()
                                        Next

                                        '''''''''''''' Update Treat_Dept
                                        Try
                                            cmd.CommandText = "Select Max(treatId) from Treatments"
                                            TNN = cmd.ExecuteScalar
                                        Catch ex As System.InvalidCastException
                                            TreaId = 1
                                        End Try

                                        State()
                                        For j = 0 To ClbDepartment.CheckedItems.Count - 1
                                            Sql = "Insert into Treate_Dept(Tredept_Id,Depe_Id) values(" & TNN & "," & GetItemData(ClbDepartment, ClbDepartment.Items.IndexOf(ClbDepartment.CheckedItems.Item(j))) & " )"
                                            cmd.CommandText = Sql
                                            cmd.ExecuteNonQuery()
                                        Next

                                        If MsgBox(msgSuccess & "Do you want to add more service to the same department?!", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.No Then
                                            clearMe()
                                            For j = 0 To ClbDepartment.Items.Count - 1
                                                ClbDepartment.SetItemChecked(j, False)
                                            Next
                                        Else
                                            cmbCharge.SelectedIndex = 0
                                            treatmentID = 0
                                            cmbSeSpeciality.SelectedIndex = 0
                                            cmbse.SelectedIndex = 0
                                            cmbSeGroups.SelectedIndex = 0
                                            cmbSeCharge.SelectedIndex = 0
                                            cmbSeLab.SelectedIndex = 0
                                            cmbSeVaccination.SelectedIndex = 0
                                            cmbSeIns.SelectedIndex = 0
                                            cbInsPrice.Checked = False
                                            cbGroups.Checked = False
                                            rbInsPrice.Checked = False
                                            rbInsPercent.Checked = False
                                            txtInsPrice.Text = ""
                                            txtInsPercent.Text = ""
                                            cbInsAll.Checked = False
                                            rbGroPrice.Checked = False
                                            rbGroPercent.Checked = False
                                            txtGroPrice.Text = ""
                                            txtGroPercent.Text = ""
                                            cbGroupsAll.Checked = False
                                            cbGroupsAll.Checked = False
                                            txtInsPrice.Text = ""
                                            subGridView()
                                            Err.Clear()
                                        End If

                                        Dim AccessNumber, Prefix As Object
                                        State()
                                        cmd.CommandText = "select * from setup"
                                        Dr = cmd.ExecuteReader
                                        Dr.Read()
                                        If Dr.HasRows Then
                                            AccessNumber = Dr.Item("setup_menu_file_no")
                                            Prefix = Dr.Item("setup_menu_file_prefix")
                                        Else
                                            AccessNumber = 0
                                            Prefix = ""
                                        End If

                                        Txtcode.Enabled = AccessNumber = FileNoType.FileNoManual
                                        Txtcode.Text = Gfn_GenerateFileNo("Treatments", "Code", AccessNumber, Prefix)

                                        '''''''''(3) parts Search
                                        Sql = "SELECT Treatments.treatId as Code, IIf(Treatments.Charge_Id=0,Treatments.treat_name,IIf(Treatments.Charge_Id=1,LabTest.LabTest,IIf(Treatments.Charge_Id=2,Vaccination.Vaccination_name,Products.Item_name))) AS name " & _
                                            " FROM ((((Treatments LEFT JOIN Patient_Insurances ON Treatments.inscompany = Patient_Insurances.InsId) LEFT JOIN groubs ON Treatments.gropCo = groubs.groub_id) LEFT JOIN LabTest ON Treatments.Lab_Id = LabTest.Id) LEFT JOIN Vaccination ON Treatments.Vaccination_Id = Vaccination.VaccinationId) LEFT JOIN Products ON Treatments.Product_Id = Products.Product_Id "
                                        Dim Ors As String
                                        Ors = " ORDER BY Treatments.treat_name"

                                        Select Case cmbSeCharge.SelectedIndex
                                            Case 0
                                                LoadCombo(cmbseTreatment, "Treatments", Sql & Ors, "-Select-", 0)
                                            Case Else
                                                LoadCombo(cmbseTreatment, "Treatments", Sql & " where Treatments.Charge_Id = " & cmbSeCharge.SelectedIndex - 1 & " " & Ors, "-Select-", 0)

                                        End Select
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

End Class
