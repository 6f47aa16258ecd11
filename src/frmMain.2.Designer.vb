Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'chk备选
        '
        Me.chk备选.Name = "chk备选"
        Me.chk备选.Size = New System.Drawing.Size(48, 16)
        Me.chk备选.TabIndex = 5
        Me.chk备选.Text = "备选"
        Me.chk备选.UseVisualStyleBackColor = True
        '
        'cbo任职公司
        '
        Me.cbo任职公司.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo任职公司.FormattingEnabled = True
        Me.cbo任职公司.Location = New System.Drawing.Point(224, 48)
        Me.cbo任职公司.Name = "cbo任职公司"
        Me.cbo任职公司.Size = New System.Drawing.Size(202, 20)
        Me.cbo任职公司.TabIndex = 10
        Me.cbo任职公司.Value = -1
        '
        'cbo原型
        '
        Me.cbo原型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo原型.FormattingEnabled = True
        Me.cbo原型.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "#18：", "#19：", "#20：", "#21：", "#22：", "#23：", "#24：", "#25：", "#26：", "#27：", "#28：", "#29：", "#30：", "#31：", "#32：", "#33：", "#34：", "#35：", "#36：", "#37：", "#38：", "#39：", "#40："})
        Me.cbo原型.Location = New System.Drawing.Point(224, 4)
        Me.cbo原型.Name = "cbo原型"
        Me.cbo原型.Size = New System.Drawing.Size(202, 20)
        Me.cbo原型.TabIndex = 4
        Me.cbo原型.Value = -1
        '
        'lbl玩家现金
        '
        Me.lbl玩家现金.AutoSize = True
        Me.lbl玩家现金.Location = New System.Drawing.Point(194, 74)
        Me.lbl玩家现金.Name = "lbl玩家现金"
        Me.lbl玩家现金.Size = New System.Drawing.Size(29, 12)
        Me.lbl玩家现金.TabIndex = 11
        Me.lbl玩家现金.Text = "现金"
        '
        'num玩家现金
        '
        Me.num玩家现金.Location = New System.Drawing.Point(224, 70)
        Me.num玩家现金.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num玩家现金.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num玩家现金.Name = "num玩家现金"
        Me.num玩家现金.Size = New System.Drawing.Size(142, 21)
        Me.num玩家现金.TabIndex = 12
        Me.num玩家现金.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num玩家现金.ThousandsSeparator = True
        Me.num玩家现金.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cms
        '
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(61, 4)
        '
        'split
        '
        Me.split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.split.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.split.Location = New System.Drawing.Point(0, 49)
        Me.split.Name = "split"
        Me.split.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'split.Panel1
        '
        Me.split.Panel1.Controls.Add(Me.lvw)
        Me.split.Panel1.Controls.Add(Me.tab)
        Me.split.Panel1.Controls.Add(Me.toolObject)
        '
        'split.Panel2
        '
        Me.split.Panel2.Controls.Add(Me.pnlEditor)
        Me.split.Panel2MinSize = 75
        Me.split.Size = New System.Drawing.Size(632, 382)
        Me.split.SplitterDistance = 170
        Me.split.SplitterWidth = 1
        Me.split.TabIndex = 4
        Me.split.Visible = False
        '
        'lvw
        '
        Me.lvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw.FullRowSelect = True
        Me.lvw.GridLines = True
        Me.lvw.HideSelection = False
        Me.lvw.Location = New System.Drawing.Point(0, 44)
        Me.lvw.MultiSelect = False
        Me.lvw.Name = "lvw"
        Me.lvw.Size = New System.Drawing.Size(632, 126)
        Me.lvw.TabIndex = 2
        Me.lvw.UseCompatibleStateImageBehavior = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'pnlEditor
        '
        Me.pnlEditor.AutoScroll = True
        Me.pnlEditor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlEditor.Controls.Add(Me.pnl17)
        Me.pnlEditor.Controls.Add(Me.pnl16)
        Me.pnlEditor.Controls.Add(Me.pnl15)
        Me.pnlEditor.Controls.Add(Me.pnl14)
        Me.pnlEditor.Controls.Add(Me.pnl13)
        Me.pnlEditor.Controls.Add(Me.pnl12)
        Me.pnlEditor.Controls.Add(Me.pnl11)
        Me.pnlEditor.Controls.Add(Me.pnl10)
        Me.pnlEditor.Controls.Add(Me.pnl9)
        Me.pnlEditor.Controls.Add(Me.pnl6)
        Me.pnlEditor.Controls.Add(Me.pnl5)
        Me.pnlEditor.Controls.Add(Me.pnl4)
        Me.pnlEditor.Controls.Add(Me.pnl3)
        Me.pnlEditor.Controls.Add(Me.pnl2)
        Me.pnlEditor.Controls.Add(Me.pnl1)
        Me.pnlEditor.Controls.Add(Me.pnl0)
        Me.pnlEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEditor.Location = New System.Drawing.Point(0, 0)
        Me.pnlEditor.Name = "pnlEditor"
        Me.pnlEditor.Size = New System.Drawing.Size(632, 211)
        Me.pnlEditor.TabIndex = 0
        '
        'pnl17
        '
        Me.pnl17.Controls.Add(Me.num产业建筑价格)
        Me.pnl17.Controls.Add(Me.lbl产业建筑价格)
        Me.pnl17.Controls.Add(Me.cbo产业类型)
        Me.pnl17.Controls.Add(Me.lbl产业类型)
        Me.pnl17.Location = New System.Drawing.Point(0, 0)
        Me.pnl17.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl17.Name = "pnl17"
        Me.pnl17.Size = New System.Drawing.Size(150, 50)
        Me.pnl17.TabIndex = 15
        Me.pnl17.Visible = False
        '
        'num产业建筑价格
        '
        Me.num产业建筑价格.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num产业建筑价格.Location = New System.Drawing.Point(34, 26)
        Me.num产业建筑价格.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.num产业建筑价格.Name = "num产业建筑价格"
        Me.num产业建筑价格.Size = New System.Drawing.Size(82, 21)
        Me.num产业建筑价格.TabIndex = 3
        Me.num产业建筑价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num产业建筑价格.ThousandsSeparator = True
        Me.num产业建筑价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl产业建筑价格
        '
        Me.lbl产业建筑价格.AutoSize = True
        Me.lbl产业建筑价格.Location = New System.Drawing.Point(4, 30)
        Me.lbl产业建筑价格.Name = "lbl产业建筑价格"
        Me.lbl产业建筑价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl产业建筑价格.TabIndex = 2
        Me.lbl产业建筑价格.Text = "价格"
        '
        'cbo产业类型
        '
        Me.cbo产业类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo产业类型.Enabled = False
        Me.cbo产业类型.FormattingEnabled = True
        Me.cbo产业类型.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "#18：", "#19：", "#20：", "#21：", "#22：", "#23：", "#24：", "#25：", "#26：", "#27：", "#28：", "#29：", "#30：", "#31：", "#32：", "#33：", "#34：", "#35：", "#36：", "#37：", "#38：", "#39：", "#40：", "#41：", "#42：", "#43：", "#44：", "#45：", "#46：", "#47：", "#48："})
        Me.cbo产业类型.Location = New System.Drawing.Point(34, 4)
        Me.cbo产业类型.Name = "cbo产业类型"
        Me.cbo产业类型.Size = New System.Drawing.Size(112, 20)
        Me.cbo产业类型.TabIndex = 1
        Me.cbo产业类型.Value = -1
        '
        'lbl产业类型
        '
        Me.lbl产业类型.AutoSize = True
        Me.lbl产业类型.Location = New System.Drawing.Point(4, 8)
        Me.lbl产业类型.Name = "lbl产业类型"
        Me.lbl产业类型.Size = New System.Drawing.Size(29, 12)
        Me.lbl产业类型.TabIndex = 0
        Me.lbl产业类型.Text = "类型"
        '
        'pnl16
        '
        Me.pnl16.Controls.Add(Me.lvw产业链)
        Me.pnl16.Controls.Add(Me.chk可收购)
        Me.pnl16.Controls.Add(Me.num产业登场年份)
        Me.pnl16.Controls.Add(Me.lbl产业登场年份)
        Me.pnl16.Controls.Add(Me.chk产业禁用)
        Me.pnl16.Controls.Add(Me.txt产业名称)
        Me.pnl16.Location = New System.Drawing.Point(150, 0)
        Me.pnl16.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl16.Name = "pnl16"
        Me.pnl16.Size = New System.Drawing.Size(732, 94)
        Me.pnl16.TabIndex = 14
        Me.pnl16.Visible = False
        '
        'lvw产业链
        '
        Me.lvw产业链.FullRowSelect = True
        Me.lvw产业链.GridLines = True
        Me.lvw产业链.HideSelection = False
        Me.lvw产业链.Location = New System.Drawing.Point(110, 4)
        Me.lvw产业链.MultiSelect = False
        Me.lvw产业链.Name = "lvw产业链"
        Me.lvw产业链.Size = New System.Drawing.Size(618, 76)
        Me.lvw产业链.TabIndex = 5
        Me.lvw产业链.UseCompatibleStateImageBehavior = False
        Me.lvw产业链.View = System.Windows.Forms.View.Details
        '
        'chk可收购
        '
        Me.chk可收购.AutoSize = True
        Me.chk可收购.Enabled = False
        Me.chk可收购.ForeColor = System.Drawing.Color.Gray
        Me.chk可收购.Location = New System.Drawing.Point(6, 73)
        Me.chk可收购.Name = "chk可收购"
        Me.chk可收购.Size = New System.Drawing.Size(60, 16)
        Me.chk可收购.TabIndex = 4
        Me.chk可收购.Text = "可收购"
        Me.chk可收购.UseVisualStyleBackColor = True
        '
        'num产业登场年份
        '
        Me.num产业登场年份.Enabled = False
        Me.num产业登场年份.Location = New System.Drawing.Point(58, 48)
        Me.num产业登场年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num产业登场年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num产业登场年份.Name = "num产业登场年份"
        Me.num产业登场年份.Size = New System.Drawing.Size(46, 21)
        Me.num产业登场年份.TabIndex = 3
        Me.num产业登场年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num产业登场年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl产业登场年份
        '
        Me.lbl产业登场年份.AutoSize = True
        Me.lbl产业登场年份.Location = New System.Drawing.Point(4, 52)
        Me.lbl产业登场年份.Name = "lbl产业登场年份"
        Me.lbl产业登场年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl产业登场年份.TabIndex = 2
        Me.lbl产业登场年份.Text = "登场年份"
        '
        'chk产业禁用
        '
        Me.chk产业禁用.AutoSize = True
        Me.chk产业禁用.Enabled = False
        Me.chk产业禁用.ForeColor = System.Drawing.Color.Gray
        Me.chk产业禁用.Location = New System.Drawing.Point(6, 29)
        Me.chk产业禁用.Name = "chk产业禁用"
        Me.chk产业禁用.Size = New System.Drawing.Size(48, 16)
        Me.chk产业禁用.TabIndex = 1
        Me.chk产业禁用.Text = "禁用"
        Me.chk产业禁用.UseVisualStyleBackColor = True
        '
        'txt产业名称
        '
        Me.txt产业名称.Location = New System.Drawing.Point(4, 4)
        Me.txt产业名称.MaxLength = 16
        Me.txt产业名称.Name = "txt产业名称"
        Me.txt产业名称.ReadOnly = True
        Me.txt产业名称.Size = New System.Drawing.Size(102, 21)
        Me.txt产业名称.TabIndex = 0
        '
        'pnl15
        '
        Me.pnl15.Controls.Add(Me.num空重)
        Me.pnl15.Controls.Add(Me.lbl空重)
        Me.pnl15.Controls.Add(Me.num载货重量)
        Me.pnl15.Controls.Add(Me.lbl载货重量)
        Me.pnl15.Controls.Add(Me.num车厢淘汰年份)
        Me.pnl15.Controls.Add(Me.lbl车厢淘汰年份)
        Me.pnl15.Controls.Add(Me.num车厢登场年份)
        Me.pnl15.Controls.Add(Me.lbl车厢登场年份)
        Me.pnl15.Controls.Add(Me.cbo车厢类型货物)
        Me.pnl15.Controls.Add(Me.lbl车厢类型货物)
        Me.pnl15.Controls.Add(Me.cbo车厢类型机车)
        Me.pnl15.Controls.Add(Me.lbl车厢类型机车)
        Me.pnl15.Controls.Add(Me.cbo车厢类型)
        Me.pnl15.Controls.Add(Me.lbl车厢类型)
        Me.pnl15.Location = New System.Drawing.Point(882, 0)
        Me.pnl15.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl15.Name = "pnl15"
        Me.pnl15.Size = New System.Drawing.Size(442, 72)
        Me.pnl15.TabIndex = 13
        Me.pnl15.Visible = False
        '
        'num空重
        '
        Me.num空重.Location = New System.Drawing.Point(398, 26)
        Me.num空重.Name = "num空重"
        Me.num空重.Size = New System.Drawing.Size(40, 21)
        Me.num空重.TabIndex = 13
        Me.num空重.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num空重.ThousandsSeparator = True
        Me.num空重.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl空重
        '
        Me.lbl空重.AutoSize = True
        Me.lbl空重.Location = New System.Drawing.Point(368, 30)
        Me.lbl空重.Name = "lbl空重"
        Me.lbl空重.Size = New System.Drawing.Size(29, 12)
        Me.lbl空重.TabIndex = 12
        Me.lbl空重.Text = "空重"
        '
        'num载货重量
        '
        Me.num载货重量.Location = New System.Drawing.Point(398, 4)
        Me.num载货重量.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num载货重量.Name = "num载货重量"
        Me.num载货重量.Size = New System.Drawing.Size(40, 21)
        Me.num载货重量.TabIndex = 11
        Me.num载货重量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num载货重量.ThousandsSeparator = True
        Me.num载货重量.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl载货重量
        '
        Me.lbl载货重量.AutoSize = True
        Me.lbl载货重量.Location = New System.Drawing.Point(344, 8)
        Me.lbl载货重量.Name = "lbl载货重量"
        Me.lbl载货重量.Size = New System.Drawing.Size(53, 12)
        Me.lbl载货重量.TabIndex = 10
        Me.lbl载货重量.Text = "载货重量"
        '
        'num车厢淘汰年份
        '
        Me.num车厢淘汰年份.Location = New System.Drawing.Point(294, 26)
        Me.num车厢淘汰年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num车厢淘汰年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num车厢淘汰年份.Name = "num车厢淘汰年份"
        Me.num车厢淘汰年份.Size = New System.Drawing.Size(46, 21)
        Me.num车厢淘汰年份.TabIndex = 9
        Me.num车厢淘汰年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车厢淘汰年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl车厢淘汰年份
        '
        Me.lbl车厢淘汰年份.AutoSize = True
        Me.lbl车厢淘汰年份.Location = New System.Drawing.Point(240, 30)
        Me.lbl车厢淘汰年份.Name = "lbl车厢淘汰年份"
        Me.lbl车厢淘汰年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl车厢淘汰年份.TabIndex = 8
        Me.lbl车厢淘汰年份.Text = "淘汰年份"
        '
        'num车厢登场年份
        '
        Me.num车厢登场年份.Location = New System.Drawing.Point(294, 4)
        Me.num车厢登场年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num车厢登场年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num车厢登场年份.Name = "num车厢登场年份"
        Me.num车厢登场年份.Size = New System.Drawing.Size(46, 21)
        Me.num车厢登场年份.TabIndex = 7
        Me.num车厢登场年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车厢登场年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl车厢登场年份
        '
        Me.lbl车厢登场年份.AutoSize = True
        Me.lbl车厢登场年份.Location = New System.Drawing.Point(240, 8)
        Me.lbl车厢登场年份.Name = "lbl车厢登场年份"
        Me.lbl车厢登场年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl车厢登场年份.TabIndex = 6
        Me.lbl车厢登场年份.Text = "登场年份"
        '
        'cbo车厢类型货物
        '
        Me.cbo车厢类型货物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo车厢类型货物.Enabled = False
        Me.cbo车厢类型货物.FormattingEnabled = True
        Me.cbo车厢类型货物.Location = New System.Drawing.Point(34, 48)
        Me.cbo车厢类型货物.Name = "cbo车厢类型货物"
        Me.cbo车厢类型货物.Size = New System.Drawing.Size(202, 20)
        Me.cbo车厢类型货物.TabIndex = 5
        Me.cbo车厢类型货物.Value = -1
        '
        'lbl车厢类型货物
        '
        Me.lbl车厢类型货物.AutoSize = True
        Me.lbl车厢类型货物.Location = New System.Drawing.Point(4, 52)
        Me.lbl车厢类型货物.Name = "lbl车厢类型货物"
        Me.lbl车厢类型货物.Size = New System.Drawing.Size(29, 12)
        Me.lbl车厢类型货物.TabIndex = 4
        Me.lbl车厢类型货物.Text = "货物"
        '
        'cbo车厢类型机车
        '
        Me.cbo车厢类型机车.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo车厢类型机车.Enabled = False
        Me.cbo车厢类型机车.FormattingEnabled = True
        Me.cbo车厢类型机车.Location = New System.Drawing.Point(34, 26)
        Me.cbo车厢类型机车.Name = "cbo车厢类型机车"
        Me.cbo车厢类型机车.Size = New System.Drawing.Size(202, 20)
        Me.cbo车厢类型机车.TabIndex = 3
        Me.cbo车厢类型机车.Value = -1
        '
        'lbl车厢类型机车
        '
        Me.lbl车厢类型机车.AutoSize = True
        Me.lbl车厢类型机车.Location = New System.Drawing.Point(4, 30)
        Me.lbl车厢类型机车.Name = "lbl车厢类型机车"
        Me.lbl车厢类型机车.Size = New System.Drawing.Size(29, 12)
        Me.lbl车厢类型机车.TabIndex = 2
        Me.lbl车厢类型机车.Text = "机车"
        '
        'cbo车厢类型
        '
        Me.cbo车厢类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo车厢类型.Enabled = False
        Me.cbo车厢类型.FormattingEnabled = True
        Me.cbo车厢类型.Items.AddRange(New Object() {"机车", "跟车", "货物"})
        Me.cbo车厢类型.Location = New System.Drawing.Point(34, 4)
        Me.cbo车厢类型.Name = "cbo车厢类型"
        Me.cbo车厢类型.Size = New System.Drawing.Size(46, 20)
        Me.cbo车厢类型.TabIndex = 1
        Me.cbo车厢类型.Value = -1
        '
        'lbl车厢类型
        '
        Me.lbl车厢类型.AutoSize = True
        Me.lbl车厢类型.Location = New System.Drawing.Point(4, 8)
        Me.lbl车厢类型.Name = "lbl车厢类型"
        Me.lbl车厢类型.Size = New System.Drawing.Size(29, 12)
        Me.lbl车厢类型.TabIndex = 0
        Me.lbl车厢类型.Text = "类型"
        '
        'pnl14
        '
        Me.pnl14.Controls.Add(Me.chk货物登场)
        Me.pnl14.Controls.Add(Me.num每住宅需求)
        Me.pnl14.Controls.Add(Me.lbl每住宅需求)
        Me.pnl14.Controls.Add(Me.num运输损耗)
        Me.pnl14.Controls.Add(Me.lbl运输损耗)
        Me.pnl14.Controls.Add(Me.cbo储存设施)
        Me.pnl14.Controls.Add(Me.lbl储存设施)
        Me.pnl14.Controls.Add(Me.num交付时限)
        Me.pnl14.Controls.Add(Me.lbl交付时限)
        Me.pnl14.Controls.Add(Me.num货物价值)
        Me.pnl14.Controls.Add(Me.lbl货物价值)
        Me.pnl14.Controls.Add(Me.num城镇拒收年份)
        Me.pnl14.Controls.Add(Me.lbl城镇拒收年份)
        Me.pnl14.Controls.Add(Me.num城市拒收年份)
        Me.pnl14.Controls.Add(Me.lbl城市拒收年份)
        Me.pnl14.Controls.Add(Me.num货物登场年份)
        Me.pnl14.Controls.Add(Me.lbl货物登场年份)
        Me.pnl14.Controls.Add(Me.txt货物名称)
        Me.pnl14.Location = New System.Drawing.Point(1324, 0)
        Me.pnl14.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl14.Name = "pnl14"
        Me.pnl14.Size = New System.Drawing.Size(290, 117)
        Me.pnl14.TabIndex = 12
        Me.pnl14.Visible = False
        '
        'chk货物登场
        '
        Me.chk货物登场.AutoSize = True
        Me.chk货物登场.Enabled = False
        Me.chk货物登场.ForeColor = System.Drawing.Color.Gray
        Me.chk货物登场.Location = New System.Drawing.Point(6, 29)
        Me.chk货物登场.Name = "chk货物登场"
        Me.chk货物登场.Size = New System.Drawing.Size(48, 16)
        Me.chk货物登场.TabIndex = 1
        Me.chk货物登场.Text = "登场"
        Me.chk货物登场.UseVisualStyleBackColor = True
        '
        'num每住宅需求
        '
        Me.num每住宅需求.DecimalPlaces = 2
        Me.num每住宅需求.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.num每住宅需求.Location = New System.Drawing.Point(198, 92)
        Me.num每住宅需求.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num每住宅需求.Name = "num每住宅需求"
        Me.num每住宅需求.Size = New System.Drawing.Size(46, 21)
        Me.num每住宅需求.TabIndex = 17
        Me.num每住宅需求.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num每住宅需求.ThousandsSeparator = True
        Me.num每住宅需求.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl每住宅需求
        '
        Me.lbl每住宅需求.AutoSize = True
        Me.lbl每住宅需求.Location = New System.Drawing.Point(132, 96)
        Me.lbl每住宅需求.Name = "lbl每住宅需求"
        Me.lbl每住宅需求.Size = New System.Drawing.Size(65, 12)
        Me.lbl每住宅需求.TabIndex = 16
        Me.lbl每住宅需求.Text = "每住宅需求"
        '
        'num运输损耗
        '
        Me.num运输损耗.DecimalPlaces = 2
        Me.num运输损耗.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.num运输损耗.Location = New System.Drawing.Point(186, 70)
        Me.num运输损耗.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num运输损耗.Name = "num运输损耗"
        Me.num运输损耗.Size = New System.Drawing.Size(46, 21)
        Me.num运输损耗.TabIndex = 15
        Me.num运输损耗.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num运输损耗.ThousandsSeparator = True
        Me.num运输损耗.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl运输损耗
        '
        Me.lbl运输损耗.AutoSize = True
        Me.lbl运输损耗.Location = New System.Drawing.Point(132, 74)
        Me.lbl运输损耗.Name = "lbl运输损耗"
        Me.lbl运输损耗.Size = New System.Drawing.Size(53, 12)
        Me.lbl运输损耗.TabIndex = 14
        Me.lbl运输损耗.Text = "运输损耗"
        '
        'cbo储存设施
        '
        Me.cbo储存设施.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo储存设施.FormattingEnabled = True
        Me.cbo储存设施.Items.AddRange(New Object() {"#0：", "#8：", "#17：", "#18：", "#19：", "#20："})
        Me.cbo储存设施.Location = New System.Drawing.Point(186, 48)
        Me.cbo储存设施.Name = "cbo储存设施"
        Me.cbo储存设施.Size = New System.Drawing.Size(100, 20)
        Me.cbo储存设施.TabIndex = 13
        Me.cbo储存设施.Value = -1
        '
        'lbl储存设施
        '
        Me.lbl储存设施.AutoSize = True
        Me.lbl储存设施.Location = New System.Drawing.Point(132, 52)
        Me.lbl储存设施.Name = "lbl储存设施"
        Me.lbl储存设施.Size = New System.Drawing.Size(53, 12)
        Me.lbl储存设施.TabIndex = 12
        Me.lbl储存设施.Text = "储存设施"
        '
        'num交付时限
        '
        Me.num交付时限.Location = New System.Drawing.Point(186, 26)
        Me.num交付时限.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num交付时限.Name = "num交付时限"
        Me.num交付时限.Size = New System.Drawing.Size(58, 21)
        Me.num交付时限.TabIndex = 11
        Me.num交付时限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num交付时限.ThousandsSeparator = True
        Me.num交付时限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl交付时限
        '
        Me.lbl交付时限.AutoSize = True
        Me.lbl交付时限.Location = New System.Drawing.Point(132, 30)
        Me.lbl交付时限.Name = "lbl交付时限"
        Me.lbl交付时限.Size = New System.Drawing.Size(53, 12)
        Me.lbl交付时限.TabIndex = 10
        Me.lbl交付时限.Text = "交付时限"
        '
        'num货物价值
        '
        Me.num货物价值.Location = New System.Drawing.Point(162, 4)
        Me.num货物价值.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num货物价值.Name = "num货物价值"
        Me.num货物价值.Size = New System.Drawing.Size(76, 21)
        Me.num货物价值.TabIndex = 9
        Me.num货物价值.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num货物价值.ThousandsSeparator = True
        Me.num货物价值.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl货物价值
        '
        Me.lbl货物价值.AutoSize = True
        Me.lbl货物价值.Location = New System.Drawing.Point(132, 8)
        Me.lbl货物价值.Name = "lbl货物价值"
        Me.lbl货物价值.Size = New System.Drawing.Size(29, 12)
        Me.lbl货物价值.TabIndex = 8
        Me.lbl货物价值.Text = "价值"
        '
        'num城镇拒收年份
        '
        Me.num城镇拒收年份.Location = New System.Drawing.Point(82, 92)
        Me.num城镇拒收年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num城镇拒收年份.Name = "num城镇拒收年份"
        Me.num城镇拒收年份.Size = New System.Drawing.Size(46, 21)
        Me.num城镇拒收年份.TabIndex = 7
        Me.num城镇拒收年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num城镇拒收年份.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl城镇拒收年份
        '
        Me.lbl城镇拒收年份.AutoSize = True
        Me.lbl城镇拒收年份.Location = New System.Drawing.Point(4, 96)
        Me.lbl城镇拒收年份.Name = "lbl城镇拒收年份"
        Me.lbl城镇拒收年份.Size = New System.Drawing.Size(77, 12)
        Me.lbl城镇拒收年份.TabIndex = 6
        Me.lbl城镇拒收年份.Text = "城镇拒收年份"
        '
        'num城市拒收年份
        '
        Me.num城市拒收年份.Location = New System.Drawing.Point(82, 70)
        Me.num城市拒收年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num城市拒收年份.Name = "num城市拒收年份"
        Me.num城市拒收年份.Size = New System.Drawing.Size(46, 21)
        Me.num城市拒收年份.TabIndex = 5
        Me.num城市拒收年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num城市拒收年份.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl城市拒收年份
        '
        Me.lbl城市拒收年份.AutoSize = True
        Me.lbl城市拒收年份.Location = New System.Drawing.Point(4, 74)
        Me.lbl城市拒收年份.Name = "lbl城市拒收年份"
        Me.lbl城市拒收年份.Size = New System.Drawing.Size(77, 12)
        Me.lbl城市拒收年份.TabIndex = 4
        Me.lbl城市拒收年份.Text = "城市拒收年份"
        '
        'num货物登场年份
        '
        Me.num货物登场年份.Location = New System.Drawing.Point(58, 48)
        Me.num货物登场年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num货物登场年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num货物登场年份.Name = "num货物登场年份"
        Me.num货物登场年份.Size = New System.Drawing.Size(46, 21)
        Me.num货物登场年份.TabIndex = 3
        Me.num货物登场年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num货物登场年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl货物登场年份
        '
        Me.lbl货物登场年份.AutoSize = True
        Me.lbl货物登场年份.Location = New System.Drawing.Point(4, 52)
        Me.lbl货物登场年份.Name = "lbl货物登场年份"
        Me.lbl货物登场年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl货物登场年份.TabIndex = 2
        Me.lbl货物登场年份.Text = "登场年份"
        '
        'txt货物名称
        '
        Me.txt货物名称.Location = New System.Drawing.Point(4, 4)
        Me.txt货物名称.MaxLength = 16
        Me.txt货物名称.Name = "txt货物名称"
        Me.txt货物名称.ReadOnly = True
        Me.txt货物名称.Size = New System.Drawing.Size(102, 21)
        Me.txt货物名称.TabIndex = 0
        '
        'pnl13
        '
        Me.pnl13.Controls.Add(Me.num坡度影响)
        Me.pnl13.Controls.Add(Me.lbl坡度影响)
        Me.pnl13.Controls.Add(Me.cbo跟车厢)
        Me.pnl13.Controls.Add(Me.lbl跟车厢)
        Me.pnl13.Controls.Add(Me.cbo机车厢)
        Me.pnl13.Controls.Add(Me.lbl机车厢)
        Me.pnl13.Controls.Add(Me.chk有跟车)
        Me.pnl13.Controls.Add(Me.num可靠性)
        Me.pnl13.Controls.Add(Me.lbl可靠性)
        Me.pnl13.Controls.Add(Me.num加速时间)
        Me.pnl13.Controls.Add(Me.lbl加速时间)
        Me.pnl13.Controls.Add(Me.num载重性能)
        Me.pnl13.Controls.Add(Me.lbl载重性能)
        Me.pnl13.Controls.Add(Me.num牵引力)
        Me.pnl13.Controls.Add(Me.lbl牵引力)
        Me.pnl13.Controls.Add(Me.num最大速度)
        Me.pnl13.Controls.Add(Me.lbl最大速度)
        Me.pnl13.Controls.Add(Me.num燃料)
        Me.pnl13.Controls.Add(Me.lbl燃料)
        Me.pnl13.Controls.Add(Me.num保养)
        Me.pnl13.Controls.Add(Me.lbl保养)
        Me.pnl13.Controls.Add(Me.num机车价格)
        Me.pnl13.Controls.Add(Me.lbl机车价格)
        Me.pnl13.Controls.Add(Me.cbo动力)
        Me.pnl13.Controls.Add(Me.lbl动力)
        Me.pnl13.Controls.Add(Me.chk世界)
        Me.pnl13.Controls.Add(Me.chk欧洲)
        Me.pnl13.Controls.Add(Me.chk北美)
        Me.pnl13.Controls.Add(Me.num机车淘汰年份)
        Me.pnl13.Controls.Add(Me.lbl机车淘汰年份)
        Me.pnl13.Controls.Add(Me.num机车登场年份)
        Me.pnl13.Controls.Add(Me.lbl机车登场年份)
        Me.pnl13.Controls.Add(Me.chk机车可买)
        Me.pnl13.Controls.Add(Me.chk机车登场)
        Me.pnl13.Controls.Add(Me.txt机车名称)
        Me.pnl13.Location = New System.Drawing.Point(0, 117)
        Me.pnl13.Margin = New System.Windows.Forms.Padding(0)
        Me.pnl13.Name = "pnl13"
        Me.pnl13.Size = New System.Drawing.Size(644, 117)
        Me.pnl13.TabIndex = 11
        Me.pnl13.Visible = False
        '
        'num坡度影响
        '
        Me.num坡度影响.Location = New System.Drawing.Point(462, 70)
        Me.num坡度影响.Name = "num坡度影响"
        Me.num坡度影响.Size = New System.Drawing.Size(40, 21)
        Me.num坡度影响.TabIndex = 34
        Me.num坡度影响.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num坡度影响.ThousandsSeparator = True
        Me.num坡度影响.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl坡度影响
        '
        Me.lbl坡度影响.AutoSize = True
        Me.lbl坡度影响.Location = New System.Drawing.Point(408, 74)
        Me.lbl坡度影响.Name = "lbl坡度影响"
        Me.lbl坡度影响.Size = New System.Drawing.Size(53, 12)
        Me.lbl坡度影响.TabIndex = 33
        Me.lbl坡度影响.Text = "坡度影响"
        '
        'cbo跟车厢
        '
        Me.cbo跟车厢.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo跟车厢.Enabled = False
        Me.cbo跟车厢.FormattingEnabled = True
        Me.cbo跟车厢.Location = New System.Drawing.Point(438, 48)
        Me.cbo跟车厢.Name = "cbo跟车厢"
        Me.cbo跟车厢.Size = New System.Drawing.Size(202, 20)
        Me.cbo跟车厢.TabIndex = 32
        Me.cbo跟车厢.Value = -1
        '
        'lbl跟车厢
        '
        Me.lbl跟车厢.AutoSize = True
        Me.lbl跟车厢.Location = New System.Drawing.Point(408, 52)
        Me.lbl跟车厢.Name = "lbl跟车厢"
        Me.lbl跟车厢.Size = New System.Drawing.Size(29, 12)
        Me.lbl跟车厢.TabIndex = 31
        Me.lbl跟车厢.Text = "跟车"
        '
        'cbo机车厢
        '
        Me.cbo机车厢.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo机车厢.Enabled = False
        Me.cbo机车厢.FormattingEnabled = True
        Me.cbo机车厢.Location = New System.Drawing.Point(438, 26)
        Me.cbo机车厢.Name = "cbo机车厢"
        Me.cbo机车厢.Size = New System.Drawing.Size(202, 20)
        Me.cbo机车厢.TabIndex = 30
        Me.cbo机车厢.Value = -1
        '
        'lbl机车厢
        '
        Me.lbl机车厢.AutoSize = True
        Me.lbl机车厢.Location = New System.Drawing.Point(408, 30)
        Me.lbl机车厢.Name = "lbl机车厢"
        Me.lbl机车厢.Size = New System.Drawing.Size(29, 12)
        Me.lbl机车厢.TabIndex = 29
        Me.lbl机车厢.Text = "机车"
        '
        'chk有跟车
        '
        Me.chk有跟车.AutoSize = True
        Me.chk有跟车.Enabled = False
        Me.chk有跟车.ForeColor = System.Drawing.Color.Gray
        Me.chk有跟车.Location = New System.Drawing.Point(410, 7)
        Me.chk有跟车.Name = "chk有跟车"
        Me.chk有跟车.Size = New System.Drawing.Size(60, 16)
        Me.chk有跟车.TabIndex = 28
        Me.chk有跟车.Text = "有跟车"
        Me.chk有跟车.UseVisualStyleBackColor = True
        '
        'num可靠性
        '
        Me.num可靠性.Location = New System.Drawing.Point(364, 92)
        Me.num可靠性.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num可靠性.Name = "num可靠性"
        Me.num可靠性.Size = New System.Drawing.Size(34, 21)
        Me.num可靠性.TabIndex = 27
        Me.num可靠性.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num可靠性.ThousandsSeparator = True
        Me.num可靠性.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl可靠性
        '
        Me.lbl可靠性.AutoSize = True
        Me.lbl可靠性.Location = New System.Drawing.Point(322, 96)
        Me.lbl可靠性.Name = "lbl可靠性"
        Me.lbl可靠性.Size = New System.Drawing.Size(41, 12)
        Me.lbl可靠性.TabIndex = 26
        Me.lbl可靠性.Text = "可靠性"
        '
        'num加速时间
        '
        Me.num加速时间.Location = New System.Drawing.Point(364, 70)
        Me.num加速时间.Name = "num加速时间"
        Me.num加速时间.Size = New System.Drawing.Size(40, 21)
        Me.num加速时间.TabIndex = 25
        Me.num加速时间.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num加速时间.ThousandsSeparator = True
        Me.num加速时间.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl加速时间
        '
        Me.lbl加速时间.AutoSize = True
        Me.lbl加速时间.Location = New System.Drawing.Point(310, 74)
        Me.lbl加速时间.Name = "lbl加速时间"
        Me.lbl加速时间.Size = New System.Drawing.Size(53, 12)
        Me.lbl加速时间.TabIndex = 24
        Me.lbl加速时间.Text = "加速时间"
        '
        'num载重性能
        '
        Me.num载重性能.Location = New System.Drawing.Point(364, 48)
        Me.num载重性能.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.num载重性能.Name = "num载重性能"
        Me.num载重性能.Size = New System.Drawing.Size(40, 21)
        Me.num载重性能.TabIndex = 23
        Me.num载重性能.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num载重性能.ThousandsSeparator = True
        Me.num载重性能.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl载重性能
        '
        Me.lbl载重性能.AutoSize = True
        Me.lbl载重性能.Location = New System.Drawing.Point(310, 52)
        Me.lbl载重性能.Name = "lbl载重性能"
        Me.lbl载重性能.Size = New System.Drawing.Size(53, 12)
        Me.lbl载重性能.TabIndex = 22
        Me.lbl载重性能.Text = "载重性能"
        '
        'num牵引力
        '
        Me.num牵引力.Location = New System.Drawing.Point(364, 26)
        Me.num牵引力.Name = "num牵引力"
        Me.num牵引力.Size = New System.Drawing.Size(40, 21)
        Me.num牵引力.TabIndex = 21
        Me.num牵引力.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num牵引力.ThousandsSeparator = True
        Me.num牵引力.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl牵引力
        '
        Me.lbl牵引力.AutoSize = True
        Me.lbl牵引力.Location = New System.Drawing.Point(322, 30)
        Me.lbl牵引力.Name = "lbl牵引力"
        Me.lbl牵引力.Size = New System.Drawing.Size(41, 12)
        Me.lbl牵引力.TabIndex = 20
        Me.lbl牵引力.Text = "牵引力"
        '
        'num最大速度
        '
        Me.num最大速度.Location = New System.Drawing.Point(364, 4)
        Me.num最大速度.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num最大速度.Name = "num最大速度"
        Me.num最大速度.Size = New System.Drawing.Size(40, 21)
        Me.num最大速度.TabIndex = 19
        Me.num最大速度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num最大速度.ThousandsSeparator = True
        Me.num最大速度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl最大速度
        '
        Me.lbl最大速度.AutoSize = True
        Me.lbl最大速度.Location = New System.Drawing.Point(310, 8)
        Me.lbl最大速度.Name = "lbl最大速度"
        Me.lbl最大速度.Size = New System.Drawing.Size(53, 12)
        Me.lbl最大速度.TabIndex = 18
        Me.lbl最大速度.Text = "最大速度"
        '
        'num燃料
        '
        Me.num燃料.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num燃料.Location = New System.Drawing.Point(224, 70)
        Me.num燃料.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num燃料.Name = "num燃料"
        Me.num燃料.Size = New System.Drawing.Size(58, 21)
        Me.num燃料.TabIndex = 17
        Me.num燃料.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num燃料.ThousandsSeparator = True
        Me.num燃料.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl燃料
        '
        Me.lbl燃料.AutoSize = True
        Me.lbl燃料.Location = New System.Drawing.Point(194, 74)
        Me.lbl燃料.Name = "lbl燃料"
        Me.lbl燃料.Size = New System.Drawing.Size(29, 12)
        Me.lbl燃料.TabIndex = 16
        Me.lbl燃料.Text = "燃料"
        '
        'num保养
        '
        Me.num保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num保养.Location = New System.Drawing.Point(224, 48)
        Me.num保养.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num保养.Name = "num保养"
        Me.num保养.Size = New System.Drawing.Size(76, 21)
        Me.num保养.TabIndex = 15
        Me.num保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num保养.ThousandsSeparator = True
        Me.num保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl保养
        '
        Me.lbl保养.AutoSize = True
        Me.lbl保养.Location = New System.Drawing.Point(194, 52)
        Me.lbl保养.Name = "lbl保养"
        Me.lbl保养.Size = New System.Drawing.Size(29, 12)
        Me.lbl保养.TabIndex = 14
        Me.lbl保养.Text = "保养"
        '
        'num机车价格
        '
        Me.num机车价格.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num机车价格.Location = New System.Drawing.Point(224, 26)
        Me.num机车价格.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.num机车价格.Name = "num机车价格"
        Me.num机车价格.Size = New System.Drawing.Size(82, 21)
        Me.num机车价格.TabIndex = 13
        Me.num机车价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num机车价格.ThousandsSeparator = True
        Me.num机车价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl机车价格
        '
        Me.lbl机车价格.AutoSize = True
        Me.lbl机车价格.Location = New System.Drawing.Point(194, 30)
        Me.lbl机车价格.Name = "lbl机车价格"
        Me.lbl机车价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl机车价格.TabIndex = 12
        Me.lbl机车价格.Text = "价格"
        '
        'cbo动力
        '
        Me.cbo动力.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo动力.FormattingEnabled = True
        Me.cbo动力.Items.AddRange(New Object() {"蒸汽", "柴油", "电力"})
        Me.cbo动力.Location = New System.Drawing.Point(224, 4)
        Me.cbo动力.Name = "cbo动力"
        Me.cbo动力.Size = New System.Drawing.Size(46, 20)
        Me.cbo动力.TabIndex = 11
        Me.cbo动力.Value = -1
        '
        'lbl动力
        '
        Me.lbl动力.AutoSize = True
        Me.lbl动力.Location = New System.Drawing.Point(194, 8)
        Me.lbl动力.Name = "lbl动力"
        Me.lbl动力.Size = New System.Drawing.Size(29, 12)
        Me.lbl动力.TabIndex = 10
        Me.lbl动力.Text = "动力"
        '
        'chk世界
        '
        Me.chk世界.AutoSize = True
        Me.chk世界.ForeColor = System.Drawing.Color.Gray
        Me.chk世界.Location = New System.Drawing.Point(104, 95)
        Me.chk世界.Name = "chk世界"
        Me.chk世界.Size = New System.Drawing.Size(48, 16)
        Me.chk世界.TabIndex = 9
        Me.chk世界.Text = "世界"
        Me.chk世界.UseVisualStyleBackColor = True
        '
        'chk欧洲
        '
        Me.chk欧洲.AutoSize = True
        Me.chk欧洲.ForeColor = System.Drawing.Color.Gray
        Me.chk欧洲.Location = New System.Drawing.Point(54, 95)
        Me.chk欧洲.Name = "chk欧洲"
        Me.chk欧洲.Size = New System.Drawing.Size(48, 16)
        Me.chk欧洲.TabIndex = 8
        Me.chk欧洲.Text = "欧洲"
        Me.chk欧洲.UseVisualStyleBackColor = True
        '
        'chk北美
        '
        Me.chk北美.AutoSize = True
        Me.chk北美.ForeColor = System.Drawing.Color.Gray
        Me.chk北美.Location = New System.Drawing.Point(4, 95)
        Me.chk北美.Name = "chk北美"
        Me.chk北美.Size = New System.Drawing.Size(48, 16)
        Me.chk北美.TabIndex = 7
        Me.chk北美.Text = "北美"
        Me.chk北美.UseVisualStyleBackColor = True
        '
        'num机车淘汰年份
        '
        Me.num机车淘汰年份.Location = New System.Drawing.Point(58, 70)
        Me.num机车淘汰年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num机车淘汰年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num机车淘汰年份.Name = "num机车淘汰年份"
        Me.num机车淘汰年份.Size = New System.Drawing.Size(46, 21)
        Me.num机车淘汰年份.TabIndex = 6
        Me.num机车淘汰年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num机车淘汰年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl机车淘汰年份
        '
        Me.lbl机车淘汰年份.AutoSize = True
        Me.lbl机车淘汰年份.Location = New System.Drawing.Point(4, 74)
        Me.lbl机车淘汰年份.Name = "lbl机车淘汰年份"
        Me.lbl机车淘汰年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl机车淘汰年份.TabIndex = 5
        Me.lbl机车淘汰年份.Text = "淘汰年份"
        '
        'num机车登场年份
        '
        Me.num机车登场年份.Location = New System.Drawing.Point(58, 48)
        Me.num机车登场年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num机车登场年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num机车登场年份.Name = "num机车登场年份"
        Me.num机车登场年份.Size = New System.Drawing.Size(46, 21)
        Me.num机车登场年份.TabIndex = 4
        Me.num机车登场年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num机车登场年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'lbl机车登场年份
        '
        Me.lbl机车登场年份.AutoSize = True
        Me.lbl机车登场年份.Location = New System.Drawing.Point(4, 52)
        Me.lbl机车登场年份.Name = "lbl机车登场年份"
        Me.lbl机车登场年份.Size = New System.Drawing.Size(53, 12)
        Me.lbl机车登场年份.TabIndex = 3
        Me.lbl机车登场年份.Text = "登场年份"
        '
        'chk机车可买
        '
        Me.chk机车可买.AutoSize = True
        Me.chk机车可买.ForeColor = System.Drawing.Color.Gray
        Me.chk机车可买.Location = New System.Drawing.Point(54, 29)
    End Sub
End Class
