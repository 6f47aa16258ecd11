Option Explicit On
''' <summary>
''' Wraps one train record whose base and size come from i基本. Every property reads or writes game
''' memory at add plus an offset, and many fields sit on unaligned offsets, so each access uses the
''' exact width shown.
''' </summary>
Class c火车
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        ' add = 火车基址 + 火车字节数*i is fixed when the object is built, so ReadAll must run again after
        ' i基本 changes.
        With i基本
            add = .火车基址 + .火车字节数 * i
        End With
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        With i基本
            ' The array is cleared first and rebuilt only when 火车总数 is above 1; otherwise i火车
            ' stays Nothing.
            i火车 = Nothing
            If .火车总数 > 1 Then
                ReDim i火车(.火车总数 - 1)
                For i = 0 To UBound(i火车)
                    i火车(i) = New c火车(i)
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' i must be a valid index into i火车 as it was last built by ReadAll.
    ''' </summary>
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i火车(i).add
        End Get
    End Property
    Public Property 首节车厢() As Integer
        Get
            ' Offsets 0 and 8 are 4-byte ints; bytes 4 to 7 are not used by any property here.
            Return mWin32.ReadMemoryInt(add + &H0)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H0, value)
        End Set
    End Property
    Public Property 机车价格() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H8)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H8, value)
        End Set
    End Property
    Public Property 名称() As String
        Get
            Return 汉字(add + &HC)
        End Get
        Set(ByVal value As String)
            Dim data() As Byte
            ' 20 is passed to 汉字编码 and the resulting bytes go unchanged to add+&HC, so their count
            ' decides how far the write reaches; the next field is 货物价值 at &H2B.
            data = 汉字编码(value, 20)
            mWin32.WriteMemoryByteArray(add + &HC, data)
        End Set
    End Property
    Public Property 货物价值() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H2B)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H2B, value)
        End Set
    End Property
    Public Property 路线() As Integer
        Get
            ' 路线 is an int at &H37, followed directly by the one-byte 站数 at &H3B and 下一站 at &H3C.
            Return mWin32.ReadMemoryInt(add + &H37)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H37, value)
        End Set
    End Property
    Public Property 站数() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H3B)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H3B, value)
        End Set
    End Property
    Public Property 下一站() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H3C)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H3C, value)
        End Set
    End Property
    Public Property 公司() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H41)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryByte(add + &H41, value)
        End Set
    End Property
    Public Property 速度() As Short
        Get
            ' 速度 is a 2-byte short at the odd offset &H6B.
            Return mWin32.ReadMemoryShort(add + &H6B)
        End Get
        Set(ByVal value As Short)
            mWin32.WriteMemoryShort(add + &H6B, value)
        End Set
    End Property
    Public Property 停车() As Boolean
        Get
            ' 停车 and 停车原因 are adjacent bytes; 停车 is written as 1 or 0, while 停车原因 is stored raw.
            Return CBool(mWin32.ReadMemoryByte(add + &H99))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H99, If(value, 1, 0))
        End Set
    End Property
    Public Property 停车原因() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H9A)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H9A, value)
        End Set
    End Property
    Public Property 始发站() As Short
        Get
            Return mWin32.ReadMemoryShort(add + &H9E)
        End Get
        Set(ByVal value As Short)
            mWin32.WriteMemoryShort(add + &H9E, value)
        End Set
    End Property
    Public Property 级别() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &HA7)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &HA7, value)
        End Set
    End Property
    Public Property 购置年份() As Short
        Get
            Return mWin32.ReadMemoryShort(add + &HA9)
        End Get
        Set(ByVal value As Short)
            ' The year is written to three places (&HA9, &HBD and &HDF) but read only from &HA9,
            ' so the three stay equal only when they are changed through this setter.
            mWin32.WriteMemoryShort(add + &HA9, value)
            mWin32.WriteMemoryShort(add + &HBD, value)
            mWin32.WriteMemoryShort(add + &HDF, value)
        End Set
    End Property
    Public Property 火车重量() As Integer
        Get
            ' 火车重量 and 货物重量 are consecutive 4-byte ints at &HAF and &HB3.
            Return mWin32.ReadMemoryInt(add + &HAF)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &HAF, value)
        End Set
    End Property
    Public Property 货物重量() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &HB3)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &HB3, value)
        End Set
    End Property
    Public Property 没电() As Boolean
        Get
            Dim b As Byte
            b = mWin32.ReadMemoryByte(add + &HBB)
            ' Only bit 3 of the byte at &HBB is reported.
            Return Bit(b, 3)
        End Get
        Set(ByVal value As Boolean)
            Dim b As Byte
            ' The byte is read first so that BitSet starts from its current value rather than from
            ' zero, and only bit 3 is meant to change before the byte is written back.
            b = mWin32.ReadMemoryByte(add + &HBB)
            b = BitSet(b, 3, value)
            mWin32.WriteMemoryByte(add + &HBB, b)
        End Set
    End Property
    Public Property 被劫() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &HBC))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &HBC, If(value, 1, 0))
        End Set
    End Property
    Public Property 沙() As Single
        Get
            ' 沙, 油, 水 and 油门 are consecutive 4-byte singles filling &HCF to &HDE; the year copy at
            ' &HDF comes right after them.
            Return mWin32.ReadMemorySingle(add + &HCF)
        End Get
        Set(ByVal value As Single)
            mWin32.WriteMemorySingle(add + &HCF, value)
        End Set
    End Property
    Public Property 油() As Single
        Get
            Return mWin32.ReadMemorySingle(add + &HD3)
        End Get
        Set(ByVal value As Single)
            mWin32.WriteMemorySingle(add + &HD3, value)
        End Set
    End Property
    Public Property 水() As Single
        Get
            Return mWin32.ReadMemorySingle(add + &HD7)
        End Get
        Set(ByVal value As Single)
            mWin32.WriteMemorySingle(add + &HD7, value)
        End Set
    End Property
    Public Property 油门() As Single
        Get
            Return mWin32.ReadMemorySingle(add + &HDB)
        End Get
        Set(ByVal value As Single)
            mWin32.WriteMemorySingle(add + &HDB, value)
        End Set
    End Property
    Public Property 移动格数() As Integer
        Get
            ' 移动格数 is a 4-byte int at &HE1, just after the third 购置年份 copy.
            Return mWin32.ReadMemoryInt(add + &HE1)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &HE1, value)
        End Set
    End Property
    Public Property 故障() As Boolean
        Get
            ' 故障, 撞毁 and 被劫 are single-byte flags written as 1 or 0, and any nonzero byte reads as
            ' True.
            Return CBool(mWin32.ReadMemoryByte(add + &HED))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &HED, If(value, 1, 0))
        End Set
    End Property
    Public Property 撞毁() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &HF2))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &HF2, If(value, 1, 0))
        End Set
    End Property
    Public Property 收入() As Integer
        Get
            ' 收入, 机车保养, 车厢保养 and 燃料 are four consecutive ints starting at &HFD. The history slots
            ' below and the totals at &H13D repeat that same order.
            Return mWin32.ReadMemoryInt(add + &HFD)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &HFD, value)
        End Set
    End Property
    Public Property 机车保养() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H101)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H101, value)
        End Set
    End Property
    Public Property 车厢保养() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H105)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H105, value)
        End Set
    End Property
    Public Property 燃料() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H109)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H109, value)
        End Set
    End Property
    Default Public Property 历史收入(ByVal n As Integer) As Integer
        Get
            ' Each history slot is 16 bytes holding those four ints, and slot n starts at &H10D +
            ' 16n. For example, n = 1 gives &H11D, &H121, &H125 and &H129, and three slots fit
            ' before 总体收入 at &H13D.
            Return mWin32.ReadMemoryInt(add + &H10D + n * 16)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H10D + n * 16, value)
        End Set
    End Property
    Public Property 历史机车保养(ByVal n As Integer) As Integer
        Get
            ' This is the second int of slot n; the other history properties below take the third
            ' and fourth.
            Return mWin32.ReadMemoryInt(add + &H111 + n * 16)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(add + &H111 + n * 16, i)
        End Set
    End Property
    Public Property 历史车厢保养(ByVal n As Integer) As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H115 + n * 16)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(add + &H115 + n * 16, i)
        End Set
    End Property
    Public Property 历史燃料(ByVal n As Integer) As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H119 + n * 16)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(add + &H119 + n * 16, i)
        End Set
    End Property
    Public Property 总体收入() As Integer
        Get
            ' The totals follow the last history slot, in the same four-field order.
            Return mWin32.ReadMemoryInt(add + &H13D)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H13D, value)
        End Set
    End Property
    Public Property 总体机车保养() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H141)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H141, value)
        End Set
    End Property
    Public Property 总体车厢保养() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H145)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H145, value)
        End Set
    End Property
    Public Property 总体燃料() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H149)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H149, value)
        End Set
    End Property
End Class
