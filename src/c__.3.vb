Option Explicit On
Imports System.IO

''' <summary>
''' Wraps one 58-byte record of the locomotive table at ba. Properties read and write game memory
''' directly at add plus an offset, while the shared methods move the whole table between memory, a
''' cfg file and the game executable.
''' </summary>
Class c机车
    Private Const ba As Integer = &H54B128
    Private Const length As Integer = 58
    ''' <summary>
    ''' exeba is ba minus &amp;H401A00, the same gap c经理 uses.
    ''' </summary>
    Private Const exeba As Integer = &H149728
    Private id As Integer
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        id = i
        ' add = ba + 58*i, so i = 1 gives &H54B162; id is kept separately because 名称 reads a table
        ' outside the record.
        add = ba + length * i
    End Sub
    ''' <summary>
    ''' i机车 must already be sized. GetAllFromCfg and GetAllFromExe read through these wrappers, so
    ''' this must run before either of them.
    ''' </summary>
    Public Shared Sub ReadAll()
        Dim i As Integer
        For i = 0 To UBound(i机车)
            i机车(i) = New c机车(i)
        Next
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i机车(i).add
        End Get
    End Property
    Public Shared Sub GetAllFromCfg()
        Dim data() As Byte
        data = File.ReadAllBytes(cfg机车)
        ' The bytes are written before the loop, so the properties read below already see the
        ' loaded values.
        mWin32.WriteMemoryByteArray(ba, data)
        Dim i As Integer
        Dim j As Byte
        ' Each locomotive's car types (机车厢, and 跟车厢 only when 有跟车 is set) take its 登场年份 and 淘汰年份.
        ' When several locomotives share a car type, the highest index wins because it is written
        ' last.
        For i = 0 To UBound(i机车)
            With i机车(i)
                j = .机车厢
                i车厢类型(j).登场年份 = .登场年份
                i车厢类型(j).淘汰年份 = .淘汰年份
                If .有跟车 Then
                    j = .跟车厢
                    i车厢类型(j).登场年份 = .登场年份
                    i车厢类型(j).淘汰年份 = .淘汰年份
                End If
            End With
        Next
    End Sub
    Public Shared Sub GetAllFromExe()
        Dim data() As Byte
        Dim mfs As FileStream
        Dim i As Integer
        ' t holds record bytes 0 to 42 and n holds bytes 50 to 57. Bytes 43 to 49 (有跟车, 机车厢, 跟车厢
        ' and 坡度影响) are never copied, so the car links keep their current memory values.
        Dim t(42) As Byte
        Dim n(7) As Byte
        Dim j As Byte
        If selectedver = 0 Then
            mfs = New FileStream(gamepath, FileMode.Open, FileAccess.Read)
            mfs.Position = exeba
            ReDim data(length * (i机车.Length) - 1)
            ' The executable is read as one block of 58 bytes per slot, then split record by
            ' record below.
            mfs.Read(data, 0, data.Length)
            For i = 0 To UBound(i机车)
                Array.Copy(data, length * i, t, 0, t.Length)
                mWin32.WriteMemoryByteArray(ba + length * i, t)
                Array.Copy(data, 50 + length * i, n, 0, n.Length)
                ' &H54B15A is ba + 50, the start of each record's last eight bytes, so adding 58*i
                ' keeps it aligned with record i.
                mWin32.WriteMemoryByteArray(&H54B15A + length * i, n)
                With i机车(i)
                    j = .机车厢
                    i车厢类型(j).登场年份 = .登场年份
                    i车厢类型(j).淘汰年份 = .淘汰年份
                    If .有跟车 Then
                        j = .跟车厢
                        i车厢类型(j).登场年份 = .登场年份
                        i车厢类型(j).淘汰年份 = .淘汰年份
                    End If
                    ' 坡度影响 is rebuilt from the linked car types rather than taken from the file.
                    ' It is the sum of both cars' 载货重量, or only the 机车厢 value when 有跟车 is off; for
                    ' example, 30 and 20 give 50.
                    If .有跟车 Then
                        .坡度影响 = i车厢类型(.机车厢).载货重量 + i车厢类型(.跟车厢).载货重量
                    Else
                        .坡度影响 = i车厢类型(.机车厢).载货重量
                    End If
                End With
            Next
            mfs.Close()
        End If
    End Sub
    Public Shared Sub SetAllToCfg()
        Dim data() As Byte
        ' This saves exactly 58 bytes per slot of i机车, the layout GetAllFromCfg writes back.
        data = mWin32.ReadMemoryByteArray(ba, length * (i机车.Length))
        File.WriteAllBytes(cfg机车, data)
    End Sub
    Public ReadOnly Property 名称() As Integer
        Get
            Dim t As Short
            ' Reads a 2-byte short from a per-id table at &H561450, then returns the 4-byte entry
            ' at &HBB0E58 plus 4 times that short. c奖励 reaches these same shorts for its indexes
            ' &H7F to &HBC.
            t = mWin32.ReadMemoryShort(id * 2 + &H561450)
            Return mWin32.ReadMemoryInt(&HBB0E58 + t * 4)
        End Get
    End Property
    Public Property 可买() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H0))
        End Get
        Set(ByVal value As Boolean)
            ' Flags are single bytes written as 1 or 0, and reads treat any nonzero byte as True.
            mWin32.WriteMemoryByte(add + &H0, If(value, 1, 0))
        End Set
    End Property
    Public Property 登场年份() As Short
        Get
            ' The year fields are 2-byte shorts at the unaligned offsets 1 and 3; GetAllFromCfg
            ' and GetAllFromExe copy them to the car types.
            Return mWin32.ReadMemoryShort(add + &H1)
        End Get
        Set(ByVal value As Short)
            mWin32.WriteMemoryShort(add + &H1, value)
        End Set
    End Property
    Public Property 淘汰年份() As Short
        Get
            Return mWin32.ReadMemoryShort(add + &H3)
        End Get
        Set(ByVal value As Short)
            mWin32.WriteMemoryShort(add + &H3, value)
        End Set
    End Property
    Public Property 北美() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H5))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H5, If(value, 1, 0))
        End Set
    End Property
    Public Property 欧洲() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H6))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H6, If(value, 1, 0))
        End Set
    End Property
    Public Property 世界() As Boolean
        Get
            Return CBool(mWin32.ReadMemoryByte(add + &H7))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H7, If(value, 1, 0))
        End Set
    End Property
    Public Property 可靠性() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H8)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H8, value)
        End Set
    End Property
    Public Property 价格() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &HC)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &HC, value)
        End Set
    End Property
    Public Property 保养() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H10)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H10, value)
        End Set
    End Property
    Public Property 最大速度() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H14)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H14, value)
        End Set
    End Property
    Public Property 牵引力() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H18)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H18, value)
        End Set
    End Property
    Public Property 加速时间() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H1C)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H1C, value)
        End Set
    End Property
    Public Property 载重性能() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H20)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H20, value)
        End Set
    End Property
    Public Property 燃料() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + &H24)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H24, value)
        End Set
    End Property
    Public Property 动力() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H28)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H28, value)
        End Set
    End Property
    Public Property 有跟车() As Boolean
        Get
            ' 有跟车 decides whether 跟车厢 is used when years are synced and when 坡度影响 is rebuilt.
            Return CBool(mWin32.ReadMemoryByte(add + &H2B))
        End Get
        Set(ByVal value As Boolean)
            mWin32.WriteMemoryByte(add + &H2B, If(value, 1, 0))
        End Set
    End Property
    Public Property 机车厢() As Byte
        Get
            ' 机车厢 and 跟车厢 are one-byte indexes into i车厢类型.
            Return mWin32.ReadMemoryByte(add + &H2C)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H2C, value)
        End Set
    End Property
    Public Property 跟车厢() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + &H2D)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + &H2D, value)
        End Set
    End Property
    Public Property 坡度影响() As Integer
        Get
            ' This field covers bytes &H2E to &H31, the last field in the range that GetAllFromExe
            ' leaves in place before recomputing it.
            Return mWin32.ReadMemoryInt(add + &H2E)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + &H2E, value)
        End Set
    End Property
End Class
