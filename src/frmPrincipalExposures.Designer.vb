<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipalExposures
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtBIC = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtLEI = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(546, 323)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 24)
        Me.cmdCancel.TabIndex = 312
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(467, 323)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK.TabIndex = 311
        Me.cmdOK.Text = "Update"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ComboBox2.Location = New System.Drawing.Point(194, 21)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(53, 21)
        Me.ComboBox2.TabIndex = 316
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 315
        Me.Label11.Text = "94. Ranking"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"SEC for Securities", "DER for Derivatives", "CIU for Collective Investment unit", "PHY for Physical", "OTH for Other assets", "NTA for No assets to report"})
        Me.ComboBox1.Location = New System.Drawing.Point(194, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(158, 21)
        Me.ComboBox1.TabIndex = 318
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 317
        Me.Label1.Text = "95. Asset Macro Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 319
        Me.Label2.Text = "96. Sub Asset Type"
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"SEC_CSH_CODP for Certificates of deposit", "SEC_CSH_COMP for Commercial papers", "SEC_CSH_OTHD for Other deposits", "SEC_CSH_OTHC for Other cash and cash equivalents (excluding government securiti" & _
                        "es)", "SEC_LEQ_IFIN for Listed equities issued by financial institutions", "SEC_LEQ_OTHR for Other listed equity", "SEC_UEQ_UEQY for Unlisted equities", "SEC_CPN_INVG for Corporate bonds not issued by financial institutions-Investme" & _
                        "nt grade", "SEC_CPN_NIVG for Corporate bonds not issued by financial institutions-Non-investment grade", "SEC_CPI_INVG for Corporate bonds issued by financial institutions-Investment gr" & _
                        "ade", "SEC_CPI_NIVG for Corporate bonds issued by financial institutions-Non-investment grade", "SEC_SBD_EUBY for EU bonds with a 0-1 year term to maturity", "SEC_SBD_EUBM for EU bonds with a 1+ year term to maturity", "SEC_SBD_NOGY for N" & _
                        "on-G10 bonds with a 0-1 year term to maturity", "SEC_SBD_NOGM for Non-G10 bonds with a 1+ year term to maturity", "SEC_SBD_EUGY for G10 non EU bonds with a 0-1 year term to maturity", "SEC_SBD_EUGM for G10" & _
                        " non EU bonds with a 1+ year term to maturity", "SEC_MBN_MNPL for Municipal bonds", "SEC_CBN_INVG for Convertible bonds not issued by financial institutions-Investment grade", "SEC_CBN_NIVG for Convertible bonds not issued by financial in" & _
                        "stitutionsNon-investment grade", "SEC_CBI_INVG for Convertible bonds issued by financial institutionsInvestment grade", "SEC_CBI_NIVG for Convertible bonds issued by financial institutions-Non-investment " & _
                        "grade", "SEC_LON_LEVL for Leveraged loans", "SEC_LON_OTHL for Other loans", "SEC_SSP_SABS for ABS", "SEC_SSP_RMBS for RMBS", "SEC_SSP_CMBS for CMBS", "SEC_SSP_AMBS for Agency MBS", "SEC_SSP_ABCP for ABCP", "SEC_SSP_CDO" & _
                        "C for CDO/CLO", "SEC_SSP_STRC for Structured certificates", "SEC_SSP_SETP for ETP", "SEC_SSP_OTHS for Other Structured/securitised products", "DER_EQD_FINI for Equity derivatives related to financial institutions", "DER_EQD_" & _
                        "OTHD for Other equity derivatives", "DER_FID_FIXI for Fixed income derivatives", "DER_CDS_SNFI for Single name financial CDS", "DER_CDS_SNSO for Single name sovereign CDS", "DER_CDS_SNOT for Single name other CDS", "DER_CDS_IND" & _
                        "X for Index CDS", "DER_CDS_EXOT for Exotic (incl. credit default tranche)", "DER_CDS_OTHR for Other CDS", "DER_FEX_INVT for Foreign exchange (for investment purposes)", "DER_FEX_HEDG for Foreign exchange (for hedging purposes)", "DER_IR" & _
                        "D_INTR for Interest rate derivatives", "DER_CTY_ECOL for Energy/Crude oil", "DER_CTY_ENNG for Energy/Natural gas", "DER_CTY_ENPW for Energy/Power", "DER_CTY_ENOT for Energy/Other", "DER_CTY_PMGD for Precious metals/Gold " & _
                        "", "DER_CTY_PMOT for Precious metals/Other ", "DER_CTY_OTIM for Other commodities/Industrial metals", "DER_CTY_OTLS for Other commodities/Livestock", "DER_CTY_OTAP for Other commodities/Agricultural products", "DER_CTY_OTHR for Other comm" & _
                        "odities/Other", "DER_OTH_OTHR for Other derivatives", "PHY_RES_RESL for Residential real estate", "PHY_RES_COML for Commercial real estate", "PHY_RES_OTHR for Other real estate", "PHY_CTY_PCTY for Physical: Commodities", "PHY_TIM_PTIM f" & _
                        "or Physical: Timber", "PHY_ART_PART for Physical: Art and collectables", "PHY_TPT_PTPT for Physical: Transportation assets", "PHY_OTH_OTHR for Physical: Other", "CIU_OAM_MMFC for Investment in CIU operated/managed by the AIFM-Mone" & _
                        "y Market Funds and cash management CIU", "CIU_OAM_AETF for Investment in CIU operated/managed by the AIFM-ETF", "CIU_OAM_OTHR for Investment in CIU operated/managed by the AIFM-Other CIU", "CIU_NAM_MMFC for Investment in CIU n" & _
                        "ot operated/managed by the AIFM-Money Market Funds and cash management CIU", "CIU_NAM_AETF for Investment in CIU not operated/managed by the AIFM-ETF", "CIU_NAM_OTHR for Investment in CIU not operated/managed by the AIFM-Other CI" & _
                        "U", "OTH_OTH_OTHR for Total Other", "NTA_NTA_NOTA for N/A"})
        Me.ComboBox3.Location = New System.Drawing.Point(194, 104)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(419, 21)
        Me.ComboBox3.TabIndex = 320
        '
        'ComboBox4
        '
        Me.ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"L for long", "S for short"})
        Me.ComboBox4.Location = New System.Drawing.Point(194, 131)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(94, 21)
        Me.ComboBox4.TabIndex = 329
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 328
        Me.Label3.Text = "97. Position Type"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(194, 188)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox2.TabIndex = 385
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.Location = New System.Drawing.Point(19, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 13)
        Me.Label7.TabIndex = 383
        Me.Label7.Text = "99. Aggregated Value Percentage"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 13)
        Me.Label4.TabIndex = 382
        Me.Label4.Text = "98. Aggregated Value Amount"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(19, 223)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(157, 13)
        Me.Label80.TabIndex = 386
        Me.Label80.Text = "Counterparty Identification"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(21, 303)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 13)
        Me.Label30.TabIndex = 392
        Me.Label30.Text = "102. BIC Code"
        '
        'txtBIC
        '
        Me.txtBIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBIC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtBIC.Location = New System.Drawing.Point(194, 296)
        Me.txtBIC.MaxLength = 11
        Me.txtBIC.Name = "txtBIC"
        Me.txtBIC.Size = New System.Drawing.Size(269, 20)
        Me.txtBIC.TabIndex = 391
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(21, 277)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 13)
        Me.Label29.TabIndex = 390
        Me.Label29.Text = "101. LEI Code"
        '
        'txtLEI
        '
        Me.txtLEI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLEI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLEI.Location = New System.Drawing.Point(194, 270)
        Me.txtLEI.MaxLength = 20
        Me.txtLEI.Name = "txtLEI"
        Me.txtLEI.Size = New System.Drawing.Size(269, 20)
        Me.txtLEI.TabIndex = 389
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 388
        Me.Label5.Text = "100. Name"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtName.Location = New System.Drawing.Point(194, 244)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(419, 20)
        Me.txtName.TabIndex = 387
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(194, 158)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(94, 20)
        Me.TextBox1.TabIndex = 393
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(19, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(258, 13)
        Me.Label6.TabIndex = 394
        Me.Label6.Text = "If Asset Macro Type is different from ""NTA"":"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.Location = New System.Drawing.Point(294, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 395
        Me.Label12.Text = "%"
        '
        'frmPrincipalExposures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(631, 359)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtBIC)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtLEI)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPrincipalExposures"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Principal Exposures"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtBIC As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtLEI As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class
