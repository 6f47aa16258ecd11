Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form 设计器生成的代码 "

#Region "  "
#End Region

#End Region

#Region "列头"
    ''' <summary>
    ''' Only i from 0 to 17 assigns Headers; any other value leaves the array unset, and the UBound
    ''' call further down then fails. Column 0 always has an empty title. Most views also end with
    ''' one empty trailing column.
    ''' </summary>
    Public Sub SetHeader(ByVal i As Integer)
        With Me.lvw

            ' Clear drops both the old rows and the old columns, so rows from the previous view
            ' never sit under the new titles.
            .Clear()

            Dim Headers() As String
            Select Case i
                Case 0
                    ' Player view: eight fixed columns, 0 to 7. Share columns may follow.
                    ReDim Headers(7)
                    Headers(0) = ""
                    Headers(1) = "玩家姓名"
                    Headers(2) = "登场"
                    Headers(3) = "公司"
                    Headers(4) = "现金"
                    Headers(5) = "股票"
                    Headers(6) = "净资产"
                    Headers(7) = "购买力"

                    ' Share columns are added only when game is set and i基本.模式载入 is true. For
                    ' example, with 公司数 = 3 the array grows to 12 entries: 8, 9 and 10 get 持股 plus
                    ' 罗马数字(1..3), and 11 stays unassigned as the trailing column. Without this
                    ' branch the array ends at 7 and has no trailing column.
                    If Not game = Nothing AndAlso i基本.模式载入 Then
                        Dim n As Integer = i基本.公司数
                        ' The size is 7 + n + 1, so a trailing slot is reserved after the n share
                        ' titles. Preserve keeps titles 0 to 7.
                        ReDim Preserve Headers(7 + n + 1)
                        For j As Integer = 1 To n
                            Headers(7 + j) = "持股" & 罗马数字(j)
                        Next
                    End If

                Case 1
                    ' Company view: 41 entries. Index 40 is the empty trailing column, and the
                    ' alignment rules below stop at 39.
                    ReDim Headers(40)
                    Headers(0) = ""
                    Headers(1) = "公司名称"
                    Headers(2) = "登场"
                    Headers(3) = "董事长"
                    Headers(4) = "薪水"
                    Headers(5) = "经理"
                    Headers(6) = "公众声望"
                    Headers(7) = "货物运载"
                    Headers(8) = "运载里程"
                    Headers(9) = "铁路里程"
                    Headers(10) = "平均速度"
                    Headers(11) = "客运收入"
                    Headers(12) = "货运收入"
                    Headers(13) = "车站收入"
                    Headers(14) = "产业利润"
                    Headers(15) = "杂项"
                    Headers(16) = "总收入"
                    Headers(17) = "铁路保养"
                    Headers(18) = "机车保养"
                    Headers(19) = "车厢保养"
                    Headers(20) = "燃料"
                    Headers(21) = "利息"
                    Headers(22) = "管理费用"
                    Headers(23) = "工资"
                    Headers(24) = "杂项"
                    Headers(25) = "总支出"
                    Headers(26) = "利润"
                    Headers(27) = "现金"
                    Headers(28) = "建筑物"
                    Headers(29) = "土地权"
                    Headers(30) = "铁路"
                    Headers(31) = "火车"
                    Headers(32) = "产业投资"
                    Headers(33) = "总资产"
                    Headers(34) = "债务"
                    Headers(35) = "资产净值"
                    Headers(36) = "总股数"
                    Headers(37) = "股票价值"
                    Headers(38) = "股票价格"
                    Headers(39) = "每股红利"
                    Headers(40) = ""

                Case 2
                    ' City view: 11 fixed titles, 0 to 10, then a block of industry-type columns.
                    ReDim Headers(10)
                    Headers(0) = ""
                    Headers(1) = "城市名称"
                    Headers(2) = "类型"
                    Headers(3) = "中心坐标"
                    Headers(4) = "城市尺寸"
                    Headers(5) = "繁荣"
                    Headers(6) = "奖金"
                    Headers(7) = "需求"
                    Headers(8) = "供给"
                    Headers(9) = "进货"
                    Headers(10) = "出货"

                    ' The array grows to 60 entries whether or not a game is loaded. Columns 11 to
                    ' 58 hold the 48 industry types and 59 is the trailing column. With no game,
                    ' slots 11 to 59 stay unassigned but still become columns.
                    ReDim Preserve Headers(59)
                    If Not game = Nothing Then
                        For j As Integer = 1 To 48
                            ' 产业类型名 is read from index 1 to 48, so type j lands in column j + 10.
                            ' Type 1 goes to column 11 and type 48 to column 58.
                            Headers(j + 10) = 精简汉字(产业类型名(j))
                        Next
                    End If

                Case 3
                    ReDim Headers(10)
                    Headers(0) = ""
                    Headers(1) = "车站名称"
                    Headers(2) = "废弃"
                    Headers(3) = "所属公司"
                    Headers(4) = "连接城市"
                    Headers(5) = "中心坐标"
                    Headers(6) = "尺寸"
                    Headers(7) = "出货"
                    Headers(8) = "进货"
                    Headers(9) = "出货收入"
                    Headers(10) = "进货收入"

                    ' Station view grows to 121 entries. Columns 11 to 33 hold the 23 facility
                    ' names (indexes 0 to 22). Columns 34 to 76 and 77 to 119 each hold the 43
                    ' cargo names (indexes 0 to 42). Column 120 is the trailing column.
                    ReDim Preserve Headers(120)
                    If Not game = Nothing Then
                        For j As Integer = 0 To 22
                            Headers(j + 11) = 精简汉字(车站设施名(j))
                        Next
                        For j As Integer = 0 To 42
                            ' The two cargo loops write the same titles, so columns j + 34 and j +
                            ' 77 share a title for each cargo j. Only their position tells them
                            ' apart.
                            Headers(j + 34) = 精简汉字(货物名(j))
                        Next
                        For j As Integer = 0 To 42
                            Headers(j + 77) = 精简汉字(货物名(j))
                        Next
                    End If

                Case 4
                    ' Train view: six cargo slot columns, 23 to 28, follow the money columns. 29
                    ' is the trailing column.
                    ReDim Headers(29)
                    Headers(0) = ""
                    Headers(1) = "火车"
                    Headers(2) = "公司"
                    Headers(3) = "始发站"
                    Headers(4) = "目的站"
                    Headers(5) = "坐标"
                    Headers(6) = "速度"
                    Headers(7) = "停车"
                    Headers(8) = "停车原因"
                    Headers(9) = "沙"
                    Headers(10) = "油"
                    Headers(11) = "水"
                    Headers(12) = "油门"
                    Headers(13) = "被劫"
                    Headers(14) = "没电"
                    Headers(15) = "撞毁"
                    Headers(16) = "故障"
                    Headers(17) = "收入"
                    Headers(18) = "机车保养"
                    Headers(19) = "车厢保养"
                    Headers(20) = "燃料"
                    Headers(21) = "总计"
                    Headers(22) = "货物价值"
                    Headers(23) = "货物Ⅰ"
                    Headers(24) = "货物Ⅱ"
                    Headers(25) = "货物Ⅲ"
                    Headers(26) = "货物Ⅳ"
                    Headers(27) = "货物Ⅴ"
                    Headers(28) = "货物Ⅵ"
                    Headers(29) = ""

                Case 5
                    ' Car view: seven titled columns plus the empty trailing column 8.
                    ReDim Headers(8)
                    Headers(0) = ""
                    Headers(1) = "车厢"
                    Headers(2) = "可见"
                    Headers(3) = "坐标"
                    Headers(4) = "火车"
                    Headers(5) = "上一车厢"
                    Headers(6) = "下一车厢"
                    Headers(7) = "有货"
                    Headers(8) = ""

                Case 6
                    ' Industry-building view: four groups of three columns each, for production,
                    ' sales and stock, at 8 to 19. Column 20 is the trailing column.
                    ReDim Headers(20)
                    Headers(0) = ""
                    Headers(1) = "产业建筑"
                    Headers(2) = "坐落地"
                    Headers(3) = "坐标"
                    Headers(4) = "废弃"
                    Headers(5) = "拥有者"
                    Headers(6) = "赢利能力"
                    Headers(7) = "去年赢利"
                    Headers(8) = "产量Ⅰ"
                    Headers(9) = "销量Ⅰ"
                    Headers(10) = "库存Ⅰ"
                    Headers(11) = "产量Ⅱ"
                    Headers(12) = "销量Ⅱ"
                    Headers(13) = "库存Ⅱ"
                    Headers(14) = "产量Ⅲ"
                    Headers(15) = "销量Ⅲ"
                    Headers(16) = "库存Ⅲ"
                    Headers(17) = "产量Ⅴ"
                    Headers(18) = "销量Ⅴ"
                    Headers(19) = "库存Ⅴ"
                    Headers(20) = ""

                Case 7
                    ' These views (7 and 8) get no alignment branch below, so all their columns
                    ' stay left-aligned.
                    ReDim Headers(4)
                    Headers(0) = ""
                    Headers(1) = "组号"
                    Headers(2) = "产业建筑"
                    Headers(3) = "车站"
                    Headers(4) = ""

                Case 8
                    ReDim Headers(7)
                    Headers(0) = ""
                    Headers(1) = "资源"
                    Headers(2) = "供货地"
                    Headers(3) = "装货车站"
                    Headers(4) = "装货火车"
                    Headers(5) = "装货车厢"
                    Headers(6) = "寄存车站"
                    Headers(7) = ""

                Case 9
                    ' Territory view: two runs of availability and price columns, 6 to 7 and 9 to
                    ' 10. They share the titles 可买性 and 价格, so only position separates them.
                    ReDim Headers(11)
                    Headers(0) = ""
                    Headers(1) = "领土"
                    Headers(2) = "默认声望"
                    Headers(3) = "边界"
                    Headers(4) = "单买权利"
                    Headers(5) = "默认通行权"
                    Headers(6) = "可买性"
                    Headers(7) = "价格"
                    Headers(8) = "默认铺设权"
                    Headers(9) = "可买性"
                    Headers(10) = "价格"
                    Headers(11) = ""

                Case 10
                    ReDim Headers(10)
                    Headers(0) = ""
                    Headers(1) = "董事长"
                    Headers(2) = "登场"
                    Headers(3) = "开设公司"
                    Headers(4) = "买空股票"
                    Headers(5) = "卖空股票"
                    Headers(6) = "战略持股"
                    Headers(7) = "发行债券"
                    Headers(8) = "扩张版图"
                    Headers(9) = "投资产业"
                    Headers(10) = ""

                Case 11
                    ReDim Headers(8)
                    Headers(0) = ""
                    Headers(1) = "经理"
                    Headers(2) = "登场"
                    Headers(3) = "薪水"
                    Headers(4) = "奖励Ⅰ"
                    Headers(5) = "奖励Ⅱ"
                    Headers(6) = "奖励Ⅲ"
                    Headers(7) = "奖励Ⅳ"
                    Headers(8) = ""

                Case 12
                    ReDim Headers(6)
                    Headers(0) = ""
                    Headers(1) = "车站设施"
                    Headers(2) = "登场"
                    Headers(3) = "登场年份"
                    Headers(4) = "淘汰年份"
                    Headers(5) = "价格"
                    Headers(6) = ""

                Case 13
                    ReDim Headers(16)
                    Headers(0) = ""
                    Headers(1) = "机车"
                    Headers(2) = "可买"
                    Headers(3) = "登场年份"
                    Headers(4) = "淘汰年份"
                    Headers(5) = "动力"
                    Headers(6) = "价格"
                    Headers(7) = "保养"
                    Headers(8) = "燃料"
                    Headers(9) = "最大速度"
                    Headers(10) = "牵引力"
                    Headers(11) = "载重性能"
                    Headers(12) = "加速时间"
                    Headers(13) = "可靠性"
                    Headers(14) = "有跟车"
                    Headers(15) = "坡度影响"
                    Headers(16) = ""

                Case 14
                    ReDim Headers(10)
                    Headers(0) = ""
                    Headers(1) = "货物"
                    Headers(2) = "登场"
                    Headers(3) = "登场年份"
                    Headers(4) = "拒收年代"
                    Headers(5) = "储存设施"
                    Headers(6) = "价值"
                    Headers(7) = "交付时限"
                    Headers(8) = "运输损耗"
                    Headers(9) = "每住宅需求"
                    Headers(10) = ""

                Case 15
                    ReDim Headers(8)
                    Headers(0) = ""
                    Headers(1) = "类型"
                    Headers(2) = "机车"
                    Headers(3) = "货物"
                    Headers(4) = "登场年份"
                    Headers(5) = "淘汰年份"
                    Headers(6) = "载货重量"
                    Headers(7) = "空重"
                    Headers(8) = ""

                Case 16
                    ' Industry-type view: four identical groups of six columns start at 5, 11, 17
                    ' and 23. Each group has start year, end year, 自产, product, and two input
                    ' titles. This spacing is what the view-16 alignment list below relies on.
                    ReDim Headers(29)
                    Headers(0) = ""
                    Headers(1) = "产业"
                    Headers(2) = "禁用"
                    Headers(3) = "登场年份"
                    Headers(4) = "可收购"
                    Headers(5) = "开始年份"
                    Headers(6) = "结束年份"
                    Headers(7) = "自产"
                    Headers(8) = "产品"
                    Headers(9) = "原料Ⅰ/辅料"
                    Headers(10) = "原料Ⅱ"
                    Headers(11) = "开始年份"
                    Headers(12) = "结束年份"
                    Headers(13) = "自产"
                    Headers(14) = "产品"
                    Headers(15) = "原料Ⅰ/辅料"
                    Headers(16) = "原料Ⅱ"
                    Headers(17) = "开始年份"
                    Headers(18) = "结束年份"
                    Headers(19) = "自产"
                    Headers(20) = "产品"
                    Headers(21) = "原料Ⅰ/辅料"
                    Headers(22) = "原料Ⅱ"
                    Headers(23) = "开始年份"
                    Headers(24) = "结束年份"
                    Headers(25) = "自产"
                    Headers(26) = "产品"
                    Headers(27) = "原料Ⅰ/辅料"
                    Headers(28) = "原料Ⅱ"
                    Headers(29) = ""

                Case 17
                    ' Smallest view: one name column, one price column and the trailing column.
                    ReDim Headers(3)
                    Headers(0) = ""
                    Headers(1) = "产业建筑"
                    Headers(2) = "价格"
                    Headers(3) = ""

            End Select

            ' One ColumnHeader per title, sized from UBound, so the header count always matches
            ' the title count. That includes unassigned slots left by views whose dynamic block
            ' was skipped.
            Dim hds(UBound(Headers)) As ColumnHeader
            For j As Integer = 0 To UBound(Headers)
                hds(j) = New ColumnHeader
                With hds(j)
                    .Text = Headers(j)
                    ' Every column starts at zero width. This method sets no other width.
                    .Width = 0
                    ' Alignment is chosen first by view, then by column index. Columns in no
                    ' branch keep the default left alignment, which covers name columns, column 0
                    ' and the trailing column in most views.
                    Select Case i
                        Case 0
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                ' The upper bound follows the actual array size. With three share
                                ' columns (UBound 11), columns 4 to 10 are right-aligned and only
                                ' the trailing column 11 is left. With no share columns (UBound
                                ' 7), the range is 4 to 6, so 购买力 at 7 stays left-aligned.
                                Case 4 To UBound(Headers) - 1
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 1
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                ' The name columns 1, 3 and 5 are left out, so they stay
                                ' left-aligned. 4 and 6 to 39 are right-aligned, and 40 is the
                                ' trailing column.
                                Case 4, 6 To 39
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 2
                            Select Case j
                                Case 2, 4
                                    .TextAlign = HorizontalAlignment.Center
                                ' 5 to 58 covers the demand, supply and flow columns and all 48
                                ' industry-type columns. 59 is left as the trailing column.
                                Case 5 To 58
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 3
                            Select Case j
                                Case 2, 6
                                    .TextAlign = HorizontalAlignment.Center
                                ' The facility block, 11 to 33, is centered, separately from the
                                ' numeric columns.
                                Case 11 To 33
                                    .TextAlign = HorizontalAlignment.Center
                                ' Both cargo blocks, 34 to 76 and 77 to 119, and the four flow and
                                ' income columns are right-aligned. 120, the trailing column, is
                                ' not.
                                Case 7 To 10, 34 To 119
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 4
                            Select Case j
                                ' Stop and damage flag columns are centered. Columns 1 to 5, 8 and
                                ' the cargo slots 23 to 28 stay left-aligned.
                                Case 7, 13 To 16
                                    .TextAlign = HorizontalAlignment.Center
                                Case 6, 9 To 12, 17 To 22
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 5
                            Select Case j
                                Case 2, 7
                                    .TextAlign = HorizontalAlignment.Center
                            End Select
                        Case 6
                            Select Case j
                                Case 4
                                    .TextAlign = HorizontalAlignment.Center
                                Case 6 To 19
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        ' Views 7 and 8 have empty branches, so none of their columns change
                        ' alignment.
                        Case 7
                        Case 8
                        Case 9
                            Select Case j
                                Case 3 To 6, 8, 9
                                    .TextAlign = HorizontalAlignment.Center
                                Case 2, 7, 10
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 10
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                ' The two ranges together cover columns 3 to 9, so every column
                                ' from 开设公司 through 投资产业 is right-aligned.
                                Case 3 To 6, 7 To 9
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 11
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                Case 3
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 12
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                Case 3, 4, 5
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 13
                            Select Case j
                                Case 2, 5, 14
                                    .TextAlign = HorizontalAlignment.Center
                                Case 3, 4, 6 To 13, 15
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 14
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Center
                                Case 3, 4, 6, 7, 8, 9
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 15
                            Select Case j
                                Case 1
                                    .TextAlign = HorizontalAlignment.Center
                                Case 4, 5, 6, 7
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 16
                            Select Case j
                                ' The availability flags 2 and 4 and the 自产 column of each
                                ' six-column group are centered. The group starts are 7, 13, 19
                                ' and 25.
                                Case 2, 4, 7, 13, 19, 25
                                    .TextAlign = HorizontalAlignment.Center
                                ' The two-year pairs of each group are right-aligned: 5/6, 11/12,
                                ' 17/18 and 23/24, plus the entry year at 3. Product and input
                                ' columns stay left-aligned.
                                Case 3, 5, 6, 11, 12, 17, 18, 23, 24
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                        Case 17
                            Select Case j
                                Case 2
                                    .TextAlign = HorizontalAlignment.Right
                            End Select
                    End Select
                End With
            Next j
            ' All headers are added in a single AddRange call after the loop, so the list view
            ' never shows a partly built column set.
            .Columns.AddRange(hds)

        End With

        ' SetItem gets the same index and runs outside the With block, after the columns are in
        ' place. It is the only call here that fills rows.
        SetItem(i)
    End Sub
#End Region

End Class
