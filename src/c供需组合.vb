Option Explicit On
''' <summary>
''' Wraps one supply-group record in game memory, in the pattern of c玩家: its address is the table's 基址 plus
''' 字节数 times its index. The record offsets below are this program's own choice (the code gives
''' none); they stay inside 4 bytes, so the header's 字节数 must be at least that.
''' </summary>
Class c供需组合
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        With i基本
            add = .供需组合基址 + .供需组合字节数 * i
        End With
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        With i基本
            i供需组合 = Nothing
            If .供需组合总数 > 1 Then
                ReDim i供需组合(.供需组合总数 - 1)
                For i = 0 To UBound(i供需组合)
                    i供需组合(i) = New c供需组合(i)
                Next
            End If
        End With
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i供需组合(i).add
        End Get
    End Property
    Public ReadOnly Property 组号() As Short
        Get
            Return mWin32.ReadMemoryShort(add + &H0)
        End Get
    End Property
    Public ReadOnly Property 产业建筑() As Short
        Get
            Return mWin32.ReadMemoryShort(add + &H2)
        End Get
    End Property
End Class
