Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle91 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle93 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'StrNAV
        '
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle77.Format = "N2"
        DataGridViewCellStyle77.NullValue = Nothing
        Me.StrNAV.DefaultCellStyle = DataGridViewCellStyle77
        Me.StrNAV.HeaderText = "NAV"
        Me.StrNAV.Name = "StrNAV"
        Me.StrNAV.ReadOnly = True
        Me.StrNAV.Width = 60
        '
        'StrDescription
        '
        Me.StrDescription.HeaderText = "Description"
        Me.StrDescription.Name = "StrDescription"
        Me.StrDescription.ReadOnly = True
        Me.StrDescription.Width = 200
        '
        'StrEdit
        '
        Me.StrEdit.HeaderText = ""
        Me.StrEdit.Name = "StrEdit"
        Me.StrEdit.ReadOnly = True
        Me.StrEdit.Width = 60
        '
        'StrDelete
        '
        Me.StrDelete.HeaderText = ""
        Me.StrDelete.Name = "StrDelete"
        Me.StrDelete.ReadOnly = True
        Me.StrDelete.Width = 60
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 469)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(142, 13)
        Me.Label22.TabIndex = 399
        Me.Label22.Text = "58-61. Investment Strategies"
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Location = New System.Drawing.Point(788, 658)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(73, 24)
        Me.Button6.TabIndex = 389
        Me.Button6.Text = "Update"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox13.Location = New System.Drawing.Point(243, 638)
        Me.TextBox13.MaxLength = 250
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(196, 20)
        Me.TextBox13.TabIndex = 386
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(22, 642)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(225, 13)
        Me.Label28.TabIndex = 385
        Me.Label28.Text = "63. Market value of buys and sells under HFT "
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox12.Location = New System.Drawing.Point(244, 609)
        Me.TextBox12.MaxLength = 250
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(196, 20)
        Me.TextBox12.TabIndex = 384
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(23, 612)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(188, 13)
        Me.Label24.TabIndex = 383
        Me.Label24.Text = "62. Number of transactions under HFT"
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Location = New System.Drawing.Point(244, 49)
        Me.TextBox41.MaxLength = 250
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(196, 20)
        Me.TextBox41.TabIndex = 381
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox40.Location = New System.Drawing.Point(244, 82)
        Me.TextBox40.MaxLength = 3
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(61, 20)
        Me.TextBox40.TabIndex = 380
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox8.Location = New System.Drawing.Point(244, 213)
        Me.TextBox8.MaxLength = 250
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(196, 20)
        Me.TextBox8.TabIndex = 379
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(23, 52)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(195, 13)
        Me.Label76.TabIndex = 378
        Me.Label76.Text = "48. Total AuM amount in Base Currency"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(23, 85)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(143, 13)
        Me.Label75.TabIndex = 377
        Me.Label75.Text = "49. Base Currency of the AIF"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label33.Location = New System.Drawing.Point(23, 216)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(208, 13)
        Me.Label33.TabIndex = 376
        Me.Label33.Text = "53. Total Net Asset Value of the AIF (NAV)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(23, 389)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 13)
        Me.Label21.TabIndex = 374
        Me.Label21.Text = "57. Predominant AIF Type"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"HFND for ""Hedge Fund"";", "PEQF for ""Private Equity Fund"" ", "REST for ""Real Estate Fund"" ", "FOFS for ""Fund of Funds"" ", "OTHR for ""Other"" ", "NONE for ""None"""})
        Me.ComboBox2.Location = New System.Drawing.Point(244, 381)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(305, 21)
        Me.ComboBox2.TabIndex = 375
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox11.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(244, 329)
        Me.TextBox11.MaxLength = 2
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(54, 20)
        Me.TextBox11.TabIndex = 373
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 332)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(166, 13)
        Me.Label20.TabIndex = 372
        Me.Label20.Text = "56. Third Funding Source Country"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox10.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(244, 304)
        Me.TextBox10.MaxLength = 2
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(54, 20)
        Me.TextBox10.TabIndex = 371
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 307)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(179, 13)
        Me.Label19.TabIndex = 370
        Me.Label19.Text = "55. Second Funding Source Country"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox9.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(244, 280)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(54, 20)
        Me.TextBox9.TabIndex = 369
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 13)
        Me.Label18.TabIndex = 368
        Me.Label18.Text = "54. First Funding Source Country"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label330)
        Me.TabPage5.Controls.Add(Me.Label329)
        Me.TabPage5.Controls.Add(Me.Label327)
        Me.TabPage5.Controls.Add(Me.Label328)
        Me.TabPage5.Controls.Add(Me.Button9)
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GridExposures)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.GridInstruments)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(898, 700)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Principal"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label330.ForeColor = System.Drawing.Color.Maroon
        Me.Label330.Location = New System.Drawing.Point(15, 539)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(365, 13)
        Me.Label330.TabIndex = 427
        Me.Label330.Text = "10 principal exposures of the AIF at the reporting date (94-102)"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label329.ForeColor = System.Drawing.Color.Maroon
        Me.Label329.Location = New System.Drawing.Point(16, 223)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(161, 13)
        Me.Label329.TabIndex = 426
        Me.Label329.Text = "Geographical focus (78-93)"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label327.ForeColor = System.Drawing.Color.Navy
        Me.Label327.Location = New System.Drawing.Point(16, 11)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(310, 13)
        Me.Label327.TabIndex = 425
        Me.Label327.Text = "Principal exposures and most important concentration"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label328.ForeColor = System.Drawing.Color.Maroon
        Me.Label328.Location = New System.Drawing.Point(15, 37)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(298, 13)
        Me.Label328.TabIndex = 424
        Me.Label328.Text = "Main instruments in which the AIF is trading (64-77)"
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Location = New System.Drawing.Point(787, 661)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(73, 24)
        Me.Button9.TabIndex = 390
        Me.Button9.Text = "Update"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label62)
        Me.GroupBox7.Controls.Add(Me.Label63)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.Label65)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label61)
        Me.GroupBox7.Controls.Add(Me.Label42)
        Me.GroupBox7.Controls.Add(Me.TextBox22)
        Me.GroupBox7.Controls.Add(Me.Label43)
        Me.GroupBox7.Controls.Add(Me.TextBox23)
        Me.GroupBox7.Controls.Add(Me.Label44)
        Me.GroupBox7.Controls.Add(Me.TextBox24)
        Me.GroupBox7.Controls.Add(Me.Label46)
        Me.GroupBox7.Controls.Add(Me.TextBox25)
        Me.GroupBox7.Controls.Add(Me.Label47)
        Me.GroupBox7.Controls.Add(Me.TextBox26)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.TextBox27)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.TextBox28)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.TextBox29)
        Me.GroupBox7.Location = New System.Drawing.Point(19, 391)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(644, 136)
        Me.GroupBox7.TabIndex = 389
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "86-93. AUM Geographical Focus (Sum should be 100%)"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label62.Location = New System.Drawing.Point(519, 109)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(15, 13)
        Me.Label62.TabIndex = 401
        Me.Label62.Text = "%"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label63.Location = New System.Drawing.Point(519, 84)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(15, 13)
        Me.Label63.TabIndex = 400
        Me.Label63.Text = "%"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label64.Location = New System.Drawing.Point(519, 58)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(15, 13)
        Me.Label64.TabIndex = 399
        Me.Label64.Text = "%"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label65.Location = New System.Drawing.Point(519, 32)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(15, 13)
        Me.Label65.TabIndex = 398
        Me.Label65.Text = "%"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label58.Location = New System.Drawing.Point(248, 105)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(15, 13)
        Me.Label58.TabIndex = 397
        Me.Label58.Text = "%"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label59.Location = New System.Drawing.Point(248, 80)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(15, 13)
        Me.Label59.TabIndex = 396
        Me.Label59.Text = "%"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label60.Location = New System.Drawing.Point(248, 54)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(15, 13)
        Me.Label60.TabIndex = 395
        Me.Label60.Text = "%"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label61.Location = New System.Drawing.Point(248, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(15, 13)
        Me.Label61.TabIndex = 394
        Me.Label61.Text = "%"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(323, 106)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(77, 13)
        Me.Label42.TabIndex = 352
        Me.Label42.Text = "Supra National"
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox22.Location = New System.Drawing.Point(178, 25)
        Me.TextBox22.MaxLength = 250
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(64, 20)
        Me.TextBox22.TabIndex = 353
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(323, 80)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(76, 13)
        Me.Label43.TabIndex = 350
        Me.Label43.Text = "South America"
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox23.Location = New System.Drawing.Point(178, 52)
        Me.TextBox23.MaxLength = 250
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(64, 20)
        Me.TextBox23.TabIndex = 351
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(323, 54)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 13)
        Me.Label44.TabIndex = 348
        Me.Label44.Text = "North America"
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox24.Location = New System.Drawing.Point(178, 77)
        Me.TextBox24.MaxLength = 250
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(64, 20)
        Me.TextBox24.TabIndex = 349
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(323, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 13)
        Me.Label46.TabIndex = 346
        Me.Label46.Text = "Middle East"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox25.Location = New System.Drawing.Point(178, 104)
        Me.TextBox25.MaxLength = 250
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(64, 20)
        Me.TextBox25.TabIndex = 347
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(17, 106)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(28, 13)
        Me.Label47.TabIndex = 344
        Me.Label47.Text = "EEA"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox26.Location = New System.Drawing.Point(449, 29)
        Me.TextBox26.MaxLength = 250
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(64, 20)
        Me.TextBox26.TabIndex = 345
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(17, 80)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(97, 13)
        Me.Label48.TabIndex = 342
        Me.Label48.Text = "Europe (Excl. EEA)"
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox27.Location = New System.Drawing.Point(449, 55)
        Me.TextBox27.MaxLength = 250
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(64, 20)
        Me.TextBox27.TabIndex = 343
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(17, 54)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(151, 13)
        Me.Label49.TabIndex = 340
        Me.Label49.Text = "Asia Pacific (Excl. Middle east)"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox28.Location = New System.Drawing.Point(449, 80)
        Me.TextBox28.MaxLength = 250
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(64, 20)
        Me.TextBox28.TabIndex = 341
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(17, 28)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 338
        Me.Label50.Text = "Africa"
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox29.Location = New System.Drawing.Point(449, 107)
        Me.TextBox29.MaxLength = 250
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(64, 20)
        Me.TextBox29.TabIndex = 339
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label54)
        Me.GroupBox6.Controls.Add(Me.Label55)
        Me.GroupBox6.Controls.Add(Me.Label56)
        Me.GroupBox6.Controls.Add(Me.Label57)
        Me.GroupBox6.Controls.Add(Me.Label53)
        Me.GroupBox6.Controls.Add(Me.Label52)
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.Controls.Add(Me.TextBox18)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.TextBox19)
        Me.GroupBox6.Controls.Add(Me.Label40)
        Me.GroupBox6.Controls.Add(Me.TextBox20)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.TextBox21)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.TextBox17)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.TextBox16)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.TextBox15)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.TextBox14)
        Me.GroupBox6.Location = New System.Drawing.Point(18, 249)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(644, 136)
        Me.GroupBox6.TabIndex = 388
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "78-85. NAV Geographical Focus (Sum should be 100%)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label54.Location = New System.Drawing.Point(519, 105)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(15, 13)
        Me.Label54.TabIndex = 397
        Me.Label54.Text = "%"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label55.Location = New System.Drawing.Point(519, 80)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(15, 13)
        Me.Label55.TabIndex = 396
        Me.Label55.Text = "%"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label56.Location = New System.Drawing.Point(519, 54)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(15, 13)
        Me.Label56.TabIndex = 395
        Me.Label56.Text = "%"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label57.Location = New System.Drawing.Point(519, 28)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(15, 13)
        Me.Label57.TabIndex = 394
        Me.Label57.Text = "%"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label53.Location = New System.Drawing.Point(248, 105)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(15, 13)
        Me.Label53.TabIndex = 393
        Me.Label53.Text = "%"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label52.Location = New System.Drawing.Point(248, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(15, 13)
        Me.Label52.TabIndex = 392
        Me.Label52.Text = "%"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label51.Location = New System.Drawing.Point(248, 54)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(15, 13)
        Me.Label51.TabIndex = 391
        Me.Label51.Text = "%"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.Location = New System.Drawing.Point(248, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 390
        Me.Label12.Text = "%"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(323, 106)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 13)
        Me.Label38.TabIndex = 352
        Me.Label38.Text = "Supra National"
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox18.Location = New System.Drawing.Point(449, 25)
        Me.TextBox18.MaxLength = 250
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(64, 20)
        Me.TextBox18.TabIndex = 353
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(323, 80)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 350
        Me.Label39.Text = "South America"
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox19.Location = New System.Drawing.Point(449, 51)
        Me.TextBox19.MaxLength = 250
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(64, 20)
        Me.TextBox19.TabIndex = 351
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(323, 54)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 13)
        Me.Label40.TabIndex = 348
        Me.Label40.Text = "North America"
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.Location = New System.Drawing.Point(449, 76)
        Me.TextBox20.MaxLength = 250
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(64, 20)
        Me.TextBox20.TabIndex = 349
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(323, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 346
        Me.Label41.Text = "Middle East"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox21.Location = New System.Drawing.Point(449, 102)
        Me.TextBox21.MaxLength = 250
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(64, 20)
        Me.TextBox21.TabIndex = 347
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(17, 106)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 13)
        Me.Label36.TabIndex = 344
        Me.Label36.Text = "EEA"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox17.Location = New System.Drawing.Point(178, 103)
        Me.TextBox17.MaxLength = 250
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(64, 20)
        Me.TextBox17.TabIndex = 345
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(17, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 13)
        Me.Label35.TabIndex = 342
        Me.Label35.Text = "Europe (Excl. EEA)"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox16.Location = New System.Drawing.Point(178, 77)
        Me.TextBox16.MaxLength = 250
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(64, 20)
        Me.TextBox16.TabIndex = 343
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(17, 54)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(151, 13)
        Me.Label34.TabIndex = 340
        Me.Label34.Text = "Asia Pacific (Excl. Middle east)"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Location = New System.Drawing.Point(178, 51)
        Me.TextBox15.MaxLength = 250
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(64, 20)
        Me.TextBox15.TabIndex = 341
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(17, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 338
        Me.Label11.Text = "Africa"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox14.Location = New System.Drawing.Point(178, 25)
        Me.TextBox14.MaxLength = 250
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(64, 20)
        Me.TextBox14.TabIndex = 339
        '
        'GridExposures
        '
        Me.GridExposures.AllowUserToAddRows = False
        Me.GridExposures.AllowUserToDeleteRows = False
        Me.GridExposures.AllowUserToOrderColumns = True
        Me.GridExposures.AllowUserToResizeRows = False
        Me.GridExposures.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridExposures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.GridExposures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridExposures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExpRanking, Me.ExpAssetType, Me.ExpSubAssetType, Me.ExpPositionType, Me.ExpValue, Me.ExpRate, Me.ExpCounterparty, Me.ExpBIC, Me.ExpLEI, Me.ExpEdit, Me.ExpDelete})
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridExposures.DefaultCellStyle = DataGridViewCellStyle79
        Me.GridExposures.Location = New System.Drawing.Point(19, 575)
        Me.GridExposures.MultiSelect = False
        Me.GridExposures.Name = "GridExposures"
        Me.GridExposures.ReadOnly = True
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridExposures.RowHeadersDefaultCellStyle = DataGridViewCellStyle80
        Me.GridExposures.RowHeadersVisible = False
        Me.GridExposures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridExposures.Size = New System.Drawing.Size(644, 109)
        Me.GridExposures.TabIndex = 368
        '
        'ExpRanking
        '
        Me.ExpRanking.HeaderText = "Ranking"
        Me.ExpRanking.Name = "ExpRanking"
        Me.ExpRanking.ReadOnly = True
        Me.ExpRanking.Width = 60
        '
        'ExpAssetType
        '
        Me.ExpAssetType.HeaderText = "Ass.Type"
        Me.ExpAssetType.Name = "ExpAssetType"
        Me.ExpAssetType.ReadOnly = True
        Me.ExpAssetType.Width = 60
        '
        'ExpSubAssetType
        '
        Me.ExpSubAssetType.HeaderText = "Sub Ass Type"
        Me.ExpSubAssetType.Name = "ExpSubAssetType"
        Me.ExpSubAssetType.ReadOnly = True
        '
        'ExpPositionType
        '
        Me.ExpPositionType.HeaderText = "Pos."
        Me.ExpPositionType.Name = "ExpPositionType"
        Me.ExpPositionType.ReadOnly = True
        Me.ExpPositionType.Width = 40
        '
        'ExpValue
        '
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle81.Format = "N0"
        DataGridViewCellStyle81.NullValue = Nothing
        Me.ExpValue.DefaultCellStyle = DataGridViewCellStyle81
        Me.ExpValue.HeaderText = "Value"
        Me.ExpValue.Name = "ExpValue"
        Me.ExpValue.ReadOnly = True
        Me.ExpValue.Width = 80
        '
        'ExpRate
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle82.Format = "N2"
        DataGridViewCellStyle82.NullValue = Nothing
        Me.ExpRate.DefaultCellStyle = DataGridViewCellStyle82
        Me.ExpRate.HeaderText = "Rate"
        Me.ExpRate.Name = "ExpRate"
        Me.ExpRate.ReadOnly = True
        Me.ExpRate.Width = 40
        '
        'ExpCounterparty
        '
        Me.ExpCounterparty.HeaderText = "Counterparty"
        Me.ExpCounterparty.Name = "ExpCounterparty"
        Me.ExpCounterparty.ReadOnly = True
        Me.ExpCounterparty.Width = 110
        '
        'ExpBIC
        '
        Me.ExpBIC.HeaderText = "BIC"
        Me.ExpBIC.Name = "ExpBIC"
        Me.ExpBIC.ReadOnly = True
        Me.ExpBIC.Visible = False
        '
        'ExpLEI
        '
        Me.ExpLEI.HeaderText = "LEI"
        Me.ExpLEI.Name = "ExpLEI"
        Me.ExpLEI.ReadOnly = True
        Me.ExpLEI.Visible = False
        '
        'ExpEdit
        '
        Me.ExpEdit.HeaderText = ""
        Me.ExpEdit.Name = "ExpEdit"
        Me.ExpEdit.ReadOnly = True
        Me.ExpEdit.Width = 60
        '
        'ExpDelete
        '
        Me.ExpDelete.HeaderText = ""
        Me.ExpDelete.Name = "ExpDelete"
        Me.ExpDelete.ReadOnly = True
        Me.ExpDelete.Width = 60
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 559)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(181, 13)
        Me.Label13.TabIndex = 366
        Me.Label13.Text = "94-102. Principal Exposures (Top 10)"
        '
        'GridInstruments
        '
        Me.GridInstruments.AllowUserToAddRows = False
        Me.GridInstruments.AllowUserToDeleteRows = False
        Me.GridInstruments.AllowUserToResizeRows = False
        Me.GridInstruments.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInstruments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.GridInstruments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridInstruments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InstRanking, Me.InstType, Me.InstName, Me.InstValue, Me.InstEdit, Me.InstDelete})
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInstruments.DefaultCellStyle = DataGridViewCellStyle84
        Me.GridInstruments.Location = New System.Drawing.Point(19, 74)
        Me.GridInstruments.MultiSelect = False
        Me.GridInstruments.Name = "GridInstruments"
        Me.GridInstruments.ReadOnly = True
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInstruments.RowHeadersDefaultCellStyle = DataGridViewCellStyle85
        Me.GridInstruments.RowHeadersVisible = False
        Me.GridInstruments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridInstruments.Size = New System.Drawing.Size(638, 138)
        Me.GridInstruments.TabIndex = 362
        '
        'InstRanking
        '
        Me.InstRanking.HeaderText = "Ranking"
        Me.InstRanking.Name = "InstRanking"
        Me.InstRanking.ReadOnly = True
        Me.InstRanking.Width = 60
        '
        'InstType
        '
        Me.InstType.HeaderText = "Sub Asset Type"
        Me.InstType.Name = "InstType"
        Me.InstType.ReadOnly = True
        Me.InstType.Width = 120
        '
        'InstName
        '
        Me.InstName.HeaderText = "Name"
        Me.InstName.Name = "InstName"
        Me.InstName.ReadOnly = True
        Me.InstName.Width = 200
        '
        'InstValue
        '
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle86.Format = "N0"
        DataGridViewCellStyle86.NullValue = Nothing
        Me.InstValue.DefaultCellStyle = DataGridViewCellStyle86
        Me.InstValue.HeaderText = "Value"
        Me.InstValue.Name = "InstValue"
        Me.InstValue.ReadOnly = True
        Me.InstValue.Width = 110
        '
        'InstEdit
        '
        Me.InstEdit.HeaderText = ""
        Me.InstEdit.Name = "InstEdit"
        Me.InstEdit.ReadOnly = True
        Me.InstEdit.Width = 60
        '
        'InstDelete
        '
        Me.InstDelete.HeaderText = ""
        Me.InstDelete.Name = "InstDelete"
        Me.InstDelete.ReadOnly = True
        Me.InstDelete.Width = 60
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(194, 13)
        Me.Label10.TabIndex = 361
        Me.Label10.Text = "64-77. Main Instruments Traded (Top 5)"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label295)
        Me.TabPage6.Controls.Add(Me.Label334)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.Label333)
        Me.TabPage6.Controls.Add(Me.ComboBox3)
        Me.TabPage6.Controls.Add(Me.Label332)
        Me.TabPage6.Controls.Add(Me.Label331)
        Me.TabPage6.Controls.Add(Me.Label94)
        Me.TabPage6.Controls.Add(Me.Label68)
        Me.TabPage6.Controls.Add(Me.Label67)
        Me.TabPage6.Controls.Add(Me.Label66)
        Me.TabPage6.Controls.Add(Me.GridPortfolio)
        Me.TabPage6.Controls.Add(Me.Button8)
        Me.TabPage6.Controls.Add(Me.Label91)
        Me.TabPage6.Controls.Add(Me.TextBox48)
        Me.TabPage6.Controls.Add(Me.Label92)
        Me.TabPage6.Controls.Add(Me.TextBox49)
        Me.TabPage6.Controls.Add(Me.Label93)
        Me.TabPage6.Controls.Add(Me.TextBox50)
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.GridMarkets)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(898, 700)
        Me.TabPage6.TabIndex = 9
        Me.TabPage6.Text = "Principal 2"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label295.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label295.Location = New System.Drawing.Point(15, 625)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(492, 13)
        Me.Label295.TabIndex = 433
        Me.Label295.Text = "The sum of the percentages reported by professional clients and retail investors " & _
            "should be 100%  or 0%."
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label334.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label334.Location = New System.Drawing.Point(470, 259)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(151, 13)
        Me.Label334.TabIndex = 432
        Me.Label334.Text = "For ""Private Equity funds"" only"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label89.Location = New System.Drawing.Point(21, 259)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(112, 13)
        Me.Label89.TabIndex = 379
        Me.Label89.Text = "113. Position size type"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label333.ForeColor = System.Drawing.Color.Maroon
        Me.Label333.Location = New System.Drawing.Point(17, 509)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(194, 13)
        Me.Label333.TabIndex = 431
        Me.Label333.Text = "Investor Concentration (118-120)"
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"V_SMALL for ""Very Small"" when less than €5m", "SMALL for ""Small"" when between €5m to €25m", "LOW_MID_MKT for ""Low mid market"" when between €25m to €150m", "UP_MID_MKT for ""Upper mid market"" when between €150m to €500m", "L_CAP for ""Large cap"" when between €500m to €1bn", "M_CAP for ""Mega cap"" when for €1bn and greater"})
        Me.ComboBox3.Location = New System.Drawing.Point(145, 256)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(299, 21)
        Me.ComboBox3.TabIndex = 380
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label332.ForeColor = System.Drawing.Color.Maroon
        Me.Label332.Location = New System.Drawing.Point(17, 336)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(275, 13)
        Me.Label332.TabIndex = 430
        Me.Label332.Text = "Principal markets in which AIF trades (114-117)"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label331.ForeColor = System.Drawing.Color.Maroon
        Me.Label331.Location = New System.Drawing.Point(17, 230)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(189, 13)
        Me.Label331.TabIndex = 429
        Me.Label331.Text = "Typical deal/position size  (113)"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Maroon
        Me.Label94.Location = New System.Drawing.Point(17, 16)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(313, 13)
        Me.Label94.TabIndex = 428
        Me.Label94.Text = "Five most important portfolio concentrations (103-112)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label68.Location = New System.Drawing.Point(450, 586)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(15, 13)
        Me.Label68.TabIndex = 396
        Me.Label68.Text = "%"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label67.Location = New System.Drawing.Point(450, 560)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(15, 13)
        Me.Label67.TabIndex = 395
        Me.Label67.Text = "%"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label66.Location = New System.Drawing.Point(450, 534)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(15, 13)
        Me.Label66.TabIndex = 394
        Me.Label66.Text = "%"
        '
        'GridPortfolio
        '
        Me.GridPortfolio.AllowUserToAddRows = False
        Me.GridPortfolio.AllowUserToDeleteRows = False
        Me.GridPortfolio.AllowUserToOrderColumns = True
        Me.GridPortfolio.AllowUserToResizeRows = False
        Me.GridPortfolio.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPortfolio.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle87
        Me.GridPortfolio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridPortfolio.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PortRanking, Me.PortAssetType, Me.PortPositionType, Me.PortMarketType, Me.PortMarket, Me.PortValue, Me.PortRate, Me.PortCounterparty, Me.PortBIC, Me.PortLEI, Me.PortEdit, Me.PortDelete})
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridPortfolio.DefaultCellStyle = DataGridViewCellStyle88
        Me.GridPortfolio.Location = New System.Drawing.Point(18, 61)
        Me.GridPortfolio.MultiSelect = False
        Me.GridPortfolio.Name = "GridPortfolio"
        Me.GridPortfolio.ReadOnly = True
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridPortfolio.RowHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.GridPortfolio.RowHeadersVisible = False
        Me.GridPortfolio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridPortfolio.Size = New System.Drawing.Size(644, 145)
        Me.GridPortfolio.TabIndex = 392
        '
        'PortRanking
        '
        Me.PortRanking.HeaderText = "Ranking"
        Me.PortRanking.Name = "PortRanking"
        Me.PortRanking.ReadOnly = True
        Me.PortRanking.Width = 60
        '
        'PortAssetType
        '
        Me.PortAssetType.HeaderText = "Ass.Type"
        Me.PortAssetType.Name = "PortAssetType"
        Me.PortAssetType.ReadOnly = True
        Me.PortAssetType.Width = 60
        '
        'PortPositionType
        '
        Me.PortPositionType.HeaderText = "Pos."
        Me.PortPositionType.Name = "PortPositionType"
        Me.PortPositionType.ReadOnly = True
        Me.PortPositionType.Width = 40
        '
        'PortMarketType
        '
        Me.PortMarketType.HeaderText = "M.Type"
        Me.PortMarketType.Name = "PortMarketType"
        Me.PortMarketType.ReadOnly = True
        Me.PortMarketType.Width = 60
        '
        'PortMarket
        '
        Me.PortMarket.HeaderText = "Market"
        Me.PortMarket.Name = "PortMarket"
        Me.PortMarket.ReadOnly = True
        Me.PortMarket.Width = 60
        '
        'PortValue
        '
        DataGridViewCellStyle90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle90.Format = "N0"
        DataGridViewCellStyle90.NullValue = Nothing
        Me.PortValue.DefaultCellStyle = DataGridViewCellStyle90
        Me.PortValue.HeaderText = "Value"
        Me.PortValue.Name = "PortValue"
        Me.PortValue.ReadOnly = True
        Me.PortValue.Width = 70
        '
        'PortRate
        '
        DataGridViewCellStyle91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle91.Format = "N2"
        DataGridViewCellStyle91.NullValue = Nothing
        Me.PortRate.DefaultCellStyle = DataGridViewCellStyle91
        Me.PortRate.HeaderText = "Rate"
        Me.PortRate.Name = "PortRate"
        Me.PortRate.ReadOnly = True
        Me.PortRate.Width = 40
        '
        'PortCounterparty
        '
        Me.PortCounterparty.HeaderText = "Counterparty"
        Me.PortCounterparty.Name = "PortCounterparty"
        Me.PortCounterparty.ReadOnly = True
        '
        'PortBIC
        '
        Me.PortBIC.HeaderText = "BIC"
        Me.PortBIC.Name = "PortBIC"
        Me.PortBIC.ReadOnly = True
        Me.PortBIC.Visible = False
        '
        'PortLEI
        '
        Me.PortLEI.HeaderText = "LEI"
        Me.PortLEI.Name = "PortLEI"
        Me.PortLEI.ReadOnly = True
        Me.PortLEI.Visible = False
        '
        'PortEdit
        '
        Me.PortEdit.HeaderText = ""
        Me.PortEdit.Name = "PortEdit"
        Me.PortEdit.ReadOnly = True
        Me.PortEdit.Width = 60
        '
        'PortDelete
        '
        Me.PortDelete.HeaderText = ""
        Me.PortDelete.Name = "PortDelete"
        Me.PortDelete.ReadOnly = True
        Me.PortDelete.Width = 60
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.Location = New System.Drawing.Point(787, 661)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(73, 24)
        Me.Button8.TabIndex = 390
        Me.Button8.Text = "Update"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label91.Location = New System.Drawing.Point(13, 589)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(282, 13)
        Me.Label91.TabIndex = 386
        Me.Label91.Text = "120. Investor Concentration percentage by retail investors "
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox48.Location = New System.Drawing.Point(347, 534)
        Me.TextBox48.MaxLength = 250
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(97, 20)
        Me.TextBox48.TabIndex = 387
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label92.Location = New System.Drawing.Point(13, 563)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(301, 13)
        Me.Label92.TabIndex = 384
        Me.Label92.Text = "119. Investor Concentration percentage by professional clients"
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox49.Location = New System.Drawing.Point(347, 560)
        Me.TextBox49.MaxLength = 250
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(97, 20)
        Me.TextBox49.TabIndex = 385
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label93.Location = New System.Drawing.Point(13, 537)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(302, 13)
        Me.Label93.TabIndex = 382
        Me.Label93.Text = "118. Beneficially owned percentage by top 5 beneficial owners"
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox50.Location = New System.Drawing.Point(347, 586)
        Me.TextBox50.MaxLength = 250
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(97, 20)
        Me.TextBox50.TabIndex = 383
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(18, 358)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(186, 13)
        Me.Label88.TabIndex = 377
        Me.Label88.Text = "114-117. AIFPrincipal Markets (Top 3)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(198, 13)
        Me.Label14.TabIndex = 374
        Me.Label14.Text = "103-112. Porfolio Concentrations (Top 5)"
        '
        'GridMarkets
        '
        Me.GridMarkets.AllowUserToAddRows = False
        Me.GridMarkets.AllowUserToDeleteRows = False
        Me.GridMarkets.AllowUserToOrderColumns = True
        Me.GridMarkets.AllowUserToResizeRows = False
        Me.GridMarkets.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle92.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle92.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle92.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMarkets.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle92
        Me.GridMarkets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMarkets.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MkRanking, Me.MkType, Me.MkCode, Me.MkValue, Me.MkEdit, Me.MkDelete})
        DataGridViewCellStyle93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle93.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle93.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle93.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle93.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle93.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMarkets.DefaultCellStyle = DataGridViewCellStyle93
        Me.GridMarkets.Location = New System.Drawing.Point(20, 387)
        Me.GridMarkets.MultiSelect = False
        Me.GridMarkets.Name = "GridMarkets"
        Me.GridMarkets.ReadOnly = True
    End Sub
End Class
