Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMarkets.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.GridMarkets.RowHeadersVisible = False
        Me.GridMarkets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMarkets.Size = New System.Drawing.Size(644, 97)
        Me.GridMarkets.TabIndex = 373
        '
        'MkRanking
        '
        Me.MkRanking.HeaderText = "Ranking"
        Me.MkRanking.Name = "MkRanking"
        Me.MkRanking.ReadOnly = True
        Me.MkRanking.Width = 80
        '
        'MkType
        '
        Me.MkType.HeaderText = "Market Code Type"
        Me.MkType.Name = "MkType"
        Me.MkType.ReadOnly = True
        Me.MkType.Width = 130
        '
        'MkCode
        '
        Me.MkCode.HeaderText = "Market Code"
        Me.MkCode.Name = "MkCode"
        Me.MkCode.ReadOnly = True
        '
        'MkValue
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle34.Format = "N0"
        DataGridViewCellStyle34.NullValue = Nothing
        Me.MkValue.DefaultCellStyle = DataGridViewCellStyle34
        Me.MkValue.HeaderText = "Value"
        Me.MkValue.Name = "MkValue"
        Me.MkValue.ReadOnly = True
        Me.MkValue.Width = 150
        '
        'MkEdit
        '
        Me.MkEdit.HeaderText = ""
        Me.MkEdit.Name = "MkEdit"
        Me.MkEdit.ReadOnly = True
        Me.MkEdit.Width = 60
        '
        'MkDelete
        '
        Me.MkDelete.HeaderText = ""
        Me.MkDelete.Name = "MkDelete"
        Me.MkDelete.ReadOnly = True
        Me.MkDelete.Width = 60
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label338)
        Me.TabPage3.Controls.Add(Me.Label337)
        Me.TabPage3.Controls.Add(Me.Label336)
        Me.TabPage3.Controls.Add(Me.Label335)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.GridIndInfluence)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.Button12)
        Me.TabPage3.Controls.Add(Me.GridIndCurrExp)
        Me.TabPage3.Controls.Add(Me.GridIndAssetTurn)
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Controls.Add(Me.GridIndAssetExp)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(898, 700)
        Me.TabPage3.TabIndex = 10
        Me.TabPage3.Text = "Individual Info"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label338.ForeColor = System.Drawing.Color.Maroon
        Me.Label338.Location = New System.Drawing.Point(15, 527)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(563, 13)
        Me.Label338.TabIndex = 432
        Me.Label338.Text = "Dominant Influence [see Article 1 of Directive 83/349/EEC] (For ""Private Equity f" & _
            "unds"") (131-136)"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label337.ForeColor = System.Drawing.Color.Maroon
        Me.Label337.Location = New System.Drawing.Point(15, 365)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(192, 13)
        Me.Label337.TabIndex = 431
        Me.Label337.Text = "Currency of Exposures (128-130)"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label336.ForeColor = System.Drawing.Color.Maroon
        Me.Label336.Location = New System.Drawing.Point(15, 217)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(425, 13)
        Me.Label336.TabIndex = 430
        Me.Label336.Text = "Value of turnover in each asset class over the reporting months (125-127)"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label335.ForeColor = System.Drawing.Color.Maroon
        Me.Label335.Location = New System.Drawing.Point(15, 58)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(475, 13)
        Me.Label335.TabIndex = 429
        Me.Label335.Text = "Individual Exposures and main categories of assets at the reporting date (121-124)" & _
            ""
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Navy
        Me.Label73.Location = New System.Drawing.Point(15, 34)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(262, 13)
        Me.Label73.TabIndex = 425
        Me.Label73.Text = "Instruments Traded and Individual Exposures"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Navy
        Me.Label74.Location = New System.Drawing.Point(15, 16)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(252, 13)
        Me.Label74.TabIndex = 424
        Me.Label74.Text = "AIF - Article 24(2) of Directive 2011/61/EU"
        '
        'GridIndInfluence
        '
        Me.GridIndInfluence.AllowUserToAddRows = False
        Me.GridIndInfluence.AllowUserToDeleteRows = False
        Me.GridIndInfluence.AllowUserToOrderColumns = True
        Me.GridIndInfluence.AllowUserToResizeRows = False
        Me.GridIndInfluence.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndInfluence.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle35
        Me.GridIndInfluence.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIndInfluence.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IndInfluenceID, Me.IndInfluenceName, Me.IndInfluenceBIC, Me.IndInfluenceLEI, Me.IndInfluenceTransType, Me.IndInfluenceDescription, Me.IndInfluenceVoting, Me.IndInfluenceEdit, Me.IndInfluenceDelete})
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIndInfluence.DefaultCellStyle = DataGridViewCellStyle36
        Me.GridIndInfluence.Location = New System.Drawing.Point(17, 562)
        Me.GridIndInfluence.MultiSelect = False
        Me.GridIndInfluence.Name = "GridIndInfluence"
        Me.GridIndInfluence.ReadOnly = True
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndInfluence.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.GridIndInfluence.RowHeadersVisible = False
        Me.GridIndInfluence.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIndInfluence.Size = New System.Drawing.Size(644, 117)
        Me.GridIndInfluence.TabIndex = 400
        '
        'IndInfluenceID
        '
        Me.IndInfluenceID.HeaderText = "ID"
        Me.IndInfluenceID.Name = "IndInfluenceID"
        Me.IndInfluenceID.ReadOnly = True
        Me.IndInfluenceID.Width = 40
        '
        'IndInfluenceName
        '
        Me.IndInfluenceName.HeaderText = "Entity Name"
        Me.IndInfluenceName.Name = "IndInfluenceName"
        Me.IndInfluenceName.ReadOnly = True
        '
        'IndInfluenceBIC
        '
        Me.IndInfluenceBIC.HeaderText = "BIC"
        Me.IndInfluenceBIC.Name = "IndInfluenceBIC"
        Me.IndInfluenceBIC.ReadOnly = True
        Me.IndInfluenceBIC.Width = 50
        '
        'IndInfluenceLEI
        '
        Me.IndInfluenceLEI.HeaderText = "LEI"
        Me.IndInfluenceLEI.Name = "IndInfluenceLEI"
        Me.IndInfluenceLEI.ReadOnly = True
        Me.IndInfluenceLEI.Width = 50
        '
        'IndInfluenceTransType
        '
        Me.IndInfluenceTransType.HeaderText = "TransType"
        Me.IndInfluenceTransType.Name = "IndInfluenceTransType"
        Me.IndInfluenceTransType.ReadOnly = True
        Me.IndInfluenceTransType.Width = 70
        '
        'IndInfluenceDescription
        '
        DataGridViewCellStyle38.NullValue = Nothing
        Me.IndInfluenceDescription.DefaultCellStyle = DataGridViewCellStyle38
        Me.IndInfluenceDescription.HeaderText = "Other Desciption"
        Me.IndInfluenceDescription.Name = "IndInfluenceDescription"
        Me.IndInfluenceDescription.ReadOnly = True
        Me.IndInfluenceDescription.Width = 120
        '
        'IndInfluenceVoting
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle39.Format = "N2"
        DataGridViewCellStyle39.NullValue = Nothing
        Me.IndInfluenceVoting.DefaultCellStyle = DataGridViewCellStyle39
        Me.IndInfluenceVoting.HeaderText = "Voting"
        Me.IndInfluenceVoting.Name = "IndInfluenceVoting"
        Me.IndInfluenceVoting.ReadOnly = True
        Me.IndInfluenceVoting.Width = 60
        '
        'IndInfluenceEdit
        '
        Me.IndInfluenceEdit.HeaderText = ""
        Me.IndInfluenceEdit.Name = "IndInfluenceEdit"
        Me.IndInfluenceEdit.ReadOnly = True
        Me.IndInfluenceEdit.Width = 60
        '
        'IndInfluenceDelete
        '
        Me.IndInfluenceDelete.HeaderText = ""
        Me.IndInfluenceDelete.Name = "IndInfluenceDelete"
        Me.IndInfluenceDelete.ReadOnly = True
        Me.IndInfluenceDelete.Width = 60
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(595, 535)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(66, 21)
        Me.Button13.TabIndex = 399
        Me.Button13.Text = "Add New"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(595, 373)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(66, 21)
        Me.Button12.TabIndex = 398
        Me.Button12.Text = "Add New"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'GridIndCurrExp
        '
        Me.GridIndCurrExp.AllowUserToAddRows = False
        Me.GridIndCurrExp.AllowUserToDeleteRows = False
        Me.GridIndCurrExp.AllowUserToOrderColumns = True
        Me.GridIndCurrExp.AllowUserToResizeRows = False
        Me.GridIndCurrExp.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndCurrExp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.GridIndCurrExp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIndCurrExp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IndCurrExpID, Me.IndCurrExpCurr, Me.IndCurrExpLong, Me.IndCurrExpShort, Me.IndCurrExpEdit, Me.IndCurrExpDelete})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIndCurrExp.DefaultCellStyle = DataGridViewCellStyle1
        Me.GridIndCurrExp.Location = New System.Drawing.Point(18, 400)
        Me.GridIndCurrExp.MultiSelect = False
        Me.GridIndCurrExp.Name = "GridIndCurrExp"
        Me.GridIndCurrExp.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndCurrExp.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridIndCurrExp.RowHeadersVisible = False
        Me.GridIndCurrExp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIndCurrExp.Size = New System.Drawing.Size(644, 111)
        Me.GridIndCurrExp.TabIndex = 397
        '
        'IndCurrExpID
        '
        Me.IndCurrExpID.HeaderText = "ID"
        Me.IndCurrExpID.Name = "IndCurrExpID"
        Me.IndCurrExpID.ReadOnly = True
        Me.IndCurrExpID.Width = 40
        '
        'IndCurrExpCurr
        '
        Me.IndCurrExpCurr.HeaderText = "Currency"
        Me.IndCurrExpCurr.Name = "IndCurrExpCurr"
        Me.IndCurrExpCurr.ReadOnly = True
        '
        'IndCurrExpLong
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.IndCurrExpLong.DefaultCellStyle = DataGridViewCellStyle3
        Me.IndCurrExpLong.HeaderText = "Long Value"
        Me.IndCurrExpLong.Name = "IndCurrExpLong"
        Me.IndCurrExpLong.ReadOnly = True
        '
        'IndCurrExpShort
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.IndCurrExpShort.DefaultCellStyle = DataGridViewCellStyle4
        Me.IndCurrExpShort.HeaderText = "Short Value"
        Me.IndCurrExpShort.Name = "IndCurrExpShort"
        Me.IndCurrExpShort.ReadOnly = True
        '
        'IndCurrExpEdit
        '
        Me.IndCurrExpEdit.HeaderText = ""
        Me.IndCurrExpEdit.Name = "IndCurrExpEdit"
        Me.IndCurrExpEdit.ReadOnly = True
        Me.IndCurrExpEdit.Width = 60
        '
        'IndCurrExpDelete
        '
        Me.IndCurrExpDelete.HeaderText = ""
        Me.IndCurrExpDelete.Name = "IndCurrExpDelete"
        Me.IndCurrExpDelete.ReadOnly = True
        Me.IndCurrExpDelete.Width = 60
        '
        'GridIndAssetTurn
        '
        Me.GridIndAssetTurn.AllowUserToAddRows = False
        Me.GridIndAssetTurn.AllowUserToDeleteRows = False
        Me.GridIndAssetTurn.AllowUserToOrderColumns = True
        Me.GridIndAssetTurn.AllowUserToResizeRows = False
        Me.GridIndAssetTurn.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndAssetTurn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridIndAssetTurn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIndAssetTurn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IndAssetTurnID, Me.IndAssetTurnType, Me.IndAssetTurnMarket, Me.IndAssetTurnNotional, Me.IndAssetTurnEdit, Me.IndAssetTurnDelete})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIndAssetTurn.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridIndAssetTurn.Location = New System.Drawing.Point(17, 246)
        Me.GridIndAssetTurn.MultiSelect = False
        Me.GridIndAssetTurn.Name = "GridIndAssetTurn"
        Me.GridIndAssetTurn.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndAssetTurn.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridIndAssetTurn.RowHeadersVisible = False
        Me.GridIndAssetTurn.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIndAssetTurn.Size = New System.Drawing.Size(644, 105)
        Me.GridIndAssetTurn.TabIndex = 396
        '
        'IndAssetTurnID
        '
        Me.IndAssetTurnID.HeaderText = "ID"
        Me.IndAssetTurnID.Name = "IndAssetTurnID"
        Me.IndAssetTurnID.ReadOnly = True
        Me.IndAssetTurnID.Width = 40
        '
        'IndAssetTurnType
        '
        Me.IndAssetTurnType.HeaderText = "Sub Ass Type"
        Me.IndAssetTurnType.Name = "IndAssetTurnType"
        Me.IndAssetTurnType.ReadOnly = True
        '
        'IndAssetTurnMarket
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.IndAssetTurnMarket.DefaultCellStyle = DataGridViewCellStyle8
        Me.IndAssetTurnMarket.HeaderText = "Market Value"
        Me.IndAssetTurnMarket.Name = "IndAssetTurnMarket"
        Me.IndAssetTurnMarket.ReadOnly = True
        '
        'IndAssetTurnNotional
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N0"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.IndAssetTurnNotional.DefaultCellStyle = DataGridViewCellStyle9
        Me.IndAssetTurnNotional.HeaderText = "Notional Value"
        Me.IndAssetTurnNotional.Name = "IndAssetTurnNotional"
        Me.IndAssetTurnNotional.ReadOnly = True
        '
        'IndAssetTurnEdit
        '
        Me.IndAssetTurnEdit.HeaderText = ""
        Me.IndAssetTurnEdit.Name = "IndAssetTurnEdit"
        Me.IndAssetTurnEdit.ReadOnly = True
        Me.IndAssetTurnEdit.Width = 60
        '
        'IndAssetTurnDelete
        '
        Me.IndAssetTurnDelete.HeaderText = ""
        Me.IndAssetTurnDelete.Name = "IndAssetTurnDelete"
        Me.IndAssetTurnDelete.ReadOnly = True
        Me.IndAssetTurnDelete.Width = 60
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(596, 217)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(66, 21)
        Me.Button11.TabIndex = 395
        Me.Button11.Text = "Add New"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'GridIndAssetExp
        '
        Me.GridIndAssetExp.AllowUserToAddRows = False
        Me.GridIndAssetExp.AllowUserToDeleteRows = False
        Me.GridIndAssetExp.AllowUserToOrderColumns = True
        Me.GridIndAssetExp.AllowUserToResizeRows = False
        Me.GridIndAssetExp.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndAssetExp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridIndAssetExp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridIndAssetExp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IndAssetExpID, Me.IndAssetExpType, Me.IndAssetExpGross, Me.IndAssetExpLong, Me.IndAssetExpShort, Me.IndAssetExpEdit, Me.IndAssetExpDelete})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridIndAssetExp.DefaultCellStyle = DataGridViewCellStyle11
        Me.GridIndAssetExp.Location = New System.Drawing.Point(17, 85)
        Me.GridIndAssetExp.MultiSelect = False
        Me.GridIndAssetExp.Name = "GridIndAssetExp"
        Me.GridIndAssetExp.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridIndAssetExp.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GridIndAssetExp.RowHeadersVisible = False
        Me.GridIndAssetExp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridIndAssetExp.Size = New System.Drawing.Size(644, 116)
        Me.GridIndAssetExp.TabIndex = 394
        '
        'IndAssetExpID
        '
        Me.IndAssetExpID.HeaderText = "ID"
        Me.IndAssetExpID.Name = "IndAssetExpID"
        Me.IndAssetExpID.ReadOnly = True
        Me.IndAssetExpID.Width = 40
        '
        'IndAssetExpType
        '
        Me.IndAssetExpType.HeaderText = "Sub Ass Type"
        Me.IndAssetExpType.Name = "IndAssetExpType"
        Me.IndAssetExpType.ReadOnly = True
        '
        'IndAssetExpGross
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N0"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.IndAssetExpGross.DefaultCellStyle = DataGridViewCellStyle13
        Me.IndAssetExpGross.HeaderText = "Gross Value"
        Me.IndAssetExpGross.Name = "IndAssetExpGross"
        Me.IndAssetExpGross.ReadOnly = True
        '
        'IndAssetExpLong
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.IndAssetExpLong.DefaultCellStyle = DataGridViewCellStyle14
        Me.IndAssetExpLong.HeaderText = "Long Value"
        Me.IndAssetExpLong.Name = "IndAssetExpLong"
        Me.IndAssetExpLong.ReadOnly = True
        '
        'IndAssetExpShort
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N0"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.IndAssetExpShort.DefaultCellStyle = DataGridViewCellStyle15
        Me.IndAssetExpShort.HeaderText = "Short Value"
        Me.IndAssetExpShort.Name = "IndAssetExpShort"
        Me.IndAssetExpShort.ReadOnly = True
        '
        'IndAssetExpEdit
        '
        Me.IndAssetExpEdit.HeaderText = ""
        Me.IndAssetExpEdit.Name = "IndAssetExpEdit"
        Me.IndAssetExpEdit.ReadOnly = True
        Me.IndAssetExpEdit.Width = 60
        '
        'IndAssetExpDelete
        '
        Me.IndAssetExpDelete.HeaderText = ""
        Me.IndAssetExpDelete.Name = "IndAssetExpDelete"
        Me.IndAssetExpDelete.ReadOnly = True
        Me.IndAssetExpDelete.Width = 60
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(595, 58)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(66, 21)
        Me.Button10.TabIndex = 393
        Me.Button10.Text = "Add New"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label287)
        Me.TabPage4.Controls.Add(Me.Label340)
        Me.TabPage4.Controls.Add(Me.Label112)
        Me.TabPage4.Controls.Add(Me.Label110)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label90)
        Me.TabPage4.Controls.Add(Me.GridRiskCCP)
        Me.TabPage4.Controls.Add(Me.Label85)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.Label84)
        Me.TabPage4.Controls.Add(Me.GroupBox32)
        Me.TabPage4.Controls.Add(Me.GroupBox31)
        Me.TabPage4.Controls.Add(Me.GroupBox30)
        Me.TabPage4.Controls.Add(Me.GroupBox29)
        Me.TabPage4.Controls.Add(Me.Label296)
        Me.TabPage4.Controls.Add(Me.Button17)
        Me.TabPage4.Controls.Add(Me.GridRiskCFE)
        Me.TabPage4.Controls.Add(Me.GridRiskFCE)
        Me.TabPage4.Controls.Add(Me.GridRiskMarket)
        Me.TabPage4.Controls.Add(Me.Button14)
        Me.TabPage4.Controls.Add(Me.Label83)
        Me.TabPage4.Controls.Add(Me.Label78)
        Me.TabPage4.Controls.Add(Me.Label81)
        Me.TabPage4.Controls.Add(Me.TextBox46)
        Me.TabPage4.Controls.Add(Me.Label80)
        Me.TabPage4.Controls.Add(Me.TextBox45)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.TextBox44)
        Me.TabPage4.Controls.Add(Me.Label114)
        Me.TabPage4.Controls.Add(Me.Label115)
        Me.TabPage4.Controls.Add(Me.TextBox30)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(898, 700)
        Me.TabPage4.TabIndex = 11
        Me.TabPage4.Text = "Individual 2"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label287.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label287.Location = New System.Drawing.Point(337, 60)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(131, 13)
        Me.Label287.TabIndex = 485
        Me.Label287.Text = "Enter NA for Not Available"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label340.ForeColor = System.Drawing.Color.Maroon
        Me.Label340.Location = New System.Drawing.Point(17, 565)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(414, 13)
        Me.Label340.TabIndex = 484
        Me.Label340.Text = "Direct clearing through central clearing counterparties (CCPs) (172-177)"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Maroon
        Me.Label112.Location = New System.Drawing.Point(21, 376)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(353, 13)
        Me.Label112.TabIndex = 482
        Me.Label112.Text = "Top Five Counterparty Exposures (excluding CCPs) (160-171)"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Maroon
        Me.Label110.Location = New System.Drawing.Point(17, 274)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(562, 13)
        Me.Label110.TabIndex = 481
        Me.Label110.Text = "Value of collateral and other credit support that the AIF has posted to all count" & _
            "erparties (157-159)"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Maroon
        Me.Label72.Location = New System.Drawing.Point(21, 192)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(254, 13)
        Me.Label72.TabIndex = 480
        Me.Label72.Text = "Trading and clearing mechanisms (148-156)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Maroon
        Me.Label71.Location = New System.Drawing.Point(21, 36)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(158, 13)
        Me.Label71.TabIndex = 479
        Me.Label71.Text = "Measure of risks (137-147)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Navy
        Me.Label70.Location = New System.Drawing.Point(21, 179)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(163, 13)
        Me.Label70.TabIndex = 478
        Me.Label70.Text = "2. Counterparty Risk Profile"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Navy
        Me.Label69.Location = New System.Drawing.Point(21, 23)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(130, 13)
        Me.Label69.TabIndex = 477
        Me.Label69.Text = "1. Market Risk Profile"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Navy
        Me.Label90.Location = New System.Drawing.Point(21, 10)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(132, 13)
        Me.Label90.TabIndex = 476
        Me.Label90.Text = "Risk Profile of the AIF"
        '
        'GridRiskCCP
        '
        Me.GridRiskCCP.AllowUserToAddRows = False
        Me.GridRiskCCP.AllowUserToDeleteRows = False
        Me.GridRiskCCP.AllowUserToOrderColumns = True
        Me.GridRiskCCP.AllowUserToResizeRows = False
        Me.GridRiskCCP.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskCCP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridRiskCCP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRiskCCP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiskCCPRanking, Me.RiskCCPFlag, Me.RiskCCPName, Me.RiskCCPBIC, Me.RiskCCPLEI, Me.RiskCCPValue, Me.RiskCCPEdit, Me.RiskCCPDelete})
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRiskCCP.DefaultCellStyle = DataGridViewCellStyle17
        Me.GridRiskCCP.Location = New System.Drawing.Point(20, 627)
        Me.GridRiskCCP.MultiSelect = False
        Me.GridRiskCCP.Name = "GridRiskCCP"
        Me.GridRiskCCP.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskCCP.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.GridRiskCCP.RowHeadersVisible = False
        Me.GridRiskCCP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRiskCCP.Size = New System.Drawing.Size(644, 66)
        Me.GridRiskCCP.TabIndex = 475
        '
        'RiskCCPRanking
        '
        Me.RiskCCPRanking.HeaderText = "Ranking"
        Me.RiskCCPRanking.Name = "RiskCCPRanking"
        Me.RiskCCPRanking.ReadOnly = True
        Me.RiskCCPRanking.Width = 60
        '
        'RiskCCPFlag
        '
        Me.RiskCCPFlag.HeaderText = "Flag"
        Me.RiskCCPFlag.Name = "RiskCCPFlag"
        Me.RiskCCPFlag.ReadOnly = True
        Me.RiskCCPFlag.Width = 50
        '
        'RiskCCPName
        '
        Me.RiskCCPName.HeaderText = "Entity Name"
        Me.RiskCCPName.Name = "RiskCCPName"
        Me.RiskCCPName.ReadOnly = True
        Me.RiskCCPName.Width = 130
        '
        'RiskCCPBIC
        '
        Me.RiskCCPBIC.HeaderText = "BIC"
        Me.RiskCCPBIC.Name = "RiskCCPBIC"
        Me.RiskCCPBIC.ReadOnly = True
        Me.RiskCCPBIC.Width = 90
        '
        'RiskCCPLEI
        '
        Me.RiskCCPLEI.HeaderText = "LEI"
        Me.RiskCCPLEI.Name = "RiskCCPLEI"
        Me.RiskCCPLEI.ReadOnly = True
        Me.RiskCCPLEI.Width = 90
        '
        'RiskCCPValue
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N0"
        DataGridViewCellStyle19.NullValue = Nothing
        Me.RiskCCPValue.DefaultCellStyle = DataGridViewCellStyle19
        Me.RiskCCPValue.HeaderText = "ExpValue"
        Me.RiskCCPValue.Name = "RiskCCPValue"
        Me.RiskCCPValue.ReadOnly = True
        Me.RiskCCPValue.Width = 70
        '
        'RiskCCPEdit
        '
        Me.RiskCCPEdit.HeaderText = ""
        Me.RiskCCPEdit.Name = "RiskCCPEdit"
        Me.RiskCCPEdit.ReadOnly = True
        Me.RiskCCPEdit.Width = 60
        '
        'RiskCCPDelete
        '
        Me.RiskCCPDelete.HeaderText = ""
        Me.RiskCCPDelete.Name = "RiskCCPDelete"
        Me.RiskCCPDelete.ReadOnly = True
        Me.RiskCCPDelete.Width = 60
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(17, 611)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(162, 13)
        Me.Label85.TabIndex = 474
        Me.Label85.Text = "173-177. CCP Exposures (Top 3)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton5)
        Me.GroupBox8.Controls.Add(Me.RadioButton6)
        Me.GroupBox8.Location = New System.Drawing.Point(205, 577)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox8.TabIndex = 473
        Me.GroupBox8.TabStop = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton5.TabIndex = 288
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "No"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton6.TabIndex = 287
        Me.RadioButton6.Text = "Yes"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(17, 589)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(186, 13)
        Me.Label84.TabIndex = 472
        Me.Label84.Text = "172. Clear Transactions Through CCP"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.Label99)
        Me.GroupBox32.Controls.Add(Me.TextBox37)
        Me.GroupBox32.Controls.Add(Me.Label300)
        Me.GroupBox32.Controls.Add(Me.Label98)
        Me.GroupBox32.Controls.Add(Me.Label305)
        Me.GroupBox32.Controls.Add(Me.TextBox39)
        Me.GroupBox32.Controls.Add(Me.Label301)
        Me.GroupBox32.Controls.Add(Me.TextBox38)
        Me.GroupBox32.Controls.Add(Me.Label97)
        Me.GroupBox32.Location = New System.Drawing.Point(545, 192)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(174, 79)
        Me.GroupBox32.TabIndex = 471
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Cleared Repos Rate (100%)"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(6, 17)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(78, 13)
        Me.Label99.TabIndex = 426
        Me.Label99.Text = "154. CCP Rate"
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox37.Location = New System.Drawing.Point(90, 14)
        Me.TextBox37.MaxLength = 250
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(54, 20)
        Me.TextBox37.TabIndex = 420
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label300.Location = New System.Drawing.Point(150, 17)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(15, 13)
        Me.Label300.TabIndex = 462
        Me.Label300.Text = "%"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(6, 37)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(68, 13)
        Me.Label98.TabIndex = 427
        Me.Label98.Text = "155. Bilateral"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label305.Location = New System.Drawing.Point(150, 59)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(15, 13)
        Me.Label305.TabIndex = 467
        Me.Label305.Text = "%"
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox39.Location = New System.Drawing.Point(90, 56)
        Me.TextBox39.MaxLength = 250
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(54, 20)
        Me.TextBox39.TabIndex = 424
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label301.Location = New System.Drawing.Point(150, 37)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(15, 13)
        Me.Label301.TabIndex = 466
        Me.Label301.Text = "%"
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox38.Location = New System.Drawing.Point(90, 34)
        Me.TextBox38.MaxLength = 250
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(54, 20)
        Me.TextBox38.TabIndex = 425
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(6, 59)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(67, 13)
        Me.Label97.TabIndex = 428
        Me.Label97.Text = "156. TriParty"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label101)
        Me.GroupBox31.Controls.Add(Me.TextBox35)
        Me.GroupBox31.Controls.Add(Me.Label299)
        Me.GroupBox31.Controls.Add(Me.Label100)
        Me.GroupBox31.Controls.Add(Me.TextBox36)
        Me.GroupBox31.Controls.Add(Me.Label302)
        Me.GroupBox31.Location = New System.Drawing.Point(387, 212)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(155, 59)
        Me.GroupBox31.TabIndex = 470
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Cleared Deriv. Rate (100%)"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(6, 16)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(52, 13)
        Me.Label101.TabIndex = 422
        Me.Label101.Text = "152. CCP"
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox35.Location = New System.Drawing.Point(81, 13)
        Me.TextBox35.MaxLength = 250
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(50, 20)
        Me.TextBox35.TabIndex = 415
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label299.Location = New System.Drawing.Point(137, 16)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(15, 13)
        Me.Label299.TabIndex = 461
        Me.Label299.Text = "%"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(6, 36)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(68, 13)
        Me.Label100.TabIndex = 423
        Me.Label100.Text = "153. Bilateral"
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox36.Location = New System.Drawing.Point(81, 33)
        Me.TextBox36.MaxLength = 250
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(50, 20)
        Me.TextBox36.TabIndex = 414
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label302.Location = New System.Drawing.Point(137, 36)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(15, 13)
        Me.Label302.TabIndex = 465
        Me.Label302.Text = "%"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label309)
        Me.GroupBox30.Controls.Add(Me.Label310)
        Me.GroupBox30.Controls.Add(Me.TextBox33)
        Me.GroupBox30.Controls.Add(Me.Label298)
        Me.GroupBox30.Controls.Add(Me.TextBox34)
        Me.GroupBox30.Controls.Add(Me.Label303)
        Me.GroupBox30.Location = New System.Drawing.Point(200, 213)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(181, 58)
        Me.GroupBox30.TabIndex = 469
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Traded Derivatives (Sum 100%)"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label309.Location = New System.Drawing.Point(6, 15)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(95, 13)
        Me.Label309.TabIndex = 418
        Me.Label309.Text = "150. Reg. Markets"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label310.Location = New System.Drawing.Point(6, 36)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(79, 13)
        Me.Label310.TabIndex = 419
        Me.Label310.Text = "151. OTC Rate"
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox33.Location = New System.Drawing.Point(107, 12)
        Me.TextBox33.MaxLength = 250
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(54, 20)
        Me.TextBox33.TabIndex = 421
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label298.Location = New System.Drawing.Point(167, 12)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(15, 13)
        Me.Label298.TabIndex = 460
        Me.Label298.Text = "%"
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox34.Location = New System.Drawing.Point(107, 33)
        Me.TextBox34.MaxLength = 250
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(54, 20)
        Me.TextBox34.TabIndex = 413
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label303.Location = New System.Drawing.Point(167, 36)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(15, 13)
        Me.Label303.TabIndex = 464
        Me.Label303.Text = "%"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label105)
        Me.GroupBox29.Controls.Add(Me.TextBox31)
        Me.GroupBox29.Controls.Add(Me.Label297)
        Me.GroupBox29.Controls.Add(Me.Label104)
        Me.GroupBox29.Controls.Add(Me.TextBox32)
        Me.GroupBox29.Controls.Add(Me.Label304)
        Me.GroupBox29.Location = New System.Drawing.Point(20, 212)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(174, 59)
        Me.GroupBox29.TabIndex = 468
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Traded Securities (Sum 100%)"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(6, 17)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(95, 13)
        Me.Label105.TabIndex = 416
        Me.Label105.Text = "148. Reg. Markets"
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox31.Location = New System.Drawing.Point(103, 13)
        Me.TextBox31.MaxLength = 250
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(52, 20)
        Me.TextBox31.TabIndex = 408
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label297.Location = New System.Drawing.Point(161, 16)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(15, 13)
        Me.Label297.TabIndex = 459
        Me.Label297.Text = "%"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(6, 38)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(79, 13)
        Me.Label104.TabIndex = 417
        Me.Label104.Text = "149. OTC Rate"
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox32.Location = New System.Drawing.Point(103, 35)
        Me.TextBox32.MaxLength = 250
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(52, 20)
        Me.TextBox32.TabIndex = 410
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label304.Location = New System.Drawing.Point(161, 41)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(15, 13)
        Me.Label304.TabIndex = 463
        Me.Label304.Text = "%"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label296.Location = New System.Drawing.Point(305, 60)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(15, 13)
        Me.Label296.TabIndex = 458
        Me.Label296.Text = "%"
        '
        'Button17
        '
        Me.Button17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button17.Location = New System.Drawing.Point(787, 660)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(73, 24)
        Me.Button17.TabIndex = 444
        Me.Button17.Text = "Update"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'GridRiskCFE
        '
        Me.GridRiskCFE.AllowUserToAddRows = False
        Me.GridRiskCFE.AllowUserToDeleteRows = False
        Me.GridRiskCFE.AllowUserToOrderColumns = True
        Me.GridRiskCFE.AllowUserToResizeRows = False
        Me.GridRiskCFE.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskCFE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.GridRiskCFE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRiskCFE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiskCFERanking, Me.RiskCFEFlag, Me.RiskCFEName, Me.RiskCFEBIC, Me.RiskCFELEI, Me.RiskCFERate, Me.RiskCFEEdit, Me.RiskCFEDelete})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridRiskCFE.DefaultCellStyle = DataGridViewCellStyle21
        Me.GridRiskCFE.Location = New System.Drawing.Point(24, 488)
        Me.GridRiskCFE.MultiSelect = False
        Me.GridRiskCFE.Name = "GridRiskCFE"
        Me.GridRiskCFE.ReadOnly = True
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskCFE.RowHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.GridRiskCFE.RowHeadersVisible = False
        Me.GridRiskCFE.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridRiskCFE.Size = New System.Drawing.Size(644, 67)
        Me.GridRiskCFE.TabIndex = 443
        '
        'RiskCFERanking
        '
        Me.RiskCFERanking.HeaderText = "Ranking"
        Me.RiskCFERanking.Name = "RiskCFERanking"
        Me.RiskCFERanking.ReadOnly = True
        Me.RiskCFERanking.Width = 60
        '
        'RiskCFEFlag
        '
        Me.RiskCFEFlag.HeaderText = "Flag"
        Me.RiskCFEFlag.Name = "RiskCFEFlag"
        Me.RiskCFEFlag.ReadOnly = True
        Me.RiskCFEFlag.Width = 50
        '
        'RiskCFEName
        '
        Me.RiskCFEName.HeaderText = "Entity Name"
        Me.RiskCFEName.Name = "RiskCFEName"
        Me.RiskCFEName.ReadOnly = True
        Me.RiskCFEName.Width = 130
        '
        'RiskCFEBIC
        '
        Me.RiskCFEBIC.HeaderText = "BIC"
        Me.RiskCFEBIC.Name = "RiskCFEBIC"
        Me.RiskCFEBIC.ReadOnly = True
        '
        'RiskCFELEI
        '
        Me.RiskCFELEI.HeaderText = "LEI"
        Me.RiskCFELEI.Name = "RiskCFELEI"
        Me.RiskCFELEI.ReadOnly = True
        '
        'RiskCFERate
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        DataGridViewCellStyle23.NullValue = Nothing
        Me.RiskCFERate.DefaultCellStyle = DataGridViewCellStyle23
        Me.RiskCFERate.HeaderText = "ExpRate"
        Me.RiskCFERate.Name = "RiskCFERate"
        Me.RiskCFERate.ReadOnly = True
        Me.RiskCFERate.Width = 60
        '
        'RiskCFEEdit
        '
        Me.RiskCFEEdit.HeaderText = ""
        Me.RiskCFEEdit.Name = "RiskCFEEdit"
        Me.RiskCFEEdit.ReadOnly = True
        Me.RiskCFEEdit.Width = 60
        '
        'RiskCFEDelete
        '
        Me.RiskCFEDelete.HeaderText = ""
        Me.RiskCFEDelete.Name = "RiskCFEDelete"
        Me.RiskCFEDelete.ReadOnly = True
        Me.RiskCFEDelete.Width = 60
        '
        'GridRiskFCE
        '
        Me.GridRiskFCE.AllowUserToAddRows = False
        Me.GridRiskFCE.AllowUserToDeleteRows = False
        Me.GridRiskFCE.AllowUserToOrderColumns = True
        Me.GridRiskFCE.AllowUserToResizeRows = False
        Me.GridRiskFCE.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridRiskFCE.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.GridRiskFCE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridRiskFCE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiskFCERanking, Me.RiskFCEFlag, Me.RiskFCEName, Me.RiskFCEBIC, Me.RiskFCELEI, Me.RiskFCERate, Me.RiskFCEEdit, Me.RiskFCEDelete})
    End Sub

End Class
