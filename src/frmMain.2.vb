Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lbl客运
        '
        Me.lbl客运.Size = New System.Drawing.Size(29, 12)
        Me.lbl客运.TabIndex = 6
        Me.lbl客运.Text = "客运"
        '
        'cbo电力费用
        '
        Me.cbo电力费用.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo电力费用.FormattingEnabled = True
        Me.cbo电力费用.Items.AddRange(New Object() {"高", "中等", "低"})
        Me.cbo电力费用.Location = New System.Drawing.Point(60, 58)
        Me.cbo电力费用.Name = "cbo电力费用"
        Me.cbo电力费用.Size = New System.Drawing.Size(46, 20)
        Me.cbo电力费用.TabIndex = 5
        Me.cbo电力费用.Value = -1
        '
        'lbl电力费用
        '
        Me.lbl电力费用.AutoSize = True
        Me.lbl电力费用.Location = New System.Drawing.Point(6, 62)
        Me.lbl电力费用.Name = "lbl电力费用"
        Me.lbl电力费用.Size = New System.Drawing.Size(53, 12)
        Me.lbl电力费用.TabIndex = 4
        Me.lbl电力费用.Text = "电力费用"
        '
        'cbo柴油费用
        '
        Me.cbo柴油费用.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo柴油费用.FormattingEnabled = True
        Me.cbo柴油费用.Items.AddRange(New Object() {"高", "中等", "低"})
        Me.cbo柴油费用.Location = New System.Drawing.Point(60, 36)
        Me.cbo柴油费用.Name = "cbo柴油费用"
        Me.cbo柴油费用.Size = New System.Drawing.Size(46, 20)
        Me.cbo柴油费用.TabIndex = 3
        Me.cbo柴油费用.Value = -1
        '
        'lbl柴油费用
        '
        Me.lbl柴油费用.AutoSize = True
        Me.lbl柴油费用.Location = New System.Drawing.Point(6, 40)
        Me.lbl柴油费用.Name = "lbl柴油费用"
        Me.lbl柴油费用.Size = New System.Drawing.Size(53, 12)
        Me.lbl柴油费用.TabIndex = 2
        Me.lbl柴油费用.Text = "柴油费用"
        '
        'cbo蒸汽费用
        '
        Me.cbo蒸汽费用.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo蒸汽费用.FormattingEnabled = True
        Me.cbo蒸汽费用.Items.AddRange(New Object() {"高", "中等", "低"})
        Me.cbo蒸汽费用.Location = New System.Drawing.Point(60, 14)
        Me.cbo蒸汽费用.Name = "cbo蒸汽费用"
        Me.cbo蒸汽费用.Size = New System.Drawing.Size(46, 20)
        Me.cbo蒸汽费用.TabIndex = 1
        Me.cbo蒸汽费用.Value = -1
        '
        'lbl蒸汽费用
        '
        Me.lbl蒸汽费用.AutoSize = True
        Me.lbl蒸汽费用.Location = New System.Drawing.Point(6, 18)
        Me.lbl蒸汽费用.Name = "lbl蒸汽费用"
        Me.lbl蒸汽费用.Size = New System.Drawing.Size(53, 12)
        Me.lbl蒸汽费用.TabIndex = 0
        Me.lbl蒸汽费用.Text = "蒸汽费用"
        '
        'grp经济
        '
        Me.grp经济.Controls.Add(Me.num年均增长速度)
        Me.grp经济.Controls.Add(Me.lbl年均增长速度)
        Me.grp经济.Controls.Add(Me.num初始经济水平)
        Me.grp经济.Controls.Add(Me.lbl初始经济水平)
        Me.grp经济.Location = New System.Drawing.Point(358, 229)
        Me.grp经济.Name = "grp经济"
        Me.grp经济.Size = New System.Drawing.Size(136, 62)
        Me.grp经济.TabIndex = 5
        Me.grp经济.TabStop = False
        Me.grp经济.Text = "经济"
        '
        'num年均增长速度
        '
        Me.num年均增长速度.DecimalPlaces = 1
        Me.num年均增长速度.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num年均增长速度.Location = New System.Drawing.Point(84, 36)
        Me.num年均增长速度.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.num年均增长速度.Minimum = New Decimal(New Integer() {5, 0, 0, -2147483648})
        Me.num年均增长速度.Name = "num年均增长速度"
        Me.num年均增长速度.Size = New System.Drawing.Size(46, 21)
        Me.num年均增长速度.TabIndex = 3
        Me.num年均增长速度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num年均增长速度.ThousandsSeparator = True
        Me.num年均增长速度.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lbl年均增长速度
        '
        Me.lbl年均增长速度.AutoSize = True
        Me.lbl年均增长速度.Location = New System.Drawing.Point(6, 40)
        Me.lbl年均增长速度.Name = "lbl年均增长速度"
        Me.lbl年均增长速度.Size = New System.Drawing.Size(77, 12)
        Me.lbl年均增长速度.TabIndex = 2
        Me.lbl年均增长速度.Text = "年均增长速度"
        '
        'num初始经济水平
        '
        Me.num初始经济水平.Location = New System.Drawing.Point(84, 14)
        Me.num初始经济水平.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num初始经济水平.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num初始经济水平.Name = "num初始经济水平"
        Me.num初始经济水平.Size = New System.Drawing.Size(46, 21)
        Me.num初始经济水平.TabIndex = 1
        Me.num初始经济水平.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num初始经济水平.ThousandsSeparator = True
        Me.num初始经济水平.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbl初始经济水平
        '
        Me.lbl初始经济水平.AutoSize = True
        Me.lbl初始经济水平.Location = New System.Drawing.Point(6, 18)
        Me.lbl初始经济水平.Name = "lbl初始经济水平"
        Me.lbl初始经济水平.Size = New System.Drawing.Size(77, 12)
        Me.lbl初始经济水平.TabIndex = 0
        Me.lbl初始经济水平.Text = "初始经济水平"
        '
        'grp电脑AI
        '
        Me.grp电脑AI.Controls.Add(Me.cbo红利支出股票回购)
        Me.grp电脑AI.Controls.Add(Me.lbl红利支出股票回购)
        Me.grp电脑AI.Controls.Add(Me.cbo铁路扩张)
        Me.grp电脑AI.Controls.Add(Me.lbl铁路扩张)
        Me.grp电脑AI.Location = New System.Drawing.Point(500, 229)
        Me.grp电脑AI.Name = "grp电脑AI"
        Me.grp电脑AI.Size = New System.Drawing.Size(112, 62)
        Me.grp电脑AI.TabIndex = 6
        Me.grp电脑AI.TabStop = False
        Me.grp电脑AI.Text = "电脑AI"
        '
        'cbo红利支出股票回购
        '
        Me.cbo红利支出股票回购.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo红利支出股票回购.FormattingEnabled = True
        Me.cbo红利支出股票回购.Items.AddRange(New Object() {"冒进", "适中", "没有"})
        Me.cbo红利支出股票回购.Location = New System.Drawing.Point(60, 36)
        Me.cbo红利支出股票回购.Name = "cbo红利支出股票回购"
        Me.cbo红利支出股票回购.Size = New System.Drawing.Size(46, 20)
        Me.cbo红利支出股票回购.TabIndex = 3
        Me.cbo红利支出股票回购.Value = -1
        '
        'lbl红利支出股票回购
        '
        Me.lbl红利支出股票回购.AutoSize = True
        Me.lbl红利支出股票回购.Location = New System.Drawing.Point(6, 34)
        Me.lbl红利支出股票回购.Name = "lbl红利支出股票回购"
        Me.lbl红利支出股票回购.Size = New System.Drawing.Size(53, 24)
        Me.lbl红利支出股票回购.TabIndex = 2
        Me.lbl红利支出股票回购.Text = "红利支出" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "股票回购"
        '
        'cbo铁路扩张
        '
        Me.cbo铁路扩张.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo铁路扩张.FormattingEnabled = True
        Me.cbo铁路扩张.Items.AddRange(New Object() {"保守", "适中", "冒进"})
        Me.cbo铁路扩张.Location = New System.Drawing.Point(60, 14)
        Me.cbo铁路扩张.Name = "cbo铁路扩张"
        Me.cbo铁路扩张.Size = New System.Drawing.Size(46, 20)
        Me.cbo铁路扩张.TabIndex = 1
        Me.cbo铁路扩张.Value = -1
        '
        'lbl铁路扩张
        '
        Me.lbl铁路扩张.AutoSize = True
        Me.lbl铁路扩张.Location = New System.Drawing.Point(6, 18)
        Me.lbl铁路扩张.Name = "lbl铁路扩张"
        Me.lbl铁路扩张.Size = New System.Drawing.Size(53, 12)
        Me.lbl铁路扩张.TabIndex = 0
        Me.lbl铁路扩张.Text = "铁路扩张"
        '
        'flp3
        '
        Me.flp3.Controls.Add(Me.grp其他)
        Me.flp3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flp3.Location = New System.Drawing.Point(0, 25)
        Me.flp3.Name = "flp3"
        Me.flp3.Size = New System.Drawing.Size(632, 357)
        Me.flp3.TabIndex = 4
        Me.flp3.Visible = False
        '
        'grp其他
        '
        Me.grp其他.Controls.Add(Me.chk车站设施无视年代)
        Me.grp其他.Controls.Add(Me.chk产业建筑供给增加)
        Me.grp其他.Controls.Add(Me.chk机车速度翻倍)
        Me.grp其他.Controls.Add(Me.chk可购买全部机车)
        Me.grp其他.Controls.Add(Me.chk可铺设全部铁轨)
        Me.grp其他.Location = New System.Drawing.Point(3, 3)
        Me.grp其他.Name = "grp其他"
        Me.grp其他.Size = New System.Drawing.Size(128, 128)
        Me.grp其他.TabIndex = 0
        Me.grp其他.TabStop = False
        Me.grp其他.Text = "其他"
        '
        'chk车站设施无视年代
        '
        Me.chk车站设施无视年代.AutoSize = True
        Me.chk车站设施无视年代.ForeColor = System.Drawing.Color.Gray
        Me.chk车站设施无视年代.Location = New System.Drawing.Point(6, 38)
        Me.chk车站设施无视年代.Name = "chk车站设施无视年代"
        Me.chk车站设施无视年代.Size = New System.Drawing.Size(120, 16)
        Me.chk车站设施无视年代.TabIndex = 1
        Me.chk车站设施无视年代.Text = "车站设施无视年代"
        Me.chk车站设施无视年代.UseVisualStyleBackColor = True
        '
        'chk产业建筑供给增加
        '
        Me.chk产业建筑供给增加.AutoSize = True
        Me.chk产业建筑供给增加.ForeColor = System.Drawing.Color.Gray
        Me.chk产业建筑供给增加.Location = New System.Drawing.Point(6, 104)
        Me.chk产业建筑供给增加.Name = "chk产业建筑供给增加"
        Me.chk产业建筑供给增加.Size = New System.Drawing.Size(120, 16)
        Me.chk产业建筑供给增加.TabIndex = 4
        Me.chk产业建筑供给增加.Text = "产业建筑供给增加"
        Me.chk产业建筑供给增加.UseVisualStyleBackColor = True
        '
        'chk机车速度翻倍
        '
        Me.chk机车速度翻倍.AutoSize = True
        Me.chk机车速度翻倍.ForeColor = System.Drawing.Color.Gray
        Me.chk机车速度翻倍.Location = New System.Drawing.Point(6, 82)
        Me.chk机车速度翻倍.Name = "chk机车速度翻倍"
        Me.chk机车速度翻倍.Size = New System.Drawing.Size(96, 16)
        Me.chk机车速度翻倍.TabIndex = 3
        Me.chk机车速度翻倍.Text = "机车速度翻倍"
        Me.chk机车速度翻倍.UseVisualStyleBackColor = True
        '
        'chk可购买全部机车
        '
        Me.chk可购买全部机车.AutoSize = True
        Me.chk可购买全部机车.ForeColor = System.Drawing.Color.Gray
        Me.chk可购买全部机车.Location = New System.Drawing.Point(6, 60)
        Me.chk可购买全部机车.Name = "chk可购买全部机车"
        Me.chk可购买全部机车.Size = New System.Drawing.Size(108, 16)
        Me.chk可购买全部机车.TabIndex = 2
        Me.chk可购买全部机车.Text = "可购买全部机车"
        Me.chk可购买全部机车.UseVisualStyleBackColor = True
        '
        'chk可铺设全部铁轨
        '
        Me.chk可铺设全部铁轨.AutoSize = True
        Me.chk可铺设全部铁轨.ForeColor = System.Drawing.Color.Gray
        Me.chk可铺设全部铁轨.Location = New System.Drawing.Point(6, 16)
        Me.chk可铺设全部铁轨.Name = "chk可铺设全部铁轨"
        Me.chk可铺设全部铁轨.Size = New System.Drawing.Size(108, 16)
        Me.chk可铺设全部铁轨.TabIndex = 0
        Me.chk可铺设全部铁轨.Text = "可铺设全部铁轨"
        Me.chk可铺设全部铁轨.UseVisualStyleBackColor = True
        '
        'flp2
        '
        Me.flp2.Controls.Add(Me.grp战役)
        Me.flp2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flp2.Location = New System.Drawing.Point(0, 25)
        Me.flp2.Name = "flp2"
        Me.flp2.Size = New System.Drawing.Size(632, 357)
        Me.flp2.TabIndex = 3
        Me.flp2.Visible = False
        '
        'grp战役
        '
        Me.grp战役.Controls.Add(Me.cbo战役包)
        Me.grp战役.Controls.Add(Me.lbl战役包)
        Me.grp战役.Controls.Add(Me.cbo当前战役)
        Me.grp战役.Controls.Add(Me.lbl当前战役)
        Me.grp战役.Controls.Add(Me.lvw战役)
        Me.grp战役.Controls.Add(Me.cbo战役难度)
        Me.grp战役.Controls.Add(Me.lbl战役难度)
        Me.grp战役.Location = New System.Drawing.Point(3, 3)
        Me.grp战役.Name = "grp战役"
        Me.grp战役.Size = New System.Drawing.Size(196, 344)
        Me.grp战役.TabIndex = 0
        Me.grp战役.TabStop = False
        Me.grp战役.Text = "战役"
        '
        'cbo战役包
        '
        Me.cbo战役包.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo战役包.Enabled = False
        Me.cbo战役包.FormattingEnabled = True
        Me.cbo战役包.Items.AddRange(New Object() {"#0：经典战役", "#1：第二世纪"})
        Me.cbo战役包.Location = New System.Drawing.Point(48, 14)
        Me.cbo战役包.Name = "cbo战役包"
        Me.cbo战役包.Size = New System.Drawing.Size(94, 20)
        Me.cbo战役包.TabIndex = 1
        Me.cbo战役包.Value = -1
        '
        'lbl战役包
        '
        Me.lbl战役包.AutoSize = True
        Me.lbl战役包.Location = New System.Drawing.Point(6, 18)
        Me.lbl战役包.Name = "lbl战役包"
        Me.lbl战役包.Size = New System.Drawing.Size(41, 12)
        Me.lbl战役包.TabIndex = 0
        Me.lbl战役包.Text = "战役包"
        '
        'cbo当前战役
        '
        Me.cbo当前战役.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo当前战役.FormattingEnabled = True
        Me.cbo当前战役.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "N/A"})
        Me.cbo当前战役.Location = New System.Drawing.Point(60, 318)
        Me.cbo当前战役.Name = "cbo当前战役"
        Me.cbo当前战役.Size = New System.Drawing.Size(130, 20)
        Me.cbo当前战役.TabIndex = 6
        Me.cbo当前战役.Value = -1
        '
        'lbl当前战役
        '
        Me.lbl当前战役.AutoSize = True
        Me.lbl当前战役.Location = New System.Drawing.Point(6, 322)
        Me.lbl当前战役.Name = "lbl当前战役"
        Me.lbl当前战役.Size = New System.Drawing.Size(53, 12)
        Me.lbl当前战役.TabIndex = 5
        Me.lbl当前战役.Text = "当前战役"
        '
        'lvw战役
        '
        Me.lvw战役.FullRowSelect = True
        Me.lvw战役.GridLines = True
        Me.lvw战役.HideSelection = False
        Me.lvw战役.Location = New System.Drawing.Point(6, 58)
        Me.lvw战役.MultiSelect = False
        Me.lvw战役.Name = "lvw战役"
        Me.lvw战役.Size = New System.Drawing.Size(184, 258)
        Me.lvw战役.TabIndex = 4
        Me.lvw战役.UseCompatibleStateImageBehavior = False
        Me.lvw战役.View = System.Windows.Forms.View.Details
        '
        'cbo战役难度
        '
        Me.cbo战役难度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo战役难度.FormattingEnabled = True
        Me.cbo战役难度.Items.AddRange(New Object() {"简单", "中等", "难"})
        Me.cbo战役难度.Location = New System.Drawing.Point(60, 36)
        Me.cbo战役难度.Name = "cbo战役难度"
        Me.cbo战役难度.Size = New System.Drawing.Size(46, 20)
        Me.cbo战役难度.TabIndex = 3
        Me.cbo战役难度.Value = -1
        '
        'lbl战役难度
        '
        Me.lbl战役难度.AutoSize = True
        Me.lbl战役难度.Location = New System.Drawing.Point(6, 40)
        Me.lbl战役难度.Name = "lbl战役难度"
        Me.lbl战役难度.Size = New System.Drawing.Size(53, 12)
        Me.lbl战役难度.TabIndex = 2
        Me.lbl战役难度.Text = "战役难度"
        '
        'flp1
        '
        Me.flp1.Controls.Add(Me.grp任务设定)
        Me.flp1.Controls.Add(Me.grp登场玩家)
        Me.flp1.Controls.Add(Me.grp登场公司)
        Me.flp1.Controls.Add(Me.grp游戏进行)
        Me.flp1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flp1.Location = New System.Drawing.Point(0, 25)
        Me.flp1.Name = "flp1"
        Me.flp1.Size = New System.Drawing.Size(632, 357)
        Me.flp1.TabIndex = 2
        Me.flp1.Visible = False
        '
        'grp任务设定
        '
        Me.grp任务设定.Controls.Add(Me.chk沙盒模式)
        Me.grp任务设定.Controls.Add(Me.cbo电脑收入)
        Me.grp任务设定.Controls.Add(Me.lbl电脑收入)
        Me.grp任务设定.Controls.Add(Me.cbo真人收入)
        Me.grp任务设定.Controls.Add(Me.lbl真人收入)
        Me.grp任务设定.Controls.Add(Me.cbo产业模式)
        Me.grp任务设定.Controls.Add(Me.lbl产业模式)
        Me.grp任务设定.Controls.Add(Me.cbo财务模式)
        Me.grp任务设定.Controls.Add(Me.lbl财务模式)
        Me.grp任务设定.Controls.Add(Me.cbo剧情难度)
        Me.grp任务设定.Controls.Add(Me.lbl剧情难度)
        Me.grp任务设定.Controls.Add(Me.num设定开始年份)
        Me.grp任务设定.Controls.Add(Me.lbl设定开始年份)
        Me.grp任务设定.Controls.Add(Me.txt剧情地图)
        Me.grp任务设定.Location = New System.Drawing.Point(3, 3)
        Me.grp任务设定.Name = "grp任务设定"
        Me.grp任务设定.Size = New System.Drawing.Size(198, 172)
        Me.grp任务设定.TabIndex = 0
        Me.grp任务设定.TabStop = False
        Me.grp任务设定.Text = "任务设定"
        '
        'chk沙盒模式
        '
        Me.chk沙盒模式.AutoSize = True
        Me.chk沙盒模式.ForeColor = System.Drawing.Color.Gray
        Me.chk沙盒模式.Location = New System.Drawing.Point(124, 150)
        Me.chk沙盒模式.Name = "chk沙盒模式"
        Me.chk沙盒模式.Size = New System.Drawing.Size(72, 16)
        Me.chk沙盒模式.TabIndex = 13
        Me.chk沙盒模式.Text = "沙盒模式"
        Me.chk沙盒模式.UseVisualStyleBackColor = True
        '
        'cbo电脑收入
        '
        Me.cbo电脑收入.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo电脑收入.FormattingEnabled = True
        Me.cbo电脑收入.Items.AddRange(New Object() {"-25%", "-20%", "-15%", "-10%", "-5%", "没有", "+5%", "+10%", "+15%", "+20%", "+25%"})
        Me.cbo电脑收入.Location = New System.Drawing.Point(60, 146)
        Me.cbo电脑收入.Name = "cbo电脑收入"
        Me.cbo电脑收入.Size = New System.Drawing.Size(46, 20)
        Me.cbo电脑收入.TabIndex = 12
        Me.cbo电脑收入.Value = -1
        '
        'lbl电脑收入
        '
        Me.lbl电脑收入.AutoSize = True
        Me.lbl电脑收入.Location = New System.Drawing.Point(6, 150)
        Me.lbl电脑收入.Name = "lbl电脑收入"
        Me.lbl电脑收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl电脑收入.TabIndex = 11
        Me.lbl电脑收入.Text = "电脑收入"
        '
        'cbo真人收入
        '
        Me.cbo真人收入.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo真人收入.FormattingEnabled = True
        Me.cbo真人收入.Items.AddRange(New Object() {"-25%", "-20%", "-15%", "-10%", "-5%", "没有", "+5%", "+10%", "+15%", "+20%", "+25%"})
        Me.cbo真人收入.Location = New System.Drawing.Point(60, 124)
        Me.cbo真人收入.Name = "cbo真人收入"
        Me.cbo真人收入.Size = New System.Drawing.Size(46, 20)
        Me.cbo真人收入.TabIndex = 10
        Me.cbo真人收入.Value = -1
        '
        'lbl真人收入
        '
        Me.lbl真人收入.AutoSize = True
        Me.lbl真人收入.Location = New System.Drawing.Point(6, 128)
        Me.lbl真人收入.Name = "lbl真人收入"
        Me.lbl真人收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl真人收入.TabIndex = 9
        Me.lbl真人收入.Text = "真人收入"
        '
        'cbo产业模式
        '
        Me.cbo产业模式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo产业模式.FormattingEnabled = True
        Me.cbo产业模式.Items.AddRange(New Object() {"基础", "高级", "专家级"})
        Me.cbo产业模式.Location = New System.Drawing.Point(60, 102)
        Me.cbo产业模式.Name = "cbo产业模式"
        Me.cbo产业模式.Size = New System.Drawing.Size(58, 20)
        Me.cbo产业模式.TabIndex = 8
        Me.cbo产业模式.Value = -1
        '
        'lbl产业模式
        '
        Me.lbl产业模式.AutoSize = True
        Me.lbl产业模式.Location = New System.Drawing.Point(6, 106)
        Me.lbl产业模式.Name = "lbl产业模式"
        Me.lbl产业模式.Size = New System.Drawing.Size(53, 12)
        Me.lbl产业模式.TabIndex = 7
        Me.lbl产业模式.Text = "产业模式"
        '
        'cbo财务模式
        '
        Me.cbo财务模式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo财务模式.FormattingEnabled = True
        Me.cbo财务模式.Items.AddRange(New Object() {"基础", "高级", "专家级"})
        Me.cbo财务模式.Location = New System.Drawing.Point(60, 80)
        Me.cbo财务模式.Name = "cbo财务模式"
        Me.cbo财务模式.Size = New System.Drawing.Size(58, 20)
        Me.cbo财务模式.TabIndex = 6
        Me.cbo财务模式.Value = -1
        '
        'lbl财务模式
        '
        Me.lbl财务模式.AutoSize = True
        Me.lbl财务模式.Location = New System.Drawing.Point(6, 84)
        Me.lbl财务模式.Name = "lbl财务模式"
        Me.lbl财务模式.Size = New System.Drawing.Size(53, 12)
        Me.lbl财务模式.TabIndex = 5
        Me.lbl财务模式.Text = "财务模式"
        '
        'cbo剧情难度
        '
        Me.cbo剧情难度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo剧情难度.FormattingEnabled = True
        Me.cbo剧情难度.Items.AddRange(New Object() {"简单", "中等", "难", "专家级", "定制"})
        Me.cbo剧情难度.Location = New System.Drawing.Point(60, 58)
        Me.cbo剧情难度.Name = "cbo剧情难度"
        Me.cbo剧情难度.Size = New System.Drawing.Size(58, 20)
        Me.cbo剧情难度.TabIndex = 4
        Me.cbo剧情难度.Value = -1
        '
        'lbl剧情难度
        '
        Me.lbl剧情难度.AutoSize = True
        Me.lbl剧情难度.Location = New System.Drawing.Point(6, 62)
        Me.lbl剧情难度.Name = "lbl剧情难度"
        Me.lbl剧情难度.Size = New System.Drawing.Size(53, 12)
        Me.lbl剧情难度.TabIndex = 3
        Me.lbl剧情难度.Text = "剧情难度"
        '
        'num设定开始年份
        '
        Me.num设定开始年份.Location = New System.Drawing.Point(60, 36)
        Me.num设定开始年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num设定开始年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num设定开始年份.Name = "num设定开始年份"
        Me.num设定开始年份.Size = New System.Drawing.Size(46, 21)
        Me.num设定开始年份.TabIndex = 2
        Me.num设定开始年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num设定开始年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl设定开始年份
        '
        Me.lbl设定开始年份.AutoSize = True
        Me.lbl设定开始年份.Location = New System.Drawing.Point(6, 40)
        Me.lbl设定开始年份.Name = "lbl设定开始年份"
        Me.lbl设定开始年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl设定开始年份.TabIndex = 1
        Me.lbl设定开始年份.Text = "开始年份"
        '
        'txt剧情地图
        '
        Me.txt剧情地图.Location = New System.Drawing.Point(6, 14)
        Me.txt剧情地图.MaxLength = 30
        Me.txt剧情地图.Name = "txt剧情地图"
        Me.txt剧情地图.ReadOnly = True
        Me.txt剧情地图.Size = New System.Drawing.Size(186, 21)
        Me.txt剧情地图.TabIndex = 0
        '
        'grp登场玩家
        '
        Me.grp登场玩家.Controls.Add(Me.lvw玩家)
        Me.grp登场玩家.Controls.Add(Me.num玩家数)
        Me.grp登场玩家.Controls.Add(Me.lbl玩家数)
        Me.grp登场玩家.Location = New System.Drawing.Point(207, 3)
        Me.grp登场玩家.Name = "grp登场玩家"
        Me.grp登场玩家.Size = New System.Drawing.Size(246, 172)
        Me.grp登场玩家.TabIndex = 1
        Me.grp登场玩家.TabStop = False
        Me.grp登场玩家.Text = "登场玩家"
        '
        'lvw玩家
        '
        Me.lvw玩家.FullRowSelect = True
        Me.lvw玩家.GridLines = True
        Me.lvw玩家.HideSelection = False
        Me.lvw玩家.Location = New System.Drawing.Point(6, 36)
        Me.lvw玩家.MultiSelect = False
        Me.lvw玩家.Name = "lvw玩家"
        Me.lvw玩家.Size = New System.Drawing.Size(234, 130)
        Me.lvw玩家.TabIndex = 2
        Me.lvw玩家.UseCompatibleStateImageBehavior = False
        Me.lvw玩家.View = System.Windows.Forms.View.Details
        '
        'num玩家数
        '
        Me.num玩家数.Location = New System.Drawing.Point(48, 14)
        Me.num玩家数.Maximum = New Decimal(New Integer() {32, 0, 0, 0})
        Me.num玩家数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num玩家数.Name = "num玩家数"
        Me.num玩家数.Size = New System.Drawing.Size(34, 21)
        Me.num玩家数.TabIndex = 1
        Me.num玩家数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num玩家数.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl玩家数
        '
        Me.lbl玩家数.AutoSize = True
        Me.lbl玩家数.Location = New System.Drawing.Point(6, 18)
        Me.lbl玩家数.Name = "lbl玩家数"
        Me.lbl玩家数.Size = New System.Drawing.Size(41, 12)
        Me.lbl玩家数.TabIndex = 0
        Me.lbl玩家数.Text = "玩家数"
        '
        'grp登场公司
        '
        Me.grp登场公司.Controls.Add(Me.lvw公司)
        Me.grp登场公司.Controls.Add(Me.num公司数)
        Me.grp登场公司.Controls.Add(Me.lbl公司数)
        Me.grp登场公司.Location = New System.Drawing.Point(3, 181)
        Me.grp登场公司.Name = "grp登场公司"
        Me.grp登场公司.Size = New System.Drawing.Size(246, 172)
        Me.grp登场公司.TabIndex = 2
        Me.grp登场公司.TabStop = False
        Me.grp登场公司.Text = "登场公司"
        '
        'lvw公司
        '
        Me.lvw公司.FullRowSelect = True
        Me.lvw公司.GridLines = True
        Me.lvw公司.HideSelection = False
        Me.lvw公司.Location = New System.Drawing.Point(6, 36)
        Me.lvw公司.MultiSelect = False
        Me.lvw公司.Name = "lvw公司"
        Me.lvw公司.Size = New System.Drawing.Size(234, 130)
        Me.lvw公司.TabIndex = 3
        Me.lvw公司.UseCompatibleStateImageBehavior = False
        Me.lvw公司.View = System.Windows.Forms.View.Details
        '
        'num公司数
        '
        Me.num公司数.Location = New System.Drawing.Point(48, 14)
        Me.num公司数.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.num公司数.Name = "num公司数"
        Me.num公司数.Size = New System.Drawing.Size(34, 21)
        Me.num公司数.TabIndex = 1
        Me.num公司数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num公司数.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl公司数
        '
        Me.lbl公司数.AutoSize = True
        Me.lbl公司数.Location = New System.Drawing.Point(6, 18)
        Me.lbl公司数.Name = "lbl公司数"
        Me.lbl公司数.Size = New System.Drawing.Size(41, 12)
        Me.lbl公司数.TabIndex = 0
        Me.lbl公司数.Text = "公司数"
        '
        'grp游戏进行
        '
        Me.grp游戏进行.Controls.Add(Me.cbo经济状况)
        Me.grp游戏进行.Controls.Add(Me.lbl经济状况)
        Me.grp游戏进行.Controls.Add(Me.num当前分)
        Me.grp游戏进行.Controls.Add(Me.num当前时)
        Me.grp游戏进行.Controls.Add(Me.num当前日)
        Me.grp游戏进行.Controls.Add(Me.num当前月)
        Me.grp游戏进行.Controls.Add(Me.num当前年份)
        Me.grp游戏进行.Controls.Add(Me.lbl当前时间)
        Me.grp游戏进行.Controls.Add(Me.num开始分)
        Me.grp游戏进行.Controls.Add(Me.num开始时)
        Me.grp游戏进行.Controls.Add(Me.num开始日)
        Me.grp游戏进行.Controls.Add(Me.num开始月)
        Me.grp游戏进行.Controls.Add(Me.num开始年份)
        Me.grp游戏进行.Controls.Add(Me.lbl开始时间)
        Me.grp游戏进行.Controls.Add(Me.cbo控制玩家)
        Me.grp游戏进行.Controls.Add(Me.lbl控制玩家)
        Me.grp游戏进行.Location = New System.Drawing.Point(255, 181)
        Me.grp游戏进行.Name = "grp游戏进行"
        Me.grp游戏进行.Size = New System.Drawing.Size(268, 106)
        Me.grp游戏进行.TabIndex = 3
        Me.grp游戏进行.TabStop = False
        Me.grp游戏进行.Text = "游戏进行"
        '
        'cbo经济状况
        '
        Me.cbo经济状况.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo经济状况.FormattingEnabled = True
        Me.cbo经济状况.Items.AddRange(New Object() {"衰退", "萧条", "正常", "繁荣", "高速发展"})
        Me.cbo经济状况.Location = New System.Drawing.Point(60, 80)
        Me.cbo经济状况.Name = "cbo经济状况"
        Me.cbo经济状况.Size = New System.Drawing.Size(70, 20)
        Me.cbo经济状况.TabIndex = 15
        Me.cbo经济状况.Value = -1
        '
        'lbl经济状况
        '
        Me.lbl经济状况.AutoSize = True
        Me.lbl经济状况.Location = New System.Drawing.Point(6, 84)
        Me.lbl经济状况.Name = "lbl经济状况"
        Me.lbl经济状况.Size = New System.Drawing.Size(53, 12)
        Me.lbl经济状况.TabIndex = 14
        Me.lbl经济状况.Text = "经济状况"
        '
        'num当前分
        '
        Me.num当前分.Location = New System.Drawing.Point(216, 58)
        Me.num当前分.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.num当前分.Name = "num当前分"
        Me.num当前分.Size = New System.Drawing.Size(34, 21)
        Me.num当前分.TabIndex = 13
        Me.num当前分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num当前分.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num当前时
        '
        Me.num当前时.Location = New System.Drawing.Point(180, 58)
        Me.num当前时.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.num当前时.Name = "num当前时"
        Me.num当前时.Size = New System.Drawing.Size(34, 21)
        Me.num当前时.TabIndex = 12
        Me.num当前时.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num当前时.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num当前日
        '
        Me.num当前日.Location = New System.Drawing.Point(144, 58)
        Me.num当前日.Maximum = New Decimal(New Integer() {28, 0, 0, 0})
        Me.num当前日.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num当前日.Name = "num当前日"
        Me.num当前日.Size = New System.Drawing.Size(34, 21)
        Me.num当前日.TabIndex = 11
        Me.num当前日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num当前日.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num当前月
        '
        Me.num当前月.Location = New System.Drawing.Point(108, 58)
        Me.num当前月.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num当前月.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num当前月.Name = "num当前月"
        Me.num当前月.Size = New System.Drawing.Size(34, 21)
        Me.num当前月.TabIndex = 10
        Me.num当前月.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num当前月.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num当前年份
        '
        Me.num当前年份.Location = New System.Drawing.Point(60, 58)
        Me.num当前年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num当前年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num当前年份.Name = "num当前年份"
        Me.num当前年份.Size = New System.Drawing.Size(46, 21)
        Me.num当前年份.TabIndex = 9
        Me.num当前年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num当前年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl当前时间
        '
        Me.lbl当前时间.AutoSize = True
        Me.lbl当前时间.Location = New System.Drawing.Point(6, 62)
        Me.lbl当前时间.Name = "lbl当前时间"
        Me.lbl当前时间.Size = New System.Drawing.Size(53, 12)
        Me.lbl当前时间.TabIndex = 8
        Me.lbl当前时间.Text = "当前时间"
        '
        'num开始分
        '
        Me.num开始分.Enabled = False
        Me.num开始分.Location = New System.Drawing.Point(216, 36)
        Me.num开始分.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.num开始分.Name = "num开始分"
        Me.num开始分.Size = New System.Drawing.Size(34, 21)
        Me.num开始分.TabIndex = 7
        Me.num开始分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开始分.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num开始时
        '
        Me.num开始时.Enabled = False
        Me.num开始时.Location = New System.Drawing.Point(180, 36)
        Me.num开始时.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.num开始时.Name = "num开始时"
        Me.num开始时.Size = New System.Drawing.Size(34, 21)
        Me.num开始时.TabIndex = 6
        Me.num开始时.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开始时.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num开始日
        '
        Me.num开始日.Enabled = False
        Me.num开始日.Location = New System.Drawing.Point(144, 36)
        Me.num开始日.Maximum = New Decimal(New Integer() {28, 0, 0, 0})
        Me.num开始日.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num开始日.Name = "num开始日"
        Me.num开始日.Size = New System.Drawing.Size(34, 21)
        Me.num开始日.TabIndex = 5
        Me.num开始日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开始日.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num开始月
        '
        Me.num开始月.Enabled = False
        Me.num开始月.Location = New System.Drawing.Point(108, 36)
        Me.num开始月.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.num开始月.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num开始月.Name = "num开始月"
        Me.num开始月.Size = New System.Drawing.Size(34, 21)
        Me.num开始月.TabIndex = 4
        Me.num开始月.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开始月.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'num开始年份
        '
        Me.num开始年份.Enabled = False
        Me.num开始年份.Location = New System.Drawing.Point(60, 36)
        Me.num开始年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num开始年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num开始年份.Name = "num开始年份"
        Me.num开始年份.Size = New System.Drawing.Size(46, 21)
        Me.num开始年份.TabIndex = 3
        Me.num开始年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开始年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl开始时间
        '
        Me.lbl开始时间.AutoSize = True
        Me.lbl开始时间.Location = New System.Drawing.Point(6, 40)
        Me.lbl开始时间.Name = "lbl开始时间"
        Me.lbl开始时间.Size = New System.Drawing.Size(53, 12)
        Me.lbl开始时间.TabIndex = 2
        Me.lbl开始时间.Text = "开始时间"
        '
        'cbo控制玩家
        '
        Me.cbo控制玩家.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo控制玩家.FormattingEnabled = True
        Me.cbo控制玩家.Location = New System.Drawing.Point(60, 14)
        Me.cbo控制玩家.Name = "cbo控制玩家"
        Me.cbo控制玩家.Size = New System.Drawing.Size(202, 20)
        Me.cbo控制玩家.TabIndex = 1
        Me.cbo控制玩家.Value = -1
        '
        'lbl控制玩家
        '
        Me.lbl控制玩家.AutoSize = True
        Me.lbl控制玩家.Location = New System.Drawing.Point(6, 18)
        Me.lbl控制玩家.Name = "lbl控制玩家"
        Me.lbl控制玩家.Size = New System.Drawing.Size(53, 12)
        Me.lbl控制玩家.TabIndex = 0
        Me.lbl控制玩家.Text = "控制玩家"
        '
        'toolGeneral
        '
        Me.toolGeneral.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.general0, Me.general1, Me.general2, Me.general3})
        Me.toolGeneral.Location = New System.Drawing.Point(0, 0)
        Me.toolGeneral.Name = "toolGeneral"
        Me.toolGeneral.Size = New System.Drawing.Size(632, 25)
        Me.toolGeneral.TabIndex = 0
        '
        'general0
        '
        Me.general0.AutoToolTip = False
        Me.general0.Name = "general0"
        Me.general0.Size = New System.Drawing.Size(35, 22)
        Me.general0.Text = "地图"
        '
        'general1
        '
        Me.general1.AutoToolTip = False
        Me.general1.Name = "general1"
        Me.general1.Size = New System.Drawing.Size(35, 22)
        Me.general1.Text = "剧情"
        '
        'general2
        '
        Me.general2.AutoToolTip = False
        Me.general2.Name = "general2"
        Me.general2.Size = New System.Drawing.Size(35, 22)
        Me.general2.Text = "战役"
        '
        'general3
        '
        Me.general3.AutoToolTip = False
        Me.general3.Name = "general3"
        Me.general3.Size = New System.Drawing.Size(35, 22)
        Me.general3.Text = "其他"
        '
        'tab
        '
        Me.tab.Controls.Add(Me.tp0)
        Me.tab.Dock = System.Windows.Forms.DockStyle.Top
        Me.tab.Location = New System.Drawing.Point(0, 25)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(632, 19)
        Me.tab.TabIndex = 1
        '
        'tp0
        '
        Me.tp0.Location = New System.Drawing.Point(4, 21)
        Me.tp0.Name = "tp0"
        Me.tp0.Size = New System.Drawing.Size(624, 0)
        Me.tp0.TabIndex = 0
        Me.tp0.UseVisualStyleBackColor = True
        '
        'toolObject
        '
        Me.toolObject.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolObject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tool0, Me.tool1, Me.tool2, Me.tool3, Me.tool4, Me.tool5, Me.tool6, Me.tool7, Me.tool8, Me.tool9, Me.sep2, Me.tool10, Me.tool11, Me.tool12, Me.tool13, Me.tool14, Me.tool15, Me.tool16, Me.tool17})
        Me.toolObject.Location = New System.Drawing.Point(0, 0)
        Me.toolObject.Name = "toolObject"
        Me.toolObject.Size = New System.Drawing.Size(632, 25)
        Me.toolObject.TabIndex = 0
        '
        'tool7
        '
        Me.tool7.AutoToolTip = False
        Me.tool7.Name = "tool7"
        Me.tool7.Size = New System.Drawing.Size(59, 22)
        Me.tool7.Text = "供需组合"
        '
        'tool8
        '
        Me.tool8.AutoToolTip = False
        Me.tool8.Name = "tool8"
        Me.tool8.Size = New System.Drawing.Size(35, 22)
        Me.tool8.Text = "资源"
        '
        'tool9
        '
        Me.tool9.AutoToolTip = False
        Me.tool9.Name = "tool9"
        Me.tool9.Size = New System.Drawing.Size(35, 22)
        Me.tool9.Text = "领土"
        '
        'tool17
        '
        Me.tool17.AutoToolTip = False
        Me.tool17.Name = "tool17"
        Me.tool17.Size = New System.Drawing.Size(23, 22)
        Me.tool17.Text = "建"
        '
        'pnl0
        '
        Me.pnl0.Controls.Add(Me.lvw持股)
        Me.pnl0.Controls.Add(Me.lbl公司)
        Me.pnl0.Controls.Add(Me.txt姓名)
        Me.pnl0.Controls.Add(Me.lbl原型)
        Me.pnl0.Controls.Add(Me.txt玩家描述)
        Me.pnl0.Controls.Add(Me.chk可换)
        Me.pnl0.Controls.Add(Me.cbo肖像)
        Me.pnl0.Controls.Add(Me.chk真人)
        Me.pnl0.Controls.Add(Me.lbl声望)
        Me.pnl0.Controls.Add(Me.chk电脑)
        Me.pnl0.Controls.Add(Me.num声望)
        Me.pnl0.Controls.Add(Me.chk备选)
        Me.pnl0.Controls.Add(Me.cbo任职公司)
        Me.pnl0.Controls.Add(Me.cbo原型)
        Me.pnl0.Controls.Add(Me.lbl玩家现金)
        Me.pnl0.Controls.Add(Me.num玩家现金)
        Me.pnl0.Location = New System.Drawing.Point(0, 696)
        Me.pnl0.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl0.Name = "pnl0"
        Me.pnl0.Size = New System.Drawing.Size(565, 118)
        Me.pnl0.TabIndex = 0
        Me.pnl0.Visible = False
        '
        'lvw持股
        '
        Me.lvw持股.FullRowSelect = True
        Me.lvw持股.GridLines = True
        Me.lvw持股.HideSelection = False
        Me.lvw持股.Location = New System.Drawing.Point(430, 4)
        Me.lvw持股.MultiSelect = False
        Me.lvw持股.Name = "lvw持股"
        Me.lvw持股.Size = New System.Drawing.Size(131, 110)
        Me.lvw持股.TabIndex = 15
        Me.lvw持股.UseCompatibleStateImageBehavior = False
        Me.lvw持股.View = System.Windows.Forms.View.Details
        '
        'lbl公司
        '
        Me.lbl公司.AutoSize = True
        Me.lbl公司.Location = New System.Drawing.Point(194, 52)
        Me.lbl公司.Name = "lbl公司"
        Me.lbl公司.Size = New System.Drawing.Size(29, 12)
        Me.lbl公司.TabIndex = 9
        Me.lbl公司.Text = "公司"
        '
        'txt姓名
        '
        Me.txt姓名.Location = New System.Drawing.Point(4, 4)
        Me.txt姓名.MaxLength = 30
        Me.txt姓名.Name = "txt姓名"
        Me.txt姓名.Size = New System.Drawing.Size(186, 21)
        Me.txt姓名.TabIndex = 0
        '
        'lbl原型
        '
        Me.lbl原型.AutoSize = True
        Me.lbl原型.Location = New System.Drawing.Point(194, 8)
        Me.lbl原型.Name = "lbl原型"
        Me.lbl原型.Size = New System.Drawing.Size(29, 12)
        Me.lbl原型.TabIndex = 3
        Me.lbl原型.Text = "原型"
        '
        'txt玩家描述
        '
        Me.txt玩家描述.Location = New System.Drawing.Point(4, 26)
        Me.txt玩家描述.MaxLength = 249
        Me.txt玩家描述.Multiline = True
        Me.txt玩家描述.Name = "txt玩家描述"
        Me.txt玩家描述.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt玩家描述.Size = New System.Drawing.Size(186, 66)
        Me.txt玩家描述.TabIndex = 1
        '
        'chk可换
        '
        Me.chk可换.AutoSize = True
        Me.chk可换.ForeColor = System.Drawing.Color.Gray
        Me.chk可换.Location = New System.Drawing.Point(380, 28)
        Me.chk可换.Name = "chk可换"
        Me.chk可换.Size = New System.Drawing.Size(48, 16)
        Me.chk可换.TabIndex = 8
        Me.chk可换.Text = "可换"
        Me.chk可换.UseVisualStyleBackColor = True
        '
        'cbo肖像
        '
        Me.cbo肖像.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo肖像.FormattingEnabled = True
        Me.cbo肖像.Items.AddRange(New Object() {"肖像#0", "肖像#1", "肖像#2", "肖像#3", "肖像#4", "肖像#5", "肖像#6", "肖像#7", "肖像#8", "肖像#9", "肖像#10", "肖像#11", "肖像#12", "肖像#13", "肖像#14", "肖像#15", "肖像#16", "肖像#17", "肖像#18", "肖像#19", "肖像#20", "肖像#21", "肖像#22", "肖像#23", "肖像#24", "肖像#25", "肖像#26", "肖像#27", "肖像#28", "肖像#29", "肖像#30", "肖像#31", "肖像#32", "肖像#33", "肖像#34", "肖像#35", "肖像#36", "肖像#37", "肖像#38", "肖像#39", "肖像#40"})
        Me.cbo肖像.Location = New System.Drawing.Point(4, 94)
        Me.cbo肖像.Name = "cbo肖像"
        Me.cbo肖像.Size = New System.Drawing.Size(64, 20)
        Me.cbo肖像.TabIndex = 2
        Me.cbo肖像.Value = -1
        '
        'chk真人
        '
        Me.chk真人.AutoSize = True
        Me.chk真人.ForeColor = System.Drawing.Color.Gray
        Me.chk真人.Location = New System.Drawing.Point(276, 28)
        Me.chk真人.Name = "chk真人"
        Me.chk真人.Size = New System.Drawing.Size(48, 16)
        Me.chk真人.TabIndex = 6
        Me.chk真人.Text = "真人"
        Me.chk真人.UseVisualStyleBackColor = True
        '
        'lbl声望
        '
        Me.lbl声望.AutoSize = True
        Me.lbl声望.Location = New System.Drawing.Point(194, 96)
        Me.lbl声望.Name = "lbl声望"
        Me.lbl声望.Size = New System.Drawing.Size(29, 12)
        Me.lbl声望.TabIndex = 13
        Me.lbl声望.Text = "声望"
        '
        'chk电脑
        '
        Me.chk电脑.AutoSize = True
        Me.chk电脑.ForeColor = System.Drawing.Color.Gray
        Me.chk电脑.Location = New System.Drawing.Point(328, 28)
        Me.chk电脑.Name = "chk电脑"
        Me.chk电脑.Size = New System.Drawing.Size(48, 16)
        Me.chk电脑.TabIndex = 7
        Me.chk电脑.Text = "电脑"
        Me.chk电脑.UseVisualStyleBackColor = True
        '
        'num声望
        '
        Me.num声望.Location = New System.Drawing.Point(224, 92)
        Me.num声望.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.num声望.Name = "num声望"
        Me.num声望.Size = New System.Drawing.Size(46, 21)
        Me.num声望.TabIndex = 14
        Me.num声望.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num声望.ThousandsSeparator = True
        Me.num声望.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk备选
        '
        Me.chk备选.AutoSize = True
        Me.chk备选.ForeColor = System.Drawing.Color.Gray
        Me.chk备选.Location = New System.Drawing.Point(224, 28)
    End Sub
End Class
