Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'pnl4
        '
        Me.pnl4.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl4.Name = "pnl4"
        Me.pnl4.Size = New System.Drawing.Size(653, 117)
        Me.pnl4.TabIndex = 4
        Me.pnl4.Visible = False
        '
        'cbo机车
        '
        Me.cbo机车.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo机车.FormattingEnabled = True
        Me.cbo机车.Location = New System.Drawing.Point(34, 26)
        Me.cbo机车.Name = "cbo机车"
        Me.cbo机车.Size = New System.Drawing.Size(202, 20)
        Me.cbo机车.TabIndex = 2
        Me.cbo机车.Value = -1
        '
        'lbl机车
        '
        Me.lbl机车.AutoSize = True
        Me.lbl机车.Location = New System.Drawing.Point(4, 30)
        Me.lbl机车.Name = "lbl机车"
        Me.lbl机车.Size = New System.Drawing.Size(29, 12)
        Me.lbl机车.TabIndex = 1
        Me.lbl机车.Text = "机车"
        '
        'lvw货物
        '
        Me.lvw货物.FullRowSelect = True
        Me.lvw货物.GridLines = True
        Me.lvw货物.HideSelection = False
        Me.lvw货物.Location = New System.Drawing.Point(526, 4)
        Me.lvw货物.MultiSelect = False
        Me.lvw货物.Name = "lvw货物"
        Me.lvw货物.Size = New System.Drawing.Size(123, 102)
        Me.lvw货物.TabIndex = 31
        Me.lvw货物.UseCompatibleStateImageBehavior = False
        Me.lvw货物.View = System.Windows.Forms.View.Details
        '
        'num火车燃料费用
        '
        Me.num火车燃料费用.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num火车燃料费用.Location = New System.Drawing.Point(428, 70)
        Me.num火车燃料费用.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.num火车燃料费用.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.num火车燃料费用.Name = "num火车燃料费用"
        Me.num火车燃料费用.Size = New System.Drawing.Size(94, 21)
        Me.num火车燃料费用.TabIndex = 30
        Me.num火车燃料费用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num火车燃料费用.ThousandsSeparator = True
        Me.num火车燃料费用.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl火车燃料费用
        '
        Me.lbl火车燃料费用.AutoSize = True
        Me.lbl火车燃料费用.Location = New System.Drawing.Point(398, 74)
        Me.lbl火车燃料费用.Name = "lbl火车燃料费用"
        Me.lbl火车燃料费用.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车燃料费用.TabIndex = 29
        Me.lbl火车燃料费用.Text = "燃料"
        '
        'num火车车厢保养
        '
        Me.num火车车厢保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num火车车厢保养.Location = New System.Drawing.Point(428, 48)
        Me.num火车车厢保养.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.num火车车厢保养.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.num火车车厢保养.Name = "num火车车厢保养"
        Me.num火车车厢保养.Size = New System.Drawing.Size(94, 21)
        Me.num火车车厢保养.TabIndex = 28
        Me.num火车车厢保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num火车车厢保养.ThousandsSeparator = True
        Me.num火车车厢保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl火车车厢保养
        '
        Me.lbl火车车厢保养.AutoSize = True
        Me.lbl火车车厢保养.Location = New System.Drawing.Point(374, 52)
        Me.lbl火车车厢保养.Name = "lbl火车车厢保养"
        Me.lbl火车车厢保养.Size = New System.Drawing.Size(53, 12)
        Me.lbl火车车厢保养.TabIndex = 27
        Me.lbl火车车厢保养.Text = "车厢保养"
        '
        'num火车机车保养
        '
        Me.num火车机车保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num火车机车保养.Location = New System.Drawing.Point(428, 26)
        Me.num火车机车保养.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.num火车机车保养.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.num火车机车保养.Name = "num火车机车保养"
        Me.num火车机车保养.Size = New System.Drawing.Size(94, 21)
        Me.num火车机车保养.TabIndex = 26
        Me.num火车机车保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num火车机车保养.ThousandsSeparator = True
        Me.num火车机车保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl火车机车保养
        '
        Me.lbl火车机车保养.AutoSize = True
        Me.lbl火车机车保养.Location = New System.Drawing.Point(374, 30)
        Me.lbl火车机车保养.Name = "lbl火车机车保养"
        Me.lbl火车机车保养.Size = New System.Drawing.Size(53, 12)
        Me.lbl火车机车保养.TabIndex = 25
        Me.lbl火车机车保养.Text = "机车保养"
        '
        'num收入
        '
        Me.num收入.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num收入.Location = New System.Drawing.Point(428, 4)
        Me.num收入.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.num收入.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.num收入.Name = "num收入"
        Me.num收入.Size = New System.Drawing.Size(94, 21)
        Me.num收入.TabIndex = 24
        Me.num收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num收入.ThousandsSeparator = True
        Me.num收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl收入
        '
        Me.lbl收入.AutoSize = True
        Me.lbl收入.Location = New System.Drawing.Point(398, 8)
        Me.lbl收入.Name = "lbl收入"
        Me.lbl收入.Size = New System.Drawing.Size(29, 12)
        Me.lbl收入.TabIndex = 23
        Me.lbl收入.Text = "收入"
        '
        'chk没电
        '
        Me.chk没电.AutoSize = True
        Me.chk没电.ForeColor = System.Drawing.Color.Gray
        Me.chk没电.Location = New System.Drawing.Point(326, 29)
        Me.chk没电.Name = "chk没电"
        Me.chk没电.Size = New System.Drawing.Size(48, 16)
        Me.chk没电.TabIndex = 20
        Me.chk没电.Text = "没电"
        Me.chk没电.UseVisualStyleBackColor = True
        '
        'chk被劫
        '
        Me.chk被劫.AutoSize = True
        Me.chk被劫.ForeColor = System.Drawing.Color.Gray
        Me.chk被劫.Location = New System.Drawing.Point(326, 7)
        Me.chk被劫.Name = "chk被劫"
        Me.chk被劫.Size = New System.Drawing.Size(48, 16)
        Me.chk被劫.TabIndex = 19
        Me.chk被劫.Text = "被劫"
        Me.chk被劫.UseVisualStyleBackColor = True
        '
        'chk故障
        '
        Me.chk故障.AutoSize = True
        Me.chk故障.ForeColor = System.Drawing.Color.Gray
        Me.chk故障.Location = New System.Drawing.Point(326, 73)
        Me.chk故障.Name = "chk故障"
        Me.chk故障.Size = New System.Drawing.Size(48, 16)
        Me.chk故障.TabIndex = 22
        Me.chk故障.Text = "故障"
        Me.chk故障.UseVisualStyleBackColor = True
        '
        'chk撞毁
        '
        Me.chk撞毁.AutoSize = True
        Me.chk撞毁.ForeColor = System.Drawing.Color.Gray
        Me.chk撞毁.Location = New System.Drawing.Point(326, 51)
        Me.chk撞毁.Name = "chk撞毁"
        Me.chk撞毁.Size = New System.Drawing.Size(48, 16)
        Me.chk撞毁.TabIndex = 21
        Me.chk撞毁.Text = "撞毁"
        Me.chk撞毁.UseVisualStyleBackColor = True
        '
        'num油门
        '
        Me.num油门.DecimalPlaces = 1
        Me.num油门.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num油门.Location = New System.Drawing.Point(270, 70)
        Me.num油门.Name = "num油门"
        Me.num油门.Size = New System.Drawing.Size(52, 21)
        Me.num油门.TabIndex = 18
        Me.num油门.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num油门.ThousandsSeparator = True
        Me.num油门.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl油门
        '
        Me.lbl油门.AutoSize = True
        Me.lbl油门.Location = New System.Drawing.Point(240, 74)
        Me.lbl油门.Name = "lbl油门"
        Me.lbl油门.Size = New System.Drawing.Size(29, 12)
        Me.lbl油门.TabIndex = 17
        Me.lbl油门.Text = "油门"
        '
        'num水
        '
        Me.num水.DecimalPlaces = 1
        Me.num水.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num水.Location = New System.Drawing.Point(264, 48)
        Me.num水.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.num水.Name = "num水"
        Me.num水.Size = New System.Drawing.Size(58, 21)
        Me.num水.TabIndex = 16
        Me.num水.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num水.ThousandsSeparator = True
        Me.num水.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl水
        '
        Me.lbl水.AutoSize = True
        Me.lbl水.Location = New System.Drawing.Point(246, 52)
        Me.lbl水.Name = "lbl水"
        Me.lbl水.Size = New System.Drawing.Size(17, 12)
        Me.lbl水.TabIndex = 15
        Me.lbl水.Text = "水"
        '
        'num油
        '
        Me.num油.DecimalPlaces = 1
        Me.num油.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num油.Location = New System.Drawing.Point(264, 26)
        Me.num油.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.num油.Name = "num油"
        Me.num油.Size = New System.Drawing.Size(58, 21)
        Me.num油.TabIndex = 14
        Me.num油.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num油.ThousandsSeparator = True
        Me.num油.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl油
        '
        Me.lbl油.AutoSize = True
        Me.lbl油.Location = New System.Drawing.Point(246, 30)
        Me.lbl油.Name = "lbl油"
        Me.lbl油.Size = New System.Drawing.Size(17, 12)
        Me.lbl油.TabIndex = 13
        Me.lbl油.Text = "油"
        '
        'num沙
        '
        Me.num沙.DecimalPlaces = 1
        Me.num沙.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.num沙.Location = New System.Drawing.Point(264, 4)
        Me.num沙.Minimum = New Decimal(New Integer() {500, 0, 0, -2147483648})
        Me.num沙.Name = "num沙"
        Me.num沙.Size = New System.Drawing.Size(58, 21)
        Me.num沙.TabIndex = 12
        Me.num沙.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num沙.ThousandsSeparator = True
        Me.num沙.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl沙
        '
        Me.lbl沙.AutoSize = True
        Me.lbl沙.Location = New System.Drawing.Point(246, 8)
        Me.lbl沙.Name = "lbl沙"
        Me.lbl沙.Size = New System.Drawing.Size(17, 12)
        Me.lbl沙.TabIndex = 11
        Me.lbl沙.Text = "沙"
        '
        'num速度
        '
        Me.num速度.Location = New System.Drawing.Point(184, 92)
        Me.num速度.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num速度.Name = "num速度"
        Me.num速度.Size = New System.Drawing.Size(52, 21)
        Me.num速度.TabIndex = 10
        Me.num速度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num速度.ThousandsSeparator = True
        Me.num速度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl速度
        '
        Me.lbl速度.AutoSize = True
        Me.lbl速度.Location = New System.Drawing.Point(154, 96)
        Me.lbl速度.Name = "lbl速度"
        Me.lbl速度.Size = New System.Drawing.Size(29, 12)
        Me.lbl速度.TabIndex = 9
        Me.lbl速度.Text = "速度"
        '
        'num购置年份
        '
        Me.num购置年份.Location = New System.Drawing.Point(58, 92)
        Me.num购置年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num购置年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num购置年份.Name = "num购置年份"
        Me.num购置年份.Size = New System.Drawing.Size(46, 21)
        Me.num购置年份.TabIndex = 8
        Me.num购置年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num购置年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl购置年份
        '
        Me.lbl购置年份.AutoSize = True
        Me.lbl购置年份.Location = New System.Drawing.Point(4, 96)
        Me.lbl购置年份.Name = "lbl购置年份"
        Me.lbl购置年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl购置年份.TabIndex = 7
        Me.lbl购置年份.Text = "购置年份"
        '
        'cbo始发站
        '
        Me.cbo始发站.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo始发站.FormattingEnabled = True
        Me.cbo始发站.Location = New System.Drawing.Point(34, 70)
        Me.cbo始发站.Name = "cbo始发站"
        Me.cbo始发站.Size = New System.Drawing.Size(202, 20)
        Me.cbo始发站.TabIndex = 6
        Me.cbo始发站.Value = -1
        '
        'lbl始发站
        '
        Me.lbl始发站.AutoSize = True
        Me.lbl始发站.Location = New System.Drawing.Point(4, 74)
        Me.lbl始发站.Name = "lbl始发站"
        Me.lbl始发站.Size = New System.Drawing.Size(29, 12)
        Me.lbl始发站.TabIndex = 5
        Me.lbl始发站.Text = "始发"
        '
        'cbo火车所属公司
        '
        Me.cbo火车所属公司.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo火车所属公司.FormattingEnabled = True
        Me.cbo火车所属公司.Location = New System.Drawing.Point(34, 48)
        Me.cbo火车所属公司.Name = "cbo火车所属公司"
        Me.cbo火车所属公司.Size = New System.Drawing.Size(202, 20)
        Me.cbo火车所属公司.TabIndex = 4
        Me.cbo火车所属公司.Value = -1
        '
        'lbl火车所属公司
        '
        Me.lbl火车所属公司.AutoSize = True
        Me.lbl火车所属公司.Location = New System.Drawing.Point(4, 52)
        Me.lbl火车所属公司.Name = "lbl火车所属公司"
        Me.lbl火车所属公司.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车所属公司.TabIndex = 3
        Me.lbl火车所属公司.Text = "公司"
        '
        'txt火车名称
        '
        Me.txt火车名称.Location = New System.Drawing.Point(4, 4)
        Me.txt火车名称.MaxLength = 30
        Me.txt火车名称.Name = "txt火车名称"
        Me.txt火车名称.Size = New System.Drawing.Size(186, 21)
        Me.txt火车名称.TabIndex = 0
        '
        'pnl3
        '
        Me.pnl3.Controls.Add(Me.cbo车站产业建筑)
        Me.pnl3.Controls.Add(Me.lbl车站产业建筑)
        Me.pnl3.Controls.Add(Me.lbl连接城市)
        Me.pnl3.Controls.Add(Me.lbl所属公司)
        Me.pnl3.Controls.Add(Me.lvw供需)
        Me.pnl3.Controls.Add(Me.lvw设施)
        Me.pnl3.Controls.Add(Me.num进货收入)
        Me.pnl3.Controls.Add(Me.lbl进货收入)
        Me.pnl3.Controls.Add(Me.num出货收入)
        Me.pnl3.Controls.Add(Me.lbl出货收入)
        Me.pnl3.Controls.Add(Me.num车站进货)
        Me.pnl3.Controls.Add(Me.lbl车站进货)
        Me.pnl3.Controls.Add(Me.num车站出货)
        Me.pnl3.Controls.Add(Me.lbl车站出货)
        Me.pnl3.Controls.Add(Me.num产量)
        Me.pnl3.Controls.Add(Me.lbl产量)
        Me.pnl3.Controls.Add(Me.chk到访)
        Me.pnl3.Controls.Add(Me.cbo尺寸)
        Me.pnl3.Controls.Add(Me.lbl尺寸)
        Me.pnl3.Controls.Add(Me.cbo连接城市)
        Me.pnl3.Controls.Add(Me.cbo所属公司)
        Me.pnl3.Controls.Add(Me.txt车站名称)
        Me.pnl3.Location = New System.Drawing.Point(653, 352)
        Me.pnl3.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl3.Name = "pnl3"
        Me.pnl3.Size = New System.Drawing.Size(747, 161)
        Me.pnl3.TabIndex = 3
        Me.pnl3.Visible = False
        '
        'cbo车站产业建筑
        '
        Me.cbo车站产业建筑.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo车站产业建筑.Enabled = False
        Me.cbo车站产业建筑.FormattingEnabled = True
        Me.cbo车站产业建筑.Location = New System.Drawing.Point(58, 70)
        Me.cbo车站产业建筑.Name = "cbo车站产业建筑"
        Me.cbo车站产业建筑.Size = New System.Drawing.Size(202, 20)
        Me.cbo车站产业建筑.TabIndex = 6
        Me.cbo车站产业建筑.Value = -1
        '
        'lbl车站产业建筑
        '
        Me.lbl车站产业建筑.AutoSize = True
        Me.lbl车站产业建筑.Location = New System.Drawing.Point(4, 74)
        Me.lbl车站产业建筑.Name = "lbl车站产业建筑"
        Me.lbl车站产业建筑.Size = New System.Drawing.Size(53, 12)
        Me.lbl车站产业建筑.TabIndex = 5
        Me.lbl车站产业建筑.Text = "产业建筑"
        '
        'lbl连接城市
        '
        Me.lbl连接城市.AutoSize = True
        Me.lbl连接城市.Location = New System.Drawing.Point(4, 52)
        Me.lbl连接城市.Name = "lbl连接城市"
        Me.lbl连接城市.Size = New System.Drawing.Size(53, 12)
        Me.lbl连接城市.TabIndex = 3
        Me.lbl连接城市.Text = "连接城市"
        '
        'lbl所属公司
        '
        Me.lbl所属公司.AutoSize = True
        Me.lbl所属公司.Location = New System.Drawing.Point(4, 30)
        Me.lbl所属公司.Name = "lbl所属公司"
        Me.lbl所属公司.Size = New System.Drawing.Size(53, 12)
        Me.lbl所属公司.TabIndex = 1
        Me.lbl所属公司.Text = "所属公司"
        '
        'lvw供需
        '
        Me.lvw供需.FullRowSelect = True
        Me.lvw供需.GridLines = True
        Me.lvw供需.HideSelection = False
        Me.lvw供需.Location = New System.Drawing.Point(420, 4)
        Me.lvw供需.MultiSelect = False
        Me.lvw供需.Name = "lvw供需"
        Me.lvw供需.Size = New System.Drawing.Size(323, 153)
        Me.lvw供需.TabIndex = 21
        Me.lvw供需.UseCompatibleStateImageBehavior = False
        Me.lvw供需.View = System.Windows.Forms.View.Details
        '
        'lvw设施
        '
        Me.lvw设施.FullRowSelect = True
        Me.lvw设施.GridLines = True
        Me.lvw设施.HideSelection = False
        Me.lvw设施.Location = New System.Drawing.Point(264, 4)
        Me.lvw设施.MultiSelect = False
        Me.lvw设施.Name = "lvw设施"
        Me.lvw设施.Size = New System.Drawing.Size(152, 153)
        Me.lvw设施.TabIndex = 20
        Me.lvw设施.UseCompatibleStateImageBehavior = False
        Me.lvw设施.View = System.Windows.Forms.View.Details
        '
        'num进货收入
        '
        Me.num进货收入.Location = New System.Drawing.Point(130, 136)
        Me.num进货收入.Maximum = New Decimal(New Integer() {50000000, 0, 0, 0})
        Me.num进货收入.Name = "num进货收入"
        Me.num进货收入.Size = New System.Drawing.Size(82, 21)
        Me.num进货收入.TabIndex = 19
        Me.num进货收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num进货收入.ThousandsSeparator = True
        Me.num进货收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl进货收入
        '
        Me.lbl进货收入.AutoSize = True
        Me.lbl进货收入.Location = New System.Drawing.Point(76, 140)
        Me.lbl进货收入.Name = "lbl进货收入"
        Me.lbl进货收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl进货收入.TabIndex = 18
        Me.lbl进货收入.Text = "进货收入"
        '
        'num出货收入
        '
        Me.num出货收入.Location = New System.Drawing.Point(130, 114)
        Me.num出货收入.Maximum = New Decimal(New Integer() {50000000, 0, 0, 0})
        Me.num出货收入.Name = "num出货收入"
        Me.num出货收入.Size = New System.Drawing.Size(82, 21)
        Me.num出货收入.TabIndex = 17
        Me.num出货收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num出货收入.ThousandsSeparator = True
        Me.num出货收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl出货收入
        '
        Me.lbl出货收入.AutoSize = True
        Me.lbl出货收入.Location = New System.Drawing.Point(76, 118)
        Me.lbl出货收入.Name = "lbl出货收入"
        Me.lbl出货收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl出货收入.TabIndex = 16
        Me.lbl出货收入.Text = "出货收入"
        '
        'num车站进货
        '
        Me.num车站进货.Location = New System.Drawing.Point(34, 136)
        Me.num车站进货.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num车站进货.Name = "num车站进货"
        Me.num车站进货.Size = New System.Drawing.Size(40, 21)
        Me.num车站进货.TabIndex = 15
        Me.num车站进货.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车站进货.ThousandsSeparator = True
        Me.num车站进货.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl车站进货
        '
        Me.lbl车站进货.AutoSize = True
        Me.lbl车站进货.Location = New System.Drawing.Point(4, 140)
        Me.lbl车站进货.Name = "lbl车站进货"
        Me.lbl车站进货.Size = New System.Drawing.Size(29, 12)
        Me.lbl车站进货.TabIndex = 14
        Me.lbl车站进货.Text = "进货"
        '
        'num车站出货
        '
        Me.num车站出货.Location = New System.Drawing.Point(34, 114)
        Me.num车站出货.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num车站出货.Name = "num车站出货"
        Me.num车站出货.Size = New System.Drawing.Size(40, 21)
        Me.num车站出货.TabIndex = 13
        Me.num车站出货.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车站出货.ThousandsSeparator = True
        Me.num车站出货.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl车站出货
        '
        Me.lbl车站出货.AutoSize = True
        Me.lbl车站出货.Location = New System.Drawing.Point(4, 118)
        Me.lbl车站出货.Name = "lbl车站出货"
        Me.lbl车站出货.Size = New System.Drawing.Size(29, 12)
        Me.lbl车站出货.TabIndex = 12
        Me.lbl车站出货.Text = "出货"
        '
        'num产量
        '
        Me.num产量.Location = New System.Drawing.Point(172, 92)
        Me.num产量.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num产量.Name = "num产量"
        Me.num产量.Size = New System.Drawing.Size(40, 21)
        Me.num产量.TabIndex = 11
        Me.num产量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num产量.ThousandsSeparator = True
        Me.num产量.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl产量
        '
        Me.lbl产量.AutoSize = True
        Me.lbl产量.Location = New System.Drawing.Point(142, 96)
        Me.lbl产量.Name = "lbl产量"
        Me.lbl产量.Size = New System.Drawing.Size(29, 12)
        Me.lbl产量.TabIndex = 10
        Me.lbl产量.Text = "产量"
        '
        'chk到访
        '
        Me.chk到访.AutoSize = True
        Me.chk到访.ForeColor = System.Drawing.Color.Gray
        Me.chk到访.Location = New System.Drawing.Point(86, 95)
        Me.chk到访.Name = "chk到访"
        Me.chk到访.Size = New System.Drawing.Size(48, 16)
        Me.chk到访.TabIndex = 9
        Me.chk到访.Text = "到访"
        Me.chk到访.UseVisualStyleBackColor = True
        '
        'cbo尺寸
        '
        Me.cbo尺寸.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo尺寸.Enabled = False
        Me.cbo尺寸.FormattingEnabled = True
        Me.cbo尺寸.Items.AddRange(New Object() {"小型", "中型", "大型"})
        Me.cbo尺寸.Location = New System.Drawing.Point(34, 92)
        Me.cbo尺寸.Name = "cbo尺寸"
        Me.cbo尺寸.Size = New System.Drawing.Size(46, 20)
        Me.cbo尺寸.TabIndex = 8
        Me.cbo尺寸.Value = -1
        '
        'lbl尺寸
        '
        Me.lbl尺寸.AutoSize = True
        Me.lbl尺寸.Location = New System.Drawing.Point(4, 96)
        Me.lbl尺寸.Name = "lbl尺寸"
        Me.lbl尺寸.Size = New System.Drawing.Size(29, 12)
        Me.lbl尺寸.TabIndex = 7
        Me.lbl尺寸.Text = "尺寸"
        '
        'cbo连接城市
        '
        Me.cbo连接城市.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo连接城市.Enabled = False
        Me.cbo连接城市.FormattingEnabled = True
        Me.cbo连接城市.Location = New System.Drawing.Point(58, 48)
        Me.cbo连接城市.Name = "cbo连接城市"
        Me.cbo连接城市.Size = New System.Drawing.Size(202, 20)
        Me.cbo连接城市.TabIndex = 4
        Me.cbo连接城市.Value = -1
        '
        'cbo所属公司
        '
        Me.cbo所属公司.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo所属公司.FormattingEnabled = True
        Me.cbo所属公司.Location = New System.Drawing.Point(58, 26)
        Me.cbo所属公司.Name = "cbo所属公司"
        Me.cbo所属公司.Size = New System.Drawing.Size(202, 20)
        Me.cbo所属公司.TabIndex = 2
        Me.cbo所属公司.Value = -1
        '
        'txt车站名称
        '
        Me.txt车站名称.Location = New System.Drawing.Point(4, 4)
        Me.txt车站名称.MaxLength = 30
        Me.txt车站名称.Name = "txt车站名称"
        Me.txt车站名称.Size = New System.Drawing.Size(186, 21)
        Me.txt车站名称.TabIndex = 0
        '
        'pnl2
        '
        Me.pnl2.Controls.Add(Me.num出货)
        Me.pnl2.Controls.Add(Me.lbl出货)
        Me.pnl2.Controls.Add(Me.num进货)
        Me.pnl2.Controls.Add(Me.lbl进货)
        Me.pnl2.Controls.Add(Me.lvw产业)
        Me.pnl2.Controls.Add(Me.num奖金)
        Me.pnl2.Controls.Add(Me.lbl奖金)
        Me.pnl2.Controls.Add(Me.num繁荣程度)
        Me.pnl2.Controls.Add(Me.lbl繁荣程度)
        Me.pnl2.Controls.Add(Me.lbl城市尺寸)
        Me.pnl2.Controls.Add(Me.lbl建筑风格)
        Me.pnl2.Controls.Add(Me.cbo建造密度)
        Me.pnl2.Controls.Add(Me.lbl建造密度)
        Me.pnl2.Controls.Add(Me.cbo建筑风格)
        Me.pnl2.Controls.Add(Me.cbo城市尺寸)
        Me.pnl2.Controls.Add(Me.cbo类型)
        Me.pnl2.Controls.Add(Me.txt城市名称)
        Me.pnl2.Location = New System.Drawing.Point(1400, 352)
        Me.pnl2.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(344, 139)
        Me.pnl2.TabIndex = 2
        Me.pnl2.Visible = False
        '
        'num出货
        '
        Me.num出货.Location = New System.Drawing.Point(108, 114)
        Me.num出货.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num出货.Name = "num出货"
        Me.num出货.Size = New System.Drawing.Size(40, 21)
        Me.num出货.TabIndex = 15
        Me.num出货.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num出货.ThousandsSeparator = True
        Me.num出货.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl出货
        '
        Me.lbl出货.AutoSize = True
        Me.lbl出货.Location = New System.Drawing.Point(78, 118)
        Me.lbl出货.Name = "lbl出货"
        Me.lbl出货.Size = New System.Drawing.Size(29, 12)
        Me.lbl出货.TabIndex = 14
        Me.lbl出货.Text = "出货"
        '
        'num进货
        '
        Me.num进货.Location = New System.Drawing.Point(34, 114)
        Me.num进货.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num进货.Name = "num进货"
        Me.num进货.Size = New System.Drawing.Size(40, 21)
        Me.num进货.TabIndex = 13
        Me.num进货.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num进货.ThousandsSeparator = True
        Me.num进货.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl进货
        '
        Me.lbl进货.AutoSize = True
        Me.lbl进货.Location = New System.Drawing.Point(4, 118)
        Me.lbl进货.Name = "lbl进货"
        Me.lbl进货.Size = New System.Drawing.Size(29, 12)
        Me.lbl进货.TabIndex = 12
        Me.lbl进货.Text = "进货"
        '
        'lvw产业
        '
        Me.lvw产业.FullRowSelect = True
        Me.lvw产业.GridLines = True
        Me.lvw产业.HideSelection = False
        Me.lvw产业.Location = New System.Drawing.Point(188, 4)
        Me.lvw产业.MultiSelect = False
        Me.lvw产业.Name = "lvw产业"
        Me.lvw产业.Size = New System.Drawing.Size(152, 131)
        Me.lvw产业.TabIndex = 16
        Me.lvw产业.UseCompatibleStateImageBehavior = False
        Me.lvw产业.View = System.Windows.Forms.View.Details
        '
        'num奖金
        '
        Me.num奖金.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num奖金.Location = New System.Drawing.Point(108, 92)
        Me.num奖金.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num奖金.Name = "num奖金"
        Me.num奖金.Size = New System.Drawing.Size(76, 21)
        Me.num奖金.TabIndex = 11
        Me.num奖金.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num奖金.ThousandsSeparator = True
        Me.num奖金.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl奖金
        '
        Me.lbl奖金.AutoSize = True
        Me.lbl奖金.Location = New System.Drawing.Point(78, 96)
        Me.lbl奖金.Name = "lbl奖金"
        Me.lbl奖金.Size = New System.Drawing.Size(29, 12)
        Me.lbl奖金.TabIndex = 10
        Me.lbl奖金.Text = "奖金"
        '
        'num繁荣程度
        '
        Me.num繁荣程度.Location = New System.Drawing.Point(34, 92)
        Me.num繁荣程度.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.num繁荣程度.Name = "num繁荣程度"
        Me.num繁荣程度.Size = New System.Drawing.Size(40, 21)
        Me.num繁荣程度.TabIndex = 9
        Me.num繁荣程度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num繁荣程度.ThousandsSeparator = True
        Me.num繁荣程度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl繁荣程度
        '
        Me.lbl繁荣程度.AutoSize = True
        Me.lbl繁荣程度.Location = New System.Drawing.Point(4, 96)
        Me.lbl繁荣程度.Name = "lbl繁荣程度"
        Me.lbl繁荣程度.Size = New System.Drawing.Size(29, 12)
        Me.lbl繁荣程度.TabIndex = 8
        Me.lbl繁荣程度.Text = "繁荣"
        '
        'lbl城市尺寸
        '
        Me.lbl城市尺寸.AutoSize = True
        Me.lbl城市尺寸.Location = New System.Drawing.Point(4, 30)
        Me.lbl城市尺寸.Name = "lbl城市尺寸"
        Me.lbl城市尺寸.Size = New System.Drawing.Size(53, 12)
        Me.lbl城市尺寸.TabIndex = 2
        Me.lbl城市尺寸.Text = "城市尺寸"
        '
        'lbl建筑风格
        '
        Me.lbl建筑风格.AutoSize = True
        Me.lbl建筑风格.Location = New System.Drawing.Point(4, 52)
        Me.lbl建筑风格.Name = "lbl建筑风格"
        Me.lbl建筑风格.Size = New System.Drawing.Size(53, 12)
        Me.lbl建筑风格.TabIndex = 3
        Me.lbl建筑风格.Text = "建筑风格"
        '
        'cbo建造密度
        '
        Me.cbo建造密度.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo建造密度.FormattingEnabled = True
        Me.cbo建造密度.Items.AddRange(New Object() {"非常低", "低", "中等", "高", "非常高", "铁路-0", "铁路-1", "铁路-2", "铁路-3"})
        Me.cbo建造密度.Location = New System.Drawing.Point(58, 70)
        Me.cbo建造密度.Name = "cbo建造密度"
        Me.cbo建造密度.Size = New System.Drawing.Size(70, 20)
        Me.cbo建造密度.TabIndex = 7
        Me.cbo建造密度.Value = -1
        '
        'lbl建造密度
        '
        Me.lbl建造密度.AutoSize = True
        Me.lbl建造密度.Location = New System.Drawing.Point(4, 74)
        Me.lbl建造密度.Name = "lbl建造密度"
        Me.lbl建造密度.Size = New System.Drawing.Size(53, 12)
        Me.lbl建造密度.TabIndex = 6
        Me.lbl建造密度.Text = "建造密度"
        '
        'cbo建筑风格
        '
        Me.cbo建筑风格.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo建筑风格.FormattingEnabled = True
        Me.cbo建筑风格.Items.AddRange(New Object() {"维多利亚", "殖民地", "西班牙", "都铎", "error", "京都"})
        Me.cbo建筑风格.Location = New System.Drawing.Point(58, 48)
        Me.cbo建筑风格.Name = "cbo建筑风格"
        Me.cbo建筑风格.Size = New System.Drawing.Size(70, 20)
        Me.cbo建筑风格.TabIndex = 5
        Me.cbo建筑风格.Value = -1
        '
        'cbo城市尺寸
        '
        Me.cbo城市尺寸.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo城市尺寸.FormattingEnabled = True
        Me.cbo城市尺寸.Items.AddRange(New Object() {"乡村", "城镇", "城市", "大城市", "特大城市"})
        Me.cbo城市尺寸.Location = New System.Drawing.Point(58, 26)
        Me.cbo城市尺寸.Name = "cbo城市尺寸"
        Me.cbo城市尺寸.Size = New System.Drawing.Size(70, 20)
        Me.cbo城市尺寸.TabIndex = 3
        Me.cbo城市尺寸.Value = -1
        '
        'cbo类型
        '
        Me.cbo类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo类型.FormattingEnabled = True
        Me.cbo类型.Items.AddRange(New Object() {"城市", "地区", "标记"})
        Me.cbo类型.Location = New System.Drawing.Point(134, 4)
        Me.cbo类型.Name = "cbo类型"
        Me.cbo类型.Size = New System.Drawing.Size(46, 20)
        Me.cbo类型.TabIndex = 1
        Me.cbo类型.Value = -1
        '
        'txt城市名称
        '
        Me.txt城市名称.Location = New System.Drawing.Point(4, 4)
        Me.txt城市名称.MaxLength = 20
        Me.txt城市名称.Name = "txt城市名称"
        Me.txt城市名称.Size = New System.Drawing.Size(126, 21)
        Me.txt城市名称.TabIndex = 0
        '
        'pnl1
        '
        Me.pnl1.Controls.Add(Me.lvw债券)
        Me.pnl1.Controls.Add(Me.num债券笔数)
        Me.pnl1.Controls.Add(Me.lbl债券笔数)
        Me.pnl1.Controls.Add(Me.lvw领土)
        Me.pnl1.Controls.Add(Me.num每股红利)
        Me.pnl1.Controls.Add(Me.lbl每股红利)
        Me.pnl1.Controls.Add(Me.num股票价格)
        Me.pnl1.Controls.Add(Me.lbl股票价格)
        Me.pnl1.Controls.Add(Me.num股票价值)
        Me.pnl1.Controls.Add(Me.lbl股票价值)
        Me.pnl1.Controls.Add(Me.num总股数)
        Me.pnl1.Controls.Add(Me.lbl总股数)
        Me.pnl1.Controls.Add(Me.num产业投资)
        Me.pnl1.Controls.Add(Me.lbl产业投资)
        Me.pnl1.Controls.Add(Me.num火车)
        Me.pnl1.Controls.Add(Me.lbl火车)
        Me.pnl1.Controls.Add(Me.num铁路)
        Me.pnl1.Controls.Add(Me.lbl铁路)
        Me.pnl1.Controls.Add(Me.num土地权)
        Me.pnl1.Controls.Add(Me.lbl土地权)
        Me.pnl1.Controls.Add(Me.num建筑物)
        Me.pnl1.Controls.Add(Me.lbl建筑物)
        Me.pnl1.Controls.Add(Me.num现金)
        Me.pnl1.Controls.Add(Me.lbl现金)
        Me.pnl1.Controls.Add(Me.num杂项支出)
        Me.pnl1.Controls.Add(Me.lbl杂项支出)
        Me.pnl1.Controls.Add(Me.num工资)
        Me.pnl1.Controls.Add(Me.lbl工资)
        Me.pnl1.Controls.Add(Me.num管理费用)
        Me.pnl1.Controls.Add(Me.lbl管理费用)
        Me.pnl1.Controls.Add(Me.num利息)
        Me.pnl1.Controls.Add(Me.lbl利息)
        Me.pnl1.Controls.Add(Me.num燃料费用)
        Me.pnl1.Controls.Add(Me.lbl燃料费用)
        Me.pnl1.Controls.Add(Me.num车厢保养)
        Me.pnl1.Controls.Add(Me.lbl车厢保养)
        Me.pnl1.Controls.Add(Me.num机车保养)
        Me.pnl1.Controls.Add(Me.lbl机车保养)
        Me.pnl1.Controls.Add(Me.num铁路保养)
        Me.pnl1.Controls.Add(Me.lbl铁路保养)
        Me.pnl1.Controls.Add(Me.num杂项收入)
        Me.pnl1.Controls.Add(Me.lbl杂项收入)
        Me.pnl1.Controls.Add(Me.num产业利润)
        Me.pnl1.Controls.Add(Me.lbl产业利润)
        Me.pnl1.Controls.Add(Me.num车站收入)
        Me.pnl1.Controls.Add(Me.lbl车站收入)
        Me.pnl1.Controls.Add(Me.num货运收入)
        Me.pnl1.Controls.Add(Me.lbl货运收入)
        Me.pnl1.Controls.Add(Me.num客运收入)
        Me.pnl1.Controls.Add(Me.lbl客运收入)
        Me.pnl1.Controls.Add(Me.num公众声望)
        Me.pnl1.Controls.Add(Me.lbl公众声望)
        Me.pnl1.Controls.Add(Me.num双轨数量)
        Me.pnl1.Controls.Add(Me.lbl双轨数量)
        Me.pnl1.Controls.Add(Me.num平均速度)
        Me.pnl1.Controls.Add(Me.lbl平均速度)
        Me.pnl1.Controls.Add(Me.num单轨数量)
        Me.pnl1.Controls.Add(Me.lbl单轨数量)
        Me.pnl1.Controls.Add(Me.num运载里程)
        Me.pnl1.Controls.Add(Me.lbl运载里程)
        Me.pnl1.Controls.Add(Me.num货物运载)
        Me.pnl1.Controls.Add(Me.lbl货物运载)
        Me.pnl1.Controls.Add(Me.lvw奖励)
        Me.pnl1.Controls.Add(Me.cbo应聘Ⅱ)
        Me.pnl1.Controls.Add(Me.lbl应聘Ⅱ)
        Me.pnl1.Controls.Add(Me.cbo应聘Ⅰ)
        Me.pnl1.Controls.Add(Me.lbl应聘Ⅰ)
        Me.pnl1.Controls.Add(Me.cbo经理)
        Me.pnl1.Controls.Add(Me.lbl经理)
        Me.pnl1.Controls.Add(Me.num口碑)
        Me.pnl1.Controls.Add(Me.lbl口碑)
        Me.pnl1.Controls.Add(Me.num薪水)
        Me.pnl1.Controls.Add(Me.lbl薪水)
        Me.pnl1.Controls.Add(Me.lbl董事长)
        Me.pnl1.Controls.Add(Me.cbo董事长)
        Me.pnl1.Controls.Add(Me.num创建年份)
        Me.pnl1.Controls.Add(Me.lbl创建年份)
        Me.pnl1.Controls.Add(Me.cbo标识)
        Me.pnl1.Controls.Add(Me.txt公司名称)
        Me.pnl1.Location = New System.Drawing.Point(0, 513)
        Me.pnl1.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(1821, 183)
        Me.pnl1.TabIndex = 1
        Me.pnl1.Visible = False
        '
        'lvw债券
        '
        Me.lvw债券.FullRowSelect = True
        Me.lvw债券.GridLines = True
        Me.lvw债券.HideSelection = False
        Me.lvw债券.Location = New System.Drawing.Point(1273, 26)
        Me.lvw债券.MultiSelect = False
        Me.lvw债券.Name = "lvw债券"
        Me.lvw债券.Size = New System.Drawing.Size(173, 153)
        Me.lvw债券.TabIndex = 69
        Me.lvw债券.UseCompatibleStateImageBehavior = False
        Me.lvw债券.View = System.Windows.Forms.View.Details
        '
        'num债券笔数
        '
        Me.num债券笔数.Location = New System.Drawing.Point(1327, 4)
        Me.num债券笔数.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.num债券笔数.Name = "num债券笔数"
        Me.num债券笔数.Size = New System.Drawing.Size(34, 21)
        Me.num债券笔数.TabIndex = 68
        Me.num债券笔数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num债券笔数.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl债券笔数
        '
        Me.lbl债券笔数.AutoSize = True
        Me.lbl债券笔数.Location = New System.Drawing.Point(1273, 8)
        Me.lbl债券笔数.Name = "lbl债券笔数"
        Me.lbl债券笔数.Size = New System.Drawing.Size(53, 12)
        Me.lbl债券笔数.TabIndex = 67
        Me.lbl债券笔数.Text = "债券笔数"
        '
        'lvw领土
        '
        Me.lvw领土.FullRowSelect = True
        Me.lvw领土.GridLines = True
        Me.lvw领土.HideSelection = False
        Me.lvw领土.Location = New System.Drawing.Point(1596, 4)
        Me.lvw领土.MultiSelect = False
        Me.lvw领土.Name = "lvw领土"
        Me.lvw领土.Size = New System.Drawing.Size(221, 175)
        Me.lvw领土.TabIndex = 78
        Me.lvw领土.UseCompatibleStateImageBehavior = False
        Me.lvw领土.View = System.Windows.Forms.View.Details
        '
        'num每股红利
        '
        Me.num每股红利.DecimalPlaces = 2
        Me.num每股红利.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.num每股红利.Location = New System.Drawing.Point(1504, 70)
        Me.num每股红利.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num每股红利.Name = "num每股红利"
        Me.num每股红利.Size = New System.Drawing.Size(70, 21)
        Me.num每股红利.TabIndex = 77
        Me.num每股红利.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num每股红利.ThousandsSeparator = True
        Me.num每股红利.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl每股红利
        '
        Me.lbl每股红利.AutoSize = True
        Me.lbl每股红利.Location = New System.Drawing.Point(1450, 74)
        Me.lbl每股红利.Name = "lbl每股红利"
        Me.lbl每股红利.Size = New System.Drawing.Size(53, 12)
        Me.lbl每股红利.TabIndex = 76
        Me.lbl每股红利.Text = "每股红利"
        '
        'num股票价格
        '
        Me.num股票价格.Location = New System.Drawing.Point(1504, 48)
        Me.num股票价格.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num股票价格.Name = "num股票价格"
        Me.num股票价格.Size = New System.Drawing.Size(76, 21)
        Me.num股票价格.TabIndex = 75
        Me.num股票价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num股票价格.ThousandsSeparator = True
        Me.num股票价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl股票价格
        '
        Me.lbl股票价格.AutoSize = True
        Me.lbl股票价格.Location = New System.Drawing.Point(1450, 52)
        Me.lbl股票价格.Name = "lbl股票价格"
        Me.lbl股票价格.Size = New System.Drawing.Size(53, 12)
        Me.lbl股票价格.TabIndex = 74
        Me.lbl股票价格.Text = "股票价格"
        '
        'num股票价值
        '
        Me.num股票价值.Location = New System.Drawing.Point(1504, 26)
        Me.num股票价值.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num股票价值.Name = "num股票价值"
        Me.num股票价值.Size = New System.Drawing.Size(76, 21)
        Me.num股票价值.TabIndex = 73
        Me.num股票价值.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num股票价值.ThousandsSeparator = True
        Me.num股票价值.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl股票价值
        '
        Me.lbl股票价值.AutoSize = True
        Me.lbl股票价值.Location = New System.Drawing.Point(1450, 30)
        Me.lbl股票价值.Name = "lbl股票价值"
        Me.lbl股票价值.Size = New System.Drawing.Size(53, 12)
        Me.lbl股票价值.TabIndex = 72
        Me.lbl股票价值.Text = "股票价值"
        '
        'num总股数
        '
        Me.num总股数.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num总股数.Location = New System.Drawing.Point(1492, 4)
        Me.num总股数.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num总股数.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num总股数.Name = "num总股数"
        Me.num总股数.Size = New System.Drawing.Size(100, 21)
        Me.num总股数.TabIndex = 71
        Me.num总股数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num总股数.ThousandsSeparator = True
        Me.num总股数.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'lbl总股数
        '
        Me.lbl总股数.AutoSize = True
        Me.lbl总股数.Location = New System.Drawing.Point(1450, 8)
        Me.lbl总股数.Name = "lbl总股数"
        Me.lbl总股数.Size = New System.Drawing.Size(41, 12)
        Me.lbl总股数.TabIndex = 70
        Me.lbl总股数.Text = "总股数"
        '
        'num产业投资
        '
        Me.num产业投资.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num产业投资.Location = New System.Drawing.Point(1133, 114)
    End Sub

End Class
