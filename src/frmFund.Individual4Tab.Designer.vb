Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskGroups.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridRiskGroups.RowHeadersVisible = False
        Me.GridRiskGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRiskGroups.Size = New System.Drawing.Size(644, 77)
        Me.GridRiskGroups.TabIndex = 465
        Me.RiskGroupsID.HeaderText = "ID"
        Me.RiskGroupsID.Name = "RiskGroupsID"
        Me.RiskGroupsID.ReadOnly = True
        Me.RiskGroupsID.Width = 40
        Me.RiskGroupsType.HeaderText = "Group Type"
        Me.RiskGroupsType.Name = "RiskGroupsType"
        Me.RiskGroupsType.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.RiskGroupsRate.DefaultCellStyle = DataGridViewCellStyle2
        Me.RiskGroupsRate.HeaderText = "Rate"
        Me.RiskGroupsRate.Name = "RiskGroupsRate"
        Me.RiskGroupsRate.ReadOnly = True
        Me.RiskGroupsEdit.HeaderText = ""
        Me.RiskGroupsEdit.Name = "RiskGroupsEdit"
        Me.RiskGroupsEdit.ReadOnly = True
        Me.RiskGroupsEdit.Width = 60
        Me.RiskGroupsDelete.HeaderText = ""
        Me.RiskGroupsDelete.Name = "RiskGroupsDelete"
        Me.RiskGroupsDelete.ReadOnly = True
        Me.RiskGroupsDelete.Width = 60
        Me.TextBox65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox65.Location = New System.Drawing.Point(466, 78)
        Me.TextBox65.MaxLength = 250
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(53, 20)
        Me.TextBox65.TabIndex = 472
        Me.TextBox54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox54.Location = New System.Drawing.Point(274, 58)
        Me.TextBox54.MaxLength = 250
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(54, 20)
        Me.TextBox54.TabIndex = 461
        Me.TextBox66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox66.Location = New System.Drawing.Point(466, 58)
        Me.TextBox66.MaxLength = 250
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(53, 20)
        Me.TextBox66.TabIndex = 471
        Me.Button15.Location = New System.Drawing.Point(597, 450)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(66, 21)
        Me.Button15.TabIndex = 464
        Me.Button15.Text = "Add New"
        Me.Button15.UseVisualStyleBackColor = True
        Me.Label135.AutoSize = True
        Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label135.Location = New System.Drawing.Point(542, 101)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(101, 13)
        Me.Label135.TabIndex = 470
        Me.Label135.Text = "More than 365 days"
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label121.Location = New System.Drawing.Point(149, 121)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(15, 13)
        Me.Label121.TabIndex = 460
        Me.Label121.Text = "%"
        Me.Label136.AutoSize = True
        Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label136.Location = New System.Drawing.Point(542, 81)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(83, 13)
        Me.Label136.TabIndex = 469
        Me.Label136.Text = "181 to 365 days"
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(16, 458)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(127, 13)
        Me.Label148.TabIndex = 463
        Me.Label148.Text = "208-209. Investor Groups"
        Me.Label137.AutoSize = True
        Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label137.Location = New System.Drawing.Point(542, 61)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(77, 13)
        Me.Label137.TabIndex = 468
        Me.Label137.Text = "91 to 180 days"
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label122.Location = New System.Drawing.Point(149, 101)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(15, 13)
        Me.Label122.TabIndex = 459
        Me.Label122.Text = "%"
        Me.Label138.AutoSize = True
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.Location = New System.Drawing.Point(392, 124)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(71, 13)
        Me.Label138.TabIndex = 467
        Me.Label138.Text = "31 to 90 days"
        Me.Label140.AutoSize = True
        Me.Label140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label140.Location = New System.Drawing.Point(392, 103)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(65, 13)
        Me.Label140.TabIndex = 466
        Me.Label140.Text = "8 to 30 days"
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label123.Location = New System.Drawing.Point(149, 81)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(15, 13)
        Me.Label123.TabIndex = 458
        Me.Label123.Text = "%"
        Me.Label141.AutoSize = True
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(392, 82)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(59, 13)
        Me.Label141.TabIndex = 465
        Me.Label141.Text = "2 to 7 days"
        Me.Button18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button18.Location = New System.Drawing.Point(785, 662)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(73, 24)
        Me.Button18.TabIndex = 461
        Me.Button18.Text = "Update"
        Me.Button18.UseVisualStyleBackColor = True
        Me.Label142.AutoSize = True
        Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label142.Location = New System.Drawing.Point(392, 61)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(59, 13)
        Me.Label142.TabIndex = 464
        Me.Label142.Text = "0 to 1 days"
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label124.Location = New System.Drawing.Point(149, 61)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(15, 13)
        Me.Label124.TabIndex = 457
        Me.Label124.Text = "%"
        Me.TextBox55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox55.Location = New System.Drawing.Point(90, 118)
        Me.TextBox55.MaxLength = 250
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(53, 20)
        Me.TextBox55.TabIndex = 456
        Me.TextBox56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox56.Location = New System.Drawing.Point(90, 98)
        Me.TextBox56.MaxLength = 250
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(53, 20)
        Me.TextBox56.TabIndex = 455
        Me.TextBox57.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox57.Location = New System.Drawing.Point(90, 78)
        Me.TextBox57.MaxLength = 250
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(53, 20)
        Me.TextBox57.TabIndex = 454
        Me.TextBox58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox58.Location = New System.Drawing.Point(90, 58)
        Me.TextBox58.MaxLength = 250
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(53, 20)
        Me.TextBox58.TabIndex = 453
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label132.Location = New System.Drawing.Point(16, 61)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(59, 13)
        Me.Label132.TabIndex = 338
        Me.Label132.Text = "0 to 1 days"
        Me.Label125.AutoSize = True
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Location = New System.Drawing.Point(167, 121)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(107, 13)
        Me.Label125.TabIndex = 352
        Me.Label125.Text = "Unencumbered Cash"
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label131.Location = New System.Drawing.Point(16, 82)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(59, 13)
        Me.Label131.TabIndex = 340
        Me.Label131.Text = "2 to 7 days"
        Me.Label126.AutoSize = True
        Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label126.Location = New System.Drawing.Point(167, 101)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(101, 13)
        Me.Label126.TabIndex = 350
        Me.Label126.Text = "More than 365 days"
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label130.Location = New System.Drawing.Point(16, 103)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(65, 13)
        Me.Label130.TabIndex = 342
        Me.Label130.Text = "8 to 30 days"
        Me.Label127.AutoSize = True
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(167, 81)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(83, 13)
        Me.Label127.TabIndex = 348
        Me.Label127.Text = "181 to 365 days"
        Me.Label129.AutoSize = True
        Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label129.Location = New System.Drawing.Point(16, 124)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(71, 13)
        Me.Label129.TabIndex = 344
        Me.Label129.Text = "31 to 90 days"
        Me.Label128.AutoSize = True
        Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label128.Location = New System.Drawing.Point(167, 61)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(77, 13)
        Me.Label128.TabIndex = 346
        Me.Label128.Text = "91 to 180 days"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label349)
        Me.TabPage9.Controls.Add(Me.Label348)
        Me.TabPage9.Controls.Add(Me.Label113)
        Me.TabPage9.Controls.Add(Me.lblRPT)
        Me.TabPage9.Controls.Add(Me.Label95)
        Me.TabPage9.Controls.Add(Me.GroupBox20)
        Me.TabPage9.Controls.Add(Me.Label149)
        Me.TabPage9.Controls.Add(Me.TextBox82)
        Me.TabPage9.Controls.Add(Me.Button20)
        Me.TabPage9.Controls.Add(Me.GroupBox24)
        Me.TabPage9.Controls.Add(Me.GroupBox23)
        Me.TabPage9.Controls.Add(Me.GroupBox22)
        Me.TabPage9.Controls.Add(Me.GroupBox21)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(898, 700)
        Me.TabPage9.TabIndex = 14
        Me.TabPage9.Text = "Individual 4"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label349.ForeColor = System.Drawing.Color.Maroon
        Me.Label349.Location = New System.Drawing.Point(21, 118)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(181, 13)
        Me.Label349.TabIndex = 482
        Me.Label349.Text = "Historical risk profile (219-278)"
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label348.ForeColor = System.Drawing.Color.Maroon
        Me.Label348.Location = New System.Drawing.Point(21, 33)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(215, 13)
        Me.Label348.TabIndex = 481
        Me.Label348.Text = "Total number of open positions (218)"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Navy
        Me.Label113.Location = New System.Drawing.Point(21, 13)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(225, 13)
        Me.Label113.TabIndex = 480
        Me.Label113.Text = "4. Operational and Other Risk Aspects"
        '
        'lblRPT
        '
        Me.lblRPT.AutoSize = True
        Me.lblRPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblRPT.Location = New System.Drawing.Point(153, 89)
        Me.lblRPT.Name = "lblRPT"
        Me.lblRPT.Size = New System.Drawing.Size(39, 16)
        Me.lblRPT.TabIndex = 477
        Me.lblRPT.Text = "RPT"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(21, 91)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(116, 13)
        Me.Label95.TabIndex = 476
        Me.Label95.Text = "Reporting Period Type:"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label183)
        Me.GroupBox20.Controls.Add(Me.Label184)
        Me.GroupBox20.Controls.Add(Me.Label185)
        Me.GroupBox20.Controls.Add(Me.Label186)
        Me.GroupBox20.Controls.Add(Me.Label187)
        Me.GroupBox20.Controls.Add(Me.Label188)
        Me.GroupBox20.Controls.Add(Me.TextBox83)
        Me.GroupBox20.Controls.Add(Me.TextBox84)
        Me.GroupBox20.Controls.Add(Me.TextBox85)
        Me.GroupBox20.Controls.Add(Me.TextBox86)
        Me.GroupBox20.Controls.Add(Me.TextBox87)
        Me.GroupBox20.Controls.Add(Me.TextBox88)
        Me.GroupBox20.Controls.Add(Me.Label189)
        Me.GroupBox20.Controls.Add(Me.Label190)
        Me.GroupBox20.Controls.Add(Me.Label191)
        Me.GroupBox20.Controls.Add(Me.Label192)
        Me.GroupBox20.Controls.Add(Me.Label193)
        Me.GroupBox20.Controls.Add(Me.Label194)
        Me.GroupBox20.Controls.Add(Me.Label195)
        Me.GroupBox20.Controls.Add(Me.Label196)
        Me.GroupBox20.Controls.Add(Me.Label197)
        Me.GroupBox20.Controls.Add(Me.TextBox89)
        Me.GroupBox20.Controls.Add(Me.Label198)
        Me.GroupBox20.Controls.Add(Me.TextBox90)
        Me.GroupBox20.Controls.Add(Me.Label199)
        Me.GroupBox20.Controls.Add(Me.Label200)
        Me.GroupBox20.Controls.Add(Me.Label201)
        Me.GroupBox20.Controls.Add(Me.Label202)
        Me.GroupBox20.Controls.Add(Me.Label203)
        Me.GroupBox20.Controls.Add(Me.TextBox91)
        Me.GroupBox20.Controls.Add(Me.Label204)
        Me.GroupBox20.Controls.Add(Me.TextBox92)
        Me.GroupBox20.Controls.Add(Me.Label205)
        Me.GroupBox20.Controls.Add(Me.TextBox93)
        Me.GroupBox20.Controls.Add(Me.Label206)
        Me.GroupBox20.Controls.Add(Me.TextBox94)
        Me.GroupBox20.Location = New System.Drawing.Point(16, 138)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(339, 154)
        Me.GroupBox20.TabIndex = 475
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "219-230. Gross Investment Returns (fill only for Reporting Period)"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label183.Location = New System.Drawing.Point(304, 126)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(15, 13)
        Me.Label183.TabIndex = 476
        Me.Label183.Text = "%"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label184.Location = New System.Drawing.Point(304, 106)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(15, 13)
        Me.Label184.TabIndex = 475
        Me.Label184.Text = "%"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label185.Location = New System.Drawing.Point(304, 86)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(15, 13)
        Me.Label185.TabIndex = 474
        Me.Label185.Text = "%"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label186.Location = New System.Drawing.Point(304, 66)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(15, 13)
        Me.Label186.TabIndex = 473
        Me.Label186.Text = "%"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label187.Location = New System.Drawing.Point(304, 46)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(15, 13)
        Me.Label187.TabIndex = 472
        Me.Label187.Text = "%"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label188.Location = New System.Drawing.Point(304, 26)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(15, 13)
        Me.Label188.TabIndex = 471
        Me.Label188.Text = "%"
        '
        'TextBox83
        '
        Me.TextBox83.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox83.Enabled = False
        Me.TextBox83.Location = New System.Drawing.Point(234, 123)
        Me.TextBox83.MaxLength = 250
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(64, 20)
        Me.TextBox83.TabIndex = 470
        '
        'TextBox84
        '
        Me.TextBox84.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox84.Enabled = False
        Me.TextBox84.Location = New System.Drawing.Point(234, 103)
        Me.TextBox84.MaxLength = 250
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(64, 20)
        Me.TextBox84.TabIndex = 469
        '
        'TextBox85
        '
        Me.TextBox85.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox85.Enabled = False
        Me.TextBox85.Location = New System.Drawing.Point(234, 83)
        Me.TextBox85.MaxLength = 250
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(64, 20)
        Me.TextBox85.TabIndex = 468
        '
        'TextBox86
        '
        Me.TextBox86.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox86.Enabled = False
        Me.TextBox86.Location = New System.Drawing.Point(234, 63)
        Me.TextBox86.MaxLength = 250
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(64, 20)
        Me.TextBox86.TabIndex = 467
        '
        'TextBox87
        '
        Me.TextBox87.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox87.Enabled = False
        Me.TextBox87.Location = New System.Drawing.Point(234, 43)
        Me.TextBox87.MaxLength = 250
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(64, 20)
        Me.TextBox87.TabIndex = 466
        '
        'TextBox88
        '
        Me.TextBox88.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox88.Enabled = False
        Me.TextBox88.Location = New System.Drawing.Point(234, 23)
        Me.TextBox88.MaxLength = 250
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(64, 20)
        Me.TextBox88.TabIndex = 465
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label189.Location = New System.Drawing.Point(168, 126)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(56, 13)
        Me.Label189.TabIndex = 464
        Me.Label189.Text = "December"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label190.Location = New System.Drawing.Point(168, 106)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(56, 13)
        Me.Label190.TabIndex = 463
        Me.Label190.Text = "November"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label191.Location = New System.Drawing.Point(168, 86)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(45, 13)
        Me.Label191.TabIndex = 462
        Me.Label191.Text = "October"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label192.Location = New System.Drawing.Point(168, 66)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(58, 13)
        Me.Label192.TabIndex = 461
        Me.Label192.Text = "September"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label193.Location = New System.Drawing.Point(141, 126)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(15, 13)
        Me.Label193.TabIndex = 460
        Me.Label193.Text = "%"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label194.Location = New System.Drawing.Point(141, 106)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(15, 13)
        Me.Label194.TabIndex = 459
        Me.Label194.Text = "%"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.Location = New System.Drawing.Point(168, 46)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(40, 13)
        Me.Label195.TabIndex = 458
        Me.Label195.Text = "August"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label196.Location = New System.Drawing.Point(168, 26)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(25, 13)
        Me.Label196.TabIndex = 457
        Me.Label196.Text = "July"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label197.Location = New System.Drawing.Point(10, 126)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(30, 13)
        Me.Label197.TabIndex = 455
        Me.Label197.Text = "June"
        '
        'TextBox89
        '
        Me.TextBox89.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox89.Enabled = False
        Me.TextBox89.Location = New System.Drawing.Point(71, 123)
        Me.TextBox89.MaxLength = 250
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(64, 20)
        Me.TextBox89.TabIndex = 456
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.Location = New System.Drawing.Point(10, 106)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(27, 13)
        Me.Label198.TabIndex = 453
        Me.Label198.Text = "May"
        '
        'TextBox90
        '
        Me.TextBox90.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox90.Enabled = False
        Me.TextBox90.Location = New System.Drawing.Point(71, 103)
        Me.TextBox90.MaxLength = 250
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(64, 20)
        Me.TextBox90.TabIndex = 454
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label199.Location = New System.Drawing.Point(141, 86)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(15, 13)
        Me.Label199.TabIndex = 452
        Me.Label199.Text = "%"
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label200.Location = New System.Drawing.Point(141, 66)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(15, 13)
        Me.Label200.TabIndex = 451
        Me.Label200.Text = "%"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label201.Location = New System.Drawing.Point(141, 46)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(15, 13)
        Me.Label201.TabIndex = 450
        Me.Label201.Text = "%"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label202.Location = New System.Drawing.Point(141, 26)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(15, 13)
        Me.Label202.TabIndex = 449
        Me.Label202.Text = "%"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label203.Location = New System.Drawing.Point(10, 86)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(27, 13)
        Me.Label203.TabIndex = 447
        Me.Label203.Text = "April"
        '
        'TextBox91
        '
        Me.TextBox91.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox91.Enabled = False
        Me.TextBox91.Location = New System.Drawing.Point(71, 83)
        Me.TextBox91.MaxLength = 250
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(64, 20)
        Me.TextBox91.TabIndex = 448
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label204.Location = New System.Drawing.Point(10, 66)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(37, 13)
        Me.Label204.TabIndex = 445
        Me.Label204.Text = "March"
        '
        'TextBox92
        '
        Me.TextBox92.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox92.Enabled = False
        Me.TextBox92.Location = New System.Drawing.Point(71, 63)
        Me.TextBox92.MaxLength = 250
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(64, 20)
        Me.TextBox92.TabIndex = 446
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label205.Location = New System.Drawing.Point(10, 46)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(48, 13)
        Me.Label205.TabIndex = 443
        Me.Label205.Text = "February"
        '
        'TextBox93
        '
        Me.TextBox93.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox93.Enabled = False
        Me.TextBox93.Location = New System.Drawing.Point(71, 43)
        Me.TextBox93.MaxLength = 250
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(64, 20)
        Me.TextBox93.TabIndex = 444
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label206.Location = New System.Drawing.Point(10, 26)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(44, 13)
        Me.Label206.TabIndex = 441
        Me.Label206.Text = "January"
        '
        'TextBox94
        '
        Me.TextBox94.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox94.Enabled = False
        Me.TextBox94.Location = New System.Drawing.Point(71, 23)
        Me.TextBox94.MaxLength = 250
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(64, 20)
        Me.TextBox94.TabIndex = 442
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label149.Location = New System.Drawing.Point(21, 61)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(129, 13)
        Me.Label149.TabIndex = 473
        Me.Label149.Text = "218. Total Open Positions"
        '
        'TextBox82
        '
        Me.TextBox82.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox82.Location = New System.Drawing.Point(156, 58)
        Me.TextBox82.MaxLength = 0
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(97, 20)
        Me.TextBox82.TabIndex = 474
        '
        'Button20
        '
        Me.Button20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button20.Location = New System.Drawing.Point(782, 660)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(73, 24)
        Me.Button20.TabIndex = 471
        Me.Button20.Text = "Update"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.TextBox131)
        Me.GroupBox24.Controls.Add(Me.TextBox132)
        Me.GroupBox24.Controls.Add(Me.TextBox133)
        Me.GroupBox24.Controls.Add(Me.TextBox134)
        Me.GroupBox24.Controls.Add(Me.TextBox135)
        Me.GroupBox24.Controls.Add(Me.TextBox136)
        Me.GroupBox24.Controls.Add(Me.Label254)
        Me.GroupBox24.Controls.Add(Me.Label256)
        Me.GroupBox24.Controls.Add(Me.Label257)
        Me.GroupBox24.Controls.Add(Me.Label258)
        Me.GroupBox24.Controls.Add(Me.Label259)
        Me.GroupBox24.Controls.Add(Me.Label260)
        Me.GroupBox24.Controls.Add(Me.Label265)
        Me.GroupBox24.Controls.Add(Me.TextBox137)
        Me.GroupBox24.Controls.Add(Me.Label266)
        Me.GroupBox24.Controls.Add(Me.TextBox138)
        Me.GroupBox24.Controls.Add(Me.Label271)
        Me.GroupBox24.Controls.Add(Me.TextBox139)
        Me.GroupBox24.Controls.Add(Me.Label272)
        Me.GroupBox24.Controls.Add(Me.TextBox140)
        Me.GroupBox24.Controls.Add(Me.Label273)
        Me.GroupBox24.Controls.Add(Me.TextBox141)
        Me.GroupBox24.Controls.Add(Me.Label274)
        Me.GroupBox24.Controls.Add(Me.TextBox142)
        Me.GroupBox24.Location = New System.Drawing.Point(398, 500)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(339, 154)
        Me.GroupBox24.TabIndex = 470
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "267-278. Redemptions (fill only for Reporting Period)"
        '
        'TextBox131
        '
        Me.TextBox131.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox131.Enabled = False
        Me.TextBox131.Location = New System.Drawing.Point(234, 122)
        Me.TextBox131.MaxLength = 250
        Me.TextBox131.Name = "TextBox131"
        Me.TextBox131.Size = New System.Drawing.Size(64, 20)
        Me.TextBox131.TabIndex = 470
        '
        'TextBox132
        '
        Me.TextBox132.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox132.Enabled = False
        Me.TextBox132.Location = New System.Drawing.Point(234, 102)
        Me.TextBox132.MaxLength = 250
        Me.TextBox132.Name = "TextBox132"
        Me.TextBox132.Size = New System.Drawing.Size(64, 20)
        Me.TextBox132.TabIndex = 469
        '
        'TextBox133
        '
        Me.TextBox133.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox133.Enabled = False
        Me.TextBox133.Location = New System.Drawing.Point(234, 82)
        Me.TextBox133.MaxLength = 250
        Me.TextBox133.Name = "TextBox133"
        Me.TextBox133.Size = New System.Drawing.Size(64, 20)
        Me.TextBox133.TabIndex = 468
        '
        'TextBox134
        '
        Me.TextBox134.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox134.Enabled = False
        Me.TextBox134.Location = New System.Drawing.Point(234, 62)
        Me.TextBox134.MaxLength = 250
        Me.TextBox134.Name = "TextBox134"
        Me.TextBox134.Size = New System.Drawing.Size(64, 20)
        Me.TextBox134.TabIndex = 467
        '
        'TextBox135
        '
        Me.TextBox135.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox135.Enabled = False
        Me.TextBox135.Location = New System.Drawing.Point(234, 42)
        Me.TextBox135.MaxLength = 250
        Me.TextBox135.Name = "TextBox135"
        Me.TextBox135.Size = New System.Drawing.Size(64, 20)
        Me.TextBox135.TabIndex = 466
        '
        'TextBox136
        '
        Me.TextBox136.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox136.Enabled = False
        Me.TextBox136.Location = New System.Drawing.Point(234, 22)
        Me.TextBox136.MaxLength = 250
        Me.TextBox136.Name = "TextBox136"
        Me.TextBox136.Size = New System.Drawing.Size(64, 20)
        Me.TextBox136.TabIndex = 465
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label254.Location = New System.Drawing.Point(168, 125)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(56, 13)
        Me.Label254.TabIndex = 464
        Me.Label254.Text = "December"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label256.Location = New System.Drawing.Point(168, 105)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(56, 13)
        Me.Label256.TabIndex = 463
        Me.Label256.Text = "November"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label257.Location = New System.Drawing.Point(168, 85)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(45, 13)
        Me.Label257.TabIndex = 462
        Me.Label257.Text = "October"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label258.Location = New System.Drawing.Point(168, 65)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(58, 13)
        Me.Label258.TabIndex = 461
        Me.Label258.Text = "September"
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label259.Location = New System.Drawing.Point(168, 45)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(40, 13)
        Me.Label259.TabIndex = 458
        Me.Label259.Text = "August"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label260.Location = New System.Drawing.Point(168, 25)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(25, 13)
        Me.Label260.TabIndex = 457
        Me.Label260.Text = "July"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label265.Location = New System.Drawing.Point(10, 125)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(30, 13)
        Me.Label265.TabIndex = 455
        Me.Label265.Text = "June"
        '
        'TextBox137
        '
        Me.TextBox137.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox137.Enabled = False
        Me.TextBox137.Location = New System.Drawing.Point(71, 122)
        Me.TextBox137.MaxLength = 250
        Me.TextBox137.Name = "TextBox137"
        Me.TextBox137.Size = New System.Drawing.Size(64, 20)
        Me.TextBox137.TabIndex = 456
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label266.Location = New System.Drawing.Point(10, 105)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(27, 13)
        Me.Label266.TabIndex = 453
        Me.Label266.Text = "May"
        '
        'TextBox138
        '
        Me.TextBox138.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox138.Enabled = False
        Me.TextBox138.Location = New System.Drawing.Point(71, 102)
        Me.TextBox138.MaxLength = 250
        Me.TextBox138.Name = "TextBox138"
        Me.TextBox138.Size = New System.Drawing.Size(64, 20)
        Me.TextBox138.TabIndex = 454
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label271.Location = New System.Drawing.Point(10, 85)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(27, 13)
        Me.Label271.TabIndex = 447
        Me.Label271.Text = "April"
        '
        'TextBox139
        '
        Me.TextBox139.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox139.Enabled = False
        Me.TextBox139.Location = New System.Drawing.Point(71, 82)
        Me.TextBox139.MaxLength = 250
        Me.TextBox139.Name = "TextBox139"
        Me.TextBox139.Size = New System.Drawing.Size(64, 20)
        Me.TextBox139.TabIndex = 448
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label272.Location = New System.Drawing.Point(10, 65)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(37, 13)
        Me.Label272.TabIndex = 445
        Me.Label272.Text = "March"
        '
        'TextBox140
        '
        Me.TextBox140.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox140.Enabled = False
        Me.TextBox140.Location = New System.Drawing.Point(71, 62)
        Me.TextBox140.MaxLength = 250
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.Size = New System.Drawing.Size(64, 20)
        Me.TextBox140.TabIndex = 446
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label273.Location = New System.Drawing.Point(10, 45)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(48, 13)
        Me.Label273.TabIndex = 443
        Me.Label273.Text = "February"
        '
        'TextBox141
        '
        Me.TextBox141.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox141.Enabled = False
        Me.TextBox141.Location = New System.Drawing.Point(71, 42)
        Me.TextBox141.MaxLength = 250
        Me.TextBox141.Name = "TextBox141"
        Me.TextBox141.Size = New System.Drawing.Size(64, 20)
        Me.TextBox141.TabIndex = 444
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label274.Location = New System.Drawing.Point(10, 25)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(44, 13)
        Me.Label274.TabIndex = 441
        Me.Label274.Text = "January"
        '
        'TextBox142
        '
        Me.TextBox142.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox142.Enabled = False
        Me.TextBox142.Location = New System.Drawing.Point(71, 22)
        Me.TextBox142.MaxLength = 250
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(64, 20)
        Me.TextBox142.TabIndex = 442
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TextBox119)
        Me.GroupBox23.Controls.Add(Me.TextBox120)
        Me.GroupBox23.Controls.Add(Me.TextBox121)
        Me.GroupBox23.Controls.Add(Me.TextBox122)
        Me.GroupBox23.Controls.Add(Me.TextBox123)
        Me.GroupBox23.Controls.Add(Me.TextBox124)
        Me.GroupBox23.Controls.Add(Me.Label261)
        Me.GroupBox23.Controls.Add(Me.Label262)
        Me.GroupBox23.Controls.Add(Me.Label263)
        Me.GroupBox23.Controls.Add(Me.Label264)
        Me.GroupBox23.Controls.Add(Me.Label267)
        Me.GroupBox23.Controls.Add(Me.Label268)
        Me.GroupBox23.Controls.Add(Me.Label269)
        Me.GroupBox23.Controls.Add(Me.TextBox125)
        Me.GroupBox23.Controls.Add(Me.Label270)
        Me.GroupBox23.Controls.Add(Me.TextBox126)
        Me.GroupBox23.Controls.Add(Me.Label275)
        Me.GroupBox23.Controls.Add(Me.TextBox127)
        Me.GroupBox23.Controls.Add(Me.Label276)
        Me.GroupBox23.Controls.Add(Me.TextBox128)
        Me.GroupBox23.Controls.Add(Me.Label277)
        Me.GroupBox23.Controls.Add(Me.TextBox129)
        Me.GroupBox23.Controls.Add(Me.Label278)
        Me.GroupBox23.Controls.Add(Me.TextBox130)
        Me.GroupBox23.Location = New System.Drawing.Point(16, 500)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(339, 154)
        Me.GroupBox23.TabIndex = 469
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "255-266. Subscriptions (fill only for Reporting Period)"
        '
        'TextBox119
        '
        Me.TextBox119.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox119.Enabled = False
        Me.TextBox119.Location = New System.Drawing.Point(234, 122)
        Me.TextBox119.MaxLength = 250
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(64, 20)
        Me.TextBox119.TabIndex = 470
        '
        'TextBox120
        '
        Me.TextBox120.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox120.Enabled = False
        Me.TextBox120.Location = New System.Drawing.Point(234, 102)
        Me.TextBox120.MaxLength = 250
        Me.TextBox120.Name = "TextBox120"
        Me.TextBox120.Size = New System.Drawing.Size(64, 20)
        Me.TextBox120.TabIndex = 469
        '
        'TextBox121
        '
        Me.TextBox121.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox121.Enabled = False
        Me.TextBox121.Location = New System.Drawing.Point(234, 82)
        Me.TextBox121.MaxLength = 250
        Me.TextBox121.Name = "TextBox121"
        Me.TextBox121.Size = New System.Drawing.Size(64, 20)
        Me.TextBox121.TabIndex = 468
        '
        'TextBox122
        '
        Me.TextBox122.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox122.Enabled = False
        Me.TextBox122.Location = New System.Drawing.Point(234, 62)
        Me.TextBox122.MaxLength = 250
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(64, 20)
        Me.TextBox122.TabIndex = 467
        '
        'TextBox123
        '
        Me.TextBox123.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox123.Enabled = False
        Me.TextBox123.Location = New System.Drawing.Point(234, 42)
        Me.TextBox123.MaxLength = 250
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(64, 20)
        Me.TextBox123.TabIndex = 466
        '
        'TextBox124
        '
        Me.TextBox124.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox124.Enabled = False
        Me.TextBox124.Location = New System.Drawing.Point(234, 22)
        Me.TextBox124.MaxLength = 250
        Me.TextBox124.Name = "TextBox124"
        Me.TextBox124.Size = New System.Drawing.Size(64, 20)
        Me.TextBox124.TabIndex = 465
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label261.Location = New System.Drawing.Point(168, 125)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(56, 13)
        Me.Label261.TabIndex = 464
        Me.Label261.Text = "December"
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label262.Location = New System.Drawing.Point(168, 105)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(56, 13)
        Me.Label262.TabIndex = 463
        Me.Label262.Text = "November"
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label263.Location = New System.Drawing.Point(168, 85)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(45, 13)
        Me.Label263.TabIndex = 462
        Me.Label263.Text = "October"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label264.Location = New System.Drawing.Point(168, 65)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(58, 13)
        Me.Label264.TabIndex = 461
        Me.Label264.Text = "September"
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label267.Location = New System.Drawing.Point(168, 45)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(40, 13)
        Me.Label267.TabIndex = 458
        Me.Label267.Text = "August"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label268.Location = New System.Drawing.Point(168, 25)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(25, 13)
        Me.Label268.TabIndex = 457
        Me.Label268.Text = "July"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label269.Location = New System.Drawing.Point(10, 125)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(30, 13)
        Me.Label269.TabIndex = 455
        Me.Label269.Text = "June"
        '
        'TextBox125
        '
        Me.TextBox125.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox125.Enabled = False
        Me.TextBox125.Location = New System.Drawing.Point(71, 122)
        Me.TextBox125.MaxLength = 250
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(64, 20)
        Me.TextBox125.TabIndex = 456
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label270.Location = New System.Drawing.Point(10, 105)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(27, 13)
        Me.Label270.TabIndex = 453
        Me.Label270.Text = "May"
        '
        'TextBox126
        '
        Me.TextBox126.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox126.Enabled = False
        Me.TextBox126.Location = New System.Drawing.Point(71, 102)
        Me.TextBox126.MaxLength = 250
        Me.TextBox126.Name = "TextBox126"
        Me.TextBox126.Size = New System.Drawing.Size(64, 20)
        Me.TextBox126.TabIndex = 454
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label275.Location = New System.Drawing.Point(10, 85)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(27, 13)
        Me.Label275.TabIndex = 447
        Me.Label275.Text = "April"
        '
        'TextBox127
        '
        Me.TextBox127.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox127.Enabled = False
        Me.TextBox127.Location = New System.Drawing.Point(71, 82)
        Me.TextBox127.MaxLength = 250
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(64, 20)
        Me.TextBox127.TabIndex = 448
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label276.Location = New System.Drawing.Point(10, 65)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(37, 13)
        Me.Label276.TabIndex = 445
        Me.Label276.Text = "March"
        '
        'TextBox128
        '
        Me.TextBox128.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox128.Enabled = False
        Me.TextBox128.Location = New System.Drawing.Point(71, 62)
        Me.TextBox128.MaxLength = 250
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(64, 20)
        Me.TextBox128.TabIndex = 446
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label277.Location = New System.Drawing.Point(10, 45)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(48, 13)
        Me.Label277.TabIndex = 443
        Me.Label277.Text = "February"
        '
        'TextBox129
        '
        Me.TextBox129.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox129.Enabled = False
        Me.TextBox129.Location = New System.Drawing.Point(71, 42)
        Me.TextBox129.MaxLength = 250
        Me.TextBox129.Name = "TextBox129"
        Me.TextBox129.Size = New System.Drawing.Size(64, 20)
        Me.TextBox129.TabIndex = 444
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label278.Location = New System.Drawing.Point(10, 25)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(44, 13)
        Me.Label278.TabIndex = 441
        Me.Label278.Text = "January"
        '
        'TextBox130
        '
        Me.TextBox130.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox130.Enabled = False
        Me.TextBox130.Location = New System.Drawing.Point(71, 22)
        Me.TextBox130.MaxLength = 250
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(64, 20)
        Me.TextBox130.TabIndex = 442
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label216)
        Me.GroupBox22.Controls.Add(Me.Label231)
        Me.GroupBox22.Controls.Add(Me.Label232)
        Me.GroupBox22.Controls.Add(Me.Label233)
        Me.GroupBox22.Controls.Add(Me.Label234)
        Me.GroupBox22.Controls.Add(Me.Label235)
        Me.GroupBox22.Controls.Add(Me.TextBox107)
        Me.GroupBox22.Controls.Add(Me.TextBox108)
        Me.GroupBox22.Controls.Add(Me.TextBox109)
        Me.GroupBox22.Controls.Add(Me.TextBox110)
        Me.GroupBox22.Controls.Add(Me.TextBox111)
        Me.GroupBox22.Controls.Add(Me.TextBox112)
        Me.GroupBox22.Controls.Add(Me.Label236)
        Me.GroupBox22.Controls.Add(Me.Label237)
        Me.GroupBox22.Controls.Add(Me.Label238)
        Me.GroupBox22.Controls.Add(Me.Label239)
        Me.GroupBox22.Controls.Add(Me.Label240)
        Me.GroupBox22.Controls.Add(Me.Label241)
        Me.GroupBox22.Controls.Add(Me.Label242)
        Me.GroupBox22.Controls.Add(Me.Label243)
        Me.GroupBox22.Controls.Add(Me.Label244)
        Me.GroupBox22.Controls.Add(Me.TextBox113)
        Me.GroupBox22.Controls.Add(Me.Label245)
        Me.GroupBox22.Controls.Add(Me.TextBox114)
        Me.GroupBox22.Controls.Add(Me.Label246)
        Me.GroupBox22.Controls.Add(Me.Label247)
        Me.GroupBox22.Controls.Add(Me.Label248)
        Me.GroupBox22.Controls.Add(Me.Label249)
        Me.GroupBox22.Controls.Add(Me.Label250)
        Me.GroupBox22.Controls.Add(Me.TextBox115)
        Me.GroupBox22.Controls.Add(Me.Label251)
        Me.GroupBox22.Controls.Add(Me.TextBox116)
        Me.GroupBox22.Controls.Add(Me.Label252)
        Me.GroupBox22.Controls.Add(Me.TextBox117)
        Me.GroupBox22.Controls.Add(Me.Label253)
        Me.GroupBox22.Controls.Add(Me.TextBox118)
        Me.GroupBox22.Location = New System.Drawing.Point(16, 317)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(339, 156)
        Me.GroupBox22.TabIndex = 468
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "243-254. NAV Change (fill only for Reporting Period)"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label216.Location = New System.Drawing.Point(304, 127)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(15, 13)
        Me.Label216.TabIndex = 476
        Me.Label216.Text = "%"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label231.Location = New System.Drawing.Point(304, 107)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(15, 13)
        Me.Label231.TabIndex = 475
        Me.Label231.Text = "%"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label232.Location = New System.Drawing.Point(304, 87)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(15, 13)
        Me.Label232.TabIndex = 474
        Me.Label232.Text = "%"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label233.Location = New System.Drawing.Point(304, 67)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(15, 13)
        Me.Label233.TabIndex = 473
        Me.Label233.Text = "%"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label234.Location = New System.Drawing.Point(304, 47)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(15, 13)
        Me.Label234.TabIndex = 472
        Me.Label234.Text = "%"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label235.Location = New System.Drawing.Point(304, 27)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(15, 13)
        Me.Label235.TabIndex = 471
        Me.Label235.Text = "%"
        '
        'TextBox107
        '
        Me.TextBox107.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox107.Enabled = False
        Me.TextBox107.Location = New System.Drawing.Point(234, 124)
        Me.TextBox107.MaxLength = 250
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.Size = New System.Drawing.Size(64, 20)
        Me.TextBox107.TabIndex = 470
        '
        'TextBox108
        '
        Me.TextBox108.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox108.Enabled = False
        Me.TextBox108.Location = New System.Drawing.Point(234, 104)
        Me.TextBox108.MaxLength = 250
        Me.TextBox108.Name = "TextBox108"
        Me.TextBox108.Size = New System.Drawing.Size(64, 20)
        Me.TextBox108.TabIndex = 469
        '
        'TextBox109
        '
        Me.TextBox109.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox109.Enabled = False
        Me.TextBox109.Location = New System.Drawing.Point(234, 84)
        Me.TextBox109.MaxLength = 250
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(64, 20)
        Me.TextBox109.TabIndex = 468
        '
        'TextBox110
        '
        Me.TextBox110.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox110.Enabled = False
        Me.TextBox110.Location = New System.Drawing.Point(234, 64)
        Me.TextBox110.MaxLength = 250
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(64, 20)
        Me.TextBox110.TabIndex = 467
        '
        'TextBox111
        '
        Me.TextBox111.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox111.Enabled = False
        Me.TextBox111.Location = New System.Drawing.Point(234, 44)
        Me.TextBox111.MaxLength = 250
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(64, 20)
        Me.TextBox111.TabIndex = 466
        '
        'TextBox112
        '
        Me.TextBox112.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox112.Enabled = False
        Me.TextBox112.Location = New System.Drawing.Point(234, 24)
        Me.TextBox112.MaxLength = 250
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(64, 20)
        Me.TextBox112.TabIndex = 465
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label236.Location = New System.Drawing.Point(168, 127)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(56, 13)
        Me.Label236.TabIndex = 464
        Me.Label236.Text = "December"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label237.Location = New System.Drawing.Point(168, 107)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(56, 13)
        Me.Label237.TabIndex = 463
        Me.Label237.Text = "November"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label238.Location = New System.Drawing.Point(168, 87)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(45, 13)
        Me.Label238.TabIndex = 462
        Me.Label238.Text = "October"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label239.Location = New System.Drawing.Point(168, 67)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(58, 13)
        Me.Label239.TabIndex = 461
    End Sub

End Class
