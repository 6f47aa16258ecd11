Option Explicit On
Imports System.IO

''' <summary>
''' Each instance wraps one 17-byte (&amp;H11) record of the game's manager table and caches
''' nothing: every property reads or writes live game memory through mWin32 at add plus a fixed
''' offset.
''' </summary>
Class c经理
    Private Const ba As Integer = &H55E028
    Private Const length As Integer = &H11
    ''' <summary>
    ''' ba minus exeba is &amp;H401A00, the same gap c机车 uses between its memory table and its place
    ''' in the game file.
    ''' </summary>
    Private Const exeba As Integer = &H15C628
    Private add As Integer
    ''' <summary>
    ''' Record i starts at ba + 17*i, so i = 2 gives &amp;H55E04A.
    ''' </summary>
    Public Sub New(ByVal i As Integer)
        add = ba + length * i
    End Sub
    ''' <summary>
    ''' i经理 must already be sized; this only fills each slot with a wrapper, and it reads no memory.
    ''' </summary>
    Public Shared Sub ReadAll()
        Dim i As Integer
        For i = 0 To UBound(i经理)
            i经理(i) = New c经理(i)
        Next
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i经理(i).add
        End Get
    End Property
    Public Shared Sub GetAllFromCfg()
        Dim data() As Byte
        data = File.ReadAllBytes(cfg经理)
        ' The whole file is written from ba onward, so the file's length decides how many bytes
        ' are replaced, not the size of i经理.
        mWin32.WriteMemoryByteArray(ba, data)
    End Sub
    Public Shared Sub GetAllFromExe()
        ' This runs only when selectedver is 0; any other value leaves memory untouched.
        If selectedver = 0 Then
            Dim mfs As New FileStream(gamepath, FileMode.Open, FileAccess.Read)
            mfs.Position = exeba
            ' The buffer is 17 bytes times the slot count, the same size SetAllToCfg saves.
            Dim data(length * (i经理.Length) - 1) As Byte
            mfs.Read(data, 0, data.Length)
            mWin32.WriteMemoryByteArray(ba, data)
            mfs.Close()
        End If
    End Sub
    Public Shared Sub SetAllToCfg()
        Dim data() As Byte
        data = mWin32.ReadMemoryByteArray(ba, length * (i经理.Length))
        File.WriteAllBytes(cfg经理, data)
    End Sub
    Public ReadOnly Property 姓名() As Integer
        Get
            Dim t As Short
            t = mWin32.ReadMemoryShort(add + 0)
            ' The short at offset 0 indexes a table of 4-byte entries at &HBB0E58, and the entry
            ' itself is returned; for example, t = 3 reads &HBB0E64.
            Return mWin32.ReadMemoryInt(&HBB0E58 + t * 4)
        End Get
    End Property
    Public ReadOnly Property 描述() As Integer
        Get
            Dim t As Short
            t = mWin32.ReadMemoryShort(add + 2)
            Return mWin32.ReadMemoryInt(&HBB0E58 + t * 4)
        End Get
    End Property
    Public Property 肖像() As Byte
        Get
            Return mWin32.ReadMemoryByte(add + 4)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + 4, value)
        End Set
    End Property
    Public Property 薪水() As Integer
        Get
            Return mWin32.ReadMemoryInt(add + 5)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add + 5, value)
        End Set
    End Property
    Default Public Property 奖励(ByVal n As Integer) As Byte
        Get
            ' Pairs start at offset 9, with 奖励(n) at 9+2n and 奖励值(n) one byte after it, so n from
            ' 0 to 3 stays inside the 17-byte record (n = 3 touches bytes 15 and 16).
            Return mWin32.ReadMemoryByte(add + 9 + n * 2)
        End Get
        Set(ByVal value As Byte)
            mWin32.WriteMemoryByte(add + 9 + n * 2, value)
        End Set
    End Property
    Public Property 奖励值(ByVal n As Integer) As SByte
        Get
            Dim t As SByte
            t = mWin32.ReadMemorySByte(add + 10 + n * 2)
            Return t
        End Get
        Set(ByVal b As SByte)
            mWin32.WriteMemorySByte(add + 10 + n * 2, b)
        End Set
    End Property
End Class
