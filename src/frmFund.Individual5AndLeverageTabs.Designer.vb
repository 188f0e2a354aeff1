Partial Class frmFund
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFund))
        Me.Label239.Text = "September"
        Me.Label240.AutoSize = True
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label240.Location = New System.Drawing.Point(141, 127)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(15, 13)
        Me.Label240.TabIndex = 460
        Me.Label240.Text = "%"
        Me.Label241.AutoSize = True
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label241.Location = New System.Drawing.Point(141, 107)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(15, 13)
        Me.Label241.TabIndex = 459
        Me.Label241.Text = "%"
        Me.Label242.AutoSize = True
        Me.Label242.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label242.Location = New System.Drawing.Point(168, 47)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(40, 13)
        Me.Label242.TabIndex = 458
        Me.Label242.Text = "August"
        Me.Label243.AutoSize = True
        Me.Label243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label243.Location = New System.Drawing.Point(168, 27)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(25, 13)
        Me.Label243.TabIndex = 457
        Me.Label243.Text = "July"
        Me.Label244.AutoSize = True
        Me.Label244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label244.Location = New System.Drawing.Point(10, 127)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(30, 13)
        Me.Label244.TabIndex = 455
        Me.Label244.Text = "June"
        Me.TextBox113.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox113.Enabled = False
        Me.TextBox113.Location = New System.Drawing.Point(71, 124)
        Me.TextBox113.MaxLength = 250
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(64, 20)
        Me.TextBox113.TabIndex = 456
        Me.Label245.AutoSize = True
        Me.Label245.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label245.Location = New System.Drawing.Point(10, 107)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(27, 13)
        Me.Label245.TabIndex = 453
        Me.Label245.Text = "May"
        Me.TextBox114.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox114.Enabled = False
        Me.TextBox114.Location = New System.Drawing.Point(71, 104)
        Me.TextBox114.MaxLength = 250
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(64, 20)
        Me.TextBox114.TabIndex = 454
        Me.Label246.AutoSize = True
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label246.Location = New System.Drawing.Point(141, 87)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(15, 13)
        Me.Label246.TabIndex = 452
        Me.Label246.Text = "%"
        Me.Label247.AutoSize = True
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label247.Location = New System.Drawing.Point(141, 67)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(15, 13)
        Me.Label247.TabIndex = 451
        Me.Label247.Text = "%"
        Me.Label248.AutoSize = True
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label248.Location = New System.Drawing.Point(141, 47)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(15, 13)
        Me.Label248.TabIndex = 450
        Me.Label248.Text = "%"
        Me.Label249.AutoSize = True
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label249.Location = New System.Drawing.Point(141, 27)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(15, 13)
        Me.Label249.TabIndex = 449
        Me.Label249.Text = "%"
        Me.Label250.AutoSize = True
        Me.Label250.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label250.Location = New System.Drawing.Point(10, 87)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(27, 13)
        Me.Label250.TabIndex = 447
        Me.Label250.Text = "April"
        Me.TextBox115.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox115.Enabled = False
        Me.TextBox115.Location = New System.Drawing.Point(71, 84)
        Me.TextBox115.MaxLength = 250
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(64, 20)
        Me.TextBox115.TabIndex = 448
        Me.Label251.AutoSize = True
        Me.Label251.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label251.Location = New System.Drawing.Point(10, 67)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(37, 13)
        Me.Label251.TabIndex = 445
        Me.Label251.Text = "March"
        Me.TextBox116.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox116.Enabled = False
        Me.TextBox116.Location = New System.Drawing.Point(71, 64)
        Me.TextBox116.MaxLength = 250
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(64, 20)
        Me.TextBox116.TabIndex = 446
        Me.Label252.AutoSize = True
        Me.Label252.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label252.Location = New System.Drawing.Point(10, 47)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(48, 13)
        Me.Label252.TabIndex = 443
        Me.Label252.Text = "February"
        Me.TextBox117.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox117.Enabled = False
        Me.TextBox117.Location = New System.Drawing.Point(71, 44)
        Me.TextBox117.MaxLength = 250
        Me.TextBox117.Name = "TextBox117"
        Me.TextBox117.Size = New System.Drawing.Size(64, 20)
        Me.TextBox117.TabIndex = 444
        Me.Label253.AutoSize = True
        Me.Label253.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label253.Location = New System.Drawing.Point(10, 27)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(44, 13)
        Me.Label253.TabIndex = 441
        Me.Label253.Text = "January"
        Me.TextBox118.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox118.Enabled = False
        Me.TextBox118.Location = New System.Drawing.Point(71, 24)
        Me.TextBox118.MaxLength = 250
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(64, 20)
        Me.TextBox118.TabIndex = 442
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.Label116)
        Me.GroupBox21.Controls.Add(Me.Label207)
        Me.GroupBox21.Controls.Add(Me.Label208)
        Me.GroupBox21.Controls.Add(Me.Label209)
        Me.GroupBox21.Controls.Add(Me.Label210)
        Me.GroupBox21.Controls.Add(Me.Label215)
        Me.GroupBox21.Controls.Add(Me.TextBox95)
        Me.GroupBox21.Controls.Add(Me.TextBox96)
        Me.GroupBox21.Controls.Add(Me.TextBox97)
        Me.GroupBox21.Controls.Add(Me.TextBox98)
        Me.GroupBox21.Controls.Add(Me.TextBox99)
        Me.GroupBox21.Controls.Add(Me.TextBox100)
        Me.GroupBox21.Controls.Add(Me.Label211)
        Me.GroupBox21.Controls.Add(Me.Label212)
        Me.GroupBox21.Controls.Add(Me.Label213)
        Me.GroupBox21.Controls.Add(Me.Label214)
        Me.GroupBox21.Controls.Add(Me.Label217)
        Me.GroupBox21.Controls.Add(Me.Label218)
        Me.GroupBox21.Controls.Add(Me.Label219)
        Me.GroupBox21.Controls.Add(Me.Label220)
        Me.GroupBox21.Controls.Add(Me.Label221)
        Me.GroupBox21.Controls.Add(Me.TextBox101)
        Me.GroupBox21.Controls.Add(Me.Label222)
        Me.GroupBox21.Controls.Add(Me.TextBox102)
        Me.GroupBox21.Controls.Add(Me.Label223)
        Me.GroupBox21.Controls.Add(Me.Label224)
        Me.GroupBox21.Controls.Add(Me.Label225)
        Me.GroupBox21.Controls.Add(Me.Label226)
        Me.GroupBox21.Controls.Add(Me.Label227)
        Me.GroupBox21.Controls.Add(Me.TextBox103)
        Me.GroupBox21.Controls.Add(Me.Label228)
        Me.GroupBox21.Controls.Add(Me.TextBox104)
        Me.GroupBox21.Controls.Add(Me.Label229)
        Me.GroupBox21.Controls.Add(Me.TextBox105)
        Me.GroupBox21.Controls.Add(Me.Label230)
        Me.GroupBox21.Controls.Add(Me.TextBox106)
        Me.GroupBox21.Location = New System.Drawing.Point(398, 132)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(339, 160)
        Me.GroupBox21.TabIndex = 467
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "231-242. Net Investment Returns (fill only for Reporting Period)"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label116.Location = New System.Drawing.Point(304, 129)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(15, 13)
        Me.Label116.TabIndex = 440
        Me.Label116.Text = "%"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label207.Location = New System.Drawing.Point(304, 109)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(15, 13)
        Me.Label207.TabIndex = 439
        Me.Label207.Text = "%"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label208.Location = New System.Drawing.Point(304, 89)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(15, 13)
        Me.Label208.TabIndex = 438
        Me.Label208.Text = "%"
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label209.Location = New System.Drawing.Point(304, 69)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(15, 13)
        Me.Label209.TabIndex = 437
        Me.Label209.Text = "%"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label210.Location = New System.Drawing.Point(304, 49)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(15, 13)
        Me.Label210.TabIndex = 436
        Me.Label210.Text = "%"
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label215.Location = New System.Drawing.Point(304, 29)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(15, 13)
        Me.Label215.TabIndex = 435
        Me.Label215.Text = "%"
        '
        'TextBox95
        '
        Me.TextBox95.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox95.Enabled = False
        Me.TextBox95.Location = New System.Drawing.Point(234, 126)
        Me.TextBox95.MaxLength = 250
        Me.TextBox95.Name = "TextBox95"
        Me.TextBox95.Size = New System.Drawing.Size(64, 20)
        Me.TextBox95.TabIndex = 434
        '
        'TextBox96
        '
        Me.TextBox96.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox96.Enabled = False
        Me.TextBox96.Location = New System.Drawing.Point(234, 106)
        Me.TextBox96.MaxLength = 250
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(64, 20)
        Me.TextBox96.TabIndex = 433
        '
        'TextBox97
        '
        Me.TextBox97.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox97.Enabled = False
        Me.TextBox97.Location = New System.Drawing.Point(234, 86)
        Me.TextBox97.MaxLength = 250
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(64, 20)
        Me.TextBox97.TabIndex = 428
        '
        'TextBox98
        '
        Me.TextBox98.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox98.Enabled = False
        Me.TextBox98.Location = New System.Drawing.Point(234, 66)
        Me.TextBox98.MaxLength = 250
        Me.TextBox98.Name = "TextBox98"
        Me.TextBox98.Size = New System.Drawing.Size(64, 20)
        Me.TextBox98.TabIndex = 427
        '
        'TextBox99
        '
        Me.TextBox99.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox99.Enabled = False
        Me.TextBox99.Location = New System.Drawing.Point(234, 46)
        Me.TextBox99.MaxLength = 250
        Me.TextBox99.Name = "TextBox99"
        Me.TextBox99.Size = New System.Drawing.Size(64, 20)
        Me.TextBox99.TabIndex = 426
        '
        'TextBox100
        '
        Me.TextBox100.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox100.Enabled = False
        Me.TextBox100.Location = New System.Drawing.Point(234, 26)
        Me.TextBox100.MaxLength = 250
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(64, 20)
        Me.TextBox100.TabIndex = 425
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label211.Location = New System.Drawing.Point(168, 129)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(56, 13)
        Me.Label211.TabIndex = 424
        Me.Label211.Text = "December"
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label212.Location = New System.Drawing.Point(168, 109)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(56, 13)
        Me.Label212.TabIndex = 422
        Me.Label212.Text = "November"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label213.Location = New System.Drawing.Point(168, 89)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(45, 13)
        Me.Label213.TabIndex = 420
        Me.Label213.Text = "October"
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label214.Location = New System.Drawing.Point(168, 69)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(58, 13)
        Me.Label214.TabIndex = 418
        Me.Label214.Text = "September"
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label217.Location = New System.Drawing.Point(141, 129)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(15, 13)
        Me.Label217.TabIndex = 415
        Me.Label217.Text = "%"
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label218.Location = New System.Drawing.Point(141, 109)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(15, 13)
        Me.Label218.TabIndex = 414
        Me.Label218.Text = "%"
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label219.Location = New System.Drawing.Point(168, 49)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(40, 13)
        Me.Label219.TabIndex = 412
        Me.Label219.Text = "August"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label220.Location = New System.Drawing.Point(168, 29)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(25, 13)
        Me.Label220.TabIndex = 410
        Me.Label220.Text = "July"
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label221.Location = New System.Drawing.Point(10, 129)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(30, 13)
        Me.Label221.TabIndex = 408
        Me.Label221.Text = "June"
        '
        'TextBox101
        '
        Me.TextBox101.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox101.Enabled = False
        Me.TextBox101.Location = New System.Drawing.Point(71, 126)
        Me.TextBox101.MaxLength = 250
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(64, 20)
        Me.TextBox101.TabIndex = 409
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label222.Location = New System.Drawing.Point(10, 109)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(27, 13)
        Me.Label222.TabIndex = 406
        Me.Label222.Text = "May"
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox102.Enabled = False
        Me.TextBox102.Location = New System.Drawing.Point(71, 106)
        Me.TextBox102.MaxLength = 250
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(64, 20)
        Me.TextBox102.TabIndex = 407
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label223.Location = New System.Drawing.Point(141, 89)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(15, 13)
        Me.Label223.TabIndex = 405
        Me.Label223.Text = "%"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label224.Location = New System.Drawing.Point(141, 69)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(15, 13)
        Me.Label224.TabIndex = 404
        Me.Label224.Text = "%"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label225.Location = New System.Drawing.Point(141, 49)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(15, 13)
        Me.Label225.TabIndex = 403
        Me.Label225.Text = "%"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label226.Location = New System.Drawing.Point(141, 29)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(15, 13)
        Me.Label226.TabIndex = 402
        Me.Label226.Text = "%"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label227.Location = New System.Drawing.Point(10, 89)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(27, 13)
        Me.Label227.TabIndex = 400
        Me.Label227.Text = "April"
        '
        'TextBox103
        '
        Me.TextBox103.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox103.Enabled = False
        Me.TextBox103.Location = New System.Drawing.Point(71, 86)
        Me.TextBox103.MaxLength = 250
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(64, 20)
        Me.TextBox103.TabIndex = 401
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label228.Location = New System.Drawing.Point(10, 69)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(37, 13)
        Me.Label228.TabIndex = 398
        Me.Label228.Text = "March"
        '
        'TextBox104
        '
        Me.TextBox104.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox104.Enabled = False
        Me.TextBox104.Location = New System.Drawing.Point(71, 66)
        Me.TextBox104.MaxLength = 250
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(64, 20)
        Me.TextBox104.TabIndex = 399
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label229.Location = New System.Drawing.Point(10, 49)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(48, 13)
        Me.Label229.TabIndex = 396
        Me.Label229.Text = "February"
        '
        'TextBox105
        '
        Me.TextBox105.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox105.Enabled = False
        Me.TextBox105.Location = New System.Drawing.Point(71, 46)
        Me.TextBox105.MaxLength = 250
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(64, 20)
        Me.TextBox105.TabIndex = 397
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label230.Location = New System.Drawing.Point(10, 29)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(44, 13)
        Me.Label230.TabIndex = 394
        Me.Label230.Text = "January"
        '
        'TextBox106
        '
        Me.TextBox106.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox106.Enabled = False
        Me.TextBox106.Location = New System.Drawing.Point(71, 26)
        Me.TextBox106.MaxLength = 250
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(64, 20)
        Me.TextBox106.TabIndex = 395
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label255)
        Me.TabPage10.Controls.Add(Me.Button24)
        Me.TabPage10.Controls.Add(Me.Button23)
        Me.TabPage10.Controls.Add(Me.Button21)
        Me.TabPage10.Controls.Add(Me.TextBox144)
        Me.TabPage10.Controls.Add(Me.TextBox143)
        Me.TabPage10.Controls.Add(Me.Label144)
        Me.TabPage10.Controls.Add(Me.Label143)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(898, 700)
        Me.TabPage10.TabIndex = 15
        Me.TabPage10.Text = "Individual 5"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label255.ForeColor = System.Drawing.Color.Maroon
        Me.Label255.Location = New System.Drawing.Point(12, 15)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(190, 13)
        Me.Label255.TabIndex = 482
        Me.Label255.Text = "Results of stress tests (279-280)"
        '
        'Button24
        '
        Me.Button24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button24.Location = New System.Drawing.Point(682, 336)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(154, 24)
        Me.Button24.TabIndex = 471
        Me.Button24.Text = "Paste from Clipboard"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button23.Location = New System.Drawing.Point(682, 42)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(154, 24)
        Me.Button23.TabIndex = 470
        Me.Button23.Text = "Paste from Clipboard"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button21.Location = New System.Drawing.Point(780, 661)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(73, 24)
        Me.Button21.TabIndex = 469
        Me.Button21.Text = "Update"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'TextBox144
        '
        Me.TextBox144.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox144.Location = New System.Drawing.Point(15, 368)
        Me.TextBox144.MaxLength = 32000
        Me.TextBox144.Multiline = True
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox144.Size = New System.Drawing.Size(821, 254)
        Me.TextBox144.TabIndex = 468
        '
        'TextBox143
        '
        Me.TextBox143.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox143.Location = New System.Drawing.Point(15, 73)
        Me.TextBox143.MaxLength = 32000
        Me.TextBox143.Multiline = True
        Me.TextBox143.Name = "TextBox143"
        Me.TextBox143.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox143.Size = New System.Drawing.Size(821, 254)
        Me.TextBox143.TabIndex = 467
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.Location = New System.Drawing.Point(12, 342)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(471, 13)
        Me.Label144.TabIndex = 466
        Me.Label144.Text = "280. Results of stress tests performed in accordance with the second subparagraph " & _
                           "of Article 16(1)"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label143.Location = New System.Drawing.Point(12, 48)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(385, 13)
        Me.Label143.TabIndex = 465
        Me.Label143.Text = "279. Results of stress tests performed in accordance with point(b) of Article 15(3" & _
                           ")"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label292)
        Me.TabPage11.Controls.Add(Me.Label293)
        Me.TabPage11.Controls.Add(Me.Label355)
        Me.TabPage11.Controls.Add(Me.TextBox153)
        Me.TabPage11.Controls.Add(Me.Label354)
        Me.TabPage11.Controls.Add(Me.TextBox154)
        Me.TabPage11.Controls.Add(Me.Label290)
        Me.TabPage11.Controls.Add(Me.Label353)
        Me.TabPage11.Controls.Add(Me.Label291)
        Me.TabPage11.Controls.Add(Me.TextBox148)
        Me.TabPage11.Controls.Add(Me.TextBox150)
        Me.TabPage11.Controls.Add(Me.TextBox149)
        Me.TabPage11.Controls.Add(Me.Label288)
        Me.TabPage11.Controls.Add(Me.Label352)
        Me.TabPage11.Controls.Add(Me.Label289)
        Me.TabPage11.Controls.Add(Me.TextBox151)
        Me.TabPage11.Controls.Add(Me.Label351)
        Me.TabPage11.Controls.Add(Me.Label282)
        Me.TabPage11.Controls.Add(Me.Label145)
        Me.TabPage11.Controls.Add(Me.Label283)
        Me.TabPage11.Controls.Add(Me.TextBox146)
        Me.TabPage11.Controls.Add(Me.Label350)
        Me.TabPage11.Controls.Add(Me.TextBox147)
        Me.TabPage11.Controls.Add(Me.Button22)
        Me.TabPage11.Controls.Add(Me.Label284)
        Me.TabPage11.Controls.Add(Me.Label285)
        Me.TabPage11.Controls.Add(Me.Label294)
        Me.TabPage11.Controls.Add(Me.Button16)
        Me.TabPage11.Controls.Add(Me.GridLevStructures)
        Me.TabPage11.Controls.Add(Me.Label286)
        Me.TabPage11.Controls.Add(Me.TextBox152)
        Me.TabPage11.Controls.Add(Me.Label281)
        Me.TabPage11.Controls.Add(Me.TextBox145)
        Me.TabPage11.Controls.Add(Me.GroupBox25)
        Me.TabPage11.Controls.Add(Me.Label280)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(898, 700)
        Me.TabPage11.TabIndex = 16
        Me.TabPage11.Text = "Leverage Info 24(2)"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label292.Location = New System.Drawing.Point(319, 573)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(15, 13)
        Me.Label292.TabIndex = 458
        Me.Label292.Text = "%"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label293.Location = New System.Drawing.Point(319, 547)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(15, 13)
        Me.Label293.TabIndex = 457
        Me.Label293.Text = "%"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label355.ForeColor = System.Drawing.Color.Maroon
        Me.Label355.Location = New System.Drawing.Point(17, 519)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(302, 13)
        Me.Label355.TabIndex = 480
        Me.Label355.Text = "AIF – 24.2  - Item 30: Leverage of the AIF (294-295)"
        '
        'TextBox153
        '
        Me.TextBox153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox153.Location = New System.Drawing.Point(237, 540)
        Me.TextBox153.MaxLength = 250
        Me.TextBox153.Name = "TextBox153"
        Me.TextBox153.Size = New System.Drawing.Size(72, 20)
        Me.TextBox153.TabIndex = 456
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label354.ForeColor = System.Drawing.Color.Maroon
        Me.Label354.Location = New System.Drawing.Point(13, 334)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(549, 13)
        Me.Label354.TabIndex = 479
        Me.Label354.Text = "Gross exposure of fin/legal structures controlled by the AIF (Recital 78 of the A" & _
                           "IFMD) (290-293)"
        '
        'TextBox154
        '
        Me.TextBox154.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox154.Location = New System.Drawing.Point(237, 566)
        Me.TextBox154.MaxLength = 250
        Me.TextBox154.Name = "TextBox154"
        Me.TextBox154.Size = New System.Drawing.Size(72, 20)
        Me.TextBox154.TabIndex = 455
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(17, 569)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(153, 13)
        Me.Label290.TabIndex = 454
        Me.Label290.Text = "295. Commitment Method Rate"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label353.ForeColor = System.Drawing.Color.Navy
        Me.Label353.Location = New System.Drawing.Point(13, 305)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(173, 13)
        Me.Label353.TabIndex = 477
        Me.Label353.Text = "Borrowing and Exposure Risk"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(17, 547)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(123, 13)
        Me.Label291.TabIndex = 453
        Me.Label291.Text = "294. Gross Method Rate"
        '
        'TextBox148
        '
        Me.TextBox148.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox148.Location = New System.Drawing.Point(237, 248)
        Me.TextBox148.MaxLength = 250
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(97, 20)
        Me.TextBox148.TabIndex = 456
        '
        'TextBox150
        '
        Me.TextBox150.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox150.Location = New System.Drawing.Point(237, 170)
        Me.TextBox150.MaxLength = 250
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(100, 20)
        Me.TextBox150.TabIndex = 460
        '
        'TextBox149
        '
        Me.TextBox149.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox149.Location = New System.Drawing.Point(237, 223)
        Me.TextBox149.MaxLength = 250
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.Size = New System.Drawing.Size(97, 20)
        Me.TextBox149.TabIndex = 455
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(17, 248)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(109, 13)
        Me.Label288.TabIndex = 454
        Me.Label288.Text = "288. OTC Derivatives"
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label352.ForeColor = System.Drawing.Color.Maroon
        Me.Label352.Location = New System.Drawing.Point(15, 200)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(367, 13)
        Me.Label352.TabIndex = 476
        Me.Label352.Text = "Value of borrowing embedded in financial instruments (287-289)"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(17, 226)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(200, 13)
        Me.Label289.TabIndex = 453
        Me.Label289.Text = "287. Exchanged Traded Deriv. Exposure"
        '
        'TextBox151
        '
        Me.TextBox151.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox151.Location = New System.Drawing.Point(237, 144)
        Me.TextBox151.MaxLength = 250
        Me.TextBox151.Name = "TextBox151"
        Me.TextBox151.Size = New System.Drawing.Size(100, 20)
        Me.TextBox151.TabIndex = 459
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label351.ForeColor = System.Drawing.Color.Maroon
        Me.Label351.Location = New System.Drawing.Point(17, 121)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(296, 13)
        Me.Label351.TabIndex = 475
        Me.Label351.Text = "Value of borrowings of cash or securities (283-286)"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(17, 169)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(184, 13)
        Me.Label282.TabIndex = 458
        Me.Label282.Text = "284. Secured Borrowing Prime Broker"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Navy
        Me.Label145.Location = New System.Drawing.Point(15, 10)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(252, 13)
        Me.Label145.TabIndex = 474
        Me.Label145.Text = "AIF - Article 24(2) of Directive 2011/61/EU"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(17, 147)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(133, 13)
        Me.Label283.TabIndex = 457
        Me.Label283.Text = "283. Unsecured Borrowing"
        '
        'TextBox146
        '
        Me.TextBox146.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox146.Location = New System.Drawing.Point(548, 166)
        Me.TextBox146.MaxLength = 250
        Me.TextBox146.Name = "TextBox146"
        Me.TextBox146.Size = New System.Drawing.Size(101, 20)
        Me.TextBox146.TabIndex = 456
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label350.ForeColor = System.Drawing.Color.Maroon
        Me.Label350.Location = New System.Drawing.Point(14, 36)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(263, 13)
        Me.Label350.TabIndex = 473
        Me.Label350.Text = "Rehypothecation by counterparties (281-282)"
        '
        'TextBox147
        '
        Me.TextBox147.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox147.Location = New System.Drawing.Point(548, 140)
        Me.TextBox147.MaxLength = 250
        Me.TextBox147.Name = "TextBox147"
        Me.TextBox147.Size = New System.Drawing.Size(101, 20)
        Me.TextBox147.TabIndex = 455
        '
        'Button22
        '
        Me.Button22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button22.Location = New System.Drawing.Point(805, 655)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(73, 24)
        Me.Button22.TabIndex = 472
        Me.Button22.Text = "Update"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(343, 169)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(150, 13)
        Me.Label284.TabIndex = 454
        Me.Label284.Text = "286. Secured Borrowing Other"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(343, 147)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(176, 13)
        Me.Label285.TabIndex = 453
        Me.Label285.Text = "285. Secured Borrowing Rev. Repo"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label294.Location = New System.Drawing.Point(339, 90)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(15, 13)
        Me.Label294.TabIndex = 469
        Me.Label294.Text = "%"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(595, 326)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(66, 21)
        Me.Button16.TabIndex = 467
        Me.Button16.Text = "Add New"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'GridLevStructures
        '
        Me.GridLevStructures.AllowUserToAddRows = False
        Me.GridLevStructures.AllowUserToDeleteRows = False
        Me.GridLevStructures.AllowUserToOrderColumns = True
        Me.GridLevStructures.AllowUserToResizeRows = False
        Me.GridLevStructures.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLevStructures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.GridLevStructures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLevStructures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LevStructuresID, Me.LevStructuresName, Me.LevStructuresBIC, Me.LevStructuresLEI, Me.LevStructuresValue, Me.LevStructuresEdit, Me.LevStructuresDelete})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridLevStructures.DefaultCellStyle = DataGridViewCellStyle59
        Me.GridLevStructures.Location = New System.Drawing.Point(17, 353)
        Me.GridLevStructures.MultiSelect = False
        Me.GridLevStructures.Name = "GridLevStructures"
        Me.GridLevStructures.ReadOnly = True
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLevStructures.RowHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.GridLevStructures.RowHeadersVisible = False
        Me.GridLevStructures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLevStructures.Size = New System.Drawing.Size(644, 150)
        Me.GridLevStructures.TabIndex = 466
        '
        'LevStructuresID
        '
        Me.LevStructuresID.HeaderText = "ID"
        Me.LevStructuresID.Name = "LevStructuresID"
        Me.LevStructuresID.ReadOnly = True
        Me.LevStructuresID.Width = 60
        '
        'LevStructuresName
        '
        Me.LevStructuresName.HeaderText = "Entity Name"
        Me.LevStructuresName.Name = "LevStructuresName"
        Me.LevStructuresName.ReadOnly = True
        Me.LevStructuresName.Width = 150
        '
        'LevStructuresBIC
        '
        Me.LevStructuresBIC.HeaderText = "BIC"
        Me.LevStructuresBIC.Name = "LevStructuresBIC"
        Me.LevStructuresBIC.ReadOnly = True
        '
        'LevStructuresLEI
        '
        Me.LevStructuresLEI.HeaderText = "LEI"
        Me.LevStructuresLEI.Name = "LevStructuresLEI"
        Me.LevStructuresLEI.ReadOnly = True
        '
        'LevStructuresValue
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle61.Format = "N0"
        DataGridViewCellStyle61.NullValue = Nothing
        Me.LevStructuresValue.DefaultCellStyle = DataGridViewCellStyle61
        Me.LevStructuresValue.HeaderText = "Value"
        Me.LevStructuresValue.Name = "LevStructuresValue"
        Me.LevStructuresValue.ReadOnly = True
        Me.LevStructuresValue.Width = 70
        '
        'LevStructuresEdit
        '
        Me.LevStructuresEdit.HeaderText = ""
        Me.LevStructuresEdit.Name = "LevStructuresEdit"
        Me.LevStructuresEdit.ReadOnly = True
        Me.LevStructuresEdit.Width = 60
        '
        'LevStructuresDelete
        '
        Me.LevStructuresDelete.HeaderText = ""
        Me.LevStructuresDelete.Name = "LevStructuresDelete"
        Me.LevStructuresDelete.ReadOnly = True
        Me.LevStructuresDelete.Width = 60
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label286.Location = New System.Drawing.Point(16, 270)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(193, 13)
        Me.Label286.TabIndex = 463
        Me.Label286.Text = "289. Short Position Borrowed Securities"
        '
        'TextBox152
        '
        Me.TextBox152.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox152.Location = New System.Drawing.Point(236, 270)
        Me.TextBox152.MaxLength = 250
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.Size = New System.Drawing.Size(97, 20)
        Me.TextBox152.TabIndex = 464
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label281.Location = New System.Drawing.Point(17, 90)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(245, 13)
        Me.Label281.TabIndex = 444
        Me.Label281.Text = "282. Counterparty Collateral Rehypothecated Rate"
        '
        'TextBox145
        '
        Me.TextBox145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox145.Location = New System.Drawing.Point(269, 87)
        Me.TextBox145.MaxLength = 250
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(64, 20)
        Me.TextBox145.TabIndex = 445
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.RadioButton21)
        Me.GroupBox25.Controls.Add(Me.RadioButton22)
        Me.GroupBox25.Location = New System.Drawing.Point(269, 50)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(115, 31)
        Me.GroupBox25.TabIndex = 443
        Me.GroupBox25.TabStop = False
        '
        'RadioButton21
        '
        Me.RadioButton21.AutoSize = True
        Me.RadioButton21.Checked = True
        Me.RadioButton21.Location = New System.Drawing.Point(64, 12)
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton21.TabIndex = 288
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.Text = "No"
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        Me.RadioButton22.AutoSize = True
        Me.RadioButton22.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton22.TabIndex = 287
        Me.RadioButton22.Text = "Yes"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(17, 64)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(221, 13)
        Me.Label280.TabIndex = 442
        Me.Label280.Text = "281. Counterparty Collateral Rehypothecation"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.GridLevSources)
        Me.TabPage12.Controls.Add(Me.Label356)
        Me.TabPage12.Controls.Add(Me.Label146)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(898, 700)
        Me.TabPage12.TabIndex = 18
        Me.TabPage12.Text = "Leverage Info 24(4)"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GridLevSources
        '
        Me.GridLevSources.AllowUserToAddRows = False
        Me.GridLevSources.AllowUserToDeleteRows = False
        Me.GridLevSources.AllowUserToOrderColumns = True
        Me.GridLevSources.AllowUserToResizeRows = False
        Me.GridLevSources.BackgroundColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLevSources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.GridLevSources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridLevSources.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LevSourcesRanking, Me.LevSourcesFlag, Me.LevSourcesName, Me.LevSourcesBIC, Me.LevSourcesLEI, Me.LevSourcesAmount, Me.LevSourcesEdit, Me.LevSourcesDelete})
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridLevSources.DefaultCellStyle = DataGridViewCellStyle63
        Me.GridLevSources.Location = New System.Drawing.Point(21, 73)
        Me.GridLevSources.MultiSelect = False
        Me.GridLevSources.Name = "GridLevSources"
        Me.GridLevSources.ReadOnly = True
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridLevSources.RowHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.GridLevSources.RowHeadersVisible = False
        Me.GridLevSources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridLevSources.Size = New System.Drawing.Size(644, 214)
        Me.GridLevSources.TabIndex = 484
        '
        'LevSourcesRanking
        '
        Me.LevSourcesRanking.HeaderText = "Ranking"
        Me.LevSourcesRanking.Name = "LevSourcesRanking"
        Me.LevSourcesRanking.ReadOnly = True
        Me.LevSourcesRanking.Width = 50
        '
        'LevSourcesFlag
        '
        Me.LevSourcesFlag.HeaderText = "Flag"
        Me.LevSourcesFlag.Name = "LevSourcesFlag"
        Me.LevSourcesFlag.ReadOnly = True
        Me.LevSourcesFlag.Width = 70
        '
        'LevSourcesName
        '
        Me.LevSourcesName.HeaderText = "Entity Name"
        Me.LevSourcesName.Name = "LevSourcesName"
        Me.LevSourcesName.ReadOnly = True
        Me.LevSourcesName.Width = 120
        '
        'LevSourcesBIC
        '
        Me.LevSourcesBIC.HeaderText = "BIC"
        Me.LevSourcesBIC.Name = "LevSourcesBIC"
        Me.LevSourcesBIC.ReadOnly = True
        Me.LevSourcesBIC.Width = 90
        '
        'LevSourcesLEI
        '
        Me.LevSourcesLEI.HeaderText = "LEI"
        Me.LevSourcesLEI.Name = "LevSourcesLEI"
        Me.LevSourcesLEI.ReadOnly = True
        Me.LevSourcesLEI.Width = 90
        '
        'LevSourcesAmount
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.Format = "N0"
        DataGridViewCellStyle65.NullValue = Nothing
        Me.LevSourcesAmount.DefaultCellStyle = DataGridViewCellStyle65
        Me.LevSourcesAmount.HeaderText = "Amount"
        Me.LevSourcesAmount.Name = "LevSourcesAmount"
        Me.LevSourcesAmount.ReadOnly = True
        Me.LevSourcesAmount.Width = 60
        '
        'LevSourcesEdit
        '
        Me.LevSourcesEdit.HeaderText = ""
        Me.LevSourcesEdit.Name = "LevSourcesEdit"
        Me.LevSourcesEdit.ReadOnly = True
        Me.LevSourcesEdit.Width = 60
        '
        'LevSourcesDelete
        '
        Me.LevSourcesDelete.HeaderText = ""
        Me.LevSourcesDelete.Name = "LevSourcesDelete"
        Me.LevSourcesDelete.ReadOnly = True
        Me.LevSourcesDelete.Width = 60
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label356.ForeColor = System.Drawing.Color.Maroon
        Me.Label356.Location = New System.Drawing.Point(18, 40)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(448, 13)
        Me.Label356.TabIndex = 483
        Me.Label356.Text = "Five largest sources of borrowed cash or securities (short positions) (296-301)"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Navy
        Me.Label146.Location = New System.Drawing.Point(18, 18)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(252, 13)
        Me.Label146.TabIndex = 482
        Me.Label146.Text = "AIF - Article 24(4) of Directive 2011/61/EU"
        '
        'frmFund
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(943, 758)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFund"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fund"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        CType(Me.GridAssumptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.GridPrimeBrokers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridShareClass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.GridStrategies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GridExposures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInstruments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.GridPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMarkets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.GridIndInfluence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridIndCurrExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridIndAssetTurn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridIndAssetExp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.GridRiskCCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.GridRiskCFE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRiskFCE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRiskMarket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.GridRiskGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.GridLevStructures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.GridLevSources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
