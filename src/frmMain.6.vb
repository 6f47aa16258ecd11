Imports System.IO
Imports System.Runtime.InteropServices
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Category currently shown in lvw, matched against EID values; it decides which category the
    ''' import and export menu items act on and which cfg file enables import.
    ''' </summary>
    Friend SelectedObject%
    Enum EID
        董事长 = 10 : 经理 : 车站设施 : 机车 : 货物 : 车厢 : 产业类型 : 产业建筑类型
    End Enum

    ''' <summary>
    ''' Writes defaults only when the INI file is missing, so existing settings are never
    ''' overwritten: version index 0, empty paths for all three versions, preference 1 and -1 for
    ''' every "上次使用" entry.
    ''' </summary>
    Sub InitializeINI()
        If Not File.Exists(ini) Then
            ' File.Create returns an open stream; closing it at once releases the file so the
            ' following writeinistring calls can write to it.
            File.Create(ini).Close()
            writeinistring("设定", "游戏版本", 0)
            writeinistring("路径", "RT2", "")
            writeinistring("路径", "TSC", "")
            writeinistring("路径", "PLAT", "")
            writeinistring("偏好", "自动载入预设文件", 1)
            writeinistring("上次使用", "类别", -1)
            writeinistring("上次使用", "基本", -1)
            writeinistring("上次使用", "对象", -1)
        End If
    End Sub
    Private Sub frm_FormClosing(sender As Form, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Releases the game handle on close; game may already be 0 if no valid exe was found.
        CloseHandle(game)
    End Sub
    Private Sub mnu_Click(sender As System.Windows.Forms.ToolStripMenuItem, e As EventArgs) Handles mnuConfig.Click, mnuExit.Click, mnuAbout.Click
        ' Select Case True picks the branch whose sender reference matches, so one handler serves
        ' all three menu items.
        Select Case True
            Case sender Is mnuConfig
                frmConfig.ShowDialog(Me)
            Case sender Is mnuExit
                Me.Close()
            Case sender Is mnuAbout
                frmAbout.ShowDialog(Me)
        End Select
    End Sub
    ''' <summary>
    ''' Re-selects the stored version by clicking its menu item, so the drop-down handler reruns;
    ''' any index outside 0 to 2, such as 5 or -1, falls back to ver0.
    ''' </summary>
    Sub SelectVer()
        Select Case selectedver
            Case 0 : ver0.PerformClick()
            Case 1 : ver1.PerformClick()
            Case 2 : ver2.PerformClick()
            Case Else : ver0.PerformClick()
        End Select
    End Sub
    Private Sub ddbVer_DropDownItemClicked(sender As System.Windows.Forms.ToolStripDropDownButton, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ddbVer.DropDownItemClicked
        ' Keeps exactly one version item checked and shows its text on the drop-down button.
        For Each item As ToolStripMenuItem In sender.DropDownItems
            If item Is e.ClickedItem Then
                item.Checked = True
                sender.Text = item.Text
            Else
                item.Checked = False
            End If
        Next
        ' The clicked item's position becomes the version index, so the item order must stay 0, 1,
        ' 2 to agree with SelectVer and the dialog titles in btn_Click.
        selectedver = sender.DropDownItems.IndexOf(e.ClickedItem)
        writeinistring("设定", "游戏版本", selectedver)
        ' The path key is the button text just copied from the clicked item, so an item's text
        ' must equal the key it was saved under, such as "RT2", for its path to be found.
        gamepath = getinistring("路径", sender.Text)
        If File.Exists(gamepath) Then
            T.Start()
        Else
            ' Without a valid exe the timer stops, the handle is closed and game is reset to 0,
            ' the button asks for an exe again and the list is emptied.
            T.Stop()
            CloseHandle(game)
            game = 0
            With btnExe
                .Image = My.Resources.Fn_Open
                .Text = "请指定exe文件"
            End With
            lvw.Items.Clear()
        End If
    End Sub
    Private Sub btn_Click(sender As System.Windows.Forms.ToolStripButton, e As EventArgs) Handles btnExe.Click
        If sender Is btnExe Then
            Dim ofd As New OpenFileDialog
            With ofd
                .Filter = "exe文件|*.exe"
                .InitialDirectory = gamepath
                Select Case selectedver
                    Case 0 : .Title = "请指定RT2的exe文件..."
                    Case 1 : .Title = "请指定RT2_TSC的exe文件..."
                    Case 2 : .Title = "请指定RT2_PLAT的exe文件..."
                End Select
                If .ShowDialog() = DialogResult.OK Then
                    ' Choosing the editor's own executable clears the path, so SelectVer then
                    ' finds no file and puts the form back into the no-exe state.
                    If .FileName = Process.GetCurrentProcess().MainModule.FileName Then
                        gamepath = ""
                    Else
                        gamepath = .FileName
                    End If
                    ' Saves under the current version's text key, the same key the drop-down
                    ' handler reads back.
                    writeinistring("路径", ddbVer.Text, gamepath)
                    ' Clicks the version again, so the new path is read back from the INI and the
                    ' timer and button follow it at once.
                    SelectVer()
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Rechecks the cfg file each time the import menu opens, so a file exported moments earlier
    ''' enables import without a restart; categories with no cfg file disable it.
    ''' </summary>
    Private Sub ddb_DropDownOpening(sender As System.Windows.Forms.ToolStripDropDownButton, e As EventArgs) Handles ddbImp.DropDownOpening
        If sender Is ddbImp Then
            Select Case SelectedObject
                Case EID.董事长 : ImpFromCfg.Enabled = File.Exists(cfg董事长)
                Case EID.经理 : ImpFromCfg.Enabled = File.Exists(cfg经理)
                Case EID.车站设施 : ImpFromCfg.Enabled = File.Exists(cfg车站设施)
                Case EID.机车 : ImpFromCfg.Enabled = File.Exists(cfg机车)
                Case EID.货物 : ImpFromCfg.Enabled = File.Exists(cfg货物)
                Case EID.车厢 : ImpFromCfg.Enabled = File.Exists(cfg车厢)
                Case EID.产业类型 : ImpFromCfg.Enabled = File.Exists(cfg产业类型)
                Case EID.产业建筑类型 : ImpFromCfg.Enabled = File.Exists(cfg产业建筑类型)
                Case Else : ImpFromCfg.Enabled = False
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Each category has three modes: ExpToCfg writes the current data to its cfg file and leaves
    ''' the list alone; ImpFromCfg, or any other item (read from the exe), reloads the data array
    ''' and then rewrites the list rows. Row i is taken to be element i of the array, so the list
    ''' must already hold those rows in the same order.
    ''' </summary>
    Private Sub ddi_Click(sender As ToolStripMenuItem, e As EventArgs) Handles ExpToCfg.Click, ImpFromCfg.Click, ImpFromExe.Click
        Select Case SelectedObject
            Case EID.董事长
                If sender Is ExpToCfg Then
                    c董事长.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c董事长.GetAllFromCfg()
                    Else
                        c董事长.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i董事长)
                        Dim jimi As c董事长 = i董事长(i)
                        ' Seven formatted values go to SubItems 3 to 9; c = 0 lands in column 3, c
                        ' = 6 in column 9.
                        Dim Obj$() = {数值(jimi.开设公司), 数值(jimi.买空股票), 数值(jimi.卖空股票), 数值(jimi.战略持股), 数值(jimi.发行债券), 数值(jimi.扩张版图), 数值(jimi.投资产业)}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(3 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    ' Columns are resized after all rows are rewritten, so widths fit the new
                    ' values.
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.经理
                If sender Is ExpToCfg Then
                    c经理.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c经理.GetAllFromCfg()
                    Else
                        c经理.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i经理)
                        Dim jimi As c经理 = i经理(i)
                        ' jimi(0) to jimi(3) use the class's default indexed property, each paired
                        ' with the matching 奖励值 entry and formatted by 奖励.
                        Dim Obj$() = {数值(jimi.薪水), 奖励(jimi(0), jimi.奖励值(0)), 奖励(jimi(1), jimi.奖励值(1)), 奖励(jimi(2), jimi.奖励值(2)), 奖励(jimi(3), jimi.奖励值(3))}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(3 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.车站设施
                If sender Is ExpToCfg Then
                    c车站设施.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c车站设施.GetAllFromCfg()
                    Else
                        c车站设施.GetAllFromExe()
                    End If
                    ' The bound is fixed at 22 instead of UBound, so i车站设施 and the list must each
                    ' hold at least 23 entries.
                    For i = 0 To 22
                        Dim jimi As c车站设施 = i车站设施(i)
                        ' An untyped Object array lets the year values go in unformatted; the
                        ' values fill SubItems from column 2.
                        Dim Obj() = {Bool(jimi.登场), jimi.登场年份, jimi.淘汰年份, 数值(jimi.价格)}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(2 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.机车
                If sender Is ExpToCfg Then
                    c机车.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c机车.GetAllFromCfg()
                    Else
                        c机车.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i机车)
                        Dim jimi As c机车 = i机车(i)
                        ' The buy flag comes from the separate 机车可买 array at the same index i; the
                        ' 14 values fill SubItems 2 to 15.
                        Dim Obj() = {Bool(机车可买(i)), jimi.登场年份, jimi.淘汰年份, s动力(jimi.动力), 数值(jimi.价格), 数值(jimi.保养), 数值(jimi.燃料), 数值(jimi.最大速度), 数值(jimi.牵引力), 数值(jimi.载重性能), 数值(jimi.加速时间), 数值(jimi.可靠性), Bool(jimi.有跟车), 数值(jimi.坡度影响)}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(2 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.货物
                If sender Is ExpToCfg Then
                    c货物.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c货物.GetAllFromCfg()
                    Else
                        c货物.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i货物)
                        Dim jimi As c货物 = i货物(i)
                        ' A storage value of 0 shows as blank, not as a name; the two refusal
                        ' years are joined, so 1900 and 1950 show as "1900/1950".
                        Dim Obj() = {jimi.登场年份, jimi.城市拒收年份 & "/" & jimi.城镇拒收年份, If(jimi.储存设施 = 0, "", 精简汉字(车站设施名(jimi.储存设施))), 数值(jimi.价值), 数值(jimi.交付时限), 数值(jimi.运输损耗, 2), 数值(jimi.每住宅需求, 2)}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(3 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.车厢
                If sender Is ExpToCfg Then
                    c车厢类型.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c车厢类型.GetAllFromCfg()
                    Else
                        c车厢类型.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i车厢类型)
                        Dim jimi As c车厢类型 = i车厢类型(i)
                        ' Car values start at SubItems 4, one column later than in the tycoon and
                        ' manager branches.
                        Dim Obj() = {jimi.登场年份, jimi.淘汰年份, 数值(jimi.载货重量), 数值(jimi.空重)}
                        With lvw.Items(i)
                            For c = 0 To UBound(Obj)
                                .SubItems(4 + c).Text = Obj(c)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.产业类型
                If sender Is ExpToCfg Then
                    c产业类型.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c产业类型.GetAllFromCfg()
                    Else
                        c产业类型.GetAllFromExe()
                    End If
                    ' The bound is fixed at 48, so i产业类型 and the list must each hold at least 49
                    ' entries.
                    For i = 0 To 48
                        Dim jimi As c产业类型 = i产业类型(i)
                        ' 24 slots hold four groups of six; group j uses indexes j*6 to j*6+5, so
                        ' j = 2 fills 12 to 17, and slot k is written to SubItems 5 + k.
                        Dim Obj$(23)
                        For j = 0 To 3
                            Obj(j * 6) = jimi(j)
                            Obj(1 + j * 6) = jimi.结束年份(j)
                            Obj(2 + j * 6) = Bool(jimi.自产(j))
                            Obj(3 + j * 6) = 产业链(jimi.产品(j), jimi.供给(j))
                            Obj(4 + j * 6) = 产业链(jimi.原料Ⅰ(j), jimi.需求Ⅰ(j))
                            Obj(5 + j * 6) = 产业链(jimi.原料Ⅱ(j), jimi.需求Ⅱ(j))
                        Next
                        With lvw.Items(i)
                            For k = 0 To UBound(Obj)
                                .SubItems(5 + k).Text = Obj(k)
                            Next
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
            Case EID.产业建筑类型
                If sender Is ExpToCfg Then
                    c产业建筑类型.SetAllToCfg()
                Else
                    If sender Is ImpFromCfg Then
                        c产业建筑类型.GetAllFromCfg()
                    Else
                        c产业建筑类型.GetAllFromExe()
                    End If
                    For i = 0 To UBound(i产业建筑类型)
                        Dim jimi As c产业建筑类型 = i产业建筑类型(i)
                        ' Only the price is refreshed, in SubItems 2.
                        Dim Obj = 数值(jimi.价格)
                        With lvw.Items(i)
                            .SubItems(2).Text = Obj
                        End With
                    Next
                    lvw.AutoResizeColumns()
                    GetEditorInfo()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Loads every category whose cfg file exists and skips the rest; it refreshes no list rows, so
    ''' lvw keeps its old values until a category is reloaded through ddi_Click.
    ''' </summary>
    Sub ImpAllFromCfg()
        If File.Exists(cfg董事长) Then c董事长.GetAllFromCfg()
        If File.Exists(cfg经理) Then c经理.GetAllFromCfg()
        If File.Exists(cfg车站设施) Then c车站设施.GetAllFromCfg()
        If File.Exists(cfg机车) Then c机车.GetAllFromCfg()
        If File.Exists(cfg货物) Then c货物.GetAllFromCfg()
        If File.Exists(cfg车厢) Then c车厢类型.GetAllFromCfg()
        If File.Exists(cfg产业类型) Then c产业类型.GetAllFromCfg()
        If File.Exists(cfg产业建筑类型) Then c产业建筑类型.GetAllFromCfg()
    End Sub
End Class
