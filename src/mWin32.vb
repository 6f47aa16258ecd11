Imports System.Runtime.InteropServices
''' <summary>
''' Holds the Win32 declarations, the ini helpers and the typed memory read/write wrappers. Every
''' memory helper below acts on the process handle held in game, and every ini helper acts on the
''' file path held in ini.
''' </summary>
Module mWin32
    ''' <summary>
    ''' Full access mask in the form OpenProcess takes as dwDesiredAccess. A handle opened with it
    ''' allows both the ReadProcessMemory and the WriteProcessMemory calls below.
    ''' </summary>
    Friend Const PROCESS_ALL_ACCESS As Integer = &H1F0FFF
    Friend Const LVM_FIRST As Integer = &H1000
    ''' <summary>
    ''' List-view message that returns the handle of the view's column header control. It is
    ''' LVM_FIRST plus 31, so 4096 + 31 = 4127.
    ''' </summary>
    Friend Const LVM_GETHEADER As Integer = (LVM_FIRST + 31)
    Friend Const HDM_FIRST As Integer = &H1200
    ''' <summary>
    ''' The header get/set messages are HDM_FIRST plus 3 and plus 4. They are meant for the
    ''' SendMessage overload that passes an HDITEM by reference.
    ''' </summary>
    Friend Const HDM_GETITEM As Integer = (HDM_FIRST + 3)
    Friend Const HDM_SETITEM As Integer = (HDM_FIRST + 4)
    Friend Const WM_PAINT As Integer = &HF

#Region "Definitions"
    'Запись/чтение по строковому ключу из конфигурации
    Public Declare Auto Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileInt" (<MarshalAs(UnmanagedType.LPWStr)> ByVal lpAppName As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpKeyName As String, ByVal nDefault As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' lpReturnedString is used as an output buffer, so the caller must pass a string already
    ''' filled to at least nSize characters. The return value is the number of characters copied,
    ''' not counting the terminating null.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileString" (<MarshalAs(UnmanagedType.LPWStr)> ByVal lpAppName As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpDefault As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpReturnedString As String, ByVal nSize As Integer, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpFileName As String) As Integer
    Public Declare Auto Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileString" (<MarshalAs(UnmanagedType.LPWStr)> ByVal lpAppName As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPWStr)> ByVal lpFileName As String) As Integer

    'Используется для получения хендла процесса (игры)
    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Boolean, ByVal dwProcessId As Integer) As IntPtr

    'Работа с памятью процесса
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As IntPtr) As Integer
    ''' <summary>
    ''' There is one overload per buffer type so that ByRef passes the address of a variable of the
    ''' right width. nSize must equal that type's byte size, or the call reads past the variable or
    ''' only part of it. lpBaseAddress is a 32-bit Integer, so only addresses that fit in Int32 can
    ''' be reached.
    ''' </summary>
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Byte, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As SByte, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Short, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As UShort, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Integer, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As UInteger, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Single, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function ReadProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Double, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer

    ''' <summary>
    ''' WriteProcessMemory mirrors the read overloads. The ByRef buffer supplies the bytes to copy
    ''' into the target process, and nSize must again match the width of the passed type.
    ''' </summary>
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Byte, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As SByte, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Short, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As UShort, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Integer, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As UInteger, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Single, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer
    Public Declare Function WriteProcessMemory Lib "kernel32" (ByVal hProcess As IntPtr, ByVal lpBaseAddress As Integer, ByRef lpBuffer As Double, ByVal nSize As Integer, ByRef lpNumberOfBytesWritten As Integer) As Integer

    Public Declare Auto Function SendMessage Lib "user32" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' This overload passes an HDITEM by reference, so the header control can fill it for a get
    ''' message or read it for a set message. The mask field selects which members either side uses.
    ''' </summary>
    Public Declare Auto Function SendMessage Lib "user32" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal index As Integer, ByRef phdi As HDITEM) As Integer

    ''' <summary>
    ''' The struct is marshalled field by field in declaration order. The order and types must not
    ''' change, or the header control reads the wrong members.
    ''' </summary>
    Public Structure HDITEM
        Dim mask As UInteger
        Dim cxy As Integer
        Dim pszText As String
        Dim hbm As IntPtr
        Dim cchTextMax As Integer
        Dim fmt As Integer
        Dim lParam As Integer
    End Structure
#End Region

#Region "Ini"
    ''' <summary>
    ''' Returns -1 when the section or key is missing, because -1 is passed as nDefault. This lets
    ''' callers tell a missing key apart from a stored 0.
    ''' </summary>
    Public Function getiniint(ByVal AppName As String, ByVal KeyName As String) As Integer
        Dim a As Integer
        a = GetPrivateProfileInt(AppName, KeyName, -1, ini)
        Return (a)
    End Function
    ''' <summary>
    ''' Reads into a 255-space buffer, then cuts it to the character count the API returns. For
    ''' example, a stored value abc gives r = 3 and the result "abc". A missing key gives "" because
    ''' the default is the empty e. Longer values are cut to fit the buffer.
    ''' </summary>
    Public Function getinistring(ByVal AppName As String, ByVal KeyName As String) As String
        Dim s As String, r As Integer, e As String
        s = Space(255)
        e = ""
        r = GetPrivateProfileString(AppName, KeyName, e, s, Len(s), ini)
        s = s.Substring(0, r)
        Return (s)
    End Function
    ''' <summary>
    ''' Returns the raw API result boxed as Object, which is nonzero when the write succeeded.
    ''' Passing s as Nothing makes the API delete the key rather than write it.
    ''' </summary>
    Public Function writeinistring(ByVal AppName As String, ByVal KeyName As String, ByVal s As String) As Object
        Dim r As Integer
        r = WritePrivateProfileString(AppName, KeyName, s, ini)
        Return (r)
    End Function
#End Region

#Region "Memory"
    ''' <summary>
    ''' The call's result in r is never checked. On a failed read the function returns b's initial
    ''' 0, which looks the same as a real zero byte in the game.
    ''' </summary>
    Public Function ReadMemoryByte(ByVal add As Integer) As Byte
        Dim b As Byte, r As Integer
        r = ReadProcessMemory(game, add, b, 1, 0)
        Return (b)
    End Function
    Public Function ReadMemorySByte(ByVal add As Integer) As SByte
        Dim b As SByte, r As Integer
        r = ReadProcessMemory(game, add, b, 1, 0)
        Return (b)
    End Function
    ''' <summary>
    ''' The read size 2 matches Short. Every Read helper pairs its buffer type with its byte count
    ''' in the same way: 1, 2, 4, 4 for Single, and 8 for Double.
    ''' </summary>
    Public Function ReadMemoryShort(ByVal add As Integer) As Short
        Dim b As Short, r As Integer
        r = ReadProcessMemory(game, add, b, 2, 0)
        Return (b)
    End Function
    Public Function ReadMemoryUShort(ByVal add As Integer) As UShort
        Dim b As UShort, r As Integer
        r = ReadProcessMemory(game, add, b, 2, 0)
        Return (b)
    End Function
    Public Function ReadMemoryInt(ByVal add As Integer) As Integer
        Dim b As Integer, r As Integer
        r = ReadProcessMemory(game, add, b, 4, 0)
        Return (b)
    End Function
    Public Function ReadMemoryUInt(ByVal add As Integer) As UInteger
        Dim b As UInteger, r As Integer
        r = ReadProcessMemory(game, add, b, 4, 0)
        Return (b)
    End Function
    Public Function ReadMemorySingle(ByVal add As Integer) As Single
        Dim b As Single, r As Integer
        r = ReadProcessMemory(game, add, b, 4, 0)
        Return (b)
    End Function
    Public Function ReadMemoryDouble(ByVal add As Integer) As Double
        Dim b As Double, r As Integer
        r = ReadProcessMemory(game, add, b, 8, 0)
        Return (b)
    End Function
    ''' <summary>
    ''' Dim b(l - 1) makes an array of exactly l bytes; for example, l = 4 gives indices 0 to 3. l
    ''' must be at least 1, because with l = 0 the array is empty and b(0) throws
    ''' IndexOutOfRangeException before any read.
    ''' </summary>
    Public Function ReadMemoryByteArray(ByVal add As Integer, ByVal l As Integer) As Byte()
        Dim b(l - 1) As Byte, r As Integer
        r = ReadProcessMemory(game, add, b(0), l, 0)
        Return (b)
    End Function

    ''' <summary>
    ''' The write helpers mirror the reads. They pass the value by reference with its type's byte
    ''' size and ignore the result, so a failed write is silent.
    ''' </summary>
    Public Sub WriteMemoryByte(ByVal add As Integer, ByVal b As Byte)
        Dim r As Integer
        r = WriteProcessMemory(game, add, b, 1, 0)
    End Sub
    Public Sub WriteMemorySByte(ByVal add As Integer, ByVal b As SByte)
        Dim r As Integer
        r = WriteProcessMemory(game, add, b, 1, 0)
    End Sub
    Public Sub WriteMemoryShort(ByVal add As Integer, ByVal s As Short)
        Dim r As Integer
        r = WriteProcessMemory(game, add, s, 2, 0)
    End Sub
    Public Sub WriteMemoryUShort(ByVal add As Integer, ByVal s As UShort)
        Dim r As Integer
        r = WriteProcessMemory(game, add, s, 2, 0)
    End Sub
    Public Sub WriteMemoryInt(ByVal add As Integer, ByVal i As Integer)
        Dim r As Integer
        r = WriteProcessMemory(game, add, i, 4, 0)
    End Sub
    Public Sub WriteMemoryUInt(ByVal add As Integer, ByVal i As UInteger)
        Dim r As Integer
        r = WriteProcessMemory(game, add, i, 4, 0)
    End Sub
    Public Sub WriteMemorySingle(ByVal add As Integer, ByVal f As Single)
        Dim r As Integer
        r = WriteProcessMemory(game, add, f, 4, 0)
    End Sub
    Public Sub WriteMemoryDouble(ByVal add As Integer, ByVal f As Double)
        Dim r As Integer
        r = WriteProcessMemory(game, add, f, 8, 0)
    End Sub
    ''' <summary>
    ''' The byte count comes from the array itself, so the whole array is written starting at add.
    ''' An empty array throws on b(0).
    ''' </summary>
    Public Sub WriteMemoryByteArray(ByVal add As Integer, ByVal b As Byte())
        Dim l As Integer, r As Integer
        l = b.Length
        r = WriteProcessMemory(game, add, b(0), l, 0)
    End Sub
#End Region

End Module
