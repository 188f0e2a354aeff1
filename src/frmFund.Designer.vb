Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.GridAssumptions = New System.Windows.Forms.DataGridView()
        Me.AssQuestion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.AssDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.DtPicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DtPicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.DtPicker2 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GridPrimeBrokers = New System.Windows.Forms.DataGridView()
        Me.BrID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BrEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BrDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GridMaster = New System.Windows.Forms.DataGridView()
        Me.MstId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MstCountry = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MstCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MstEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.MstDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GridShareClass = New System.Windows.Forms.DataGridView()
        Me.ClID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ClDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtISIN = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtLEI = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.GridStrategies = New System.Windows.Forms.DataGridView()
        Me.StrID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrStrategy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrPrimary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrNAV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StrEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.StrDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.GridExposures = New System.Windows.Forms.DataGridView()
        Me.ExpRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpAssetType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpSubAssetType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpPositionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpCounterparty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExpEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ExpDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GridInstruments = New System.Windows.Forms.DataGridView()
        Me.InstRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.InstDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.GridPortfolio = New System.Windows.Forms.DataGridView()
        Me.PortRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortAssetType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortPositionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortMarketType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortMarket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortCounterparty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PortEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PortDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GridMarkets = New System.Windows.Forms.DataGridView()
        Me.MkRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.MkDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.GridIndInfluence = New System.Windows.Forms.DataGridView()
        Me.IndInfluenceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceTransType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceVoting = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndInfluenceEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.IndInfluenceDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.GridIndCurrExp = New System.Windows.Forms.DataGridView()
        Me.IndCurrExpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndCurrExpCurr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndCurrExpLong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndCurrExpShort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndCurrExpEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.IndCurrExpDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GridIndAssetTurn = New System.Windows.Forms.DataGridView()
        Me.IndAssetTurnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetTurnType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetTurnMarket = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetTurnNotional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetTurnEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.IndAssetTurnDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GridIndAssetExp = New System.Windows.Forms.DataGridView()
        Me.IndAssetExpID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetExpType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetExpGross = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetExpLong = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetExpShort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IndAssetExpEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.IndAssetExpDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.GridRiskCCP = New System.Windows.Forms.DataGridView()
        Me.RiskCCPRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCCPEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RiskCCPDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GridRiskCFE = New System.Windows.Forms.DataGridView()
        Me.RiskCFERanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFEFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFEName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFEBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFELEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFERate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskCFEEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RiskCFEDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GridRiskFCE = New System.Windows.Forms.DataGridView()
        Me.RiskFCERanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCEFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCEName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCEBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCELEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCERate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskFCEEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RiskFCEDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GridRiskMarket = New System.Windows.Forms.DataGridView()
        Me.RiskMarketID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCB5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCB15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCBm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCVcurrent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCVHigher = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCVLower = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCVarValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketCVarType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskMarketEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RiskMarketDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.GridRiskGroups = New System.Windows.Forms.DataGridView()
        Me.RiskGroupsID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskGroupsType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskGroupsRate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiskGroupsEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RiskGroupsDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.lblRPT = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox136 = New System.Windows.Forms.TextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.TextBox137 = New System.Windows.Forms.TextBox()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.TextBox139 = New System.Windows.Forms.TextBox()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.GridLevStructures = New System.Windows.Forms.DataGridView()
        Me.LevStructuresID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevStructuresName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevStructuresBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevStructuresLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevStructuresValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevStructuresEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.LevStructuresDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.GridLevSources = New System.Windows.Forms.DataGridView()
        Me.LevSourcesRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesFlag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesBIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesLEI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LevSourcesEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.LevSourcesDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        CType(Me.GridAssumptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.GridPrimeBrokers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridShareClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.GridStrategies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridExposures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInstruments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.GridPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMarkets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.GridIndInfluence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridIndCurrExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridIndAssetTurn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridIndAssetExp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.GridRiskCCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        CType(Me.GridRiskCFE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRiskFCE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRiskMarket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.GridRiskGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.GridLevStructures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.GridLevSources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Location = New System.Drawing.Point(12, 20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(906, 726)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label316)
        Me.TabPage1.Controls.Add(Me.GroupBox35)
        Me.TabPage1.Controls.Add(Me.Label315)
        Me.TabPage1.Controls.Add(Me.Label314)
        Me.TabPage1.Controls.Add(Me.TextBox155)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Label82)
        Me.TabPage1.Controls.Add(Me.GridAssumptions)
        Me.TabPage1.Controls.Add(Me.GroupBox34)
        Me.TabPage1.Controls.Add(Me.Label108)
        Me.TabPage1.Controls.Add(Me.ComboBox5)
        Me.TabPage1.Controls.Add(Me.Label109)
        Me.TabPage1.Controls.Add(Me.ComboBox9)
        Me.TabPage1.Controls.Add(Me.Label106)
        Me.TabPage1.Controls.Add(Me.Label107)
        Me.TabPage1.Controls.Add(Me.DtPicker3)
        Me.TabPage1.Controls.Add(Me.DtPicker1)
        Me.TabPage1.Controls.Add(Me.Label103)
        Me.TabPage1.Controls.Add(Me.ComboBox16)
        Me.TabPage1.Controls.Add(Me.Label102)
        Me.TabPage1.Controls.Add(Me.cmdOK)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.DtPicker2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.ComboBox6)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.ComboBox8)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.txtCode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(898, 700)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Header"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(323, 116)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(125, 13)
        Me.Label316.TabIndex = 407
        Me.Label316.Text = "9. Reporting period Year:"
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.RadioButton23)
        Me.GroupBox35.Controls.Add(Me.RadioButton24)
        Me.GroupBox35.Location = New System.Drawing.Point(165, 622)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox35.TabIndex = 406
        Me.GroupBox35.TabStop = False
        '
        'RadioButton23
        '
        Me.RadioButton23.AutoSize = True
        Me.RadioButton23.Checked = True
        Me.RadioButton23.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton23.TabIndex = 288
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.Text = "No"
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton24.TabIndex = 287
        Me.RadioButton24.Text = "Yes"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(17, 634)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(141, 13)
        Me.Label315.TabIndex = 405
        Me.Label315.Text = "23. No information to report?"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(17, 427)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(114, 13)
        Me.Label314.TabIndex = 404
        Me.Label314.Text = "16. AIFM CySEC Code"
        '
        'TextBox155
        '
        Me.TextBox155.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox155.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox155.Location = New System.Drawing.Point(165, 424)
        Me.TextBox155.MaxLength = 30
        Me.TextBox155.Name = "TextBox155"
        Me.TextBox155.ReadOnly = True
        Me.TextBox155.Size = New System.Drawing.Size(154, 20)
        Me.TextBox155.TabIndex = 403
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(595, 299)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(73, 21)
        Me.Button4.TabIndex = 402
        Me.Button4.Text = "Add New"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label82.Location = New System.Drawing.Point(19, 310)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(99, 13)
        Me.Label82.TabIndex = 401
        Me.Label82.Text = "14-15. Assumptions"
        '
        'GridAssumptions
        '
        Me.GridAssumptions.AllowUserToAddRows = False
        Me.GridAssumptions.AllowUserToDeleteRows = False
        Me.GridAssumptions.AllowUserToOrderColumns = True
        Me.GridAssumptions.AllowUserToResizeRows = False
        Me.GridAssumptions.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAssumptions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridAssumptions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAssumptions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AssQuestion, Me.AssDescription, Me.AssEdit, Me.AssDelete})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAssumptions.DefaultCellStyle = DataGridViewCellStyle12
        Me.GridAssumptions.Location = New System.Drawing.Point(24, 326)
        Me.GridAssumptions.Name = "GridAssumptions"
        Me.GridAssumptions.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAssumptions.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridAssumptions.RowHeadersVisible = False
        Me.GridAssumptions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAssumptions.Size = New System.Drawing.Size(644, 77)
        Me.GridAssumptions.TabIndex = 400
        '
        'AssQuestion
        '
        Me.AssQuestion.HeaderText = "Question No"
        Me.AssQuestion.Name = "AssQuestion"
        Me.AssQuestion.ReadOnly = True
        '
        'AssDescription
        '
        Me.AssDescription.HeaderText = "Assumption Description"
        Me.AssDescription.Name = "AssDescription"
        Me.AssDescription.ReadOnly = True
        Me.AssDescription.Width = 300
        '
        'AssEdit
        '
        Me.AssEdit.HeaderText = ""
        Me.AssEdit.Name = "AssEdit"
        Me.AssEdit.ReadOnly = True
        Me.AssEdit.Width = 60
        '
        'AssDelete
        '
        Me.AssDelete.HeaderText = ""
        Me.AssDelete.Name = "AssDelete"
        Me.AssDelete.ReadOnly = True
        Me.AssDelete.Width = 60
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.ComboBox10)
        Me.GroupBox34.Controls.Add(Me.ComboBox11)
        Me.GroupBox34.Controls.Add(Me.ComboBox12)
        Me.GroupBox34.Controls.Add(Me.Label311)
        Me.GroupBox34.Controls.Add(Me.Label312)
        Me.GroupBox34.Controls.Add(Me.Label313)
        Me.GroupBox34.Location = New System.Drawing.Point(24, 140)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(554, 115)
        Me.GroupBox34.TabIndex = 399
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Reporting Obligation Change"
        '
        'ComboBox10
        '
        Me.ComboBox10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox10.FormattingEnabled = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GridStrategies As System.Windows.Forms.DataGridView
    Friend WithEvents StrID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrStrategy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrPrimary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrNAV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StrEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents StrDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GridIndAssetExp As System.Windows.Forms.DataGridView
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents IndAssetExpID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetExpType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetExpGross As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetExpLong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetExpShort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetExpEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents IndAssetExpDelete As System.Windows.Forms.DataGridViewButtonColumn

    Friend WithEvents GridIndAssetTurn As System.Windows.Forms.DataGridView
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents IndAssetTurnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetTurnType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetTurnMarket As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetTurnNotional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndAssetTurnEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents IndAssetTurnDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents GridIndCurrExp As System.Windows.Forms.DataGridView
    Friend WithEvents IndCurrExpID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndCurrExpCurr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndCurrExpLong As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndCurrExpShort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndCurrExpEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents IndCurrExpDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents GridIndInfluence As System.Windows.Forms.DataGridView
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents IndInfluenceID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceTransType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceVoting As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IndInfluenceEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents IndInfluenceDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GridRiskMarket As System.Windows.Forms.DataGridView
    Friend WithEvents RiskMarketID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCB5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCB15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCBm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCVcurrent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCVHigher As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCVLower As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCVarValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketCVarType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskMarketEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RiskMarketDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox

    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents LevStructuresID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevStructuresName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevStructuresBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevStructuresLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevStructuresValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LevStructuresEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents LevStructuresDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents RiskCFERanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFEFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFEName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFEBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFELEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFERate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCFEEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RiskCFEDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RiskFCERanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCEFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCEName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCEBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCELEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCERate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskFCEEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RiskFCEDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents ExpRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpAssetType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpSubAssetType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpPositionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpCounterparty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExpEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ExpDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents InstRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents InstDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PortRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortAssetType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortPositionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortMarketType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortMarket As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortValue As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents PortRate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortCounterparty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PortEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PortDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents MkRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MkEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents MkDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label306 As System.Windows.Forms.Label
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label190 As System.Windows.Forms.Label
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Label193 As System.Windows.Forms.Label
    Friend WithEvents Label194 As System.Windows.Forms.Label
    Friend WithEvents Label195 As System.Windows.Forms.Label
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox29 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox30 As System.Windows.Forms.GroupBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox31 As System.Windows.Forms.GroupBox
    Friend WithEvents GridRiskCCP As System.Windows.Forms.DataGridView
    Friend WithEvents RiskCCPRanking As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPFlag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiskCCPEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents RiskCCPDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox

    Friend WithEvents GridShareClass As System.Windows.Forms.DataGridView
    Friend WithEvents ClID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ClDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtISIN As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtLEI As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents GridAssumptions As System.Windows.Forms.DataGridView
    Friend WithEvents AssQuestion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents AssDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GridMaster As System.Windows.Forms.DataGridView
    Friend WithEvents MstId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MstCountry As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MstCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MstEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents MstDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GridPrimeBrokers As System.Windows.Forms.DataGridView
    Friend WithEvents BrID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrBIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrLEI As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BrEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents BrDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
End Class
