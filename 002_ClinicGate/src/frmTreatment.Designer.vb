<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTreatment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtTreatment = New System.Windows.Forms.TextBox()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.clbSpiciality = New System.Windows.Forms.CheckedListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbProduct = New System.Windows.Forms.ComboBox()
        Me.cmbCharge = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbVaccination = New System.Windows.Forms.ComboBox()
        Me.cmbLab = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ClbDepartment = New System.Windows.Forms.CheckedListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClear = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.GrpSearch = New System.Windows.Forms.GroupBox()
        Me.cmbSeVaccination = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbSeLab = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbSeCharge = New System.Windows.Forms.ComboBox()
        Me.cmbse = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbseTreatment = New System.Windows.Forms.ComboBox()
        Me.cmbSeIns = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbSeSpeciality = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.gridTreatment = New System.Windows.Forms.DataGridView()
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ClbIns = New System.Windows.Forms.CheckedListBox()
        Me.PanelIns = New System.Windows.Forms.Panel()
        Me.txtInsPercent = New System.Windows.Forms.TextBox()
        Me.txtInsPrice = New System.Windows.Forms.TextBox()
        Me.rbInsPercent = New System.Windows.Forms.RadioButton()
        Me.rbInsPrice = New System.Windows.Forms.RadioButton()
        Me.cbInsPrice = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ClbCompany = New System.Windows.Forms.CheckedListBox()
        Me.PanelGroup = New System.Windows.Forms.Panel()
        Me.txtGroPrice = New System.Windows.Forms.TextBox()
        Me.txtGroPercent = New System.Windows.Forms.TextBox()
        Me.rbGroPercent = New System.Windows.Forms.RadioButton()
        Me.rbGroPrice = New System.Windows.Forms.RadioButton()
        Me.cbGroups = New System.Windows.Forms.CheckBox()
        Me.Txtcode = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbSeGroups = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbGroups = New System.Windows.Forms.ComboBox()
        Me.cbInsAll = New System.Windows.Forms.CheckBox()
        Me.cmbIns = New System.Windows.Forms.ComboBox()
        Me.cbGroupsAll = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GrpSearch.SuspendLayout()
        CType(Me.gridTreatment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.PanelIns.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTreatment
        '
        Me.txtTreatment.BackColor = System.Drawing.Color.White
        Me.txtTreatment.Location = New System.Drawing.Point(218, 16)
        Me.txtTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTreatment.MaxLength = 100
        Me.txtTreatment.Name = "txtTreatment"
        Me.txtTreatment.Size = New System.Drawing.Size(211, 20)
        Me.txtTreatment.TabIndex = 0
        Me.txtTreatment.Visible = False
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.White
        Me.txtPrice.Location = New System.Drawing.Point(493, 15)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(102, 20)
        Me.txtPrice.TabIndex = 1
        '
        'clbSpiciality
        '
        Me.clbSpiciality.BackColor = System.Drawing.Color.White
        Me.clbSpiciality.CheckOnClick = True
        Me.clbSpiciality.FormattingEnabled = True
        Me.clbSpiciality.Location = New System.Drawing.Point(753, 49)
        Me.clbSpiciality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.clbSpiciality.Name = "clbSpiciality"
        Me.clbSpiciality.Size = New System.Drawing.Size(133, 154)
        Me.clbSpiciality.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(445, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Price"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(756, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Specialty"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txtcode)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.CmbProduct)
        Me.GroupBox1.Controls.Add(Me.cmbCharge)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbVaccination)
        Me.GroupBox1.Controls.Add(Me.cmbLab)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.ClbDepartment)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTreatment)
        Me.GroupBox1.Controls.Add(Me.txtPrice)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.clbSpiciality)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(10, -2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(904, 231)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Gray
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(665, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 15)
        Me.Label10.TabIndex = 75
        Me.Label10.Text = "UnCheck All"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Gray
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(673, 207)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 15)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "Check All"
        '
        'CmbProduct
        '
        Me.CmbProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbProduct.FormattingEnabled = True
        Me.CmbProduct.Location = New System.Drawing.Point(218, 13)
        Me.CmbProduct.Name = "CmbProduct"
        Me.CmbProduct.Size = New System.Drawing.Size(211, 21)
        Me.CmbProduct.TabIndex = 63
        '
        'cmbCharge
        '
        Me.cmbCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCharge.FormattingEnabled = True
        Me.cmbCharge.Items.AddRange(New Object() {"Service & Treatments", "Lab", "Vaccination", "Product"})
        Me.cmbCharge.Location = New System.Drawing.Point(60, 13)
        Me.cmbCharge.Name = "cmbCharge"
        Me.cmbCharge.Size = New System.Drawing.Size(152, 21)
        Me.cmbCharge.TabIndex = 62
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Charge"
        '
        'cmbVaccination
        '
        Me.cmbVaccination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVaccination.FormattingEnabled = True
        Me.cmbVaccination.Location = New System.Drawing.Point(218, 15)
        Me.cmbVaccination.Name = "cmbVaccination"
        Me.cmbVaccination.Size = New System.Drawing.Size(211, 21)
        Me.cmbVaccination.TabIndex = 60
        Me.cmbVaccination.Visible = False
        '
        'cmbLab
        '
        Me.cmbLab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLab.FormattingEnabled = True
        Me.cmbLab.Location = New System.Drawing.Point(218, 15)
        Me.cmbLab.Name = "cmbLab"
        Me.cmbLab.Size = New System.Drawing.Size(211, 21)
        Me.cmbLab.TabIndex = 59
        Me.cmbLab.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(615, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Department"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(683, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 13)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "*"
        '
        'ClbDepartment
        '
        Me.ClbDepartment.BackColor = System.Drawing.Color.White
        Me.ClbDepartment.CheckOnClick = True
        Me.ClbDepartment.FormattingEnabled = True
        Me.ClbDepartment.Location = New System.Drawing.Point(615, 49)
        Me.ClbDepartment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ClbDepartment.Name = "ClbDepartment"
        Me.ClbDepartment.Size = New System.Drawing.Size(133, 154)
        Me.ClbDepartment.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Gray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(806, 206)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "UnCheck All"
        Me.Label8.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(824, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(12, 13)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "*"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(479, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(12, 13)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Gray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(816, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "Check All"
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Navy
        Me.cmdClose.Location = New System.Drawing.Point(567, 232)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 29
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(454, 232)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(286, 232)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 26
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(202, 232)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(75, 23)
        Me.cmdClear.TabIndex = 25
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(370, 232)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 27
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.cmbSeGroups)
        Me.GrpSearch.Controls.Add(Me.Label15)
        Me.GrpSearch.Controls.Add(Me.cmbSeVaccination)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.cmbSeLab)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.cmbSeCharge)
        Me.GrpSearch.Controls.Add(Me.cmbse)
        Me.GrpSearch.Controls.Add(Me.Label19)
        Me.GrpSearch.Controls.Add(Me.cmbseTreatment)
        Me.GrpSearch.Controls.Add(Me.cmbSeIns)
        Me.GrpSearch.Controls.Add(Me.Label14)
        Me.GrpSearch.Controls.Add(Me.cmbSeSpeciality)
        Me.GrpSearch.Controls.Add(Me.Label4)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(10, 257)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(904, 69)
        Me.GrpSearch.TabIndex = 30
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search:"
        '
        'cmbSeVaccination
        '
        Me.cmbSeVaccination.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeVaccination.FormattingEnabled = True
        Me.cmbSeVaccination.Location = New System.Drawing.Point(509, 40)
        Me.cmbSeVaccination.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeVaccination.Name = "cmbSeVaccination"
        Me.cmbSeVaccination.Size = New System.Drawing.Size(175, 21)
        Me.cmbSeVaccination.TabIndex = 39
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(430, 44)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(74, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Vaccination"
        '
        'cmbSeLab
        '
        Me.cmbSeLab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeLab.FormattingEnabled = True
        Me.cmbSeLab.Location = New System.Drawing.Point(270, 41)
        Me.cmbSeLab.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeLab.Name = "cmbSeLab"
        Me.cmbSeLab.Size = New System.Drawing.Size(158, 21)
        Me.cmbSeLab.TabIndex = 37
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(240, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Lab"
        '
        'cmbSeCharge
        '
        Me.cmbSeCharge.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSeCharge.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSeCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeCharge.FormattingEnabled = True
        Me.cmbSeCharge.Items.AddRange(New Object() {"All", "Service & Treatments", "Lab", "Vaccination", "Product"})
        Me.cmbSeCharge.Location = New System.Drawing.Point(97, 11)
        Me.cmbSeCharge.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeCharge.Name = "cmbSeCharge"
        Me.cmbSeCharge.Size = New System.Drawing.Size(141, 21)
        Me.cmbSeCharge.TabIndex = 35
        '
        'cmbse
        '
        Me.cmbse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbse.FormattingEnabled = True
        Me.cmbse.Items.AddRange(New Object() {"None", "Treatment", "Insurance", "Specialty", "Provider"})
        Me.cmbse.Location = New System.Drawing.Point(836, 37)
        Me.cmbse.Name = "cmbse"
        Me.cmbse.Size = New System.Drawing.Size(35, 21)
        Me.cmbse.TabIndex = 32
        Me.cmbse.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(752, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 13)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Group By "
        Me.Label19.Visible = False
        '
        'cmbseTreatment
        '
        Me.cmbseTreatment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbseTreatment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbseTreatment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbseTreatment.FormattingEnabled = True
        Me.cmbseTreatment.Location = New System.Drawing.Point(244, 11)
        Me.cmbseTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbseTreatment.Name = "cmbseTreatment"
        Me.cmbseTreatment.Size = New System.Drawing.Size(184, 21)
        Me.cmbseTreatment.TabIndex = 30
        '
        'cmbSeIns
        '
        Me.cmbSeIns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeIns.FormattingEnabled = True
        Me.cmbSeIns.Location = New System.Drawing.Point(97, 41)
        Me.cmbSeIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeIns.Name = "cmbSeIns"
        Me.cmbSeIns.Size = New System.Drawing.Size(141, 21)
        Me.cmbSeIns.TabIndex = 33
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(31, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Insurance"
        '
        'cmbSeSpeciality
        '
        Me.cmbSeSpeciality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeSpeciality.FormattingEnabled = True
        Me.cmbSeSpeciality.Location = New System.Drawing.Point(711, 11)
        Me.cmbSeSpeciality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeSpeciality.Name = "cmbSeSpeciality"
        Me.cmbSeSpeciality.Size = New System.Drawing.Size(175, 21)
        Me.cmbSeSpeciality.TabIndex = 31
        Me.cmbSeSpeciality.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Charge"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(351, 331)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 36
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(68, 331)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdSearch.TabIndex = 35
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        Me.cmdSearch.Visible = False
        '
        'gridTreatment
        '
        Me.gridTreatment.AllowUserToAddRows = False
        Me.gridTreatment.AllowUserToDeleteRows = False
        Me.gridTreatment.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.gridTreatment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridTreatment.Location = New System.Drawing.Point(10, 360)
        Me.gridTreatment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gridTreatment.MultiSelect = False
        Me.gridTreatment.Name = "gridTreatment"
        Me.gridTreatment.ReadOnly = True
        Me.gridTreatment.RowTemplate.Height = 26
        Me.gridTreatment.Size = New System.Drawing.Size(904, 165)
        Me.gridTreatment.TabIndex = 37
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.ClbIns)
        Me.GroupBox3.Controls.Add(Me.PanelIns)
        Me.GroupBox3.Controls.Add(Me.cbInsPrice)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox3.Location = New System.Drawing.Point(6, 37)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 190)
        Me.GroupBox3.TabIndex = 76
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Insurance Price"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Gray
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(209, 170)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 15)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "UnCheck All"
        Me.Label16.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Gray
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(222, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 15)
        Me.Label20.TabIndex = 76
        Me.Label20.Text = "Check All"
        '
        'ClbIns
        '
        Me.ClbIns.BackColor = System.Drawing.Color.White
        Me.ClbIns.CheckOnClick = True
        Me.ClbIns.Enabled = False
        Me.ClbIns.FormattingEnabled = True
        Me.ClbIns.Location = New System.Drawing.Point(160, 12)
        Me.ClbIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ClbIns.Name = "ClbIns"
        Me.ClbIns.Size = New System.Drawing.Size(133, 154)
        Me.ClbIns.TabIndex = 55
        '
        'PanelIns
        '
        Me.PanelIns.Controls.Add(Me.txtInsPercent)
        Me.PanelIns.Controls.Add(Me.txtInsPrice)
        Me.PanelIns.Controls.Add(Me.rbInsPercent)
        Me.PanelIns.Controls.Add(Me.rbInsPrice)
        Me.PanelIns.Enabled = False
        Me.PanelIns.Location = New System.Drawing.Point(6, 43)
        Me.PanelIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelIns.Name = "PanelIns"
        Me.PanelIns.Size = New System.Drawing.Size(148, 104)
        Me.PanelIns.TabIndex = 5
        Me.PanelIns.TabStop = True
        '
        'txtInsPercent
        '
        Me.txtInsPercent.BackColor = System.Drawing.Color.White
        Me.txtInsPercent.Enabled = False
        Me.txtInsPercent.Location = New System.Drawing.Point(39, 68)
        Me.txtInsPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsPercent.MaxLength = 50
        Me.txtInsPercent.Name = "txtInsPercent"
        Me.txtInsPercent.Size = New System.Drawing.Size(103, 20)
        Me.txtInsPercent.TabIndex = 8
        Me.txtInsPercent.Visible = False
        '
        'txtInsPrice
        '
        Me.txtInsPrice.BackColor = System.Drawing.Color.White
        Me.txtInsPrice.Enabled = False
        Me.txtInsPrice.Location = New System.Drawing.Point(39, 23)
        Me.txtInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInsPrice.MaxLength = 50
        Me.txtInsPrice.Name = "txtInsPrice"
        Me.txtInsPrice.Size = New System.Drawing.Size(103, 20)
        Me.txtInsPrice.TabIndex = 6
        Me.txtInsPrice.Visible = False
        '
        'rbInsPercent
        '
        Me.rbInsPercent.AutoSize = True
        Me.rbInsPercent.Location = New System.Drawing.Point(9, 47)
        Me.rbInsPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbInsPercent.Name = "rbInsPercent"
        Me.rbInsPercent.Size = New System.Drawing.Size(96, 17)
        Me.rbInsPercent.TabIndex = 7
        Me.rbInsPercent.TabStop = True
        Me.rbInsPercent.Text = "% (Discount)"
        Me.rbInsPercent.UseVisualStyleBackColor = True
        '
        'rbInsPrice
        '
        Me.rbInsPrice.AutoSize = True
        Me.rbInsPrice.Location = New System.Drawing.Point(9, 2)
        Me.rbInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbInsPrice.Name = "rbInsPrice"
        Me.rbInsPrice.Size = New System.Drawing.Size(54, 17)
        Me.rbInsPrice.TabIndex = 5
        Me.rbInsPrice.TabStop = True
        Me.rbInsPrice.Text = "Price"
        Me.rbInsPrice.UseVisualStyleBackColor = True
        '
        'cbInsPrice
        '
        Me.cbInsPrice.AutoSize = True
        Me.cbInsPrice.ForeColor = System.Drawing.Color.Navy
        Me.cbInsPrice.Location = New System.Drawing.Point(7, 19)
        Me.cbInsPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbInsPrice.Name = "cbInsPrice"
        Me.cbInsPrice.Size = New System.Drawing.Size(82, 17)
        Me.cbInsPrice.TabIndex = 3
        Me.cbInsPrice.Text = "Insurance"
        Me.cbInsPrice.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.ClbCompany)
        Me.GroupBox4.Controls.Add(Me.PanelGroup)
        Me.GroupBox4.Controls.Add(Me.cbGroups)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Location = New System.Drawing.Point(312, 37)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox4.Size = New System.Drawing.Size(297, 190)
        Me.GroupBox4.TabIndex = 77
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Company Price"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Gray
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(207, 170)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 15)
        Me.Label22.TabIndex = 80
        Me.Label22.Text = "UnCheck All"
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Gray
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(220, 170)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 15)
        Me.Label23.TabIndex = 79
        Me.Label23.Text = "Check All"
        '
        'ClbCompany
        '
        Me.ClbCompany.BackColor = System.Drawing.Color.White
        Me.ClbCompany.CheckOnClick = True
        Me.ClbCompany.Enabled = False
        Me.ClbCompany.FormattingEnabled = True
        Me.ClbCompany.Location = New System.Drawing.Point(160, 12)
        Me.ClbCompany.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ClbCompany.Name = "ClbCompany"
        Me.ClbCompany.Size = New System.Drawing.Size(133, 154)
        Me.ClbCompany.TabIndex = 78
        '
        'PanelGroup
        '
        Me.PanelGroup.Controls.Add(Me.txtGroPrice)
        Me.PanelGroup.Controls.Add(Me.txtGroPercent)
        Me.PanelGroup.Controls.Add(Me.rbGroPercent)
        Me.PanelGroup.Controls.Add(Me.rbGroPrice)
        Me.PanelGroup.Enabled = False
        Me.PanelGroup.Location = New System.Drawing.Point(6, 41)
        Me.PanelGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelGroup.Name = "PanelGroup"
        Me.PanelGroup.Size = New System.Drawing.Size(148, 102)
        Me.PanelGroup.TabIndex = 12
        Me.PanelGroup.TabStop = True
        '
        'txtGroPrice
        '
        Me.txtGroPrice.BackColor = System.Drawing.Color.White
        Me.txtGroPrice.Enabled = False
        Me.txtGroPrice.Location = New System.Drawing.Point(16, 21)
        Me.txtGroPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtGroPrice.MaxLength = 50
        Me.txtGroPrice.Name = "txtGroPrice"
        Me.txtGroPrice.Size = New System.Drawing.Size(126, 20)
        Me.txtGroPrice.TabIndex = 13
        Me.txtGroPrice.Visible = False
        '
        'txtGroPercent
        '
        Me.txtGroPercent.BackColor = System.Drawing.Color.White
        Me.txtGroPercent.Enabled = False
        Me.txtGroPercent.Location = New System.Drawing.Point(16, 66)
        Me.txtGroPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtGroPercent.MaxLength = 50
        Me.txtGroPercent.Name = "txtGroPercent"
        Me.txtGroPercent.Size = New System.Drawing.Size(126, 20)
        Me.txtGroPercent.TabIndex = 15
        Me.txtGroPercent.Visible = False
        '
        'rbGroPercent
        '
        Me.rbGroPercent.AutoSize = True
        Me.rbGroPercent.Location = New System.Drawing.Point(8, 45)
        Me.rbGroPercent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbGroPercent.Name = "rbGroPercent"
        Me.rbGroPercent.Size = New System.Drawing.Size(96, 17)
        Me.rbGroPercent.TabIndex = 14
        Me.rbGroPercent.TabStop = True
        Me.rbGroPercent.Text = "% (Discount)"
        Me.rbGroPercent.UseVisualStyleBackColor = True
        '
        'rbGroPrice
        '
        Me.rbGroPrice.AutoSize = True
        Me.rbGroPrice.Location = New System.Drawing.Point(8, 1)
        Me.rbGroPrice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbGroPrice.Name = "rbGroPrice"
        Me.rbGroPrice.Size = New System.Drawing.Size(54, 17)
        Me.rbGroPrice.TabIndex = 12
        Me.rbGroPrice.TabStop = True
        Me.rbGroPrice.Text = "Price"
        Me.rbGroPrice.UseVisualStyleBackColor = True
        '
        'cbGroups
        '
        Me.cbGroups.AutoSize = True
        Me.cbGroups.Location = New System.Drawing.Point(6, 19)
        Me.cbGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbGroups.Name = "cbGroups"
        Me.cbGroups.Size = New System.Drawing.Size(77, 17)
        Me.cbGroups.TabIndex = 10
        Me.cbGroups.Text = "Company"
        Me.cbGroups.UseVisualStyleBackColor = True
        '
        'Txtcode
        '
        Me.Txtcode.BackColor = System.Drawing.Color.White
        Me.Txtcode.Location = New System.Drawing.Point(753, 10)
        Me.Txtcode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Txtcode.MaxLength = 50
        Me.Txtcode.Name = "Txtcode"
        Me.Txtcode.Size = New System.Drawing.Size(133, 20)
        Me.Txtcode.TabIndex = 79
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(700, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 13)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "Code #"
        '
        'cmbSeGroups
        '
        Me.cmbSeGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeGroups.FormattingEnabled = True
        Me.cmbSeGroups.Location = New System.Drawing.Point(509, 12)
        Me.cmbSeGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeGroups.Name = "cmbSeGroups"
        Me.cmbSeGroups.Size = New System.Drawing.Size(175, 21)
        Me.cmbSeGroups.TabIndex = 41
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(444, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 13)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Company"
        '
        'cmbGroups
        '
        Me.cmbGroups.BackColor = System.Drawing.Color.White
        Me.cmbGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroups.Enabled = False
        Me.cmbGroups.FormattingEnabled = True
        Me.cmbGroups.Location = New System.Drawing.Point(733, 331)
        Me.cmbGroups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbGroups.Name = "cmbGroups"
        Me.cmbGroups.Size = New System.Drawing.Size(156, 21)
        Me.cmbGroups.TabIndex = 40
        Me.cmbGroups.Visible = False
        '
        'cbInsAll
        '
        Me.cbInsAll.AutoSize = True
        Me.cbInsAll.Enabled = False
        Me.cbInsAll.Location = New System.Drawing.Point(498, 336)
        Me.cbInsAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbInsAll.Name = "cbInsAll"
        Me.cbInsAll.Size = New System.Drawing.Size(78, 17)
        Me.cbInsAll.TabIndex = 39
        Me.cbInsAll.Text = "Apply to All"
        Me.cbInsAll.UseVisualStyleBackColor = True
        Me.cbInsAll.Visible = False
        '
        'cmbIns
        '
        Me.cmbIns.BackColor = System.Drawing.Color.White
        Me.cmbIns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIns.Enabled = False
        Me.cmbIns.FormattingEnabled = True
        Me.cmbIns.Location = New System.Drawing.Point(666, 331)
        Me.cmbIns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbIns.Name = "cmbIns"
        Me.cmbIns.Size = New System.Drawing.Size(155, 21)
        Me.cmbIns.TabIndex = 38
        Me.cmbIns.Visible = False
        '
        'cbGroupsAll
        '
        Me.cbGroupsAll.AutoSize = True
        Me.cbGroupsAll.Enabled = False
        Me.cbGroupsAll.Location = New System.Drawing.Point(582, 336)
        Me.cbGroupsAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbGroupsAll.Name = "cbGroupsAll"
        Me.cbGroupsAll.Size = New System.Drawing.Size(78, 17)
        Me.cbGroupsAll.TabIndex = 41
        Me.cbGroupsAll.Text = "Apply to All"
        Me.cbGroupsAll.UseVisualStyleBackColor = True
        Me.cbGroupsAll.Visible = False
        '
        'frmTreatment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 530)
        Me.Controls.Add(Me.cmbGroups)
        Me.Controls.Add(Me.cbInsAll)
        Me.Controls.Add(Me.cmbIns)
        Me.Controls.Add(Me.cbGroupsAll)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.gridTreatment)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.Name = "frmTreatment"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Charges"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        CType(Me.gridTreatment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelIns.ResumeLayout(False)
        Me.PanelIns.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelGroup.ResumeLayout(False)
        Me.PanelGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTreatment As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents clbSpiciality As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbProduct As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCharge As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbVaccination As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLab As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ClbDepartment As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GrpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSeVaccination As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbSeLab As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbSeCharge As System.Windows.Forms.ComboBox
    Friend WithEvents cmbse As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbseTreatment As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSeIns As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbSeSpeciality As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents gridTreatment As System.Windows.Forms.DataGridView
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelIns As System.Windows.Forms.Panel
    Friend WithEvents cbInsPrice As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ClbCompany As System.Windows.Forms.CheckedListBox
    Friend WithEvents PanelGroup As System.Windows.Forms.Panel
    Friend WithEvents cbGroups As System.Windows.Forms.CheckBox
    Friend WithEvents Txtcode As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cmbSeGroups As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbGroups As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIns As System.Windows.Forms.ComboBox
End Class
