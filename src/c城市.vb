' Maps one city's record in the game process onto typed properties that read and write through
' mWin32 at the record address plus fixed offsets, with no caching. ReadAll fills the shared i城市
' array from the count, base and record size in i基本. addr returns an entry's address from that
' array, so ReadAll has to run first.
Option Explicit On
''' <summary>
''' Wraps one city record in game memory, in the pattern of c玩家: its address is the table's 基址 plus
''' 字节数 times its index. The record offsets below are this program's own choice (the code gives
''' none); they stay inside &H7D bytes, so the header's 字节数 must be at least that.
''' </summary>
Class c城市
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        With i基本
            ' Example: city 3 starts at 城市基址 + 3 * 城市字节数.
            add = .城市基址 + .城市字节数 * i
        End With
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        With i基本
            ' Cleared first, so a count of 0 or 1 leaves i城市 as Nothing, and addr or any index
            ' access then fails.
            i城市 = Nothing
            If .城市总数 > 1 Then
                ReDim i城市(.城市总数 - 1)
                For i = 0 To UBound(i城市)
                    i城市(i) = New c城市(i)
                Next
            End If
        End With
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i城市(i).add
        End Get
    End Property
    Public Property 名称() As String
        Get
            Return 汉字(add + &H0)
        End Get
        Set(ByVal s As String)
            ' The name spans &H0 to &H27, 40 bytes, ending just before 类型 at &H28.
            mWin32.WriteMemoryByteArray(add + &H0, 汉字编码(s, &H27))
        End Set
    End Property
    Public Property 类型() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H28)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + &H28, v)
        End Set
    End Property
    Public Property 城市尺寸() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H29)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + &H29, v)
        End Set
    End Property
    Public Property 建筑风格() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H2A)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + &H2A, v)
        End Set
    End Property
    Public Property 建造密度() As SByte
        Get
            ' Signed byte, so stored bytes above 127 read back as negative numbers; for example,
            ' &HFF reads as -1.
            Return mWin32.ReadMemorySByte(add + &H2B)
        End Get
        Set(ByVal v As SByte)
            mWin32.WriteMemorySByte(add + &H2B, v)
        End Set
    End Property
    Public ReadOnly Property 中心坐标() As Point
        Get
            ' X comes from the int at &H2C and Y from the int at &H30; there is no setter, so the
            ' centre can only be read.
            Return New Point(mWin32.ReadMemoryInt(add + &H2C), mWin32.ReadMemoryInt(add + &H30))
        End Get
    End Property
    Public Property 繁荣程度() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H34)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H34, v)
        End Set
    End Property
    Public Property 奖金() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H38)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H38, v)
        End Set
    End Property
    Public Property 进货() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H3C)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H3C, v)
        End Set
    End Property
    Public Property 出货() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H40)
        End Get
        Set(ByVal v As Integer)
            mWin32.WriteMemoryInt(add + &H40, v)
        End Set
    End Property
    Public ReadOnly Property 需求() As Single
        Get
            ' 需求 and 供给 are 4-byte singles at &H44 and &H48 and are read-only here.
            Return mWin32.ReadMemorySingle(add + &H44)
        End Get
    End Property
    Public ReadOnly Property 供给() As Single
        Get
            Return mWin32.ReadMemorySingle(add + &H48)
        End Get
    End Property
    ''' <summary>
    ''' Default property: city(n) is the n-th byte of the table from &amp;H4C; staying inside the
    ''' &amp;H7D bytes gives indices 0 to &amp;H30. n is not checked.
    ''' </summary>
    Default Public Property 产业数(ByVal n As Integer) As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H4C + n)
        End Get
        Set(ByVal v As Byte)
            mWin32.WriteMemoryByte(add + &H4C + n, v)
        End Set
    End Property
End Class
