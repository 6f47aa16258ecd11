''' <summary>
''' Each instance stands for one record of the industry-building table and stores only that record's
''' address, so every property below reads or writes live memory at a fixed offset from it and
''' nothing is cached between calls.
''' </summary>
Class c产业建筑
    Dim add As Integer

    ''' <summary>
    ''' Returns the address of entry i of i产业建筑, so ReadAll must have filled the array first, and i
    ''' must lie within it.
    ''' </summary>
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i产业建筑(i).add
        End Get
    End Property

    Public Shared Sub ReadAll()
        With i基本
            ' The array is cleared before the count check, so when 产业建筑总数 is 0 or 1 ReadAll leaves
            ' i产业建筑 as Nothing, and any later indexing, including addr, fails.
            i产业建筑 = Nothing

            If .产业建筑总数 <= 1 Then Exit Sub

            ReDim i产业建筑(.产业建筑总数 - 1)

            For i = 0 To UBound(i产业建筑)
                i产业建筑(i) = New c产业建筑(i)
            Next
        End With
    End Sub

    Sub New(ByVal i As Integer)
        With i基本
            ' Records are laid out back to back: with 产业建筑字节数 = 160 and i = 3, add is 产业建筑基址 +
            ' 480.
            add = .产业建筑基址 + .产业建筑字节数 * i
        End With
    End Sub

    Property 坐落地() As Short
        Get
            Return ReadMemoryShort(add + 2)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 2, s)
        End Set
    End Property

    Property 供需组合最后一个非车站产业建筑() As Short
        Get
            Return ReadMemoryShort(add + 4)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 4, s)
        End Set
    End Property

    Property 产业建筑() As Byte
        Get
            Return ReadMemoryByte(add + 6)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 6, b)
        End Set
    End Property

    Property 产业() As Byte
        Get
            Return ReadMemoryByte(add + 7)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 7, b)
        End Set
    End Property

    Property 对应车站() As Short
        Get
            Return ReadMemoryShort(add + 8)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 8, s)
        End Set
    End Property

    Property 坐标() As Point
        Get
            Dim x, y As Short
            ' Both coordinates shift by two bytes per unit of i基本.不详, and y sits eight bytes after
            ' x. For example, with 不详 = 1, x is read at add + 12 and y at add + 20.
            x = ReadMemoryShort(add + 10 + i基本.不详 * 2)
            y = ReadMemoryShort(add + 18 + i基本.不详 * 2)
            Return New Point(x, y)
        End Get
        Set(ByVal p As Point)
            WriteMemoryShort(add + 10 + i基本.不详 * 2, p.X)
            WriteMemoryShort(add + 18 + i基本.不详 * 2, p.Y)
        End Set
    End Property

    Property 供需组合() As Integer
        Get
            ' A four-byte value that starts at an odd offset, spanning bytes 47 to 50 of the
            ' record.
            Return ReadMemoryInt(add + 47)
        End Get
        Set(ByVal i As Integer)
            WriteMemoryInt(add + 47, i)
        End Set
    End Property

    Property 去年赢利() As Short
        Get
            Return ReadMemoryShort(add + 54)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 54, s)
        End Set
    End Property

    Property 出现年份() As Short
        Get
            Return ReadMemoryShort(add + 60)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 60, s)
        End Set
    End Property

    Property 赢利能力() As Short
        Get
            Return ReadMemoryShort(add + 75)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 75, s)
        End Set
    End Property

    Property 废弃() As Boolean
        Get
            ' Any nonzero byte reads as True, and the setter always stores exactly 1 or 0.
            Return ReadMemoryByte(add + 79)
        End Get
        Set(ByVal f As Boolean)
            WriteMemoryByte(add + 79, If(f, 1, 0))
        End Set
    End Property

    Default Property 销量(ByVal n As Integer) As Byte
        Get
            ' Element n is one byte at offset 99 + n. Only n from 0 to 3 stays before 产量, because
            ' n = 4 reaches offset 103, which is 产量(0).
            Return ReadMemoryByte(add + 99 + n)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 99 + n, b)
        End Set
    End Property

    Property 产量(ByVal n As Integer) As Byte
        Get
            Return ReadMemoryByte(add + 103 + n)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 103 + n, b)
        End Set
    End Property

    Property 库存(ByVal n As Integer) As Short
        Get
            ' Two bytes per element starting at offset 139. With n = 6 the element reaches offset
            ' 151, the same bytes as 拥有者.
            Return ReadMemoryShort(add + 139 + n * 2)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 139 + n * 2, s)
        End Set
    End Property

    Property 拥有者() As Short
        Get
            Return ReadMemoryShort(add + 151)
        End Get
        Set(ByVal s As Short)
            WriteMemoryShort(add + 151, s)
        End Set
    End Property

    Property 投资额() As Integer
        Get
            Return ReadMemoryInt(add + 153)
        End Get
        Set(ByVal i As Integer)
            WriteMemoryInt(add + 153, i)
        End Set
    End Property
End Class
