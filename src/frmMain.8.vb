Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    '基本

    ''' <summary>
    ''' Shared handler for the myComboBox settings that copies the chosen index or Value into the
    ''' matching i基本 field, working out the sender by reference comparison.
    ''' </summary>
    Private Sub cbo基本_SelectedIndexChanged(sender As myComboBox, e As EventArgs)
        ' Nothing is written while game is IntPtr.Zero.
        If game <> IntPtr.Zero Then
            With sender
                ' Only user edits write back, because a programmatic SelectedIndex change (as in
                ' the preset branches below) raises this event while the control is unfocused and
                ' falls through, so the four-way cross-update cannot loop.
                If .Focused Then
                    Select Case True
                        Case sender Is cbo蒸汽费用 : i基本.蒸汽费用 = .SelectedIndex
                        Case sender Is cbo柴油费用 : i基本.柴油费用 = .SelectedIndex
                        Case sender Is cbo电力费用 : i基本.电力费用 = .SelectedIndex
                        Case sender Is cbo客运 : i基本.客运 = .SelectedIndex
                        Case sender Is cbo铁路扩张 : i基本.铁路扩张 = .SelectedIndex
                            '财务
                        Case sender Is cbo红利支出股票回购 : i基本.红利支出股票回购 = .SelectedIndex
                            '产业
                        Case sender Is cbo剧情难度 : i基本.剧情难度 = .SelectedIndex
                            ' Indices 0 to 3 are presets that push fixed values into the four
                            ' sub-settings and clear chk沙盒模式, while any other index such as 4
                            ' leaves them as they are.
                            Select Case .SelectedIndex
                                Case 0 '显示
                                    cbo财务模式.SelectedIndex = 0 : i基本.财务模式 = 0
                                    cbo产业模式.SelectedIndex = 0 : i基本.产业模式 = 0
                                    cbo真人收入.SelectedIndex = 9 : i基本.真人收入 = 9
                                    cbo电脑收入.SelectedIndex = 3 : i基本.电脑收入 = 3
                                    chk沙盒模式.Checked = False : i基本.沙盒模式 = False
                                Case 1 '中等
                                    cbo财务模式.SelectedIndex = 1 : i基本.财务模式 = 1
                                    cbo产业模式.SelectedIndex = 1 : i基本.产业模式 = 1
                                    cbo真人收入.SelectedIndex = 5 : i基本.真人收入 = 5
                                    cbo电脑收入.SelectedIndex = 5 : i基本.电脑收入 = 5
                                    chk沙盒模式.Checked = False : i基本.沙盒模式 = False
                                Case 2 '困难
                                    cbo财务模式.SelectedIndex = 2 : i基本.财务模式 = 2
                                    cbo产业模式.SelectedIndex = 2 : i基本.产业模式 = 2
                                    cbo真人收入.SelectedIndex = 3 : i基本.真人收入 = 3
                                    cbo电脑收入.SelectedIndex = 7 : i基本.电脑收入 = 7
                                    chk沙盒模式.Checked = False : i基本.沙盒模式 = False
                                Case 3 '失败者
                                    cbo财务模式.SelectedIndex = 2 : i基本.财务模式 = 2
                                    cbo产业模式.SelectedIndex = 2 : i基本.产业模式 = 2
                                    cbo真人收入.SelectedIndex = 1 : i基本.真人收入 = 1
                                    cbo电脑收入.SelectedIndex = 9 : i基本.电脑收入 = 9
                                    chk沙盒模式.Checked = False : i基本.沙盒模式 = False
                            End Select
                        ' Changing any one sub-setting by hand moves 剧情难度 to index 4, so the
                        ' stored difficulty no longer names a preset that the values have left.
                        Case sender Is cbo财务模式 : i基本.财务模式 = .SelectedIndex : cbo剧情难度.SelectedIndex = 4 : i基本.剧情难度 = 4
                        Case sender Is cbo产业模式 : i基本.产业模式 = .SelectedIndex : cbo剧情难度.SelectedIndex = 4 : i基本.剧情难度 = 4
                        Case sender Is cbo真人收入 : i基本.真人收入 = .SelectedIndex : cbo剧情难度.SelectedIndex = 4 : i基本.剧情难度 = 4
                        Case sender Is cbo电脑收入 : i基本.电脑收入 = .SelectedIndex : cbo剧情难度.SelectedIndex = 4 : i基本.剧情难度 = 4
                            '其他
                        Case sender Is cbo控制玩家
                            ' The player is written only when i基本.模式载入 is set, and when i基本.查看年报
                            ' is also set the combo is pushed back to the stored player, which
                            ' makes it read-only in that state.
                            If i基本.模式载入 Then
                                If i基本.查看年报 Then
                                    sender.Value = i基本.控制玩家
                                Else
                                    ' 控制公司 follows the new player, taken from that player's 公司
                                    ' entry in i玩家.
                                    i基本.控制玩家 = .Value : i基本.控制公司 = i玩家(.Value).公司
                                End If
                            End If
                        Case sender Is cbo经济状况 : i基本.经济状况 = .SelectedIndex
                        Case sender Is cbo战役难度 : i基本.战役难度 = .SelectedIndex
                        Case sender Is cbo当前战役 : i基本.当前战役 = .Value
                    End Select
                End If
                ' Runs outside the focus guard, so programmatic pack changes also refresh the
                ' names, with pack n reading 战役名 entries n*18 to n*18+17 (pack 2 reads 36 to 53).
                If sender Is cbo战役包 Then
                    Dim s As String
                    For i As Integer = 0 To 17
                        s = 精简汉字(战役名(i + .SelectedIndex * 18))
                        ' List items are found by the string key "0" to "17", not by position.
                        lvw战役.Items(CStr(i)).SubItems(1).Text = s
                        cbo当前战役.Items(i) = "#" & i & "：" & s
                    Next
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Shared handler for the numeric settings, with the same game and focus guards as the combo
    ''' handler.
    ''' </summary>
    Private Sub num基本_ValueChanged(sender As myNumericUpDown, e As EventArgs)
        If game <> IntPtr.Zero Then
            With sender
                If .Focused Then
                    Select Case True
                        Case sender Is num默认开始年份 : i基本.默认开始年份 = CInt(.Value)
                        ' A start year from 1 to 1799 is raised to 1800, while 0 is kept. Typing
                        ' 1750 sets 1800, which raises this event again, and that second pass
                        ' fails the range test and stores 1800.
                        Case sender Is num最小开始年份 : If .Value >= 1 AndAlso .Value <= 1799 Then .Value = 1800
                            i基本.最小开始年份 = CInt(.Value)
                        Case sender Is num最大开始年份 : If .Value >= 1 AndAlso .Value <= 1799 Then .Value = 1800
                            i基本.最大开始年份 = CInt(.Value)
                        Case sender Is num初始经济水平 : i基本.初始经济水平 = CInt(.Value)
                        ' The control shows a percentage and the field stores a fraction, so 3 is
                        ' stored as 0.03.
                        Case sender Is num年均增长速度 : i基本.年均增长速度 = CSng(.Value / 100)
                        Case sender Is num设定开始年份 : i基本.设定开始年份 = CShort(.Value)
                        Case sender Is num玩家数
                            i基本.玩家数 = .Value
                            If i基本.模式载入 Then
                                c玩家.ReadAll()
                                Dim q As Integer '顺序号
                                ' Only the first 玩家已用上限 slots are walked, and a slot is marked
                                ' present when its position i is below the count. With the value
                                ' 3, slots 0 to 2 are marked present and later ones absent, and
                                ' slots whose 玩家编号 is 0 are skipped.
                                For i As Integer = 0 To i基本.玩家已用上限 - 1
                                    q = i基本.玩家编号(i)
                                    If q > 0 Then i玩家(q).登场 = CDec(i) < .Value '设定当前登场
                                Next
                            Else '设定
                                ' Setting mode counts one human player, so 4 players gives 3 for
                                ' 电脑数, and every one of the 设定最大玩家 slots gets its flag from the
                                ' same index test.
                                i基本.电脑数 = .Value - 1
                                For i As Integer = 0 To i基本.设定最大玩家 - 1
                                    i基本.设定玩家登场(i) = CDec(i) < .Value '设定当前登场
                                Next
                            End If
                        ' Companies follow the same index-below-count rule as players, but only
                        ' when i基本.模式载入 is set, and no other field is derived.
                        Case sender Is num公司数
                            i基本.公司数 = .Value
                            If i基本.模式载入 Then
                                c公司.ReadAll()
                                Dim q As Integer '顺序号
                                For i As Integer = 0 To i基本.公司已用上限 - 1
                                    q = i基本.公司编号(i)
                                    If q > 0 Then i公司(q).登场 = CDec(i) < .Value
                                Next
                            End If
                        ' The date and time parts are narrowed to Short or Byte, so the controls
                        ' must keep values inside those types or the conversion throws.
                        Case sender Is num当前年份 : i基本.当前年份 = CShort(.Value)
                        Case sender Is num当前月 : i基本.当前月 = CByte(.Value)
                        Case sender Is num当前日 : i基本.当前日 = CByte(.Value)
                        Case sender Is num当前时 : i基本.当前时 = CByte(.Value)
                        Case sender Is num当前分 : i基本.当前分 = CByte(.Value)
                    End Select
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Copies the description text into i基本.地图描述 on user edits only.
    ''' </summary>
    Private Sub txt基本_TextChanged(sender As TextBox, e As EventArgs) Handles txt描述.TextChanged
        If game <> IntPtr.Zero Then
            With sender
                If .Focused Then
                    Select Case True
                        Case sender Is txt描述 : i基本.地图描述 = .Text
                    End Select
                End If
            End With
        End If
    End Sub


#Region "Main Object"
    ''' <summary>
    ''' Exactly one of the 18 buttons stays checked, and the clicked index is saved to the ini
    ''' section "上次使用" under "对象", so it can be read back later.
    ''' </summary>
    Private Sub toolObject_Clicked(sender As ToolStripButton, e As System.EventArgs) Handles tool0.Click, tool1.Click, tool2.Click, tool3.Click, tool4.Click, tool5.Click, tool6.Click, tool7.Click, tool8.Click, tool9.Click, tool10.Click, tool11.Click, tool12.Click, tool13.Click, tool14.Click, tool15.Click, tool16.Click, tool17.Click
        Dim objtool As ToolStripButton
        For i As Integer = 0 To 17
            objtool = TryCast(toolObject.Items("tool" & i), ToolStripButton)
            If objtool Is sender Then
                writeinistring("上次使用", "对象", i)
                objtool.Checked = True
                SelectedObject = i
                ' Tabs and editor are rebuilt only when selectedcategory is 1, and SelectedObject
                ' is updated in every category.
                If selectedcategory = 1 Then SetTab(i) : SetEditor(i)
            Else : objtool.Checked = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the tab pages for object index i, with i expected in 0 to 17, and then calls
    ''' SetHeader for that same index.
    ''' </summary>
    Public Sub SetTab(i As Integer)
        Dim strtabs() As String
        With tab
            ' The old index is kept before the pages are cleared, because clearing would lose it.
            selectedtab = .SelectedIndex
            ' Selection is cleared before the old pages are removed.
            .SelectedIndex = -1
            .TabPages.Clear()
            Select Case i
                Case 0 : strtabs = {"概况", "持股"} '控股公司
                Case 1 : strtabs = {"概况", "效率", "收入", "支出", "损益表", "资产负债表", "股票"} '公司
                Case 2 : strtabs = {"概况", "产业Ⅰ", "产业Ⅱ", "产业Ⅲ", "产业Ⅳ"} '产业链
                Case 3 : strtabs = {"概况", "设施", "供给", "需求"} '产业/城市
                Case 4 : strtabs = {"概况", "状态", "损益表", "货物"} '火车
                Case 5 : strtabs = {"概况"} '铁路头
                Case 6 : strtabs = {"概况", "经营"} '站
                Case 7 : strtabs = {"概况"} '银行
                Case 8 : strtabs = {"概况"} '股票
                Case 9 : strtabs = {"概况"} '股票市场
                Case 10 : strtabs = {"概况"} '财务
                Case 11 : strtabs = {"概况"} '天气
                Case 12 : strtabs = {"概况"} '可建设物
                Case 13 : strtabs = {"概况", "性能"} '机车
                Case 14 : strtabs = {"概况"} '车厢
                Case 15 : strtabs = {"概况"} '线路
                Case 16 : strtabs = {"概况", "产业链Ⅰ", "产业链Ⅱ", "产业链Ⅲ", "产业链Ⅳ"} '城市到产业
                Case 17 : strtabs = {"概况"} '产业到城市
            End Select
            ' One page is made per title and all of them are added at once, in array order, so the
            ' first title always becomes the first tab.
            Dim ptab(strtabs.Length - 1) As TabPage
            For j As Integer = 0 To strtabs.Length - 1
                ptab(j) = New TabPage(strtabs(j))
            Next
            .TabPages.AddRange(ptab)
        End With
        SetHeader(i)

    End Sub
#End Region
End Class
