Option Explicit On
''' <summary>
''' Wraps one player record in game memory. Its base address and record size come from i基本 when the
''' object is built, so i基本 must hold current values before any c玩家 is created.
''' </summary>
Class c玩家
    Private id As Integer
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        id = i
        ' add = 玩家基址 + 玩家字节数*i is computed only once, so ReadAll must run again whenever i基本
        ' changes.
        With i基本
            add = .玩家基址 + .玩家字节数 * i
        End With
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        With i基本
            ' The array is cleared first and rebuilt only when 玩家总数 is above 1; otherwise i玩家
            ' stays Nothing, and callers must allow for that.
            i玩家 = Nothing
            If .玩家总数 > 1 Then
                ReDim i玩家(.玩家总数 - 1)
                For i = 0 To UBound(i玩家)
                    i玩家(i) = New c玩家(i)
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' i must be a valid index into i玩家 as it was last built by ReadAll.
    ''' </summary>
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i玩家(i).add
        End Get
    End Property
    Public Property 登场() As Boolean
        Get
            ' This flag is stored as a 4-byte integer, unlike the one-byte flags at &H530 to
            ' &H533, and any nonzero value reads as True.
            Return CBool(mWin32.ReadMemoryInt(add + &H4))
        End Get
        Set(ByVal b As Boolean)
            mWin32.WriteMemoryInt(add + &H4, If(b, 1, 0))
        End Set
    End Property
    Public Property 姓名() As String
        Get
            Return 汉字(add + &H8)
        End Get
        Set(ByVal s As String)
            Dim data() As Byte
            ' The bytes returned by 汉字编码 are written unchanged at add+&H8, so their count decides
            ' how far the write reaches; 描述 begins at &H27, which is &H1F bytes further on.
            data = 汉字编码(s, &H1E)
            mWin32.WriteMemoryByteArray(add + &H8, data)
        End Set
    End Property
    Public Property 描述() As String
        Get
            Return 汉字(add + &H27)
        End Get
        Set(ByVal s As String)
            Dim data() As Byte
            ' This works the same way as 姓名, but starts at &H27 and passes &HF9 to 汉字编码; 现金 begins
            ' at &H12A.
            data = 汉字编码(s, &HF9)
            mWin32.WriteMemoryByteArray(add + &H27, data)
        End Set
    End Property
    Public Property 现金() As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H12A)
        End Get
        Set(ByVal d As Double)
            mWin32.WriteMemoryDouble(add + &H12A, d)
        End Set
    End Property
    Public Property 肖像() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H132)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H132, value)
        End Set
    End Property
    Default Public Property 历史现金(ByVal n As Integer) As Double
        Get
            ' Each history slot is 16 bytes: a cash double at &H133+16n, then a 历史股票 double 8
            ' bytes later. For example, n = 2 uses &H153 and &H15B, and 10 slots reach 持股数 at
            ' &H1D3.
            Return mWin32.ReadMemoryDouble(add + &H133 + n * &H10)
        End Get
        Set(ByVal d As Double)
            mWin32.WriteMemoryDouble(add + &H133 + n * &H10, d)
        End Set
    End Property
    Public Property 历史股票(ByVal n As Integer) As Double
        Get
            Return mWin32.ReadMemoryDouble(add + &H13B + n * &H10)
        End Get
        Set(ByVal f As Double)
            mWin32.WriteMemoryDouble(add + &H13B + n * &H10, f)
        End Set
    End Property
    Public Property 持股数(ByVal n As Integer) As Integer
        Get
            ' Entries are 4 bytes each, from &H1D3 up to 公司 at &H263, which leaves room for 36
            ' entries.
            Return mWin32.ReadMemoryInt(add + &H1D3 + n * 4)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(add + &H1D3 + n * 4, i)
        End Set
    End Property
    Public Property 公司() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H263)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H263, value)
        End Set
    End Property
    Public Property 声望() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H52B)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H52B, value)
        End Set
    End Property
    Public Property 原型() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H52F)
        End Get
        Set(ByVal value As Byte)
            ' The byte is stored first. Then the name, description and portrait of entry value in
            ' i董事长 are copied over this player's own through the setters above, replacing whatever
            ' text the player had.
            mWin32.WriteMemoryByte(add + &H52F, value)
            ' The Integer from that entry's 姓名 is handed to 汉字, the same routine that reads this
            ' player's name from add+&H8, and its result is re-encoded by the 姓名 setter.
            With i董事长(value)
                姓名 = 汉字(.姓名)
                描述 = 汉字(.描述)
                肖像 = .肖像
            End With
        End Set
    End Property
    Public Property 备选() As Boolean
        Get
            ' The flags from &H530 to &H533 are single bytes written as 1 or 0, and any nonzero
            ' byte reads as True.
            Return CBool(mWin32.ReadMemoryByte(add + &H530))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H530, If(value, 1, 0))
        End Set
    End Property
    Public Property 电脑() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H531))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H531, If(value, 1, 0))
        End Set
    End Property
    Public Property 真人() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H532))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H532, If(value, 1, 0))
        End Set
    End Property
    Public Property 可换() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H533))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H533, If(value, 1, 0))
        End Set
    End Property
End Class
