Partial Class frmMain
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnu = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.sep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolCategory = New System.Windows.Forms.ToolStrip()
        Me.ddbVer = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ver0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ver1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ver2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.category0 = New System.Windows.Forms.ToolStripButton()
        Me.category1 = New System.Windows.Forms.ToolStripButton()
        Me.tool0 = New System.Windows.Forms.ToolStripButton()
        Me.tool1 = New System.Windows.Forms.ToolStripButton()
        Me.tool2 = New System.Windows.Forms.ToolStripButton()
        Me.tool3 = New System.Windows.Forms.ToolStripButton()
        Me.tool4 = New System.Windows.Forms.ToolStripButton()
        Me.tool5 = New System.Windows.Forms.ToolStripButton()
        Me.tool6 = New System.Windows.Forms.ToolStripButton()
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tool10 = New System.Windows.Forms.ToolStripButton()
        Me.tool11 = New System.Windows.Forms.ToolStripButton()
        Me.tool12 = New System.Windows.Forms.ToolStripButton()
        Me.tool13 = New System.Windows.Forms.ToolStripButton()
        Me.tool14 = New System.Windows.Forms.ToolStripButton()
        Me.tool15 = New System.Windows.Forms.ToolStripButton()
        Me.tool16 = New System.Windows.Forms.ToolStripButton()
        Me.sta = New System.Windows.Forms.StatusStrip()
        Me.btnExe = New System.Windows.Forms.ToolStripButton()
        Me.lblAddr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ddbImp = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ImpFromCfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpFromExe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ddbExp = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExpToCfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.flp0 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grp常规 = New System.Windows.Forms.GroupBox()
        Me.lbl最大开始年份 = New System.Windows.Forms.Label()
        Me.lbl最小开始年份 = New System.Windows.Forms.Label()
        Me.lbl默认开始年份 = New System.Windows.Forms.Label()
        Me.num最大开始年份 = New RT2_Editor.myNumericUpDown()
        Me.num最小开始年份 = New RT2_Editor.myNumericUpDown()
        Me.num默认开始年份 = New RT2_Editor.myNumericUpDown()
        Me.chk战役地图 = New RT2_Editor.myCheckBox()
        Me.txt尺寸 = New System.Windows.Forms.TextBox()
        Me.txt描述 = New System.Windows.Forms.TextBox()
        Me.txt地图 = New System.Windows.Forms.TextBox()
        Me.grp一般限制 = New System.Windows.Forms.GroupBox()
        Me.lvw一般限制 = New RT2_Editor.myListView()
        Me.grp特殊限制 = New System.Windows.Forms.GroupBox()
        Me.lvw特殊限制 = New RT2_Editor.myListView()
        Me.grp强盗 = New System.Windows.Forms.GroupBox()
        Me.lvw强盗 = New RT2_Editor.myListView()
        Me.num总抢劫程度 = New RT2_Editor.myNumericUpDown()
        Me.lbl总抢劫程度 = New System.Windows.Forms.Label()
        Me.grp地区性 = New System.Windows.Forms.GroupBox()
        Me.cbo客运 = New RT2_Editor.myComboBox()
        Me.lbl客运 = New System.Windows.Forms.Label()
        Me.cbo电力费用 = New RT2_Editor.myComboBox()
        Me.lbl电力费用 = New System.Windows.Forms.Label()
        Me.cbo柴油费用 = New RT2_Editor.myComboBox()
        Me.lbl柴油费用 = New System.Windows.Forms.Label()
        Me.cbo蒸汽费用 = New RT2_Editor.myComboBox()
        Me.lbl蒸汽费用 = New System.Windows.Forms.Label()
        Me.grp经济 = New System.Windows.Forms.GroupBox()
        Me.num年均增长速度 = New RT2_Editor.myNumericUpDown()
        Me.lbl年均增长速度 = New System.Windows.Forms.Label()
        Me.num初始经济水平 = New RT2_Editor.myNumericUpDown()
        Me.lbl初始经济水平 = New System.Windows.Forms.Label()
        Me.grp电脑AI = New System.Windows.Forms.GroupBox()
        Me.cbo红利支出股票回购 = New RT2_Editor.myComboBox()
        Me.lbl红利支出股票回购 = New System.Windows.Forms.Label()
        Me.cbo铁路扩张 = New RT2_Editor.myComboBox()
        Me.lbl铁路扩张 = New System.Windows.Forms.Label()
        Me.flp3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grp其他 = New System.Windows.Forms.GroupBox()
        Me.chk车站设施无视年代 = New RT2_Editor.myCheckBox()
        Me.chk产业建筑供给增加 = New RT2_Editor.myCheckBox()
        Me.chk机车速度翻倍 = New RT2_Editor.myCheckBox()
        Me.chk可购买全部机车 = New RT2_Editor.myCheckBox()
        Me.chk可铺设全部铁轨 = New RT2_Editor.myCheckBox()
        Me.flp2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grp战役 = New System.Windows.Forms.GroupBox()
        Me.cbo战役包 = New RT2_Editor.myComboBox()
        Me.lbl战役包 = New System.Windows.Forms.Label()
        Me.cbo当前战役 = New RT2_Editor.myComboBox()
        Me.lbl当前战役 = New System.Windows.Forms.Label()
        Me.lvw战役 = New RT2_Editor.myListView()
        Me.cbo战役难度 = New RT2_Editor.myComboBox()
        Me.lbl战役难度 = New System.Windows.Forms.Label()
        Me.flp1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grp任务设定 = New System.Windows.Forms.GroupBox()
        Me.chk沙盒模式 = New RT2_Editor.myCheckBox()
        Me.cbo电脑收入 = New RT2_Editor.myComboBox()
        Me.lbl电脑收入 = New System.Windows.Forms.Label()
        Me.cbo真人收入 = New RT2_Editor.myComboBox()
        Me.lbl真人收入 = New System.Windows.Forms.Label()
        Me.cbo产业模式 = New RT2_Editor.myComboBox()
        Me.lbl产业模式 = New System.Windows.Forms.Label()
        Me.cbo财务模式 = New RT2_Editor.myComboBox()
        Me.lbl财务模式 = New System.Windows.Forms.Label()
        Me.cbo剧情难度 = New RT2_Editor.myComboBox()
        Me.lbl剧情难度 = New System.Windows.Forms.Label()
        Me.num设定开始年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl设定开始年份 = New System.Windows.Forms.Label()
        Me.txt剧情地图 = New System.Windows.Forms.TextBox()
        Me.grp登场玩家 = New System.Windows.Forms.GroupBox()
        Me.lvw玩家 = New RT2_Editor.myListView()
        Me.num玩家数 = New RT2_Editor.myNumericUpDown()
        Me.lbl玩家数 = New System.Windows.Forms.Label()
        Me.grp登场公司 = New System.Windows.Forms.GroupBox()
        Me.lvw公司 = New RT2_Editor.myListView()
        Me.num公司数 = New RT2_Editor.myNumericUpDown()
        Me.lbl公司数 = New System.Windows.Forms.Label()
        Me.grp游戏进行 = New System.Windows.Forms.GroupBox()
        Me.cbo经济状况 = New RT2_Editor.myComboBox()
        Me.lbl经济状况 = New System.Windows.Forms.Label()
        Me.num当前分 = New RT2_Editor.myNumericUpDown()
        Me.num当前时 = New RT2_Editor.myNumericUpDown()
        Me.num当前日 = New RT2_Editor.myNumericUpDown()
        Me.num当前月 = New RT2_Editor.myNumericUpDown()
        Me.num当前年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl当前时间 = New System.Windows.Forms.Label()
        Me.num开始分 = New RT2_Editor.myNumericUpDown()
        Me.num开始时 = New RT2_Editor.myNumericUpDown()
        Me.num开始日 = New RT2_Editor.myNumericUpDown()
        Me.num开始月 = New RT2_Editor.myNumericUpDown()
        Me.num开始年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl开始时间 = New System.Windows.Forms.Label()
        Me.cbo控制玩家 = New RT2_Editor.myComboBox()
        Me.lbl控制玩家 = New System.Windows.Forms.Label()
        Me.toolGeneral = New System.Windows.Forms.ToolStrip()
        Me.general0 = New System.Windows.Forms.ToolStripButton()
        Me.general1 = New System.Windows.Forms.ToolStripButton()
        Me.general2 = New System.Windows.Forms.ToolStripButton()
        Me.general3 = New System.Windows.Forms.ToolStripButton()
        Me.tab = New System.Windows.Forms.TabControl()
        Me.tp0 = New System.Windows.Forms.TabPage()
        Me.toolObject = New System.Windows.Forms.ToolStrip()
        Me.tool7 = New System.Windows.Forms.ToolStripButton()
        Me.tool8 = New System.Windows.Forms.ToolStripButton()
        Me.tool9 = New System.Windows.Forms.ToolStripButton()
        Me.tool17 = New System.Windows.Forms.ToolStripButton()
        Me.pnl0 = New System.Windows.Forms.Panel()
        Me.lvw持股 = New RT2_Editor.myListView()
        Me.lbl公司 = New System.Windows.Forms.Label()
        Me.txt姓名 = New System.Windows.Forms.TextBox()
        Me.lbl原型 = New System.Windows.Forms.Label()
        Me.txt玩家描述 = New System.Windows.Forms.TextBox()
        Me.chk可换 = New RT2_Editor.myCheckBox()
        Me.cbo肖像 = New RT2_Editor.myComboBox()
        Me.chk真人 = New RT2_Editor.myCheckBox()
        Me.lbl声望 = New System.Windows.Forms.Label()
        Me.chk电脑 = New RT2_Editor.myCheckBox()
        Me.num声望 = New RT2_Editor.myNumericUpDown()
        Me.chk备选 = New RT2_Editor.myCheckBox()
        Me.cbo任职公司 = New RT2_Editor.myComboBox()
        Me.cbo原型 = New RT2_Editor.myComboBox()
        Me.lbl玩家现金 = New System.Windows.Forms.Label()
        Me.num玩家现金 = New RT2_Editor.myNumericUpDown()
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.split = New System.Windows.Forms.SplitContainer()
        Me.lvw = New RT2_Editor.myListView()
        Me.pnlEditor = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnl17 = New System.Windows.Forms.Panel()
        Me.num产业建筑价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl产业建筑价格 = New System.Windows.Forms.Label()
        Me.cbo产业类型 = New RT2_Editor.myComboBox()
        Me.lbl产业类型 = New System.Windows.Forms.Label()
        Me.pnl16 = New System.Windows.Forms.Panel()
        Me.lvw产业链 = New RT2_Editor.myListView()
        Me.chk可收购 = New RT2_Editor.myCheckBox()
        Me.num产业登场年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl产业登场年份 = New System.Windows.Forms.Label()
        Me.chk产业禁用 = New RT2_Editor.myCheckBox()
        Me.txt产业名称 = New System.Windows.Forms.TextBox()
        Me.pnl15 = New System.Windows.Forms.Panel()
        Me.num空重 = New RT2_Editor.myNumericUpDown()
        Me.lbl空重 = New System.Windows.Forms.Label()
        Me.num载货重量 = New RT2_Editor.myNumericUpDown()
        Me.lbl载货重量 = New System.Windows.Forms.Label()
        Me.num车厢淘汰年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl车厢淘汰年份 = New System.Windows.Forms.Label()
        Me.num车厢登场年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl车厢登场年份 = New System.Windows.Forms.Label()
        Me.cbo车厢类型货物 = New RT2_Editor.myComboBox()
        Me.lbl车厢类型货物 = New System.Windows.Forms.Label()
        Me.cbo车厢类型机车 = New RT2_Editor.myComboBox()
        Me.lbl车厢类型机车 = New System.Windows.Forms.Label()
        Me.cbo车厢类型 = New RT2_Editor.myComboBox()
        Me.lbl车厢类型 = New System.Windows.Forms.Label()
        Me.pnl14 = New System.Windows.Forms.Panel()
        Me.chk货物登场 = New RT2_Editor.myCheckBox()
        Me.num每住宅需求 = New RT2_Editor.myNumericUpDown()
        Me.lbl每住宅需求 = New System.Windows.Forms.Label()
        Me.num运输损耗 = New RT2_Editor.myNumericUpDown()
        Me.lbl运输损耗 = New System.Windows.Forms.Label()
        Me.cbo储存设施 = New RT2_Editor.myComboBox()
        Me.lbl储存设施 = New System.Windows.Forms.Label()
        Me.num交付时限 = New RT2_Editor.myNumericUpDown()
        Me.lbl交付时限 = New System.Windows.Forms.Label()
        Me.num货物价值 = New RT2_Editor.myNumericUpDown()
        Me.lbl货物价值 = New System.Windows.Forms.Label()
        Me.num城镇拒收年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl城镇拒收年份 = New System.Windows.Forms.Label()
        Me.num城市拒收年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl城市拒收年份 = New System.Windows.Forms.Label()
        Me.num货物登场年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl货物登场年份 = New System.Windows.Forms.Label()
        Me.txt货物名称 = New System.Windows.Forms.TextBox()
        Me.pnl13 = New System.Windows.Forms.Panel()
        Me.num坡度影响 = New RT2_Editor.myNumericUpDown()
        Me.lbl坡度影响 = New System.Windows.Forms.Label()
        Me.cbo跟车厢 = New RT2_Editor.myComboBox()
        Me.lbl跟车厢 = New System.Windows.Forms.Label()
        Me.cbo机车厢 = New RT2_Editor.myComboBox()
        Me.lbl机车厢 = New System.Windows.Forms.Label()
        Me.chk有跟车 = New RT2_Editor.myCheckBox()
        Me.num可靠性 = New RT2_Editor.myNumericUpDown()
        Me.lbl可靠性 = New System.Windows.Forms.Label()
        Me.num加速时间 = New RT2_Editor.myNumericUpDown()
        Me.lbl加速时间 = New System.Windows.Forms.Label()
        Me.num载重性能 = New RT2_Editor.myNumericUpDown()
        Me.lbl载重性能 = New System.Windows.Forms.Label()
        Me.num牵引力 = New RT2_Editor.myNumericUpDown()
        Me.lbl牵引力 = New System.Windows.Forms.Label()
        Me.num最大速度 = New RT2_Editor.myNumericUpDown()
        Me.lbl最大速度 = New System.Windows.Forms.Label()
        Me.num燃料 = New RT2_Editor.myNumericUpDown()
        Me.lbl燃料 = New System.Windows.Forms.Label()
        Me.num保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl保养 = New System.Windows.Forms.Label()
        Me.num机车价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl机车价格 = New System.Windows.Forms.Label()
        Me.cbo动力 = New RT2_Editor.myComboBox()
        Me.lbl动力 = New System.Windows.Forms.Label()
        Me.chk世界 = New RT2_Editor.myCheckBox()
        Me.chk欧洲 = New RT2_Editor.myCheckBox()
        Me.chk北美 = New RT2_Editor.myCheckBox()
        Me.num机车淘汰年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl机车淘汰年份 = New System.Windows.Forms.Label()
        Me.num机车登场年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl机车登场年份 = New System.Windows.Forms.Label()
        Me.chk机车可买 = New RT2_Editor.myCheckBox()
        Me.chk机车登场 = New RT2_Editor.myCheckBox()
        Me.txt机车名称 = New System.Windows.Forms.TextBox()
        Me.pnl12 = New System.Windows.Forms.Panel()
        Me.num设施价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl设施价格 = New System.Windows.Forms.Label()
        Me.num设施淘汰年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl设施淘汰年份 = New System.Windows.Forms.Label()
        Me.num设施登场年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl设施登场年份 = New System.Windows.Forms.Label()
        Me.chk设施登场 = New RT2_Editor.myCheckBox()
        Me.txt设施描述 = New System.Windows.Forms.TextBox()
        Me.txt设施名称 = New System.Windows.Forms.TextBox()
        Me.pnl11 = New System.Windows.Forms.Panel()
        Me.lvw经理奖励 = New RT2_Editor.myListView()
        Me.num经理薪水 = New RT2_Editor.myNumericUpDown()
        Me.lbl经理薪水 = New System.Windows.Forms.Label()
        Me.txt经理描述 = New System.Windows.Forms.TextBox()
        Me.chk经理登场 = New RT2_Editor.myCheckBox()
        Me.cbo经理肖像 = New RT2_Editor.myComboBox()
        Me.txt经理名 = New System.Windows.Forms.TextBox()
        Me.pnl10 = New System.Windows.Forms.Panel()
        Me.cbo默认地图 = New RT2_Editor.myComboBox()
        Me.lbl默认地图 = New System.Windows.Forms.Label()
        Me.num投资产业 = New RT2_Editor.myNumericUpDown()
        Me.lbl投资产业 = New System.Windows.Forms.Label()
        Me.num扩张版图 = New RT2_Editor.myNumericUpDown()
        Me.lbl扩张版图 = New System.Windows.Forms.Label()
        Me.num发行债券 = New RT2_Editor.myNumericUpDown()
        Me.lbl发行债券 = New System.Windows.Forms.Label()
        Me.num战略持股 = New RT2_Editor.myNumericUpDown()
        Me.lbl战略持股 = New System.Windows.Forms.Label()
        Me.num卖空股票 = New RT2_Editor.myNumericUpDown()
        Me.lbl卖空股票 = New System.Windows.Forms.Label()
        Me.num买空股票 = New RT2_Editor.myNumericUpDown()
        Me.lbl买空股票 = New System.Windows.Forms.Label()
        Me.num开设公司 = New RT2_Editor.myNumericUpDown()
        Me.lbl开设公司 = New System.Windows.Forms.Label()
        Me.chk董事长登场 = New RT2_Editor.myCheckBox()
        Me.cbo董事长肖像 = New RT2_Editor.myComboBox()
        Me.txt董事长描述 = New System.Windows.Forms.TextBox()
        Me.txt董事长名 = New System.Windows.Forms.TextBox()
        Me.pnl9 = New System.Windows.Forms.Panel()
        Me.num铺设权价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl铺设权价格 = New System.Windows.Forms.Label()
        Me.chk铺设权可买性 = New RT2_Editor.myCheckBox()
        Me.chk默认铺设权 = New RT2_Editor.myCheckBox()
        Me.num通行权价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl通行权价格 = New System.Windows.Forms.Label()
        Me.chk通行权可买性 = New RT2_Editor.myCheckBox()
        Me.chk默认通行权 = New RT2_Editor.myCheckBox()
        Me.chk单买权利 = New RT2_Editor.myCheckBox()
        Me.chk边界可见 = New RT2_Editor.myCheckBox()
        Me.num默认声望 = New RT2_Editor.myNumericUpDown()
        Me.lbl默认声望 = New System.Windows.Forms.Label()
        Me.txt领土名称 = New System.Windows.Forms.TextBox()
        Me.pnl6 = New System.Windows.Forms.Panel()
        Me.cbo对应车站 = New RT2_Editor.myComboBox()
        Me.lbl车站 = New System.Windows.Forms.Label()
        Me.lvw经营 = New RT2_Editor.myListView()
        Me.num去年赢利 = New RT2_Editor.myNumericUpDown()
        Me.lbl去年赢利 = New System.Windows.Forms.Label()
        Me.num赢利能力 = New RT2_Editor.myNumericUpDown()
        Me.lbl赢利能力 = New System.Windows.Forms.Label()
        Me.num投资额 = New RT2_Editor.myNumericUpDown()
        Me.lbl投资额 = New System.Windows.Forms.Label()
        Me.num出现年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl出现年份 = New System.Windows.Forms.Label()
        Me.cbo拥有者 = New RT2_Editor.myComboBox()
        Me.lbl拥有者 = New System.Windows.Forms.Label()
        Me.cbo坐落地 = New RT2_Editor.myComboBox()
        Me.lbl坐落地 = New System.Windows.Forms.Label()
        Me.cbo产业建筑 = New RT2_Editor.myComboBox()
        Me.lbl产业建筑 = New System.Windows.Forms.Label()
        Me.pnl5 = New System.Windows.Forms.Panel()
        Me.cbo资源 = New RT2_Editor.myComboBox()
        Me.lbl资源 = New System.Windows.Forms.Label()
        Me.cbo下一车厢 = New RT2_Editor.myComboBox()
        Me.lbl下一车厢 = New System.Windows.Forms.Label()
        Me.cbo上一车厢 = New RT2_Editor.myComboBox()
        Me.lbl上一车厢 = New System.Windows.Forms.Label()
        Me.cbo所属火车 = New RT2_Editor.myComboBox()
        Me.lbl所属火车 = New System.Windows.Forms.Label()
        Me.cbo火车车厢货物 = New RT2_Editor.myComboBox()
        Me.lbl火车车厢货物 = New System.Windows.Forms.Label()
        Me.cbo火车车厢跟车 = New RT2_Editor.myComboBox()
        Me.lbl火车车厢跟车 = New System.Windows.Forms.Label()
        Me.cbo火车车厢机车 = New RT2_Editor.myComboBox()
        Me.lbl火车车厢机车 = New System.Windows.Forms.Label()
        Me.cbo火车车厢类型 = New RT2_Editor.myComboBox()
        Me.lbl火车车厢类型 = New System.Windows.Forms.Label()
        Me.pnl4 = New System.Windows.Forms.Panel()
        Me.cbo机车 = New RT2_Editor.myComboBox()
        Me.lbl机车 = New System.Windows.Forms.Label()
        Me.lvw货物 = New RT2_Editor.myListView()
        Me.num火车燃料费用 = New RT2_Editor.myNumericUpDown()
        Me.lbl火车燃料费用 = New System.Windows.Forms.Label()
        Me.num火车车厢保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl火车车厢保养 = New System.Windows.Forms.Label()
        Me.num火车机车保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl火车机车保养 = New System.Windows.Forms.Label()
        Me.num收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl收入 = New System.Windows.Forms.Label()
        Me.chk没电 = New RT2_Editor.myCheckBox()
        Me.chk被劫 = New RT2_Editor.myCheckBox()
        Me.chk故障 = New RT2_Editor.myCheckBox()
        Me.chk撞毁 = New RT2_Editor.myCheckBox()
        Me.num油门 = New RT2_Editor.myNumericUpDown()
        Me.lbl油门 = New System.Windows.Forms.Label()
        Me.num水 = New RT2_Editor.myNumericUpDown()
        Me.lbl水 = New System.Windows.Forms.Label()
        Me.num油 = New RT2_Editor.myNumericUpDown()
        Me.lbl油 = New System.Windows.Forms.Label()
        Me.num沙 = New RT2_Editor.myNumericUpDown()
        Me.lbl沙 = New System.Windows.Forms.Label()
        Me.num速度 = New RT2_Editor.myNumericUpDown()
        Me.lbl速度 = New System.Windows.Forms.Label()
        Me.num购置年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl购置年份 = New System.Windows.Forms.Label()
        Me.cbo始发站 = New RT2_Editor.myComboBox()
        Me.lbl始发站 = New System.Windows.Forms.Label()
        Me.cbo火车所属公司 = New RT2_Editor.myComboBox()
        Me.lbl火车所属公司 = New System.Windows.Forms.Label()
        Me.txt火车名称 = New System.Windows.Forms.TextBox()
        Me.pnl3 = New System.Windows.Forms.Panel()
        Me.cbo车站产业建筑 = New RT2_Editor.myComboBox()
        Me.lbl车站产业建筑 = New System.Windows.Forms.Label()
        Me.lbl连接城市 = New System.Windows.Forms.Label()
        Me.lbl所属公司 = New System.Windows.Forms.Label()
        Me.lvw供需 = New RT2_Editor.myListView()
        Me.lvw设施 = New RT2_Editor.myListView()
        Me.num进货收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl进货收入 = New System.Windows.Forms.Label()
        Me.num出货收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl出货收入 = New System.Windows.Forms.Label()
        Me.num车站进货 = New RT2_Editor.myNumericUpDown()
        Me.lbl车站进货 = New System.Windows.Forms.Label()
        Me.num车站出货 = New RT2_Editor.myNumericUpDown()
        Me.lbl车站出货 = New System.Windows.Forms.Label()
        Me.num产量 = New RT2_Editor.myNumericUpDown()
        Me.lbl产量 = New System.Windows.Forms.Label()
        Me.chk到访 = New RT2_Editor.myCheckBox()
        Me.cbo尺寸 = New RT2_Editor.myComboBox()
        Me.lbl尺寸 = New System.Windows.Forms.Label()
        Me.cbo连接城市 = New RT2_Editor.myComboBox()
        Me.cbo所属公司 = New RT2_Editor.myComboBox()
        Me.txt车站名称 = New System.Windows.Forms.TextBox()
        Me.pnl2 = New System.Windows.Forms.Panel()
        Me.num出货 = New RT2_Editor.myNumericUpDown()
        Me.lbl出货 = New System.Windows.Forms.Label()
        Me.num进货 = New RT2_Editor.myNumericUpDown()
        Me.lbl进货 = New System.Windows.Forms.Label()
        Me.lvw产业 = New RT2_Editor.myListView()
        Me.num奖金 = New RT2_Editor.myNumericUpDown()
        Me.lbl奖金 = New System.Windows.Forms.Label()
        Me.num繁荣程度 = New RT2_Editor.myNumericUpDown()
        Me.lbl繁荣程度 = New System.Windows.Forms.Label()
        Me.lbl城市尺寸 = New System.Windows.Forms.Label()
        Me.lbl建筑风格 = New System.Windows.Forms.Label()
        Me.cbo建造密度 = New RT2_Editor.myComboBox()
        Me.lbl建造密度 = New System.Windows.Forms.Label()
        Me.cbo建筑风格 = New RT2_Editor.myComboBox()
        Me.cbo城市尺寸 = New RT2_Editor.myComboBox()
        Me.cbo类型 = New RT2_Editor.myComboBox()
        Me.txt城市名称 = New System.Windows.Forms.TextBox()
        Me.pnl1 = New System.Windows.Forms.Panel()
        Me.lvw债券 = New RT2_Editor.myListView()
        Me.num债券笔数 = New RT2_Editor.myNumericUpDown()
        Me.lbl债券笔数 = New System.Windows.Forms.Label()
        Me.lvw领土 = New RT2_Editor.myListView()
        Me.num每股红利 = New RT2_Editor.myNumericUpDown()
        Me.lbl每股红利 = New System.Windows.Forms.Label()
        Me.num股票价格 = New RT2_Editor.myNumericUpDown()
        Me.lbl股票价格 = New System.Windows.Forms.Label()
        Me.num股票价值 = New RT2_Editor.myNumericUpDown()
        Me.lbl股票价值 = New System.Windows.Forms.Label()
        Me.num总股数 = New RT2_Editor.myNumericUpDown()
        Me.lbl总股数 = New System.Windows.Forms.Label()
        Me.num产业投资 = New RT2_Editor.myNumericUpDown()
        Me.lbl产业投资 = New System.Windows.Forms.Label()
        Me.num火车 = New RT2_Editor.myNumericUpDown()
        Me.lbl火车 = New System.Windows.Forms.Label()
        Me.num铁路 = New RT2_Editor.myNumericUpDown()
        Me.lbl铁路 = New System.Windows.Forms.Label()
        Me.num土地权 = New RT2_Editor.myNumericUpDown()
        Me.lbl土地权 = New System.Windows.Forms.Label()
        Me.num建筑物 = New RT2_Editor.myNumericUpDown()
        Me.lbl建筑物 = New System.Windows.Forms.Label()
        Me.num现金 = New RT2_Editor.myNumericUpDown()
        Me.lbl现金 = New System.Windows.Forms.Label()
        Me.num杂项支出 = New RT2_Editor.myNumericUpDown()
        Me.lbl杂项支出 = New System.Windows.Forms.Label()
        Me.num工资 = New RT2_Editor.myNumericUpDown()
        Me.lbl工资 = New System.Windows.Forms.Label()
        Me.num管理费用 = New RT2_Editor.myNumericUpDown()
        Me.lbl管理费用 = New System.Windows.Forms.Label()
        Me.num利息 = New RT2_Editor.myNumericUpDown()
        Me.lbl利息 = New System.Windows.Forms.Label()
        Me.num燃料费用 = New RT2_Editor.myNumericUpDown()
        Me.lbl燃料费用 = New System.Windows.Forms.Label()
        Me.num车厢保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl车厢保养 = New System.Windows.Forms.Label()
        Me.num机车保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl机车保养 = New System.Windows.Forms.Label()
        Me.num铁路保养 = New RT2_Editor.myNumericUpDown()
        Me.lbl铁路保养 = New System.Windows.Forms.Label()
        Me.num杂项收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl杂项收入 = New System.Windows.Forms.Label()
        Me.num产业利润 = New RT2_Editor.myNumericUpDown()
        Me.lbl产业利润 = New System.Windows.Forms.Label()
        Me.num车站收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl车站收入 = New System.Windows.Forms.Label()
        Me.num货运收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl货运收入 = New System.Windows.Forms.Label()
        Me.num客运收入 = New RT2_Editor.myNumericUpDown()
        Me.lbl客运收入 = New System.Windows.Forms.Label()
        Me.num公众声望 = New RT2_Editor.myNumericUpDown()
        Me.lbl公众声望 = New System.Windows.Forms.Label()
        Me.num双轨数量 = New RT2_Editor.myNumericUpDown()
        Me.lbl双轨数量 = New System.Windows.Forms.Label()
        Me.num平均速度 = New RT2_Editor.myNumericUpDown()
        Me.lbl平均速度 = New System.Windows.Forms.Label()
        Me.num单轨数量 = New RT2_Editor.myNumericUpDown()
        Me.lbl单轨数量 = New System.Windows.Forms.Label()
        Me.num运载里程 = New RT2_Editor.myNumericUpDown()
        Me.lbl运载里程 = New System.Windows.Forms.Label()
        Me.num货物运载 = New RT2_Editor.myNumericUpDown()
        Me.lbl货物运载 = New System.Windows.Forms.Label()
        Me.lvw奖励 = New RT2_Editor.myListView()
        Me.cbo应聘Ⅱ = New RT2_Editor.myComboBox()
        Me.lbl应聘Ⅱ = New System.Windows.Forms.Label()
        Me.cbo应聘Ⅰ = New RT2_Editor.myComboBox()
        Me.lbl应聘Ⅰ = New System.Windows.Forms.Label()
        Me.cbo经理 = New RT2_Editor.myComboBox()
        Me.lbl经理 = New System.Windows.Forms.Label()
        Me.num口碑 = New RT2_Editor.myNumericUpDown()
        Me.lbl口碑 = New System.Windows.Forms.Label()
        Me.num薪水 = New RT2_Editor.myNumericUpDown()
        Me.lbl薪水 = New System.Windows.Forms.Label()
        Me.lbl董事长 = New System.Windows.Forms.Label()
        Me.cbo董事长 = New RT2_Editor.myComboBox()
        Me.num创建年份 = New RT2_Editor.myNumericUpDown()
        Me.lbl创建年份 = New System.Windows.Forms.Label()
        Me.cbo标识 = New RT2_Editor.myComboBox()
        Me.txt公司名称 = New System.Windows.Forms.TextBox()
        Me.mnu.SuspendLayout()
        Me.toolCategory.SuspendLayout()
        Me.sta.SuspendLayout()
        Me.pnl.SuspendLayout()
        Me.flp0.SuspendLayout()
        Me.grp常规.SuspendLayout()
        CType(Me.num最大开始年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num最小开始年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num默认开始年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp一般限制.SuspendLayout()
        Me.grp特殊限制.SuspendLayout()
        Me.grp强盗.SuspendLayout()
        CType(Me.num总抢劫程度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp地区性.SuspendLayout()
        Me.grp经济.SuspendLayout()
        CType(Me.num年均增长速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num初始经济水平, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp电脑AI.SuspendLayout()
        Me.flp3.SuspendLayout()
        Me.grp其他.SuspendLayout()
        Me.flp2.SuspendLayout()
        Me.grp战役.SuspendLayout()
        Me.flp1.SuspendLayout()
        Me.grp任务设定.SuspendLayout()
        CType(Me.num设定开始年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp登场玩家.SuspendLayout()
        CType(Me.num玩家数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp登场公司.SuspendLayout()
        CType(Me.num公司数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp游戏进行.SuspendLayout()
        CType(Me.num当前分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num当前时, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num当前日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num当前月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num当前年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开始分, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开始时, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开始日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开始月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开始年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.toolGeneral.SuspendLayout()
        Me.tab.SuspendLayout()
        Me.toolObject.SuspendLayout()
        Me.pnl0.SuspendLayout()
        CType(Me.num声望, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num玩家现金, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.split.Panel1.SuspendLayout()
        Me.split.Panel2.SuspendLayout()
        Me.split.SuspendLayout()
        Me.pnlEditor.SuspendLayout()
        Me.pnl17.SuspendLayout()
        CType(Me.num产业建筑价格, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl16.SuspendLayout()
        CType(Me.num产业登场年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl15.SuspendLayout()
        CType(Me.num空重, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num载货重量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车厢淘汰年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车厢登场年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl14.SuspendLayout()
        CType(Me.num每住宅需求, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num运输损耗, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num交付时限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num货物价值, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num城镇拒收年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num城市拒收年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num货物登场年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl13.SuspendLayout()
        CType(Me.num坡度影响, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num可靠性, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num加速时间, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num载重性能, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num牵引力, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num最大速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num燃料, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num机车价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num机车淘汰年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num机车登场年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl12.SuspendLayout()
        CType(Me.num设施价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num设施淘汰年份, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num设施登场年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl11.SuspendLayout()
        CType(Me.num经理薪水, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl10.SuspendLayout()
        CType(Me.num投资产业, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num扩张版图, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发行债券, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num战略持股, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num卖空股票, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num买空股票, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num开设公司, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl9.SuspendLayout()
        CType(Me.num铺设权价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num通行权价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num默认声望, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl6.SuspendLayout()
        CType(Me.num去年赢利, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num赢利能力, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num投资额, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num出现年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl5.SuspendLayout()
        Me.pnl4.SuspendLayout()
        CType(Me.num火车燃料费用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num火车车厢保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num火车机车保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num油门, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num水, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num油, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num沙, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num购置年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl3.SuspendLayout()
        CType(Me.num进货收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num出货收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车站进货, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车站出货, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num产量, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl2.SuspendLayout()
        CType(Me.num出货, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num进货, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num奖金, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num繁荣程度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl1.SuspendLayout()
        CType(Me.num债券笔数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num每股红利, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num股票价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num股票价值, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num总股数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num产业投资, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num火车, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num铁路, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num土地权, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num建筑物, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num现金, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num杂项支出, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num工资, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num管理费用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num利息, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num燃料费用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车厢保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num机车保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num铁路保养, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num杂项收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num产业利润, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num车站收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num货运收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num客运收入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num公众声望, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num双轨数量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num平均速度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num单轨数量, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num运载里程, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num货物运载, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num口碑, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num薪水, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num创建年份, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnu
        '
        Me.mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuHelp})
        Me.mnu.Location = New System.Drawing.Point(0, 0)
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(632, 24)
        Me.mnu.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfig, Me.sep0, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(57, 20)
        Me.mnuFile.Text = "菜单(&F)"
        '
        'mnuConfig
        '
        Me.mnuConfig.Image = My.Resources.Resources.Fn_Config
        Me.mnuConfig.Name = "mnuConfig"
        Me.mnuConfig.Size = New System.Drawing.Size(114, 22)
        Me.mnuConfig.Text = "设置(&C)"
        '
        'sep0
        '
        Me.sep0.Name = "sep0"
        Me.sep0.Size = New System.Drawing.Size(111, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(114, 22)
        Me.mnuExit.Text = "退出(&X)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(60, 20)
        Me.mnuHelp.Text = "帮助(&H)"
        '
        'mnuAbout
        '
        Me.mnuAbout.Image = My.Resources.Resources.img_About
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(114, 22)
        Me.mnuAbout.Text = "关于(&A)"
        '
        'toolCategory
        '
        Me.toolCategory.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolCategory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ddbVer, Me.sep1, Me.category0, Me.category1})
        Me.toolCategory.Location = New System.Drawing.Point(0, 24)
        Me.toolCategory.Name = "toolCategory"
        Me.toolCategory.Size = New System.Drawing.Size(632, 25)
        Me.toolCategory.TabIndex = 1
        '
        'ddbVer
        '
        Me.ddbVer.AutoToolTip = False
        Me.ddbVer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ver0, Me.ver1, Me.ver2})
        Me.ddbVer.Name = "ddbVer"
        Me.ddbVer.Size = New System.Drawing.Size(37, 22)
        Me.ddbVer.Text = "Ver"
        '
        'ver0
        '
        Me.ver0.Name = "ver0"
        Me.ver0.Size = New System.Drawing.Size(102, 22)
        Me.ver0.Text = "RT2"
        '
        'ver1
        '
        Me.ver1.Enabled = False
        Me.ver1.Name = "ver1"
        Me.ver1.Size = New System.Drawing.Size(102, 22)
        Me.ver1.Text = "TSC"
        '
        'ver2
        '
        Me.ver2.Enabled = False
        Me.ver2.Name = "ver2"
        Me.ver2.Size = New System.Drawing.Size(102, 22)
        Me.ver2.Text = "PLAT"
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        'category0
        '
        Me.category0.AutoToolTip = False
        Me.category0.Name = "category0"
        Me.category0.Size = New System.Drawing.Size(35, 22)
        Me.category0.Text = "基本"
        '
        'category1
        '
        Me.category1.AutoToolTip = False
        Me.category1.Name = "category1"
        Me.category1.Size = New System.Drawing.Size(35, 22)
        Me.category1.Text = "对象"
        '
        'tool0
        '
        Me.tool0.AutoToolTip = False
        Me.tool0.Name = "tool0"
        Me.tool0.Size = New System.Drawing.Size(35, 22)
        Me.tool0.Text = "玩家"
        '
        'tool1
        '
        Me.tool1.AutoToolTip = False
        Me.tool1.Name = "tool1"
        Me.tool1.Size = New System.Drawing.Size(35, 22)
        Me.tool1.Text = "公司"
        '
        'tool2
        '
        Me.tool2.AutoToolTip = False
        Me.tool2.Name = "tool2"
        Me.tool2.Size = New System.Drawing.Size(35, 22)
        Me.tool2.Text = "城市"
        '
        'tool3
        '
        Me.tool3.AutoToolTip = False
        Me.tool3.Name = "tool3"
        Me.tool3.Size = New System.Drawing.Size(35, 22)
        Me.tool3.Text = "车站"
        '
        'tool4
        '
        Me.tool4.AutoToolTip = False
        Me.tool4.Name = "tool4"
        Me.tool4.Size = New System.Drawing.Size(35, 22)
        Me.tool4.Text = "火车"
        '
        'tool5
        '
        Me.tool5.AutoToolTip = False
        Me.tool5.Name = "tool5"
        Me.tool5.Size = New System.Drawing.Size(35, 22)
        Me.tool5.Text = "车厢"
        '
        'tool6
        '
        Me.tool6.AutoToolTip = False
        Me.tool6.Name = "tool6"
        Me.tool6.Size = New System.Drawing.Size(59, 22)
        Me.tool6.Text = "产业建筑"
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        'tool10
        '
        Me.tool10.AutoToolTip = False
        Me.tool10.Name = "tool10"
        Me.tool10.Size = New System.Drawing.Size(23, 22)
        Me.tool10.Text = "董"
        '
        'tool11
        '
        Me.tool11.AutoToolTip = False
        Me.tool11.Name = "tool11"
        Me.tool11.Size = New System.Drawing.Size(23, 22)
        Me.tool11.Text = "经"
        '
        'tool12
        '
        Me.tool12.AutoToolTip = False
        Me.tool12.Name = "tool12"
        Me.tool12.Size = New System.Drawing.Size(23, 22)
        Me.tool12.Text = "设"
        '
        'tool13
        '
        Me.tool13.AutoToolTip = False
        Me.tool13.Name = "tool13"
        Me.tool13.Size = New System.Drawing.Size(23, 22)
        Me.tool13.Text = "车"
        '
        'tool14
        '
        Me.tool14.AutoToolTip = False
        Me.tool14.Name = "tool14"
        Me.tool14.Size = New System.Drawing.Size(23, 22)
        Me.tool14.Text = "货"
        '
        'tool15
        '
        Me.tool15.AutoToolTip = False
        Me.tool15.Name = "tool15"
        Me.tool15.Size = New System.Drawing.Size(23, 22)
        Me.tool15.Text = "厢"
        '
        'tool16
        '
        Me.tool16.AutoToolTip = False
        Me.tool16.Name = "tool16"
        Me.tool16.Size = New System.Drawing.Size(23, 22)
        Me.tool16.Text = "产"
        '
        'sta
        '
        Me.sta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnExe, Me.lblAddr, Me.ddbImp, Me.ddbExp})
        Me.sta.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.sta.Location = New System.Drawing.Point(0, 431)
        Me.sta.Name = "sta"
        Me.sta.Size = New System.Drawing.Size(632, 22)
        Me.sta.SizingGrip = False
        Me.sta.TabIndex = 2
        '
        'btnExe
        '
        Me.btnExe.Name = "btnExe"
        Me.btnExe.Size = New System.Drawing.Size(23, 20)
        '
        'lblAddr
        '
        Me.lblAddr.Name = "lblAddr"
        Me.lblAddr.Size = New System.Drawing.Size(0, 17)
        '
        'ddbImp
        '
        Me.ddbImp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ddbImp.AutoToolTip = False
        Me.ddbImp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpFromCfg, Me.ImpFromExe})
        Me.ddbImp.Image = My.Resources.Resources.Fn_Imp
        Me.ddbImp.Name = "ddbImp"
        Me.ddbImp.Size = New System.Drawing.Size(60, 20)
        Me.ddbImp.Text = "导入"
        Me.ddbImp.Visible = False
        '
        'ImpFromCfg
        '
        Me.ImpFromCfg.Enabled = False
        Me.ImpFromCfg.Name = "ImpFromCfg"
        Me.ImpFromCfg.Size = New System.Drawing.Size(158, 22)
        Me.ImpFromCfg.Text = "导入自预设文件"
        '
        'ImpFromExe
        '
        Me.ImpFromExe.Name = "ImpFromExe"
        Me.ImpFromExe.Size = New System.Drawing.Size(158, 22)
        Me.ImpFromExe.Text = "导入自exe文件"
        '
        'ddbExp
        '
        Me.ddbExp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ddbExp.AutoToolTip = False
        Me.ddbExp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpToCfg})
        Me.ddbExp.Image = My.Resources.Resources.Fn_Exp
        Me.ddbExp.Name = "ddbExp"
        Me.ddbExp.Size = New System.Drawing.Size(60, 20)
        Me.ddbExp.Text = "导出"
        Me.ddbExp.Visible = False
        '
        'ExpToCfg
        '
        Me.ExpToCfg.Name = "ExpToCfg"
        Me.ExpToCfg.Size = New System.Drawing.Size(158, 22)
        Me.ExpToCfg.Text = "导出至预设文件"
        '
        'pnl
        '
        Me.pnl.Controls.Add(Me.flp0)
        Me.pnl.Controls.Add(Me.flp3)
        Me.pnl.Controls.Add(Me.flp2)
        Me.pnl.Controls.Add(Me.flp1)
        Me.pnl.Controls.Add(Me.toolGeneral)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 49)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(632, 382)
        Me.pnl.TabIndex = 3
        Me.pnl.Visible = False
        '
        'flp0
        '
        Me.flp0.AutoScroll = True
        Me.flp0.Controls.Add(Me.grp常规)
        Me.flp0.Controls.Add(Me.grp一般限制)
        Me.flp0.Controls.Add(Me.grp特殊限制)
        Me.flp0.Controls.Add(Me.grp强盗)
        Me.flp0.Controls.Add(Me.grp地区性)
        Me.flp0.Controls.Add(Me.grp经济)
        Me.flp0.Controls.Add(Me.grp电脑AI)
        Me.flp0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flp0.Location = New System.Drawing.Point(0, 25)
        Me.flp0.Name = "flp0"
        Me.flp0.Size = New System.Drawing.Size(632, 357)
        Me.flp0.TabIndex = 1
        Me.flp0.Visible = False
        '
        'grp常规
        '
        Me.grp常规.Controls.Add(Me.lbl最大开始年份)
        Me.grp常规.Controls.Add(Me.lbl最小开始年份)
        Me.grp常规.Controls.Add(Me.lbl默认开始年份)
        Me.grp常规.Controls.Add(Me.num最大开始年份)
        Me.grp常规.Controls.Add(Me.num最小开始年份)
        Me.grp常规.Controls.Add(Me.num默认开始年份)
        Me.grp常规.Controls.Add(Me.chk战役地图)
        Me.grp常规.Controls.Add(Me.txt尺寸)
        Me.grp常规.Controls.Add(Me.txt描述)
        Me.grp常规.Controls.Add(Me.txt地图)
        Me.grp常规.Location = New System.Drawing.Point(3, 3)
        Me.grp常规.Name = "grp常规"
        Me.grp常规.Size = New System.Drawing.Size(198, 220)
        Me.grp常规.TabIndex = 0
        Me.grp常规.TabStop = False
        Me.grp常规.Text = "常规"
        '
        'lbl最大开始年份
        '
        Me.lbl最大开始年份.AutoSize = True
        Me.lbl最大开始年份.Location = New System.Drawing.Point(6, 198)
        Me.lbl最大开始年份.Name = "lbl最大开始年份"
        Me.lbl最大开始年份.Size = New System.Drawing.Size(77, 12)
        Me.lbl最大开始年份.TabIndex = 8
        Me.lbl最大开始年份.Text = "最大开始年份"
        '
        'lbl最小开始年份
        '
        Me.lbl最小开始年份.AutoSize = True
        Me.lbl最小开始年份.Location = New System.Drawing.Point(6, 176)
        Me.lbl最小开始年份.Name = "lbl最小开始年份"
        Me.lbl最小开始年份.Size = New System.Drawing.Size(77, 12)
        Me.lbl最小开始年份.TabIndex = 6
        Me.lbl最小开始年份.Text = "最小开始年份"
        '
        'lbl默认开始年份
        '
        Me.lbl默认开始年份.AutoSize = True
        Me.lbl默认开始年份.Location = New System.Drawing.Point(6, 154)
        Me.lbl默认开始年份.Name = "lbl默认开始年份"
        Me.lbl默认开始年份.Size = New System.Drawing.Size(77, 12)
        Me.lbl默认开始年份.TabIndex = 4
        Me.lbl默认开始年份.Text = "默认开始年份"
        '
        'num最大开始年份
        '
        Me.num最大开始年份.Location = New System.Drawing.Point(84, 194)
        Me.num最大开始年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num最大开始年份.Name = "num最大开始年份"
        Me.num最大开始年份.Size = New System.Drawing.Size(46, 21)
        Me.num最大开始年份.TabIndex = 9
        Me.num最大开始年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num最大开始年份.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num最小开始年份
        '
        Me.num最小开始年份.Location = New System.Drawing.Point(84, 172)
        Me.num最小开始年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num最小开始年份.Name = "num最小开始年份"
        Me.num最小开始年份.Size = New System.Drawing.Size(46, 21)
        Me.num最小开始年份.TabIndex = 7
        Me.num最小开始年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num最小开始年份.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num默认开始年份
        '
        Me.num默认开始年份.Location = New System.Drawing.Point(84, 150)
        Me.num默认开始年份.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.num默认开始年份.Minimum = New Decimal(New Integer() {1800, 0, 0, 0})
        Me.num默认开始年份.Name = "num默认开始年份"
        Me.num默认开始年份.Size = New System.Drawing.Size(46, 21)
        Me.num默认开始年份.TabIndex = 5
        Me.num默认开始年份.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num默认开始年份.Value = New Decimal(New Integer() {1800, 0, 0, 0})
        '
        'chk战役地图
        '
        Me.chk战役地图.AutoSize = True
        Me.chk战役地图.ForeColor = System.Drawing.Color.Gray
        Me.chk战役地图.Location = New System.Drawing.Point(124, 132)
        Me.chk战役地图.Name = "chk战役地图"
        Me.chk战役地图.Size = New System.Drawing.Size(72, 16)
        Me.chk战役地图.TabIndex = 3
        Me.chk战役地图.Text = "战役地图"
        Me.chk战役地图.UseVisualStyleBackColor = True
        '
        'txt尺寸
        '
        Me.txt尺寸.Location = New System.Drawing.Point(6, 128)
        Me.txt尺寸.MaxLength = 7
        Me.txt尺寸.Name = "txt尺寸"
        Me.txt尺寸.ReadOnly = True
        Me.txt尺寸.Size = New System.Drawing.Size(73, 21)
        Me.txt尺寸.TabIndex = 2
        '
        'txt描述
        '
        Me.txt描述.Location = New System.Drawing.Point(6, 36)
        Me.txt描述.MaxLength = 208
        Me.txt描述.Multiline = True
        Me.txt描述.Name = "txt描述"
        Me.txt描述.Size = New System.Drawing.Size(186, 90)
        Me.txt描述.TabIndex = 1
        '
        'txt地图
        '
        Me.txt地图.Location = New System.Drawing.Point(6, 14)
        Me.txt地图.MaxLength = 30
        Me.txt地图.Name = "txt地图"
        Me.txt地图.ReadOnly = True
        Me.txt地图.Size = New System.Drawing.Size(186, 21)
        Me.txt地图.TabIndex = 0
        '
        'grp一般限制
        '
        Me.grp一般限制.Controls.Add(Me.lvw一般限制)
        Me.grp一般限制.Location = New System.Drawing.Point(207, 3)
        Me.grp一般限制.Name = "grp一般限制"
        Me.grp一般限制.Size = New System.Drawing.Size(200, 213)
        Me.grp一般限制.TabIndex = 1
        Me.grp一般限制.TabStop = False
        Me.grp一般限制.Text = "一般限制"
        '
        'lvw一般限制
        '
        Me.lvw一般限制.FullRowSelect = True
        Me.lvw一般限制.GridLines = True
        Me.lvw一般限制.HideSelection = False
        Me.lvw一般限制.Location = New System.Drawing.Point(6, 14)
        Me.lvw一般限制.MultiSelect = False
        Me.lvw一般限制.Name = "lvw一般限制"
        Me.lvw一般限制.Size = New System.Drawing.Size(188, 193)
        Me.lvw一般限制.TabIndex = 0
        Me.lvw一般限制.UseCompatibleStateImageBehavior = False
        Me.lvw一般限制.View = System.Windows.Forms.View.Details
        '
        'grp特殊限制
        '
        Me.grp特殊限制.Controls.Add(Me.lvw特殊限制)
        Me.grp特殊限制.Location = New System.Drawing.Point(413, 3)
        Me.grp特殊限制.Name = "grp特殊限制"
        Me.grp特殊限制.Size = New System.Drawing.Size(200, 213)
        Me.grp特殊限制.TabIndex = 2
        Me.grp特殊限制.TabStop = False
        Me.grp特殊限制.Text = "特殊限制"
        '
        'lvw特殊限制
        '
        Me.lvw特殊限制.FullRowSelect = True
        Me.lvw特殊限制.GridLines = True
        Me.lvw特殊限制.HideSelection = False
        Me.lvw特殊限制.Location = New System.Drawing.Point(6, 14)
        Me.lvw特殊限制.MultiSelect = False
        Me.lvw特殊限制.Name = "lvw特殊限制"
        Me.lvw特殊限制.Size = New System.Drawing.Size(188, 193)
        Me.lvw特殊限制.TabIndex = 0
        Me.lvw特殊限制.UseCompatibleStateImageBehavior = False
        Me.lvw特殊限制.View = System.Windows.Forms.View.Details
        '
        'grp强盗
        '
        Me.grp强盗.Controls.Add(Me.lvw强盗)
        Me.grp强盗.Controls.Add(Me.num总抢劫程度)
        Me.grp强盗.Controls.Add(Me.lbl总抢劫程度)
        Me.grp强盗.Location = New System.Drawing.Point(3, 229)
        Me.grp强盗.Name = "grp强盗"
        Me.grp强盗.Size = New System.Drawing.Size(231, 120)
        Me.grp强盗.TabIndex = 3
        Me.grp强盗.TabStop = False
        Me.grp强盗.Text = "强盗"
        '
        'lvw强盗
        '
        Me.lvw强盗.FullRowSelect = True
        Me.lvw强盗.GridLines = True
        Me.lvw强盗.HideSelection = False
        Me.lvw强盗.Location = New System.Drawing.Point(6, 38)
        Me.lvw强盗.MultiSelect = False
        Me.lvw强盗.Name = "lvw强盗"
        Me.lvw强盗.Size = New System.Drawing.Size(219, 76)
        Me.lvw强盗.TabIndex = 2
        Me.lvw强盗.UseCompatibleStateImageBehavior = False
        Me.lvw强盗.View = System.Windows.Forms.View.Details
        '
        'num总抢劫程度
        '
        Me.num总抢劫程度.Location = New System.Drawing.Point(72, 14)
        Me.num总抢劫程度.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.num总抢劫程度.Name = "num总抢劫程度"
        Me.num总抢劫程度.Size = New System.Drawing.Size(40, 21)
        Me.num总抢劫程度.TabIndex = 1
        Me.num总抢劫程度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num总抢劫程度.ThousandsSeparator = True
        Me.num总抢劫程度.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbl总抢劫程度
        '
        Me.lbl总抢劫程度.AutoSize = True
        Me.lbl总抢劫程度.Location = New System.Drawing.Point(6, 18)
        Me.lbl总抢劫程度.Name = "lbl总抢劫程度"
        Me.lbl总抢劫程度.Size = New System.Drawing.Size(65, 12)
        Me.lbl总抢劫程度.TabIndex = 0
        Me.lbl总抢劫程度.Text = "总抢劫程度"
        '
        'grp地区性
        '
        Me.grp地区性.Controls.Add(Me.cbo客运)
        Me.grp地区性.Controls.Add(Me.lbl客运)
        Me.grp地区性.Controls.Add(Me.cbo电力费用)
        Me.grp地区性.Controls.Add(Me.lbl电力费用)
        Me.grp地区性.Controls.Add(Me.cbo柴油费用)
        Me.grp地区性.Controls.Add(Me.lbl柴油费用)
        Me.grp地区性.Controls.Add(Me.cbo蒸汽费用)
        Me.grp地区性.Controls.Add(Me.lbl蒸汽费用)
        Me.grp地区性.Location = New System.Drawing.Point(240, 229)
        Me.grp地区性.Name = "grp地区性"
        Me.grp地区性.Size = New System.Drawing.Size(112, 106)
        Me.grp地区性.TabIndex = 4
        Me.grp地区性.TabStop = False
        Me.grp地区性.Text = "地区性"
        '
        'cbo客运
        '
        Me.cbo客运.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo客运.FormattingEnabled = True
        Me.cbo客运.Items.AddRange(New Object() {"高", "中等", "低"})
        Me.cbo客运.Location = New System.Drawing.Point(60, 80)
        Me.cbo客运.Name = "cbo客运"
        Me.cbo客运.Size = New System.Drawing.Size(46, 20)
        Me.cbo客运.TabIndex = 7
        Me.cbo客运.Value = -1
        '
        'lbl客运
        '
        Me.lbl客运.AutoSize = True
        Me.lbl客运.Location = New System.Drawing.Point(30, 84)
        Me.lbl客运.Name = "lbl客运"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
