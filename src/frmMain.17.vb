Option Explicit On

Imports System.Drawing

Partial Friend Class frmMain
    Inherits Form

#Region "Commands Variables"

#End Region

#Region "Controls"

    Friend WithEvents lvw As myListView

#End Region

#Region "Commands"

    ''' <summary>
    ''' Puts load goods on car, or empties the car when goods is 0; nothing changes when the car
    ''' already holds goods. The old load goes back to supply first, then the new load is detached
    ''' from its previous car or taken from supply.
    ''' </summary>
    Public Sub ToLoadGoods(ByVal car As Integer, ByVal goods As Integer)
        ' oldres is the load the car holds now, and oldcar is the car that holds goods now; either
        ' is 0 when none.
        Dim oldres As Integer = If(car > 0, i车厢(car).资源, 0)
        Dim oldcar As Integer = If(goods > 0, i资源(goods).装货车厢, 0)
        Dim c As Object, at As Byte, f As Short, t As Byte, g As Short, fi As Short, p1 As Short, p2 As c产业建筑, i As Integer, j As Integer, k As Integer
        If goods <> oldres Then
            If oldres > 0 Then
                i资源(oldres).装货车厢 = 0
                f = i资源(oldres).供货地
                p1 = i资源(oldres).装货车站
                at = i产业建筑(f).产业
                t = i资源(oldres).货物
                c = ProductIndex(at, t)
                ' A non-negative c indexes the industry's stock; otherwise the load is parked at
                ' its loading station instead.
                If c > -1 Then
                    i资源(oldres).装货车站 = 0
                    i产业建筑(f).库存(c) += 1
                    ' For every supply-group entry of industry f, the first station whose building
                    ' is not abandoned and shares that group number gets one unit back. Exit For
                    ' leaves only the station loop, so two entries for f credit twice.
                    For i = 1 To UBound(i供需组合)
                        If i供需组合(i).产业建筑 = f Then
                            g = i供需组合(i).组号
                            For j = 1 To UBound(i车站)
                                p2 = i产业建筑(i车站(j).产业建筑)
                                If p2.废弃 = False AndAlso i供需组合(p2.供需组合).组号 = g Then
                                    i车站(j).当前供给(t) += 1
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                Else
                    ' The load is held at station p1, which gets one unit of current supply and
                    ' has its supply flag set to 2.
                    i资源(oldres).寄存车站 = p1
                    i车站(p1).当前供给(t) += 1
                    i车站(CInt(p1)).供给(t) = 2
                End If
            End If
            If goods > 0 Then
                ' A load already on another car is out of stock, so it is only detached and that
                ' car's "loaded" cell is cleared.
                If oldcar > 0 Then
                    i车厢(oldcar).资源 = 0
                    If Me.SelectedObject = 4 Then
                        ' The walk steps to the next car before testing, so the first car is never
                        ' checked. k counts only type-2 cars to get the lvw货物 row key: if the cars
                        ' after the first are type 2, type 1, type 2, the third of them is row
                        ' "1".
                        j = i火车(Me.lvw.SelectedItem).首节车厢
                        k = -1
                        Do While i车厢(j).下一车厢 <> 0
                            j = i车厢(j).下一车厢
                            If i车厢类型(i车厢(j).车厢).类型 = 2 Then
                                k += 1
                                If j = oldcar Then
                                    Me.lvw货物.Items(CStr(k)).SubItems(2).Text = Bool(False)
                                    Exit Do
                                End If
                            End If
                        Loop
                    ElseIf Me.SelectedObject = 5 Then
                        Me.lvw.Items(CStr(oldcar)).SubItems(7).Text = Bool(False)
                    End If
                Else
                    ' A free load is taken from supply by the same lookup as the release path
                    ' above, subtracting one instead of adding.
                    f = i资源(goods).供货地
                    fi = i资源(goods).装货车站
                    at = i产业建筑(f).产业
                    t = i资源(goods).货物
                    c = ProductIndex(at, t)
                    If c > -1 Then
                        i产业建筑(f).库存(c) -= 1
                        For i = 1 To UBound(i供需组合)
                            If i供需组合(i).产业建筑 = f Then
                                g = i供需组合(i).组号
                                For j = 1 To UBound(i车站)
                                    p2 = i产业建筑(i车站(j).产业建筑)
                                    If p2.废弃 = False AndAlso i供需组合(p2.供需组合).组号 = g Then
                                        i车站(j).当前供给(t) -= 1
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                    Else
                        i车站(CInt(fi)).当前供给(t) -= 1
                    End If
                End If
                ' The load now belongs to car, and its loading station becomes the origin station
                ' of the car's train.
                i资源(goods).装货车厢 = car
                i资源(goods).装货车站 = i火车(i车厢(car).火车).始发站
            End If
            ' Set even when goods is 0, which empties the car.
            i车厢(car).资源 = goods
        End If
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' The routers below send each group of controls to a shared handler, passing the sender cast
    ''' to its control type. The cast fails if a control of another type is added to a Handles list.
    ''' </summary>
    Private Sub num基本Events(sender As Object, e As EventArgs) Handles num年均增长速度.ValueChanged, num初始经济水平.ValueChanged, num设定开始年份.ValueChanged, num玩家数.ValueChanged, num公司数.ValueChanged, num当前分.ValueChanged, num当前时.ValueChanged, num当前日.ValueChanged, num当前月.ValueChanged, num当前年份.ValueChanged
        num基本_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub

    Private Sub cbo基本Events(sender As Object, e As EventArgs) Handles cbo蒸汽费用.SelectedIndexChanged, cbo柴油费用.SelectedIndexChanged, cbo客运.SelectedIndexChanged, cbo电力费用.SelectedIndexChanged, cbo铁路扩张.SelectedIndexChanged, cbo红利支出股票回购.SelectedIndexChanged, cbo电脑收入.SelectedIndexChanged, cbo真人收入.SelectedIndexChanged, cbo产业模式.SelectedIndexChanged, cbo财务模式.SelectedIndexChanged, cbo剧情难度.SelectedIndexChanged, cbo控制玩家.SelectedIndexChanged, cbo经济状况.SelectedIndexChanged, cbo战役包.SelectedIndexChanged, cbo当前战役.SelectedIndexChanged, cbo战役难度.SelectedIndexChanged
        cbo基本_SelectedIndexChanged(DirectCast(sender, myComboBox), e)
    End Sub

    Private Sub chk基本Events(sender As Object, e As EventArgs) Handles chk沙盒模式.CheckedChanged, chk战役地图.CheckedChanged, chk可铺设全部铁轨.CheckedChanged, chk车站设施无视年代.CheckedChanged, chk可购买全部机车.CheckedChanged, chk机车速度翻倍.CheckedChanged, chk产业建筑供给增加.CheckedChanged
        chk基本_CheckedChanged(DirectCast(sender, myCheckBox), e)
    End Sub

    Private Sub toolGeneralEvents(sender As Object, e As EventArgs) Handles general0.Click, general1.Click, general2.Click, general3.Click
        toolGeneral_Clicked(DirectCast(sender, ToolStripButton), e)
    End Sub

    Private Sub chk编辑Events(sender As Object, e As EventArgs) Handles chk可换.CheckedChanged, chk真人.CheckedChanged, chk电脑.CheckedChanged, chk备选.CheckedChanged, chk董事长登场.CheckedChanged, chk经理登场.CheckedChanged, chk设施登场.CheckedChanged, chk到访.CheckedChanged, chk被劫.CheckedChanged, chk没电.CheckedChanged, chk撞毁.CheckedChanged, chk故障.CheckedChanged, chk边界可见.CheckedChanged, chk单买权利.CheckedChanged, chk默认通行权.CheckedChanged, chk通行权可买性.CheckedChanged, chk默认铺设权.CheckedChanged, chk铺设权可买性.CheckedChanged
        chk编辑_ValueChanged(DirectCast(sender, myCheckBox), e)
    End Sub

    Private Sub cbo编辑Events(sender As Object, e As EventArgs) Handles cbo原型.SelectedIndexChanged, cbo任职公司.SelectedIndexChanged, cbo肖像.SelectedIndexChanged, cbo董事长.SelectedIndexChanged, cbo标识.SelectedIndexChanged, cbo应聘Ⅱ.SelectedIndexChanged, cbo应聘Ⅰ.SelectedIndexChanged, cbo经理.SelectedIndexChanged, cbo董事长肖像.SelectedIndexChanged, cbo默认地图.SelectedIndexChanged, cbo经理肖像.SelectedIndexChanged, cbo类型.SelectedIndexChanged, cbo城市尺寸.SelectedIndexChanged, cbo建筑风格.SelectedIndexChanged, cbo建造密度.SelectedIndexChanged, cbo所属公司.SelectedIndexChanged, cbo机车.SelectedIndexChanged, cbo火车所属公司.SelectedIndexChanged, cbo始发站.SelectedIndexChanged, cbo资源.SelectedIndexChanged, cbo产业建筑.SelectedIndexChanged, cbo拥有者.SelectedIndexChanged, cbo火车车厢类型.SelectedIndexChanged
        cbo编辑_ValueChanged(DirectCast(sender, myComboBox), e)
    End Sub

    Private Sub num编辑Events(sender As Object, e As EventArgs) Handles num玩家现金.ValueChanged, num声望.ValueChanged, num薪水.ValueChanged, num创建年份.ValueChanged, num口碑.ValueChanged, num货物运载.ValueChanged, num单轨数量.ValueChanged, num运载里程.ValueChanged, num双轨数量.ValueChanged, num开设公司.ValueChanged, num买空股票.ValueChanged, num卖空股票.ValueChanged, num战略持股.ValueChanged, num发行债券.ValueChanged, num扩张版图.ValueChanged, num投资产业.ValueChanged, num经理薪水.ValueChanged, num设施价格.ValueChanged, num设施登场年份.ValueChanged, num设施淘汰年份.ValueChanged, num产业利润.ValueChanged, num产业投资.ValueChanged, num产量.ValueChanged, num债券笔数.ValueChanged, num公众声望.ValueChanged, num出现年份.ValueChanged, num出货.ValueChanged, num出货收入.ValueChanged, num利息.ValueChanged, num去年赢利.ValueChanged, num土地权.ValueChanged, num奖金.ValueChanged, num客运收入.ValueChanged, num工资.ValueChanged, num平均速度.ValueChanged, num建筑物.ValueChanged, num总股数.ValueChanged, num投资额.ValueChanged, num收入.ValueChanged, num机车保养.ValueChanged, num杂项支出.ValueChanged, num杂项收入.ValueChanged, num每股红利.ValueChanged, num水.ValueChanged, num沙.ValueChanged, num油.ValueChanged, num油门.ValueChanged, num火车.ValueChanged, num火车机车保养.ValueChanged, num火车燃料费用.ValueChanged, num火车车厢保养.ValueChanged, num燃料费用.ValueChanged, num现金.ValueChanged, num管理费用.ValueChanged, num繁荣程度.ValueChanged, num股票价值.ValueChanged, num股票价格.ValueChanged, num货运收入.ValueChanged, num购置年份.ValueChanged, num赢利能力.ValueChanged, num车厢保养.ValueChanged, num车站出货.ValueChanged, num车站收入.ValueChanged, num车站进货.ValueChanged, num进货.ValueChanged, num进货收入.ValueChanged, num通行权价格.ValueChanged, num速度.ValueChanged, num铁路.ValueChanged, num铁路保养.ValueChanged, num铺设权价格.ValueChanged, num默认声望.ValueChanged
        num编辑_ValueChanged(DirectCast(sender, myNumericUpDown), e)
    End Sub

    ''' <summary>
    ''' Plain TextBox, unlike the custom control types used by the other routers.
    ''' </summary>
    Private Sub txt编辑Events(sender As Object, e As EventArgs) Handles txt姓名.TextChanged, txt玩家描述.TextChanged, txt公司名称.TextChanged, txt城市名称.TextChanged, txt车站名称.TextChanged, txt火车名称.TextChanged, txt领土名称.TextChanged
        txt编辑_TextChanged(DirectCast(sender, TextBox), e)
    End Sub

#End Region

End Class
