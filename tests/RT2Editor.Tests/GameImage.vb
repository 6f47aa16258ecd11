Imports System.Diagnostics
Imports System.Text

''' <summary>
''' Writes a memory image for the stand-in game (byte k at 0x400000 + k) and runs the stand-in on it.
''' </summary>
Friend Class GameImage
    Const Base As Integer = &H400000
    Private ReadOnly bytes As New Dictionary(Of Integer, Byte)
    Private nextString As Integer = &HA00000
    Private nextHeader As Integer = &H9F0000

    Shared ReadOnly Property GB2312 As Encoding = Encoding.GetEncoding("gb2312")

    Sub Put(address As Integer, ParamArray data As Byte())
        For k = 0 To data.Length - 1
            bytes(address + k) = data(k)
        Next
    End Sub
    Sub PutInt(address As Integer, v As Integer)
        Put(address, BitConverter.GetBytes(v))
    End Sub
    Sub PutShort(address As Integer, v As Short)
        Put(address, BitConverter.GetBytes(v))
    End Sub
    Sub PutDouble(address As Integer, v As Double)
        Put(address, BitConverter.GetBytes(v))
    End Sub
    ''' <summary>GB2312 text ending in 0 at address.</summary>
    Sub PutText(address As Integer, s As String)
        Put(address, GB2312.GetBytes(s).Concat({CByte(0)}).ToArray())
    End Sub

    ''' <summary>Places s in the string area and makes name id point at it.</summary>
    Sub Name(id As Integer, s As String)
        PutInt(&HBB0E58 + 4 * id, nextString)
        PutText(nextString, s)
        nextString += 64
    End Sub

    ''' <summary>A live table: its header pointer at pointer, records of size bytes from base.</summary>
    Sub Table(pointer As Integer, base As Integer, size As Integer, count As Integer)
        PutInt(pointer, nextHeader)
        PutInt(nextHeader + 40, base)
        PutInt(nextHeader + 8, size)
        PutInt(nextHeader + 16, count)
        PutInt(nextHeader + 4, count - 1)
        PutInt(nextHeader + 20, count - 1)
        nextHeader += 64
    End Sub

    ''' <summary>Starts the stand-in game on this image; disposing ends it.</summary>
    Function Run() As RunningGame
        Dim file = Path.Combine(Editor.Dir, "image.bin")
        Dim size = If(bytes.Count = 0, 0, bytes.Keys.Max() - Base + 1)
        Dim data(size - 1) As Byte
        For Each kv In bytes
            data(kv.Key - Base) = kv.Value
        Next
        IO.File.WriteAllBytes(file, data)
        Dim exe = Path.GetFullPath(Path.Combine(Editor.Dir, "..", "..", "..", "..", "..", "stubs", "RT2"))
        Return New RunningGame(Process.Start(New ProcessStartInfo(exe, file) With {.UseShellExecute = False}))
    End Function
End Class

Friend Class RunningGame : Implements IDisposable
    ReadOnly Property Process As Process
    Sub New(p As Process)
        Process = p
        Threading.Thread.Sleep(100)
    End Sub
    Sub Dispose() Implements IDisposable.Dispose
        If Not Process.HasExited Then Process.Kill()
        Process.WaitForExit()
    End Sub
End Class
