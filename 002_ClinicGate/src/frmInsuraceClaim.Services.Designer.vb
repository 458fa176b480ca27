Partial Class frmInsuraceClaim
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsuraceClaim))
        '
        'txtcharges3C2
        '
        Me.txtcharges3C2.Location = New System.Drawing.Point(644, 157)
        Me.txtcharges3C2.MaxLength = 2
        Me.txtcharges3C2.Name = "txtcharges3C2"
        Me.txtcharges3C2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges3C2.TabIndex = 650
        '
        'txtMODIFIER3C4
        '
        Me.txtMODIFIER3C4.Location = New System.Drawing.Point(492, 157)
        Me.txtMODIFIER3C4.MaxLength = 2
        Me.txtMODIFIER3C4.Name = "txtMODIFIER3C4"
        Me.txtMODIFIER3C4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER3C4.TabIndex = 649
        '
        'txtMODIFIER3C3
        '
        Me.txtMODIFIER3C3.Location = New System.Drawing.Point(467, 157)
        Me.txtMODIFIER3C3.MaxLength = 2
        Me.txtMODIFIER3C3.Name = "txtMODIFIER3C3"
        Me.txtMODIFIER3C3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER3C3.TabIndex = 648
        '
        'txtMODIFIER3C2
        '
        Me.txtMODIFIER3C2.Location = New System.Drawing.Point(442, 157)
        Me.txtMODIFIER3C2.MaxLength = 2
        Me.txtMODIFIER3C2.Name = "txtMODIFIER3C2"
        Me.txtMODIFIER3C2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER3C2.TabIndex = 647
        '
        'txtMODIFIER3C1
        '
        Me.txtMODIFIER3C1.Location = New System.Drawing.Point(417, 157)
        Me.txtMODIFIER3C1.MaxLength = 2
        Me.txtMODIFIER3C1.Name = "txtMODIFIER3C1"
        Me.txtMODIFIER3C1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER3C1.TabIndex = 646
        '
        'txtMODIFIER3
        '
        Me.txtMODIFIER3.Location = New System.Drawing.Point(417, 136)
        Me.txtMODIFIER3.MaxLength = 15
        Me.txtMODIFIER3.Name = "txtMODIFIER3"
        Me.txtMODIFIER3.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER3.TabIndex = 645
        '
        'txtCpt6
        '
        Me.txtCpt6.Location = New System.Drawing.Point(342, 157)
        Me.txtCpt6.MaxLength = 8
        Me.txtCpt6.Name = "txtCpt6"
        Me.txtCpt6.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt6.TabIndex = 644
        '
        'txtCpt5
        '
        Me.txtCpt5.Location = New System.Drawing.Point(342, 136)
        Me.txtCpt5.MaxLength = 9
        Me.txtCpt5.Name = "txtCpt5"
        Me.txtCpt5.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt5.TabIndex = 643
        '
        'txtEMG6
        '
        Me.txtEMG6.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtEMG6.Location = New System.Drawing.Point(282, 157)
        Me.txtEMG6.MaxLength = 3
        Me.txtEMG6.Name = "txtEMG6"
        Me.txtEMG6.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG6.TabIndex = 642
        '
        'txtEMG5
        '
        Me.txtEMG5.Location = New System.Drawing.Point(282, 136)
        Me.txtEMG5.MaxLength = 3
        Me.txtEMG5.Name = "txtEMG5"
        Me.txtEMG5.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG5.TabIndex = 641
        '
        'txtPlaceService6
        '
        Me.txtPlaceService6.Location = New System.Drawing.Point(233, 157)
        Me.txtPlaceService6.MaxLength = 3
        Me.txtPlaceService6.Name = "txtPlaceService6"
        Me.txtPlaceService6.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService6.TabIndex = 640
        '
        'txtPlaceService5
        '
        Me.txtPlaceService5.Location = New System.Drawing.Point(233, 136)
        Me.txtPlaceService5.MaxLength = 3
        Me.txtPlaceService5.Name = "txtPlaceService5"
        Me.txtPlaceService5.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService5.TabIndex = 639
        '
        'txtServices3
        '
        Me.txtServices3.Location = New System.Drawing.Point(10, 136)
        Me.txtServices3.MaxLength = 20
        Me.txtServices3.Name = "txtServices3"
        Me.txtServices3.Size = New System.Drawing.Size(222, 20)
        Me.txtServices3.TabIndex = 638
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker13.Location = New System.Drawing.Point(119, 157)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.Size = New System.Drawing.Size(113, 20)
        Me.DateTimePicker13.TabIndex = 637
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker14.Location = New System.Drawing.Point(10, 157)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.Size = New System.Drawing.Size(108, 20)
        Me.DateTimePicker14.TabIndex = 636
        '
        'txtrendering4
        '
        Me.txtrendering4.Location = New System.Drawing.Point(804, 115)
        Me.txtrendering4.MaxLength = 14
        Me.txtrendering4.Name = "txtrendering4"
        Me.txtrendering4.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering4.TabIndex = 635
        '
        'txtrendering3
        '
        Me.txtrendering3.Location = New System.Drawing.Point(804, 94)
        Me.txtrendering3.MaxLength = 14
        Me.txtrendering3.Name = "txtrendering3"
        Me.txtrendering3.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering3.TabIndex = 634
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Location = New System.Drawing.Point(770, 115)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(33, 20)
        Me.TextBox3.TabIndex = 633
        Me.TextBox3.Text = "NPI"
        '
        'txtEpsotId2
        '
        Me.txtEpsotId2.Location = New System.Drawing.Point(770, 94)
        Me.txtEpsotId2.MaxLength = 2
        Me.txtEpsotId2.Name = "txtEpsotId2"
        Me.txtEpsotId2.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId2.TabIndex = 632
        '
        'txtEpsot4
        '
        Me.txtEpsot4.Location = New System.Drawing.Point(735, 115)
        Me.txtEpsot4.MaxLength = 2
        Me.txtEpsot4.Name = "txtEpsot4"
        Me.txtEpsot4.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot4.TabIndex = 631
        '
        'txtEpsot3
        '
        Me.txtEpsot3.Location = New System.Drawing.Point(735, 94)
        Me.txtEpsot3.MaxLength = 2
        Me.txtEpsot3.Name = "txtEpsot3"
        Me.txtEpsot3.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot3.TabIndex = 630
        '
        'txtpointer4
        '
        Me.txtpointer4.Location = New System.Drawing.Point(517, 115)
        Me.txtpointer4.MaxLength = 6
        Me.txtpointer4.Name = "txtpointer4"
        Me.txtpointer4.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer4.TabIndex = 629
        '
        'txtpointer3
        '
        Me.txtpointer3.Location = New System.Drawing.Point(517, 94)
        Me.txtpointer3.MaxLength = 6
        Me.txtpointer3.Name = "txtpointer3"
        Me.txtpointer3.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer3.TabIndex = 628
        '
        'txtDay4
        '
        Me.txtDay4.Location = New System.Drawing.Point(677, 115)
        Me.txtDay4.MaxLength = 5
        Me.txtDay4.Name = "txtDay4"
        Me.txtDay4.Size = New System.Drawing.Size(56, 20)
        Me.txtDay4.TabIndex = 627
        '
        'txtDay3
        '
        Me.txtDay3.Location = New System.Drawing.Point(677, 94)
        Me.txtDay3.MaxLength = 5
        Me.txtDay3.Name = "txtDay3"
        Me.txtDay3.Size = New System.Drawing.Size(56, 20)
        Me.txtDay3.TabIndex = 626
        '
        'txtcharges2
        '
        Me.txtcharges2.Location = New System.Drawing.Point(600, 94)
        Me.txtcharges2.MaxLength = 10
        Me.txtcharges2.Name = "txtcharges2"
        Me.txtcharges2.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges2.TabIndex = 625
        '
        'txtcharges1B1
        '
        Me.txtcharges1B1.Location = New System.Drawing.Point(600, 115)
        Me.txtcharges1B1.MaxLength = 6
        Me.txtcharges1B1.Name = "txtcharges1B1"
        Me.txtcharges1B1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges1B1.TabIndex = 624
        '
        'txtcharges2B2
        '
        Me.txtcharges2B2.Location = New System.Drawing.Point(644, 115)
        Me.txtcharges2B2.MaxLength = 2
        Me.txtcharges2B2.Name = "txtcharges2B2"
        Me.txtcharges2B2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges2B2.TabIndex = 623
        '
        'txtMODIFIER2b4
        '
        Me.txtMODIFIER2b4.Location = New System.Drawing.Point(492, 115)
        Me.txtMODIFIER2b4.MaxLength = 2
        Me.txtMODIFIER2b4.Name = "txtMODIFIER2b4"
        Me.txtMODIFIER2b4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER2b4.TabIndex = 622
        '
        'txtMODIFIER2b3
        '
        Me.txtMODIFIER2b3.Location = New System.Drawing.Point(467, 115)
        Me.txtMODIFIER2b3.MaxLength = 2
        Me.txtMODIFIER2b3.Name = "txtMODIFIER2b3"
        Me.txtMODIFIER2b3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER2b3.TabIndex = 621
        '
        'txtMODIFIER2b2
        '
        Me.txtMODIFIER2b2.Location = New System.Drawing.Point(442, 115)
        Me.txtMODIFIER2b2.MaxLength = 2
        Me.txtMODIFIER2b2.Name = "txtMODIFIER2b2"
        Me.txtMODIFIER2b2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER2b2.TabIndex = 620
        '
        'txtMODIFIER2b1
        '
        Me.txtMODIFIER2b1.Location = New System.Drawing.Point(417, 115)
        Me.txtMODIFIER2b1.MaxLength = 2
        Me.txtMODIFIER2b1.Name = "txtMODIFIER2b1"
        Me.txtMODIFIER2b1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER2b1.TabIndex = 619
        '
        'txtMODIFIER2
        '
        Me.txtMODIFIER2.Location = New System.Drawing.Point(417, 94)
        Me.txtMODIFIER2.MaxLength = 15
        Me.txtMODIFIER2.Name = "txtMODIFIER2"
        Me.txtMODIFIER2.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER2.TabIndex = 618
        '
        'txtCpt4
        '
        Me.txtCpt4.Location = New System.Drawing.Point(342, 115)
        Me.txtCpt4.MaxLength = 8
        Me.txtCpt4.Name = "txtCpt4"
        Me.txtCpt4.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt4.TabIndex = 617
        '
        'txtCpt3
        '
        Me.txtCpt3.Location = New System.Drawing.Point(342, 94)
        Me.txtCpt3.MaxLength = 9
        Me.txtCpt3.Name = "txtCpt3"
        Me.txtCpt3.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt3.TabIndex = 616
        '
        'txtEMG4
        '
        Me.txtEMG4.Location = New System.Drawing.Point(282, 115)
        Me.txtEMG4.MaxLength = 3
        Me.txtEMG4.Name = "txtEMG4"
        Me.txtEMG4.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG4.TabIndex = 615
        '
        'txtEMG3
        '
        Me.txtEMG3.Location = New System.Drawing.Point(282, 94)
        Me.txtEMG3.MaxLength = 3
        Me.txtEMG3.Name = "txtEMG3"
        Me.txtEMG3.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG3.TabIndex = 614
        '
        'txtPlaceService4
        '
        Me.txtPlaceService4.Location = New System.Drawing.Point(233, 115)
        Me.txtPlaceService4.MaxLength = 3
        Me.txtPlaceService4.Name = "txtPlaceService4"
        Me.txtPlaceService4.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService4.TabIndex = 613
        '
        'txtPlaceService3
        '
        Me.txtPlaceService3.Location = New System.Drawing.Point(233, 94)
        Me.txtPlaceService3.MaxLength = 3
        Me.txtPlaceService3.Name = "txtPlaceService3"
        Me.txtPlaceService3.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService3.TabIndex = 612
        '
        'txtServices2
        '
        Me.txtServices2.Location = New System.Drawing.Point(10, 94)
        Me.txtServices2.MaxLength = 20
        Me.txtServices2.Name = "txtServices2"
        Me.txtServices2.Size = New System.Drawing.Size(222, 20)
        Me.txtServices2.TabIndex = 611
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(119, 115)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(113, 20)
        Me.DateTimePicker1.TabIndex = 610
        '
        'dtServices2B1
        '
        Me.dtServices2B1.CustomFormat = "dd/MMM/yyyy"
        Me.dtServices2B1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtServices2B1.Location = New System.Drawing.Point(10, 115)
        Me.dtServices2B1.Name = "dtServices2B1"
        Me.dtServices2B1.Size = New System.Drawing.Size(108, 20)
        Me.dtServices2B1.TabIndex = 609
        '
        'txtrendering2
        '
        Me.txtrendering2.Location = New System.Drawing.Point(804, 73)
        Me.txtrendering2.MaxLength = 14
        Me.txtrendering2.Name = "txtrendering2"
        Me.txtrendering2.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering2.TabIndex = 608
        '
        'txtrendering1
        '
        Me.txtrendering1.Location = New System.Drawing.Point(804, 52)
        Me.txtrendering1.MaxLength = 14
        Me.txtrendering1.Name = "txtrendering1"
        Me.txtrendering1.Size = New System.Drawing.Size(99, 20)
        Me.txtrendering1.TabIndex = 607
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Navy
        Me.Label93.Location = New System.Drawing.Point(807, 11)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(80, 39)
        Me.Label93.TabIndex = 606
        Me.Label93.Text = "       J." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  rendering" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "provider Id.#" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TextBox174
        '
        Me.TextBox174.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox174.Location = New System.Drawing.Point(770, 73)
        Me.TextBox174.Name = "TextBox174"
        Me.TextBox174.ReadOnly = True
        Me.TextBox174.Size = New System.Drawing.Size(33, 20)
        Me.TextBox174.TabIndex = 605
        Me.TextBox174.Text = "NPI"
        '
        'txtEpsotId1
        '
        Me.txtEpsotId1.Location = New System.Drawing.Point(770, 52)
        Me.txtEpsotId1.MaxLength = 2
        Me.txtEpsotId1.Name = "txtEpsotId1"
        Me.txtEpsotId1.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsotId1.TabIndex = 604
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Navy
        Me.Label92.Location = New System.Drawing.Point(767, 9)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(39, 39)
        Me.Label92.TabIndex = 603
        Me.Label92.Text = "   I." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  ID" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Epsot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtEpsot2
        '
        Me.txtEpsot2.Location = New System.Drawing.Point(735, 73)
        Me.txtEpsot2.MaxLength = 2
        Me.txtEpsot2.Name = "txtEpsot2"
        Me.txtEpsot2.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot2.TabIndex = 602
        '
        'txtEpsot1
        '
        Me.txtEpsot1.Location = New System.Drawing.Point(735, 52)
        Me.txtEpsot1.MaxLength = 2
        Me.txtEpsot1.Name = "txtEpsot1"
        Me.txtEpsot1.Size = New System.Drawing.Size(33, 20)
        Me.txtEpsot1.TabIndex = 601
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Navy
        Me.Label91.Location = New System.Drawing.Point(732, 9)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(39, 39)
        Me.Label91.TabIndex = 600
        Me.Label91.Text = "   H." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Epsot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtpointer2
        '
        Me.txtpointer2.Location = New System.Drawing.Point(517, 73)
        Me.txtpointer2.MaxLength = 6
        Me.txtpointer2.Name = "txtpointer2"
        Me.txtpointer2.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer2.TabIndex = 599
        '
        'txtpointer1
        '
        Me.txtpointer1.Location = New System.Drawing.Point(517, 52)
        Me.txtpointer1.MaxLength = 6
        Me.txtpointer1.Name = "txtpointer1"
        Me.txtpointer1.Size = New System.Drawing.Size(81, 20)
        Me.txtpointer1.TabIndex = 598
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Navy
        Me.Label88.Location = New System.Drawing.Point(528, 13)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(60, 39)
        Me.Label88.TabIndex = 597
        Me.Label88.Text = "     E. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "diagnosis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " pointer"
        '
        'txtDay2
        '
        Me.txtDay2.Location = New System.Drawing.Point(677, 73)
        Me.txtDay2.MaxLength = 5
        Me.txtDay2.Name = "txtDay2"
        Me.txtDay2.Size = New System.Drawing.Size(56, 20)
        Me.txtDay2.TabIndex = 596
        '
        'txtDay1
        '
        Me.txtDay1.Location = New System.Drawing.Point(677, 52)
        Me.txtDay1.MaxLength = 5
        Me.txtDay1.Name = "txtDay1"
        Me.txtDay1.Size = New System.Drawing.Size(56, 20)
        Me.txtDay1.TabIndex = 595
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(679, 11)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(48, 39)
        Me.Label90.TabIndex = 594
        Me.Label90.Text = "  G. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "days or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "units"
        '
        'txtcharges1
        '
        Me.txtcharges1.Location = New System.Drawing.Point(600, 52)
        Me.txtcharges1.MaxLength = 10
        Me.txtcharges1.Name = "txtcharges1"
        Me.txtcharges1.Size = New System.Drawing.Size(76, 20)
        Me.txtcharges1.TabIndex = 593
        '
        'txtcharges1A1
        '
        Me.txtcharges1A1.Location = New System.Drawing.Point(600, 73)
        Me.txtcharges1A1.MaxLength = 6
        Me.txtcharges1A1.Name = "txtcharges1A1"
        Me.txtcharges1A1.Size = New System.Drawing.Size(44, 20)
        Me.txtcharges1A1.TabIndex = 592
        '
        'txtcharges1A2
        '
        Me.txtcharges1A2.Location = New System.Drawing.Point(644, 73)
        Me.txtcharges1A2.MaxLength = 2
        Me.txtcharges1A2.Name = "txtcharges1A2"
        Me.txtcharges1A2.Size = New System.Drawing.Size(32, 20)
        Me.txtcharges1A2.TabIndex = 591
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Navy
        Me.Label89.Location = New System.Drawing.Point(595, 13)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(67, 39)
        Me.Label89.TabIndex = 590
        Me.Label89.Text = "      F. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " $ charges"
        '
        'txtMODIFIER1A4
        '
        Me.txtMODIFIER1A4.Location = New System.Drawing.Point(492, 73)
        Me.txtMODIFIER1A4.MaxLength = 2
        Me.txtMODIFIER1A4.Name = "txtMODIFIER1A4"
        Me.txtMODIFIER1A4.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER1A4.TabIndex = 589
        '
        'txtMODIFIER1A3
        '
        Me.txtMODIFIER1A3.Location = New System.Drawing.Point(467, 73)
        Me.txtMODIFIER1A3.MaxLength = 2
        Me.txtMODIFIER1A3.Name = "txtMODIFIER1A3"
        Me.txtMODIFIER1A3.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER1A3.TabIndex = 588
        '
        'txtMODIFIER1A2
        '
        Me.txtMODIFIER1A2.Location = New System.Drawing.Point(442, 73)
        Me.txtMODIFIER1A2.MaxLength = 2
        Me.txtMODIFIER1A2.Name = "txtMODIFIER1A2"
        Me.txtMODIFIER1A2.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER1A2.TabIndex = 587
        '
        'txtMODIFIER1A1
        '
        Me.txtMODIFIER1A1.Location = New System.Drawing.Point(417, 73)
        Me.txtMODIFIER1A1.MaxLength = 2
        Me.txtMODIFIER1A1.Name = "txtMODIFIER1A1"
        Me.txtMODIFIER1A1.Size = New System.Drawing.Size(24, 20)
        Me.txtMODIFIER1A1.TabIndex = 586
        '
        'txtMODIFIER1
        '
        Me.txtMODIFIER1.Location = New System.Drawing.Point(417, 52)
        Me.txtMODIFIER1.MaxLength = 15
        Me.txtMODIFIER1.Name = "txtMODIFIER1"
        Me.txtMODIFIER1.Size = New System.Drawing.Size(99, 20)
        Me.txtMODIFIER1.TabIndex = 585
        '
        'txtCpt2
        '
        Me.txtCpt2.Location = New System.Drawing.Point(342, 73)
        Me.txtCpt2.MaxLength = 8
        Me.txtCpt2.Name = "txtCpt2"
        Me.txtCpt2.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt2.TabIndex = 584
        '
        'txtCpt1
        '
        Me.txtCpt1.Location = New System.Drawing.Point(342, 52)
        Me.txtCpt1.MaxLength = 9
        Me.txtCpt1.Name = "txtCpt1"
        Me.txtCpt1.Size = New System.Drawing.Size(74, 20)
        Me.txtCpt1.TabIndex = 583
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Navy
        Me.Label87.Location = New System.Drawing.Point(433, 39)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(67, 13)
        Me.Label87.TabIndex = 582
        Me.Label87.Text = "MODIFIER"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Navy
        Me.Label86.Location = New System.Drawing.Point(341, 39)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(76, 13)
        Me.Label86.TabIndex = 581
        Me.Label86.Text = "CPT/HcpCS"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Navy
        Me.Label85.Location = New System.Drawing.Point(351, 26)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(161, 13)
        Me.Label85.TabIndex = 580
        Me.Label85.Text = "(Explain Unusual Circumstances)"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Navy
        Me.Label84.Location = New System.Drawing.Point(321, 13)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(211, 13)
        Me.Label84.TabIndex = 579
        Me.Label84.Text = "D. procedures, services, or supplies"
        '
        'txtEMG2
        '
        Me.txtEMG2.Location = New System.Drawing.Point(282, 73)
        Me.txtEMG2.MaxLength = 3
        Me.txtEMG2.Name = "txtEMG2"
        Me.txtEMG2.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG2.TabIndex = 578
        '
        'txtEMG1
        '
        Me.txtEMG1.Location = New System.Drawing.Point(282, 52)
        Me.txtEMG1.MaxLength = 3
        Me.txtEMG1.Name = "txtEMG1"
        Me.txtEMG1.Size = New System.Drawing.Size(59, 20)
        Me.txtEMG1.TabIndex = 577
        '
        'txtPlaceService2
        '
        Me.txtPlaceService2.Location = New System.Drawing.Point(233, 73)
        Me.txtPlaceService2.MaxLength = 3
        Me.txtPlaceService2.Name = "txtPlaceService2"
        Me.txtPlaceService2.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService2.TabIndex = 576
        '
        'txtPlaceService1
        '
        Me.txtPlaceService1.Location = New System.Drawing.Point(233, 52)
        Me.txtPlaceService1.MaxLength = 3
        Me.txtPlaceService1.Name = "txtPlaceService1"
        Me.txtPlaceService1.Size = New System.Drawing.Size(48, 20)
        Me.txtPlaceService1.TabIndex = 575
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Navy
        Me.Label83.Location = New System.Drawing.Point(287, 13)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(38, 39)
        Me.Label83.TabIndex = 574
        Me.Label83.Text = "  C. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " EMG"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Navy
        Me.Label80.Location = New System.Drawing.Point(230, 13)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(53, 39)
        Me.Label80.TabIndex = 573
        Me.Label80.Text = "     B. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "place of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " service"
        '
        'txtServices1
        '
        Me.txtServices1.Location = New System.Drawing.Point(10, 52)
        Me.txtServices1.MaxLength = 20
        Me.txtServices1.Name = "txtServices1"
        Me.txtServices1.Size = New System.Drawing.Size(222, 20)
        Me.txtServices1.TabIndex = 572
        '
        'dtServices1a2
        '
        Me.dtServices1a2.CustomFormat = "dd/MMM/yyyy"
        Me.dtServices1a2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtServices1a2.Location = New System.Drawing.Point(119, 73)
        Me.dtServices1a2.Name = "dtServices1a2"
        Me.dtServices1a2.Size = New System.Drawing.Size(113, 20)
        Me.dtServices1a2.TabIndex = 571
        '
        'dtServices1a1
        '
        Me.dtServices1a1.CustomFormat = "dd/MMM/yyyy"
        Me.dtServices1a1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtServices1a1.Location = New System.Drawing.Point(10, 73)
        Me.dtServices1a1.Name = "dtServices1a1"
        Me.dtServices1a1.Size = New System.Drawing.Size(108, 20)
        Me.dtServices1a1.TabIndex = 570
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(156, 36)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(22, 13)
        Me.Label81.TabIndex = 569
        Me.Label81.Text = "To"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(44, 36)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(34, 13)
        Me.Label82.TabIndex = 568
        Me.Label82.Text = "From"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(52, 19)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(140, 13)
        Me.Label79.TabIndex = 567
        Me.Label79.Text = "A.    Date(s) Of Service"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(412, 469)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Previous"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CmdNext
        '
        Me.CmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.Location = New System.Drawing.Point(488, 469)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(75, 23)
        Me.CmdNext.TabIndex = 6
        Me.CmdNext.Text = "Next"
        Me.CmdNext.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.Navy
        Me.cmdDelete.Location = New System.Drawing.Point(567, 492)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(72, 23)
        Me.cmdDelete.TabIndex = 28
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Navy
        Me.cmdEdit.Location = New System.Drawing.Point(413, 492)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(74, 23)
        Me.cmdEdit.TabIndex = 26
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Navy
        Me.cmdClear.Location = New System.Drawing.Point(335, 492)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(77, 23)
        Me.cmdClear.TabIndex = 25
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Navy
        Me.cmdSave.Location = New System.Drawing.Point(488, 492)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(78, 23)
        Me.cmdSave.TabIndex = 27
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GrpSearch
        '
        Me.GrpSearch.BackColor = System.Drawing.Color.DarkGray
        Me.GrpSearch.Controls.Add(Me.txtsearchname)
        Me.GrpSearch.Controls.Add(Me.cmdSearch)
        Me.GrpSearch.Controls.Add(Me.Label12)
        Me.GrpSearch.Controls.Add(Me.cmdPrint)
        Me.GrpSearch.Controls.Add(Me.Label20)
        Me.GrpSearch.Controls.Add(Me.Label13)
        Me.GrpSearch.Controls.Add(Me.CmbSeInsu)
        Me.GrpSearch.Controls.Add(Me.cmbSeDoctor)
        Me.GrpSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrpSearch.ForeColor = System.Drawing.Color.Navy
        Me.GrpSearch.Location = New System.Drawing.Point(3, 517)
        Me.GrpSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Name = "GrpSearch"
        Me.GrpSearch.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GrpSearch.Size = New System.Drawing.Size(938, 45)
        Me.GrpSearch.TabIndex = 82
        Me.GrpSearch.TabStop = False
        Me.GrpSearch.Text = "Search"
        '
        'txtsearchname
        '
        Me.txtsearchname.Location = New System.Drawing.Point(106, 11)
        Me.txtsearchname.Name = "txtsearchname"
        Me.txtsearchname.Size = New System.Drawing.Size(238, 20)
        Me.txtsearchname.TabIndex = 32
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.Color.Navy
        Me.cmdSearch.Location = New System.Drawing.Point(772, 13)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(76, 23)
        Me.cmdSearch.TabIndex = 43
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(15, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Patient Name"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Navy
        Me.cmdPrint.Location = New System.Drawing.Point(848, 13)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(78, 23)
        Me.cmdPrint.TabIndex = 44
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Navy
        Me.Label20.Location = New System.Drawing.Point(561, 17)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "Insurance"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(358, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Doctor"
        '
        'CmbSeInsu
        '
        Me.CmbSeInsu.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSeInsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeInsu.FormattingEnabled = True
        Me.CmbSeInsu.Location = New System.Drawing.Point(625, 14)
        Me.CmbSeInsu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbSeInsu.Name = "CmbSeInsu"
        Me.CmbSeInsu.Size = New System.Drawing.Size(131, 21)
        Me.CmbSeInsu.TabIndex = 35
        '
        'cmbSeDoctor
        '
        Me.cmbSeDoctor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeDoctor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeDoctor.FormattingEnabled = True
        Me.cmbSeDoctor.Location = New System.Drawing.Point(407, 14)
        Me.cmbSeDoctor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSeDoctor.Name = "cmbSeDoctor"
        Me.cmbSeDoctor.Size = New System.Drawing.Size(151, 21)
        Me.cmbSeDoctor.TabIndex = 35
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(3, 563)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 26
        Me.DataGridView1.Size = New System.Drawing.Size(938, 116)
        Me.DataGridView1.TabIndex = 111
        '
        'err
        '
        Me.err.ContainerControl = Me
        '
        'pansepat
        '
        Me.pansepat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pansepat.Controls.Add(Me.ComboBox1)
        Me.pansepat.Controls.Add(Me.ComboBox2)
        Me.pansepat.Controls.Add(Me.Label24)
        Me.pansepat.Controls.Add(Me.picExit)
        Me.pansepat.Controls.Add(Me.Gridsepat)
        Me.pansepat.Location = New System.Drawing.Point(108, 549)
        Me.pansepat.Name = "pansepat"
        Me.pansepat.Size = New System.Drawing.Size(305, 117)
        Me.pansepat.TabIndex = 113
        Me.pansepat.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"All   Records", "10   Record", "20   Record", "100 Record", "500 Record"})
        Me.ComboBox1.Location = New System.Drawing.Point(165, 90)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox1.TabIndex = 116
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Firtst Name", "Last Name"})
        Me.ComboBox2.Location = New System.Drawing.Point(46, 90)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(114, 21)
        Me.ComboBox2.TabIndex = 117
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 93)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 13)
        Me.Label24.TabIndex = 115
        Me.Label24.Text = "Options"
        '
        'picExit
        '
        Me.picExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picExit.Image = My.Resources.Resources.close
        Me.picExit.InitialImage = CType(resources.GetObject("picExit.InitialImage"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(283, 3)
        Me.picExit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(18, 16)
        Me.picExit.TabIndex = 111
        Me.picExit.TabStop = False
        Me.picExit.Visible = False
        '
        'Gridsepat
        '
        Me.Gridsepat.AllowUserToAddRows = False
        Me.Gridsepat.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Gridsepat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gridsepat.Location = New System.Drawing.Point(3, 3)
        Me.Gridsepat.Name = "Gridsepat"
        Me.Gridsepat.RowTemplate.Height = 26
        Me.Gridsepat.Size = New System.Drawing.Size(278, 82)
        Me.Gridsepat.TabIndex = 34
        Me.Gridsepat.Visible = False
        '
        'frmInsuraceClaim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 681)
        Me.Controls.Add(Me.pansepat)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GrpSearch)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmInsuraceClaim"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Insurance Claim"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Pposs.ResumeLayout(False)
        Me.Pposs.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GrpSearch.ResumeLayout(False)
        Me.GrpSearch.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pansepat.ResumeLayout(False)
        Me.pansepat.PerformLayout()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gridsepat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
