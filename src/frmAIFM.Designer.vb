Partial Class frmAIFM
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAIFM))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.DtPicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DtPicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cmdOK2 = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GridAssumptions = New System.Windows.Forms.DataGridView()
        Me.AssQuestion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AssEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.AssDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtBIC = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtLEI = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.cmdOK3 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GridInstruments = New System.Windows.Forms.DataGridView()
        Me.GridMarkets = New System.Windows.Forms.DataGridView()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdNewFund = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GridFunds = New System.Windows.Forms.DataGridView()
        Me.FndID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FndCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FndName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FndEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.FndDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.FndDetails = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker12 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.AIFMCancelFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateAIFCancelFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtContactFax = New System.Windows.Forms.TextBox()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtContactID = New System.Windows.Forms.TextBox()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtWebpageGroup = New System.Windows.Forms.TextBox()
        Me.txtWebpage = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.DtPicker2 = New System.Windows.Forms.DateTimePicker()
        Me.txtTradeName = New System.Windows.Forms.TextBox()
        Me.txtRegNumber = New System.Windows.Forms.TextBox()
        Me.txtPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtCentralAddress = New System.Windows.Forms.TextBox()
        Me.txtRegAddress = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.MkRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MkEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.MkDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.InstRanking = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InstEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.InstDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridAssumptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.GridInstruments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMarkets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.GridFunds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 39)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(698, 632)
        Me.TabControl1.TabIndex = 200
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel1)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.txtName)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.txtCode)
        Me.TabPage4.Controls.Add(Me.Label85)
        Me.TabPage4.Controls.Add(Me.Label84)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.DtPicker3)
        Me.TabPage4.Controls.Add(Me.DtPicker1)
        Me.TabPage4.Controls.Add(Me.Label83)
        Me.TabPage4.Controls.Add(Me.cmdOK2)
        Me.TabPage4.Controls.Add(Me.Label79)
        Me.TabPage4.Controls.Add(Me.ComboBox16)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.ComboBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.ComboBox6)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.GridAssumptions)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.ComboBox2)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(690, 606)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Header"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        Me.Panel1.Location = New System.Drawing.Point(21, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(646, 25)
        Me.Panel1.TabIndex = 394
        Me.Panel1.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(602, 3)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton1.TabIndex = 288
        Me.RadioButton1.Text = "No"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(3, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(491, 13)
        Me.Label9.TabIndex = 392
        Me.Label9.Text = "Do you exceed the threshold of section 4(2) of the Alternative Investment Fund Ma" & _
            "nager Law of 2013?"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(544, 3)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton2.TabIndex = 287
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Yes"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 513)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 323
        Me.Label2.Text = "19. AIFM Name"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Location = New System.Drawing.Point(172, 504)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(495, 20)
        Me.txtName.TabIndex = 322
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 481)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 321
        Me.Label1.Text = "18. AIFM CySEC Code"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.Window
        Me.txtCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtCode.Location = New System.Drawing.Point(174, 478)
        Me.txtCode.MaxLength = 30
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(154, 20)
        Me.txtCode.TabIndex = 320
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(20, 143)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(125, 13)
        Me.Label85.TabIndex = 319
        Me.Label85.Text = "7. Rep. period End Date:"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(20, 117)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(128, 13)
        Me.Label84.TabIndex = 318
        Me.Label84.Text = "6. Rep. period Start Date:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton3)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Location = New System.Drawing.Point(181, 279)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox4.TabIndex = 304
        Me.GroupBox4.TabStop = False
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton3.TabIndex = 288
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "No"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton4.TabIndex = 287
        Me.RadioButton4.Text = "Yes"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'DtPicker3
        '
        Me.DtPicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtPicker3.Location = New System.Drawing.Point(158, 137)
        Me.DtPicker3.Name = "DtPicker3"
        Me.DtPicker3.Size = New System.Drawing.Size(123, 20)
        Me.DtPicker3.TabIndex = 317
        Me.DtPicker3.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'DtPicker1
        '
        Me.DtPicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtPicker1.Location = New System.Drawing.Point(158, 111)
        Me.DtPicker1.Name = "DtPicker1"
        Me.DtPicker1.Size = New System.Drawing.Size(123, 20)
        Me.DtPicker1.TabIndex = 316
        Me.DtPicker1.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Maroon
        Me.Label83.Location = New System.Drawing.Point(20, 43)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(171, 13)
        Me.Label83.TabIndex = 315
        Me.Label83.Text = "AIFM - Header section (4-21)"
        '
        'cmdOK2
        '
        Me.cmdOK2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK2.Location = New System.Drawing.Point(595, 568)
        Me.cmdOK2.Name = "cmdOK2"
        Me.cmdOK2.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK2.TabIndex = 312
        Me.cmdOK2.Text = "Update"
        Me.cmdOK2.UseVisualStyleBackColor = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(20, 62)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(73, 13)
        Me.Label79.TabIndex = 311
        Me.Label79.Text = "4. Filing Type:"
        '
        'ComboBox16
        '
        Me.ComboBox16.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox16.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"INIT for ""initial reporting for the reporting period""", "AMND for ""amendment to one reporting previously submitted"""})
        Me.ComboBox16.Location = New System.Drawing.Point(158, 59)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(509, 21)
        Me.ComboBox16.TabIndex = 310
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(20, 87)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 13)
        Me.Label32.TabIndex = 309
        Me.Label32.Text = "5. Content Type:"
        '
        'ComboBox8
        '
        Me.ComboBox8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"1 for ""24(1) reporting contents for all AIFs managed""", "2 for ""3(3) (d) reporting  contents for all AIFs managed""", "3 for ""24(1) reporting contents for all AIFs marketed in the Member State"""})
        Me.ComboBox8.Location = New System.Drawing.Point(158, 84)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(509, 21)
        Me.ComboBox8.TabIndex = 308
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton11)
        Me.GroupBox6.Controls.Add(Me.RadioButton12)
        Me.GroupBox6.Location = New System.Drawing.Point(174, 557)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox6.TabIndex = 306
        Me.GroupBox6.TabStop = False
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
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton9)
        Me.GroupBox5.Controls.Add(Me.RadioButton10)
        Me.GroupBox5.Location = New System.Drawing.Point(174, 522)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox5.TabIndex = 305
        Me.GroupBox5.TabStop = False
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton9.TabIndex = 288
        Me.RadioButton9.Text = "No"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton10.TabIndex = 287
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Yes"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(20, 575)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(141, 13)
        Me.Label28.TabIndex = 301
        Me.Label28.Text = "21. No information to report?"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(20, 540)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(130, 13)
        Me.Label27.TabIndex = 298
        Me.Label27.Text = "20. Domiciled in the EEA?"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(174, 452)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(54, 20)
        Me.TextBox1.TabIndex = 297
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 455)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(148, 13)
        Me.Label26.TabIndex = 296
        Me.Label26.Text = "17. Juristiction (country code):"
        '
        'ComboBox6
        '
        Me.ComboBox6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"1 for ""Registered AIFM"" under Article 3", "2 for ""Authorised AIFM (opt-in)"" under Article 7", "3 for ""Authorised AIFM with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control"" under Article 7", "4 for ""Authorised AIFM with half yearly obligation"" under Article 7", "5 for ""Authorised AIFM with quarterly obligation "" under Article 7", "6 for ""Non-EU AIFM under Private Placement Regime with annual obligation"" under Article" & _
                    " 42", "7 for ""Non-EU AIFM under Private Placement Regime with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control"" under Arti" & _
                    "cle 42", "8 for ""Non-EU AIFM under Private Placement Regime with half yearly obligation"" und" & _
                    "er Article 42", "9 for ""Non-EU AIFM under Private Placement Regime with quarterly obligation"" un" & _
                    "der Article 42"})
        Me.ComboBox6.Location = New System.Drawing.Point(174, 425)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(493, 21)
        Me.ComboBox6.TabIndex = 295
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 428)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 13)
        Me.Label25.TabIndex = 294
        Me.Label25.Text = "16. Reporting Code:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(594, 306)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 21)
        Me.Button1.TabIndex = 293
        Me.Button1.Text = "Add New"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 314)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(99, 13)
        Me.Label24.TabIndex = 292
        Me.Label24.Text = "14-15. Assumptions"
        '
        'GridAssumptions
        '
        Me.GridAssumptions.AllowUserToAddRows = False
        Me.GridAssumptions.AllowUserToDeleteRows = False
        Me.GridAssumptions.AllowUserToOrderColumns = True
        Me.GridAssumptions.AllowUserToResizeRows = False
        Me.GridAssumptions.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAssumptions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridAssumptions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridAssumptions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AssQuestion, Me.AssDescription, Me.AssEdit, Me.AssDelete})
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridAssumptions.DefaultCellStyle = DataGridViewCellStyle26
        Me.GridAssumptions.Location = New System.Drawing.Point(23, 333)
        Me.GridAssumptions.Name = "GridAssumptions"
        Me.GridAssumptions.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridAssumptions.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.GridAssumptions.RowHeadersVisible = False
        Me.GridAssumptions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridAssumptions.Size = New System.Drawing.Size(644, 77)
        Me.GridAssumptions.TabIndex = 287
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
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 285)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 13)
        Me.Label23.TabIndex = 284
        Me.Label23.Text = "13. Is this your last Report?"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox5)
        Me.GroupBox2.Controls.Add(Me.ComboBox4)
        Me.GroupBox2.Controls.Add(Me.ComboBox3)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 167)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(554, 115)
        Me.GroupBox2.TabIndex = 283
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reporting Obligation Change"
        '
        'ComboBox5
        '
        Me.ComboBox5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"0 for NO CHANGE", "1 for ""24(1) for all AIFs managed"" to ""3(3d) for all AIFs managed""", "2 for ""24(1) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member State""", "3 for ""24(1) for all AIFs marketed in the Member State"" to ""3(3d) for all AIFs managed""", "4 for ""24(1) for all AIFs marketed in the Member State"" to ""24(1) for all AIFs mana" & _
                    "ged""", "5 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member" & _
                    " State""", "6 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs managed"""})
        Me.ComboBox5.Location = New System.Drawing.Point(158, 53)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox5.TabIndex = 285
        '
        'ComboBox4
        '
        Me.ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"XX for NO CHANGE", "YH for ""Yearly to Half yearly reporting obligation""", "YQ for ""Yearly to Quarterly reporting obligation""", "HY for ""Half yearly to Yearly reporting obligation""", "HQ for ""Half yearly to Quarterly reporting obligation""", "QY for ""Quarterly to Yearly reporting obligation""", "QH for ""Quarterly to Half yearly reporting obligation""", "NQ for ""No reporting to Quarterly reporting obligation""", "NH for ""No reporting to Half yearly reporting obligation""", "NY for ""No reporting to Yearly reporting obligation"""})
        Me.ComboBox4.Location = New System.Drawing.Point(158, 22)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox4.TabIndex = 284
        '
        'ComboBox3
        '
        Me.ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year"})
        Me.ComboBox3.Location = New System.Drawing.Point(158, 81)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox3.TabIndex = 283
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 282
        Me.Label20.Text = "12. Quarter:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(18, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 13)
        Me.Label21.TabIndex = 280
        Me.Label21.Text = "10. Frequency Code:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(18, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(98, 13)
        Me.Label22.TabIndex = 281
        Me.Label22.Text = "11. Contents Code:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(298, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 13)
        Me.Label7.TabIndex = 279
        Me.Label7.Text = "9. Reporting period Year:"
        '
        'ComboBox2
        '
        Me.ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.ComboBox2.Location = New System.Drawing.Point(436, 142)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox2.TabIndex = 278
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(298, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 13)
        Me.Label6.TabIndex = 277
        Me.Label6.Text = "8. Reporting period Type:"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year", "H1: for 1st half of the calendar year", "H2: for 2nd half of the calendar year", "Y1: for the calendar year" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9), "X1: for period from 1st quarter to 3rd quarter", "X2: for period from 2nd quarter to 4th quarter"})
        Me.ComboBox1.Location = New System.Drawing.Point(436, 114)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(231, 21)
        Me.ComboBox1.TabIndex = 276
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label86)
        Me.TabPage3.Controls.Add(Me.TextBox47)
        Me.TabPage3.Controls.Add(Me.Label81)
        Me.TabPage3.Controls.Add(Me.TextBox6)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.txtBIC)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.txtLEI)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.Label88)
        Me.TabPage3.Controls.Add(Me.Label87)
        Me.TabPage3.Controls.Add(Me.Label82)
        Me.TabPage3.Controls.Add(Me.Label80)
        Me.TabPage3.Controls.Add(Me.cmdOK3)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.TextBox43)
        Me.TabPage3.Controls.Add(Me.TextBox42)
        Me.TabPage3.Controls.Add(Me.ComboBox7)
        Me.TabPage3.Controls.Add(Me.TextBox41)
        Me.TabPage3.Controls.Add(Me.TextBox40)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.GridInstruments)
        Me.TabPage3.Controls.Add(Me.GridMarkets)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(690, 606)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "AIFM Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Maroon
        Me.Label86.Location = New System.Drawing.Point(15, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(148, 13)
        Me.Label86.TabIndex = 400
        Me.Label86.Text = "AIFM - Identifiers (22-25)"
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox47.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(177, 72)
        Me.TextBox47.MaxLength = 2
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(29, 20)
        Me.TextBox47.TabIndex = 399
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(15, 76)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(160, 13)
        Me.Label81.TabIndex = 398
        Me.Label81.Text = "24-25. Former Country and Code"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(212, 72)
        Me.TextBox6.MaxLength = 30
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(201, 20)
        Me.TextBox6.TabIndex = 397
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(17, 51)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(70, 13)
        Me.Label30.TabIndex = 396
        Me.Label30.Text = "23. BIC Code"
        '
        'txtBIC
        '
        Me.txtBIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBIC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtBIC.Location = New System.Drawing.Point(178, 48)
        Me.txtBIC.MaxLength = 11
        Me.txtBIC.Name = "txtBIC"
        Me.txtBIC.Size = New System.Drawing.Size(235, 20)
        Me.txtBIC.TabIndex = 395
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(17, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(69, 13)
        Me.Label29.TabIndex = 394
        Me.Label29.Text = "22. LEI Code"
        '
        'txtLEI
        '
        Me.txtLEI.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLEI.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLEI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txtLEI.Location = New System.Drawing.Point(178, 22)
        Me.txtLEI.MaxLength = 20
        Me.txtLEI.Name = "txtLEI"
        Me.txtLEI.Size = New System.Drawing.Size(235, 20)
        Me.txtLEI.TabIndex = 393
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(17, 429)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(567, 13)
        Me.Label8.TabIndex = 318
        Me.Label8.Text = "Values of assets under management for all AIFs managed, calculated as set out in " & _
            "Article 2 (33-38)"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Maroon
        Me.Label88.Location = New System.Drawing.Point(17, 265)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(484, 13)
        Me.Label88.TabIndex = 317
        Me.Label88.Text = "Five principal instruments in which it trades on behalf of the AIFs it manages (3" & _
            "0-32)"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Maroon
        Me.Label87.Location = New System.Drawing.Point(17, 110)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(464, 13)
        Me.Label87.TabIndex = 316
        Me.Label87.Text = "Five principal markets in which it trades on behalf of the AIFs it manages (26-29" & _
            ")"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(327, 559)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(115, 13)
        Me.Label82.TabIndex = 302
        Me.Label82.Text = "Up to 4 decimal places"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(17, 500)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(176, 13)
        Me.Label80.TabIndex = 301
        Me.Label80.Text = "If Base Currency is not 'EUR':"
        '
        'cmdOK3
        '
        Me.cmdOK3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK3.Location = New System.Drawing.Point(589, 567)
        Me.cmdOK3.Name = "cmdOK3"
        Me.cmdOK3.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK3.TabIndex = 300
        Me.cmdOK3.Text = "Update"
        Me.cmdOK3.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(327, 527)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(152, 13)
        Me.Label45.TabIndex = 299
        Me.Label45.Text = "38. Description if Type=""OTH"""
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox43.Location = New System.Drawing.Point(485, 521)
        Me.TextBox43.MaxLength = 30
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(183, 20)
        Me.TextBox43.TabIndex = 298
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox42.Location = New System.Drawing.Point(224, 552)
        Me.TextBox42.MaxLength = 250
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(97, 20)
        Me.TextBox42.TabIndex = 297
        '
        'ComboBox7
        '
        Me.ComboBox7.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox7.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"ECB", "OTH"})
        Me.ComboBox7.Location = New System.Drawing.Point(224, 524)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(97, 21)
        Me.ComboBox7.TabIndex = 296
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Location = New System.Drawing.Point(224, 474)
        Me.TextBox41.MaxLength = 250
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(152, 20)
        Me.TextBox41.TabIndex = 295
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox40.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox40.Location = New System.Drawing.Point(544, 474)
        Me.TextBox40.MaxLength = 3
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(61, 20)
        Me.TextBox40.TabIndex = 294
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox4.Location = New System.Drawing.Point(224, 445)
        Me.TextBox4.MaxLength = 250
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(152, 20)
        Me.TextBox4.TabIndex = 293
        '
        'GridInstruments
        '
        Me.GridInstruments.AllowUserToAddRows = False
        Me.GridInstruments.AllowUserToDeleteRows = False
        Me.GridInstruments.AllowUserToResizeRows = False
        Me.GridInstruments.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInstruments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridInstruments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridInstruments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InstRanking, Me.InstType, Me.InstValue, Me.InstEdit, Me.InstDelete})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInstruments.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridInstruments.Location = New System.Drawing.Point(18, 288)
        Me.GridInstruments.MultiSelect = False
        Me.GridInstruments.Name = "GridInstruments"
        Me.GridInstruments.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInstruments.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridInstruments.RowHeadersVisible = False
        Me.GridInstruments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridInstruments.Size = New System.Drawing.Size(644, 133)
        Me.GridInstruments.TabIndex = 290
        '
        'GridMarkets
        '
        Me.GridMarkets.AllowUserToAddRows = False
        Me.GridMarkets.AllowUserToDeleteRows = False
        Me.GridMarkets.AllowUserToOrderColumns = True
        Me.GridMarkets.AllowUserToResizeRows = False
        Me.GridMarkets.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMarkets.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridMarkets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridMarkets.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MkRanking, Me.MkType, Me.MkCode, Me.MkValue, Me.MkEdit, Me.MkDelete})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMarkets.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridMarkets.Location = New System.Drawing.Point(18, 129)
        Me.GridMarkets.MultiSelect = False
        Me.GridMarkets.Name = "GridMarkets"
        Me.GridMarkets.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMarkets.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridMarkets.RowHeadersVisible = False
        Me.GridMarkets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMarkets.Size = New System.Drawing.Size(644, 133)
        Me.GridMarkets.TabIndex = 289
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(17, 552)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(164, 13)
        Me.Label37.TabIndex = 288
        Me.Label37.Text = "37. Base currency / EUR FX rate"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(17, 524)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(128, 13)
        Me.Label77.TabIndex = 287
        Me.Label77.Text = "36. Reference Rate Type"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(17, 477)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(193, 13)
        Me.Label76.TabIndex = 286
        Me.Label76.Text = "34. Total AuM amount in base currency"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(400, 477)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(121, 13)
        Me.Label75.TabIndex = 285
        Me.Label75.Text = "35. AIFM Base currency"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label33.Location = New System.Drawing.Point(17, 448)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 13)
        Me.Label33.TabIndex = 284
        Me.Label33.Text = "33. Total AuM Amount In Euro"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmdNewFund)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.GridFunds)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(690, 606)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Managed Funds"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmdNewFund
        '
        Me.cmdNewFund.Location = New System.Drawing.Point(602, 8)
        Me.cmdNewFund.Name = "cmdNewFund"
        Me.cmdNewFund.Size = New System.Drawing.Size(66, 21)
        Me.cmdNewFund.TabIndex = 292
        Me.cmdNewFund.Text = "Add New"
        Me.cmdNewFund.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "All Managed Funds"
        '
        'GridFunds
        '
        Me.GridFunds.AllowUserToAddRows = False
        Me.GridFunds.AllowUserToDeleteRows = False
        Me.GridFunds.AllowUserToOrderColumns = True
        Me.GridFunds.AllowUserToResizeRows = False
        Me.GridFunds.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridFunds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridFunds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridFunds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FndID, Me.FndCode, Me.FndName, Me.FndEdit, Me.FndDelete, Me.FndDetails})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridFunds.DefaultCellStyle = DataGridViewCellStyle10
        Me.GridFunds.Location = New System.Drawing.Point(20, 32)
        Me.GridFunds.Name = "GridFunds"
        Me.GridFunds.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridFunds.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridFunds.RowHeadersVisible = False
        Me.GridFunds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridFunds.Size = New System.Drawing.Size(648, 548)
        Me.GridFunds.TabIndex = 10
        '
        'FndID
        '
        Me.FndID.HeaderText = "ID"
        Me.FndID.Name = "FndID"
        Me.FndID.ReadOnly = True
        Me.FndID.Visible = False
        Me.FndID.Width = 20
        '
        'FndCode
        '
        Me.FndCode.HeaderText = "Fund Code"
        Me.FndCode.Name = "FndCode"
        Me.FndCode.ReadOnly = True
        Me.FndCode.Width = 120
        '
        'FndName
        '
        Me.FndName.HeaderText = "Fund Name"
        Me.FndName.Name = "FndName"
        Me.FndName.ReadOnly = True
        Me.FndName.Width = 350
        '
        'FndEdit
        '
        Me.FndEdit.HeaderText = ""
        Me.FndEdit.Name = "FndEdit"
        Me.FndEdit.ReadOnly = True
        Me.FndEdit.Width = 60
        '
        'FndDelete
        '
        Me.FndDelete.HeaderText = ""
        Me.FndDelete.Name = "FndDelete"
        Me.FndDelete.ReadOnly = True
        Me.FndDelete.Width = 60
        '
        'FndDetails
        '
        Me.FndDetails.HeaderText = ""
        Me.FndDetails.Name = "FndDetails"
        Me.FndDetails.ReadOnly = True
        Me.FndDetails.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FndDetails.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.FndDetails.Visible = False
        Me.FndDetails.Width = 60
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(20, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(25, 20)
        Me.Button4.TabIndex = 265
        Me.Button4.Text = ">"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(30, 30)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 20)
        Me.Button5.TabIndex = 264
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(40, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(25, 20)
        Me.Button6.TabIndex = 263
        Me.Button6.Text = ">"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox16.Location = New System.Drawing.Point(535, 424)
        Me.TextBox16.MaxLength = 50
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(90, 20)
        Me.TextBox16.TabIndex = 262
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox17.Location = New System.Drawing.Point(535, 396)
        Me.TextBox17.MaxLength = 50
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(90, 20)
        Me.TextBox17.TabIndex = 261
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox18.Location = New System.Drawing.Point(535, 368)
        Me.TextBox18.MaxLength = 50
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(90, 20)
        Me.TextBox18.TabIndex = 260
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox19.Location = New System.Drawing.Point(535, 340)
        Me.TextBox19.MaxLength = 50
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(90, 20)
        Me.TextBox19.TabIndex = 259
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.Location = New System.Drawing.Point(535, 311)
        Me.TextBox20.MaxLength = 50
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(90, 20)
        Me.TextBox20.TabIndex = 258
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox21.Location = New System.Drawing.Point(535, 283)
        Me.TextBox21.MaxLength = 50
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(90, 20)
        Me.TextBox21.TabIndex = 257
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox22.Location = New System.Drawing.Point(535, 255)
        Me.TextBox22.MaxLength = 50
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(90, 20)
        Me.TextBox22.TabIndex = 256
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox23.Location = New System.Drawing.Point(535, 227)
        Me.TextBox23.MaxLength = 50
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(90, 20)
        Me.TextBox23.TabIndex = 255
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox24.Location = New System.Drawing.Point(535, 199)
        Me.TextBox24.MaxLength = 50
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(90, 20)
        Me.TextBox24.TabIndex = 254
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox25.Location = New System.Drawing.Point(535, 171)
        Me.TextBox25.MaxLength = 50
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(90, 20)
        Me.TextBox25.TabIndex = 253
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox26.Location = New System.Drawing.Point(535, 143)
        Me.TextBox26.MaxLength = 50
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(90, 20)
        Me.TextBox26.TabIndex = 252
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox27.Location = New System.Drawing.Point(535, 115)
        Me.TextBox27.MaxLength = 50
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(90, 20)
        Me.TextBox27.TabIndex = 251
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox28.Location = New System.Drawing.Point(535, 87)
        Me.TextBox28.MaxLength = 50
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(90, 20)
        Me.TextBox28.TabIndex = 250
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox29.Location = New System.Drawing.Point(535, 59)
        Me.TextBox29.MaxLength = 50
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(90, 20)
        Me.TextBox29.TabIndex = 249
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox30.Location = New System.Drawing.Point(535, 31)
        Me.TextBox30.MaxLength = 50
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(90, 20)
        Me.TextBox30.TabIndex = 248
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(532, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(113, 26)
        Me.Label54.TabIndex = 232
        Me.Label54.Text = "Financial Instruments Service categories"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(431, 16)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 13)
        Me.Label55.TabIndex = 231
        Me.Label55.Text = "Author. date "
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Checked = False
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(414, 526)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker1.TabIndex = 230
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Checked = False
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(414, 424)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowCheckBox = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker2.TabIndex = 229
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Checked = False
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(414, 396)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowCheckBox = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker3.TabIndex = 228
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Checked = False
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(414, 368)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.ShowCheckBox = True
        Me.DateTimePicker4.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker4.TabIndex = 227
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.Checked = False
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker5.Location = New System.Drawing.Point(414, 340)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.ShowCheckBox = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker5.TabIndex = 226
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.Checked = False
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6.Location = New System.Drawing.Point(414, 312)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.ShowCheckBox = True
        Me.DateTimePicker6.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker6.TabIndex = 225
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.Checked = False
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker7.Location = New System.Drawing.Point(414, 284)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.ShowCheckBox = True
        Me.DateTimePicker7.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker7.TabIndex = 224
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.Checked = False
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker8.Location = New System.Drawing.Point(414, 256)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.ShowCheckBox = True
        Me.DateTimePicker8.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker8.TabIndex = 223
        '
        'DateTimePicker9
        '
        Me.DateTimePicker9.Checked = False
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker9.Location = New System.Drawing.Point(414, 228)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.ShowCheckBox = True
        Me.DateTimePicker9.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker9.TabIndex = 222
        '
        'DateTimePicker10
        '
        Me.DateTimePicker10.Checked = False
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker10.Location = New System.Drawing.Point(414, 200)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.ShowCheckBox = True
        Me.DateTimePicker10.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker10.TabIndex = 221
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.Checked = False
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker11.Location = New System.Drawing.Point(414, 172)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.ShowCheckBox = True
        Me.DateTimePicker11.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker11.TabIndex = 220
        '
        'DateTimePicker12
        '
        Me.DateTimePicker12.Checked = False
        Me.DateTimePicker12.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker12.Location = New System.Drawing.Point(414, 144)
        Me.DateTimePicker12.Name = "DateTimePicker12"
        Me.DateTimePicker12.ShowCheckBox = True
        Me.DateTimePicker12.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker12.TabIndex = 219
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.Checked = False
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker13.Location = New System.Drawing.Point(414, 116)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.ShowCheckBox = True
        Me.DateTimePicker13.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker13.TabIndex = 218
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.Checked = False
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker14.Location = New System.Drawing.Point(414, 88)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.ShowCheckBox = True
        Me.DateTimePicker14.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker14.TabIndex = 217
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.Checked = False
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker15.Location = New System.Drawing.Point(414, 60)
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.ShowCheckBox = True
        Me.DateTimePicker15.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker15.TabIndex = 216
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.Checked = False
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker16.Location = New System.Drawing.Point(414, 32)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.ShowCheckBox = True
        Me.DateTimePicker16.Size = New System.Drawing.Size(104, 20)
        Me.DateTimePicker16.TabIndex = 215
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox31.Location = New System.Drawing.Point(20, 473)
        Me.TextBox31.MaxLength = 250
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(613, 46)
        Me.TextBox31.TabIndex = 214
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label56.Location = New System.Drawing.Point(17, 457)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(145, 13)
        Me.Label56.TabIndex = 213
        Me.Label56.Text = "Other activities (specify)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label57.Location = New System.Drawing.Point(17, 532)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(179, 13)
        Me.Label57.TabIndex = 212
        Me.Label57.Text = "Insurance intermediary license"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(15, 262)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(271, 13)
        Me.Label58.TabIndex = 211
        Me.Label58.Text = "Safekeeping and administration, including custodianship"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(15, 290)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(121, 13)
        Me.Label59.TabIndex = 210
        Me.Label59.Text = "Granting credits or loans"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(15, 318)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(114, 13)
        Me.Label60.TabIndex = 209
        Me.Label60.Text = "Advice to undertaking "
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(15, 346)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(134, 13)
        Me.Label61.TabIndex = 208
        Me.Label61.Text = "Foreign exchange services"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(15, 374)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(206, 13)
        Me.Label62.TabIndex = 207
        Me.Label62.Text = "Investment research and financial analysis"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(15, 402)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(155, 13)
        Me.Label63.TabIndex = 206
        Me.Label63.Text = "Services related to underwriting"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(15, 430)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(389, 13)
        Me.Label64.TabIndex = 205
        Me.Label64.Text = "Invest. services and activ. and ancillary services related to underlying instrume" & _
            "nts"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(15, 38)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(181, 13)
        Me.Label65.TabIndex = 203
        Me.Label65.Text = "Reception and transmission of orders"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(15, 66)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(98, 13)
        Me.Label66.TabIndex = 202
        Me.Label66.Text = "Execution of orders"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(15, 94)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(123, 13)
        Me.Label67.TabIndex = 201
        Me.Label67.Text = "Dealing on own account"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(15, 122)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 13)
        Me.Label68.TabIndex = 200
        Me.Label68.Text = "Portfolio management"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(15, 150)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(94, 13)
        Me.Label69.TabIndex = 199
        Me.Label69.Text = "Investment advice"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(15, 178)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(267, 13)
        Me.Label70.TabIndex = 198
        Me.Label70.Text = "Underwriting or/and placing on a firm commitment basis"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(15, 206)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(193, 13)
        Me.Label71.TabIndex = 197
        Me.Label71.Text = "Placing without a firm commitment basis"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(15, 234)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(90, 13)
        Me.Label72.TabIndex = 196
        Me.Label72.Text = "Operation of MTF"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton6, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripSeparator2, Me.cmdReport, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(713, 25)
        Me.ToolStrip1.TabIndex = 261
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripButton1.Text = "Create AIFM File"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripButton6.Text = "Create AIF File"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AIFMCancelFileToolStripMenuItem, Me.CreateAIFCancelFileToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripDropDownButton1.Text = "Cancel Files"
        '
        'AIFMCancelFileToolStripMenuItem
        '
        Me.AIFMCancelFileToolStripMenuItem.Image = My.Resources.Resources.Save
        Me.AIFMCancelFileToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AIFMCancelFileToolStripMenuItem.Name = "AIFMCancelFileToolStripMenuItem"
        Me.AIFMCancelFileToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AIFMCancelFileToolStripMenuItem.Text = "Create AIFM Cancel File"
        '
        'CreateAIFCancelFileToolStripMenuItem
        '
        Me.CreateAIFCancelFileToolStripMenuItem.Image = My.Resources.Resources.Save
        Me.CreateAIFCancelFileToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CreateAIFCancelFileToolStripMenuItem.Name = "CreateAIFCancelFileToolStripMenuItem"
        Me.CreateAIFCancelFileToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.CreateAIFCancelFileToolStripMenuItem.Text = "Create AIF Cancel File"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdReport
        '
        Me.cmdReport.Image = CType(resources.GetObject("cmdReport.Image"), System.Drawing.Image)
        Me.cmdReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReport.Name = "cmdReport"
        Me.cmdReport.Size = New System.Drawing.Size(93, 22)
        Me.cmdReport.Text = "AIFM Report"
        Me.cmdReport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "About"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripButton3.Text = "AIFs Report"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(96, 22)
        Me.ToolStripButton4.Text = "AIFs Report 2"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButton5.Text = "Close"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList1.Images.SetKeyName(0, "Crystal.ico")
        Me.ImageList1.Images.SetKeyName(1, "CheckGrammar.bmp")
        Me.ImageList1.Images.SetKeyName(2, "OpenFolder.bmp")
        Me.ImageList1.Images.SetKeyName(3, "certificate_16.bmp")
        Me.ImageList1.Images.SetKeyName(4, "certificate_new.bmp")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList2.Images.SetKeyName(0, "Crystal.ico")
        Me.ImageList2.Images.SetKeyName(1, "CheckGrammar.bmp")
        Me.ImageList2.Images.SetKeyName(2, "OpenFolder.bmp")
        Me.ImageList2.Images.SetKeyName(3, "certificate_16.bmp")
        Me.ImageList2.Images.SetKeyName(4, "certificate_new.bmp")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(21, 127)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 13)
        Me.Label34.TabIndex = 309
        Me.Label34.Text = "Content Type:"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"1 for ""24(1) reporting contents for all AIFs managed""", "2 for ""3(3) (d) reporting  contents for all AIFs managed""", "3 for ""24(1) reporting contents for all AIFs marketed in the Member State"""})
        Me.ComboBox9.Location = New System.Drawing.Point(159, 124)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(478, 21)
        Me.ComboBox9.TabIndex = 308
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(233, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox3.TabIndex = 307
        Me.GroupBox3.TabStop = False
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
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton7)
        Me.GroupBox8.Controls.Add(Me.RadioButton8)
        Me.GroupBox8.Location = New System.Drawing.Point(155, 431)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox8.TabIndex = 306
        Me.GroupBox8.TabStop = False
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
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton13)
        Me.GroupBox9.Controls.Add(Me.RadioButton14)
        Me.GroupBox9.Location = New System.Drawing.Point(155, 396)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox9.TabIndex = 305
        Me.GroupBox9.TabStop = False
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton13.TabIndex = 288
        Me.RadioButton13.Text = "No"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Checked = True
        Me.RadioButton14.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton14.TabIndex = 287
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Yes"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButton15)
        Me.GroupBox10.Controls.Add(Me.RadioButton16)
        Me.GroupBox10.Location = New System.Drawing.Point(155, 312)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox10.TabIndex = 304
        Me.GroupBox10.TabStop = False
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
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(19, 449)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(123, 13)
        Me.Label38.TabIndex = 301
        Me.Label38.Text = "No information to report?"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(21, 414)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(112, 13)
        Me.Label42.TabIndex = 298
        Me.Label42.Text = "Domiciled in the EEA?"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(155, 376)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(54, 20)
        Me.TextBox2.TabIndex = 297
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(19, 380)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(130, 13)
        Me.Label43.TabIndex = 296
        Me.Label43.Text = "Juristiction (country code):"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"1 for ""Registered AIFM"" under Article 3", "2 for ""Authorised AIFM (opt-in)"" under Article 7", "3 for ""Authorised AIFM with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control"" under Article 7", "4 for ""Authorised AIFM with half yearly obligation"" under Article 7", "5 for ""Authorised AIFM with quarterly obligation "" under Article 7", "6 for ""Non-EU AIFM under Private Placement Regime with annual obligation"" under Article" & _
                    " 42", "7 for ""Non-EU AIFM under Private Placement Regime with only unleveraged AIFs investing in non-listed companies and issuers in order to acquire control"" under Arti" & _
                    "cle 42", "8 for ""Non-EU AIFM under Private Placement Regime with half yearly obligation"" und" & _
                    "er Article 42", "9 for ""Non-EU AIFM under Private Placement Regime with quarterly obligation"" un" & _
                    "der Article 42"})
        Me.ComboBox10.Location = New System.Drawing.Point(155, 349)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(482, 21)
        Me.ComboBox10.TabIndex = 295
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(19, 352)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(84, 13)
        Me.Label44.TabIndex = 294
        Me.Label44.Text = "Reporting Code:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(602, 465)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(66, 21)
        Me.Button2.TabIndex = 293
        Me.Button2.Text = "Add New"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label46.Location = New System.Drawing.Point(21, 476)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(66, 13)
        Me.Label46.TabIndex = 292
        Me.Label46.Text = "Assumptions"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewButtonColumn1, Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.Location = New System.Drawing.Point(24, 492)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(644, 95)
        Me.DataGridView1.TabIndex = 287
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Question No"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Assumption Description"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Width = 60
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.ReadOnly = True
        Me.DataGridViewButtonColumn2.Width = 60
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(21, 328)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(117, 13)
        Me.Label47.TabIndex = 284
        Me.Label47.Text = "Is this your last Report?"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ComboBox11)
        Me.GroupBox11.Controls.Add(Me.ComboBox12)
        Me.GroupBox11.Controls.Add(Me.ComboBox13)
        Me.GroupBox11.Controls.Add(Me.Label48)
        Me.GroupBox11.Controls.Add(Me.Label49)
        Me.GroupBox11.Controls.Add(Me.Label50)
        Me.GroupBox11.Location = New System.Drawing.Point(24, 191)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(554, 115)
        Me.GroupBox11.TabIndex = 283
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Reporting Obligation Change"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"1 for ""24(1) for all AIFs managed"" to ""3(3d) for all AIFs managed""", "2 for ""24(1) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member State""", "3 for ""24(1) for all AIFs marketed in the Member State"" to ""3(3d) for all AIFs managed""", "4 for ""24(1) for all AIFs marketed in the Member State"" to ""24(1) for all AIFs mana" & _
                    "ged""", "5 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs marketed in the Member" & _
                    " State""", "6 for ""3(3d) for all AIFs managed"" to ""24(1) for all AIFs managed"""})
        Me.ComboBox11.Location = New System.Drawing.Point(158, 53)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox11.TabIndex = 285
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"YH for ""Yearly to Half yearly reporting obligation""", "YQ for ""Yearly to Quarterly reporting obligation""", "HY for ""Half yearly to Yearly reporting obligation""", "HQ for ""Half yearly to Quarterly reporting obligation""", "QY for ""Quarterly to Yearly reporting obligation""", "QH for ""Quarterly to Half yearly reporting obligation""", "NQ for ""No reporting to Quarterly reporting obligation""", "NH for ""No reporting to Half yearly reporting obligation""", "NY for ""No reporting to Yearly reporting obligation"""})
        Me.ComboBox12.Location = New System.Drawing.Point(158, 22)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox12.TabIndex = 284
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year"})
        Me.ComboBox13.Location = New System.Drawing.Point(158, 81)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(376, 21)
        Me.ComboBox13.TabIndex = 283
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(18, 84)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(45, 13)
        Me.Label48.TabIndex = 282
        Me.Label48.Text = "Quarter:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(18, 25)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(88, 13)
        Me.Label49.TabIndex = 280
        Me.Label49.Text = "Frequency Code:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(18, 56)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 13)
        Me.Label50.TabIndex = 281
        Me.Label50.Text = "Contents Code:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(21, 162)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(206, 13)
        Me.Label51.TabIndex = 280
        Me.Label51.Text = "Is there a change in Reporting Obligation?"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(21, 70)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(113, 13)
        Me.Label52.TabIndex = 279
        Me.Label52.Text = "Reporting period Year:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(21, 19)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 13)
        Me.Label53.TabIndex = 261
        Me.Label53.Text = "Reporting period:"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.ComboBox14.Location = New System.Drawing.Point(159, 67)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox14.TabIndex = 278
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker17.Location = New System.Drawing.Point(215, 13)
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.Size = New System.Drawing.Size(123, 20)
        Me.DateTimePicker17.TabIndex = 4
        Me.DateTimePicker17.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(21, 42)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(115, 13)
        Me.Label73.TabIndex = 277
        Me.Label73.Text = "Reporting period Type:"
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker18.Location = New System.Drawing.Point(396, 13)
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.Size = New System.Drawing.Size(123, 20)
        Me.DateTimePicker18.TabIndex = 275
        Me.DateTimePicker18.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Q1: for 1st quarter of the calendar year", "Q2: for 2nd quarter of the calendar year", "Q3: for 3rd quarter of the calendar year", "Q4: for 4th quarter of the calendar year", "H1: for 1st half of the calendar year", "H2: for 2nd half of the calendar year", "Y1: for the calendar year" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9), "X1: for period from 1st quarter to 3rd quarter", "X2: for period from 2nd quarter to 4th quarter"})
        Me.ComboBox15.Location = New System.Drawing.Point(159, 39)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(231, 21)
        Me.ComboBox15.TabIndex = 276
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(158, 19)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(55, 13)
        Me.Label74.TabIndex = 262
        Me.Label74.Text = "Start Date"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(344, 19)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(52, 13)
        Me.Label78.TabIndex = 263
        Me.Label78.Text = "End Date"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(903, 477)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 24)
        Me.cmdOK.TabIndex = 304
        Me.cmdOK.Text = "Update"
        Me.cmdOK.UseVisualStyleBackColor = True
        Me.cmdOK.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.txtContactFax)
        Me.GroupBox1.Controls.Add(Me.txtContactEmail)
        Me.GroupBox1.Controls.Add(Me.txtContactPhone)
        Me.GroupBox1.Controls.Add(Me.lblID)
        Me.GroupBox1.Controls.Add(Me.txtContactID)
        Me.GroupBox1.Controls.Add(Me.txtPosition)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.txtContactName)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Location = New System.Drawing.Point(734, 294)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(652, 149)
        Me.GroupBox1.TabIndex = 303
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Reporting Person Detrails"
        Me.GroupBox1.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(402, 100)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(24, 13)
        Me.Label39.TabIndex = 253
        Me.Label39.Text = "Fax"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 122)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 13)
        Me.Label40.TabIndex = 252
        Me.Label40.Text = "Email"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(11, 96)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(38, 13)
        Me.Label41.TabIndex = 251
        Me.Label41.Text = "Phone"
        '
        'txtContactFax
        '
        Me.txtContactFax.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactFax.Location = New System.Drawing.Point(432, 97)
        Me.txtContactFax.MaxLength = 20
        Me.txtContactFax.Name = "txtContactFax"
        Me.txtContactFax.Size = New System.Drawing.Size(207, 20)
        Me.txtContactFax.TabIndex = 18
        '
        'txtContactEmail
        '
        Me.txtContactEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactEmail.Location = New System.Drawing.Point(168, 119)
        Me.txtContactEmail.MaxLength = 50
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(472, 20)
        Me.txtContactEmail.TabIndex = 19
        '
        'txtContactPhone
        '
        Me.txtContactPhone.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactPhone.Location = New System.Drawing.Point(167, 93)
        Me.txtContactPhone.MaxLength = 20
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(197, 20)
        Me.txtContactPhone.TabIndex = 17
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(11, 74)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(98, 13)
        Me.lblID.TabIndex = 247
        Me.lblID.Text = "ID /passp. number "
        '
        'txtContactID
        '
        Me.txtContactID.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactID.Location = New System.Drawing.Point(167, 71)
        Me.txtContactID.MaxLength = 50
        Me.txtContactID.Name = "txtContactID"
        Me.txtContactID.Size = New System.Drawing.Size(472, 20)
        Me.txtContactID.TabIndex = 15
        '
        'txtPosition
        '
        Me.txtPosition.BackColor = System.Drawing.SystemColors.Window
        Me.txtPosition.Location = New System.Drawing.Point(167, 45)
        Me.txtPosition.MaxLength = 50
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(472, 20)
        Me.txtPosition.TabIndex = 20
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 48)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(102, 13)
        Me.Label36.TabIndex = 245
        Me.Label36.Text = "Relation ro manager"
        '
        'txtContactName
        '
        Me.txtContactName.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactName.Location = New System.Drawing.Point(168, 19)
        Me.txtContactName.MaxLength = 50
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(471, 20)
        Me.txtContactName.TabIndex = 16
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 13)
        Me.Label35.TabIndex = 243
        Me.Label35.Text = "Full name"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(742, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 302
        Me.Label12.Text = "Registration Number"
        Me.Label12.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1136, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 301
        Me.Label4.Text = "Fax"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(742, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 300
        Me.Label5.Text = "Email"
        Me.Label5.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(742, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 299
        Me.Label15.Text = "Phone"
        Me.Label15.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(742, 166)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 298
        Me.Label17.Text = "Postal Address"
        Me.Label17.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(742, 271)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(132, 13)
        Me.Label19.TabIndex = 297
        Me.Label19.Text = "Group’s website address   "
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(742, 245)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 296
        Me.Label18.Text = "Website address"
        Me.Label18.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(742, 140)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 13)
        Me.Label16.TabIndex = 295
        Me.Label16.Text = "Head office address"
        Me.Label16.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1042, 88)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 13)
        Me.Label31.TabIndex = 293
        Me.Label31.Text = "Reg. Date"
        Me.Label31.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(742, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 13)
        Me.Label14.TabIndex = 294
        Me.Label14.Text = "Registered office address  "
        Me.Label14.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1042, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 292
        Me.Label13.Text = "Reg. Date"
        Me.Label13.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(742, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 291
        Me.Label10.Text = "Trade Name"
        Me.Label10.Visible = False
        '
        'txtWebpageGroup
        '
        Me.txtWebpageGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtWebpageGroup.Location = New System.Drawing.Point(902, 268)
        Me.txtWebpageGroup.MaxLength = 250
        Me.txtWebpageGroup.Name = "txtWebpageGroup"
        Me.txtWebpageGroup.Size = New System.Drawing.Size(471, 20)
        Me.txtWebpageGroup.TabIndex = 290
        Me.txtWebpageGroup.Visible = False
        '
        'txtWebpage
        '
        Me.txtWebpage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtWebpage.Location = New System.Drawing.Point(902, 242)
        Me.txtWebpage.MaxLength = 250
        Me.txtWebpage.Name = "txtWebpage"
        Me.txtWebpage.Size = New System.Drawing.Size(471, 20)
        Me.txtWebpage.TabIndex = 289
        Me.txtWebpage.Visible = False
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax.Location = New System.Drawing.Point(1166, 189)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(207, 20)
        Me.txtFax.TabIndex = 287
        Me.txtFax.Visible = False
        '
        'DtPicker2
        '
        Me.DtPicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtPicker2.Location = New System.Drawing.Point(1122, 85)
        Me.DtPicker2.Name = "DtPicker2"
        Me.DtPicker2.Size = New System.Drawing.Size(123, 20)
        Me.DtPicker2.TabIndex = 282
        Me.DtPicker2.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.DtPicker2.Visible = False
        '
        'txtTradeName
        '
        Me.txtTradeName.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTradeName.Location = New System.Drawing.Point(903, 58)
        Me.txtTradeName.MaxLength = 200
        Me.txtTradeName.Name = "txtTradeName"
        Me.txtTradeName.Size = New System.Drawing.Size(470, 20)
        Me.txtTradeName.TabIndex = 280
        Me.txtTradeName.Visible = False
        '
        'txtRegNumber
        '
        Me.txtRegNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegNumber.Location = New System.Drawing.Point(902, 81)
        Me.txtRegNumber.MaxLength = 20
        Me.txtRegNumber.Name = "txtRegNumber"
        Me.txtRegNumber.Size = New System.Drawing.Size(123, 20)
        Me.txtRegNumber.TabIndex = 281
        Me.txtRegNumber.Visible = False
        '
        'txtPostalAddress
        '
        Me.txtPostalAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtPostalAddress.Location = New System.Drawing.Point(902, 163)
        Me.txtPostalAddress.MaxLength = 250
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(471, 20)
        Me.txtPostalAddress.TabIndex = 285
        Me.txtPostalAddress.Visible = False
        '
        'txtCentralAddress
        '
        Me.txtCentralAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtCentralAddress.Location = New System.Drawing.Point(902, 137)
        Me.txtCentralAddress.MaxLength = 250
        Me.txtCentralAddress.Name = "txtCentralAddress"
        Me.txtCentralAddress.Size = New System.Drawing.Size(471, 20)
        Me.txtCentralAddress.TabIndex = 284
        Me.txtCentralAddress.Visible = False
        '
        'txtRegAddress
        '
        Me.txtRegAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegAddress.Location = New System.Drawing.Point(902, 111)
        Me.txtRegAddress.MaxLength = 250
        Me.txtRegAddress.Name = "txtRegAddress"
        Me.txtRegAddress.Size = New System.Drawing.Size(471, 20)
        Me.txtRegAddress.TabIndex = 283
        Me.txtRegAddress.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Location = New System.Drawing.Point(903, 216)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(471, 20)
        Me.txtEmail.TabIndex = 288
        Me.txtEmail.Visible = False
        '
        'txtTelephone
        '
        Me.txtTelephone.BackColor = System.Drawing.SystemColors.Window
        Me.txtTelephone.Location = New System.Drawing.Point(903, 189)
        Me.txtTelephone.MaxLength = 20
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(195, 20)
        Me.txtTelephone.TabIndex = 286
        Me.txtTelephone.Visible = False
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.MkValue.DefaultCellStyle = DataGridViewCellStyle8
        Me.MkValue.HeaderText = "Value in Euro"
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
        'InstRanking
        '
        Me.InstRanking.HeaderText = "Ranking"
        Me.InstRanking.Name = "InstRanking"
        Me.InstRanking.ReadOnly = True
        Me.InstRanking.Width = 80
        '
        'InstType
        '
        Me.InstType.HeaderText = "Sub Asset Type"
        Me.InstType.Name = "InstType"
        Me.InstType.ReadOnly = True
        Me.InstType.Width = 130
        '
        'InstValue
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.InstValue.DefaultCellStyle = DataGridViewCellStyle7
        Me.InstValue.HeaderText = "Value in Euro"
        Me.InstValue.Name = "InstValue"
        Me.InstValue.ReadOnly = True
        Me.InstValue.Width = 150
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
        'frmAIFM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(713, 676)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtWebpageGroup)
        Me.Controls.Add(Me.txtWebpage)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.DtPicker2)
        Me.Controls.Add(Me.txtTradeName)
        Me.Controls.Add(Me.txtRegNumber)
        Me.Controls.Add(Me.txtPostalAddress)
        Me.Controls.Add(Me.txtCentralAddress)
        Me.Controls.Add(Me.txtRegAddress)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAIFM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AIFMD"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GridAssumptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.GridInstruments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMarkets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.GridFunds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents cmdOK2 As System.Windows.Forms.Button
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GridAssumptions As System.Windows.Forms.DataGridView
    Friend WithEvents AssQuestion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AssEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents AssDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents cmdOK3 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents FndID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FndName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FndEdit As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FndDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents FndDetails As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker17 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtContactID As System.Windows.Forms.TextBox
    Friend WithEvents txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents GridMarkets As System.Windows.Forms.DataGridView
    Friend WithEvents GridInstruments As System.Windows.Forms.DataGridView
    Friend WithEvents GridFunds As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdNewFund As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
