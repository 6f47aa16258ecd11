Imports RT2_Editor.myModule
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region " 基本 "
    ''' <summary>
    ''' Single handler shared by all the editing check boxes. It picks the target field by comparing
    ''' sender against each control, writes Checked into the record at index lvw.SelectedItem, and
    ''' for most fields also rewrites that row's column as text through Bool. A change only writes
    ''' back while the box has focus, so values set from code while the box is unfocused leave the
    ''' data untouched.
    ''' </summary>
    Private Sub chk编辑_ValueChanged(ByVal sender As myCheckBox, ByVal e As EventArgs)
        ' When game is 0 the handler does nothing at all.
        If game <> 0 Then
            ' The selected row number is used directly as the index into whichever array matches
            ' the sender, so the list rows must line up one to one with that array's entries.
            Dim i As Integer = lvw.SelectedItem
            ' Player, station, train, territory and the i基本 appearance flags are written only
            ' while i基本.模式载入 is True; the second block below runs whatever that flag holds.
            If i基本.模式载入 Then
                With sender
                    If .Focused Then
                        If sender Is chk备选 Then
                            i玩家(i).备选 = .Checked
                        ElseIf sender Is chk可换 Then
                            i玩家(i).可换 = .Checked
                        ElseIf sender Is chk电脑 Then
                            i玩家(i).电脑 = .Checked
                        ElseIf sender Is chk真人 Then
                            i玩家(i).真人 = .Checked
                        ElseIf sender Is chk到访 Then
                            i车站(i).到访 = .Checked
                        ElseIf sender Is chk被劫 Then
                            i火车(i).被劫 = .Checked
                            ' Column numbers are fixed per list layout: for trains, columns 13 to
                            ' 16 hold the hijacked, out-of-power, crashed and broken-down flags in
                            ' that order.
                            lvw.FocusedItem.SubItems(13).Text = Bool(.Checked)
                        ElseIf sender Is chk没电 Then
                            i火车(i).没电 = .Checked
                            lvw.FocusedItem.SubItems(14).Text = Bool(.Checked)
                        ElseIf sender Is chk撞毁 Then
                            i火车(i).撞毁 = .Checked
                            lvw.FocusedItem.SubItems(15).Text = Bool(.Checked)
                        ElseIf sender Is chk故障 Then
                            i火车(i).故障 = .Checked
                            lvw.FocusedItem.SubItems(16).Text = Bool(.Checked)
                        ElseIf sender Is chk边界可见 Then
                            i领土(i).边界可见 = .Checked
                            ' Territory columns run 3, 4, 5, 6, then 8 and 9. Column 7 is never
                            ' written by this handler.
                            lvw.FocusedItem.SubItems(3).Text = Bool(.Checked)
                        ElseIf sender Is chk单买权利 Then
                            i领土(i).单买权利 = .Checked
                            lvw.FocusedItem.SubItems(4).Text = Bool(.Checked)
                        ElseIf sender Is chk默认通行权 Then
                            i领土(i).默认通行权 = .Checked
                            lvw.FocusedItem.SubItems(5).Text = Bool(.Checked)
                        ElseIf sender Is chk通行权可买性 Then
                            i领土(i).通行权可买性 = .Checked
                            lvw.FocusedItem.SubItems(6).Text = Bool(.Checked)
                        ElseIf sender Is chk默认铺设权 Then
                            i领土(i).默认铺设权 = .Checked
                            lvw.FocusedItem.SubItems(8).Text = Bool(.Checked)
                        ElseIf sender Is chk铺设权可买性 Then
                            i领土(i).铺设权可买性 = .Checked
                            lvw.FocusedItem.SubItems(9).Text = Bool(.Checked)
                        ElseIf sender Is chk董事长登场 Then
                            i基本.董事长登场(i) = .Checked
                            lvw.FocusedItem.SubItems(2).Text = Bool(.Checked)
                        ElseIf sender Is chk经理登场 Then
                            i基本.经理登场(i) = .Checked
                            lvw.FocusedItem.SubItems(2).Text = Bool(.Checked)
                        ElseIf sender Is chk机车登场 Then
                            i基本.机车登场(i) = .Checked
                            ' The column shows 机车可买(i), not this box alone, so it reflects that
                            ' result for the entry. The chk机车可买 branch below refreshes the same
                            ' column the same way.
                            lvw.FocusedItem.SubItems(2).Text = Bool(机车可买(i))
                        ElseIf sender Is chk货物登场 Then
                            i基本.货物登场(i) = .Checked
                            lvw.FocusedItem.SubItems(2).Text = Bool(.Checked)
                        ElseIf sender Is chk产业禁用 Then
                            i基本.产业禁用(i) = .Checked
                            lvw.FocusedItem.SubItems(2).Text = Bool(.Checked)
                        End If
                    End If
                End With
            End If
            ' These fields are written whatever 模式载入 holds; only the game and focus checks
            ' apply.
            With sender
                If .Focused Then
                    If sender Is chk设施登场 Then
                        i车站设施(i).登场 = .Checked
                        lvw.FocusedItem.SubItems(2).Text = Bool(.Checked)
                    ElseIf sender Is chk机车可买 Then
                        i机车(i).可买 = .Checked
                        lvw.FocusedItem.SubItems(2).Text = Bool(机车可买(i))
                    ElseIf sender Is chk北美 Then
                        ' The three region flags change only the record; no list column shows
                        ' them.
                        i机车(i).北美 = .Checked
                    ElseIf sender Is chk欧洲 Then
                        i机车(i).欧洲 = .Checked
                    ElseIf sender Is chk世界 Then
                        i机车(i).世界 = .Checked
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Single handler shared by the editing combo boxes, dispatched by sender like the check box
    ''' handler and gated by game, 模式载入 and focus in the same way. Some fields store SelectedIndex
    ''' and others store the control's Value. Several branches also keep a linked record consistent
    ''' and refresh the row's columns, resizing them to fit.
    ''' </summary>
    Private Sub cbo编辑_ValueChanged(ByVal sender As myComboBox, ByVal e As EventArgs)
        If game <> 0 Then
            Dim i As Integer = lvw.SelectedItem
            If i基本.模式载入 Then
                With sender
                    If .Focused Then
                        If sender Is cbo肖像 Then
                            i玩家(i).肖像 = CType(.SelectedIndex, Byte)
                        ElseIf sender Is cbo原型 Then
                            ' After 原型 is stored, name, description and portrait are read back
                            ' from the player record, so the form shows whatever the record holds
                            ' once the assignment is done.
                            Dim j As Integer = .Value
                            i玩家(i).原型 = CByte(j)
                            lvw.FocusedItem.SubItems(1).Text = 精简汉字(董事长名(j))
                            lvw.AutoResizeColumns()
                            txt姓名.Text = i玩家(i).姓名
                            txt玩家描述.Text = i玩家(i).描述
                            ' If setting the portrait from code raises this handler, cbo肖像 is not
                            ' focused, so nothing is written back.
                            cbo肖像.SelectedIndex = i玩家(i).肖像
                        ElseIf sender Is cbo任职公司 Then
                            Dim j As Integer = .Value
                            ' ToBeChairman takes the player first and the company second. Here the
                            ' row is a player, so i is the player and j the company.
                            ToBeChairman(i, j)
                            lvw.FocusedItem.SubItems(3).Text = 精简汉字(公司名(j))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo标识 Then
                            i公司(i).标识 = CType(.SelectedIndex, Byte)
                        ElseIf sender Is cbo董事长 Then
                            Dim j As Integer = .Value
                            ' Same call from the company side: the row i is the company and the
                            ' chosen player j goes first, e.g. company row 3 with player 5 gives
                            ' ToBeChairman(5, 3).
                            ToBeChairman(j, i)
                            lvw.FocusedItem.SubItems(3).Text = 精简汉字(玩家名(j))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo经理 Then
                            i公司(i).经理 = .Value
                            lvw.FocusedItem.SubItems(5).Text = 精简汉字(经理名(.Value))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo应聘Ⅰ Then
                            ' Slots 0 and 1 of 应聘经理 back the two candidate boxes.
                            i公司(i).应聘经理(0) = .Value
                        ElseIf sender Is cbo应聘Ⅱ Then
                            i公司(i).应聘经理(1) = .Value
                        ElseIf sender Is cbo类型 Then
                            i城市(i).类型 = CType(.SelectedIndex, Byte)
                            lvw.FocusedItem.SubItems(2).Text = s类型(.SelectedIndex)
                            ' Column 4 shows the city size only for type 0. Any other type blanks
                            ' it, and the stored 城市尺寸 is kept.
                            lvw.FocusedItem.SubItems(4).Text = If(.SelectedIndex = 0, s城市尺寸(i城市(i).城市尺寸), "")
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo城市尺寸 Then
                            i城市(i).城市尺寸 = CType(.SelectedIndex, Byte)
                            ' Same rule when the size changes: for a city whose type is not 0,
                            ' only the record changes and column 4 stays blank.
                            If i城市(i).类型 = 0 Then
                                lvw.FocusedItem.SubItems(4).Text = s城市尺寸(.SelectedIndex)
                                lvw.AutoResizeColumns()
                            End If
                        ElseIf sender Is cbo建筑风格 Then
                            i城市(i).建筑风格 = CType(.SelectedIndex, Byte)
                        ElseIf sender Is cbo建造密度 Then
                            ' The list is offset by two, so index 0 stores -2, index 2 stores 0
                            ' and index 4 stores 2.
                            i城市(i).建造密度 = CType(.SelectedIndex - 2, SByte)
                        ElseIf sender Is cbo所属公司 Then
                            i车站(i).所属公司 = .Value
                            ' The station's owner is copied to its 产业建筑 record so both sides
                            ' agree; the cbo拥有者 branch keeps the same link from the building side.
                            i产业建筑(i车站(i).产业建筑).拥有者 = .Value
                            lvw.FocusedItem.SubItems(3).Text = 精简汉字(公司名(.Value))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo机车 Then
                            ' The current locomotive j is found through the train's first car: its
                            ' car type's 机车 field.
                            With i车厢(i火车(i).首节车厢)
                                Dim j As Byte = i车厢类型(.车厢).机车
                                ' The swap only rewrites existing cars and never adds or removes
                                ' one. It is therefore allowed only when old and new locomotives
                                ' agree on 有跟车; then the first car gets the new 机车厢 and, with a
                                ' tender, the next car gets its 跟车厢.
                                If i机车(sender.Value).有跟车 = i机车(j).有跟车 Then
                                    .车厢 = i机车(sender.Value).机车厢
                                    If i机车(sender.Value).有跟车 Then
                                        i车厢(.下一车厢).车厢 = i机车(sender.Value).跟车厢
                                    End If
                                    lvw.FocusedItem.SubItems(1).Text = 精简汉字(机车名(sender.Value))
                                    lvw.AutoResizeColumns()
                                Else
                                    MsgBox("车头不匹配！")
                                    ' On a mismatch, such as a tendered locomotive replaced by one
                                    ' without, the box is set back to the current locomotive j and
                                    ' the train is left unchanged.
                                    sender.Value = j
                                End If
                            End With
                        ElseIf sender Is cbo火车所属公司 Then
                            i火车(i).公司 = .Value
                            lvw.FocusedItem.SubItems(2).Text = 精简汉字(公司名(.Value))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo始发站 Then
                            i火车(i).始发站 = .Value
                            lvw.FocusedItem.SubItems(3).Text = 精简汉字(车站名(.Value))
                            lvw.AutoResizeColumns()
                        ElseIf sender Is cbo资源 Then
                            ' Column 7 shows true when any cargo is chosen (Value above 0) and
                            ' false for 0.
                            ToLoadGoods(lvw.SelectedItem, .Value)
                            lvw.FocusedItem.SubItems(7).Text = Bool(.Value > 0)
                        ElseIf sender Is cbo产业建筑 Then
                            ' j is the building's current type, kept for reverting. k is the
                            ' industry of the chosen type, and a k of 0 marks a type that cannot
                            ' be used here.
                            Dim j As Byte = i产业建筑(i).产业建筑
                            Dim k As Byte = i产业建筑类型(.Value).产业
                            If k > 0 Then
                                ' Both the building type and its industry are updated together, so
                                ' 产业 always matches the type's 产业.
                                i产业建筑(i).产业建筑 = .Value
                                i产业建筑(i).产业 = k
                                Dim l As Integer
                                For l = 0 To 3
                                    ' Rows of lvw经营 are looked up by the keys "0" to "3", one per
                                    ' product slot of industry k, so those four keyed rows must
                                    ' exist.
                                    lvw经营.Items(CStr(l)).SubItems(1).Text = 精简汉字(货物名(i产业类型(k).产品(l)))
                                Next l
                                lvw经营.AutoResizeColumns()
                                lvw.FocusedItem.SubItems(1).Text = 精简汉字(产业类型名(k))
                                lvw.AutoResizeColumns()
                            Else
                                MsgBox("不能改成火车站！")
                                ' Rejection restores the previous type j without touching the
                                ' record.
                                .Value = j
                            End If
                        ElseIf sender Is cbo拥有者 Then
                            i产业建筑(i).拥有者 = .Value
                            ' A building whose 产业 is 0 belongs to a station through 对应车站, so that
                            ' station's owner follows, mirroring the cbo所属公司 branch.
                            If i产业建筑(i).产业 = 0 Then
                                i车站(i产业建筑(i).对应车站).所属公司 = .Value
                            End If
                            lvw.FocusedItem.SubItems(5).Text = 精简汉字(公司名(.Value))
                            lvw.AutoResizeColumns()
                        End If
                    End If
                    ' This check sits outside the focus test, so the resource box follows the car
                    ' type box on any change, from code too. It is enabled only for index 2.
                    If sender Is cbo火车车厢类型 Then
                        cbo资源.Enabled = (.SelectedIndex = 2)
                    End If
                End With
            End If
            ' Chairman, manager, locomotive power and cargo storage are written regardless of
            ' 模式载入.
            With sender
                If .Focused Then
                    If sender Is cbo董事长肖像 Then
                        i董事长(i).肖像 = CType(.SelectedIndex, Byte)
                    ElseIf sender Is cbo默认地图 Then
                        i董事长(i).默认地图 = CType(.SelectedIndex, Byte)
                    ElseIf sender Is cbo经理肖像 Then
                        i经理(i).肖像 = CType(.SelectedIndex, Byte)
                    ElseIf sender Is cbo动力 Then
                        i机车(i).动力 = CType(.SelectedIndex, Byte)
                        ' Unlike the branches above, the row is addressed by index i in lvw.Items
                        ' rather than through FocusedItem.
                        lvw.Items(i).SubItems(5).Text = s动力(.SelectedIndex)
                    ElseIf sender Is cbo储存设施 Then
                        i货物(i).储存设施 = .Value
                        ' A storage value of 0 leaves column 5 blank; any other value shows that
                        ' facility's name.
                        lvw.Items(i).SubItems(5).Text = If(.Value = 0, "", 精简汉字(车站设施名(.Value)))
                        lvw.AutoResizeColumns()
                    End If
                End If
            End With
        End If
    End Sub

#End Region

End Class
