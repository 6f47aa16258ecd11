Imports System.IO

''' <summary>
''' Wraps two parallel memory tables for the same industry type. add points into a table of 39-byte
''' records and add1 into a table of 144-byte records. The load and save routines only touch the
''' second table.
''' </summary>
Class c产业类型
    Dim id As Integer
    Dim add As Integer
    Dim add1 As Integer

    Const ba As Integer = &H543FD8

    Const length As Integer = 39

    Const exeba As Integer = &H142BD8

    Const ba1 As Integer = &H54FD48

    Const length1 As Integer = 144

    Const exeba1 As Integer = &H14E348

    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i产业类型(i).add
        End Get
    End Property

    Shared ReadOnly Property addr1(ByVal i As Integer) As Integer
        Get
            Return i产业类型(i).add1
        End Get
    End Property

    Sub New(ByVal i As Integer)
        ' id is kept only for the 名称 lookup, which indexes a separate table by it.
        id = i
        add = ba + length * i
        ' Example: i = 1 gives add = &H543FD8 + 39 and add1 = &H54FD48 + 144.
        add1 = ba1 + length1 * i
    End Sub

    Public Shared Sub ReadAll()
        For i = 0 To UBound(i产业类型)
            i产业类型(i) = New c产业类型(i)
        Next
    End Sub

    Public Shared Sub GetAllFromCfg()
        Dim ab As Byte()
        ab = File.ReadAllBytes(cfg产业类型)

        For i = 0 To UBound(i产业类型)
            ' ib(127) holds 128 bytes, so the last 16 bytes of each 144-byte record are left
            ' unchanged in memory. The 128 bytes are exactly four 32-byte slots.
            Dim ib(127) As Byte
            Array.Copy(ab, length1 * i, ib, 0, ib.Length)
            WriteMemoryByteArray(ba1 + length1 * i, ib)
        Next
    End Sub

    Public Shared Sub GetAllFromExe()
        Dim ab As Byte()
        Dim f As FileStream

        ' Only version 0 is handled. For any other selectedver nothing is read and memory is
        ' unchanged.
        Select Case selectedver
            Case 0
                f = New FileStream(gamepath, FileMode.Open, FileAccess.Read)

                f.Position = exeba1

                ' The buffer covers all 144-byte records, but only the first 128 bytes of each one
                ' are written back.
                ReDim ab(length1 * (UBound(i产业类型) + 1) - 1)

                f.Read(ab, 0, ab.Length)

                For i = 0 To UBound(i产业类型)
                    Dim ib(127) As Byte
                    Array.Copy(ab, length1 * i, ib, 0, ib.Length)
                    WriteMemoryByteArray(ba1 + length1 * i, ib)
                Next

                f.Close()
        End Select
    End Sub

    Public Shared Sub SetAllToCfg()
        Dim ab As Byte()

        ' Saves the full 144 bytes per record. The file therefore has the layout that
        ' GetAllFromCfg indexes with length1.
        ab = ReadMemoryByteArray(ba1, length1 * i产业类型.Length)
        File.WriteAllBytes(cfg产业类型, ab)
    End Sub

    Shared ReadOnly Property ByteArray(ByVal i As Integer) As String
        Get
            Dim a As String = ""

            Dim b As Byte

            ' Dumps all 144 bytes of record i as decimal numbers, each followed by a tab, so the
            ' result ends with a trailing tab.
            For j = 0 To 143
                b = ReadMemoryByte(addr1(i) + j)
                a &= b & vbTab
            Next

            Return a
        End Get
    End Property

    ReadOnly Property 名称() As Integer
        Get
            ' A two-step lookup. A two-byte index is read from the table at &H561658 at position
            ' id, then multiplied by 4 to select a four-byte value in the table at &HBB0E58.
            Return ReadMemoryInt(ReadMemoryShort(&H561658 + id * 2) * 4 + &HBB0E58)
        End Get
    End Property

    Property 图() As Byte
        Get
            Return ReadMemoryByte(add)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add, b)
        End Set
    End Property

    Property 可收购() As Boolean
        Get
            ' Any nonzero byte reads as True, and the setter stores 1 or 0.
            Return ReadMemoryByte(add + 1)
        End Get
        Set(ByVal f As Boolean)
            WriteMemoryByte(add + 1, If(f, 1, 0))
        End Set
    End Property

    Property 登场年份() As Integer
        Get
            Return ReadMemoryInt(add + 12)
        End Get
        Set(ByVal i As Integer)
            WriteMemoryInt(add + 12, i)
        End Set
    End Property

    ''' <summary>
    ''' Slot n of the 144-byte record starts at add1 + n * 32, and the offsets below are relative to
    ''' that start. For example, n = 2 reads the year at add1 + 64.
    ''' </summary>
    Default Property 开始年份(ByVal n As Integer) As Short
        Get
            Return ReadMemoryShort(add1 + n * 32)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add1 + n * 32, s)
        End Set
    End Property

    Property 结束年份(ByVal n As Integer) As Short
        Get
            Return ReadMemoryShort(add1 + 2 + n * 32)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add1 + 2 + n * 32, s)
        End Set
    End Property

    Property 自产(ByVal n As Integer) As Boolean
        Get
            Return ReadMemoryByte(add1 + 4 + n * 32)
        End Get
        Set(ByVal f As Boolean)
            WriteMemoryByte(add1 + 4 + n * 32, If(f, 1, 0))
        End Set
    End Property

    Property 产品(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add1 + 5 + n * 32)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add1 + 5 + n * 32, b)
        End Set
    End Property

    ''' <summary>
    ''' A four-byte float at slot offsets 6 to 9, directly after the one-byte 产品.
    ''' </summary>
    Property 供给(ByVal n As Integer) As Single
        Get
            Return ReadMemorySingle(add1 + 6 + n * 32)
        End Get
        Set(ByVal f As Single)
            WriteMemorySingle(add1 + 6 + n * 32, f)
        End Set
    End Property

    Property 原料Ⅰ(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add1 + 10 + n * 32)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add1 + 10 + n * 32, b)
        End Set
    End Property

    Property 需求Ⅰ(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add1 + 11 + n * 32)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add1 + 11 + n * 32, b)
        End Set
    End Property

    Property 加成Ⅰ(ByVal n As Integer) As Single
        Get
            Return ReadMemorySingle(add1 + 12 + n * 32)
        End Get
        Set(ByVal f As Single)
            WriteMemorySingle(add1 + 12 + n * 32, f)
        End Set
    End Property

    ''' <summary>
    ''' This float starts at slot offset 17, leaving byte 16 between it and 加成Ⅰ (12 to 15) unused by
    ''' any property here.
    ''' </summary>
    Property 不详Ⅰ(ByVal n As Integer) As Single
        Get
            Return ReadMemorySingle(add1 + 17 + n * 32)
        End Get
        Set(ByVal f As Single)
            WriteMemorySingle(add1 + 17 + n * 32, f)
        End Set
    End Property

    Property 原料Ⅱ(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add1 + 21 + n * 32)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add1 + 21 + n * 32, b)
        End Set
    End Property

    Property 需求Ⅱ(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add1 + 22 + n * 32)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add1 + 22 + n * 32, b)
        End Set
    End Property

    Property 加成Ⅱ(ByVal n As Integer) As Single
        Get
            Return ReadMemorySingle(add1 + 23 + n * 32)
        End Get
        Set(ByVal f As Single)
            WriteMemorySingle(add1 + 23 + n * 32, f)
        End Set
    End Property

    ''' <summary>
    ''' This float covers slot offsets 28 to 31, ending exactly at the 32-byte slot boundary, so n =
    ''' 3 reaches the last of the 128 bytes that the load routines copy.
    ''' </summary>
    Property 不详Ⅱ(ByVal n As Integer) As Single
        Get
            Return ReadMemorySingle(add1 + 28 + n * 32)
        End Get
        Set(ByVal f As Single)
            WriteMemorySingle(add1 + 28 + n * 32, f)
        End Set
    End Property
End Class
