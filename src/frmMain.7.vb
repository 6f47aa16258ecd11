Imports System.ComponentModel

Partial Friend Class frmMain
    Inherits Form

    '计时器
    Private Sub T_Tick(ByVal sender As Timer, ByVal e As EventArgs)
        ' Any statement that throws inside this handler is skipped and the next one runs, so a
        ' failed read or list update leaves that control showing its previous text instead of
        ' stopping the tick.
        On Error Resume Next
        ' The game is found by the file name in gamepath without its extension, and only the first
        ' match, p(0), is ever used when several such processes run.
        Dim p() As Process = Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(gamepath))
        If p.Length > 0 Then
            '游戏已运行
            If game = 0 Then
                '重新载入
                '游戏退出->重新运行：董事长、经理、奖励
                '地图退出->地图重新运行：奖励
                game = OpenProcess(&H1F0FFF, False, p(0).Id)
                ' The reload below runs only on ticks where game was 0, that is the first tick
                ' after the process appears or the first tick after the exit branch reset game to
                ' Nothing.
                btnExe.Image = My.Resources.img_Attach
                '自动读取基本设定、董事长、经理、奖励
                i基本 = New c基本
                ' Preset values from the configuration file are applied right after the new c基本
                ' exists and before any name list is rebuilt; the locomotive and car-type imports
                ' need those tables' records read first.
                If getiniint("偏好", "自动载入预设文件") Then
                    c机车.ReadAll() : c车厢类型.ReadAll()
                    ImpAllFromCfg()
                End If
                '董事长
                c董事长.ReadAll()
                ' Items are overwritten by index, not added, so cbo原型 must already hold at least
                ' UBound(i董事长)+1 entries; each becomes "#index：name", e.g. index 3 gives "#3："
                ' followed by the simplified name.
                For i = 0 To UBound(i董事长)
                    cbo原型.Items(i) = "#" & i & "：" & 精简汉字(董事长名(i))
                Next
                '经理
                c经理.ReadAll()
                ' One loop index feeds three combos, so the manager combo and both applicant
                ' combos always show the same labels in the same order.
                For i = 0 To UBound(i经理)
                    cbo经理.Items(i) = "#" & i & "：" & 精简汉字(经理名(i))
                    cbo应聘Ⅰ.Items(i) = "#" & i & "：" & 精简汉字(经理名(i))
                    cbo应聘Ⅱ.Items(i) = "#" & i & "：" & 精简汉字(经理名(i))
                Next

                '奖励
                c奖励.ReadAll()
                With lvw奖励
                    ' Rows are looked up by their Name keys "1" to "272", which must already
                    ' exist; reward names are written as read, without 精简汉字.
                    For i = 1 To 272
                        .Items(CStr(i)).SubItems(1).Text = 奖励名(i)
                    Next
                    ' Widths are refit after the text changes so longer names are not cut off.
                    .AutoResizeColumns()
                End With
                '储存设施
                c车站设施.ReadAll()
                ' Index 0 is left untouched. Every other item keeps the id that GetInt parses from
                ' its current text, so relabeling never changes which facility it points to; e.g.
                ' "#5：old" becomes "#5：" plus the current name of facility 5.
                For i = 1 To cbo储存设施.Items.Count - 1
                    Dim j As Integer = GetInt(cbo储存设施.Items(i))
                    cbo储存设施.Items(i) = "#" & j & "：" & 精简汉字(车站设施名(j))
                Next

                With lvw设施
                    For i = 0 To 22
                        .Items(CStr(i)).SubItems(1).Text = 精简汉字(车站设施名(i))
                    Next
                    .AutoResizeColumns()
                End With
                '机车车厢名称
                c机车.ReadAll()
                ' The combo is cleared and rebuilt, so item index equals locomotive index, and
                ' "N/A" is always the last entry, one past the highest locomotive.
                cbo车厢类型机车.Items.Clear()
                For i = 0 To UBound(i机车)
                    cbo车厢类型机车.Items.Add("#" & i & "：" & 精简汉字(机车名(i)))
                Next i
                cbo车厢类型机车.Items.Add("N/A")

                '货物
                c货物.ReadAll()
                With lvw供需
                    ' Cargo rows are keyed "0" to "42" and relabeled in place.
                    For i = 0 To 42
                        .Items(CStr(i)).SubItems(1).Text = 精简汉字(货物名(i))
                    Next
                    .AutoResizeColumns()
                End With
                ' Same pattern as the locomotive combo: item index equals cargo index, with "N/A"
                ' appended at the end.
                cbo车厢类型货物.Items.Clear()
                For i = 0 To UBound(i货物)
                    cbo车厢类型货物.Items.Add("#" & i & "：" & 精简汉字(货物名(i)))
                Next i
                cbo车厢类型货物.Items.Add("N/A")
                '火车车厢
                c车厢类型.ReadAll()
                ' All five car-type combos are emptied first so repeated attaches do not duplicate
                ' entries.
                cbo火车车厢机车.Items.Clear()
                cbo火车车厢跟车.Items.Clear()
                cbo火车车厢货物.Items.Clear()
                cbo机车厢.Items.Clear()
                cbo跟车厢.Items.Clear()
                For i = 0 To UBound(i车厢类型)
                    ' Each car type is routed by its 类型 field: 0 to both locomotive-car combos, 1
                    ' to both following-car combos, 2 only to the cargo-car combo, and any other
                    ' value to none. Because of this filtering, a combo's item index differs from
                    ' the car type index; the "#i" prefix keeps the real index visible.
                    Select Case i车厢类型(i).类型
                        Case 0
                            cbo火车车厢机车.Items.Add("#" & i & "：" & 精简汉字(车厢类型名(i)))
                            cbo机车厢.Items.Add("#" & i & "：" & 精简汉字(车厢类型名(i)))
                        Case 1
                            cbo火车车厢跟车.Items.Add("#" & i & "：" & 精简汉字(车厢类型名(i)))
                            cbo跟车厢.Items.Add("#" & i & "：" & 精简汉字(车厢类型名(i)))
                        Case 2
                            cbo火车车厢货物.Items.Add("#" & i & "：" & 精简汉字(车厢类型名(i)))
                    End Select
                Next i
                '产业，建筑
                c产业类型.ReadAll()
                '产业类型
                With lvw产业
                    ' Industry rows are keyed "1" to "48".
                    For i = 1 To 48
                        .Items(CStr(i)).SubItems(1).Text = 精简汉字(产业类型名(i))
                    Next
                    .AutoResizeColumns()
                End With
                ' As with storage facilities, each item keeps the id parsed from its own text, but
                ' here the loop starts at 0 so every item is relabeled.
                For i = 0 To cbo产业类型.Items.Count - 1
                    Dim j As Integer = GetInt(cbo产业类型.Items(i))
                    cbo产业类型.Items(i) = "#" & j & "：" & 精简汉字(产业类型名(j))
                Next
                c产业建筑类型.ReadAll()
                '战役
                c战役.ReadAll()
            End If
            '有戏
            With btnExe
                ' This part runs on every tick while the game is running. The button text records
                ' the detected mode, and the selected category is re-clicked only when that text
                ' changes, so pages refresh once per mode switch rather than every tick.
                If i基本.模式载入 Then
                    ' Level selection is checked before 菜单项, so it takes precedence whenever a
                    ' mode is loaded.
                    If i基本.战役关卡选择 Then
                        If .Text <> "战役关卡选择" Then
                            .Text = "战役关卡选择"
                            ' Clicking the currently selected category button re-applies that
                            ' category, which reloads the visible page for the new mode.
                            Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                            TSB.PerformClick()
                        End If
                    Else
                        ' Menu values other than 3, 4, 7, 12, 13, 16 and 17 match no case, so the
                        ' button text and pages stay as they were.
                        Select Case i基本.菜单项
                            Case 16, 17
                                '战役关卡
                                If .Text <> "战役关卡" Then
                                    .Text = "战役关卡"
                                    Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                                    TSB.PerformClick()
                                End If
                            Case 3, 4
                                '剧情模式
                                If .Text <> "剧情任务" Then
                                    .Text = "剧情任务"
                                    Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                                    TSB.PerformClick()
                                End If
                            Case 7
                                '联机模式
                                If .Text <> "联机模式" Then
                                    .Text = "联机模式"
                                    Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                                    TSB.PerformClick()
                                End If
                            Case 12, 13
                                '编辑模式
                                If .Text <> "编辑模式" Then
                                    .Text = "编辑模式"
                                    Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                                    TSB.PerformClick()
                                End If
                        End Select
                    End If
                Else
                    ' Without a loaded mode the state is treated as the main menu.
                    If .Text <> "主菜单" Then
                        btnExe.Text = "主菜单"
                        Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                        TSB.PerformClick()
                    End If
                End If

            End With

        Else
            '游戏已退出
            CloseHandle(game)
            ' The handle is closed and cleared, so the next tick that finds the process takes the
            ' full reload path again.
            game = Nothing
            With btnExe
                .Image = My.Resources.img_Detach
                ' The category is re-clicked only once when the game disappears, not on every tick
                ' while it is absent.
                If .Text <> "游戏未运行" Then
                    .Text = "游戏未运行"
                    Dim TSB As ToolStripButton = TryCast(toolCategory.Items("category" & selectedcategory), ToolStripButton)
                    TSB.PerformClick()
                End If
            End With
        End If
    End Sub

    '主类别
    Private Sub toolCategory_Clicked(ByVal sender As ToolStripButton, ByVal e As EventArgs) Handles category0.Click, category1.Click
        Dim TSB As ToolStripButton
        ' Only buttons category0 and category1 take part. The sender is checked and the other
        ' unchecked, like a radio group, and the chosen index is saved to the ini before the
        ' category is applied.
        For i As Integer = 0 To 1
            TSB = TryCast(toolCategory.Items("category" & i), ToolStripButton)
            If TSB Is sender Then
                writeinistring("上次使用", "类别", i)
                TSB.Checked = True
                selectedcategory = i
                SetCategory(i)
            Else
                TSB.Checked = False
            End If
        Next
    End Sub
    '更新主类别选择记忆，并发出更新命令
    Public Sub SetCategory(ByVal i As Integer)
        '0:杂项 1:物件
        Select Case i
            ' Category 0 shows the general panel, hides the split view and clears the address
            ' label and import/export drop-downs, then replays the remembered general tab.
            Case 0
                pnl.Visible = True
                split.Visible = False
                lblAddr.Text = ""
                ddbImp.Visible = False
                ddbExp.Visible = False
                ' A remembered value outside 0 to 3 clicks nothing, so no general page is
                ' reloaded.
                Select Case selectedgeneral
                    Case 0, 1, 2, 3
                        Dim TSB As ToolStripButton = TryCast(toolGeneral.Items("general" & selectedgeneral), ToolStripButton)
                        TSB.PerformClick()
                End Select

            Case 1
                pnl.Visible = False
                split.Visible = True
                ' Object tabs 0 to 17 are replayed by clicking "tool" plus the index; any other
                ' value leaves the split view unchanged.
                Select Case SelectedObject
                    Case 0 To 17
                        Dim TSB As ToolStripButton = TryCast(toolObject.Items("tool" & SelectedObject), ToolStripButton)
                        TSB.PerformClick()
                End Select
        End Select
    End Sub
    '二级菜单的点击，传递当前菜单命令
    Private Sub toolGeneral_Clicked(ByVal sender As ToolStripButton, ByVal e As EventArgs)
        Dim TSB As ToolStripButton
        ' Same radio pattern. The page is applied only while category 0 is active; otherwise the
        ' choice is just remembered and saved for the next SetCategory(0).
        For i As Integer = 0 To 3
            TSB = TryCast(toolGeneral.Items("general" & i), ToolStripButton)
            If TSB Is sender Then
                writeinistring("上次使用", "基本", i)
                TSB.Checked = True
                selectedgeneral = i
                If selectedcategory = 0 Then
                    SetGeneral(i)
                End If
            Else
                TSB.Checked = False
            End If
        Next

    End Sub
    '更新二级菜单选择记忆，发出更新命令
    Public Sub SetGeneral(ByVal i As Integer)
        ' Exactly one of flp0 to flp3 stays visible, the one matching i, before SetInfo fills it.
        For k As Integer = 0 To 3
            Dim flp As FlowLayoutPanel = TryCast(pnl.Controls("flp" & k), FlowLayoutPanel)
            flp.Visible = (k = i)
        Next

        SetInfo(i)
    End Sub
    'LOAD
    Public Sub SetInfo(ByVal i As Integer)

        Dim avl1() As Object
        Dim avl2() As String
        Dim a As Integer
        Dim c As Integer
        Dim w As Integer
        Dim lvi As ListViewItem
        Dim MxLen As Integer
        On Error Resume Next
        ' Nothing is loaded while no game handle is held, so the pages keep whatever they showed
        ' last.
        If game <> Nothing Then

            With i基本
                Select Case i

                    Case 0
                        txt地图.Text = .地图名称
                        txt描述.Text = .地图描述
                        txt尺寸.Text = .地图尺寸.Width & "x" & .地图尺寸.Height
                        chk战役地图.Checked = .战役地图
                        ' A NumericUpDown throws when Value falls outside its Minimum and Maximum;
                        ' here that error is skipped and the old value stays shown.
                        num默认开始年份.Value = .默认开始年份
                        num最小开始年份.Value = .最小开始年份
                        num最大开始年份.Value = .最大开始年份
                        num初始经济水平.Value = .初始经济水平
                        ' The stored rate is multiplied by 100 for display, e.g. a stored 0.05
                        ' shows as 5.
                        num年均增长速度.Value = .年均增长速度 * 100
                        '一般限制
                        For a = 0 To UBound(s一般限制)
                            lvw一般限制.Items(CStr(a)).SubItems(2).Text = Bool(.一般限制(a))
                        Next
                        For a = 0 To 3
                            ' Width -2 sizes columns 0 to 2 to their header, and width 0 hides
                            ' column 3.
                            lvw一般限制.Columns(a).Width = If(a < 3, -2, 0)
                        Next
                        '特殊限制
                        lvw特殊限制.Items(CStr(0)).SubItems(2).Text = Bool(.慢速)
                        ' The offset in days is shown as a number, while every other row goes
                        ' through Bool.
                        lvw特殊限制.Items(CStr(1)).SubItems(2).Text = .偏移天数
                        lvw特殊限制.Items(CStr(2)).SubItems(2).Text = Bool(.固定货物)
                        lvw特殊限制.Items(CStr(3)).SubItems(2).Text = Bool(.没有钱)
                        lvw特殊限制.Items(CStr(4)).SubItems(2).Text = Bool(.边界上无海关)
                        lvw特殊限制.Items(CStr(5)).SubItems(2).Text = Bool(.限制供需)
                        lvw特殊限制.Items(CStr(6)).SubItems(2).Text = Bool(.显示到访过的铁轨)
                        lvw特殊限制.Items(CStr(7)).SubItems(2).Text = Bool(.单趟垃圾)
                        lvw特殊限制.Items(CStr(8)).SubItems(2).Text = Bool(.限制铺设铁轨)
                        lvw特殊限制.Items(CStr(9)).SubItems(2).Text = Bool(.领土战争)
                        lvw特殊限制.Items(CStr(10)).SubItems(2).Text = Bool(.地铁)
                        lvw特殊限制.AutoResizeColumns()
                        '强盗
                        For c = 0 To 3
                            ' Each bandit row pairs the simplified name with the start year,
                            ' written to subitems 1 and 2 through avl1(w - 1).
                            avl1 = {精简汉字(.强盗名称(c)), .抢劫开始年份(c)}
                            For w = 1 To 2
                                lvw强盗.Items(CStr(c)).SubItems(w).Text = avl1(w - 1)
                            Next
                        Next
                        lvw强盗.AutoResizeColumns()
                        '费用
                        cbo蒸汽费用.SelectedIndex = .蒸汽费用
                        cbo柴油费用.SelectedIndex = .柴油费用
                        cbo电力费用.SelectedIndex = .电力费用
                        cbo客运.SelectedIndex = .客运
                        cbo铁路扩张.SelectedIndex = .铁路扩张
                        cbo红利支出股票回购.SelectedIndex = .红利支出股票回购

                    Case 1
                        txt剧情地图.Text = .剧情地图名称

                        num设定开始年份.Value = .设定开始年份
                        cbo剧情难度.SelectedIndex = .剧情难度
                        cbo财务模式.SelectedIndex = .财务模式
                        cbo产业模式.SelectedIndex = .产业模式
                        cbo真人收入.SelectedIndex = .真人收入
                        cbo电脑收入.SelectedIndex = .电脑收入
                        chk沙盒模式.Checked = .沙盒模式
                        If .模式载入 Then
                            ' Maximum is set before Value so a count up to the used limit is not
                            ' rejected by the old maximum.
                            num玩家数.Maximum = .玩家已用上限
                            num玩家数.Value = .玩家数
                            c玩家.ReadAll()
                            lvw玩家.Items.Clear()
                            For l = 0 To .玩家已用上限 - 1
                                ' Rows are in slot order, and each name is looked up through 玩家编号,
                                ' so row l shows whichever player that slot maps to.
                                avl2 = {罗马数字(l + 1), 精简汉字(玩家名(.玩家编号(l)))}
                                lvi = New ListViewItem(avl2)
                                lvi.Name = l
                                lvw玩家.Items.Add(lvi)
                            Next
                            num公司数.Maximum = .公司已用上限
                            num公司数.Value = .公司数
                            c公司.ReadAll()
                            lvw公司.Items.Clear()
                            For o = 0 To .公司已用上限 - 1
                                avl2 = {罗马数字(o + 1), 精简汉字(公司名(.公司编号(o)))}
                                lvi = New ListViewItem(avl2)
                                lvi.Name = o
                                lvw公司.Items.Add(lvi)
                            Next
                        Else
                            ' With no mode loaded, players come from the scenario setup: the count
                            ' is 电脑数 plus 1, names come from the 董事长 prototypes, and companies are
                            ' emptied with a maximum of 0.
                            num玩家数.Maximum = .设定最大玩家
                            num玩家数.Value = .电脑数 + 1
                            lvw玩家.Items.Clear()
                            For c = 0 To .设定最大玩家 - 1
                                avl2 = {罗马数字(c + 1), 精简汉字(董事长名(.设定玩家原型(c)))}
                                lvi = New ListViewItem(avl2)
                                lvi.Name = c
                                lvw玩家.Items.Add(lvi)
                            Next
                            num公司数.Maximum = 0
                            lvw公司.Items.Clear()
                        End If
                        lvw玩家.AutoResizeColumns()
                        lvw公司.AutoResizeColumns()

                        With cbo控制玩家
                            .Items.Clear()
                            If i基本.模式载入 Then
                                ' Entries are numbered from 1 to 玩家已用上限 and index 玩家名 directly by
                                ' w, unlike the list above, which maps through 玩家编号.
                                For w = 1 To i基本.玩家已用上限
                                    Dim ss As String = "#" & w & "：" & 精简汉字(玩家名(w))
                                    .Items.Add(ss)
                                    If MxLen < ss.Length Then
                                        MxLen = ss.Length
                                    End If
                                Next
                                .Value = i基本.控制玩家
                            End If
                        End With

                        num开始年份.Value = .开始年份
                        num开始月.Value = .开始月
                        num开始日.Value = .开始日
                        num开始时.Value = .开始时
                        num开始分.Value = .开始分
                        num当前年份.Value = .当前年份
                        num当前月.Value = .当前月
                        num当前日.Value = .当前日
                        num当前时.Value = .当前时
                        num当前分.Value = .当前分
                        cbo经济状况.SelectedIndex = .经济状况

                    Case 2

                        cbo战役包.SelectedIndex = .战役包
                        cbo战役难度.SelectedIndex = .战役难度
                        For w = 0 To 17
                            ' Rows 0 to 17 show the result text that s成绩 gives for each stored
                            ' campaign value.
                            lvw战役.Items(CStr(w)).SubItems(2).Text = s成绩(.战役成绩(w))
                        Next
                        lvw战役.AutoResizeColumns()
                        ' A value of -1 means no current campaign, so the last combo item is
                        ' selected instead.
                        If .当前战役 > -1 Then
                            cbo当前战役.Value = .当前战役
                        Else
                            cbo当前战役.SelectedIndex = cbo当前战役.Items.Count - 1
                        End If

                    Case 3

                        chk可铺设全部铁轨.Checked = .可铺设全部铁轨
                        chk车站设施无视年代.Checked = .车站设施无视年代
                        chk可购买全部机车.Checked = .可购买全部机车
                        chk机车速度翻倍.Checked = .机车速度翻倍
                        chk产业建筑供给增加.Checked = .产业建筑供给增加

                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Nothing is written while no game is attached.
    ''' </summary>
    Private Sub chk基本_CheckedChanged(ByVal sender As myCheckBox, ByVal e As EventArgs)
        If game = Nothing Then Exit Sub
        With sender
            ' Only a focused box writes back, so checks set by SetInfo while loading do not echo
            ' into game memory.
            If .Focused Then
                If sender Is chk战役地图 Then
                    i基本.战役地图 = .Checked
                ElseIf sender Is chk沙盒模式 Then
                    i基本.沙盒模式 = .Checked
                    ' Toggling sandbox either way also forces difficulty index 4, in both the
                    ' combo and the data.
                    cbo剧情难度.SelectedIndex = 4
                    i基本.剧情难度 = 4
                ElseIf sender Is chk可铺设全部铁轨 Then
                    i基本.可铺设全部铁轨 = .Checked
                ElseIf sender Is chk车站设施无视年代 Then
                    i基本.车站设施无视年代 = .Checked
                ElseIf sender Is chk可购买全部机车 Then
                    i基本.可购买全部机车 = .Checked
                ElseIf sender Is chk机车速度翻倍 Then
                    i基本.机车速度翻倍 = .Checked
                ElseIf sender Is chk产业建筑供给增加 Then
                    i基本.产业建筑供给增加 = .Checked
                End If
            End If
        End With
    End Sub


End Class
