<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstruments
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
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblRank = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(623, 172)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 24)
        Me.cmdCancel.TabIndex = 26
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(544, 172)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK.TabIndex = 25
        Me.cmdOK.Text = "Update"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(171, 83)
        Me.TextBox2.MaxLength = 0
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(182, 20)
        Me.TextBox2.TabIndex = 307
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"SEC_CSH_CODP for Certificates of deposit", "SEC_CSH_COMP for Commercial papers", "SEC_CSH_OTHD for Other deposits", "SEC_CSH_OTHC for Other cash and cash equivalents (excluding government securities)", "SEC_LEQ_IFIN for Listed equities issued by financial institutions", "SEC_LEQ_OTHR for Other listed equity", "SEC_UEQ_UEQY for Unlisted equities", "SEC_CPN_INVG for Corporate bonds not issued by financial institutions-Investment grad" & _
                        "e", "SEC_CPN_NIVG for Corporate bonds not issued by financial institutions-Non-investment grade", "SEC_CPI_INVG for Corporate bonds issued by financial institutions-Investment grade", "SEC_CPI_NIVG for Corporate bonds issued by financial institutions-Non-investment grade", "SEC_SBD_EUBY for EU bonds with a 0-1 year term to maturity", "SEC_SBD_EUBM for EU bonds with a 1+ year term to maturity", "SEC_SBD_NOGY for Non-G10 bonds with a 0-1 year term to maturity", "SEC_SBD_NOGM for Non-G10 bonds with a 1+ year term to maturity", "SEC_SBD_EUGY for G10 non EU bonds wi" & _
                        "th a 0-1 year term to maturity", "SEC_SBD_EUGM for G10 non EU bonds with a 1+ year term to maturity", "SEC_MBN_MNPL for Municipal bonds", "SEC_CBN_INVG for Convertible bonds not issued by financial institutions-Investment grade", "SEC_CBN_NIVG for Convertible bonds not issued by financial institutionsNon-investment grade", "SEC_CBI_INVG for Convertible bonds issued by financial institutionsInvestment grade", "SEC_CBI_NIVG for Convertible bonds issued by financial institutions-Non-investment grade", "SEC_LON_LEVL for Leveraged lo" & _
                        "ans", "SEC_LON_OTHL for Other loans", "SEC_SSP_SABS for ABS", "SEC_SSP_RMBS for RMBS", "SEC_SSP_CMBS for CMBS", "SEC_SSP_AMBS for Agency MBS", "SEC_SSP_ABCP for ABCP", "SEC_SSP_CDOC for CDO/CLO", "SEC_SSP_STRC for Structured certificates", "SEC_SSP_SETP for ETP", "SEC_SSP_OTHS for Other Structured/securitised products", "DER_EQD_FINI for Equity derivatives related to financial institutions", "DER_EQD_OTHD for Other equity derivatives", "DER_FID_FIXI for Fixed income derivatives", "DER_CDS_SNFI for Single nam" & _
                        "e financial CDS", "DER_CDS_SNSO for Single name sovereign CDS", "DER_CDS_SNOT for Single name other CDS", "DER_CDS_INDX for Index CDS", "DER_CDS_EXOT for Exotic (incl. credit default tranche)", "DER_CDS_OTHR for Other CDS", "DER_FEX_INVT for Foreign exchange (for investment purposes)", "DER_FEX_HEDG for Foreign exchange (for hedging purposes)", "DER_IRD_INTR for Interest rate derivatives", "DER_CTY_ECOL for Energy/Crude oil", "DER_CTY_ENNG for Energy/Natural gas", "DER_CTY_ENPW for Ene" & _
                        "rgy/Power", "DER_CTY_ENOT for Energy/Other", "DER_CTY_PMGD for Precious metals/Gold ", "DER_CTY_PMOT for Precious metals/Other ", "DER_CTY_OTIM for Other commodities/Industrial metals", "DER_CTY_OTLS for Other commodities/Livestock", "DER_CTY_OTAP for Other commodities/Agricultural products", "DER_CTY_OTHR for Other commodities/Other", "DER_OTH_OTHR for Other derivatives", "PHY_RES_RESL for Residential real estate", "PHY_RES_COML for Commercial real estate", "PHY_RES_OTHR for Other real " & _
                        "estate", "PHY_CTY_PCTY for Physical: Commodities", "PHY_TIM_PTIM for Physical: Timber", "PHY_ART_PART for Physical: Art and collectables", "PHY_TPT_PTPT for Physical: Transportation assets", "PHY_OTH_OTHR for Physical: Other", "CIU_OAM_MMFC for Investment in CIU operated/managed by the AIFM-Money Market Funds and cash management CIU", "CIU_OAM_AETF for Investment in CIU operated/managed by the AIFM-ETF", "CIU_OAM_OTHR for Investment in CIU operated/managed by the AIFM-Other CIU", "CIU_NAM_MMF" & _
                        "C for Investment in CIU not operated/managed by the AIFM-Money Market Funds and cash management CIU", "CIU_NAM_AETF for Investment in CIU not operated/managed by the AIFM-ETF", "CIU_NAM_OTHR for Investment in CIU not operated/managed by the AIFM-Other CIU", "OTH_OTH_OTHR for Total Other", "NTA_NTA_NOTA for N/A"})
        Me.ComboBox1.Location = New System.Drawing.Point(171, 47)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(525, 21)
        Me.ComboBox1.TabIndex = 305
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBox2.Location = New System.Drawing.Point(244, 12)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(53, 21)
        Me.ComboBox2.TabIndex = 304
        Me.ComboBox2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 303
        Me.Label3.Text = "32. Value in Euro"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = "31. Sub Asset Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 300
        Me.Label11.Text = "30. Ranking"
        '
        'lblRank
        '
        Me.lblRank.AutoSize = True
        Me.lblRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lblRank.Location = New System.Drawing.Point(168, 15)
        Me.lblRank.Name = "lblRank"
        Me.lblRank.Size = New System.Drawing.Size(14, 13)
        Me.lblRank.TabIndex = 308
        Me.lblRank.Text = "0"
        '
        'frmInstruments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 208)
        Me.Controls.Add(Me.lblRank)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmInstruments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Principal Instruments"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblRank As System.Windows.Forms.Label
End Class
