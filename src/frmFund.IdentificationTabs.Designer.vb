Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle255 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle256 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle257 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle258 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle259 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle260 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle261 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle262 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle263 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle264 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle265 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle266 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle267 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle268 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle269 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        ComboBox10.Items.AddRange(New Object() {"0 for NO CHANGE", "1 for ""24(1) for all AIFs managed"" to ""3(3d) for all AIFs managed""", "2 for ""24(1) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member State""", "3 for ""24(1) for all AIFs marketed in the Member State"" to ""3(3d) for all AIFs managed""", "4 for ""24(1) for all AIFs marketed in the Member State"" to ""24(1) for all AIFs managed""", "5 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member State""", "6 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs managed"""})
        ComboBox10.Location = New System.Drawing.Point(158, 53)
        ComboBox10.Name = "ComboBox10"
        ComboBox10.Size = New System.Drawing.Size(376, 21)
        ComboBox10.TabIndex = 285
        ComboBox11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ComboBox11.FormattingEnabled = True
        ComboBox11.Items.AddRange(New Object() {"XX for NO CHANGE", "YH for ""Yearly to Half yearly reporting obligation""", "YQ for ""Yearly to Quarterly reporting obligation""", "HY for ""Half yearly to Yearly reporting obligation""", "HQ for ""Half yearly to Quarterly reporting obligation""", "QY for ""Quarterly to Yearly reporting obligation""", "QH for ""Quarterly to Half yearly reporting obligation""", "NQ for ""No reporting to Quarterly reporting obligation""", "NH for ""No reporting to Half yearly reporting obligation""", "NY for ""No reporting to Yearly reporting obligation"""})
        ComboBox11.Location = New System.Drawing.Point(158, 22)
        ComboBox11.Name = "ComboBox11"
        ComboBox11.Size = New System.Drawing.Size(376, 21)
        ComboBox11.TabIndex = 284
        ComboBox12.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox12.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ComboBox12.FormattingEnabled = True
        ComboBox12.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year"})
        ComboBox12.Location = New System.Drawing.Point(158, 81)
        ComboBox12.Name = "ComboBox12"
        ComboBox12.Size = New System.Drawing.Size(376, 21)
        ComboBox12.TabIndex = 283
        Label311.AutoSize = True
        Label311.Location = New System.Drawing.Point(18, 84)
        Label311.Name = "Label311"
        Label311.Size = New System.Drawing.Size(63, 13)
        Label311.TabIndex = 282
        Label311.Text = "12. Quarter:"
        Label312.AutoSize = True
        Label312.Location = New System.Drawing.Point(18, 25)
        Label312.Name = "Label312"
        Label312.Size = New System.Drawing.Size(106, 13)
        Label312.TabIndex = 280
        Label312.Text = "10. Frequency Code:"
        Label313.AutoSize = True
        Label313.Location = New System.Drawing.Point(18, 56)
        Label313.Name = "Label313"
        Label313.Size = New System.Drawing.Size(98, 13)
        Label313.TabIndex = 281
        Label313.Text = "11. Contents Code:"
        Label108.AutoSize = True
        Label108.Location = New System.Drawing.Point(323, 142)
        Label108.Name = "Label108"
        Label108.Size = New System.Drawing.Size(125, 13)
        Label108.TabIndex = 398
        Label108.Text = "9. Reporting period Year:"
        ComboBox5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox5.FormattingEnabled = True
        ComboBox5.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        ComboBox5.Location = New System.Drawing.Point(461, 113)
        ComboBox5.Name = "ComboBox5"
        ComboBox5.Size = New System.Drawing.Size(97, 21)
        ComboBox5.TabIndex = 397
        Label109.AutoSize = True
        Label109.Location = New System.Drawing.Point(323, 88)
        Label109.Name = "Label109"
        Label109.Size = New System.Drawing.Size(127, 13)
        Label109.TabIndex = 396
        Label109.Text = "8. Reporting period Type:"
        ComboBox9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox9.FormattingEnabled = True
        ComboBox9.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year", "H1: for 1st half of the calendar year", "H2: for 2nd half of the calendar year", "Y1: for the calendar year" & vbTab & vbTab & vbTab, "X1: for period from 1st quarter to 3rd quarter", "X2: for period from 2nd quarter to 4th quarter"})
        ComboBox9.Location = New System.Drawing.Point(461, 85)
        ComboBox9.Name = "ComboBox9"
        ComboBox9.Size = New System.Drawing.Size(231, 21)
        ComboBox9.TabIndex = 395
        Label106.AutoSize = True
        Label106.Location = New System.Drawing.Point(17, 114)
        Label106.Name = "Label106"
        Label106.Size = New System.Drawing.Size(125, 13)
        Label106.TabIndex = 394
        Label106.Text = "7. Rep. period End Date:"
        Label107.AutoSize = True
        Label107.Location = New System.Drawing.Point(17, 88)
        Label107.Name = "Label107"
        Label107.Size = New System.Drawing.Size(128, 13)
        Label107.TabIndex = 393
        Label107.Text = "6. Rep. period Start Date:"
        DtPicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DtPicker3.Location = New System.Drawing.Point(165, 108)
        DtPicker3.Name = "DtPicker3"
        DtPicker3.Size = New System.Drawing.Size(123, 20)
        DtPicker3.TabIndex = 392
        DtPicker3.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        DtPicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DtPicker1.Location = New System.Drawing.Point(165, 82)
        DtPicker1.Name = "DtPicker1"
        DtPicker1.Size = New System.Drawing.Size(123, 20)
        DtPicker1.TabIndex = 391
        DtPicker1.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        Label103.AutoSize = True
        Label103.Location = New System.Drawing.Point(19, 34)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(73, 13)
        Label103.TabIndex = 390
        Label103.Text = "4. Filing Type:"
        ComboBox16.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox16.FormattingEnabled = True
        ComboBox16.Items.AddRange(New Object() {"INIT for ""initial reporting for the reporting period""", "AMND for ""amendment to one reporting previously submitted"""})
        ComboBox16.Location = New System.Drawing.Point(165, 31)
        ComboBox16.Name = "ComboBox16"
        ComboBox16.Size = New System.Drawing.Size(527, 21)
        ComboBox16.TabIndex = 389
        Label102.AutoSize = True
        Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label102.ForeColor = System.Drawing.Color.Maroon
        Label102.Location = New System.Drawing.Point(17, 5)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(161, 13)
        Label102.TabIndex = 388
        Label102.Text = "AIF - Header section (4-23)"
        cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cmdOK.Location = New System.Drawing.Point(781, 660)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New System.Drawing.Size(73, 24)
        cmdOK.TabIndex = 322
        cmdOK.Text = "Update"
        cmdOK.UseVisualStyleBackColor = True
        Label31.AutoSize = True
        Label31.Location = New System.Drawing.Point(17, 602)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(92, 13)
        Label31.TabIndex = 321
        Label31.Text = "22. InceptionDate"
        DtPicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        DtPicker2.Location = New System.Drawing.Point(165, 596)
        DtPicker2.Name = "DtPicker2"
        DtPicker2.Size = New System.Drawing.Size(123, 20)
        DtPicker2.TabIndex = 320
        DtPicker2.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        TextBox1.BackColor = System.Drawing.SystemColors.Window
        TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox1.Location = New System.Drawing.Point(165, 572)
        TextBox1.MaxLength = 2
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(54, 20)
        TextBox1.TabIndex = 319
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(17, 572)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(139, 13)
        Label26.TabIndex = 318
        Label26.Text = "21. Domicile (country code):"
        ComboBox6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox6.FormattingEnabled = True
        ComboBox6.Items.AddRange(New Object() {"1 for ""AIF (of an Registered AIFM)""", "2 for ""Leveraged EU AIF (of an opt-in AIFM)""", "3 for ""Leveraged non EU AIF (of an opt-in AIFM) marketed in the Union""", "4 for ""Leveraged non EU AIF (of an opt-in AIFM), not marketed in the Union""", "5 for ""Unleveraged EU AIF (of an opt-in AIFM)""", "6 for ""Unleveraged non EU AIF (of an opt-in AIFM) marketed in the Union""", "7 for ""Unleveraged non EU AIF (of an opt-in AIFM), not marketed in the Union""", "8 for ""Unleveraged EU AIF (of an AIFM with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control)""", "9 for ""Unleveraged non EU AIF (of an AIFM with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control) marketed in the Union""", "10 for ""Unleveraged non EU AIF (of an AIFM with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control), not marketed in the Union""", "11 for ""Under 500M Leveraged EU AIF (of an AIFM with half yearly obligation)""", "12 for ""Under 500M Leveraged non EU AIF (of an AIFM with half yearly obligation) marketed in the Union""", "13 for ""Under 500M Leveraged non EU AIF (of an AIFM with half yearly obligation), not marketed in the Union""", "14 for ""Under 500M Unleveraged EU AIF (of an AIFM with half yearly obligation)""", "15 for ""Under 500M Unleveraged non EU AIF (of an AIFM with half yearly obligation) marketed in the Union""", "16 for ""Under 500M Unleveraged non EU AIF (of an AIFM with half yearly obligation), not marketed in the Union""", "17 for ""Unleveraged EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with half yearly obligation)""", "18 for ""Unleveraged non EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with half yearly obligation) marketed in the Union""", "19 for ""Unleveraged non EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with half yearly obligation) not marketed in the Union""", "20 for ""Over 500M Leveraged EU AIF (of an AIFM with half yearly obligation)""", "21 for ""Over 500M Leveraged non EU AIF (of an AIFM with half yearly obligation) marketed in the Union""", "22 for ""Over 500M Leveraged non EU AIF (of an AIFM with half yearly obligation), not marketed in the Union""", "23 for ""Over 500M Unleveraged EU AIF (of an AIFM with half yearly obligation)""", "24 for ""Over 500M Unleveraged non EU AIF (of an AIFM with half yearly obligation) marketed in the Union""", "25 for ""Over 500M Unleveraged non EU AIF (of an AIFM with half yearly obligation), not marketed in the Union""", "26 for ""Unleveraged EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with quarterly obligation)""", "27 for ""Unleveraged non EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with quarterly obligation) marketed in the Union""", "28 for ""Unleveraged non EU AIF, investing in non-listed companies in order to acquire control (of an AIFM with quarterly obligation) not marketed in the Union""", "29 for ""Leveraged EU AIF (of an AIFM with quarterly obligation)""", "30 for ""Leveraged non EU AIF (of an AIFM with quarterly obligation) marketed in the Union""", "31 for ""Leveraged non EU AIF (of an AIFM with quarterly obligation), not marketed in the Union""", "32 for ""Unleveraged EU AIF (of an AIFM with quarterly obligation)""", "33 for ""Unleveraged non EU AIF (of an AIFM with quarterly obligation) marketed in the Union""", "34 for ""Unleveraged non EU AIF (of an AIFM with quarterly obligation), not marketed in the Union""", "35 for ""Leveraged AIF (of an AIFM under Private Placement Regime with yearly obligation) marketed in the Union""", "36 for ""Unleveraged AIF (of an AIFM under Private Placement Regime with yearly obligation) marketed in the Union""", "37 for ""Unleveraged AIF (of an AIFM under Private Placement Regime with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control) marketed in the Union""", "38 for ""Under 500M Leveraged AIF (of an AIFM under Private Placement Regime with half yearly obligation) marketed in the union""", "39 for ""Under 500M Unleveraged AIF (of an AIFM under Private Placement Regime with half yearly obligation) marketed in the union""", "40 for ""Unleveraged AIF, investing in non-listed companies in order to acquire control (of an AIFM under Private Placement Regime with half yearly obligation) marketed in the Union""", "41 for ""Over 500M Leveraged AIF (of an AIFM under Private Placement Regime with half yearly obligation) marketed in the union""", "42 for ""Over 500M Unleveraged AIF (of an AIFM under Private Placement Regime with half yearly obligation) marketed in the union""", "43 for ""Unleveraged AIF, investing in non-listed companies in order to acquire control (of an AIFM under Private Placement Regime with quarterly obligation) marketed in the Union""", "44 for ""Leveraged AIF (of an AIFM under Private Placement Regime with quarterly obligation) marketed in the Union""", "45 for ""Unleveraged AIF (of an AIFM under Private Placement Regime with quarterly obligation) marketed in the Union"""})
        ComboBox6.Location = New System.Drawing.Point(165, 537)
        ComboBox6.Name = "ComboBox6"
        ComboBox6.Size = New System.Drawing.Size(527, 21)
        ComboBox6.TabIndex = 317
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(17, 540)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(102, 13)
        Label25.TabIndex = 316
        Label25.Text = "20. Reporting Code:"
        GroupBox5.Controls.Add(Me.RadioButton9)
        GroupBox5.Controls.Add(Me.RadioButton10)
        GroupBox5.Location = New System.Drawing.Point(192, 500)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New System.Drawing.Size(115, 31)
        GroupBox5.TabIndex = 315
        GroupBox5.TabStop = False
        RadioButton9.AutoSize = True
        RadioButton9.Location = New System.Drawing.Point(64, 12)
        RadioButton9.Name = "RadioButton9"
        RadioButton9.Size = New System.Drawing.Size(39, 17)
        RadioButton9.TabIndex = 288
        RadioButton9.Text = "No"
        RadioButton9.UseVisualStyleBackColor = True
        RadioButton10.AutoSize = True
        RadioButton10.Checked = True
        RadioButton10.Location = New System.Drawing.Point(6, 12)
        RadioButton10.Name = "RadioButton10"
        RadioButton10.Size = New System.Drawing.Size(43, 17)
        RadioButton10.TabIndex = 287
        RadioButton10.TabStop = True
        RadioButton10.Text = "Yes"
        RadioButton10.UseVisualStyleBackColor = True
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(17, 513)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(160, 13)
        Label27.TabIndex = 314
        Label27.Text = "19. Domiciled in the EEA or EU?"
        GroupBox4.Controls.Add(Me.RadioButton3)
        GroupBox4.Controls.Add(Me.RadioButton4)
        GroupBox4.Location = New System.Drawing.Point(174, 255)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New System.Drawing.Size(115, 31)
        GroupBox4.TabIndex = 313
        GroupBox4.TabStop = False
        RadioButton3.AutoSize = True
        RadioButton3.Checked = True
        RadioButton3.Location = New System.Drawing.Point(64, 12)
        RadioButton3.Name = "RadioButton3"
        RadioButton3.Size = New System.Drawing.Size(39, 17)
        RadioButton3.TabIndex = 288
        RadioButton3.TabStop = True
        RadioButton3.Text = "No"
        RadioButton3.UseVisualStyleBackColor = True
        RadioButton4.AutoSize = True
        RadioButton4.Location = New System.Drawing.Point(6, 12)
        RadioButton4.Name = "RadioButton4"
        RadioButton4.Size = New System.Drawing.Size(43, 17)
        RadioButton4.TabIndex = 287
        RadioButton4.Text = "Yes"
        RadioButton4.UseVisualStyleBackColor = True
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(19, 267)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(130, 13)
        Label23.TabIndex = 312
        Label23.Text = "13. Is this the last Report?"
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(17, 61)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(105, 13)
        Label32.TabIndex = 311
        Label32.Text = "5. AIF Content Type:"
        ComboBox8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        ComboBox8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        ComboBox8.FormattingEnabled = True
        ComboBox8.Items.AddRange(New Object() {"1 for ""24(1) reporting obligation""", "2 for ""24(1) + 24(2) reporting obligation""", "3 for ""3(3) (d) reporting obligation""", "4 for ""24(1) + 24(2) + 24(4) reporting obligation""", "5 for ""24(1) + 24(4) reporting obligation"""})
        ComboBox8.Location = New System.Drawing.Point(165, 58)
        ComboBox8.Name = "ComboBox8"
        ComboBox8.Size = New System.Drawing.Size(527, 21)
        ComboBox8.TabIndex = 310
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(17, 477)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(72, 13)
        Label2.TabIndex = 220
        Label2.Text = "18. AIF Name"
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(17, 451)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(105, 13)
        Label1.TabIndex = 219
        Label1.Text = "17. AIF CySEC Code"
        txtName.BackColor = System.Drawing.SystemColors.Window
        txtName.Location = New System.Drawing.Point(165, 474)
        txtName.MaxLength = 100
        txtName.Name = "txtName"
        txtName.Size = New System.Drawing.Size(527, 20)
        txtName.TabIndex = 217
        txtCode.BackColor = System.Drawing.SystemColors.Window
        txtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        txtCode.Location = New System.Drawing.Point(165, 448)
        txtCode.MaxLength = 30
        txtCode.Name = "txtCode"
        txtCode.Size = New System.Drawing.Size(154, 20)
        txtCode.TabIndex = 218
        TabPage8.Controls.Add(Me.Label326)
        TabPage8.Controls.Add(Me.Button7)
        TabPage8.Controls.Add(Me.Label319)
        TabPage8.Controls.Add(Me.Button1)
        TabPage8.Controls.Add(Me.GridPrimeBrokers)
        TabPage8.Controls.Add(Me.Label17)
        TabPage8.Controls.Add(Me.Label318)
        TabPage8.Controls.Add(Me.Button2)
        TabPage8.Controls.Add(Me.GridMaster)
        TabPage8.Controls.Add(Me.Label16)
        TabPage8.Controls.Add(Me.ComboBox7)
        TabPage8.Controls.Add(Me.Label77)
        TabPage8.Controls.Add(Me.Label86)
        TabPage8.Controls.Add(Me.Label317)
        TabPage8.Controls.Add(Me.TextBox47)
        TabPage8.Controls.Add(Me.Label87)
        TabPage8.Controls.Add(Me.Button5)
        TabPage8.Controls.Add(Me.GridShareClass)
        TabPage8.Controls.Add(Me.GroupBox1)
        TabPage8.Controls.Add(Me.Label9)
        TabPage8.Controls.Add(Me.Label7)
        TabPage8.Controls.Add(Me.TextBox6)
        TabPage8.Controls.Add(Me.Label8)
        TabPage8.Controls.Add(Me.TextBox7)
        TabPage8.Controls.Add(Me.Label5)
        TabPage8.Controls.Add(Me.TextBox4)
        TabPage8.Controls.Add(Me.Label6)
        TabPage8.Controls.Add(Me.TextBox5)
        TabPage8.Controls.Add(Me.Label3)
        TabPage8.Controls.Add(Me.TextBox2)
        TabPage8.Controls.Add(Me.Label4)
        TabPage8.Controls.Add(Me.TextBox3)
        TabPage8.Controls.Add(Me.Label30)
        TabPage8.Controls.Add(Me.txtISIN)
        TabPage8.Controls.Add(Me.Label29)
        TabPage8.Controls.Add(Me.txtLEI)
        TabPage8.Location = New System.Drawing.Point(4, 22)
        TabPage8.Name = "TabPage8"
        TabPage8.Size = New System.Drawing.Size(898, 700)
        TabPage8.TabIndex = 17
        TabPage8.Text = "Identification"
        TabPage8.UseVisualStyleBackColor = True
        Label326.AutoSize = True
        Label326.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label326.ForeColor = System.Drawing.Color.Navy
        Label326.Location = New System.Drawing.Point(17, 9)
        Label326.Name = "Label326"
        Label326.Size = New System.Drawing.Size(252, 13)
        Label326.TabIndex = 423
        Label326.Text = "AIF - Article 24(1) of Directive 2011/61/EU"
        Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button7.Location = New System.Drawing.Point(786, 663)
        Button7.Name = "Button7"
        Button7.Size = New System.Drawing.Size(73, 24)
        Button7.TabIndex = 422
        Button7.Text = "Update"
        Button7.UseVisualStyleBackColor = True
        Label319.AutoSize = True
        Label319.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label319.ForeColor = System.Drawing.Color.Maroon
        Label319.Location = New System.Drawing.Point(16, 537)
        Label319.Name = "Label319"
        Label319.Size = New System.Drawing.Size(288, 13)
        Label319.TabIndex = 421
        Label319.Text = "Identification of prime broker(s) of the AIF (45-47)"
        Button1.Location = New System.Drawing.Point(584, 560)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(66, 21)
        Button1.TabIndex = 420
        Button1.Text = "Add New"
        Button1.UseVisualStyleBackColor = True
        GridPrimeBrokers.AllowUserToAddRows = False
        GridPrimeBrokers.AllowUserToDeleteRows = False
        GridPrimeBrokers.AllowUserToResizeRows = False
        GridPrimeBrokers.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle255.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle255.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle255.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle255.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle255.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle255.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridPrimeBrokers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle255
        GridPrimeBrokers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridPrimeBrokers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BrID, Me.BrName, Me.BrBIC, Me.BrLEI, Me.BrEdit, Me.BrDelete})
        DataGridViewCellStyle256.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle256.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle256.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle256.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle256.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle256.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle256.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridPrimeBrokers.DefaultCellStyle = DataGridViewCellStyle256
        GridPrimeBrokers.Location = New System.Drawing.Point(19, 587)
        GridPrimeBrokers.MultiSelect = False
        GridPrimeBrokers.Name = "GridPrimeBrokers"
        GridPrimeBrokers.ReadOnly = True
        DataGridViewCellStyle257.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle257.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle257.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle257.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle257.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle257.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle257.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridPrimeBrokers.RowHeadersDefaultCellStyle = DataGridViewCellStyle257
        GridPrimeBrokers.RowHeadersVisible = False
        GridPrimeBrokers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridPrimeBrokers.Size = New System.Drawing.Size(631, 78)
        GridPrimeBrokers.TabIndex = 419
        BrID.HeaderText = "ID"
        BrID.Name = "BrID"
        BrID.ReadOnly = True
        BrID.Width = 40
        BrName.HeaderText = "Name"
        BrName.Name = "BrName"
        BrName.ReadOnly = True
        BrName.Width = 180
        DataGridViewCellStyle258.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle258.NullValue = Nothing
        BrBIC.DefaultCellStyle = DataGridViewCellStyle258
        BrBIC.HeaderText = "BIC"
        BrBIC.Name = "BrBIC"
        BrBIC.ReadOnly = True
        BrBIC.Width = 90
        BrLEI.HeaderText = "LEI"
        BrLEI.Name = "BrLEI"
        BrLEI.ReadOnly = True
        BrLEI.Width = 180
        BrEdit.HeaderText = ""
        BrEdit.Name = "BrEdit"
        BrEdit.ReadOnly = True
        BrEdit.Width = 60
        BrDelete.HeaderText = ""
        BrDelete.Name = "BrDelete"
        BrDelete.ReadOnly = True
        BrDelete.Width = 60
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(21, 568)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(105, 13)
        Label17.TabIndex = 418
        Label17.Text = "45-47. Prime Brokers"
        Label318.AutoSize = True
        Label318.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label318.ForeColor = System.Drawing.Color.Maroon
        Label318.Location = New System.Drawing.Point(17, 362)
        Label318.Name = "Label318"
        Label318.Size = New System.Drawing.Size(183, 13)
        Label318.TabIndex = 417
        Label318.Text = "Master feeder structure (41-44)"
        Button2.Location = New System.Drawing.Point(580, 409)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(66, 21)
        Button2.TabIndex = 416
        Button2.Text = "Add New"
        Button2.UseVisualStyleBackColor = True
        GridMaster.AllowUserToAddRows = False
        GridMaster.AllowUserToDeleteRows = False
        GridMaster.AllowUserToResizeRows = False
        GridMaster.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle259.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle259.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle259.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle259.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle259.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle259.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle259.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridMaster.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle259
        GridMaster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridMaster.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MstId, Me.MstName, Me.MstCountry, Me.MstCode, Me.MstEdit, Me.MstDelete})
        DataGridViewCellStyle260.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle260.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle260.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle260.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle260.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle260.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle260.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridMaster.DefaultCellStyle = DataGridViewCellStyle260
        GridMaster.Location = New System.Drawing.Point(19, 433)
        GridMaster.MultiSelect = False
        GridMaster.Name = "GridMaster"
        GridMaster.ReadOnly = True
        DataGridViewCellStyle261.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle261.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle261.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle261.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle261.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle261.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle261.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridMaster.RowHeadersDefaultCellStyle = DataGridViewCellStyle261
        GridMaster.RowHeadersVisible = False
        GridMaster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridMaster.Size = New System.Drawing.Size(631, 73)
        GridMaster.TabIndex = 415
        MstId.HeaderText = "ID"
        MstId.Name = "MstId"
        MstId.ReadOnly = True
        MstId.Width = 40
        MstName.HeaderText = "Name"
        MstName.Name = "MstName"
        MstName.ReadOnly = True
        MstName.Width = 250
        DataGridViewCellStyle262.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle262.NullValue = Nothing
        MstCountry.DefaultCellStyle = DataGridViewCellStyle262
        MstCountry.HeaderText = "Country"
        MstCountry.Name = "MstCountry"
        MstCountry.ReadOnly = True
        MstCountry.Width = 60
        MstCode.HeaderText = "National Code"
        MstCode.Name = "MstCode"
        MstCode.ReadOnly = True
        MstCode.Width = 110
        MstEdit.HeaderText = ""
        MstEdit.Name = "MstEdit"
        MstEdit.ReadOnly = True
        MstEdit.Width = 60
        MstDelete.HeaderText = ""
        MstDelete.Name = "MstDelete"
        MstDelete.ReadOnly = True
        MstDelete.Width = 60
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(17, 417)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(159, 13)
        Label16.TabIndex = 414
        Label16.Text = "42-44. Master AIFs Identification"
        ComboBox7.FormattingEnabled = True
        ComboBox7.Items.AddRange(New Object() {"MASTER for AIF that is master fund", "FEEDER for AIF that is feeder fund", "NONE for AIF that is neither feeder nor master"})
        ComboBox7.Location = New System.Drawing.Point(168, 390)
        ComboBox7.Name = "ComboBox7"
        ComboBox7.Size = New System.Drawing.Size(228, 21)
        ComboBox7.TabIndex = 413
        Label77.AutoSize = True
        Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Label77.Location = New System.Drawing.Point(17, 393)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(126, 13)
        Label77.TabIndex = 412
        Label77.Text = "41. Master Feeder Status"
        Label86.AutoSize = True
        Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label86.ForeColor = System.Drawing.Color.Maroon
        Label86.Location = New System.Drawing.Point(16, 184)
        Label86.Name = "Label86"
        Label86.Size = New System.Drawing.Size(232, 13)
        Label86.TabIndex = 411
        Label86.Text = "Share class identification codes (33-40)"
        Label317.AutoSize = True
        Label317.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label317.ForeColor = System.Drawing.Color.Maroon
        Label317.Location = New System.Drawing.Point(16, 35)
        Label317.Name = "Label317"
        Label317.Size = New System.Drawing.Size(194, 13)
        Label317.TabIndex = 410
        Label317.Text = "Fund identification codes (24-32)"
        TextBox47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox47.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox47.Location = New System.Drawing.Point(535, 150)
        TextBox47.MaxLength = 2
        TextBox47.Name = "TextBox47"
        TextBox47.Size = New System.Drawing.Size(29, 20)
        TextBox47.TabIndex = 409
        Label87.AutoSize = True
        Label87.Location = New System.Drawing.Point(17, 236)
        Label87.Name = "Label87"
        Label87.Size = New System.Drawing.Size(107, 13)
        Label87.TabIndex = 408
        Label87.Text = "34-40. Share Classes"
        Button5.Location = New System.Drawing.Point(584, 228)
        Button5.Name = "Button5"
        Button5.Size = New System.Drawing.Size(66, 21)
        Button5.TabIndex = 407
        Button5.Text = "Add New"
        Button5.UseVisualStyleBackColor = True
        GridShareClass.AllowUserToAddRows = False
        GridShareClass.AllowUserToDeleteRows = False
        GridShareClass.AllowUserToResizeRows = False
        GridShareClass.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle263.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle263.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle263.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle263.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle263.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle263.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle263.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridShareClass.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle263
        GridShareClass.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridShareClass.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClID, Me.ClName, Me.ClEdit, Me.ClDelete})
        DataGridViewCellStyle264.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle264.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle264.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle264.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle264.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle264.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle264.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridShareClass.DefaultCellStyle = DataGridViewCellStyle264
        GridShareClass.Location = New System.Drawing.Point(19, 255)
        GridShareClass.MultiSelect = False
        GridShareClass.Name = "GridShareClass"
        GridShareClass.ReadOnly = True
        DataGridViewCellStyle265.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle265.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle265.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle265.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle265.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle265.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle265.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridShareClass.RowHeadersDefaultCellStyle = DataGridViewCellStyle265
        GridShareClass.RowHeadersVisible = False
        GridShareClass.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridShareClass.Size = New System.Drawing.Size(631, 89)
        GridShareClass.TabIndex = 406
        ClID.HeaderText = "ID"
        ClID.Name = "ClID"
        ClID.ReadOnly = True
        ClID.Width = 40
        ClName.HeaderText = "Name"
        ClName.Name = "ClName"
        ClName.ReadOnly = True
        ClName.Width = 300
        ClEdit.HeaderText = ""
        ClEdit.Name = "ClEdit"
        ClEdit.ReadOnly = True
        ClEdit.Width = 60
        ClDelete.HeaderText = ""
        ClDelete.Name = "ClDelete"
        ClDelete.ReadOnly = True
        ClDelete.Width = 60
        GroupBox1.Controls.Add(Me.RadioButton1)
        GroupBox1.Controls.Add(Me.RadioButton2)
        GroupBox1.Location = New System.Drawing.Point(177, 199)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New System.Drawing.Size(115, 31)
        GroupBox1.TabIndex = 405
        GroupBox1.TabStop = False
        RadioButton1.AutoSize = True
        RadioButton1.Checked = True
        RadioButton1.Location = New System.Drawing.Point(64, 12)
        RadioButton1.Name = "RadioButton1"
        RadioButton1.Size = New System.Drawing.Size(39, 17)
        RadioButton1.TabIndex = 288
        RadioButton1.TabStop = True
        RadioButton1.Text = "No"
        RadioButton1.UseVisualStyleBackColor = True
        RadioButton2.AutoSize = True
        RadioButton2.Location = New System.Drawing.Point(6, 12)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New System.Drawing.Size(43, 17)
        RadioButton2.TabIndex = 287
        RadioButton2.Text = "Yes"
        RadioButton2.UseVisualStyleBackColor = True
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label9.Location = New System.Drawing.Point(16, 211)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(98, 13)
        Label9.TabIndex = 404
        Label9.Text = "33. Share Classes?"
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(359, 153)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(160, 13)
        Label7.TabIndex = 403
        Label7.Text = "31-32. Former Country and Code"
        TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox6.Location = New System.Drawing.Point(570, 150)
        TextBox6.MaxLength = 30
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New System.Drawing.Size(172, 20)
        TextBox6.TabIndex = 402
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(359, 127)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(162, 13)
        Label8.TabIndex = 401
        Label8.Text = "30. European Central Bank code"
        TextBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox7.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox7.Location = New System.Drawing.Point(535, 124)
        TextBox7.MaxLength = 20
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New System.Drawing.Size(207, 20)
        TextBox7.TabIndex = 400
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(359, 101)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(160, 13)
        Label5.TabIndex = 399
        Label5.Text = "29. Reuters Identifier Code (RIC)"
        TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox4.Location = New System.Drawing.Point(535, 98)
        TextBox4.MaxLength = 20
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New System.Drawing.Size(207, 20)
        TextBox4.TabIndex = 398
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(359, 75)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(139, 13)
        Label6.TabIndex = 397
        Label6.Text = "28. Bloomberg ticker symbol"
        TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox5.Location = New System.Drawing.Point(535, 72)
        TextBox5.MaxLength = 20
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(207, 20)
        TextBox5.TabIndex = 396
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(16, 153)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(89, 13)
        Label3.TabIndex = 395
        Label3.Text = "27. SEDOL Code"
        TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox2.Location = New System.Drawing.Point(131, 150)
        TextBox2.MaxLength = 7
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(203, 20)
        TextBox2.TabIndex = 394
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(16, 127)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(85, 13)
        Label4.TabIndex = 393
        Label4.Text = "26. CUSIP Code"
        TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        TextBox3.Location = New System.Drawing.Point(131, 124)
        TextBox3.MaxLength = 9
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(203, 20)
        TextBox3.TabIndex = 392
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(16, 101)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(74, 13)
        Label30.TabIndex = 391
        Label30.Text = "25. ISIN Code"
        txtISIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtISIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtISIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        txtISIN.Location = New System.Drawing.Point(131, 98)
        txtISIN.MaxLength = 12
        txtISIN.Name = "txtISIN"
        txtISIN.Size = New System.Drawing.Size(203, 20)
        txtISIN.TabIndex = 390
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(16, 75)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(69, 13)
        Label29.TabIndex = 389
        Label29.Text = "24. LEI Code"
        txtLEI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        txtLEI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtLEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        txtLEI.Location = New System.Drawing.Point(131, 72)
        txtLEI.MaxLength = 20
        txtLEI.Name = "txtLEI"
        txtLEI.Size = New System.Drawing.Size(203, 20)
        txtLEI.TabIndex = 388
        TabPage2.Controls.Add(Me.Label324)
        TabPage2.Controls.Add(Me.Label323)
        TabPage2.Controls.Add(Me.Label322)
        TabPage2.Controls.Add(Me.Label321)
        TabPage2.Controls.Add(Me.Label45)
        TabPage2.Controls.Add(Me.TextBox43)
        TabPage2.Controls.Add(Me.Label15)
        TabPage2.Controls.Add(Me.Label37)
        TabPage2.Controls.Add(Me.Label320)
        TabPage2.Controls.Add(Me.TextBox42)
        TabPage2.Controls.Add(Me.Label96)
        TabPage2.Controls.Add(Me.Button3)
        TabPage2.Controls.Add(Me.ComboBox1)
        TabPage2.Controls.Add(Me.GridStrategies)
        TabPage2.Controls.Add(Me.Label22)
        TabPage2.Controls.Add(Me.Button6)
        TabPage2.Controls.Add(Me.TextBox13)
        TabPage2.Controls.Add(Me.Label28)
        TabPage2.Controls.Add(Me.TextBox12)
        TabPage2.Controls.Add(Me.Label24)
        TabPage2.Controls.Add(Me.TextBox41)
        TabPage2.Controls.Add(Me.TextBox40)
        TabPage2.Controls.Add(Me.TextBox8)
        TabPage2.Controls.Add(Me.Label76)
        TabPage2.Controls.Add(Me.Label75)
        TabPage2.Controls.Add(Me.Label33)
        TabPage2.Controls.Add(Me.Label21)
        TabPage2.Controls.Add(Me.ComboBox2)
        TabPage2.Controls.Add(Me.TextBox11)
        TabPage2.Controls.Add(Me.Label20)
        TabPage2.Controls.Add(Me.TextBox10)
        TabPage2.Controls.Add(Me.Label19)
        TabPage2.Controls.Add(Me.TextBox9)
        TabPage2.Controls.Add(Me.Label18)
        TabPage2.Location = New System.Drawing.Point(4, 22)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(3)
        TabPage2.Size = New System.Drawing.Size(898, 700)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Identification 2"
        TabPage2.UseVisualStyleBackColor = True
        Label324.AutoSize = True
        Label324.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label324.ForeColor = System.Drawing.Color.Maroon
        Label324.Location = New System.Drawing.Point(26, 437)
        Label324.Name = "Label324"
        Label324.Size = New System.Drawing.Size(253, 13)
        Label324.TabIndex = 416
        Label324.Text = "Breakdown of investment strategies (58-63)"
        Label323.AutoSize = True
        Label323.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label323.ForeColor = System.Drawing.Color.Maroon
        Label323.Location = New System.Drawing.Point(23, 363)
        Label323.Name = "Label323"
        Label323.Size = New System.Drawing.Size(80, 13)
        Label323.TabIndex = 415
        Label323.Text = "AIF type (57)"
        Label322.AutoSize = True
        Label322.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label322.ForeColor = System.Drawing.Color.Maroon
        Label322.Location = New System.Drawing.Point(19, 256)
        Label322.Name = "Label322"
        Label322.Size = New System.Drawing.Size(315, 13)
        Label322.TabIndex = 414
        Label322.Text = "Jurisdictions of the three main funding sources (54-56)"
        Label321.AutoSize = True
        Label321.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label321.ForeColor = System.Drawing.SystemColors.ControlText
        Label321.Location = New System.Drawing.Point(347, 140)
        Label321.Name = "Label321"
        Label321.Size = New System.Drawing.Size(115, 13)
        Label321.TabIndex = 413
        Label321.Text = "Up to 4 decimal places"
        Label45.AutoSize = True
        Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Label45.Location = New System.Drawing.Point(362, 172)
        Label45.Name = "Label45"
        Label45.Size = New System.Drawing.Size(152, 13)
        Label45.TabIndex = 339
        Label45.Text = "52. Description if Type=""OTH"""
        TextBox43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TextBox43.Location = New System.Drawing.Point(520, 169)
        TextBox43.MaxLength = 30
        TextBox43.Name = "TextBox43"
        TextBox43.Size = New System.Drawing.Size(193, 20)
        TextBox43.TabIndex = 338
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Label15.Location = New System.Drawing.Point(23, 172)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(128, 13)
        Label15.TabIndex = 331
        Label15.Text = "51. Reference Rate Type"
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Label37.Location = New System.Drawing.Point(23, 140)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(164, 13)
        Label37.TabIndex = 332
        Label37.Text = "50. Base currency / EUR FX rate"
        Label320.AutoSize = True
        Label320.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label320.ForeColor = System.Drawing.SystemColors.ControlText
        Label320.Location = New System.Drawing.Point(23, 115)
        Label320.Name = "Label320"
        Label320.Size = New System.Drawing.Size(176, 13)
        Label320.TabIndex = 412
        Label320.Text = "If Base Currency is not 'EUR':"
        TextBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        TextBox42.Location = New System.Drawing.Point(244, 137)
        TextBox42.MaxLength = 250
        TextBox42.Name = "TextBox42"
        TextBox42.Size = New System.Drawing.Size(97, 20)
        TextBox42.TabIndex = 337
        Label96.AutoSize = True
        Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        Label96.ForeColor = System.Drawing.Color.Maroon
        Label96.Location = New System.Drawing.Point(19, 16)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(198, 13)
        Label96.TabIndex = 411
        Label96.Text = "Base currency information (48-53)"
        Button3.Location = New System.Drawing.Point(597, 461)
        Button3.Name = "Button3"
        Button3.Size = New System.Drawing.Size(66, 21)
        Button3.TabIndex = 401
        Button3.Text = "Add New"
        Button3.UseVisualStyleBackColor = True
        ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        ComboBox1.FormattingEnabled = True
        ComboBox1.Items.AddRange(New Object() {"ECB", "OTH"})
        ComboBox1.Location = New System.Drawing.Point(244, 169)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New System.Drawing.Size(97, 21)
        ComboBox1.TabIndex = 336
        GridStrategies.AllowUserToAddRows = False
        GridStrategies.AllowUserToDeleteRows = False
        GridStrategies.AllowUserToResizeRows = False
        GridStrategies.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle266.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle266.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle266.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle266.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle266.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle266.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle266.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridStrategies.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle266
        GridStrategies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        GridStrategies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StrID, Me.StrType, Me.StrStrategy, Me.StrPrimary, Me.StrNAV, Me.StrDescription, Me.StrEdit, Me.StrDelete})
        DataGridViewCellStyle267.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle267.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle267.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle267.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle267.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle267.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle267.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        GridStrategies.DefaultCellStyle = DataGridViewCellStyle267
        GridStrategies.Location = New System.Drawing.Point(25, 488)
        GridStrategies.MultiSelect = False
        GridStrategies.Name = "GridStrategies"
        GridStrategies.ReadOnly = True
        DataGridViewCellStyle268.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle268.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle268.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(CType(161, Byte), Integer))
        DataGridViewCellStyle268.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle268.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle268.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle268.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridStrategies.RowHeadersDefaultCellStyle = DataGridViewCellStyle268
        GridStrategies.RowHeadersVisible = False
        GridStrategies.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridStrategies.Size = New System.Drawing.Size(638, 115)
        GridStrategies.TabIndex = 400
        StrID.HeaderText = "ID"
        StrID.Name = "StrID"
        StrID.ReadOnly = True
        StrID.Width = 40
        StrType.HeaderText = "Type"
        StrType.Name = "StrType"
        StrType.ReadOnly = True
        StrType.Width = 40
        DataGridViewCellStyle269.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle269.NullValue = Nothing
        StrStrategy.DefaultCellStyle = DataGridViewCellStyle269
        StrStrategy.HeaderText = "Strategy"
        StrStrategy.Name = "StrStrategy"
        StrStrategy.ReadOnly = True
        StrStrategy.Width = 90
        StrPrimary.HeaderText = "Prim."
        StrPrimary.Name = "StrPrimary"
        StrPrimary.ReadOnly = True
        StrPrimary.Width = 40
    End Sub

End Class
