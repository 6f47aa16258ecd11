Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refits every column of lvw to its current contents and returns keyboard focus to it whenever
    ''' the tab selection changes, so arrow keys keep moving through the item list.
    ''' </summary>
    Private Sub tab_SelectedIndexChanged(ByVal sender As TabControl, ByVal e As System.EventArgs) Handles tab.SelectedIndexChanged
        With lvw
            .AutoResizeColumns()
            .Focus()
        End With
    End Sub

    '切换编辑器Panel
    Public Sub SetEditor(ByVal i As Integer)
        ' The scroll position is reset before the panels are swapped, so the panel that becomes
        ' visible starts at its left edge rather than at the previous panel's offset.
        pnlEditor.HorizontalScroll.Value = 0

        Dim p As Panel
        ' Numbers 7 and 8 are skipped because no pnl7 or pnl8 is looked up; every other panel from
        ' pnl0 to pnl17 must exist in pnlEditor as a Panel, or TryCast yields Nothing and the next
        ' line throws.
        For b As Integer = 0 To 17
            Select Case b
                Case 0 To 6, 9 To 17
                    p = TryCast(pnlEditor.Controls.Item("pnl" & b), Panel)
                    ' Only the panel whose number equals i stays visible; for i = 7, 8 or any
                    ' value outside 0–17, every panel is hidden.
                    p.Visible = (b = i)
            End Select
        Next

        ' The splitter is resized only for numbers that have a panel; for 7 and 8 it stays where
        ' it was.
        Select Case i
            Case 0 To 6, 9 To 17
                p = TryCast(pnlEditor.Controls.Item("pnl" & i), Panel)
                With split
                    ' The bottom pane is made just tall enough for p plus a 4-pixel margin; for
                    ' example, with split height 600, splitter width 4 and panel height 200, the
                    ' distance becomes 600 - 4 - 200 - 4 = 392.
                    .SplitterDistance = .Height - .SplitterWidth - p.Height - 4
                    ' A panel wider than split gets a horizontal scrollbar in the bottom pane, so
                    ' the splitter moves up by the scrollbar's height to keep that bar from
                    ' covering the panel's bottom edge.
                    If p.Width > .Width Then
                        .SplitterDistance -= SystemInformation.HorizontalScrollBarHeight
                    End If
                End With
        End Select
    End Sub

    ''' <summary>
    ''' A selection change in lvw refreshes both the address label and the edit panel through the
    ''' same call.
    ''' </summary>
    Private Sub lvw_ItemSelected(ByVal sender As myListView, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lvw.ItemSelected
        GetObjectAddr()
    End Sub
    ''' <summary>
    ''' Clicking the focused item also goes through GetObjectAddr, so the address and editor are
    ''' refreshed then too, not only when the selection changes.
    ''' </summary>
    Private Sub lvw_MouseDownOnFocusedItem(ByVal sender As myListView, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw.MouseDownOnFocusedItem
        GetObjectAddr()
    End Sub
    '显示对象首地址于状态栏
    Public Sub GetObjectAddr()
        Dim j As Integer
        ' The same list index is used as id in GetEditorInfo, so the address shown and the values
        ' loaded always come from the same array slot.
        j = lvw.SelectedItem

        With lblAddr
            ' SelectedObject picks which table's addr array is read; cases 7 and 8 show an address
            ' here, but GetEditorInfo has no branch for them, so their values are not loaded.
            Select Case SelectedObject
                ' ToString("X") gives uppercase hexadecimal with no prefix or padding; for
                ' example, 4198400 is shown as 401000.
                Case 0 : .Text = c玩家.addr(j).ToString("X")
                Case 1 : .Text = c公司.addr(j).ToString("X")
                Case 2 : .Text = c城市.addr(j).ToString("X")
                Case 3 : .Text = c车站.addr(j).ToString("X")
                Case 4 : .Text = c火车.addr(j).ToString("X")
                Case 5 : .Text = c车厢.addr(j).ToString("X")
                Case 6 : .Text = c产业建筑.addr(j).ToString("X")
                Case 7 : .Text = c供需组合.addr(j).ToString("X")
                Case 8 : .Text = c资源.addr(j).ToString("X")
                Case 9 : .Text = c领土.addr(j).ToString("X")
                Case 10 : .Text = c董事长.addr(j).ToString("X")
                Case 11 : .Text = c经理.addr(j).ToString("X")
                Case 12 : .Text = c车站设施.addr(j).ToString("X")
                Case 13 : .Text = c机车.addr(j).ToString("X")
                Case 14 : .Text = c货物.addr(j).ToString("X")
                Case 15 : .Text = c车厢类型.addr(j).ToString("X")
                ' This case shows two addresses, addr and addr1, joined by a comma.
                Case 16 : .Text = c产业类型.addr(j).ToString("X") & "," & c产业类型.addr1(j).ToString("X")
                Case 17 : .Text = c产业建筑类型.addr(j).ToString("X")
            End Select
        End With

        ' The address is written first and the editor fields second, so a caller only needs
        ' GetObjectAddr to refresh both.
        GetEditorInfo()
    End Sub
    '显示编辑器信息
    Public Sub GetEditorInfo()
        ' Any statement that raises an error is skipped and loading continues with the next line,
        ' so one failing field (a value outside a control's range, a missing list key, a bad array
        ' index) does not stop the rest of the panel; that field keeps whatever it showed before.
        On Error Resume Next
        Dim id As Integer
        id = lvw.SelectedItem

        ' The branches follow the panel numbering used by SetEditor; 7 and 8 have no branch here.
        Select Case SelectedObject
            Case 0
                With i玩家(id)
                    txt姓名.Text = .姓名
                    txt玩家描述.Text = .描述
                    cbo肖像.SelectedIndex = .肖像
                    cbo原型.Value = .原型
                    chk备选.Checked = .备选
                    chk真人.Checked = .真人
                    chk电脑.Checked = .电脑
                    chk可换.Checked = .可换
                    cbo任职公司.Value = .公司
                    num玩家现金.Value = .现金
                    num声望.Value = .声望
                    ' Rows are looked up by key text, so lvw持股 must already hold items keyed "0"
                    ' to "35", one for each index of 持股数.
                    For i As Integer = 0 To 35
                        lvw持股.Items.Item(CStr(i)).SubItems(2).Text = 数值(.持股数(i))
                    Next
                    With lvw持股
                        .AutoResizeColumns()
                        ' The list is widened to the sum of its three columns plus 21 pixels,
                        ' never below 131, and pnl0 is then stretched to the list's right edge
                        ' plus 4; SetEditor compares this panel width with split to decide on the
                        ' scrollbar allowance.
                        .Width = Math.Max(.Columns(0).Width + .Columns(1).Width + .Columns(2).Width + 21, 131)
                        pnl0.Width = .Left + .Width + 4
                    End With
                End With
            Case 1
                With i公司(id)
                    txt公司名称.Text = .名称
                    cbo标识.SelectedIndex = .标识
                    num创建年份.Value = .创建年份
                    num公众声望.Value = .公众声望
                    cbo董事长.Value = .董事长
                    num薪水.Value = .薪水
                    num口碑.Value = .口碑
                    cbo经理.Value = .经理
                    cbo应聘Ⅰ.Value = .应聘经理(0)
                    cbo应聘Ⅱ.Value = .应聘经理(1)
                    ' Keys run from "1" to "272", so 奖励值(0) is never shown.
                    For i As Integer = 1 To 272
                        lvw奖励.Items.Item(CStr(i)).SubItems(2).Text = 数值(.奖励值(i))
                    Next
                    lvw奖励.AutoResizeColumns()
                    num货物运载.Value = .货物运载
                    num运载里程.Value = .运载里程
                    num单轨数量.Value = .轨道数量(0)
                    num双轨数量.Value = .轨道数量(1)
                    ' The displayed value is computed by 平均速度 from the stored 平均速度 and 运载里程, not
                    ' copied directly.
                    num平均速度.Value = 平均速度(.平均速度, .运载里程)
                    num客运收入.Value = .客运收入
                    num货运收入.Value = .货运收入
                    num车站收入.Value = .车站收入
                    num产业利润.Value = .产业利润
                    num杂项收入.Value = .杂项收入
                    num铁路保养.Value = .铁路保养
                    num机车保养.Value = .机车保养
                    num车厢保养.Value = .车厢保养
                    num燃料费用.Value = .燃料
                    num利息.Value = .利息
                    num管理费用.Value = .管理费用
                    num工资.Value = .工资
                    num杂项支出.Value = .杂项支出
                    num现金.Value = .现金
                    num建筑物.Value = .建筑物
                    num土地权.Value = .土地权
                    num铁路.Value = .铁路
                    num火车.Value = .火车
                    num产业投资.Value = .产业投资
                    num总股数.Value = .总股数
                    num股票价值.Value = .股票价值
                    num股票价格.Value = .股票价格
                    num每股红利.Value = .每股红利
                    num债券笔数.Value = .债券笔数
                    ' Twenty bond rows are keyed "0" to "19"; the amount and rate go through 数值,
                    ' with the rate given 2 decimals, and 债券到期 is placed as it is.
                    For i As Integer = 0 To 19
                        lvw债券.Items.Item(CStr(i)).SubItems(1).Text = 数值(.债券金额(i))
                        lvw债券.Items.Item(CStr(i)).SubItems(2).Text = .债券到期(i)
                        lvw债券.Items.Item(CStr(i)).SubItems(3).Text = 数值(.债券利率(i), 2)
                    Next
                    lvw债券.AutoResizeColumns()
                    ' 31 rows keyed "0" to "30"; the two right flags are rendered through Bool and
                    ' 态度 through 数值.
                    For i As Integer = 0 To 30
                        lvw领土.Items.Item(CStr(i)).SubItems(2).Text = Bool(.通行权(i))
                        lvw领土.Items.Item(CStr(i)).SubItems(3).Text = Bool(.铺设权(i))
                        lvw领土.Items.Item(CStr(i)).SubItems(4).Text = 数值(.态度(i))
                    Next
                    With lvw领土
                        .AutoResizeColumns()
                        ' The same sizing rule as lvw持股 is applied, over five columns with a
                        ' 221-pixel minimum, and it sets pnl1's width.
                        .Width = Math.Max(.Columns(0).Width + .Columns(1).Width + .Columns(2).Width + .Columns(3).Width + .Columns(4).Width + 21, 221)
                        pnl1.Width = .Left + .Width + 4
                    End With
                End With
            Case 2
                With i城市(id)
                    txt城市名称.Text = .名称
                    cbo类型.SelectedIndex = .类型
                    cbo城市尺寸.SelectedIndex = .城市尺寸
                    cbo建筑风格.SelectedIndex = .建筑风格
                    ' The stored value is offset by 2 to get the list index, so -2 selects the
                    ' first entry and 0 selects the third.
                    cbo建造密度.SelectedIndex = .建造密度 + 2
                    num繁荣程度.Value = .繁荣程度
                    num奖金.Value = .奖金
                    num进货.Value = .进货
                    num出货.Value = .出货
                    ' Keys run from "1" to "48", so 产业数(0) is not shown.
                    For i As Integer = 1 To 48
                        lvw产业.Items.Item(CStr(i)).SubItems(2).Text = .产业数(i)
                    Next
                End With
            Case 3
                With i车站(id)
                    txt车站名称.Text = .名称
                    cbo所属公司.Value = .所属公司
                    cbo连接城市.Value = .连接城市
                    cbo车站产业建筑.Value = .产业建筑
                    cbo尺寸.SelectedIndex = .尺寸
                    chk到访.Checked = .到访
                    num产量.Value = .产量
                    num车站出货.Value = .出货
                    num车站进货.Value = .进货
                    num出货收入.Value = .出货收入
                    num进货收入.Value = .进货收入
                    For i As Integer = 0 To 22
                        lvw设施.Items.Item(CStr(i)).SubItems(2).Text = Bool(.设施(i))
                    Next
                    For i As Integer = 0 To 42
                        ' Choose maps 供给 0, 1 and 2 to "×", "○" and "◎"; any other value makes
                        ' Choose return Nothing, which leaves the cell empty.
                        lvw供需.Items.Item(CStr(i)).SubItems(2).Text = Choose(.供给(i) + 1, "×", "○", "◎")
                        lvw供需.Items.Item(CStr(i)).SubItems(3).Text = 数值(.当前供给(i))
                        ' Yearly supply and demand are shown with 1 decimal, while current amounts
                        ' use 数值's default.
                        lvw供需.Items.Item(CStr(i)).SubItems(4).Text = 数值(.年度供给(i), 1)
                        lvw供需.Items.Item(CStr(i)).SubItems(5).Text = Bool(.需求(i))
                        lvw供需.Items.Item(CStr(i)).SubItems(6).Text = 数值(.当前需求(i))
                        lvw供需.Items.Item(CStr(i)).SubItems(7).Text = 数值(.年度需求(i), 1)
                    Next
                End With
            Case 4
                With i火车(id)
                    txt火车名称.Text = .名称
                    ' A 首节车厢 above 0 means the train has a head car; the locomotive is found by
                    ' following that car to its type record and reading 机车, otherwise the box is
                    ' disabled and cleared with -1.
                    If .首节车厢 > 0 Then
                        cbo机车.Enabled = True
                        cbo机车.Value = i车厢类型(i车厢(.首节车厢).车厢).机车
                    Else
                        cbo机车.Enabled = False
                        cbo机车.Value = -1
                    End If
                    cbo火车所属公司.Value = .公司
                    cbo始发站.Value = .始发站
                    num购置年份.Value = .购置年份
                    num速度.Value = .速度
                    num沙.Value = .沙
                    num油.Value = .油
                    num水.Value = .水
                    num油门.Value = .油门
                    chk被劫.Checked = .被劫
                    chk没电.Checked = .没电
                    chk撞毁.Checked = .撞毁
                    chk故障.Checked = .故障
                    num收入.Value = .收入
                    num火车机车保养.Value = .机车保养
                    num火车车厢保养.Value = .车厢保养
                    num火车燃料费用.Value = .燃料
                    ' The walk follows 下一车厢 links until one is 0; the head car itself is not
                    ' examined, only the cars reached from it.
                    Dim o As c车厢 = i车厢(.首节车厢)
                    Dim z As Integer = -1
                    While o.下一车厢 <> 0
                        o = i车厢(o.下一车厢)
                        ' Only cars whose type has 类型 = 2 get a row; z counts those rows from 0.
                        If i车厢类型(o.车厢).类型 = 2 Then
                            z += 1
                            lvw货物.Items.Item(CStr(z)).SubItems(1).Text = 精简汉字(车厢类型名(o.车厢))
                            lvw货物.Items.Item(CStr(z)).SubItems(2).Text = Bool(o.资源 > 0)
                        End If
                    End While
                    ' Rows after the last filled one, up to row 5, are blanked so a shorter train
                    ' does not keep the previous train's cargo; with no matching cars z stays -1
                    ' and all six rows are cleared.
                    For i As Integer = z + 1 To 5
                        lvw货物.Items.Item(CStr(i)).SubItems(1).Text = ""
                        lvw货物.Items.Item(CStr(i)).SubItems(2).Text = ""
                    Next
                    lvw货物.AutoResizeColumns()
                End With
            Case 5
                With i车厢(id)
                    ' The car's type record decides which of the three boxes receives .车厢: 类型 0
                    ' fills the 机车 box, 1 the 跟车 box, 2 the 货物 box, and the others are set to -1.
                    Dim p As c车厢类型 = i车厢类型(.车厢)
                    cbo火车车厢类型.SelectedIndex = p.类型
                    Select Case p.类型
                        Case 0
                            cbo火车车厢机车.Value = .车厢
                            cbo火车车厢跟车.Value = -1
                            cbo火车车厢货物.Value = -1
                        Case 1
                            cbo火车车厢机车.Value = -1
                            cbo火车车厢跟车.Value = .车厢
                            cbo火车车厢货物.Value = -1
                        Case 2
                            cbo火车车厢机车.Value = -1
                            cbo火车车厢跟车.Value = -1
                            cbo火车车厢货物.Value = .车厢
                        Case Else
                            cbo火车车厢机车.Value = -1
                            cbo火车车厢跟车.Value = -1
                            cbo火车车厢货物.Value = -1
                    End Select
                    cbo所属火车.Value = .火车
                    cbo上一车厢.Value = .上一车厢
                    cbo下一车厢.Value = .下一车厢
                    cbo资源.Value = .资源
                End With
            Case 6
                With i产业建筑(id)
                    ' The box is enabled only when .产业 is above 0, but its value is loaded either
                    ' way.
                    cbo产业建筑.Enabled = .产业 > 0
                    cbo产业建筑.Value = .产业建筑
                    num出现年份.Value = .出现年份
                    cbo对应车站.Value = .对应车站
                    cbo坐落地.Value = .坐落地
                    cbo拥有者.Value = .拥有者
                    num投资额.Value = .投资额
                    num赢利能力.Value = .赢利能力
                    ' The stored value is scaled by 1000 for display; for example, 12 is shown as
                    ' 12000.
                    num去年赢利.Value = .去年赢利 * 1000
                    For i As Integer = 0 To 3
                        ' Product names come from the industry type record at .产业, so each of the
                        ' four rows follows that type's 产品 slot with the same index.
                        lvw经营.Items.Item(CStr(i)).SubItems(1).Text = 精简汉字(货物名(i产业类型(.产业).产品(i)))
                        lvw经营.Items.Item(CStr(i)).SubItems(2).Text = 数值(.产量(i))
                        lvw经营.Items.Item(CStr(i)).SubItems(3).Text = 数值(.销量(i))
                        lvw经营.Items.Item(CStr(i)).SubItems(4).Text = 数值(.库存(i))
                    Next
                    lvw经营.AutoResizeColumns()
                End With
            Case 9
                With i领土(id)
                    txt领土名称.Text = .名称
                    ' The stored value is divided by 100, so 250 is shown as 2.5; the two prices
                    ' below are multiplied by 1000 like 去年赢利.
                    num默认声望.Value = .默认声望 / 100
                    chk边界可见.Checked = .边界可见
                    chk单买权利.Checked = .单买权利
                    chk默认通行权.Checked = .默认通行权
                    chk通行权可买性.Checked = .通行权可买性
                    num通行权价格.Value = .通行权价格 * 1000
                    chk默认铺设权.Checked = .默认铺设权
                    chk铺设权可买性.Checked = .铺设权可买性
                    num铺设权价格.Value = .铺设权价格 * 1000
                End With
            Case 10
                With i董事长(id)
                    txt董事长名.Text = 汉字(.姓名)
                    txt董事长描述.Text = 汉字(.描述)
                    cbo董事长肖像.SelectedIndex = .肖像
                    cbo默认地图.SelectedIndex = .默认地图
                    ' The 登场 flag is read from i基本 at the same id, not from the i董事长 record.
                    chk董事长登场.Checked = i基本.董事长登场(id)
                    num开设公司.Value = .开设公司
                    num买空股票.Value = .买空股票
                    num卖空股票.Value = .卖空股票
                    num战略持股.Value = .战略持股
                    num发行债券.Value = .发行债券
                    num扩张版图.Value = .扩张版图
                    num投资产业.Value = .投资产业
                End With
            Case 11
                With i经理(id)
                    txt经理名.Text = 汉字(.姓名)
                    txt经理描述.Text = 汉字(.描述)
                    cbo经理肖像.SelectedIndex = .肖像
                    chk经理登场.Checked = i基本.经理登场(id)
                    num经理薪水.Value = .薪水
                    For i As Integer = 0 To 3
                        lvw经理奖励.Items.Item(CStr(i)).SubItems(1).Text = 奖励名(.奖励(i))
                        lvw经理奖励.Items.Item(CStr(i)).SubItems(2).Text = 数值(.奖励值(i))
                    Next
                    lvw经理奖励.AutoResizeColumns()
                End With
            Case 12
                With i车站设施(id)
                    txt设施名称.Text = 汉字(.名称)
                    txt设施描述.Text = 汉字(.描述)
                    ' The checkbox is enabled only for list positions 0–11 and 15–22; for 12–14 it
                    ' is disabled but still shows .登场.
                    Select Case lvw.SelectedItem
                        Case 0 To 11, 15 To 22
                            chk设施登场.Enabled = True
                        Case Else
                            chk设施登场.Enabled = False
                    End Select
                    chk设施登场.Checked = .登场
                    num设施登场年份.Value = .登场年份
                    num设施淘汰年份.Value = .淘汰年份
                    num设施价格.Value = .价格
                End With
            Case 13
                With i机车(id)
                    txt机车名称.Text = 汉字(.名称)
                    chk机车登场.Checked = i基本.机车登场(id)
                    chk机车可买.Checked = .可买
                    num机车登场年份.Value = .登场年份
                    num机车淘汰年份.Value = .淘汰年份
                    chk北美.Checked = .北美
                    chk欧洲.Checked = .欧洲
                    chk世界.Checked = .世界
                    cbo动力.SelectedIndex = .动力
                    num机车价格.Value = .价格
                    num保养.Value = .保养
                    num燃料.Value = .燃料
                    num最大速度.Value = .最大速度
                    num牵引力.Value = .牵引力
                    num载重性能.Value = .载重性能
                    num加速时间.Value = .加速时间
                    num可靠性.Value = .可靠性
                    chk有跟车.Checked = .有跟车
                    cbo机车厢.Value = .机车厢
                    ' This reads the checkbox set just above, so 有跟车 must be assigned before this
                    ' test; without a 跟车 the box is cleared with -1.
                    If chk有跟车.Checked Then
                        cbo跟车厢.Value = .跟车厢
                    Else
                        cbo跟车厢.Value = -1
                    End If
                    num坡度影响.Value = .坡度影响
                End With
            Case 14
                With i货物(id)
                    txt货物名称.Text = 汉字(.名称)
                    chk货物登场.Checked = i基本.货物登场(id)
                    num货物登场年份.Value = .登场年份
                    num城市拒收年份.Value = .城市拒收年份
                    num城镇拒收年份.Value = .城镇拒收年份
                    num货物价值.Value = .价值
                    num交付时限.Value = .交付时限
                    cbo储存设施.Value = .储存设施
                    num运输损耗.Value = .运输损耗
                    num每住宅需求.Value = .每住宅需求
                End With
            Case 15
                With i车厢类型(id)
                    cbo车厢类型.SelectedIndex = .类型
                    ' The branch tests the index just assigned: types 0 and 1 show 机车, type 2
                    ' shows 货物, and any other type clears both boxes with -1.
                    Select Case cbo车厢类型.SelectedIndex
                        Case 0, 1
                            cbo车厢类型机车.Value = .机车
                            cbo车厢类型货物.Value = -1
                        Case 2
                            cbo车厢类型机车.Value = -1
                            cbo车厢类型货物.Value = .货物
                        Case Else
                            cbo车厢类型机车.Value = -1
                            cbo车厢类型货物.Value = -1
                    End Select
                    num车厢登场年份.Value = .登场年份
                    num车厢淘汰年份.Value = .淘汰年份
                    num载货重量.Value = .载货重量
                    num空重.Value = .空重
                End With
            Case 16
                With i产业类型(id)
                    txt产业名称.Text = 汉字(.名称)
                    chk产业禁用.Checked = i基本.产业禁用(id)
                    num产业登场年份.Value = .登场年份
                    chk可收购.Checked = .可收购
                    For i As Integer = 0 To 3
                        ' 开始年份 and 结束年份 are placed as they are; 供给 and both 加成 columns get 1
                        ' decimal, and the two 原料 columns show shortened cargo names.
                        lvw产业链.Items.Item(CStr(i)).SubItems(1).Text = .开始年份(i)
                        lvw产业链.Items.Item(CStr(i)).SubItems(2).Text = .结束年份(i)
                        lvw产业链.Items.Item(CStr(i)).SubItems(3).Text = Bool(.自产(i))
                        lvw产业链.Items.Item(CStr(i)).SubItems(4).Text = 精简汉字(货物名(.产品(i)))
                        lvw产业链.Items.Item(CStr(i)).SubItems(5).Text = 数值(.供给(i), 1)
                        lvw产业链.Items.Item(CStr(i)).SubItems(6).Text = 精简汉字(货物名(.原料Ⅰ(i)))
                        lvw产业链.Items.Item(CStr(i)).SubItems(7).Text = 数值(.需求Ⅰ(i))
                        lvw产业链.Items.Item(CStr(i)).SubItems(8).Text = 数值(.加成Ⅰ(i), 1)
                        lvw产业链.Items.Item(CStr(i)).SubItems(9).Text = 数值(.不详Ⅰ(i))
                        lvw产业链.Items.Item(CStr(i)).SubItems(10).Text = 精简汉字(货物名(.原料Ⅱ(i)))
                        lvw产业链.Items.Item(CStr(i)).SubItems(11).Text = 数值(.需求Ⅱ(i))
                        lvw产业链.Items.Item(CStr(i)).SubItems(12).Text = 数值(.加成Ⅱ(i), 1)
                        lvw产业链.Items.Item(CStr(i)).SubItems(13).Text = 数值(.不详Ⅱ(i))
                    Next
                    lvw产业链.AutoResizeColumns()
                End With
            Case 17
                With i产业建筑类型(id)
                    ' Only the industry type and price are loaded for this kind of record.
                    cbo产业类型.Value = .产业
                    num产业建筑价格.Value = .价格
                End With
        End Select
    End Sub

End Class
