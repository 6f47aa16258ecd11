Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a popup for the right-clicked cell. It reads the cell text, picks an editor by which
    ''' list raised the event, by column and sometimes by row, and sets that editor's range, step,
    ''' width and current value. It shows the menu at the click point only if some editor was added.
    ''' </summary>
    Private Sub lvw_RightMouseUp(ByVal sender As myListView, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvw玩家.RightMouseUp, lvw公司.RightMouseUp, lvw战役.RightMouseUp, lvw持股.RightMouseUp, lvw债券.RightMouseUp, lvw领土.RightMouseUp, lvw产业.RightMouseUp, lvw货物.RightMouseUp, lvw设施.RightMouseUp, lvw经营.RightMouseUp, lvw奖励.RightMouseUp, lvw经理奖励.RightMouseUp, lvw产业链.RightMouseUp, lvw一般限制.RightMouseUp, lvw特殊限制.RightMouseUp, lvw强盗.RightMouseUp
        ' Nothing is edited while game is 0, so the handler returns before the menu is touched.
        If game = 0 Then Exit Sub
        With sender
            ' c is the focused row's text in the clicked column and seeds every checkbox and
            ' number box below. s holds each drop-down label while label widths are measured.
            Dim c As String = .FocusedItem.SubItems(.SelectedCol).Text, s As String
            ' w, t, a and u start at 0 on every call. Each keeps the length of the longest label
            ' added to one drop-down, and that length then sets the drop-down's width.
            Dim w, t, a, u As Int32
            ' Clearing first leaves at most one editor per popup. Without it the shared controls
            ' from earlier clicks would stay in the menu.
            cms.Items.Clear()
            ' Every branch in this block depends on 模式载入, but for the players list, whose setup-time
            ' prototypes are edited while it is not set. The 经理奖励 and 产业链 lists further down are
            ' handled whether or not it is set.
            If i基本.模式载入 OrElse sender Is lvw玩家 Then
                If sender Is lvw一般限制 Then
                    Select Case .SelectedCol
                        Case 2
                            ' The checkbox caption is the clicked column's header text followed by
                            ' a space.
                            chk.Text = sender.Columns(sender.SelectedCol).Text & " "
                            ' A cell showing ○ opens with the box ticked, and any other text
                            ' leaves it clear.
                            chk.Checked = c = "○"
                            cms.Items.Add(chk)
                    End Select
                ElseIf sender Is lvw特殊限制 Then
                    Select Case .SelectedCol
                        Case 2
                            ' Within column 2, row 1 takes a whole number from 0 to 364, while
                            ' every other row is a yes/no flag.
                            Select Case .SelectedItem
                                Case 1
                                    With num
                                        .Maximum = 364
                                        .Minimum = 0
                                        .DecimalPlaces = 0
                                        .ThousandsSeparator = True
                                        .Width = 40
                                        .Increment = 1
                                        ' Value is assigned only after Maximum and Minimum, so the
                                        ' cell text is checked against this list's range.
                                        ' NumericUpDown throws ArgumentOutOfRangeException for a
                                        ' number outside the range.
                                        .Value = c
                                    End With
                                    cms.Items.Add(num)
                                Case Else
                                    chk.Text = sender.Columns(sender.SelectedCol).Text & " "
                                    chk.Checked = c = "○"
                                    cms.Items.Add(chk)
                            End Select
                    End Select
                ElseIf sender Is lvw强盗 Then
                    ' Subtracting 1 makes Case 0 mean column 1. Other lists use the same style, so
                    ' their case numbers are the column number minus the amount written in the
                    ' Select.
                    Select Case .SelectedCol - 1
                        Case 0 '强盗名称
                            With txt
                                .MaxLength = 20
                                ' The box is sized at 12 pixels per allowed character, so the
                                ' 20-character limit gives 240 pixels.
                                .TextBox.Width = .MaxLength * 12
                                ' The text comes from 强盗名称 for the selected row, not from the cell
                                ' text c.
                                .Text = i基本.强盗名称(sender.SelectedItem)
                            End With
                            cms.Items.Add(txt)
                        Case 1 '强盗属性
                            With num
                                .Maximum = 9999
                                .Minimum = 0
                                .DecimalPlaces = 0
                                .ThousandsSeparator = False
                                .Width = 46
                                .Increment = 1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                    End Select
                ElseIf sender Is lvw玩家 Then
                    Select Case .SelectedCol
                        Case 1 '董事长姓名
                            With cbo
                                .Items.Clear()
                                If i基本.模式载入 Then
                                    ' Each label is '#', the index, '：' and the simplified name.
                                    ' For example, index 3 with a four-character name gives 7
                                    ' characters, and if that is the widest label the box becomes
                                    ' 84 pixels.
                                    For i As Int32 = 0 To UBound(i玩家)
                                        s = "#" & i & "：" & 精简汉字(玩家名(i))
                                        .Items.Add(s)
                                        If w < s.Length Then w = s.Length
                                    Next
                                    .ComboBox.Width = w * 12
                                    ' The current choice is the number stored for this row in
                                    ' 玩家编号, not the cell text.
                                    .Value = i基本.玩家编号(sender.SelectedItem)
                                Else
                                    For i As Int32 = 0 To UBound(i董事长)
                                        s = "#" & i & "：" & 精简汉字(董事长名(i))
                                        .Items.Add(s)
                                        If w < s.Length Then w = s.Length
                                    Next
                                    .ComboBox.Width = w * 12
                                    .Value = i基本.设定玩家原型(sender.SelectedItem)
                                End If
                            End With
                            cms.Items.Add(cbo)
                    End Select
                ElseIf sender Is lvw公司 Then
                    Select Case .SelectedCol
                        Case 1 '公司名称
                            With cbo
                                .Items.Clear()
                                ' Every entry of i公司 is listed in index order, each tagged with
                                ' its own number in the '#n：' prefix.
                                For i As Int32 = 0 To UBound(i公司)
                                    s = "#" & i & "：" & 精简汉字(公司名(i))
                                    .Items.Add(s)
                                    If t < s.Length Then t = s.Length
                                Next
                                .ComboBox.Width = t * 12
                                ' The current choice comes from 公司编号 for the selected row.
                                .Value = i基本.公司编号(sender.SelectedItem)
                            End With
                            cms.Items.Add(cbo)
                    End Select
                ElseIf sender Is lvw战役 Then
                    Select Case .SelectedCol
                        Case 2 '比赛成绩
                            With cbo
                                .Items.Clear()
                                For i As Int32 = 0 To UBound(s成绩)
                                    .Items.Add(s成绩(i))
                                Next
                                .ComboBox.Width = 46
                                ' The stored value is used directly as the list position, so a
                                ' value of 0 selects the first entry of s成绩.
                                .SelectedIndex = i基本(sender.SelectedItem)
                            End With
                            cms.Items.Add(cbo)
                    End Select
                ElseIf sender Is lvw持股 Then
                    ' From here on each list first requires lvw to have a focused row. When it has
                    ' none, no editor is added and no popup appears.
                    If Not lvw.FocusedItem Is Nothing Then
                        Select Case .SelectedCol
                            Case 2
                                With num
                                    ' The limit follows the row's company: its 总股数 is the top and,
                                    ' negated, the bottom. For example, 100000 shares allows
                                    ' -100000 to 100000, stepped by 1000.
                                    .Maximum = i公司(i基本.公司编号(sender.SelectedItem)).总股数
                                    .Minimum = -.Maximum
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 100
                                    .Increment = 1000
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                ElseIf sender Is lvw奖励 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        Select Case .SelectedCol
                            Case 2
                                With num
                                    .Maximum = 32767
                                    .Minimum = -32768
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 64
                                    .Increment = 1
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                ElseIf sender Is lvw债券 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        ' Column 1 takes an amount up to 500000, column 2 a year and column 3 a
                        ' fraction with two decimals.
                        Select Case .SelectedCol - 1
                            Case 0
                                With num
                                    .Maximum = 500000
                                    .Minimum = 0
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 64
                                    .Increment = 1000
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                            Case 1
                                With num
                                    .Maximum = 9999
                                    ' The year must come after the current one. With 当前年份 at 1900
                                    ' the box accepts 1901 to 9999, and the cell's year must
                                    ' already lie in that range when Value is set.
                                    .Minimum = i基本.当前年份 + 1
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = False
                                    .Width = 46
                                    .Increment = 1
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                            Case 2
                                With num
                                    .Maximum = 1
                                    .Minimum = 0
                                    .DecimalPlaces = 2
                                    .ThousandsSeparator = True
                                    .Width = 46
                                    ' Two decimal places with a 0.01 step over 0 to 1 give 101
                                    ' reachable values.
                                    .Increment = 0.01R
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                ElseIf sender Is lvw领土 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        ' Columns 2 and 3 are flags, and column 4 is a signed whole number within
                        ' ±30000.
                        Select Case .SelectedCol - 2
                            Case 0, 1
                                chk.Text = sender.Columns(sender.SelectedCol).Text & " "
                                chk.Checked = c = "○"
                                cms.Items.Add(chk)
                            Case 2
                                With num
                                    .Maximum = 30000
                                    .Minimum = -.Maximum
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 64
                                    .Increment = 1
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                ElseIf sender Is lvw产业 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        Select Case .SelectedCol
                            Case 2
                                With num
                                    .Maximum = 200
                                    .Minimum = 0
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 40
                                    .Increment = 1
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                ElseIf sender Is lvw设施 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        Select Case .SelectedCol
                            Case 2
                                ' Only rows after index 2 get a checkbox, so the first three rows
                                ' open no popup.
                                If .SelectedItem > 2 Then
                                    chk.Text = sender.Columns(sender.SelectedCol).Text & " "
                                    chk.Checked = c = "○"
                                    cms.Items.Add(chk)
                                End If
                        End Select
                    End If
                ElseIf sender Is lvw货物 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        ' Finds the wagon behind the selected row. Starting from the train chosen
                        ' in lvw, it follows 下一车厢 links and counts only wagons whose type has 类型
                        ' 2, stopping when the count reaches the row index.
                        Dim car As c车厢 = i车厢(i火车(lvw.SelectedItem).首节车厢), k As Int32 = -1
                        ' The loop advances before it tests, so the 首节车厢 itself is never counted;
                        ' for row 1 it stops at the second type-2 wagon after it. If no wagon
                        ' matches, car ends as the last wagon, the one whose 下一车厢 is 0.
                        Do While Not car.下一车厢 = 0
                            car = i车厢(car.下一车厢)
                            If i车厢类型(car.车厢).类型 = 2 Then
                                k += 1
                                If k = .SelectedItem Then Exit Do
                            End If
                        Loop
                        Select Case .SelectedCol - 1
                            Case 0
                                With cbo
                                    .Items.Clear()
                                    ' Only wagon types with 类型 2 are offered, each labelled with
                                    ' its own index, so list positions and type numbers can
                                    ' differ.
                                    For i As Int32 = 0 To UBound(i车厢类型)
                                        If i车厢类型(i).类型 = 2 Then
                                            s = "#" & i & "：" & 精简汉字(车厢类型名(i))
                                            .Items.Add(s)
                                            If w < s.Length Then w = s.Length
                                        End If
                                    Next
                                    .ComboBox.Width = w * 12
                                    ' The current choice is the found wagon's 车厢 field.
                                    .Value = car.车厢
                                End With
                                cms.Items.Add(cbo)
                            Case 1
                                With cbo
                                    .Items.Clear()
                                    ' '#0：' comes first. Then come resources 1 to 资源已用上限 whose
                                    ' 寄存车站 is 0, each labelled with its 供货地 number and that
                                    ' industry's name.
                                    .Items.Add("#0：")
                                    For i As Int32 = 1 To i基本.资源已用上限
                                        If i资源(i).寄存车站 = 0 Then
                                            s = "#" & i & "：" & 精简汉字(资源名(i)) & " from #" & i资源(i).供货地 & "：" & 精简汉字(产业建筑名(i资源(i).供货地))
                                            .Items.Add(s)
                                            If a < s.Length Then a = s.Length
                                        End If
                                    Next
                                    .ComboBox.Width = a * 12
                                    ' The current choice is the found wagon's 资源 field.
                                    .Value = car.资源
                                End With
                                cms.Items.Add(cbo)
                        End Select
                    End If
                ElseIf sender Is lvw经营 Then
                    If Not lvw.FocusedItem Is Nothing Then
                        ' Columns 2 and 3 both take whole numbers from 0 to 100.
                        Select Case .SelectedCol - 2
                            Case 0, 1
                                With num
                                    .Maximum = 100
                                    .Minimum = 0
                                    .DecimalPlaces = 0
                                    .ThousandsSeparator = True
                                    .Width = 40
                                    .Increment = 1
                                    .Value = c
                                End With
                                cms.Items.Add(num)
                        End Select
                    End If
                End If
            End If
            ' This test sits outside the 模式载入 block, so these two lists get editors in either
            ' mode.
            If sender Is lvw经理奖励 Then
                If Not lvw.FocusedItem Is Nothing Then
                    Select Case .SelectedCol - 1
                        Case 0
                            With cbo
                                .Items.Clear()
                                .Items.Add("#0：")
                                ' Offers '#0：' and then entries 8 through 188 of 奖励名, which are
                                ' not passed through 精简汉字. The widest label sets the width, so a
                                ' 20-character label gives 240 pixels.
                                For i As Int32 = 8 To 188
                                    s = "#" & i & "：" & 奖励名(i)
                                    .Items.Add(s)
                                    If u < s.Length Then u = s.Length
                                Next
                                .ComboBox.Width = u * 12
                                ' The stored entry is read from i经理 at two positions: the row
                                ' picked in lvw and the row picked in this list.
                                .Value = i经理(lvw.SelectedItem)(sender.SelectedItem)
                            End With
                            cms.Items.Add(cbo)
                        Case 1
                            With num
                                .Maximum = 127
                                .Minimum = -128
                                .DecimalPlaces = 0
                                .ThousandsSeparator = True
                                .Width = 46
                                .Increment = 1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                    End Select
                End If
            ElseIf sender Is lvw产业链 Then
                If Not lvw.FocusedItem Is Nothing Then
                    ' Cases map to columns one higher. Columns 1–2 take 0 to 9999, column 3 is a
                    ' flag, and columns 4, 6 and 10 are goods lists. The remaining columns are
                    ' number boxes.
                    Select Case .SelectedCol - 1
                        Case 0, 1
                            With num
                                .Maximum = 9999
                                .Minimum = 0
                                .DecimalPlaces = 0
                                .ThousandsSeparator = False
                                .Width = 46
                                .Increment = 1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                        Case 2
                            chk.Text = sender.Columns(sender.SelectedCol).Text & " "
                            chk.Checked = c = "○"
                            cms.Items.Add(chk)
                        Case 3
                            With cbo
                                .Items.Clear()
                                ' Goods 0 to 43 are listed, then 'N/A' is appended as the 45th and
                                ' final entry.
                                For i As Int32 = 0 To 43
                                    s = "#" & i & "：" & 精简汉字(货物名(i))
                                    .Items.Add(s)
                                    If t < s.Length Then t = s.Length
                                Next
                                .Items.Add("N/A")
                                .ComboBox.Width = t * 12
                                ' A stored product number of 127 or more is passed as -1, while
                                ' lower numbers are passed unchanged.
                                If i产业类型(lvw.SelectedItem).产品(sender.SelectedItem) < 127 Then
                                    .Value = i产业类型(lvw.SelectedItem).产品(sender.SelectedItem)
                                Else
                                    .Value = -1
                                End If
                            End With
                            cms.Items.Add(cbo)
                        Case 4
                            With num
                                .Maximum = 10
                                .Minimum = 0
                                .DecimalPlaces = 1
                                .ThousandsSeparator = True
                                .Width = 46
                                .Increment = 0.1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                        Case 5
                            With cbo
                                .Items.Clear()
                                For i As Int32 = 0 To 43
                                    s = "#" & i & "：" & 精简汉字(货物名(i))
                                    .Items.Add(s)
                                    If w < s.Length Then w = s.Length
                                Next
                                .Items.Add("N/A")
                                .ComboBox.Width = w * 12
                                ' The current choice is the stored 原料Ⅰ for the detail row, within
                                ' the industry type picked in lvw.
                                .Value = i产业类型(lvw.SelectedItem).原料Ⅰ(sender.SelectedItem)
                            End With
                            cms.Items.Add(cbo)
                        ' Columns 7 and 11 share one setup: whole numbers from 0 to 10.
                        Case 6, 10
                            With num
                                .Maximum = 10
                                .Minimum = 0
                                .DecimalPlaces = 0
                                .ThousandsSeparator = True
                                .Width = 34
                                .Increment = 1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                        ' Columns 8 and 12 take 0 to 1 in steps of 0.1, which gives eleven
                        ' reachable values.
                        Case 7, 11
                            With num
                                .Maximum = 1
                                .Minimum = 0
                                .DecimalPlaces = 1
                                .ThousandsSeparator = True
                                .Width = 40
                                .Increment = 0.1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                        ' Columns 9 and 13 take whole numbers from 0 to 9999.
                        Case 8, 12
                            With num
                                .Maximum = 9999
                                .Minimum = 0
                                .DecimalPlaces = 0
                                .ThousandsSeparator = True
                                .Width = 52
                                .Increment = 1
                                .Value = c
                            End With
                            cms.Items.Add(num)
                        Case 9
                            With cbo
                                .Items.Clear()
                                For i As Int32 = 0 To 43
                                    s = "#" & i & "：" & 精简汉字(货物名(i))
                                    .Items.Add(s)
                                    If w < s.Length Then w = s.Length
                                Next
                                .Items.Add("N/A")
                                .ComboBox.Width = w * 12
                                ' As with the product column, a stored 原料Ⅱ of 127 or more is
                                ' passed as -1.
                                If i产业类型(lvw.SelectedItem).原料Ⅱ(sender.SelectedItem) < 127 Then
                                    .Value = i产业类型(lvw.SelectedItem).原料Ⅱ(sender.SelectedItem)
                                Else
                                    .Value = -1
                                End If
                            End With
                            cms.Items.Add(cbo)
                    End Select
                End If
            End If
            ' The popup opens at the click point relative to the clicked list, and only when a
            ' branch added an editor. Columns with no editor therefore show nothing.
            ' The editors read the list from Tag: under Mono, Show(control, point) leaves
            ' SourceControl empty.
            cms.Tag = sender
            If cms.Items.Count > 0 Then cms.Show(sender, e.Location)
        End With
    End Sub

End Class
