Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.txtInsuredPlan.Size = New System.Drawing.Size(123, 20)
        Me.txtInsuredPlan.TabIndex = 84
        '
        'txtEmployers
        '
        Me.txtEmployers.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmployers.Location = New System.Drawing.Point(7, 118)
        Me.txtEmployers.Name = "txtEmployers"
        Me.txtEmployers.ReadOnly = True
        Me.txtEmployers.Size = New System.Drawing.Size(166, 20)
        Me.txtEmployers.TabIndex = 83
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(8, 103)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(134, 13)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "Employers  or School :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(325, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Sex"
        '
        'dtInsuredBirthdate
        '
        Me.dtInsuredBirthdate.CustomFormat = "dd/MMM/yyyy"
        Me.dtInsuredBirthdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtInsuredBirthdate.Location = New System.Drawing.Point(8, 71)
        Me.dtInsuredBirthdate.Name = "dtInsuredBirthdate"
        Me.dtInsuredBirthdate.Size = New System.Drawing.Size(132, 20)
        Me.dtInsuredBirthdate.TabIndex = 78
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(10, 57)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(114, 13)
        Me.Label51.TabIndex = 77
        Me.Label51.Text = "Insured BirthDate :"
        '
        'txtInsuredGroup
        '
        Me.txtInsuredGroup.Location = New System.Drawing.Point(8, 27)
        Me.txtInsuredGroup.Name = "txtInsuredGroup"
        Me.txtInsuredGroup.Size = New System.Drawing.Size(280, 20)
        Me.txtInsuredGroup.TabIndex = 55
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(7, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(233, 13)
        Me.Label47.TabIndex = 54
        Me.Label47.Text = "Insured policy Group or  FECA Number :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtOtherAccident)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(283, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(239, 148)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Rd_Otheraccident_No)
        Me.Panel5.Controls.Add(Me.Rd_Otheraccident_Yes)
        Me.Panel5.Location = New System.Drawing.Point(133, 75)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(102, 25)
        Me.Panel5.TabIndex = 115
        '
        'Rd_Otheraccident_No
        '
        Me.Rd_Otheraccident_No.AutoSize = True
        Me.Rd_Otheraccident_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Otheraccident_No.Location = New System.Drawing.Point(59, 3)
        Me.Rd_Otheraccident_No.Name = "Rd_Otheraccident_No"
        Me.Rd_Otheraccident_No.Size = New System.Drawing.Size(41, 17)
        Me.Rd_Otheraccident_No.TabIndex = 113
        Me.Rd_Otheraccident_No.TabStop = True
        Me.Rd_Otheraccident_No.Text = "No"
        Me.Rd_Otheraccident_No.UseVisualStyleBackColor = True
        '
        'Rd_Otheraccident_Yes
        '
        Me.Rd_Otheraccident_Yes.AutoSize = True
        Me.Rd_Otheraccident_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Otheraccident_Yes.Location = New System.Drawing.Point(3, 3)
        Me.Rd_Otheraccident_Yes.Name = "Rd_Otheraccident_Yes"
        Me.Rd_Otheraccident_Yes.Size = New System.Drawing.Size(46, 17)
        Me.Rd_Otheraccident_Yes.TabIndex = 112
        Me.Rd_Otheraccident_Yes.TabStop = True
        Me.Rd_Otheraccident_Yes.Text = "Yes"
        Me.Rd_Otheraccident_Yes.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Rd_Autoaccident_No)
        Me.Panel4.Controls.Add(Me.Rd_Autoaccident_Yes)
        Me.Panel4.Location = New System.Drawing.Point(121, 52)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(114, 22)
        Me.Panel4.TabIndex = 114
        '
        'Rd_Autoaccident_No
        '
        Me.Rd_Autoaccident_No.AutoSize = True
        Me.Rd_Autoaccident_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Autoaccident_No.Location = New System.Drawing.Point(71, 2)
        Me.Rd_Autoaccident_No.Name = "Rd_Autoaccident_No"
        Me.Rd_Autoaccident_No.Size = New System.Drawing.Size(41, 17)
        Me.Rd_Autoaccident_No.TabIndex = 111
        Me.Rd_Autoaccident_No.TabStop = True
        Me.Rd_Autoaccident_No.Text = "No"
        Me.Rd_Autoaccident_No.UseVisualStyleBackColor = True
        '
        'Rd_Autoaccident_Yes
        '
        Me.Rd_Autoaccident_Yes.AutoSize = True
        Me.Rd_Autoaccident_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Autoaccident_Yes.Location = New System.Drawing.Point(15, 2)
        Me.Rd_Autoaccident_Yes.Name = "Rd_Autoaccident_Yes"
        Me.Rd_Autoaccident_Yes.Size = New System.Drawing.Size(46, 17)
        Me.Rd_Autoaccident_Yes.TabIndex = 110
        Me.Rd_Autoaccident_Yes.TabStop = True
        Me.Rd_Autoaccident_Yes.Text = "Yes"
        Me.Rd_Autoaccident_Yes.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rd_Employee_Yes)
        Me.Panel3.Controls.Add(Me.Rd_Employement_No)
        Me.Panel3.Location = New System.Drawing.Point(121, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(114, 24)
        Me.Panel3.TabIndex = 113
        '
        'Rd_Employee_Yes
        '
        Me.Rd_Employee_Yes.AutoSize = True
        Me.Rd_Employee_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Employee_Yes.Location = New System.Drawing.Point(15, 3)
        Me.Rd_Employee_Yes.Name = "Rd_Employee_Yes"
        Me.Rd_Employee_Yes.Size = New System.Drawing.Size(46, 17)
        Me.Rd_Employee_Yes.TabIndex = 114
        Me.Rd_Employee_Yes.TabStop = True
        Me.Rd_Employee_Yes.Text = "Yes"
        Me.Rd_Employee_Yes.UseVisualStyleBackColor = True
        '
        'Rd_Employement_No
        '
        Me.Rd_Employement_No.AutoSize = True
        Me.Rd_Employement_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Employement_No.Location = New System.Drawing.Point(71, 3)
        Me.Rd_Employement_No.Name = "Rd_Employement_No"
        Me.Rd_Employement_No.Size = New System.Drawing.Size(41, 17)
        Me.Rd_Employement_No.TabIndex = 113
        Me.Rd_Employement_No.TabStop = True
        Me.Rd_Employement_No.Text = "No"
        Me.Rd_Employement_No.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(9, 103)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(18, 13)
        Me.Label43.TabIndex = 103
        Me.Label43.Text = "d."
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(30, 104)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(99, 13)
        Me.Label42.TabIndex = 104
        Me.Label42.Text = "Other Accident?"
        '
        'txtOtherAccident
        '
        Me.txtOtherAccident.Location = New System.Drawing.Point(12, 120)
        Me.txtOtherAccident.Name = "txtOtherAccident"
        Me.txtOtherAccident.Size = New System.Drawing.Size(198, 20)
        Me.txtOtherAccident.TabIndex = 105
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(30, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 13)
        Me.Label35.TabIndex = 100
        Me.Label35.Text = "Other Accident?"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(9, 79)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(18, 13)
        Me.Label36.TabIndex = 99
        Me.Label36.Text = "c."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(31, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 13)
        Me.Label33.TabIndex = 96
        Me.Label33.Text = "Auto Accident?"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(10, 55)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 13)
        Me.Label34.TabIndex = 95
        Me.Label34.Text = "b."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(31, 33)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(88, 13)
        Me.Label32.TabIndex = 92
        Me.Label32.Text = "Employement?"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(10, 32)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 13)
        Me.Label31.TabIndex = 91
        Me.Label31.Text = "a."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(9, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(192, 13)
        Me.Label30.TabIndex = 90
        Me.Label30.Text = "Is patient Condition Related To :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Rd_Sex_Insured_F)
        Me.GroupBox4.Controls.Add(Me.Rd_Sex_Insured_M)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.dt_OtherInsuredBirthdate)
        Me.GroupBox4.Controls.Add(Me.txtOtherInsuranceName)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txt_OtherInsuredPolicy)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 97)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(269, 148)
        Me.GroupBox4.TabIndex = 89
        Me.GroupBox4.TabStop = False
        '
        'Rd_Sex_Insured_F
        '
        Me.Rd_Sex_Insured_F.AutoSize = True
        Me.Rd_Sex_Insured_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Insured_F.Location = New System.Drawing.Point(218, 126)
        Me.Rd_Sex_Insured_F.Name = "Rd_Sex_Insured_F"
        Me.Rd_Sex_Insured_F.Size = New System.Drawing.Size(32, 17)
        Me.Rd_Sex_Insured_F.TabIndex = 113
        Me.Rd_Sex_Insured_F.TabStop = True
        Me.Rd_Sex_Insured_F.Text = "F"
        Me.Rd_Sex_Insured_F.UseVisualStyleBackColor = True
        '
        'Rd_Sex_Insured_M
        '
        Me.Rd_Sex_Insured_M.AutoSize = True
        Me.Rd_Sex_Insured_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_Sex_Insured_M.Location = New System.Drawing.Point(172, 126)
        Me.Rd_Sex_Insured_M.Name = "Rd_Sex_Insured_M"
        Me.Rd_Sex_Insured_M.Size = New System.Drawing.Size(35, 17)
        Me.Rd_Sex_Insured_M.TabIndex = 112
        Me.Rd_Sex_Insured_M.TabStop = True
        Me.Rd_Sex_Insured_M.Text = "M"
        Me.Rd_Sex_Insured_M.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(195, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 69
        Me.Label10.Text = "Sex"
        '
        'dt_OtherInsuredBirthdate
        '
        Me.dt_OtherInsuredBirthdate.CustomFormat = "dd/MMM/yyyy"
        Me.dt_OtherInsuredBirthdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dt_OtherInsuredBirthdate.Location = New System.Drawing.Point(9, 123)
        Me.dt_OtherInsuredBirthdate.Name = "dt_OtherInsuredBirthdate"
        Me.dt_OtherInsuredBirthdate.Size = New System.Drawing.Size(125, 20)
        Me.dt_OtherInsuredBirthdate.TabIndex = 65
        '
        'txtOtherInsuranceName
        '
        Me.txtOtherInsuranceName.Location = New System.Drawing.Point(9, 29)
        Me.txtOtherInsuranceName.Name = "txtOtherInsuranceName"
        Me.txtOtherInsuranceName.Size = New System.Drawing.Size(250, 20)
        Me.txtOtherInsuranceName.TabIndex = 64
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(7, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 13)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Other Insurance Name :"
        '
        'txt_OtherInsuredPolicy
        '
        Me.txt_OtherInsuredPolicy.Location = New System.Drawing.Point(9, 76)
        Me.txt_OtherInsuredPolicy.Name = "txt_OtherInsuredPolicy"
        Me.txt_OtherInsuredPolicy.Size = New System.Drawing.Size(250, 20)
        Me.txt_OtherInsuredPolicy.TabIndex = 62
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(198, 13)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Others Insured Policy or Number :"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(7, 109)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(149, 13)
        Me.Label41.TabIndex = 60
        Me.Label41.Text = "Other Insured BirthDate :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(787, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Insured LD."
        '
        'txtInsuLD
        '
        Me.txtInsuLD.Location = New System.Drawing.Point(787, 72)
        Me.txtInsuLD.Name = "txtInsuLD"
        Me.txtInsuLD.Size = New System.Drawing.Size(139, 20)
        Me.txtInsuLD.TabIndex = 87
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(493, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 86
        Me.Label3.Text = "Insurance #"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(641, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "SSN/ID"
        '
        'txtSSN
        '
        Me.txtSSN.BackColor = System.Drawing.SystemColors.Window
        Me.txtSSN.Location = New System.Drawing.Point(641, 72)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(139, 20)
        Me.txtSSN.TabIndex = 84
        '
        'txtInsuNumber
        '
        Me.txtInsuNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtInsuNumber.Location = New System.Drawing.Point(491, 72)
        Me.txtInsuNumber.Name = "txtInsuNumber"
        Me.txtInsuNumber.Size = New System.Drawing.Size(145, 20)
        Me.txtInsuNumber.TabIndex = 83
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(273, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Insurance"
        '
        'CmbInsu
        '
        Me.CmbInsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInsu.FormattingEnabled = True
        Me.CmbInsu.Location = New System.Drawing.Point(271, 72)
        Me.CmbInsu.Name = "CmbInsu"
        Me.CmbInsu.Size = New System.Drawing.Size(214, 21)
        Me.CmbInsu.TabIndex = 81
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(3, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 79
        Me.Label9.Text = "Patient Name :"
        '
        'txtPatient
        '
        Me.txtPatient.Location = New System.Drawing.Point(5, 72)
        Me.txtPatient.Name = "txtPatient"
        Me.txtPatient.Size = New System.Drawing.Size(261, 20)
        Me.txtPatient.TabIndex = 80
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Rd_OutsidesLab_No)
        Me.GroupBox5.Controls.Add(Me.Rd_OutsidesLab_Yes)
        Me.GroupBox5.Controls.Add(Me.txtPrior)
        Me.GroupBox5.Controls.Add(Me.Label78)
        Me.GroupBox5.Controls.Add(Me.txtOrignalRef)
        Me.GroupBox5.Controls.Add(Me.txtCode)
        Me.GroupBox5.Controls.Add(Me.Label77)
        Me.GroupBox5.Controls.Add(Me.Label76)
        Me.GroupBox5.Controls.Add(Me.Label75)
        Me.GroupBox5.Controls.Add(Me.txtOutsideLab2)
        Me.GroupBox5.Controls.Add(Me.txtOutsideLab1)
        Me.GroupBox5.Controls.Add(Me.Label69)
        Me.GroupBox5.Controls.Add(Me.Label68)
        Me.GroupBox5.Controls.Add(Me.dtHospitalalizationTo)
        Me.GroupBox5.Controls.Add(Me.dtHospitalalizationFrom)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label67)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.dtDatesTo)
        Me.GroupBox5.Controls.Add(Me.dtDatesFrom)
        Me.GroupBox5.Controls.Add(Me.Label64)
        Me.GroupBox5.Controls.Add(Me.Label63)
        Me.GroupBox5.Controls.Add(Me.Label62)
        Me.GroupBox5.Location = New System.Drawing.Point(552, 244)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(377, 215)
        Me.GroupBox5.TabIndex = 93
        Me.GroupBox5.TabStop = False
        '
        'Rd_OutsidesLab_No
        '
        Me.Rd_OutsidesLab_No.AutoSize = True
        Me.Rd_OutsidesLab_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_OutsidesLab_No.Location = New System.Drawing.Point(55, 103)
        Me.Rd_OutsidesLab_No.Name = "Rd_OutsidesLab_No"
        Me.Rd_OutsidesLab_No.Size = New System.Drawing.Size(41, 17)
        Me.Rd_OutsidesLab_No.TabIndex = 119
        Me.Rd_OutsidesLab_No.TabStop = True
        Me.Rd_OutsidesLab_No.Text = "No"
        Me.Rd_OutsidesLab_No.UseVisualStyleBackColor = True
        '
        'Rd_OutsidesLab_Yes
        '
        Me.Rd_OutsidesLab_Yes.AutoSize = True
        Me.Rd_OutsidesLab_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_OutsidesLab_Yes.Location = New System.Drawing.Point(8, 103)
        Me.Rd_OutsidesLab_Yes.Name = "Rd_OutsidesLab_Yes"
        Me.Rd_OutsidesLab_Yes.Size = New System.Drawing.Size(46, 17)
        Me.Rd_OutsidesLab_Yes.TabIndex = 118
        Me.Rd_OutsidesLab_Yes.TabStop = True
        Me.Rd_OutsidesLab_Yes.Text = "Yes"
        Me.Rd_OutsidesLab_Yes.UseVisualStyleBackColor = True
        '
        'txtPrior
        '
        Me.txtPrior.Location = New System.Drawing.Point(7, 191)
        Me.txtPrior.Name = "txtPrior"
        Me.txtPrior.Size = New System.Drawing.Size(312, 20)
        Me.txtPrior.TabIndex = 62
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label78.Location = New System.Drawing.Point(7, 177)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(166, 13)
        Me.Label78.TabIndex = 61
        Me.Label78.Text = "Prior Authorization Number :"
        '
        'txtOrignalRef
        '
        Me.txtOrignalRef.Location = New System.Drawing.Point(171, 155)
        Me.txtOrignalRef.Name = "txtOrignalRef"
        Me.txtOrignalRef.Size = New System.Drawing.Size(146, 20)
        Me.txtOrignalRef.TabIndex = 60
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(7, 155)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(133, 20)
        Me.txtCode.TabIndex = 59
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label77.Location = New System.Drawing.Point(168, 140)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(105, 13)
        Me.Label77.TabIndex = 58
        Me.Label77.Text = "Orignal REF. NO."
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(7, 142)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(36, 13)
        Me.Label76.TabIndex = 57
        Me.Label76.Text = "Code"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(3, 124)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(147, 13)
        Me.Label75.TabIndex = 56
        Me.Label75.Text = "Medicaid Resubmission :"
        '
        'txtOutsideLab2
        '
        Me.txtOutsideLab2.Location = New System.Drawing.Point(266, 103)
        Me.txtOutsideLab2.Name = "txtOutsideLab2"
        Me.txtOutsideLab2.Size = New System.Drawing.Size(101, 20)
        Me.txtOutsideLab2.TabIndex = 55
        '
        'txtOutsideLab1
        '
        Me.txtOutsideLab1.Location = New System.Drawing.Point(154, 103)
        Me.txtOutsideLab1.Name = "txtOutsideLab1"
        Me.txtOutsideLab1.Size = New System.Drawing.Size(104, 20)
        Me.txtOutsideLab1.TabIndex = 54
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(218, 88)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 13)
        Me.Label69.TabIndex = 53
        Me.Label69.Text = "Outsides Lab :"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(3, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(89, 13)
        Me.Label68.TabIndex = 50
        Me.Label68.Text = "Outsides Lab :"
        '
        'dtHospitalalizationTo
        '
        Me.dtHospitalalizationTo.CustomFormat = "dd/MMM/yyyy"
        Me.dtHospitalalizationTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHospitalalizationTo.Location = New System.Drawing.Point(203, 67)
        Me.dtHospitalalizationTo.Name = "dtHospitalalizationTo"
        Me.dtHospitalalizationTo.Size = New System.Drawing.Size(109, 20)
        Me.dtHospitalalizationTo.TabIndex = 49
        '
        'dtHospitalalizationFrom
        '
        Me.dtHospitalalizationFrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtHospitalalizationFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtHospitalalizationFrom.Location = New System.Drawing.Point(58, 66)
        Me.dtHospitalalizationFrom.Name = "dtHospitalalizationFrom"
        Me.dtHospitalalizationFrom.Size = New System.Drawing.Size(109, 20)
        Me.dtHospitalalizationFrom.TabIndex = 48
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(175, 69)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(22, 13)
        Me.Label66.TabIndex = 47
        Me.Label66.Text = "To"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(15, 69)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(34, 13)
        Me.Label67.TabIndex = 46
        Me.Label67.Text = "From"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(3, 47)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(310, 13)
        Me.Label65.TabIndex = 45
        Me.Label65.Text = "Hospitalalization Dates Related To Current Services :"
        '
        'dtDatesTo
        '
        Me.dtDatesTo.CustomFormat = "dd/MMM/yyyy"
        Me.dtDatesTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatesTo.Location = New System.Drawing.Point(203, 26)
        Me.dtDatesTo.Name = "dtDatesTo"
        Me.dtDatesTo.Size = New System.Drawing.Size(109, 20)
        Me.dtDatesTo.TabIndex = 44
        '
        'dtDatesFrom
        '
        Me.dtDatesFrom.CustomFormat = "dd/MMM/yyyy"
        Me.dtDatesFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtDatesFrom.Location = New System.Drawing.Point(58, 25)
        Me.dtDatesFrom.Name = "dtDatesFrom"
        Me.dtDatesFrom.Size = New System.Drawing.Size(109, 20)
        Me.dtDatesFrom.TabIndex = 43
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(175, 28)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(22, 13)
        Me.Label64.TabIndex = 42
        Me.Label64.Text = "To"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(15, 28)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(34, 13)
        Me.Label63.TabIndex = 41
        Me.Label63.Text = "From"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(3, 11)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(318, 13)
        Me.Label62.TabIndex = 40
        Me.Label62.Text = "Dates Patient Unable To Work In Current Qccupation :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox10)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(938, 464)
        Me.Panel2.TabIndex = 4
        Me.Panel2.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CmbSignnaturePhy)
        Me.GroupBox10.Controls.Add(Me.Panel7)
        Me.GroupBox10.Controls.Add(Me.txtBalance2)
        Me.GroupBox10.Controls.Add(Me.txtBalance1)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.Rd_AcceptAssignment_No)
        Me.GroupBox10.Controls.Add(Me.Rd_AcceptAssignment_Yes)
        Me.GroupBox10.Controls.Add(Me.txtPaid2)
        Me.GroupBox10.Controls.Add(Me.txtSignature2)
        Me.GroupBox10.Controls.Add(Me.dtSignature)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.txtBill)
        Me.GroupBox10.Controls.Add(Me.txtBill5)
        Me.GroupBox10.Controls.Add(Me.txtBill4)
        Me.GroupBox10.Controls.Add(Me.Label112)
        Me.GroupBox10.Controls.Add(Me.Label113)
        Me.GroupBox10.Controls.Add(Me.txtBill3)
        Me.GroupBox10.Controls.Add(Me.txtBill2)
        Me.GroupBox10.Controls.Add(Me.txtBill1)
        Me.GroupBox10.Controls.Add(Me.Label111)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty5)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty4)
        Me.GroupBox10.Controls.Add(Me.Label110)
        Me.GroupBox10.Controls.Add(Me.Label109)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty3)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty2)
        Me.GroupBox10.Controls.Add(Me.txtServiceFaciuty1)
        Me.GroupBox10.Controls.Add(Me.Label108)
        Me.GroupBox10.Controls.Add(Me.Label101)
        Me.GroupBox10.Controls.Add(Me.txtPaid1)
        Me.GroupBox10.Controls.Add(Me.Label102)
        Me.GroupBox10.Controls.Add(Me.Label100)
        Me.GroupBox10.Controls.Add(Me.txtTotal2)
        Me.GroupBox10.Controls.Add(Me.txtTotal1)
        Me.GroupBox10.Controls.Add(Me.Label99)
        Me.GroupBox10.Controls.Add(Me.Label98)
        Me.GroupBox10.Controls.Add(Me.txtpatientAccount)
        Me.GroupBox10.Controls.Add(Me.Label97)
        Me.GroupBox10.Controls.Add(Me.txtTax)
        Me.GroupBox10.Controls.Add(Me.Label96)
        Me.GroupBox10.Controls.Add(Me.Label95)
        Me.GroupBox10.Controls.Add(Me.Label94)
        Me.GroupBox10.Controls.Add(Me.txtrendering12)
        Me.GroupBox10.Controls.Add(Me.txtrendering11)
        Me.GroupBox10.Controls.Add(Me.TextBox138)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId6)
        Me.GroupBox10.Controls.Add(Me.txtEpsot12)
        Me.GroupBox10.Controls.Add(Me.txtEpsot11)
        Me.GroupBox10.Controls.Add(Me.txtpointer12)
        Me.GroupBox10.Controls.Add(Me.txtpointer11)
        Me.GroupBox10.Controls.Add(Me.txtDay12)
        Me.GroupBox10.Controls.Add(Me.txtDay11)
        Me.GroupBox10.Controls.Add(Me.txtcharges6)
        Me.GroupBox10.Controls.Add(Me.txtcharges6F1)
        Me.GroupBox10.Controls.Add(Me.txtcharges6F2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6F1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER6)
        Me.GroupBox10.Controls.Add(Me.txtCpt12)
        Me.GroupBox10.Controls.Add(Me.txtCpt11)
        Me.GroupBox10.Controls.Add(Me.txtEMG12)
        Me.GroupBox10.Controls.Add(Me.txtEMG11)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService12)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService11)
        Me.GroupBox10.Controls.Add(Me.txtServices6)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker19)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker20)
        Me.GroupBox10.Controls.Add(Me.txtrendering10)
        Me.GroupBox10.Controls.Add(Me.txtrendering9)
        Me.GroupBox10.Controls.Add(Me.TextBox108)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId5)
        Me.GroupBox10.Controls.Add(Me.txtEpsot10)
        Me.GroupBox10.Controls.Add(Me.txtEpsot9)
        Me.GroupBox10.Controls.Add(Me.txtpointer10)
        Me.GroupBox10.Controls.Add(Me.txtpointer9)
        Me.GroupBox10.Controls.Add(Me.txtDay10)
        Me.GroupBox10.Controls.Add(Me.txtDay9)
        Me.GroupBox10.Controls.Add(Me.txtcharges5)
        Me.GroupBox10.Controls.Add(Me.txtcharges5E1)
        Me.GroupBox10.Controls.Add(Me.txtcharges5E2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5E1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER5)
        Me.GroupBox10.Controls.Add(Me.txtCpt10)
        Me.GroupBox10.Controls.Add(Me.txtCpt9)
        Me.GroupBox10.Controls.Add(Me.txtEMG10)
        Me.GroupBox10.Controls.Add(Me.txtEMG9)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService10)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService9)
        Me.GroupBox10.Controls.Add(Me.txtServices5)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker17)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker18)
        Me.GroupBox10.Controls.Add(Me.txtrendering8)
        Me.GroupBox10.Controls.Add(Me.txtrendering7)
        Me.GroupBox10.Controls.Add(Me.TextBox76)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId4)
        Me.GroupBox10.Controls.Add(Me.txtEpsot8)
        Me.GroupBox10.Controls.Add(Me.txtEpsot7)
        Me.GroupBox10.Controls.Add(Me.txtpointer8)
        Me.GroupBox10.Controls.Add(Me.txtpointer7)
        Me.GroupBox10.Controls.Add(Me.txtDay8)
        Me.GroupBox10.Controls.Add(Me.txtDay7)
        Me.GroupBox10.Controls.Add(Me.txtcharges4)
        Me.GroupBox10.Controls.Add(Me.txtcharges4D1)
        Me.GroupBox10.Controls.Add(Me.txtcharges4D2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4D1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER4)
        Me.GroupBox10.Controls.Add(Me.txtCpt8)
        Me.GroupBox10.Controls.Add(Me.txtCpt7)
        Me.GroupBox10.Controls.Add(Me.txtEMG8)
        Me.GroupBox10.Controls.Add(Me.txtEMG7)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService8)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService7)
        Me.GroupBox10.Controls.Add(Me.txtServices4)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker15)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker16)
        Me.GroupBox10.Controls.Add(Me.txtrendering6)
        Me.GroupBox10.Controls.Add(Me.txtrendering5)
        Me.GroupBox10.Controls.Add(Me.TextBox49)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId3)
        Me.GroupBox10.Controls.Add(Me.txtEpsot6)
        Me.GroupBox10.Controls.Add(Me.txtEpsot5)
        Me.GroupBox10.Controls.Add(Me.txtpointer6)
        Me.GroupBox10.Controls.Add(Me.txtpointer5)
        Me.GroupBox10.Controls.Add(Me.txtDay6)
        Me.GroupBox10.Controls.Add(Me.txtDay5)
        Me.GroupBox10.Controls.Add(Me.txtcharges3)
        Me.GroupBox10.Controls.Add(Me.txtcharges3C1)
        Me.GroupBox10.Controls.Add(Me.txtcharges3C2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3C1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER3)
        Me.GroupBox10.Controls.Add(Me.txtCpt6)
        Me.GroupBox10.Controls.Add(Me.txtCpt5)
        Me.GroupBox10.Controls.Add(Me.txtEMG6)
        Me.GroupBox10.Controls.Add(Me.txtEMG5)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService6)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService5)
        Me.GroupBox10.Controls.Add(Me.txtServices3)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker13)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker14)
        Me.GroupBox10.Controls.Add(Me.txtrendering4)
        Me.GroupBox10.Controls.Add(Me.txtrendering3)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId2)
        Me.GroupBox10.Controls.Add(Me.txtEpsot4)
        Me.GroupBox10.Controls.Add(Me.txtEpsot3)
        Me.GroupBox10.Controls.Add(Me.txtpointer4)
        Me.GroupBox10.Controls.Add(Me.txtpointer3)
        Me.GroupBox10.Controls.Add(Me.txtDay4)
        Me.GroupBox10.Controls.Add(Me.txtDay3)
        Me.GroupBox10.Controls.Add(Me.txtcharges2)
        Me.GroupBox10.Controls.Add(Me.txtcharges1B1)
        Me.GroupBox10.Controls.Add(Me.txtcharges2B2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2b1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER2)
        Me.GroupBox10.Controls.Add(Me.txtCpt4)
        Me.GroupBox10.Controls.Add(Me.txtCpt3)
        Me.GroupBox10.Controls.Add(Me.txtEMG4)
        Me.GroupBox10.Controls.Add(Me.txtEMG3)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService4)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService3)
        Me.GroupBox10.Controls.Add(Me.txtServices2)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox10.Controls.Add(Me.dtServices2B1)
        Me.GroupBox10.Controls.Add(Me.txtrendering2)
        Me.GroupBox10.Controls.Add(Me.txtrendering1)
        Me.GroupBox10.Controls.Add(Me.Label93)
        Me.GroupBox10.Controls.Add(Me.TextBox174)
        Me.GroupBox10.Controls.Add(Me.txtEpsotId1)
        Me.GroupBox10.Controls.Add(Me.Label92)
        Me.GroupBox10.Controls.Add(Me.txtEpsot2)
        Me.GroupBox10.Controls.Add(Me.txtEpsot1)
        Me.GroupBox10.Controls.Add(Me.Label91)
        Me.GroupBox10.Controls.Add(Me.txtpointer2)
        Me.GroupBox10.Controls.Add(Me.txtpointer1)
        Me.GroupBox10.Controls.Add(Me.Label88)
        Me.GroupBox10.Controls.Add(Me.txtDay2)
        Me.GroupBox10.Controls.Add(Me.txtDay1)
        Me.GroupBox10.Controls.Add(Me.Label90)
        Me.GroupBox10.Controls.Add(Me.txtcharges1)
        Me.GroupBox10.Controls.Add(Me.txtcharges1A1)
        Me.GroupBox10.Controls.Add(Me.txtcharges1A2)
        Me.GroupBox10.Controls.Add(Me.Label89)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A4)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A3)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A2)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1A1)
        Me.GroupBox10.Controls.Add(Me.txtMODIFIER1)
        Me.GroupBox10.Controls.Add(Me.txtCpt2)
        Me.GroupBox10.Controls.Add(Me.txtCpt1)
        Me.GroupBox10.Controls.Add(Me.Label87)
        Me.GroupBox10.Controls.Add(Me.Label86)
        Me.GroupBox10.Controls.Add(Me.Label85)
        Me.GroupBox10.Controls.Add(Me.Label84)
        Me.GroupBox10.Controls.Add(Me.txtEMG2)
        Me.GroupBox10.Controls.Add(Me.txtEMG1)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService2)
        Me.GroupBox10.Controls.Add(Me.txtPlaceService1)
        Me.GroupBox10.Controls.Add(Me.Label83)
        Me.GroupBox10.Controls.Add(Me.Label80)
        Me.GroupBox10.Controls.Add(Me.txtServices1)
        Me.GroupBox10.Controls.Add(Me.dtServices1a2)
        Me.GroupBox10.Controls.Add(Me.dtServices1a1)
        Me.GroupBox10.Controls.Add(Me.Label81)
        Me.GroupBox10.Controls.Add(Me.Label82)
        Me.GroupBox10.Controls.Add(Me.Label79)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(938, 458)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
    End Sub

End Class
