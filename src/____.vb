Imports System.IO

''' <summary>
''' Each instance stands for one fixed-size record of the building-type table. The table sits at a
''' constant address in game memory and at a constant file offset in the game executable.
''' </summary>
Class c产业建筑类型
    Dim add As Integer

    Const ba As Integer = &H553A50

    Const length As Integer = 340

    Const exeba As Integer = &H152050


    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i产业建筑类型(i).add
        End Get
    End Property

    Sub New(ByVal i As Integer)
        ' Example: i = 2 gives &H553A50 + 680 = &H553CF8.
        add = ba + length * i
    End Sub

    ''' <summary>
    ''' i产业建筑类型 must already be dimensioned. This only builds one wrapper per existing slot and does
    ''' not decide how many slots there are.
    ''' </summary>
    Public Shared Sub ReadAll()
        For i = 0 To UBound(i产业建筑类型)
            i产业建筑类型(i) = New c产业建筑类型(i)
        Next
    End Sub

    Public Shared Sub GetAllFromCfg()
        Dim ab As Byte()
        ab = File.ReadAllBytes(cfg产业建筑类型)

        For i = 0 To UBound(i产业建筑类型)
            ' ib(18) holds 19 bytes, so only the first 19 bytes of each 340-byte record are copied
            ' into memory, and the rest of each record keeps its current value.
            Dim ib(18) As Byte
            Array.Copy(ab, length * i, ib, 0, ib.Length)
            WriteMemoryByteArray(ba + length * i, ib)
        Next
    End Sub

    Public Shared Sub GetAllFromExe()
        Dim ab As Byte()
        Dim f As FileStream

        ' Only version 0 is handled. For any other selectedver the routine does nothing.
        Select Case selectedver
            Case 0
                f = New FileStream(gamepath, FileMode.Open, FileAccess.Read)

                f.Position = exeba

                ' Reads the whole table at once, 340 bytes times the number of slots, starting at
                ' exeba.
                ReDim ab(length * (UBound(i产业建筑类型) + 1) - 1)

                f.Read(ab, 0, ab.Length)

                For i = 0 To UBound(i产业建筑类型)
                    Dim ib(18) As Byte
                    Array.Copy(ab, length * i, ib, 0, ib.Length)
                    WriteMemoryByteArray(ba + length * i, ib)
                Next

                f.Close()
        End Select
    End Sub

    Public Shared Sub SetAllToCfg()
        Dim ab As Byte()

        ' Saves full 340-byte records for every slot, so the file holds at least as much as
        ' GetAllFromCfg later reads at each record's start.
        ab = ReadMemoryByteArray(ba, length * i产业建筑类型.Length)
        File.WriteAllBytes(cfg产业建筑类型, ab)
    End Sub

    Property 图() As Byte
        Get
            Return ReadMemoryByte(add + 6)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 6, b)
        End Set
    End Property

    Property 价格() As Integer
        Get
            Return ReadMemoryInt(add + 7)
        End Get
        Set(ByVal i As Integer)
            WriteMemoryInt(add + 7, i)
        End Set
    End Property

    Property 产业() As Byte
        Get
            Return ReadMemoryByte(add + 16)
        End Get
        Set(ByVal b As Byte)
            WriteMemoryByte(add + 16, b)
        End Set
    End Property

    Property 贴图地址() As Integer
        Get
            Return ReadMemoryInt(add + 260)
        End Get
        Set(ByVal value As Integer)
            WriteMemoryInt(add + 260, value)
        End Set
    End Property

End Class
