Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "变量定义"

#End Region

#Region "控制事件"

    ''' <summary>
    ''' Writes a check box edit back to the data, then mirrors it as Bool text into the focused
    ''' detail cell and, for some lists, into a summary column of the main list row.
    ''' </summary>
    Private Sub chk_CheckedChanged(ByVal sender As ToolStripCheckBox, ByVal e As EventArgs)
        ' Only a change made while the editor has focus is written back, so setting the check box
        ' without focus leaves the data untouched; the other three handlers use the same guard.
        If sender.Focused Then
            Dim Ctrl As myListView = cms.Tag
            Dim KeyItem As Integer = lvw.SelectedItem

            With Ctrl
                ' Most lists can only be edited while i基本.模式载入 is True, but lvw产业链 below is
                ' handled whatever that flag is.
                If i基本.模式载入 Then
                    If Ctrl Is lvw一般限制 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                i基本.一般限制(.SelectedItem) = sender.Checked
                                .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                        End Select

                    ElseIf Ctrl Is lvw特殊限制 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                ' Row index picks the flag; row 1 has no case here because
                                ' num_ValueChanged edits it as the day offset 偏移天数.
                                Select Case .SelectedItem
                                    Case 0
                                        i基本.慢速 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 2
                                        i基本.固定货物 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 3
                                        i基本.没有钱 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 4
                                        i基本.边界上无海关 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 5
                                        i基本.限制供需 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 6
                                        i基本.显示到访过的铁轨 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 7
                                        i基本.单趟垃圾 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 8
                                        i基本.限制铺设铁轨 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 9
                                        i基本.领土战争 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                    Case 10
                                        i基本.地铁 = sender.Checked
                                        .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                End Select
                        End Select

                    ElseIf Ctrl Is lvw领土 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                ' Column 2 holds one right and column 3 the other, both stored per
                                ' row in the company chosen in the main list.
                                i公司(KeyItem).通行权(.SelectedItem) = sender.Checked
                                .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                            Case 3
                                i公司(KeyItem).铺设权(.SelectedItem) = sender.Checked
                                .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                        End Select

                    ElseIf Ctrl Is lvw设施 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                i车站(KeyItem)(.SelectedItem) = sender.Checked
                                .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                                ' The main row keeps one column per facility starting at column
                                ' 11, so facility 2 is mirrored to column 13.
                                lvw.FocusedItem.SubItems(11 + .SelectedItem).Text = Bool(sender.Checked)
                        End Select
                    End If
                End If

                ' Each production slot takes six main-list columns starting at 5 (start year 5+6k,
                ' end year 6+6k, own production 7+6k, product 8+6k, first material 9+6k, second
                ' material 10+6k); for slot 1, own production lands in column 13.
                If Ctrl Is lvw产业链 Then
                    Dim Col As Integer = .SelectedCol
                    Select Case Col
                        Case 3
                            i产业类型(KeyItem).自产(.SelectedItem) = sender.Checked
                            .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Checked)
                            lvw.FocusedItem.SubItems(7 + 6 * .SelectedItem).Text = Bool(sender.Checked)
                    End Select
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies a combo box choice, using sender.Value as an index into the name tables, and keeps
    ''' the detail cell, column widths and any summary columns in step.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As myToolStripComboBox, ByVal e As EventArgs)
        If sender.Focused Then
            Dim Ctrl As myListView = cms.Tag
            Dim KeyItem As Integer = lvw.SelectedItem

            With Ctrl
                If i基本.模式载入 Then
                    If Ctrl Is lvw玩家 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 1
                                i基本.玩家编号(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(玩家名(sender.Value))
                                .AutoResizeColumns()
                        End Select

                    ElseIf Ctrl Is lvw公司 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 1
                                i基本.公司编号(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(公司名(sender.Value))
                                .AutoResizeColumns()
                        End Select

                    ElseIf Ctrl Is lvw战役 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                ' Stores the combo's SelectedIndex, not its Value, through i基本's
                                ' default indexer, and shows the matching s成绩 text.
                                i基本(.SelectedItem) = sender.SelectedIndex
                                .FocusedItem.SubItems(.SelectedCol).Text = s成绩(sender.SelectedIndex)
                                .AutoResizeColumns()
                        End Select

                    ElseIf Ctrl Is lvw货物 Then
                        ' Finds the car behind the selected passenger row: it starts at the
                        ' train's first car and follows 下一车厢 until the link is 0.
                        Dim C As c车厢 = i车厢(i火车(lvw.SelectedItem).首节车厢)

                        '找到当前乘客车厢的个数
                        Dim i As Integer = -1
                        ' The head car's own type is never tested, because C moves on before each
                        ' check; i counts type-2 cars after it, so row 0 is the first such car. If
                        ' no car matches, C is left on the last car of the chain.
                        Do While Not C.下一车厢 = 0
                            C = i车厢(C.下一车厢)

                            '不断往下
                            If i车厢类型(C.车厢).类型 = 2 Then
                                i += 1

                                'i = 当前乘客指标，SelectedItem = 选择了的乘客指针
                                If i = .SelectedItem Then Exit Do
                            End If
                        Loop

                        Select Case .SelectedCol
                            Case 1
                                C.车厢 = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(车厢类型名(sender.Value))
                                .AutoResizeColumns()

                                '设置车厢类型
                                lvw.FocusedItem.SubItems(23 + .SelectedItem).Text = 精简汉字(车厢类型名(sender.Value))
                                lvw.AutoResizeColumns()
                            Case 2
                                ' Loading goods goes through ToLoadGoods with the car's id, and
                                ' the cell shows True only for a value above 0.
                                ToLoadGoods(C.id, sender.Value)
                                .FocusedItem.SubItems(.SelectedCol).Text = Bool(sender.Value > 0)
                        End Select
                    End If

                ElseIf Ctrl Is lvw玩家 Then
                    Dim Col As Integer = .SelectedCol
                    Select Case Col
                        Case 1
                            Dim I As Integer = sender.Value
                            i基本.设定玩家原型(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(董事长名(sender.Value))
                            .AutoResizeColumns()
                    End Select
                End If

                ' Manager rewards can be edited in either mode.
                If Ctrl Is lvw经理奖励 Then
                    Dim Col As Integer = .SelectedCol
                    Select Case Col
                        Case 1
                            i经理(KeyItem)(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 奖励名(sender.Value)
                            .AutoResizeColumns()

                            ' The summary text at column 4+row is built from both the new reward
                            ' type and the stored reward value, so it stays right when only the
                            ' type changes; num_ValueChanged does the same with the roles swapped.
                            lvw.FocusedItem.SubItems(4 + .SelectedItem).Text = 奖励(sender.Value, i经理(KeyItem).奖励值(.SelectedItem))
                            lvw.AutoResizeColumns()
                    End Select

                ElseIf Ctrl Is lvw产业链 Then
                    Select Case .SelectedCol
                        Case 4
                            ' A choice of -1 or less is stored as 127; the display still passes
                            ' the raw sender.Value to 货物名 and 产业链.
                            If sender.Value > -1 Then
                                i产业类型(KeyItem).产品(.SelectedItem) = sender.Value
                            Else
                                i产业类型(KeyItem).产品(.SelectedItem) = 127
                            End If
                            .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(货物名(sender.Value))
                            .AutoResizeColumns()

                            ' The product summary combines the new product with the stored supply,
                            ' so the column for slot k is 8+6k (slot 2 gives column 20).
                            lvw.FocusedItem.SubItems(8 + 6 * .SelectedItem).Text = 产业链(sender.Value, i产业类型(KeyItem).供给(.SelectedItem))
                            lvw.AutoResizeColumns()
                        Case 6
                            If sender.Value > -1 Then
                                i产业类型(KeyItem).原料Ⅰ(.SelectedItem) = sender.Value
                            Else
                                i产业类型(KeyItem).原料Ⅰ(.SelectedItem) = 127
                            End If
                            .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(货物名(sender.Value))
                            .AutoResizeColumns()

                            lvw.FocusedItem.SubItems(9 + 6 * .SelectedItem).Text = 产业链(sender.Value, i产业类型(KeyItem).需求Ⅰ(.SelectedItem))
                            lvw.AutoResizeColumns()
                        Case 10
                            If sender.Value > -1 Then
                                i产业类型(KeyItem).原料Ⅱ(.SelectedItem) = sender.Value
                            Else
                                i产业类型(KeyItem).原料Ⅱ(.SelectedItem) = 127
                            End If
                            .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(货物名(sender.Value))
                            .AutoResizeColumns()

                            lvw.FocusedItem.SubItems(10 + 6 * .SelectedItem).Text = 产业链(sender.Value, i产业类型(KeyItem).需求Ⅱ(.SelectedItem))
                            lvw.AutoResizeColumns()
                    End Select
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Applies a number editor's value to the data for the focused cell, then refreshes the detail
    ''' text and any summary columns that depend on it, including derived totals.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As ToolStripNumericUpDown, ByVal e As EventArgs)
        If sender.Focused Then
            Dim Ctrl As myListView = cms.Tag
            Dim KeyItem As Integer = lvw.SelectedItem

            With Ctrl
                If i基本.模式载入 Then
                    If Ctrl Is lvw特殊限制 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                Dim 项 As Integer = .SelectedItem
                                Select Case 项
                                    Case 1
                                        i基本.偏移天数 = sender.Value
                                        .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                                End Select
                        End Select

                    ElseIf Ctrl Is lvw强盗 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                Dim D As Decimal = sender.Value
                                ' Years from 1 to 1799 are raised to 1800 before being stored,
                                ' while 0 and years above 1799 pass through unchanged; 1750
                                ' becomes 1800 and 1850 stays 1850.
                                If Not (D < 1 OrElse D > 1799) Then sender.Value = 1800
                                i基本.抢劫开始年份(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                        End Select

                    ElseIf Ctrl Is lvw持股 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                ' The holding is always stored, but only rows below 公司数 are
                                ' mirrored to the main row (column 8+row) and fed into the totals.
                                i玩家(KeyItem).持股数(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                .AutoResizeColumns()

                                Dim n As Integer = i基本.公司数
                                If .SelectedItem < n Then
                                    lvw.FocusedItem.SubItems(8 + .SelectedItem).Text = 数值(sender.Value, 0)

                                    ' Cash is read back from the main row's displayed column 4
                                    ' text, not from the data.
                                    Dim 现金 As Double = lvw.FocusedItem.SubItems(4).Text
                                    Dim 股票 As Double = 0
                                    ' Stock value adds price × holding for each of the first 公司数
                                    ' companies, with the price taken from the company at 公司编号(I);
                                    ' prices 10 and 20 with holdings 100 and 50 give 1000+1000 =
                                    ' 2000.
                                    For I As Integer = 0 To n - 1
                                        股票 += i公司(i基本.公司编号(I)).股票价值 * i玩家(KeyItem).持股数(I)
                                    Next
                                    Dim 总 As Double = 现金 + 股票
                                    ' The third total counts stock at half value: cash 1000 with
                                    ' stock 2000 gives 3000 in column 6 and 2000 in column 7.
                                    Dim 均 As Double = 现金 + (股票 / 2)
                                    lvw.FocusedItem.SubItems(5).Text = 数值(股票, 0)
                                    lvw.FocusedItem.SubItems(6).Text = 数值(总, 0)
                                    lvw.FocusedItem.SubItems(7).Text = 数值(均, 0)
                                    lvw.AutoResizeColumns()
                                End If
                        End Select

                    ElseIf Ctrl Is lvw奖励 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                i公司(KeyItem).奖励值(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                .AutoResizeColumns()
                        End Select

                    ElseIf Ctrl Is lvw债券 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 1
                                ' Column 1 stores the bond amount through the company's default
                                ' indexer; the total debt is then rebuilt from the list text.
                                i公司(KeyItem)(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                .AutoResizeColumns()

                                ' Sums column 1 of the first num债券笔数 rows of lvw债券 as shown, so it
                                ' includes the cell just rewritten above; bonds of 500 and 300
                                ' give 800.
                                Dim 全部债务 As Integer = 0
                                For I As Decimal = 0 To num债券笔数.Value - 1
                                    全部债务 += lvw债券.Items(CStr(I)).SubItems(1).Text
                                Next
                                ' Debt is kept negative in the company record (800 is stored as
                                ' -800) but shown positive in main column 34.
                                i公司(KeyItem).债务 = 0 - 全部债务
                                lvw.FocusedItem.SubItems(34).Text = 数值(全部债务, 0)

                                ' GetBalance runs only after the new debt has been stored and
                                ' column 34 rewritten.
                                GetBalance()
                            Case 2
                                i公司(KeyItem).债券到期(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                            Case 3
                                i公司(KeyItem).债券利率(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 2)
                        End Select

                    ElseIf Ctrl Is lvw领土 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 4
                                Dim D As Decimal = sender.Value
                                ' The attitude is stored from the 数值 text with 0 decimals, not
                                ' from the raw Decimal.
                                i公司(KeyItem).态度(.SelectedItem) = 数值(sender.Value, 0)
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                .AutoResizeColumns()
                        End Select

                    ElseIf Ctrl Is lvw产业 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                Dim D As Decimal = sender.Value
                                i城市(KeyItem)(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                                .AutoResizeColumns()

                                ' City industries are mirrored from main column 10 onward, one
                                ' column per row.
                                lvw.FocusedItem.SubItems(10 + .SelectedItem).Text = sender.Value
                        End Select

                    ElseIf Ctrl Is lvw经营 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 2
                                i产业建筑(KeyItem).产量(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                ' Each building slot takes three main columns, so for slot 2
                                ' production goes to 14 and the column-3 value to 15.
                                lvw.FocusedItem.SubItems(8 + .SelectedItem * 3).Text = 数值(sender.Value, 0)
                            Case 3
                                i产业建筑(KeyItem)(.SelectedItem) = sender.Value
                                .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                                lvw.FocusedItem.SubItems(9 + .SelectedItem * 3).Text = 数值(sender.Value, 0)
                        End Select
                    End If
                End If

                ' Manager rewards and production chains fall outside the 模式载入 gate, as in the
                ' other handlers.
                If Ctrl Is lvw经理奖励 Then
                    Dim Col As Integer = .SelectedCol
                    Select Case Col
                        Case 2
                            i经理(KeyItem).奖励值(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                            .AutoResizeColumns()

                            ' The summary recomputes 奖励 from the stored reward type and the new
                            ' value.
                            lvw.FocusedItem.SubItems(4 + .SelectedItem).Text = 奖励(i经理(KeyItem)(.SelectedItem), sender.Value)
                            lvw.AutoResizeColumns()
                    End Select

                ElseIf Ctrl Is lvw产业链 Then
                    Select Case .SelectedCol
                        Case 1
                            Dim D As Decimal = sender.Value
                            ' Start and end years use the same rule as the robber year: 1 to 1799
                            ' becomes 1800.
                            If Not (D < 1 OrElse D > 1799) Then sender.Value = 1800
                            i产业类型(KeyItem)(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                            lvw.FocusedItem.SubItems(5 + 6 * .SelectedItem).Text = sender.Value
                        Case 2
                            Dim D As Decimal = sender.Value
                            If Not (D < 1 OrElse D > 1799) Then sender.Value = 1800
                            i产业类型(KeyItem).结束年份(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = sender.Value
                            lvw.FocusedItem.SubItems(6 + 6 * .SelectedItem).Text = sender.Value
                        Case 5
                            i产业类型(KeyItem).供给(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 1)
                            ' Supply and demand changes rebuild the 产业链 summary with the stored
                            ' goods for the same slot, so columns 8, 9 and 10 + 6k always pair
                            ' goods with amount.
                            lvw.FocusedItem.SubItems(8 + 6 * .SelectedItem).Text = 产业链(i产业类型(KeyItem).产品(.SelectedItem), sender.Value)
                            lvw.AutoResizeColumns()
                        Case 7
                            i产业类型(KeyItem).需求Ⅰ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                            lvw.FocusedItem.SubItems(9 + 6 * .SelectedItem).Text = 产业链(i产业类型(KeyItem).原料Ⅰ(.SelectedItem), sender.Value)
                            lvw.AutoResizeColumns()
                        Case 8
                            i产业类型(KeyItem).加成Ⅰ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 1)
                        Case 9
                            i产业类型(KeyItem).不详Ⅰ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                            .AutoResizeColumns()
                        Case 11
                            i产业类型(KeyItem).需求Ⅱ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                            lvw.FocusedItem.SubItems(10 + 6 * .SelectedItem).Text = 产业链(i产业类型(KeyItem).原料Ⅱ(.SelectedItem), sender.Value)
                            lvw.AutoResizeColumns()
                        Case 12
                            i产业类型(KeyItem).加成Ⅱ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 1)
                        Case 13
                            i产业类型(KeyItem).不详Ⅱ(.SelectedItem) = sender.Value
                            .FocusedItem.SubItems(.SelectedCol).Text = 数值(sender.Value, 0)
                            .AutoResizeColumns()
                    End Select
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Only the robber name column is editable as free text, and only in 模式载入.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As ToolStripTextBox, ByVal e As EventArgs)
        If sender.Focused Then
            Dim Ctrl As myListView = cms.Tag
            Dim KeyItem As Integer = lvw.SelectedItem

            With Ctrl
                If i基本.模式载入 Then
                    If Ctrl Is lvw强盗 Then
                        Dim Col As Integer = .SelectedCol
                        Select Case Col
                            Case 1
                                ' The full text is stored, while the cell shows the 精简汉字 form of
                                ' it.
                                i基本.强盗名称(.SelectedItem) = sender.Text
                                .FocusedItem.SubItems(.SelectedCol).Text = 精简汉字(sender.Text)
                                .AutoResizeColumns()
                        End Select
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Makes a player the chairman of a company and keeps the links both ways consistent; 0 for
    ''' either argument means none and skips that side.
    ''' </summary>
    Public Sub ToBeChairman(ByVal chairman As Integer, ByVal company As Integer)
        ' Records the company's current chairman and the player's current company before anything
        ' changes, since both links are overwritten below.
        Dim 旧董事长 As Integer = If(company > 0, i公司(company).董事长, 0)
        Dim 旧公司 As Integer = If(chairman > 0, i玩家(chairman).公司, 0)

        '先处理旧的
        If 旧董事长 > 0 Then
            i玩家(旧董事长).公司 = 0
            ' The main list is keyed by index text, and column 3 is blanked only when it shows the
            ' kind of object being unlinked.
            If SelectedObject = 0 Then lvw.Items(CStr(旧董事长)).SubItems(3).Text = ""
        End If
        If 旧公司 > 0 Then
            i公司(旧公司).董事长 = 0
            If SelectedObject = 1 Then lvw.Items(CStr(旧公司)).SubItems(3).Text = ""
        End If

        '再处理新的
        If chairman > 0 Then i玩家(chairman).公司 = company
        If company > 0 Then i公司(company).董事长 = chairman

        '修改当前玩家
        With i基本
            ' The controlled company follows the change: the old chairman's controlling player
            ' loses it, and the new chairman's controlling player gets the new company; the second
            ' test runs last, so it wins when both players are the same.
            If .控制玩家 = 旧董事长 Then .控制公司 = 0
            If .控制玩家 = chairman Then .控制公司 = company
        End With
    End Sub
#End Region

End Class
