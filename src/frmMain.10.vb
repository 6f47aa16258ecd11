Imports RT2_Editor.myModule
Partial Class frmMain
    Inherits Form
#Region "Declaration"


#End Region
    Sub SetItem(ByVal i As Integer)
        ' On Error Resume Next makes any statement that raises a runtime error (an out-of-range
        ' index, a missing list key, a Nothing object) be skipped, and execution goes on with the
        ' next statement instead of leaving the method.
        On Error Resume Next
        ' These counters are shared by all cases and reused for different jobs: m counts companies
        ' in case 0, is the company loop variable in case 1, and indexes column offsets in the
        ' other cases.
        Dim j As Integer, k As Integer, l As Integer, ll As Double, m As Integer
        ' a stays Nothing until a case sizes it with ReDim, so the AddRange near the end runs only
        ' when a case actually built rows.
        Dim a() As ListViewItem
        With lvw
            ' The list is always cleared first, so when no game is attached or a case's guard
            ' fails the tab shows an empty list.
            .Items.Clear()
            If Not (game = 0) Then
                ' i is the tab index. Cases 0 to 9 read live game objects and need the loaded-mode
                ' flag; cases 10 to 17 list fixed tables starting at index 0.
                Select Case i
                    Case 0
                        ' The list is filled only when there is more than one player. Every case
                        ' in 0 to 9 uses the same "total > 1" guard before reading its objects.
                        If i基本.模式载入 AndAlso i基本.玩家总数 > 1 Then
                            c玩家.ReadAll()
                            c公司.ReadAll() '对于cbo任职公司
                            With cbo任职公司.Items
                                .Clear()
                                ' The combo text carries "#k" so the company number can be read
                                ' back from the text rather than from the combo position.
                                For k = 0 To UBound(i公司)
                                    .Add("#" & k & "：" & 精简汉字(公司名(k)))
                                Next
                            End With
                            With lvw持股
                                ' Holdings rows are looked up by the key strings "0" to "35", so
                                ' lvw持股 must already hold rows named that way. Row k is labelled
                                ' with the company that 公司编号(k) maps to.
                                For k = 0 To 35
                                    .Items(CStr(k)).SubItems(1).Text = 精简汉字(公司名(i基本.公司编号(k)))
                                Next
                                ' A width of -2 tells the ListView to size the column to fit its
                                ' header.
                                .Columns(1).Width = -2
                            End With
                            ' The array is sized from the highest used player slot. Players are
                            ' read from slot 1, so row k-1 holds player k and slot 0 is never
                            ' listed.
                            ReDim a(i基本.玩家已用上限 - 1)
                            ' All names before "As Double" in this Dim share that type, so 总计 is a
                            ' Double as well.
                            Dim lstq() As String, 现金A As Double, 公司持股价值A As Double, 总计, 总计2 As Double, o As c玩家
                            For k = 1 To a.Length
                                o = i玩家(k)
                                现金A = o.现金
                                ' Columns 0 to 7 are fixed. Columns 5 to 7 are filled after the
                                ' holdings loop because they depend on its sum.
                                ReDim lstq(7)
                                lstq(0) = k
                                lstq(1) = 精简汉字(o.姓名)
                                lstq(2) = Bool(o.登场)
                                lstq(3) = 精简汉字(公司名(o.公司))
                                lstq(4) = 数值(现金A, 0)
                                lstq(5) = ""
                                lstq(6) = ""
                                lstq(7) = ""
                                公司持股价值A = 0
                                m = i基本.公司数
                                ' Preserve keeps the eight fixed columns and adds one column per
                                ' company. For example, m = 3 gives indices 0 to 10, and share
                                ' counts fill 8, 9 and 10.
                                ReDim Preserve lstq(7 + m)
                                For j = 0 To m - 1
                                    ' Column j uses the same 公司编号(j) mapping as the holdings
                                    ' labels, so share counts line up with the company named in
                                    ' that row.
                                    lstq(8 + j) = 数值(o.持股数(j))
                                    公司持股价值A = 公司持股价值A + i公司(i基本.公司编号(j)).股票价值 * o.持股数(j)
                                Next
                                总计 = 现金A + 公司持股价值A
                                总计2 = 现金A + 公司持股价值A / 2
                                ' 总计2 counts holdings at half value. For example, cash 1000 and
                                ' holdings 600 give 总计 1600 and 总计2 1300.
                                lstq(5) = 数值(公司持股价值A)
                                lstq(6) = 数值(总计)
                                lstq(7) = 数值(总计2)
                                a(k - 1) = New ListViewItem(lstq)
                                ' The item's Name is the player number as text, so the row can
                                ' later be found by key, the same way the holdings rows are.
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 1
                        If i基本.模式载入 AndAlso i基本.公司总数 > 1 Then
                            c玩家.ReadAll() '对于名字
                            c公司.ReadAll()
                            c领土.ReadAll()
                            ' The chairman combo lists every player slot from 0, so combo position
                            ' equals player index here.
                            With cbo董事长.Items
                                .Clear()
                                For k = 0 To UBound(i玩家)
                                    .Add("#" & k & "：" & 精简汉字(玩家名(k)))
                                Next
                            End With
                            With lvw领土
                                ' Territory rows keyed "0" to "30" show territories 1 to 31,
                                ' because territories are read from index 1.
                                For k = 0 To 30
                                    .Items(CStr(k)).SubItems(1).Text = 精简汉字(领土名(k + 1))
                                Next
                                .Columns(1).Width = -2
                            End With
                            ' Rows follow the same offset rule as players: row m-1 holds company
                            ' m, and company slot 0 is skipped.
                            ReDim a(i基本.公司已用上限 - 1)
                            ' Every name up to 总资产 takes the Double type of the first "As", and 负债
                            ' and 净资产 take the second one.
                            Dim 客运收入, 货运收入, 车站收入, 产业利润, 铁路保养, 机车保养, 车厢保养, 燃料, 利息, 管理费用, 工资, 收入, 杂项收入, 支出, 杂项支出, 所得, 现金B, 建筑物B, 土地权B, 铁路B, 火车B, 投资B, 总资产 As Double, 负债, 净资产 As Double, p As c公司
                            For m = 1 To a.Length
                                p = i公司(m)
                                With p
                                    客运收入 = .客运收入
                                    货运收入 = .货运收入
                                    车站收入 = .车站收入
                                    产业利润 = .产业利润
                                    杂项收入 = .杂项收入
                                    收入 = 客运收入 + 货运收入 + 车站收入 + 产业利润 + 杂项收入
                                    铁路保养 = .铁路保养
                                    机车保养 = .机车保养
                                    车厢保养 = .车厢保养
                                    燃料 = .燃料
                                    利息 = .利息
                                    管理费用 = .管理费用
                                    工资 = .工资
                                    杂项支出 = .杂项支出
                                    支出 = 铁路保养 + 机车保养 + 车厢保养 + 燃料 + 利息 + 管理费用 + 工资 + 杂项支出
                                    所得 = 收入 + 支出
                                    现金B = .现金
                                    建筑物B = .建筑物
                                    土地权B = .土地权
                                    铁路B = .铁路
                                    火车B = .火车
                                    投资B = .产业投资
                                    总资产 = 现金B + 建筑物B + 土地权B + 铁路B + 火车B + 投资B
                                    负债 = -.债务
                                    净资产 = -.资产净值

                                    ' Columns go: number, name, active, chairman, salary, manager,
                                    ' reputation, cargo, haul distance, track length, average
                                    ' speed, the five income fields and their sum, the eight
                                    ' expense fields and their sum, profit, the six asset fields
                                    ' and their total, liabilities, net worth, then share count,
                                    ' share value, share price and dividend per share. Expenses
                                    ' are added to income rather than subtracted, so with 收入 500
                                    ' and 支出 -300 profit is 200. Liabilities and net worth are
                                    ' shown with their stored signs flipped.
                                    a(m - 1) = New ListViewItem(New String() {m, _
                            精简汉字(.名称), _
                            Bool(.登场), _
                            精简汉字(玩家名(.董事长)), _
                            数值(.薪水), 精简汉字(经理名(.经理)), 数值(.公众声望), 数值(.货物运载), 数值(.运载里程), _
                            数值(铁路里程(.轨道数量(0), .轨道数量(1))), 数值(平均速度(.平均速度, .运载里程)), _
                            数值(客运收入), 数值(货运收入), 数值(车站收入), 数值(产业利润), 数值(杂项收入), 数值(收入), 数值(铁路保养), 数值(机车保养), 数值(车厢保养), 数值(燃料), 数值(利息), 数值(管理费用), 数值(工资), 数值(杂项支出), 数值(支出), 数值(所得), _
                            数值(现金B), 数值(建筑物B), 数值(土地权B), 数值(铁路B), 数值(火车B), 数值(投资B), 数值(总资产), 数值(负债), 数值(净资产), 数值(.总股数), 数值(.股票价值), 数值(.股票价格), 数值(.每股红利, 2)})
                                End With
                                '调试
                                Dim s As String = ""
                                ' All cell texts of the finished row are joined with tabs into s.
                                For j = 0 To a(m - 1).SubItems.Count - 1
                                    s = s & a(m - 1).SubItems(j).Text & vbTab
                                Next
                                ' The row key is the company number, matching the m used for the
                                ' 玩家名 and 经理名 lookups above.
                                a(m - 1).Name = m
                            Next
                        End If
                    Case 2
                        If i基本.模式载入 AndAlso i基本.城市总数 > 1 Then
                            c城市.ReadAll()
                            ' City row j-1 holds city j; slot 0 is not listed.
                            ReDim a(i基本.城市已用上限 - 1)
                            Dim q As c城市, lstq() As String
                            For j = 1 To a.Length
                                q = i城市(j)
                                With q
                                    ' The city size column is filled only when 类型 is 0; other
                                    ' types leave it blank.
                                    lstq = New String() {j, _
                                    精简汉字(.名称), _
                                    s类型(.类型), _
                                    .中心坐标.ToString, _
                                    If(.类型 = 0, s城市尺寸(.城市尺寸), ""), _
                                    .繁荣程度, 数值(.奖金), 数值(.需求, 1), 数值(.供给, 1), 数值(.进货), 数值(.出货)}
                                    ' The literal array has 11 entries (0 to 10). Adding 48 gives
                                    ' 0 to 58, and 产业数 1 to 48 go to columns 11 to 58.
                                    ReDim Preserve lstq(UBound(lstq) + 48)
                                    For m = 1 To 48
                                        lstq(m + 10) = 数值(.产业数(m))
                                    Next
                                    a(j - 1) = New ListViewItem(lstq)
                                    a(j - 1).Name = j
                                End With
                            Next
                        End If
                    Case 3
                        If i基本.模式载入 AndAlso i基本.车站总数 > 1 Then
                            ' The company, city and industry combos are rebuilt from index 0 each
                            ' time this tab opens, so combo position equals object index.
                            c公司.ReadAll() '对于cbo所属公司
                            With cbo所属公司.Items
                                .Clear()
                                For k = 0 To UBound(i公司)
                                    .Add("#" & k & "：" & 精简汉字(公司名(k)))
                                Next
                            End With
                            c城市.ReadAll() '对于cbo连接城市及其它
                            With cbo连接城市.Items
                                .Clear()
                                For k = 0 To UBound(i城市)
                                    .Add("#" & k & "：" & 精简汉字(城市名(k)))
                                Next
                            End With
                            c车站.ReadAll()
                            c产业建筑.ReadAll()
                            With cbo车站产业建筑.Items
                                .Clear()
                                For k = 0 To UBound(i产业建筑)
                                    .Add("#" & k & "：" & 精简汉字(产业建筑名(k)))
                                Next
                            End With

                            ' Station row k-1 holds station k.
                            ReDim a(i基本.车站已用上限 - 1)
                            Dim r As c车站, lstq() As String
                            For k = 1 To a.Length
                                r = i车站(k)
                                With r
                                    ' The third column is blank when the station has no industry
                                    ' (0). Otherwise it shows that industry's 废弃 flag.
                                    lstq = New String() {k, _
                                    精简汉字(.名称), _
                                    If(.产业建筑 = 0, "", Bool(i产业建筑(.产业建筑).废弃)), _
                                    精简汉字(公司名(.所属公司)), _
                                    精简汉字(城市名(.连接城市)), _
                                    .中心坐标.ToString, _
                                    s尺寸(.尺寸), 数值(.出货), 数值(.进货), 数值(.出货收入), 数值(.进货收入)}
                                    ' Columns 0 to 10 grow by 109 to reach 0 to 119: 23 facility
                                    ' flags at 11 to 33, then 43 supply cells at 34 to 76, then 43
                                    ' demand cells at 77 to 119.
                                    ReDim Preserve lstq(UBound(lstq) + 109)
                                    For m = 0 To 22
                                        lstq(m + 11) = Bool(.设施(m))
                                    Next
                                    For m = 0 To 42
                                        ' A supply cell shows the current amount only when the
                                        ' base 供给 for that cargo is positive; otherwise it stays
                                        ' blank.
                                        lstq(m + 34) = If(.供给(m) > 0, 数值(.当前供给(m)), "")
                                    Next
                                    For m = 0 To 42
                                        ' 需求(m) is used directly as a Boolean condition, so any
                                        ' nonzero value shows the current demand.
                                        lstq(m + 77) = If(.需求(m), 数值(.当前需求(m)), "")
                                    Next
                                    a(k - 1) = New ListViewItem(lstq)
                                    a(k - 1).Name = k
                                End With
                            Next
                        End If
                    Case 4
                        ' This locomotive combo is filled even without a loaded game, because it
                        ' reads only the fixed locomotive and car-type tables.
                        With cbo机车.Items
                            .Clear()
                            For k = 0 To UBound(i机车)
                                ' Locomotives whose car type has 贴图地址 = 0 are left out, so combo
                                ' position no longer matches locomotive index. The "#k" prefix
                                ' keeps the real index.
                                If i车厢类型(i机车(k).机车厢).贴图地址 = 0 Then Continue For
                                ' The suffix shows 2 when the locomotive has 跟车 and 1 otherwise.
                                .Add("#" & k & "：" & 精简汉字(机车名(k)) & "(" & If(i机车(k).有跟车, 2, 1) & ")")
                            Next
                        End With
                        If i基本.模式载入 AndAlso i基本.火车总数 > 1 Then
                            c公司.ReadAll() '对于cbo所属公司
                            With cbo火车所属公司.Items
                                .Clear()
                                For k = 0 To UBound(i公司)
                                    .Add("#" & k & "：" & 精简汉字(公司名(k)))
                                Next
                            End With
                            c车站.ReadAll() '对于cbo始发站
                            With cbo始发站.Items
                                .Clear()
                                For k = 0 To UBound(i车站)
                                    .Add("#" & k & "：" & 精简汉字(车站名(k)))
                                Next
                            End With
                            c火车.ReadAll()
                            c车厢.ReadAll()
                            c产业建筑.ReadAll()
                            c资源.ReadAll()
                            c供需组合.ReadAll()
                            ReDim a(i基本.火车已用上限 - 1)
                            ' All names before "As Integer" share that type, so the train money
                            ' values are converted to Integer when they are assigned.
                            Dim t As c火车, 收入C, 机车保养C, 车厢保养C, 燃料C, 支出C, 所得C As Integer, lstc() As String, 车厢数 As Integer, u As c路线, v As c车厢
                            For k = 1 To a.Length
                                t = i火车(k)
                                收入C = t.收入
                                机车保养C = t.机车保养
                                车厢保养C = t.车厢保养
                                燃料C = t.燃料
                                支出C = 机车保养C + 车厢保养C + 燃料C
                                所得C = 收入C + 支出C
                                ' A train with no first car (0) gets blank type, company,
                                ' destination and coordinate cells, so the route and car chain are
                                ' never read for it.
                                If t.首节车厢 > 0 Then
                                    ' The destination is worked out from the train's route and its
                                    ' next stop through c路线.
                                    u = New c路线(t.路线, t.下一站)
                                    v = i车厢(t.首节车厢)
                                    ' Columns 0 to 22 are fixed data, and the six blank strings
                                    ' reserve columns 23 to 28 for trailing car names.
                                    lstc = New String() {k, _
                                    精简汉字(车厢类型名(v.车厢)), _
                                    精简汉字(公司名(t.公司)), _
                                    精简汉字(车站名(t.始发站)), _
                                    精简汉字(车站名(u.目的站)), _
                                    v.坐标.ToString, _
                                    数值(t.速度), Bool(t.停车), s停车原因(t.停车原因), 数值(t.沙, 1), 数值(t.油, 1), 数值(t.水, 1), _
                                    数值(t.油门, 1), Bool(t.被劫), Bool(t.没电), Bool(t.撞毁), Bool(t.故障), _
                                    数值(收入C), 数值(机车保养C), 数值(车厢保养C), 数值(燃料C), 数值(所得C), 数值(t.货物价值), "", "", "", "", "", ""}
                                    车厢数 = 22
                                    ' The car chain is followed through 下一车厢 until it reaches 0.
                                    ' Only cars whose type has 类型 = 2 are written, starting at
                                    ' column 23.
                                    Do Until v.下一车厢 = 0
                                        v = i车厢(v.下一车厢)
                                        If i车厢类型(v.车厢).类型 = 2 Then
                                            车厢数 += 1
                                            lstc(车厢数) = 精简汉字(车厢类型名(v.车厢))
                                        End If
                                        ' The loop stops once column 28 is filled, so at most six
                                        ' such cars are named. For example, eight type-2 cars fill
                                        ' columns 23 to 28 and the last two are not shown.
                                        If 车厢数 = 28 Then Exit Do
                                    Loop
                                    a(k - 1) = New ListViewItem(lstc)
                                Else
                                    ' This row has the same 29 columns as the car-bearing row,
                                    ' with the first-car-dependent cells left blank.
                                    a(k - 1) = New ListViewItem(New String() {k, "", "", 精简汉字(车站名(t.始发站)), "", "", 数值(t.速度), Bool(t.停车), s停车原因(t.停车原因), 数值(t.沙, 1), 数值(t.油, 1), 数值(t.水, 1), 数值(t.油门, 1), Bool(t.被劫), Bool(t.没电), Bool(t.撞毁), Bool(t.故障), 数值(收入C), 数值(机车保养C), 数值(车厢保养C), 数值(燃料C), 数值(所得C), 数值(t.货物价值), "", "", "", "", "", ""})
                                End If
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 5
                        If i基本.模式载入 AndAlso i基本.车厢总数 > 1 Then
                            c车厢.ReadAll() '对于cbo所属火车及其它
                            c火车.ReadAll() '对于cbo所属火车及其它
                            ' Each car-related combo starts with a "#0：" entry for "none", and its
                            ' later entries skip objects, so selection must use the "#k" number,
                            ' not the combo position.
                            With cbo所属火车.Items
                                .Clear()
                                .Add("#0：")
                                For k = 1 To UBound(i火车)
                                    ' Only trains that have a first car are offered, labelled with
                                    ' that car's type name.
                                    If i火车(k).首节车厢 > 0 Then .Add("#" & k & "：" & 精简汉字(车厢类型名(i车厢(i火车(k).首节车厢).车厢)))
                                Next
                            End With
                            With cbo上一车厢.Items
                                .Clear()
                                .Add("#0：")
                                For k = 1 To UBound(i车厢)
                                    ' A car is offered when it belongs to a train or its type has
                                    ' 类型 of 2 or more. This is the same filter used for the list
                                    ' rows below.
                                    If i车厢(k).火车 <> 0 OrElse i车厢类型(i车厢(k).车厢).类型 >= 2 Then .Add("#" & k & "：" & 精简汉字(车厢类型名(i车厢(k).车厢)))
                                Next
                            End With
                            With cbo下一车厢.Items
                                .Clear()
                                .Add("#0：")
                                For k = 1 To UBound(i车厢)
                                    If i车厢(k).火车 <> 0 OrElse i车厢类型(i车厢(k).车厢).类型 >= 2 Then .Add("#" & k & "：" & 精简汉字(车厢类型名(i车厢(k).车厢)))
                                Next
                            End With
                            c产业建筑.ReadAll()
                            c资源.ReadAll()
                            With cbo资源.Items
                                .Clear()
                                .Add("#0：")
                                ' Resources are scanned up to the used-slot count rather than the
                                ' array bound, and only those with 寄存车站 = 0 are offered.
                                For k = 1 To i基本.资源已用上限
                                    If i资源(k).寄存车站 = 0 Then .Add("#" & k & "：" & 精简汉字(资源名(k)) & " from #" & i资源(k).供货地 & "：" & 精简汉字(产业建筑名(i资源(k).供货地)))
                                Next
                            End With
                            c车站.ReadAll() '对于cbo所属火车及其它
                            c供需组合.ReadAll()
                            ' Car row k-1 holds car k. Every row is filled, but only cars that
                            ' pass the filter show a type name.
                            ReDim a(i基本.车厢已用上限 - 1)
                            Dim w As c车厢
                            For k = 1 To a.Length
                                w = i车厢(k)
                                ' Cars that pass the filter show "#0" when they have no train. The
                                ' other branch shows a blank cell for that case.
                                If w.火车 <> 0 OrElse i车厢类型(w.车厢).类型 >= 2 Then
                                    a(k - 1) = New ListViewItem(New String() {k, _
                                    精简汉字(车厢类型名(w.车厢)), _
                                    Bool(w.可见), _
                                    w.坐标.ToString, _
                                    "#" & w.火车, _
                                    If(w.上一车厢 = 0, "", "#" & w.上一车厢), _
                                    If(w.下一车厢 = 0, "", "#" & w.下一车厢), _
                                    Bool(w.资源 > 0)})
                                Else
                                    a(k - 1) = New ListViewItem(New String() {k, _
                                    "", _
                                    Bool(w.可见), _
                                    w.坐标.ToString, _
                                    If(w.火车 = 0, "", "#" & w.火车), _
                                    If(w.上一车厢 = 0, "", "#" & w.上一车厢), _
                                    If(w.下一车厢 = 0, "", "#" & w.下一车厢), _
                                    Bool(w.资源 > 0)})
                                End If
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 6
                        ' The industry-building combo reads the fixed type table, so it is filled
                        ' without a loaded game. Types with 贴图地址 = 0 are skipped.
                        With cbo产业建筑.Items
                            .Clear()
                            For k = 0 To UBound(i产业建筑类型)
                                If i产业建筑类型(k).贴图地址 = 0 Then Continue For
                                .Add("#" & k & "：" & 精简汉字(产业类型名(i产业建筑类型(k).产业)))
                            Next
                        End With
                        If i基本.模式载入 AndAlso i基本.产业建筑总数 > 1 Then
                            c公司.ReadAll()
                            With cbo拥有者.Items
                                .Clear()
                                For k = 0 To UBound(i公司)
                                    .Add("#" & k & "：" & 精简汉字(公司名(k)))
                                Next
                            End With
                            c城市.ReadAll() '对于cbo坐落地
                            With cbo坐落地.Items
                                .Clear()
                                For k = 0 To UBound(i城市)
                                    .Add("#" & k & "：" & 精简汉字(城市名(k)))
                                Next
                            End With
                            c产业建筑.ReadAll() '对于cbo对应车站
                            c车站.ReadAll()
                            With cbo对应车站.Items
                                .Clear()
                                ' The station combo starts with "#0：" for "no station" and then
                                ' lists stations from 1.
                                .Add("#0：")
                                ' This guard avoids calling UBound on a station array that was
                                ' never allocated.
                                If Not i车站 Is Nothing Then
                                    For k = 1 To UBound(i车站)
                                        .Add("#" & k & "：" & 精简汉字(车站名(k)))
                                    Next
                                End If
                            End With
                            ReDim a(i基本.产业建筑已用上限 - 1)
                            Dim o As c产业建筑
                            For k = 1 To a.Length
                                o = i产业建筑(k)
                                With o
                                    ' The last-year profit is scaled by 1000 for display, and the
                                    ' four output slots each get produced, demanded and stocked
                                    ' amounts.
                                    a(k - 1) = New ListViewItem(New String() {k, _
                                                                  精简汉字(产业类型名(.产业)), 精简汉字(城市名(.坐落地)), .坐标.ToString, Bool(.废弃), 精简汉字(公司名(.拥有者)), 数值(.赢利能力), 数值(.去年赢利 * 1000), _
                                        数值(.产量(0)), 数值(.销量(0)), 数值(.库存(0)), _
                                        数值(.产量(1)), 数值(.销量(1)), 数值(.库存(1)), _
                                        数值(.产量(2)), 数值(.销量(2)), 数值(.库存(2)), _
                                        数值(.产量(3)), 数值(.销量(3)), 数值(.库存(3))})
                                    a(k - 1).Name = k
                                End With
                            Next
                        End If
                    Case 7
                        If i基本.模式载入 AndAlso i基本.供需组合总数 > 1 Then
                            c供需组合.ReadAll()
                            c产业建筑.ReadAll()
                            c车站.ReadAll()
                            ReDim a(i基本.供需组合已用上限 - 1)
                            Dim u As c供需组合
                            For k = 1 To a.Length
                                u = i供需组合(k)
                                ' The station column is reached through the industry: the station
                                ' linked to the combination's industry.
                                a(k - 1) = New ListViewItem(New String() {k, "#" & u.组号, "#" & u.产业建筑 & "：" & 精简汉字(产业建筑名(u.产业建筑)), 精简汉字(车站名(i产业建筑(u.产业建筑).对应车站))})
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 8
                        If i基本.模式载入 AndAlso i基本.资源总数 > 1 Then
                            c资源.ReadAll()
                            c产业建筑.ReadAll()
                            c车站.ReadAll()
                            c车厢.ReadAll()
                            ReDim a(i基本.资源已用上限 - 1)
                            Dim v As c资源
                            For k = 1 To a.Length
                                v = i资源(k)
                                ' The train and car columns are blank when the resource sits in no
                                ' car (0). Otherwise the train number is read from that car.
                                a(k - 1) = New ListViewItem(New String() {k, 精简汉字(货物名(v.货物)), "#" & v.供货地 & "：" & 精简汉字(产业建筑名(v.供货地)), 精简汉字(车站名(v.装货车站)), If(v.装货车厢 = 0, "", "#" & i车厢(v.装货车厢).火车), If(v.装货车厢 = 0, "", "#" & v.装货车厢), 精简汉字(车站名(v.寄存车站))})
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 9
                        If i基本.模式载入 AndAlso i基本.领土总数 > 1 Then
                            c领土.ReadAll()
                            ReDim a(i基本.领土已用上限 - 1)
                            Dim w As c领土
                            For k = 1 To a.Length
                                w = i领土(k)
                                ' Reputation is divided by 100, and the two right prices are
                                ' multiplied by 1000 for display.
                                a(k - 1) = New ListViewItem(New String() {k, 精简汉字(领土名(k)), 数值(w.默认声望 / 100), Bool(w.边界可见), Bool(w.单买权利), Bool(w.默认通行权), Bool(w.通行权可买性), 数值(w.通行权价格 * 1000), Bool(w.默认铺设权), Bool(w.铺设权可买性), 数值(w.铺设权价格 * 1000)})
                                a(k - 1).Name = k
                            Next
                        End If
                    Case 10
                        ' Only the checkbox depends on loaded mode, while the chairman table
                        ' itself is listed in every state.
                        chk董事长登场.Enabled = i基本.模式载入
                        ' The fixed tables are listed from index 0, so here row k holds entry k
                        ' with no offset.
                        ReDim a(UBound(i董事长))
                        Dim x As c董事长
                        For k = 0 To UBound(a)
                            x = i董事长(k)
                            a(k) = New ListViewItem(New String() {k, 精简汉字(汉字(x.姓名)), Bool(i基本.董事长登场(k)), 数值(x.开设公司), 数值(x.买空股票), 数值(x.卖空股票), 数值(x.战略持股), 数值(x.发行债券), 数值(x.扩张版图), 数值(x.投资产业)})
                            a(k).Name = k
                        Next
                    Case 11
                        chk经理登场.Enabled = i基本.模式载入
                        ReDim a(UBound(i经理))
                        Dim y As c经理
                        For k = 0 To UBound(a)
                            y = i经理(k)
                            Dim sstr() As String = {k, 精简汉字(汉字(y.姓名)), Bool(i基本.经理登场(k)), 数值(y.薪水)}
                            ' Four columns are added after the salary. Each bonus slot m goes to
                            ' column m + 4.
                            ReDim Preserve sstr(UBound(sstr) + 4)
                            For m = 0 To 3
                                sstr(m + 4) = 奖励(y.奖励(m), y.奖励值(m))
                            Next
                            a(k) = New ListViewItem(sstr)
                            a(k).Name = k
                        Next
                    Case 12
                        ' There are exactly 23 facility rows (0 to 22), the same count as the
                        ' facility columns on the station tab.
                        ReDim a(22)
                        Dim z As c车站设施
                        For k = 0 To UBound(a)
                            z = i车站设施(k)
                            a(k) = New ListViewItem(New String() {k, 精简汉字(汉字(z.名称)), Bool(z.登场), z.登场年份, z.淘汰年份, 数值(z.价格)})
                            a(k).Name = k
                        Next
                    Case 13
                        chk机车登场.Enabled = i基本.模式载入
                        ReDim a(UBound(i机车))
                        Dim bb As c机车
                        For k = 0 To UBound(a)
                            bb = i机车(k)
                            ' The "buyable" column comes from 机车可买(k), not from a field of the
                            ' locomotive object.
                            Dim s() As String = {k, 精简汉字(汉字(bb.名称)), Bool(机车可买(k)), bb.登场年份, bb.淘汰年份, s动力(bb.动力), 数值(bb.价格), 数值(bb.保养), 数值(bb.燃料), 数值(bb.最大速度), 数值(bb.牵引力), 数值(bb.载重性能), 数值(bb.加速时间), 数值(bb.可靠性), Bool(bb.有跟车), 数值(bb.坡度影响)}
                            a(k) = New ListViewItem(s)
                            a(k).Name = k
                        Next
                    Case 14
                        chk货物登场.Enabled = i基本.模式载入
                        ReDim a(UBound(i货物))
                        Dim cc As c货物
                        For k = 0 To UBound(a)
                            cc = i货物(k)
                            ' The reject column joins the city and town years with "/". The
                            ' storage column is blank when 储存设施 is 0.
                            a(k) = New ListViewItem(New String() {k, 精简汉字(汉字(cc.名称)), Bool(i基本.货物登场(k)), cc.登场年份, cc.城市拒收年份 & "/" & cc.城镇拒收年份, If(cc.储存设施 = 0, "", 精简汉字(车站设施名(cc.储存设施))), 数值(cc.价值), 数值(cc.交付时限), 数值(cc.运输损耗, 2), 数值(cc.每住宅需求, 2)})
                            a(k).Name = k
                        Next
                    Case 15
                        ReDim a(UBound(i车厢类型))
                        Dim dd As c车厢类型
                        For k = 0 To UBound(a)
                            dd = i车厢类型(k)
                            ' The name goes in column 2 when 类型 is below 2 and in column 3 when it
                            ' is exactly 2. Other types leave both cells blank.
                            a(k) = New ListViewItem(New String() {k, s车厢类型(dd.类型), If(dd.类型 < 2, 精简汉字(dd.名称), ""), If(dd.类型 = 2, 精简汉字(dd.名称), ""), dd.登场年份, dd.淘汰年份, 数值(dd.载货重量), 数值(dd.空重)})
                            a(k).Name = k
                        Next
                    Case 16
                        chk产业禁用.Enabled = i基本.模式载入
                        ' Industry types are listed as a fixed 49 rows (0 to 48).
                        ReDim a(48)
                        Dim ee As c产业类型
                        For k = 0 To UBound(a)
                            ee = i产业类型(k)
                            Dim s() As String = {k, 精简汉字(汉字(ee.名称)), Bool(i基本.产业禁用(k)), ee.登场年份, Bool(ee.可收购)}
                            ' The array is resized to 0 to 32, while the loop writes columns 5 to
                            ' 28 in four groups of six.
                            ReDim Preserve s(4 + 4 * 7)
                            For m = 0 To 3
                                s(5 + m * 6) = ee(m)
                                s(6 + m * 6) = ee.结束年份(m)
                                s(7 + m * 6) = Bool(ee.自产(m))
                                ' Each chain cell pairs a product or raw material with its supply
                                ' or demand amount through 产业链.
                                s(8 + m * 6) = 产业链(ee.产品(m), ee.供给(m))
                                s(9 + m * 6) = 产业链(ee.原料Ⅰ(m), ee.需求Ⅰ(m))
                                s(10 + m * 6) = 产业链(ee.原料Ⅱ(m), ee.需求Ⅱ(m))
                            Next
                            a(k) = New ListViewItem(s)
                            a(k).Name = k
                        Next
                    Case 17
                        ReDim a(UBound(i产业建筑类型))
                        Dim gg As c产业建筑类型
                        For k = 0 To UBound(a)
                            gg = i产业建筑类型(k)
                            a(k) = New ListViewItem(New String() {k, 精简汉字(产业类型名(gg.产业)), 数值(gg.价格)})
                            a(k).Name = k
                        Next
                End Select
                ' a is Nothing when the case's guard failed or i matched no case, and then nothing
                ' is added.
                If Not a Is Nothing Then
                    .Items.AddRange(a)
                    ' The first row is selected right after the add.
                    .Items.Item(0).Selected = True
                End If
            End If
            ' The tab control is set back to selectedtab after the list is rebuilt.
            tab.SelectedIndex = selectedtab
            .AutoResizeColumns()
            .Focus()
        End With
        ' The import and export buttons are shown only for the fixed-table tabs (10 and up), not
        ' for the live game-object tabs.
        If i < 10 Then
            ddbImp.Visible = False
            ddbExp.Visible = False
        Else
            ddbImp.Visible = True
            ddbExp.Visible = True
        End If
    End Sub
End Class
