Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'chk机车可买
        '
        Me.chk机车可买.Name = "chk机车可买"
        Me.chk机车可买.Size = New System.Drawing.Size(48, 16)
        Me.chk机车可买.TabIndex = 2
        Me.chk机车可买.Text = "可买"
        Me.chk机车可买.UseVisualStyleBackColor = True
        '
        'chk机车登场
        '
        Me.chk机车登场.AutoSize = True
        Me.chk机车登场.Enabled = False
        Me.chk机车登场.ForeColor = System.Drawing.Color.Gray
        Me.chk机车登场.Location = New System.Drawing.Point(4, 29)
        Me.chk机车登场.Name = "chk机车登场"
        Me.chk机车登场.Size = New System.Drawing.Size(48, 16)
        Me.chk机车登场.TabIndex = 1
        Me.chk机车登场.Text = "登场"
        Me.chk机车登场.UseVisualStyleBackColor = True
        '
        'txt机车名称
        '
        Me.txt机车名称.Location = New System.Drawing.Point(4, 4)
        Me.txt机车名称.MaxLength = 30
        Me.txt机车名称.Name = "txt机车名称"
        Me.txt机车名称.ReadOnly = True
        Me.txt机车名称.Size = New System.Drawing.Size(186, 21)
        Me.txt机车名称.TabIndex = 0
        '
        'pnl12
        '
        Me.pnl12.Controls.Add(Me.num设施价格)
        Me.pnl12.Controls.Add(Me.lbl设施价格)
        Me.pnl12.Controls.Add(Me.num设施淘汰年份)
        Me.pnl12.Controls.Add(Me.lbl设施淘汰年份)
        Me.pnl12.Controls.Add(Me.num设施登场年份)
        Me.pnl12.Controls.Add(Me.lbl设施登场年份)
        Me.pnl12.Controls.Add(Me.chk设施登场)
        Me.pnl12.Controls.Add(Me.txt设施描述)
        Me.pnl12.Controls.Add(Me.txt设施名称)
        Me.pnl12.Location = New System.Drawing.Point(644, 117)
        Me.pnl12.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl12.Name = "pnl12"
        Me.pnl12.Size = New System.Drawing.Size(328, 95)
        Me.pnl12.TabIndex = 10
        Me.pnl12.Visible = False
        '
        'num设施价格
        '
        Me.num设施价格.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num设施价格.Location = New System.Drawing.Point(224, 70)
        Me.num设施价格.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num设施价格.Name = "num设施价格"
        Me.num设施价格.Size = New System.Drawing.Size(100, 21)
        Me.num设施价格.TabIndex = 8
        Me.num设施价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num设施价格.ThousandsSeparator = True
        Me.num设施价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl设施价格
        '
        Me.lbl设施价格.AutoSize = True
        Me.lbl设施价格.Location = New System.Drawing.Point(194, 74)
        Me.lbl设施价格.Name = "lbl设施价格"
        Me.lbl设施价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl设施价格.TabIndex = 7
        Me.lbl设施价格.Text = "价格"
        '
        'num设施淘汰年份
        '
        Me.num设施淘汰年份.Location = New System.Drawing.Point(248, 48)
        Me.num设施淘汰年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num设施淘汰年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num设施淘汰年份.Name = "num设施淘汰年份"
        Me.num设施淘汰年份.Size = New System.Drawing.Size(46, 21)
        Me.num设施淘汰年份.TabIndex = 6
        Me.num设施淘汰年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num设施淘汰年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl设施淘汰年份
        '
        Me.lbl设施淘汰年份.AutoSize = True
        Me.lbl设施淘汰年份.Location = New System.Drawing.Point(194, 52)
        Me.lbl设施淘汰年份.Name = "lbl设施淘汰年份"
        Me.lbl设施淘汰年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl设施淘汰年份.TabIndex = 5
        Me.lbl设施淘汰年份.Text = "淘汰年份"
        '
        'num设施登场年份
        '
        Me.num设施登场年份.Location = New System.Drawing.Point(248, 26)
        Me.num设施登场年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num设施登场年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num设施登场年份.Name = "num设施登场年份"
        Me.num设施登场年份.Size = New System.Drawing.Size(46, 21)
        Me.num设施登场年份.TabIndex = 4
        Me.num设施登场年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num设施登场年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl设施登场年份
        '
        Me.lbl设施登场年份.AutoSize = True
        Me.lbl设施登场年份.Location = New System.Drawing.Point(194, 30)
        Me.lbl设施登场年份.Name = "lbl设施登场年份"
        Me.lbl设施登场年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl设施登场年份.TabIndex = 3
        Me.lbl设施登场年份.Text = "登场年份"
        '
        'chk设施登场
        '
        Me.chk设施登场.AutoSize = True
        Me.chk设施登场.Enabled = False
        Me.chk设施登场.ForeColor = System.Drawing.Color.Gray
        Me.chk设施登场.Location = New System.Drawing.Point(196, 7)
        Me.chk设施登场.Name = "chk设施登场"
        Me.chk设施登场.Size = New System.Drawing.Size(48, 16)
        Me.chk设施登场.TabIndex = 2
        Me.chk设施登场.Text = "登场"
        Me.chk设施登场.UseVisualStyleBackColor = True
        '
        'txt设施描述
        '
        Me.txt设施描述.Location = New System.Drawing.Point(4, 26)
        Me.txt设施描述.MaxLength = 249
        Me.txt设施描述.Multiline = True
        Me.txt设施描述.Name = "txt设施描述"
        Me.txt设施描述.ReadOnly = True
        Me.txt设施描述.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt设施描述.Size = New System.Drawing.Size(186, 66)
        Me.txt设施描述.TabIndex = 1
        '
        'txt设施名称
        '
        Me.txt设施名称.Location = New System.Drawing.Point(4, 4)
        Me.txt设施名称.MaxLength = 30
        Me.txt设施名称.Name = "txt设施名称"
        Me.txt设施名称.ReadOnly = True
        Me.txt设施名称.Size = New System.Drawing.Size(186, 21)
        Me.txt设施名称.TabIndex = 0
        '
        'pnl11
        '
        Me.pnl11.Controls.Add(Me.lvw经理奖励)
        Me.pnl11.Controls.Add(Me.num经理薪水)
        Me.pnl11.Controls.Add(Me.lbl经理薪水)
        Me.pnl11.Controls.Add(Me.txt经理描述)
        Me.pnl11.Controls.Add(Me.chk经理登场)
        Me.pnl11.Controls.Add(Me.cbo经理肖像)
        Me.pnl11.Controls.Add(Me.txt经理名)
        Me.pnl11.Location = New System.Drawing.Point(972, 117)
        Me.pnl11.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl11.Name = "pnl11"
        Me.pnl11.Size = New System.Drawing.Size(420, 118)
        Me.pnl11.TabIndex = 9
        Me.pnl11.Visible = False
        '
        'lvw经理奖励
        '
        Me.lvw经理奖励.FullRowSelect = True
        Me.lvw经理奖励.GridLines = True
        Me.lvw经理奖励.HideSelection = False
        Me.lvw经理奖励.Location = New System.Drawing.Point(194, 26)
        Me.lvw经理奖励.MultiSelect = False
        Me.lvw经理奖励.Name = "lvw经理奖励"
        Me.lvw经理奖励.Size = New System.Drawing.Size(222, 76)
        Me.lvw经理奖励.TabIndex = 6
        Me.lvw经理奖励.UseCompatibleStateImageBehavior = False
        Me.lvw经理奖励.View = System.Windows.Forms.View.Details
        '
        'num经理薪水
        '
        Me.num经理薪水.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num经理薪水.Location = New System.Drawing.Point(224, 4)
        Me.num经理薪水.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num经理薪水.Name = "num经理薪水"
        Me.num经理薪水.Size = New System.Drawing.Size(100, 21)
        Me.num经理薪水.TabIndex = 5
        Me.num经理薪水.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num经理薪水.ThousandsSeparator = True
        Me.num经理薪水.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl经理薪水
        '
        Me.lbl经理薪水.AutoSize = True
        Me.lbl经理薪水.Location = New System.Drawing.Point(194, 8)
        Me.lbl经理薪水.Name = "lbl经理薪水"
        Me.lbl经理薪水.Size = New System.Drawing.Size(29, 12)
        Me.lbl经理薪水.TabIndex = 4
        Me.lbl经理薪水.Text = "薪水"
        '
        'txt经理描述
        '
        Me.txt经理描述.Location = New System.Drawing.Point(4, 26)
        Me.txt经理描述.MaxLength = 249
        Me.txt经理描述.Multiline = True
        Me.txt经理描述.Name = "txt经理描述"
        Me.txt经理描述.ReadOnly = True
        Me.txt经理描述.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt经理描述.Size = New System.Drawing.Size(186, 66)
        Me.txt经理描述.TabIndex = 1
        '
        'chk经理登场
        '
        Me.chk经理登场.AutoSize = True
        Me.chk经理登场.Enabled = False
        Me.chk经理登场.ForeColor = System.Drawing.Color.Gray
        Me.chk经理登场.Location = New System.Drawing.Point(143, 97)
        Me.chk经理登场.Name = "chk经理登场"
        Me.chk经理登场.Size = New System.Drawing.Size(48, 16)
        Me.chk经理登场.TabIndex = 3
        Me.chk经理登场.Text = "登场"
        Me.chk经理登场.UseVisualStyleBackColor = True
        '
        'cbo经理肖像
        '
        Me.cbo经理肖像.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo经理肖像.FormattingEnabled = True
        Me.cbo经理肖像.Items.AddRange(New Object() {"肖像#0", "肖像#1", "肖像#2", "肖像#3", "肖像#4", "肖像#5", "肖像#6", "肖像#7", "肖像#8", "肖像#9", "肖像#10", "肖像#11", "肖像#12", "肖像#13", "肖像#14", "肖像#15", "肖像#16", "肖像#17", "肖像#18", "肖像#19", "肖像#20", "肖像#21", "肖像#22", "肖像#23", "肖像#24", "肖像#25", "肖像#26", "肖像#27", "肖像#28", "肖像#29", "肖像#30", "肖像#31", "肖像#32", "肖像#33", "肖像#34", "肖像#35", "肖像#36", "肖像#37", "肖像#38", "肖像#39"})
        Me.cbo经理肖像.Location = New System.Drawing.Point(4, 94)
        Me.cbo经理肖像.Name = "cbo经理肖像"
        Me.cbo经理肖像.Size = New System.Drawing.Size(64, 20)
        Me.cbo经理肖像.TabIndex = 2
        Me.cbo经理肖像.Value = -1
        '
        'txt经理名
        '
        Me.txt经理名.Location = New System.Drawing.Point(4, 4)
        Me.txt经理名.MaxLength = 30
        Me.txt经理名.Name = "txt经理名"
        Me.txt经理名.ReadOnly = True
        Me.txt经理名.Size = New System.Drawing.Size(186, 21)
        Me.txt经理名.TabIndex = 0
        '
        'pnl10
        '
        Me.pnl10.Controls.Add(Me.cbo默认地图)
        Me.pnl10.Controls.Add(Me.lbl默认地图)
        Me.pnl10.Controls.Add(Me.num投资产业)
        Me.pnl10.Controls.Add(Me.lbl投资产业)
        Me.pnl10.Controls.Add(Me.num扩张版图)
        Me.pnl10.Controls.Add(Me.lbl扩张版图)
        Me.pnl10.Controls.Add(Me.num发行债券)
        Me.pnl10.Controls.Add(Me.lbl发行债券)
        Me.pnl10.Controls.Add(Me.num战略持股)
        Me.pnl10.Controls.Add(Me.lbl战略持股)
        Me.pnl10.Controls.Add(Me.num卖空股票)
        Me.pnl10.Controls.Add(Me.lbl卖空股票)
        Me.pnl10.Controls.Add(Me.num买空股票)
        Me.pnl10.Controls.Add(Me.lbl买空股票)
        Me.pnl10.Controls.Add(Me.num开设公司)
        Me.pnl10.Controls.Add(Me.lbl开设公司)
        Me.pnl10.Controls.Add(Me.chk董事长登场)
        Me.pnl10.Controls.Add(Me.cbo董事长肖像)
        Me.pnl10.Controls.Add(Me.txt董事长描述)
        Me.pnl10.Controls.Add(Me.txt董事长名)
        Me.pnl10.Location = New System.Drawing.Point(1392, 117)
        Me.pnl10.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl10.Name = "pnl10"
        Me.pnl10.Size = New System.Drawing.Size(388, 118)
        Me.pnl10.TabIndex = 8
        Me.pnl10.Visible = False
        '
        'cbo默认地图
        '
        Me.cbo默认地图.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo默认地图.FormattingEnabled = True
        Me.cbo默认地图.Items.AddRange(New Object() {"北美", "欧洲", "世界"})
        Me.cbo默认地图.Location = New System.Drawing.Point(248, 4)
        Me.cbo默认地图.Name = "cbo默认地图"
        Me.cbo默认地图.Size = New System.Drawing.Size(46, 20)
        Me.cbo默认地图.TabIndex = 4
        Me.cbo默认地图.Value = -1
        '
        'lbl默认地图
        '
        Me.lbl默认地图.AutoSize = True
        Me.lbl默认地图.Location = New System.Drawing.Point(194, 8)
        Me.lbl默认地图.Name = "lbl默认地图"
        Me.lbl默认地图.Size = New System.Drawing.Size(53, 12)
        Me.lbl默认地图.TabIndex = 3
        Me.lbl默认地图.Text = "默认地图"
        '
        'num投资产业
        '
        Me.num投资产业.Location = New System.Drawing.Point(344, 70)
        Me.num投资产业.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num投资产业.Name = "num投资产业"
        Me.num投资产业.Size = New System.Drawing.Size(40, 21)
        Me.num投资产业.TabIndex = 19
        Me.num投资产业.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num投资产业.ThousandsSeparator = True
        Me.num投资产业.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl投资产业
        '
        Me.lbl投资产业.AutoSize = True
        Me.lbl投资产业.Location = New System.Drawing.Point(290, 74)
        Me.lbl投资产业.Name = "lbl投资产业"
        Me.lbl投资产业.Size = New System.Drawing.Size(53, 12)
        Me.lbl投资产业.TabIndex = 18
        Me.lbl投资产业.Text = "投资产业"
        '
        'num扩张版图
        '
        Me.num扩张版图.Location = New System.Drawing.Point(344, 48)
        Me.num扩张版图.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num扩张版图.Name = "num扩张版图"
        Me.num扩张版图.Size = New System.Drawing.Size(40, 21)
        Me.num扩张版图.TabIndex = 17
        Me.num扩张版图.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num扩张版图.ThousandsSeparator = True
        Me.num扩张版图.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl扩张版图
        '
        Me.lbl扩张版图.AutoSize = True
        Me.lbl扩张版图.Location = New System.Drawing.Point(290, 52)
        Me.lbl扩张版图.Name = "lbl扩张版图"
        Me.lbl扩张版图.Size = New System.Drawing.Size(53, 12)
        Me.lbl扩张版图.TabIndex = 16
        Me.lbl扩张版图.Text = "扩张版图"
        '
        'num发行债券
        '
        Me.num发行债券.Location = New System.Drawing.Point(344, 26)
        Me.num发行债券.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num发行债券.Name = "num发行债券"
        Me.num发行债券.Size = New System.Drawing.Size(40, 21)
        Me.num发行债券.TabIndex = 15
        Me.num发行债券.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发行债券.ThousandsSeparator = True
        Me.num发行债券.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl发行债券
        '
        Me.lbl发行债券.AutoSize = True
        Me.lbl发行债券.Location = New System.Drawing.Point(290, 30)
        Me.lbl发行债券.Name = "lbl发行债券"
        Me.lbl发行债券.Size = New System.Drawing.Size(53, 12)
        Me.lbl发行债券.TabIndex = 14
        Me.lbl发行债券.Text = "发行债券"
        '
        'num战略持股
        '
        Me.num战略持股.Location = New System.Drawing.Point(248, 92)
        Me.num战略持股.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num战略持股.Name = "num战略持股"
        Me.num战略持股.Size = New System.Drawing.Size(40, 21)
        Me.num战略持股.TabIndex = 13
        Me.num战略持股.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num战略持股.ThousandsSeparator = True
        Me.num战略持股.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl战略持股
        '
        Me.lbl战略持股.AutoSize = True
        Me.lbl战略持股.Location = New System.Drawing.Point(194, 96)
        Me.lbl战略持股.Name = "lbl战略持股"
        Me.lbl战略持股.Size = New System.Drawing.Size(53, 12)
        Me.lbl战略持股.TabIndex = 12
        Me.lbl战略持股.Text = "战略持股"
        '
        'num卖空股票
        '
        Me.num卖空股票.Location = New System.Drawing.Point(248, 70)
        Me.num卖空股票.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num卖空股票.Name = "num卖空股票"
        Me.num卖空股票.Size = New System.Drawing.Size(40, 21)
        Me.num卖空股票.TabIndex = 11
        Me.num卖空股票.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num卖空股票.ThousandsSeparator = True
        Me.num卖空股票.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl卖空股票
        '
        Me.lbl卖空股票.AutoSize = True
        Me.lbl卖空股票.Location = New System.Drawing.Point(194, 74)
        Me.lbl卖空股票.Name = "lbl卖空股票"
        Me.lbl卖空股票.Size = New System.Drawing.Size(53, 12)
        Me.lbl卖空股票.TabIndex = 10
        Me.lbl卖空股票.Text = "卖空股票"
        '
        'num买空股票
        '
        Me.num买空股票.Location = New System.Drawing.Point(248, 48)
        Me.num买空股票.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num买空股票.Name = "num买空股票"
        Me.num买空股票.Size = New System.Drawing.Size(40, 21)
        Me.num买空股票.TabIndex = 9
        Me.num买空股票.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num买空股票.ThousandsSeparator = True
        Me.num买空股票.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl买空股票
        '
        Me.lbl买空股票.AutoSize = True
        Me.lbl买空股票.Location = New System.Drawing.Point(194, 52)
        Me.lbl买空股票.Name = "lbl买空股票"
        Me.lbl买空股票.Size = New System.Drawing.Size(53, 12)
        Me.lbl买空股票.TabIndex = 8
        Me.lbl买空股票.Text = "买空股票"
        '
        'num开设公司
        '
        Me.num开设公司.Location = New System.Drawing.Point(248, 26)
        Me.num开设公司.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num开设公司.Name = "num开设公司"
        Me.num开设公司.Size = New System.Drawing.Size(40, 21)
        Me.num开设公司.TabIndex = 7
        Me.num开设公司.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num开设公司.ThousandsSeparator = True
        Me.num开设公司.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl开设公司
        '
        Me.lbl开设公司.AutoSize = True
        Me.lbl开设公司.Location = New System.Drawing.Point(194, 30)
        Me.lbl开设公司.Name = "lbl开设公司"
        Me.lbl开设公司.Size = New System.Drawing.Size(53, 12)
        Me.lbl开设公司.TabIndex = 6
        Me.lbl开设公司.Text = "开设公司"
        '
        'chk董事长登场
        '
        Me.chk董事长登场.AutoSize = True
        Me.chk董事长登场.Enabled = False
        Me.chk董事长登场.ForeColor = System.Drawing.Color.Gray
        Me.chk董事长登场.Location = New System.Drawing.Point(298, 7)
        Me.chk董事长登场.Name = "chk董事长登场"
        Me.chk董事长登场.Size = New System.Drawing.Size(48, 16)
        Me.chk董事长登场.TabIndex = 5
        Me.chk董事长登场.Text = "登场"
        Me.chk董事长登场.UseVisualStyleBackColor = True
        '
        'cbo董事长肖像
        '
        Me.cbo董事长肖像.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo董事长肖像.FormattingEnabled = True
        Me.cbo董事长肖像.Items.AddRange(New Object() {"肖像#0", "肖像#1", "肖像#2", "肖像#3", "肖像#4", "肖像#5", "肖像#6", "肖像#7", "肖像#8", "肖像#9", "肖像#10", "肖像#11", "肖像#12", "肖像#13", "肖像#14", "肖像#15", "肖像#16", "肖像#17", "肖像#18", "肖像#19", "肖像#20", "肖像#21", "肖像#22", "肖像#23", "肖像#24", "肖像#25", "肖像#26", "肖像#27", "肖像#28", "肖像#29", "肖像#30", "肖像#31", "肖像#32", "肖像#33", "肖像#34", "肖像#35", "肖像#36", "肖像#37", "肖像#38", "肖像#39", "肖像#40"})
        Me.cbo董事长肖像.Location = New System.Drawing.Point(4, 94)
        Me.cbo董事长肖像.Name = "cbo董事长肖像"
        Me.cbo董事长肖像.Size = New System.Drawing.Size(64, 20)
        Me.cbo董事长肖像.TabIndex = 2
        Me.cbo董事长肖像.Value = -1
        '
        'txt董事长描述
        '
        Me.txt董事长描述.Location = New System.Drawing.Point(4, 26)
        Me.txt董事长描述.MaxLength = 249
        Me.txt董事长描述.Multiline = True
        Me.txt董事长描述.Name = "txt董事长描述"
        Me.txt董事长描述.ReadOnly = True
        Me.txt董事长描述.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt董事长描述.Size = New System.Drawing.Size(186, 66)
        Me.txt董事长描述.TabIndex = 1
        '
        'txt董事长名
        '
        Me.txt董事长名.Location = New System.Drawing.Point(4, 4)
        Me.txt董事长名.MaxLength = 30
        Me.txt董事长名.Name = "txt董事长名"
        Me.txt董事长名.ReadOnly = True
        Me.txt董事长名.Size = New System.Drawing.Size(186, 21)
        Me.txt董事长名.TabIndex = 0
        '
        'pnl9
        '
        Me.pnl9.Controls.Add(Me.num铺设权价格)
        Me.pnl9.Controls.Add(Me.lbl铺设权价格)
        Me.pnl9.Controls.Add(Me.chk铺设权可买性)
        Me.pnl9.Controls.Add(Me.chk默认铺设权)
        Me.pnl9.Controls.Add(Me.num通行权价格)
        Me.pnl9.Controls.Add(Me.lbl通行权价格)
        Me.pnl9.Controls.Add(Me.chk通行权可买性)
        Me.pnl9.Controls.Add(Me.chk默认通行权)
        Me.pnl9.Controls.Add(Me.chk单买权利)
        Me.pnl9.Controls.Add(Me.chk边界可见)
        Me.pnl9.Controls.Add(Me.num默认声望)
        Me.pnl9.Controls.Add(Me.lbl默认声望)
        Me.pnl9.Controls.Add(Me.txt领土名称)
        Me.pnl9.Location = New System.Drawing.Point(0, 235)
        Me.pnl9.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl9.Name = "pnl9"
        Me.pnl9.Size = New System.Drawing.Size(262, 95)
        Me.pnl9.TabIndex = 7
        Me.pnl9.Visible = False
        '
        'num铺设权价格
        '
        Me.num铺设权价格.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num铺设权价格.Location = New System.Drawing.Point(176, 70)
        Me.num铺设权价格.Maximum = New Decimal(New Integer() {32000000, 0, 0, 0})
        Me.num铺设权价格.Name = "num铺设权价格"
        Me.num铺设权价格.Size = New System.Drawing.Size(82, 21)
        Me.num铺设权价格.TabIndex = 12
        Me.num铺设权价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num铺设权价格.ThousandsSeparator = True
        Me.num铺设权价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl铺设权价格
        '
        Me.lbl铺设权价格.AutoSize = True
        Me.lbl铺设权价格.Location = New System.Drawing.Point(146, 74)
        Me.lbl铺设权价格.Name = "lbl铺设权价格"
        Me.lbl铺设权价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl铺设权价格.TabIndex = 11
        Me.lbl铺设权价格.Text = "价格"
        '
        'chk铺设权可买性
        '
        Me.chk铺设权可买性.AutoSize = True
        Me.chk铺设权可买性.ForeColor = System.Drawing.Color.Gray
        Me.chk铺设权可买性.Location = New System.Drawing.Point(88, 73)
        Me.chk铺设权可买性.Name = "chk铺设权可买性"
        Me.chk铺设权可买性.Size = New System.Drawing.Size(60, 16)
        Me.chk铺设权可买性.TabIndex = 10
        Me.chk铺设权可买性.Text = "可买性"
        Me.chk铺设权可买性.UseVisualStyleBackColor = True
        '
        'chk默认铺设权
        '
        Me.chk默认铺设权.AutoSize = True
        Me.chk默认铺设权.ForeColor = System.Drawing.Color.Gray
        Me.chk默认铺设权.Location = New System.Drawing.Point(3, 73)
        Me.chk默认铺设权.Name = "chk默认铺设权"
        Me.chk默认铺设权.Size = New System.Drawing.Size(84, 16)
        Me.chk默认铺设权.TabIndex = 9
        Me.chk默认铺设权.Text = "默认铺设权"
        Me.chk默认铺设权.UseVisualStyleBackColor = True
        '
        'num通行权价格
        '
        Me.num通行权价格.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num通行权价格.Location = New System.Drawing.Point(176, 48)
        Me.num通行权价格.Maximum = New Decimal(New Integer() {32000000, 0, 0, 0})
        Me.num通行权价格.Name = "num通行权价格"
        Me.num通行权价格.Size = New System.Drawing.Size(82, 21)
        Me.num通行权价格.TabIndex = 8
        Me.num通行权价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num通行权价格.ThousandsSeparator = True
        Me.num通行权价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl通行权价格
        '
        Me.lbl通行权价格.AutoSize = True
        Me.lbl通行权价格.Location = New System.Drawing.Point(146, 52)
        Me.lbl通行权价格.Name = "lbl通行权价格"
        Me.lbl通行权价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl通行权价格.TabIndex = 7
        Me.lbl通行权价格.Text = "价格"
        '
        'chk通行权可买性
        '
        Me.chk通行权可买性.AutoSize = True
        Me.chk通行权可买性.ForeColor = System.Drawing.Color.Gray
        Me.chk通行权可买性.Location = New System.Drawing.Point(88, 51)
        Me.chk通行权可买性.Name = "chk通行权可买性"
        Me.chk通行权可买性.Size = New System.Drawing.Size(60, 16)
        Me.chk通行权可买性.TabIndex = 6
        Me.chk通行权可买性.Text = "可买性"
        Me.chk通行权可买性.UseVisualStyleBackColor = True
        '
        'chk默认通行权
        '
        Me.chk默认通行权.AutoSize = True
        Me.chk默认通行权.ForeColor = System.Drawing.Color.Gray
        Me.chk默认通行权.Location = New System.Drawing.Point(4, 51)
        Me.chk默认通行权.Name = "chk默认通行权"
        Me.chk默认通行权.Size = New System.Drawing.Size(84, 16)
        Me.chk默认通行权.TabIndex = 5
        Me.chk默认通行权.Text = "默认通行权"
        Me.chk默认通行权.UseVisualStyleBackColor = True
        '
        'chk单买权利
        '
        Me.chk单买权利.AutoSize = True
        Me.chk单买权利.ForeColor = System.Drawing.Color.Gray
        Me.chk单买权利.Location = New System.Drawing.Point(176, 29)
        Me.chk单买权利.Name = "chk单买权利"
        Me.chk单买权利.Size = New System.Drawing.Size(72, 16)
        Me.chk单买权利.TabIndex = 4
        Me.chk单买权利.Text = "单买权利"
        Me.chk单买权利.UseVisualStyleBackColor = True
        '
        'chk边界可见
        '
        Me.chk边界可见.AutoSize = True
        Me.chk边界可见.ForeColor = System.Drawing.Color.Gray
        Me.chk边界可见.Location = New System.Drawing.Point(104, 29)
        Me.chk边界可见.Name = "chk边界可见"
        Me.chk边界可见.Size = New System.Drawing.Size(72, 16)
        Me.chk边界可见.TabIndex = 3
        Me.chk边界可见.Text = "边界可见"
        Me.chk边界可见.UseVisualStyleBackColor = True
        '
        'num默认声望
        '
        Me.num默认声望.Location = New System.Drawing.Point(58, 26)
        Me.num默认声望.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num默认声望.Name = "num默认声望"
        Me.num默认声望.Size = New System.Drawing.Size(40, 21)
        Me.num默认声望.TabIndex = 2
        Me.num默认声望.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num默认声望.ThousandsSeparator = True
        Me.num默认声望.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl默认声望
        '
        Me.lbl默认声望.AutoSize = True
        Me.lbl默认声望.Location = New System.Drawing.Point(4, 30)
        Me.lbl默认声望.Name = "lbl默认声望"
        Me.lbl默认声望.Size = New System.Drawing.Size(53, 12)
        Me.lbl默认声望.TabIndex = 1
        Me.lbl默认声望.Text = "默认声望"
        '
        'txt领土名称
        '
        Me.txt领土名称.Location = New System.Drawing.Point(4, 4)
        Me.txt领土名称.MaxLength = 30
        Me.txt领土名称.Name = "txt领土名称"
        Me.txt领土名称.Size = New System.Drawing.Size(186, 21)
        Me.txt领土名称.TabIndex = 0
        '
        'pnl6
        '
        Me.pnl6.Controls.Add(Me.cbo对应车站)
        Me.pnl6.Controls.Add(Me.lbl车站)
        Me.pnl6.Controls.Add(Me.lvw经营)
        Me.pnl6.Controls.Add(Me.num去年赢利)
        Me.pnl6.Controls.Add(Me.lbl去年赢利)
        Me.pnl6.Controls.Add(Me.num赢利能力)
        Me.pnl6.Controls.Add(Me.lbl赢利能力)
        Me.pnl6.Controls.Add(Me.num投资额)
        Me.pnl6.Controls.Add(Me.lbl投资额)
        Me.pnl6.Controls.Add(Me.num出现年份)
        Me.pnl6.Controls.Add(Me.lbl出现年份)
        Me.pnl6.Controls.Add(Me.cbo拥有者)
        Me.pnl6.Controls.Add(Me.lbl拥有者)
        Me.pnl6.Controls.Add(Me.cbo坐落地)
        Me.pnl6.Controls.Add(Me.lbl坐落地)
        Me.pnl6.Controls.Add(Me.cbo产业建筑)
        Me.pnl6.Controls.Add(Me.lbl产业建筑)
        Me.pnl6.Location = New System.Drawing.Point(262, 235)
        Me.pnl6.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl6.Name = "pnl6"
        Me.pnl6.Size = New System.Drawing.Size(475, 117)
        Me.pnl6.TabIndex = 6
        Me.pnl6.Visible = False
        '
        'cbo对应车站
        '
        Me.cbo对应车站.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo对应车站.Enabled = False
        Me.cbo对应车站.FormattingEnabled = True
        Me.cbo对应车站.Location = New System.Drawing.Point(58, 26)
        Me.cbo对应车站.Name = "cbo对应车站"
        Me.cbo对应车站.Size = New System.Drawing.Size(202, 20)
        Me.cbo对应车站.TabIndex = 5
        Me.cbo对应车站.Value = -1
        '
        'lbl车站
        '
        Me.lbl车站.AutoSize = True
        Me.lbl车站.Location = New System.Drawing.Point(4, 30)
        Me.lbl车站.Name = "lbl车站"
        Me.lbl车站.Size = New System.Drawing.Size(53, 12)
        Me.lbl车站.TabIndex = 4
        Me.lbl车站.Text = "对应车站"
        '
        'lvw经营
        '
        Me.lvw经营.FullRowSelect = True
        Me.lvw经营.GridLines = True
        Me.lvw经营.HideSelection = False
        Me.lvw经营.Location = New System.Drawing.Point(282, 4)
        Me.lvw经营.MultiSelect = False
        Me.lvw经营.Name = "lvw经营"
        Me.lvw经营.Size = New System.Drawing.Size(189, 76)
        Me.lvw经营.TabIndex = 16
        Me.lvw经营.UseCompatibleStateImageBehavior = False
        Me.lvw经营.View = System.Windows.Forms.View.Details
        '
        'num去年赢利
        '
        Me.num去年赢利.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num去年赢利.Location = New System.Drawing.Point(292, 92)
        Me.num去年赢利.Maximum = New Decimal(New Integer() {2500000, 0, 0, 0})
        Me.num去年赢利.Minimum = New Decimal(New Integer() {2500000, 0, 0, -2147483648})
        Me.num去年赢利.Name = "num去年赢利"
        Me.num去年赢利.Size = New System.Drawing.Size(82, 21)
        Me.num去年赢利.TabIndex = 15
        Me.num去年赢利.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num去年赢利.ThousandsSeparator = True
        Me.num去年赢利.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl去年赢利
        '
        Me.lbl去年赢利.AutoSize = True
        Me.lbl去年赢利.Location = New System.Drawing.Point(238, 96)
        Me.lbl去年赢利.Name = "lbl去年赢利"
        Me.lbl去年赢利.Size = New System.Drawing.Size(53, 12)
        Me.lbl去年赢利.TabIndex = 14
        Me.lbl去年赢利.Text = "去年赢利"
        '
        'num赢利能力
        '
        Me.num赢利能力.Location = New System.Drawing.Point(196, 92)
        Me.num赢利能力.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num赢利能力.Name = "num赢利能力"
        Me.num赢利能力.Size = New System.Drawing.Size(40, 21)
        Me.num赢利能力.TabIndex = 13
        Me.num赢利能力.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num赢利能力.ThousandsSeparator = True
        Me.num赢利能力.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl赢利能力
        '
        Me.lbl赢利能力.AutoSize = True
        Me.lbl赢利能力.Location = New System.Drawing.Point(142, 96)
        Me.lbl赢利能力.Name = "lbl赢利能力"
        Me.lbl赢利能力.Size = New System.Drawing.Size(53, 12)
        Me.lbl赢利能力.TabIndex = 12
        Me.lbl赢利能力.Text = "赢利能力"
        '
        'num投资额
        '
        Me.num投资额.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num投资额.Location = New System.Drawing.Point(58, 92)
        Me.num投资额.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.num投资额.Name = "num投资额"
        Me.num投资额.Size = New System.Drawing.Size(82, 21)
        Me.num投资额.TabIndex = 11
        Me.num投资额.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num投资额.ThousandsSeparator = True
        Me.num投资额.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl投资额
        '
        Me.lbl投资额.AutoSize = True
        Me.lbl投资额.Location = New System.Drawing.Point(16, 96)
        Me.lbl投资额.Name = "lbl投资额"
        Me.lbl投资额.Size = New System.Drawing.Size(41, 12)
        Me.lbl投资额.TabIndex = 10
        Me.lbl投资额.Text = "投资额"
        '
        'num出现年份
        '
        Me.num出现年份.Location = New System.Drawing.Point(232, 4)
        Me.num出现年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num出现年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num出现年份.Name = "num出现年份"
        Me.num出现年份.Size = New System.Drawing.Size(46, 21)
        Me.num出现年份.TabIndex = 3
        Me.num出现年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num出现年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl出现年份
        '
        Me.lbl出现年份.AutoSize = True
        Me.lbl出现年份.Location = New System.Drawing.Point(178, 8)
        Me.lbl出现年份.Name = "lbl出现年份"
        Me.lbl出现年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl出现年份.TabIndex = 2
        Me.lbl出现年份.Text = "出现年份"
        '
        'cbo拥有者
        '
        Me.cbo拥有者.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo拥有者.FormattingEnabled = True
        Me.cbo拥有者.Location = New System.Drawing.Point(58, 70)
        Me.cbo拥有者.Name = "cbo拥有者"
        Me.cbo拥有者.Size = New System.Drawing.Size(202, 20)
        Me.cbo拥有者.TabIndex = 9
        Me.cbo拥有者.Value = -1
        '
        'lbl拥有者
        '
        Me.lbl拥有者.AutoSize = True
        Me.lbl拥有者.Location = New System.Drawing.Point(16, 74)
        Me.lbl拥有者.Name = "lbl拥有者"
        Me.lbl拥有者.Size = New System.Drawing.Size(41, 12)
        Me.lbl拥有者.TabIndex = 8
        Me.lbl拥有者.Text = "拥有者"
        '
        'cbo坐落地
        '
        Me.cbo坐落地.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo坐落地.Enabled = False
        Me.cbo坐落地.FormattingEnabled = True
        Me.cbo坐落地.Location = New System.Drawing.Point(58, 48)
        Me.cbo坐落地.Name = "cbo坐落地"
        Me.cbo坐落地.Size = New System.Drawing.Size(202, 20)
        Me.cbo坐落地.TabIndex = 7
        Me.cbo坐落地.Value = -1
        '
        'lbl坐落地
        '
        Me.lbl坐落地.AutoSize = True
        Me.lbl坐落地.Location = New System.Drawing.Point(16, 52)
        Me.lbl坐落地.Name = "lbl坐落地"
        Me.lbl坐落地.Size = New System.Drawing.Size(41, 12)
        Me.lbl坐落地.TabIndex = 6
        Me.lbl坐落地.Text = "坐落地"
        '
        'cbo产业建筑
        '
        Me.cbo产业建筑.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo产业建筑.Enabled = False
        Me.cbo产业建筑.FormattingEnabled = True
        Me.cbo产业建筑.Location = New System.Drawing.Point(58, 4)
        Me.cbo产业建筑.Name = "cbo产业建筑"
        Me.cbo产业建筑.Size = New System.Drawing.Size(118, 20)
        Me.cbo产业建筑.TabIndex = 1
        Me.cbo产业建筑.Value = -1
        '
        'lbl产业建筑
        '
        Me.lbl产业建筑.AutoSize = True
        Me.lbl产业建筑.Location = New System.Drawing.Point(4, 8)
        Me.lbl产业建筑.Name = "lbl产业建筑"
        Me.lbl产业建筑.Size = New System.Drawing.Size(53, 12)
        Me.lbl产业建筑.TabIndex = 0
        Me.lbl产业建筑.Text = "产业建筑"
        '
        'pnl5
        '
        Me.pnl5.Controls.Add(Me.cbo资源)
        Me.pnl5.Controls.Add(Me.lbl资源)
        Me.pnl5.Controls.Add(Me.cbo下一车厢)
        Me.pnl5.Controls.Add(Me.lbl下一车厢)
        Me.pnl5.Controls.Add(Me.cbo上一车厢)
        Me.pnl5.Controls.Add(Me.lbl上一车厢)
        Me.pnl5.Controls.Add(Me.cbo所属火车)
        Me.pnl5.Controls.Add(Me.lbl所属火车)
        Me.pnl5.Controls.Add(Me.cbo火车车厢货物)
        Me.pnl5.Controls.Add(Me.lbl火车车厢货物)
        Me.pnl5.Controls.Add(Me.cbo火车车厢跟车)
        Me.pnl5.Controls.Add(Me.lbl火车车厢跟车)
        Me.pnl5.Controls.Add(Me.cbo火车车厢机车)
        Me.pnl5.Controls.Add(Me.lbl火车车厢机车)
        Me.pnl5.Controls.Add(Me.cbo火车车厢类型)
        Me.pnl5.Controls.Add(Me.lbl火车车厢类型)
        Me.pnl5.Location = New System.Drawing.Point(737, 235)
        Me.pnl5.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl5.Name = "pnl5"
        Me.pnl5.Size = New System.Drawing.Size(498, 94)
        Me.pnl5.TabIndex = 5
        Me.pnl5.Visible = False
        '
        'cbo资源
        '
        Me.cbo资源.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo资源.Enabled = False
        Me.cbo资源.FormattingEnabled = True
        Me.cbo资源.Location = New System.Drawing.Point(292, 69)
        Me.cbo资源.Name = "cbo资源"
        Me.cbo资源.Size = New System.Drawing.Size(202, 20)
        Me.cbo资源.TabIndex = 15
        Me.cbo资源.Value = -1
        '
        'lbl资源
        '
        Me.lbl资源.AutoSize = True
        Me.lbl资源.Location = New System.Drawing.Point(262, 74)
        Me.lbl资源.Name = "lbl资源"
        Me.lbl资源.Size = New System.Drawing.Size(29, 12)
        Me.lbl资源.TabIndex = 14
        Me.lbl资源.Text = "资源"
        '
        'cbo下一车厢
        '
        Me.cbo下一车厢.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo下一车厢.Enabled = False
        Me.cbo下一车厢.FormattingEnabled = True
        Me.cbo下一车厢.Location = New System.Drawing.Point(292, 48)
        Me.cbo下一车厢.Name = "cbo下一车厢"
        Me.cbo下一车厢.Size = New System.Drawing.Size(202, 20)
        Me.cbo下一车厢.TabIndex = 13
        Me.cbo下一车厢.Value = -1
        '
        'lbl下一车厢
        '
        Me.lbl下一车厢.AutoSize = True
        Me.lbl下一车厢.Location = New System.Drawing.Point(238, 52)
        Me.lbl下一车厢.Name = "lbl下一车厢"
        Me.lbl下一车厢.Size = New System.Drawing.Size(53, 12)
        Me.lbl下一车厢.TabIndex = 12
        Me.lbl下一车厢.Text = "下一车厢"
        '
        'cbo上一车厢
        '
        Me.cbo上一车厢.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo上一车厢.Enabled = False
        Me.cbo上一车厢.FormattingEnabled = True
        Me.cbo上一车厢.Location = New System.Drawing.Point(292, 26)
        Me.cbo上一车厢.Name = "cbo上一车厢"
        Me.cbo上一车厢.Size = New System.Drawing.Size(202, 20)
        Me.cbo上一车厢.TabIndex = 11
        Me.cbo上一车厢.Value = -1
        '
        'lbl上一车厢
        '
        Me.lbl上一车厢.AutoSize = True
        Me.lbl上一车厢.Location = New System.Drawing.Point(238, 30)
        Me.lbl上一车厢.Name = "lbl上一车厢"
        Me.lbl上一车厢.Size = New System.Drawing.Size(53, 12)
        Me.lbl上一车厢.TabIndex = 10
        Me.lbl上一车厢.Text = "上一车厢"
        '
        'cbo所属火车
        '
        Me.cbo所属火车.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo所属火车.Enabled = False
        Me.cbo所属火车.FormattingEnabled = True
        Me.cbo所属火车.Location = New System.Drawing.Point(292, 4)
        Me.cbo所属火车.Name = "cbo所属火车"
        Me.cbo所属火车.Size = New System.Drawing.Size(202, 20)
        Me.cbo所属火车.TabIndex = 9
        Me.cbo所属火车.Value = -1
        '
        'lbl所属火车
        '
        Me.lbl所属火车.AutoSize = True
        Me.lbl所属火车.Location = New System.Drawing.Point(262, 8)
        Me.lbl所属火车.Name = "lbl所属火车"
        Me.lbl所属火车.Size = New System.Drawing.Size(29, 12)
        Me.lbl所属火车.TabIndex = 8
        Me.lbl所属火车.Text = "火车"
        '
        'cbo火车车厢货物
        '
        Me.cbo火车车厢货物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo火车车厢货物.Enabled = False
        Me.cbo火车车厢货物.FormattingEnabled = True
        Me.cbo火车车厢货物.Location = New System.Drawing.Point(34, 70)
        Me.cbo火车车厢货物.Name = "cbo火车车厢货物"
        Me.cbo火车车厢货物.Size = New System.Drawing.Size(202, 20)
        Me.cbo火车车厢货物.TabIndex = 7
        Me.cbo火车车厢货物.Value = -1
        '
        'lbl火车车厢货物
        '
        Me.lbl火车车厢货物.AutoSize = True
        Me.lbl火车车厢货物.Location = New System.Drawing.Point(4, 74)
        Me.lbl火车车厢货物.Name = "lbl火车车厢货物"
        Me.lbl火车车厢货物.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车车厢货物.TabIndex = 6
        Me.lbl火车车厢货物.Text = "货物"
        '
        'cbo火车车厢跟车
        '
        Me.cbo火车车厢跟车.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo火车车厢跟车.Enabled = False
        Me.cbo火车车厢跟车.FormattingEnabled = True
        Me.cbo火车车厢跟车.Location = New System.Drawing.Point(34, 48)
        Me.cbo火车车厢跟车.Name = "cbo火车车厢跟车"
        Me.cbo火车车厢跟车.Size = New System.Drawing.Size(202, 20)
        Me.cbo火车车厢跟车.TabIndex = 5
        Me.cbo火车车厢跟车.Value = -1
        '
        'lbl火车车厢跟车
        '
        Me.lbl火车车厢跟车.AutoSize = True
        Me.lbl火车车厢跟车.Location = New System.Drawing.Point(4, 52)
        Me.lbl火车车厢跟车.Name = "lbl火车车厢跟车"
        Me.lbl火车车厢跟车.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车车厢跟车.TabIndex = 4
        Me.lbl火车车厢跟车.Text = "跟车"
        '
        'cbo火车车厢机车
        '
        Me.cbo火车车厢机车.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo火车车厢机车.Enabled = False
        Me.cbo火车车厢机车.FormattingEnabled = True
        Me.cbo火车车厢机车.Location = New System.Drawing.Point(34, 26)
        Me.cbo火车车厢机车.Name = "cbo火车车厢机车"
        Me.cbo火车车厢机车.Size = New System.Drawing.Size(202, 20)
        Me.cbo火车车厢机车.TabIndex = 3
        Me.cbo火车车厢机车.Value = -1
        '
        'lbl火车车厢机车
        '
        Me.lbl火车车厢机车.AutoSize = True
        Me.lbl火车车厢机车.Location = New System.Drawing.Point(4, 30)
        Me.lbl火车车厢机车.Name = "lbl火车车厢机车"
        Me.lbl火车车厢机车.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车车厢机车.TabIndex = 2
        Me.lbl火车车厢机车.Text = "机车"
        '
        'cbo火车车厢类型
        '
        Me.cbo火车车厢类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo火车车厢类型.Enabled = False
        Me.cbo火车车厢类型.FormattingEnabled = True
        Me.cbo火车车厢类型.Items.AddRange(New Object() {"机车", "跟车", "货物"})
        Me.cbo火车车厢类型.Location = New System.Drawing.Point(34, 4)
        Me.cbo火车车厢类型.Name = "cbo火车车厢类型"
        Me.cbo火车车厢类型.Size = New System.Drawing.Size(46, 20)
        Me.cbo火车车厢类型.TabIndex = 1
        Me.cbo火车车厢类型.Value = -1
        '
        'lbl火车车厢类型
        '
        Me.lbl火车车厢类型.AutoSize = True
        Me.lbl火车车厢类型.Location = New System.Drawing.Point(4, 8)
        Me.lbl火车车厢类型.Name = "lbl火车车厢类型"
        Me.lbl火车车厢类型.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车车厢类型.TabIndex = 0
        Me.lbl火车车厢类型.Text = "类型"
        '
        'pnl4
        '
        Me.pnl4.Controls.Add(Me.cbo机车)
        Me.pnl4.Controls.Add(Me.lbl机车)
        Me.pnl4.Controls.Add(Me.lvw货物)
        Me.pnl4.Controls.Add(Me.num火车燃料费用)
        Me.pnl4.Controls.Add(Me.lbl火车燃料费用)
        Me.pnl4.Controls.Add(Me.num火车车厢保养)
        Me.pnl4.Controls.Add(Me.lbl火车车厢保养)
        Me.pnl4.Controls.Add(Me.num火车机车保养)
        Me.pnl4.Controls.Add(Me.lbl火车机车保养)
        Me.pnl4.Controls.Add(Me.num收入)
        Me.pnl4.Controls.Add(Me.lbl收入)
        Me.pnl4.Controls.Add(Me.chk没电)
        Me.pnl4.Controls.Add(Me.chk被劫)
        Me.pnl4.Controls.Add(Me.chk故障)
        Me.pnl4.Controls.Add(Me.chk撞毁)
        Me.pnl4.Controls.Add(Me.num油门)
        Me.pnl4.Controls.Add(Me.lbl油门)
        Me.pnl4.Controls.Add(Me.num水)
        Me.pnl4.Controls.Add(Me.lbl水)
        Me.pnl4.Controls.Add(Me.num油)
        Me.pnl4.Controls.Add(Me.lbl油)
        Me.pnl4.Controls.Add(Me.num沙)
        Me.pnl4.Controls.Add(Me.lbl沙)
        Me.pnl4.Controls.Add(Me.num速度)
        Me.pnl4.Controls.Add(Me.lbl速度)
        Me.pnl4.Controls.Add(Me.num购置年份)
        Me.pnl4.Controls.Add(Me.lbl购置年份)
        Me.pnl4.Controls.Add(Me.cbo始发站)
        Me.pnl4.Controls.Add(Me.lbl始发站)
        Me.pnl4.Controls.Add(Me.cbo火车所属公司)
        Me.pnl4.Controls.Add(Me.lbl火车所属公司)
        Me.pnl4.Controls.Add(Me.txt火车名称)
        Me.pnl4.Location = New System.Drawing.Point(0, 352)
    End Sub

End Class
