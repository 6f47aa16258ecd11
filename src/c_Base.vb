''' <summary>
''' Every member is a live view onto the game's memory and nothing is cached. Each Get reads through
''' mWin32 at a fixed address, or at an address computed from one, and each Set writes straight
''' back, so two reads in a row can differ while the game runs. Indexed properties turn n into an
''' address as base + n * record size with no range check, so the caller must keep n inside the
''' table. Boolean properties treat any nonzero value as True and write exactly 1 or 0.
''' </summary>
Class c基本
    Public ReadOnly Property 地图尺寸() As Size
        Get
            ' Width and height sit in two adjacent 4-byte slots, 5675644 and 5675644 + 4, and are
            ' read separately; the size is read-only here.
            Dim w As Integer = mWin32.ReadMemoryInt(5675644)
            Dim h As Integer = mWin32.ReadMemoryInt(5675648)
            地图尺寸 = New Size(w, h)
        End Get
    End Property
    ''' <summary>
    ''' A single Integer at 5716892; the setter writes whatever it is given, without checking it
    ''' against 玩家数 or any other count.
    ''' </summary>
    Public Property 控制玩家() As Integer
        Get
            Return mWin32.ReadMemoryInt(5716892)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5716892, Value)
        End Set
    End Property
    Public Property 战役难度() As Integer
        Get
            Return mWin32.ReadMemoryInt(5716992)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5716992, Value)
        End Set
    End Property
    ''' <summary>
    ''' Because this is the Default property, an index on the object itself, such as obj(2), reaches
    ''' this per-n byte.
    ''' </summary>
    Default Public Property 战役成绩(ByVal n As Integer) As Byte
        Get
            ' One byte per index starting at 5716996. 当前战役 starts 18 bytes later at 5717014, so
            ' indexes 18 and up land on that field instead.
            Return mWin32.ReadMemoryByte(5716996 + n)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5716996 + n, Value)
        End Set
    End Property
    Public Property 当前战役() As Integer
        Get
            Return mWin32.ReadMemoryInt(5717014)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5717014, Value)
        End Set
    End Property
    Public Property 存档名称() As String
        Get
            Return 汉字(5720652)
        End Get
        Set(ByVal Value As String)
            ' The string goes through 汉字编码 with 30 as its second argument, and the whole returned
            ' array is written starting at the same address that 汉字 reads from in the getter.
            Dim b As Byte() = 汉字编码(Value, 30)
            mWin32.WriteMemoryByteArray(5720652, b)
        End Set
    End Property
    ''' <summary>
    ''' 最小玩家 through 最大电脑 are six consecutive 4-byte Integers from 5720984 to 5721004; the 设定
    ''' versions further down are single bytes at a different address.
    ''' </summary>
    Public Property 最小玩家() As Integer
        Get
            Return mWin32.ReadMemoryInt(5720984)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5720984, Value)
        End Set
    End Property
    Public Property 最大玩家() As Integer
        Get
            Return mWin32.ReadMemoryInt(5720988)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5720988, Value)
        End Set
    End Property
    Public Property 最小真人() As Integer
        Get
            Return mWin32.ReadMemoryInt(5720992)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5720992, Value)
        End Set
    End Property
    Public Property 最大真人() As Integer
        Get
            Return mWin32.ReadMemoryInt(5720996)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5720996, Value)
        End Set
    End Property
    Public Property 最小电脑() As Integer
        Get
            Return mWin32.ReadMemoryInt(5721000)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5721000, Value)
        End Set
    End Property
    Public Property 最大电脑() As Integer
        Get
            Return mWin32.ReadMemoryInt(5721004)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5721004, Value)
        End Set
    End Property
    ''' <summary>
    ''' Player slots form an array of 5-byte records starting at 5721008. Byte 0 is this value and
    ''' bytes 1 to 4 are the 玩家备选, 玩家电脑, 玩家真人 and 玩家可换 flags, so for n = 2 the record spans 5721018
    ''' to 5721022.
    ''' </summary>
    Public Property 玩家原型(ByVal n As Integer) As Byte
        Get
            Return mWin32.ReadMemoryByte(5721008 + n * 5)
        End Get
        Set(ByVal b As Byte)
            mWin32.WriteMemoryByte(5721008 + n * 5, b)
        End Set
    End Property
    Public Property 玩家备选(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5721009 + n * 5)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            ' If(f, 1, 0) yields an Integer that is narrowed to the byte WriteMemoryByte writes,
            ' so True is always stored as 1 even though the getter accepts any nonzero byte.
            mWin32.WriteMemoryByte(5721009 + n * 5, i)
        End Set
    End Property
    Public Property 玩家电脑(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5721010 + n * 5)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5721010 + n * 5, i)
        End Set
    End Property
    Public Property 玩家真人(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5721011 + n * 5)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5721011 + n * 5, i)
        End Set
    End Property
    Public Property 玩家可换(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5721012 + n * 5)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5721012 + n * 5, i)
        End Set
    End Property
    ''' <summary>
    ''' One flag byte per n starting at 5721168, packed with no record padding.
    ''' </summary>
    Public Property 董事长登场(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5721168 + n)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5721168 + n, i)
        End Set
    End Property
    ''' <summary>
    ''' 蒸汽费用, 柴油费用, 电力费用 and 客运 are four consecutive single bytes from 5721213 to 5721216, written
    ''' as raw bytes with no range check.
    ''' </summary>
    Public Property 蒸汽费用() As Byte
        Get
            Return mWin32.ReadMemoryByte(5721213)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5721213, Value)
        End Set
    End Property
    Public Property 柴油费用() As Byte
        Get
            Return mWin32.ReadMemoryByte(5721214)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5721214, Value)
        End Set
    End Property
    Public Property 电力费用() As Byte
        Get
            Return mWin32.ReadMemoryByte(5721215)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5721215, Value)
        End Set
    End Property
    Public Property 客运() As Byte
        Get
            Return mWin32.ReadMemoryByte(5721216)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5721216, Value)
        End Set
    End Property
    ''' <summary>
    ''' There is no setter, so the map name can only be read. It starts at 5721219, and 地图描述 starts
    ''' 31 bytes later.
    ''' </summary>
    Public ReadOnly Property 地图名称() As String
        Get
            Return 汉字(5721219)
        End Get
    End Property
    Public Property 地图描述() As String
        Get
            Return 汉字(5721250)
        End Get
        Set(ByVal Value As String)
            ' Same encoding path as 存档名称, but with 208 as the second argument to 汉字编码.
            Dim b As Byte() = 汉字编码(Value, 208)
            mWin32.WriteMemoryByteArray(5721250, b)
        End Set
    End Property
    ''' <summary>
    ''' The three start-year Integers are packed at 4-byte steps: 5754833, 5754837 and 5754841.
    ''' </summary>
    Public Property 默认开始年份() As Integer
        Get
            Return mWin32.ReadMemoryInt(5754833)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5754833, Value)
        End Set
    End Property
    Public Property 最小开始年份() As Integer
        Get
            Return mWin32.ReadMemoryInt(5754837)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5754837, Value)
        End Set
    End Property
    Public Property 最大开始年份() As Integer
        Get
            Return mWin32.ReadMemoryInt(5754841)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5754841, Value)
        End Set
    End Property
    Public Property 初始经济水平() As Integer
        Get
            Return mWin32.ReadMemoryInt(5755187)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5755187, Value)
        End Set
    End Property
    ''' <summary>
    ''' The flags from 限制供需 to 领土战争 are single bytes at consecutive addresses. The exceptions are
    ''' 年均增长速度, which takes the four bytes from 5755195, the gap before 战役地图 at 5755204, and the
    ''' skipped byte before 固定货物 at 5755206.
    ''' </summary>
    Public Property 限制供需() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755191)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755191, i)
        End Set
    End Property
    Public Property 显示到访过的铁轨() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755192)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755192, i)
        End Set
    End Property
    Public Property 单趟垃圾() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755193)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755193, i)
        End Set
    End Property
    Public Property 限制铺设铁轨() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755194)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755194, i)
        End Set
    End Property
    ''' <summary>
    ''' Read and written as a 4-byte Single, so fractional values round-trip unchanged.
    ''' </summary>
    Public Property 年均增长速度() As Single
        Get
            Return mWin32.ReadMemorySingle(5755195)
        End Get
        Set(ByVal Value As Single)
            mWin32.WriteMemorySingle(5755195, Value)
        End Set
    End Property
    Public Property 战役地图() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755204)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755204, i)
        End Set
    End Property
    Public Property 固定货物() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755206)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755206, i)
        End Set
    End Property
    Public Property 慢速() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755207)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755207, i)
        End Set
    End Property
    Public Property 没有钱() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755208)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755208, i)
        End Set
    End Property
    Public Property 边界上无海关() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755209)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755209, i)
        End Set
    End Property
    Public Property 领土战争() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755210)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755210, i)
        End Set
    End Property
    ''' <summary>
    ''' Industry settings are 9-byte records from 5755355: a flag byte at +0, the 产业权数 Integer at +1
    ''' and the 产业密度 Integer at +5. For n = 3 these are 5755382, 5755383 and 5755387.
    ''' </summary>
    Public Property 产业禁用(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755355 + n * 9)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755355 + n * 9, i)
        End Set
    End Property
    Public Property 产业权数(ByVal n As Integer) As Integer
        Get
            Return mWin32.ReadMemoryInt(5755356 + n * 9)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(5755356 + n * 9, i)
        End Set
    End Property
    Public Property 产业密度(ByVal n As Integer) As Integer
        Get
            Return mWin32.ReadMemoryInt(5755360 + n * 9)
        End Get
        Set(ByVal i As Integer)
            mWin32.WriteMemoryInt(5755360 + n * 9, i)
        End Set
    End Property
    ' 产业 0石油炼厂 1森林 2矿山 3钢铁厂 4产油处 5渔场 6农场 7发电厂
    Public Property 偏移天数() As Integer
        Get
            Return mWin32.ReadMemoryInt(5755832)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5755832, Value)
        End Set
    End Property
    ''' <summary>
    ''' 地铁, 铁路扩张 and 红利支出股票回购 are consecutive bytes at 5755836 to 5755838, right after the 偏移天数
    ''' Integer at 5755832.
    ''' </summary>
    Public Property 地铁() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5755836)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5755836, i)
        End Set
    End Property
    Public Property 铁路扩张() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755837)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755837, Value)
        End Set
    End Property
    Public Property 红利支出股票回购() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755838)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755838, Value)
        End Set
    End Property
    ''' <summary>
    ''' The minute count is kept in two Integer slots, 5755908 and 5755924. The setter writes the
    ''' same value to both, but the getter reads only the first.
    ''' </summary>
    Public Property 当前时间() As Integer
        Get
            Return mWin32.ReadMemoryInt(5755908)
        End Get
        Set(ByVal Value As Integer) ' 即使已经暂停，设置后，暂停菜单中日期也不变
            mWin32.WriteMemoryInt(5755908, Value)
            mWin32.WriteMemoryInt(5755924, Value)
        End Set
    End Property
    ''' <summary>
    ''' The date fields exist twice. The first copy is the Short year at 5755912 followed by the
    ''' month, day, hour and minute bytes at 5755914 to 5755917; a second copy with the same layout
    ''' starts six bytes later and runs from 5755918 to 5755923. Each getter reads the first copy
    ''' only.
    ''' </summary>
    Public Property 当前年份() As Short
        Get
            Return mWin32.ReadMemoryShort(5755912)
        End Get
        Set(ByVal Value As Short)
            ' Both copies of the year are written before the total is recomputed, so after the
            ' setter the two copies and the minute count agree.
            mWin32.WriteMemoryShort(5755912, Value)
            mWin32.WriteMemoryShort(5755918, Value)
            ' Rebuilds the total from the new year and the other fields as they are in memory. A
            ' year here is 12 months of 28 days, which is 483840 minutes. For year 1850, month 3,
            ' day 5, 06:30 the total is 1850 * 483840 + 2 * 40320 + 4 * 1440 + 6 * 60 + 30 =
            ' 895190790. From year 4439 up, the year term alone exceeds the Integer maximum.
            Dim n As Integer = Value * 12 * 28 * 24 * 60 + (当前月 - 1) * 28 * 24 * 60 + (当前日 - 1) * 24 * 60 + 当前时 * 60 + 当前分
            当前时间 = n
        End Set
    End Property
    Public Property 当前月() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755914)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755914, Value)
            mWin32.WriteMemoryByte(5755920, Value)
            ' Same formula with the new month in place of 当前月. Month and day are treated as
            ' 1-based, hence the minus one, while hour and minute count from 0; month 1 adds
            ' nothing, and month 0 would subtract 40320.
            Dim n As Integer = 当前年份 * 12 * 28 * 24 * 60 + (Value - 1) * 28 * 24 * 60 + (当前日 - 1) * 24 * 60 + 当前时 * 60 + 当前分
            当前时间 = n
        End Set
    End Property
    Public Property 当前日() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755915)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755915, Value)
            mWin32.WriteMemoryByte(5755921, Value)
            ' Day 1 adds nothing and each later day adds 1440, so day 28 adds 38880. The formula
            ' does not reject day or month values outside 1 to 28 or 1 to 12.
            Dim n As Integer = 当前年份 * 12 * 28 * 24 * 60 + (当前月 - 1) * 28 * 24 * 60 + (Value - 1) * 24 * 60 + 当前时 * 60 + 当前分
            当前时间 = n
        End Set
    End Property
    Public Property 当前时() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755916)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755916, Value)
            mWin32.WriteMemoryByte(5755922, Value)
            ' Hour counts from 0 and adds 60 minutes per step, so hour 23 with minute 59 adds
            ' 1439, one short of the next day's 1440.
            Dim n As Integer = 当前年份 * 12 * 28 * 24 * 60 + (当前月 - 1) * 28 * 24 * 60 + (当前日 - 1) * 24 * 60 + Value * 60 + 当前分
            当前时间 = n
        End Set
    End Property
    Public Property 当前分() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755917)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755917, Value)
            mWin32.WriteMemoryByte(5755923, Value)
            ' The minute is added directly: setting minute 45 on a date whose other fields give
            ' 895190760 stores 895190805.
            Dim n As Integer = 当前年份 * 12 * 28 * 24 * 60 + (当前月 - 1) * 28 * 24 * 60 + (当前日 - 1) * 24 * 60 + 当前时 * 60 + Value
            当前时间 = n
        End Set
    End Property
    ''' <summary>
    ''' The start date uses the same layout as one copy of the current date, with a Short year at
    ''' 5755928 followed by month, day, hour and minute bytes up to 5755933. Its setters write that
    ''' single copy only and recompute no minute count.
    ''' </summary>
    Public Property 开始年份() As Short
        Get
            Return mWin32.ReadMemoryShort(5755928)
        End Get
        Set(ByVal Value As Short)
            mWin32.WriteMemoryShort(5755928, Value)
        End Set
    End Property
    Public Property 开始月() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755930)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755930, Value)
        End Set
    End Property
    Public Property 开始日() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755931)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755931, Value)
        End Set
    End Property
    Public Property 开始时() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755932)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755932, Value)
        End Set
    End Property
    Public Property 开始分() As Byte
        Get
            Return mWin32.ReadMemoryByte(5755933)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5755933, Value)
        End Set
    End Property
    ''' <summary>
    ''' An Integer at 5755934, directly after the 开始分 byte.
    ''' </summary>
    Public Property 游戏速度() As Integer
        Get
            Return mWin32.ReadMemoryInt(5755934)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5755934, Value)
        End Set
    End Property
    ''' <summary>
    ''' 货物登场, 经理登场, 机车登场 and 一般限制 are flat byte arrays indexed by n from their own bases. The gaps
    ''' between the bases (99, 47 and 66 bytes) bound how far n can go before it reaches the next
    ''' array.
    ''' </summary>
    Public Property 货物登场(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5756133 + n)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5756133 + n, i)
        End Set
    End Property
    Public Property 经理登场(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5756232 + n)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5756232 + n, i)
        End Set
    End Property
    Public Property 机车登场(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5756279 + n)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5756279 + n, i)
        End Set
    End Property
    Public Property 一般限制(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5756345 + n)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5756345 + n, i)
        End Set
    End Property
    Public Property 经济状况() As Integer
        Get
            Return mWin32.ReadMemoryInt(5756455)
        End Get
        Set(ByVal Value As Integer)
            ' Also mirrors the value into 年报经济状况, which is a single byte at 5757386, so Value must
            ' fit in 0 to 255 for that conversion.
            mWin32.WriteMemoryInt(5756455, Value)
            年报经济状况 = Value
        End Set
    End Property
    Public Property 公司数() As Integer
        Get
            Return mWin32.ReadMemoryInt(5756473)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5756473, Value)
        End Set
    End Property
    ''' <summary>
    ''' Company ids are Shorts from 5756477, four bytes after 公司数. 玩家数 sits 72 bytes past this base,
    ''' so indexes 0 to 35 stay inside the company list.
    ''' </summary>
    Public Property 公司编号(ByVal n As Integer) As Short
        Get
            Return mWin32.ReadMemoryShort(5756477 + n * 2)
        End Get
        Set(ByVal s As Short)
            mWin32.WriteMemoryShort(5756477 + n * 2, s)
        End Set
    End Property
    Public Property 玩家数() As Integer
        Get
            Return mWin32.ReadMemoryInt(5756549)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5756549, Value)
        End Set
    End Property
    ''' <summary>
    ''' Player ids are Shorts from 5756553, four bytes after 玩家数. 暂停速度 at 5756626 leaves room for 36
    ''' entries before it, with one byte to spare.
    ''' </summary>
    Public Property 玩家编号(ByVal n As Integer) As Short
        Get
            Return mWin32.ReadMemoryShort(5756553 + n * 2)
        End Get
        Set(ByVal s As Short)
            mWin32.WriteMemoryShort(5756553 + n * 2, s)
        End Set
    End Property
    Public Property 暂停速度() As Integer
        Get
            Return mWin32.ReadMemoryInt(5756626)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5756626, Value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike the byte flags above, this and the later Integer flags read and write all four bytes,
    ''' so the setter also sets the upper three bytes to zero.
    ''' </summary>
    Public Property 有年报() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5757330)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(5757330, i)
        End Set
    End Property
    Public Property 年报年份() As Integer
        Get
            Return mWin32.ReadMemoryInt(5757334)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5757334, Value)
        End Set
    End Property
    Public Property 游戏年数() As Integer
        Get
            Return mWin32.ReadMemoryInt(5757338)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5757338, Value)
        End Set
    End Property
    Public Property 年报公司() As Integer
        Get
            Return mWin32.ReadMemoryInt(5757342)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5757342, Value)
        End Set
    End Property
    Public Property 年报经济状况() As Byte
        Get
            Return mWin32.ReadMemoryByte(5757386)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5757386, Value)
        End Set
    End Property
    Public Property 可铺设全部铁轨() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5770378)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(5770378, i)
        End Set
    End Property
    Public Property 总抢劫程度() As Integer
        Get
            Return mWin32.ReadMemoryInt(5770414)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5770414, Value)
        End Set
    End Property
    ''' <summary>
    ''' Robber entries are 24-byte records from 5770418: the name at +0, encoded by 汉字编码 with 20 as
    ''' its length argument, and the Short start year at +22. For n = 1 these are at 5770442 and
    ''' 5770464.
    ''' </summary>
    Public Property 强盗名称(ByVal n As Integer) As String
        Get
            Return 汉字(5770418 + n * 24)
        End Get
        Set(ByVal s As String)
            Dim b As Byte() = 汉字编码(s, 20)
            mWin32.WriteMemoryByteArray(5770418 + n * 24, b)
        End Set
    End Property
    Public Property 抢劫开始年份(ByVal n As Integer) As Short
        Get
            Return mWin32.ReadMemoryShort(5770440 + n * 24)
        End Get
        Set(ByVal s As Short)
            mWin32.WriteMemoryShort(5770440 + n * 24, s)
        End Set
    End Property
    ''' <summary>
    ''' This and the other read-only Boolean properties can only be queried; nothing in this class
    ''' writes their addresses.
    ''' </summary>
    Public ReadOnly Property 战役关卡选择() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5772004)
            Return b <> 0
        End Get
    End Property
    Public Property 控制公司() As Integer
        Get
            Return mWin32.ReadMemoryInt(5772104)
        End Get
        Set(ByVal Value As Integer)
            mWin32.WriteMemoryInt(5772104, Value)
        End Set
    End Property
    ''' <summary>
    ''' 电脑数 and 剧情难度 are adjacent bytes at 5773184 and 5773185, and 剧情地图名称 is read through 汉字
    ''' starting at the next byte, 5773186.
    ''' </summary>
    Public Property 电脑数() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773184)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773184, Value)
        End Set
    End Property
    Public Property 剧情难度() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773185)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773185, Value)
        End Set
    End Property
    Public ReadOnly Property 剧情地图名称() As String
        Get
            Return 汉字(5773186)
        End Get
    End Property
    Public ReadOnly Property 存储() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5773217)
            Return b <> 0
        End Get
    End Property
    ''' <summary>
    ''' The getter reads only the Short at 5773218. The setter also writes the year as a full
    ''' Integer to 5716048, so both places receive it but only the first is read back here.
    ''' </summary>
    Public Property 设定开始年份() As Short
        Get
            Return mWin32.ReadMemoryShort(5773218)
        End Get
        Set(ByVal Value As Short)
            mWin32.WriteMemoryInt(5716048, Value)
            mWin32.WriteMemoryShort(5773218, Value)
        End Set
    End Property
    ''' <summary>
    ''' The 设定 player limits are six single bytes from 5773224 to 5773229, separate from the Integer
    ''' fields 最小玩家 to 最大电脑.
    ''' </summary>
    Public Property 设定最小玩家() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773224)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773224, Value)
        End Set
    End Property
    Public Property 设定最大玩家() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773225)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773225, Value)
        End Set
    End Property
    Public Property 设定最小真人() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773226)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773226, Value)
        End Set
    End Property
    Public Property 设定最大真人() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773227)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773227, Value)
        End Set
    End Property
    Public Property 设定最小电脑() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773228)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773228, Value)
        End Set
    End Property
    Public Property 设定最大电脑() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773229)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773229, Value)
        End Set
    End Property
    ''' <summary>
    ''' 产业模式, 财务模式 and 沙盒模式 share the byte at 5773234, using bits 0 to 2, bits 3 to 5 and bit 6
    ''' respectively. Each setter reads the byte, changes only its own bits and writes it back, so
    ''' one mode can be changed without disturbing the others.
    ''' </summary>
    Public Property 产业模式() As Integer
        Get
            '0查看，1指定，2公司，3曾买，4授权
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            ' For byte 77 (binary 01001101), the low three bits give 5.
            Return b And 7
        End Get
        Set(ByVal Value As Integer)
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            ' Clears bits 0 to 2 with &HF8 and adds the new value, so 77 with Value 2 becomes 72 +
            ' 2 = 74. Value must be 0 to 7, or the sum carries into the 财务模式 bits.
            b = (b And &HF8) + Value
            mWin32.WriteMemoryByte(5773234, b)
        End Set
    End Property
    Public Property 财务模式() As Integer
        Get
            '0参考，1估计，2预测
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            ' Masks bits 3 to 5 with &H38 and shifts them down three places, so byte 77 gives 8 >>
            ' 3 = 1.
            Return (b And &H38) >> 3
        End Get
        Set(ByVal Value As Integer)
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            ' &HC7 clears bits 3 to 5 before the shifted value is added. For example, 77 becomes
            ' 69, and adding 2 << 3 = 16 gives 85, whose bits 3 to 5 read back as 2. Value must be
            ' 0 to 7 to stay inside those bits.
            b = (b And &HC7) + (Value << 3)
            mWin32.WriteMemoryByte(5773234, b)
        End Set
    End Property
    Public Property 沙盒模式() As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            Return Bit(b, 6)
        End Get
        Set(ByVal Value As Boolean)
            Dim b As Byte = mWin32.ReadMemoryByte(5773234)
            ' The current byte and bit index 6 go to BitSet, and its result replaces the whole
            ' byte in the write that follows.
            b = BitSet(b, 6, Value)
            mWin32.WriteMemoryByte(5773234, b)
        End Set
    End Property
    Public Property 真人收入() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773236)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773236, Value)
        End Set
    End Property
    Public Property 电脑收入() As Byte
        Get
            Return mWin32.ReadMemoryByte(5773237)
        End Get
        Set(ByVal Value As Byte)
            mWin32.WriteMemoryByte(5773237, Value)
        End Set
    End Property
    ''' <summary>
    ''' Setup player slots are 4-byte records from 5773238: this value at +0, a kind byte at +1, n -
    ''' 1 at +2 and the appearance flag at +3.
    ''' </summary>
    Public Property 设定玩家原型(ByVal n As Integer) As Byte
        Get
            Return mWin32.ReadMemoryByte(5773238 + n * 4)
        End Get
        Set(ByVal b As Byte)
            mWin32.WriteMemoryByte(5773238 + n * 4, b)
        End Set
    End Property
    Public Property 设定玩家登场(ByVal n As Integer) As Boolean
        Get
            Dim b As Byte = mWin32.ReadMemoryByte(5773241 + n * 4)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryByte(5773241 + n * 4, i)
            ' Every write also fills in the slot's other two bytes, whether f is True or False;
            ' the byte at +1 depends only on whether n is 0, not on f.
            mWin32.WriteMemorySByte(5773239 + n * 4, If(n = 0, 0, -1)) '0电脑，255真人
            ' Stores n - 1 as a signed byte, so slot 0 gets -1 (255) and slot 2 gets 1. For n = 2
            ' the three writes go to 5773249, 5773247 and 5773248.
            mWin32.WriteMemorySByte(5773240 + n * 4, n - 1)
        End Set
    End Property
    Public ReadOnly Property 编辑模式() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5773368)
            Return b <> 0
        End Get
    End Property
    Public Property 机车速度翻倍() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5774148)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(5774148, i)
        End Set
    End Property
    Public Property 可购买全部机车() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5774152)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(5774152, i)
        End Set
    End Property
    Public Property 产业建筑供给增加() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5774156)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(5774156, i)
        End Set
    End Property
    Public ReadOnly Property 设置载入() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5774164)
            Return b <> 0
        End Get
    End Property
    ''' <summary>
    ''' Returns the pointer stored at 5774176, not the data behind it; callers add their own
    ''' offsets.
    ''' </summary>
    Public ReadOnly Property 地图基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774176)
        End Get
    End Property
    ''' <summary>
    ''' Every game table below is reached the same way. A fixed address holds a pointer to a header,
    ''' and that header gives 基址 at +40, 字节数 at +8, 总数 at +16 and two counts at +4 and +20. Each
    ''' property re-reads the header pointer, so every value follows the game's header as it is at
    ''' that moment.
    ''' </summary>
    Public ReadOnly Property 供需组合数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774232)
        End Get
    End Property
    ''' <summary>
    ''' Makes two reads: first the header pointer at 5774232, then the Integer 40 bytes into that
    ''' header.
    ''' </summary>
    Public ReadOnly Property 供需组合基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(供需组合数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 供需组合字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(供需组合数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 供需组合总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(供需组合数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 供需组合已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(供需组合数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(供需组合数据头 + 20)
            ' Takes the larger of the two header counts at +4 and +20; if they are 3 and 5, this
            ' returns 5.
            Return Math.Max(i1, i2)
        End Get
    End Property
    ''' <summary>
    ''' Same header layout and same five properties as the 供需组合 group, with the header pointer read
    ''' from 5774236. The other table pointers follow at 4-byte steps up to 5774260.
    ''' </summary>
    Public ReadOnly Property 城市数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774236)
        End Get
    End Property
    Public ReadOnly Property 城市基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(城市数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 城市字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(城市数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 城市总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(城市数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 城市已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(城市数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(城市数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 车站数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774240)
        End Get
    End Property
    Public ReadOnly Property 车站基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(车站数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 车站字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(车站数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 车站总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(车站数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 车站已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(车站数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(车站数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 火车数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774244)
        End Get
    End Property
    Public ReadOnly Property 火车基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(火车数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 火车字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(火车数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 火车总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(火车数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 火车已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(火车数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(火车数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 玩家数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774248)
        End Get
    End Property
    Public ReadOnly Property 玩家基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(玩家数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 玩家字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(玩家数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 玩家总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(玩家数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 玩家已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(玩家数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(玩家数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 公司数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774252)
        End Get
    End Property
    Public ReadOnly Property 公司基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(公司数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 公司字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(公司数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 公司总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(公司数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 公司已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(公司数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(公司数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 车厢数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774256)
        End Get
    End Property
    Public ReadOnly Property 车厢基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(车厢数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 车厢字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(车厢数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 车厢总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(车厢数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 车厢已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(车厢数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(车厢数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    Public ReadOnly Property 产业建筑数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774260)
        End Get
    End Property
    Public ReadOnly Property 产业建筑基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(产业建筑数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 产业建筑字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(产业建筑数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 产业建筑总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(产业建筑数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 产业建筑已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(产业建筑数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(产业建筑数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    ''' <summary>
    ''' The 资源 header pointer is at 5774268, skipping the 4-byte slot at 5774264 that follows 产业建筑.
    ''' </summary>
    Public ReadOnly Property 资源数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774268)
        End Get
    End Property
    Public ReadOnly Property 资源基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(资源数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 资源字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(资源数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 资源总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(资源数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 资源已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(资源数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(资源数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    ''' <summary>
    ''' The 领土 header pointer is at 5774312, apart from the other table pointers, but its header is
    ''' read with the same offsets.
    ''' </summary>
    Public ReadOnly Property 领土数据头() As Integer
        Get
            Return mWin32.ReadMemoryInt(5774312)
        End Get
    End Property
    Public ReadOnly Property 领土基址() As Integer
        Get
            Return mWin32.ReadMemoryInt(领土数据头 + 40)
        End Get
    End Property
    Public ReadOnly Property 领土字节数() As Integer
        Get
            Return mWin32.ReadMemoryInt(领土数据头 + 8)
        End Get
    End Property
    Public ReadOnly Property 领土总数() As Integer
        Get
            Return mWin32.ReadMemoryInt(领土数据头 + 16)
        End Get
    End Property
    Public ReadOnly Property 领土已用上限() As Integer
        Get
            Dim i1 As Integer = mWin32.ReadMemoryInt(领土数据头 + 4)
            Dim i2 As Integer = mWin32.ReadMemoryInt(领土数据头 + 20)
            Return Math.Max(i1, i2)
        End Get
    End Property
    ''' <summary>
    ''' 战役包 and 菜单项 return the raw Integers at 5792084 and 5792092 without any interpretation.
    ''' </summary>
    Public ReadOnly Property 战役包() As Integer
        Get
            Return mWin32.ReadMemoryInt(5792084)
        End Get
    End Property
    Public ReadOnly Property 菜单项() As Integer
        Get
            Return mWin32.ReadMemoryInt(5792092)
        End Get
    End Property
    Public ReadOnly Property 模式载入() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5789904)
            Return b <> 0
        End Get
    End Property
    Public ReadOnly Property 剧情载入() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5789908)
            Return b <> 0
        End Get
    End Property
    Public ReadOnly Property 查看年报() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5792692)
            Return b <> 0
        End Get
    End Property
    Public ReadOnly Property 剧情任务() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(5820564)
            Return b <> 0
        End Get
    End Property
    ''' <summary>
    ''' A read-only Integer at 5823568, returned as it is.
    ''' </summary>
    Public ReadOnly Property 不详() As Integer
        Get
            Return mWin32.ReadMemoryInt(5823568)
        End Get
    End Property
    ''' <summary>
    ''' This flag lives far from the others, at 12272672, and is read and written as a full Integer.
    ''' </summary>
    Public Property 车站设施无视年代() As Boolean
        Get
            Dim b As Integer = mWin32.ReadMemoryInt(12272672)
            Return b <> 0
        End Get
        Set(ByVal f As Boolean)
            Dim i As Integer = If(f, 1, 0)
            mWin32.WriteMemoryInt(12272672, i)
        End Set
    End Property
End Class
