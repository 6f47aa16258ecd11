Imports RT2_Editor.myModule

Module myModule
    ''' <summary>
    ''' The settings file path is built from the executable's folder, so it follows the program
    ''' wherever it is run from.
    ''' </summary>
    Public ini As String = My.Application.Info.DirectoryPath & "\config.ini"
    Public game As IntPtr

    'Debug
    Public selectedver As Integer
    Public gamepath As String

    'cfg
    Public cfg董事长 As String = My.Application.Info.DirectoryPath & "\董事长.cfg"
    ''' <summary>
    ''' Like the line above it, each cfg path sits beside the executable under a fixed file
    ''' name, so the program finds these files only if they have those exact names.
    ''' </summary>
    Public cfg经理 As String = My.Application.Info.DirectoryPath & "\经理.cfg"
    Public cfg车站设施 As String = My.Application.Info.DirectoryPath & "\车站设施.cfg"
    Public cfg机车 As String = My.Application.Info.DirectoryPath & "\机车.cfg"
    Public cfg货物 As String = My.Application.Info.DirectoryPath & "\货物.cfg"
    Public cfg车厢 As String = My.Application.Info.DirectoryPath & "\车厢类型.cfg"
    Public cfg产业类型 As String = My.Application.Info.DirectoryPath & "\产业类型.cfg"
    Public cfg产业建筑类型 As String = My.Application.Info.DirectoryPath & "\产业建筑类型.cfg"

    'SAV单一数据
    Public i基本 As c基本
    ''' <summary>
    ''' These dynamic arrays stay Nothing until filled. Their name lookups below accept only 1
    ''' To UBound, so index 0 never yields a name. Only 公司名 and 城市名 guard against Nothing; the
    ''' others need their array allocated first.
    ''' </summary>
    Public i玩家() As c玩家
    Public i公司() As c公司
    Public i城市() As c城市
    Public i车站() As c车站
    Public i火车() As c火车
    Public i车厢() As c车厢
    Public i产业建筑() As c产业建筑
    Public i供需组合() As c供需组合
    Public i资源() As c资源
    Public i领土() As c领土
    'SAV&cfg组合数据
    Public i董事长(40) As c董事长
    Public i经理(39) As c经理
    Public i奖励(272) As c奖励
    Public i车站设施(29) As c车站设施
    Public i机车(65) As c机车
    Public i货物(45) As c货物
    Public i车厢类型(174) As c车厢类型
    Public i产业类型(52) As c产业类型
    Public i产业建筑类型(121) As c产业建筑类型
    '地图
    Public i战役(35) As c战役

    '显示
    Public s一般限制() As String = {"出售股票",
                              "购买股票",
                              "访问股市",
                              "宣布破产",
                              "发行股票",
                              "回购股票",
                              "发行债券",
                              "偿付债券",
                              "调整红利",
                              "设定油门",
                              "更换火车",
                              "退役火车",
                              "购买火车",
                              "铺设铁轨",
                              "建造车站",
                              "建造车站设施",
                              "产业投资",
                              "被解除董事长职务",
                              "竞选董事长职务",
                              "辞去董事长职务",
                              "兼并公司",
                              "建立新公司",
                              "卖空股票",
                              "买空股票",
                              "不连接任何铁轨",
                              "不连接本公司铁轨",
                              "清除目标",
                              "可以建立多家公司"}
    Public s特殊限制() As String = {"慢速",
                               "偏移天数",
                               "固定货物",
                               "没有钱",
                               "边界上无海关",
                               "限制供需",
                               "显示到访过的铁轨",
                               "单趟垃圾",
                               "限制铺设铁轨",
                               "领土战争",
                               "地铁"}
    Public s地区性() As String = {"高", "中等", "低"}
    ''' <summary>
    ''' Index 0 is an empty string, so a zero value displays as blank rather than failing.
    ''' </summary>
    Public s成绩() As String = {"", "铜牌", "银牌", "金牌", "×"}
    Public s地图() As String = {"", "北美", "欧洲", "世界"}
    Public s类型() As String = {"城市", "地区", "标记"}
    Public s城市尺寸() As String = {"乡村", "城镇", "城市", "大城市", "特大城市"}
    Public s建筑风格() As String = {"维多利亚", "殖民地", "西班牙", "都铎", "", "京都"}
    Public s建造密度() As String = {"非常低", "低", "中等", "高", "非常高", "铁路-0", "铁路-1", "铁路-2", "铁路-3"}
    Public s尺寸() As String = {"小型", "中型", "大型"}
    Public s停车原因() As String = {"", "铁路阻塞", "卸货", "装货", "等待货物", "被玩家终止", "转换车厢", "无法到达车站", "没有电气化铁路", "在海关"}
    Public s级别() As String = {"暂停", "慢车", "普快", "特快"}
    Public s动力() As String = {"蒸汽", "柴油", "电力"}
    Public s车厢类型() As String = {"机车", "跟车", "货物"}
    ''' <summary>
    ''' Reads a zero-terminated byte string from game memory starting at address add, then
    ''' decodes it as GB2312. If the first byte is 0, it returns "" at once. A two-byte
    ''' character followed by 0 gives a data array of length 2.
    ''' </summary>
    Public Function 汉字(ByVal add As Integer) As String
        Dim Tmp As Byte = ReadMemoryByte(add)
        If Tmp = 0 Then Return ""
        Dim data() As Byte = {Tmp}
        Do
            add += 1
            Tmp = ReadMemoryByte(add)
            If Tmp = 0 Then Exit Do

            ' The array grows by one slot per byte read, and Preserve keeps the bytes already
            ' collected.
            ReDim Preserve data(UBound(data) + 1)
            data(UBound(data)) = Tmp
        Loop

        汉字 = System.Text.Encoding.GetEncoding("gb2312").GetString(data)
    End Function
    ''' <summary>
    ''' Encodes s to GB2312, then resizes the result to exactly l bytes. Shorter text is padded
    ''' with zero bytes, so 3 bytes with l = 8 gives 5 trailing zeros. Longer text is cut at
    ''' byte l, and no terminator is added when the encoded length is l or more.
    ''' </summary>
    Public Function 汉字编码(ByVal s As String, ByVal l As Integer) As Byte()
        Dim data() As Byte = System.Text.Encoding.GetEncoding("gb2312").GetBytes(s)
        ReDim Preserve data(l - 1)
        汉字编码 = data
    End Function
    ''' <summary>
    ''' Removes only ASCII spaces; other whitespace is kept.
    ''' </summary>
    Public Function 精简汉字(ByVal s As String) As String
        精简汉字 = s.Replace(" ", "")
    End Function
    ''' <summary>
    ''' Uses the standard "N" or "P" format with the current culture. For example, 1234.56 with
    ''' 1 place gives "1,234.6" in en-US, and "P" multiplies by 100 before formatting.
    ''' </summary>
    Public Function 数值(ByVal f As Double, Optional ByVal DecimalPlaces As Integer = 0, Optional ByVal Percentage As Boolean = False) As String
        If Percentage Then
            Return f.ToString("P" & DecimalPlaces)
        Else
            Return f.ToString("N" & DecimalPlaces)
        End If
    End Function
    ''' <summary>
    ''' Choose is 1-based, so 4 picks "Ⅳ". Values outside 1 to 12 fall through and are converted
    ''' implicitly to their decimal text, so 13 gives "13".
    ''' </summary>
    Public Function 罗马数字(ByVal n As Integer) As String
        Select Case n
            Case 1 To 12 : Return Choose(n, "Ⅰ", "Ⅱ", "Ⅲ", "Ⅳ", "Ⅴ", "Ⅵ", "Ⅶ", "Ⅷ", "Ⅸ", "Ⅹ", "Ⅺ", "Ⅻ")
            Case Else : Return n
        End Select
    End Function
    Public Function 玩家名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i玩家) : Return i玩家(i).姓名
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' The Nothing check must come before UBound, which would throw on an unallocated array.
    ''' </summary>
    Public Function 公司名(ByVal i As Integer) As String
        If i公司 Is Nothing Then Return ""
        Select Case i
            Case 1 To UBound(i公司) : Return i公司(i).名称
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' The result is (a + 2 × b) × 10; for example, a = 3 and b = 4 gives 110.
    ''' </summary>
    Public Function 铁路里程(ByVal a As Integer, ByVal b As Integer) As Integer
        Return (a + b * 2) * 10
    End Function
    ''' <summary>
    ''' Int floors the quotient, so 25 and 4 give 6 and -7 and 2 give -4. A b of 1 or less
    ''' returns a unchanged, which avoids division by zero.
    ''' </summary>
    Public Function 平均速度(ByVal a As Integer, ByVal b As Integer) As Integer
        If b > 1 Then
            Return Int(a / b)
        Else
            Return a
        End If
    End Function
    Public Function 城市名(ByVal i As Integer) As String
        If i城市 Is Nothing Then Return ""
        Select Case i
            Case 1 To UBound(i城市) : Return i城市(i).名称
            Case Else : Return ""
        End Select
    End Function
    Public Function 车站名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i车站) : Return i车站(i).名称
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Resolves the name in two steps: building, then its 产业 index, then 产业类型名, which reads the
    ''' text from game memory.
    ''' </summary>
    Public Function 产业建筑名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i产业建筑) : Return 产业类型名(i产业建筑(i).产业)
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Resolves the name in two steps: resource, then its 货物 index, then 货物名.
    ''' </summary>
    Public Function 资源名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i资源) : Return 货物名(i资源(i).货物)
            Case Else : Return ""
        End Select
    End Function
    Public Function 领土名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i领土) : Return i领土(i).名称
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' 姓名 here holds a memory address, so every call decodes the text afresh through 汉字.
    ''' </summary>
    Public Function 董事长名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i董事长) : Return 汉字(i董事长(i).姓名)
            Case Else : Return ""
        End Select
    End Function
    Public Function 经理名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i经理) : Return 汉字(i经理(i).姓名)
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Strips spaces from the base name, then adds wording by index range. For example, 62 to
    ''' 93 gain "收入", and 193 to 232 are wrapped as "任命…为经理". Indices 94, 189 to 192 and above
    ''' 232 keep the plain name. In range, the result is returned through the function-name
    ''' variable.
    ''' </summary>
    Public Function 奖励名(ByVal i As Integer) As String
        Select Case i
            Case 1 To UBound(i奖励)
                奖励名 = 精简汉字(汉字(i奖励(i).名称))
                Select Case i
                    Case 62 To 93 : 奖励名 &= "收入"
                    Case 95 To 126 : 奖励名 &= "生产"
                    Case 127 To 188 : 奖励名 &= "可用性"
                    Case 193 To 232 : 奖励名 = "任命" & 奖励名 & "为经理"
                End Select
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Formats the award as name, colon and signed amount. Zero and positive values get an
    ''' explicit "+", giving "+0" or "+5", while -3 keeps its own minus sign.
    ''' </summary>
    Public Function 奖励(ByVal a As Integer, ByVal b As Short) As String
        Select Case a
            Case 1 To UBound(i奖励)
                Dim c As String = 奖励名(a)
                Return c & ":" & If(b >= 0, "+", "") & b
            Case Else : Return ""
        End Select
    End Function
    Public Function 车站设施名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i车站设施) : Return 汉字(i车站设施(i).名称)
            Case Else : Return ""
        End Select
    End Function
    Public Function 机车名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i机车) : Return 汉字(i机车(i).名称)
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' All four conditions must hold, and And evaluates every one of them. The year range is
    ''' half-open: in year 1900, a locomotive with 淘汰年份 1900 is not buyable. This needs i基本 to
    ''' be set.
    ''' </summary>
    Public Function 机车可买(ByVal i As Integer) As Boolean
        Select Case i
            Case 0 To UBound(i机车)
                Dim y As Short = i基本.当前年份
                With i机车(i)
                    Return i基本.机车登场(i) And .可买 And (y >= .登场年份) And (y < .淘汰年份)
                End With
            Case Else : Return False
        End Select
    End Function
    Public Function 货物名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i货物) : Return 汉字(i货物(i).名称)
            Case Else : Return ""
        End Select
    End Function
    Public Function 车厢类型名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i车厢类型) : Return i车厢类型(i).名称
            Case Else : Return ""
        End Select
    End Function
    Public Function 产业类型名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i产业类型) : Return 汉字(i产业类型(i).名称)
            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Cargo index 127 is treated as no cargo and gives "". A whole amount prints bare (2 gives
    ''' "x2"); otherwise it prints with one decimal through 数值 (1.5 gives "x1.5").
    ''' </summary>
    Public Function 产业链(ByVal a As Integer, ByVal b As Double) As String
        Select Case a
            Case 127 : Return ""
            Case Else : Return 精简汉字(货物名(a)) & "x" & If(b = Int(b), b, 数值(b, 1))
        End Select
    End Function
    ''' <summary>
    ''' Scans the four production slots for the first one that makes product and whose two
    ''' inputs are each either 127 or a cargo that has appeared. It returns that slot, or -1 if
    ''' none matches. For example, if slot 0 matches but its 原料Ⅰ has not appeared and slot 1 has
    ''' both inputs at 127, the result is 1.
    ''' </summary>
    Public Function ProductIndex(ByVal industry As Integer, ByVal product As Integer)
        Dim r As Integer = -1
        With i产业类型(industry)
            For i As Integer = 0 To 3
                If .产品(i) = product Then
                    ' AndAlso keeps 货物登场 from being indexed with 127 or higher. An input value
                    ' above 127 satisfies neither branch, so that slot is rejected.
                    If ((.原料Ⅰ(i) < 127 AndAlso i基本.货物登场(.原料Ⅰ(i))) OrElse .原料Ⅰ(i) = 127) AndAlso _
                    ((.原料Ⅱ(i) < 127 AndAlso i基本.货物登场(.原料Ⅱ(i))) OrElse .原料Ⅱ(i) = 127) Then
                        r = i : Exit For
                    End If
                End If
            Next
        End With
        Return r
    End Function
    Public Function 战役名(ByVal i As Integer) As String
        Select Case i
            Case 0 To UBound(i战役) : Return 汉字(i战役(i).名称)
            Case Else : Return ""
        End Select
    End Function
    Public Function Bool(ByVal f As Boolean) As String
        Return If(f, "○", "×")
    End Function
    ''' <summary>
    ''' 2 ^ b is a Double, so And works on Long operands, and any nonzero result converts to
    ''' True. For example, n = 5 and b = 2 gives 5 And 4 = 4, which is True.
    ''' </summary>
    Public Function Bit(ByVal n As Integer, ByVal b As Integer) As Boolean
        Return n And (2 ^ b)
    End Function
    ''' <summary>
    ''' Sets or clears bit b. For example, n = 5, b = 0 and v = False gives 4, while n = 5, b =
    ''' 1 and v = True gives 7.
    ''' </summary>
    Public Function BitSet(ByVal n As Integer, ByVal b As Integer, Optional ByVal v As Boolean = True) As Integer
        Return If(v, n Or (2 ^ b), n And Not (2 ^ b))
    End Function
    ''' <summary>
    ''' Randomize reseeds on every call, and the result is inclusive of both ends: Rnd(6, 1)
    ''' gives 1 to 6. With both defaults (0 and 0), the range is a single value, so the result
    ''' is always 0.
    ''' </summary>
    Public Function Rnd(Optional ByVal max As Integer = Nothing, Optional ByVal min As Integer = Nothing) As Integer
        Randomize()
        Return Int((max - min + 1) * VBMath.Rnd() + min)
    End Function
    ''' <summary>
    ''' Returns the number that starts at the first digit in s, or -1 if s has no digit
    ''' (including an empty s). For example, "Name #12 x" gives 12. myToolStripComboBox.Value
    ''' depends on this to read the id back from a "#id" item.
    ''' </summary>
    Public Function GetInt(ByVal s As String) As Integer
        '获取id#
        Dim i As Integer = 1
        ' Mid is 1-based and reads one character at a time, so the loop stops on the first
        ' digit.
        Do While Not IsNumeric(Mid(s, i, 1))
            i += 1
            If i > s.Length Then Return -1
        Loop
        ' Val parses only the leading numeric run, so "12abc" gives 12. Its Double result is
        ' converted to Integer on return.
        Return Val(Mid(s, i))
    End Function
End Module
