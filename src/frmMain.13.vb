' Writes edits from the numeric boxes of the editing panel back into the in-memory game records,
' and mirrors each new value into the matching column of the focused row of the main list view.
' One ValueChanged handler tells the boxes apart by reference, and the selected list index picks
' the record in the array that the box belongs to. Boxes for players, companies, cities, stations,
' trains, industry buildings and territories write only while i基本.模式载入 is set. The remaining boxes
' write in any mode. Many company and train amounts are followed by GetRevenue, GetExpense,
' GetBalance or GetProfit, and edits to locomotive and car-type years are copied across the linked
' records so they stay on the same years.
Partial Friend Class frmMain
    Inherits Form

#Region "编辑"

#Region "修改数值"
    ''' <summary>
    ''' Every branch acts only when the changed box has focus. Values that this handler puts into
    ''' other, unfocused boxes (num平均速度 below) therefore pass through without writing anything back.
    ''' </summary>
    Private Sub num编辑_ValueChanged(ByVal sender As myNumericUpDown, ByVal e As EventArgs)
        If game = Nothing Then Exit Sub
        ' selnum is the selected index of lvw and is used directly as the index into whichever
        ' record array the changed box edits, so list rows and array entries must line up one to
        ' one.
        Dim selnum As Integer = lvw.SelectedItem
        ' This gate covers the player, company, city, station, train, building and territory
        ' boxes. The second block further down has no such gate.
        If i基本.模式载入 Then
            With sender
                If .Focused Then
                    If sender Is num玩家现金 Then
                        ' Column 4 gets the new cash. Columns 6 and 7 are rebuilt from it and the
                        ' number read back from column 5: column 6 is cash plus that number, and
                        ' column 7 is cash plus half of it. For example, cash 1,000 with column 5
                        ' showing 400 gives 1,400 and 1,200.
                        Dim num As Double = .Value
                        i玩家(selnum).现金 = num
                        lvw.FocusedItem.SubItems(4).Text = 数值(num, 0, False)
                        ' The column 5 text is converted to Double implicitly, so it must hold
                        ' text that converts as a number.
                        Dim c As Double = lvw.FocusedItem.SubItems(5).Text
                        Dim d As Double = num + c
                        Dim d2 As Double = num + c / 2
                        lvw.FocusedItem.SubItems(6).Text = 数值(d, 0, False)
                        lvw.FocusedItem.SubItems(7).Text = 数值(d2, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num声望 Then
                        i玩家(selnum).声望 = .Value
                    ElseIf sender Is num创建年份 Then
                        i公司(selnum).创建年份 = .Value
                    ElseIf sender Is num薪水 Then
                        i公司(selnum).薪水 = .Value
                        lvw.FocusedItem.SubItems(4).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num口碑 Then
                        i公司(selnum).口碑 = .Value
                    ElseIf sender Is num公众声望 Then
                        i公司(selnum).公众声望 = .Value
                        lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num货物运载 Then
                        i公司(selnum).货物运载 = .Value
                        lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num运载里程 Then
                        i公司(selnum).运载里程 = .Value
                        lvw.FocusedItem.SubItems(8).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                        ' The speed shown in column 10 is multiplied by the new mileage and stored
                        ' as 平均速度. The product is computed as Long and clamped to Int32.MaxValue:
                        ' 40 × 2,500 stores 100,000, while 50,000 × 100,000 = 5,000,000,000
                        ' becomes 2,147,483,647. With a mileage of 0, the speed is stored
                        ' unscaled.
                        Dim l As Long = CInt(lvw.FocusedItem.SubItems(10).Text)
                        If .Value > 0 Then l = l * .Value
                        If l > Int32.MaxValue Then l = Int32.MaxValue
                        i公司(selnum).平均速度 = l
                        ' 平均速度 turns the stored value and the mileage back into the speed shown in
                        ' column 10 and in num平均速度. That box is not focused, so its own branch
                        ' does not run for this change.
                        Dim v As Integer = 平均速度(i公司(selnum).平均速度, .Value)
                        lvw.FocusedItem.SubItems(10).Text = 数值(v, 0, False)
                        num平均速度.Value = v
                    ElseIf sender Is num单轨数量 Then
                        ' Track counts sit in a two-slot array. A change to either slot recomputes
                        ' the column 9 mileage from both slots through 铁路里程.
                        i公司(selnum).轨道数量(0) = .Value
                        With i公司(selnum)
                            lvw.FocusedItem.SubItems(9).Text = 数值(铁路里程(.轨道数量(0), .轨道数量(1)), 0, False)
                        End With
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num双轨数量 Then
                        i公司(selnum).轨道数量(1) = .Value
                        With i公司(selnum)
                            lvw.FocusedItem.SubItems(9).Text = 数值(铁路里程(.轨道数量(0), .轨道数量(1)), 0, False)
                        End With
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num平均速度 Then
                        ' Uses the same storage rule as the mileage branch: the typed speed times
                        ' the current mileage, clamped to Int32.MaxValue, then converted back by
                        ' 平均速度 for display.
                        Dim l As Long = .Value
                        If i公司(selnum).运载里程 > 0 Then l = l * i公司(selnum).运载里程
                        If l > Int32.MaxValue Then l = Int32.MaxValue
                        i公司(selnum).平均速度 = l
                        Dim v As Integer = 平均速度(l, i公司(selnum).运载里程)
                        lvw.FocusedItem.SubItems(10).Text = 数值(v, 0, False)
                        ' Writing the converted speed back into the focused box keeps it equal to
                        ' what the stored value yields. If the value differs, ValueChanged fires
                        ' again and this branch repeats with the new value.
                        sender.Value = v
                    ElseIf sender Is num客运收入 Then
                        ' Revenue branches (columns 11 to 15) call GetRevenue after updating the
                        ' row. Expense branches (17 to 24) call GetExpense, and asset branches (27
                        ' to 32) call GetBalance, so the totals follow each single edit.
                        i公司(selnum).客运收入 = .Value
                        lvw.FocusedItem.SubItems(11).Text = 数值(.Value, 0, False)
                        GetRevenue()
                    ElseIf sender Is num货运收入 Then
                        i公司(selnum).货运收入 = .Value
                        lvw.FocusedItem.SubItems(12).Text = 数值(.Value, 0, False)
                        GetRevenue()
                    ElseIf sender Is num车站收入 Then
                        i公司(selnum).车站收入 = .Value
                        lvw.FocusedItem.SubItems(13).Text = 数值(.Value, 0, False)
                        GetRevenue()
                    ElseIf sender Is num产业利润 Then
                        i公司(selnum).产业利润 = .Value
                        lvw.FocusedItem.SubItems(14).Text = 数值(.Value, 0, False)
                        GetRevenue()
                    ElseIf sender Is num杂项收入 Then
                        i公司(selnum).杂项收入 = .Value
                        lvw.FocusedItem.SubItems(15).Text = 数值(.Value, 0, False)
                        GetRevenue()
                    ElseIf sender Is num铁路保养 Then
                        i公司(selnum).铁路保养 = .Value
                        lvw.FocusedItem.SubItems(17).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num机车保养 Then
                        i公司(selnum).机车保养 = .Value
                        lvw.FocusedItem.SubItems(18).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num车厢保养 Then
                        i公司(selnum).车厢保养 = .Value
                        lvw.FocusedItem.SubItems(19).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num燃料费用 Then
                        i公司(selnum).燃料 = .Value
                        lvw.FocusedItem.SubItems(20).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num利息 Then
                        i公司(selnum).利息 = .Value
                        lvw.FocusedItem.SubItems(21).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num管理费用 Then
                        i公司(selnum).管理费用 = .Value
                        lvw.FocusedItem.SubItems(22).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num工资 Then
                        i公司(selnum).工资 = .Value
                        lvw.FocusedItem.SubItems(23).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num杂项支出 Then
                        i公司(selnum).杂项支出 = .Value
                        lvw.FocusedItem.SubItems(24).Text = 数值(.Value, 0, False)
                        GetExpense()
                    ElseIf sender Is num现金 Then
                        i公司(selnum).现金 = .Value
                        lvw.FocusedItem.SubItems(27).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num建筑物 Then
                        i公司(selnum).建筑物 = .Value
                        lvw.FocusedItem.SubItems(28).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num土地权 Then
                        i公司(selnum).土地权 = .Value
                        lvw.FocusedItem.SubItems(29).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num铁路 Then
                        i公司(selnum).铁路 = .Value
                        lvw.FocusedItem.SubItems(30).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num火车 Then
                        i公司(selnum).火车 = .Value
                        lvw.FocusedItem.SubItems(31).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num产业投资 Then
                        i公司(selnum).产业投资 = .Value
                        lvw.FocusedItem.SubItems(32).Text = 数值(.Value, 0, False)
                        GetBalance()
                    ElseIf sender Is num债券笔数 Then
                        ' The debt is rebuilt by summing column 1 of the first 债券笔数 rows of lvw债券.
                        ' It is stored as a negative number, while column 34 shows it as positive.
                        ' For example, two bonds of 500 and 300 give 债务 = -800, and a count of 0
                        ' skips the loop and gives 0.
                        i公司(selnum).债券笔数 = .Value
                        Dim v As Integer = 0
                        ' Rows are looked up by the keys "0", "1" and so on, so lvw债券 needs a row
                        ' with that key for every index below the new count.
                        For i As Decimal = 0 To .Value - 1
                            v += lvw债券.Items(CStr(i)).SubItems(1).Text
                        Next
                        i公司(selnum).债务 = -v
                        lvw.FocusedItem.SubItems(34).Text = 数值(v, 0, False)
                        GetBalance()
                    ElseIf sender Is num总股数 Then
                        i公司(selnum).总股数 = .Value
                        lvw.FocusedItem.SubItems(36).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num股票价值 Then
                        i公司(selnum).股票价值 = .Value
                        lvw.FocusedItem.SubItems(37).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num股票价格 Then
                        i公司(selnum).股票价格 = .Value
                        lvw.FocusedItem.SubItems(38).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num每股红利 Then
                        ' The dividend is the only company amount shown with two decimals.
                        i公司(selnum).每股红利 = num每股红利.Value
                        lvw.FocusedItem.SubItems(39).Text = 数值(.Value, 2, False)
                        lvw.AutoResizeColumns()

                    ElseIf sender Is num繁荣程度 Then
                        ' The city branches store the value and, except where no column is tied to
                        ' the field, refresh the matching column of the city row.
                        i城市(selnum).繁荣程度 = .Value
                        lvw.FocusedItem.SubItems(5).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num奖金 Then
                        i城市(selnum).奖金 = .Value
                        lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num进货 Then
                        i城市(selnum).进货 = .Value
                        lvw.FocusedItem.SubItems(9).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num出货 Then
                        i城市(selnum).出货 = .Value
                        lvw.FocusedItem.SubItems(10).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num产量 Then
                        ' Station output has no column in the row, so only the record changes.
                        i车站(selnum).产量 = .Value
                    ElseIf sender Is num车站出货 Then
                        i车站(selnum).出货 = .Value
                        lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num车站进货 Then
                        i车站(selnum).进货 = .Value
                        lvw.FocusedItem.SubItems(8).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num出货收入 Then
                        i车站(selnum).出货收入 = .Value
                        lvw.FocusedItem.SubItems(9).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num进货收入 Then
                        i车站(selnum).进货收入 = .Value
                        lvw.FocusedItem.SubItems(10).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num购置年份 Then
                        ' The train purchase year has no column in the row, so only the record
                        ' changes.
                        i火车(selnum).购置年份 = .Value
                    ElseIf sender Is num速度 Then
                        i火车(selnum).速度 = .Value
                        lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num沙 Then
                        i火车(selnum).沙 = .Value
                        ' Sand, oil, water and throttle are shown with one decimal.
                        lvw.FocusedItem.SubItems(9).Text = 数值(.Value, 1, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num油 Then
                        i火车(selnum).油 = .Value
                        lvw.FocusedItem.SubItems(10).Text = 数值(.Value, 1, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num水 Then
                        i火车(selnum).水 = .Value
                        lvw.FocusedItem.SubItems(11).Text = 数值(.Value, 1, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num油门 Then
                        i火车(selnum).油门 = .Value
                        lvw.FocusedItem.SubItems(12).Text = 数值(.Value, 1, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num收入 Then
                        ' Train income and the three train cost fields update columns 17 to 20 and
                        ' then call GetProfit.
                        i火车(selnum).收入 = .Value
                        lvw.FocusedItem.SubItems(17).Text = 数值(.Value, 0, False)
                        GetProfit()
                    ElseIf sender Is num火车机车保养 Then
                        i火车(selnum).机车保养 = .Value
                        lvw.FocusedItem.SubItems(18).Text = 数值(.Value, 0, False)
                        GetProfit()
                    ElseIf sender Is num火车车厢保养 Then
                        i火车(selnum).车厢保养 = .Value
                        lvw.FocusedItem.SubItems(19).Text = 数值(.Value, 0, False)
                        GetProfit()
                    ElseIf sender Is num火车燃料费用 Then
                        i火车(selnum).燃料 = .Value
                        lvw.FocusedItem.SubItems(20).Text = 数值(.Value, 0, False)
                        GetProfit()
                    ElseIf sender Is num出现年份 Then
                        i产业建筑(selnum).出现年份 = .Value
                    ElseIf sender Is num投资额 Then
                        i产业建筑(selnum).投资额 = .Value
                    ElseIf sender Is num赢利能力 Then
                        i产业建筑(selnum).赢利能力 = .Value
                        lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num去年赢利 Then
                        ' The record gets the box value divided by 1000, while the row shows the
                        ' undivided value. For example, 25,000 is stored as 25.
                        i产业建筑(selnum).去年赢利 = num去年赢利.Value / 1000
                        lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num默认声望 Then
                        ' The record gets the box value times 100, while column 2 shows the box
                        ' value. For example, 3 is stored as 300.
                        i领土(selnum).默认声望 = num默认声望.Value * 100
                        lvw.FocusedItem.SubItems(2).Text = 数值(.Value, 0, False)
                    ElseIf sender Is num通行权价格 Then
                        ' Both right prices are stored divided by 1000, like 去年赢利, and shown
                        ' undivided.
                        i领土(selnum).通行权价格 = num通行权价格.Value / 1000
                        lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    ElseIf sender Is num铺设权价格 Then
                        i领土(selnum).铺设权价格 = num铺设权价格.Value / 1000
                        lvw.FocusedItem.SubItems(10).Text = 数值(.Value, 0, False)
                        lvw.AutoResizeColumns()
                    End If
                End If
            End With
        End If

        ' The chairman, manager, station facility, locomotive, cargo, car type and building type
        ' boxes write regardless of i基本.模式载入, but still only when focused.
        With sender
            If .Focused Then
                If sender Is num开设公司 Then
                    i董事长(selnum).开设公司 = num开设公司.Value
                    lvw.FocusedItem.SubItems(3).Text = 数值(num开设公司.Value, 0, False)
                ElseIf sender Is num买空股票 Then
                    i董事长(selnum).买空股票 = num买空股票.Value
                    lvw.FocusedItem.SubItems(4).Text = 数值(num买空股票.Value, 0, False)
                ElseIf sender Is num卖空股票 Then
                    i董事长(selnum).卖空股票 = num卖空股票.Value
                    lvw.FocusedItem.SubItems(5).Text = 数值(num卖空股票.Value, 0, False)
                ElseIf sender Is num战略持股 Then
                    i董事长(selnum).战略持股 = num战略持股.Value
                    lvw.FocusedItem.SubItems(6).Text = 数值(num战略持股.Value, 0, False)
                ElseIf sender Is num发行债券 Then
                    i董事长(selnum).发行债券 = num发行债券.Value
                    lvw.FocusedItem.SubItems(7).Text = 数值(num发行债券.Value, 0, False)
                ElseIf sender Is num扩张版图 Then
                    i董事长(selnum).扩张版图 = num扩张版图.Value
                    lvw.FocusedItem.SubItems(8).Text = 数值(num扩张版图.Value, 0, False)
                ElseIf sender Is num投资产业 Then
                    i董事长(selnum).投资产业 = num投资产业.Value
                    lvw.FocusedItem.SubItems(9).Text = 数值(num投资产业.Value, 0, False)
                ElseIf sender Is num经理薪水 Then
                    i经理(selnum).薪水 = .Value
                    lvw.FocusedItem.SubItems(3).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num设施登场年份 Then
                    i车站设施(selnum).登场年份 = .Value
                    ' Year columns are written as the plain value, without 数值 formatting.
                    lvw.FocusedItem.SubItems(3).Text = .Value
                ElseIf sender Is num设施淘汰年份 Then
                    i车站设施(selnum).淘汰年份 = .Value
                    lvw.FocusedItem.SubItems(4).Text = .Value
                ElseIf sender Is num设施价格 Then
                    i车站设施(selnum).价格 = .Value
                    lvw.FocusedItem.SubItems(5).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num机车登场年份 Then
                    i机车(selnum).登场年份 = .Value
                    lvw.FocusedItem.SubItems(3).Text = .Value
                    ' Changing a locomotive's first or last year re-evaluates 机车可买 for column 2.
                    ' It also copies the year to the locomotive's own car type 机车厢 and, when 有跟车
                    ' is set, to 跟车厢, so the linked records keep matching years.
                    lvw.FocusedItem.SubItems(2).Text = Bool(机车可买(selnum))
                    i车厢类型(i机车(selnum).机车厢).登场年份 = .Value
                    If i机车(selnum).有跟车 Then
                        i车厢类型(i机车(selnum).跟车厢).登场年份 = .Value
                    End If
                ElseIf sender Is num机车淘汰年份 Then
                    i机车(selnum).淘汰年份 = .Value
                    lvw.FocusedItem.SubItems(4).Text = .Value
                    lvw.FocusedItem.SubItems(2).Text = Bool(机车可买(selnum))
                    i车厢类型(i机车(selnum).机车厢).淘汰年份 = .Value
                    If i机车(selnum).有跟车 Then
                        i车厢类型(i机车(selnum).跟车厢).淘汰年份 = .Value
                    End If
                ElseIf sender Is num机车价格 Then
                    ' Locomotive price and performance figures go to columns 6 to 13 and 15;
                    ' column 14 is not touched here.
                    i机车(selnum).价格 = .Value
                    lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num保养 Then
                    i机车(selnum).保养 = .Value
                    lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num燃料 Then
                    i机车(selnum).燃料 = .Value
                    lvw.FocusedItem.SubItems(8).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num最大速度 Then
                    i机车(selnum).最大速度 = .Value
                    lvw.FocusedItem.SubItems(9).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num牵引力 Then
                    i机车(selnum).牵引力 = .Value
                    lvw.FocusedItem.SubItems(10).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num载重性能 Then
                    i机车(selnum).载重性能 = .Value
                    lvw.FocusedItem.SubItems(11).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num加速时间 Then
                    i机车(selnum).加速时间 = .Value
                    lvw.FocusedItem.SubItems(12).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num可靠性 Then
                    i机车(selnum).可靠性 = .Value
                    lvw.FocusedItem.SubItems(13).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num坡度影响 Then
                    i机车(selnum).坡度影响 = .Value
                    lvw.FocusedItem.SubItems(15).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num货物登场年份 Then
                    i货物(selnum).登场年份 = .Value
                    lvw.FocusedItem.SubItems(3).Text = .Value
                ElseIf sender Is num城市拒收年份 Then
                    ' Values from 1 to 1799 are replaced with 1800. Zero, negatives and 1800 or
                    ' later are kept. For example, 1750 becomes 1800 while 0 stays 0. Setting
                    ' .Value raises ValueChanged again, and 1800 then passes through unchanged.
                    If Not (.Value < 1 OrElse .Value > 1799) Then
                        .Value = 1800
                    End If
                    i货物(selnum).城市拒收年份 = .Value
                    ' Column 4 holds both refusal years as "city/town", so each branch rebuilds
                    ' the pair from its new value and the other stored year.
                    lvw.FocusedItem.SubItems(4).Text = .Value & "/" & i货物(selnum).城镇拒收年份
                    lvw.AutoResizeColumns()
                ElseIf sender Is num城镇拒收年份 Then
                    If Not (.Value < 1 OrElse .Value > 1799) Then
                        .Value = 1800
                    End If
                    i货物(selnum).城镇拒收年份 = .Value
                    lvw.FocusedItem.SubItems(4).Text = i货物(selnum).城市拒收年份 & "/" & .Value
                    lvw.AutoResizeColumns()
                ElseIf sender Is num货物价值 Then
                    i货物(selnum).价值 = .Value
                    lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                    lvw.AutoResizeColumns()
                ElseIf sender Is num交付时限 Then
                    i货物(selnum).交付时限 = .Value
                    lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                ElseIf sender Is num运输损耗 Then
                    i货物(selnum).运输损耗 = .Value
                    ' Transport loss and per-house demand are shown with two decimals.
                    lvw.FocusedItem.SubItems(8).Text = 数值(.Value, 2, False)
                ElseIf sender Is num每住宅需求 Then
                    i货物(selnum).每住宅需求 = .Value
                    lvw.FocusedItem.SubItems(9).Text = 数值(.Value, 2, False)
                ElseIf sender Is num车厢登场年份 Then
                    i车厢类型(selnum).登场年份 = .Value
                    lvw.FocusedItem.SubItems(4).Text = .Value
                    ' A car type whose 类型 is 0 pushes its year to its locomotive and, when that
                    ' locomotive has 有跟车, to the 跟车厢 car type and its row. 类型 1 pushes the year to
                    ' its locomotive and to the locomotive's 机车厢 and its row. Other 类型 values
                    ' change only this record.
                    Select Case i车厢类型(selnum).类型
                        Case 0
                            i机车(i车厢类型(selnum).机车).登场年份 = .Value
                            If i机车(i车厢类型(selnum).机车).有跟车 Then
                                i车厢类型(i机车(i车厢类型(selnum).机车).跟车厢).登场年份 = .Value
                                ' The linked car-type row is not the focused one, so it is found
                                ' by the key CStr(index). This needs lvw keys to equal array
                                ' indexes.
                                lvw.Items(CStr(i机车(i车厢类型(selnum).机车).跟车厢)).SubItems(4).Text = .Value
                            End If
                        Case 1
                            i机车(i车厢类型(selnum).机车).登场年份 = .Value
                            i车厢类型(i机车(i车厢类型(selnum).机车).机车厢).登场年份 = .Value
                            lvw.Items(CStr(i机车(i车厢类型(selnum).机车).机车厢)).SubItems(4).Text = .Value
                    End Select
                ElseIf sender Is num车厢淘汰年份 Then
                    ' Mirrors the first-year branch above for the last year, using column 5.
                    i车厢类型(selnum).淘汰年份 = .Value
                    lvw.FocusedItem.SubItems(5).Text = .Value
                    Select Case i车厢类型(selnum).类型
                        Case 0
                            i机车(i车厢类型(selnum).机车).淘汰年份 = .Value
                            If i机车(i车厢类型(selnum).机车).有跟车 Then
                                i车厢类型(i机车(i车厢类型(selnum).机车).跟车厢).淘汰年份 = .Value
                                lvw.Items(CStr(i机车(i车厢类型(selnum).机车).跟车厢)).SubItems(5).Text = .Value
                            End If
                        Case 1
                            i机车(i车厢类型(selnum).机车).淘汰年份 = .Value
                            i车厢类型(i机车(i车厢类型(selnum).机车).机车厢).淘汰年份 = .Value
                            lvw.Items(CStr(i机车(i车厢类型(selnum).机车).机车厢)).SubItems(5).Text = .Value
                    End Select
                ElseIf sender Is num载货重量 Then
                    i车厢类型(selnum).载货重量 = .Value
                    lvw.FocusedItem.SubItems(6).Text = 数值(.Value, 0, False)
                ElseIf sender Is num空重 Then
                    i车厢类型(selnum).空重 = .Value
                    lvw.FocusedItem.SubItems(7).Text = 数值(.Value, 0, False)
                ElseIf sender Is num产业建筑价格 Then
                    ' The building type price goes to column 2 of the row.
                    i产业建筑类型(selnum).价格 = .Value
                    lvw.FocusedItem.SubItems(2).Text = 数值(.Value, 0, False)
                End If
            End If
        End With
    End Sub

#End Region

#End Region

End Class
