Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CmbSignnaturePhy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSignnaturePhy.FormattingEnabled = True
        Me.CmbSignnaturePhy.Location = New System.Drawing.Point(63, 410)
        Me.CmbSignnaturePhy.Name = "CmbSignnaturePhy"
        Me.CmbSignnaturePhy.Size = New System.Drawing.Size(219, 21)
        Me.CmbSignnaturePhy.TabIndex = 794
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Rd_SSN_EIN_No)
        Me.Panel7.Controls.Add(Me.Rd_SSN_EIN_Yes)
        Me.Panel7.Location = New System.Drawing.Point(159, 323)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(97, 21)
        Me.Panel7.TabIndex = 793
        '
        'Rd_SSN_EIN_No
        '
        Me.Rd_SSN_EIN_No.AutoSize = True
        Me.Rd_SSN_EIN_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_SSN_EIN_No.Location = New System.Drawing.Point(49, 4)
        Me.Rd_SSN_EIN_No.Name = "Rd_SSN_EIN_No"
        Me.Rd_SSN_EIN_No.Size = New System.Drawing.Size(14, 13)
        Me.Rd_SSN_EIN_No.TabIndex = 788
        Me.Rd_SSN_EIN_No.TabStop = True
        Me.Rd_SSN_EIN_No.UseVisualStyleBackColor = True
        '
        'Rd_SSN_EIN_Yes
        '
        Me.Rd_SSN_EIN_Yes.AutoSize = True
        Me.Rd_SSN_EIN_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_SSN_EIN_Yes.Location = New System.Drawing.Point(17, 4)
        Me.Rd_SSN_EIN_Yes.Name = "Rd_SSN_EIN_Yes"
        Me.Rd_SSN_EIN_Yes.Size = New System.Drawing.Size(14, 13)
        Me.Rd_SSN_EIN_Yes.TabIndex = 787
        Me.Rd_SSN_EIN_Yes.TabStop = True
        Me.Rd_SSN_EIN_Yes.UseVisualStyleBackColor = True
        '
        'txtBalance2
        '
        Me.txtBalance2.BackColor = System.Drawing.SystemColors.Window
        Me.txtBalance2.Location = New System.Drawing.Point(854, 320)
        Me.txtBalance2.Name = "txtBalance2"
        Me.txtBalance2.ReadOnly = True
        Me.txtBalance2.Size = New System.Drawing.Size(26, 20)
        Me.txtBalance2.TabIndex = 792
        '
        'txtBalance1
        '
        Me.txtBalance1.BackColor = System.Drawing.SystemColors.Window
        Me.txtBalance1.Location = New System.Drawing.Point(793, 320)
        Me.txtBalance1.Name = "txtBalance1"
        Me.txtBalance1.ReadOnly = True
        Me.txtBalance1.Size = New System.Drawing.Size(60, 20)
        Me.txtBalance1.TabIndex = 791
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(793, 305)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 790
        Me.Label15.Text = "Balance"
        '
        'Rd_AcceptAssignment_No
        '
        Me.Rd_AcceptAssignment_No.AutoSize = True
        Me.Rd_AcceptAssignment_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AcceptAssignment_No.Location = New System.Drawing.Point(498, 325)
        Me.Rd_AcceptAssignment_No.Name = "Rd_AcceptAssignment_No"
        Me.Rd_AcceptAssignment_No.Size = New System.Drawing.Size(41, 17)
        Me.Rd_AcceptAssignment_No.TabIndex = 788
        Me.Rd_AcceptAssignment_No.TabStop = True
        Me.Rd_AcceptAssignment_No.Text = "No"
        Me.Rd_AcceptAssignment_No.UseVisualStyleBackColor = True
        '
        'Rd_AcceptAssignment_Yes
        '
        Me.Rd_AcceptAssignment_Yes.AutoSize = True
        Me.Rd_AcceptAssignment_Yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rd_AcceptAssignment_Yes.Location = New System.Drawing.Point(442, 325)
        Me.Rd_AcceptAssignment_Yes.Name = "Rd_AcceptAssignment_Yes"
        Me.Rd_AcceptAssignment_Yes.Size = New System.Drawing.Size(46, 17)
        Me.Rd_AcceptAssignment_Yes.TabIndex = 787
        Me.Rd_AcceptAssignment_Yes.TabStop = True
        Me.Rd_AcceptAssignment_Yes.Text = "Yes"
        Me.Rd_AcceptAssignment_Yes.UseVisualStyleBackColor = True
        '
        'txtPaid2
        '
        Me.txtPaid2.Location = New System.Drawing.Point(761, 320)
        Me.txtPaid2.Name = "txtPaid2"
        Me.txtPaid2.Size = New System.Drawing.Size(26, 20)
        Me.txtPaid2.TabIndex = 784
        '
        'txtSignature2
        '
        Me.txtSignature2.Location = New System.Drawing.Point(63, 435)
        Me.txtSignature2.MaxLength = 22
        Me.txtSignature2.Name = "txtSignature2"
        Me.txtSignature2.Size = New System.Drawing.Size(80, 20)
        Me.txtSignature2.TabIndex = 783
        '
        'dtSignature
        '
        Me.dtSignature.CustomFormat = "dd/MMM/yyyy"
        Me.dtSignature.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtSignature.Location = New System.Drawing.Point(181, 435)
        Me.dtSignature.Name = "dtSignature"
        Me.dtSignature.Size = New System.Drawing.Size(101, 20)
        Me.dtSignature.TabIndex = 782
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(143, 439)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 781
        Me.Label14.Text = "Date"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(16, 440)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 780
        Me.Label11.Text = "Signed"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(74, 359)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 37)
        Me.Label8.TabIndex = 779
        Me.Label8.Text = "Signature of physician or supplier Including degrees or credentials" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtBill
        '
        Me.txtBill.Location = New System.Drawing.Point(766, 350)
        Me.txtBill.Name = "txtBill"
        Me.txtBill.Size = New System.Drawing.Size(69, 20)
        Me.txtBill.TabIndex = 778
        '
        'txtBill5
        '
        Me.txtBill5.Location = New System.Drawing.Point(735, 434)
        Me.txtBill5.MaxLength = 17
        Me.txtBill5.Name = "txtBill5"
        Me.txtBill5.Size = New System.Drawing.Size(100, 20)
        Me.txtBill5.TabIndex = 777
        '
        'txtBill4
        '
        Me.txtBill4.Location = New System.Drawing.Point(623, 434)
        Me.txtBill4.MaxLength = 10
        Me.txtBill4.Name = "txtBill4"
        Me.txtBill4.Size = New System.Drawing.Size(91, 20)
        Me.txtBill4.TabIndex = 776
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label112.Location = New System.Drawing.Point(715, 437)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(20, 13)
        Me.Label112.TabIndex = 775
        Me.Label112.Text = "D."
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label113.Location = New System.Drawing.Point(608, 436)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(18, 13)
        Me.Label113.TabIndex = 774
        Me.Label113.Text = "c."
        '
        'txtBill3
        '
        Me.txtBill3.Location = New System.Drawing.Point(623, 413)
        Me.txtBill3.MaxLength = 30
        Me.txtBill3.Name = "txtBill3"
        Me.txtBill3.Size = New System.Drawing.Size(212, 20)
        Me.txtBill3.TabIndex = 773
        '
        'txtBill2
        '
        Me.txtBill2.Location = New System.Drawing.Point(623, 392)
        Me.txtBill2.MaxLength = 30
        Me.txtBill2.Name = "txtBill2"
        Me.txtBill2.Size = New System.Drawing.Size(212, 20)
        Me.txtBill2.TabIndex = 772
        '
        'txtBill1
        '
        Me.txtBill1.Location = New System.Drawing.Point(623, 371)
        Me.txtBill1.MaxLength = 30
        Me.txtBill1.Name = "txtBill1"
        Me.txtBill1.Size = New System.Drawing.Size(212, 20)
        Me.txtBill1.TabIndex = 771
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label111.Location = New System.Drawing.Point(622, 355)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(147, 13)
        Me.Label111.TabIndex = 770
        Me.Label111.Text = "Billing Provider Info & PH &"
        '
        'txtServiceFaciuty5
        '
        Me.txtServiceFaciuty5.Location = New System.Drawing.Point(427, 434)
        Me.txtServiceFaciuty5.MaxLength = 17
        Me.txtServiceFaciuty5.Name = "txtServiceFaciuty5"
        Me.txtServiceFaciuty5.Size = New System.Drawing.Size(89, 20)
        Me.txtServiceFaciuty5.TabIndex = 769
        '
        'txtServiceFaciuty4
        '
        Me.txtServiceFaciuty4.Location = New System.Drawing.Point(304, 434)
        Me.txtServiceFaciuty4.MaxLength = 10
        Me.txtServiceFaciuty4.Name = "txtServiceFaciuty4"
        Me.txtServiceFaciuty4.Size = New System.Drawing.Size(108, 20)
        Me.txtServiceFaciuty4.TabIndex = 768
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label110.Location = New System.Drawing.Point(413, 437)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(18, 13)
        Me.Label110.TabIndex = 767
        Me.Label110.Text = "b."
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label109.Location = New System.Drawing.Point(289, 436)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(18, 13)
        Me.Label109.TabIndex = 766
        Me.Label109.Text = "a."
        '
        'txtServiceFaciuty3
        '
        Me.txtServiceFaciuty3.Location = New System.Drawing.Point(304, 413)
        Me.txtServiceFaciuty3.MaxLength = 30
        Me.txtServiceFaciuty3.Name = "txtServiceFaciuty3"
        Me.txtServiceFaciuty3.Size = New System.Drawing.Size(212, 20)
        Me.txtServiceFaciuty3.TabIndex = 765
        '
        'txtServiceFaciuty2
        '
        Me.txtServiceFaciuty2.Location = New System.Drawing.Point(304, 392)
        Me.txtServiceFaciuty2.MaxLength = 30
        Me.txtServiceFaciuty2.Name = "txtServiceFaciuty2"
        Me.txtServiceFaciuty2.Size = New System.Drawing.Size(212, 20)
        Me.txtServiceFaciuty2.TabIndex = 764
        '
        'txtServiceFaciuty1
        '
        Me.txtServiceFaciuty1.Location = New System.Drawing.Point(304, 371)
        Me.txtServiceFaciuty1.MaxLength = 30
        Me.txtServiceFaciuty1.Name = "txtServiceFaciuty1"
        Me.txtServiceFaciuty1.Size = New System.Drawing.Size(212, 20)
        Me.txtServiceFaciuty1.TabIndex = 763
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(301, 357)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(215, 13)
        Me.Label108.TabIndex = 762
        Me.Label108.Text = "Service Faciuty Location Information"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label101.Location = New System.Drawing.Point(681, 324)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(14, 13)
        Me.Label101.TabIndex = 761
        Me.Label101.Text = "$"
        '
        'txtPaid1
        '
        Me.txtPaid1.Location = New System.Drawing.Point(700, 320)
        Me.txtPaid1.Name = "txtPaid1"
        Me.txtPaid1.Size = New System.Drawing.Size(60, 20)
        Me.txtPaid1.TabIndex = 760
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label102.Location = New System.Drawing.Point(696, 305)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(78, 13)
        Me.Label102.TabIndex = 759
        Me.Label102.Text = "Amount Paid"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label100.Location = New System.Drawing.Point(574, 324)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(14, 13)
        Me.Label100.TabIndex = 758
        Me.Label100.Text = "$"
        '
        'txtTotal2
        '
        Me.txtTotal2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotal2.Location = New System.Drawing.Point(651, 321)
        Me.txtTotal2.Name = "txtTotal2"
        Me.txtTotal2.ReadOnly = True
        Me.txtTotal2.Size = New System.Drawing.Size(27, 20)
        Me.txtTotal2.TabIndex = 757
        '
        'txtTotal1
        '
        Me.txtTotal1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTotal1.Location = New System.Drawing.Point(591, 321)
        Me.txtTotal1.Name = "txtTotal1"
        Me.txtTotal1.ReadOnly = True
        Me.txtTotal1.Size = New System.Drawing.Size(60, 20)
        Me.txtTotal1.TabIndex = 756
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label99.Location = New System.Drawing.Point(584, 308)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(86, 13)
        Me.Label99.TabIndex = 755
        Me.Label99.Text = "Total Charges"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label98.Location = New System.Drawing.Point(431, 309)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(122, 13)
        Me.Label98.TabIndex = 752
        Me.Label98.Text = "Accept Assignment?"
        '
        'txtpatientAccount
        '
        Me.txtpatientAccount.Location = New System.Drawing.Point(303, 323)
        Me.txtpatientAccount.MaxLength = 14
        Me.txtpatientAccount.Name = "txtpatientAccount"
        Me.txtpatientAccount.Size = New System.Drawing.Size(119, 20)
        Me.txtpatientAccount.TabIndex = 751
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label97.Location = New System.Drawing.Point(300, 309)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(122, 13)
        Me.Label97.TabIndex = 750
        Me.Label97.Text = "Patient Account No."
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(11, 323)
        Me.txtTax.MaxLength = 17
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(133, 20)
        Me.txtTax.TabIndex = 749
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label96.Location = New System.Drawing.Point(204, 310)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(28, 13)
        Me.Label96.TabIndex = 746
        Me.Label96.Text = "EIN"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label95.Location = New System.Drawing.Point(169, 310)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(32, 13)
        Me.Label95.TabIndex = 745
        Me.Label95.Text = "SSN"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label94.Location = New System.Drawing.Point(8, 310)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(138, 13)
        Me.Label94.TabIndex = 744
        Me.Label94.Text = "Federal Tax ID Number"
        '
        'txtrendering12
        '
        Me.txtrendering12.Location = New System.Drawing.Point(804, 283)
        Me.txtrendering12.MaxLength = 14
        Me.txtrendering12.Name = "txtrendering12"
        Me.txtrendering12.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering12.TabIndex = 743
        '
        'txtrendering11
        '
        Me.txtrendering11.Location = New System.Drawing.Point(804, 262)
        Me.txtrendering11.MaxLength = 14
        Me.txtrendering11.Name = "txtrendering11"
        Me.txtrendering11.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering11.TabIndex = 742
        '
        'TextBox138
        '
        Me.TextBox138.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox138.Location = New System.Drawing.Point(770, 283)
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.ReadOnly = True
        Me.TextBox138.Size = New System.Drawing.Size(33, 20)
        Me.TextBox138.TabIndex = 741
        Me.TextBox138.Text = "NPI"
        '
        'txtEpsotId6
        '
        Me.txtEpsotId6.Location = New System.Drawing.Point(770, 262)
        Me.txtEpsotId6.MaxLength = 2
        Me.txtEpsotId6.Name = "txtEpsotId6"
        Me.txtEpsotId6.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId6.TabIndex = 740
        '
        'txtEpsot12
        '
        Me.txtEpsot12.Location = New System.Drawing.Point(735, 283)
        Me.txtEpsot12.MaxLength = 2
        Me.txtEpsot12.Name = "txtEpsot12"
        Me.txtEpsot12.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot12.TabIndex = 739
        '
        'txtEpsot11
        '
        Me.txtEpsot11.Location = New System.Drawing.Point(735, 262)
        Me.txtEpsot11.MaxLength = 2
        Me.txtEpsot11.Name = "txtEpsot11"
        Me.txtEpsot11.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot11.TabIndex = 738
        '
        'txtpointer12
        '
        Me.txtpointer12.Location = New System.Drawing.Point(517, 283)
        Me.txtpointer12.MaxLength = 6
        Me.txtpointer12.Name = "txtpointer12"
        Me.txtpointer12.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer12.TabIndex = 737
        '
        'txtpointer11
        '
        Me.txtpointer11.Location = New System.Drawing.Point(517, 262)
        Me.txtpointer11.MaxLength = 6
        Me.txtpointer11.Name = "txtpointer11"
        Me.txtpointer11.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer11.TabIndex = 736
        '
        'txtDay12
        '
        Me.txtDay12.Location = New System.Drawing.Point(677, 283)
        Me.txtDay12.MaxLength = 5
        Me.txtDay12.Name = "txtDay12"
        Me.txtDay12.Size = New System.Drawing.Size(56, 20)
        Me.txtDay12.TabIndex = 735
        '
        'txtDay11
        '
        Me.txtDay11.Location = New System.Drawing.Point(677, 262)
        Me.txtDay11.MaxLength = 5
        Me.txtDay11.Name = "txtDay11"
        Me.txtDay11.Size = New System.Drawing.Size(56, 20)
        Me.txtDay11.TabIndex = 734
        '
        'txtcharges6
        '
        Me.txtcharges6.Location = New System.Drawing.Point(600, 262)
        Me.txtcharges6.MaxLength = 10
        Me.txtcharges6.Name = "txtcharges6"
        Me.txtcharges6.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges6.TabIndex = 733
        '
        'txtcharges6F1
        '
        Me.txtcharges6F1.Location = New System.Drawing.Point(600, 283)
        Me.txtcharges6F1.MaxLength = 6
        Me.txtcharges6F1.Name = "txtcharges6F1"
        Me.txtcharges6F1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges6F1.TabIndex = 732
        '
        'txtcharges6F2
        '
        Me.txtcharges6F2.Location = New System.Drawing.Point(644, 283)
        Me.txtcharges6F2.MaxLength = 2
        Me.txtcharges6F2.Name = "txtcharges6F2"
        Me.txtcharges6F2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges6F2.TabIndex = 731
        '
        'txtMODIFIER6F4
        '
        Me.txtMODIFIER6F4.Location = New System.Drawing.Point(492, 283)
        Me.txtMODIFIER6F4.MaxLength = 2
        Me.txtMODIFIER6F4.Name = "txtMODIFIER6F4"
        Me.txtMODIFIER6F4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER6F4.TabIndex = 730
        '
        'txtMODIFIER6F3
        '
        Me.txtMODIFIER6F3.Location = New System.Drawing.Point(467, 283)
        Me.txtMODIFIER6F3.MaxLength = 2
        Me.txtMODIFIER6F3.Name = "txtMODIFIER6F3"
        Me.txtMODIFIER6F3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER6F3.TabIndex = 729
        '
        'txtMODIFIER6F2
        '
        Me.txtMODIFIER6F2.Location = New System.Drawing.Point(442, 283)
        Me.txtMODIFIER6F2.MaxLength = 2
        Me.txtMODIFIER6F2.Name = "txtMODIFIER6F2"
        Me.txtMODIFIER6F2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER6F2.TabIndex = 728
        '
        'txtMODIFIER6F1
        '
        Me.txtMODIFIER6F1.Location = New System.Drawing.Point(417, 283)
        Me.txtMODIFIER6F1.MaxLength = 2
        Me.txtMODIFIER6F1.Name = "txtMODIFIER6F1"
        Me.txtMODIFIER6F1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER6F1.TabIndex = 727
        '
        'txtMODIFIER6
        '
        Me.txtMODIFIER6.Location = New System.Drawing.Point(417, 262)
        Me.txtMODIFIER6.MaxLength = 15
        Me.txtMODIFIER6.Name = "txtMODIFIER6"
        Me.txtMODIFIER6.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER6.TabIndex = 726
        '
        'txtCpt12
        '
        Me.txtCpt12.Location = New System.Drawing.Point(342, 283)
        Me.txtCpt12.MaxLength = 8
        Me.txtCpt12.Name = "txtCpt12"
        Me.txtCpt12.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt12.TabIndex = 725
        '
        'txtCpt11
        '
        Me.txtCpt11.Location = New System.Drawing.Point(342, 262)
        Me.txtCpt11.MaxLength = 9
        Me.txtCpt11.Name = "txtCpt11"
        Me.txtCpt11.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt11.TabIndex = 724
        '
        'txtEMG12
        '
        Me.txtEMG12.Location = New System.Drawing.Point(282, 283)
        Me.txtEMG12.MaxLength = 3
        Me.txtEMG12.Name = "txtEMG12"
        Me.txtEMG12.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG12.TabIndex = 723
        '
        'txtEMG11
        '
        Me.txtEMG11.Location = New System.Drawing.Point(282, 262)
        Me.txtEMG11.MaxLength = 3
        Me.txtEMG11.Name = "txtEMG11"
        Me.txtEMG11.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG11.TabIndex = 722
        '
        'txtPlaceService12
        '
        Me.txtPlaceService12.Location = New System.Drawing.Point(233, 283)
        Me.txtPlaceService12.MaxLength = 3
        Me.txtPlaceService12.Name = "txtPlaceService12"
        Me.txtPlaceService12.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService12.TabIndex = 721
        '
        'txtPlaceService11
        '
        Me.txtPlaceService11.Location = New System.Drawing.Point(233, 262)
        Me.txtPlaceService11.MaxLength = 3
        Me.txtPlaceService11.Name = "txtPlaceService11"
        Me.txtPlaceService11.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService11.TabIndex = 720
        '
        'txtServices6
        '
        Me.txtServices6.Location = New System.Drawing.Point(10, 262)
        Me.txtServices6.MaxLength = 20
        Me.txtServices6.Name = "txtServices6"
        Me.txtServices6.Size = New System.Drawing.Size(222, 20)
        Me.txtServices6.TabIndex = 719
        '
        'DateTimePicker19
        '
        Me.DateTimePicker19.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker19.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker19.Location = New System.Drawing.Point(119, 283)
        Me.DateTimePicker19.Name = "DateTimePicker19"
        Me.DateTimePicker19.Size = New System.Drawing.Size(113, 20)
        Me.DateTimePicker19.TabIndex = 718
        '
        'DateTimePicker20
        '
        Me.DateTimePicker20.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker20.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker20.Location = New System.Drawing.Point(10, 283)
        Me.DateTimePicker20.Name = "DateTimePicker20"
        Me.DateTimePicker20.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePicker20.TabIndex = 717
        '
        'txtrendering10
        '
        Me.txtrendering10.Location = New System.Drawing.Point(804, 241)
        Me.txtrendering10.MaxLength = 14
        Me.txtrendering10.Name = "txtrendering10"
        Me.txtrendering10.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering10.TabIndex = 716
        '
        'txtrendering9
        '
        Me.txtrendering9.Location = New System.Drawing.Point(804, 220)
        Me.txtrendering9.MaxLength = 14
        Me.txtrendering9.Name = "txtrendering9"
        Me.txtrendering9.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering9.TabIndex = 715
        '
        'TextBox108
        '
        Me.TextBox108.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox108.Location = New System.Drawing.Point(770, 241)
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.ReadOnly = True
        Me.TextBox108.Size = New System.Drawing.Size(33, 20)
        Me.TextBox108.TabIndex = 714
        Me.TextBox108.Text = "NPI"
        '
        'txtEpsotId5
        '
        Me.txtEpsotId5.Location = New System.Drawing.Point(770, 220)
        Me.txtEpsotId5.MaxLength = 2
        Me.txtEpsotId5.Name = "txtEpsotId5"
        Me.txtEpsotId5.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId5.TabIndex = 713
        '
        'txtEpsot10
        '
        Me.txtEpsot10.Location = New System.Drawing.Point(735, 241)
        Me.txtEpsot10.MaxLength = 2
        Me.txtEpsot10.Name = "txtEpsot10"
        Me.txtEpsot10.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot10.TabIndex = 712
        '
        'txtEpsot9
        '
        Me.txtEpsot9.Location = New System.Drawing.Point(735, 220)
        Me.txtEpsot9.MaxLength = 2
        Me.txtEpsot9.Name = "txtEpsot9"
        Me.txtEpsot9.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot9.TabIndex = 711
        '
        'txtpointer10
        '
        Me.txtpointer10.Location = New System.Drawing.Point(517, 241)
        Me.txtpointer10.MaxLength = 6
        Me.txtpointer10.Name = "txtpointer10"
        Me.txtpointer10.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer10.TabIndex = 710
        '
        'txtpointer9
        '
        Me.txtpointer9.Location = New System.Drawing.Point(517, 220)
        Me.txtpointer9.MaxLength = 6
        Me.txtpointer9.Name = "txtpointer9"
        Me.txtpointer9.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer9.TabIndex = 709
        '
        'txtDay10
        '
        Me.txtDay10.Location = New System.Drawing.Point(677, 241)
        Me.txtDay10.MaxLength = 5
        Me.txtDay10.Name = "txtDay10"
        Me.txtDay10.Size = New System.Drawing.Size(56, 20)
        Me.txtDay10.TabIndex = 708
        '
        'txtDay9
        '
        Me.txtDay9.Location = New System.Drawing.Point(677, 220)
        Me.txtDay9.MaxLength = 5
        Me.txtDay9.Name = "txtDay9"
        Me.txtDay9.Size = New System.Drawing.Size(56, 20)
        Me.txtDay9.TabIndex = 707
        '
        'txtcharges5
        '
        Me.txtcharges5.Location = New System.Drawing.Point(600, 220)
        Me.txtcharges5.MaxLength = 10
        Me.txtcharges5.Name = "txtcharges5"
        Me.txtcharges5.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges5.TabIndex = 706
        '
        'txtcharges5E1
        '
        Me.txtcharges5E1.Location = New System.Drawing.Point(600, 241)
        Me.txtcharges5E1.MaxLength = 6
        Me.txtcharges5E1.Name = "txtcharges5E1"
        Me.txtcharges5E1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges5E1.TabIndex = 705
        '
        'txtcharges5E2
        '
        Me.txtcharges5E2.Location = New System.Drawing.Point(644, 241)
        Me.txtcharges5E2.MaxLength = 2
        Me.txtcharges5E2.Name = "txtcharges5E2"
        Me.txtcharges5E2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges5E2.TabIndex = 704
        '
        'txtMODIFIER5E4
        '
        Me.txtMODIFIER5E4.Location = New System.Drawing.Point(492, 241)
        Me.txtMODIFIER5E4.MaxLength = 2
        Me.txtMODIFIER5E4.Name = "txtMODIFIER5E4"
        Me.txtMODIFIER5E4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER5E4.TabIndex = 703
        '
        'txtMODIFIER5E3
        '
        Me.txtMODIFIER5E3.Location = New System.Drawing.Point(467, 241)
        Me.txtMODIFIER5E3.MaxLength = 2
        Me.txtMODIFIER5E3.Name = "txtMODIFIER5E3"
        Me.txtMODIFIER5E3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER5E3.TabIndex = 702
        '
        'txtMODIFIER5E2
        '
        Me.txtMODIFIER5E2.Location = New System.Drawing.Point(442, 241)
        Me.txtMODIFIER5E2.MaxLength = 2
        Me.txtMODIFIER5E2.Name = "txtMODIFIER5E2"
        Me.txtMODIFIER5E2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER5E2.TabIndex = 701
        '
        'txtMODIFIER5E1
        '
        Me.txtMODIFIER5E1.Location = New System.Drawing.Point(417, 241)
        Me.txtMODIFIER5E1.MaxLength = 2
        Me.txtMODIFIER5E1.Name = "txtMODIFIER5E1"
        Me.txtMODIFIER5E1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER5E1.TabIndex = 700
        '
        'txtMODIFIER5
        '
        Me.txtMODIFIER5.Location = New System.Drawing.Point(417, 220)
        Me.txtMODIFIER5.MaxLength = 15
        Me.txtMODIFIER5.Name = "txtMODIFIER5"
        Me.txtMODIFIER5.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER5.TabIndex = 699
        '
        'txtCpt10
        '
        Me.txtCpt10.Location = New System.Drawing.Point(342, 241)
        Me.txtCpt10.MaxLength = 8
        Me.txtCpt10.Name = "txtCpt10"
        Me.txtCpt10.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt10.TabIndex = 698
        '
        'txtCpt9
        '
        Me.txtCpt9.Location = New System.Drawing.Point(342, 220)
        Me.txtCpt9.MaxLength = 9
        Me.txtCpt9.Name = "txtCpt9"
        Me.txtCpt9.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt9.TabIndex = 697
        '
        'txtEMG10
        '
        Me.txtEMG10.Location = New System.Drawing.Point(282, 241)
        Me.txtEMG10.MaxLength = 3
        Me.txtEMG10.Name = "txtEMG10"
        Me.txtEMG10.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG10.TabIndex = 696
        '
        'txtEMG9
        '
        Me.txtEMG9.Location = New System.Drawing.Point(282, 220)
        Me.txtEMG9.MaxLength = 3
        Me.txtEMG9.Name = "txtEMG9"
        Me.txtEMG9.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG9.TabIndex = 695
        '
        'txtPlaceService10
        '
        Me.txtPlaceService10.Location = New System.Drawing.Point(233, 241)
        Me.txtPlaceService10.MaxLength = 3
        Me.txtPlaceService10.Name = "txtPlaceService10"
        Me.txtPlaceService10.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService10.TabIndex = 694
        '
        'txtPlaceService9
        '
        Me.txtPlaceService9.Location = New System.Drawing.Point(233, 220)
        Me.txtPlaceService9.MaxLength = 3
        Me.txtPlaceService9.Name = "txtPlaceService9"
        Me.txtPlaceService9.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService9.TabIndex = 693
        '
        'txtServices5
        '
        Me.txtServices5.Location = New System.Drawing.Point(10, 220)
        Me.txtServices5.MaxLength = 20
        Me.txtServices5.Name = "txtServices5"
        Me.txtServices5.Size = New System.Drawing.Size(222, 20)
        Me.txtServices5.TabIndex = 692
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker17.Location = New System.Drawing.Point(119, 241)
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.Size = New System.Drawing.Size(113, 20)
        Me.DateTimePicker17.TabIndex = 691
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker18.Location = New System.Drawing.Point(10, 241)
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePicker18.TabIndex = 690
        '
        'txtrendering8
        '
        Me.txtrendering8.Location = New System.Drawing.Point(804, 199)
        Me.txtrendering8.MaxLength = 14
        Me.txtrendering8.Name = "txtrendering8"
        Me.txtrendering8.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering8.TabIndex = 689
        '
        'txtrendering7
        '
        Me.txtrendering7.Location = New System.Drawing.Point(804, 178)
        Me.txtrendering7.MaxLength = 14
        Me.txtrendering7.Name = "txtrendering7"
        Me.txtrendering7.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering7.TabIndex = 688
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox76.Location = New System.Drawing.Point(770, 199)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.ReadOnly = True
        Me.TextBox76.Size = New System.Drawing.Size(33, 20)
        Me.TextBox76.TabIndex = 687
        Me.TextBox76.Text = "NPI"
        '
        'txtEpsotId4
        '
        Me.txtEpsotId4.Location = New System.Drawing.Point(770, 178)
        Me.txtEpsotId4.MaxLength = 2
        Me.txtEpsotId4.Name = "txtEpsotId4"
        Me.txtEpsotId4.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId4.TabIndex = 686
        '
        'txtEpsot8
        '
        Me.txtEpsot8.Location = New System.Drawing.Point(735, 199)
        Me.txtEpsot8.MaxLength = 2
        Me.txtEpsot8.Name = "txtEpsot8"
        Me.txtEpsot8.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot8.TabIndex = 685
        '
        'txtEpsot7
        '
        Me.txtEpsot7.Location = New System.Drawing.Point(735, 178)
        Me.txtEpsot7.MaxLength = 2
        Me.txtEpsot7.Name = "txtEpsot7"
        Me.txtEpsot7.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot7.TabIndex = 684
        '
        'txtpointer8
        '
        Me.txtpointer8.Location = New System.Drawing.Point(517, 199)
        Me.txtpointer8.MaxLength = 6
        Me.txtpointer8.Name = "txtpointer8"
        Me.txtpointer8.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer8.TabIndex = 683
        '
        'txtpointer7
        '
        Me.txtpointer7.Location = New System.Drawing.Point(517, 178)
        Me.txtpointer7.MaxLength = 6
        Me.txtpointer7.Name = "txtpointer7"
        Me.txtpointer7.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer7.TabIndex = 682
        '
        'txtDay8
        '
        Me.txtDay8.Location = New System.Drawing.Point(677, 199)
        Me.txtDay8.MaxLength = 5
        Me.txtDay8.Name = "txtDay8"
        Me.txtDay8.Size = New System.Drawing.Size(56, 20)
        Me.txtDay8.TabIndex = 681
        '
        'txtDay7
        '
        Me.txtDay7.Location = New System.Drawing.Point(677, 178)
        Me.txtDay7.MaxLength = 5
        Me.txtDay7.Name = "txtDay7"
        Me.txtDay7.Size = New System.Drawing.Size(56, 20)
        Me.txtDay7.TabIndex = 680
        '
        'txtcharges4
        '
        Me.txtcharges4.Location = New System.Drawing.Point(600, 178)
        Me.txtcharges4.MaxLength = 10
        Me.txtcharges4.Name = "txtcharges4"
        Me.txtcharges4.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges4.TabIndex = 679
        '
        'txtcharges4D1
        '
        Me.txtcharges4D1.Location = New System.Drawing.Point(600, 199)
        Me.txtcharges4D1.MaxLength = 6
        Me.txtcharges4D1.Name = "txtcharges4D1"
        Me.txtcharges4D1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges4D1.TabIndex = 678
        '
        'txtcharges4D2
        '
        Me.txtcharges4D2.Location = New System.Drawing.Point(644, 199)
        Me.txtcharges4D2.MaxLength = 2
        Me.txtcharges4D2.Name = "txtcharges4D2"
        Me.txtcharges4D2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges4D2.TabIndex = 677
        '
        'txtMODIFIER4D4
        '
        Me.txtMODIFIER4D4.Location = New System.Drawing.Point(492, 199)
        Me.txtMODIFIER4D4.MaxLength = 2
        Me.txtMODIFIER4D4.Name = "txtMODIFIER4D4"
        Me.txtMODIFIER4D4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER4D4.TabIndex = 676
        '
        'txtMODIFIER4D3
        '
        Me.txtMODIFIER4D3.Location = New System.Drawing.Point(467, 199)
        Me.txtMODIFIER4D3.MaxLength = 2
        Me.txtMODIFIER4D3.Name = "txtMODIFIER4D3"
        Me.txtMODIFIER4D3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER4D3.TabIndex = 675
        '
        'txtMODIFIER4D2
        '
        Me.txtMODIFIER4D2.Location = New System.Drawing.Point(442, 199)
        Me.txtMODIFIER4D2.MaxLength = 2
        Me.txtMODIFIER4D2.Name = "txtMODIFIER4D2"
        Me.txtMODIFIER4D2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER4D2.TabIndex = 674
        '
        'txtMODIFIER4D1
        '
        Me.txtMODIFIER4D1.Location = New System.Drawing.Point(417, 199)
        Me.txtMODIFIER4D1.MaxLength = 2
        Me.txtMODIFIER4D1.Name = "txtMODIFIER4D1"
        Me.txtMODIFIER4D1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER4D1.TabIndex = 673
        '
        'txtMODIFIER4
        '
        Me.txtMODIFIER4.Location = New System.Drawing.Point(417, 178)
        Me.txtMODIFIER4.MaxLength = 15
        Me.txtMODIFIER4.Name = "txtMODIFIER4"
        Me.txtMODIFIER4.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER4.TabIndex = 672
        '
        'txtCpt8
        '
        Me.txtCpt8.Location = New System.Drawing.Point(342, 199)
        Me.txtCpt8.MaxLength = 8
        Me.txtCpt8.Name = "txtCpt8"
        Me.txtCpt8.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt8.TabIndex = 671
        '
        'txtCpt7
        '
        Me.txtCpt7.Location = New System.Drawing.Point(342, 178)
        Me.txtCpt7.MaxLength = 9
        Me.txtCpt7.Name = "txtCpt7"
        Me.txtCpt7.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt7.TabIndex = 670
        '
        'txtEMG8
        '
        Me.txtEMG8.Location = New System.Drawing.Point(282, 199)
        Me.txtEMG8.MaxLength = 3
        Me.txtEMG8.Name = "txtEMG8"
        Me.txtEMG8.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG8.TabIndex = 669
        '
        'txtEMG7
        '
        Me.txtEMG7.Location = New System.Drawing.Point(282, 178)
        Me.txtEMG7.MaxLength = 3
        Me.txtEMG7.Name = "txtEMG7"
        Me.txtEMG7.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG7.TabIndex = 668
        '
        'txtPlaceService8
        '
        Me.txtPlaceService8.Location = New System.Drawing.Point(233, 199)
        Me.txtPlaceService8.MaxLength = 3
        Me.txtPlaceService8.Name = "txtPlaceService8"
        Me.txtPlaceService8.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService8.TabIndex = 667
        '
        'txtPlaceService7
        '
        Me.txtPlaceService7.Location = New System.Drawing.Point(233, 178)
        Me.txtPlaceService7.MaxLength = 3
        Me.txtPlaceService7.Name = "txtPlaceService7"
        Me.txtPlaceService7.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService7.TabIndex = 666
        '
        'txtServices4
        '
        Me.txtServices4.Location = New System.Drawing.Point(10, 178)
        Me.txtServices4.MaxLength = 20
        Me.txtServices4.Name = "txtServices4"
        Me.txtServices4.Size = New System.Drawing.Size(222, 20)
        Me.txtServices4.TabIndex = 665
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker15.Location = New System.Drawing.Point(119, 199)
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.Size = New System.Drawing.Size(113, 20)
        Me.DateTimePicker15.TabIndex = 664
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker16.Location = New System.Drawing.Point(10, 199)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePicker16.TabIndex = 663
        '
        'txtrendering6
        '
        Me.txtrendering6.Location = New System.Drawing.Point(804, 157)
        Me.txtrendering6.MaxLength = 14
        Me.txtrendering6.Name = "txtrendering6"
        Me.txtrendering6.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering6.TabIndex = 662
        '
        'txtrendering5
        '
        Me.txtrendering5.Location = New System.Drawing.Point(804, 136)
        Me.txtrendering5.MaxLength = 14
        Me.txtrendering5.Name = "txtrendering5"
        Me.txtrendering5.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering5.TabIndex = 661
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox49.Location = New System.Drawing.Point(770, 157)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(33, 20)
        Me.TextBox49.TabIndex = 660
        Me.TextBox49.Text = "NPI"
        '
        'txtEpsotId3
        '
        Me.txtEpsotId3.Location = New System.Drawing.Point(770, 136)
        Me.txtEpsotId3.MaxLength = 2
        Me.txtEpsotId3.Name = "txtEpsotId3"
        Me.txtEpsotId3.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId3.TabIndex = 659
        '
        'txtEpsot6
        '
        Me.txtEpsot6.Location = New System.Drawing.Point(735, 157)
        Me.txtEpsot6.MaxLength = 2
        Me.txtEpsot6.Name = "txtEpsot6"
        Me.txtEpsot6.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot6.TabIndex = 658
        '
        'txtEpsot5
        '
        Me.txtEpsot5.Location = New System.Drawing.Point(735, 136)
        Me.txtEpsot5.MaxLength = 2
        Me.txtEpsot5.Name = "txtEpsot5"
        Me.txtEpsot5.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot5.TabIndex = 657
        '
        'txtpointer6
        '
        Me.txtpointer6.Location = New System.Drawing.Point(517, 157)
        Me.txtpointer6.MaxLength = 6
        Me.txtpointer6.Name = "txtpointer6"
        Me.txtpointer6.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer6.TabIndex = 656
        '
        'txtpointer5
        '
        Me.txtpointer5.Location = New System.Drawing.Point(517, 136)
        Me.txtpointer5.MaxLength = 6
        Me.txtpointer5.Name = "txtpointer5"
        Me.txtpointer5.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer5.TabIndex = 655
        '
        'txtDay6
        '
        Me.txtDay6.Location = New System.Drawing.Point(677, 157)
        Me.txtDay6.MaxLength = 5
        Me.txtDay6.Name = "txtDay6"
        Me.txtDay6.Size = New System.Drawing.Size(56, 20)
        Me.txtDay6.TabIndex = 654
        '
        'txtDay5
        '
        Me.txtDay5.Location = New System.Drawing.Point(677, 136)
        Me.txtDay5.MaxLength = 5
        Me.txtDay5.Name = "txtDay5"
        Me.txtDay5.Size = New System.Drawing.Size(56, 20)
        Me.txtDay5.TabIndex = 653
        '
        'txtcharges3
        '
        Me.txtcharges3.Location = New System.Drawing.Point(600, 136)
        Me.txtcharges3.MaxLength = 10
        Me.txtcharges3.Name = "txtcharges3"
        Me.txtcharges3.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges3.TabIndex = 652
        '
        'txtcharges3C1
        '
        Me.txtcharges3C1.Location = New System.Drawing.Point(600, 157)
        Me.txtcharges3C1.MaxLength = 6
        Me.txtcharges3C1.Name = "txtcharges3C1"
        Me.txtcharges3C1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges3C1.TabIndex = 651
    End Sub
End Class
