Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle267 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle268 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle269 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle270 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle271 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle272 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle273 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle274 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle275 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle276 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle277 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle278 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle279 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle280 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle281 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle282 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle267.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle267.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle267.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle267.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle267.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle267.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle267.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRiskFCE.DefaultCellStyle = DataGridViewCellStyle267
        Me.GridRiskFCE.Location = New System.Drawing.Point(24, 405)
        Me.GridRiskFCE.MultiSelect = False
        Me.GridRiskFCE.Name = "GridRiskFCE"
        Me.GridRiskFCE.ReadOnly = True
        DataGridViewCellStyle268.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle268.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle268.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle268.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle268.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle268.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle268.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskFCE.RowHeadersDefaultCellStyle = DataGridViewCellStyle268
        Me.GridRiskFCE.RowHeadersVisible = False
        Me.GridRiskFCE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRiskFCE.Size = New System.Drawing.Size(644, 67)
        Me.GridRiskFCE.TabIndex = 442
        '
        'RiskFCERanking
        '
        Me.RiskFCERanking.HeaderText = "Ranking"
        Me.RiskFCERanking.Name = "RiskFCERanking"
        Me.RiskFCERanking.ReadOnly = True
        Me.RiskFCERanking.Width = 60
        '
        'RiskFCEFlag
        '
        Me.RiskFCEFlag.HeaderText = "Flag"
        Me.RiskFCEFlag.Name = "RiskFCEFlag"
        Me.RiskFCEFlag.ReadOnly = True
        Me.RiskFCEFlag.Width = 50
        '
        'RiskFCEName
        '
        Me.RiskFCEName.HeaderText = "Entity Name"
        Me.RiskFCEName.Name = "RiskFCEName"
        Me.RiskFCEName.ReadOnly = True
        Me.RiskFCEName.Width = 130
        '
        'RiskFCEBIC
        '
        Me.RiskFCEBIC.HeaderText = "BIC"
        Me.RiskFCEBIC.Name = "RiskFCEBIC"
        Me.RiskFCEBIC.ReadOnly = True
        '
        'RiskFCELEI
        '
        Me.RiskFCELEI.HeaderText = "LEI"
        Me.RiskFCELEI.Name = "RiskFCELEI"
        Me.RiskFCELEI.ReadOnly = True
        '
        'RiskFCERate
        '
        DataGridViewCellStyle269.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle269.Format = "N2"
        DataGridViewCellStyle269.NullValue = Nothing
        Me.RiskFCERate.DefaultCellStyle = DataGridViewCellStyle269
        Me.RiskFCERate.HeaderText = "ExpRate"
        Me.RiskFCERate.Name = "RiskFCERate"
        Me.RiskFCERate.ReadOnly = True
        Me.RiskFCERate.Width = 60
        '
        'RiskFCEEdit
        '
        Me.RiskFCEEdit.HeaderText = ""
        Me.RiskFCEEdit.Name = "RiskFCEEdit"
        Me.RiskFCEEdit.ReadOnly = True
        Me.RiskFCEEdit.Width = 60
        '
        'RiskFCEDelete
        '
        Me.RiskFCEDelete.HeaderText = ""
        Me.RiskFCEDelete.Name = "RiskFCEDelete"
        Me.RiskFCEDelete.ReadOnly = True
        Me.RiskFCEDelete.Width = 60
        '
        'GridRiskMarket
        '
        Me.GridRiskMarket.AllowUserToAddRows = False
        Me.GridRiskMarket.AllowUserToDeleteRows = False
        Me.GridRiskMarket.AllowUserToOrderColumns = True
        Me.GridRiskMarket.AllowUserToResizeRows = False
        Me.GridRiskMarket.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle270.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle270.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle270.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle270.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle270.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle270.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle270.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskMarket.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle270
        Me.GridRiskMarket.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRiskMarket.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiskMarketID, Me.RiskMarketType, Me.RiskMarketValue, Me.RiskMarketCB5, Me.RiskMarketCB15, Me.RiskMarketCBm, Me.RiskMarketCVcurrent, Me.RiskMarketCVHigher, Me.RiskMarketCVLower, Me.RiskMarketCVarValue, Me.RiskMarketCVarType, Me.RiskMarketDescription, Me.RiskMarketEdit, Me.RiskMarketDelete})
        DataGridViewCellStyle271.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle271.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle271.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle271.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle271.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle271.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle271.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRiskMarket.DefaultCellStyle = DataGridViewCellStyle271
        Me.GridRiskMarket.Location = New System.Drawing.Point(20, 99)
        Me.GridRiskMarket.MultiSelect = False
        Me.GridRiskMarket.Name = "GridRiskMarket"
        Me.GridRiskMarket.ReadOnly = True
        DataGridViewCellStyle272.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle272.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle272.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle272.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle272.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle272.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle272.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskMarket.RowHeadersDefaultCellStyle = DataGridViewCellStyle272
        Me.GridRiskMarket.RowHeadersVisible = False
        Me.GridRiskMarket.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRiskMarket.Size = New System.Drawing.Size(644, 77)
        Me.GridRiskMarket.TabIndex = 441
        '
        'RiskMarketID
        '
        Me.RiskMarketID.HeaderText = "ID"
        Me.RiskMarketID.Name = "RiskMarketID"
        Me.RiskMarketID.ReadOnly = True
        Me.RiskMarketID.Width = 40
        '
        'RiskMarketType
        '
        Me.RiskMarketType.HeaderText = "Type"
        Me.RiskMarketType.Name = "RiskMarketType"
        Me.RiskMarketType.ReadOnly = True
        '
        'RiskMarketValue
        '
        DataGridViewCellStyle273.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle273.Format = "N0"
        DataGridViewCellStyle273.NullValue = Nothing
        Me.RiskMarketValue.DefaultCellStyle = DataGridViewCellStyle273
        Me.RiskMarketValue.HeaderText = "Value"
        Me.RiskMarketValue.Name = "RiskMarketValue"
        Me.RiskMarketValue.ReadOnly = True
        '
        'RiskMarketCB5
        '
        DataGridViewCellStyle274.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle274.Format = "N0"
        DataGridViewCellStyle274.NullValue = Nothing
        Me.RiskMarketCB5.DefaultCellStyle = DataGridViewCellStyle274
        Me.RiskMarketCB5.HeaderText = "CB 5"
        Me.RiskMarketCB5.Name = "RiskMarketCB5"
        Me.RiskMarketCB5.ReadOnly = True
        '
        'RiskMarketCB15
        '
        DataGridViewCellStyle275.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle275.Format = "N0"
        DataGridViewCellStyle275.NullValue = Nothing
        Me.RiskMarketCB15.DefaultCellStyle = DataGridViewCellStyle275
        Me.RiskMarketCB15.HeaderText = "CB 15"
        Me.RiskMarketCB15.Name = "RiskMarketCB15"
        Me.RiskMarketCB15.ReadOnly = True
        '
        'RiskMarketCBm
        '
        DataGridViewCellStyle276.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle276.Format = "N0"
        DataGridViewCellStyle276.NullValue = Nothing
        Me.RiskMarketCBm.DefaultCellStyle = DataGridViewCellStyle276
        Me.RiskMarketCBm.HeaderText = "CB More"
        Me.RiskMarketCBm.Name = "RiskMarketCBm"
        Me.RiskMarketCBm.ReadOnly = True
        '
        'RiskMarketCVcurrent
        '
        DataGridViewCellStyle277.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle277.Format = "N0"
        Me.RiskMarketCVcurrent.DefaultCellStyle = DataGridViewCellStyle277
        Me.RiskMarketCVcurrent.HeaderText = "CV Current"
        Me.RiskMarketCVcurrent.Name = "RiskMarketCVcurrent"
        Me.RiskMarketCVcurrent.ReadOnly = True
        '
        'RiskMarketCVHigher
        '
        DataGridViewCellStyle278.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle278.Format = "N0"
        Me.RiskMarketCVHigher.DefaultCellStyle = DataGridViewCellStyle278
        Me.RiskMarketCVHigher.HeaderText = "CV Higher"
        Me.RiskMarketCVHigher.Name = "RiskMarketCVHigher"
        Me.RiskMarketCVHigher.ReadOnly = True
        '
        'RiskMarketCVLower
        '
        DataGridViewCellStyle279.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle279.Format = "N0"
        Me.RiskMarketCVLower.DefaultCellStyle = DataGridViewCellStyle279
        Me.RiskMarketCVLower.HeaderText = "CV Lower"
        Me.RiskMarketCVLower.Name = "RiskMarketCVLower"
        Me.RiskMarketCVLower.ReadOnly = True
        '
        'RiskMarketCVarValue
        '
        DataGridViewCellStyle280.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle280.Format = "N2"
        DataGridViewCellStyle280.NullValue = Nothing
        Me.RiskMarketCVarValue.DefaultCellStyle = DataGridViewCellStyle280
        Me.RiskMarketCVarValue.HeaderText = "CVar Value"
        Me.RiskMarketCVarValue.Name = "RiskMarketCVarValue"
        Me.RiskMarketCVarValue.ReadOnly = True
        '
        'RiskMarketCVarType
        '
        Me.RiskMarketCVarType.HeaderText = "CVar Type"
        Me.RiskMarketCVarType.Name = "RiskMarketCVarType"
        Me.RiskMarketCVarType.ReadOnly = True
        '
        'RiskMarketDescription
        '
        Me.RiskMarketDescription.HeaderText = "Description"
        Me.RiskMarketDescription.Name = "RiskMarketDescription"
        Me.RiskMarketDescription.ReadOnly = True
        '
        'RiskMarketEdit
        '
        Me.RiskMarketEdit.HeaderText = ""
        Me.RiskMarketEdit.Name = "RiskMarketEdit"
        Me.RiskMarketEdit.ReadOnly = True
        Me.RiskMarketEdit.Width = 60
        '
        'RiskMarketDelete
        '
        Me.RiskMarketDelete.HeaderText = ""
        Me.RiskMarketDelete.Name = "RiskMarketDelete"
        Me.RiskMarketDelete.ReadOnly = True
        Me.RiskMarketDelete.Width = 60
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(598, 72)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(66, 21)
        Me.Button14.TabIndex = 440
        Me.Button14.Text = "Add New"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(21, 472)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(239, 13)
        Me.Label83.TabIndex = 436
        Me.Label83.Text = "166-171. Counterparty To Fund Exposure (Top 5)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(21, 389)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(239, 13)
        Me.Label78.TabIndex = 435
        Me.Label78.Text = "160-165. Fund To Counterparty Exposure (Top 5)"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(21, 350)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(216, 13)
        Me.Label81.TabIndex = 433
        Me.Label81.Text = "159. All Counterparty Other Collateral Posted"
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox46.Location = New System.Drawing.Point(284, 343)
        Me.TextBox46.MaxLength = 250
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(97, 20)
        Me.TextBox46.TabIndex = 434
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(21, 324)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(200, 13)
        Me.Label80.TabIndex = 431
        Me.Label80.Text = "158. All Counterparty Collateral Securities"
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox45.Location = New System.Drawing.Point(284, 321)
        Me.TextBox45.MaxLength = 250
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(97, 20)
        Me.TextBox45.TabIndex = 432
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(21, 298)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(178, 13)
        Me.Label79.TabIndex = 429
        Me.Label79.Text = "157. All Counterparty Collateral Cash"
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox44.Location = New System.Drawing.Point(284, 298)
        Me.TextBox44.MaxLength = 250
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(97, 20)
        Me.TextBox44.TabIndex = 430
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(17, 83)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(158, 13)
        Me.Label114.TabIndex = 402
        Me.Label114.Text = "138-147. Market Risk Measures"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label115.Location = New System.Drawing.Point(17, 60)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(195, 13)
        Me.Label115.TabIndex = 400
        Me.Label115.Text = "137. Expected annual investment return"
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox30.Location = New System.Drawing.Point(228, 57)
        Me.TextBox30.MaxLength = 250
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(71, 20)
        Me.TextBox30.TabIndex = 401
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label346)
        Me.TabPage7.Controls.Add(Me.Label347)
        Me.TabPage7.Controls.Add(Me.Label345)
        Me.TabPage7.Controls.Add(Me.Label157)
        Me.TabPage7.Controls.Add(Me.Label162)
        Me.TabPage7.Controls.Add(Me.GroupBox18)
        Me.TabPage7.Controls.Add(Me.Label163)
        Me.TabPage7.Controls.Add(Me.Label158)
        Me.TabPage7.Controls.Add(Me.Label170)
        Me.TabPage7.Controls.Add(Me.Label139)
        Me.TabPage7.Controls.Add(Me.Label171)
        Me.TabPage7.Controls.Add(Me.Label159)
        Me.TabPage7.Controls.Add(Me.Label172)
        Me.TabPage7.Controls.Add(Me.Label147)
        Me.TabPage7.Controls.Add(Me.Label173)
        Me.TabPage7.Controls.Add(Me.Label160)
        Me.TabPage7.Controls.Add(Me.Label174)
        Me.TabPage7.Controls.Add(Me.Label156)
        Me.TabPage7.Controls.Add(Me.Label175)
        Me.TabPage7.Controls.Add(Me.Label161)
        Me.TabPage7.Controls.Add(Me.TextBox70)
        Me.TabPage7.Controls.Add(Me.Label343)
        Me.TabPage7.Controls.Add(Me.Label176)
        Me.TabPage7.Controls.Add(Me.TextBox68)
        Me.TabPage7.Controls.Add(Me.TextBox71)
        Me.TabPage7.Controls.Add(Me.GroupBox14)
        Me.TabPage7.Controls.Add(Me.Label177)
        Me.TabPage7.Controls.Add(Me.TextBox69)
        Me.TabPage7.Controls.Add(Me.TextBox76)
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.Label178)
        Me.TabPage7.Controls.Add(Me.Label164)
        Me.TabPage7.Controls.Add(Me.TextBox77)
        Me.TabPage7.Controls.Add(Me.GroupBox17)
        Me.TabPage7.Controls.Add(Me.Label179)
        Me.TabPage7.Controls.Add(Me.Label165)
        Me.TabPage7.Controls.Add(Me.TextBox78)
        Me.TabPage7.Controls.Add(Me.Label342)
        Me.TabPage7.Controls.Add(Me.Label180)
        Me.TabPage7.Controls.Add(Me.Label166)
        Me.TabPage7.Controls.Add(Me.TextBox79)
        Me.TabPage7.Controls.Add(Me.Label153)
        Me.TabPage7.Controls.Add(Me.Label181)
        Me.TabPage7.Controls.Add(Me.TextBox72)
        Me.TabPage7.Controls.Add(Me.TextBox80)
        Me.TabPage7.Controls.Add(Me.TextBox62)
        Me.TabPage7.Controls.Add(Me.Label182)
        Me.TabPage7.Controls.Add(Me.TextBox81)
        Me.TabPage7.Controls.Add(Me.Label167)
        Me.TabPage7.Controls.Add(Me.Label155)
        Me.TabPage7.Controls.Add(Me.TextBox73)
        Me.TabPage7.Controls.Add(Me.Label306)
        Me.TabPage7.Controls.Add(Me.Label168)
        Me.TabPage7.Controls.Add(Me.GroupBox15)
        Me.TabPage7.Controls.Add(Me.TextBox74)
        Me.TabPage7.Controls.Add(Me.Label150)
        Me.TabPage7.Controls.Add(Me.Label169)
        Me.TabPage7.Controls.Add(Me.TextBox75)
        Me.TabPage7.Controls.Add(Me.GroupBox16)
        Me.TabPage7.Controls.Add(Me.Label119)
        Me.TabPage7.Controls.Add(Me.Label154)
        Me.TabPage7.Controls.Add(Me.TextBox67)
        Me.TabPage7.Controls.Add(Me.Label307)
        Me.TabPage7.Controls.Add(Me.ComboBox4)
        Me.TabPage7.Controls.Add(Me.Label344)
        Me.TabPage7.Controls.Add(Me.Label152)
        Me.TabPage7.Controls.Add(Me.Label308)
        Me.TabPage7.Controls.Add(Me.Label151)
        Me.TabPage7.Controls.Add(Me.Label120)
        Me.TabPage7.Controls.Add(Me.TextBox59)
        Me.TabPage7.Controls.Add(Me.Label341)
        Me.TabPage7.Controls.Add(Me.TextBox60)
        Me.TabPage7.Controls.Add(Me.Label279)
        Me.TabPage7.Controls.Add(Me.TextBox61)
        Me.TabPage7.Controls.Add(Me.Label339)
        Me.TabPage7.Controls.Add(Me.Label117)
        Me.TabPage7.Controls.Add(Me.TextBox51)
        Me.TabPage7.Controls.Add(Me.Label118)
        Me.TabPage7.Controls.Add(Me.Label111)
        Me.TabPage7.Controls.Add(Me.Label133)
        Me.TabPage7.Controls.Add(Me.TextBox52)
        Me.TabPage7.Controls.Add(Me.Label134)
        Me.TabPage7.Controls.Add(Me.TextBox63)
        Me.TabPage7.Controls.Add(Me.TextBox53)
        Me.TabPage7.Controls.Add(Me.TextBox64)
        Me.TabPage7.Controls.Add(Me.GridRiskGroups)
        Me.TabPage7.Controls.Add(Me.TextBox65)
        Me.TabPage7.Controls.Add(Me.TextBox54)
        Me.TabPage7.Controls.Add(Me.TextBox66)
        Me.TabPage7.Controls.Add(Me.Button15)
        Me.TabPage7.Controls.Add(Me.Label135)
        Me.TabPage7.Controls.Add(Me.Label121)
        Me.TabPage7.Controls.Add(Me.Label136)
        Me.TabPage7.Controls.Add(Me.Label148)
        Me.TabPage7.Controls.Add(Me.Label137)
        Me.TabPage7.Controls.Add(Me.Label122)
        Me.TabPage7.Controls.Add(Me.Label138)
        Me.TabPage7.Controls.Add(Me.Label140)
        Me.TabPage7.Controls.Add(Me.Label123)
        Me.TabPage7.Controls.Add(Me.Label141)
        Me.TabPage7.Controls.Add(Me.Button18)
        Me.TabPage7.Controls.Add(Me.Label142)
        Me.TabPage7.Controls.Add(Me.Label124)
        Me.TabPage7.Controls.Add(Me.TextBox55)
        Me.TabPage7.Controls.Add(Me.TextBox56)
        Me.TabPage7.Controls.Add(Me.TextBox57)
        Me.TabPage7.Controls.Add(Me.TextBox58)
        Me.TabPage7.Controls.Add(Me.Label132)
        Me.TabPage7.Controls.Add(Me.Label125)
        Me.TabPage7.Controls.Add(Me.Label131)
        Me.TabPage7.Controls.Add(Me.Label126)
        Me.TabPage7.Controls.Add(Me.Label130)
        Me.TabPage7.Controls.Add(Me.Label127)
        Me.TabPage7.Controls.Add(Me.Label129)
        Me.TabPage7.Controls.Add(Me.Label128)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(898, 700)
        Me.TabPage7.TabIndex = 12
        Me.TabPage7.Text = "Individual 3"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label346.Location = New System.Drawing.Point(558, 301)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(15, 13)
        Me.Label346.TabIndex = 486
        Me.Label346.Text = "%"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label347.Location = New System.Drawing.Point(558, 281)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(15, 13)
        Me.Label347.TabIndex = 485
        Me.Label347.Text = "%"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label345.ForeColor = System.Drawing.Color.Maroon
        Me.Label345.Location = New System.Drawing.Point(16, 567)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(171, 13)
        Me.Label345.TabIndex = 484
        Me.Label345.Text = "Financing liquidity" & Global.Microsoft.VisualBasic.ChrW(160) & " (210-217)"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label157.Location = New System.Drawing.Point(781, 532)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(15, 13)
        Me.Label157.TabIndex = 394
        Me.Label157.Text = "%"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label162.Location = New System.Drawing.Point(521, 649)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(15, 13)
        Me.Label162.TabIndex = 396
        Me.Label162.Text = "%"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RadioButton19)
        Me.GroupBox18.Controls.Add(Me.RadioButton20)
        Me.GroupBox18.Location = New System.Drawing.Point(572, 362)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox18.TabIndex = 470
        Me.GroupBox18.TabStop = False
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Checked = True
        Me.RadioButton19.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton19.TabIndex = 288
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "No"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton20.TabIndex = 287
        Me.RadioButton20.Text = "Yes"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label163.Location = New System.Drawing.Point(521, 629)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(15, 13)
        Me.Label163.TabIndex = 395
        Me.Label163.Text = "%"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label158.Location = New System.Drawing.Point(781, 503)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(15, 13)
        Me.Label158.TabIndex = 393
        Me.Label158.Text = "%"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label170.Location = New System.Drawing.Point(521, 609)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(15, 13)
        Me.Label170.TabIndex = 394
        Me.Label170.Text = "%"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(16, 177)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(150, 13)
        Me.Label139.TabIndex = 446
        Me.Label139.Text = "193. Withdr./redemption rights"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label171.Location = New System.Drawing.Point(250, 669)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(15, 13)
        Me.Label171.TabIndex = 393
        Me.Label171.Text = "%"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label159.Location = New System.Drawing.Point(252, 301)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(15, 13)
        Me.Label159.TabIndex = 392
        Me.Label159.Text = "%"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label172.Location = New System.Drawing.Point(250, 649)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(15, 13)
        Me.Label172.TabIndex = 392
        Me.Label172.Text = "%"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(16, 347)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(176, 13)
        Me.Label147.TabIndex = 461
        Me.Label147.Text = "203. Investor Preferential Treatment"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label173.Location = New System.Drawing.Point(250, 629)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(15, 13)
        Me.Label173.TabIndex = 391
        Me.Label173.Text = "%"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label160.Location = New System.Drawing.Point(252, 281)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(15, 13)
        Me.Label160.TabIndex = 391
        Me.Label160.Text = "%"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label174.Location = New System.Drawing.Point(250, 609)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(15, 13)
        Me.Label174.TabIndex = 390
        Me.Label174.Text = "%"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(369, 376)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(196, 13)
        Me.Label156.TabIndex = 469
        Me.Label156.Text = "207. Other Terms Preferential Treatment"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label175.Location = New System.Drawing.Point(16, 587)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(158, 13)
        Me.Label175.TabIndex = 352
        Me.Label175.Text = "210. Available financing amount"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label161.Location = New System.Drawing.Point(252, 258)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(15, 13)
        Me.Label161.TabIndex = 390
        Me.Label161.Text = "%"
        '
        'TextBox70
        '
        Me.TextBox70.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox70.Location = New System.Drawing.Point(451, 606)
        Me.TextBox70.MaxLength = 250
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(64, 20)
        Me.TextBox70.TabIndex = 353
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label343.ForeColor = System.Drawing.Color.Maroon
        Me.Label343.Location = New System.Drawing.Point(16, 228)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(337, 13)
        Me.Label343.TabIndex = 482
        Me.Label343.Text = "Special arrangements and preferential treatment (197-207)"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label176.Location = New System.Drawing.Point(325, 649)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(101, 13)
        Me.Label176.TabIndex = 350
        Me.Label176.Text = "More than 365 days"
        '
        'TextBox68
        '
        Me.TextBox68.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox68.Location = New System.Drawing.Point(488, 298)
        Me.TextBox68.MaxLength = 250
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(64, 20)
        Me.TextBox68.TabIndex = 353
        '
        'TextBox71
        '
        Me.TextBox71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox71.Location = New System.Drawing.Point(451, 626)
        Me.TextBox71.MaxLength = 250
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(64, 20)
        Me.TextBox71.TabIndex = 351
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioButton11)
        Me.GroupBox14.Controls.Add(Me.RadioButton12)
        Me.GroupBox14.Location = New System.Drawing.Point(213, 331)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox14.TabIndex = 462
        Me.GroupBox14.TabStop = False
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton11.TabIndex = 288
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "No"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton12.TabIndex = 287
        Me.RadioButton12.Text = "Yes"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label177.Location = New System.Drawing.Point(325, 629)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(83, 13)
        Me.Label177.TabIndex = 348
        Me.Label177.Text = "181 to 365 days"
        '
        'TextBox69
        '
        Me.TextBox69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox69.Location = New System.Drawing.Point(488, 258)
        Me.TextBox69.MaxLength = 250
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(175, 20)
        Me.TextBox69.TabIndex = 351
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox76.Location = New System.Drawing.Point(451, 646)
        Me.TextBox76.MaxLength = 250
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(64, 20)
        Me.TextBox76.TabIndex = 349
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton7)
        Me.GroupBox10.Controls.Add(Me.RadioButton8)
        Me.GroupBox10.Location = New System.Drawing.Point(195, 169)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox10.TabIndex = 450
        Me.GroupBox10.TabStop = False
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton7.TabIndex = 288
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "No"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton8.TabIndex = 287
        Me.RadioButton8.Text = "Yes"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label178.Location = New System.Drawing.Point(325, 609)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(77, 13)
        Me.Label178.TabIndex = 346
        Me.Label178.Text = "91 to 180 days"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label164.Location = New System.Drawing.Point(327, 261)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(147, 13)
        Me.Label164.TabIndex = 348
        Me.Label164.Text = "200. Other Arrangement Type"
        '
        'TextBox77
        '
        Me.TextBox77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox77.Location = New System.Drawing.Point(180, 584)
        Me.TextBox77.MaxLength = 250
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(132, 20)
        Me.TextBox77.TabIndex = 347
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioButton17)
        Me.GroupBox17.Controls.Add(Me.RadioButton18)
        Me.GroupBox17.Location = New System.Drawing.Point(572, 331)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox17.TabIndex = 468
        Me.GroupBox17.TabStop = False
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton17.TabIndex = 288
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "No"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton18.TabIndex = 287
        Me.RadioButton18.Text = "Yes"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label179.Location = New System.Drawing.Point(16, 669)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(71, 13)
        Me.Label179.TabIndex = 344
        Me.Label179.Text = "31 to 90 days"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Location = New System.Drawing.Point(329, 303)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(144, 13)
        Me.Label165.TabIndex = 346
        Me.Label165.Text = "202. Total Arrangement Rate"
        '
        'TextBox78
        '
        Me.TextBox78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox78.Location = New System.Drawing.Point(180, 666)
        Me.TextBox78.MaxLength = 250
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(64, 20)
        Me.TextBox78.TabIndex = 345
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label342.ForeColor = System.Drawing.Color.Maroon
        Me.Label342.Location = New System.Drawing.Point(16, 153)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(183, 13)
        Me.Label342.TabIndex = 482
        Me.Label342.Text = "Investor redemptions (193-196)"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label180.Location = New System.Drawing.Point(16, 649)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(65, 13)
        Me.Label180.TabIndex = 342
        Me.Label180.Text = "8 to 30 days"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(328, 282)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(146, 13)
        Me.Label166.TabIndex = 344
        Me.Label166.Text = "201. Other Arrangement Rate"
        '
        'TextBox79
        '
        Me.TextBox79.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox79.Location = New System.Drawing.Point(180, 646)
        Me.TextBox79.MaxLength = 250
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(64, 20)
        Me.TextBox79.TabIndex = 343
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(16, 376)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(185, 13)
        Me.Label153.TabIndex = 463
        Me.Label153.Text = "204. DisclosureTerms Pref. Treatment"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label181.Location = New System.Drawing.Point(16, 629)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(59, 13)
        Me.Label181.TabIndex = 340
        Me.Label181.Text = "2 to 7 days"
        '
        'TextBox72
        '
        Me.TextBox72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox72.Location = New System.Drawing.Point(488, 278)
        Me.TextBox72.MaxLength = 250
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(64, 20)
        Me.TextBox72.TabIndex = 345
        '
        'TextBox80
        '
        Me.TextBox80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox80.Location = New System.Drawing.Point(180, 626)
        Me.TextBox80.MaxLength = 250
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(64, 20)
        Me.TextBox80.TabIndex = 341
        '
        'TextBox62
        '
        Me.TextBox62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox62.Location = New System.Drawing.Point(463, 200)
        Me.TextBox62.MaxLength = 250
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(64, 20)
        Me.TextBox62.TabIndex = 456
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.Location = New System.Drawing.Point(16, 609)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(59, 13)
        Me.Label182.TabIndex = 338
        Me.Label182.Text = "0 to 1 days"
        '
        'TextBox81
        '
        Me.TextBox81.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox81.Location = New System.Drawing.Point(180, 606)
        Me.TextBox81.MaxLength = 250
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(64, 20)
        Me.TextBox81.TabIndex = 339
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(16, 303)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(151, 13)
        Me.Label167.TabIndex = 342
        Me.Label167.Text = "199. Dealing Suspension Rate"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(369, 345)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(185, 13)
        Me.Label155.TabIndex = 467
        Me.Label155.Text = "206. FeeTerms Preferential Treatment"
        '
        'TextBox73
        '
        Me.TextBox73.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox73.Location = New System.Drawing.Point(182, 298)
        Me.TextBox73.MaxLength = 250
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(64, 20)
        Me.TextBox73.TabIndex = 343
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label306.Location = New System.Drawing.Point(710, 101)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(15, 13)
        Me.Label306.TabIndex = 484
        Me.Label306.Text = "%"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(16, 282)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(85, 13)
        Me.Label168.TabIndex = 340
        Me.Label168.Text = "198. Gates Rate"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton13)
        Me.GroupBox15.Controls.Add(Me.RadioButton14)
        Me.GroupBox15.Location = New System.Drawing.Point(213, 362)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox15.TabIndex = 464
        Me.GroupBox15.TabStop = False
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton13.TabIndex = 288
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "No"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton14.TabIndex = 287
        Me.RadioButton14.Text = "Yes"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'TextBox74
        '
        Me.TextBox74.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox74.Location = New System.Drawing.Point(182, 278)
        Me.TextBox74.MaxLength = 250
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(64, 20)
        Me.TextBox74.TabIndex = 341
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(16, 203)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(141, 13)
        Me.Label150.TabIndex = 451
        Me.Label150.Text = "194. Redemption Frequency"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Location = New System.Drawing.Point(16, 261)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(115, 13)
        Me.Label169.TabIndex = 338
        Me.Label169.Text = "197. Side Pocket Rate"
        '
        'TextBox75
        '
        Me.TextBox75.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox75.Location = New System.Drawing.Point(182, 258)
        Me.TextBox75.MaxLength = 250
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(64, 20)
        Me.TextBox75.TabIndex = 339
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton15)
        Me.GroupBox16.Controls.Add(Me.RadioButton16)
        Me.GroupBox16.Location = New System.Drawing.Point(213, 393)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox16.TabIndex = 466
        Me.GroupBox16.TabStop = False
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton15.TabIndex = 288
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "No"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton16.TabIndex = 287
        Me.RadioButton16.Text = "Yes"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label119.Location = New System.Drawing.Point(334, 101)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(15, 13)
        Me.Label119.TabIndex = 467
        Me.Label119.Text = "%"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(16, 405)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(174, 13)
        Me.Label154.TabIndex = 465
        Me.Label154.Text = "205. LiquidityTerms Pref. Treatment"
        '
        'TextBox67
        '
        Me.TextBox67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox67.Location = New System.Drawing.Point(464, 174)
        Me.TextBox67.MaxLength = 250
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(64, 20)
        Me.TextBox67.TabIndex = 455
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label307.Location = New System.Drawing.Point(710, 81)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(15, 13)
        Me.Label307.TabIndex = 483
        Me.Label307.Text = "%"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"D for ""Daily""", "W for ""Weekly""", "F for ""Fortnightly""", "M for ""Monthly""", "Q for ""Quarterly""", "H for ""Half-yearly""", "Y for ""Yearly""", "O for ""Other""", "N for ""None"""})
        Me.ComboBox4.Location = New System.Drawing.Point(195, 200)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(115, 21)
        Me.ComboBox4.TabIndex = 452
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label344.ForeColor = System.Drawing.Color.Maroon
        Me.Label344.Location = New System.Drawing.Point(16, 434)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(433, 13)
        Me.Label344.TabIndex = 483
        Me.Label344.Text = "Breakdown of the ownership of units in the AIF by investor group (208-209)"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(321, 203)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(133, 13)
        Me.Label152.TabIndex = 454
        Me.Label152.Text = "196. LockUp Period (days)"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label308.Location = New System.Drawing.Point(710, 61)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(15, 13)
        Me.Label308.TabIndex = 482
        Me.Label308.Text = "%"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(322, 177)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(126, 13)
        Me.Label151.TabIndex = 453
        Me.Label151.Text = "195. Notice Period (days)"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label120.Location = New System.Drawing.Point(334, 81)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(15, 13)
        Me.Label120.TabIndex = 466
        Me.Label120.Text = "%"
        '
        'TextBox59
        '
        Me.TextBox59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox59.Location = New System.Drawing.Point(650, 98)
        Me.TextBox59.MaxLength = 250
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(54, 20)
        Me.TextBox59.TabIndex = 481
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label341.ForeColor = System.Drawing.Color.Maroon
        Me.Label341.Location = New System.Drawing.Point(392, 36)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(202, 13)
        Me.Label341.TabIndex = 481
        Me.Label341.Text = "Investor Liquidity Profile (186-192)"
        '
        'TextBox60
        '
        Me.TextBox60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox60.Location = New System.Drawing.Point(650, 78)
        Me.TextBox60.MaxLength = 250
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(54, 20)
        Me.TextBox60.TabIndex = 480
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label279.Location = New System.Drawing.Point(334, 61)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(15, 13)
        Me.Label279.TabIndex = 465
        Me.Label279.Text = "%"
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox61.Location = New System.Drawing.Point(650, 58)
        Me.TextBox61.MaxLength = 250
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(54, 20)
        Me.TextBox61.TabIndex = 479
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label339.ForeColor = System.Drawing.Color.Maroon
        Me.Label339.Location = New System.Drawing.Point(16, 36)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(203, 13)
        Me.Label339.TabIndex = 480
        Me.Label339.Text = "Portfolio Liquidity Profile (178-185)"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label117.Location = New System.Drawing.Point(522, 121)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(15, 13)
        Me.Label117.TabIndex = 478
        Me.Label117.Text = "%"
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox51.Location = New System.Drawing.Point(274, 118)
        Me.TextBox51.MaxLength = 250
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(75, 20)
        Me.TextBox51.TabIndex = 464
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label118.Location = New System.Drawing.Point(522, 101)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(15, 13)
        Me.Label118.TabIndex = 477
        Me.Label118.Text = "%"
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Navy
        Me.Label111.Location = New System.Drawing.Point(16, 11)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(109, 13)
        Me.Label111.TabIndex = 479
        Me.Label111.Text = "3. Liquidity Profile"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label133.Location = New System.Drawing.Point(522, 81)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(15, 13)
        Me.Label133.TabIndex = 476
        Me.Label133.Text = "%"
        '
        'TextBox52
        '
        Me.TextBox52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox52.Location = New System.Drawing.Point(274, 98)
        Me.TextBox52.MaxLength = 250
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(54, 20)
        Me.TextBox52.TabIndex = 463
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label134.Location = New System.Drawing.Point(522, 61)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(15, 13)
        Me.Label134.TabIndex = 475
        Me.Label134.Text = "%"
        '
        'TextBox63
        '
        Me.TextBox63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox63.Location = New System.Drawing.Point(466, 118)
        Me.TextBox63.MaxLength = 250
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(53, 20)
        Me.TextBox63.TabIndex = 474
        '
        'TextBox53
        '
        Me.TextBox53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox53.Location = New System.Drawing.Point(274, 78)
        Me.TextBox53.MaxLength = 250
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(54, 20)
        Me.TextBox53.TabIndex = 462
        '
        'TextBox64
        '
        Me.TextBox64.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox64.Location = New System.Drawing.Point(466, 98)
        Me.TextBox64.MaxLength = 250
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(53, 20)
        Me.TextBox64.TabIndex = 473
        '
        'GridRiskGroups
        '
        Me.GridRiskGroups.AllowUserToAddRows = False
        Me.GridRiskGroups.AllowUserToDeleteRows = False
        Me.GridRiskGroups.AllowUserToOrderColumns = True
        Me.GridRiskGroups.AllowUserToResizeRows = False
        Me.GridRiskGroups.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle281.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle281.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle281.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle281.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle281.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle281.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle281.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskGroups.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle281
        Me.GridRiskGroups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRiskGroups.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiskGroupsID, Me.RiskGroupsType, Me.RiskGroupsRate, Me.RiskGroupsEdit, Me.RiskGroupsDelete})
        DataGridViewCellStyle282.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle282.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle282.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle282.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle282.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle282.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle282.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRiskGroups.DefaultCellStyle = DataGridViewCellStyle282
        Me.GridRiskGroups.Location = New System.Drawing.Point(19, 477)
        Me.GridRiskGroups.MultiSelect = False
        Me.GridRiskGroups.Name = "GridRiskGroups"
        Me.GridRiskGroups.ReadOnly = True

    End Sub

End Class
