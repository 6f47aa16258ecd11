'领土列表
Friend Class c领土
    ''' <summary>
    ''' Each instance stands for one territory record in the game's memory, found at a base address
    ''' plus a fixed record size times the territory's index. Every property reads or writes its
    ''' field at a fixed byte offset from that address through mWin32 on each access, so nothing is
    ''' cached. ReadAll rebuilds the shared array i领土 with one instance per territory, and addr
    ''' returns a record's start address by index. i基本 must already hold the base, record size and
    ''' count before ReadAll or New runs, because the constructor reads them.
    ''' </summary>
    Private add As Integer

    '初始化单个领土
    Public Sub New(ByVal i As Integer)
        With i基本
            ' For index 2, the address is the base plus two record sizes.
            add = .领土基址 + .领土字节数 * i
        End With
    End Sub

    '一次性读取所有领土
    Public Shared Sub ReadAll()
        With i基本
            '初始化数组
            i领土 = Nothing

            '读取领土列表
            If .领土总数 > 1 Then
                ' This is only reached when the count is above one. With zero or one territory,
                ' i领土 stays Nothing.
                ReDim i领土(.领土总数 - 1)
                Dim j As Integer
                For j = 0 To UBound(i领土)
                    i领土(j) = New c领土(j)
                Next
            End If
        End With
    End Sub

    '领土起始地址
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            ' The index must fall within the array built by ReadAll. If ReadAll left i领土 Nothing,
            ' this throws.
            addr = i领土(i).add
        End Get
    End Property

    Public Property 名称() As String
        Get
            名称 = 汉字(add + 4)
        End Get
        Set(ByVal v As String)
            ' The name is encoded with a length argument of 30 and written at offset 4, where the
            ' getter reads it back.
            Dim b() As Byte = 汉字编码(v, 30)
            mWin32.WriteMemoryByteArray(add + 4, b)
        End Set
    End Property
    Public Property 边界可见() As Boolean
        Get
            边界可见 = mWin32.ReadMemoryByte(add + 36) <> 0
        End Get
        Set(ByVal v As Boolean)
            ' Flags are stored as one byte: the setter writes 1 or 0, and the getter treats any
            ' nonzero byte as True.
            mWin32.WriteMemoryByte(add + 36, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 重绘地图() As Boolean
        Get
            重绘地图 = mWin32.ReadMemoryByte(add + 37) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 37, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 默认通行权() As Boolean
        Get
            默认通行权 = mWin32.ReadMemoryByte(add + 38) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 38, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 默认铺设权() As Boolean
        Get
            默认铺设权 = mWin32.ReadMemoryByte(add + 39) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 39, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 重绘地图编号() As Byte
        Get
            重绘地图编号 = mWin32.ReadMemoryByte(add + 42)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + 42, v)
        End Set
    End Property
    Public Property 通行权价格() As Short
        Get
            通行权价格 = mWin32.ReadMemoryShort(add + 59)
        End Get
        Set(ByVal v As Short)
            ' Both prices are two-byte signed values at offsets 59 and 61, back to back, so each
            ' write covers two bytes.
            mWin32.WriteMemoryShort(add + 59, v)
        End Set
    End Property
    Public Property 铺设权价格() As Short
        Get
            铺设权价格 = mWin32.ReadMemoryShort(add + 61)
        End Get
        Set(ByVal v As Short)
            mWin32.WriteMemoryShort(add + 61, v)
        End Set
    End Property
    Public Property 单买权利() As Boolean
        Get
            单买权利 = mWin32.ReadMemoryByte(add + 67) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 67, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 通行权可买性() As Boolean
        Get
            通行权可买性 = mWin32.ReadMemoryByte(add + 68) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 68, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 铺设权可买性() As Boolean
        Get
            铺设权可买性 = mWin32.ReadMemoryByte(add + 69) <> 0
        End Get
        Set(ByVal v As Boolean)
            mWin32.WriteMemoryByte(add + 69, CByte(If(v, 1, 0)))
        End Set
    End Property
    Public Property 默认声望() As Short
        Get
            默认声望 = mWin32.ReadMemoryShort(add + 78)
        End Get
        Set(ByVal v As Short)
            ' Default reputation is a two-byte signed value at offset 78.
            mWin32.WriteMemoryShort(add + 78, v)
        End Set
    End Property
End Class
