Imports System.IO

''' <summary>
''' Each c董事长 addresses one fixed 35-byte (&amp;H23) slot in the game's table at ba. No field stores
''' a value, so every property reads or writes game memory through mWin32 at add plus a fixed
''' offset, and edits take effect immediately.
''' </summary>
Class c董事长
  Private Const ba As Integer = &H560131
  Private Const length As Integer = &H23
  Private Const exeba As Integer = &H15E731


  Sub New(ByVal i As Integer)
    ' Record i starts length bytes after record i-1; for example, i = 2 gives &H560131 + 2*&H23 =
    ' &H560177.
    add = ba + length * i
  End Sub


  Shared Sub ReadAll()
    ' Fills every slot of the i董事长 array, which must already be sized. Its length is also the
    ' record count that GetAllFromExe and SetAllToCfg use to size their copies.
    For j As Integer = 0 To UBound(i董事长)
      i董事长(j) = New c董事长(j)
    Next
  End Sub


  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      ' ReadAll must have run first, otherwise the element is Nothing and the access throws a
      ' NullReferenceException.
      Return i董事长(i).add
    End Get
  End Property

  Shared Sub GetAllFromCfg()
    ' The file's bytes are written unchanged from ba, so the file's length, not the array's,
    ' decides how much memory is overwritten. It has to be a file saved by SetAllToCfg for the
    ' same record count.
    Dim a() As Byte = File.ReadAllBytes(cfg董事长)
    mWin32.WriteMemoryByteArray(ba, a)
  End Sub

  Shared Sub GetAllFromExe()
    ' Only selectedver 0 has program-file offsets here; any other value leaves memory untouched.
    Select Case selectedver
      Case 0
        Dim fs As New FileStream(gamepath, FileMode.Open, FileAccess.Read)
        Dim [sbyte]() As Byte
        fs.Position = exeba
        ' Reads exactly length times the record count, the same span SetAllToCfg saves; for
        ' example, 10 entries take 350 bytes.
        ReDim [sbyte](length * i董事长.Length - 1)
        fs.Read([sbyte], 0, [sbyte].Length)
        mWin32.WriteMemoryByteArray(ba, [sbyte])
        fs.Close()

      Case Else
    End Select
  End Sub

  Shared Sub SetAllToCfg()
    ' Saves the whole table in record order as one raw block, so GetAllFromCfg can write it back
    ' with a single call.
    Dim a() As Byte = mWin32.ReadMemoryByteArray(ba, length * i董事长.Length)
    File.WriteAllBytes(cfg董事长, a)
  End Sub


  ''' <summary>
  ''' Start of this record in game memory, fixed when the object is built.
  ''' </summary>
  Private add As Integer

  ''' <summary>
  ''' Record layout: bytes at 0 and 1, seven 4-byte integers from offset 2 through &amp;H1D, then
  ''' two 2-byte ids at &amp;H1E and &amp;H20.
  ''' </summary>
  Property 肖像() As Byte
    Get
      Return mWin32.ReadMemoryByte(add)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add, v)
    End Set
  End Property

  Property 默认地图() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + 1)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + 1, v)
    End Set
  End Property

  Property 开设公司() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 2)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + 2, a)
    End Set
  End Property

  Property 买空股票() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 6)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + 6, a)
    End Set
  End Property

  Property 卖空股票() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 10)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + 10, a)
    End Set
  End Property

  Property 战略持股() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 14)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + 14, a)
    End Set
  End Property

  Property 发行债券() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 18)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + 18, a)
    End Set
  End Property

  Property 扩张版图() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H16)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + &H16, a)
    End Set
  End Property

  Property 投资产业() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H1A)
    End Get
    Set(ByVal a As Integer)
      mWin32.WriteMemoryInt(add + &H1A, a)
    End Set
  End Property

  ReadOnly Property 姓名() As Integer
    Get
      ' The short at &H1E indexes a table of 4-byte entries at &HBB0E58, and the property returns
      ' that entry's integer rather than text. id*4 is computed as Integer, so id 3 reads
      ' &HBB0E64.
      Dim id As Short = mWin32.ReadMemoryShort(add + &H1E)
      Return mWin32.ReadMemoryInt(&HBB0E58 + id * 4)
    End Get
  End Property

  ''' <summary>
  ''' Same lookup as 姓名, using the id stored at &amp;H20.
  ''' </summary>
  ReadOnly Property 描述() As Integer
    Get
      Dim id As Short = mWin32.ReadMemoryShort(add + &H20)
      Return mWin32.ReadMemoryInt(&HBB0E58 + id * 4)
    End Get
  End Property
End Class

''' <summary>
''' c货物 uses 33-byte (&amp;H21) records and keeps its index in id, because 名称 looks up an array
''' outside the record.
''' </summary>
Class c货物
  Private Const ba As Integer = &H54E718
  Private Const length As Integer = &H21
  Private Const exeba As Integer = &H14CD18


  Sub New(ByVal i As Integer)
    id = i
    add = ba + length * i
  End Sub


  Shared Sub ReadAll()
    For j As Integer = 0 To UBound(i货物)
      i货物(j) = New c货物(j)
    Next
  End Sub


  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i货物(i).add
    End Get
  End Property


  Shared Sub GetAllFromCfg()
    Dim a() As Byte = File.ReadAllBytes(cfg货物)
    mWin32.WriteMemoryByteArray(ba, a)
  End Sub


  Shared Sub GetAllFromExe()
    Select Case selectedver
      Case 0
        Dim fs As New FileStream(gamepath, FileMode.Open, FileAccess.Read)
        Dim [sbyte]() As Byte
        fs.Position = exeba
        ReDim [sbyte](length * i货物.Length - 1)
        fs.Read([sbyte], 0, [sbyte].Length)
        mWin32.WriteMemoryByteArray(ba, [sbyte])
        fs.Close()

      Case Else
    End Select
  End Sub


  Shared Sub SetAllToCfg()
    Dim a() As Byte = mWin32.ReadMemoryByteArray(ba, length * i货物.Length)
    File.WriteAllBytes(cfg货物, a)
  End Sub


  ''' <summary>
  ''' Dumps all &amp;H21 bytes of record i as decimal numbers, each followed by a tab; for example,
  ''' bytes 5, 0, 200 give "5&lt;tab&gt;0&lt;tab&gt;200&lt;tab&gt;". It goes through addr, so
  ''' ReadAll must have run.
  ''' </summary>
  Shared ReadOnly Property ByteArray(ByVal i As Integer) As String
    Get
      Dim s As String = ""
      For k As Integer = 0 To 32
        Dim b As Byte = mWin32.ReadMemoryByte(addr(i) + k)
        s &= b & vbTab
      Next
      Return s
    End Get
  End Property


  ''' <summary>
  ''' Declared without a type, so it holds an Object.
  ''' </summary>
  Private id
  Private add As Integer

  ''' <summary>
  ''' Reads this cargo's 2-byte id from an array of shorts at &amp;H561538 indexed by id, not from
  ''' the record. It then returns the 4-byte entry for that id in the &amp;HBB0E58 table.
  ''' </summary>
  ReadOnly Property 名称() As Integer
    Get
      Dim sid As Short = mWin32.ReadMemoryShort(id * 2 + &H561538)
      Return mWin32.ReadMemoryInt(&HBB0E58 + sid * 4)
    End Get
  End Property

  ''' <summary>
  ''' Record layout: byte 0 is not exposed, integers sit at 1 and 5, bytes 9 to &amp;HC are not
  ''' exposed, then a Single at &amp;HD, an integer at &amp;H11, shorts at &amp;H15 and &amp;H17, a
  ''' Single at &amp;H19, and an integer at &amp;H1D that ends exactly at length.
  ''' </summary>
  Property 价值() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 1)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + 1, v)
    End Set
  End Property

  Property 交付时限() As Integer        '游戏内一定是30
    Get
      Return mWin32.ReadMemoryInt(add + &H5)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H5, v)
    End Set
  End Property

  Property 运输损耗() As Single
    Get
      Return mWin32.ReadMemorySingle(add + &HD)
    End Get
    Set(ByVal v As Single)
      mWin32.WriteMemorySingle(add + &HD, v)
    End Set
  End Property

  Property 登场年份() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H11)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H11, v)
    End Set
  End Property

  Property 城镇拒收年份() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H15)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H15, v)
    End Set
  End Property

  Property 城市拒收年份() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H17)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H17, v)
    End Set
  End Property

  Property 每住宅需求() As Single
    Get
      Return mWin32.ReadMemorySingle(add + &H19)
    End Get
    Set(ByVal v As Single)
      mWin32.WriteMemorySingle(add + &H19, v)
    End Set
  End Property

  Property 储存设施() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H1D)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H1D, v)
    End Set
  End Property
End Class

''' <summary>
''' Base, stride and count all come from i基本, and add is fixed at construction. ReadAll has to be
''' run again whenever those i基本 values change.
''' </summary>
Class c资源
  Sub New(ByVal i As Integer)
    With i基本
      add = .资源基址 + .资源字节数 * i
    End With
  End Sub


  Shared Sub ReadAll()
    With i基本
      i资源 = Nothing
      ' A count of 0 or 1 leaves i资源 as Nothing, so callers of addr and the properties must check
      ' for Nothing first.
      If .资源总数 > 1 Then
        ReDim i资源(.资源总数 - 1)
        For j As Integer = 0 To UBound(i资源)
          i资源(j) = New c资源(j)
        Next
      End If
    End With
  End Sub

  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i资源(i).add
    End Get
  End Property

  Private add As Integer


  ''' <summary>
  ''' Record layout: a byte at 0, shorts at 1, 3 and 5, and a short at &amp;H11; the bytes in
  ''' between are not exposed.
  ''' </summary>
  Property 货物() As Byte
    Get
      Return mWin32.ReadMemoryByte(add)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add, v)
    End Set
  End Property

  Property 供货地() As Short
    Get
      Return mWin32.ReadMemoryShort(add + 1)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + 1, v)
    End Set
  End Property

  Property 装货车站() As Short
    Get
      Return mWin32.ReadMemoryShort(add + 3)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + 3, v)
    End Set
  End Property

  Property 装货车厢() As Short
    Get
      Return mWin32.ReadMemoryShort(add + 5)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + 5, v)
    End Set
  End Property

  Property 寄存车站() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H11)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H11, v)
    End Set
  End Property
End Class

''' <summary>
''' A c路线 is a 14-byte (&amp;HE) entry in a list whose start address the caller passes in. It has no
''' table, count or ReadAll of its own.
''' </summary>
Class c路线
  Sub New(ByVal addr As Integer, ByVal i As Integer)
    ' Entry i begins at addr + 14*i; for example, i = 3 gives addr + &H2A.
    add = addr + &HE * i
  End Sub


  Private add As Integer


  Property 目的站() As Short
    Get
      Return mWin32.ReadMemoryShort(add)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add, v)
    End Set
  End Property

  Property 货物数() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + 2)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + 2, v)
    End Set
  End Property

  ''' <summary>
  ''' Returns bits 4 and 5 of the byte at offset 3, masking off bits 6 and 7 before shifting. For
  ''' example, a byte of &amp;H95 gives (&amp;H95 And &amp;H3F) &gt;&gt; 4 = 1.
  ''' </summary>
  Property 旗() As Byte                 '0~3 表示路线1~4 4~F表示无路线 
    Get
      Dim a As Byte = mWin32.ReadMemoryByte(add + 3)
      Return (a And (Not &HC0)) >> 4
    End Get
    Set(ByVal v As Byte)
      ' Only bits 4 and 5 are cleared before v << 4 is added, so v must be 0 to 3. Larger values
      ' spill into bits 6 and 7, which 灯 reads.
      Dim a As Integer = mWin32.ReadMemoryByte(add + 3)
      a = a And (Not &H30)
      mWin32.WriteMemoryByte(add + 3, a + (v << 4))
    End Set
  End Property

  ''' <summary>
  ''' The getter returns the top two bits of the same byte at offset 3 that 旗 uses, so it yields 0
  ''' to 3.
  ''' </summary>
  Property 灯() As Byte
    '16进制00~3F 低位到高位分别代表一个站台的灯,0灭，1亮
    Get
      Dim a As Byte = mWin32.ReadMemoryByte(add + 3)
      Return a >> 6
    End Get
    Set(ByVal v As Byte)
      ' Clears bits 6 and 7, keeps bits 0 to 5, and adds v << 6; for example, a byte of &H15 with
      ' v = 2 becomes &H95.
      Dim a As Integer = mWin32.ReadMemoryByte(add + 3)
      a = a And (Not &HC0)
      mWin32.WriteMemoryByte(add + 3, a + (v << 6))
    End Set
  End Property


  ''' <summary>
  ''' Cargo slots start at offset 4, so with the 14-byte stride n runs 0 to 9 before it reaches the
  ''' next entry. Values are read as signed bytes.
  ''' </summary>
  Default Property 货物(ByVal n As Integer) As SByte
    Get
      Return mWin32.ReadMemorySByte(add + 4 + n)
    End Get
    Set(ByVal v As SByte)
      mWin32.WriteMemoryByte(add + 4 + n, v)
    End Set
  End Property
End Class

''' <summary>
''' Records are addressed from i基本 the same way as c资源. id is Friend so that code outside the class
''' can read the record's index.
''' </summary>
Class c车厢
  Sub New(ByVal i As Integer)
    With i基本
      id = i
      add = .车厢基址 + .车厢字节数 * i
    End With
  End Sub


  Shared Sub ReadAll()
    With i基本
      i车厢 = Nothing
      ' As in c资源, a count of 0 or 1 leaves i车厢 as Nothing.
      If .车厢总数 > 1 Then
        ReDim i车厢(.车厢总数 - 1)
        For j As Integer = 0 To UBound(i车厢)
          i车厢(j) = New c车厢(j)
        Next
      End If
    End With
  End Sub

  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i车厢(i).add
    End Get
  End Property


  Private add As Integer
  Friend id As Integer


  Property 上一车厢() As Short
    Get
      Return mWin32.ReadMemoryShort(add)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add, v)
    End Set
  End Property

  Property 下一车厢() As Short
    Get
      Return mWin32.ReadMemoryShort(add + 2)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + 2, v)
    End Set
  End Property

  Property 火车() As Short
    Get
      Return mWin32.ReadMemoryShort(add + 4)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + 4, v)
    End Set
  End Property

  Property 车厢() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + 8)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + 8, v)
    End Set
  End Property

  ''' <summary>
  ''' Stored as two shorts at 9 and &amp;HB. Point carries Integers, so the setter narrows X and Y
  ''' to Short, and each must lie between -32768 and 32767.
  ''' </summary>
  Property 坐标() As Point
    Get
      Dim x As Short = mWin32.ReadMemoryShort(add + 9)
      Dim y As Short = mWin32.ReadMemoryShort(add + &HB)
      Return New Point(x, y)
    End Get
    Set(ByVal v As Point)
      mWin32.WriteMemoryShort(add + 9, v.X)
      mWin32.WriteMemoryShort(add + &HB, v.Y)
    End Set
  End Property

  ''' <summary>
  ''' Same pair layout as 坐标, at &amp;HD and &amp;HF, with the same Short range on writes.
  ''' </summary>
  Property 起点坐标() As Point        '刚过站时的坐标 难道是为了加速？
    Get
      Dim x As Short = mWin32.ReadMemoryShort(add + &HD)
      Dim y As Short = mWin32.ReadMemoryShort(add + &HF)
      Return New Point(x, y)
    End Get
    Set(ByVal v As Point)
      mWin32.WriteMemoryShort(add + &HD, v.X)
      mWin32.WriteMemoryShort(add + &HF, v.Y)
    End Set
  End Property

  Property 移动格数() As Short     '初值是1 地图上每个格 4个单位
    Get
      Return mWin32.ReadMemoryShort(add + &H11)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H11, v)
    End Set
  End Property

  Property 方向() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H23)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H23, v)
    End Set
  End Property

  ''' <summary>
  ''' Any nonzero byte at &amp;H2A reads as True, and the setter writes exactly 1 or 0.
  ''' </summary>
  Property 可见() As Boolean
    Get
      Dim a As Byte = mWin32.ReadMemoryByte(add + &H2A)
      Return a <> 0
    End Get
    Set(ByVal v As Boolean)
      Dim a As Integer = 0
      If v Then a = 1
      mWin32.WriteMemoryByte(add + &H2A, a)
    End Set
  End Property

  Property 资源() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H2D)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H2D, v)
    End Set
  End Property
End Class

''' <summary>
''' Uses 57-byte (&amp;H39) records at ba. Both load paths write each record in slices rather than
''' one block, so some offsets in memory are never replaced by loaded data.
''' </summary>
Class c车厢类型
  Private Const ba As Integer = &H54C020
  Private Const length As Integer = &H39
  Private Const exeba As Integer = &H14A620

  Sub New(ByVal i As Integer)
    add = ba + length * i
  End Sub

  Shared Sub ReadAll()
    For j As Integer = 0 To UBound(i车厢类型)
      i车厢类型(j) = New c车厢类型(j)
    Next

  End Sub


  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i车厢类型(i).add
    End Get
  End Property

  ''' <summary>
  ''' For each record, three slices are copied to the same offsets in memory: 12 bytes at 0, 18
  ''' bytes at &amp;H10, and 19 bytes at &amp;H26, which reach the record end at &amp;H39. Bytes
  ''' &amp;HC to &amp;HF (贴图地址) and &amp;H22 to &amp;H25 keep their in-memory values.
  ''' </summary>
  Shared Sub GetAllFromCfg()
    Dim a() As Byte = File.ReadAllBytes(cfg车厢)
    Dim b() As Byte
    For j As Integer = 0 To UBound(i车厢类型)
      ReDim b(11)
      Array.Copy(a, length * j, b, 0, b.Length)
      mWin32.WriteMemoryByteArray(ba + length * j, b)

      ReDim b(17)
      Array.Copy(a, &H10 + length * j, b, 0, b.Length)
      ' &H54C030 and &H54C046 equal ba + &H10 and ba + &H26, so each slice lands at the same
      ' offset inside record j that it had in the file.
      mWin32.WriteMemoryByteArray(&H54C030 + length * j, b)

      ReDim b(18)
      Array.Copy(a, &H26 + length * j, b, 0, b.Length)
      mWin32.WriteMemoryByteArray(&H54C046 + length * j, b)

      ' This runs after the slices are written, so 类型, 机车 and both years are the values just
      ' loaded. For 类型 0 the years are also copied onto the i机车 entry indexed by 机车.
      With i车厢类型(j)
        If .类型 = 0 Then
          i机车(.机车).登场年份 = .登场年份
          i机车(.机车).淘汰年份 = .淘汰年份
        End If
      End With
    Next
  End Sub

  ''' <summary>
  ''' Uses the same slices as GetAllFromCfg, but the &amp;H10 slice is split so that the 4 bytes at
  ''' &amp;H1C can be taken from another place, chosen by 类型.
  ''' </summary>
  Shared Sub GetAllFromExe()
    Select Case selectedver
      Case 0
        Dim fs As New FileStream(gamepath, FileMode.Open, FileAccess.Read)
        Dim [sbyte]() As Byte
        fs.Position = exeba
        ReDim [sbyte](length * i车厢类型.Length - 1)
        fs.Read([sbyte], 0, [sbyte].Length)
        Dim b() As Byte
        For j As Integer = 0 To UBound(i车厢类型)
          ReDim b(11)
          Array.Copy([sbyte], length * j, b, 0, b.Length)
          mWin32.WriteMemoryByteArray(ba + length * j, b)

          ReDim b(11)
          Array.Copy([sbyte], &H10 + length * j, b, 0, b.Length)
          mWin32.WriteMemoryByteArray(&H54C030 + length * j, b)

          ReDim b(3)
          ' 类型 and 机车 are read from memory before this iteration writes the &H26 slice that holds
          ' them, so the choice follows the old in-memory values, not the program file's. For 类型 0
          ' or 1, the 4 bytes come from a program-file table with &H3A bytes per entry, indexed by
          ' 机车.
          If i车厢类型(j).类型 < 2 Then
            Dim id As Byte = i车厢类型(j).机车
            ' &H149729 sits &H401A00 below &H54B129, the same gap as between exeba and ba. Only 类型
            ' 0 writes the bytes into that in-memory table.
            fs.Position = &H149729 + &H3A * id
            fs.Read(b, 0, b.Length)
            If i车厢类型(j).类型 = 0 Then
              mWin32.WriteMemoryByteArray(&H54B129 + &H3A * id, b)
            End If
          Else
            Array.Copy([sbyte], &H1C + length * j, b, 0, b.Length)
          End If
          ' In every case the 4 bytes land at offset &H1C of record j, where 登场年份 and 淘汰年份 are
          ' stored; for example, 类型 3 takes the table's own bytes at &H1C.
          mWin32.WriteMemoryByteArray(&H54C03C + length * j, b)

          ReDim b(1)
          Array.Copy([sbyte], &H20 + length * j, b, 0, b.Length)
          mWin32.WriteMemoryByteArray(&H54C040 + length * j, b)

          ReDim b(18)
          Array.Copy([sbyte], &H26 + length * j, b, 0, b.Length)
          mWin32.WriteMemoryByteArray(&H54C046 + length * j, b)
        Next
        fs.Close()

      Case Else

    End Select
  End Sub


  ''' <summary>
  ''' Saves all 57 bytes of each record, including &amp;HC to &amp;HF and &amp;H22 to &amp;H25,
  ''' which GetAllFromCfg does not write back.
  ''' </summary>
  Shared Sub SetAllToCfg()
    Dim a() As Byte = mWin32.ReadMemoryByteArray(ba, length * i车厢类型.Length)
    File.WriteAllBytes(cfg车厢, a)
  End Sub


  ''' <summary>
  ''' Same dump as c货物.ByteArray, covering all 57 bytes of the record.
  ''' </summary>
  Shared ReadOnly Property ByteArray(ByVal i As Integer) As String
    Get
      Dim s As String = ""
      For k As Integer = 0 To 56
        Dim b As Byte = mWin32.ReadMemoryByte(addr(i) + k)
        s &= b & vbTab
      Next
      Return s
    End Get
  End Property


  Private add As Integer

  ''' <summary>
  ''' When 类型 is below 2, the name comes from 机车名 indexed by 机车; otherwise it comes from 货物名 indexed
  ''' by 货物. GetAllFromExe uses the same split.
  ''' </summary>
  ReadOnly Property 名称() As String
    Get
      If 类型 < 2 Then
        Return 机车名(机车)
      Else
        Return 货物名(货物)
      End If
    End Get
  End Property

  ''' <summary>
  ''' A 4-byte value at &amp;HC that neither load path overwrites, so edits to it survive loading.
  ''' </summary>
  Property 贴图地址() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &HC)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &HC, v)
    End Set
  End Property

  Property 空重() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H18)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H18, v)
    End Set
  End Property

  Property 载货重量() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H1A)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H1A, v)
    End Set
  End Property

  Property 登场年份() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H1C)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H1C, v)
    End Set
  End Property

  Property 淘汰年份() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H1E)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H1E, v)
    End Set
  End Property
  Property 图标() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H27)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H27, v)
    End Set
  End Property

  Property 类型() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H2E)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H2E, v)
    End Set
  End Property

  Property 机车() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H2F)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H2F, v)
    End Set
  End Property

  Property 货物() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H30)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H30, v)
    End Set
  End Property
End Class

''' <summary>
''' Records are addressed from i基本 like c资源. Properties reach offset &amp;H4BB, so 车站字节数 must be
''' larger than that or records would overlap.
''' </summary>
Class c车站
  Sub New(ByVal i As Integer)
    With i基本
      add = .车站基址 + .车站字节数 * i
    End With
  End Sub

  Shared Sub ReadAll()
    With i基本
      i车站 = Nothing
      ' A count of 0 or 1 leaves i车站 as Nothing.
      If .车站总数 > 1 Then
        ReDim i车站(.车站总数 - 1)
        For j As Integer = 0 To UBound(i车站)
          i车站(j) = New c车站(j)
        Next
      End If
    End With
  End Sub

  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i车站(i).add
    End Get
  End Property


  Private add As Integer

  Property 产业建筑() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 4)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + 4, v)
    End Set
  End Property

  Property 尺寸() As Byte
    Get
      Return mWin32.ReadMemoryByte(add + 8)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + 8, v)
    End Set
  End Property

  ''' <summary>
  ''' Unlike c车厢, the coordinates here are two 4-byte integers at &amp;HA and &amp;HE.
  ''' </summary>
  Property 中心坐标() As Point
    Get
      Dim x As Integer = mWin32.ReadMemoryInt(add + &HA)
      Dim y As Integer = mWin32.ReadMemoryInt(add + &HE)
      Return New Point(x, y)
    End Get
    Set(ByVal v As Point)
      mWin32.WriteMemoryInt(add + &HA, v.X)
      mWin32.WriteMemoryInt(add + &HE, v.Y)
    End Set
  End Property

  ''' <summary>
  ''' Text begins at offset 26 (&amp;H1A) and 所属公司 begins at &amp;H39, 31 bytes later. The encoded
  ''' bytes must fit in that span, and 汉字编码 is asked for 30.
  ''' </summary>
  Property 名称() As String
    Get
      Return 汉字(add + 26)
    End Get
    Set(ByVal v As String)
      Dim a() As Byte = 汉字编码(v, 30)
      mWin32.WriteMemoryByteArray(add + 26, a)
    End Set
  End Property

  Property 所属公司() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H39)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H39, v)
    End Set
  End Property

  ''' <summary>
  ''' Flag n is bit n Mod 8 of the byte at &amp;H49 + n \ 8; for example, n = 13 uses bit 5 of the
  ''' byte at &amp;H4A. The setter reads that byte first so the other seven flags in it are kept.
  ''' </summary>
  Default Property 设施(ByVal n As Integer) As Boolean  'n :0~8*4+7
    Get
      Dim v As Byte = mWin32.ReadMemoryByte(add + &H49 + n \ 8)
      Return Bit(v, n Mod 8)
    End Get
    Set(ByVal vet As Boolean)
      Dim v As Byte = mWin32.ReadMemoryByte(add + &H49 + n \ 8)
      v = BitSet(v, n Mod 8, vet)
      mWin32.WriteMemoryByte(add + &H49 + n \ 8, v)
    End Set
  End Property

  Property 连接城市() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H53)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H53, v)
    End Set
  End Property

  Property 出货收入() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H59)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H59, v)
    End Set
  End Property

  Property 进货收入() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &H5D)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &H5D, v)
    End Set
  End Property

  ''' <summary>
  ''' Entry n is the short at &amp;H61 + 2n. The next array starts at &amp;HB9, 88 bytes later,
  ''' which leaves room for 44 entries.
  ''' </summary>
  Property 当前供给(ByVal n As Integer) As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H61 + n * 2)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H61 + n * 2, v)
    End Set
  End Property

  ''' <summary>
  ''' Entry n is the Single at &amp;HB9 + 4n, and the 176 bytes up to &amp;H169 hold 44 of them,
  ''' matching 当前供给.
  ''' </summary>
  Property 年度供给(ByVal n As Integer) As Single
    Get
      Return mWin32.ReadMemorySingle(add + &HB9 + n * 4)
    End Get
    Set(ByVal v As Single)
      mWin32.WriteMemorySingle(add + &HB9 + n * 4, v)
    End Set
  End Property

  ''' <summary>
  ''' One byte per entry from &amp;H169, with 44 bytes before 需求 begins at &amp;H195.
  ''' </summary>
  Property 供给(ByVal n As Integer) As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H169 + n)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H169 + n, v)
    End Set
  End Property

  ''' <summary>
  ''' Uses one whole byte per n, not one bit. Any nonzero byte reads as True, and the setter writes
  ''' 1 or 0.
  ''' </summary>
  Property 需求(ByVal n As Integer) As Boolean  'n:0~2*16+15
    Get
      Dim v As Byte = mWin32.ReadMemoryByte(add + &H195 + n)
      Return v <> 0
    End Get
    Set(ByVal vet As Boolean)
      Dim v As Integer = 0
      If vet Then v = 1
      mWin32.WriteMemoryByte(add + &H195 + n, v)
    End Set
  End Property

  ''' <summary>
  ''' Singles from &amp;H1C1; 当前需求 starts 352 bytes later, which leaves room for 88 entries.
  ''' </summary>
  Property 年度需求(ByVal n As Integer) As Single
    Get
      Return mWin32.ReadMemorySingle(add + &H1C1 + n * 4)
    End Get
    Set(ByVal v As Single)
      mWin32.WriteMemorySingle(add + &H1C1 + n * 4, v)
    End Set
  End Property

  Property 当前需求(ByVal n As Integer) As Byte
    Get
      Return mWin32.ReadMemoryByte(add + &H321 + n)
    End Get
    Set(ByVal v As Byte)
      mWin32.WriteMemoryByte(add + &H321 + n, v)
    End Set
  End Property

  Property 产量() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H4B5)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H4B5, v)
    End Set
  End Property

  Property 出货() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H4B7)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H4B7, v)
    End Set
  End Property

  Property 进货() As Short
    Get
      Return mWin32.ReadMemoryShort(add + &H4B9)
    End Get
    Set(ByVal v As Short)
      mWin32.WriteMemoryShort(add + &H4B9, v)
    End Set
  End Property

  ''' <summary>
  ''' Any positive byte reads as True, and the setter writes 1 or 0.
  ''' </summary>
  Property 到访() As Boolean
    Get
      Dim a As Byte = mWin32.ReadMemoryByte(add + &H4BB)
      Return a > 0
    End Get
    Set(ByVal v As Boolean)
      Dim a As Byte = If(v, 1, 0)
      mWin32.WriteMemoryByte(add + &H4BB, a)
    End Set
  End Property
End Class

''' <summary>
''' Uses fixed 27-byte (&amp;H1B) records that load and save as whole blocks, like c董事长. id is kept
''' because 名称 and 描述 look up arrays outside the record.
''' </summary>
Class c车站设施
  Private Const ba As Integer = &H55E348
  Private Const length As Integer = &H1B
  Private Const exeba As Integer = &H15C948


  Sub New(ByVal i As Integer)
    id = i
    add = ba + length * i
  End Sub


  Shared Sub ReadAll()
    For j As Integer = 0 To UBound(i车站设施)
      i车站设施(j) = New c车站设施(j)
    Next
  End Sub


  Shared ReadOnly Property addr(ByVal i As Integer) As Integer
    Get
      Return i车站设施(i).add
    End Get
  End Property


  Shared Sub GetAllFromCfg()
    Dim a() As Byte = File.ReadAllBytes(cfg车站设施)
    mWin32.WriteMemoryByteArray(ba, a)
  End Sub

  Shared Sub GetAllFromExe()
    Select Case selectedver
      Case 0
        Dim fs As New FileStream(gamepath, FileMode.Open, FileAccess.Read)
        Dim [sbyte]() As Byte
        fs.Position = exeba
        ReDim [sbyte](length * i车站设施.Length - 1)
        fs.Read([sbyte], 0, [sbyte].Length)
        mWin32.WriteMemoryByteArray(ba, [sbyte])
        fs.Close()

      Case Else
    End Select
  End Sub


  Shared Sub SetAllToCfg()
    Dim a() As Byte = mWin32.ReadMemoryByteArray(ba, length * i车站设施.Length)
    File.WriteAllBytes(cfg车站设施, a)
  End Sub


  Private id As Integer
  Private add As Integer

  ''' <summary>
  ''' Reads the facility's 2-byte id from an array of shorts at &amp;H561760 indexed by id; the
  ''' array 描述 uses starts 64 bytes later. It then returns the matching 4-byte entry of the
  ''' &amp;HBB0E58 table.
  ''' </summary>
  ReadOnly Property 名称() As Integer
    Get
      Dim sid As Short = mWin32.ReadMemoryShort(id * 2 + &H561760)
      Return mWin32.ReadMemoryInt(&HBB0E58 + sid * 4)
    End Get
  End Property

  ReadOnly Property 描述() As Integer
    Get
      Dim sid As Short = mWin32.ReadMemoryShort(id * 2 + &H5617A0)
      Return mWin32.ReadMemoryInt(&HBB0E58 + sid * 4)
    End Get
  End Property

  Property 价格() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + 7)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + 7, v)
    End Set
  End Property

  Property 登场年份() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &HB)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &HB, v)
    End Set
  End Property

  Property 淘汰年份() As Integer
    Get
      Return mWin32.ReadMemoryInt(add + &HF)
    End Get
    Set(ByVal v As Integer)
      mWin32.WriteMemoryInt(add + &HF, v)
    End Set
  End Property

  ''' <summary>
  ''' A 4-byte flag at &amp;H13 that reads True when nonzero. The setter writes the whole integer as
  ''' 1 or 0, which clears any other bits stored there.
  ''' </summary>
  Property 登场() As Boolean
    Get
      Dim a As Integer = mWin32.ReadMemoryInt(add + &H13)
      Return a <> 0
    End Get
    Set(ByVal v As Boolean)
      Dim a As Integer = 0
      If v Then a = 1
      mWin32.WriteMemoryInt(add + &H13, a)
    End Set
  End Property
End Class
