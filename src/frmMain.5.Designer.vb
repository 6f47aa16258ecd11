Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。它不能
    '使用代码编辑器修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        'num产业投资
        '
        Me.num产业投资.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num产业投资.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num产业投资.Name = "num产业投资"
        Me.num产业投资.Size = New System.Drawing.Size(136, 21)
        Me.num产业投资.TabIndex = 66
        Me.num产业投资.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num产业投资.ThousandsSeparator = True
        Me.num产业投资.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl产业投资
        '
        Me.lbl产业投资.AutoSize = True
        Me.lbl产业投资.Location = New System.Drawing.Point(1103, 118)
        Me.lbl产业投资.Name = "lbl产业投资"
        Me.lbl产业投资.Size = New System.Drawing.Size(29, 12)
        Me.lbl产业投资.TabIndex = 65
        Me.lbl产业投资.Text = "产业"
        '
        'num火车
        '
        Me.num火车.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num火车.Location = New System.Drawing.Point(1133, 92)
        Me.num火车.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num火车.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num火车.Name = "num火车"
        Me.num火车.Size = New System.Drawing.Size(136, 21)
        Me.num火车.TabIndex = 64
        Me.num火车.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num火车.ThousandsSeparator = True
        Me.num火车.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl火车
        '
        Me.lbl火车.AutoSize = True
        Me.lbl火车.Location = New System.Drawing.Point(1103, 96)
        Me.lbl火车.Name = "lbl火车"
        Me.lbl火车.Size = New System.Drawing.Size(29, 12)
        Me.lbl火车.TabIndex = 63
        Me.lbl火车.Text = "火车"
        '
        'num铁路
        '
        Me.num铁路.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num铁路.Location = New System.Drawing.Point(1133, 70)
        Me.num铁路.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num铁路.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num铁路.Name = "num铁路"
        Me.num铁路.Size = New System.Drawing.Size(136, 21)
        Me.num铁路.TabIndex = 62
        Me.num铁路.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num铁路.ThousandsSeparator = True
        Me.num铁路.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl铁路
        '
        Me.lbl铁路.AutoSize = True
        Me.lbl铁路.Location = New System.Drawing.Point(1103, 74)
        Me.lbl铁路.Name = "lbl铁路"
        Me.lbl铁路.Size = New System.Drawing.Size(29, 12)
        Me.lbl铁路.TabIndex = 61
        Me.lbl铁路.Text = "铁路"
        '
        'num土地权
        '
        Me.num土地权.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num土地权.Location = New System.Drawing.Point(1133, 48)
        Me.num土地权.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num土地权.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num土地权.Name = "num土地权"
        Me.num土地权.Size = New System.Drawing.Size(136, 21)
        Me.num土地权.TabIndex = 60
        Me.num土地权.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num土地权.ThousandsSeparator = True
        Me.num土地权.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl土地权
        '
        Me.lbl土地权.AutoSize = True
        Me.lbl土地权.Location = New System.Drawing.Point(1091, 52)
        Me.lbl土地权.Name = "lbl土地权"
        Me.lbl土地权.Size = New System.Drawing.Size(41, 12)
        Me.lbl土地权.TabIndex = 59
        Me.lbl土地权.Text = "土地权"
        '
        'num建筑物
        '
        Me.num建筑物.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num建筑物.Location = New System.Drawing.Point(1133, 26)
        Me.num建筑物.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num建筑物.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num建筑物.Name = "num建筑物"
        Me.num建筑物.Size = New System.Drawing.Size(136, 21)
        Me.num建筑物.TabIndex = 58
        Me.num建筑物.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num建筑物.ThousandsSeparator = True
        Me.num建筑物.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl建筑物
        '
        Me.lbl建筑物.AutoSize = True
        Me.lbl建筑物.Location = New System.Drawing.Point(1091, 30)
        Me.lbl建筑物.Name = "lbl建筑物"
        Me.lbl建筑物.Size = New System.Drawing.Size(41, 12)
        Me.lbl建筑物.TabIndex = 57
        Me.lbl建筑物.Text = "建筑物"
        '
        'num现金
        '
        Me.num现金.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num现金.Location = New System.Drawing.Point(1133, 4)
        Me.num现金.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num现金.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num现金.Name = "num现金"
        Me.num现金.Size = New System.Drawing.Size(136, 21)
        Me.num现金.TabIndex = 56
        Me.num现金.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num现金.ThousandsSeparator = True
        Me.num现金.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl现金
        '
        Me.lbl现金.AutoSize = True
        Me.lbl现金.Location = New System.Drawing.Point(1103, 8)
        Me.lbl现金.Name = "lbl现金"
        Me.lbl现金.Size = New System.Drawing.Size(29, 12)
        Me.lbl现金.TabIndex = 55
        Me.lbl现金.Text = "现金"
        '
        'num杂项支出
        '
        Me.num杂项支出.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num杂项支出.Location = New System.Drawing.Point(951, 158)
        Me.num杂项支出.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num杂项支出.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num杂项支出.Name = "num杂项支出"
        Me.num杂项支出.Size = New System.Drawing.Size(136, 21)
        Me.num杂项支出.TabIndex = 54
        Me.num杂项支出.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num杂项支出.ThousandsSeparator = True
        Me.num杂项支出.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl杂项支出
        '
        Me.lbl杂项支出.AutoSize = True
        Me.lbl杂项支出.Location = New System.Drawing.Point(898, 162)
        Me.lbl杂项支出.Name = "lbl杂项支出"
        Me.lbl杂项支出.Size = New System.Drawing.Size(53, 12)
        Me.lbl杂项支出.TabIndex = 53
        Me.lbl杂项支出.Text = "杂项支出"
        '
        'num工资
        '
        Me.num工资.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num工资.Location = New System.Drawing.Point(951, 136)
        Me.num工资.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num工资.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num工资.Name = "num工资"
        Me.num工资.Size = New System.Drawing.Size(136, 21)
        Me.num工资.TabIndex = 52
        Me.num工资.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num工资.ThousandsSeparator = True
        Me.num工资.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl工资
        '
        Me.lbl工资.AutoSize = True
        Me.lbl工资.Location = New System.Drawing.Point(921, 140)
        Me.lbl工资.Name = "lbl工资"
        Me.lbl工资.Size = New System.Drawing.Size(29, 12)
        Me.lbl工资.TabIndex = 51
        Me.lbl工资.Text = "工资"
        '
        'num管理费用
        '
        Me.num管理费用.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num管理费用.Location = New System.Drawing.Point(951, 114)
        Me.num管理费用.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num管理费用.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num管理费用.Name = "num管理费用"
        Me.num管理费用.Size = New System.Drawing.Size(136, 21)
        Me.num管理费用.TabIndex = 50
        Me.num管理费用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num管理费用.ThousandsSeparator = True
        Me.num管理费用.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl管理费用
        '
        Me.lbl管理费用.AutoSize = True
        Me.lbl管理费用.Location = New System.Drawing.Point(897, 118)
        Me.lbl管理费用.Name = "lbl管理费用"
        Me.lbl管理费用.Size = New System.Drawing.Size(53, 12)
        Me.lbl管理费用.TabIndex = 49
        Me.lbl管理费用.Text = "管理费用"
        '
        'num利息
        '
        Me.num利息.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num利息.Location = New System.Drawing.Point(951, 92)
        Me.num利息.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num利息.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num利息.Name = "num利息"
        Me.num利息.Size = New System.Drawing.Size(136, 21)
        Me.num利息.TabIndex = 48
        Me.num利息.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num利息.ThousandsSeparator = True
        Me.num利息.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl利息
        '
        Me.lbl利息.AutoSize = True
        Me.lbl利息.Location = New System.Drawing.Point(921, 96)
        Me.lbl利息.Name = "lbl利息"
        Me.lbl利息.Size = New System.Drawing.Size(29, 12)
        Me.lbl利息.TabIndex = 47
        Me.lbl利息.Text = "利息"
        '
        'num燃料费用
        '
        Me.num燃料费用.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num燃料费用.Location = New System.Drawing.Point(951, 70)
        Me.num燃料费用.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num燃料费用.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num燃料费用.Name = "num燃料费用"
        Me.num燃料费用.Size = New System.Drawing.Size(136, 21)
        Me.num燃料费用.TabIndex = 46
        Me.num燃料费用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num燃料费用.ThousandsSeparator = True
        Me.num燃料费用.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl燃料费用
        '
        Me.lbl燃料费用.AutoSize = True
        Me.lbl燃料费用.Location = New System.Drawing.Point(921, 74)
        Me.lbl燃料费用.Name = "lbl燃料费用"
        Me.lbl燃料费用.Size = New System.Drawing.Size(29, 12)
        Me.lbl燃料费用.TabIndex = 45
        Me.lbl燃料费用.Text = "燃料"
        '
        'num车厢保养
        '
        Me.num车厢保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num车厢保养.Location = New System.Drawing.Point(951, 48)
        Me.num车厢保养.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num车厢保养.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num车厢保养.Name = "num车厢保养"
        Me.num车厢保养.Size = New System.Drawing.Size(136, 21)
        Me.num车厢保养.TabIndex = 44
        Me.num车厢保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车厢保养.ThousandsSeparator = True
        Me.num车厢保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl车厢保养
        '
        Me.lbl车厢保养.AutoSize = True
        Me.lbl车厢保养.Location = New System.Drawing.Point(897, 52)
        Me.lbl车厢保养.Name = "lbl车厢保养"
        Me.lbl车厢保养.Size = New System.Drawing.Size(53, 12)
        Me.lbl车厢保养.TabIndex = 43
        Me.lbl车厢保养.Text = "车厢保养"
        '
        'num机车保养
        '
        Me.num机车保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num机车保养.Location = New System.Drawing.Point(951, 26)
        Me.num机车保养.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num机车保养.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num机车保养.Name = "num机车保养"
        Me.num机车保养.Size = New System.Drawing.Size(136, 21)
        Me.num机车保养.TabIndex = 42
        Me.num机车保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num机车保养.ThousandsSeparator = True
        Me.num机车保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl机车保养
        '
        Me.lbl机车保养.AutoSize = True
        Me.lbl机车保养.Location = New System.Drawing.Point(897, 30)
        Me.lbl机车保养.Name = "lbl机车保养"
        Me.lbl机车保养.Size = New System.Drawing.Size(53, 12)
        Me.lbl机车保养.TabIndex = 41
        Me.lbl机车保养.Text = "机车保养"
        '
        'num铁路保养
        '
        Me.num铁路保养.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num铁路保养.Location = New System.Drawing.Point(951, 4)
        Me.num铁路保养.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num铁路保养.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num铁路保养.Name = "num铁路保养"
        Me.num铁路保养.Size = New System.Drawing.Size(136, 21)
        Me.num铁路保养.TabIndex = 40
        Me.num铁路保养.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num铁路保养.ThousandsSeparator = True
        Me.num铁路保养.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl铁路保养
        '
        Me.lbl铁路保养.AutoSize = True
        Me.lbl铁路保养.Location = New System.Drawing.Point(897, 8)
        Me.lbl铁路保养.Name = "lbl铁路保养"
        Me.lbl铁路保养.Size = New System.Drawing.Size(53, 12)
        Me.lbl铁路保养.TabIndex = 39
        Me.lbl铁路保养.Text = "铁路保养"
        '
        'num杂项收入
        '
        Me.num杂项收入.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num杂项收入.Location = New System.Drawing.Point(759, 92)
        Me.num杂项收入.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num杂项收入.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num杂项收入.Name = "num杂项收入"
        Me.num杂项收入.Size = New System.Drawing.Size(136, 21)
        Me.num杂项收入.TabIndex = 38
        Me.num杂项收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num杂项收入.ThousandsSeparator = True
        Me.num杂项收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl杂项收入
        '
        Me.lbl杂项收入.AutoSize = True
        Me.lbl杂项收入.Location = New System.Drawing.Point(705, 96)
        Me.lbl杂项收入.Name = "lbl杂项收入"
        Me.lbl杂项收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl杂项收入.TabIndex = 37
        Me.lbl杂项收入.Text = "杂项收入"
        '
        'num产业利润
        '
        Me.num产业利润.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num产业利润.Location = New System.Drawing.Point(759, 70)
        Me.num产业利润.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num产业利润.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num产业利润.Name = "num产业利润"
        Me.num产业利润.Size = New System.Drawing.Size(136, 21)
        Me.num产业利润.TabIndex = 36
        Me.num产业利润.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num产业利润.ThousandsSeparator = True
        Me.num产业利润.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl产业利润
        '
        Me.lbl产业利润.AutoSize = True
        Me.lbl产业利润.Location = New System.Drawing.Point(705, 74)
        Me.lbl产业利润.Name = "lbl产业利润"
        Me.lbl产业利润.Size = New System.Drawing.Size(53, 12)
        Me.lbl产业利润.TabIndex = 35
        Me.lbl产业利润.Text = "产业利润"
        '
        'num车站收入
        '
        Me.num车站收入.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num车站收入.Location = New System.Drawing.Point(759, 48)
        Me.num车站收入.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num车站收入.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num车站收入.Name = "num车站收入"
        Me.num车站收入.Size = New System.Drawing.Size(136, 21)
        Me.num车站收入.TabIndex = 34
        Me.num车站收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num车站收入.ThousandsSeparator = True
        Me.num车站收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl车站收入
        '
        Me.lbl车站收入.AutoSize = True
        Me.lbl车站收入.Location = New System.Drawing.Point(705, 52)
        Me.lbl车站收入.Name = "lbl车站收入"
        Me.lbl车站收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl车站收入.TabIndex = 33
        Me.lbl车站收入.Text = "车站收入"
        '
        'num货运收入
        '
        Me.num货运收入.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num货运收入.Location = New System.Drawing.Point(759, 26)
        Me.num货运收入.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num货运收入.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num货运收入.Name = "num货运收入"
        Me.num货运收入.Size = New System.Drawing.Size(136, 21)
        Me.num货运收入.TabIndex = 32
        Me.num货运收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num货运收入.ThousandsSeparator = True
        Me.num货运收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl货运收入
        '
        Me.lbl货运收入.AutoSize = True
        Me.lbl货运收入.Location = New System.Drawing.Point(705, 30)
        Me.lbl货运收入.Name = "lbl货运收入"
        Me.lbl货运收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl货运收入.TabIndex = 31
        Me.lbl货运收入.Text = "货运收入"
        '
        'num客运收入
        '
        Me.num客运收入.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num客运收入.Location = New System.Drawing.Point(759, 4)
        Me.num客运收入.Maximum = New Decimal(New Integer() {-1530494977, 232830, 0, 0})
        Me.num客运收入.Minimum = New Decimal(New Integer() {-1530494977, 232830, 0, -2147483648})
        Me.num客运收入.Name = "num客运收入"
        Me.num客运收入.Size = New System.Drawing.Size(136, 21)
        Me.num客运收入.TabIndex = 30
        Me.num客运收入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num客运收入.ThousandsSeparator = True
        Me.num客运收入.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl客运收入
        '
        Me.lbl客运收入.AutoSize = True
        Me.lbl客运收入.Location = New System.Drawing.Point(705, 8)
        Me.lbl客运收入.Name = "lbl客运收入"
        Me.lbl客运收入.Size = New System.Drawing.Size(53, 12)
        Me.lbl客运收入.TabIndex = 29
        Me.lbl客运收入.Text = "客运收入"
        '
        'num公众声望
        '
        Me.num公众声望.Location = New System.Drawing.Point(184, 26)
        Me.num公众声望.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.num公众声望.Minimum = New Decimal(New Integer() {50000, 0, 0, -2147483648})
        Me.num公众声望.Name = "num公众声望"
        Me.num公众声望.Size = New System.Drawing.Size(64, 21)
        Me.num公众声望.TabIndex = 5
        Me.num公众声望.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num公众声望.ThousandsSeparator = True
        Me.num公众声望.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl公众声望
        '
        Me.lbl公众声望.AutoSize = True
        Me.lbl公众声望.Location = New System.Drawing.Point(130, 30)
        Me.lbl公众声望.Name = "lbl公众声望"
        Me.lbl公众声望.Size = New System.Drawing.Size(53, 12)
        Me.lbl公众声望.TabIndex = 4
        Me.lbl公众声望.Text = "公众声望"
        '
        'num双轨数量
        '
        Me.num双轨数量.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num双轨数量.Location = New System.Drawing.Point(625, 70)
        Me.num双轨数量.Maximum = New Decimal(New Integer() {250000, 0, 0, 0})
        Me.num双轨数量.Name = "num双轨数量"
        Me.num双轨数量.Size = New System.Drawing.Size(64, 21)
        Me.num双轨数量.TabIndex = 26
        Me.num双轨数量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num双轨数量.ThousandsSeparator = True
        Me.num双轨数量.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl双轨数量
        '
        Me.lbl双轨数量.AutoSize = True
        Me.lbl双轨数量.Location = New System.Drawing.Point(571, 74)
        Me.lbl双轨数量.Name = "lbl双轨数量"
        Me.lbl双轨数量.Size = New System.Drawing.Size(53, 12)
        Me.lbl双轨数量.TabIndex = 25
        Me.lbl双轨数量.Text = "双轨数量"
        '
        'num平均速度
        '
        Me.num平均速度.Location = New System.Drawing.Point(625, 92)
        Me.num平均速度.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num平均速度.Name = "num平均速度"
        Me.num平均速度.Size = New System.Drawing.Size(58, 21)
        Me.num平均速度.TabIndex = 28
        Me.num平均速度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num平均速度.ThousandsSeparator = True
        Me.num平均速度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl平均速度
        '
        Me.lbl平均速度.AutoSize = True
        Me.lbl平均速度.Location = New System.Drawing.Point(571, 96)
        Me.lbl平均速度.Name = "lbl平均速度"
        Me.lbl平均速度.Size = New System.Drawing.Size(53, 12)
        Me.lbl平均速度.TabIndex = 27
        Me.lbl平均速度.Text = "平均速度"
        '
        'num单轨数量
        '
        Me.num单轨数量.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num单轨数量.Location = New System.Drawing.Point(625, 48)
        Me.num单轨数量.Maximum = New Decimal(New Integer() {250000, 0, 0, 0})
        Me.num单轨数量.Name = "num单轨数量"
        Me.num单轨数量.Size = New System.Drawing.Size(64, 21)
        Me.num单轨数量.TabIndex = 24
        Me.num单轨数量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num单轨数量.ThousandsSeparator = True
        Me.num单轨数量.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl单轨数量
        '
        Me.lbl单轨数量.AutoSize = True
        Me.lbl单轨数量.Location = New System.Drawing.Point(571, 52)
        Me.lbl单轨数量.Name = "lbl单轨数量"
        Me.lbl单轨数量.Size = New System.Drawing.Size(53, 12)
        Me.lbl单轨数量.TabIndex = 23
        Me.lbl单轨数量.Text = "单轨数量"
        '
        'num运载里程
        '
        Me.num运载里程.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num运载里程.Location = New System.Drawing.Point(625, 26)
        Me.num运载里程.Maximum = New Decimal(New Integer() {5000000, 0, 0, 0})
        Me.num运载里程.Name = "num运载里程"
        Me.num运载里程.Size = New System.Drawing.Size(76, 21)
        Me.num运载里程.TabIndex = 22
        Me.num运载里程.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num运载里程.ThousandsSeparator = True
        Me.num运载里程.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl运载里程
        '
        Me.lbl运载里程.AutoSize = True
        Me.lbl运载里程.Location = New System.Drawing.Point(571, 30)
        Me.lbl运载里程.Name = "lbl运载里程"
        Me.lbl运载里程.Size = New System.Drawing.Size(53, 12)
        Me.lbl运载里程.TabIndex = 21
        Me.lbl运载里程.Text = "运载里程"
        '
        'num货物运载
        '
        Me.num货物运载.Location = New System.Drawing.Point(625, 4)
        Me.num货物运载.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num货物运载.Name = "num货物运载"
        Me.num货物运载.Size = New System.Drawing.Size(58, 21)
        Me.num货物运载.TabIndex = 20
        Me.num货物运载.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num货物运载.ThousandsSeparator = True
        Me.num货物运载.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl货物运载
        '
        Me.lbl货物运载.AutoSize = True
        Me.lbl货物运载.Location = New System.Drawing.Point(571, 8)
        Me.lbl货物运载.Name = "lbl货物运载"
        Me.lbl货物运载.Size = New System.Drawing.Size(53, 12)
        Me.lbl货物运载.TabIndex = 19
        Me.lbl货物运载.Text = "货物运载"
        '
        'lvw奖励
        '
        Me.lvw奖励.FullRowSelect = True
        Me.lvw奖励.GridLines = True
        Me.lvw奖励.HideSelection = False
        Me.lvw奖励.Location = New System.Drawing.Point(262, 4)
        Me.lvw奖励.MultiSelect = False
        Me.lvw奖励.Name = "lvw奖励"
        Me.lvw奖励.Size = New System.Drawing.Size(305, 175)
        Me.lvw奖励.TabIndex = 18
        Me.lvw奖励.UseCompatibleStateImageBehavior = False
        Me.lvw奖励.View = System.Windows.Forms.View.Details
        '
        'cbo应聘Ⅱ
        '
        Me.cbo应聘Ⅱ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo应聘Ⅱ.FormattingEnabled = True
        Me.cbo应聘Ⅱ.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "#18：", "#19：", "#20：", "#21：", "#22：", "#23：", "#24：", "#25：", "#26：", "#27：", "#28：", "#29：", "#30：", "#31：", "#32：", "#33：", "#34：", "#35：", "#36：", "#37：", "#38：", "#39：", "N/A"})
        Me.cbo应聘Ⅱ.Location = New System.Drawing.Point(64, 136)
        Me.cbo应聘Ⅱ.Name = "cbo应聘Ⅱ"
        Me.cbo应聘Ⅱ.Size = New System.Drawing.Size(184, 20)
        Me.cbo应聘Ⅱ.TabIndex = 17
        Me.cbo应聘Ⅱ.Value = -1
        '
        'lbl应聘Ⅱ
        '
        Me.lbl应聘Ⅱ.AutoSize = True
        Me.lbl应聘Ⅱ.Location = New System.Drawing.Point(22, 140)
        Me.lbl应聘Ⅱ.Name = "lbl应聘Ⅱ"
        Me.lbl应聘Ⅱ.Size = New System.Drawing.Size(41, 12)
        Me.lbl应聘Ⅱ.TabIndex = 16
        Me.lbl应聘Ⅱ.Text = "应聘Ⅱ"
        '
        'cbo应聘Ⅰ
        '
        Me.cbo应聘Ⅰ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo应聘Ⅰ.FormattingEnabled = True
        Me.cbo应聘Ⅰ.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "#18：", "#19：", "#20：", "#21：", "#22：", "#23：", "#24：", "#25：", "#26：", "#27：", "#28：", "#29：", "#30：", "#31：", "#32：", "#33：", "#34：", "#35：", "#36：", "#37：", "#38：", "#39：", "N/A"})
        Me.cbo应聘Ⅰ.Location = New System.Drawing.Point(64, 114)
        Me.cbo应聘Ⅰ.Name = "cbo应聘Ⅰ"
        Me.cbo应聘Ⅰ.Size = New System.Drawing.Size(184, 20)
        Me.cbo应聘Ⅰ.TabIndex = 15
        Me.cbo应聘Ⅰ.Value = -1
        '
        'lbl应聘Ⅰ
        '
        Me.lbl应聘Ⅰ.AutoSize = True
        Me.lbl应聘Ⅰ.Location = New System.Drawing.Point(22, 118)
        Me.lbl应聘Ⅰ.Name = "lbl应聘Ⅰ"
        Me.lbl应聘Ⅰ.Size = New System.Drawing.Size(41, 12)
        Me.lbl应聘Ⅰ.TabIndex = 14
        Me.lbl应聘Ⅰ.Text = "应聘Ⅰ"
        '
        'cbo经理
        '
        Me.cbo经理.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo经理.FormattingEnabled = True
        Me.cbo经理.Items.AddRange(New Object() {"#0：", "#1：", "#2：", "#3：", "#4：", "#5：", "#6：", "#7：", "#8：", "#9：", "#10：", "#11：", "#12：", "#13：", "#14：", "#15：", "#16：", "#17：", "#18：", "#19：", "#20：", "#21：", "#22：", "#23：", "#24：", "#25：", "#26：", "#27：", "#28：", "#29：", "#30：", "#31：", "#32：", "#33：", "#34：", "#35：", "#36：", "#37：", "#38：", "#39：", "N/A"})
        Me.cbo经理.Location = New System.Drawing.Point(64, 92)
        Me.cbo经理.Name = "cbo经理"
        Me.cbo经理.Size = New System.Drawing.Size(184, 20)
        Me.cbo经理.TabIndex = 13
        Me.cbo经理.Value = -1
        '
        'lbl经理
        '
        Me.lbl经理.AutoSize = True
        Me.lbl经理.Location = New System.Drawing.Point(34, 96)
        Me.lbl经理.Name = "lbl经理"
        Me.lbl经理.Size = New System.Drawing.Size(29, 12)
        Me.lbl经理.TabIndex = 12
        Me.lbl经理.Text = "经理"
        '
        'num口碑
        '
        Me.num口碑.Location = New System.Drawing.Point(202, 70)
        Me.num口碑.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.num口碑.Name = "num口碑"
        Me.num口碑.Size = New System.Drawing.Size(46, 21)
        Me.num口碑.TabIndex = 11
        Me.num口碑.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num口碑.ThousandsSeparator = True
        Me.num口碑.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl口碑
        '
        Me.lbl口碑.AutoSize = True
        Me.lbl口碑.Location = New System.Drawing.Point(172, 74)
        Me.lbl口碑.Name = "lbl口碑"
        Me.lbl口碑.Size = New System.Drawing.Size(29, 12)
        Me.lbl口碑.TabIndex = 10
        Me.lbl口碑.Text = "口碑"
        '
        'num薪水
        '
        Me.num薪水.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num薪水.Location = New System.Drawing.Point(46, 70)
        Me.num薪水.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.num薪水.Name = "num薪水"
        Me.num薪水.Size = New System.Drawing.Size(100, 21)
        Me.num薪水.TabIndex = 9
        Me.num薪水.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num薪水.ThousandsSeparator = True
        Me.num薪水.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl薪水
        '
        Me.lbl薪水.AutoSize = True
        Me.lbl薪水.Location = New System.Drawing.Point(16, 74)
        Me.lbl薪水.Name = "lbl薪水"
        Me.lbl薪水.Size = New System.Drawing.Size(29, 12)
        Me.lbl薪水.TabIndex = 8
        Me.lbl薪水.Text = "薪水"
        '
        'lbl董事长
        '
        Me.lbl董事长.AutoSize = True
        Me.lbl董事长.Location = New System.Drawing.Point(4, 52)
        Me.lbl董事长.Name = "lbl董事长"
        Me.lbl董事长.Size = New System.Drawing.Size(41, 12)
        Me.lbl董事长.TabIndex = 6
        Me.lbl董事长.Text = "董事长"
        '
        'cbo董事长
        '
        Me.cbo董事长.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo董事长.FormattingEnabled = True
        Me.cbo董事长.Location = New System.Drawing.Point(46, 48)
        Me.cbo董事长.Name = "cbo董事长"
        Me.cbo董事长.Size = New System.Drawing.Size(202, 20)
        Me.cbo董事长.TabIndex = 7
        Me.cbo董事长.Value = -1
        '
        'num创建年份
        '
        Me.num创建年份.Location = New System.Drawing.Point(58, 26)
        Me.num创建年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num创建年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
    End Sub

End Class
