<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIndAssetExp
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(577, 236)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 24)
        Me.cmdCancel.TabIndex = 312
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(498, 236)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK.TabIndex = 311
        Me.cmdOK.Text = "Update"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 246)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 339
        Me.Label1.Text = "0"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"SEC_CSH_CODP for Certificates of deposit", "SEC_CSH_COMP for Commercial papers", "SEC_CSH_OTHD for Other deposits", "SEC_CSH_OTHC for Other cash and cash equivalents (excluding government securitie" & _
                        "s)", "SEC_LEQ_IFIN for Listed equities issued by financial institutions", "SEC_LEQ_OTHR for Other listed equity", "SEC_UEQ_UEQY for Unlisted equities", "SEC_CPN_INVG for Corporate bonds not issued by financial institutions-Investment gra" & _
                        "de", "SEC_CPN_NIVG for Corporate bonds not issued by financial institutions-Non-inv" & _
                        "estment grade", "SEC_CPI_INVG for Corporate bonds issued by financial institutions-Investment gr" & _
                        "ade", "SEC_CPI_NIVG for Corporate bonds issued by financial institutions-Non-investment g" & _
                        "rade", "SEC_SBD_EUBY for EU bonds with a 0-1 year term to maturity", "SEC_SBD_EUBM for EU bonds with a 1+ year term to maturity", "SEC_SBD_NOGY for Non-G10 bonds with a 0-1 year term to maturity", "SEC_SBD_NOGM for Non-G1" & _
                        "0 bonds with a 1+ year term to maturity", "SEC_SBD_EUGY for G10 non EU bonds with a 0-1 year term to maturity", "SEC_SBD_EUGM for G10 non EU bonds with a 1+ year term to maturity", "SEC_MBN_MNPL for Municipal bonds", "SEC_CBN_INVG for Convertible bonds not iss" & _
                        "ued by financial institutions-Investment grade", "SEC_CBN_NIVG for Convertible bonds not issued by financial institutionsNon-i" & _
                        "nvestment grade", "SEC_CBI_INVG for Convertible bonds issued by financial institutionsInvestment gr" & _
                        "ade", "SEC_CBI_NIVG for Convertible bonds issued by financial institutions-Non-inves" & _
                        "tment grade", "SEC_LON_LEVL for Leveraged loans", "SEC_LON_OTHL for Other loans", "SEC_SSP_SABS for ABS", "SEC_SSP_RMBS for RMBS", "SEC_SSP_CMBS for CMBS", "SEC_SSP_AMBS for Agenc" & _
                        "y MBS", "SEC_SSP_ABCP for ABCP", "SEC_SSP_CDOC for CDO/CLO", "SEC_SSP_STRC for Structured certificates", "SEC_SSP_SETP for ETP", "SEC_SSP_OTHS for Other Structured/securitised products", "DER_EQD_FINI for Equity derivati" & _
                        "ves related to financial institutions", "DER_EQD_OTHD for Other equity derivatives", "DER_FID_FIXI for Fixed income derivatives", "DER_CDS_SNFI for Single name financial CDS", "DER_CDS_SNSO for Single name sovereign CDS", "DER_CDS_SNOT for Single na" & _
                        "me other CDS", "DER_CDS_INDX for Index CDS", "DER_CDS_EXOT for Exotic (incl. credit default tranche)", "DER_CDS_OTHR for Other CDS", "DER_FEX_INVT for Foreign exchange (for investment purposes)", "DER_FEX_HEDG for Foreign exchange (for" & _
                        " hedging purposes)", "DER_IRD_INTR for Interest rate derivatives", "DER_CTY_ECOL for Energy/Crude oil", "DER_CTY_ENNG for Energy/Natural gas", "DER_CTY_ENPW for Energy/Power", "DER_CTY_ENOT for Energy/Other", "DER_CTY_PMGD for Precious meta" & _
                        "ls/Gold ", "DER_CTY_PMOT for Precious metals/Other ", "DER_CTY_OTIM for Other commodities/Industrial metals", "DER_CTY_OTLS for Other commodities/Livestock", "DER_CTY_OTAP for Other commodities/Agricultur" & _
                        "al products", "DER_CTY_OTHR for Other commodities/Other", "DER_OTH_OTHR for Other derivatives", "PHY_RES_RESL for Residential real estate", "PHY_RES_COML for Commercial real estate", "PHY_RES_OTHR for Other real estate", "PHY_CTY_PCTY for Phy" & _
                        "sical: Commodities", "PHY_TIM_PTIM for Physical: Timber", "PHY_ART_PART for Physical: Art and collectables", "PHY_TPT_PTPT for Physical: Transportation assets", "PHY_OTH_OTHR for Physical: Other", "CIU_OAM_MMFC for Investment in CIU operated/mana" & _
                        "ged by the AIFM-Money Market Funds and cash management CIU", "CIU_OAM_AETF for Investment in CIU operated/managed by the AIFM-ETF", "CIU_OAM_OTHR for Investment in CIU operated/managed by the AIFM-Other CIU", "CIU_NAM_MMF" & _
                        "C for Investment in CIU not operated/managed by the AIFM-Money Market Funds and" & _
                        " cash management CIU", "CIU_NAM_AETF for Investment in CIU not operated/managed by the AIFM-ETF", "CIU_NAM_OTHR for Investment in CIU not operated/managed by the AIFM-Other CIU", "OTH_OTH_OTHR for Total Other"})
        Me.ComboBox1.Location = New System.Drawing.Point(130, 30)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(515, 21)
        Me.ComboBox1.TabIndex = 341
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 13)
        Me.Label2.TabIndex = 340
        Me.Label2.Text = "121. Sub Asset Type"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Location = New System.Drawing.Point(130, 98)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(94, 20)
        Me.TextBox2.TabIndex = 383
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 101)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 382
        Me.Label7.Text = "122. Gross Value"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Location = New System.Drawing.Point(130, 161)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(94, 20)
        Me.TextBox1.TabIndex = 385
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 384
        Me.Label3.Text = "123. Long Value"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox3.Location = New System.Drawing.Point(130, 187)
        Me.TextBox3.MaxLength = 0
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(94, 20)
        Me.TextBox3.TabIndex = 387
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 190)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 386
        Me.Label4.Text = "124. Short Value"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 71)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(477, 13)
        Me.Label18.TabIndex = 388
        Me.Label18.Text = "For Asset sub types ""DER_FEX_INVT"", ""DER_FEX_HEDG"" and ""DER_IRD_INTR"""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(556, 13)
        Me.Label5.TabIndex = 389
        Me.Label5.Text = "For Asset sub types different from ""DER_FEX_INVT"", ""DER_FEX_HEDG"" and ""DER_IRD_INT" & _
            "R"""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.Location = New System.Drawing.Point(256, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(242, 13)
        Me.Label6.TabIndex = 390
        Me.Label6.Text = "Should be reported under field 96 with field 97 ""L"""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label8.Location = New System.Drawing.Point(253, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(243, 13)
        Me.Label8.TabIndex = 391
        Me.Label8.Text = "Should be reported under field 96 with field 97 ""S"""
        '
        'frmIndAssetExp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 272)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmIndAssetExp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asset Type Exposure"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
