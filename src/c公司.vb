' Maps one company's record in the game process onto typed properties. Each getter and setter goes
' straight to mWin32 at the record address plus a fixed offset, so nothing is cached and every
' read sees the current game state. ReadAll rebuilds the shared i公司 array from the count, base and
' record size in i基本. The shared addr looks up an entry's address in that array, so ReadAll must
' run after i基本 holds the table header and before addr or i公司 is used. Fields are packed with no
' alignment, and the indexed properties are fixed-length arrays inside the record whose index is
' not checked here.
Option Explicit On
''' <summary>
''' Wraps one company record in game memory, in the pattern of c玩家: its address is the table's 基址 plus
''' 字节数 times its index. The record offsets below are this program's own choice (the code gives
''' none); they stay inside &H48D bytes, so the header's 字节数 must be at least that.
''' </summary>
Class c公司
    ''' <summary>
    ''' Absolute address of this record in the game process, fixed when the object is built; a later
    ''' change to the table header in i基本 is only picked up by a new ReadAll.
    ''' </summary>
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        With i基本
            ' Example: with index 2 the record starts at 公司基址 + 2 * 公司字节数, so records lie back to
            ' back at the header's record size.
            add = .公司基址 + .公司字节数 * i
        End With
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        With i基本
            ' Clearing first means a table whose count drops to 0 or 1 leaves i公司 as Nothing
            ' rather than keeping objects from an earlier read.
            i公司 = Nothing
            ' Only a count above 1 builds the array; with a count of exactly 1 the single record
            ' gets no object and i公司 stays Nothing.
            If .公司总数 > 1 Then
                ' ReDim to count - 1 gives indices 0 to count - 1, one object per record, each
                ' taking its own address from i基本 in the constructor.
                ReDim i公司(.公司总数 - 1)
                For i = 0 To UBound(i公司)
                    i公司(i) = New c公司(i)
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Reads the address from the shared array, so ReadAll must have built i公司 and i must be inside
    ''' its bounds, or the array access throws.
    ''' </summary>
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i公司(i).add
        End Get
    End Property
    Public Property 登场() As Boolean
        Get
            ' Stored as a 4-byte integer; any non-zero value reads as True, while the setter
            ' always writes exactly 1 or 0.
            Return CBool(mWin32.ReadMemoryInt(add + &H0))
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryInt(add + &H0, If(v, 1, 0))
        End Set
    End Property
    Public Property 名称() As String
        Get
            Return 汉字(add + &H4)
        End Get
        Set(ByVal s As String)
            ' The name occupies &H4 to &H2B, 40 bytes, before 标识 at &H2C; the bytes from 汉字编码 with
            ' length argument &H27 are written from the start of that span.
            mWin32.WriteMemoryByteArray(add + &H4, 汉字编码(s, &H27))
        End Set
    End Property
    Public Property 标识() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H2C)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + &H2C, v)
        End Set
    End Property
    Public Property 董事长() As Integer
        Get
            ' Offsets from here on are odd (&H2D, &H31, ...) because the single byte at &H2C
            ' shifts every later field; each access uses its exact unaligned address.
            Return mWin32.ReadMemoryInt(add + &H2D)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H2D, v)
        End Set
    End Property
    Public Property 经理() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H31)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H31, v)
        End Set
    End Property
    Public Property 应聘经理(ByVal n As Integer) As Integer
        Get
            ' Two entries: &H35 + n * 4 gives &H35 for n = 0 and &H39 for n = 1, while n = 2 would
            ' already reach 薪水 at &H3D. n is not range-checked.
            Return mWin32.ReadMemoryInt(add + &H35 + n * 4)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H35 + n * 4, v)
        End Set
    End Property
    Public Property 薪水() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H3D)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H3D, v)
        End Set
    End Property
    Public Property 公众声望() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H41)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H41, v)
        End Set
    End Property
    Public Property 货物运载() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H45)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H45, v)
        End Set
    End Property
    Public Property 运载里程() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H49)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H49, v)
        End Set
    End Property
    Public Property 平均速度() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H4D)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H4D, v)
        End Set
    End Property
    Public Property 创建年份() As Short
        Get
            ' A 2-byte field, so the next field, 口碑, starts at &H53 rather than &H55.
            Return mWin32.ReadMemoryShort(add + &H51)
        End Get
        Set(ByVal v As Short)
            mWin32.WriteMemoryShort(add + &H51, v)
        End Set
    End Property
    Public Property 口碑() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H53)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H53, v)
        End Set
    End Property
    Public Property 总股数() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H57)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H57, v)
        End Set
    End Property
    Public Property 股票价值() As Double
        Get
            ' Doubles take 8 bytes each: &H5B, &H63 and &H6B, with the bond count then at &H73.
            Return mWin32.ReadMemoryDouble(add + &H5B)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H5B, v)
        End Set
    End Property
    Public Property 股票价格() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H63)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H63, v)
        End Set
    End Property
    Public Property 每股红利() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H6B)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H6B, v)
        End Set
    End Property
    Public Property 债券笔数() As Integer
        Get
            ' Count of bonds in use, stored apart from the three per-bond arrays below; nothing
            ' here keeps the count and the arrays in step when either is written.
            Return mWin32.ReadMemoryInt(add + &H73)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H73, v)
        End Set
    End Property
    Public Property 债务() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H77)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H77, v)
        End Set
    End Property
    Public Property 资产净值() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H7F)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H7F, v)
        End Set
    End Property
    Public Property 轨道数量(ByVal n As Integer) As Integer
        Get
            ' Two 4-byte entries at &H87 and &H8B, ending at &H8F where 奖励值 begins.
            Return mWin32.ReadMemoryInt(add + &H87 + n * 4)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H87 + n * 4, v)
        End Set
    End Property
    Public Property 奖励值(ByVal n As Integer) As Short
        Get
            ' 2-byte entries from &H8F; no other field is mapped before &H2B1, so the shown layout
            ' leaves room for (&H2B1 - &H8F) / 2 = 273 entries.
            Return mWin32.ReadMemoryShort(add + &H8F + n * 2)
        End Get
        Set(ByVal v As Short)
            mWin32.WriteMemoryShort(add + &H8F + n * 2, v)
        End Set
    End Property
    ''' <summary>
    ''' Default property, so an instance indexed as co(n) reads or writes this bond amount.
    ''' &amp;H2B1 to &amp;H300 holds 20 four-byte entries, matching the 20 two-byte due entries at
    ''' &amp;H301 and the 20 four-byte rates at &amp;H329, so one n addresses the same bond in all
    ''' three arrays.
    ''' </summary>
    Default Public Property 债券金额(ByVal n As Integer) As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H2B1 + n * 4)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H2B1 + n * 4, v)
        End Set
    End Property
    Public Property 债券到期(ByVal n As Integer) As Short
        Get
            ' Example: bond 3's due value is at &H301 + 6 = &H307, its amount at &H2B1 + 12 =
            ' &H2BD and its rate at &H329 + 12 = &H335.
            Return mWin32.ReadMemoryShort(add + &H301 + n * 2)
        End Get
        Set(ByVal v As Short)
            mWin32.WriteMemoryShort(add + &H301 + n * 2, v)
        End Set
    End Property
    Public Property 债券利率(ByVal n As Integer) As Single
        Get
            Return mWin32.ReadMemorySingle(add + &H329 + n * 4)
        End Get
        Set(ByVal v As Single)
            mWin32.WriteMemorySingle(add + &H329 + n * 4, v)
        End Set
    End Property
    Public Property 通行权(ByVal n As Integer) As Boolean
        Get
            ' One byte per entry from &H379 to &H397, 31 entries; a non-zero byte reads as True.
            Return CBool(mWin32.ReadMemoryByte(add + &H379 + n))
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + &H379 + n, If(v, 1, 0))
        End Set
    End Property
    Public Property 铺设权(ByVal n As Integer) As Boolean
        Get
            ' Another 31-byte table, &H398 to &H3B6, with the same 1/0 encoding as 通行权.
            Return CBool(mWin32.ReadMemoryByte(add + &H398 + n))
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + &H398 + n, If(v, 1, 0))
        End Set
    End Property
    Public Property 态度(ByVal n As Integer) As Short
        Get
            ' 31 two-byte entries, &H3B7 to &H3F4, so index n here lines up with index n of the
            ' two byte tables above.
            Return mWin32.ReadMemoryShort(add + &H3B7 + n * 2)
        End Get
        Set(ByVal v As Short)
            mWin32.WriteMemoryShort(add + &H3B7 + n * 2, v)
        End Set
    End Property
    Public Property 客运收入() As Double
        Get
            ' Start of a run of doubles 8 bytes apart: five income totals from &H3F5 to &H415,
            ' eight expense totals from &H41D to &H455, then asset values from &H45D.
            Return mWin32.ReadMemoryDouble(add + &H3F5)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H3F5, v)
        End Set
    End Property
    Public Property 货运收入() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H3FD)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H3FD, v)
        End Set
    End Property
    Public Property 车站收入() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H405)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H405, v)
        End Set
    End Property
    Public Property 产业利润() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H40D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H40D, v)
        End Set
    End Property
    Public Property 杂项收入() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H415)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H415, v)
        End Set
    End Property
    Public Property 铁路保养() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H41D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H41D, v)
        End Set
    End Property
    Public Property 机车保养() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H425)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H425, v)
        End Set
    End Property
    Public Property 车厢保养() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H42D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H42D, v)
        End Set
    End Property
    Public Property 燃料() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H435)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H435, v)
        End Set
    End Property
    Public Property 利息() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H43D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H43D, v)
        End Set
    End Property
    Public Property 管理费用() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H445)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H445, v)
        End Set
    End Property
    Public Property 工资() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H44D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H44D, v)
        End Set
    End Property
    Public Property 杂项支出() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H455)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H455, v)
        End Set
    End Property
    Public Property 现金() As Double
        Get
            ' Writing this changes only this one stored value; no other field, such as 资产净值 at
            ' &H7F, is recomputed here.
            Return mWin32.ReadMemoryDouble(add + &H45D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H45D, v)
        End Set
    End Property
    Public Property 建筑物() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H465)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H465, v)
        End Set
    End Property
    Public Property 土地权() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H46D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H46D, v)
        End Set
    End Property
    Public Property 铁路() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H475)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H475, v)
        End Set
    End Property
    Public Property 火车() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H47D)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H47D, v)
        End Set
    End Property
    Public Property 产业投资() As Double
        Get
            ' Last mapped field: the double at &H485 ends at &H48D.
            Return mWin32.ReadMemoryDouble(add + &H485)
        End Get
        Set(ByVal v As Double)
            mWin32.WriteMemoryDouble(add + &H485, v)
        End Set
    End Property
End Class
